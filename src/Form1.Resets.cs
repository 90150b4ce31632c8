using System.Windows.Forms;

namespace TalneDex
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// I/O control (30) of the M3C module on 500/510. cmd holds the local id, the control
        /// parameter and its state, as Fan's "02 07 01" does; the length byte is counted from it.
        /// openSession runs DiagMode first and endSession StopBBS afterwards. Returns true on a
        /// positive (70) reply, which Button78 relies on for its fallback request.
        /// </summary>
        private bool M3cTest(string cmd, bool openSession, bool endSession)
        {
            bool ok = false;
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("500", "510");
                if (openSession)
                {
                    DiagMode();
                }
                ok = IsPositive(SendElm((cmd.Length / 2 + 1).ToString("X2") + "30" + cmd, 99, 2f), "70");
                if (endSession)
                {
                    StopBBS();
                }
                ShowOutcome(ok, "I/O control " + cmd);
            }
            return ok;
        }
    }
}
