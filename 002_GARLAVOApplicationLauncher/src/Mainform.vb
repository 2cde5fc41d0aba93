' Runs a launcher window that reads an edition from the command line, builds an icon-and-caption
' tile for each tool that edition allows, and starts a chosen tool by running Splash.exe with that
' tool's key. On load, Form1_Load picks the edition and passes it through versionHandling to
' populatetype. populatetype fills the shared MasterInfo table, turns each filled slot into a tile
' through addcontrol, and adds six category pictures to flpCategory. Five of those category
' pictures each show one of ten group boxes and hide the other nine; the sixth asks whether to
' exit. A tool picture's click runs zPicturBox_click, which maps the picture's name back to its
' MasterInfo slot. The shared Picbx mouse handlers give every picture raised, inset and plain
' borders, and keep the last pressed category picture inset.
Imports Infragistics.Win

Public Class Mainform
    ''' <summary>
    ''' Runs once when the form loads and decides which feature set the launcher builds. Control
    ''' goes from the argument scan to versionHandling, then populatetype, and then to the group-box
    ''' reset and addHandlers. Those last steps sit outside the inner Try, so they still run when
    ''' edition parsing fails.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Version As String
        Dim versionnum As String
        Try
            Try
                Version = ""
                versionnum = ""

                ' Every argument is checked, so when several arguments match, the last matching
                ' one decides Version and versionnum.
                For i As Integer = 0 To (My.Application.CommandLineArgs.Count - 1)

                    Dim tmpversion As String

                    tmpversion = My.Application.CommandLineArgs(i)
                    tmpversion = LCase(tmpversion)
                    ' The match is a case-insensitive substring test. Demo is tested first, so an
                    ' argument holding both "demo" and "professional" counts as the demo edition.
                    If tmpversion.Contains("demo") Then
                        ' The split uses the original casing and expects an edition and a number
                        ' joined by "_". For example, "Professional_2.1" splits into
                        ' "Professional" and "2.1".
                        Dim vernum As Array = Split(My.Application.CommandLineArgs(i).ToString, "_")
                        Version = "Professional Demo"
                        ' An argument with no "_" gives a one-element array. Index 1 then throws,
                        ' and the inner Catch loads the standard tools instead.
                        versionnum = vernum(1).ToString

                    ElseIf tmpversion.Contains("standard") Then
                        Dim vernum As Array = Split(My.Application.CommandLineArgs(i).ToString, "_")
                        ' Here the edition text is kept as typed in the argument, in its original
                        ' casing, because versionHandling lowercases it again before testing.
                        Version = vernum(0).ToString
                        versionnum = vernum(1).ToString

                    ElseIf tmpversion.Contains("professional") Then
                        Dim vernum As Array = Split(My.Application.CommandLineArgs(i).ToString, "_")
                        Version = vernum(0).ToString
                        versionnum = vernum(1).ToString

                    End If
                Next

                ' For Developer environments, the value of version can be hard set 
                ' here in order to select the feature set of the application for testing.
                Version = "Standard"


                'If version is empty Due to the developer starting the application directly from its folder location then the version
                'will be set to the default setting, which is standard. A message will also be dispalyed telling the developer that 
                ' the application should be loaded from the start menu.
                If Version = "" Or Version = Nothing Then
                    ' This fallback uses "?.?" as the version number, and the Yes button opens a
                    ' bug-report page in the default browser.
                    Version = "Standard"
                    versionnum = "?.?"
                    If MessageBox.Show("This Applet must be loaded from the StartMenu or a shortcut created by the Installer. Due to this error the application launcher has reverted to Standard Edition. If this error persists please contact garlaVo. Press Yes to submit a bug report now, or No to continue without submitting a bug report.", "Invalid Parameter Error!", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                        Process.Start("www.garlavo.example/fb/fb.asp?P=ApplicationLauncherLight&V=NoParameter")

                    End If
                End If

                ' For Developer environments, the value of version can be hard set 
                ' here in order to select the feature set of the application for testing.
                versionnum = ""

                ' The title is built from whatever Version and versionnum hold at this point. With
                ' the assignments above, it reads as the Standard edition with an empty number.
                Me.Text = "garlaVo N.E.T. - " & Version.ToString & " " & versionnum.ToString
                ' populates the menu with controls based on the version passed.
                versionHandling(Version, versionnum)

            Catch ex As Exception

                ' Any exception in parsing or in the title or version steps lands here. The
                ' standard tool set is still built, but the title stays unchanged.
                populatetype("standard")
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)

            End Try
            ' This leaves grpbxLoad as the only visible group box after loading, which is the same
            ' state the "Main Page" tool and LBLINFO_Click restore.
            grpbxManaging.Visible = False
            grpbxTesting.Visible = False
            grpbxHostInfo.Visible = False
            grpbxIPtools.Visible = False
            grpbxLoad.Visible = True
            grpbxNetworkDiscovery.Visible = False
            grpbxmonitoring.Visible = False
            grpbxSecurity.Visible = False
            grpbxSettings.Visible = False
            grpbxSNMP.Visible = False
            ' addHandlers runs after populatetype, so it sees whatever controls exist by then.
            addHandlers()

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)


        End Try
    End Sub

    ''' <summary>
    ''' This method maps a free-form edition string onto one of the three exact lowercase keys that
    ''' populatetype compares against.
    ''' </summary>
    Sub versionHandling(ByVal Version As String, ByVal versionnum As String)
        Try
            Version = LCase(Version)
            ' Order matters: "professional demo" contains both words, and testing "demo" first
            ' sends it to the demo set. Any string with none of the three words falls through to
            ' standard.
            If Version.Contains("demo") Then
                populatetype("demo")
                Exit Sub
            ElseIf Version.Contains("standard") Then
                populatetype("standard")
                Exit Sub
            ElseIf Version.Contains("professional") Then
                populatetype("professional")
                Exit Sub
            Else
                'No detectable version found, auto-revert to standard.
                populatetype("standard")
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' This handler shows only the network-discovery group box. Each of these category handlers
    ''' assigns all ten boxes, so a new group box must be added to every handler or it can stay
    ''' visible beside another.
    ''' </summary>
    Private Sub picbxNetDiscovery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            grpbxManaging.Visible = False
            grpbxTesting.Visible = False
            grpbxLoad.Visible = False
            grpbxHostInfo.Visible = False
            grpbxIPtools.Visible = False
            grpbxNetworkDiscovery.Visible = True
            grpbxmonitoring.Visible = False
            grpbxSecurity.Visible = False
            grpbxSettings.Visible = False
            grpbxSNMP.Visible = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' populatetype attaches this handler to the monitoring category picture.
    ''' </summary>
    Private Sub picbxNetMonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            grpbxManaging.Visible = False
            grpbxTesting.Visible = False
            grpbxLoad.Visible = False
            grpbxHostInfo.Visible = False
            grpbxIPtools.Visible = False
            grpbxNetworkDiscovery.Visible = False
            grpbxmonitoring.Visible = True
            grpbxSecurity.Visible = False
            grpbxSettings.Visible = False
            grpbxSNMP.Visible = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' populatetype attaches this handler to the exit category picture.
    ''' </summary>
    Private Sub picbxexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim result As DialogResult = MessageBox.Show("Are you sure you wish to exit garlaVo Network Engineers Toolkit application launcher?", "Exit Application launcher", _
                                                         MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            ' The dialog offers Yes, No and Cancel. Only Yes closes the application; No and Cancel
            ' both leave the launcher open.
            If result = Windows.Forms.DialogResult.Yes Then
                Application.Exit()
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' populatetype attaches this handler to the testing category picture.
    ''' </summary>
    Private Sub picbxDiagnostic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            grpbxManaging.Visible = False
            grpbxTesting.Visible = True
            grpbxLoad.Visible = False
            grpbxHostInfo.Visible = False
            grpbxIPtools.Visible = False
            grpbxNetworkDiscovery.Visible = False
            grpbxmonitoring.Visible = False
            grpbxSecurity.Visible = False
            grpbxSettings.Visible = False
            grpbxSNMP.Visible = False

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' populatetype attaches this handler to the IP tools category picture.
    ''' </summary>
    Private Sub picbxIPMang_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            grpbxManaging.Visible = False
            grpbxTesting.Visible = False
            grpbxLoad.Visible = False
            grpbxHostInfo.Visible = False
            grpbxIPtools.Visible = True
            grpbxNetworkDiscovery.Visible = False
            grpbxmonitoring.Visible = False
            grpbxSecurity.Visible = False
            grpbxSettings.Visible = False
            grpbxSNMP.Visible = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' populatetype attaches this handler to the managing category picture.
    ''' </summary>
    Private Sub picbxCisco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            grpbxManaging.Visible = True
            grpbxTesting.Visible = False
            grpbxLoad.Visible = False
            grpbxHostInfo.Visible = False
            grpbxIPtools.Visible = False
            grpbxNetworkDiscovery.Visible = False
            grpbxmonitoring.Visible = False
            grpbxSecurity.Visible = False
            grpbxSettings.Visible = False
            grpbxSNMP.Visible = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' This handler shows only the SNMP group box, following the same all-ten pattern as the other
    ''' category handlers.
    ''' </summary>
    Private Sub picbxSNMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            grpbxManaging.Visible = False
            grpbxTesting.Visible = False
            grpbxLoad.Visible = False
            grpbxHostInfo.Visible = False
            grpbxIPtools.Visible = False
            grpbxNetworkDiscovery.Visible = False
            grpbxmonitoring.Visible = False
            grpbxSecurity.Visible = False
            grpbxSettings.Visible = False
            grpbxSNMP.Visible = True
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' This handler shows only the security group box, and it sets all ten boxes like the others.
    ''' </summary>
    Private Sub picbxSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            grpbxManaging.Visible = False
            grpbxTesting.Visible = False
            grpbxLoad.Visible = False
            grpbxHostInfo.Visible = False
            grpbxIPtools.Visible = False
            grpbxNetworkDiscovery.Visible = False
            grpbxmonitoring.Visible = False
            grpbxSecurity.Visible = True
            grpbxSettings.Visible = False
            grpbxSNMP.Visible = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' This handler shows only the host-information group box, and it sets all ten boxes like the
    ''' others.
    ''' </summary>
    Private Sub picbxHost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            grpbxManaging.Visible = False
            grpbxTesting.Visible = False
            grpbxLoad.Visible = False
            grpbxHostInfo.Visible = True
            grpbxIPtools.Visible = False
            grpbxNetworkDiscovery.Visible = False
            grpbxmonitoring.Visible = False
            grpbxSecurity.Visible = False
            grpbxSettings.Visible = False
            grpbxSNMP.Visible = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' populatetype attaches this handler to the settings category picture.
    ''' </summary>
    Private Sub picbxSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            grpbxManaging.Visible = False
            grpbxTesting.Visible = False
            grpbxLoad.Visible = False
            grpbxHostInfo.Visible = False
            grpbxIPtools.Visible = False
            grpbxNetworkDiscovery.Visible = False
            grpbxmonitoring.Visible = False
            grpbxSecurity.Visible = False
            grpbxSettings.Visible = True
            grpbxSNMP.Visible = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the shared border-feedback handlers to picture boxes already placed in the form. It
    ''' searches exactly two levels: group boxes that are direct children of UltraGroupBox1, then
    ''' their direct children.
    ''' </summary>
    Sub addHandlers()
        Dim ctrl As Control

        Dim temppictureBox As Infragistics.Win.UltraWinEditors.UltraPictureBox
        Try

            ' One Try wraps the whole walk, so a single failure stops handler wiring for every
            ' control after it.
            For Each ctrl In UltraGroupBox1.Controls
                ' A control is recognised by the text of its accessibility object rather than by a
                ' type check.
                If ctrl.AccessibilityObject.ToString.Contains("UltraGroupBox") Then
                    Dim Sidectrl As Infragistics.Win.Misc.UltraGroupBox

                    ' This assignment relies on an implicit narrowing conversion. A control whose
                    ' accessibility text matched but whose type differs would throw here and end
                    ' the walk.
                    Sidectrl = ctrl
                    For Each Tctrl As Control In Sidectrl.Controls
                        If Tctrl.AccessibilityObject.ToString.Contains("UltraPictureBox") Then

                            temppictureBox = Tctrl
                            ' These four handlers are the same ones addcontrol and populatetype
                            ' attach to the pictures they create, so all pictures share one border
                            ' behaviour.
                            AddHandler temppictureBox.MouseHover, AddressOf PicbxMouseHover
                            AddHandler temppictureBox.MouseLeave, AddressOf PicbxMouseLeave
                            AddHandler temppictureBox.MouseDown, AddressOf PicbxMouseDown
                            AddHandler temppictureBox.MouseUp, AddressOf PicbxMouseUp

                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' A hovered picture gets a raised border. The sender is converted to an UltraPictureBox, and
    ''' any other sender type throws and is logged.
    ''' </summary>
    Public Sub PicbxMouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim picbox As Infragistics.Win.UltraWinEditors.UltraPictureBox
            picbox = sender
            picbox.BorderStyle = UIElementBorderStyle.Raised
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Only a raised border is cleared. A picture left inset by MouseDown keeps its inset border
    ''' after the pointer leaves.
    ''' </summary>
    Public Sub PicbxMouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim picbox As Infragistics.Win.UltraWinEditors.UltraPictureBox
            picbox = sender
            If picbox.BorderStyle = UIElementBorderStyle.Raised Then
                picbox.BorderStyle = UIElementBorderStyle.Default
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' The parameter type is EventArgs although MouseDown supplies mouse arguments; the wider
    ''' signature is what lets AddHandler bind it to both picture types.
    ''' </summary>
    Public Sub PicbxMouseDown(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim picbox As Infragistics.Win.UltraWinEditors.UltraPictureBox
            picbox = sender

            'If a category image has been clicked, make sure the other category pictureboxes' borders are clear
            If flpCategory.Controls.Contains(picbox) Then

                ' For a category picture, every other picture in flpCategory is reset to the
                ' default border, so at most one category picture shows as pressed at a time.
                Dim ctrl As Control

                Dim temppictureBox As Infragistics.Win.UltraWinEditors.UltraPictureBox

                For Each ctrl In flpCategory.Controls
                    If ctrl.AccessibilityObject.ToString.Contains("UltraPictureBox") Then
                        temppictureBox = ctrl
                        ' Pictures are told apart by Name, so each category picture needs a unique
                        ' name for this reset to skip only the pressed one.
                        If temppictureBox.Name <> picbox.Name Then
                            temppictureBox.BorderStyle = UIElementBorderStyle.Default
                        End If
                    End If
                Next
            End If


            ' This runs for every picture, category or tool, and happens after the others are
            ' cleared.
            picbox.BorderStyle = UIElementBorderStyle.Inset
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Tool pictures spring back to raised on release. Category pictures are skipped, so their
    ''' inset border stays as the mark of the selected category until another category is pressed.
    ''' </summary>
    Public Sub PicbxMouseUp(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim picbox As Infragistics.Win.UltraWinEditors.UltraPictureBox
            picbox = sender
            If flpCategory.Controls.Contains(picbox) = False Then
                picbox.BorderStyle = UIElementBorderStyle.Raised
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches the toolbar and menu tools by their Key strings, so a renamed key in the designer
    ''' silently stops its case from matching.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            Dim Tool As String
            Tool = e.Tool.Key

            ' "File", "Help" and any unlisted key do nothing here.
            Select Case Tool
                Case "File"

                ' End stops the process at once, without the confirmation that picbxexit_Click
                ' asks for and without the form's normal closing events.
                Case "Exit"
                    End

                Case "Help"

                ' About.Show opens the About window without blocking the launcher.
                Case "About"
                    About.Show()
                ' "Main Page" restores the same state as the end of Form1_Load: only grpbxLoad is
                ' visible.
                Case "Main Page"
                    grpbxManaging.Visible = False
                    grpbxTesting.Visible = False
                    grpbxLoad.Visible = True
                    grpbxHostInfo.Visible = False
                    grpbxIPtools.Visible = False
                    grpbxNetworkDiscovery.Visible = False
                    grpbxmonitoring.Visible = False
                    grpbxSecurity.Visible = False
                    grpbxSettings.Visible = False
                    grpbxSNMP.Visible = False

                Case "Contents"
                    Try
                        ' The help file is opened through the shell by a relative name, so it
                        ' resolves against the process's current directory. Any failure is
                        ' swallowed without logging.
                        Process.Start("garlavo.chm")
                    Catch
                    End Try

                Case Else

            End Select

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try
    End Sub

    ''' <summary>
    ''' The four LBLINFO mouse handlers give a label the same raised, inset and plain border cycle
    ''' that the Picbx handlers give pictures, using the outer border.
    ''' </summary>
    Private Sub LBLINFO_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Try
                Dim lbl As Infragistics.Win.Misc.UltraLabel
                ' The inner empty Catch swallows a failed cast or border change, so the outer
                ' Catch never logs anything from this step.
                lbl = sender
                lbl.BorderStyleOuter = UIElementBorderStyle.Raised
            Catch
            End Try
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub LBLINFO_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Try
                Dim lbl As Infragistics.Win.Misc.UltraLabel
                lbl = sender
                lbl.BorderStyleOuter = UIElementBorderStyle.Default
            Catch
            End Try
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' On release, the label returns to raised, as a tool picture does, so the next leave clears
    ''' it.
    ''' </summary>
    Private Sub LBLINFO_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Try
                Dim lbl As Infragistics.Win.Misc.UltraLabel
                lbl = sender
                lbl.BorderStyleOuter = UIElementBorderStyle.Raised
            Catch
            End Try
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' While the button is held, the label shows an inset outer border.
    ''' </summary>
    Private Sub LBLINFO_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Try
                Dim lbl As Infragistics.Win.Misc.UltraLabel
                lbl = sender
                lbl.BorderStyleOuter = UIElementBorderStyle.Inset
            Catch

            End Try
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the label shows only grpbxLoad, the same state as "Main Page" and the end of
    ''' loading.
    ''' </summary>
    Private Sub LBLINFO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            grpbxManaging.Visible = False
            grpbxTesting.Visible = False
            grpbxHostInfo.Visible = False
            grpbxIPtools.Visible = False
            grpbxLoad.Visible = True
            grpbxNetworkDiscovery.Visible = False
            grpbxmonitoring.Visible = False
            grpbxSecurity.Visible = False
            grpbxSettings.Visible = False
            grpbxSNMP.Visible = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product website in the default browser. A launch failure is swallowed by the inner
    ''' Catch and never logged.
    ''' </summary>
    Private Sub UltraPictureBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraPictureBox3.Click
        Try
            Try
                Process.Start("http://www.garlaVo.example")
            Catch
            End Try
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Describes one launchable tool; populatetype fills these and addcontrol turns each into a
    ''' tile.
    ''' </summary>
    Public Structure addcontrolinfo
        ''' <summary>
        ''' ArgName serves as the argument passed to Splash.exe and as the suffix of the generated
        ''' control names, so zPicturBox_click can find the entry again from a picture's name.
        ''' </summary>
        Public ArgName As String
        ''' <summary>
        ''' fileName is the caption shown under the icon. When it is empty or Nothing, addcontrol
        ''' skips the slot.
        ''' </summary>
        Public fileName As String
        ''' <summary>
        ''' ImageFile is assigned straight to the picture's Image property, so it must hold an image
        ''' or Nothing.
        ''' </summary>
        Public ImageFile As Object
        Public ToolTip As String
        ''' <summary>
        ''' FLP is the panel that receives the tile. It must be set for every filled slot, because
        ''' addcontrol adds to it without a check.
        ''' </summary>
        Public FLP As FlowLayoutPanel
    End Structure

    ''' <summary>
    ''' The array bound is 100, so it has 101 slots, 0 through 100, and is shared by every instance
    ''' of the form. The loops in populatetype and zPicturBox_click look only at slots 0 through 50;
    ''' unfilled slots keep empty values and are skipped.
    ''' </summary>
    Public Shared MasterInfo(100) As addcontrolinfo


    ''' <summary>
    ''' Fills MasterInfo for the given edition, builds the tool tiles, and then builds the six
    ''' category pictures. Nothing clears the panels first, so a second call would add a second set
    ''' of controls.
    ''' </summary>
    Public Sub populatetype(ByVal version As String)
        Try


            ' Slots 0 through 22 are filled for every edition; the FLP value of each places it
            ' under monitoring, testing, IP tools, managing or settings.
            MasterInfo(0).ArgName = "BandwithGauges"
            MasterInfo(0).fileName = "Bandwidth Gauges"
            MasterInfo(0).imagefile = My.Resources.BandwidthGuage
            MasterInfo(0).ToolTip = "Monitor inbound and outbound bandwidths of multiple device interfaces."
            MasterInfo(0).FLP = Me.flpMonitoring


            MasterInfo(1).ArgName = "CPURouterGauge"
            MasterInfo(1).fileName = "CPU Single-Gauge for Cisco"
            MasterInfo(1).imagefile = My.Resources.CPUGauge
            MasterInfo(1).ToolTip = "Monitor Live CPU performance for a single device."
            MasterInfo(1).FLP = Me.flpMonitoring


            MasterInfo(2).ArgName = "CPULoad"
            MasterInfo(2).fileName = "CPU Multi-Gauge for Cisco"
            MasterInfo(2).imagefile = My.Resources.CPULoad
            MasterInfo(2).ToolTip = "Monitor Live CPU performance on multiple devices simultaneously."
            MasterInfo(2).FLP = Me.flpMonitoring


            MasterInfo(3).ArgName = "RouterMon"
            MasterInfo(3).fileName = "Network Device Monitor"
            MasterInfo(3).imagefile = My.Resources.Watch_it
            MasterInfo(3).ToolTip = "Monitor the health and status of multiple devices on your network."
            MasterInfo(3).FLP = Me.flpMonitoring


            ' Slots 4 through 8 go to the testing panel and appear in slot order, since each tile
            ' is appended to the end of its panel.
            MasterInfo(4).ArgName = "TraceRoute"
            MasterInfo(4).fileName = "3d Visual Trace Route"
            MasterInfo(4).imagefile = My.Resources.TRIcon2
            MasterInfo(4).ToolTip = "Visually see where packets travel throughout the internetwork."
            MasterInfo(4).FLP = Me.flpTesting

            MasterInfo(5).ArgName = "EnhancedPing"
            MasterInfo(5).fileName = "Enhanced Ping"
            MasterInfo(5).imagefile = My.Resources.EnhancePing
            MasterInfo(5).ToolTip = "Monitor the latency and reliability of a device."
            MasterInfo(5).FLP = Me.flpTesting

            MasterInfo(6).ArgName = "PingPlus"
            MasterInfo(6).fileName = "Ping Plus"
            MasterInfo(6).imagefile = My.Resources.PingPlus
            MasterInfo(6).ToolTip = "Quickly test basic connectivity to a device."
            MasterInfo(6).FLP = Me.flpTesting

            MasterInfo(7).ArgName = "PingSweeper"
            MasterInfo(7).fileName = "PingSweeper"
            MasterInfo(7).imagefile = My.Resources.PingSweep
            MasterInfo(7).ToolTip = "Ping a range of IP addresses or even a whole subnet."
            MasterInfo(7).FLP = Me.flpTesting

            MasterInfo(8).ArgName = "ProxyPing"
            MasterInfo(8).fileName = "Proxy Ping"
            MasterInfo(8).imagefile = My.Resources.ProxyPing
            MasterInfo(8).ToolTip = "Verify connectivity between two remote devices via ping relay."
            MasterInfo(8).FLP = Me.flpTesting


            ' Slots 9 through 15 go to the IP tools panel.
            MasterInfo(9).ArgName = "DNSBlackList"
            MasterInfo(9).fileName = "DNS BlackList Plus"
            MasterInfo(9).imagefile = My.Resources.BlackList
            MasterInfo(9).ToolTip = "Determine if your IP address has been blocked for spam or other undesirable activity."
            MasterInfo(9).FLP = Me.flpIPTools

            MasterInfo(10).ArgName = "DNSWhoIs"
            MasterInfo(10).fileName = "DNS Who Is Plus"
            MasterInfo(10).imagefile = My.Resources.Who1
            MasterInfo(10).ToolTip = "Quickly obtain detailed Domain Name System host information."
            MasterInfo(10).FLP = Me.flpIPTools

            MasterInfo(11).ArgName = "IPConverter"
            MasterInfo(11).fileName = "IP Converter"
            MasterInfo(11).imagefile = My.Resources.IPConverter
            MasterInfo(11).ToolTip = "Compare and convert IPv4 address to IPv6 address format."
            MasterInfo(11).FLP = Me.flpIPTools

            MasterInfo(12).ArgName = "NetBrowser"
            MasterInfo(12).fileName = "IP Network Browser"
            MasterInfo(12).imagefile = My.Resources.NetworkBrowse
            MasterInfo(12).ToolTip = "Discover devices on your network and log valuable information."
            MasterInfo(12).FLP = Me.flpIPTools

            MasterInfo(13).ArgName = "subnetcalc"
            MasterInfo(13).fileName = "Subnet Calculator Plus"
            MasterInfo(13).imagefile = My.Resources.Subnetcalc3
            MasterInfo(13).ToolTip = "Instantly tabulate and export all possible host addresses and subnets."
            MasterInfo(13).FLP = Me.flpIPTools

            MasterInfo(14).ArgName = "RouteView"
            MasterInfo(14).fileName = "Route Table Viewer"
            MasterInfo(14).imagefile = My.Resources.SubnetList
            MasterInfo(14).ToolTip = "Query route table information from a device."

            MasterInfo(14).FLP = Me.flpIPTools


            MasterInfo(15).ArgName = "WinIPCFG"
            MasterInfo(15).fileName = "WinIPCFG"
            MasterInfo(15).imagefile = My.Resources.WinIPCFG
            MasterInfo(15).ToolTip = "Enhances and expands upon the beloved WinIPCFG utility from the past."
            MasterInfo(15).FLP = Me.flpIPTools


            ' Slots 16 through 20 go to the managing panel. The extra managing tools for higher
            ' editions in slots 23 through 28 are appended after these.
            MasterInfo(16).ArgName = "NetflowConf"
            MasterInfo(16).fileName = "Netflow Configurator for Cisco"
            MasterInfo(16).imagefile = My.Resources.NetFlow4
            MasterInfo(16).ToolTip = "Quickly configure Netflow enabled devices."
            MasterInfo(16).FLP = Me.flpManaging

            MasterInfo(17).ArgName = "CiscoPasswordDecoder"
            MasterInfo(17).fileName = "Password Decoder for Cisco"
            MasterInfo(17).imagefile = My.Resources.CiscoIcon2
            MasterInfo(17).ToolTip = "Decrypt a Type-7 router password and see its equivalent encryption data."
            MasterInfo(17).FLP = Me.flpManaging


            MasterInfo(18).ArgName = "TFTPServerClient"
            MasterInfo(18).fileName = "TFTP Client"
            MasterInfo(18).imagefile = My.Resources.TFTP_Client
            MasterInfo(18).ToolTip = "Flexible remote client capable of many advanced file transfer features."
            MasterInfo(18).FLP = Me.flpManaging


            MasterInfo(19).ArgName = "TFTPServer"
            MasterInfo(19).fileName = "TFTP Server"
            MasterInfo(19).imagefile = My.Resources.TFTP_Icon1
            MasterInfo(19).ToolTip = "Flexible file server capable of advanced features such as multi-homed operation."
            MasterInfo(19).FLP = Me.flpManaging

            MasterInfo(20).ArgName = "WakeOnLAN"
            MasterInfo(20).fileName = "WakeOnLAN Plus"
            MasterInfo(20).imagefile = My.Resources.WakeIcon1_1
            MasterInfo(20).ToolTip = "Power on or off WOL-compliant devices remotely."
            MasterInfo(20).FLP = Me.flpManaging

            ' Slots 21 and 22 go to the settings panel.
            MasterInfo(21).ArgName = "SNMPSettings"
            MasterInfo(21).fileName = "SNMP Security Settings"
            MasterInfo(21).imagefile = My.Resources.SNMPSettings
            MasterInfo(21).ToolTip = "Manage Global SNMP Credential Set (SNMP Security) Settings."
            MasterInfo(21).FLP = Me.flpSettings

            MasterInfo(22).ArgName = "ThemeChooser"
            MasterInfo(22).fileName = "Theme Chooser"
            MasterInfo(22).imagefile = My.Resources.theme5
            MasterInfo(22).ToolTip = "Turn application styling on and off by choosing a custom graphical skin."
            MasterInfo(22).FLP = Me.flpSettings


            ' Code varies depending on version information:
            ' below code placed in this IF will only run if the version passed is professional or demo.

            If LCase(version) = "professional" Or LCase(version) = "demo" Then


                ' Slots 23 through 28 are filled only when the edition string equals
                ' "professional" or "demo" after lowercasing. versionHandling passes exactly those
                ' strings, so the standard edition gets 23 tiles and the other two get 29.
                MasterInfo(23).ArgName = "ConfigDown"
                MasterInfo(23).fileName = "Config Downloader for Cisco"
                MasterInfo(23).imagefile = My.Resources.ConfigDown
                MasterInfo(23).ToolTip = "Backup your running router configurations or device flash to local files."
                MasterInfo(23).FLP = Me.flpManaging


                MasterInfo(24).ArgName = "ConfigUp"
                MasterInfo(24).fileName = "Config Uploader for Cisco"
                MasterInfo(24).imagefile = My.Resources.ConfigUp2
                MasterInfo(24).ToolTip = "Restore from backup your saved router configurations from files to flash."
                MasterInfo(24).FLP = Me.flpManaging

                MasterInfo(25).ArgName = "Telnet"
                MasterInfo(25).fileName = "Telnet Plus"
                MasterInfo(25).imagefile = My.Resources.Telnet2
                MasterInfo(25).ToolTip = "Advanced remote utility that supports sending devices predefined scripts via telnet."
                MasterInfo(25).FLP = Me.flpManaging

                MasterInfo(26).ArgName = "ConfigCompare"
                MasterInfo(26).fileName = "Config Comparer for Cisco"
                MasterInfo(26).imagefile = My.Resources.Compare2
                MasterInfo(26).ToolTip = "Analyze router running and saved configurations to see changes that have been made."
                MasterInfo(26).FLP = Me.flpManaging

                MasterInfo(27).ArgName = "ConfigView"
                MasterInfo(27).fileName = "Config Viewer for Cisco"
                MasterInfo(27).imagefile = My.Resources.ConfigView
                MasterInfo(27).ToolTip = "Analyze and review your saved router configurations."
                MasterInfo(27).FLP = Me.flpManaging

                MasterInfo(28).ArgName = "MIBBrowser"
                MasterInfo(28).fileName = "MIB Browser"
                MasterInfo(28).imagefile = My.Resources.MIBIcon
                MasterInfo(28).ToolTip = "Browse your device's SNMP Management Information Base data."
                MasterInfo(28).FLP = Me.flpManaging

            End If

            ' Every slot from 0 to 50 goes to addcontrol, which builds a tile only when fileName
            ' is set. Slots filled beyond 50 would never appear.
            For i As Integer = 0 To 50
                addcontrol(MasterInfo(i))
            Next


            Dim addinfo As New addcontrolinfo

            ' Each category picture copies the template picture's size and gets the shared border
            ' handlers plus a click handler that shows its group box. It does not get
            ' zPicturBox_click, so category pictures never launch a tool.
            Dim pictureManaging As New Infragistics.Win.UltraWinEditors.UltraPictureBox
            pictureManaging.Name = "pcbxmanaging"
            pictureManaging.Size = Me.UltraPictureBox1.Size
            pictureManaging.BackColor = Color.Transparent
            pictureManaging.Image = My.Resources.managing
            pictureManaging.ImageTransparentColor = Color.White
            AddHandler pictureManaging.MouseHover, AddressOf PicbxMouseHover
            AddHandler pictureManaging.MouseLeave, AddressOf PicbxMouseLeave
            AddHandler pictureManaging.MouseDown, AddressOf PicbxMouseDown
            AddHandler pictureManaging.MouseUp, AddressOf PicbxMouseUp
            AddHandler pictureManaging.Click, AddressOf picbxCisco_Click

            Dim pictureIPTools As New Infragistics.Win.UltraWinEditors.UltraPictureBox
            pictureIPTools.Name = "pcbxiptools"
            pictureIPTools.Size = Me.UltraPictureBox1.Size
            pictureIPTools.BackColor = Color.Transparent
            pictureIPTools.Image = My.Resources.ip_tools
            pictureIPTools.ImageTransparentColor = Color.White
            AddHandler pictureIPTools.MouseHover, AddressOf PicbxMouseHover
            AddHandler pictureIPTools.MouseLeave, AddressOf PicbxMouseLeave
            AddHandler pictureIPTools.MouseDown, AddressOf PicbxMouseDown
            AddHandler pictureIPTools.MouseUp, AddressOf PicbxMouseUp
            AddHandler pictureIPTools.Click, AddressOf picbxIPMang_Click


            Dim pictureTesting As New Infragistics.Win.UltraWinEditors.UltraPictureBox
            pictureTesting.Name = "pcbxTesting"
            pictureTesting.Size = Me.UltraPictureBox1.Size
            pictureTesting.BackColor = Color.Transparent
            pictureTesting.Image = My.Resources.testing
            pictureTesting.ImageTransparentColor = Color.White
            AddHandler pictureTesting.MouseHover, AddressOf PicbxMouseHover
            AddHandler pictureTesting.MouseLeave, AddressOf PicbxMouseLeave
            AddHandler pictureTesting.MouseDown, AddressOf PicbxMouseDown
            AddHandler pictureTesting.MouseUp, AddressOf PicbxMouseUp
            AddHandler pictureTesting.Click, AddressOf picbxDiagnostic_Click

            Dim pictureMonitor As New Infragistics.Win.UltraWinEditors.UltraPictureBox
            pictureMonitor.Name = "pcbxMonitoring"
            pictureMonitor.Size = Me.UltraPictureBox1.Size
            pictureMonitor.BackColor = Color.Transparent
            pictureMonitor.Image = My.Resources.monitoring
            pictureMonitor.ImageTransparentColor = Color.White
            AddHandler pictureMonitor.MouseHover, AddressOf PicbxMouseHover
            AddHandler pictureMonitor.MouseLeave, AddressOf PicbxMouseLeave
            AddHandler pictureMonitor.MouseDown, AddressOf PicbxMouseDown
            AddHandler pictureMonitor.MouseUp, AddressOf PicbxMouseUp
            AddHandler pictureMonitor.Click, AddressOf picbxNetMonitor_Click


            Dim pictureSetting As New Infragistics.Win.UltraWinEditors.UltraPictureBox
            pictureSetting.Name = "pcbxSettings"
            pictureSetting.Size = Me.UltraPictureBox1.Size
            pictureSetting.BackColor = Color.Transparent
            pictureSetting.Image = My.Resources.settings

            pictureSetting.ImageTransparentColor = Color.White
            AddHandler pictureSetting.MouseHover, AddressOf PicbxMouseHover
            AddHandler pictureSetting.MouseLeave, AddressOf PicbxMouseLeave
            AddHandler pictureSetting.MouseDown, AddressOf PicbxMouseDown
            AddHandler pictureSetting.MouseUp, AddressOf PicbxMouseUp
            AddHandler pictureSetting.Click, AddressOf picbxSettings_Click

            Dim pictureexit As New Infragistics.Win.UltraWinEditors.UltraPictureBox
            pictureexit.Name = "pcbxExitimg"
            pictureexit.Size = Me.UltraPictureBox1.Size
            pictureexit.BackColor = Color.Transparent
            pictureexit.Image = My.Resources.exit_door
            pictureexit.ImageTransparentColor = Color.White
            AddHandler pictureexit.MouseHover, AddressOf PicbxMouseHover
            AddHandler pictureexit.MouseLeave, AddressOf PicbxMouseLeave
            AddHandler pictureexit.MouseDown, AddressOf PicbxMouseDown
            AddHandler pictureexit.MouseUp, AddressOf PicbxMouseUp
            AddHandler pictureexit.Click, AddressOf picbxexit_Click

            ' FlowLayoutPanel lays controls out in the order they are added, so this order sets
            ' the category order on screen. These pictures being inside flpCategory is what
            ' PicbxMouseDown and PicbxMouseUp test to treat them as categories.
            Me.flpCategory.Controls.Add(pictureIPTools)
            Me.flpCategory.Controls.Add(pictureTesting)
            Me.flpCategory.Controls.Add(pictureManaging)
            Me.flpCategory.Controls.Add(pictureMonitor)
            Me.flpCategory.Controls.Add(pictureSetting)
            Me.flpCategory.Controls.Add(pictureexit)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    ''' <summary>
    ''' Builds one tile, a small flow panel holding an icon and a caption, and appends it to the
    ''' panel named in the entry. Any failure, such as a missing FLP, is logged and only that tile
    ''' is lost.
    ''' </summary>
    Public Sub addcontrol(ByVal information As addcontrolinfo)

        Dim cntrls As FlowLayoutPanel
        Dim cntrlPic As Infragistics.Win.UltraWinEditors.UltraPictureBox
        Dim cntrlLbl As Label

        Try

            ' In Visual Basic, comparing a string with Nothing treats Nothing as an empty string,
            ' so both empty and unset captions skip the slot.
            If information.fileName <> Nothing Then
                ' Create Control 
                cntrls = New FlowLayoutPanel
                cntrls.Name = "flp" & information.ArgName.ToString '  sets the name of the control

                ' The tile, picture and label copy their sizes from FlowLayoutPanel1,
                ' UltraPictureBox1 and Label1, so resizing those template controls in the designer
                ' resizes every generated tile.
                cntrls.Size = Me.FlowLayoutPanel1.Size

                cntrls.BackColor = Color.Transparent

                cntrlPic = New Infragistics.Win.UltraWinEditors.UltraPictureBox
                ' The "pcbx" prefix is four characters, and zPicturBox_click strips exactly those
                ' four to get the ArgName back.
                cntrlPic.Name = "pcbx" & information.ArgName.ToString '  sets the name of the control

                cntrlPic.Size = Me.UltraPictureBox1.Size
                cntrlPic.BackColor = Color.Transparent

                cntrlPic.Image = information.imagefile
                cntrlPic.ImageTransparentColor = Color.White
                ' The tooltip is held by the form's tooltip manager and keyed to this picture.
                Me.UltraToolTipManager1.GetUltraToolTip(cntrlPic).ToolTipText = information.ToolTip.ToString
                AddHandler cntrlPic.MouseHover, AddressOf PicbxMouseHover
                AddHandler cntrlPic.MouseLeave, AddressOf PicbxMouseLeave
                AddHandler cntrlPic.MouseDown, AddressOf PicbxMouseDown
                AddHandler cntrlPic.MouseUp, AddressOf PicbxMouseUp
                ' Tool pictures launch on click; hover, press and release only change their
                ' borders through the handlers above.
                AddHandler cntrlPic.Click, AddressOf zPicturBox_click

                cntrlLbl = New Label
                cntrlLbl.Name = "lbl" & information.ArgName.ToString '  sets the name of the control

                cntrlLbl.Size = Me.Label1.Size
                cntrlLbl.Text = information.fileName.ToString
                cntrlLbl.TextAlign = ContentAlignment.TopCenter


                ' The picture is added before the label, so the icon comes first in the tile's
                ' flow order.
                cntrls.Controls.Add(cntrlPic)
                cntrls.Controls.Add(cntrlLbl)

                ' adds the control to the form.
                information.FLP.Controls.Add(cntrls)
            End If
        Catch ex As Exception

            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try
    End Sub

    ''' <summary>
    ''' Launches the tool behind a clicked tile. The picture's name leads back to its MasterInfo
    ''' slot, and that slot's ArgName is passed to Splash.exe.
    ''' </summary>
    Public Sub zPicturBox_click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            Dim PicBx As Infragistics.Win.UltraWinEditors.UltraPictureBox
            Dim tString As String
            PicBx = sender
            ' Mid counts from 1, so starting at 5 drops the four characters of "pcbx". For
            ' example, "pcbxPingPlus" becomes "PingPlus".
            tString = Mid(PicBx.Name, 5) ' truncating pcbx from the start of the string to match ArgName
            ' if tString = Argname then launch the app mapped.

            For i As Integer = 0 To 50
                ' The match ignores case, and the loop does not stop at the first hit, so two
                ' slots sharing an ArgName would launch twice.
                If LCase(MasterInfo(i).ArgName) = LCase(tString) Then
                    ' The command line is Splash.exe followed by the tool's key, separated by a
                    ' space; Splash.exe is named without a folder.
                    Dim procStartInfo As String = "Splash.exe " & MasterInfo(i).ArgName.ToString
                    Try
                        ' Shell does not wait for the started process, so the launcher stays
                        ' responsive and can start several tools.
                        Shell(procStartInfo, AppWinStyle.NormalFocus, False)
                    Catch ex As Exception
                        ' A launch failure is shown to the user and logged, and then the loop goes
                        ' on to check the remaining slots.
                        MessageBox.Show("An Error Occurred while trying to launch application. If This error persists please contact garlaVo.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                    End Try

                End If
            Next


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

End Class
