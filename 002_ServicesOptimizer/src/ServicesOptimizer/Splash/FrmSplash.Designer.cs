using System.Diagnostics;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace ServicesOptimizer
{
    [DesignerGenerated()]
    public sealed partial class FrmSplash : System.Windows.Forms.Form
    {

        // Form overrides dispose to clean up the component list.
        [DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components is object)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        private System.ComponentModel.IContainer components;

        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        [DebuggerStepThrough()]
        private void InitializeComponent()
        {
            var resources = new System.ComponentModel.ComponentResourceManager(typeof(FrmSplash));
            LblCompany = new System.Windows.Forms.Label();
            LblSlogan = new System.Windows.Forms.Label();
            LblCRight = new System.Windows.Forms.Label();
            LblProduct = new System.Windows.Forms.Label();
            LblVersion = new System.Windows.Forms.Label();
            SuspendLayout();
            // 
            // LblCompany
            // 
            LblCompany.AutoSize = true;
            LblCompany.BackColor = System.Drawing.Color.Black;
            LblCompany.Font = new System.Drawing.Font("Open Sans", 15.75f, System.Drawing.FontStyle.Bold | System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, (byte)0);
            LblCompany.Location = new System.Drawing.Point(315, 12);
            LblCompany.Name = "LblCompany";
            LblCompany.Size = new System.Drawing.Size(173, 26);
            LblCompany.TabIndex = 0;
            LblCompany.Text = "www.norvilin.com";
            LblCompany.UseMnemonic = false;
            // 
            // LblSlogan
            // 
            LblSlogan.AutoSize = true;
            LblSlogan.BackColor = System.Drawing.Color.Black;
            LblSlogan.Font = new System.Drawing.Font("Segoe UI", 8.25f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)0);
            LblSlogan.Location = new System.Drawing.Point(328, 40);
            LblSlogan.Name = "LblSlogan";
            LblSlogan.Size = new System.Drawing.Size(145, 13);
            LblSlogan.TabIndex = 0;
            LblSlogan.Text = "Making Things Complicated";
            LblSlogan.UseMnemonic = false;
            // 
            // LblCRight
            // 
            LblCRight.AutoSize = true;
            LblCRight.BackColor = System.Drawing.Color.Black;
            LblCRight.Font = new System.Drawing.Font("Segoe UI", 9f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)0);
            LblCRight.Location = new System.Drawing.Point(15, 295);
            LblCRight.Name = "LblCRight";
            LblCRight.Size = new System.Drawing.Size(265, 15);
            LblCRight.TabIndex = 0;
            LblCRight.Text = "©2025 Norvilin Software Solutions. All rights reserved.";
            LblCRight.UseMnemonic = false;
            // 
            // LblProduct
            // 
            LblProduct.AutoSize = true;
            LblProduct.BackColor = System.Drawing.Color.Transparent;
            LblProduct.Font = new System.Drawing.Font("Open Sans", 18f, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, (byte)0);
            LblProduct.Location = new System.Drawing.Point(10, 147);
            LblProduct.Name = "LblProduct";
            LblProduct.Size = new System.Drawing.Size(254, 29);
            LblProduct.TabIndex = 0;
            LblProduct.Text = "Services Optimizer";
            LblProduct.UseMnemonic = false;
            // 
            // LblVersion
            // 
            LblVersion.AutoSize = true;
            LblVersion.BackColor = System.Drawing.Color.Transparent;
            LblVersion.Font = new System.Drawing.Font("Segoe UI", 9f, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, (byte)0);
            LblVersion.Location = new System.Drawing.Point(30, 185);
            LblVersion.Name = "LblVersion";
            LblVersion.Size = new System.Drawing.Size(118, 15);
            LblVersion.TabIndex = 0;
            LblVersion.Text = "Versiyon 1.2.108.2";
            LblVersion.UseMnemonic = false;
            // 
            // FrmSplash
            // 
            AutoScaleDimensions = new System.Drawing.SizeF(6f, 13f);
            AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            BackColor = System.Drawing.Color.Black;
            BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
            ClientSize = new System.Drawing.Size(498, 323);
            ControlBox = false;
            Controls.Add(LblVersion);
            Controls.Add(LblProduct);
            Controls.Add(LblCRight);
            Controls.Add(LblSlogan);
            Controls.Add(LblCompany);
            DoubleBuffered = true;
            ForeColor = System.Drawing.Color.White;
            FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
            Icon = (System.Drawing.Icon)resources.GetObject("$this.Icon");
            MaximizeBox = false;
            MaximumSize = new System.Drawing.Size(500, 325);
            MinimizeBox = false;
            MinimumSize = new System.Drawing.Size(500, 325);
            Name = "FrmSplash";
            ShowIcon = false;
            ShowInTaskbar = false;
            SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide;
            StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            TopMost = true;
            ResumeLayout(false);
            PerformLayout();
        }

        private System.Windows.Forms.Label LblCompany;

        private System.Windows.Forms.Label LblSlogan;

        private System.Windows.Forms.Label LblCRight;

        private System.Windows.Forms.Label LblProduct;

        private System.Windows.Forms.Label LblVersion;
    }
}
