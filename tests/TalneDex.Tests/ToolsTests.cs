using System;
using System.IO;
using System.Windows.Forms;
using Xunit;

namespace TalneDex.Tests
{
    public class ToolsTests
    {
        [Fact]
        public void Button91SetsTheModelWhoseControlsTheTabsThenShow()
        {
            using var bench = new Bench("tools.json");
            Form1 f = bench.Form;
            bench.Tab(5);
            f.TextBox77.Text = "4";
            f.Button91.PerformClick();
            Assert.Equal(4, GlobalVariables.bike);
            bench.Tab(3);
            Assert.True(f.GroupBox30.Visible);
            Assert.False(f.GroupBox29.Visible);
            Assert.Equal("DTC on 500:510", f.Button31.Text);
            Assert.Equal("Erase on 500:510", f.Button32.Text);

            bench.Tab(5);
            f.TextBox77.Text = "1";
            f.Button91.PerformClick();
            Assert.Contains("UMAP", Assert.Single(Bench.Answer(DialogResult.OK, () => bench.Tab(2))));
            Assert.False(f.Button81.Visible);
            Assert.True(f.Button14.Visible);
        }

        [Fact]
        public void Button91WithTextThatIsNoNumberSetsModelZeroThatNoBranchMatches()
        {
            using var bench = new Bench("tools.json");
            Form1 f = bench.Form;
            GlobalVariables.bike = 4;
            bench.Tab(5);
            f.TextBox77.Text = "four";
            f.Button91.PerformClick();
            Assert.Equal(0, GlobalVariables.bike);
            Assert.Empty(Bench.Answer(DialogResult.OK, () => bench.Tab(2)));
            bench.Tab(3);
            Assert.True(f.GroupBox29.Visible);
            Assert.False(f.GroupBox30.Visible);
            Assert.Equal("DTC on 7E2:7EA", f.Button31.Text);
            Assert.Empty(bench.Sent);
        }

        [Fact]
        public void Button78SendsTheFallbackWhenTheFirstRequestIsRefused()
        {
            using var bench = new Bench("tools.json");
            bench.Form.RBUP.Checked = true;
            bench.Call("Button78_Click");
            Assert.Equal(new[] { "atsh500", "atcra510", "0430150703", "0120", "atsh500", "atcra510", "0430150103", "0120" }, bench.Sent);
            Assert.Equal("I/O control 150103: success", bench.Form.Tslabel1.Text);
        }

        [Fact]
        public void UnsecureSendsTheSeedsComplementAndKeepsTheSessionOnlyWhenAccepted()
        {
            using var bench = new Bench("tools.json");
            bench.Call("Button79_Click");
            Assert.Equal(new[] { "atsh500", "atcra510", "021081", "022701", "042702EDCB", "0120" }, bench.Sent);
            Assert.Equal("Security access: no positive reply", bench.Form.Tslabel1.Text);

            bench.Mark();
            bench.Call("Button79_Click");
            Assert.Equal(new[] { "atsh500", "atcra510", "021081", "022701", "042702EDCB" }, bench.Sent);
            Assert.Equal("Security access: success", bench.Form.Tslabel1.Text);
        }

        [Fact]
        public void Button97ShowsTheM3CSerial()
        {
            using var bench = new Bench("tools.json");
            bench.Tab(5);
            bench.Form.Button97.PerformClick();
            Assert.Equal(new[] { "atsh500", "atcra510", "021081", "021A8C", "0120" }, bench.Sent);
            Assert.Equal("M3C serial: TD123456", bench.Form.Tslabel1.Text);
            Assert.Contains("M3C serial: TD123456", bench.Form.RichTextBox1.Text);
        }

        [Fact]
        public void Button90WritesTodaysDateToTheDash()
        {
            DateTime d = DateTime.Today;
            string today = $"{d.Day:D2}{d.Month:D2}{d.Year % 100:D2}";
            string scenario = Path.GetTempFileName();
            File.WriteAllText(scenario, File.ReadAllText(Path.Combine(Bench.Root, "tests", "TalneDex.Tests", "scenarios", "tools.json")).Replace("DDMMYY", today));
            try
            {
                using var bench = new Bench(scenario);
                bench.Tab(5);
                bench.Form.Button90.PerformClick();
                Assert.Equal(new[] { "atsh7E3", "atcra7EB", "021081", "053B02" + today, "0120" }, bench.Sent);
                Assert.Equal("Date written to the dash: success", bench.Form.Tslabel1.Text);
            }
            finally
            {
                File.Delete(scenario);
            }
        }

        [Fact]
        public void Button21ShowsTheMileageReadFromTheDash()
        {
            using var bench = new Bench("tools.json");
            bench.Tab(5);
            bench.Form.Button21.PerformClick();
            Assert.Equal(new[] { "atsh7E3", "atcra7EB", "021081", "022101", "0120" }, bench.Sent);
            Assert.Equal("Mileage: 48225 km", bench.Form.Tslabel1.Text);
            Assert.Contains("Mileage: 48225 km", bench.Form.RichTextBox1.Text);
        }

        [Fact]
        public void Button88SendsTheM4DCommandForModel8AndButton89NothingForModel4()
        {
            using var bench = new Bench("tools.json");
            GlobalVariables.bike = 8;
            bench.Call("Button88_Click");
            Assert.Equal(new[] { "atsh7E0", "atcra7E8", "021081", "0430240101", "0120" }, bench.Sent);
            Assert.Equal("M4D I/O control 24 0101: success", bench.Form.Tslabel1.Text);

            bench.Mark();
            GlobalVariables.bike = 4;
            bench.Call("Button89_Click");
            Assert.Empty(bench.Sent);
        }
    }
}
