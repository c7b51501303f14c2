/*
 * Lets the user resize the desktop icon cache with a slider, restore icon thumbnails and rebuild
 * the icon cache. On load the stored size is divided by 256 into slider steps, and Apply
 * multiplies the step back by 256 before storing it.
 */
using System;
using System.Drawing;
using System.Windows.Forms;

namespace IconManager
{
    public partial class frmRepair : Form
    {
        public frmRepair()
        {
            Load += frmRepair_Load;
            InitializeComponent();
        }

        private void frmRepair_Load(System.Object sender, System.EventArgs e)
        {
            initRepairIcon();
        }

        private void initRepairIcon()
        {
            // A stored 2560 becomes step 10. A result outside the slider's 1 to 32 range throws,
            // and the empty catch leaves the designer default of 10.
            try
            {
                // Desktop Icon Cache
                tbDesktopIconCache.Value = System.Convert.ToInt32(System.Math.Round(Module3.DesktopIconCache / 256.0d));
            }
            catch (Exception ex)
            {
            }
        }

        /// <summary>
        /// Step 10 stores 2560, so the stored sizes run from 256 to 8192.
        /// </summary>
        private void applyIconSettings()
        {
            // Desktop Icon Cache
            Module3.DesktopIconCache = (tbDesktopIconCache.Value * 256);
        }

        private void btnRestoreIconThumbnail_Click(System.Object sender, System.EventArgs e)
        {
            Module3.RestoreIconThumbnail();

            //26 = Send WM_SETTINGCHANGE.
            int HWND_BROADCAST = 0XFFFF;
            int WM_SETTINGCHANGE = 0X1A;
            int SPI_SETNONCLIENTMETRICS = 0X0;
            int ret = 0;

            // Broadcasts the settings change to all top-level windows before the icons are
            // rebuilt.
            Module1.SendMessage(HWND_BROADCAST, WM_SETTINGCHANGE, SPI_SETNONCLIENTMETRICS, ref ret);

            Module1.rebuidIcon();
        }

        private void btnRebuildCache_Click(System.Object sender, System.EventArgs e)
        {
            Module1.rebuidIcon();
        }

        private void btnApply_Click(object sender, EventArgs e)
        {
            applyIconSettings();
            MessageBox.Show("Repair finished!", "Finish", MessageBoxButtons.OK, MessageBoxIcon.Information);
        }
    }
}
