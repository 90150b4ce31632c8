using System.Linq;
using Xunit;

namespace TalneDex.Tests
{
    /// <summary>The adapter console on tab 5, against scenarios/console2.json.</summary>
    public class ConsoleTests
    {
        [Fact]
        public void Button30SetsHeaderAndFilterAndButton12SweepsAPaddedByteBetweenPrefixAndSuffix()
        {
            using var bench = new Bench("console2.json");
            Form1 f = bench.Form;
            bench.Tab(5);
            f.TextBox28.Text = "7E2";
            f.Button30.PerformClick();
            Assert.Equal(new[] { "atsh7E2", "atcra7EA" }, bench.Sent);
            Assert.Equal(2, f.RichTextBox1.Text.Split('\r', '\n').Count(l => l == "OK"));

            bench.Mark();
            f.TextBox16.Text = "9";
            f.TextBox15.Text = "b";
            f.TextBox21.Text = "0430";
            f.TextBox59.Text = "0700";
            f.Button12.PerformClick();
            Assert.Equal(new[] { "0430090700", "04300A0700", "04300B0700" }, bench.Sent);
            Assert.Equal("0B", f.TextBox14.Text);
            string log = f.RichTextBox1.Text;
            Assert.True(log.IndexOf("NO DATA") < log.IndexOf("7EA03700A07") && log.IndexOf("7EA03700A07") < log.IndexOf("7EA037F3031"), log);
        }

        [Fact]
        public void Button26AndTimer5ReadTheFrameOfTextBox22sIdAndAFrameThatNeverComesGivesNothing()
        {
            using var bench = new Bench("console2.json");
            Form1 f = bench.Form;
            bench.Tab(5);
            f.TextBox22.Text = "100";
            f.Button26.PerformClick();
            Assert.Equal(new[] { "ATS1", "ATCRA100", "ATMA", "ATAR", "ATS0" }, bench.Sent);

            f.CheckBox8.Checked = true;
            Assert.True(f.Timer5.Enabled);
            f.CheckBox8.Checked = false;
            Assert.False(f.Timer5.Enabled);
            bench.Call("Timer5_Tick");
            Assert.Equal("1112131415161718", f.TextBox29.Text);
            Assert.Contains("1112131415161718", f.RichTextBox1.Text);

            string log = f.RichTextBox1.Text;
            f.TextBox22.Text = "7FF";
            bench.Call("Timer5_Tick");
            Assert.Equal("", f.TextBox29.Text);
            Assert.Equal(log, f.RichTextBox1.Text);
        }

        [Fact]
        public void Button27SendsTheRawFrameTwiceWithCanFormattingOff()
        {
            using var bench = new Bench("console2.json");
            bench.Tab(5);
            bench.Form.TextBox26.Text = "6C00001000000000";
            bench.Form.Button27.PerformClick();
            Assert.Equal(new[] { "ATCAF0", "6C00001000000000", "6C00001000000000", "ATCAF1" }, bench.Sent);
        }

        [Fact]
        public void Buttons105106And108LogTheIdentificationOf7E27E3AndAbs()
        {
            using var bench = new Bench("console2.json");
            Form1 f = bench.Form;
            bench.Tab(5);
            f.Button105.PerformClick();
            Assert.Contains("7EA065A9003414243", f.RichTextBox1.Text);
            f.Button106.PerformClick();
            Assert.Contains("7EB065A9000444546", f.RichTextBox1.Text);
            f.Button108.PerformClick();
            Assert.Contains("7EC065A9000414253", f.RichTextBox1.Text);
            Assert.Equal(new[] { "atsh7e2", "atcra7EA", "021001", "031a9003", "0120",
                "atsh7e3", "atcra7EB", "021001", "031A9000", "0120",
                "atsh7E4", "atcra7EC", "021001", "031A9000", "0120" }, bench.Sent);
        }

        [Fact]
        public void ARequestTheStandInDoesNotKnowLogsNoDataAndNoAnswerLogsNothing()
        {
            using var bench = new Bench("console2.json");
            bench.Tab(5);
            bench.Form.TextBox1.Text = "0322F190";
            bench.Form.Button33.PerformClick();
            Assert.Contains("d(1) = NO DATA", bench.Form.RichTextBox1.Text);
            string log = bench.Form.RichTextBox1.Text;
            bench.Silent(bench.Form.Button33.PerformClick);
            Assert.Equal(log, bench.Form.RichTextBox1.Text);
        }
    }
}
