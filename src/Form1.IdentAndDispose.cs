/*
 * Handles two button clicks that send commands over the serial port, plus the form's disposal. One
 * click runs PaniBBSMode and then three SendElm calls with pauses, logging replies; the other only
 * calls ABSCmd.
 */
using System;
using System.Diagnostics;
using System.Windows.Forms;

namespace TalneDex
{
    public partial class Form1 : Form
    {
        private void Button106_Click(object sender, EventArgs e)
        {
            // With the port closed, the click does nothing.
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("7e3", "7EB");
                SendElm("021001", 18, 1f);
                // Sleep blocks the UI thread for 300 ms between sends.
                System.Threading.Thread.Sleep(300);
                // The first reply is not logged, so only the second and third replies reach the
                // debug log.
                string reply = SendElm("031A9000", 24, 1f);
                GlobalVariables.debug = GlobalVariables.debug + reply + "\r\n";
                // Assigning Text replaces the box's contents, so only this reply shows, while the
                // debug log keeps accumulating.
                RichTextBox1.Text = reply + "\r\n";
                System.Threading.Thread.Sleep(300);
                reply = SendElm("0120", 13, 1f);
                GlobalVariables.debug = GlobalVariables.debug + reply + "\r\n";
                System.Threading.Thread.Sleep(300);
            }
        }

        private void Button108_Click(object sender, EventArgs e)
        {
            ABSCmd();
        }

        private void TabControl1_Deselected(object sender, TabControlEventArgs e)
        {
        }

        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                // Runs in finally so the base form is disposed even if components.Dispose throws.
                base.Dispose(disposing);
            }
        }
    }
}
