using System;
using System.Drawing;
using System.Linq;
using System.Threading;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace TalneDex
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Opens SerialPort1 on the port chosen in ComboBox1, closing the one open before, and sets
        /// the adapter up for the replies the form parses: reset, echo on (replies are read after
        /// their echo), linefeeds and spaces off (replies are split on carriage returns and cut by
        /// position), headers on (CAN id and length byte before the data), CAN 11-bit 500 kbit.
        /// </summary>
        private void ComboBox1_SelectedIndexChanged(object sender, EventArgs e)
        {
            GlobalVariables.Init = false;
            try
            {
                if (SerialPort1.IsOpen)
                {
                    SerialPort1.Close();
                }
                SerialPort1.PortName = ComboBox1.Text;
                SerialPort1.Open();
                foreach (string cmd in new[] { "ATZ", "ATE1", "ATL0", "ATS0", "ATH1", "ATSP6" })
                {
                    SendElm(cmd, 99, 2f);
                }
                GlobalVariables.Init = true;
                Tslabel1.Text = "Adapter on " + SerialPort1.PortName;
            }
            catch (Exception ex)
            {
                Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
            }
        }

        /// <summary>
        /// Writes cmd and a carriage return to the adapter and returns what comes back (echo, reply
        /// lines, prompt) once it holds len characters or ends with the '>' prompt, or once timeout
        /// seconds have passed; with 0 it returns what is there now. The port is polled, as Mono
        /// raises no DataReceived. A closed port gives "".
        /// </summary>
        internal string SendElm(string cmd, int len, float timeout)
        {
            if (!SerialPort1.IsOpen)
            {
                return "";
            }
            SerialPort1.Write(cmd + "\r");
            DateTime end = DateTime.Now.AddSeconds(timeout);
            string text = ReadWaiting();
            while (text.Length < len && !text.EndsWith(">") && DateTime.Now < end)
            {
                Thread.Sleep(10);
                text += ReadWaiting();
            }
            return text;
        }

        /// <summary>
        /// What the adapter has sent that is not read yet, "" when nothing is waiting, as
        /// ReadExisting gives it on Windows: Mono's ReadExisting waits for a byte when none is there.
        /// </summary>
        private string ReadWaiting()
        {
            return SerialPort1.BytesToRead > 0 ? SerialPort1.ReadExisting() : "";
        }

        /// <summary>
        /// Sends cmd and returns, as text, the reply's data that follows prefix; "" without a
        /// positive reply (no prefix in it).
        /// </summary>
        private string Getreply(string cmd, string prefix)
        {
            string data = ReplyData(SendElm(cmd, 999, 2f));
            int at = data.IndexOf(prefix, StringComparison.OrdinalIgnoreCase);
            return at < 0 ? "" : HexToString(data.Substring(at + prefix.Length));
        }

        /// <summary>
        /// The data bytes of a reply's frames as hex, joined without echo, CAN id, frame and length
        /// bytes and prompt.
        /// </summary>
        private static string ReplyData(string reply)
        {
            string data = "";
            int total = -1;
            string[] lines = reply.Split('\r');
            // Line 0 is the echo; lines that are not hex (NO DATA, the prompt) carry no frame.
            for (int i = 1; i < lines.Length; i++)
            {
                string line = lines[i].Replace(" ", "");
                if (line.Length < 5 || !line.All(Uri.IsHexDigit))
                {
                    continue;
                }
                // After the 3-digit CAN id: a single frame or a consecutive frame has one frame
                // byte; a first frame has two, which hold the length of the whole reply.
                string frame = line.Substring(3);
                if (frame[0] == '1')
                {
                    total = Convert.ToInt32(frame.Substring(1, 3), 16);
                    data += frame.Substring(4);
                }
                else
                {
                    data += frame.Substring(2);
                }
            }
            if (total >= 0 && data.Length > total * 2)
            {
                data = data.Substring(0, total * 2);
            }
            return data;
        }

        /// <summary>
        /// Whether a reply starts with the positive service byte `positive` (the request's service
        /// + 0x40, e.g. "71" for 31).
        /// </summary>
        private static bool IsPositive(string reply, string positive)
        {
            return ReplyData(reply).StartsWith(positive, StringComparison.OrdinalIgnoreCase);
        }

        /// <summary>
        /// Sends `service` with `data` to the module tx/rx, with DiagMode first when openSession
        /// and StopBBS after when endSession, and shows the outcome. Returns whether the reply
        /// starts with the positive byte, service + 0x40; false when the port is closed.
        /// </summary>
        private bool Request(string tx, string rx, string service, string data, bool openSession, bool endSession, string what)
        {
            bool ok = false;
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode(tx, rx);
                if (openSession)
                {
                    DiagMode();
                }
                ok = IsPositive(SendElm(WithLength(service, data), 99, 2f), (Convert.ToInt32(service, 16) + 0x40).ToString("X2"));
                if (endSession)
                {
                    StopBBS();
                }
                ShowOutcome(ok, what);
            }
            return ok;
        }

        /// <summary>
        /// A request as the code types it: the length byte, counted from service and data, then
        /// both, as in "0430020701".
        /// </summary>
        private static string WithLength(string service, string data)
        {
            return (data.Length / 2 + 1).ToString("X2") + service + data;
        }

        /// <summary>
        /// Shows a routine's outcome where the form shows outcomes: Tslabel1 says whether `what`
        /// was done, and on success Label28 shows OK in green, as Exvl shows it. Called after the
        /// session ends, since StopBBS clears Tslabel1.
        /// </summary>
        private void ShowOutcome(bool ok, string what)
        {
            Tslabel1.Text = what + (ok ? ": success" : ": no positive reply");
            if (ok)
            {
                Label28.Text = "             OK             ";
                Label28.BackColor = Color.Green;
            }
        }

        /// <summary>
        /// Reads one frame broadcast under CAN id `id` with the adapter's monitor and returns its
        /// data bytes as hex without spaces: the first frame of that id with at least len hex
        /// digits that comes within timeout seconds of the monitor's start (0: what came with the
        /// start), or "" when none does. The monitor is stopped before returning, and the receive
        /// filter set back to automatic, so that diagnostic replies come through again.
        /// </summary>
        private string Mypid(string id, int len, float timeout)
        {
            if (!SerialPort1.IsOpen)
            {
                return "";
            }
            SendElm("ATCRA" + id, 99, 1f);
            string text = SendElm("ATMA", 5, 1f);
            DateTime end = DateTime.Now.AddSeconds(timeout);
            string frame = MonitoredFrame(text, id, len);
            while (frame == "" && DateTime.Now < end)
            {
                Thread.Sleep(10);
                text += ReadWaiting();
                frame = MonitoredFrame(text, id, len);
            }
            // Any character stops the monitor; the adapter then answers STOPPED and its prompt.
            SendElm("", 99, 1f);
            SendElm("ATAR", 99, 1f);
            return frame;
        }

        /// <summary>
        /// The data of the first complete monitor line of CAN id `id` with at least len hex digits.
        /// </summary>
        private static string MonitoredFrame(string text, string id, int len)
        {
            string[] lines = text.Split('\r');
            // The last piece has no carriage return yet, so it may still be coming in.
            for (int i = 1; i < lines.Length - 1; i++)
            {
                string line = lines[i].Replace(" ", "");
                if (line.StartsWith(id, StringComparison.OrdinalIgnoreCase) && line.Length - id.Length >= len
                    && line.All(Uri.IsHexDigit))
                {
                    return line.Substring(id.Length);
                }
            }
            return "";
        }

        /// <summary>
        /// Sends the raw 8-byte CAN frame count times on the header in force. CAN formatting is off
        /// meanwhile, so the adapter sends the eight bytes as they are, with no length byte added.
        /// </summary>
        private void Myreset(string frame, int count)
        {
            if (!SerialPort1.IsOpen)
            {
                return;
            }
            SendElm("ATCAF0", 99, 1f);
            for (int i = 1; i <= count; i++)
            {
                SendElm(frame, 99, 1f);
            }
            SendElm("ATCAF1", 99, 1f);
            Tslabel1.Text = "Frame " + frame + " sent " + count + " times";
        }

        /// <summary>
        /// The ABS module's identification read, logged in RichTextBox1 as Button105 and Button106
        /// log theirs. The code does not name the module's address: 7E4/7EC is this program's
        /// choice.
        /// </summary>
        private void ABSCmd()
        {
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("7E4", "7EC");
                SendElm("021001", 18, 1f);
                Thread.Sleep(300);
                string reply = SendElm("031A9000", 24, 1f);
                GlobalVariables.debug = GlobalVariables.debug + reply + "\r\n";
                RichTextBox1.Text = reply + "\r\n";
                Thread.Sleep(300);
                reply = SendElm("0120", 13, 1f);
                GlobalVariables.debug = GlobalVariables.debug + reply + "\r\n";
            }
        }
    }
}
