/*
 * Exposes one role of a server team, identified by its own name and the name of its team. Both are
 * plain strings, so a role points back to its team by name through TeamName rather than through an
 * IADTeam object.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// 
    /// The Team Role class represents a role within an Renvonix Server Team.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADTeamRole interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("0424BB75-6AA9-4249-9EA7-E25CF0FDBD5A")]
    public interface IADTeamRole
    {
        /// <summary>
        /// 
        /// Returns the object type of this object.
        /// 
        /// Returns:
        ///     Type:  ObjectTypeTeamRole
        /// 
        /// </summary>
        [DispId(1)]
        ADObjectType Type
        {
            // Documented here as ObjectTypeTeamRole, for late-bound callers telling roles from
            // other objects.
            [Description("Returns a pre-defined constant that identifies the type of this object")]
            get;
        }

        /// <summary>
        /// 
        /// Returns this role name.
        /// 
        /// </summary>
        [DispId(2)]
        String RoleName
        {
            // RoleName is the kind of string IADTeam.AddRole and AssigneRoleToMember take as
            // roleName.
            [Description("Returns this Role's name")]
            get;
        }

        /// <summary>
        /// 
        /// Returns the team name for this role.
        /// 
        /// </summary>
        [DispId(3)]
        String TeamName
        {
            // TeamName gives the owning team's name, which IADTeams.Item accepts to fetch that
            // team.
            [Description("Returns this Role's team name")]
            get;
        }

        /// <summary>
        /// 
        /// Returns the root object.
        /// 
        /// </summary>
        [DispId(4)]
        IADRoot Root
        {
            // Root returns the automation root, reachable from a role without going through its
            // team.
            [Description("Returns the automation root")]
            get;
        }
    }
}
