/*
 * Exposes read-only vault settings: whether designs are saved to the vault, the vault's drive
 * letter, the active vault's name and the automation root. Every property is a getter, so scripts
 * can read these settings here but not change them.
 */
using System;
using System.Runtime.InteropServices;
using System.ComponentModel;

namespace ValreVo
{
    /// <summary>
    /// 
    /// The Renvonix Vault information class.
    /// 
    /// </summary>
    [ComVisible(true), Description("The Renvonix Vault information class."),
    InterfaceType(ComInterfaceType.InterfaceIsDual),
    Guid("262300A8-2FFC-4480-A1C7-F7A3D373E0DD")]
    public interface IADVaultInfo
    {
        /// <summary>
        /// Returns true if the user has selected to use the Renvonix Vault to save their designs.
        /// </summary>
        [DispId(1)]
        bool IsUsingVault
        {
            // IsUsingVault reflects the user's choice of where designs are saved.
            [Description("Returns true if the user has selected to use the Renvonix Vault to save their designs.")]
            get;
        }

        /// <summary>
        /// Gets the drive letter for the Vault.
        /// </summary>
        [DispId(2)]
        String VaultDriveLetter
        {
            // The drive letter comes back as a string, not as a single character.
            [Description("Gets the drive letter for the Vault.")]
            get;
        }

        /// <summary>
        /// Gets the name of the active Vault.
        /// </summary>
        [DispId(3)]
        String SelectedVaultName
        {
            // SelectedVaultName names whichever vault is currently active.
            [Description("Gets the name of the active Vault.")]
            get;
        }

        /// <summary>
        /// Returns the automation root object.
        /// </summary>
        [DispId(4)]
        IADRoot Root
        {
            // Root returns the automation root, reachable from these settings.
            [Description("Returns the automation root object.")]
            get;
        }
    }
}
