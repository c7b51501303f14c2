using System;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using Microsoft.Win32;

namespace IconManager
{
    // Icon size and spacing as Windows keeps them under HKCU\Control Panel\Desktop\WindowMetrics, and the
    // Windows calls that apply them. Where this host has no user32 call (Mono), the call does nothing.
    [Microsoft.VisualBasic.CompilerServices.StandardModule]
    public sealed class Module1
    {
        const string WindowMetrics = @"Control Panel\Desktop\WindowMetrics";
        const int HWND_BROADCAST = 0xFFFF;
        const int WM_SETTINGCHANGE = 0x1A;
        const int SPI_SETNONCLIENTMETRICS = 0x2A;
        const int LVM_SETICONSPACING = 0x1035;

        [DllImport("user32", EntryPoint = "SendMessageA")]
        static extern int SendMessageA(int hWnd, int wMsg, int wParam, ref int lParam);

        [DllImport("user32", EntryPoint = "SystemParametersInfoA")]
        static extern int SystemParametersInfoA(int uAction, int uParam, ref long lpvParam, int fuWinIni);

        public static int SendMessage(int hWnd, int wMsg, int wParam, ref int lParam)
        {
            try
            {
                return SendMessageA(hWnd, wMsg, wParam, ref lParam);
            }
            catch (EntryPointNotFoundException)
            {
                return 0;
            }
        }

        public static int SystemParametersInfo(int uAction, int uParam, ref long lpvParam, int fuWinIni)
        {
            try
            {
                return SystemParametersInfoA(uAction, uParam, ref lpvParam, fuWinIni);
            }
            catch (EntryPointNotFoundException)
            {
                return 0;
            }
        }

        public static void ListViewSetSpacing(ListView lv, long cx, long cy)
        {
            int lParam = (int)((cy << 16) | (cx & 0xFFFF));
            SendMessage(lv.Handle.ToInt32(), LVM_SETICONSPACING, 0, ref lParam);
        }

        public static int ShellIconSize
        {
            get { return Convert.ToInt32(Registry.CurrentUser.OpenSubKey(WindowMetrics).GetValue("Shell Icon Size", 32)); }
            set { Registry.CurrentUser.CreateSubKey(WindowMetrics).SetValue("Shell Icon Size", value.ToString()); }
        }

        public static decimal IconSpacing
        {
            set { Registry.CurrentUser.CreateSubKey(WindowMetrics).SetValue("IconSpacing", value.ToString()); }
        }

        public static decimal IconVerticalspacing
        {
            set { Registry.CurrentUser.CreateSubKey(WindowMetrics).SetValue("IconVerticalSpacing", value.ToString()); }
        }

        public static void delSpacing()
        {
            RegistryKey key = Registry.CurrentUser.CreateSubKey(WindowMetrics);
            key.DeleteValue("IconSpacing", false);
            key.DeleteValue("IconVerticalSpacing", false);
        }

        // Windows rebuilds its icon cache when the icon size changes: change it by one and back,
        // telling every window each time.
        public static void rebuidIcon()
        {
            int size = ShellIconSize;
            int ret = 0;
            ShellIconSize = size - 1;
            SendMessage(HWND_BROADCAST, WM_SETTINGCHANGE, SPI_SETNONCLIENTMETRICS, ref ret);
            ShellIconSize = size;
            SendMessage(HWND_BROADCAST, WM_SETTINGCHANGE, SPI_SETNONCLIENTMETRICS, ref ret);
        }
    }
}
