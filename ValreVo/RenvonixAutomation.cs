/*
 * Declares the namespace Renvonix.Automation, which several files import with a using directive.
 * Its types, DIEnum among them, are declared in the namespace ValreVo, so it holds none itself.
 */
namespace Renvonix.Automation
{
}
