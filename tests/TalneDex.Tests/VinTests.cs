using System.Diagnostics;
using System.Reflection;
using System.Windows.Forms;
using Xunit;

namespace TalneDex.Tests
{
    /// <summary>VIN reads, the registration check and the report, on tab 1.</summary>
    public class VinTests
    {
        private static void AssertLocked(Form1 f)
        {
            Assert.False(GlobalVariables.jpl);
            Assert.False(f.Button31.Enabled);
            Assert.False(f.TabPage3.Enabled);
            Assert.True(f.Button28.Visible);
        }

        [Theory]
        [InlineData("Button34", "TDX7E2TEST0000001", new[] { "atsh7E2", "atcra7EA", "021081", "031a8f03", "0120" })]
        [InlineData("Button99", "TDX7B0TEST0000002", new[] { "atsh7b0", "atcra7ce", "A9021081", "A9021A8f", "0120" })]
        // DashVin takes the session byte six characters after "7F" (spaces off): 7F 10 22 05 gives 05.
        [InlineData("Button101", "TDX7E3TEST0000003", new[] { "ATSH7E3", "ATCRA7EB", "031001D0", "03200105", "03100105", "031A8F05", "0120" })]
        [InlineData("Button103", "TDX7E0TEST0000004", new[] { "ATSH7E0", "ATCRA7E8", "021081", "031A8FD0", "0120" })]
        public void EachVinPathShowsTheVinAndUnlocksNothing(string button, string vin, string[] sent)
        {
            using var bench = new Bench("vin.json");
            Form1 f = bench.Form;
            bench.Tab(1);
            ((Button)typeof(Form1).GetProperty(button, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(f)).PerformClick();
            Assert.Equal(vin, f.Label29.Text);
            Assert.Equal(sent, bench.Sent);
            AssertLocked(f);
        }

        [Fact]
        public void ARefusedOrUnansweredVinRequestLeavesLabel29Empty()
        {
            using var bench = new Bench("vin-refused.json");
            Form1 f = bench.Form;
            bench.Tab(1);
            f.Label29.Text = "earlier";
            f.Button34.PerformClick();
            Assert.Equal("", f.Label29.Text);
            f.Label29.Text = "earlier";
            f.Button103.PerformClick();
            Assert.Equal("", f.Label29.Text);
            AssertLocked(f);
        }

        [Fact]
        public void Button28PutsTheReportLinkEndingInTheDriveSerialOnTheClipboard()
        {
            using var bench = new Bench("vin.json");
            Form1 f = bench.Form;
            bench.Tab(1);
            f.Button34.PerformClick();
            f.CheckBox4.Checked = true;
            f.CheckBox7.Checked = true;
            f.Label20.Text = "";
            f.Label22.Text = "sw";
            f.Label18.Text = "hw";
            f.Label24.Text = "dash";
            GlobalVariables.PID300R = "3";
            GlobalVariables.PID18R = "1";
            GlobalVariables.PID80R = "8";
            GlobalVariables.PID100R = "10";
            GlobalVariables.report = "g";
            // Where no browser opener is installed, Mono's Process.Start fails after the clipboard is
            // set and the failure shows in a message box, which Answer closes.
            Bench.Answer(DialogResult.OK, () => f.Button28.PerformClick());
            string link = Clipboard.GetText();
            string uid = "&UID=" + Fsid(Application.StartupPath);
            Assert.Equal("https://diag.example/report.php?Lic=: No ecu data: sw: hw: dash: 300_3: 18_1: 80_8: 100_10: Global_g: "
                + "TDX7E2TEST0000001 OIL1_DES0" + uid, link);
            Assert.Matches("^&UID=[0-9A-F]+$", uid);
        }

        /// <summary>The file system id of path as stat(1) prints it, upper case.</summary>
        private static string Fsid(string path)
        {
            var p = Process.Start(new ProcessStartInfo("stat", $"-f -c %i \"{path}\"") { UseShellExecute = false, RedirectStandardOutput = true });
            string id = p.StandardOutput.ReadToEnd().Trim().ToUpperInvariant();
            p.WaitForExit();
            return id;
        }
    }
}
