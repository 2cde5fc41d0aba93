Option Strict On
Option Explicit On
Imports System.Threading
''' <summary>
''' Form that shows the raw telnet session while it logs in to the router named in txtproxyIP and
''' asks it to ping txtdesthost. The parsed reply becomes one row in MainForm.UltraGrid1.
''' </summary>
Public Class zTelnet_Script

    Private Telnet_Struc As SNMPModule.TelnetCred
    Private Telnet_Address As String
    Private Destination_Address As String
    Private Telnet_Error As Boolean
    Private ErrorDescription As String
    Public Hidden As Boolean = False 'Used by Output To tell whether the form Is visible Or loaded, And Set Our Window state.

    Public Sub New() 'Builds a new Version Of the Form, Including it's Components...
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Telnet_Error is never cleared here, so each call after a failure shows the status and the
    ''' message box again. Returns True only when an error was flagged.
    ''' </summary>
    Public Function IsError() As Boolean
        If Telnet_Error = True Then
            If ErrorDescription = "" Then
                MainForm.SetStatus("Telnet Error: Scripting Error")
            Else
                MainForm.SetStatus(ErrorDescription)
            End If
            MessageBox.Show("Scripted telnet connection failed, Please verifiy the telnet security credentials are correct." & vbNewLine & _
            "Please select ""SNMP Settings"" and either add or edit the appropriate telnet credentials and associate the router ip address or hostname with the telnet credential set, and try again.", "Scripted Telnet Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return True
        Else
            Return False
        End If
    End Function


#Region "Telnet FunctionContentView"
    '~~******************************** Open a telnet connection Z Script*******************************~~
    Public Sub zTelnet_Run_Script(ByVal zTelnet_Script_Name As String)
        'Procedure to open telnet
        Try
            If MainForm.doping = False Then 'If the user stopped the ping dialog from running then stop this additional dialog If it exists.
                MainForm.resetPrxyPingbtn()
                MainForm.SetStatus("User Aborted")
                Exit Sub
            End If
            ' The previous run disposes Telnet1 in OnDataIn, so a fresh component is made each
            ' time. Assigning the WithEvents field hooks the Handles clauses to the new instance.
            Telnet1.Dispose()
            Telnet1 = New nsoftware.IPWorks.Telnet
            ' Set before the worker starts, so the wait loop below cannot see a stale False and
            ' carry on before the connection attempt has begun.
            Waiting = True
            Telnet_Address = MainForm.txtproxyIP.Text
            Destination_Address = MainForm.txtdesthost.Text
            Telnet_Struc = SNMPModule.GetTelnetUsername_Password(Telnet_Address)
            ' Cleared here because OnDisconnected from the previous session leaves Telnet_Error
            ' set.
            Telnet_Error = False
            If MainForm.doping = False Then 'If the user stopped the ping dialog from running then stop this additional dialog If it exists.
                MainForm.resetPrxyPingbtn()
                MainForm.SetStatus("User Aborted")
                Exit Sub
            End If
            MainForm.SetStatus("Configuring Telnet")
            ErrorDescription = ""
            ' Must come after the new Telnet1 is created and before the connect, since the setting
            ' applies to the instance that connects.
            Set_IP_Version()

            If MainForm.doping = False Then 'If the user stopped the ping dialog from running then stop this additional dialog If it exists.
                MainForm.resetPrxyPingbtn()
                MainForm.SetStatus("User Aborted")
                Exit Sub
            End If

            ' The connect blocks, so it runs on its own thread while this loop keeps the form
            ' responsive with DoEvents. The loop leaves early, without waiting for the thread, as
            ' soon as an error is flagged.
            Dim thrConnect As New Thread(AddressOf Connect_To_Router)
            thrConnect.Start()
            Do
                Application.DoEvents()
                If IsError() Then
                    Exit Sub
                End If
                Application.DoEvents()
            Loop While Waiting = True

            If MainForm.doping = False Then 'If the user stopped the ping dialog from running then stop this additional dialog If it exists.
                MainForm.resetPrxyPingbtn()
                MainForm.SetStatus("User Aborted")
                Exit Sub
            End If

            'Verify that the telnet has connected
            If Telnet1.Connected Then
                MainForm.SetStatus("Telnet Connection Successful")
            Else
                MainForm.SetStatus("Telnet Error : Telnet Connection Failed")
                MessageBox.Show("Telnet Scripting Failed. A telnet connection could not be established.", "Telnet Connection Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If MainForm.doping = False Then 'If the user stopped the ping dialog from running then stop this additional dialog If it exists.
                MainForm.resetPrxyPingbtn()
                MainForm.SetStatus("User Aborted")
                Exit Sub
            End If

            MainForm.SetStatus("Attempting to Logon to Router")
            If IsError() Then Exit Sub

            ' Login lines are sent back to back without waiting for prompts, so the order matters:
            ' username first, then password.
            Telnet1.DataToSend = Telnet_Struc.Username & vbCr 'Send UserName
            Telnet1.DataToSend = Telnet_Struc.Password & vbCr 'Send Password
            Telnet1.DataToSend = vbCr ' Signal HP Procurve it's ready for the command

            MainForm.SetStatus("Attempting to Proxy Ping")
            If MainForm.doping = False Then 'If the user stopped the ping dialog from running then stop this additional dialog If it exists.
                MainForm.resetPrxyPingbtn()
                MainForm.SetStatus("User Aborted")
                Exit Sub
            End If
            Telnet1.DataToSend = "Ping " & Destination_Address & vbCr 'Send Command

            ' Waits until the connection drops. Normally OnDataIn disconnects after writing the
            ' grid row; otherwise this waits until the router ends the session.
            Do
                Application.DoEvents()
            Loop While Telnet1.Connected = True
            MainForm.doping = False
            MainForm.resetPrxyPingbtn()
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Sub
    Sub Set_IP_Version()
        ' IPv6 is used if the router address is IPv6 or the option at index 1 is checked;
        ' otherwise IPv4 is forced.
        If detectIPversion(Telnet_Address) = AddressType.IPv6 Or MainForm.UltraOptionSet1.CheckedIndex = 1 Then
            Telnet1.Config("USEIPv6=True")
        Else
            Telnet1.Config("USEIPv6=False")
        End If
    End Sub
    ''' <summary>
    ''' Shared with the worker thread. Connect_To_Router sets it False when its attempt ends,
    ''' whether it succeeded or threw.
    ''' </summary>
    Dim Waiting As Boolean = True
    ''' <summary>
    ''' Runs on the worker thread. A failed connect is not thrown to the caller; it is kept in
    ''' Telnet_Error and ErrorDescription for the UI loop to report. The designer's Timeout of 5
    ''' does not carry over to the new instance, so it is set here.
    ''' </summary>
    Sub Connect_To_Router()
        MainForm.SetStatus("Attempting to Establish Router Connection")
        Waiting = True
        Try
            If Telnet1.Connected = True Then Telnet1.Disconnect()
            If Telnet1.Connected = False Then
                Telnet1.Timeout = 10
                Telnet1.RemoteHost = Telnet_Address
                Telnet1.InvokeThrough = Me
                Telnet1.Connected = True
            Else
                Telnet1.Disconnect()
            End If
        Catch ex As Exception
            WriteToErrorLog(ex, False)
            Telnet_Error = True
            ErrorDescription = "Telnet Error : A connection attempt failed"
        End Try
        ' Cleared last, so the error fields are already set when the wait ends.
        Waiting = False
    End Sub

    Sub wake_up_form()
    End Sub

    ''' <summary>
    ''' Every chunk is shown, but parsing looks at one chunk only. The figures are read only when
    ''' "Success" and "round" arrive in the same chunk; without "round", zeros and "0/5" are stored.
    ''' </summary>
    Private Sub Telnet1_OnDataIn(ByVal sender As Object, ByVal e As nsoftware.IPWorks.TelnetDataInEventArgs) Handles Telnet1.OnDataIn
        zTelnetText.AppendText(e.Text)
        If MainForm.doping = False Then 'If the user stopped the ping dialog from running then stop this additional dialog If it exists.
            MainForm.resetPrxyPingbtn()
            MainForm.SetStatus("User Aborted")
            Exit Sub
        End If
        If InStr(e.Text, "Success") > 0 Then
            MainForm.SetStatus("Proxy Ping Successful. Gathering Information")
            If MainForm.doping = False Then 'If the user stopped the ping dialog from running then stop this additional dialog If it exists.
                MainForm.resetPrxyPingbtn()
                MainForm.SetStatus("User Aborted")
                Exit Sub
            End If
            'At this point we need to parse the data to get the information we need from the returned telnet text box conent.
            'Warning: These values are approximate as our parser is not yet perfect and may give null or invalid values.
            Dim rndtrip, ptime, msintpos, pksnt As Integer
            Dim perrec As String
            Dim mmai, actsmp As Integer
            Dim theray As String
            If InStr(e.Text, "round") > 0 Then 'Text contains "round" assume that we have data to parse
                MainForm.SetStatus("Parsing Proxy Ping Response")

                'Get the numerical value assosciated with the text that reports the percent of packets successful.
                '2. Packets sent, 100 percent successful. 
                'Find the text "Success" and take the 3 characters starting 16 positions after it.
                pksnt = InStr(e.Text, "Success")
                ' Mid is 1-based. With "Success" at position 10, characters 26 to 28 are read, and
                ' CInt needs them to form a number.
                ptime = CInt(Mid(e.Text, pksnt + 16, 3))

                'Get the text that follows the word "percent".
                'Find the text "percent" and take the 3 characters starting 9 positions after it.
                pksnt = InStr(e.Text, "percent")
                perrec = Mid(e.Text, pksnt + 9, 3)
                'Get the max round trip time & the min round trip time & the average round trip time.
                '4. round-trip min/avg/max = 1/2/6 ms
                'The values start after "max = " and end just before "ms".
                pksnt = InStr(e.Text, "max")
                mmai = InStr(e.Text, "ms")
                'Middle section of text because we want to split it!
                theray = Trim(Mid(e.Text, pksnt + 5, mmai - pksnt - 5))
                Dim Arr() As String
                'Split the text on the slash "/" to get the three values.
                Arr = Split(theray, "/")
                ' Expects at least three numeric parts. Fewer parts or non-numbers throw here.
                rndtrip = CInt(Arr(0))
                msintpos = CInt(Arr(1))
                actsmp = CInt(Arr(2))
            Else
                ptime = 0
                rndtrip = 0
                msintpos = 0
                actsmp = 0
                perrec = "0/5"
            End If
            If MainForm.doping = False Then 'If the user stopped the ping dialog from running then stop this additional dialog If it exists.
                MainForm.resetPrxyPingbtn()
                MainForm.SetStatus("User Aborted")
                Exit Sub
            End If
            'Add the result row to the output grid.
            Dim tmpRow As Infragistics.Win.UltraWinGrid.UltraGridRow = MainForm.UltraGrid1.DisplayLayout.Bands(0).AddNew
            tmpRow.Cells("Proxy Hostname/IP").Value = Telnet_Address 'DNS hostname or IP
            tmpRow.Cells("Target Hostname/IP").Value = Destination_Address
            tmpRow.Cells("Community String").Value = "Telnet"
            tmpRow.Cells("Packets Received/Sent").Value = perrec & " " & ptime.ToString & " %"
            tmpRow.Cells("Fastest Round Trip").Value = rndtrip.ToString
            tmpRow.Cells("Slowest Round Trip").Value = actsmp.ToString
            tmpRow.Cells("Average Round Trip").Value = msintpos.ToString
            MainForm.resetPrxyPingbtn()
            MainForm.btnPing.Text = "Ping"
            MainForm.SetStatus("Proxy Ping Complete")
            ' Disconnecting ends the wait loop in zTelnet_Run_Script. The disposed component is
            ' replaced at the start of the next run.
            Telnet1.Disconnect()
            Telnet1.Dispose()
        End If
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' Hiding keeps the form and its session text; Hidden tells other code it was hidden, not
        ' closed.
        Hidden = True
        Me.Hide()
    End Sub

    Private Sub zTelnet_Script_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Hidden = False
    End Sub

    ''' <summary>
    ''' Also fires at a normal end of session, so the flag stays set until the next run resets it.
    ''' </summary>
    Private Sub Telnet1_OnDisconnected(ByVal sender As Object, ByVal e As nsoftware.IPWorks.TelnetDisconnectedEventArgs) Handles Telnet1.OnDisconnected
        Telnet_Error = True
        ErrorDescription = "Telnet Error : Disconnected"
    End Sub

    Private Sub Telnet1_OnError(ByVal sender As Object, ByVal e As nsoftware.IPWorks.TelnetErrorEventArgs) Handles Telnet1.OnError
        Telnet_Error = True
        ErrorDescription = "Telnet Error"
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        zTelnetText.Text = ""
    End Sub


#End Region
End Class
