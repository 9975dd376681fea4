/*
 * Exposes a set of server users as a COM collection, for example a team's members: For Each
 * through GetEnumerator, lookup through Item, a Count, and a DIEnum enumerator. Item is the
 * default member under DispId 0, so scripts can write users(i) without naming it; its index is
 * declared as an object and so arrives as a VARIANT.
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
    /// The ADUsers class is a collection of ADUser objects.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADUsers interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("2E231F97-BDC1-4d2e-B020-CE98085BC905")]
    public interface IADUsers
    {
        /// <summary>
        /// 
        /// Returns an enumeration of the ADUsers collection.
        /// 
        /// </summary>
        [DispId(-4), Description("Returns an enumerator for the collection")]
        new System.Collections.IEnumerator GetEnumerator();

        /// <summary>
        /// 
        /// Given an index into the collection, returns the corresponding ADUser object.
        /// 
        /// </summary>
        /// <param name="index">The Index.</param>
        /// <returns>The ADUser.</returns>
        [DispId(0), Description("Given an index into the collection, returns the corresponding user's interface")]
        new IADUser Item(Object index);

        /// <summary>
        /// 
        /// The number of users in this collection.
        /// 
        /// </summary>
        [DispId(1)]
        new int Count
        {
            // Count is read-only and gives how many users the collection holds.
            [Description("Returns the number of users in this collection")]
            get;
        }

        /// <summary>
        /// Generic Enum Support
        /// </summary>
        [DispId(2)]
        new DIEnum Enum
        {
            // Enum is an alternative to GetEnumerator over the same users, using the DIEnum type
            // from Renvonix.Automation.
            [Description("Returns an enumerator for the collection")]
            get;
        }
    }
}
