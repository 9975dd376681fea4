/*
 * Declares the unit constants that design properties return. The length units are the ones a
 * session's ModelUnits takes.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    [ComVisible(true)]
    [Description("ADUnits enumeration")]
    public enum ADUnits
    {
        AD_UNITLESS = 0,
        AD_MILLIMETER = 200,
        AD_CENTIMETER = 201,
        AD_METER = 202
    }
}
