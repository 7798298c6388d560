#pragma warning disable IDE1006
namespace CTLBO
{
    public partial class BOCTL : global::System.Windows.Forms.UserControl
    {
        // NOTE: The following procedure is required by the Windows Form Designer
        // It can be modified using the Windows Form Designer.  
        // Do not modify it using the code editor.
        private void InitializeComponent()
        {
            // 
            // BOCTL
            // 
            this.BackColor = global::System.Drawing.SystemColors.Control;
            this.Cursor = global::System.Windows.Forms.Cursors.Hand;
            this.Name = "BOCTL";
            this.Size = new global::System.Drawing.Size(544, 72);
        }
    }
}
#pragma warning restore IDE1006
