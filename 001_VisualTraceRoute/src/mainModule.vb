' Runs startup and first-run setup for the main form and holds shared helpers. Load checks the
' published version, makes sure per-user folders exist (CheckUserAppData fills them from the
' install folder on first run, keyed by a marker file), saves the connection string, and applies a
' saved style before setting the title. In the shown code, the user database garlaVo is built from
' a SQL script by Create3dSNMP_DB, while garlaVo_App is copied from the install folder, both at
' first run and in ResetSqliteDB. ConnectionString builds the quoted SQLite path for either
' database. detectIPversion sorts a string into IPv4, IPv6, host name or invalid.
Imports System.Text.RegularExpressions

Module mainModule
    ''' <summary>
    ''' Code to be executed when the Main Form loads.
    ''' </summary>
    Sub Load()
        ''''CHECK THE VERSION AGAINST THE LATEST PUBLISHED VERSION AND OFFER THE DOWNLOAD IF NOT LATEST.
        Mainmodule.CheckVersion("1.0.8.0")
        ' Added to the form title after a space, on both the success path and the error path.
        Dim strDisplayVersion As String = "v1.08"
        Try
            ''''CREATE AND INITIALIZE NEW INI OBJECT. 
            UserAppData.Main_AppPath()
            ' Must run before anything reads files under SettingsPath, because on first run it
            ' creates the folders and copies the settings and style files read just below.
            CheckUserAppData()
            ' Runs after first-run setup, so the saved connection string points at a database that
            ' has already been created.
            ConnString()
            Dim TheInitializer As String = UserAppData.SettingsPath
            ''''GRAB THE APSSTYLE SETTINGS
            Dim objIniApp As New INI(UserAppData.SettingsPath + "\GlobalSettings\Apsstyle.xml")
            ' "False" is passed as the default argument, so styling stays off unless the setting
            ' turns it on.
            Dim OnOrOff As String = CType(objIniApp.GetSettings("General", "ONorOFF", "False", GetType(String)), String)
            If OnOrOff = True Then
                '''STYLE LOAD THE MAIN FORM.
                Dim objIni As New INI(TheInitializer & "\GlobalSettings\Settings.xml")
                Dim AppStyle As String = CType(objIni.GetSettings("General", "AppStyle", "NR4Blue.isl", GetType(String)), String)
                ' First-run setup copies NR4Blue.isl into the Styles folder under the name
                ' NR4Blue(default).isl, so the saved name is mapped to the copied file name before
                ' loading.
                If AppStyle = "NR4Blue.isl" Then AppStyle = "NR4Blue(default).isl"
                Infragistics.Win.AppStyling.StyleManager.Load(TheInitializer + "\Styles\" + AppStyle)
                ' Only these three style names change the back color; any other style keeps the
                ' form's existing color.
                Select Case AppStyle
                    '''' THIS IS JUST ONE OF MANY OF THE WAYS TO DO IT.
                    Case "RubberBlack.isl"
                        MainForm.BackColor = Color.Black
                    Case "NR4Blue(default).isl"
                        MainForm.BackColor = Color.CornflowerBlue
                    Case "RedPlanet.isl"
                        MainForm.BackColor = Color.DarkRed
                End Select
            End If

            MainForm.Text &= (" " & strDisplayVersion.ToString)
            MainForm.StartPosition = FormStartPosition.CenterScreen
        Catch ex As Exception
            ' The title and position are also set here, so the form still shows the version and
            ' opens centered when styling or setup throws.
            MainForm.Text &= (" " & strDisplayVersion.ToString)
            MainForm.StartPosition = FormStartPosition.CenterScreen
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        End Try

    End Sub
    Public Enum ConnectionType
        Main_User_editable_Sql = 1
        Second_Not_User_editable_sql = 2
    End Enum
    ''' <summary>
    ''' Second_Not_User_editable_sql selects garlaVo_App; every other value selects garlaVo. The
    ''' path is quoted so spaces in it are kept.
    ''' </summary>
    Function ConnectionString(ByVal Type As ConnectionType) As String
        If Type = ConnectionType.Second_Not_User_editable_sql Then
            ' The path sits in the SQLITE folder that CheckUserAppData creates under SettingsPath.
            ' For example, a settings path of C:\Data gives data
            ' source="C:\Data\SQLITE\garlaVo_App".
            ConnectionString = "data source=" & ControlChars.Quote.ToString & UserAppData.SettingsPath.ToString & "\SQLITE\garlaVo_App" & ControlChars.Quote.ToString
        Else
            ConnectionString = "data source=" & ControlChars.Quote.ToString & UserAppData.SettingsPath.ToString & "\SQLITE\garlaVo" & ControlChars.Quote.ToString
        End If
    End Function
    Public Sub ConnString()
        ' 1 is Main_User_editable_Sql, so the saved setting points at garlaVo.
        My.Settings.ConnectionString = Mainmodule.ConnectionString(1).ToString
        ' Persists the value to the user settings, so it survives a restart.
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Code to be executed it the form is shutting down and the closing event is not canceled.
    ''' </summary>
    Public Sub FormClosingCode()
        Try

        Catch
            End
        End Try
    End Sub
    Sub SubmitFeedback()
        If MessageBox.Show("Would you like to open your web browser to our feedback page now?", "Submit Feedback?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = MsgBoxResult.Yes Then
            ' The form title, which Load extends with the display version, and the assembly
            ' version are passed as the two query parameters.
            System.Diagnostics.Process.Start("www.netvendor.example/fb/fb.asp?P=" & MainForm.Text & "&V=" & My.Application.Info.Version.ToString)
        End If
    End Sub
    Public Sub CheckUserAppData()
        ' The marker file is named after this value, so a different value makes setup run again,
        ' even for users who already completed it.
        Dim CheckFile As String = "Version1dot08"
        Try
            'Get Application Path
            Main_AppPath()
            Dim TheInitializer As String = UserAppData.SettingsPath
            ' If the marker exists, setup has already completed and nothing is touched.
            If System.IO.File.Exists(TheInitializer & "\" & CheckFile.ToString & ".txt") Then
                Exit Sub
            Else
                MessageBox.Show("It appears to be your first time running this application. GARLAVO Network Engineer's Toolkit will now configure user specific settings.", "Configuring User Specific Settings", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                Dim InstallLoc As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
                InstallLoc = InstallLoc & "\GARLAVO\Network Engineers Toolkit\TempAppData\GARLAVO\NetworkEngineersToolkit"

                ' Creating a folder that already exists does not throw, so a rerun after a failed
                ' setup gets past these calls.
                System.IO.Directory.CreateDirectory(TheInitializer)
                System.IO.Directory.CreateDirectory(TheInitializer & "\GlobalSettings")
                System.IO.Directory.CreateDirectory(TheInitializer & "\ErrorLogFiles")
                System.IO.Directory.CreateDirectory(TheInitializer & "\SQLITE")
                System.IO.Directory.CreateDirectory(TheInitializer & "\Styles")
                System.IO.Directory.CreateDirectory(TheInitializer & "\Traceroute\googleearth")
                System.IO.Directory.CreateDirectory(TheInitializer & "\Traceroute\googlemap")
                System.IO.Directory.CreateDirectory(TheInitializer & "\Traceroute\microsoftvisualearth")

                ' The marker is written after all copying, so if a copy throws, the marker
                ' is not created and setup is repeated on the next run.
                '''''' COPY FILES HERE.
                System.IO.File.Copy(InstallLoc & "\GlobalSettings\Apsstyle.xml", TheInitializer & "\GlobalSettings\Apsstyle.xml", True)
                System.IO.File.Copy(InstallLoc & "\GlobalSettings\Settings.xml", TheInitializer & "\GlobalSettings\Settings.xml", True)
                System.IO.File.Copy(InstallLoc & "\GlobalSettings\DefaultSNMPSettings.xml", TheInitializer & "\GlobalSettings\DefaultSNMPSettings.xml", True)
                ' The user database is built from the SQL script rather than copied; only
                ' garlaVo_App comes from the install folder.
                Mainmodule.Create3dSNMP_DB(Mainmodule.ConnectionString(1).ToString)
                System.IO.File.Copy(InstallLoc & "\SQLITE\garlaVo_App", TheInitializer & "\SQLITE\garlaVo_App", True)

                System.IO.File.Copy(InstallLoc & "\Styles\NoAppstyling.isl", TheInitializer & "\Styles\NoAppstyling.isl", True)
                ' Load looks for the default style under this renamed file name.
                System.IO.File.Copy(InstallLoc & "\Styles\NR4Blue.isl", TheInitializer & "\Styles\NR4Blue(default).isl", True)
                System.IO.File.Copy(InstallLoc & "\Styles\RedPlanet.isl", TheInitializer & "\Styles\RedPlanet.isl", True)
                System.IO.File.Copy(InstallLoc & "\Styles\RubberBlack.isl", TheInitializer & "\Styles\RubberBlack.isl", True)

                System.IO.File.Copy(InstallLoc & "\Traceroute\googleearth\Copy of KML_DEFAULT.kml", TheInitializer & "\Traceroute\googleearth\Copy of KML_DEFAULT.kml", True)
                System.IO.File.Copy(InstallLoc & "\Traceroute\googleearth\GE_Default.kml", TheInitializer & "\Traceroute\googleearth\GE_Default.kml", True)
                System.IO.File.Copy(InstallLoc & "\Traceroute\googleearth\GE_Default_2.kml", TheInitializer & "\Traceroute\googleearth\GE_Default_2.kml", True)
                System.IO.File.Copy(InstallLoc & "\Traceroute\googleearth\GE_OutPut.kml", TheInitializer & "\Traceroute\googleearth\GE_OutPut.kml", True)
                System.IO.File.Copy(InstallLoc & "\Traceroute\googleearth\KML_DEFAULT.txt", TheInitializer & "\Traceroute\googleearth\KML_DEFAULT.txt", True)
                System.IO.File.Copy(InstallLoc & "\Traceroute\googleearth\Lat_Long_Filled.txt", TheInitializer & "\Traceroute\googleearth\Lat_Long_Filled.txt", True)

                System.IO.File.Copy(InstallLoc & "\Traceroute\googlemap\Google_Map_START.htm", TheInitializer & "\Traceroute\googlemap\Google_Map_START.htm", True)
                System.IO.File.Copy(InstallLoc & "\Traceroute\googlemap\GoogleMap.html", TheInitializer & "\Traceroute\googlemap\Google_Map_START.html", True)
                System.IO.File.Copy(InstallLoc & "\Traceroute\googlemap\GoogleMap.html", TheInitializer & "\Traceroute\googlemap\GoogleMap.html", True)
                System.IO.File.Copy(InstallLoc & "\Traceroute\googlemap\GoogleMapBase.txt", TheInitializer & "\Traceroute\googlemap\GoogleMapBase.txt", True)

                System.IO.File.Copy(InstallLoc & "\Traceroute\microsoftvisualearth\MVE_End.html", TheInitializer & "\Traceroute\microsoftvisualearth\MVE_End.html", True)
                System.IO.File.Copy(InstallLoc & "\Traceroute\microsoftvisualearth\MVE_FORMLOAD.html", TheInitializer & "\Traceroute\microsoftvisualearth\MVE_FORMLOAD.html", True)
                System.IO.File.Copy(InstallLoc & "\Traceroute\microsoftvisualearth\MVE_Start.html", TheInitializer & "\Traceroute\microsoftvisualearth\MVE_Start.html", True)
                System.IO.File.Copy(InstallLoc & "\Traceroute\microsoftvisualearth\MVEMapBase.txt", TheInitializer & "\Traceroute\microsoftvisualearth\MVEMapBase.txt", True)
                System.IO.File.Create(TheInitializer & "\" & CheckFile.ToString & ".txt").Close()

            End If
        Catch ex As Exception
            ' Any failed copy ends setup here without writing the marker, so the user sees the
            ' first-run message again on the next start.
            WriteToErrorLog(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds both databases in the same way as first-run setup: it deletes both files, recreates
    ''' garlaVo from the script, then copies garlaVo_App from the install folder.
    ''' </summary>
    Public Sub ResetSqliteDB()
        Try
            'Get Application Path
            Main_AppPath()
            Dim TheInitializer As String = UserAppData.SettingsPath
            Dim InstallLoc As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
            InstallLoc = InstallLoc & "\GARLAVO\Network Engineers Toolkit\TempAppData\GARLAVO\NetworkEngineersToolkit"
            Dim UserdbLoc As String = UserAppData.SettingsPath.ToString & "\SQLITE\garlaVo"
            Dim Appdb As String = UserAppData.SettingsPath.ToString & "\SQLITE\garlaVo_App"
            ' File.Delete does not throw when the file is missing, so a reset also works after a
            ' database has already been removed.
            System.IO.File.Delete(UserdbLoc)
            System.IO.File.Delete(Appdb)

            'create db in SQLITE Dir.
            Mainmodule.Create3dSNMP_DB(Mainmodule.ConnectionString(1).ToString)
            System.IO.File.Copy(InstallLoc & "\SQLITE\garlaVo_App", TheInitializer & "\SQLITE\garlaVo_App", True)
        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try

    End Sub
    ''' <summary>
    ''' Creates or fills the database named in the connection string by running a SQL script file as
    ''' one command. The script is read from a path relative to the current working directory.
    ''' </summary>
    Public Sub Create3dSNMP_DB(ByVal ConnectionString As String)
        Try
            'Open and Read sql text file into memory
            Dim Sql As String = ""
            Dim result As Integer
            Using sr As New System.IO.StreamReader("garlavo_bck.sql")
                ' The whole script is read into memory before the connection opens, so a missing
                ' script file throws before any database file is touched.
                Sql = sr.ReadToEnd
            End Using

            Dim conn As New System.Data.SQLite.SQLiteConnection()
            Dim sqlcmd As System.Data.SQLite.SQLiteCommand = Nothing
            Try
                conn.ConnectionString = ConnectionString
                conn.Open()

                sqlcmd = conn.CreateCommand()
                'Use previously read sql text for creating the sqlite database
                sqlcmd.CommandText = Sql
                result = sqlcmd.ExecuteNonQuery()
            Finally
                If sqlcmd IsNot Nothing Then sqlcmd.Dispose()
                conn.Close()
            End Try

        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub
    Public Enum AddressType
        Invalid = -1
        Host = 3
        IPv4 = 4
        IPv6 = 6
    End Enum
    Public Function hextoint(ByVal Hex As String)
        ' The &H prefix makes CLng read the text as hexadecimal; for example, "FF" becomes "&HFF",
        ' which gives 255. Text that is not valid hex makes CLng throw, and the function has no
        ' handler for that.
        Dim st As String = "&H" & Hex.ToString
        Dim myLong As Long
        myLong = CLng(st)   ' Only hex to convert it to int.
        ' The function has no declared return type, so the Long is returned as Object.
        Return myLong
    End Function
    ''' <summary>
    ''' Tests run in a fixed order: IPv4, then four IPv6 shapes, then a colon check, then letters
    ''' for a host name. A Nothing argument throws on Contains and ends up as Invalid through the
    ''' Catch.
    ''' </summary>
    Public Function detectIPversion(ByVal IPaddress As String) As AddressType
        ' Regular Expressions to detect an IP
        Const regexIPv4 As String = "\A(25[0-5]|2[0-4]\d|[0-1]?\d?\d)(\.(25[0-5]|2[0-4]\d|[0-1]?\d?\d)){3}\z"
        Const regexIPv6_1 As String = "\A(?:[0-9a-fA-F]{1,4}:){7}[0-9a-fA-F]{1,4}\z"
        Const regexIPv6_2 As String = "\A((?:[0-9A-Fa-f]{1,4}(?::[0-9A-Fa-f]{1,4})*)?)::((?:[0-9A-Fa-f]{1,4}(?::[0-9A-Fa-f]{1,4})*)?)\z"
        Const regexIPv6_3 As String = "\A((?:[0-9A-Fa-f]{1,4}:){6,6})(25[0-5]|2[0-4]\d|[0-1]?\d?\d)(\.(25[0-5]|2[0-4]\d|[0-1]?\d?\d)){3}\z"
        Const regexIPv6_4 As String = "\A((?:[0-9A-Fa-f]{1,4}(?::[0-9A-Fa-f]{1,4})*)?)::((?:[0-9A-Fa-f]{1,4}:)*)(25[0-5]|2[0-4]\d|[0-1]?\d?\d)(\.(25[0-5]|2[0-4]\d|[0-1]?\d?\d)){3}\z"

        Try
            ' Strip % and everything after if it exists
            If IPaddress.Contains("%") Then
                ' Drops a zone suffix. For "fe80::1%12", InStr gives 8, so the first 7 characters,
                ' "fe80::1", are kept. A leading % leaves an empty string, which the blank check
                ' below rejects.
                IPaddress = Mid(IPaddress, 1, InStr(IPaddress, "%") - 1)
            End If

            ' return if blank
            If IPaddress = "" Then Return AddressType.Invalid
            If IPaddress = "..." Then Return AddressType.Invalid

            Dim myRegex As Regex

            ' Check for an IPv4 address
            myRegex = New Regex(regexIPv4)
            If myRegex.IsMatch(IPaddress) Then Return AddressType.IPv4

            ' This is a clear IPv6 address 
            ' a:b:c:d:e:f:g:h (8 groups of 16 bit hex values)
            myRegex = New Regex(regexIPv6_1)
            If myRegex.IsMatch(IPaddress) Then Return AddressType.IPv6

            ' Less clear cut address types follow.

            ' Check for the :: pattern at the start
            myRegex = New Regex(regexIPv6_2)
            ' Matches compressed forms with one double colon and optional groups on each side,
            ' such as "fe80::1" or just "::".
            If myRegex.IsMatch(IPaddress) Then Return AddressType.IPv6

            ' Check a:b:c:d:e:f:i.i.i.i
            myRegex = New Regex(regexIPv6_3)
            If myRegex.IsMatch(IPaddress) Then Return AddressType.IPv6

            ' Check for something like a:b:c:d:e:f::i.i.i.i
            myRegex = New Regex(regexIPv6_4)
            If myRegex.IsMatch(IPaddress) Then Return AddressType.IPv6

            ' By now we should have covered all pattern for IPv6. If we see
            ' a colon at this point then we will see it as an invalid IPv6
            ' pattern.
            If IPaddress.Contains(":") Then Return AddressType.Invalid

            ' If not IPv4 or IPv6 then the final test must be host
            ' If there are lowercase letters then consider it a host
            myRegex = New Regex("[a-z]")
            ' A non-empty match means at least one lowercase letter is present, so "server01" or
            ' "10.0.0.a" counts as a host.
            If myRegex.Match(IPaddress).Length <> 0 Then Return AddressType.Host

            ' Check for uppercase letters since hosts can have uppercase letters
            myRegex = New Regex("[A-Z]")
            If myRegex.Match(IPaddress).Length <> 0 Then Return AddressType.Host

            Return AddressType.Invalid

        Catch ex As Exception
            Return AddressType.Invalid
        End Try
    End Function
    Sub LoadHelpFile()
        Try
            ' Opens the help file through its shell file association, using a path relative to the
            ' working directory; any failure is ignored.
            System.Diagnostics.Process.Start("garlavo.chm")
        Catch
        End Try
    End Sub
    Public Sub CheckVersion(ByVal CurVersion As String)
        Dim myWebRequest As System.Net.WebRequest
        Dim myWebResponse As System.Net.WebResponse = Nothing
        Dim myStream As System.IO.Stream
        Dim ReadBuffer() As [Byte]
        Dim sb As System.Text.StringBuilder
        Dim Current As Array
        Dim NewVersion As Array
        Dim Success As Boolean
        Try
            'Code to check for Updates.
            myWebRequest = System.Net.WebRequest.Create("http://www.netvendor.example/downloads/NETStandardVersion.txt")
            myWebResponse = myWebRequest.GetResponse()
            Dim count As Integer = 0
            ReDim ReadBuffer(127)
            myStream = myWebResponse.GetResponseStream()
            ' The response is read in 128-byte chunks and decoded as ASCII until Read returns 0.
            count = myStream.Read(ReadBuffer, 0, 128)
            sb = New Text.StringBuilder("")

            While count <> 0
                sb.Append(Text.Encoding.ASCII.GetString(ReadBuffer, 0, count))
                count = myStream.Read(ReadBuffer, 0, 128)
            End While
            myStream.Close()
            myWebResponse.Close()
            Current = Split(CurVersion, ".")
            NewVersion = Split(sb.ToString, ".")
            Success = True
            For i As Integer = 0 To 3
                If CInt(Trim(Current(i).ToString)) < CInt(Trim(NewVersion(i).ToString)) Then
                    Success = False
                    Exit For
                ElseIf CInt(Trim(Current(i).ToString)) > CInt(Trim(NewVersion(i).ToString)) Then
                    Exit For
                End If
            Next
            If Success = False Then
                If MessageBox.Show("A newer version of N.E.T. Standard is available." & vbNewLine & "Current Version: " & CurVersion.ToString & vbNewLine & "Newer Version: " & sb.ToString & vbNewLine & "Would you like to go to netvendor.example to download the latest version of N.E.T. Standard?", "Newer Version of N.E.T. Standard Available", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    System.Diagnostics.Process.Start("http://www.netvendor.example/")
                End If
            End If
        Catch ex As Exception
        Finally
            ' Runs even when reading or parsing throws, so the response is closed on every path
            ' after it was obtained.
            If myWebResponse IsNot Nothing Then myWebResponse.Close()
        End Try
    End Sub
End Module
