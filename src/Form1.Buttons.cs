/*
 * Event handlers for the main form's buttons, check boxes, timers and tab control turn each user
 * action or timer tick into requests sent through SendElm, Mypid, Myreset and the reset routines
 * for each bike family. The shared GlobalVariables.bike value picks which routine runs in many
 * handlers, and GlobalVariables.Model overrides it for the 12BS model in some resets. Selecting a
 * tab calls initpid, which sets GlobalVariables.pid and writes the request and reply headers into
 * Button31's caption, and Button31_Click later parses them back out. The timers poll only while
 * their check boxes are ticked, and the tab handler decides which timers run.
 */
using System;
using System.Threading;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace TalneDex;

public partial class Form1
{
    /// <summary>
    /// Sweeps a byte between two hex bounds, sending one request per value and appending each reply
    /// to RichTextBox1, so the log shows the answer to every byte in turn. The whole loop runs on
    /// the UI thread.
    /// </summary>
    private void Button12_Click(object sender, EventArgs e)
    {
        try
        {
            // Set to 00 first; if the start bound is above the end bound the loop never runs and
            // the box keeps 00.
            TextBox14.Text = "00";
            // Conversion.Val reads the "&h" prefix as hexadecimal, so both boxes hold hex bounds.
            // For "10" to "1F", value runs from 16 to 31.
            var startValue = (float)Conversion.Val("&h" + TextBox16.Text);
            var endValue = (float)Conversion.Val("&h" + TextBox15.Text);

            // The checked casts and the checked loop turn an out-of-range bound into an
            // OverflowException, which ends the sweep through the catch, where it is shown.
            var first = checked((int)Math.Round(startValue));
            var last = checked((int)Math.Round(endValue));

            checked
            {
                for (var value = first; value <= last; value++)
                {
                    // The 100 ms pause spaces the requests out, so a 16-value sweep takes at least
                    // 1.6 seconds plus the time each SendElm call needs.
                    Thread.Sleep(100);

                    var hexByte = Conversion.Hex(value);
                    // Conversion.Hex adds no leading zero, so a single digit is padded: value 5
                    // gives "5", then "05". Values above 255 give three or more digits and are
                    // sent as they are.
                    if (Strings.Len(hexByte) < 2)
                        hexByte = "0" + hexByte;
                    TextBox14.Text = hexByte;
                    string request;
                    // The request is the prefix in TextBox21 (which may be empty), the swept byte,
                    // then TextBox59 when it is not empty.
                    if (string.Equals(TextBox21.Text, "", StringComparison.OrdinalIgnoreCase))
                        request = TextBox14.Text;
                    else
                        request = TextBox21.Text + TextBox14.Text;

                    string reply;
                    if (!string.Equals(TextBox59.Text, "", StringComparison.OrdinalIgnoreCase))
                        reply = SendElm(request + TextBox59.Text, 12, 1f);
                    else
                        reply = SendElm(request, 12, 1f);

                    // Moving the caret to the end and scrolling after each append keeps the newest
                    // reply in view; DoEvents lets the form repaint and handle input between
                    // requests, because the loop blocks the UI thread.
                    RichTextBox1.Text += reply;
                    RichTextBox1.SelectionStart = RichTextBox1.TextLength;
                    RichTextBox1.ScrollToCaret();
                    Application.DoEvents();
                }
            }
        }
        catch (Exception ex)
        {
            // Any exception raised in the loop stops the sweep at the current byte and shows its
            // message; replies already appended stay in the log.
            Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
        }
    }

    /// <summary>
    /// Polls only while both CheckBox1 and CheckBox2 are ticked; bikes 4 and 5 use FA0 and every
    /// other value uses PID100.
    /// </summary>
    private void Timer1_Tick(object sender, EventArgs e)
    {
        if (CheckBox1.Checked && CheckBox2.Checked)
        {
            if (GlobalVariables.bike == 4 || GlobalVariables.bike == 5)
            {
                FA0();
            }
            else
            {
                PID100();
            }
        }
    }

    /// <summary>
    /// Unticking CheckBox1 stops Timer1 from polling, so the four readout boxes are cleared rather
    /// than left showing the last value; ticking it leaves them as they are.
    /// </summary>
    private void CheckBox1_CheckedChanged(object sender, EventArgs e)
    {
        if (CheckBox1.Checked)
            return;
        TextBox17.Text = "";
        TextBox19.Text = "";
        TextBox18.Text = "";
        TextBox20.Text = "";
    }

    private void TextBox17_TextChanged(object sender, EventArgs e)
    {
    }

    /// <summary>
    /// The battery reading is gated only by CheckBox2, the same box that Timer1 and Timer3 also
    /// require.
    /// </summary>
    private void Timer2_Tick(object sender, EventArgs e)
    {
        if (CheckBox2.Checked)
            vbat();
    }

    private void GroupBox8_Enter(object sender, EventArgs e)
    {
    }

    /// <summary>
    /// Unticking CheckBox3 stops PID80 on Timer3, so the two boxes it fills are cleared.
    /// </summary>
    private void CheckBox3_CheckedChanged(object sender, EventArgs e)
    {
        if (CheckBox3.Checked)
            return;
        TextBox25.Text = "";
        TextBox23.Text = "";
    }

    /// <summary>
    /// One tick can run several reads in turn. PID80 needs both CheckBox3 and CheckBox2, while each
    /// MesRBLIs routine depends only on its own check box, so those run even when CheckBox2 is off.
    /// </summary>
    private void Timer3_Tick(object sender, EventArgs e)
    {
        if (CheckBox3.Checked && CheckBox2.Checked)
        {
            PID80();
        }

        if (CheckBox28.Checked)
        {
            MesRBLIs2();
        }

        if (CheckBox29.Checked)
        {
            MesRBLIs3();
        }

        if (CheckBox30.Checked)
        {
            MesRBLIs4();
        }

        if (CheckBox31.Checked)
        {
            MesRBLIs5();
        }
    }

    /// <summary>
    /// Reads request 080 through Mypid and keeps the raw frame in GlobalVariables.PID80R for the
    /// report that Button28 builds. Two hex fields from the frame are shown as decimals. Nothing
    /// happens while the serial port is closed.
    /// </summary>
    private void PID80()
    {
        if (SerialPort1.IsOpen)
        {
            var frame = Mypid("080", 16, 2f);
            GlobalVariables.PID80R = frame;

            // Strings.Mid is 1-based: characters 11 to 14 are read as one hex number, so a frame
            // with 0BB8 there shows 3000. Mid returns fewer characters, or none, when the frame is
            // shorter.
            TextBox25.Text = Conversion.Val("&h" + Strings.Mid(frame, 11, 4)).ToString();

            // The first two characters are read the same way, so "1A" shows 26.
            TextBox23.Text = Conversion.Val("&h" + Strings.Mid(frame, 1, 2)).ToString();
        }
    }

    /// <summary>
    /// Each tab selects which polling timers run: tab 0 enables Timer1 to Timer3, tabs 2 and 3
    /// enable Timer4, tab 4 enables Timer6, and tabs 1 and 5 enable none. Timer5 is off in every
    /// case. Every case calls initpid so the request headers match the current bike, and other tab
    /// indexes only clear the status label.
    /// </summary>
    private void TabControl1_Click(object sender, EventArgs e)
    {
        Tslabel1.Text = "";
        switch (TabControl1.SelectedIndex)
        {
            case 0:
                initpid();
                Timer1.Enabled = true;
                Timer2.Enabled = true;
                Timer3.Enabled = true;
                Timer4.Enabled = false;
                Timer5.Enabled = false;
                Timer6.Enabled = false;
                break;

            case 1:
                initpid();
                Timer1.Enabled = false;
                Timer2.Enabled = false;
                Timer3.Enabled = false;
                Timer4.Enabled = false;
                Timer5.Enabled = false;
                Timer6.Enabled = false;
                break;

            case 2:
                // Control visibility on tab 2 is set per bike; the blocks for bike 1 and bike 3
                // below change further controls, and bike values not listed keep the visibility
                // they already had.
                if (GlobalVariables.bike is 4 or 5 or 2 or 8)
                {
                    Button85.Visible = true;
                    Button81.Visible = true;
                    Button45.Visible = false;
                    PictureBox14.Visible = false;
                    GroupBox24.Visible = true;
                    Button65.Visible = false;
                    Button61.Visible = true;
                    Button74.Visible = false;
                    PictureBox5.Visible = false;
                    PictureBox15.Visible = false;
                }

                if (GlobalVariables.bike == 1)
                {
                    Button81.Visible = false;
                    Button14.Visible = true;
                    PictureBox2.Visible = true;
                    Button45.Visible = true;
                    PictureBox14.Visible = true;
                    PictureBox15.Visible = true;
                    GroupBox24.Visible = true;
                    Button65.Visible = true;
                    Button61.Visible = true;
                    Button74.Visible = true;
                    PictureBox5.Visible = true;
                    // The warning appears every time tab 2 is clicked while bike is 1, and it
                    // blocks until dismissed.
                    Interaction.MsgBox(
                        "Warning !!!!!!!   Attention !!!!! \r\nIf UMAP is loaded ,to not loose it ,please unload it before doing any resets\r\n\r\nAttention , si une MAP UMAP est chargée ,afin de ne pas la perdre, prière de l'enlever avant de poursuivre",
                        MsgBoxStyle.MsgBoxRtlReading, "IMPORTANT NOTICE");
                }

                if (GlobalVariables.bike == 3)
                {
                    Button85.Visible = true;
                    Button52.Visible = false;
                    Button81.Visible = true;
                    Button22.Visible = true;
                    Button45.Visible = false;
                    PictureBox14.Visible = false;
                    PictureBox15.Visible = false;
                    GroupBox24.Visible = true;
                    GroupBox23.Visible = false;
                    Button65.Visible = false;
                    Button61.Visible = true;
                    Button74.Visible = false;
                    PictureBox5.Visible = true;
                    // Bike 3 also passes the 7E0 and 7E8 pair to PaniBBSMode here, before initpid
                    // runs.
                    PaniBBSMode("7E0", "7E8");
                }

                initpid();
                Timer1.Enabled = false;
                Timer2.Enabled = false;
                Timer3.Enabled = false;
                Timer4.Enabled = true;
                Timer5.Enabled = false;
                Timer6.Enabled = false;
                break;

            case 3:
                // Tabs 3 and 4 each show one of two group boxes, one for bikes 4 and 5 and the
                // other for every other value.
                if (GlobalVariables.bike is 4 or 5)
                {
                    GroupBox30.Visible = true;
                    GroupBox29.Visible = false;
                }
                else
                {
                    GroupBox29.Visible = true;
                    GroupBox30.Visible = false;
                }

                initpid();
                Timer1.Enabled = false;
                Timer2.Enabled = false;
                Timer3.Enabled = false;
                Timer4.Enabled = true;
                Timer5.Enabled = false;
                Timer6.Enabled = false;
                break;

            case 4:
                if (GlobalVariables.bike is 4 or 5)
                {
                    GroupBox40.Visible = true;
                    GroupBox39.Visible = false;
                }
                else
                {
                    GroupBox39.Visible = true;
                    GroupBox40.Visible = false;
                }

                initpid();
                Timer1.Enabled = false;
                Timer2.Enabled = false;
                Timer3.Enabled = false;
                Timer4.Enabled = false;
                Timer5.Enabled = false;
                Timer6.Enabled = true;
                break;

            case 5:
                initpid();
                Timer1.Enabled = false;
                Timer2.Enabled = false;
                Timer3.Enabled = false;
                Timer4.Enabled = false;
                Timer5.Enabled = false;
                Timer6.Enabled = false;
                // Tab 5 shows the raw bike number.
                TextBox77.Text = GlobalVariables.bike.ToString();
                break;
        }

        Application.DoEvents();
    }

    /// <summary>
    /// Picks one request header for bikes 4, 5 and 2 and another for every other value, and writes
    /// the matching pair into two button captions. Button31_Click reads the headers back from fixed
    /// character positions in its caption, so the caption must keep the form "DTC on XXX:YYY" with
    /// three-character headers.
    /// </summary>
    private void initpid()
    {
        if (GlobalVariables.bike is 4 or 5 or 2)
        {
            GlobalVariables.pid = "500";
            Button32.Text = "Erase on 500:510";
            Button31.Text = "DTC on 500:510";
        }
        else
        {
            GlobalVariables.pid = "7E2";
            Button32.Text = "Erase on 7E2:7EA";
            Button31.Text = "DTC on 7E2:7EA";
        }
    }

    private void Button21_Click(object sender, EventArgs e)
    {
        kMs();
    }

    /// <summary>
    /// The 12BS model is checked first and overrides the bike value, and bikes 6 and 7 return after
    /// one reset. The remaining checks are separate ifs, but each tests a distinct bike value, so
    /// at most one of them runs. Bikes 2, 3 and 8 bracket their reset with session or download
    /// calls in the order shown.
    /// </summary>
    private void Button13_Click(object sender, EventArgs e)
    {
        if (string.Equals(GlobalVariables.Model, "12BS", StringComparison.OrdinalIgnoreCase))
        {
            Myreset("6c00101000000000", 5);
            return;
        }

        if (GlobalVariables.bike is 6 or 7)
        {
            Myreset("6c00002100000000", 5);
            return;
        }

        if (GlobalVariables.bike == 1)
        {
            Myreset("6c00001000000000", 5);
            ServiceDASHReset(false);
        }

        if (GlobalVariables.bike == 4)
        {
            M3cTest("140701", false, true);
            M3cTest("140704", false, true);
            M3cTest("140400", false, true);
        }

        if (GlobalVariables.bike == 2)
        {
            EasyDown1();
            EasyReset("04");
            EasyDown2();
        }

        if (GlobalVariables.bike == 3)
        {
            E7smInitsession();
            E7sm("04");
            E7smEndsession();
        }

        if (GlobalVariables.bike == 5)
        {
            ServiceDASHReset(true);
        }

        if (GlobalVariables.bike == 8)
        {
            EasyDown1();
            ServiceDASHReset2();
        }
    }

    /// <summary>
    /// The switch handles every bike value from 1 to 3 and from 5 to 8, and each case returns, so
    /// the 12BS check after it is reached only for other values such as 4. Bike 1 with model 12BS
    /// runs the 12BS reset and then the normal bike 1 reset as well.
    /// </summary>
    private void Button14_Click(object sender, EventArgs e)
    {
        switch (GlobalVariables.bike)
        {
            case 5:
                DesmoDASHReset(true);
                return;
            case 2:
                EasyReset("05");
                return;
            case 3:
                E7smInitsession();
                E7sm("05");
                E7smEndsession();
                return;
            case 7:
                DesmoDASHReset(true);
                Myreset("6c00012000000000", 5);
                return;
            case 1:
                if (string.Equals(GlobalVariables.Model, "12BS", StringComparison.OrdinalIgnoreCase))
                {
                    Myreset("0000100040000000", 10);
                    MileriaEndsession();
                    GlobalVariables.debug += "reset Desmo 12BS";
                }

                DesmoDASHReset(false);
                Myreset("6c00101000000000", 5);
                return;
            case 6:
                DesmoDASHReset(true);
                Myreset("6c00012000000000", 5);
                return;
            case 8:
                DesmoDASHReset();
                return;
        }

        if (string.Equals(GlobalVariables.Model, "12BS", StringComparison.OrdinalIgnoreCase))
        {
            Myreset("0000100040000000", 10);
            MileriaEndsession();
            GlobalVariables.debug += "reset Desmo 12BS";
        }
    }

    /// <summary>
    /// Only bikes 7, 1 and 3 act here; any other value sends nothing.
    /// </summary>
    private void Button15_Click(object sender, EventArgs e)
    {
        if (GlobalVariables.bike == 7)
        {
            Myreset("6c00402000000000", 5);
        }

        if (GlobalVariables.bike == 1)
        {
            Myreset("6c80000000000000", 5);
        }

        if (GlobalVariables.bike == 3)
        {
            Tps7Sm();
        }
    }

    /// <summary>
    /// Sends three requests on the 7e0/7E8 pair with a 300 ms pause after each, and appends the
    /// second and third replies to GlobalVariables.debug; the first reply is not kept. Nothing is
    /// sent while the port is closed.
    /// </summary>
    private object Tps7Sm()
    {
        if (SerialPort1.IsOpen)
        {
            PaniBBSMode("7e0", "7E8");
            SendElm("021001", 18, 1f);
            Thread.Sleep(300);
            var reply = SendElm("0431230100", 24, 1f);
            GlobalVariables.debug = GlobalVariables.debug + reply + "\r\n";
            Thread.Sleep(300);
            reply = SendElm("023323", 18, 1f);
            GlobalVariables.debug = GlobalVariables.debug + reply + "\r\n";
            Thread.Sleep(300);
        }

        return default;
    }

    /// <summary>
    /// Bikes 6 and 7 share one frame and bikes 1, 2 and 3 share another; any other value sends
    /// nothing.
    /// </summary>
    private void Button16_Click(object sender, EventArgs e)
    {
        if (GlobalVariables.bike is 6 or 7)
        {
            Myreset("6c00202000000000", 5);
        }

        if (GlobalVariables.bike is 1 or 2 or 3)
        {
            Myreset("6c40002000000000", 5);
        }
    }

    /// <summary>
    /// The bike checks come before the 12BS model check, so a 12BS model reaches that reset only
    /// when bike is not between 2 and 5.
    /// </summary>
    private void Button22_Click(object sender, EventArgs e)
    {
        if (GlobalVariables.bike == 4)
        {
            M3cReset("23");
            return;
        }

        if (GlobalVariables.bike == 5)
        {
            ScramblerPin();
            return;
        }

        if (GlobalVariables.bike == 2)
        {
            easyPin();
            return;
        }

        if (GlobalVariables.bike == 3)
        {
            E7smInitsession();
            E7sm("07");
            E7smEndsession();
            return;
        }

        if (string.Equals(GlobalVariables.Model, "12BS", StringComparison.OrdinalIgnoreCase))
        {
            Myreset("0000008040000000", 10);
            return;
        }

        if (GlobalVariables.bike is 6 or 1 or 7)
        {
            Myreset("6c0000a000000000", 5);
        }
    }

    /// <summary>
    /// Sends the request typed in TextBox22 between ATS1 and ATS0, so the setting changed for it is
    /// switched back afterwards. The reply from Mypid is not shown here.
    /// </summary>
    private void Button26_Click(object sender, EventArgs e)
    {
        SendElm("ATS1", 10, 1f);
        Mypid(TextBox22.Text, 10, 2f);
        SendElm("ATS0", 10, 1f);
    }

    /// <summary>
    /// Sends the frame typed in TextBox26, passing 2 where the fixed reset buttons pass 5 or 10.
    /// </summary>
    private void Button27_Click(object sender, EventArgs e)
    {
        Myreset(TextBox26.Text, 2);
    }

    /// <summary>
    /// CheckBox4 and CheckBox6 are kept opposite. Setting one box fires the other box's handler,
    /// which assigns the first box the value it already has, so no further event fires and the
    /// chain stops after one step.
    /// </summary>
    private void CheckBox4_CheckedChanged(object sender, EventArgs e)
    {
        if (CheckBox4.Checked)
        {
            CheckBox6.Checked = false;
        }
        else
        {
            CheckBox6.Checked = true;
        }
    }

    private void CheckBox6_CheckedChanged(object sender, EventArgs e)
    {
        if (CheckBox6.Checked)
        {
            CheckBox4.Checked = false;
        }
        else
        {
            CheckBox4.Checked = true;
        }
    }

    /// <summary>
    /// CheckBox5 and CheckBox7 form a second pair, kept opposite in the same way.
    /// </summary>
    private void CheckBox5_CheckedChanged(object sender, EventArgs e)
    {
        if (CheckBox5.Checked)
        {
            CheckBox7.Checked = false;
        }
        else
        {
            CheckBox7.Checked = true;
        }
    }

    private void CheckBox7_CheckedChanged(object sender, EventArgs e)
    {
        if (CheckBox7.Checked)
        {
            CheckBox5.Checked = false;
        }
        else
        {
            CheckBox5.Checked = true;
        }
    }

    /// <summary>
    /// Builds a report query from the identification labels, the raw PID frames stored by the
    /// polling routines, the global report text and the flag pair. It copies the query to the
    /// clipboard and opens it with the default shell handler. Any failure shows the full exception
    /// text.
    /// </summary>
    private void Button28_Click(object sender, EventArgs e)
    {
        try
        {
            var flags = "";
            // When one box of each pair is ticked, flags holds one OIL value and one DES suffix;
            // for example, CheckBox4 and CheckBox7 give "OIL1_DES0". If neither box of a pair is
            // ticked, that part is left out.
            if (CheckBox4.Checked) flags = "OIL1";
            if (CheckBox6.Checked) flags = "OIL0";
            if (CheckBox5.Checked) flags += "_DES1";
            if (CheckBox7.Checked) flags += "_DES0";

            // When Label20 is empty and Label24 has text, this marks the ECU part of the report as
            // missing rather than leaving the field blank.
            if (string.Equals(Label20.Text, "", StringComparison.OrdinalIgnoreCase) &&
                !string.Equals(Label24.Text, "", StringComparison.OrdinalIgnoreCase))
                Label20.Text = "No ecu data";

            // Fields are joined with ": " separators, and each PID frame is prefixed with its
            // number, such as 80_ followed by GlobalVariables.PID80R. A PID that was never polled
            // contributes whatever its global currently holds.
            var url = "https://diag.example/report.php?Lic=: " +
                      Label20.Text + ": " +
                      Label22.Text + ": " +
                      Label18.Text + ": " +
                      Label24.Text + ": 300_" + GlobalVariables.PID300R + ": 18_" + GlobalVariables.PID18R +
                      ": 80_" + GlobalVariables.PID80R + ": 100_" + GlobalVariables.PID100R + ": Global_" +
                      GlobalVariables.report +
                      ": " + Label29.Text + " " + flags + "&UID=" + GetDriveSerialNumber();

            // The clipboard copy happens first, so the text is kept even if starting the process
            // fails and the catch runs.
            My.MyProject.Computer.Clipboard.SetText(url);
            System.Diagnostics.Process.Start(new System.Diagnostics.ProcessStartInfo(url) { UseShellExecute = true });
        }
        catch (Exception ex)
        {
            Interaction.MsgBox(ex.ToString(), MsgBoxStyle.OkOnly, null);
        }
    }

    /// <summary>
    /// Sets the request header from TextBox28 and the receive filter to that header plus 8. For
    /// example, "7E0" is 2016, plus 8 is 2024, which is sent as atcra7E8. Both replies are logged
    /// to RichTextBox1.
    /// </summary>
    private void Button30_Click(object sender, EventArgs e)
    {
        var reply = SendElm("atsh" + TextBox28.Text, 11, 1f);
        RichTextBox1.Text += reply + "\r\n";
        reply = SendElm("atcra" + Conversion.Hex(Conversion.Val("&h" + TextBox28.Text) + 8.0), 11, 1f);
        RichTextBox1.Text += reply + "\r\n";
    }

    /// <summary>
    /// Reads the headers from the caption set by initpid. For "DTC on 500:510", characters 8 to 10
    /// give "500" and characters 12 to 14 give "510". Bikes 6 and 7 use MultiDTC without those
    /// headers, and values outside 1 to 8 do nothing.
    /// </summary>
    private void Button31_Click(object sender, EventArgs e)
    {
        var tx = Strings.Mid(Button31.Text, 8, 3);
        var rx = Strings.Mid(Button31.Text, 12, 3);
        switch (GlobalVariables.bike)
        {
            case 1:
                PaniDTC(tx, rx);
                break;
            case 2:
                PaniDTC(tx, rx);
                break;
            case 3:
                PaniDTC(tx, rx);
                break;
            case 4:
                PaniDTC(tx, rx);
                break;
            case 5:
                PaniDTC(tx, rx);
                break;
            case 6:
                MultiDTC();
                break;
            case 7:
                MultiDTC();
                break;
            case 8:
                PaniDTC(tx, rx);
                break;
        }
    }
}
