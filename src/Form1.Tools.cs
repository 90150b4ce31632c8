using System;
using System.Linq;
using System.Windows.Forms;

namespace TalneDex
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Security access (27) of the M3C module on 500/510: asks for the seed (27 01) and sends
        /// the key (27 02 + key). The key algorithm is not in the code: this program's choice is the
        /// plainest checkable one, the seed's ones' complement (each hex digit d becomes F - d, so
        /// seed 1234 gives key EDCB). On success the session stays open for the M3C test that
        /// follows (Button78 opens none); on a refusal it is ended.
        /// </summary>
        private void Unsecure()
        {
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("500", "510");
                DiagMode();
                string reply = SendElm("022701", 99, 2f);
                bool ok = false;
                if (IsPositive(reply, "67"))
                {
                    string seed = ReplyData(reply).Substring(4);
                    string key = string.Concat(seed.Select(c => (15 - Convert.ToInt32(c.ToString(), 16)).ToString("X")));
                    ok = IsPositive(SendElm(WithLength("27", "02" + key), 99, 2f), "67");
                }
                if (!ok)
                {
                    StopBBS();
                }
                ShowOutcome(ok, "Security access");
            }
        }

        /// <summary>
        /// Reads the M3C module's serial number on 500/510 with identification 1A and shows it in
        /// Tslabel1 and RichTextBox1. The option byte 8C (ECU serial number) is this program's
        /// choice.
        /// </summary>
        private void M3Cserial()
        {
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("500", "510");
                DiagMode();
                string serial = Getreply("021A8C", "5A8C");
                StopBBS();
                Tslabel1.Text = serial != "" ? "M3C serial: " + serial : "M3C serial: no positive reply";
                RichTextBox1.Text += Tslabel1.Text + "\r\n";
            }
        }

        /// <summary>
        /// Writes today's date to the dash on 7E3/7EB with write local id 3B. Local id 02 and the
        /// layout day, month, year as two decimal digits each (15 June 2024 is 15 06 24) are this
        /// program's choice.
        /// </summary>
        private void datedujour()
        {
            Request("7E3", "7EB", "3B", "02" + DateTime.Today.ToString("ddMMyy"), true, true, "Date written to the dash");
        }

        /// <summary>
        /// Reads the mileage from the dash on 7E3/7EB with read local id 21 and shows it in Tslabel1
        /// and RichTextBox1. Local id 01 holding the kilometres in three bytes, high byte first, is
        /// this program's choice.
        /// </summary>
        private void kMs()
        {
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("7E3", "7EB");
                DiagMode();
                string reply = SendElm("022101", 99, 2f);
                StopBBS();
                Tslabel1.Text = IsPositive(reply, "61") ? "Mileage: " + Convert.ToInt32(ReplyData(reply).Substring(4, 6), 16) + " km" : "Mileage: no positive reply";
                RichTextBox1.Text += Tslabel1.Text + "\r\n";
            }
        }

        /// <summary>
        /// I/O control (30) of the M4D engine unit on 7E0/7E8, as M3dVin and Tps7Sm address it:
        /// local id `id` and control bytes `data`, the length byte counted from them.
        /// </summary>
        private void M4dCmd(string id, string data)
        {
            Request("7E0", "7E8", "30", id + data, true, true, "M4D I/O control " + id + " " + data);
        }
    }
}
