using System.Windows.Forms;

namespace ex0711
{
    partial class Form1
    {
        // Required by the Windows Form Designer
        private System.ComponentModel.IContainer components = null;
        private Timer _Timer1;
        private Label _Label1;

        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.Timer1 = new Timer(this.components);
            this.Label1 = new Label();
            this.SuspendLayout();
            //
            // Timer1
            //
            this.Timer1.Enabled = true;
            this.Timer1.Interval = 1000;
            //
            // Label1
            //
            this.Label1.Location = new System.Drawing.Point(48, 40);
            this.Label1.Name = "Label1";
            this.Label1.Size = new System.Drawing.Size(200, 32);
            this.Label1.TabIndex = 0;
            //
            // Form1
            //
            this.AutoScaleBaseSize = new System.Drawing.Size(6, 14);
            this.ClientSize = new System.Drawing.Size(292, 113);
            this.Controls.Add(this.Label1);
            this.Name = "Form1";
            this.Text = "Form1";
            this.ResumeLayout(false);
        }
    }
}
