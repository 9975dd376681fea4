/*
 * Exposes a server team: its name, its members as an IADUsers collection and its roles as an
 * IADTeamRoles collection. Members are added and tested with IADUser objects, while roles are
 * named by plain strings both when added with AddRole and when assigned with AssigneRoleToMember.
 * Remove deletes the team itself rather than a member, and Root leads back to the automation root.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// 
    /// The Team class represents an Renvonix Server Team with name and a list of members.
    /// 
    /// </summary>
    [ComVisible(true), Description("IADTeam interface"),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("18B9AD52-1EDA-4317-A1DA-F48057E672D6")]
    public interface IADTeam
    {
        /// <summary>
        /// 
        /// Returns the object type of this object.
        /// 
        /// Returns:
        ///     Type:  ObjectTypeTeam
        /// 
        /// </summary>
        [DispId(1)]
        ADObjectType Type
        {
            // Type lets late-bound callers tell a team from other automation objects; it is
            // documented here as ObjectTypeTeam.
            [Description("Returns a pre-defined constant that identifies the type of this object")]
            get;
        }

        /// <summary>
        /// 
        /// Returns the team name.
        /// 
        /// </summary>
        [DispId(2)]
        String Name
        {
            // Name is a string that IADTeams.Item also accepts to fetch a team.
            [Description("Returns this team's name")]
            get;
        }

        /// <summary>
        /// 
        /// Returns a collection of the members of this team.
        /// 
        /// </summary>
        [DispId(3)]
        IADUsers TeamMembers
        {
            // TeamMembers returns a collection of IADUser objects, the same interface AddMember
            // and IsMember take.
            [Description("Returns a collection of members in this team")]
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
            // Root returns the automation root, so a script holding only a team can still reach
            // the rest of the object model.
            [Description("Returns the automation root")]
            get;
        }

        /// <summary>
        /// 
        /// Adds a new member user to this team.
        /// 
        /// </summary>
        /// <param name="pUser">user interface</param>
        [DispId(5), Description("Adds speicified user as a new member of this team and returns the member's interface")]
        void AddMember([In] IADUser pUser);

        /// <summary>
        /// 
        /// Checks if the specified user is a member of this team.
        /// 
        /// </summary>
        /// <param name="pUser">user interface</param>
        [DispId(6), Description("Checks if specified user is a member of this team and if so returns the member's interface")]
        bool IsMember([In] IADUser pUser);

        /// <summary>
        /// 
        /// Removes this team.
        /// 
        /// </summary>
        [DispId(7), Description("Removes this team")]
        void Remove();

        /// <summary>
        /// Add a role to this team
        /// </summary>
        /// <param name="roleName">Name of role to add</param>
        [DispId(8), Description("Add a role to this team")]
        IADTeamRole AddRole([In] String roleName);

        /// <summary>
        /// Assign a role to a team member
        /// </summary>
        /// <param name="pUser">The team member</param>
        /// <param name="roleName">Role to assign</param>
        [DispId(9), Description("Assign a role to a team member")]
        void AssigneRoleToMember([In] IADUser pUser, [In] String roleName);

        /// <summary>
        /// 
        /// Returns a collection of the roles of this team.
        /// 
        /// </summary>
        [DispId(10)]
        IADTeamRoles Roles
        {
            // Roles returns IADTeamRole objects, each carrying its role name and team name as
            // strings.
            [Description("Returns a collection of roles in this team")]
            get;
        }
    }
}
