using System.Linq;
using TalneDex.My.Resources;
using Xunit;

namespace TalneDex.Tests
{
    public class DtcTests
    {
        private static Bench Open(string scenario, int bike)
        {
            var bench = new Bench(scenario);
            GlobalVariables.bike = bike;
            bench.Tab(1);
            bench.Mark();
            return bench;
        }

        private static string[] Listed(Bench bench)
        {
            return bench.Form.ListBox1.Items.Cast<string>().ToArray();
        }

        [Fact]
        public void ReadsDecodedCodesOn7E2ThenErasesThem()
        {
            using var bench = Open("dtc.json", 1);
            bench.Call("Button31_Click");
            Assert.Equal(new[] { "──  (7E2) ──", "P0133", "C1234", "U0101" }, Listed(bench));
            Assert.Same(Resources.engine_on, bench.Form.PictureBox6.Image);
            Assert.Equal(new[] { "atsh7E2", "atcra7EA", "021081", "041800FF00", "0120" }, bench.Sent);
            bench.Mark();
            bench.Call("Button32_Click");
            Assert.Equal("All Errors deleted", Listed(bench).Last());
            Assert.Same(Resources.engine_off, bench.Form.PictureBox6.Image);
            Assert.Equal(new[] { "atsh7E2", "atcra7EA", "021081", "0314FF00", "0120" }, bench.Sent);

            // An adapter that does not answer: nothing is said deleted, and the session still ends.
            int listed = Listed(bench).Length;
            bench.Mark();
            bench.Silent(() => bench.Call("Button32_Click"));
            Assert.Equal(listed, Listed(bench).Length);
            Assert.Equal(new[] { "atsh7E2", "atcra7EA", "021081", "0314FF00", "0120" }, bench.Sent);
        }

        [Fact]
        public void ReadsAndErasesOn7B0WithA9ForModel7()
        {
            using var bench = Open("dtc.json", 7);
            bench.Call("Button31_Click");
            Assert.Equal(new[] { "──  (7B0) ──", "C0123", "B1AAA" }, Listed(bench));
            Assert.Same(Resources.engine_on, bench.Form.PictureBox6.Image);
            Assert.Equal(new[] { "atsh7b0", "atcra7ce", "A9021081", "A9041800FF00", "0120" }, bench.Sent);
            bench.Mark();
            bench.Call("Button32_Click");
            Assert.Equal("All Errors deleted", Listed(bench).Last());
            Assert.Same(Resources.engine_off, bench.Form.PictureBox6.Image);
            Assert.Contains("A90314FF00", bench.Sent);
        }

        [Fact]
        public void A500ModelReadsNoFaultsAndErasesOn500()
        {
            using var bench = Open("dtc.json", 4);
            Assert.Equal("DTC on 500:510", bench.Form.Button31.Text);
            bench.Call("Button35_Click");
            bench.Call("Button31_Click");
            Assert.Equal(new[] { "──  (500) ──", "No faults" }, Listed(bench));
            Assert.Same(Resources.engine_off, bench.Form.PictureBox6.Image);
            bench.Call("Button32_Click");
            Assert.Equal("All Errors deleted", Listed(bench).Last());
            Assert.Equal(new[] { "atsh500", "atcra510", "021081", "041800FF00", "0120",
                "atsh500", "atcra510", "021081", "0314FF00", "0120" }, bench.Sent);
        }

        [Fact]
        public void AModuleThatDoesNotAnswerIsSaidAndNothingIsErased()
        {
            using var bench = Open("dtc-silent.json", 8);
            bench.Call("Button35_Click");
            bench.Call("Button31_Click");
            Assert.Equal(new[] { "──  (7E2) ──", "No response from 7E2" }, Listed(bench));
            bench.Call("Button32_Click");
            Assert.Equal(2, Listed(bench).Length);
            Assert.Same(Resources.engine_on, bench.Form.PictureBox6.Image);
            Assert.Contains("0314FF00", bench.Sent);
        }
    }
}
