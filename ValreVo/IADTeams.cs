/*
 * Exposes server teams as a COM collection: For Each through GetEnumerator, lookup through Item, a
 * Count, and a DIEnum enumerator. Item is the default member under DispId 0, and its index is
 * declared as an object, so scripts can pass either a team name or a numeric position without
 * naming the method.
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
    /// The ADTeams class is a collection of IADTeam objects.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADTeams interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("20779B1A-BB18-494b-822F-FEA7E9462016")]
    public interface IADTeams
    {
        /// <summary>
        /// 
        /// Returns an enumeration of the IADTeam collection.
        /// 
        /// </summary>
        [DispId(-4), Description("Returns an enumerator for the collection")]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// 
        /// Given a team's name or an index into the collection, returns the corresponding IADTeam object.
        /// 
        /// </summary>
        /// <param name="index">Index</param>
        [DispId(0), Description("Given a team's name or an index into the collection, returns the team interface")]
        new IADTeam Item(Object index);

        /// <summary>
        /// 
        /// The number of Teams in this collection.
        /// 
        /// </summary>
        [DispId(1)]
        new int Count
        {
            // Count is read-only and gives how many teams the collection holds.
            [Description("Returns the number of teams in this collection")]
            get;
        }

        /// <summary>
        /// Generic Enum Support
        /// </summary>
        [DispId(2)]
        new DIEnum Enum
        {
            // Enum is an alternative to GetEnumerator over the same teams, using the DIEnum type
            // from Renvonix.Automation.
            [Description("Returns an enumerator for the collection")]
            get;
        }
    }
}
