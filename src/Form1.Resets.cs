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
            return Request("500", "510", "30", cmd, openSession, endSession, "I/O control " + cmd);
        }

        /// <summary>
        /// Service reset on the dash (7E3/7EB) for models 1 (flag false) and 5 (flag true): start
        /// routine 04 with the flag as its argument byte, 01 or 00 ("03 31 04 01"). Routine 04 is
        /// the service reset code Button13 passes to EasyReset and E7sm; using it on the dash is
        /// this program's choice.
        /// </summary>
        private void ServiceDASHReset(bool flag)
        {
            Request("7E3", "7EB", "31", "04" + (flag ? "01" : "00"), true, true, "Service reset");
        }

        /// <summary>
        /// Service reset on the dash (7E3/7EB) for model 8 and Button80: start routine 04 without
        /// an argument byte ("02 31 04"); the request is this program's choice, as in
        /// ServiceDASHReset.
        /// </summary>
        private void ServiceDASHReset2()
        {
            Request("7E3", "7EB", "31", "04", true, true, "Service reset");
        }

        /// <summary>
        /// Desmo service reset on the dash (7E3/7EB): start routine 05, the code Button14 passes to
        /// EasyReset and E7sm, with the flag as its argument byte, 01 or 00 ("03 31 05 01"). Models
        /// 5, 6 and 7 pass true and model 1 false; model 8 passes none, and the default, false, is
        /// this program's choice.
        /// </summary>
        private void DesmoDASHReset(bool flag = false)
        {
            Request("7E3", "7EB", "31", "05" + (flag ? "01" : "00"), true, true, "Desmo reset");
        }

        /// <summary>
        /// The open step before EasyReset: opens the diagnostic session of the model 2 module on
        /// 500/510 with DiagMode.
        /// </summary>
        private void EasyDown1()
        {
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("500", "510");
                DiagMode();
            }
        }

        /// <summary>
        /// Starts routine `code` on the model 2 module (500/510), "02 31 code": 04 service, 07 PIN
        /// and 08 keys within the session that EasyDown1 opens and EasyDown2 ends, 05 desmo alone.
        /// </summary>
        private void EasyReset(string code)
        {
            Request("500", "510", "31", code, false, false, "Reset " + code);
        }

        /// <summary>
        /// The close step after EasyReset: ends the model 2 module's session with stop (20), as
        /// StopBBS does, but leaves Tslabel1 showing EasyReset's outcome.
        /// </summary>
        private void EasyDown2()
        {
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("500", "510");
                SendElm("0120", 22, 1f);
            }
        }

        /// <summary>
        /// Starts routine `code` on the model 3 module (7E2/7EA), "02 31 code", between
        /// E7smInitsession and E7smEndsession, each of which opens (10 01) and stops (20) a
        /// session: 04 service (Button13), 05 desmo (Button14), 07 PIN (Button22), 08 keys
        /// (Button81).
        /// </summary>
        private void E7sm(string code)
        {
            Request("7E2", "7EA", "31", code, false, false, "Reset " + code);
        }

        /// <summary>
        /// Starts routine `code` on the M3C module of models 4 and 5 (500/510), "02 31 code", in a
        /// session of its own; Button22 passes 23, the PIN reset.
        /// </summary>
        private void M3cReset(string code)
        {
            Request("500", "510", "31", code, true, true, "M3C reset " + code);
        }

        /// <summary>
        /// PIN reset of model 5, whose M3C module is model 4's: routine 23, as Button22 passes to
        /// M3cReset for model 4.
        /// </summary>
        private void ScramblerPin()
        {
            M3cReset("23");
        }

        /// <summary>
        /// PIN reset of model 2: routine 07 (the PIN code Button22 passes to E7sm) between the
        /// Easy open and close steps.
        /// </summary>
        private void easyPin()
        {
            EasyDown1();
            EasyReset("07");
            EasyDown2();
        }

        /// <summary>
        /// Key reset of model 5 on its M3C module: routine 08, the key code Button81 passes to
        /// E7sm; the code names none for the M3C, so 08 is this program's choice.
        /// </summary>
        private void Scramblerkeyreset()
        {
            M3cReset("08");
        }

        /// <summary>
        /// Key reset of model 2: routine 08 (the key code Button81 passes to E7sm) between the
        /// Easy open and close steps.
        /// </summary>
        private void Easykeyreset()
        {
            EasyDown1();
            EasyReset("08");
            EasyDown2();
        }
    }
}
