/*
 * When the form loads, it counts how many years of 1.2% yearly growth take 6 billion past 7
 * billion, then shows that count and the rounded final value in a message box.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;

namespace ex0411
{
    public class Form1 : Form
    {
        internal Button Button1;
        private IContainer components;

        public Form1()
        {
            Load += Form1_Load;
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        [DebuggerStepThrough]
        private void InitializeComponent()
        {
            Button1 = new Button();
            SuspendLayout();
            Button1.Name = "Button1";
            Button1.TabIndex = 0;
            Button1.Text = "Button1";
            AutoScaleBaseSize = new Size(6, 14);
            ClientSize = new Size(292, 273);
            Controls.AddRange(new Control[] { Button1 });
            Name = "Form1";
            Text = "Form1";
            ResumeLayout(false);
        }

        private void Form1_Load(object sender, EventArgs e)
        {
            const double P = 6000000000;
            const float R = 0.012f;
            int i = 0;

            double p = P;
            // The loop stops at the first year p reaches 7 billion: twelve years give about 6.92
            // billion and thirteen about 7.01 billion, so i ends at 13.
            while (p < 7000000000)
            {
                p = p * (1 + R);
                i = i + 1;
            }

            // Adding 0.5 before Int rounds p to the nearest whole number.
            Microsoft.VisualBasic.Interaction.MsgBox(Microsoft.VisualBasic.Conversion.Str(i) + "年后世界人口达" + Microsoft.VisualBasic.Conversion.Str(Microsoft.VisualBasic.Conversion.Int(p + 0.5)), Microsoft.VisualBasic.MsgBoxStyle.OkOnly, "");
        }

        [STAThread]
        public static void Main()
        {
            Application.Run(new Form1());
        }
    }
}
