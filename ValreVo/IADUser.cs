/*
 * Exposes a server user by name only, together with its object type and the automation root.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// 
    /// The User class represents an Renvonix Server user with only name disclosure.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADUser interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("C47AA15A-6B48-4a00-B8D8-4F3FD9E4674A")]
    public interface IADUser
    {
        /// <summary>
        /// 
        /// Returns the object type of this object.
        /// 
        /// Returns:
        ///     Type:  ObjectTypeUser
        /// 
        /// </summary>
        [DispId(1)]
        ADObjectType Type
        {
            // Documented here as ObjectTypeUser, for late-bound callers telling users from other
            // objects.
            [Description("Returns a pre-defined constant that identifies the type of this object")]
            get;
        }

        /// <summary>
        /// 
        /// Returns the user name.
        /// 
        /// </summary>
        [DispId(2)]
        String Name
        {
            // Name is the only identifying data the interface gives; IADTeam.AddMember and
            // IsMember take the IADUser object itself, not this string.
            [Description("Returns this user's name")]
            get;
        }

        /// <summary>
        /// 
        /// Returns the root object.
        /// 
        /// </summary>
        [DispId(3)]
        IADRoot Root
        {
            // Root returns the automation root, reachable from a user without going through a
            // team.
            [Description("Returns the automation root")]
            get;
        }
    }
}
