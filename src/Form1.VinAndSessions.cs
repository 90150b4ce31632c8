using System;
using System.Drawing;
using System.Text;
using System.Threading;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using TalneDex.My;
using TalneDex.My.Resources;

namespace TalneDex
{
    public partial class Form1 : Form
    {
        #region VIN Methods

        /// <summary>
        /// Reads the VIN from the module on 7E2/7EA. A match against the registered list unlocks
        /// the extra controls. Returns whatever Label29 holds, which is null only if an exception
        /// is caught.
        /// </summary>
        private string PaniVIN()
        {
            string result = null;
            try
            {
                string text = "";
                if (SerialPort1.IsOpen)
                {
                    // The header and receive filter must be set before DiagMode, because
                    // DiagMode's requests go to whichever address is currently selected.
                    PaniBBSMode("7E2", "7EA");
                    DiagMode();

                    // The reply is written straight into Label29, so the label and the returned
                    // value are the same string.
                    Label29.Text = Getreply("031a8f03", "5A8F03");
                    // Lets the form repaint the label before the slower steps that follow.
                    Application.DoEvents();
                    // An empty reply skips the registration check, leaving jpl as it was.
                    if (Operators.CompareString(Label29.Text, "", true) != 0)
                    {
                        // Mid is 1-based, so start Len-8 with length 9 takes the last nine
                        // characters. For a 20-character reply that is characters 12 to 20.
                        text = Strings.Mid(Label29.Text, checked(Strings.Len(Label29.Text) - 8), 9);
                        // Only entries 1 to 11 of Enregistrement are compared; entry 0 is never
                        // checked.
                        int num = 1;
                        do
                        {
                            // The comparison ignores case.
                            if (Operators.CompareString(text, GlobalVariables.Enregistrement[num], true) == 0)
                            {
                                // jpl is only ever set to true in this method, so a failed match
                                // never clears an earlier true.
                                GlobalVariables.jpl = true;
                                GlobalVariables.debug = GlobalVariables.debug + "lic is valid\r\n";
                                myButtons();
                            }
                            num = checked(num + 1);
                        }
                        while (num <= 11);

                        // myButtons may run twice on a match, once inside the loop and once here;
                        // it only sets fixed states, so repeating it is harmless.
                        if (GlobalVariables.jpl)
                        {
                           myButtons();
                        }

                    }

                    // Sent even when the reply was empty, so the module session is always closed
                    // after a read attempt.
                    StopBBS();
                }
                result = Label29.Text;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
                ProjectData.ClearProjectError();

            }

            return result;
        }

        /// <summary>
        /// Sets every gated control from jpl. When adding a control that needs registration, add it
        /// to both branches or it keeps its designer state.
        /// </summary>
        private void myButtons()
        {
            if (GlobalVariables.jpl == true)
            {
                TabPage5.Enabled = true;
                Button28.Visible = false;
                TabPage3.Enabled = true;
                ListBox1.Enabled = true;
                Button13.Enabled = true;
                Button14.Enabled = true;
                Button15.Enabled = true;
                Button16.Enabled = true;
                Button17.Enabled = true;
                Button18.Enabled = true;
                Button19.Enabled = true;
                Button20.Enabled = true;

                Button22.Enabled = true;
                Button23.Enabled = true;
                Button24.Enabled = true;
                Button25.Enabled = true;
                Button31.Enabled = true;
                Button32.Enabled = true;
                Button36.Enabled = true;

                Button39.Enabled = true;
                Button40.Enabled = true;

                Button45.Enabled = true;
                Button46.Enabled = true;
                Button47.Enabled = true;
                Button49.Enabled = true;
                Button50.Enabled = true;
                Button51.Enabled = true;
                Button52.Enabled = true;
                Button53.Enabled = true;

                Button57.Enabled = true;
                Button61.Enabled = true;
                Button62.Enabled = true;
                Button63.Enabled = true;
                Button64.Enabled = true;
                Button65.Enabled = true;
                Button66.Enabled = true;
                Button67.Enabled = true;
                Button68.Enabled = true;
                Button69.Enabled = true;
                Button70.Enabled = true;
                Button71.Enabled = true;
                Button72.Enabled = true;
                Button73.Enabled = true;
                Button74.Enabled = true;
                Button75.Enabled = true;
                Button76.Enabled = true;



                CheckBox15.Enabled = true;
                GroupBox30.Enabled = true;
                Button81.Enabled = true;
                Button85.Enabled = true;

                Button88.Enabled = true;
                Button89.Enabled = true;
            }
            else
            {
                // This is overridden by the Button85 = false further down, so the end result in
                // this branch is disabled.
                Button85.Enabled = true; 
                
                Button81.Enabled = false;
                TabPage5.Enabled = false;            
                Button28.Visible = true;
                TabPage3.Enabled = false;
                ListBox1.Enabled = false;
                Button13.Enabled = false;
                Button14.Enabled = false;
                Button15.Enabled = false;
                Button16.Enabled = false;
                Button17.Enabled = false;
                Button18.Enabled = false;
                Button19.Enabled = false;
                Button20.Enabled = false;

                Button22.Enabled = false;
                Button23.Enabled = false;
                Button24.Enabled = false;
                Button25.Enabled = false;
                Button31.Enabled = false;
                Button32.Enabled = false;
                Button36.Enabled = false;
                Button40.Enabled = false;
                Button39.Enabled = false;

                Button45.Enabled = false;
                Button46.Enabled = false;
                Button47.Enabled = false;
                Button49.Enabled = false;
                Button50.Enabled = false;
                Button51.Enabled = false;
                Button52.Enabled = false;
                Button53.Enabled = false;

                Button57.Enabled = false;
                Button61.Enabled = false;
                Button62.Enabled = false;
                Button63.Enabled = false;
                Button64.Enabled = false;
                Button65.Enabled = false;
                Button66.Enabled = false;
                Button67.Enabled = false;
                Button68.Enabled = false;
                Button69.Enabled = false;
                Button70.Enabled = false;
                Button71.Enabled = false;
                Button72.Enabled = false;
                Button73.Enabled = false;
                Button74.Enabled = false;
                Button75.Enabled = false;
                Button76.Enabled = false;



                CheckBox15.Enabled = false;
                GroupBox30.Enabled = false;
                Button81.Enabled = false;
                Button85.Enabled = false;

                Button88.Enabled = false;
                Button89.Enabled = false;

                // Button95 and Button96 are only ever disabled here; the true branch does not set
                // them.
                Button95.Enabled = false;
                Button96.Enabled = false;
                
            }
        }

        /// <summary>
        /// Same VIN and registration check as PaniVIN, but run through MultiBBSMode on 7B0/7CE with
        /// the A9-prefixed request.
        /// </summary>
        private string MultiVIN()
        {
            string result = null;
            try
            {
                string text = "";

                if (SerialPort1.IsOpen)
                {
                    MultiBBSMode();
                    Tslabel1.Text = "Getting VIN..";
                    Application.DoEvents();

                    Label29.Text = Getreply("A9021A8f", "5A8F");
                    if (Operators.CompareString(Label29.Text, "", true) != 0)
                    {
                        // Takes the last nine characters; see the worked example in PaniVIN.
                        text = Strings.Mid(Label29.Text, checked(Strings.Len(Label29.Text) - 8), 9);
                        int num = 1;
                        do
                        {
                            if (Operators.CompareString(text, GlobalVariables.Enregistrement[num], true) == 0)
                            {
                                GlobalVariables.jpl = true;
                            }
                            num = checked(num + 1);
                        }
                        while (num <= 11);

                        // The debug note is written only when jpl is true, whether it was set by
                        // this call or by an earlier one.
                        if (GlobalVariables.jpl)
                        {
                            myButtons();
                            GlobalVariables.debug += "lic is valid\r\n";

                        }

                        // jpl has not changed since the previous check, so this repeats the same
                        // myButtons call.
                        if (GlobalVariables.jpl)
                        {
                            myButtons();
                        }
                    }
                    StopBBS();
                }
                result = Label29.Text;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
                ProjectData.ClearProjectError();
            }
            return result;
        }

        /// <summary>
        /// Tries up to four rounds on 7E3/7EB to read the VIN. A negative (7F) reply gives a byte
        /// that is reused in both the session requests and the VIN request.
        /// </summary>
        private string DashVin()
        {
            string result = null;
            try
            {

                string text = "";
                string text2 = "";
                int num2;
                int num = 0;
                // This default byte is used whenever no 7F reply has supplied one.
                string text3 = "03";
                if (SerialPort1.IsOpen)
                {

                    text = SendElm("ATSH7E3", 13, 1f);
                    text = SendElm("ATCRA7EB", 13, 1f);
                    // The loop leaves on the first non-empty VIN reply, whether or not it matches,
                    // or after four empty rounds.
                    for (;;)
                    {
                        text = SendElm("031001D0", 12, 1f);
                        RichTextBox richTextBox3 = RichTextBox1;
                        RichTextBox richTextBox = richTextBox3;
                        richTextBox3.Text = richTextBox.Text + text + "\r\n";
                        if (text.Contains("7F"))
                        {
                            // InStr is 1-based and Substring is 0-based, so index InStr+5 starts
                            // six characters after the '7F'. For "7F 10 22" that picks "22".
                            text3 = text.Substring(checked(Strings.InStr(text, "7F", CompareMethod.Text) + 5), 2);
                            RichTextBox richTextBox4 = RichTextBox1;
                            richTextBox = richTextBox4;
                            richTextBox4.Text = richTextBox.Text + "d:" + text3 + "\r\n";
                            text = SendElm("032001" + text3, 12, 1f);
                            RichTextBox richTextBox5 = RichTextBox1;
                            richTextBox = richTextBox5;
                            richTextBox5.Text = richTextBox.Text + text + "\r\n";
                            text = SendElm("031001" + text3, 12, 1f);
                            RichTextBox richTextBox6 = RichTextBox1;
                            richTextBox = richTextBox6;
                            richTextBox6.Text = richTextBox.Text + text + "\r\n";
                        }
                        // The expected prefix carries the same byte as the request, so a reply
                        // read under a different byte is not accepted.
                        Label29.Text = Getreply("031A8F" + text3, "5A8F" + text3);

                        RichTextBox richTextBox7 = RichTextBox1;
                        richTextBox = richTextBox7;
                        // This logs the last session reply again, not the VIN reply.
                        richTextBox7.Text = richTextBox.Text + text + "\r\n";
                        if (Operators.CompareString(Label29.Text, "", true) != 0)
                        {
                            text2 = Strings.Mid(Label29.Text, checked(Strings.Len(Label29.Text) - 8), 9);
                            num2 = 1;
                            do
                            {
                                if (Operators.CompareString(text2, GlobalVariables.Enregistrement[num2], true) == 0)
                                {
                                    GlobalVariables.jpl = true;
                                }
                                num2 = checked(num2 + 1);
                            }
                            while (num2 <= 11);
                            // Both outcomes break out of the loop; only the myButtons call depends
                            // on the match.
                            if (!GlobalVariables.jpl)
                            {
                                break;
                            }
                            
                            myButtons();
                            break;
                        }
                        // The count goes up only on an empty VIN reply. With num starting at 0,
                        // the limit of 4 allows four rounds.
                        num = checked(num + 1);
                        if (num >= 4)
                        {
                            break;
                        }
                    }
                    StopBBS();
                }
                result = Label29.Text;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
                ProjectData.ClearProjectError();
            }
            return result;
        }

        /// <summary>
        /// Same four-round VIN read as DashVin, but with a fixed first request and without logging
        /// the session replies.
        /// </summary>
        private string DashVin2()
        {
            string result = null;
            try
            {
                string text = "";
                string text2 = "";
                int num2;
                int num = 0;

                string text3 = "03";
                if (SerialPort1.IsOpen)
                {
                    text = SendElm("ATSH7E3", 13, 1f);
                    text = SendElm("ATCRA7EB", 13, 1f);
                    for (;;)
                    {

                        text = SendElm("03100103", 12, 1f);
                        RichTextBox richTextBox;

                        if (text.Contains("7F"))
                        {
                            // The offset here is +4, one less than in DashVin and DiagMode, so the
                            // two byte positions are not the same.
                            text3 = text.Substring(checked(Strings.InStr(text, "7F", CompareMethod.Text) + 4), 2);
                            RichTextBox richTextBox3 = RichTextBox1;
                            richTextBox = richTextBox3;
                            richTextBox3.Text = richTextBox.Text + "d:" + text3 + "\r\n";
                            text = SendElm("032001" + text3, 12, 1f);
                            text = SendElm("031001" + text3, 12, 1f);

                        }
                        // If no 7F was seen, the default "03" is used, both in the request and in
                        // the expected prefix.
                        Label29.Text = Getreply("031A8F" + text3, "5A8F" + text3);

                        RichTextBox richTextBox4 = RichTextBox1;
                        richTextBox = richTextBox4;
                        richTextBox4.Text = richTextBox.Text + "d:" + text3 + "\r\n";

                        if (Operators.CompareString(Label29.Text, "", true) != 0)
                        {
                            text2 = Strings.Mid(Label29.Text, checked(Strings.Len(Label29.Text) - 8), 9);
                            num2 = 1;
                            do
                            {
                                if (Operators.CompareString(text2, GlobalVariables.Enregistrement[num2], true) == 0)
                                {
                                    GlobalVariables.jpl = true;
                                }
                                num2 = checked(num2 + 1);
                            }
                            while (num2 <= 11);
                            if (!GlobalVariables.jpl)
                            {
                                break;
                            }
                            myButtons();
                            break;
                        }
                        num = checked(num + 1);
                        if (num >= 4)
                        {
                            break;
                        }

                    }
                    StopBBS();
                }
                result = Label29.Text;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
                ProjectData.ClearProjectError();
            }
            return result;
        }

        /// <summary>
        /// Reads the VIN from the module on 7E0/7E8, opening the session directly instead of
        /// through DiagMode.
        /// </summary>
        private string EcuVin()
        {
            string result = null;
            try
            {
                string text = "";
                if (SerialPort1.IsOpen)
                {
                    SendElm("ATSH7E0", 13, 1f);
                    SendElm("ATCRA7E8", 13, 1f);
                    // The reply is not checked; the VIN request is sent whatever this returns.
                    SendElm("021081", 12, 1f);
                    Label29.Text = Getreply("031A8FD0", "5A8FD0");


                    if (Operators.CompareString(Label29.Text, "", true) != 0)
                    {
                        text = Strings.Mid(Label29.Text, checked(Strings.Len(Label29.Text) - 8), 9);
                        int num = 1;
                        do
                        {
                            if (Operators.CompareString(text, GlobalVariables.Enregistrement[num], true) == 0)
                            {
                                GlobalVariables.jpl = true;
                            }
                            num = checked(num + 1);
                        }
                        while (num <= 11);
                        if (GlobalVariables.jpl)
                        {
                            myButtons();
                        }
                    }
                    StopBBS();
                }
                result = Label29.Text;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
                ProjectData.ClearProjectError();
            }

            return result;

        }

        /// <summary>
        /// Same as EcuVin but with a shorter VIN request and a matching reply prefix.
        /// </summary>
        private string M3dVin()
        {
            string result = null;
            try
            {
                string text = "";
                if (SerialPort1.IsOpen)
                {
                    SendElm("ATSH7E0", 13, 1f);
                    SendElm("ATCRA7E8", 13, 1f);
                    SendElm("021081", 12, 1f);
                    Label29.Text = Getreply("021a90", "5A90");


                    if (Operators.CompareString(Label29.Text, "", true) != 0)
                    {
                        // Takes the last nine characters, as in PaniVIN.
                        text = Strings.Mid(Label29.Text, checked(Strings.Len(Label29.Text) - 8), 9);
                        int num = 1;
                        do
                        {
                            if (Operators.CompareString(text, GlobalVariables.Enregistrement[num], true) == 0)
                            {
                                GlobalVariables.jpl = true;
                            }
                            num = checked(num + 1);
                        }
                        while (num <= 11);
                        if (GlobalVariables.jpl)
                        {
                            myButtons();
                        }
                    }
                    StopBBS();
                }
                result = Label29.Text;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
                ProjectData.ClearProjectError();
            }

            return result;
        }

        #endregion
        #region ISC Tester

        /// <summary>
        /// The two addresses are cut from fixed positions in the button caption: characters 10-12
        /// and 14-16. Changing the caption text changes which module is addressed.
        /// </summary>
        private void Button32_Click(object sender, EventArgs e)
        {
            string pid = Strings.Mid(Button32.Text, 10, 3);
            string pid2 = Strings.Mid(Button32.Text, 14, 3);
            // FF00 clears every stored code, and in that case the engine icon is reset as well.
            EraseDtc(pid, pid2, "FF00");
        }

        /// <summary>
        /// Erases stored fault codes. An empty pid1 falls back to 7E2/7EA. A code given as a
        /// letter-digit pair is rewritten so its first two characters become one hex digit: P0-P3
        /// become 0-3, C0-C3 become 4-7, B0-B3 become 8-B and U0-U3 become C-F. Any other prefix is
        /// sent unchanged.
        /// </summary>
        private void EraseDtc(string pid1, string pid2, string data)
        {
            if (SerialPort1.IsOpen)
            {
                if (Operators.CompareString(pid1, "", true) == 0)
                {
                    pid1 = "7E2";
                    pid2 = "7EA";
                }
                string prefix = Strings.Mid(data, 1, 2);
                if (Operators.CompareString(prefix, "P0", true) == 0)
                {
                    data = "0" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "P1", true) == 0)
                {
                    data = "1" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "P2", true) == 0)
                {
                    data = "2" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "P3", true) == 0)
                {
                    data = "3" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "C0", true) == 0)
                {
                    data = "4" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "C1", true) == 0)
                {
                    data = "5" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "C2", true) == 0)
                {
                    data = "6" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "C3", true) == 0)
                {
                    data = "7" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "B0", true) == 0)
                {
                    data = "8" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "B1", true) == 0)
                {
                    data = "9" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "B2", true) == 0)
                {
                    data = "A" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "B3", true) == 0)
                {
                    data = "B" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "U0", true) == 0)
                {
                    data = "C" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "U1", true) == 0)
                {
                    data = "D" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "U2", true) == 0)
                {
                    data = "E" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "U3", true) == 0)
                {
                    data = "F" + Strings.Mid(data, 3, 3);
                }
                else if (Operators.CompareString(prefix, "FF", true) == 0)
                {
                    // Any data starting with "FF" is turned into the full-erase value.
                    data = "FF00";
                }
                if (SerialPort1.IsOpen)
                {
                    // Bike types 1, 2, 3, 4, 5 and 8 use direct addressing on the given pid; all
                    // other types go through the multi-module path on fixed addresses.
                    if ((GlobalVariables.bike == 1) || (GlobalVariables.bike == 4) || (GlobalVariables.bike == 5) || (GlobalVariables.bike == 3) || (GlobalVariables.bike == 2) || (GlobalVariables.bike == 8))
                    {
                        PaniBBSMode(pid1, pid2);
                        DiagMode();
                        Tslabel1.Text = "Erasing errors on " + pid1 + " ..";
                        Application.DoEvents();
                        // Only the second line of the reply (index 1) is searched for "54"; the
                        // added carriage return gives an empty or one-line reply an empty second
                        // line. If it is not found, nothing is reported, but StopBBS still runs.
                        if (Strings.InStr((SendElm("0314" + data, 20, 2f) + "\r").Split('\r')[1], "54", CompareMethod.Text) != 0)
                        {
                            if (Operators.CompareString(data, "FF00", true) == 0)
                            {
                                // Only the full erase switches the engine icon off; a single-code
                                // erase only adds a list entry.
                                ListBox1.Items.Add("All Errors deleted");
                                PictureBox6.Image = Resources.engine_off;
                            }
                            else
                            {
                                ListBox1.Items.Add("Error " + data + " deleted");
                            }
                        }
                        StopBBS();
                    }
                    else
                    {
                        MultiBBSMode();
                        Tslabel1.Text = "Erasing errors..";
                        Application.DoEvents();
                        // The multi path adds the A9 prefix and allows a longer reply than the
                        // direct path, 22 instead of 20.
                        if (Strings.InStr((SendElm("A90314" + data, 22, 2f) + "\r").Split('\r')[1], "54", CompareMethod.Text) != 0)
                        {
                            if (Operators.CompareString(data, "FF00", true) == 0)
                            {
                                ListBox1.Items.Add("All Errors deleted");
                                PictureBox6.Image = Resources.engine_off;
                            }
                            else
                            {
                                ListBox1.Items.Add("Error " + data + " deleted");
                            }
                        }
                        StopBBS();
                    }
                }

            }
            // Clears the status text on every exit, including when the port is closed.
            Tslabel1.Text = "";
        }

        /// <summary>
        /// Sends the raw text in TextBox1 on 7E2/7EA and logs each reply line with its index. The
        /// last line after the final carriage return is not logged, since the loop stops at
        /// UBound-1; an empty reply logs nothing.
        /// </summary>
        private void Button33_Click(object sender, EventArgs e)
        {
            string[] lines = new string[0];
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("", "");
                string reply = SendElm(TextBox1.Text, 200, 3f);
                if (Operators.CompareString(reply, "", true) != 0)
                {
                    lines = reply.Split(new char[]
                    {
                        '\r'
                    });
                }
                int lastLine = checked(Information.UBound(lines, 1) - 1);
                for (int i = 0; i <= lastLine; i = checked(i + 1))
                {
                    RichTextBox1.Text = RichTextBox1.Text + "d(" + Conversions.ToString(i) + ") = " + lines[i] + "\r\n";
                }
            }
        }

        /// <summary>
        /// Opens a diagnostic session. On a 7F reply it tries 1001. If that also gives a negative
        /// reply, it takes a byte from the reply and resends it with 20 01 and 10 01. The sleeps
        /// and the ReadWaiting calls drop late bytes so they do not appear in the next reply.
        /// </summary>
        private void DiagMode()
        {
            Thread.Sleep(100);
            string reply = SendElm("021081", 16, 1f);
            if (reply.Contains("7F"))
            {
                Thread.Sleep(100);
                reply = SendElm("021001", 16, 1f);
                if (reply.Contains("7F"))
                {
                    Thread.Sleep(100);
                    // The byte starts six characters after '7F'; see the example in DashVin.
                    string pid = reply.Substring(checked(Strings.InStr(reply, "7F", CompareMethod.Text) + 5), 2);
                    SendElm("032001" + pid, 12, 1f);
                    Thread.Sleep(100);
                    SendElm("031001" + pid, 12, 1f);
                    Thread.Sleep(250);
                    ReadWaiting();
                    Thread.Sleep(250);
                }
            }

            // Runs on every path, so any leftover input is cleared before the caller's next
            // request.
            ReadWaiting();
            Thread.Sleep(300);
        }


        /// <summary>
        /// An empty pid1 selects 7E2/7EA. pid2 is only replaced in that case, so a non-empty pid1
        /// needs a matching pid2.
        /// </summary>
        private void PaniBBSMode(string pid1, string pid2)
        {
            if (Operators.CompareString(pid1, "", true) == 0)
            {
                pid1 = "7E2";
                pid2 = "7EA";
            }
            SendElm("atsh" + pid1, 13, 1f);
            Thread.Sleep(100);
            SendElm("atcra" + pid2, 14, 1f);
            Thread.Sleep(200);
        }

        private void MultiBBSMode()
        {
            SendElm("atsh7b0", 13, 1f);
            SendElm("atcra7ce", 14, 1f);
            // "7F10" in the reply marks a rejected session request; the fallback 1001 is then sent
            // once without checking its reply.
            if (Strings.InStr(SendElm("A9021081", 18, 1f), "7F10", CompareMethod.Text) != 0)
            {
                SendElm("A9021001", 16, 1f);
            }
            Thread.Sleep(200);
        }

        /// <summary>
        /// Ends the session and sets the adapter back to the 7E0/7E8 addresses.
        /// </summary>
        private void StopDiagMode()
        {
            SendElm("0120", 22, 1f);
            SendElm("atsh7e0", 13, 1f);
            SendElm("atcra7e8", 14, 1f);
        }

        /// <summary>
        /// Ends the session but leaves the adapter headers unchanged. The next caller has to set
        /// its own addresses again.
        /// </summary>
        private void StopBBS()
        {
            SendElm("0120", 22, 1f);
            Tslabel1.Text = "";
            Thread.Sleep(200);
        }

        private void Button34_Click(object sender, EventArgs e)
        {
            PaniVIN();
        }

        private void Button35_Click(object sender, EventArgs e)
        {

            // simulation
            PictureBox6.Image = Resources.engine_on;
        }

        private void Button24_Click(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Runs a valve actuator step. step is added after a fixed "0" as a decimal string, so
        /// values from 0 to 9 keep the request at its fixed length, while 10 or more makes it one
        /// character longer.
        /// </summary>
        private void Exvl(int step)
        {
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("", "");
                string reply = SendElm("043001070" + Conversions.ToString(step), 15, 1f);
                string[] lines = null;
                if (Operators.CompareString(reply, "", true) != 0)
                {
                    lines = reply.Split(new char[]
                    {
                        '\r'
                    });
                }
                // Success is judged from the second reply line containing "70". On failure, or
                // with no second line, the label is left as it was.
                if (lines != null && lines.Length > 1 && Strings.InStr(lines[1], "70", CompareMethod.Text) != 0)
                {
                    Tslabel1.Text = "Success";
                    Label28.Text = "             OK             ";
                    Label28.BackColor = Color.Green;
                }
                StopBBS();
            }
        }

        /// <summary>
        /// Fan actuator test on 7E2/7EA, judged in the same way as Exvl.
        /// </summary>
        private void Fan()
        {
            if (SerialPort1.IsOpen)
            {
                PaniBBSMode("", "");

                string reply = SendElm("0430020701", 15, 1f);
                string[] lines = null;
                if (Operators.CompareString(reply, "", true) != 0)
                {
                    lines = reply.Split(new char[]{
                     '\r'
                    });
                }
                if (lines != null && lines.Length > 1 && Strings.InStr(lines[1], "70", CompareMethod.Text) != 0)
                {
                    Tslabel1.Text = "Success";
                    Label28.Text = "             OK             ";
                    Label28.BackColor = Color.Green;
                }
                StopBBS();
            }
        }

        /// <summary>
        /// The sleep runs on the UI thread, so the form freezes for one second on every tick before
        /// the label is reset.
        /// </summary>
        private void Timer4_Tick(object sender, EventArgs e)
        {
            Thread.Sleep(1000);
            Label28.Text = "";
            Label28.BackColor = Color.Red;
        }

        private void Button36_Click(object sender, EventArgs e)
        {
        }

        private void CheckBox8_CheckedChanged(object sender, EventArgs e)
        {
            if (CheckBox8.Checked)
            {
                // Polls at 100 ms. Each tick waits for a serial reply on the UI thread, so a slow
                // reply delays the next tick.
                Timer5.Interval = 100;
                Timer5.Enabled = true;
                return;
            }
            Timer5.Enabled = false;
        }

        private void Timer5_Tick(object sender, EventArgs e)
        {
            // Only non-empty replies are appended to the log.
            TextBox29.Text = Mypid(TextBox22.Text, 4, 0f);
            if (Operators.CompareString(TextBox29.Text, "", true) != 0)
            {
                RichTextBox1.Text = RichTextBox1.Text + TextBox29.Text + "\r\n";
            }
        }

        /// <summary>
        /// Bike types 4 and 5 poll only through M3CStatus. Every other type polls each checked box
        /// in turn during the same tick, so the tick takes as long as all of those replies added
        /// together.
        /// </summary>
        private void Timer6_Tick(object sender, EventArgs e)
        {
            if ((GlobalVariables.bike == 4) || (GlobalVariables.bike == 5))
            {
                if (GearCB.Checked)
                {
                    Tslabel1.Text = "Polling data ..";
                    M3CStatus();
                }
                else
                {
                    Tslabel1.Text = "";
                }
            }
            else
            {
                if (CheckBox11.Checked)
                {
                    Tslabel1.Text = "Polling data ..";
                    TextBox30.Text = Mypid("018", 16, 1f);
                }
                if (CheckBox12.Checked)
                {
                    Tslabel1.Text = "Polling data ..";
                    TextBox45.Text = Mypid("020", 16, 1f);
                }
                if (CheckBox13.Checked)
                {
                    Tslabel1.Text = "Polling data ..";
                    TextBox46.Text = Mypid("110", 16, 1f);
                }
                if (CheckBox14.Checked)
                {
                    Tslabel1.Text = "Polling data ..";
                    // Bike type 3 reads throttle from 024, and the others from 100.
                    if (GlobalVariables.bike == 3)
                    {
                        TextBox47.Text = Mypid("024", 16, 1f);
                    }
                    else
                    {
                        TextBox47.Text = Mypid("100", 16, 1f);
                    }
                }
                if (CheckBox15.Checked)
                {
                    Tslabel1.Text = "Polling PID " + ListBox5.Text;
                    TextBox53.Text = Mypid(ListBox5.Text, 16, 1f);
                }
                if (CheckBox16.Checked)
                {
                    Tslabel1.Text = "Polling tps data ..";
                    // Bike type 2 reads tps from 024; the others read from 080. PID 024 is also
                    // polled for map data below.
                    if (GlobalVariables.bike == 2)
                    {
                        TextBox57.Text = Mypid("024", 16, 1f);
                    }
                    else
                    {
                        TextBox57.Text = Mypid("080", 16, 1f);
                    }
                }
                if (CheckBox17.Checked)
                {
                    Tslabel1.Text = "Polling map data ..";
                    TextBox58.Text = Mypid("024", 16, 1f);
                }
            }
            Application.DoEvents();
        }

        /// <summary>
        /// Turns each pair of hex digits into one character, so "4142" becomes "AB". With an odd
        /// length the last digit is dropped, and an empty string gives an empty result.
        /// </summary>
        public string HexToString(string hex)
        {
            StringBuilder stringBuilder = new StringBuilder(checked(hex.Length / 2));
            int lastPair = checked(hex.Length - 2);
            for (int i = 0; i <= lastPair; i = checked(i + 2))
            {
                stringBuilder.Append(Strings.Chr(Convert.ToByte(hex.Substring(i, 2), 16)));
            }
            return stringBuilder.ToString();
        }
        #endregion 
    }
}
