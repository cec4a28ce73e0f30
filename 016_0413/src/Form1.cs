/*
 * Counts characters typed at a prompt as the window loads, asking through input boxes until "?" is
 * entered and then reporting how many entries came first.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace _0413
{
    public class Form1 : Form
    {
        private System.ComponentModel.IContainer components;

        [STAThread]
        public static void Main()
        {
            Application.Run(new Form1());
        }

        public Form1()
        {
            Load += Form1_Load;
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null) components.Dispose();
            }
            base.Dispose(disposing);
        }

        [System.Diagnostics.DebuggerStepThrough]
        private void InitializeComponent()
        {
            AutoScaleBaseSize = new Size(6, 14);
            ClientSize = new Size(292, 273);
            Name = "Form1";
            Text = "Form1";
        }

        /// <summary>
        /// The loop blocks inside the Load handler, so the empty window appears only after the
        /// final message box is closed.
        /// </summary>
        private void Form1_Load(object sender, EventArgs e)
        {
            char ch;
            short counter = 0;
            string prompt = "enter a character:";
            
            ch = Conversions.ToChar(Interaction.InputBox(prompt));
            while (ch.ToString() != "?")
            {
                // The closing "?" is not counted, so entering "a", "b", "?" reports 2;
                // Convert.ToInt16 throws once the count would pass 32767.
                counter = Convert.ToInt16(counter + 1);
                ch = Conversions.ToChar(Interaction.InputBox(prompt));
            }
            Interaction.MsgBox("number of character entered:" + Convert.ToString(counter));
        }
    }
}
