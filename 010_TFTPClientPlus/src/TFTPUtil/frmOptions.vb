' Options dialog for a TFTP server object. It copies the server's current settings into its
' controls on Load, and adjusts which controls are visible while the user edits them. The
' constructor must run first: it stores the server and opens the registry key that Load later
' reads, and it fills the file-size and block-size fields from its arguments rather than from the
' server. Each handler catches its own exceptions and passes them to Errors.WriteToErrorLog, so a
' failure in one step leaves the form open instead of closing it.
Imports Microsoft.Win32
Imports System.IO


Namespace TFTPUtil
Public Class frmOptions

    ''' <summary>
    ''' Set once in the constructor. Load reads its path, logging levels, access flags, timing
    ''' values and logging method to seed the controls.
    ''' </summary>
    Private server As TFTPServ.TFTPServer
    ''' <summary>
    ''' Opened writable under HKEY_CURRENT_USER. It stays Nothing when the key path does not exist,
    ''' which is why Load tests it before reading TFTPClientPath.
    ''' </summary>
    Private regkey As RegistryKey

    Public Sub New(ByRef srv As TFTPServ.TFTPServer, ByVal keypath As String, ByVal Size As Boolean, ByVal BlockSize As Integer)
        MyBase.New()

        Try
            'This call is required by the Windows Form Designer.
            InitializeComponent()
            ' If InitializeComponent throws, this line and the assignments after it are skipped,
            ' leaving regkey and server unset for Load.
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(keypath, True)
            server = srv
            chkFileSize.Checked = Size
            txtBlockSize.Text = BlockSize.ToString()
        Catch er As Exception
            Errors.WriteToErrorLog(er.Message, er.StackTrace, er.Source, True)
        End Try

    End Sub

    Private Sub txtTimeout_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTimeout.Leave
        Try
            ' The accepted range is 1 to 255 inclusive. For example, "0" or "300" shows the
            ' message and resets the field to "10". Text that Convert.ToInt32 cannot parse, such
            ' as "abc" or an empty box, throws instead, and the Catch below applies the same
            ' message and reset, after also logging the error.
            If Convert.ToInt32(txtTimeout.Text) < 1 OrElse Convert.ToInt32(txtTimeout.Text) > 255 Then
                MessageBox.Show("Timeout Interval in Seconds must be an integer between 1 and 255 Seconds")
                txtTimeout.Text = "10"
            End If
        Catch t As Exception
            Errors.WriteToErrorLog(t.Message, t.StackTrace, t.Source, True)
            MessageBox.Show("Timeout Interval in Seconds must be an integer between 1 and 255 Seconds")
            txtTimeout.Text = "10"
        End Try

    End Sub


    ''' <summary>
    ''' Matching uses the lowercased text of the selected item, so it ignores case. Only "sql" and
    ''' "email" show the info picture, and both replace its tooltip with an example of the expected
    ''' input. Any unmatched item hides all four method controls.
    ''' </summary>
    Private Sub cboLoggingMethod_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLoggingMethod.SelectionChanged


        Try
            ' If SelectedIndex is -1, indexing Items throws, and the exception is only logged, so
            ' visibility stays as it was.
            Select Case cboLoggingMethod.Items.Item(cboLoggingMethod.SelectedIndex).ToString.ToLower
                Case "windows event"
                    Me.lblChangeMethod.Text = "Events Log Name:"
                    Me.lblChangeMethod.Visible = True
                    Me.txtChangeMethod.Visible = True
                    Me.btnMethodPath.Visible = False
                    Me.picInfo.Visible = False
                Case "sql"
                    Me.lblChangeMethod.Text = "Connection String:"
                    Me.lblChangeMethod.Visible = True
                    Me.txtChangeMethod.Visible = True
                    Me.btnMethodPath.Visible = False
                    Me.picInfo.Visible = True
                    EventToolTip.ToolTipTitle = "SQL Connection String Example:"
                    EventToolTip.SetToolTip(Me.picInfo, "Server=DBHOST\SQLEXPRESS;Database=TFTPUtil;User ID=testuser;Password=testpassword;Connection Timeout=5")
                Case "text file"
                    Me.lblChangeMethod.Text = "Text File Path:"
                    Me.lblChangeMethod.Visible = True
                    Me.txtChangeMethod.Visible = True
                    Me.btnMethodPath.Visible = True
                    Me.picInfo.Visible = False
                Case "xml file"
                    Me.lblChangeMethod.Text = "XML File Path:"
                    Me.lblChangeMethod.Visible = True
                    Me.txtChangeMethod.Visible = True
                    Me.btnMethodPath.Visible = True
                    Me.picInfo.Visible = False
                Case "email"
                    Me.lblChangeMethod.Text = "Email Settings:"
                    Me.lblChangeMethod.Visible = True
                    Me.txtChangeMethod.Visible = True
                    Me.btnMethodPath.Visible = False
                    Me.picInfo.Visible = True
                    EventToolTip.ToolTipTitle = "Email Logging Example:"
                    EventToolTip.SetToolTip(Me.picInfo, "mail.server.com,from@emailaddress.com,to@emailaddress.com")

                Case Else

                    Me.lblChangeMethod.Visible = False
                    Me.txtChangeMethod.Visible = False
                    Me.btnMethodPath.Visible = False
                    Me.picInfo.Visible = False

            End Select
        Catch er As Exception
            Errors.WriteToErrorLog(er.Message, er.StackTrace, er.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the save dialog, opened in the folder currently typed in txtPath, and replaces txtPath
    ''' with the full chosen file name only when the user confirms with OK.
    ''' </summary>
    Private Sub btnClientPath_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.saveFileDialog1.InitialDirectory = Me.txtPath.Text

            Dim result As DialogResult = Me.saveFileDialog1.ShowDialog(Me)

            If result = System.Windows.Forms.DialogResult.OK Then
                Me.txtPath.Text = Me.saveFileDialog1.FileName
            End If
        Catch er As Exception
            Errors.WriteToErrorLog(er.Message, er.StackTrace, er.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Picks a folder rather than a file for txtPath, starting from the folder already typed there.
    ''' Cancel leaves the text unchanged.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click

        Try
            Me.folderBrowserDialog1.SelectedPath = Me.txtPath.Text

            Dim result As DialogResult = Me.folderBrowserDialog1.ShowDialog(Me)

            If result = System.Windows.Forms.DialogResult.OK Then
                Me.txtPath.Text = Me.folderBrowserDialog1.SelectedPath
            End If
        Catch er As Exception
            Errors.WriteToErrorLog(er.Message, er.StackTrace, er.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' The dialog starts in the server folder from txtPath, but the chosen file goes into
    ''' txtChangeMethod. This button is visible only for the text-file and XML-file logging methods.
    ''' </summary>
    Private Sub btnMethodPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMethodPath.Click
        Try
            Me.saveFileDialog1.InitialDirectory = Me.txtPath.Text

            Dim result As DialogResult = Me.saveFileDialog1.ShowDialog(Me)

            If result = System.Windows.Forms.DialogResult.OK Then
                Me.txtChangeMethod.Text = Me.saveFileDialog1.FileName
            End If
        Catch er As Exception
            Errors.WriteToErrorLog(er.Message, er.StackTrace, er.Source, True)
        End Try
    End Sub

    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.txtPath.Text = server.Path

            ' None of these search loops exits early, so if several items share the text, the last
            ' one wins. If no item matches, the combo keeps whatever selection it already had.
            For idx As Integer = 0 To cboLoggingLevel.Items.Count - 1

                If cboLoggingLevel.Items(idx).DisplayText.ToString() = server.LoggingLevel Then
                    cboLoggingLevel.SelectedIndex = idx
                End If

            Next

            For idx As Integer = 0 To cboDisplayLevel.Items.Count - 1

                If cboDisplayLevel.Items(idx).DisplayText.ToString() = server.SendEventLevel Then
                    cboDisplayLevel.SelectedIndex = idx
                End If

            Next

            ' Maps the three access flags to a single choice. Only five combinations are handled.
            ' Any other combination, such as WRQ and overwrite on while RRQ is off, selects no
            ' File Access item.
            If server.AllowRRQ = False AndAlso server.AllowWRQ = False AndAlso server.AllowWRQOverwrite = False Then
                For idx As Integer = 0 To cboFileAccess.Items.Count - 1

                    If cboFileAccess.Items(idx).DisplayText.ToString() = "No Access" Then
                        cboFileAccess.SelectedIndex = idx
                    End If

                Next
            ElseIf server.AllowRRQ = True AndAlso server.AllowWRQ = False AndAlso server.AllowWRQOverwrite = False Then
                For idx As Integer = 0 To cboFileAccess.Items.Count - 1

                    If cboFileAccess.Items(idx).DisplayText.ToString() = "Read Only" Then
                        cboFileAccess.SelectedIndex = idx
                    End If

                Next
            ElseIf server.AllowRRQ = False AndAlso server.AllowWRQ = True AndAlso server.AllowWRQOverwrite = False Then
                For idx As Integer = 0 To cboFileAccess.Items.Count - 1

                    If cboFileAccess.Items(idx).DisplayText.ToString() = "Write" Then
                        cboFileAccess.SelectedIndex = idx
                    End If

                Next
            ElseIf server.AllowRRQ = True AndAlso server.AllowWRQ = True AndAlso server.AllowWRQOverwrite = False Then
                For idx As Integer = 0 To cboFileAccess.Items.Count - 1

                    If cboFileAccess.Items(idx).DisplayText.ToString() = "Read and Write" Then
                        cboFileAccess.SelectedIndex = idx
                    End If

                Next
            ElseIf server.AllowRRQ = True AndAlso server.AllowWRQ = True AndAlso server.AllowWRQOverwrite = True Then
                For idx As Integer = 0 To cboFileAccess.Items.Count - 1

                    If cboFileAccess.Items(idx).DisplayText.ToString() = "Read and Overwrite" Then
                        cboFileAccess.SelectedIndex = idx
                    End If

                Next
            End If

            txtResend.Text = server.ResendIntervalSeconds.ToString()
            txtTimeout.Text = server.TimeoutSeconds.ToString()

            Dim select_Logging_Method As String = ""
            ' Element 0 of LoggingMethod holds a logger class name, translated here into the
            ' combo's display text. An unrecognised name leaves the text empty, so the loop below
            ' finds no item to select.
            Select Case server.LoggingMethod(0)

                Case "NSpring.Logging.Loggers.WindowsEventLogger"
                    select_Logging_Method = "Windows Event"
                Case "NSpring.Logging.Loggers.FileLogger"
                    select_Logging_Method = "Text File"
                Case "NSpring.Logging.Loggers.StreamLogger"
                    select_Logging_Method = "XML File"
                Case "NSpring.Logging.Loggers.DatabaseLogger"
                    select_Logging_Method = "SQL"
                Case "NSpring.Logging.Loggers.EmailLogger"
                    select_Logging_Method = "Email"

            End Select

            ' When this selection raises SelectionChanged, the handler above shows the label and
            ' fields that suit the method. That happens before txtChangeMethod is filled on the
            ' next step.
            For idx As Integer = 0 To cboLoggingMethod.Items.Count - 1

                If cboLoggingMethod.Items(idx).DisplayText.ToString() = select_Logging_Method Then
                    cboLoggingMethod.SelectedIndex = idx
                End If

            Next

            ' The saved target of the logging method (log name, connection string, path or email settings).
            Me.txtChangeMethod.Text = server.LoggingMethod(1)

            ' Defaults to the client executable in the application's startup folder. A
            ' TFTPClientPath value stored under regkey replaces that default, but only when both
            ' the key and the value exist.
            Dim tftP_Path As String = Application.StartupPath + "\TFTPUtil Client GUI.exe"
            If Not regkey Is Nothing AndAlso Not regkey.GetValue("TFTPClientPath") Is Nothing Then
                tftP_Path = regkey.GetValue("TFTPClientPath").ToString()
            End If


        Catch er As Exception
            Errors.WriteToErrorLog(er.Message, er.StackTrace, er.Source, True)
        End Try


    End Sub


End Class
End Namespace
