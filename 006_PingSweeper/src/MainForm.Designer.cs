using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Runtime.CompilerServices;

namespace PingSweeper
{
    public partial class MainForm
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && (components != null))
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            Infragistics.Win.Appearance appearance1 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance10 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance17 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance18 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance19 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance3 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance4 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance5 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance20 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance21 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance22 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance15 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool1 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("File");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool2 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool3 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool1 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Exit");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool2 = new Infragistics.Win.UltraWinToolbars.ButtonTool("About");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool4 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("File");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool14 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Export");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool12 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Exit");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool5 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool3 = new Infragistics.Win.UltraWinToolbars.ButtonTool("About");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool4 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Contents");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool9 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool6 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool5 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool6 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy Selected");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool7 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool8 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Copy Selected");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool13 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Export");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool15 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Print");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool16 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Contents");
            Infragistics.Win.UltraWinToolbars.PopupMenuTool popupMenuTool7 = new Infragistics.Win.UltraWinToolbars.PopupMenuTool("ipv6copy");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool18 = new Infragistics.Win.UltraWinToolbars.ButtonTool("zzCopy");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool17 = new Infragistics.Win.UltraWinToolbars.ButtonTool("zzCopy");
            Infragistics.Win.UltraWinToolbars.ButtonTool buttonTool19 = new Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback");
            Infragistics.Win.UltraWinStatusBar.UltraStatusPanel ultraStatusPanel1 = new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(MainForm));
            Infragistics.Win.UltraWinToolbars.UltraToolbar ultraToolbar1 = new Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1");
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab1 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab2 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab3 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.ValueListItem valueListItem1 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem2 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem3 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance12 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance11 = new Infragistics.Win.Appearance();
            Infragistics.Win.ValueListItem valueListItem4 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem5 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.ValueListItem valueListItem6 = new Infragistics.Win.ValueListItem();
            Infragistics.Win.Appearance appearance13 = new Infragistics.Win.Appearance();
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn1 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("IP Address");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn2 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Host Name");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn3 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Mac Address");
            Infragistics.Win.UltraWinDataSource.UltraDataColumn ultraDataColumn4 = new Infragistics.Win.UltraWinDataSource.UltraDataColumn("Response Time");
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab4 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab5 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinTabControl.UltraTab ultraTab6 = new Infragistics.Win.UltraWinTabControl.UltraTab();
            Infragistics.Win.UltraWinGrid.UltraGridBand ultraGridBand1 = new Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1);
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn1 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("IP Address");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn2 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Host Name");
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn3 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Mac Address", -1, null, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, false);
            Infragistics.Win.UltraWinGrid.UltraGridColumn ultraGridColumn4 = new Infragistics.Win.UltraWinGrid.UltraGridColumn("Response Time");
            Infragistics.Win.Appearance appearance26 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance23 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance24 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance25 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance27 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance28 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance29 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance30 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance31 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance32 = new Infragistics.Win.Appearance();
            Infragistics.Win.Appearance appearance33 = new Infragistics.Win.Appearance();
            this.UltraTabPageControl4 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.EndIP_Maskedit = new Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit();
            this.EndIP_Comboedit = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.UltraTabPageControl6 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.txtnumhosts = new Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit();
            this.UltraTabPageControl7 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.StartIP_Maskedit = new Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit();
            this.StartIP_Comboedit = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.UltraTabPageControl8 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.myhost_label = new Infragistics.Win.Misc.UltraLabel();
            this.myhost_combo = new Infragistics.Win.UltraWinEditors.UltraComboEditor();
            this.UltraTabPageControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.lblSatus = new Infragistics.Win.Misc.UltraLabel();
            this.UltraGroupBox3 = new Infragistics.Win.Misc.UltraGroupBox();
            this.Ending_IP_Tab_Options = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.UltraTabSharedControlsPage1 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.UltraGroupBox2 = new Infragistics.Win.Misc.UltraGroupBox();
            this.UltraTabControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.UltraTabSharedControlsPage3 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.UltraGroupBox1 = new Infragistics.Win.Misc.UltraGroupBox();
            this.UltraOptionSet1 = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.Start_Scan = new Infragistics.Win.Misc.UltraButton();
            this.UltraTabPageControl2 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.btnRemove = new Infragistics.Win.Misc.UltraButton();
            this.btnClear = new Infragistics.Win.Misc.UltraButton();
            this.btnaddipv6 = new Infragistics.Win.Misc.UltraButton();
            this.lstIPV6 = new System.Windows.Forms.ListBox();
            this.txtIpv6Add = new Infragistics.Win.UltraWinEditors.UltraTextEditor();
            this.UltraGroupBox7 = new Infragistics.Win.Misc.UltraGroupBox();
            this.optsIpv6 = new Infragistics.Win.UltraWinEditors.UltraOptionSet();
            this.UltraButton1 = new Infragistics.Win.Misc.UltraButton();
            this.UltraDataSource1 = new Infragistics.Win.UltraWinDataSource.UltraDataSource(this.components);
            this.UltraTabPageControl3 = new Infragistics.Win.UltraWinTabControl.UltraTabPageControl();
            this.UltraTabControl1 = new Infragistics.Win.UltraWinTabControl.UltraTabControl();
            this.UltraTabSharedControlsPage2 = new Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage();
            this.UltraGroupBox4 = new Infragistics.Win.Misc.UltraGroupBox();
            this.UltraGrid1 = new Infragistics.Win.UltraWinGrid.UltraGrid();
            this.Timer1 = new System.Windows.Forms.Timer(this.components);
            this._MainForm_Toolbars_Dock_Area_Left = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this.UltraToolbarsManager1 = new Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(this.components);
            this._MainForm_Toolbars_Dock_Area_Right = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._MainForm_Toolbars_Dock_Area_Top = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this._MainForm_Toolbars_Dock_Area_Bottom = new Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea();
            this.Ping1 = new nsoftware.IPWorks.Ping(this.components);
            this.Ping2 = new nsoftware.IPWorks.Ping(this.components);
            this.Ipinfo1 = new nsoftware.IPWorks.Ipinfo(this.components);
            this.Ipinfo2 = new nsoftware.IPWorks.Ipinfo(this.components);
            this.StatusBar1 = new Infragistics.Win.UltraWinStatusBar.UltraStatusBar();
            this.UltraTabPageControl4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.EndIP_Comboedit)).BeginInit();
            this.UltraTabPageControl6.SuspendLayout();
            this.UltraTabPageControl7.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.StartIP_Comboedit)).BeginInit();
            this.UltraTabPageControl8.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.myhost_combo)).BeginInit();
            this.UltraTabPageControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.UltraGroupBox3)).BeginInit();
            this.UltraGroupBox3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.Ending_IP_Tab_Options)).BeginInit();
            this.Ending_IP_Tab_Options.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.UltraGroupBox2)).BeginInit();
            this.UltraGroupBox2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.UltraTabControl2)).BeginInit();
            this.UltraTabControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.UltraGroupBox1)).BeginInit();
            this.UltraGroupBox1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.UltraOptionSet1)).BeginInit();
            this.UltraTabPageControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtIpv6Add)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.UltraGroupBox7)).BeginInit();
            this.UltraGroupBox7.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.optsIpv6)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.UltraDataSource1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.UltraTabControl1)).BeginInit();
            this.UltraTabControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.UltraGroupBox4)).BeginInit();
            this.UltraGroupBox4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.UltraGrid1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.UltraToolbarsManager1)).BeginInit();
            this.SuspendLayout();
            // 
            // UltraTabPageControl4
            // 
            this.UltraTabPageControl4.Controls.Add(this.EndIP_Maskedit);
            this.UltraTabPageControl4.Controls.Add(this.EndIP_Comboedit);
            this.UltraTabPageControl4.Location = new System.Drawing.Point(54, 1);
            this.UltraTabPageControl4.Name = "UltraTabPageControl4";
            this.UltraTabPageControl4.Size = new System.Drawing.Size(183, 126);
            // 
            // EndIP_Maskedit
            // 
            appearance1.TextHAlignAsString = "Center";
            this.EndIP_Maskedit.Appearance = appearance1;
            this.EndIP_Maskedit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007;
            this.EndIP_Maskedit.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String;
            this.EndIP_Maskedit.FormatString = "###.###.###.###";
            this.EndIP_Maskedit.InputMask = ">nnn<.>nnn<.>nnn<.>nnn<";
            this.EndIP_Maskedit.Location = new System.Drawing.Point(24, 22);
            this.EndIP_Maskedit.Name = "EndIP_Maskedit";
            this.EndIP_Maskedit.Size = new System.Drawing.Size(89, 20);
            this.EndIP_Maskedit.TabIndex = 0;
            this.EndIP_Maskedit.Text = "...";
            // 
            // EndIP_Comboedit
            // 
            this.EndIP_Comboedit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007;
            this.EndIP_Comboedit.Location = new System.Drawing.Point(24, 22);
            this.EndIP_Comboedit.Name = "EndIP_Comboedit";
            this.EndIP_Comboedit.Size = new System.Drawing.Size(105, 21);
            this.EndIP_Comboedit.TabIndex = 13;
            this.EndIP_Comboedit.Text = "UltraComboEditor2";
            // 
            // UltraTabPageControl6
            // 
            this.UltraTabPageControl6.Controls.Add(this.txtnumhosts);
            this.UltraTabPageControl6.Location = new System.Drawing.Point(-10000, -10000);
            this.UltraTabPageControl6.Name = "UltraTabPageControl6";
            this.UltraTabPageControl6.Size = new System.Drawing.Size(183, 126);
            // 
            // txtnumhosts
            // 
            appearance10.TextHAlignAsString = "Center";
            this.txtnumhosts.Appearance = appearance10;
            this.txtnumhosts.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007;
            this.txtnumhosts.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Integer;
            this.txtnumhosts.Location = new System.Drawing.Point(36, 22);
            this.txtnumhosts.Name = "txtnumhosts";
            this.txtnumhosts.PromptChar = ' ';
            this.txtnumhosts.Size = new System.Drawing.Size(89, 20);
            this.txtnumhosts.TabIndex = 0;
            // 
            // UltraTabPageControl7
            // 
            this.UltraTabPageControl7.Controls.Add(this.StartIP_Maskedit);
            this.UltraTabPageControl7.Controls.Add(this.StartIP_Comboedit);
            this.UltraTabPageControl7.Location = new System.Drawing.Point(54, 1);
            this.UltraTabPageControl7.Name = "UltraTabPageControl7";
            this.UltraTabPageControl7.Size = new System.Drawing.Size(163, 127);
            // 
            // StartIP_Maskedit
            // 
            appearance17.TextHAlignAsString = "Center";
            this.StartIP_Maskedit.Appearance = appearance17;
            this.StartIP_Maskedit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007;
            this.StartIP_Maskedit.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String;
            this.StartIP_Maskedit.FormatString = "###.###.###.###";
            this.StartIP_Maskedit.InputMask = ">nnn<.>nnn<.>nnn<.>nnn<";
            this.StartIP_Maskedit.Location = new System.Drawing.Point(41, 22);
            this.StartIP_Maskedit.Name = "StartIP_Maskedit";
            this.StartIP_Maskedit.Size = new System.Drawing.Size(89, 20);
            this.StartIP_Maskedit.TabIndex = 0;
            this.StartIP_Maskedit.Text = "...";
            // 
            // StartIP_Comboedit
            // 
            this.StartIP_Comboedit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007;
            this.StartIP_Comboedit.Location = new System.Drawing.Point(41, 22);
            this.StartIP_Comboedit.Name = "StartIP_Comboedit";
            this.StartIP_Comboedit.Size = new System.Drawing.Size(105, 21);
            this.StartIP_Comboedit.TabIndex = 11;
            // 
            // UltraTabPageControl8
            // 
            this.UltraTabPageControl8.Controls.Add(this.myhost_label);
            this.UltraTabPageControl8.Controls.Add(this.myhost_combo);
            this.UltraTabPageControl8.Location = new System.Drawing.Point(-10000, -10000);
            this.UltraTabPageControl8.Name = "UltraTabPageControl8";
            this.UltraTabPageControl8.Size = new System.Drawing.Size(163, 127);
            // 
            // myhost_label
            // 
            appearance18.BackColor = System.Drawing.Color.Transparent;
            this.myhost_label.Appearance = appearance18;
            this.myhost_label.Location = new System.Drawing.Point(19, 55);
            this.myhost_label.Name = "myhost_label";
            this.myhost_label.Size = new System.Drawing.Size(124, 69);
            this.myhost_label.TabIndex = 1;
            // 
            // myhost_combo
            // 
            this.myhost_combo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007;
            this.myhost_combo.Location = new System.Drawing.Point(19, 28);
            this.myhost_combo.Name = "myhost_combo";
            this.myhost_combo.Size = new System.Drawing.Size(123, 21);
            this.myhost_combo.TabIndex = 0;
            // 
            // UltraTabPageControl1
            // 
            this.UltraTabPageControl1.Controls.Add(this.lblSatus);
            this.UltraTabPageControl1.Controls.Add(this.UltraGroupBox3);
            this.UltraTabPageControl1.Controls.Add(this.UltraGroupBox2);
            this.UltraTabPageControl1.Controls.Add(this.UltraGroupBox1);
            this.UltraTabPageControl1.Controls.Add(this.Start_Scan);
            this.UltraTabPageControl1.Location = new System.Drawing.Point(1, 22);
            this.UltraTabPageControl1.Name = "UltraTabPageControl1";
            this.UltraTabPageControl1.Size = new System.Drawing.Size(656, 226);
            // 
            // lblSatus
            // 
            appearance19.BackColor = System.Drawing.Color.Transparent;
            appearance19.TextHAlignAsString = "Center";
            this.lblSatus.Appearance = appearance19;
            this.lblSatus.Location = new System.Drawing.Point(112, 201);
            this.lblSatus.Name = "lblSatus";
            this.lblSatus.Size = new System.Drawing.Size(439, 20);
            this.lblSatus.TabIndex = 4;
            this.lblSatus.Text = "Active IP Addresses:         Inactive IP Addresses:";
            // 
            // UltraGroupBox3
            // 
            this.UltraGroupBox3.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Left;
            this.UltraGroupBox3.Controls.Add(this.Ending_IP_Tab_Options);
            this.UltraGroupBox3.Location = new System.Drawing.Point(258, 32);
            this.UltraGroupBox3.Name = "UltraGroupBox3";
            this.UltraGroupBox3.Size = new System.Drawing.Size(253, 160);
            this.UltraGroupBox3.TabIndex = 1;
            this.UltraGroupBox3.Text = "Ending IP";
            this.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007;
            // 
            // Ending_IP_Tab_Options
            // 
            appearance3.BackColor = System.Drawing.Color.Transparent;
            appearance3.FontData.Name = "default";
            this.Ending_IP_Tab_Options.Appearance = appearance3;
            this.Ending_IP_Tab_Options.Controls.Add(this.UltraTabSharedControlsPage1);
            this.Ending_IP_Tab_Options.Controls.Add(this.UltraTabPageControl4);
            this.Ending_IP_Tab_Options.Controls.Add(this.UltraTabPageControl6);
            this.Ending_IP_Tab_Options.Location = new System.Drawing.Point(6, 20);
            this.Ending_IP_Tab_Options.Name = "Ending_IP_Tab_Options";
            this.Ending_IP_Tab_Options.SharedControlsPage = this.UltraTabSharedControlsPage1;
            this.Ending_IP_Tab_Options.Size = new System.Drawing.Size(238, 128);
            this.Ending_IP_Tab_Options.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommandArea;
            appearance4.BackColor = System.Drawing.Color.Transparent;
            this.Ending_IP_Tab_Options.TabHeaderAreaAppearance = appearance4;
            this.Ending_IP_Tab_Options.TabIndex = 0;
            this.Ending_IP_Tab_Options.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop;
            ultraTab1.TabPage = this.UltraTabPageControl4;
            ultraTab1.Text = "Address";
            ultraTab2.TabPage = this.UltraTabPageControl6;
            ultraTab2.Text = "# Hosts";
            this.Ending_IP_Tab_Options.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab1,
            ultraTab2});
            this.Ending_IP_Tab_Options.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal;
            this.Ending_IP_Tab_Options.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007;
            // 
            // UltraTabSharedControlsPage1
            // 
            this.UltraTabSharedControlsPage1.Location = new System.Drawing.Point(-10000, -10000);
            this.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1";
            this.UltraTabSharedControlsPage1.Size = new System.Drawing.Size(183, 126);
            // 
            // UltraGroupBox2
            // 
            this.UltraGroupBox2.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Left;
            this.UltraGroupBox2.Controls.Add(this.UltraTabControl2);
            this.UltraGroupBox2.Location = new System.Drawing.Point(11, 32);
            this.UltraGroupBox2.Name = "UltraGroupBox2";
            this.UltraGroupBox2.Size = new System.Drawing.Size(230, 159);
            this.UltraGroupBox2.TabIndex = 0;
            this.UltraGroupBox2.Text = "Starting IP";
            this.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007;
            // 
            // UltraTabControl2
            // 
            this.UltraTabControl2.Controls.Add(this.UltraTabSharedControlsPage3);
            this.UltraTabControl2.Controls.Add(this.UltraTabPageControl7);
            this.UltraTabControl2.Controls.Add(this.UltraTabPageControl8);
            this.UltraTabControl2.Location = new System.Drawing.Point(6, 19);
            this.UltraTabControl2.Name = "UltraTabControl2";
            this.UltraTabControl2.SharedControlsPage = this.UltraTabSharedControlsPage3;
            this.UltraTabControl2.Size = new System.Drawing.Size(218, 129);
            this.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommandArea;
            appearance5.BackColor = System.Drawing.Color.Transparent;
            this.UltraTabControl2.TabHeaderAreaAppearance = appearance5;
            this.UltraTabControl2.TabIndex = 0;
            this.UltraTabControl2.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop;
            ultraTab3.Key = "address";
            ultraTab3.TabPage = this.UltraTabPageControl7;
            ultraTab3.Text = "Address";
            ultraTab4.Key = "myhost";
            ultraTab4.TabPage = this.UltraTabPageControl8;
            ultraTab4.Text = "My Host";
            this.UltraTabControl2.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab3,
            ultraTab4});
            this.UltraTabControl2.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal;
            this.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007;
            // 
            // UltraTabSharedControlsPage3
            // 
            this.UltraTabSharedControlsPage3.Location = new System.Drawing.Point(-10000, -10000);
            this.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3";
            this.UltraTabSharedControlsPage3.Size = new System.Drawing.Size(163, 127);
            // 
            // UltraGroupBox1
            // 
            appearance20.BackColor = System.Drawing.Color.Transparent;
            this.UltraGroupBox1.Appearance = appearance20;
            this.UltraGroupBox1.Controls.Add(this.UltraOptionSet1);
            this.UltraGroupBox1.Location = new System.Drawing.Point(538, 30);
            this.UltraGroupBox1.Name = "UltraGroupBox1";
            this.UltraGroupBox1.Size = new System.Drawing.Size(107, 86);
            this.UltraGroupBox1.TabIndex = 2;
            this.UltraGroupBox1.Text = "Log Options";
            // 
            // UltraOptionSet1
            // 
            this.UltraOptionSet1.BackColor = System.Drawing.Color.Transparent;
            this.UltraOptionSet1.BackColorInternal = System.Drawing.Color.Transparent;
            this.UltraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.UltraOptionSet1.CheckedIndex = 0;
            appearance12.BackColor = System.Drawing.Color.Transparent;
            appearance12.BackColor2 = System.Drawing.Color.Transparent;
            appearance12.BackColorAlpha = Infragistics.Win.Alpha.Transparent;
            appearance12.BorderAlpha = Infragistics.Win.Alpha.Transparent;
            appearance12.BorderColor = System.Drawing.Color.Transparent;
            appearance12.BorderColor2 = System.Drawing.Color.Transparent;
            appearance12.BorderColor3DBase = System.Drawing.Color.Transparent;
            valueListItem1.Appearance = appearance12;
            valueListItem1.DataValue = "Active";
            valueListItem1.DisplayText = "Active IP\'s";
            valueListItem2.DataValue = "Inactive";
            valueListItem2.DisplayText = "Inactive IP\'s";
            appearance11.AlphaLevel = ((short)(255));
            appearance11.BackColor = System.Drawing.Color.Transparent;
            appearance11.BackColor2 = System.Drawing.Color.Transparent;
            appearance11.BackColorAlpha = Infragistics.Win.Alpha.Transparent;
            valueListItem3.Appearance = appearance11;
            valueListItem3.DataValue = "Every";
            valueListItem3.DisplayText = "Every IP";
            this.UltraOptionSet1.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem1,
            valueListItem2,
            valueListItem3});
            this.UltraOptionSet1.Location = new System.Drawing.Point(8, 27);
            this.UltraOptionSet1.Name = "UltraOptionSet1";
            this.UltraOptionSet1.Size = new System.Drawing.Size(93, 53);
            this.UltraOptionSet1.TabIndex = 0;
            this.UltraOptionSet1.Text = "Active IP\'s";
            // 
            // Start_Scan
            // 
            this.Start_Scan.Location = new System.Drawing.Point(563, 143);
            this.Start_Scan.Name = "Start_Scan";
            this.Start_Scan.Size = new System.Drawing.Size(61, 34);
            this.Start_Scan.TabIndex = 3;
            this.Start_Scan.Text = "Start";
            // 
            // UltraTabPageControl2
            // 
            this.UltraTabPageControl2.Controls.Add(this.btnRemove);
            this.UltraTabPageControl2.Controls.Add(this.btnClear);
            this.UltraTabPageControl2.Controls.Add(this.btnaddipv6);
            this.UltraTabPageControl2.Controls.Add(this.lstIPV6);
            this.UltraTabPageControl2.Controls.Add(this.txtIpv6Add);
            this.UltraTabPageControl2.Controls.Add(this.UltraGroupBox7);
            this.UltraTabPageControl2.Controls.Add(this.UltraButton1);
            this.UltraTabPageControl2.Location = new System.Drawing.Point(-10000, -10000);
            this.UltraTabPageControl2.Name = "UltraTabPageControl2";
            this.UltraTabPageControl2.Size = new System.Drawing.Size(656, 226);
            // 
            // btnRemove
            // 
            this.btnRemove.Location = new System.Drawing.Point(435, 69);
            this.btnRemove.Name = "btnRemove";
            this.btnRemove.Size = new System.Drawing.Size(61, 21);
            this.btnRemove.TabIndex = 3;
            this.btnRemove.Text = "Remove";
            // 
            // btnClear
            // 
            this.btnClear.Location = new System.Drawing.Point(435, 96);
            this.btnClear.Name = "btnClear";
            this.btnClear.Size = new System.Drawing.Size(61, 21);
            this.btnClear.TabIndex = 4;
            this.btnClear.Text = "Clear All";
            // 
            // btnaddipv6
            // 
            this.btnaddipv6.Location = new System.Drawing.Point(435, 20);
            this.btnaddipv6.Name = "btnaddipv6";
            this.btnaddipv6.Size = new System.Drawing.Size(61, 21);
            this.btnaddipv6.TabIndex = 2;
            this.btnaddipv6.Text = "Add";
            // 
            // lstIPV6
            // 
            this.UltraToolbarsManager1.SetContextMenuUltra(this.lstIPV6, "ipv6copy");
            this.lstIPV6.FormattingEnabled = true;
            this.lstIPV6.Location = new System.Drawing.Point(11, 47);
            this.lstIPV6.Name = "lstIPV6";
            this.lstIPV6.Size = new System.Drawing.Size(418, 160);
            this.lstIPV6.TabIndex = 1;
            // 
            // txtIpv6Add
            // 
            this.txtIpv6Add.Location = new System.Drawing.Point(11, 20);
            this.txtIpv6Add.Name = "txtIpv6Add";
            this.txtIpv6Add.Size = new System.Drawing.Size(418, 21);
            this.txtIpv6Add.TabIndex = 0;
            // 
            // UltraGroupBox7
            // 
            appearance21.BackColor = System.Drawing.Color.Transparent;
            this.UltraGroupBox7.Appearance = appearance21;
            this.UltraGroupBox7.Controls.Add(this.optsIpv6);
            this.UltraGroupBox7.Location = new System.Drawing.Point(527, 20);
            this.UltraGroupBox7.Name = "UltraGroupBox7";
            this.UltraGroupBox7.Size = new System.Drawing.Size(107, 86);
            this.UltraGroupBox7.TabIndex = 5;
            this.UltraGroupBox7.Text = "Log Options";
            // 
            // optsIpv6
            // 
            this.optsIpv6.BackColor = System.Drawing.Color.Transparent;
            this.optsIpv6.BackColorInternal = System.Drawing.Color.Transparent;
            this.optsIpv6.BorderStyle = Infragistics.Win.UIElementBorderStyle.None;
            this.optsIpv6.CheckedIndex = 0;
            appearance22.BackColor = System.Drawing.Color.Transparent;
            appearance22.BackColor2 = System.Drawing.Color.Transparent;
            appearance22.BackColorAlpha = Infragistics.Win.Alpha.Transparent;
            appearance22.BorderAlpha = Infragistics.Win.Alpha.Transparent;
            appearance22.BorderColor = System.Drawing.Color.Transparent;
            appearance22.BorderColor2 = System.Drawing.Color.Transparent;
            appearance22.BorderColor3DBase = System.Drawing.Color.Transparent;
            valueListItem4.Appearance = appearance22;
            valueListItem4.DataValue = "Active";
            valueListItem4.DisplayText = "Active IP\'s";
            valueListItem5.DataValue = "Inactive";
            valueListItem5.DisplayText = "Inactive IP\'s";
            appearance15.AlphaLevel = ((short)(255));
            appearance15.BackColor = System.Drawing.Color.Transparent;
            appearance15.BackColor2 = System.Drawing.Color.Transparent;
            appearance15.BackColorAlpha = Infragistics.Win.Alpha.Transparent;
            valueListItem6.Appearance = appearance15;
            valueListItem6.DataValue = "Every";
            valueListItem6.DisplayText = "Every IP";
            this.optsIpv6.Items.AddRange(new Infragistics.Win.ValueListItem[] {
            valueListItem4,
            valueListItem5,
            valueListItem6});
            this.optsIpv6.Location = new System.Drawing.Point(8, 27);
            this.optsIpv6.Name = "optsIpv6";
            this.optsIpv6.Size = new System.Drawing.Size(93, 53);
            this.optsIpv6.TabIndex = 0;
            this.optsIpv6.Text = "Active IP\'s";
            // 
            // UltraButton1
            // 
            this.UltraButton1.Location = new System.Drawing.Point(553, 112);
            this.UltraButton1.Name = "UltraButton1";
            this.UltraButton1.Size = new System.Drawing.Size(61, 34);
            this.UltraButton1.TabIndex = 6;
            this.UltraButton1.Text = "Start";
            // 
            // UltraDataSource1
            // 
            this.UltraDataSource1.Band.Columns.AddRange(new object[] {
            ultraDataColumn1,
            ultraDataColumn2,
            ultraDataColumn3,
            ultraDataColumn4});
            // 
            // UltraTabPageControl3
            // 
            this.UltraTabPageControl3.Location = new System.Drawing.Point(-10000, -10000);
            this.UltraTabPageControl3.Name = "UltraTabPageControl3";
            this.UltraTabPageControl3.Size = new System.Drawing.Size(715, 89);
            // 
            // UltraTabControl1
            // 
            this.UltraTabControl1.Controls.Add(this.UltraTabSharedControlsPage2);
            this.UltraTabControl1.Controls.Add(this.UltraTabPageControl1);
            this.UltraTabControl1.Controls.Add(this.UltraTabPageControl2);
            this.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Top;
            this.UltraTabControl1.Location = new System.Drawing.Point(0, 22);
            this.UltraTabControl1.Name = "UltraTabControl1";
            this.UltraTabControl1.SharedControlsPage = this.UltraTabSharedControlsPage2;
            this.UltraTabControl1.Size = new System.Drawing.Size(658, 249);
            this.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommandArea;
            this.UltraTabControl1.TabIndex = 0;
            ultraTab5.TabPage = this.UltraTabPageControl1;
            ultraTab5.Text = "IPv4";
            ultraTab6.TabPage = this.UltraTabPageControl2;
            ultraTab6.Text = "IPv6";
            this.UltraTabControl1.Tabs.AddRange(new Infragistics.Win.UltraWinTabControl.UltraTab[] {
            ultraTab5,
            ultraTab6});
            this.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007;
            // 
            // UltraTabSharedControlsPage2
            // 
            this.UltraTabSharedControlsPage2.Location = new System.Drawing.Point(-10000, -10000);
            this.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2";
            this.UltraTabSharedControlsPage2.Size = new System.Drawing.Size(656, 226);
            // 
            // UltraGroupBox4
            // 
            this.UltraGroupBox4.Controls.Add(this.UltraGrid1);
            this.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill;
            this.UltraGroupBox4.Location = new System.Drawing.Point(0, 271);
            this.UltraGroupBox4.Name = "UltraGroupBox4";
            this.UltraGroupBox4.Size = new System.Drawing.Size(658, 382);
            this.UltraGroupBox4.TabIndex = 1;
            this.UltraGroupBox4.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007;
            // 
            // UltraGrid1
            // 
            this.UltraGrid1.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.UltraGrid1.DataMember = "Band 0";
            this.UltraGrid1.DataSource = this.UltraDataSource1;
            appearance13.BackColor = System.Drawing.SystemColors.Window;
            appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption;
            this.UltraGrid1.DisplayLayout.Appearance = appearance13;
            this.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns;
            ultraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None;
            ultraGridColumn1.Header.VisiblePosition = 0;
            ultraGridColumn1.Width = 140;
            ultraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None;
            ultraGridColumn2.Header.VisiblePosition = 3;
            ultraGridColumn2.Width = 159;
            ultraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None;
            ultraGridColumn3.Header.VisiblePosition = 1;
            ultraGridColumn3.Width = 180;
            ultraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None;
            ultraGridColumn4.Header.VisiblePosition = 2;
            ultraGridColumn4.Width = 165;
            ultraGridBand1.Columns.AddRange(new object[] {
            ultraGridColumn1,
            ultraGridColumn2,
            ultraGridColumn3,
            ultraGridColumn4});
            this.UltraGrid1.DisplayLayout.BandsSerializer.Add(ultraGridBand1);
            this.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            this.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False;
            appearance26.BackColor = System.Drawing.SystemColors.ActiveBorder;
            appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal;
            appearance26.BorderColor = System.Drawing.SystemColors.Window;
            this.UltraGrid1.DisplayLayout.GroupByBox.Appearance = appearance26;
            appearance23.ForeColor = System.Drawing.SystemColors.GrayText;
            this.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = appearance23;
            this.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid;
            appearance24.BackColor = System.Drawing.SystemColors.ControlLightLight;
            appearance24.BackColor2 = System.Drawing.SystemColors.Control;
            appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance24.ForeColor = System.Drawing.SystemColors.GrayText;
            this.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = appearance24;
            this.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1;
            this.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1;
            appearance25.BackColor = System.Drawing.SystemColors.Window;
            appearance25.ForeColor = System.Drawing.SystemColors.ControlText;
            this.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = appearance25;
            appearance27.BackColor = System.Drawing.SystemColors.Highlight;
            appearance27.ForeColor = System.Drawing.SystemColors.HighlightText;
            this.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = appearance27;
            this.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted;
            this.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted;
            appearance28.BackColor = System.Drawing.SystemColors.Window;
            this.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = appearance28;
            appearance29.BorderColor = System.Drawing.Color.Silver;
            appearance29.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter;
            this.UltraGrid1.DisplayLayout.Override.CellAppearance = appearance29;
            this.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText;
            this.UltraGrid1.DisplayLayout.Override.CellPadding = 0;
            appearance30.BackColor = System.Drawing.SystemColors.Control;
            appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark;
            appearance30.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element;
            appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical;
            appearance30.BorderColor = System.Drawing.SystemColors.Window;
            this.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = appearance30;
            appearance31.TextHAlignAsString = "Left";
            this.UltraGrid1.DisplayLayout.Override.HeaderAppearance = appearance31;
            this.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti;
            this.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.XPThemed;
            appearance32.BackColor = System.Drawing.SystemColors.Window;
            appearance32.BorderColor = System.Drawing.Color.Silver;
            this.UltraGrid1.DisplayLayout.Override.RowAppearance = appearance32;
            this.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False;
            appearance33.BackColor = System.Drawing.SystemColors.ControlLight;
            this.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = appearance33;
            this.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill;
            this.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate;
            this.UltraGrid1.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.UltraGrid1.Location = new System.Drawing.Point(6, 6);
            this.UltraGrid1.Name = "UltraGrid1";
            this.UltraGrid1.Size = new System.Drawing.Size(646, 364);
            this.UltraGrid1.TabIndex = 0;
            this.UltraGrid1.Text = "UltraGrid1";
            // 
            // Timer1
            // 
            this.Timer1.Interval = 2000;
            // 
            // _MainForm_Toolbars_Dock_Area_Left
            // 
            this._MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left;
            this._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText;
            this._MainForm_Toolbars_Dock_Area_Left.Location = new System.Drawing.Point(0, 22);
            this._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left";
            this._MainForm_Toolbars_Dock_Area_Left.Size = new System.Drawing.Size(0, 631);
            this._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = this.UltraToolbarsManager1;
            // 
            // UltraToolbarsManager1
            // 
            this.UltraToolbarsManager1.DesignerFlags = 1;
            this.UltraToolbarsManager1.DockWithinContainer = this;
            this.UltraToolbarsManager1.DockWithinContainerBaseType = typeof(System.Windows.Forms.Form);
            this.UltraToolbarsManager1.LockToolbars = true;
            this.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007;
            ultraToolbar1.DockedColumn = 0;
            ultraToolbar1.DockedRow = 0;
            ultraToolbar1.IsMainMenuBar = true;
            ultraToolbar1.NonInheritedTools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool1,
            popupMenuTool2,
            popupMenuTool3});
            ultraToolbar1.Text = "UltraToolbar1";
            this.UltraToolbarsManager1.Toolbars.AddRange(new Infragistics.Win.UltraWinToolbars.UltraToolbar[] {
            ultraToolbar1});
            buttonTool1.SharedPropsInternal.Caption = "E&xit";
            buttonTool2.SharedPropsInternal.Caption = "&About";
            popupMenuTool4.SharedPropsInternal.Caption = "&File";
            popupMenuTool4.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool14,
            buttonTool12});
            popupMenuTool5.SharedPropsInternal.Caption = "&Help";
            popupMenuTool5.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool3,
            buttonTool4,
            buttonTool9});
            popupMenuTool6.SharedPropsInternal.Caption = "E&dit";
            popupMenuTool6.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool5,
            buttonTool6});
            buttonTool7.SharedPropsInternal.Caption = "&Copy";
            buttonTool8.SharedPropsInternal.Caption = "Copy &Selected";
            buttonTool13.SharedPropsInternal.Caption = "&Export";
            buttonTool15.SharedPropsInternal.Caption = "&Print";
            buttonTool16.SharedPropsInternal.Caption = "&Contents";
            popupMenuTool7.SharedPropsInternal.Caption = "ipv6copy";
            popupMenuTool7.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            buttonTool18});
            buttonTool17.SharedPropsInternal.Caption = "Copy";
            buttonTool19.SharedPropsInternal.Caption = "&Submit Feedback";
            this.UltraToolbarsManager1.Tools.AddRange(new Infragistics.Win.UltraWinToolbars.ToolBase[] {
            popupMenuTool4,
            popupMenuTool5,
            buttonTool1,
            buttonTool2,
            popupMenuTool6,
            buttonTool7,
            buttonTool8,
            buttonTool13,
            buttonTool15,
            buttonTool16,
            popupMenuTool7,
            buttonTool17,
            buttonTool19});
            // 
            // _MainForm_Toolbars_Dock_Area_Right
            // 
            this._MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right;
            this._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText;
            this._MainForm_Toolbars_Dock_Area_Right.Location = new System.Drawing.Point(658, 22);
            this._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right";
            this._MainForm_Toolbars_Dock_Area_Right.Size = new System.Drawing.Size(0, 631);
            this._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = this.UltraToolbarsManager1;
            // 
            // _MainForm_Toolbars_Dock_Area_Top
            // 
            this._MainForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top;
            this._MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText;
            this._MainForm_Toolbars_Dock_Area_Top.Location = new System.Drawing.Point(0, 0);
            this._MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top";
            this._MainForm_Toolbars_Dock_Area_Top.Size = new System.Drawing.Size(658, 22);
            this._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = this.UltraToolbarsManager1;
            // 
            // _MainForm_Toolbars_Dock_Area_Bottom
            // 
            this._MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping;
            this._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(191)))), ((int)(((byte)(219)))), ((int)(((byte)(255)))));
            this._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom;
            this._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText;
            this._MainForm_Toolbars_Dock_Area_Bottom.Location = new System.Drawing.Point(0, 653);
            this._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom";
            this._MainForm_Toolbars_Dock_Area_Bottom.Size = new System.Drawing.Size(658, 0);
            this._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = this.UltraToolbarsManager1;
            // 
            // Ping1
            // 
            this.Ping1.About = "IP*Works! V8 [Build 3203]";
            // 
            // Ping2
            // 
            this.Ping2.About = "IP*Works! V8 [Build 3203]";
            // 
            // Ipinfo1
            // 
            this.Ipinfo1.About = "IP*Works! V8 [Build 3203]";
            // 
            // Ipinfo2
            // 
            this.Ipinfo2.About = "IP*Works! V8 [Build 3203]";
            // 
            // StatusBar1
            // 
            this.StatusBar1.Location = new System.Drawing.Point(0, 653);
            this.StatusBar1.Name = "StatusBar1";
            ultraStatusPanel1.Text = "Ready...";
            ultraStatusPanel1.Width = 300;
            this.StatusBar1.Panels.AddRange(new Infragistics.Win.UltraWinStatusBar.UltraStatusPanel[] {
            ultraStatusPanel1});
            this.StatusBar1.Size = new System.Drawing.Size(658, 23);
            this.StatusBar1.TabIndex = 6;
            this.StatusBar1.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007;
            // 
            // MainForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(658, 676);
            this.Controls.Add(this.UltraGroupBox4);
            this.Controls.Add(this.UltraTabControl1);
            this.Controls.Add(this._MainForm_Toolbars_Dock_Area_Left);
            this.Controls.Add(this._MainForm_Toolbars_Dock_Area_Right);
            this.Controls.Add(this._MainForm_Toolbars_Dock_Area_Top);
            this.Controls.Add(this._MainForm_Toolbars_Dock_Area_Bottom);
            this.Controls.Add(this.StatusBar1);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.Name = "MainForm";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Ping Sweeper";
            this.UltraTabPageControl4.ResumeLayout(false);
            this.UltraTabPageControl4.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.EndIP_Comboedit)).EndInit();
            this.UltraTabPageControl6.ResumeLayout(false);
            this.UltraTabPageControl6.PerformLayout();
            this.UltraTabPageControl7.ResumeLayout(false);
            this.UltraTabPageControl7.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.StartIP_Comboedit)).EndInit();
            this.UltraTabPageControl8.ResumeLayout(false);
            this.UltraTabPageControl8.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.myhost_combo)).EndInit();
            this.UltraTabPageControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.UltraGroupBox3)).EndInit();
            this.UltraGroupBox3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.Ending_IP_Tab_Options)).EndInit();
            this.Ending_IP_Tab_Options.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.UltraGroupBox2)).EndInit();
            this.UltraGroupBox2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.UltraTabControl2)).EndInit();
            this.UltraTabControl2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.UltraGroupBox1)).EndInit();
            this.UltraGroupBox1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.UltraOptionSet1)).EndInit();
            this.UltraTabPageControl2.ResumeLayout(false);
            this.UltraTabPageControl2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.txtIpv6Add)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.UltraGroupBox7)).EndInit();
            this.UltraGroupBox7.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.optsIpv6)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.UltraDataSource1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.UltraTabControl1)).EndInit();
            this.UltraTabControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.UltraGroupBox4)).EndInit();
            this.UltraGroupBox4.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.UltraGrid1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.UltraToolbarsManager1)).EndInit();
            this.ResumeLayout(false);
        }

        #endregion

        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabControl UltraTabControl1
        {
            get
            {
                return this._UltraTabControl1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler SelectedTabChangedEventHandler1 = new Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventHandler(UltraTabControl1_SelectedTabChanged);
                if (this._UltraTabControl1 != null)
                {
                    this._UltraTabControl1.SelectedTabChanged -= SelectedTabChangedEventHandler1;
                }

                this._UltraTabControl1 = value;
                if (this._UltraTabControl1 != null)
                {
                    this._UltraTabControl1.SelectedTabChanged += SelectedTabChangedEventHandler1;
                }
            }
        }
        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage UltraTabSharedControlsPage2
        {
            get
            {
                return this._UltraTabSharedControlsPage2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraTabSharedControlsPage2 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabPageControl UltraTabPageControl1
        {
            get
            {
                return this._UltraTabPageControl1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraTabPageControl1 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabPageControl UltraTabPageControl2
        {
            get
            {
                return this._UltraTabPageControl2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraTabPageControl2 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabPageControl UltraTabPageControl3
        {
            get
            {
                return this._UltraTabPageControl3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraTabPageControl3 = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraButton Start_Scan
        {
            get
            {
                return this._Start_Scan;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler1 = new System.EventHandler(Start_Scan_Click);
                if (this._Start_Scan != null)
                {
                    this._Start_Scan.Click -= EventHandler1;
                }

                this._Start_Scan = value;
                if (this._Start_Scan != null)
                {
                    this._Start_Scan.Click += EventHandler1;
                }
            }
        }
        internal virtual Infragistics.Win.UltraWinEditors.UltraOptionSet UltraOptionSet1
        {
            get
            {
                return this._UltraOptionSet1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraOptionSet1 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinEditors.UltraComboEditor StartIP_Comboedit
        {
            get
            {
                return this._StartIP_Comboedit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._StartIP_Comboedit = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinEditors.UltraComboEditor EndIP_Comboedit
        {
            get
            {
                return this._EndIP_Comboedit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._EndIP_Comboedit = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit StartIP_Maskedit
        {
            get
            {
                return this._StartIP_Maskedit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler1 = new System.EventHandler(StartIP_Maskedit_TextChanged);
                System.Windows.Forms.KeyPressEventHandler KeyPressEventHandler1 = new System.Windows.Forms.KeyPressEventHandler(StartIP_Maskedit_KeyPress);
                if (this._StartIP_Maskedit != null)
                {
                    this._StartIP_Maskedit.TextChanged -= EventHandler1;
                    this._StartIP_Maskedit.KeyPress -= KeyPressEventHandler1;
                }

                this._StartIP_Maskedit = value;
                if (this._StartIP_Maskedit != null)
                {
                    this._StartIP_Maskedit.TextChanged += EventHandler1;
                    this._StartIP_Maskedit.KeyPress += KeyPressEventHandler1;
                }
            }
        }
        internal virtual Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit EndIP_Maskedit
        {
            get
            {
                return this._EndIP_Maskedit;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.Windows.Forms.KeyPressEventHandler KeyPressEventHandler1 = new System.Windows.Forms.KeyPressEventHandler(EndIP_Maskedit_KeyPress);
                if (this._EndIP_Maskedit != null)
                {
                    this._EndIP_Maskedit.KeyPress -= KeyPressEventHandler1;
                }

                this._EndIP_Maskedit = value;
                if (this._EndIP_Maskedit != null)
                {
                    this._EndIP_Maskedit.KeyPress += KeyPressEventHandler1;
                }
            }
        }
        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabControl Ending_IP_Tab_Options
        {
            get
            {
                return this._Ending_IP_Tab_Options;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Ending_IP_Tab_Options = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage UltraTabSharedControlsPage1
        {
            get
            {
                return this._UltraTabSharedControlsPage1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraTabSharedControlsPage1 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabPageControl UltraTabPageControl4
        {
            get
            {
                return this._UltraTabPageControl4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraTabPageControl4 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabPageControl UltraTabPageControl6
        {
            get
            {
                return this._UltraTabPageControl6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraTabPageControl6 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabControl UltraTabControl2
        {
            get
            {
                return this._UltraTabControl2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraTabControl2 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage UltraTabSharedControlsPage3
        {
            get
            {
                return this._UltraTabSharedControlsPage3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraTabSharedControlsPage3 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabPageControl UltraTabPageControl7
        {
            get
            {
                return this._UltraTabPageControl7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraTabPageControl7 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinTabControl.UltraTabPageControl UltraTabPageControl8
        {
            get
            {
                return this._UltraTabPageControl8;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraTabPageControl8 = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraGroupBox UltraGroupBox1
        {
            get
            {
                return this._UltraGroupBox1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraGroupBox1 = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraGroupBox UltraGroupBox2
        {
            get
            {
                return this._UltraGroupBox2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraGroupBox2 = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraGroupBox UltraGroupBox3
        {
            get
            {
                return this._UltraGroupBox3;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraGroupBox3 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinDataSource.UltraDataSource UltraDataSource1
        {
            get
            {
                return this._UltraDataSource1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraDataSource1 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinEditors.UltraComboEditor myhost_combo
        {
            get
            {
                return this._myhost_combo;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler1 = new System.EventHandler(myhost_combo_ValueChanged);
                System.Windows.Forms.KeyPressEventHandler KeyPressEventHandler1 = new System.Windows.Forms.KeyPressEventHandler(myhost_combo_KeyPress);
                if (this._myhost_combo != null)
                {
                    this._myhost_combo.ValueChanged -= EventHandler1;
                    this._myhost_combo.KeyPress -= KeyPressEventHandler1;
                }

                this._myhost_combo = value;
                if (this._myhost_combo != null)
                {
                    this._myhost_combo.ValueChanged += EventHandler1;
                    this._myhost_combo.KeyPress += KeyPressEventHandler1;
                }
            }
        }
        internal virtual Infragistics.Win.Misc.UltraLabel myhost_label
        {
            get
            {
                return this._myhost_label;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._myhost_label = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit txtnumhosts
        {
            get
            {
                return this._txtnumhosts;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler1 = new System.EventHandler(txtnumhosts_TextChanged);
                System.Windows.Forms.KeyPressEventHandler KeyPressEventHandler1 = new System.Windows.Forms.KeyPressEventHandler(txtnumhosts_KeyPress);
                if (this._txtnumhosts != null)
                {
                    this._txtnumhosts.TextChanged -= EventHandler1;
                    this._txtnumhosts.KeyPress -= KeyPressEventHandler1;
                }

                this._txtnumhosts = value;
                if (this._txtnumhosts != null)
                {
                    this._txtnumhosts.TextChanged += EventHandler1;
                    this._txtnumhosts.KeyPress += KeyPressEventHandler1;
                }
            }
        }
        internal virtual Infragistics.Win.Misc.UltraGroupBox UltraGroupBox4
        {
            get
            {
                return this._UltraGroupBox4;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraGroupBox4 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinGrid.UltraGrid UltraGrid1
        {
            get
            {
                return this._UltraGrid1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraGrid1 = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraGroupBox UltraGroupBox7
        {
            get
            {
                return this._UltraGroupBox7;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._UltraGroupBox7 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinEditors.UltraOptionSet optsIpv6
        {
            get
            {
                return this._optsIpv6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._optsIpv6 = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraButton UltraButton1
        {
            get
            {
                return this._UltraButton1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler1 = new System.EventHandler(UltraButton1_Click);
                if (this._UltraButton1 != null)
                {
                    this._UltraButton1.Click -= EventHandler1;
                }

                this._UltraButton1 = value;
                if (this._UltraButton1 != null)
                {
                    this._UltraButton1.Click += EventHandler1;
                }
            }
        }
        internal virtual Infragistics.Win.UltraWinEditors.UltraTextEditor txtIpv6Add
        {
            get
            {
                return this._txtIpv6Add;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.Windows.Forms.KeyPressEventHandler KeyPressEventHandler1 = new System.Windows.Forms.KeyPressEventHandler(txtIpv6Add_KeyPress);
                System.EventHandler EventHandler1 = new System.EventHandler(txtIpv6Add_ValueChanged);
                if (this._txtIpv6Add != null)
                {
                    this._txtIpv6Add.KeyPress -= KeyPressEventHandler1;
                    this._txtIpv6Add.ValueChanged -= EventHandler1;
                }

                this._txtIpv6Add = value;
                if (this._txtIpv6Add != null)
                {
                    this._txtIpv6Add.KeyPress += KeyPressEventHandler1;
                    this._txtIpv6Add.ValueChanged += EventHandler1;
                }
            }
        }
        internal virtual Infragistics.Win.Misc.UltraButton btnaddipv6
        {
            get
            {
                return this._btnaddipv6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler1 = new System.EventHandler(btnaddipv6_Click);
                if (this._btnaddipv6 != null)
                {
                    this._btnaddipv6.Click -= EventHandler1;
                }

                this._btnaddipv6 = value;
                if (this._btnaddipv6 != null)
                {
                    this._btnaddipv6.Click += EventHandler1;
                }
            }
        }
        internal virtual System.Windows.Forms.ListBox lstIPV6
        {
            get
            {
                return this._lstIPV6;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lstIPV6 = value;
            }
        }
        internal virtual Infragistics.Win.Misc.UltraButton btnRemove
        {
            get
            {
                return this._btnRemove;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler1 = new System.EventHandler(btnRemove_Click);
                if (this._btnRemove != null)
                {
                    this._btnRemove.Click -= EventHandler1;
                }

                this._btnRemove = value;
                if (this._btnRemove != null)
                {
                    this._btnRemove.Click += EventHandler1;
                }
            }
        }
        internal virtual Infragistics.Win.Misc.UltraButton btnClear
        {
            get
            {
                return this._btnClear;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler1 = new System.EventHandler(btnClear_Click);
                if (this._btnClear != null)
                {
                    this._btnClear.Click -= EventHandler1;
                }

                this._btnClear = value;
                if (this._btnClear != null)
                {
                    this._btnClear.Click += EventHandler1;
                }
            }
        }
        internal virtual System.Windows.Forms.Timer Timer1
        {
            get
            {
                return this._Timer1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                System.EventHandler EventHandler1 = new System.EventHandler(Timer1_Tick);
                if (this._Timer1 != null)
                {
                    this._Timer1.Tick -= EventHandler1;
                }

                this._Timer1 = value;
                if (this._Timer1 != null)
                {
                    this._Timer1.Tick += EventHandler1;
                }
            }
        }
        internal virtual Infragistics.Win.Misc.UltraLabel lblSatus
        {
            get
            {
                return this._lblSatus;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._lblSatus = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinToolbars.UltraToolbarsManager UltraToolbarsManager1
        {
            get
            {
                return this._UltraToolbarsManager1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                Infragistics.Win.UltraWinToolbars.ToolClickEventHandler ToolClickEventHandler1 = new Infragistics.Win.UltraWinToolbars.ToolClickEventHandler(UltraToolbarsManager1_ToolClick);
                if (this._UltraToolbarsManager1 != null)
                {
                    this._UltraToolbarsManager1.ToolClick -= ToolClickEventHandler1;
                }

                this._UltraToolbarsManager1 = value;
                if (this._UltraToolbarsManager1 != null)
                {
                    this._UltraToolbarsManager1.ToolClick += ToolClickEventHandler1;
                }
            }
        }
        internal virtual Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _MainForm_Toolbars_Dock_Area_Left
        {
            get
            {
                return this.__MainForm_Toolbars_Dock_Area_Left;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this.__MainForm_Toolbars_Dock_Area_Left = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _MainForm_Toolbars_Dock_Area_Right
        {
            get
            {
                return this.__MainForm_Toolbars_Dock_Area_Right;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this.__MainForm_Toolbars_Dock_Area_Right = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _MainForm_Toolbars_Dock_Area_Top
        {
            get
            {
                return this.__MainForm_Toolbars_Dock_Area_Top;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this.__MainForm_Toolbars_Dock_Area_Top = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea _MainForm_Toolbars_Dock_Area_Bottom
        {
            get
            {
                return this.__MainForm_Toolbars_Dock_Area_Bottom;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this.__MainForm_Toolbars_Dock_Area_Bottom = value;
            }
        }
        internal virtual nsoftware.IPWorks.Ping Ping1
        {
            get
            {
                return this._Ping1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Ping1 = value;
            }
        }
        internal virtual nsoftware.IPWorks.Ping Ping2
        {
            get
            {
                return this._Ping2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Ping2 = value;
            }
        }
        internal virtual nsoftware.IPWorks.Ipinfo Ipinfo1
        {
            get
            {
                return this._Ipinfo1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                nsoftware.IPWorks.Ipinfo.OnRequestCompleteHandler OnRequestCompleteHandler1 = new nsoftware.IPWorks.Ipinfo.OnRequestCompleteHandler(Ipinfo1_OnRequestComplete);
                if (this._Ipinfo1 != null)
                {
                    this._Ipinfo1.OnRequestComplete -= OnRequestCompleteHandler1;
                }

                this._Ipinfo1 = value;
                if (this._Ipinfo1 != null)
                {
                    this._Ipinfo1.OnRequestComplete += OnRequestCompleteHandler1;
                }
            }
        }
        internal virtual nsoftware.IPWorks.Ipinfo Ipinfo2
        {
            get
            {
                return this._Ipinfo2;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._Ipinfo2 = value;
            }
        }
        internal virtual Infragistics.Win.UltraWinStatusBar.UltraStatusBar StatusBar1
        {
            get
            {
                return this._StatusBar1;
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            set
            {
                this._StatusBar1 = value;
            }
        }

        private Infragistics.Win.UltraWinTabControl.UltraTabControl _UltraTabControl1;

        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage _UltraTabSharedControlsPage2;

        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl _UltraTabPageControl1;

        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl _UltraTabPageControl2;

        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl _UltraTabPageControl3;

        private Infragistics.Win.Misc.UltraButton _Start_Scan;

        private Infragistics.Win.UltraWinEditors.UltraOptionSet _UltraOptionSet1;

        private Infragistics.Win.UltraWinEditors.UltraComboEditor _StartIP_Comboedit;

        private Infragistics.Win.UltraWinEditors.UltraComboEditor _EndIP_Comboedit;

        private Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit _StartIP_Maskedit;

        private Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit _EndIP_Maskedit;

        private Infragistics.Win.UltraWinTabControl.UltraTabControl _Ending_IP_Tab_Options;

        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage _UltraTabSharedControlsPage1;

        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl _UltraTabPageControl4;

        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl _UltraTabPageControl6;

        private Infragistics.Win.UltraWinTabControl.UltraTabControl _UltraTabControl2;

        private Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage _UltraTabSharedControlsPage3;

        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl _UltraTabPageControl7;

        private Infragistics.Win.UltraWinTabControl.UltraTabPageControl _UltraTabPageControl8;

        private Infragistics.Win.Misc.UltraGroupBox _UltraGroupBox1;

        private Infragistics.Win.Misc.UltraGroupBox _UltraGroupBox2;

        private Infragistics.Win.Misc.UltraGroupBox _UltraGroupBox3;

        private Infragistics.Win.UltraWinDataSource.UltraDataSource _UltraDataSource1;

        private Infragistics.Win.UltraWinEditors.UltraComboEditor _myhost_combo;

        private Infragistics.Win.Misc.UltraLabel _myhost_label;

        private Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit _txtnumhosts;

        private Infragistics.Win.Misc.UltraGroupBox _UltraGroupBox4;

        private Infragistics.Win.UltraWinGrid.UltraGrid _UltraGrid1;

        private Infragistics.Win.Misc.UltraGroupBox _UltraGroupBox7;

        private Infragistics.Win.UltraWinEditors.UltraOptionSet _optsIpv6;

        private Infragistics.Win.Misc.UltraButton _UltraButton1;

        private Infragistics.Win.UltraWinEditors.UltraTextEditor _txtIpv6Add;

        private Infragistics.Win.Misc.UltraButton _btnaddipv6;

        private System.Windows.Forms.ListBox _lstIPV6;

        private Infragistics.Win.Misc.UltraButton _btnRemove;

        private Infragistics.Win.Misc.UltraButton _btnClear;

        private System.Windows.Forms.Timer _Timer1;

        private Infragistics.Win.Misc.UltraLabel _lblSatus;

        private Infragistics.Win.UltraWinToolbars.UltraToolbarsManager _UltraToolbarsManager1;

        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea __MainForm_Toolbars_Dock_Area_Left;

        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea __MainForm_Toolbars_Dock_Area_Right;

        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea __MainForm_Toolbars_Dock_Area_Top;

        private Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea __MainForm_Toolbars_Dock_Area_Bottom;

        private nsoftware.IPWorks.Ping _Ping1;

        private nsoftware.IPWorks.Ping _Ping2;

        private nsoftware.IPWorks.Ipinfo _Ipinfo1;

        private nsoftware.IPWorks.Ipinfo _Ipinfo2;

        private Infragistics.Win.UltraWinStatusBar.UltraStatusBar _StatusBar1;

    }

}
