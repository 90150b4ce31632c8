using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace TalneDex.Tests
{
    // Tab 2 is licensed: its buttons are run through their handlers, behind the check.
    public class ResetsTests
    {
        /// <summary>
        /// The requests sent, each as "header request" (AT lines dropped, the header they set
        /// kept), a run of the same line written once with its count.
        /// </summary>
        private static string Requests(string[] sent)
        {
            var lines = new List<string>();
            string header = "7DF";
            foreach (string line in sent.Select(l => l.ToUpperInvariant()))
            {
                if (line.StartsWith("ATSH"))
                {
                    header = line.Substring(4);
                }
                else if (!line.StartsWith("AT"))
                {
                    lines.Add(header + " " + line);
                }
            }
            return string.Join(", ", lines.Select((l, i) => (l, i))
                .Where(x => x.i == 0 || lines[x.i - 1] != x.l)
                .Select(x =>
                {
                    int n = lines.Skip(x.i).TakeWhile(l => l == x.l).Count();
                    return n > 1 ? x.l + " x" + n : x.l;
                }));
        }

        [Theory]
        // Model 1: frame, then the dash service reset with flag false; model 5 with flag true.
        [InlineData("Button13_Click", 1, null, "7DF 6C00001000000000 x5, 7E3 021081, 7E3 03310400, 7E3 0120", "Service reset: success", true)]
        [InlineData("Button13_Click", 5, null, "7E3 021081, 7E3 03310401, 7E3 0120", "Service reset: success", true)]
        // Model 2: EasyDown1, EasyReset("04"), EasyDown2; model 3: E7sm("04") between E7smInitsession and E7smEndsession.
        [InlineData("Button13_Click", 2, null, "500 021081, 500 023104, 500 0120", "Reset 04: success", true)]
        [InlineData("Button13_Click", 3, null, "7E2 021001, 7E2 0120, 7E2 023104, 7E2 021001, 7E2 0120", "Reset 04: success", true)]
        // Model 8: EasyDown1, then ServiceDASHReset2; Button80 runs the latter alone.
        [InlineData("Button13_Click", 8, null, "500 021081, 7E3 021081, 7E3 023104, 7E3 0120", "Service reset: success", true)]
        [InlineData("Button80_Click", 0, null, "7E3 021081, 7E3 023104, 7E3 0120", "Service reset: success", true)]
        // DesmoDASHReset with true (model 5), without a flag (model 8), with false after 12BS's frames.
        [InlineData("Button14_Click", 5, null, "7E3 021081, 7E3 03310501, 7E3 0120", "Desmo reset: success", true)]
        [InlineData("Button14_Click", 8, null, "7E3 021081, 7E3 03310500, 7E3 0120", "Desmo reset: success", true)]
        [InlineData("Button14_Click", 1, "12BS", "7DF 0000100040000000 x10, 7E2 021001, 7E2 0120, 7E3 021081, 7E3 03310500, 7E3 0120, 7E3 6C00101000000000 x5",
            "Frame 6c00101000000000 sent 5 times", true)]
        // M3cReset("23") for model 4, ScramblerPin for model 5, easyPin for model 2.
        [InlineData("Button22_Click", 4, null, "500 021081, 500 023123, 500 0120", "M3C reset 23: success", true)]
        [InlineData("Button22_Click", 5, null, "500 021081, 500 023123, 500 0120", "M3C reset 23: success", true)]
        [InlineData("Button22_Click", 2, null, "500 021081, 500 023107, 500 0120", "Reset 07: success", true)]
        // Button81, answered OK: Scramblerkeyreset (model 5), Easykeyreset (model 2).
        [InlineData("Button81_Click", 5, null, "500 021081, 500 023108, 500 0120", "M3C reset 08: success", true)]
        [InlineData("Button81_Click", 2, null, "500 021081, 500 023108, 500 0120", "Reset 08: success", true)]
        // Button15 (model 7) and Button16 (model 2): their raw frames on the header in force.
        [InlineData("Button15_Click", 7, null, "7DF 6C00402000000000 x5", "Frame 6c00402000000000 sent 5 times", false)]
        [InlineData("Button16_Click", 2, null, "7DF 6C40002000000000 x5", "Frame 6c40002000000000 sent 5 times", false)]
        [InlineData("Button87_Click", 0, null, "500 0000002040000000 x30", "Frame 0000002040000000 sent 30 times", false)]
        public void EachBranchSendsItsRequestsAndShowsTheOutcome(string button, int bike, string model, string requests, string said, bool ok)
        {
            using var bench = new Bench("resets.json");
            GlobalVariables.bike = bike;
            GlobalVariables.Model = model;
            Bench.Answer(DialogResult.OK, () => bench.Call(button));
            Assert.Equal(requests, Requests(bench.Sent));
            Assert.Equal(said, bench.Form.Tslabel1.Text);
            Assert.Equal(ok ? "OK" : "", bench.Form.Label28.Text.Trim());
        }

        [Fact]
        public void ARefusedResetIsShownWithoutSuccess()
        {
            using var bench = new Bench("resets.json");
            GlobalVariables.bike = 2;
            bench.Call("Button14_Click");
            Assert.Equal("500 023105", Requests(bench.Sent));
            Assert.Equal("Reset 05: no positive reply", bench.Form.Tslabel1.Text);
            Assert.DoesNotContain("OK", bench.Form.Label28.Text);
        }

        [Fact]
        public void KeyResetCancelledSendsNothingAndSaysSo()
        {
            using var bench = new Bench("resets.json");
            GlobalVariables.bike = 5;
            var said = Bench.Answer(DialogResult.Cancel, () => bench.Call("Button81_Click"));
            Assert.Equal("nothing done", said.Last());
            Assert.Empty(bench.Sent);
        }

        [Fact]
        public void AModelNoBranchMatchesSendsNothing()
        {
            using var bench = new Bench("resets.json");
            GlobalVariables.bike = 9;
            string before = bench.Form.Tslabel1.Text;
            foreach (string button in new[] { "Button13_Click", "Button14_Click", "Button22_Click", "Button81_Click" })
            {
                Bench.Answer(DialogResult.OK, () => bench.Call(button));
            }
            Assert.Empty(bench.Sent);
            Assert.Equal(before, bench.Form.Tslabel1.Text);
        }
    }
}
