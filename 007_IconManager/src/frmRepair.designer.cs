using System.ComponentModel;
using Microsoft.VisualBasic.CompilerServices;
using System.Diagnostics;
using System.Drawing;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

namespace IconManager
{
    public partial class frmRepair : Form
    {
        private System.ComponentModel.IContainer components = null;

        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(frmRepair));
            this.GroupBox5 = new System.Windows.Forms.GroupBox();
            this.btnRestoreIconThumbnail = new System.Windows.Forms.Button();
            this.Label12 = new System.Windows.Forms.Label();
            this.GroupBox4 = new System.Windows.Forms.GroupBox();
            this.btnRebuildCache = new System.Windows.Forms.Button();
            this.Label13 = new System.Windows.Forms.Label();
            this.GroupBox3 = new System.Windows.Forms.GroupBox();
            this.Label9 = new System.Windows.Forms.Label();
            this.Label10 = new System.Windows.Forms.Label();
            this.tbDesktopIconCache = new System.Windows.Forms.TrackBar();
            this.Label8 = new System.Windows.Forms.Label();
            this.Label2 = new System.Windows.Forms.Label();
            this.Label1 = new System.Windows.Forms.Label();
            this.btnApply = new System.Windows.Forms.Button();
            this.Label3 = new System.Windows.Forms.Label();
            this.Label4 = new System.Windows.Forms.Label();
            this.Label5 = new System.Windows.Forms.Label();
            this.GroupBox5.SuspendLayout();
            this.GroupBox4.SuspendLayout();
            this.GroupBox3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.tbDesktopIconCache)).BeginInit();
            this.SuspendLayout();
            //
            //GroupBox5
            //
            this.GroupBox5.Controls.Add(this.Label4);
            this.GroupBox5.Controls.Add(this.btnRestoreIconThumbnail);
            this.GroupBox5.Controls.Add(this.Label12);
            this.GroupBox5.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.GroupBox5.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.GroupBox5.Location = new System.Drawing.Point(16, 183);
            this.GroupBox5.Name = "GroupBox5";
            this.GroupBox5.Size = new System.Drawing.Size(479, 81);
            this.GroupBox5.TabIndex = 5;
            this.GroupBox5.TabStop = false;
            this.GroupBox5.Text = "Icon Thumbnail";
            //
            //btnRestoreIconThumbnail
            //
            this.btnRestoreIconThumbnail.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnRestoreIconThumbnail.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.btnRestoreIconThumbnail.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.btnRestoreIconThumbnail.Location = new System.Drawing.Point(319, 50);
            this.btnRestoreIconThumbnail.Name = "btnRestoreIconThumbnail";
            this.btnRestoreIconThumbnail.Size = new System.Drawing.Size(130, 23);
            this.btnRestoreIconThumbnail.TabIndex = 7;
            this.btnRestoreIconThumbnail.Text = "Restore Icon Thumbnail";
            //
            //Label12
            //
            this.Label12.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.Label12.Image = (System.Drawing.Image)resources.GetObject("Label12.Image");
            this.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.Label12.Location = new System.Drawing.Point(17, 18);
            this.Label12.Name = "Label12";
            this.Label12.Size = new System.Drawing.Size(41, 39);
            this.Label12.TabIndex = 0;
            this.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            //
            //GroupBox4
            //
            this.GroupBox4.Controls.Add(this.Label5);
            this.GroupBox4.Controls.Add(this.btnRebuildCache);
            this.GroupBox4.Controls.Add(this.Label13);
            this.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.GroupBox4.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.GroupBox4.Location = new System.Drawing.Point(16, 273);
            this.GroupBox4.Name = "GroupBox4";
            this.GroupBox4.Size = new System.Drawing.Size(479, 81);
            this.GroupBox4.TabIndex = 4;
            this.GroupBox4.TabStop = false;
            this.GroupBox4.Text = "Rebuild Icon Cache";
            //
            //btnRebuildCache
            //
            this.btnRebuildCache.Cursor = System.Windows.Forms.Cursors.Hand;
            this.btnRebuildCache.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.btnRebuildCache.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.btnRebuildCache.Location = new System.Drawing.Point(319, 50);
            this.btnRebuildCache.Name = "btnRebuildCache";
            this.btnRebuildCache.Size = new System.Drawing.Size(130, 23);
            this.btnRebuildCache.TabIndex = 7;
            this.btnRebuildCache.Text = "Rebuild Icon Cache";
            //
            //Label13
            //
            this.Label13.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.Label13.Image = (System.Drawing.Image)resources.GetObject("Label13.Image");
            this.Label13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.Label13.Location = new System.Drawing.Point(17, 17);
            this.Label13.Name = "Label13";
            this.Label13.Size = new System.Drawing.Size(39, 39);
            this.Label13.TabIndex = 0;
            this.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            //
            //GroupBox3
            //
            this.GroupBox3.Controls.Add(this.Label3);
            this.GroupBox3.Controls.Add(this.Label9);
            this.GroupBox3.Controls.Add(this.Label10);
            this.GroupBox3.Controls.Add(this.tbDesktopIconCache);
            this.GroupBox3.Controls.Add(this.Label8);
            this.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.GroupBox3.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.GroupBox3.Location = new System.Drawing.Point(16, 66);
            this.GroupBox3.Name = "GroupBox3";
            this.GroupBox3.Size = new System.Drawing.Size(479, 108);
            this.GroupBox3.TabIndex = 10;
            this.GroupBox3.TabStop = false;
            this.GroupBox3.Text = "Change System Icon Cache";
            //
            //Label9
            //
            this.Label9.AutoSize = true;
            this.Label9.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.Label9.ForeColor = System.Drawing.Color.Maroon;
            this.Label9.Location = new System.Drawing.Point(67, 59);
            this.Label9.Name = "Label9";
            this.Label9.Size = new System.Drawing.Size(31, 17);
            this.Label9.TabIndex = 4;
            this.Label9.Text = "Small";
            //
            //Label10
            //
            this.Label10.AutoSize = true;
            this.Label10.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.Label10.ForeColor = System.Drawing.Color.Maroon;
            this.Label10.Location = new System.Drawing.Point(426, 60);
            this.Label10.Name = "Label10";
            this.Label10.Size = new System.Drawing.Size(32, 17);
            this.Label10.TabIndex = 3;
            this.Label10.Text = "Large";
            //
            //tbDesktopIconCache
            //
            this.tbDesktopIconCache.LargeChange = 1;
            this.tbDesktopIconCache.Location = new System.Drawing.Point(95, 54);
            this.tbDesktopIconCache.Maximum = 32;
            this.tbDesktopIconCache.Minimum = 1;
            this.tbDesktopIconCache.Name = "tbDesktopIconCache";
            this.tbDesktopIconCache.Size = new System.Drawing.Size(332, 45);
            this.tbDesktopIconCache.TabIndex = 2;
            this.tbDesktopIconCache.Value = 10;
            //
            //Label8
            //
            this.Label8.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.Label8.Location = new System.Drawing.Point(72, 18);
            this.Label8.Name = "Label8";
            this.Label8.Size = new System.Drawing.Size(396, 40);
            this.Label8.TabIndex = 1;
            this.Label8.Text = "If you desktop icons are redrawing too frequently or are corrupt, it could be because the icon cache is full. Try increasing the size by changing this setting.";
            //
            //Label2
            //
            this.Label2.AutoSize = true;
            this.Label2.Font = new System.Drawing.Font("Tahoma", 12.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.Label2.ForeColor = System.Drawing.SystemColors.Highlight;
            this.Label2.Location = new System.Drawing.Point(42, 40);
            this.Label2.Name = "Label2";
            this.Label2.Size = new System.Drawing.Size(107, 18);
            this.Label2.TabIndex = 7;
            this.Label2.Text = "Repairs icon errors";
            //
            //Label1
            //
            this.Label1.AutoSize = true;
            this.Label1.Font = new System.Drawing.Font("Tahoma", 16.0f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.Label1.ForeColor = System.Drawing.SystemColors.Highlight;
            this.Label1.Location = new System.Drawing.Point(22, 14);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(111, 23);
            this.Label1.TabIndex = 6;
            this.Label1.Text = "Repair Icons";
            //
            //btnApply
            //
            this.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System;
            this.btnApply.Location = new System.Drawing.Point(375, 362);
            this.btnApply.Name = "btnApply";
            this.btnApply.Size = new System.Drawing.Size(92, 23);
            this.btnApply.TabIndex = 14;
            this.btnApply.Text = "Apply";
            //
            //Label3
            //
            this.Label3.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.Label3.Image = (System.Drawing.Image)resources.GetObject("Label3.Image");
            this.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.Label3.Location = new System.Drawing.Point(17, 23);
            this.Label3.Name = "Label3";
            this.Label3.Size = new System.Drawing.Size(37, 34);
            this.Label3.TabIndex = 5;
            this.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            //
            //Label4
            //
            this.Label4.Location = new System.Drawing.Point(72, 18);
            this.Label4.Name = "Label4";
            this.Label4.Size = new System.Drawing.Size(362, 28);
            this.Label4.TabIndex = 8;
            this.Label4.Text = "Sometimes explorer doesn\'t display the icon file thumbnail, click this button to restore the thumbnails.";
            //
            //Label5
            //
            this.Label5.AutoSize = true;
            this.Label5.Location = new System.Drawing.Point(72, 22);
            this.Label5.Name = "Label5";
            this.Label5.Size = new System.Drawing.Size(325, 17);
            this.Label5.TabIndex = 8;
            this.Label5.Text = "You can force Windows to reload all icons for correcting display.";
            //
            //frmRepair
            //
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 14);
            this.BackColor = System.Drawing.SystemColors.Window;
            this.ClientSize = new System.Drawing.Size(508, 392);
            this.Controls.Add(this.btnApply);
            this.Controls.Add(this.Label2);
            this.Controls.Add(this.Label1);
            this.Controls.Add(this.GroupBox5);
            this.Controls.Add(this.GroupBox4);
            this.Controls.Add(this.GroupBox3);
            this.Font = new System.Drawing.Font("Tahoma", 11.0f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, Conversions.ToByte("134"));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
            this.Name = "frmRepair";
            this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
            this.Text = "frmRepair";
            this.GroupBox5.ResumeLayout(false);
            this.GroupBox4.ResumeLayout(false);
            this.GroupBox3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.tbDesktopIconCache)).EndInit();
            this.ResumeLayout(false);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && this.components != null)
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        private Label _Label9;

        internal virtual Label Label9
        {
            get { return this._Label9; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label9 = value; }
        }

        private GroupBox _GroupBox5;

        internal virtual GroupBox GroupBox5
        {
            get { return this._GroupBox5; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._GroupBox5 = value; }
        }

        private Button _btnRestoreIconThumbnail;

        internal virtual Button btnRestoreIconThumbnail
        {
            get { return this._btnRestoreIconThumbnail; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._btnRestoreIconThumbnail != null)
                {
                    this._btnRestoreIconThumbnail.Click -= this.btnRestoreIconThumbnail_Click;
                }
                this._btnRestoreIconThumbnail = value;
                if (this._btnRestoreIconThumbnail != null)
                {
                    this._btnRestoreIconThumbnail.Click += this.btnRestoreIconThumbnail_Click;
                }
            }
        }
        private Label _Label12;

        internal virtual Label Label12
        {
            get { return this._Label12; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label12 = value; }
        }

        private GroupBox _GroupBox4;

        internal virtual GroupBox GroupBox4
        {
            get { return this._GroupBox4; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._GroupBox4 = value; }
        }

        private Button _btnRebuildCache;

        internal virtual Button btnRebuildCache
        {
            get { return this._btnRebuildCache; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._btnRebuildCache != null)
                {
                    this._btnRebuildCache.Click -= this.btnRebuildCache_Click;
                }
                this._btnRebuildCache = value;
                if (this._btnRebuildCache != null)
                {
                    this._btnRebuildCache.Click += this.btnRebuildCache_Click;
                }
            }
        }
        private Label _Label13;

        internal virtual Label Label13
        {
            get { return this._Label13; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label13 = value; }
        }

        private GroupBox _GroupBox3;

        internal virtual GroupBox GroupBox3
        {
            get { return this._GroupBox3; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._GroupBox3 = value; }
        }

        private Label _Label10;

        internal virtual Label Label10
        {
            get { return this._Label10; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label10 = value; }
        }

        private TrackBar _tbDesktopIconCache;

        internal virtual TrackBar tbDesktopIconCache
        {
            get { return this._tbDesktopIconCache; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._tbDesktopIconCache = value; }
        }

        private Label _Label8;

        internal virtual Label Label8
        {
            get { return this._Label8; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label8 = value; }
        }

        private Label _Label2;

        internal virtual Label Label2
        {
            get { return this._Label2; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label2 = value; }
        }

        private Label _Label1;

        internal virtual Label Label1
        {
            get { return this._Label1; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label1 = value; }
        }

        private Button _btnApply;

        internal virtual Button btnApply
        {
            get { return this._btnApply; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                if (this._btnApply != null)
                {
                    this._btnApply.Click -= this.btnApply_Click;
                }
                this._btnApply = value;
                if (this._btnApply != null)
                {
                    this._btnApply.Click += this.btnApply_Click;
                }
            }
        }
        private Label _Label3;

        internal virtual Label Label3
        {
            get { return this._Label3; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label3 = value; }
        }

        private Label _Label4;

        internal virtual Label Label4
        {
            get { return this._Label4; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label4 = value; }
        }

        private Label _Label5;

        internal virtual Label Label5
        {
            get { return this._Label5; }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set { this._Label5 = value; }
        }
    }
}
