using System.Drawing;
using System.Linq;
using Xunit;

namespace TalneDex.Tests
{
    public class ActuatorsTests
    {
        [Fact]
        public void Fan1OnRunsFanAndOffHandsControlBack()
        {
            using var bench = new Bench("actuators.json");
            Form1 f = bench.Form;
            bench.Tab(3);
            bench.Mark();
            f.Fan1On.Checked = true;
            Assert.Equal(new[] { "atsh7E2", "atcra7EA", "0430020701", "0120" }, bench.Sent);
            Assert.Equal("OK", f.Label28.Text.Trim());
            Assert.Equal(Color.Green, f.Label28.BackColor);
            Assert.Equal("02", GlobalVariables.Cmd1);
            Assert.True(f.AliveTimer.Enabled);

            f.Label28.Text = "";
            bench.Mark();
            f.Fan1Off.Checked = true;
            // Only the button that became checked acts: Fan1On's clearing sends nothing.
            Assert.Equal(new[] { "atsh7E2", "atcra7EA", "03300200" }, bench.Sent);
            Assert.Equal("OK", f.Label28.Text.Trim());
            Assert.False(f.AliveTimer.Enabled);

            // An adapter that does not answer: the session still ends.
            bench.Mark();
            bench.Silent(() => f.Fan1On.Checked = true);
            Assert.Equal(new[] { "atsh7E2", "atcra7EA", "0430020701", "0120" }, bench.Sent);
        }

        [Fact]
        public void RevCounterSendsTheTrackBarValueToThe500ModuleOfModel2()
        {
            using var bench = new Bench("actuators.json");
            GlobalVariables.bike = 2;
            bench.Tab(3);
            Assert.True(bench.Form.GroupBox29.Visible);
            bench.Form.TrackBarRpm.Value = 9000;
            bench.Mark();
            bench.Form.RpmOn.Checked = true;
            Assert.Equal(new[] { "atsh500", "atcra510", "05300E072328" }, bench.Sent);
            Assert.Equal("OK", bench.Form.Label28.Text.Trim());
            Assert.Equal("0E", GlobalVariables.Cmd1);
        }

        [Fact]
        public void AliveTimerHandsControlBackOnItsFifthTickCountedFromTheLastOn()
        {
            using var bench = new Bench("actuators.json");
            Form1 f = bench.Form;
            bench.Tab(3);
            f.FAN2ON.Checked = true;
            bench.Call("AliveTimer_Tick");
            bench.Call("AliveTimer_Tick");
            f.FAN2Off.Checked = true;
            f.FAN2ON.Checked = true;
            bench.Mark();
            for (int i = 0; i < 4; i++)
            {
                bench.Call("AliveTimer_Tick");
            }
            Assert.Equal(Enumerable.Repeat("013e", 4), bench.Sent);
            Assert.True(f.AliveTimer.Enabled);
            bench.Call("AliveTimer_Tick");
            Assert.Equal(new[] { "013e", "03300300" }, bench.Sent.Skip(4));
            Assert.False(f.AliveTimer.Enabled);
        }

        [Fact]
        public void ARefusedRequestLeavesLabel28AsItWas()
        {
            using var bench = new Bench("actuators.json");
            Form1 f = bench.Form;
            bench.Tab(3);
            f.Label28.Text = "";
            f.Label28.BackColor = Color.Red;
            bench.Mark();
            f.LampOn.Checked = true;
            Assert.Equal(new[] { "atsh7E2", "atcra7EA", "0430090701" }, bench.Sent);
            Assert.Equal("", f.Label28.Text);
            Assert.Equal(Color.Red, f.Label28.BackColor);
            Assert.Contains("no positive reply", f.Tslabel1.Text);
        }
    }
}
