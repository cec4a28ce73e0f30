/*
 * Shows a window whose label displays the current time of day, refreshed on each tick of Timer1.
 * Main runs the message loop with a new form, and the Timer1 setter moves the Tick handler from
 * any old timer to the new one, so only the assigned timer writes to the label.
 */
using System;
using System.Windows.Forms;

namespace ex0711
{
    public partial class Form1 : Form
    {
        public static void Main()
        {
            Application.Run(new Form1());
        }

        public Form1()
        {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components is not null)
                components.Dispose();
            base.Dispose(disposing);
        }

        internal virtual Timer Timer1
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                // Unhooking the old timer first stops a replaced timer from still updating the
                // label.
                if (_Timer1 is not null)
                    _Timer1.Tick -= Timer1_Tick;
                _Timer1 = value;
                if (_Timer1 is not null)
                    _Timer1.Tick += Timer1_Tick;
            }
            get
            {
                return _Timer1;
            }
        }

        internal virtual Label Label1
        {
            get
            {
                return _Label1;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            set
            {
                _Label1 = value;
            }
        }

        private void Timer1_Tick(object sender, EventArgs e)
        {
            // Each tick overwrites the whole label text with a freshly formatted time.
            Label1.Text = Microsoft.VisualBasic.Strings.FormatDateTime(Microsoft.VisualBasic.DateAndTime.TimeOfDay);
        }
    }
}
