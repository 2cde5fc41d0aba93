using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using PingSweeper;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace PingSweeperTests
{
    // The sweeps use the stand-in hosts of stubs/hosts/sweep: names for 127.0.0.2-3 and a network
    // namespace peer 10.206.0.2 (10.206.0.3 stays silent).
    public class SweepTests : IDisposable
    {
        readonly MainForm f;

        public SweepTests()
        {
            System.Diagnostics.Process.Start("bash", "../../../../../stubs/hosts/sweep/start.sh").WaitForExit();
            f = new MainForm();
            f.Show();
            Application.DoEvents();
        }

        public void Dispose()
        {
            MainForm.Pinging = false;
            f.Dispose();
        }

        string[][] Rows() => Enumerable.Range(0, f.UltraGrid1.Rows.Count).Select(i => new[] { "IP Address", "Host Name", "Mac Address", "Response Time" }
            .Select(k => f.UltraGrid1.Rows[i].Cells[k].Text).ToArray()).ToArray();

        void Sweep(string start, string end, int mode)
        {
            f.StartIP_Maskedit.Text = start;
            f.EndIP_Maskedit.Text = end;
            f.UltraOptionSet1.CheckedIndex = mode;
            Ui.Click(f, "Start_Scan_Click");
            Assert.True(Ui.Until(() => f.Start_Scan.Text == "Start"), "the sweep ends");
        }

        [Fact]
        public void ActiveSweepListsEachLoopbackResponderWithItsTime()
        {
            Sweep("127.0.0.1", "127.0.0.3", 0);
            var rows = Rows().OrderBy(r => r[0]).ToArray();
            Assert.Equal(new[] { "127.0.0.1", "127.0.0.2", "127.0.0.3" }, rows.Select(r => r[0]));
            Assert.All(rows, r => Assert.EndsWith(" msec", r[3]));
            Assert.True(Ui.Until(() => Rows().Count(r => r[1] != "") == 3));
            Assert.Contains("lo2.sweep.test", Rows().Select(r => r[1]));
            Assert.Equal("Active IP Addresses: 3      Inactive IP Addresses: 0", f.lblSatus.Text);
            // The sweep's thread shows "Start" on the button, then "Ready..." through the UI thread.
            Assert.True(Ui.Until(() => f.StatusBar1.Panels[0].Text == "Ready..."));
        }

        [Fact]
        public void InactiveModeListsTheSilentAddressAndEveryModeListsAllWithTimesOfRepliesOnly()
        {
            Sweep("10.206.0.2", "10.206.0.3", 1);
            Assert.Equal(new[] { "10.206.0.3" }, Rows().Select(r => r[0]));

            Sweep("10.206.0.2", "10.206.0.3", 2);
            var rows = Rows();
            Assert.Equal(new[] { "10.206.0.2", "10.206.0.3" }, rows.Select(r => r[0]));
            Assert.EndsWith(" msec", rows[0][3]);
            Assert.Equal("", rows[1][3]);
        }

        [Fact]
        public void ResponderGetsItsMacFromTheArpTableAndItsNameFromTheResolver()
        {
            Sweep("10.206.0.2", "10.206.0.2", 0);
            var arp = File.ReadAllLines("/proc/net/arp").Select(l => l.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries))
                .First(l => l[0] == "10.206.0.2")[3].Replace(':', '-').ToUpperInvariant();
            Assert.True(Ui.Until(() => Rows()[0][1] != "" && Rows()[0][2] != ""));
            Assert.Equal(new[] { "10.206.0.2", "peer.sweep.test", arp }, Rows()[0].Take(3));
        }

        [Fact]
        public void EmptyStartOrEndIsRefusedAndAReversedRangePingsNothing()
        {
            using (var d = new Dialogs())
            {
                Sweep("...", "127.0.0.3", 0);
                Sweep("127.0.0.1", "...", 0);
                Assert.Equal(2, d.Seen.Count);
                Assert.StartsWith("No starting IP Address", d.Seen[0]);
                Assert.StartsWith("No Ending IP Address", d.Seen[1]);
            }
            Sweep("127.0.0.3", "127.0.0.1", 0);
            Assert.Empty(Rows());
            Assert.True(Ui.Until(() => f.StatusBar1.Panels[0].Text == "Ready..."));
        }

        [Fact]
        public void TheLocalAdaptersFillTheStartAddress()
        {
            var items = f.myhost_combo.Items.Select(i => i.DisplayText).ToList();
            Assert.Contains("127.0.0.1", items);
            Assert.Contains("10.206.0.1", items);
            Assert.Equal(items[0], f.myhost_combo.Text);
            f.UltraTabControl2.ActiveTab = f.UltraTabControl2.Tabs["myhost"];
            f.Ending_IP_Tab_Options.ActiveTab = f.Ending_IP_Tab_Options.Tabs[1];
            f.myhost_combo.Text = "127.0.0.1";
            f.txtnumhosts.Text = "2";
            Sweep(f.StartIP_Maskedit.Text, "", 0);
            Assert.Equal(new[] { "127.0.0.1", "127.0.0.2" }, Rows().Select(r => r[0]).OrderBy(x => x));
        }
    }
}
