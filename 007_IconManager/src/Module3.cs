using System;
using Microsoft.Win32;

namespace IconManager
{
    // The shell's icon cache size and the .ico files' thumbnails, as Windows keeps them in the registry.
    [Microsoft.VisualBasic.CompilerServices.StandardModule]
    public sealed class Module3
    {
        const string Explorer = @"SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer";

        public static int DesktopIconCache
        {
            get { return Convert.ToInt32(Registry.LocalMachine.OpenSubKey(Explorer).GetValue("Max Cached Icons")); }
            set { Registry.LocalMachine.CreateSubKey(Explorer).SetValue("Max Cached Icons", value.ToString()); }
        }

        // An .ico file shows itself as its icon when its type's DefaultIcon is "%1".
        public static void RestoreIconThumbnail()
        {
            Registry.ClassesRoot.CreateSubKey(@"icofile\DefaultIcon").SetValue("", "%1");
        }
    }
}
