#Region "Imports"
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit
Imports System.Data.SQLite
Imports Infragistics.Win.UltraWinGauge
Imports nsoftware.IPWorksSSNMP
Imports System.Threading

#End Region

''' <summary>
''' Every monitor owns one slot index, shared by ThreadRun, IPInterfaceCheck and
''' MasterThreadInfoList. Each array has 1,000,001 elements (0 to 1000000). Loops scan slots 0
''' through ThreadCount, so an entry above ThreadCount is never found.
''' </summary>
Public Class MainForm


#Region "Global Variables"

    'Temporary Holding Thread Class
    Public Structure ThreadInfo

        Dim IPAdd As String 'IP address of router
        Dim Name As String 'Name of Router
        Dim GaugeIndex As Integer 'Index of Guage to be updated on start thread
        Dim IfspeedIN As Long 'Interface Speed for Inbound packets
        Dim IFspeedOut As Long 'Interface speed for outbound packets
        Dim InBandwidth As String 'Inbound Bandwidth Usage
        Dim OutBandwidth As String 'Outbound Bandwidth Usage
        Dim OldInbound As Long 'Previous Inbound value
        Dim OldOutBound As Long ' Previous Outbound value
        Dim CurInbound As Long 'Current Inbound Value
        Dim CurOutBound As Long 'Current Outbound Value
        Dim IdIndex As Integer 'Index of Info in token List
        ''' <summary>
        ''' Row of the credential grid used for this monitor. It is written to the session table.
        ''' </summary>
        Dim CredRowIndex As Integer
        Dim InterfaceName As String 'Name of the interface(E0/1 for example)
        Dim RouterName_IPAdd As String ' Name_IPAddress usd for Array line indentification
        Dim interfaceIfIndex As Integer ' Card and port indicator
        Dim Paused As Boolean 'Indicates the monitor is paused of running
        ''' <summary>
        ''' Session saving skips any slot with this value.
        ''' </summary>
        Dim IsDeleted As Integer '-1 = Deleted

    End Structure


    'Thread Running Boolean List Array
    Public ThreadRun(1000000) As Boolean 'Set to True while thread should run, set to False to shut down thread.

    'Interface Ipaddress List Array
    Public IPInterfaceCheck(1000000) As String 'clear one the controls is deleted

    'Count of last thread index used
    Public ThreadCount As Integer 'Largest used index in thread arrays, Index changed when new item is added

    'Index Of Selected Credential Set in Grid
    Public RowIndex As Integer = -1

    ' Master Thread Info Array
    Public MasterThreadInfoList(1000000) As ThreadInfo

#End Region


#Region "Desktop Alert"

    Public WithEvents clsUltraDesktopAlert1 As Infragistics.Win.Misc.UltraDesktopAlert


    ' Declare a delegate for callback, that will update the UI
    Delegate Sub DesktopAlertCallBack(ByVal DeskAlert As Infragistics.Win.Misc.UltraDesktopAlert, ByVal Info As Infragistics.Win.Misc.UltraDesktopAlertShowWindowInfo)

    '/// <summary>
    '/// Display methods of threads, from thread, call this method passing caption, text, and icon if any.
    '/// </summary>
    '/// <param name="Caption"></param>
    '/// <param name="Text"></param>
    Public Sub DesktopAlert(ByVal Caption As String, ByVal Text As String)

        'Log data on Logging form.
        LoggingForm.LogData("Desktop Alert = " & Caption.ToString & " : " & Text.ToString)

        ' Variable To store all information required to pass to desktop alert function
        Dim AlertInfo As Infragistics.Win.Misc.UltraDesktopAlertShowWindowInfo

        ' instantiating the delegate
        Dim DesktopAlertDelegate As New DesktopAlertCallBack(AddressOf desktopAlertSend)

        ' Create New Desktop Alert
        clsUltraDesktopAlert1 = New Infragistics.Win.Misc.UltraDesktopAlert
        clsUltraDesktopAlert1.AnimationStyleShow = Infragistics.Win.Misc.AnimationStyle.Default
        clsUltraDesktopAlert1.AnimationSpeed = Infragistics.Win.Misc.AnimationSpeed.Medium
        ' This second assignment overrides the Default style set two lines above, so Fade is the
        ' style used.
        clsUltraDesktopAlert1.AnimationStyleShow = Infragistics.Win.Misc.AnimationStyle.Fade
        ' 8000 ms closes the alert after 8 seconds.
        clsUltraDesktopAlert1.AutoCloseDelay = 8000
        clsUltraDesktopAlert1.Style = Infragistics.Win.Misc.DesktopAlertStyle.Office2007
        clsUltraDesktopAlert1.MultipleWindowDisplayStyle = Infragistics.Win.Misc.MultipleWindowDisplayStyle.Tiled

        ' Creating New Instance of the Desktop Alert Objects
        AlertInfo = New Infragistics.Win.Misc.UltraDesktopAlertShowWindowInfo

        ' Setting required Properties
        AlertInfo.Key = Now.TimeOfDay.Ticks.ToString
        ' Caption is rendered as formatted markup. _x003B_ stands for the semicolon inside the
        ' style value.
        AlertInfo.Caption = "<span style=""font-weight:bold_x003B_"">" & Caption.ToString & "</span><br/><br/>"
        AlertInfo.Text = Text.ToString & "<BR/><BR/>"
        AlertInfo.FooterText = Now.ToShortTimeString.ToString
        AlertInfo.ScreenPosition = Infragistics.Win.Misc.ScreenPosition.BottomRight

        ' Dynamically invoking the Add method.
        Me.Invoke(DesktopAlertDelegate, clsUltraDesktopAlert1, AlertInfo)

    End Sub

    Public Sub desktopAlertSend(ByVal DeskAlert As Infragistics.Win.Misc.UltraDesktopAlert, ByVal Info As Infragistics.Win.Misc.UltraDesktopAlertShowWindowInfo)

        ' Adding Handler so message box can popup on button click
        AddHandler DeskAlert.DesktopAlertLinkClicked, AddressOf DesktopAlert1_DesktopAlertLinkClicked

        ' Adding Handler to show Message Box on Button Click
        AddHandler DeskAlert.AlertButtonClicked, AddressOf DesktopAlert1_AlertButtonClicked

        ' Finally show the Desktop Alert.
        DeskAlert.Show(Info)

    End Sub

#End Region


#Region "Button Add/Remove/Clear"

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click
        Try

            'Declare local Variables
            Dim UltraInfo As MainForm.ThreadInfo = New ThreadInfo

            UltraInfo.Paused = False
            UltraInfo.IPAdd = txtRouterAdd.Text

            ' Check to see if IPv6-v4 Option Selected matches the Ip address enter.  IF No error displays and exit nothing
            If detectIPversion(txtRouterAdd.Text) = AddressType.Invalid Then

                MessageBox.Show("Please input a valid device Address to monitor.", "No Device IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If


            ' The address is saved before the credential check, so it is kept even when the add is
            ' refused.
            My.Settings.ipadd = txtRouterAdd.Text
            My.Settings.Save()

            ' -1 means no credential set has been chosen. RowIndex is set from the grid selection,
            ' the associated-credential lookup, or the default set.
            If RowIndex = -1 Then
                MessageBox.Show("Please select a credential set to use with the current router node.", "No Credential Set Selected.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If

            Cursor.Current = Cursors.WaitCursor

            ' The interface picker is modal, so this handler waits until it closes.
            InterfaceSelectForm.ShowDialog()


        Catch ex As Exception
            Errors.WriteToErrorLog(ex, True)
        End Try

    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs)
        Try

            Dim X As Integer
            Dim X2 As Integer
            Dim Temp As Infragistics.Win.UltraWinEditors.UltraCheckEditor
            Dim temp2 As Integer
            Dim CardPortIndex As String

            Try

                For X = 0 To FlowLayoutPanel1.Controls.Count - 1

                    Try

                        For X2 = 0 To FlowLayoutPanel1.Controls(X).Controls.Count - 1

                            Try
                                Temp = DirectCast(FlowLayoutPanel1.Controls(X).Controls(X2), Infragistics.Win.UltraWinEditors.UltraCheckEditor)

                                'Remove Unused Controls from FLO
                                If Temp.Checked = True Then
                                    For temp2 = 0 To ThreadCount
                                        ' Mid is 1-based, so everything after the first four
                                        ' characters of the check editor's name is kept. That
                                        ' remainder is what IPInterfaceCheck entries are compared
                                        ' against.
                                        CardPortIndex = Mid(Temp.Name, 5)
                                        If IPInterfaceCheck(temp2) = CardPortIndex Then
                                            MasterThreadInfoList(temp2).IsDeleted = -1
                                            MasterThreadInfoList(temp2) = New ThreadInfo
                                            ' A false flag tells the monitor thread in this slot
                                            ' to stop. Nothing here aborts or joins the thread.
                                            ThreadRun(temp2) = False
                                            ' Clearing the entry means later lookups by this
                                            ' interface no longer match the slot.
                                            IPInterfaceCheck(temp2) = Nothing
                                        End If
                                    Next

                                    ' RemoveAt shifts every later control down by one index. Later
                                    ' values of X then refer to different controls than when the
                                    ' loop began.
                                    FlowLayoutPanel1.Controls.RemoveAt(X)
                                End If

                            Catch ex As Exception
                            End Try

                        Next

                    Catch ex As Exception

                    End Try

                Next

            Catch ex As Exception

            End Try

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Try
            Dim X As Integer
            Dim usr As ucBandwidthGauge

            For X = FlowLayoutPanel1.Controls.Count - 1 To 0 Step -1
                Try
                    usr = DirectCast(FlowLayoutPanel1.Controls(X), ucBandwidthGauge)
                    ' Each gauge is removed through its own remove handler. A failure on one
                    ' control is ignored so the rest are still processed.
                    usr.btnRemove_Click(sender, e)
                Catch ex As Exception
                End Try
            Next
            ' Resetting ThreadCount to 0 makes the slot scan start over from index 0.
            ThreadCount = 0
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

#End Region

    Public Delegate Sub AddControlCallBack(ByVal Control As Control)

    Public Sub AddControl(ByVal Control As Control)

        Try

            Try
                ' Controls may only be added on the UI thread. Invoke re-enters this method there,
                ' where InvokeRequired is False.
                If FlowLayoutPanel1.InvokeRequired Then
                    Dim Method As AddControlCallBack
                    Method = AddressOf AddControl
                    Me.Invoke(Method, New Object() {Control})
                Else
                    FlowLayoutPanel1.Controls.Add(Control)
                End If
            Catch ex As Exception
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            End Try

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

#Region "Control Controling Delegate"

    Public Delegate Sub SetControlTextCallBack(ByVal Control As Control, ByVal text As String)

    Public Sub SetControlText(ByVal TempControl As Control, ByVal Text As String)
        Try
            ' Same pattern as AddControl: a call from a worker thread is re-run on the UI thread
            ' before the Text property is touched.
            If TempControl.InvokeRequired Then
                Dim Method As SetControlTextCallBack
                Method = AddressOf SetControlText
                Me.Invoke(Method, New Object() {TempControl, Text})
            Else
                TempControl.Text = Text
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

#End Region

    'Misc Controls
#Region "Run Settings Form"


    Private Sub btnSettings_Click(sender As Object, e As EventArgs)
        Try
            BandwithSettingsForm.ShowDialog()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub DesktopAlert1_DesktopAlertLinkClicked(ByVal sender As Object, ByVal e As Infragistics.Win.Misc.DesktopAlertLinkClickedEventArgs)
        Try
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub DesktopAlert1_AlertButtonClicked(ByVal sender As Object, ByVal e As Infragistics.Win.Misc.AlertButtonClickedEventArgs)
        Try
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Case labels must match the tool keys defined in the designer. Keys with no case do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "File"
                    Exit Select
                Case "Help"
                    Exit Select
                Case "Exit"
                    Application.Exit()
                    Exit Select
                Case "About"
                    About.ShowDialog()
                    Exit Select
                Case "Content"
                    LoadHelpFile()
                    Exit Select
                Case "Submit Feedback"
                    SubmitFeedback()
                    Exit Select
                Case "Settings"
                    BandwithSettingsForm.ShowDialog()
                Case "Show Log Window"
                    LoggingForm.Show()
                Case "Remove Node"
                    ' An empty value means no gauge has been right-clicked, or the clicked
                    ' control's name matched no known prefix.
                    If For_ContextMenuStrip_RouterIpadress <> "" Then
                        If MessageBox.Show("Are you sure you wish to remove the following device's bandwidth gauge from monitoring " & For_ContextMenuStrip_RouterIpadress.ToString & "?", "Remove Device Monitor", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                            Kill_Thread_Where_IPAdd_Equals(For_ContextMenuStrip_RouterIpadress)
                        End If
                    End If

                    Exit Select
                Case "SNMP Settings"


                    Try

                        LoggingForm.LogData("Loading SNMP Credential information")
                        If SNMPCredForm.ShowDialog = DialogResult.OK Then

                            ' A successful dialog only changes RowIndex, the label and the stored
                            ' default when a grid row is active.
                            If SNMPCredForm.UltraGrid22.ActiveRow.Index <> -1 Then

                                ' Set selected row index to module level variable in case user cancels while logged into a device.
                                RowIndex = SNMPCredForm.UltraGrid22.ActiveRow.Index

                                ' Update Credential Information form with results from the SNMPform.
                                txtCredSet.Text = Replace(SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Type").Value.ToString, "&", "&&")


                                ' Update Default SNMP information on DB.
                                SaveDefaultSNMP(SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Credential").Value.ToString)

                            End If

                        End If

                    Catch ex As Exception
                        Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                    End Try

                    Exit Select
            End Select
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' This must run on the UI thread because it adds to FlowLayoutPanel1 directly. The new Thread
    ''' is a foreground thread, so it keeps the process alive until Monitor returns. This is why
    ''' closing clears every ThreadRun flag.
    ''' </summary>
    Public Sub threadstart(ByVal RouterInfo As ThreadInfo)

        'New Thread Item UserControl
        Dim usr As New ucBandwidthGauge(RouterInfo)
        usr.Name = RouterInfo.RouterName_IPAdd
        ' A right click on the gauge offers "Remove Node" (Object_RightMouseClick reads the key from the name).
        usr.GrpbxMain.Name = "grpbx" & RouterInfo.RouterName_IPAdd
        AddHandler usr.GrpbxMain.MouseUp, AddressOf Object_RightMouseClick

        'Add new thread item usercontrol to the panel (all visability will be on this call.
        FlowLayoutPanel1.Controls.Add(usr)

        'Thread Start Procedure
        Dim thrStart As New Thread(AddressOf usr.Monitor)
        thrStart.IsBackground = True
        thrStart.Start()
    End Sub

    ''' <summary>
    ''' CheckedIndex 0 selects IPv4 and 1 selects IPv6. Any other value leaves the SNMP manager's
    ''' configuration unchanged.
    ''' </summary>
    Public Sub setipv(ByVal snmpmgr As Snmpmgr)
        Try
            ' Check IP Versions Detected on the System
            If optsetipadd.CheckedIndex = 0 Then

                snmpmgr.Config("USEIPv6=False")

                LoggingForm.LogData("Configuring SNMP for IPv4")

            ElseIf optsetipadd.CheckedIndex = 1 Then

                snmpmgr.Config("USEIPv6=True")

                LoggingForm.LogData("Configuring SNMP for IPv6")
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private FormRunning As Boolean = True

    Private Sub MainForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Try
            FormRunning = False

            FormClosingCode()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub txtRouterAdd_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRouterAdd.KeyPress

        Try

            'Check for enter/carrage return
            If e.KeyChar = ControlChars.Cr Then

                e.Handled = True
                ' Enter runs the same path as the Start New Monitor button. Setting Handled keeps
                ' the key out of the editor.
                btnAdd_Click(sender, e)

            Else

                'Checks for invalid characters
                If optsetipadd.CheckedIndex = 1 Then
                    Select Case e.KeyChar
                        Case "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c,
                             "7"c, "8"c, "9"c, "A"c, "B"c, "C"c, "D"c, "E"c, "F"c,
                             "a"c, "b"c, "c"c, "d"c, "e"c, "f"c, ":"c, "."c, "%"c,
                             Microsoft.VisualBasic.ChrW(Keys.Delete),
                             Microsoft.VisualBasic.ChrW(Keys.Back)

                        Case Else
                            e.Handled = True
                    End Select
                End If

            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub txtRouterAdd_ValueChanged(sender As Object, e As EventArgs) Handles txtRouterAdd.ValueChanged
        Try

            'On change of entered IP check associated groups here and change credential type as needed.
            If txtRouterAdd.Text <> "" Then


                Dim AssocCredInfo As AssociatedCred = New AssociatedCred

                AssocCredInfo = getassocCredential(txtRouterAdd.Text)

                If AssocCredInfo.Found = True Then
                    RowIndex = AssocCredInfo.Rowindex
                    ' '&' is doubled so the label shows a literal ampersand instead of treating it
                    ' as a mnemonic.
                    txtCredSet.Text = Replace(AssocCredInfo.ztype, "&", "&&")
                Else

                    Dim defaultcredinfo As loadsnmpinfo = LoadDefaultSNMP()
                    RowIndex = defaultcredinfo.Rowindex
                    txtCredSet.Text = Replace(defaultcredinfo.ztype, "&", "&&")
                End If

            End If


            ' The mask is reapplied on every value change. Each of the four 3-digit sections is
            ' limited to 0 through 255.
            If optsetipadd.CheckedIndex = 0 Then
                txtRouterAdd.EditAs = EditAsType.IPAddress
                txtRouterAdd.InputMask = "nnn\.nnn\.nnn\.nnn"
                For Each s As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtRouterAdd.Sections
                    Dim ns As NumberSection = TryCast(s, NumberSection)
                    If ns IsNot Nothing Then
                        ns.MaxValue = 255
                        ns.MinValue = 0
                    End If
                Next

            ElseIf optsetipadd.CheckedIndex = 1 Then

                ' IPv6 uses free text with no mask.
                txtRouterAdd.EditAs = EditAsType.EmailAddress
                txtRouterAdd.InputMask = ""
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub optsetipadd_ValueChanged(sender As Object, e As EventArgs) Handles optsetipadd.ValueChanged
        Try

            ' Switching address family clears the typed address, because a value in one format
            ' does not fit the other editor.
            Me.txtRouterAdd.Text = " "

            If optsetipadd.CheckedIndex = 0 Then
                My.Settings.optset = Me.optsetipadd.CheckedIndex
            ElseIf optsetipadd.CheckedIndex = 1 Then
                ' IPv6 is kept only when the system supports it. Otherwise the option goes back to
                ' IPv4 and that is what gets saved.
                If DetectIPv6.detect = True Then
                    My.Settings.optset = Me.optsetipadd.CheckedIndex
                Else
                    Me.optsetipadd.CheckedIndex = 0
                End If
            End If

            My.Settings.Save()


            If optsetipadd.CheckedIndex = 0 Then
                txtRouterAdd.EditAs = EditAsType.IPAddress
                txtRouterAdd.InputMask = "nnn\.nnn\.nnn\.nnn"
                For Each s As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtRouterAdd.Sections
                    Dim ns As NumberSection = TryCast(s, NumberSection)
                    If ns IsNot Nothing Then
                        ns.MaxValue = 255
                        ns.MinValue = 0
                    End If
                Next

            ElseIf optsetipadd.CheckedIndex = 1 Then

                txtRouterAdd.EditAs = EditAsType.EmailAddress
                txtRouterAdd.InputMask = ""
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Dim Result As Integer = MessageBox.Show("Would you like to save session information, to easily reload next time?", "Save Session Information", MessageBoxButtons.YesNoCancel)

        ' 6 and 7 are DialogResult.Yes and DialogResult.No. Any other answer (Cancel) keeps the
        ' form open.
        If Result = 6 Then

            Dim X As Integer
            Dim X2 As Integer
            Dim Temp As Infragistics.Win.UltraWinEditors.UltraCheckEditor
            Dim temp2 As Integer
            Dim CardPortIndex As String

            Try

                Try

                    For X = 0 To FlowLayoutPanel1.Controls.Count - 1

                        Try

                            For X2 = 0 To FlowLayoutPanel1.Controls(X).Controls.Count - 1

                                Try
                                    ' Only slots whose interface matches a displayed gauge are saved.
                                    For temp2 = 0 To ThreadCount
                                        CardPortIndex = FlowLayoutPanel1.Controls(X).Name
                                        If IPInterfaceCheck(temp2) = CardPortIndex Then
                                            ' Slots flagged -1 are skipped, so they are not
                                            ' written to the session table.
                                            If MasterThreadInfoList(temp2).IsDeleted <> -1 Then
                                                addtoLoadSessioNDB(MasterThreadInfoList(temp2).IPAdd.ToString, MasterThreadInfoList(temp2).CredRowIndex.ToString, MasterThreadInfoList(temp2).InterfaceName.ToString, MasterThreadInfoList(temp2).RouterName_IPAdd.ToString, MasterThreadInfoList(temp2).IFspeedOut.ToString, MasterThreadInfoList(temp2).IfspeedIN.ToString, MasterThreadInfoList(temp2).GaugeIndex.ToString)
                                            End If
                                        End If
                                    Next

                                Catch ex As Exception
                                End Try

                            Next

                        Catch ex As Exception

                        End Try

                    Next

                Catch ex As Exception

                End Try

            Catch ex As Exception
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            End Try

            ' Threads are stopped only after the save loop, so the saved rows are read while the
            ' slots are still filled.
            For X = 0 To ThreadCount
                ThreadRun(X) = False
                IPInterfaceCheck(X) = Nothing
            Next
            FormRunning = False

        ElseIf Result = 7 Then
            ' Answering No stops every slot without saving anything.
            For X As Integer = 0 To ThreadCount
                ThreadRun(X) = False
                IPInterfaceCheck(X) = Nothing
            Next
            FormRunning = False
        Else
            e.Cancel = True
        End If

    End Sub

    ''' <summary>
    ''' Speeds arrive as strings and are converted to Long when this is called, so a speed above
    ''' 2,147,483,647 (for example 10,000,000,000 on a 10 Gbit link) is saved as it is.
    ''' </summary>
    Public Sub addtoLoadSessioNDB(ByVal ipadd As String, ByVal CredRowIndex As String, ByVal InterFaceName As String, ByVal RouterName_IPAdd As String, ByVal IFspeedOut As Long, ByVal IfspeedIN As Long, ByVal GaugeIndex As Integer)

        Try

            Dim query As String = "" 'Will store the query string to be saved to build/query the local DB file
            Dim insert As Boolean = True ' Set False when a saved row of this address holds the interface; that row is updated instead.

            'Query currently stored in DB to check for current Node record
            query = "Select * From BandwidthGauge_Save" & vbNewLine
            ' The address is compared as a quoted string literal, so single quotes in it are
            ' doubled by SqlText.
            query = query & "Where IPaddress = '" & SqlText(ipadd.ToString) & "'"

            'Execute Query
            Dim test As ArrayList = SNMPModule.sqlDoCommand(query)

            ' Every row of this IP address whose interface column equals InterFaceName is updated;
            ' when none does, a new row is inserted.
            If test.Count > 0 Then

                For i As Integer = 0 To test.Count - 1

                    Try
                        'Check to see if current Interface information is represnted in DB, if not add it.
                        If test(i)(3).ToString() = InterFaceName Then
                            insert = False
                            query = "Update BandwidthGauge_Save" & vbNewLine
                            query = query & "SET CredRowIndex = '" & SqlText(CredRowIndex.ToString) & "', Interface = '" & SqlText(InterFaceName.ToString) & "', RouterName_IPAdd = '" & SqlText(RouterName_IPAdd.ToString) & "', IFspeedOut = '" & IFspeedOut.ToString & "', IfspeedIN = '" & IfspeedIN.ToString & "', GaugeIndex = '" & GaugeIndex.ToString & "'" & vbNewLine
                            query = query & "Where zKey = '" & SqlText(test(i)(0).ToString) & "'"
                            zSQL_ExecuteNonQuery(query)
                        End If
                    Catch ex As Exception
                    End Try
                Next
            Else
                insert = True
            End If

            If insert = True Then
                query = "INSERT INTO BandwidthGauge_Save" & vbNewLine
                ' Values are positional, so their order must match the table's column order. The
                ' first column receives null.
                query = query & "VALUES (null, '" & SqlText(ipadd.ToString) & "', '" & SqlText(CredRowIndex.ToString) & "', '" & SqlText(InterFaceName.ToString) & "', '" & SqlText(RouterName_IPAdd.ToString) & "', '" & IFspeedOut.ToString & "', '" & IfspeedIN.ToString & "', '" & GaugeIndex.ToString & "')"

                Try
                    zSQL_ExecuteNonQuery(query)
                Catch ex As Exception

                End Try

            End If

        Catch ex As Exception
        End Try


    End Sub

    'Escapes a value for use inside a quoted SQL string literal
    Private Shared Function SqlText(ByVal value As String) As String
        ' Doubles each single quote, so "it's" becomes "it''s" inside a quoted literal.
        Return Replace(value, "'", "''")
    End Function


    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            Me.optsetipadd.CheckedIndex = My.Settings.optset

            If My.Settings.ipadd.Contains(".") Then
                optsetipadd.CheckedIndex = 0
            ElseIf My.Settings.ipadd.Contains(":") Then
                optsetipadd.CheckedIndex = 1
            End If


            'Load last IP address entered into the txtRouterAdd textBox
            txtRouterAdd.Text = My.Settings.ipadd

            ' Load Associated Credential set to Default Form Control
            Dim defaultcredinfo As loadsnmpinfo = LoadDefaultSNMP()
            RowIndex = defaultcredinfo.Rowindex
            txtCredSet.Text = Replace(defaultcredinfo.ztype, "&", "&&")


            Dim qreturn As ArrayList = New ArrayList

            'Store the query string to be saved 
            Dim query As String = "Select zKey" & vbNewLine
            query = query & "From BandwidthGauge_Save"

            'Execute the Query 
            qreturn = CType(zSQL_ExecuteQuery(query), ArrayList)

            'Launch Import search form
            If qreturn.Count > 0 Then
                Dim sessionForm As New LoadSessionForm
                sessionForm.Show(Me)
            End If


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'Not Live, used to update snmp form over and over while debugging
    Private Sub txtCredSet_KeyPress(sender As Object, e As KeyPressEventArgs)
        Try
            LoggingForm.LogData("Loading SNMP Credential information")
            If SNMPCredForm.ShowDialog = DialogResult.OK Then

                If SNMPCredForm.UltraGrid22.ActiveRow.Index <> -1 Then

                    ' Set selected row index to module level variable in case user cancels while logged into a device.
                    RowIndex = SNMPCredForm.UltraGrid22.ActiveRow.Index

                    ' Update Credential Information form with results from the SNMPform.
                    txtCredSet.Text = Replace(SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Type").Value.ToString, "&", "&&")


                    ' Update Default SNMP information on DB.
                    SaveDefaultSNMP(SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Credential").Value.ToString)

                End If

            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub UltraButton1_Click(sender As Object, e As EventArgs)

        LoggingForm.Show()

    End Sub

    Dim For_ContextMenuStrip_RouterIpadress As String = ""

    Sub Object_RightMouseClick(sender As Object, e As MouseEventArgs)

        'Event triggers from mouse right click on any form control in panel of bandwidth gauges.
        If e.Button = Windows.Forms.MouseButtons.Right Then

            Dim temp2 As Control = DirectCast(sender, Control)

            Dim X As String = temp2.Name.ToString
            Dim y As String = ""

            'parse control name to extract ip address for storage for later use in determining exactly which bandwitdth gauge was clicked on 
            'will display menu that allows removal of specific node from monitor list
            If X.Contains("grpbxOut") Then
                y = Mid(X, 8)
            ElseIf X.Contains("grpbxIN") Then
                ' "grpbxIN" is 7 characters, so Mid from 8 keeps what follows it.
                y = Mid(X, 8)
            ElseIf X.Contains("OutboundGauge") Then
                ' "OutboundGauge" is 13 characters, hence 14.
                y = Mid(X, 14)
            ElseIf X.Contains("InboundGauge") Then
                ' "InboundGauge" is 12 characters, hence 13.
                y = Mid(X, 13)
            ElseIf X.Contains("grpbx") Then
                ' This test must stay last because "grpbxOut" and "grpbxIN" also contain "grpbx".
                ' The 6 skips the 5 characters of "grpbx".
                y = Mid(X, 6)
            End If

            'Store variable valur for use in removing specific node from list
            For_ContextMenuStrip_RouterIpadress = y

            ' This key must match the PopupMenuTool named "RightMouseClick" in the designer.
            Me.UltraToolbarsManager1.ShowPopup("RightMouseClick")


        End If
    End Sub

    ''' <summary>
    ''' Stops every slot whose interface matches the given suffix and removes that gauge. Unlike
    ''' btnRemove, the MasterThreadInfoList entry is left as it is.
    ''' </summary>
    Sub Kill_Thread_Where_IPAdd_Equals(ByVal zzIpadd As String)

        Try

            Dim X As Integer
            Dim X2 As Integer
            Dim Temp As Infragistics.Win.UltraWinEditors.UltraCheckEditor
            Dim temp2 As Integer
            Dim CardPortIndex As String

            Try

                For X = 0 To FlowLayoutPanel1.Controls.Count - 1

                    Try

                        For X2 = 0 To FlowLayoutPanel1.Controls(X).Controls.Count - 1

                            Try
                                CardPortIndex = FlowLayoutPanel1.Controls(X).Name

                                'Remove the gauge through its own remove handler, which also stops its monitor
                                If zzIpadd = CardPortIndex Then
                                    DirectCast(FlowLayoutPanel1.Controls(X), ucBandwidthGauge).btnRemove_Click(Me, EventArgs.Empty)
                                    Exit Sub
                                End If

                            Catch ex As Exception
                            End Try

                        Next

                    Catch ex As Exception

                    End Try

                Next

            Catch ex As Exception

            End Try

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub


#Region "SQLite SQLQueries"

    ''' <summary>
    ''' Opens a new connection on every call, using the connection string from settings.
    ''' </summary>
    Public Sub zSQL_ExecuteNonQuery(ByVal sqlcmd As String)

        Dim cn As SQLiteConnection
        Dim cmd As SQLiteCommand
        Dim sqlstring As String
        Dim rowsaffected As Object

        cn = New SQLiteConnection
        cn.ConnectionString = My.Settings.ConnectionString

        'Open connection to DB.
        cn.Open()

        ' Complete Connection Needed Data
        cmd = cn.CreateCommand

        ' Set Doutbles quote in String set as variable for Convert Later.
        sqlstring = Chr(34)

        ' Set command in Connected Object
        cmd.CommandText = sqlcmd

        'Execute SQL Command Once
        rowsaffected = cmd.ExecuteNonQuery
        cmd.Dispose()
        cn.Close()

    End Sub

    ''' <summary>
    ''' Returns an ArrayList of rows, where each row is an ArrayList of column values in select
    ''' order. When no rows match, the list is empty.
    ''' </summary>
    Public Function zSQL_ExecuteQuery(ByVal sqlcmd As String) As Object

        Dim cn As SQLiteConnection
        Dim cmd As SQLiteCommand
        Dim dr As SQLiteDataReader
        Dim ReturnList As ArrayList

        cn = New SQLiteConnection
        cn.ConnectionString = My.Settings.ConnectionString
        cn.Open()
        cmd = cn.CreateCommand
        cmd.CommandText = sqlcmd
        dr = cmd.ExecuteReader()

        ReturnList = New ArrayList

        Do While dr.Read()

            Dim TempList As New ArrayList
            For i As Integer = 0 To dr.FieldCount - 1
                ' Values are kept as raw objects, so a null column comes back as DBNull.
                TempList.Add(dr(i))
            Next
            ReturnList.Add(TempList)

        Loop

        Return ReturnList
    End Function

#End Region

    Private Sub txtRouterAdd_MaskChanged(sender As Object, e As Infragistics.Win.UltraWinMaskedEdit.MaskChangedEventArgs) Handles txtRouterAdd.MaskChanged

    End Sub

    Private Sub btnManage_Click(sender As Object, e As EventArgs) Handles btnManage.Click
        Try
            LoggingForm.LogData("Loading SNMP Credential information")
            If SNMPCredForm.ShowDialog = DialogResult.OK Then

                If SNMPCredForm.UltraGrid22.ActiveRow.Index <> -1 Then

                    ' Set selected row index to module level variable in case user cancels while logged into a device.
                    RowIndex = SNMPCredForm.UltraGrid22.ActiveRow.Index

                    ' Update Credential Information form with results from the SNMPform.
                    txtCredSet.Text = Replace(SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Type").Value.ToString, "&", "&&")


                    ' Update Default SNMP information on DB.
                    SaveDefaultSNMP(SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Credential").Value.ToString)

                End If

            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
