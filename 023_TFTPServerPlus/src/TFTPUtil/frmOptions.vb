' Builds the options window for a running TFTP server and fills its controls from that server's
' current settings, from alert flags supplied by the caller and from a per-user registry key. The
' constructor stores the server, sets the alert check boxes, opens the registry key and loads the
' blocked-address list; the Load handler then reads the remaining values from the same server
' object. Leave handlers force the resend and timeout boxes into the 1 to 255 range. Changing the
' logging method relabels one shared text box. Four icon pictures switch which of four settings
' panels is visible.
Imports TFTPServ
Namespace TFTPUtil
Public Class frmOptions
    ''' <summary>
    ''' The server whose settings are displayed; set in the constructor and read again by
    ''' frmOptions_Load, so it must be assigned before the form loads.
    ''' </summary>
    Dim server As TFTPServ.TFTPServer
    ''' <summary>
    ''' Per-user registry key opened with write access from the path given to the constructor; it is
    ''' Nothing when that subkey does not exist, which Load checks before reading the client path.
    ''' </summary>
    Dim regkey As Microsoft.Win32.RegistryKey

#Region "Main"
    ''' <summary>
    ''' The four alert flags arrive as plain arguments and go straight to check boxes, while every
    ''' other setting except the block list is read from srv later in frmOptions_Load.
    ''' </summary>
    Public Sub New(ByRef srv As TFTPServ.TFTPServer, ByVal ShowAlert As Boolean, ByVal FadeAlert As Boolean, ByVal keypath As String, ByVal CloseAlert As Boolean, ByVal TransparentAlert As Boolean)

        'Show the Options window

        Try
            ' Stored first so that frmOptions_Load can still reach the server even if a later step
            ' in this constructor throws and is only logged.
            server = srv

            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            'Populate the fields with current settings
            chkAlert.Checked = ShowAlert
            chkFadeAlert.Checked = FadeAlert
            chkCloseAlert.Checked = CloseAlert
            chkTransparent.Checked = TransparentAlert

            ' OpenSubKey returns Nothing for a missing path rather than creating it; the True
            ' argument asks for write access.
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(keypath, True)

            Dim mip As String
            For Each mip In srv.BlockedIPs.Split(New Char() {";"c})
                ' The zero address only gives TryParse a variable to fill as its out argument; the
                ' parsed value is never used.
                Dim tmpip As New System.Net.IPAddress(0)
                Dim ipval As Boolean = System.Net.IPAddress.TryParse(mip, tmpip)
                If ipval = True Then
                    lstIPs.Items.Add(mip)
                End If
            Next

        Catch ex As Exception
            ' Failures are only logged, so the window still opens with whatever fields were filled
            ' before the exception.
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load the current options

        Try
            'Set the directory dailog path
            txtPath.Text = server.Path

            ' Each list is matched by display text against the server's value; if none matches,
            ' the designer's default selection stays, and if several match, the last one wins.
            Dim x As Integer
            For x = 0 To cboLoggingLevel.Items.Count - 1
                If cboLoggingLevel.Items(x).DisplayText.ToString() = server.LoggingLevel Then
                    cboLoggingLevel.SelectedIndex = x
                End If
            Next

            For x = 0 To cboDisplayLevel.Items.Count - 1
                If cboDisplayLevel.Items(x).DisplayText.ToString() = server.SendEventLevel Then
                    cboDisplayLevel.SelectedIndex = x
                End If
            Next


            ' The three access flags map onto five fixed captions: all off is "No Access", read
            ' only is "Read Only", write only is "Write", read plus write is "Read and Write", and
            ' all three on is "Read and Overwrite". Any other combination, such as overwrite on
            ' with write off, selects nothing.
            If server.AllowRRQ = False AndAlso server.AllowWRQ = False AndAlso server.AllowWRQOverwrite = False Then
                For x = 0 To cboFileAccess.Items.Count - 1
                    If cboFileAccess.Items(x).DisplayText.ToString() = "No Access" Then
                        cboFileAccess.SelectedIndex = x
                    End If
                Next
            ElseIf server.AllowRRQ = True AndAlso server.AllowWRQ = False AndAlso server.AllowWRQOverwrite = False Then
                For x = 0 To cboFileAccess.Items.Count - 1
                    If cboFileAccess.Items(x).DisplayText.ToString() = "Read Only" Then
                        cboFileAccess.SelectedIndex = x
                    End If
                Next
            ElseIf server.AllowRRQ = False AndAlso server.AllowWRQ = True AndAlso server.AllowWRQOverwrite = False Then
                For x = 0 To cboFileAccess.Items.Count - 1
                    If cboFileAccess.Items(x).DisplayText.ToString() = "Write" Then
                        cboFileAccess.SelectedIndex = x
                    End If
                Next
            ElseIf server.AllowRRQ = True AndAlso server.AllowWRQ = True AndAlso server.AllowWRQOverwrite = False Then
                For x = 0 To cboFileAccess.Items.Count - 1
                    If cboFileAccess.Items(x).DisplayText.ToString() = "Read and Write" Then
                        cboFileAccess.SelectedIndex = x
                    End If
                Next
            ElseIf server.AllowRRQ = True AndAlso server.AllowWRQ = True AndAlso server.AllowWRQOverwrite = True Then
                For x = 0 To cboFileAccess.Items.Count - 1
                    If cboFileAccess.Items(x).DisplayText.ToString() = "Read and Overwrite" Then
                        cboFileAccess.SelectedIndex = x
                    End If
                Next
            End If

            ' Interfaces on offer are found by resolving this machine's own host name, keeping
            ' only IPv4 addresses.
            Dim MyHostEntry As System.Net.IPHostEntry
            MyHostEntry = System.Net.Dns.GetHostEntry(System.Net.Dns.GetHostName())

            Dim ip As System.Net.IPAddress

            For Each ip In MyHostEntry.AddressList
                If ip.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                    cboInterface.Items.Add(ip.ToString())
                End If
            Next

            ' When the first listener address is IPAddress.Any, index 0 is selected, whatever item
            ' sits there; otherwise the item whose text equals that address is chosen. Only
            ' ListenerIPAddresses(0) is consulted.
            For x = 0 To cboInterface.Items.Count - 1
                If server.ListenerIPAddresses(0).Equals(System.Net.IPAddress.Any) Then
                    cboInterface.SelectedIndex = 0
                Else
                    If cboInterface.Items(x).DisplayText.ToString() = server.ListenerIPAddresses(0).ToString Then
                        cboInterface.SelectedIndex = x
                    End If
                End If
            Next

            ' Numeric settings are shown as text; edits to the resend and timeout boxes are
            ' range-checked by their Leave handlers.
            txtport.Text = server.ListenerPortNumber.ToString
            txtResend.Text = server.ResendIntervalSeconds.ToString
            txtTimeout.Text = server.TimeoutSeconds.ToString
            chkRRQWRQCheck.Checked = server.RRQWRQStateCheck
            chkTFTPOptions.Checked = server.AllowOptions

            Dim eventtype As String = ""

            ' LoggingMethod(0) holds a full logger type name, translated here into the caption
            ' used in cboLoggingMethod. An unrecognised name leaves eventtype empty, so the loop
            ' below matches nothing and the selection is unchanged.
            Select Case server.LoggingMethod(0)
                Case "NSpring.Logging.Loggers.WindowsEventLogger"
                    eventtype = "Windows Event"
                Case "NSpring.Logging.Loggers.FileLogger"
                    eventtype = "Text File"
                Case "NSpring.Logging.Loggers.StreamLogger"
                    eventtype = "XML File"
                Case "NSpring.Logging.Loggers.DatabaseLogger"
                    eventtype = "SQL"
                Case "NSpring.Logging.Loggers.EmailLogger"
                    eventtype = "Email"
            End Select

            For x = 0 To cboLoggingMethod.Items.Count - 1
                If cboLoggingMethod.Items(x).DisplayText.ToString() = eventtype Then
                    cboLoggingMethod.SelectedIndex = x
                End If
            Next

            ' LoggingMethod(1) is the method-specific setting that shares a single text box, whose
            ' label cboLoggingMethod_SelectedIndexChanged sets according to the chosen method.
            txtChangeMethod.Text = server.LoggingMethod(1)

            ' Defaults to a client executable beside this application's own, and is replaced only
            ' when both the registry key and its TFTPClientPath value exist.
            Dim clientpath As String = Application.StartupPath & "\TFTPUtil Client GUI.exe"
            If Not regkey Is Nothing AndAlso Not regkey.GetValue("TFTPClientPath") Is Nothing Then
                clientpath = regkey.GetValue("TFTPClientPath").ToString()
            End If

            txtClientPath.Text = clientpath

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the folder browser at the current root path; cancelling leaves the text box unchanged.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        'Have the user select a new TFTP root folder

        Try
            Dim result As DialogResult

            folderBrowserDialog1.SelectedPath = txtPath.Text
            result = folderBrowserDialog1.ShowDialog(Me)
            If result = Windows.Forms.DialogResult.OK Then
                txtPath.Text = folderBrowserDialog1.SelectedPath
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' The current client path text is passed as the dialog's starting location; a chosen file name
    ''' replaces it, and cancelling keeps it.
    ''' </summary>
    Private Sub btnClientPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClientPath.Click

        'Have the user select a new TFTP Client Path

        Try
            Dim result As DialogResult

            saveFileDialog1.InitialDirectory = txtClientPath.Text
            result = saveFileDialog1.ShowDialog(Me)
            If result = Windows.Forms.DialogResult.OK Then
                txtClientPath.Text = saveFileDialog1.FileName
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try

    End Sub


#End Region

#Region "Events"

    ''' <summary>
    ''' Convert.ToInt32 throws on empty, non-numeric or overflowing text, and that path logs the
    ''' error before giving the same message and reset as an out-of-range value. For example, "300"
    ''' fails the range check and becomes "1", while "abc" throws and also becomes "1".
    ''' </summary>
    Private Sub txtResend_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtResend.Leave

        ' Check that the resend value is within the correct range

        Try
            If Convert.ToInt32(txtResend.Text) < 1 OrElse Convert.ToInt32(txtResend.Text) > 255 Then
                MessageBox.Show("Number of Seconds before Resending Last Packet must be an integer between 1 and 255 Seconds")
                txtResend.Text = "1"
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            MessageBox.Show("Number of Seconds before Resending Last Packet must be an integer between 1 and 255 Seconds")
            txtResend.Text = "1"
        End Try

    End Sub

    ''' <summary>
    ''' Same 1 to 255 rule as the resend box, but invalid input resets to "10"; for example "0" or
    ''' "" both end as "10".
    ''' </summary>
    Private Sub txtTimeout_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTimeout.Leave

        ' Check that the timeout value is within the correct range

        Try
            If Convert.ToInt32(txtTimeout.Text) < 1 OrElse Convert.ToInt32(txtTimeout.Text) > 255 Then
                MessageBox.Show("Timeout Interval in Seconds must be an integer between 1 and 255 Seconds")
                txtTimeout.Text = "10"
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            MessageBox.Show("Timeout Interval in Seconds must be an integer between 1 and 255 Seconds")
            txtTimeout.Text = "10"
        End Try
    End Sub


    ''' <summary>
    ''' Lower-casing the selected item's text makes the cases below match whatever the captions'
    ''' casing. File-based methods show the browse button, SQL and Email show the info icon with an
    ''' example tooltip, and an unknown caption hides all four method controls.
    ''' </summary>
    Private Sub cboLoggingMethod_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLoggingMethod.SelectionChanged

        ' Change form layout based on the type of logging type selected

        Try
            ' If the selected index is not a valid item index, Items throws and the catch only
            ' logs it, leaving the layout as it was.
            Dim eventtype As String = cboLoggingMethod.Items(cboLoggingMethod.SelectedIndex).ToString.ToLower

            Select Case eventtype
                Case "windows event"
                    lblChangeMethod.Text = "Events Log Name:"
                    lblChangeMethod.Visible = True
                    txtChangeMethod.Visible = True
                    btnMethodPath.Visible = False
                    picInfo.Visible = False
                Case "sql"
                    lblChangeMethod.Text = "Connection String:"
                    lblChangeMethod.Visible = True
                    txtChangeMethod.Visible = True
                    btnMethodPath.Visible = False
                    picInfo.Visible = True
                    EventToolTip.ToolTipTitle = "SQL Connection String Example:"
                    EventToolTip.SetToolTip(picInfo, "Server=dbserver.example\SQLEXPRESS;Database=TFTPUtil;User ID=testuser;Password=testpassword;Connection Timeout=5")
                Case "text file"
                    lblChangeMethod.Text = "Text File Path:"
                    lblChangeMethod.Visible = True
                    txtChangeMethod.Visible = True
                    btnMethodPath.Visible = True
                    picInfo.Visible = False
                Case "xml file"
                    lblChangeMethod.Text = "XML File Path:"
                    lblChangeMethod.Visible = True
                    txtChangeMethod.Visible = True
                    btnMethodPath.Visible = True
                    picInfo.Visible = False
                Case "email"
                    lblChangeMethod.Text = "Email Settings:"
                    lblChangeMethod.Visible = True
                    txtChangeMethod.Visible = True
                    btnMethodPath.Visible = False
                    picInfo.Visible = True
                    EventToolTip.ToolTipTitle = "Email Logging Example:"
                    EventToolTip.SetToolTip(picInfo, "mail.server.com,from@emailaddress.com,to@emailaddress.com")
                Case Else
                    lblChangeMethod.Visible = False
                    txtChangeMethod.Visible = False
                    btnMethodPath.Visible = False
                    picInfo.Visible = False
            End Select


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Used by the file-based logging methods; the dialog starts in the TFTP root folder, and the
    ''' chosen file name becomes the method setting, not the root path.
    ''' </summary>
    Private Sub btnMethodPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMethodPath.Click
        Try
            Dim result As DialogResult

            saveFileDialog1.InitialDirectory = txtPath.Text
            result = saveFileDialog1.ShowDialog(Me)
            If result = Windows.Forms.DialogResult.OK Then
                txtChangeMethod.Text = saveFileDialog1.FileName
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Clears every icon border, borders the sender, hides all panels and then shows one. Any
    ''' sender other than picServer, picSecurity or picAlert shows the general panel, and a sender
    ''' that is not a PictureBox makes CType throw, which is only logged.
    ''' </summary>
    Private Sub pic_Click(ByVal sender As Object, ByVal e As EventArgs)

        ' Change the image click event

        Try
            ' Borders are reset before the sender is marked, so exactly one icon is outlined
            ' afterwards.
            picGeneral.BorderStyle = BorderStyle.None
            picSecurity.BorderStyle = BorderStyle.None
            picServer.BorderStyle = BorderStyle.None
            picAlert.BorderStyle = BorderStyle.None
            CType(sender, PictureBox).BorderStyle = BorderStyle.FixedSingle
            pnlAlert.Visible = False
            pnlGeneral.Visible = False
            pnlServer.Visible = False
            pnlSecurity.Visible = False

            If sender.Equals(picServer) Then
                pnlServer.Visible = True
            ElseIf sender.Equals(picSecurity) Then
                pnlSecurity.Visible = True
            ElseIf sender.Equals(picAlert) Then
                pnlAlert.Visible = True
            Else
                pnlGeneral.Visible = True
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' Add an IP address to the block list
        Try
            ' The zero address only gives TryParse somewhere to write; only its success result
            ' decides whether the entry is added.
            Dim ip As New System.Net.IPAddress(0)
            Dim ipval As Boolean = System.Net.IPAddress.TryParse(txtAddress.Text, ip)
            If ipval = True Then
                ' The text is added as typed, with no check for an address already in the list, so
                ' the same entry can appear twice.
                lstIPs.Items.Add(txtAddress.Text)
            Else
                MessageBox.Show(txtAddress.Text & " is an invalid IP address.")
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' Remove an IP address from the block list
        Try
            ' SelectedIndex is -1 when nothing is selected, and that case gets a message instead
            ' of a removal.
            If lstIPs.SelectedIndex > -1 Then
                lstIPs.Items.RemoveAt(lstIPs.SelectedIndex)
            Else
                MessageBox.Show("Please select an IP address to remove")
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Each icon handler resets all four borders, outlines the clicked icon and leaves exactly one
    ''' of the four panels visible, here the general one.
    ''' </summary>
    Private Sub picGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGeneral.Click

        ' Show general settings panel

        Try
            picGeneral.BorderStyle = BorderStyle.None
            picSecurity.BorderStyle = BorderStyle.None
            picServer.BorderStyle = BorderStyle.None
            picAlert.BorderStyle = BorderStyle.None
            CType(sender, PictureBox).BorderStyle = BorderStyle.FixedSingle
            pnlAlert.Visible = False
            pnlServer.Visible = False
            pnlSecurity.Visible = False
            pnlGeneral.Visible = True

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Same icon and panel switch as picGeneral_Click, ending with only the connection alert panel
    ''' shown.
    ''' </summary>
    Private Sub picAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picAlert.Click

        ' Show connection alert settings panel

        Try
            picGeneral.BorderStyle = BorderStyle.None
            picSecurity.BorderStyle = BorderStyle.None
            picServer.BorderStyle = BorderStyle.None
            picAlert.BorderStyle = BorderStyle.None
            CType(sender, PictureBox).BorderStyle = BorderStyle.FixedSingle
            pnlGeneral.Visible = False
            pnlServer.Visible = False
            pnlSecurity.Visible = False
            pnlAlert.Visible = True

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Same icon and panel switch, ending with only the server panel shown.
    ''' </summary>
    Private Sub picServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picServer.Click

        ' Show Server settings panel

        Try
            picGeneral.BorderStyle = BorderStyle.None
            picSecurity.BorderStyle = BorderStyle.None
            picServer.BorderStyle = BorderStyle.None
            picAlert.BorderStyle = BorderStyle.None
            CType(sender, PictureBox).BorderStyle = BorderStyle.FixedSingle
            pnlAlert.Visible = False
            pnlGeneral.Visible = False
            pnlSecurity.Visible = False
            pnlServer.Visible = True

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Same icon and panel switch, ending with only the security panel, which holds the
    ''' blocked-address list, shown.
    ''' </summary>
    Private Sub picSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSecurity.Click

        ' Show security settings panel

        Try
            picGeneral.BorderStyle = BorderStyle.None
            picSecurity.BorderStyle = BorderStyle.None
            picServer.BorderStyle = BorderStyle.None
            picAlert.BorderStyle = BorderStyle.None
            CType(sender, PictureBox).BorderStyle = BorderStyle.FixedSingle
            pnlAlert.Visible = False
            pnlGeneral.Visible = False
            pnlServer.Visible = False
            pnlSecurity.Visible = True

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

#End Region

End Class
End Namespace
