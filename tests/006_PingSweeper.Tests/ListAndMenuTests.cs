using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win.UltraWinToolbars;
using PingSweeper;
using Xunit;

namespace PingSweeperTests
{
    public class ListAndMenuTests : IDisposable
    {
        readonly MainForm f = new MainForm();

        public ListAndMenuTests()
        {
            f.Show();
            Application.DoEvents();
            f.lstIPV6.Items.Clear();
        }

        public void Dispose() => f.Dispose();

        void Tool(string key) => Ui.Call(f, "UltraToolbarsManager1_ToolClick", f.UltraToolbarsManager1, new ToolClickEventArgs(f.UltraToolbarsManager1.Tools[key]));

        void AddIpv6(string text)
        {
            f.txtIpv6Add.Text = text;
            Ui.Click(f, "btnaddipv6_Click");
        }

        [Fact]
        public void Ipv6AddressesAreAddedRemovedAndSwept()
        {
            using (var d = new Dialogs())
            {
                AddIpv6("");
                Assert.StartsWith("Invalid Address", d.Seen.Single());
            }
            AddIpv6("fe80::1");
            AddIpv6("::1");
            f.lstIPV6.SelectedIndex = 0;
            Ui.Click(f, "btnRemove_Click");
            Assert.Equal(new object[] { "::1" }, f.lstIPV6.Items.Cast<object>());

            using (var d = new Dialogs())
            {
                Ui.Click(f, "UltraButton1_Click");
                Assert.True(Ui.Until(() => f.UltraButton1.Text == "Start" && d.Seen.Count == 1));
                Assert.StartsWith("Finsihed Ping Sweeping", d.Seen[0]);
            }
            Assert.Equal("::1", f.UltraGrid1.Rows[0].Cells["IP Address"].Text);
            Assert.EndsWith(" msec", f.UltraGrid1.Rows[0].Cells["Response Time"].Text);
            Assert.Equal("Host Portion of IPv6 Address", f.UltraGrid1.DisplayLayout.Bands[0].Columns["Mac Address"].Header.Caption);
        }

        [Fact]
        public void ResultsAreCopiedAndExportedAsCsvLines()
        {
            f.UltraDataSource1.Rows.Add(new object[] { "127.0.0.1", "localhost", "", "1 msec" });
            f.UltraDataSource1.Rows.Add(new object[] { "127.0.0.2", "", "", "2 msec" });
            Application.DoEvents();
            const string lines = "127.0.0.1,,1 msec,localhost\r\n127.0.0.2,,2 msec,\r\n";
            Tool("Copy");
            Assert.Equal(lines, Clipboard.GetText());

            string file = Path.Combine(Path.GetTempPath(), "sweep-" + Guid.NewGuid().ToString("N"));
            using (new Dialogs { Answer = d => Dialogs.Save(d, file) })
                Tool("Export");
            Assert.Equal(lines, File.ReadAllText(file + ".csv"));
        }

        [Fact]
        public void InputsAreSavedAtCloseAndRestoredAtTheNextStart()
        {
            f.StartIP_Maskedit.Text = "127.0.0.1";
            f.EndIP_Maskedit.Text = "127.0.0.9";
            AddIpv6("::1");
            AddIpv6("fe80::2");
            f.Close();
            using (var next = new MainForm())
            {
                next.Show();
                Assert.Equal("127.0.0.1", next.StartIP_Maskedit.Text);
                Assert.Equal("127.0.0.9", next.EndIP_Maskedit.Text);
                Assert.Equal(new object[] { "::1", "fe80::2" }, next.lstIPV6.Items.Cast<object>());
            }
        }

        [Fact]
        public void HelpMenuShowsAboutAndAsksBeforeFeedbackAndTheLogKeepsTheStatus()
        {
            using (var d = new Dialogs(DialogResult.OK, DialogResult.No))
            {
                Tool("About");
                Tool("Submit Feedback");
                Tool("Contents");
                Assert.Equal(2, d.Seen.Count);
                Assert.StartsWith("About", d.Seen[0]);
                Assert.StartsWith("Submit Feedback?", d.Seen[1]);
            }
            f.setStatusBar("Pinging : 127.0.0.5");
            Assert.EndsWith("Pinging : 127.0.0.5", PingSweeper.My.MySettingsProperty.Settings.CurLog);
            Assert.Equal("Pinging : 127.0.0.5", f.StatusBar1.Panels[0].Text);
        }
    }
}
