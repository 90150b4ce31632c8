using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace TalneDex.Tests
{
    public class LiveTests
    {
        [Fact]
        public void Timer2ShowsTheBatteryVoltageWhileLiveDataIsPolled()
        {
            using var bench = new Bench("live.json");
            bench.Call("Timer2_Tick");
            Assert.Empty(bench.Sent);
            bench.Form.CheckBox2.Checked = true;
            bench.Call("Timer2_Tick");
            Assert.Equal("12.6", bench.Form.TextBox24.Text);
            Assert.Equal(new[] { "ATRV" }, bench.Sent);
        }

        [Fact]
        public void Timer1ShowsFrame100AndKeepsIt()
        {
            using var bench = new Bench("live.json");
            Form1 f = bench.Form;
            f.CheckBox1.Checked = true;
            f.CheckBox2.Checked = true;
            bench.Call("Timer1_Tick");
            Assert.Equal(new[] { "3000", "50", "85", "35" }, new[] { f.TextBox17.Text, f.TextBox18.Text, f.TextBox19.Text, f.TextBox20.Text });
            Assert.Equal("0BB8327D4B000000", GlobalVariables.PID100R);
            Assert.Equal(new[] { "ATCRA100", "ATMA", "ATAR" }, bench.Sent);
        }

        [Fact]
        public void Models4And5ReadLocalIdA0AndTheMonitorsReachTheM3C()
        {
            using var bench = new Bench("live.json");
            Form1 f = bench.Form;
            GlobalVariables.bike = 4;
            f.CheckBox1.Checked = true;
            f.CheckBox2.Checked = true;
            bench.Call("Timer1_Tick");
            Assert.Equal(new[] { "3000", "45.0", "90", "25" }, new[] { f.TextBox17.Text, f.TextBox18.Text, f.TextBox19.Text, f.TextBox20.Text });
            Assert.Equal(new[] { "atsh500", "atcra510", "0221A0" }, bench.Sent);

            f.CheckBox3.Checked = true;
            f.CheckBox28.Checked = true;
            bench.Call("Timer3_Tick");
            Assert.Equal(new[] { "1543", "1" }, new[] { f.TextBox25.Text, f.TextBox23.Text });
            Assert.Equal(new[] { "500", "Rpm" }, new[] { f.Label82.Text, f.Label81.Text });

            f.Superlistbox7.TopIndex = 2;
            Assert.Equal(2, f.Superlistbox7.SelectedIndex);
            bench.Call("Timer3_Tick");
            Assert.Equal(new[] { "100", "°C" }, new[] { f.Label82.Text, f.Label81.Text });

            // The module's second answer to A0 is negative: the readings are emptied.
            bench.Call("Timer1_Tick");
            Assert.Equal(new[] { "", "", "", "" }, new[] { f.TextBox17.Text, f.TextBox18.Text, f.TextBox19.Text, f.TextBox20.Text });
        }

        [Fact]
        public void Timer6ShowsTheFramesOfTheCheckedIdsAndLeavesAMissingOneEmpty()
        {
            using var bench = new Bench("live.json");
            Form1 f = bench.Form;
            Assert.False(f.TabPage5.Enabled);
            f.CheckBox11.Checked = true;
            f.CheckBox12.Checked = true;
            f.CheckBox14.Checked = true;
            bench.Call("Timer6_Tick");
            Assert.Equal("1122334455667788", f.TextBox30.Text);
            Assert.Equal("", f.TextBox45.Text);
            Assert.Equal("0BB8327D4B000000", f.TextBox47.Text);
        }

        [Fact]
        public void M3CStatusShowsTheSwitchStatesAndUncheckingGearCBClearsThem()
        {
            using var bench = new Bench("live.json");
            Form1 f = bench.Form;
            Assert.False(f.TabPage5.Enabled);
            GlobalVariables.bike = 5;
            CheckBox[] boxes = { f.SideStandCB, f.KillSWCB, f.ClutchCB, f.EngineCB, f.IddlingCB, f.TrallingThrottleCB, f.CheckBox27 };
            PictureBox[] pictures = { f.SideSTANDPB, f.KillSWPB, f.ClutchPB, f.EnginePB, f.IddlingPB, f.TrallingThrottlePB, f.CutOffPB };
            f.GearCB.Checked = true;
            bench.Call("Timer6_Tick");
            Assert.Equal(new[] { "atsh500", "atcra510", "0221A1" }, bench.Sent);
            // 2D: side stand, clutch, engine running, closed throttle.
            bool[] on = { true, false, true, true, false, true, false };
            Assert.Equal(on, boxes.Select(b => b.Checked));
            Assert.Equal(on, pictures.Select(p => p.BackColor == Color.Green));

            f.GearCB.Checked = false;
            Assert.DoesNotContain(boxes, b => b.Checked);
            Assert.DoesNotContain(pictures, p => p.BackColor == Color.Green);

            f.SideStandCB.Checked = true;
            f.KillSWCB.Checked = true;
            Assert.Equal(Color.Green, f.SideSTANDPB.BackColor);
            Assert.Equal(Color.Green, f.KillSWPB.BackColor);
            f.KillSWCB.Checked = false;
            Assert.NotEqual(Color.Green, f.KillSWPB.BackColor);

            // The module's second answer is negative: the status is cleared.
            f.GearCB.Checked = true;
            bench.Call("Timer6_Tick");
            Assert.DoesNotContain(boxes, b => b.Checked);
        }

        [Fact]
        public void Button83WritesPidfileWithTheFramesOfListBox5sIds()
        {
            using var bench = new Bench("live.json");
            Assert.False(bench.Form.TabPage5.Enabled);
            string path = Path.Combine(Application.StartupPath, "pidfile.txt");
            try
            {
                bench.Call("Button83_Click_1");
                string[] lines = File.ReadAllLines(path);
                Assert.Equal("MUL FLAMES 0=0;Standard frame;Data frame;00000018;11 22 33 44 55 66 77 88;50;", lines[0]);
                // Each id's frame repeats: it is read twice and written once.
                foreach (string id in new[] { "018", "024", "080", "100", "110", "300" })
                {
                    Assert.Single(lines, l => l.Contains(";00000" + id + ";"));
                }
                Assert.Equal(6 * 2 + 1, bench.Sent.Count(l => l == "ATMA"));
                Assert.DoesNotContain(lines, l => l.Contains(";00000020;"));
            }
            finally
            {
                File.Delete(path);
            }
        }
    }
}
