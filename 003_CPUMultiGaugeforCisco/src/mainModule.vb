' Handles application startup and a set of shared helpers for the desktop toolkit. Load first
' checks the published version, then sets up per-user settings, the SQLite connection string and
' the visual style before the main form shows. On first run, CheckUserAppData builds the per-user
' settings tree by copying defaults from a template folder under Program Files and creating the
' main SQLite database from a schema script. ResetSqliteDB repeats the database part on demand.
' UserAppData.Main_AppPath is called before each routine here reads UserAppData.SettingsPath, and
' ConnectionString points at files beneath that path.
Imports System.Reflection
Imports System.Net
Imports System.Text
Imports System.IO
Module mainModule

    ''' <summary>
    ''' Chooses which of the two SQLite files under SettingsPath\SQLITE ConnectionString points at:
    ''' the main database built from the schema script, or the app database copied from the template
    ''' folder.
    ''' </summary>
    Enum ConnectionType
        Main_User_editable_Sql = 1
        Second_Not_User_editable_sql = 2
    End Enum

    ''' <summary>
    ''' Result of detectIPversion. Invalid is also returned for empty text, leftover colons,
    ''' digits-only text that is not a dotted quad, and any exception.
    ''' </summary>
    Enum AddressType
        Invalid = -1
        Host = 3
        IPv4 = 4
        IPv6 = 6
    End Enum
    ''' <summary>
    ''' Startup routine, ordered so SettingsPath is resolved and first-run files exist before any
    ''' settings file is read. Any failure still leaves the form titled and centred.
    ''' </summary>
    Sub Load()
        '----Check to see if they are running the correct version of N.E.T.----
        CheckVersion("1.0.8.0")
        '----------------------------------------------------------------------
        Dim verForUpdChk As String = "v1.08"
        ' CheckUserAppData must run before the INI reads below, because on first run it is what
        ' copies Apsstyle.xml and Settings.xml into GlobalSettings.
        Try
            '- Configures the user specific settings.
            UserAppData.Main_AppPath()
            '- If there isn't a Version1dot08.txt file in AppData
            '-Then It will configure the settings.
            CheckUserAppData()
            'Configures the sqlite connection string.
            ConnString()
            'Sets the SettingsPath.
            Dim SettingsPath = UserAppData.SettingsPath
            'Creates an instance of the apps ini.
            Dim intaps = New INI(UserAppData.SettingsPath & "\GlobalSettings\Apsstyle.xml")
            'Reads the value of ONorOFF.
            Dim onOff As String = intaps.GetSettings("General", "ONorOFF", "False", GetType(String))
            'Check's that value and if it's true.
            If onOff = True Then
                'If it's true then Gets the name of the apps style.
                Dim intsettings = New INI(SettingsPath & "\GlobalSettings\Settings.xml")
                ' Falls back to NR4Blue.isl when the AppStyle key is absent.
                Dim stylenameload As String = intsettings.GetSettings("General", "AppStyle", "NR4Blue.isl", GetType(String))
                ' CheckUserAppData saves the bundled NR4Blue.isl into Styles as
                ' NR4Blue(default).isl, so the plain name is remapped here; otherwise the load
                ' below would look for a file that first-run setup never writes.
                If stylenameload = "NR4Blue.isl" Then stylenameload = "NR4Blue(default).isl"
                ' Loads the app style from the file.
                Infragistics.Win.AppStyling.StyleManager.Load(SettingsPath & "\Styles\" & stylenameload)
                'Changes the mainforms background color to go with the correct theme.
                With My.Forms.MainForm
                    ' Only these style names change the background; any other style, such as
                    ' NoAppstyling.isl, leaves the form's existing BackColor.
                    Select Case stylenameload
                        Case "RubberBlack.isl"
                            .BackColor = Color.Black
                        Case "NR4Blue.isl", "NR4Blue(default).isl"
                            .BackColor = Color.CornflowerBlue
                        Case "RedPlanet.isl"
                            .BackColor = Color.DarkRed
                    End Select
                End With
            End If
            'Changes the forms text to include the version number.
            With My.Forms.MainForm
                .Text &= " " & verForUpdChk.ToString
            End With
            'Positions the form in the center of the screen.
            My.Forms.MainForm.StartPosition = FormStartPosition.CenterScreen
        Catch ex As System.Exception
            ' Repeats the title change and centring so the form looks the same even when settings
            ' or style loading throws. The exception is then logged rather than rethrown, so
            ' startup continues.
            With My.Forms.MainForm
                .Text &= " " & verForUpdChk.ToString
            End With
            'Positions the form in the center of the screen.
            My.Forms.MainForm.StartPosition = FormStartPosition.CenterScreen
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        End Try
        '------------------
    End Sub
    ''' <summary>
    ''' Wraps the data source in double quotes so a settings path containing spaces stays one value,
    ''' e.g. SettingsPath C:\Users\me\App gives data source="C:\Users\me\App\SQLITE\garlaVo". Any
    ''' value other than Second_Not_User_editable_sql, including an undefined enum value, yields the
    ''' main garlaVo file.
    ''' </summary>
    Function ConnectionString(ByVal Type As ConnectionType) As String
        If Type = ConnectionType.Second_Not_User_editable_sql Then
            Return "data source=" & ControlChars.Quote.ToString & UserAppData.SettingsPath.ToString & "\SQLITE\garlaVo_App" & ControlChars.Quote.ToString
        Else
            Return "data source=" & ControlChars.Quote.ToString & UserAppData.SettingsPath.ToString & "\SQLITE\garlaVo" & ControlChars.Quote.ToString
        End If
    End Function
    ''' <summary>
    ''' Persists the main database's connection string into user settings so other code can read
    ''' My.Settings.ConnectionString. It depends on SettingsPath, which Load sets earlier through
    ''' Main_AppPath.
    ''' </summary>
    Sub ConnString()
        '----Stores the connection string to the Program Files apps user.config file.----
        My.Settings.ConnectionString = ConnectionString(ConnectionType.Main_User_editable_Sql).ToString
        My.Settings.Save()
    End Sub
    Sub FormClosingCode()
        Try
        Catch
            End
        End Try
    End Sub
    Sub SubmitFeedback()
        ' MessageBox.Show returns a DialogResult, which is kept here as its Integer value and
        ' compared back against DialogResult.Yes.
        Dim resultomondialog As Integer = MessageBox.Show("Would you like to open your web browser to our feedback page now?", "Submit Feedback?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If resultomondialog = DialogResult.Yes Then
            ' Passes the main form's title, which Load has extended with the version label, and
            ' the assembly version as query values. Process.Start hands the address to the shell's
            ' default handler.
            System.Diagnostics.Process.Start("www.toolkit-maker.example/fb/fb.asp?P=" & My.Forms.MainForm.Text & "&V=" & My.Application.Info.Version.ToString)
        End If
    End Sub
    ''' <summary>
    ''' First-run setup keyed on a marker file. If SettingsPath\Version1dot08.txt is missing, it
    ''' builds the per-user folder tree and copies defaults from the template folder. The marker is
    ''' created only as the last step, so if any copy throws, the exception is logged, no marker
    ''' exists, and the routine runs again on the next launch.
    ''' </summary>
    Sub CheckUserAppData()
        ' Renaming this marker makes every existing user rerun setup, because the check looks only
        ' for a file with this exact name.
        Dim AppDataMark As String = "Version1dot08"
        Try
            UserAppData.Main_AppPath()
            Dim SPath As String
            SPath = UserAppData.SettingsPath
            If File.Exists(SPath & "\" & AppDataMark.ToString & ".txt") = False Then
                '-- Display Configuring Messagebox ---
                MessageBox.Show("It appears to be your first time running this application. GARLAVO Network Engineer's Toolkit will now configure user specific settings.", "Configuring User Specific Settings", MessageBoxButtons.OK, MessageBoxIcon.Information)
                '--------------------------------------
                Dim STAPath As String
                STAPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
                ' Template folder that every default file is copied from. A missing source file
                ' throws and stops setup before the marker is written.
                STAPath = STAPath & "\GARLAVO\Network Engineers Toolkit\TempAppData\GARLAVO\NetworkEngineersToolkit"
                '- Create SettingsPath.
                System.IO.Directory.CreateDirectory(SPath)
                '- Create GlobalSettings Path.
                System.IO.Directory.CreateDirectory(SPath & "\GlobalSettings")
                '- Create ErrorLogFiles path.
                System.IO.Directory.CreateDirectory(SPath & "\ErrorLogFiles")
                '- Create Sqlite path.
                System.IO.Directory.CreateDirectory(SPath & "\SQLITE")
                '- Create Styles path.
                System.IO.Directory.CreateDirectory(SPath & "\Styles")
                '- Create Traceroute path.
                System.IO.Directory.CreateDirectory(SPath & "\Traceroute\googleearth")
                System.IO.Directory.CreateDirectory(SPath & "\Traceroute\googlemap")
                System.IO.Directory.CreateDirectory(SPath & "\Traceroute\microsoftvisualearth")
                '-- Copy default GlobalSettings Folder To SettingsPath.
                '- Copy Apsstyle.xml
                System.IO.File.Copy(STAPath & "\GlobalSettings\Apsstyle.xml", SPath & "\GlobalSettings\Apsstyle.xml", True)
                '- Copy Settings.xml
                System.IO.File.Copy(STAPath & "\GlobalSettings\Settings.xml", SPath & "\GlobalSettings\Settings.xml", True)
                '- Copy DefaultSNMPSettings.xml
                System.IO.File.Copy(STAPath & "\GlobalSettings\DefaultSNMPSettings.xml", SPath & "\GlobalSettings\DefaultSNMPSettings.xml", True)
                '-- Copy Default Sqlite Database to SettingsPath.
                Create3dSNMP_DB(ConnectionString(ConnectionType.Main_User_editable_Sql).ToString)
                ' The main database is generated from the schema script, while the app database is
                ' copied from the template. Every copy passes True to overwrite, so rerunning
                ' setup after a partial failure replaces earlier files instead of failing on them.
                System.IO.File.Copy(STAPath & "\SQLITE\garlaVo_App", SPath & "\SQLITE\garlaVo_App", True)
                '- Copy Default Styles Folder to SettingsPath.
                System.IO.File.Copy(STAPath & "\Styles\NoAppstyling.isl", SPath & "\Styles\NoAppstyling.isl", True)
                ' The bundled NR4Blue.isl is saved under a different name here, which is why Load
                ' maps the NR4Blue.isl setting to NR4Blue(default).isl.
                System.IO.File.Copy(STAPath & "\Styles\NR4Blue.isl", SPath & "\Styles\NR4Blue(default).isl", True)
                System.IO.File.Copy(STAPath & "\Styles\RedPlanet.isl", SPath & "\Styles\RedPlanet.isl", True)
                System.IO.File.Copy(STAPath & "\Styles\RubberBlack.isl", SPath & "\Styles\RubberBlack.isl", True)
                '- Copy Default Traceroute_MVE Folder To SettingsPath.
                '- Copy Default Traceroute Google earth
                System.IO.File.Copy(STAPath & "\Traceroute\googleearth\Copy of KML_DEFAULT.kml", SPath & "\Traceroute\googleearth\Copy of KML_DEFAULT.kml", True)
                System.IO.File.Copy(STAPath & "\Traceroute\googleearth\GE_Default.kml", SPath & "\Traceroute\googleearth\GE_Default.kml", True)
                System.IO.File.Copy(STAPath & "\Traceroute\googleearth\GE_Default_2.kml", SPath & "\Traceroute\googleearth\GE_Default_2.kml", True)
                System.IO.File.Copy(STAPath & "\Traceroute\googleearth\GE_OutPut.kml", SPath & "\Traceroute\googleearth\GE_OutPut.kml", True)
                System.IO.File.Copy(STAPath & "\Traceroute\googleearth\KML_DEFAULT.txt", SPath & "\Traceroute\googleearth\KML_DEFAULT.txt", True)
                System.IO.File.Copy(STAPath & "\Traceroute\googleearth\Lat_Long_Filled.txt", SPath & "\Traceroute\googleearth\Lat_Long_Filled.txt", True)
                '- Copy Default Traceroute Google Maps
                System.IO.File.Copy(STAPath & "\Traceroute\googlemap\Google_Map_START.htm", SPath & "\Traceroute\googlemap\Google_Map_START.htm", True)
                System.IO.File.Copy(STAPath & "\Traceroute\googlemap\GoogleMap.html", SPath & "\Traceroute\googlemap\Google_Map_START.html", True)
                System.IO.File.Copy(STAPath & "\Traceroute\googlemap\GoogleMap.html", SPath & "\Traceroute\googlemap\GoogleMap.html", True)
                System.IO.File.Copy(STAPath & "\Traceroute\googlemap\GoogleMapBase.txt", SPath & "\Traceroute\googlemap\GoogleMapBase.txt", True)
                '- Copy Default Traceroute Microsoft Visual Earth
                System.IO.File.Copy(STAPath & "\Traceroute\microsoftvisualearth\MVE_End.html", SPath & "\Traceroute\microsoftvisualearth\MVE_End.html", True)
                System.IO.File.Copy(STAPath & "\Traceroute\microsoftvisualearth\MVE_FORMLOAD.html", SPath & "\Traceroute\microsoftvisualearth\MVE_FORMLOAD.html", True)
                System.IO.File.Copy(STAPath & "\Traceroute\microsoftvisualearth\MVE_Start.html", SPath & "\Traceroute\microsoftvisualearth\MVE_Start.html", True)
                System.IO.File.Copy(STAPath & "\Traceroute\microsoftvisualearth\MVEMapBase.txt", SPath & "\Traceroute\microsoftvisualearth\MVEMapBase.txt", True)
                '- Create a txt file so we don't run this routine again.
                System.IO.File.Create(SPath & "\" & AppDataMark.ToString & ".txt").Close()
            End If
        Catch ex As Exception
            ' Logs and returns without rethrowing, so Load continues with whatever files exist.
            Errors.WriteToErrorLog(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds both SQLite files: it deletes them, regenerates the main database from the schema
    ''' script, then copies the app database from the template folder. File.Delete does not throw
    ''' for a missing file, so a reset also works when a database was never created.
    ''' </summary>
    Sub ResetSqliteDB()
        Try
            UserAppData.Main_AppPath()
            Dim SPath As String
            SPath = UserAppData.SettingsPath
            Dim STAPath As String
            STAPath = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
            STAPath = STAPath & "\GARLAVO\Network Engineers Toolkit\TempAppData\GARLAVO\NetworkEngineersToolkit"
            Dim f1, f2 As String
            ' Same file paths that ConnectionString builds, but without the quotes, since
            ' File.Delete takes a bare path.
            f1 = UserAppData.SettingsPath.ToString & "\SQLITE\garlaVo"
            f2 = UserAppData.SettingsPath.ToString & "\SQLITE\garlaVo_App"
            'Delete current sqlite db.
            File.Delete(f1)
            File.Delete(f2)
            'Re-Create sqlite db.
            Create3dSNMP_DB(ConnectionString(ConnectionType.Main_User_editable_Sql).ToString)
            'Copy default sqlite db to the users settings path.
            File.Copy(STAPath & "\SQLITE\garlaVo_App", SPath & "\SQLITE\garlaVo_App", True)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the whole schema script and runs it as one command against the given connection
    ''' string. The script is opened by relative name, so it resolves against the process's current
    ''' directory, not SettingsPath. Any failure, including a missing script, is logged and
    ''' swallowed, so callers carry on even if no tables were created.
    ''' </summary>
    Public Sub Create3dSNMP_DB(ByVal ConnectionString As String)
        Try
            Dim SchemaSQL As String = ""
            Using TextReader As System.IO.StreamReader = New System.IO.StreamReader("garlavo_bck.sql")
                SchemaSQL = (TextReader.ReadToEnd())
            End Using
            Using SQLiteConnection As System.Data.SQLite.SQLiteConnection = New System.Data.SQLite.SQLiteConnection()
            SQLiteConnection.ConnectionString = ConnectionString
            SQLiteConnection.Open()
            Dim SQLiteCommand As System.Data.SQLite.SQLiteCommand = SQLiteConnection.CreateCommand()
            SQLiteCommand.CommandText = SchemaSQL
            Dim rowsUpdated As Integer = SQLiteCommand.ExecuteNonQuery()
            SQLiteCommand.Dispose()
            SQLiteConnection.Close()
            End Using
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Converts hex digit text by prefixing VB's &amp;H literal marker and letting CLng parse it,
    ''' e.g. "FF" becomes "&amp;HFF" and then 255. With no As clause the function returns Object,
    ''' and the function name briefly holds the prefixed string before the Long is returned.
    ''' </summary>
    Function hextoint(ByVal Hex As String)
        hextoint = "&H" & Hex.ToString

        Dim num2 As Long
        num2 = CLng(hextoint)

        Return num2
    End Function
    ''' <summary>
    ''' Classifies address text by trying patterns in a fixed order: dotted IPv4, full eight-group
    ''' IPv6, compressed IPv6, then two forms with an embedded IPv4 tail. Anything left that
    ''' contains a colon is Invalid, anything with an ASCII letter is Host, and the rest is Invalid.
    ''' A Nothing argument throws on Contains and lands in the Catch as Invalid.
    ''' </summary>
    Function detectIPversion(ByVal IPaddress As String) As AddressType
        'REF IP ADDRESS REGULAR EXPRESSIONS: Http://www.regexlib.com

        Try
            ' Drops an IPv6 zone suffix before matching, e.g. "fe80::1%12" becomes "fe80::1". A
            ' leading % leaves an empty string, which the next check rejects.
            If IPaddress.Contains("%") Then
                IPaddress = Mid(IPaddress, 1, InStr(IPaddress, "%") - 1)
            End If
            If IPaddress = "" Then
                Return AddressType.Invalid
            End If
            If IPaddress = "..." Then
                Return AddressType.Invalid
            End If

            Dim reg As New System.Text.RegularExpressions.Regex("\A(25[0-5]|2[0-4]\d|[0-1]?\d?\d)(\.(25[0-5]|2[0-4]\d|[0-1]?\d?\d)){3}\z")

            If reg.IsMatch(IPaddress) Then
                Return AddressType.IPv4
            End If

            ' valid IPv6 addres
            reg = New System.Text.RegularExpressions.Regex("\A(?:[0-9a-fA-F]{1,4}:){7}[0-9a-fA-F]{1,4}\z")
            If reg.IsMatch(IPaddress) Then
                Return AddressType.IPv6
            End If

            ' valid IPv6 address " case 5 " (fe80::223:dfff:febe:f252)
            reg = New System.Text.RegularExpressions.Regex("\A((?:[0-9A-Fa-f]{1,4}(?::[0-9A-Fa-f]{1,4})*)?)::((?:[0-9A-Fa-f]{1,4}(?::[0-9A-Fa-f]{1,4})*)?)\z")
            ' Accepts a single :: with any number of groups on either side, including "::" alone
            ' and "fe80::223:dfff:febe:f252"; the pattern checks shape, not total group count.
            If reg.IsMatch(IPaddress) Then
                Return AddressType.IPv6
            End If

            ' valid IPv6 address 
            reg = New System.Text.RegularExpressions.Regex("\A((?:[0-9A-Fa-f]{1,4}:){6,6})(25[0-5]|2[0-4]\d|[0-1]?\d?\d)(\.(25[0-5]|2[0-4]\d|[0-1]?\d?\d)){3}\z")
            If reg.IsMatch(IPaddress) Then
                Return AddressType.IPv6
            End If

            ' valid IPv6 address case 4 (::ffff:192.0.2.42)
            reg = New System.Text.RegularExpressions.Regex("\A((?:[0-9A-Fa-f]{1,4}(?::[0-9A-Fa-f]{1,4})*)?)::((?:[0-9A-Fa-f]{1,4}:)*)(25[0-5]|2[0-4]\d|[0-1]?\d?\d)(\.(25[0-5]|2[0-4]\d|[0-1]?\d?\d)){3}\z")
            If reg.IsMatch(IPaddress) Then
                Return AddressType.IPv6
            End If
            ' A colon at this point means the text looked like IPv6 but failed every pattern, so
            ' it is not treated as a host name.
            If IPaddress.Contains(":") Then
                Return AddressType.Invalid
            End If

            ' Return host if the ipaddress contains invalid characters or letters
            reg = New System.Text.RegularExpressions.Regex("[a-z]")
            If reg.Match(IPaddress).Length <> 0 Then
                Return AddressType.Host
            End If
            reg = New System.Text.RegularExpressions.Regex("[A-Z]")
            If reg.Match(IPaddress).Length <> 0 Then
                Return AddressType.Host
            End If
            Return AddressType.Invalid
        Catch ex As Exception
            Return AddressType.Invalid
        End Try

    End Function
    ''' <summary>
    ''' Opens the help file by relative name through the shell, so it resolves against the current
    ''' directory; any failure is silently ignored.
    ''' </summary>
    Public Sub LoadHelpFile()
        Try
            System.Diagnostics.Process.Start("garlavo.chm")
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Downloads a version string from the vendor's server and compares it part by part with
    ''' CurVersion; it offers the download site only when the server's version is higher. Any
    ''' failure, such as no network, a non-numeric part or fewer than four dot-separated parts, is
    ''' swallowed, so startup continues with no prompt.
    ''' </summary>
    Sub CheckVersion(ByVal CurVersion As String)
        Try
            'Create a requestS to the file on the server
            Dim fileReq As WebRequest = WebRequest.Create("http://www.toolkit-maker.example/downloads/NETStandardVersion.txt")

            'make the request, get the response stream 
            Dim respS As WebResponse = fileReq.GetResponse
            'Define size and encoding of the Byte-array
            Dim byteCount As Integer = 0
            ' The body is read in 128-byte chunks and decoded as ASCII, and Read returning 0 marks
            ' the end of the stream.
            Const buffSize As Integer = 128
            Dim buffer As Byte() = New Byte(buffSize - 1) {}

            Dim bin As Stream = respS.GetResponseStream()

            ' Instantiate and fill the buffer and position variables.
            byteCount = bin.Read(buffer, 0, buffSize)
            Dim builder = New StringBuilder("")
            ' Copy the buffer to the builder for output.
            While byteCount <> 0
                builder.Append(Encoding.ASCII.GetString(buffer, 0, byteCount))
                byteCount = bin.Read(buffer, 0, buffSize)
            End While
            bin.Close()
            respS.Close()

            Dim CurArray As Array = Split(CurVersion, ".")
            Dim NewArray As Array = Split(builder.ToString, ".")
            Dim IsTrue As Boolean = True
            For i As Integer = 0 To 3
                ' IsTrue becomes False when the first part that differs is lower locally than on
                ' the server.
                If CInt(Trim(CurArray(i).ToString)) < CInt(Trim(NewArray(i).ToString)) Then
                    IsTrue = False
                    Exit For
                ElseIf CInt(Trim(CurArray(i).ToString)) > CInt(Trim(NewArray(i).ToString)) Then
                    Exit For
                End If
            Next
            If IsTrue = False Then
                'Give option to download a new version.
                If MessageBox.Show("A newer version of N.E.T. Standard is available." & ControlChars.NewLine & _
                               "Current Version: " & CurVersion.ToString & ControlChars.NewLine & _
                               "Newer Version: " & builder.ToString & ControlChars.NewLine & _
                               "Would you like to go to toolkit-maker.example to download the latest version of N.E.T. Standard?", _
                               "Newer Version of N.E.T. Standard Available", _
                               MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    System.Diagnostics.Process.Start("http://www.toolkit-maker.example/")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
End Module
Class Connection
    ''' <summary>
    ''' Pings three hosts in turn with a 1500 ms timeout each and returns True at the first reply,
    ''' so a complete failure waits about 4.5 seconds. With no As clause the Boolean is returned as
    ''' Object, and any exception from a ping also gives False.
    ''' </summary>
    Public Function IsConnectedToInternet()
        Try
            If My.Computer.Network.Ping("toolkit-maker.example", 1500) = False Then
                If My.Computer.Network.Ping("Microsoft.com", 1500) = False Then
                    If My.Computer.Network.Ping("Google.com", 1500) = False Then
                        Return False
                    Else
                        Return True
                    End If
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Catch
            Return False
        End Try
    End Function

End Class
