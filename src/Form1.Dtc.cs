using System;
using System.Windows.Forms;
using TalneDex.My.Resources;

namespace TalneDex
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Reads the stored fault codes (KWP 18 00 FF 00, as DTCManager reads them) of the module
        /// on tx/rx and lists them in ListBox1 through ListDtc.
        /// </summary>
        private void PaniDTC(string tx, string rx)
        {
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode(tx, rx);
                DiagMode();
                Tslabel1.Text = "Reading errors on " + tx + " ..";
                Application.DoEvents();
                string reply = SendElm("041800FF00", 999, 2f);
                StopBBS();
                ListDtc(tx, reply);
            }
        }

        /// <summary>
        /// Same read as PaniDTC on 7B0/7CE, with the A9 prefix (models 6 and 7).
        /// </summary>
        private void MultiDTC()
        {
            if (SerialPort1.IsOpen)
            {
                MultiBBSMode();
                Tslabel1.Text = "Reading errors on 7B0 ..";
                Application.DoEvents();
                string reply = SendElm("A9041800FF00", 999, 2f);
                StopBBS();
                ListDtc("7B0", reply);
            }
        }

        /// <summary>
        /// Lists a code read in ListBox1 in DTCManager's manner: the list cleared, a header line
        /// with the module, then each code decoded to its letter form, or "No faults". A positive
        /// reply is 58, a count byte and 3-byte records (2-byte code, status byte); PictureBox6
        /// then shows engine_on when there is a code and engine_off when there is none. Without a
        /// positive reply the list says "No response from" the module and the icon stays.
        /// </summary>
        private void ListDtc(string module, string reply)
        {
            string data = ReplyData(reply);
            ListBox1.Items.Clear();
            ListBox1.Items.Add("──  (" + module + ") ──");
            if (!data.StartsWith("58", StringComparison.OrdinalIgnoreCase))
            {
                ListBox1.Items.Add("No response from " + module);
                return;
            }
            int count = Math.Min(Convert.ToInt32(data.Substring(2, 2), 16), (data.Length - 4) / 6);
            for (int i = 0; i < count; i++)
            {
                string code = data.Substring(4 + 6 * i, 4);
                // The reverse of EraseDtc's mapping: the first hex digit's top two bits give the
                // letter (0-3 P, 4-7 C, 8-B B, C-F U), its low two bits the digit after it.
                int first = Convert.ToInt32(code.Substring(0, 1), 16);
                ListBox1.Items.Add("PCBU"[first >> 2].ToString() + (first & 3) + code.Substring(1));
            }
            if (count == 0)
            {
                ListBox1.Items.Add("No faults");
            }
            PictureBox6.Image = count > 0 ? Resources.engine_on : Resources.engine_off;
        }
    }
}
