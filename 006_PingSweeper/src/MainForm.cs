using System;
using System.Linq;
using System.Windows.Forms;
using System.Net.NetworkInformation;
using System.IO;
using System.Threading;
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic;
using PingSweeper.My;


namespace PingSweeper
{
	public partial class MainForm : System.Windows.Forms.Form
	{

		#region /*    Constructors    */

		public MainForm()
		{
			Load += new EventHandler(Form1_Load);
			FormClosing += new FormClosingEventHandler(Form1_FormClosing);

            formload = true;

            // Row 0 is left unused. Rows start at 1, up to 1000000 tracked addresses per sweep,
            // and only columns 0 (address) and 1 ("True"/"False") are used.
            InactiveIps = new string[1000001,5];
            InactiveIpCount = 0;
            Ipv6runnin = false;
            grid_COntain_Ipv6 = false;
			InitializeComponent();
		}
		#endregion


        #region FormVariables

        public bool formload;
        public string[,] InactiveIps ;
        public int InactiveIpCount;

        public int zzActiveIpcount;
        public int zzInactiveIpCount;

        public bool Ipv6runnin;
        bool grid_COntain_Ipv6; 

        private int finishedAddresses;
        private int Ipv6threadCount;

        /// <summary>
        /// This is static, so it is shared by every worker thread and checked before each grid
        /// update.
        /// </summary>
        public static bool Pinging = false;

        #endregion




        #region FormClosingEvent

        private void Form1_FormClosing(System.Object sender, FormClosingEventArgs e)
        {
            try
            {
                //function to write the values to the settings file
                string ipv6list;
                string ipv4list;
                ipv6list = "";
                ipv4list = "";
 
                if (this.lstIPV6.Items.Count > 0) 
                { 
                    for (int i = 0; i <= this.lstIPV6.Items.Count - 1; i++) 

                        ipv6list = ipv6list + this.lstIPV6.Items[i] + ","; 
 
                    // This drops the trailing comma. Three list entries give "a,b,c" rather than
                    // "a,b,c,".
                    ipv6list = Strings.Mid(ipv6list, 1, Strings.Len(ipv6list) - 1); 

                }  

                // This stores the two masked-edit texts as "start,end". loadip splits them back on
                // the comma into the same two boxes.
                ipv4list = this.StartIP_Maskedit.Text + "," + this.EndIP_Maskedit.Text;
 

                My.MySettingsProperty.Settings.Ipv4add = ipv4list; 
                My.MySettingsProperty.Settings.ipv6add = ipv6list; 
                My.MySettingsProperty.Settings.Save();  

                mainModule.FormClosingCode(); 
            } 
 
            catch (Exception ex) 
            { 
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true); 
            }
        }

        #endregion

        #region UltraCallBackAddToGrid

        public delegate void addtoultragridrowcallback(string ipadd, string macadd, string respontime, string hostname);
       
        /// <summary>
        /// This can be called from any thread. Off the UI thread it re-invokes itself through
        /// Invoke. Once Pinging is false, rows are dropped.
        /// </summary>
        public void addtoultragridrow(string ipadd, string macadd, string respontime, string hostname)
        {
            try
            {
                System.Windows.Forms.Application.DoEvents();
                // Rows arriving after a stop are ignored: an IPv4 sweep runs while Pinging is
                // true, an IPv6 sweep while Ipv6runnin is true.
                if (Pinging == false && Ipv6runnin == false) { return; }
                if (UltraGrid1.InvokeRequired)
                {

                    addtoultragridrowcallback d = new addtoultragridrowcallback(addtoultragridrow);
                    Invoke(d, new object[] { ipadd, macadd, respontime, hostname });
                }
                else
                {
                    // AddNew on band 0 adds a row to UltraDataSource1. Cell keys must match the
                    // designer column names exactly.
                    Infragistics.Win.UltraWinGrid.UltraGridRow row = UltraGrid1.DisplayLayout.Bands[0].AddNew();
                    row.Cells["IP Address"].Value = ipadd.ToString();
                    row.Cells["Host Name"].Value = hostname.ToString();
                    row.Cells["Mac Address"].Value = macadd.ToString();
                    row.Cells["Response Time"].Value = respontime.ToString(); 
                }
                
                System.Windows.Forms.Application.DoEvents();

            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog (ex.Message, ex.StackTrace, ex.Source, true); 
            }  
        }

        public delegate void setultragridrowvaluecallback(int rowindex, string cellkey, string value);
        /// <summary>
        /// Like addtoultragridrow, this marshals to the UI thread and does nothing once no sweep
        /// runs. A rowindex past the current rows throws and is logged.
        /// </summary>
        public void setultragridrowvalue(int rowindex, string cellkey, string value)
        {

            try
            {
                System.Windows.Forms.Application.DoEvents();
                if (Pinging == false && Ipv6runnin == false) { return; }
                if (UltraGrid1.InvokeRequired)
                {
                    System.Windows.Forms.Application.DoEvents();
                    setultragridrowvaluecallback d = new setultragridrowvaluecallback(setultragridrowvalue);
                    Invoke(d, new object[] { rowindex, cellkey, value });
                }
                else
                {
                    UltraGrid1.Rows[rowindex].Cells[cellkey].Value = value.ToString();
                }
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog (ex.Message, ex.StackTrace, ex.Source, true); 
            }
        }

        public void loadip()
        {
            try
            {
                string ipv4list;
                string ipv6list;
                string[] ip4vals;
                string[] ip6vals;
                ipv4list = My.MySettingsProperty.Settings.Ipv4add;
                ipv6list = My.MySettingsProperty.Settings.ipv6add;

                // A setting with fewer than two parts leaves the missing box unchanged. The empty
                // catches below absorb the missing index.
                ip4vals = Strings.Split(ipv4list, ",", -1, CompareMethod.Binary);

                try
                {
                    StartIP_Maskedit.Text = ip4vals[0];
                }
                catch
                {
                }
                try
                {

                    EndIP_Maskedit.Text = ip4vals[1];
                }
                catch
                {
                }

                // An empty ipv6add setting would split into one empty entry, so it is skipped. The
                // list entries must not contain commas, because the saved value is joined on
                // commas.
                if (!string.IsNullOrEmpty(ipv6list))
                {
                    ip6vals = Strings.Split(ipv6list, ",", -1, CompareMethod.Binary);
                    for (int i = 0; i <= ip6vals.Count() - 1; i++)
                        lstIPV6.Items.Add(ip6vals[i]);
 
                }

                
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true); 

            }
        }

        public delegate void setStatusBarCaller(string text);

        ///<summary>
        ///delegate function to set text of form status bar
        ///</summary>
        ///
        public void setStatusBar(string text)
        {
            if (this.StatusBar1.InvokeRequired)
            {
                setStatusBarCaller d = new setStatusBarCaller(setStatusBar);
                this.Invoke(d, new object[] { text });
            }

            else
            {
                My.MyProject.Forms.LoggingForm.LogData(text);
                this.StatusBar1.Panels[0].Text = text.ToString();
            }

        }

        #endregion

        #region "Event Handers"

        #region Form1_Load
        private void Form1_Load(object sender, System.EventArgs e)
        {
            try
            {
                // Disabling cross-thread checks lets worker threads change labels and grid cells
                // directly, as UpdateStat and IPv6Pinger do.
                CheckForIllegalCrossThreadCalls = false ;
                loadip();

                // Only adapters with an IPv4 address are offered as the "My Host" start point. The
                // label and text are preset only when adapter index 0 is IPv4.
                for (int i = 0; i <= Ipinfo2.AdapterCount - 1; i++)
                {
                    Ipinfo2.AdapterIndex = i;
                    if (mainModule.detectIPversion(Ipinfo2.AdapterIPAddress) == mainModule.AddressType.IPv4)
                    {
                        myhost_combo.Items.Add(Ipinfo2.AdapterDescription, Ipinfo2.AdapterIPAddress);
                        if (i == 0)
                        {
                            myhost_combo.Text = Ipinfo2.AdapterIPAddress;
                            myhost_label.Text = Ipinfo2.AdapterDescription;
                        }

                    }
                }
                formload = false;

            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true); 
            }
        }

        #endregion

        #region myhost

        private void myhost_combo_KeyPress(object sender, System.Windows.Forms.KeyPressEventArgs e)
        {
            try
            {
                // Every key is swallowed, so the combo can only be changed by picking a listed
                // adapter.
                e.Handled = true;
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true); 
            }
        }

        private void myhost_combo_ValueChanged(object sender, System.EventArgs e)
        {
            try
            {
                // The item value is the adapter IP address, so after a change the label shows the
                // address rather than the description set at load.
                myhost_label.Text = Convert.ToString(myhost_combo.Value);
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true); 
            }
        }

        #endregion

        #region Start_Scan_Click

         public struct Pinginfo
        {
            public string startadd;
            public string Endadd;
        };

        private void Start_Scan_Click(System.Object sender, System.EventArgs e)
        {
            try
            {
                System.Windows.Forms.Application.DoEvents();
                if (Pinging == false)
                {
                    // Pinging is static and shared by every worker thread. Setting it to false is
                    // the only way the IPv4 sweep threads are stopped.
                    MainForm.Pinging = true;

                    UltraGrid1.DisplayLayout.Bands[0].Columns["Mac Address"].Header.Caption = "Mac Address";
                    grid_COntain_Ipv6 = false;
                    setStatusBar("Initializing...");

                    //resets the ipv6pinging variable(in case of start failure):
                    Ipv6runnin = false;
                    btnaddipv6.Enabled = true;
                    btnClear.Enabled = true;
                    btnRemove.Enabled = true;

                    UltraButton1.Text = "Start";

                    zzActiveIpcount = 0;
                    zzInactiveIpCount = 0;
                    lblSatus.Text = "Active IP Addresses:         Inactive IP Addresses:";


                    InactiveIpCount = 0;


                    Start_Scan.Text = "Stop";
                    string startip;


                    setStatusBar("Determining Start Address...");
                    //if you have added rows to the datagrid with the ipv6 ping, then we need to clear these
                    //because we are getting no data for these results
                     UltraDataSource1.Rows.Clear();

                     startip = "";
                     //if the tab is selected then we get the IP address for starting the ping
                     string zzTabpage = Strings.LCase(UltraTabControl2.ActiveTab.Key );
                     if (zzTabpage == "address") //start ip address tab
                     {
                         startip = this.StartIP_Maskedit.Text;
                     }
                     else if (zzTabpage == "myhost") //my host tab
                     {
                         startip = this.myhost_combo.Text.ToString();
                     }
                    //Check that values are valid, if not, tell user that we cannot run
                    if (mainModule.detectIPversion(startip.ToString()) == mainModule.AddressType.Invalid)
                    {
                        MessageBox.Show("Please enter a valid starting IP Address or Subnet Address.", "No starting IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        MainForm.Pinging = false;
                        this.Start_Scan.Text = "Start";
                        return;
                    }


                    //Now we get the ending address, using the tab page for finding the address.
                    setStatusBar("Determining End Address...");
                    if (Pinging == false) { return; }

                    string endip;

                    endip = "";
                    // The index follows Ending_IP_Tab_Options' tab order: 0 is "Address", 1 is "#
                    // Hosts".
                    switch (Ending_IP_Tab_Options.ActiveTab.Index )
                    {
                        case 0: //End IP Address
                            endip = this.EndIP_Maskedit.Text;
                            break;
                        case 1: //Number of hosts
                            string originip;
                            string[] zzip;

                            originip = startip;
                            // This assumes a dotted IPv4 start address. Fewer than four parts
                            // throws, and the outer catch logs it while Pinging stays true and the
                            // button still reads "Stop".
                            zzip = Strings.Split(startip, ".", -1, CompareMethod.Binary);
                            // Number of hosts is added to the last octet of the start address,
                            // counting the start itself. For example, a start ending .250 with 10
                            // hosts gives 250 + 9 = 259, which is capped to .255 just below.
                            zzip[3] = Convert.ToString(Convert.ToDouble(zzip[3]) + (Convert.ToInt32(txtnumhosts.Text) - 1));
                            //Make sure that the last ip (4th section) does not exceed 255
                            if (Convert.ToInt32(zzip[3].ToString()) > 255)
                            {
                                zzip[3] = "255";
                            }
                            endip = zzip[0] + "." + zzip[1] + "." + zzip[2] + "." + zzip[3];

                            break;
                    }

                    //check if there is a valid ip address
                    if (mainModule.detectIPversion(endip.ToString()) == mainModule.AddressType.Invalid)
                    {
                        MessageBox.Show("Please enter a valid ending IP Address or number of host.", "No Ending IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        MainForm.Pinging = false;
                        this.Start_Scan.Text = "Start";
                        return;
                    }


                    //start the pingsweeping
                    setStatusBar("Addresses Verified");
                    MainForm.Pinginfo ss = new MainForm.Pinginfo();
                    ss.startadd = startip;
                    ss.Endadd = endip;

                    // The sweep runs off the UI thread. Pinginfo is passed as the thread start
                    // state and cast back here.
                    System.Threading.Thread newthread = new System.Threading.Thread(state => Ping_Range((MainForm.Pinginfo)state));
                    newthread.Start(ss);
                }
                else
                {
                    // A second click while a sweep is running acts as Stop. It only clears the
                    // flag, and the threads already started finish their current ping.
                    if (Pinging == true)
                    {
                        //if we are pinging then stop the pinging
                         MainForm.Pinging = false;
                         this.Start_Scan.Text = "Start";
                         System.Windows.Forms.Application.DoEvents();
                    }
                }
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex,false); 
            }
        }

        #endregion

        #region Start Pinging IPv4 
        /// <summary>
        /// takes in the start and end addresses and sends them to the
        /// ping request out.
        /// </summary>


        public void Ping_Range(MainForm.Pinginfo tmp)
        {
            string startadd;
            string endadd;
            long zzstartip;
            long zzendip;
            int totaladdress;
            long zzcurip;

            try
            {
                startadd = tmp.startadd;
                endadd = tmp.Endadd;

                if (Pinging == false) { return; }
                finishedAddresses = 0;
                if (Pinging == false) { return; }
                // Ping2 is not used for the sends below. Each address is pinged through
                // System.Net.NetworkInformation.Ping in threadresponse.
                Ping2.Timeout = 0;

                // Module1.IPToLong turns both ends into numbers so the range can be walked with ++
                // and turned back into text with LongToIP.
                zzstartip = Module1.IPToLong(startadd);
                zzendip = Module1.IPToLong(endadd);

                System.Windows.Forms.Application.DoEvents();

                //if we are just pinging, then we will add all results in the range to the datagrid.
                if (UltraOptionSet1.CheckedIndex == 2)
                {
                    // In "Every IP" mode, every address in the range gets a grid row before any
                    // ping is sent. threadresponse then fills in the response time by matching on
                    // the IP Address cell.
                    for (zzcurip = zzstartip; zzcurip <= zzendip; zzcurip++)
                    {
                        if (Pinging == false) { return; }
                        addtoultragridrow(Module1.LongToIP(zzcurip), "", "", "");
                    }
                }

                // In "Inactive IP's" mode, every address starts out marked "False". threadresponse
                // flips it to "True" on a reply, and finish() lists the ones that stay "False".
                // Slot 0 is never used, because the count is incremented before each write.
                if (UltraOptionSet1.CheckedIndex == 1)
                {
                    //if we are doing the inactive, then we add addresses where we get no response.
                    for (zzcurip = zzstartip; zzcurip <= zzendip; zzcurip++)
                    {
                        System.Windows.Forms.Application.DoEvents();
                        InactiveIpCount = InactiveIpCount + 1;
                        // InactiveIps has 1000001 rows, so a range of more than 1000000 addresses
                        // runs past the array and ends in the catch.
                        InactiveIps[InactiveIpCount,0] = Module1.LongToIP(zzcurip);
                        InactiveIps[InactiveIpCount,1] = "False";
                    }

                }
                
                //Work out the total number of addresses and set the label showing non-responding addresses.
                totaladdress = (int)(zzendip - zzstartip + 1);
                setStatusBar(totaladdress.ToString() + " Total Addresses.");
                // A reversed range has no addresses, so the label and zzInactiveIpCount are left
                // as they were reset in Start_Scan_Click.
                if (totaladdress > 0)
                {
                    zzInactiveIpCount = totaladdress;
                    lblSatus.Text = "Active IP Addresses: 0       Inactive IP Addresses: " + totaladdress.ToString();
                }

                //now we do the actual pinging:
                totaladdress =  (int)(zzendip - zzstartip + 1);

                for (zzcurip = zzstartip; zzcurip <= zzendip; zzcurip++)
                {
                    if (Pinging == false) { return; }
                    System.Windows.Forms.Application.DoEvents();
                    if (Pinging == false) { return; }
                    System.Windows.Forms.Application.DoEvents();
                    try
                    {
                        // Each address gets its own thread, so a range of N addresses starts N
                        // threads at once. Each thread later adds exactly one to
                        // finishedAddresses: directly when there is no reply, or in ThreadProc
                        // when there is one.
                        Thread newthread = new Thread(state => threadresponse(Convert.ToString(state))); 
                        newthread.Start(Module1.LongToIP(zzcurip));

                    }
                    catch (nsoftware.IPWorks.IPWorksException)
                    {

                       
                    }
                }
                // This waits until every per-address thread has counted itself in
                // finishedAddresses. It returns early if the user sets Pinging to false, and a
                // thread that throws before counting would keep it looping.
                do
                {
                    if (Pinging == false) { return; }
                    System.Windows.Forms.Application.DoEvents();
                    System.Windows.Forms.Application.DoEvents();
                } while (finishedAddresses < totaladdress);
                
                setStatusBar("Ping Sweep Complete...");
                if (Pinging == false) { return; }

                //if we are checking the inactive subnet addresses, then we need to wait for
                //the response of the dns before we finish this part.
                if (UltraOptionSet1.CheckedIndex == 1)
                {
                    // A Forms timer ticks on the thread that enables it: the UI thread.
                    this.BeginInvoke(new MethodInvoker(() => Timer1.Enabled = true));
                }
                else
                {
                    MainForm.Pinging = false;
                    this.Start_Scan.Text = "Start";
                    setStatusBar("Ready...");
                }

            }
            catch (Exception e)
            {
                Errors.WriteToErrorLog(e, false); 
            }
        }
        #endregion

        #region threadresponse, UpdateStat, ThreadProc

        public void threadresponse(string ipadd)
        {
            //function to perform the actual ping for each ip required.

            try
            {
                setStatusBar("Pinging : " + ipadd.ToString());
                System.Windows.Forms.Application.DoEvents();
                var pinger = new System.Net.NetworkInformation.Ping();
                // Send with no timeout argument blocks this worker thread until a reply or
                // timeout. That is why every address runs on its own thread.
                var reply = pinger.Send(ipadd);
                if (Pinging == false) { return; }
                System.Windows.Forms.Application.DoEvents();
                //depending on the requirement, will determine the datagrid entry
                if (UltraOptionSet1.CheckedIndex == 0)
                {
                    //checking for those with a response:
                    if (reply.Status == System.Net.NetworkInformation.IPStatus.Success) { this.addtoultragridrow(ipadd.ToString(), "", reply.RoundtripTime.ToString() + " msec", ""); }
                }
                else if (UltraOptionSet1.CheckedIndex == 1)
                {
                    //checking in active ip'S
                    //find the location in the array of the current ip and set it to true for responding
                    string tempip;
                    int i;
                    tempip = ipadd;
                    // This is a linear search over the whole inactive list on every reply, so a
                    // range of N addresses costs about N squared comparisons in total.
                    for (i = 1; i <= InactiveIpCount; i++)
                    {
                        if (InactiveIps[i,0].ToString() == tempip.ToString() && reply.Status == System.Net.NetworkInformation.IPStatus.Success) { InactiveIps[i,1] = "True"; }
                    }
                }
                else if (UltraOptionSet1.CheckedIndex == 2)
                {
                    //checking to see if any of the entries exist in the data grid:
                    for (int i = 0; i <= UltraGrid1.Rows.Count - 1; i++)
                    {
                        if (Convert.ToString(UltraGrid1.Rows[i].Cells["IP Address"].Value) == ipadd.ToString() && reply.Status == System.Net.NetworkInformation.IPStatus.Success) { setultragridrowvalue(i, "Response Time", reply.RoundtripTime.ToString() + " msec"); }
                    }

                }

                // A successful reply hands finishedAddresses counting to ThreadProc, which adds
                // one when it ends. A failed reply counts here, so each address is counted exactly
                // once.
                if (reply.Status == System.Net.NetworkInformation.IPStatus.Success)
                {
                    //function to display the successful ping results
                    // to the datagrid:
                    setStatusBar(ipadd.ToString() + " Successfully Responded");

                    //run a new thread to do stuff:
                    Thread otherthread;
                    // UpdateStat runs on its own thread and changes the shared counters with a
                    // plain + 1 and - 1, so replies that arrive at the same time can overlap.
                    otherthread = new Thread(UpdateStat);
                    otherthread.Start();

                    Thread newthread;
                    string i;
                    newthread = new Thread(state => ThreadProc(Convert.ToString(state)));
                    i = ipadd.ToString();

                    newthread.Start(i);
                    

                }
                else
                {
                    //else we keep going with the counting
                    Interlocked.Increment(ref finishedAddresses);
                }

            }
            catch (Exception e)
            {
                // A failed send counts too, or the wait in Ping_Range would never end.
                Interlocked.Increment(ref finishedAddresses);
                Errors.WriteToErrorLog(e, false); 
            }
        }

        public void UpdateStat()
        {
            try
            {

                //function t update the stat label at the bottom of the screen with the number of active and inactive ip addresses
                System.Windows.Forms.Application.DoEvents();
                if (Pinging == false) { return; }
                Interlocked.Increment(ref zzActiveIpcount);
                Interlocked.Decrement(ref zzInactiveIpCount);
                lblSatus.Text = "Active IP Addresses: " + zzActiveIpcount.ToString() + "      Inactive IP Addresses: " + zzInactiveIpCount.ToString();
            }
            catch (Exception e)
            {

                Errors.WriteToErrorLog(e, false); 
            }
        }


        /// <summary>
        /// This fills in the hardware address for a responding IPv4 host, and sets up an Ipinfo
        /// whose OnRequestComplete hands the host name to SubUpdate.
        /// </summary>
        private void ThreadProc(string IPmac)
        {
            nsoftware.IPWorks.Ipinfo Ipinfo1;
            nsoftware.IPWorks.Ipinfo Ipinfo0;
            string responip;
            try
            {
                Ipinfo1 = new nsoftware.IPWorks.Ipinfo();
                Ipinfo1.OnRequestComplete += new nsoftware.IPWorks.Ipinfo.OnRequestCompleteHandler(Ipinfo1_OnRequestComplete);
                // InvokeThrough = this routes the OnRequestComplete event through the form.
                Ipinfo1.InvokeThrough = this;

                Ipinfo1.HostAddress = IPmac;

                Ipinfo0 = new nsoftware.IPWorks.Ipinfo();
                // The hardware address lookup comes from a separate Ipinfo instance, so the
                // host-name component set up above is not used for it.
                responip = Ipinfo0.GetMAC(IPmac);

                //also, search the grid for the machine and update it's info there:
                for (int i = 0; i <= UltraGrid1.Rows.Count - 1; i++)
                {
                    System.Windows.Forms.Application.DoEvents();
                    if (Pinging == false) { return; }
                    if (UltraGrid1.Rows[i].Cells["IP Address"].Text == IPmac)
                    {
                        setultragridrowvalue(i, "Mac Address", responip);
                    }
                }

                //Thead.Sleep(0) cedes control to other threads...
                System.Threading.Thread.Sleep(0);
            }
            catch (Exception ex)
            {

                Errors.WriteToErrorLog(ex, false); 

            }

            //finally, add one to the count of the pinging. (Or subtract from total count - same thing)
            Interlocked.Increment(ref finishedAddresses);
        }
        #endregion

        #region text box keypress events for top tabpages

        private void txtnumhosts_KeyPress(System.Object sender, System.Windows.Forms.KeyPressEventArgs e)
        {

            try
            {


                if (e.KeyChar == '\r')
                {
                    e.Handled = true;
                    this.Start_Scan_Click(RuntimeHelpers.GetObjectValue(sender), e);
                }

            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }

        private void txtnumhosts_TextChanged(System.Object sender, System.EventArgs e)
        {
            //to make sure that you don't have entries that will exceed the limit of 255
            //as per previous versions of the program we will cap it at 255 addresses:

            try
            {
                string[] ipadd;
                double maxadd;


                if (txtnumhosts.Text.Count() > 0)
                {
                    // Host counts above 255 are clamped to 255 before any further check.
                    if (Convert.ToInt32(txtnumhosts.Text) > 255)
                    {
                        txtnumhosts.Text = Convert.ToString(255);
                    }

                    if (UltraTabControl2.ActiveTab.Key == "address")
                    {
                        //if we are using the single starting address to work out numbers of host
                        if (StartIP_Maskedit.Text.Count() > 3)
                        {
                            ipadd = Strings.Split(this.StartIP_Maskedit.Text, ".", -1, CompareMethod.Binary);
                            // With a start address typed in, hosts are also limited so the last
                            // octet stays at 255 or below. For example, a start ending .200 allows
                            // at most 255 - 200 = 55 hosts.
                            maxadd = (Math.Round(255 - Convert.ToDouble(ipadd[3])));
                            //added this for single ip addresseseses, rather than masking an ip:
                            if (Convert.ToInt32(txtnumhosts.Text) > maxadd)
                            {
                                txtnumhosts.Text = maxadd.ToString();
                            }
                        }

                    }

                }
            }
            catch (Exception ex)
            {

                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
                 
            }
        }

        private void StartIP_Maskedit_KeyPress(System.Object sender, System.Windows.Forms.KeyPressEventArgs e)
        {
            try
            {
                if (e.KeyChar == '\r')
                {
                    e.Handled = true;
                    this.Start_Scan_Click(RuntimeHelpers.GetObjectValue(sender), e);
                }

            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }

        private void StartIP_Maskedit_TextChanged(System.Object sender, System.EventArgs e)
        {
            try
            {
                // Changing the start address invalidates the host count, because its upper limit
                // depends on the last octet.
                this.txtnumhosts.Text = "";
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }

        #endregion

        //representing the ipinfo
        #region Get HostName Data


        private void Ipinfo1_OnRequestComplete(object sender, nsoftware.IPWorks.IpinfoRequestCompleteEventArgs e)
        {
            try
            {
                nsoftware.IPWorks.Ipinfo zzIpinfo;

                zzIpinfo = (nsoftware.IPWorks.Ipinfo)sender;
                SubUpdate(zzIpinfo.HostAddress, zzIpinfo.HostName);
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }

        public void SubUpdate(string IpAdd, string HostName)
        {
            //to perform call back to update the grid with the host name after matching
            //ip address, to avoid cross threading issues.
            int zzrow;
            try
            {

                for (zzrow = 0; zzrow <= UltraGrid1.Rows.Count - 1; zzrow++)
                {
                    // Every row whose address matches is updated. A host name equal to the address
                    // means nothing was resolved, so it is skipped.
                    if (Convert.ToString(UltraGrid1.Rows[zzrow].Cells["IP Address"].Value) == IpAdd)
                    {
                        //try not to try and update if the hostname is the same as ip
                        // The name comes on the UI thread (InvokeThrough), often after the sweep
                        // has ended, so the cell is set here rather than through
                        // setultragridrowvalue, which drops values once no sweep runs.
                        if (HostName != IpAdd)
                        {
                            UltraGrid1.Rows[zzrow].Cells["Host Name"].Value = HostName;
                        }
                    }
                }

            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }

        #endregion

        #region Ipv6



        private void btnaddipv6_Click(System.Object sender, System.EventArgs e)
        {
            try
            {
                // Only an empty entry is rejected. The typed text is not otherwise checked, beyond
                // the key filter in txtIpv6Add_KeyPress.
                if (txtIpv6Add.Text == "")
                {
                    MessageBox.Show("This does not appear to be a valid IPv6 Address", "Invalid Address", MessageBoxButtons.OK, MessageBoxIcon.Error);
                    return;
                }
                this.lstIPV6.Items.Add(txtIpv6Add.Text);
                txtIpv6Add.Text = "";
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }

        private void btnClear_Click(System.Object sender, System.EventArgs e)
        {
            try
            {
                lstIPV6.Items.Clear();
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }

        private void btnRemove_Click(System.Object sender, System.EventArgs e)
        {
            try
            {
                if (this.lstIPV6.SelectedIndex == -1) { return; }
                // SelectedIndex was checked for -1 above, so RemoveAt always gets a valid index.
                this.lstIPV6.Items.RemoveAt(Convert.ToInt32(this.lstIPV6.SelectedIndex.ToString()));
                
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }

        public void finish()
        {
            //function to add the non responding addresses to the datagrid (IPv4). 
            int i;
            try
            {

                // This walks from slot 1 because slot 0 is never filled. Any entry still "False"
                // had no reply and becomes a grid row.
                for (i = 1; i <= InactiveIpCount; i++)
                {
                    //check if not responded:
                    if ((Convert.ToBoolean(InactiveIps[i,1]) == false))
                    {
                        //if not responded, add to the grid.
                        addtoultragridrow(InactiveIps[i,0], "", "", "");
                    }
                }

            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }

        private void Timer1_Tick(System.Object sender, System.EventArgs e)
        {
            try
            {
                // The timer is switched off first so finish() runs once per sweep.
                Timer1.Enabled = false;
                this.finish();
                MainForm.Pinging = false;
                this.Start_Scan.Text = "Start";
                setStatusBar("Ready...");
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message,ex.StackTrace,ex.Source,true); 
            }
        }

        private void UltraButton1_Click(System.Object sender, System.EventArgs e)
        {
            try
            {
                System.Threading.Thread newthread;
                if (Ipv6runnin == false)
                {
                     //update the datagrid for the ipv6:
                   UltraGrid1.DisplayLayout.Bands[0].Columns["Mac Address"].Header.Caption = "Host Portion of IPv6 Address";
                    grid_COntain_Ipv6 = true;

                    if (lstIPV6.Items.Count <= 0)
                    {
                        MessageBox.Show("No IP Address in address box. Please add an IP Address and try again.", "No IP Addresses", MessageBoxButtons.OK);
                        return;
                    }

                    // Clearing Pinging stops any IPv4 sweep. It also makes addtoultragridrow drop
                    // every row, because that method returns early while Pinging is false.
                    MainForm.Pinging = false;
                    this.Start_Scan.Text = "Start";

                    UltraButton1.Text = "Stop";

                    Ipv6runnin = true;
                    btnaddipv6.Enabled = false;
                    btnClear.Enabled =false;
                    btnRemove.Enabled = false;

                    //remove the data from the datagrid
                    this.UltraDataSource1.Rows.Clear();

                    newthread = new Thread(ipv6Ping);
                    newthread.Start();


                }
                else
                {

                    if ((Ipv6runnin == true))
                    {
                        //change these to stop the activity and reset the buttons:
                        this.Ipv6runnin = false;
                        btnaddipv6.Enabled = true;
                        btnClear.Enabled = true;
                        btnRemove.Enabled = true;

                        UltraButton1.Text = "Start";

                    }

                }
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }

        public void ipv6Ping()
        {
            string ipadd;
            try
            {
                // Set to the list size before any thread starts. Each IPv6Pinger lowers it in
                // finally, and FinishIpv6 waits for it to reach 0.
                this.Ipv6threadCount = this.lstIPV6.Items.Count;

                this.InactiveIpCount = 0;

                if (this.optsIpv6.CheckedIndex == 0)
                {
                    //only if chekced do we get the responses for datagrid:
                    for (int i = 0; i <= this.lstIPV6.Items.Count - 1; i++)
                    {

                        // If the user stops part way, this returns before FinishIpv6, and the
                        // buttons were already reset in UltraButton1_Click.
                        if (this.Ipv6runnin == false) { return; }
                        ipadd = this.lstIPV6.Items[i].ToString();

                        Thread newthread;
                        
                        newthread = new Thread(state => IPv6Pinger(Convert.ToString(state)));
                        newthread.Start(ipadd);



                    }

                }
                else if (this.optsIpv6.CheckedIndex == 1)
                {
                    //need to populate the inactive address list here.
                    for (int i = 0; i <= this.lstIPV6.Items.Count - 1; i++)
                    {

                        if (this.Ipv6runnin == false) { return; }
                        ipadd = this.lstIPV6.Items[i].ToString();
                        InactiveIpCount = InactiveIpCount + 1;
                        InactiveIps[InactiveIpCount,0] = ipadd;
                        InactiveIps[InactiveIpCount,1] = "False";

                    }
                    //start a thread for each address
                    for (int i = 0; i <= this.lstIPV6.Items.Count - 1; i++)
                    {
                        if (this.Ipv6runnin == false) { return; }
                        ipadd = this.lstIPV6.Items[i].ToString();
                        Thread newthread;
                        newthread = new Thread(state => IPv6Pinger(Convert.ToString(state)));
                        newthread.Start(ipadd);

                    }


                }
                else if (this.optsIpv6.CheckedIndex == 2)
                {
                    //need to add all to list, then update data accordingly:
                    for (int i = 0; i <= this.lstIPV6.Items.Count - 1; i++)
                    {
                        if (this.Ipv6runnin == false) { return; }
                        ipadd = this.lstIPV6.Items[i].ToString();
                        this.addtoultragridrow(ipadd, "", "", "");
                    }

                    for (int i = 0; i <= this.lstIPV6.Items.Count - 1; i++)
                    {
                        if (this.Ipv6runnin == false) { return; }
                        ipadd = this.lstIPV6.Items[i].ToString();
                        Thread newthread;
                        newthread = new Thread(state => IPv6Pinger(Convert.ToString(state)));
                        newthread.Start(ipadd);

                    }

                }

                // FinishIpv6 waits for every IPv6Pinger before it lists the inactive addresses.
                this.FinishIpv6();
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }



        private void IPv6Pinger(string Ipadd)
        {
            //function to send the pings 
            nsoftware.IPWorks.Ping pinger;
            string replyAddress;
            try
            {
                // Mono's System.Net.NetworkInformation.Ping sends no ICMPv6 (as root it opens an
                // IPv4 raw socket), so each worker thread pings through its own IPWorks ping
                // component, which throws when no reply comes. The catch logs it, and finally
                // still lowers the count.
                pinger = new nsoftware.IPWorks.Ping();
                pinger.PingHost(Ipadd);
                replyAddress = pinger.ResponseSource;

                if (replyAddress != "")
                {
                    if (this.optsIpv6.CheckedIndex == 0)
                    {
                        //send to the datagrid
                        this.addtoultragridrow(replyAddress, "", pinger.ResponseTime.ToString() + " msec", "");
                    }
                    else if (this.optsIpv6.CheckedIndex == 1)
                    {
                        //find the location in the array of the current ip and set it to true for responding
                        for (int i = 1; i <= InactiveIpCount; i++)
                        {
                            // The reply address is compared with the stored text, so an entry
                            // written differently from the reply's form (for example with a scope
                            // or in another letter case) stays "False".
                            if ((InactiveIps[i,0]) == replyAddress) { InactiveIps[i,1] = "True"; }
                        }


                    }
                    else if (this.optsIpv6.CheckedIndex == 2)
                    {
                        //we search the datagrid for the entry and update the pertanent info
                        for (int i = 0; i <= UltraGrid1.Rows.Count - 1; i++)
                        {
                            if (Convert.ToString(UltraGrid1.Rows[i].Cells["IP Address"].Value) == replyAddress)
                            {
                                UltraGrid1.Rows[i].Cells["Response Time"].Value = pinger.ResponseTime.ToString() + " msec";
                            }
                        }
                    }
                    this.getmacipv6(Ipadd);

                }
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
            finally
            {
                Interlocked.Decrement(ref Ipv6threadCount);
            }
        }

        public void getmacipv6(string ipadd)
        {
            string ipv6ip;
            int i;
            string zzrowval;
            //if we have a scope identifier, we will have a % in the address. We don't need this, so we will trim the
            //Scope identifier from the address (everything after the identifier) if we need to.
            if (ipadd.Contains("%"))
            {
                // The scope suffix is cut at the first '%'. For example, "fe80::1%4" becomes
                // "fe80::1", so both forms match a row.
                ipv6ip = Strings.Mid(ipadd, 1, Strings.InStr(ipadd, "%", CompareMethod.Binary) - 1);
            }
            else
            {
                ipv6ip = ipadd;
            }

            //find the entry and update the data for the mac address
            for (i = 0; i <= UltraGrid1.Rows.Count - 1; i++)
            {
                zzrowval = Convert.ToString(UltraGrid1.Rows[i].Cells["IP Address"].Value);

                if ((zzrowval == ipadd) | (zzrowval == ipv6ip))
                {
                    try
                    {
                        // Failures are swallowed here.
                        UltraGrid1.Rows[i].Cells["Mac Address"].Value = ModuleIpv6ToMac.getMACViaIPv6(ipadd);
                    }

                    catch (Exception)
                    {
                        //found that ip-helper api sometimes has issues finding the address. Happens intermittently and inconsistently.
                    }
                }

            }
        }


        public void FinishIpv6()
        {
            //function to add the non responding addresses to the datagrid:
            int i;
            try
            {
                //stay here until the remaining threads return false:
                do
                {
                    // This spins on DoEvents until every IPv6Pinger has finished. It runs on the
                    // worker thread that ipv6Ping was started on.
                    System.Windows.Forms.Application.DoEvents();
                } while (Ipv6threadCount != 0);

                for (i = 1; i <= InactiveIpCount; i++)
                {
                    //check if not responded:
                    if (!Convert.ToBoolean(InactiveIps[i,1]))
                    {

                        //if not responded, add to the grid.
                        addtoultragridrow(InactiveIps[i,0].ToString(), "", "", "");
                    }

                }

                //reset the pinging variable:
                Ipv6runnin = false;

                //change these to stop the activity and reset the buttons:
                btnaddipv6.Enabled = true;
                btnClear.Enabled = true;
                btnRemove.Enabled = true;

                UltraButton1.Text = "Start";

                //signal that we are finished:
                MessageBox.Show("Finished Sweeping IPv6 Address Group.", "Finsihed Ping Sweeping", MessageBoxButtons.OK, MessageBoxIcon.Information);


            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }


        #endregion Ipv6 

        #region Form Toolbars Click Function

        private void UltraToolbarsManager1_ToolClick(object sender, Infragistics.Win.UltraWinToolbars.ToolClickEventArgs e)
        {
            try
            {

                string toolkey = e.Tool.Key;

                switch (toolkey)
                {
                    case "Exit":
                        // close the application
                        mainModule.FormClosingCode();
                        // FormClosingCode runs here before EndApp.
                        Microsoft.VisualBasic.CompilerServices.ProjectData.EndApp();
                        break;
                    case "About":
                        MyProject.Forms.About.ShowDialog();
                        break;
                    case "Copy":

                        if (UltraGrid1.Rows.Count > 0)
                        {
                            Clipboard.Clear();
                            Clipboard.SetText (BufGrid().ToString());
                        }
                        else
                        {
                            MessageBox.Show("There are no rows in IP Address results grid. Please performe a Ping Sweep and try again", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Error); 
                        }
                        break;
                    case "Export":
                        if (UltraGrid1.Rows.Count > 0)
                        {
                            SaveFileDialog sfd = new SaveFileDialog();
                            sfd.AddExtension = true;
                            // The file is written as comma-separated lines from BufGrid.
                            sfd.Filter = "CSV|*.csv";
                            sfd.DefaultExt = "csv";
                            sfd.Title = "Save File..";

                            if (sfd.ShowDialog() == DialogResult.OK)
                            {
                                StreamWriter swriter = new StreamWriter (sfd.FileName );
                                swriter.Write(BufGrid());
                                swriter.Close(); 
                            }
                        }
                        else
                        {
                            MessageBox.Show("There are no rows in IP Address results grid. Please perform a Ping Sweep and try again", "No Data",MessageBoxButtons.OK, MessageBoxIcon.Error); 
                        }

                        break;
                    case "Print":
                        break;
                    case "Contents":
                        mainModule.LoadHelpFile();
                        break;
                    case "Submit Feedback":
                        mainModule.SubmitFeedback();
                        break;
                    case "zzCopy":
                        try
                        {
                            Clipboard.Clear();
                            // With nothing selected, SelectedItem is null and the empty catch
                            // absorbs it.
                            Clipboard.SetText(lstIPV6.SelectedItem.ToString());
                        }
                        catch (Exception)
                        {
                        }
                        break;
                }

            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }

        public object BufGrid()
        {
            //code to consolidate all entries from the datagrid into a buffer variable
            //to paste to the clipboard.
            object zz;
            int i;
            try
            {
                zz = "";
                for (i = 0; i <= UltraGrid1.Rows.Count - 1; i++)
                {
                    // The column order is IP, Mac, Response Time, Host Name, one row per line with
                    // CRLF. Values are not quoted, so a comma in a cell shifts the columns.
                    zz = Convert.ToString(zz) + UltraGrid1.Rows[i].Cells["IP Address"].Value + "," +
                        UltraGrid1.Rows[i].Cells["Mac Address"].Value + "," + UltraGrid1.Rows[i].Cells["Response Time"].Value
                        + "," + UltraGrid1.Rows[i].Cells["Host Name"].Value + "\r\n";
                }
                return zz;

            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
                return "";
            }

        }

        #endregion

        #region Keypress events for IPv6/ipv4 options

        private void EndIP_Maskedit_KeyPress(System.Object sender, System.Windows.Forms.KeyPressEventArgs e)
        {
            try
            {
                if (e.KeyChar == '\r')
                {
                    e.Handled = true;
                    this.Start_Scan_Click(RuntimeHelpers.GetObjectValue(sender), e);
                }

            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }
        }

        private void txtIpv6Add_KeyPress(System.Object sender, System.Windows.Forms.KeyPressEventArgs e)
        {
            try
            {
                if (e.KeyChar == '\r')
                {
                    e.Handled = true;
                    this.btnaddipv6_Click(RuntimeHelpers.GetObjectValue(sender), e);
                }
                // This runs even after Enter was handled above. Only hex digits, ':', '.', '%',
                // backspace and the Ctrl+V/C/A control codes get through.
                switch (e.KeyChar)
                {
                    case '\u0016': //ctrl+v
                        break;
                    case '\u0003': //CTRL+C
                        break;
                    case '\u0001': //CTRL+A
                        break;
                    case '0':
                    case '1':
                    case '2':
                    case '3':
                    case '4':
                    case '5':
                    case '6':
                    case '7':
                    case '8':
                    case '9':
                    case 'A':
                    case 'B':
                    case 'C':
                    case 'D':
                    case 'E':
                    case 'F':
                    case '\b': //backspace
                    case 'a':
                    case 'b':
                    case 'c':
                    case 'd':
                    case 'e':
                    case 'f':
                    case ':':
                    case '.':
                    case '%': //allowing ability to type in scope range for ip
                        break;
                    default:
                        e.Handled = true; //eliminate all other keys
                        break;
                }

            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true);
            }

        }

        #endregion Keypress events for IPv6/ipv4 options

        #region UltraTabcontrol tab change
        private void UltraTabControl1_SelectedTabChanged(object sender, Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs e)
        {
            try
            {
                //if they have changed tabs:
                if (UltraTabControl1.SelectedTab.Text == "IPv6")
                {
                    DetectIPv6.detect(); 
                    //if the grid has ipv6 ping info in it:
                    if (grid_COntain_Ipv6)
                    {
                        UltraGrid1.DisplayLayout.Bands[0].Columns["Mac Address"].Header.Caption = "Host Portion of IPv6 Address";
                    }
                }
                else
                {
                    if (grid_COntain_Ipv6 == false)
                    {
                        UltraGrid1.DisplayLayout.Bands[0].Columns["Mac Address"].Header.Caption = "Mac Address";
                    }
                }
            }
            catch (Exception ex)
            {
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, true); 
            }
        }
        #endregion
        #endregion

        #region Depreciated UI Events
        private void txtIpv6Add_ValueChanged(System.Object sender, System.EventArgs e)
        {
            
        }

        #endregion
    }
}
