''' <summary>
''' Main form of a theme chooser that lists the Infragistics .isl style files in the user's Styles
''' folder, previews the one picked, and saves it as the default for the other tools. Load fills the
''' list, selects the saved style, and reads an on/off flag from Apsstyle.xml. Selecting a list item
''' loads that style at once. The save handlers then write the choice as "AppStyle" in Settings.xml
''' and the flag as "ONorOFF" in Apsstyle.xml. The text of btnAppstylingONOFF holds the current
''' on/off state, and curentdefault holds the base name of the saved style.
''' </summary>
Public Class Mainform


    Public curentdefault As String

    Private Sub Mainform_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        FormClosingCode()

    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim currentappstyle As String
        Try



            'sets path for xml
            UserAppData.Main_AppPath()
            ' The first-run setup that the other parts' starts do (settings folder, styles).
            CheckUserAppData()
            ' Settings.xml is read only after CheckUserAppData, so a first run still finds the
            ' folder and style files it expects.
            Dim INI As New INI(UserAppData.SettingsPath + "\GlobalSettings\Settings.xml")


            'get path for all xmls and make list of belonging to combobox
            Dim resorter As System.IO.FileInfo
            Dim splitintwo As Array
            For Each foundFile As String In System.IO.Directory.GetFiles(UserAppData.SettingsPath + "\Styles")
                resorter = New System.IO.FileInfo(foundFile)
                ' Only the part before the first dot is kept, so "NR4Blue(default).isl" is listed
                ' as "NR4Blue(default)", and "a.b.isl" would be listed as just "a".
                splitintwo = Split(resorter.Name, ".")
                ListBox1.Items.Add(splitintwo(0))
            Next

            Dim Themessplit As Array
            ' If the key is absent, "NR4Blue.isl" is returned, and the next line maps it to the
            ' copied default file.
            currentappstyle = INI.GetSettings("General", "AppStyle", "NR4Blue.isl", GetType(String))
            ' Setup copies the default NR4Blue.isl as NR4Blue(default).isl, as mainModule.Load knows.
            If currentappstyle = "NR4Blue.isl" Then currentappstyle = "NR4Blue(default).isl"
            Themessplit = Split(currentappstyle, ".")
            Dim index As Integer
            For index = 0 To ListBox1.Items.Count - 1
                Dim currentxml = ListBox1.Items.Item(index).ToString
                ' Setting SelectedIndex raises SelectedValueChanged, which loads the matching
                ' style, so the saved theme is previewed as soon as the form opens.
                If currentxml = Themessplit(0) Then
                    ListBox1.SelectedIndex = index
                End If
            Next
            curentdefault = Themessplit(0)


            'sets path for xml
            UserAppData.Main_AppPath()
            Dim TheAppstylemfolder As String = UserAppData.SettingsPath + "\GlobalSettings\Apsstyle.xml"
            Dim appstyle As New INI(TheAppstylemfolder)

            'text datareader
            Dim datatext As String = appstyle.GetSettings("General", "ONorOFF", "False", GetType(String))
            ' CBool accepts the "True"/"False" strings that appstylingOn writes; any other text
            ' throws, and the Catch below logs it.
            If CBool(datatext) = True Then
                btnAppstylingONOFF.Text = "Turn Appstyling Off"
            ElseIf CBool(datatext) = False Then
                btnAppstylingONOFF.Text = "Turn Appstyling On"
                ' Selecting "NoAppstyling" overrides the saved theme in the list and, through
                ' SelectedValueChanged, loads NoAppstyling.isl.
                ListBox1.SelectedItem = "NoAppstyling"

            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        Try
            Application.Exit()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub ListBox1_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedValueChanged

        Try
            ' Each item maps back to Styles\<item>.isl, the reverse of the split done in Load. If
            ' nothing is selected, ToString throws and the error is logged.
            If ListBox1.SelectedItem.ToString = "NoAppstyling" Then
                Infragistics.Win.AppStyling.StyleManager.Load(UserAppData.SettingsPath + "\Styles\NoAppstyling.isl")
            Else
                Dim currentskin As String
                currentskin = ListBox1.SelectedItem.ToString
                Infragistics.Win.AppStyling.StyleManager.Load(UserAppData.SettingsPath + "\Styles\" + currentskin + ".isl")
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try


    End Sub

    Private Sub btnSetDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' Both branches do the same thing: saving a default always turns appstyling on, even
            ' when "NoAppstyling" is picked.
            If ListBox1.SelectedItem.ToString <> "NoAppstyling" Then
                If btnAppstylingONOFF.Text <> "Turn Appstyling Off" Then
                    appstylingOn(True)
                End If
            ElseIf ListBox1.SelectedItem.ToString = "NoAppstyling" Then
                If btnAppstylingONOFF.Text <> "Turn Appstyling Off" Then
                    appstylingOn(True)
                End If
            End If
            'set default 
            Dim currentskin As String
            currentskin = saveappstyle()

            MessageBox.Show(currentskin + " Skin Succesfully Set as Default.", "Default Set", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub btnRevertDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRevertDefault.Click

        Try

            ' saveappstyle later overwrites this with the selected item's name,
            ' "NR4Blue(default)".
            curentdefault = "NR4Blue"

            ' Selecting the item loads the default style before it is saved.
            ListBox1.SelectedItem = "NR4Blue(default)"
            appstylingOn(True)
            saveappstyle()
            MessageBox.Show("Default succesfully set to garlaVo Defualt Theme.", "Default Set", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception

            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try


    End Sub



    ''' <summary>
    ''' The method has no Try block, so any failure passes up to the caller's Catch. It returns the
    ''' bare item name for the callers' messages. It stores name + ".isl", so Load's split finds the
    ''' item again directly.
    ''' </summary>
    Public Function saveappstyle()

        Dim INI As New INI(UserAppData.SettingsPath + "\GlobalSettings\Settings.xml")
        'savedefault sets currently selected skin to default
        Dim currentskin As String
        currentskin = ListBox1.SelectedItem.ToString
        curentdefault = currentskin
        Dim currentdefault As String = currentskin + ".isl"
        INI.WriteSettings("General", "AppStyle", currentdefault, GetType(String))
        Return currentskin
    End Function



    ''' <summary>
    ''' The button text is the only in-memory on/off state; other handlers compare against these
    ''' exact strings. The method writes the flag to Apsstyle.xml but does not load or unload a
    ''' style.
    ''' </summary>
    Public Sub appstylingOn(ByVal Appstyle_ON As Boolean)

        Dim TheAppstylemfolder As String = UserAppData.SettingsPath + "\GlobalSettings\Apsstyle.xml"
        Dim appstyle As New INI(TheAppstylemfolder)

        If Appstyle_ON = True Then
            btnAppstylingONOFF.Text = "Turn Appstyling Off"
            appstyle.WriteSettings("General", "ONorOFF", "True", GetType(String))
        ElseIf Appstyle_ON = False Then
            btnAppstylingONOFF.Text = "Turn Appstyling On"
            appstyle.WriteSettings("General", "ONorOFF", "False", GetType(String))
        End If

    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try
            ' The "File" and "Help" keys do nothing; "Exit" goes through Application.Exit, which
            ' raises FormClosing and so runs FormClosingCode.
            Select Case e.Tool.Key

                Case "File"
                    Exit Select
                Case "Help"

                Case "Exit"
                    Application.Exit()
                Case "About"
                    About.Show()
                Case "Contents"
                    LoadHelpFile()
            End Select
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the same AppStyle key as saveappstyle but leaves the on/off flag and button text
    ''' unchanged.
    ''' </summary>
    Private Sub btnApplySkin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            'apply to all skin
            Dim sysinipth As String
            sysinipth = UserAppData.SettingsPath + "\GlobalSettings\Settings.xml"

            Dim xmlwriterFirstchange As New INI(sysinipth)
            Dim currentskin As String = ListBox1.SelectedItem.ToString
            Dim FirstChange As String = currentskin + ".isl"

            xmlwriterFirstchange.WriteSettings("General", "AppStyle", FirstChange, GetType(String))

            MessageBox.Show(currentskin + " Skin Succesfully Set to all Tools.", "Apply Skin to All", MessageBoxButtons.OK, MessageBoxIcon.Information)
            curentdefault = currentskin
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Try
            'savedefault sets currently selected skin to default
            Dim currentskin As String
            ' The flag currently shown on the button is written again before saving, so the file
            ' matches what the user sees on exit.
            If btnAppstylingONOFF.Text = "Turn Appstyling Off" Then
                appstylingOn(True)
            Else
                appstylingOn(False)
            End If

            currentskin = saveappstyle()
            ' Exit comes only after both writes; if either write throws, the Catch logs it and the
            ' form stays open.
            Application.Exit()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try


    End Sub

    Private Sub btnAppstylingONOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAppstylingONOFF.Click

        Try

            ' Only the flag is toggled. The previewed style stays loaded until another list
            ' selection.
            If btnAppstylingONOFF.Text = "Turn Appstyling On" Then
                appstylingOn(True)

            ElseIf btnAppstylingONOFF.Text = "Turn Appstyling Off" Then
                appstylingOn(False)

            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This follows the same steps as btnSetDefault_Click, without a Try block.
        If ListBox1.SelectedItem.ToString <> "NoAppstyling" Then
            If btnAppstylingONOFF.Text <> "Turn Appstyling Off" Then
                appstylingOn(True)
            End If
        ElseIf ListBox1.SelectedItem.ToString = "NoAppstyling" Then
            If btnAppstylingONOFF.Text <> "Turn Appstyling Off" Then
                appstylingOn(True)
            End If
        End If
        'set default 
        Dim currentskin As String
        currentskin = saveappstyle()

        MessageBox.Show(currentskin + " Skin Succesfully Set as Default.", "Default Set", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
