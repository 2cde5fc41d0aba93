' Startup and support routines for the main form. Load runs the steps in order: it checks the web
' for a newer release, sets up the per-user data folder on first run, saves the SQLite connection
' string and applies an optional style before setting the form title. Each setup routine reads
' SettingsPath only after calling Main_AppPath, and every path below is built from that folder.
' ConnectionString picks one of two SQLite files there. CheckUserAppData and ResetSqliteDB both
' rebuild the main database through Create3dSNMP_DB and copy the second one from the install
' folder. detectIPversion sorts address text into IPv4, IPv6, host name or invalid using regular
' expressions.
Option Explicit On
Imports Microsoft.VisualBasic
Imports System
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Diagnostics
Imports System.Drawing
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Net

Module mainModule  
    ''' <summary>
    ''' Selects which of the two SQLite files ConnectionString points at; only
    ''' Second_Not_User_editable_sql picks the app file, and any other value falls through to the
    ''' main file.
    ''' </summary>
    Public Enum ConnectionType

        Main_User_editable_Sql = 1

        Second_Not_User_editable_sql = 2
    End Enum
    ''' <summary>
    ''' The order matters: the per-user folder and its settings files must exist before the
    ''' Apsstyle.xml and Settings.xml reads below, or those reads fail on their first run.
    ''' </summary>
    Sub Load()


        'Checks to see if this is the latest version of N.E.T. Standard to update main form
        CheckVersion("1.0.8.0")

        'WRITE APPVERSION FOR FORM TITLE


        Dim appversion As String = "v1.08"
        ' Any failure inside this block goes to the Catch, which still sets the title and
        ' centring, so the form opens either way.
        Try

            'Get the default local app data folder
            Main_AppPath()

            ' no text label window in this function
            CheckUserAppData()

            ' Stores the main database string before anything else needs it.
            Call ConnString()

            Dim path As String = SettingsPath

            Dim xmlset As New INI(SettingsPath + "\GlobalSettings\Apsstyle.xml")

            ' Reads the styling switch as text with a default of "False"; the CType below turns
            ' "True" or "False" into a Boolean, and any other text throws into the Catch.
            Dim apsstyle As String = CStr(xmlset.GetSettings("General", "ONorOFF", "False", GetType(String)))

            If CType(apsstyle, Boolean) Then


                Dim chioce As New INI(path + "\GlobalSettings\Settings.xml")

                ' NR4Blue.isl is the fallback when no style is saved.
                Dim style As String = CStr(chioce.GetSettings("General", "AppStyle", "NR4Blue.isl", GetType(String)))

                ' CheckUserAppData copies NR4Blue.isl into the Styles folder under the name
                ' NR4Blue(default).isl, so the saved name must be changed to that before loading.
                ' Without this step the file would not be found.
                If style = "NR4Blue.isl" Then
                    style = "NR4Blue(default).isl"
                End If

                Infragistics.Win.AppStyling.StyleManager.Load(path + "\Styles\" + style)

                'Background Color

                With mainForm

                    ' Only these three styles change the back colour; any other style, such as
                    ' NoAppstyling.isl, leaves the form's colour as it was.
                    Select Case style

                        Case "RubberBlack.isl"

                            .BackColor = Color.Black

                        Case "NR4Blue(default).isl"

                            .BackColor = Color.CornflowerBlue

                        Case "RedPlanet.isl"

                            .BackColor = Color.DarkRed

                    End Select

                End With


            End If

            ' The version text is appended to whatever title the form already has, for example
            ' "Toolkit" becomes "Toolkit v1.08".
            mainForm.Text = mainForm.Text + " " + appversion.ToString

            mainForm.StartPosition = FormStartPosition.CenterScreen


        Catch ex As Exception

            mainForm.Text = mainForm.Text + " " + appversion.ToString

            mainForm.StartPosition = FormStartPosition.CenterScreen

            ' The error is logged without stopping startup.
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)

        End Try


    End Sub

    ''' <summary>
    ''' Builds a SQLite "data source" string with the file path in double quotes so that spaces in
    ''' the folder survive. For example, with SettingsPath "C:\Users\a b\Data" and
    ''' Main_User_editable_Sql, the result is data source="C:\Users\a b\Data\SQLITE\garlaVo".
    ''' </summary>
    Public Function ConnectionString(ByVal [Type] As ConnectionType) As String

        If [Type] = ConnectionType.Second_Not_User_editable_sql Then

            Dim cnstrngApp = "data source=" + Chr(34).ToString + SettingsPath.ToString + "\SQLITE\garlaVo_App" + Chr(34).ToString

            Return cnstrngApp

        End If

        Dim cnstrng = "data source=" + Chr(34).ToString + SettingsPath.ToString + "\SQLITE\garlaVo" + Chr(34).ToString

        Return cnstrng

    End Function

    ''' <summary>
    ''' The string is written to My.Settings and saved, so it is kept between runs and other code
    ''' can read it from there.
    ''' </summary>
    Public Sub ConnString()

        'connection string for this application
        My.Settings.ConnectionString = ConnectionString(ConnectionType.Main_User_editable_Sql).ToString

        My.Settings.Save()

    End Sub

    Public Sub FormClosingCode()

        Try

        Catch ex As Exception

            End

        End Try

    End Sub

    Public Enum AddressType
        Invalid = -1
        Host = 3
        IPv4 = 4
        IPv6 = 6
    End Enum

    ''' <summary>
    ''' Opens the feedback page only after the user answers Yes. The P parameter carries the main
    ''' form title, which Load has already extended with the version text, and V carries the
    ''' assembly version.
    ''' </summary>
    Public Sub SubmitFeedback()

        Dim msgboxvar2 = MessageBox.Show("Would you like to open your web browser to our feedback page now?", "Submit Feedback?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)


        If msgboxvar2 = vbYes Then


            Process.Start("www.garlavo.example/fb/fb.asp?P=" + mainForm.Text + "&V=" + My.Application.Info.Version.ToString)

        End If

    End Sub

    ''' <summary>
    ''' First-run setup. The per-user folder counts as set up only when a marker file named after
    ''' this release exists, so a release with a new marker name runs setup again over the existing
    ''' files.
    ''' </summary>
    Sub CheckUserAppData()

        ' Gives the marker file name Version1dot08.txt inside the settings folder.
        Dim strUserAppData As String = "Version1dot08"

        Try

            'Tries to detect what user app data has been assigned which will be used as settings path
            Main_AppPath()
            Dim userappdatafolder As String = SettingsPath

            'Checks for version file
            If Not System.IO.File.Exists(userappdatafolder + "\" + strUserAppData.ToString + ".txt") Then

                System.Windows.Forms.MessageBox.Show("It appears to be your first time running this application. GARLAVO Network Engineer's Toolkit will now configure user specific settings.", "Configuring User Specific Settings", Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' All source files come from the TempAppData tree under Program Files.
                Dim progrfiles As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)

                progrfiles += "\GARLAVO\Network Engineers Toolkit\TempAppData\GARLAVO\NetworkEngineersToolkit"

                ' The marker file is created after every copy. If a copy fails, the error is
                ' logged and the next start runs setup again.
                Call IO.Directory.CreateDirectory(userappdatafolder)

                ' Each folder is created before any copy into it, because File.Copy does not
                ' create missing folders. CreateDirectory does nothing when the folder already
                ' exists, so running this again is harmless.
                Call IO.Directory.CreateDirectory(userappdatafolder + "\GlobalSettings")
                Call IO.Directory.CreateDirectory(userappdatafolder + "\ErrorLogFiles")
                Call IO.Directory.CreateDirectory(userappdatafolder + "\SQLITE")
                Call IO.Directory.CreateDirectory(userappdatafolder + "\Styles")

                'Traceroute Directory Setting
                Call IO.Directory.CreateDirectory(userappdatafolder + "\Traceroute\googleearth")
                Call IO.Directory.CreateDirectory(userappdatafolder + "\Traceroute\googlemap")
                Call IO.Directory.CreateDirectory(userappdatafolder + "\Traceroute\microsoftvisualearth")

                'Global Settings Files
                Call File.Copy(progrfiles + "\GlobalSettings\Apsstyle.xml", userappdatafolder + "\GlobalSettings\Apsstyle.xml", True)
                Call File.Copy(progrfiles + "\GlobalSettings\Settings.xml", userappdatafolder + "\GlobalSettings\Settings.xml", True)
                Call File.Copy(progrfiles + "\GlobalSettings\DefaultSNMPSettings.xml", userappdatafolder + "\GlobalSettings\DefaultSNMPSettings.xml", True)

                'SQL FILES
                Call Create3dSNMP_DB(ConnectionString(ConnectionType.Main_User_editable_Sql).ToString)
                ' The main database is built from the SQL script instead of copied, while the app
                ' database is copied as a finished file. Every copy overwrites, so a repeat run
                ' replaces earlier copies.
                Call File.Copy(progrfiles + "\SQLITE\garlaVo_App", userappdatafolder + "\SQLITE\garlaVo_App", True)

                'Styles Files
                Call File.Copy(progrfiles + "\Styles\NoAppstyling.isl", userappdatafolder + "\Styles\NoAppstyling.isl", True)
                ' This rename is the one that Load relies on when it maps NR4Blue.isl to
                ' NR4Blue(default).isl.
                Call File.Copy(progrfiles + "\Styles\NR4Blue.isl", userappdatafolder + "\Styles\NR4Blue(default).isl", True)
                Call File.Copy(progrfiles + "\Styles\RedPlanet.isl", userappdatafolder + "\Styles\RedPlanet.isl", True)
                Call File.Copy(progrfiles + "\Styles\RubberBlack.isl", userappdatafolder + "\Styles\RubberBlack.isl", True)


                'TRACEROUTE FILES
                Call File.Copy(progrfiles + "\Traceroute\googleearth\Copy of KML_DEFAULT.kml", userappdatafolder + "\Traceroute\googleearth\Copy of KML_DEFAULT.kml", True)
                Call File.Copy(progrfiles + "\Traceroute\googleearth\GE_Default.kml", userappdatafolder + "\Traceroute\googleearth\GE_Default.kml", True)
                Call File.Copy(progrfiles + "\Traceroute\googleearth\GE_Default_2.kml", userappdatafolder + "\Traceroute\googleearth\GE_Default_2.kml", True)
                Call File.Copy(progrfiles + "\Traceroute\googleearth\GE_OutPut.kml", userappdatafolder + "\Traceroute\googleearth\GE_OutPut.kml", True)
                Call File.Copy(progrfiles + "\Traceroute\googleearth\KML_DEFAULT.txt", userappdatafolder + "\Traceroute\googleearth\KML_DEFAULT.txt", True)
                Call File.Copy(progrfiles + "\Traceroute\googleearth\Lat_Long_Filled.txt", userappdatafolder + "\Traceroute\googleearth\Lat_Long_Filled.txt", True)
                Call File.Copy(progrfiles + "\Traceroute\googlemap\Google_Map_START.htm", userappdatafolder + "\Traceroute\googlemap\Google_Map_START.htm", True)
                Call File.Copy(progrfiles + "\Traceroute\googlemap\GoogleMap.html", userappdatafolder + "\Traceroute\googlemap\Google_Map_START.html", True)
                Call File.Copy(progrfiles + "\Traceroute\googlemap\GoogleMap.html", userappdatafolder + "\Traceroute\googlemap\GoogleMap.html", True)
                Call File.Copy(progrfiles + "\Traceroute\googlemap\GoogleMapBase.txt", userappdatafolder + "\Traceroute\googlemap\GoogleMapBase.txt", True)
                Call File.Copy(progrfiles + "\Traceroute\microsoftvisualearth\MVE_End.html", userappdatafolder + "\Traceroute\microsoftvisualearth\MVE_End.html", True)
                Call File.Copy(progrfiles + "\Traceroute\microsoftvisualearth\MVE_FORMLOAD.html", userappdatafolder + "\Traceroute\microsoftvisualearth\MVE_FORMLOAD.html", True)
                Call File.Copy(progrfiles + "\Traceroute\microsoftvisualearth\MVE_Start.html", userappdatafolder + "\Traceroute\microsoftvisualearth\MVE_Start.html", True)
                Call File.Copy(progrfiles + "\Traceroute\microsoftvisualearth\MVEMapBase.txt", userappdatafolder + "\Traceroute\microsoftvisualearth\MVEMapBase.txt", True)

                'Version File
                File.Create(userappdatafolder + "\" + strUserAppData.ToString + ".txt").Close()

            End If

        Catch ex As Exception

            ' Any failed step skips the rest of setup, including the marker file, and is only
            ' logged.
            WriteToErrorLog(ex, False)

        End Try

    End Sub

    ''' <summary>
    ''' Restores both SQLite files to their installed state: it deletes them, rebuilds the main one
    ''' from the SQL script and copies the app one again from Program Files.
    ''' </summary>
    Sub ResetSqliteDB()

        Try

            'Tries to detect what user app data has been assigned which will be used as settings path
            Main_AppPath()
            Dim userappdatafolder As String = SettingsPath
            Dim ProgramFilesFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)

            ProgramFilesFolder += "\GARLAVO\Network Engineers Toolkit\TempAppData\GARLAVO\NetworkEngineersToolkit"

            'User app sqlite path to db file deletion later in sub
            Dim sqlitePathUserApp As String = SettingsPath.ToString() + "\SQLITE\garlaVo"
            Dim sqlitePathUserApp2 As String = SettingsPath.ToString() + "\SQLITE\garlaVo_App"

            'Delete Files
            Call File.Delete(sqlitePathUserApp)
            ' File.Delete does not throw when the file is already gone, so the reset also works
            ' after a partial failure.
            Call File.Delete(sqlitePathUserApp2)

            ' With the old file removed, the script runs against a fresh database file at the main
            ' connection string.
            Call Create3dSNMP_DB(ConnectionString(ConnectionType.Main_User_editable_Sql).ToString)
            Call File.Copy(ProgramFilesFolder + "\SQLITE\garlaVo_App", userappdatafolder + "\SQLITE\garlaVo_App", True)

        Catch ex As Exception

            WriteToErrorLog(ex, False)

        End Try

    End Sub

    ''' <summary>
    ''' Runs the whole SQL script as one command against the given connection. Errors are logged and
    ''' not rethrown, so callers such as CheckUserAppData carry on with their next copy.
    ''' </summary>
    Sub Create3dSNMP_DB(ByVal ConnectionString As String)


        Try

            Dim rowsAffected As Integer
            Dim strSQL As String = ""


            ' The script path is relative, so it resolves against the process's current working
            ' directory.
            Using sr As StreamReader = New StreamReader("garlavo_bck.sql")

                strSQL = sr.ReadToEnd()

            End Using

            Using cn As SQLite.SQLiteConnection = New SQLite.SQLiteConnection()
                cn.ConnectionString = ConnectionString
                cn.Open()

                Using cmd As SQLite.SQLiteCommand = cn.CreateCommand

                    ' The whole file goes into one command text, so the script may contain many
                    ' statements.
                    cmd.CommandText = strSQL
                    rowsAffected = cmd.ExecuteNonQuery()
                    cmd.Dispose()
                End Using
                cn.Close()
            End Using

        Catch ex As Exception

            WriteToErrorLog(ex, False)

        End Try

    End Sub

    ''' <summary>
    ''' Turns hex text into a Long by adding VB's "&amp;H" prefix and converting. For example, "FF"
    ''' becomes "&amp;HFF", which gives 255. Text that is not valid hex throws to the caller, since
    ''' nothing here catches it.
    ''' </summary>
    Function hextoint(ByVal Hex As String)

        Dim strVar As Object = "&H" + Hex.ToString

        Dim longVar As Long = CLng(strVar)

        Return longVar

    End Function

    ''' <summary>
    ''' The tests run in a fixed order: IPv4 first, then four IPv6 forms, then host names. Any
    ''' exception, such as Nothing as input, returns Invalid.
    ''' </summary>
    Public Function detectIPversion(ByVal IPaddress As String) As AddressType

        Try

            ' Removes a zone index first. For example, "fe80::1%12" becomes "fe80::1" before
            ' matching.
            If IPaddress.Contains("%") Then
                IPaddress = Mid(IPaddress, 1, InStr(IPaddress, "%") - 1)
            End If

            If IPaddress = "" Then
                Return AddressType.Invalid
            End If
            ' "..." is rejected outright.
            If IPaddress = "..." Then
                Return AddressType.Invalid
            End If
            Dim myreg As Regex
            Dim strregex As String

            'REGEX for IPv4 
            strregex = "\A(25[0-5]|2[0-4]\d|[0-1]?\d?\d)(\.(25[0-5]|2[0-4]\d|[0-1]?\d?\d)){3}\z"
            myreg = New Regex(strregex)

            If myreg.IsMatch(IPaddress) Then
                Return AddressType.IPv4
            End If

            'REGEX For IPv6
            strregex = "\A(?:[0-9a-fA-F]{1,4}:){7}[0-9a-fA-F]{1,4}\z"
            ' The full form needs exactly eight groups of one to four hex digits.
            myreg = New Regex(strregex)

            If myreg.IsMatch(IPaddress) Then
                Return AddressType.IPv6
            End If


            ' The compressed form allows groups on either side of a single "::". For example,
            ' "fe80::1" and "::" both match; the pattern does not limit the total group count.
            strregex = "\A((?:[0-9A-Fa-f]{1,4}(?::[0-9A-Fa-f]{1,4})*)?)" +
                "::((?:[0-9A-Fa-f]{1,4}(?::[0-9A-Fa-f]{1,4})*)?)\z"
            myreg = New Regex(strregex)


            If myreg.IsMatch(IPaddress) Then
                Return AddressType.IPv6
            End If

            strregex = "\A((?:[0-9A-Fa-f]{1,4}:){6,6})" +
                "(25[0-5]|2[0-4]\d|[0-1]?\d?\d)(\.(25[0-5]|2[0-4]\d|[0-1]?\d?\d)){3}\z"
            myreg = New Regex(strregex)


            If myreg.IsMatch(IPaddress) Then
                Return AddressType.IPv6
            End If

            strregex = "\A((?:[0-9A-Fa-f]{1,4}(?::[0-9A-Fa-f]{1,4})*)?)" +
"::((?:[0-9A-Fa-f]{1,4}:)*)(25[0-5]|2[0-4]\d|[0-1]?\d?\d)" +
"(\.(25[0-5]|2[0-4]\d|[0-1]?\d?\d)){3}\z"
            myreg = New Regex(strregex)

            If myreg.IsMatch(IPaddress) Then
                Return AddressType.IPv6
            End If
            ' Any text with a colon that matched no IPv6 pattern is invalid, so it cannot fall
            ' through to the host name test.
            If IPaddress.Contains(":") Then
                Return AddressType.Invalid
            End If
            ' Match.Length is 1 when a letter is found and 0 otherwise, and the If treats a
            ' nonzero value as True. So one lowercase or uppercase letter anywhere is enough to
            ' count as a host.
            myreg = New Regex("[a-z]")
            If myreg.Match(IPaddress).Length Then
                Return AddressType.Host
            End If
            myreg = New Regex("[A-Z]")
            If myreg.Match(IPaddress).Length Then
                Return AddressType.Host
            End If
            Return AddressType.Invalid

        Catch ex As Exception

            Return AddressType.Invalid

        End Try


    End Function

    ''' <summary>
    ''' Any failure to open the help file, such as the file not being found in the working
    ''' directory, is ignored.
    ''' </summary>
    Public Sub LoadHelpFile()

        Try

            Process.Start("garlavo.chm")

        Catch ex As Exception

            'Nothing here

        End Try

    End Sub

    ''' <summary>
    ''' Downloads the latest version text and compares it with CurVersion part by part. Any network
    ''' or parsing failure is swallowed, and then no prompt appears.
    ''' </summary>
    Public Sub CheckVersion(ByVal CurVersion As String)
        Try
            Dim request As WebRequest = WebRequest.Create("http://www.garlavo.example/downloads/NETStandardVersion.txt")

            Dim ver As New System.Text.StringBuilder("")
            Using response As WebResponse = request.GetResponse()
                Dim count As Integer = 0
                ' The response is read in 128-byte chunks, decoded as ASCII and joined, so a
                ' longer reply is still read in full.
                Dim buffer(127) As Byte
                Using readStream As Stream = response.GetResponseStream
                    count = readStream.Read(buffer, 0, buffer.Length)

                    Do While Not (count = 0)
                        ver.Append(System.Text.Encoding.ASCII.GetString(buffer, 0, count))
                        count = readStream.Read(buffer, 0, buffer.Length)
                    Loop
                End Using
            End Using

            Dim ArrVar1() As String
            ArrVar1 = Split(CurVersion, ".")
            Dim ArrVar2() As String
            ArrVar2 = Split(ver.ToString, ".")
            Dim blnCurVersion As Boolean = True

            Dim blnDecided As Boolean = False
            ' Both strings must have at least four dot-separated parts; fewer would throw on
            ' indexing and end in the Catch.
            For i As Integer = 0 To 3
                Dim intCur As Integer = CInt(Trim(ArrVar1(i).ToString))
                Dim intNew As Integer = CInt(Trim(ArrVar2(i).ToString))
                If Not blnDecided AndAlso intCur <> intNew Then
                    blnCurVersion = intCur > intNew
                    blnDecided = True
                End If
            Next

            ' When every part is equal, blnCurVersion keeps its starting True and no prompt is
            ' shown.
            If blnCurVersion = False Then
                If MessageBox.Show("A newer version of N.E.T. Standard is available." + vbNewLine + "Current Version: " + CurVersion.ToString + vbNewLine + "Newer Version: " + ver.ToString + vbNewLine + "Would you like to go to garlaVo.com to download the latest version of N.E.T. Standard?", "Newer Version of N.E.T. Standard Available", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    Process.Start("http://www.garlavo.example/")
                End If
            End If

        Catch ex As Exception

            'No code here

        End Try
    End Sub

End Module
