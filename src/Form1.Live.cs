using System;
using System.Drawing;
using System.Windows.Forms;

namespace TalneDex
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Shows the battery voltage the adapter measures (ATRV) in TextBox24: the reply line after
        /// the echo, without its V, as GroupBox8 gives the unit.
        /// </summary>
        private void vbat()
        {
            if (SerialPort1.IsOpen)
            {
                string[] lines = SendElm("ATRV", 99, 1f).Split('\r');
                TextBox24.Text = lines.Length > 1 ? lines[1].TrimEnd('V') : "";
            }
        }

        /// <summary>
        /// Reads frame 100 with the adapter's monitor, keeps it in PID100R as PID80 keeps PID80R,
        /// and shows rpm, throttle and the engine and air temperatures in TextBox17-20; without a
        /// frame the boxes are emptied. The frame's layout is this program's choice, the code not
        /// giving it: rpm = bytes 0-1, throttle % = byte 2, engine and air temperature (°C) =
        /// bytes 3 and 4 minus 40.
        /// </summary>
        private void PID100()
        {
            if (SerialPort1.IsOpen)
            {
                string frame = Mypid("100", 16, 1f);
                GlobalVariables.PID100R = frame;
                bool got = frame != "";
                TextBox17.Text = got ? Convert.ToInt32(frame.Substring(0, 4), 16).ToString() : "";
                TextBox18.Text = got ? Convert.ToInt32(frame.Substring(4, 2), 16).ToString() : "";
                TextBox19.Text = got ? (Convert.ToInt32(frame.Substring(6, 2), 16) - 40).ToString() : "";
                TextBox20.Text = got ? (Convert.ToInt32(frame.Substring(8, 2), 16) - 40).ToString() : "";
            }
        }

        /// <summary>
        /// Models 4 and 5: reads local id A0 (21) from the M3C module on 500/510 and shows rpm,
        /// throttle and the engine and air temperatures in TextBox17-20; without a positive reply
        /// the boxes are emptied. The record's words are KLine.Parse21A0's: rpm at byte 0, engine
        /// and air temperature at bytes 4 and 6 minus 40, throttle at byte 8 × 0.1. Setting the
        /// header here also sends Timer3's local-id monitors (M3cRBLI) to the M3C module.
        /// </summary>
        private void FA0()
        {
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("500", "510");
                string data = ReplyData(SendElm("0221A0", 999, 1f));
                bool got = data.StartsWith("61A0") && data.Length >= 24;
                int Word(int at) => Convert.ToInt32(data.Substring(4 + at * 2, 4), 16);
                TextBox17.Text = got ? Word(0).ToString() : "";
                TextBox18.Text = got ? (Word(8) * 0.1).ToString("F1") : "";
                TextBox19.Text = got ? (Word(4) - 40).ToString() : "";
                TextBox20.Text = got ? (Word(6) - 40).ToString() : "";
            }
        }

        /// <summary>
        /// Models 4 and 5: reads the switch states from the M3C module on 500/510 and shows them in
        /// GroupBox40; without a positive reply the status is cleared. The local id and its bits
        /// are this program's choice: local id A1 (reply 61 A1 and one status byte), bit 0 side
        /// stand, 1 kill switch, 2 clutch, 3 engine running, 4 idling, 5 closed throttle,
        /// 6 injection cut-off.
        /// </summary>
        private void M3CStatus()
        {
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("500", "510");
                string data = ReplyData(SendElm("0221A1", 999, 1f));
                ShowStatus(data.StartsWith("61A1") && data.Length >= 6 ? Convert.ToInt32(data.Substring(4, 2), 16) : 0);
            }
        }

        /// <summary>
        /// Shows the switch-state bits in GroupBox40: bit i set checks the i-th box (side stand,
        /// kill switch, clutch, engine running, idling, closed throttle, injection cut-off) and
        /// turns its picture box green; a clear bit unchecks it and gives the picture its default
        /// colour.
        /// </summary>
        private void ShowStatus(int bits)
        {
            CheckBox[] boxes = { SideStandCB, KillSWCB, ClutchCB, EngineCB, IddlingCB, TrallingThrottleCB, CheckBox27 };
            PictureBox[] pictures = { SideSTANDPB, KillSWPB, ClutchPB, EnginePB, IddlingPB, TrallingThrottlePB, CutOffPB };
            for (int i = 0; i < boxes.Length; i++)
            {
                boxes[i].Checked = (bits >> i & 1) == 1;
                pictures[i].BackColor = boxes[i].Checked ? Color.Green : Color.Empty;
            }
        }

        /// <summary>
        /// Shows the side stand box's state in SideSTANDPB: green when checked.
        /// </summary>
        private void SideStandCB_CheckedChanged(object sender, EventArgs e)
        {
            SideSTANDPB.BackColor = SideStandCB.Checked ? Color.Green : Color.Empty;
        }

        /// <summary>
        /// Clears the switch states (boxes and pictures) when their polling is unchecked.
        /// </summary>
        private void GearCB_CheckedChanged(object sender, EventArgs e)
        {
            if (!GearCB.Checked)
            {
                ShowStatus(0);
            }
        }

        /// <summary>
        /// Shows the kill switch box's state in KillSWPB: green when checked.
        /// </summary>
        private void KillSWCB_CheckedChanged(object sender, EventArgs e)
        {
            KillSWPB.BackColor = KillSWCB.Checked ? Color.Green : Color.Empty;
        }
    }
}
