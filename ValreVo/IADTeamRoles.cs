/*
 * Exposes a team's roles as a COM collection: For Each through GetEnumerator, lookup through Item,
 * a Count, and a DIEnum enumerator. Item is the default member under DispId 0, so scripts can
 * write roles(i) without naming it. Its index is declared as an object, so one argument carries
 * either a role name or a numeric position.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.ComponentModel;

using Renvonix.Automation;

namespace ValreVo
{
    /// <summary>
    /// 
    /// The IADTeamRoles interface is a collection of IADTeamRole objects.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADTeamRoles interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("98872FB4-A7CB-436d-91C6-6696699E1955")]
    public interface IADTeamRoles
    {
        /// <summary>
        /// 
        /// Returns an enumeration of the IADTeamRole collection.
        /// 
        /// </summary>
        [DispId(-4), Description("Returns an enumerator for the collection")]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// 
        /// Given a role name or an index into the collection, returns the corresponding IADTeamRole object.
        /// 
        /// </summary>
        /// <param name="index">Index</param>
        [DispId(0), Description("Given role's name or an index into the collection, returns IADTeamRole interface")]
        new IADTeamRole Item(Object index);

        /// <summary>
        /// 
        /// The number of IADTeamRole in this collection.
        /// 
        /// </summary>
        [DispId(1)]
        new int Count
        {
            // Count is read-only and gives how many IADTeamRole objects the collection holds.
            [Description("Returns the number of IADTeamRole in this collection")]
            get;
        }

        /// <summary>
        /// Generic Enum Support
        /// </summary>
        [DispId(2)]
        new DIEnum Enum
        {
            // Enum is an alternative to GetEnumerator over the same roles, using the DIEnum type
            // from Renvonix.Automation.
            [Description("Returns an enumerator for the collection")]
            get;
        }
    }
}
