using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace TalneDex.Tests
{
    public class WindowTests
    {
        [Fact]
        public void OpensWithSixPagesAndTheRegisteredPartsLocked()
        {
            using var bench = new Bench("console.json", connect: false);
            Form1 f = bench.Form;
            Assert.Equal(new[] { f.TabPage1, f.TabPage2, f.TabPage3, f.TabPage4, f.TabPage5, f.TabPage6 },
                f.TabControl1.TabPages.Cast<TabPage>());
            Assert.False(f.TabPage3.Enabled);
            Assert.False(f.TabPage5.Enabled);
            Assert.False(f.GroupBox30.Enabled);
            Assert.False(f.Button31.Enabled);
            Assert.False(f.Button81.Enabled);
            bench.Tab(1);
            Assert.True(f.Button28.Visible);
            Assert.Contains(bench.Port, f.ComboBox1.Items.Cast<string>());
        }

        [Fact]
        public void ConnectsAndLogsTheReplyLinesOfAConsoleRequest()
        {
            using var bench = new Bench("console.json");
            Assert.True(GlobalVariables.Init);
            bench.Tab(5);
            bench.Form.TextBox1.Text = "ATRV";
            bench.Form.Button33.PerformClick();
            Assert.Contains("d(1) = 12.6V", bench.Form.RichTextBox1.Text);
            Assert.Equal(new[] { "atsh7E2", "atcra7EA", "ATRV" }, bench.Sent);
        }

        [Fact]
        public void APortThatDoesNotOpenIsSaidAndTheFormStaysUsable()
        {
            using var bench = new Bench("console.json", connect: false);
            bench.Form.ComboBox1.Items.Add("/dev/ttyUSB-none");
            var said = Bench.Answer(DialogResult.OK, () => bench.Form.ComboBox1.SelectedItem = "/dev/ttyUSB-none");
            Assert.Single(said);
            Assert.False(GlobalVariables.Init);
            bench.Form.ComboBox1.SelectedItem = bench.Port;
            Assert.True(GlobalVariables.Init);
        }
    }
}
