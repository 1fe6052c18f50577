/*
 * Code half of the splash form: the constructor subscribes to Load, and on load the form tries to
 * show a stretched winsplash.png behind its labels, keeping the plain black background if the file
 * cannot be loaded.
 */
using System;
using Microsoft.VisualBasic;

namespace ServicesOptimizer
{
    public sealed partial class FrmSplash
    {
        public FrmSplash()
        {
            Load += FrmSplash_Load;
            InitializeComponent();
        }

        private void FrmSplash_Load(object sender, EventArgs e)
        {
            try
            {
                BackgroundImage = new System.Drawing.Bitmap(HResources.AppPath + @"\System\winsplash.png");
            }
            catch (Exception ex)
            {
            }
        }
    }
}
