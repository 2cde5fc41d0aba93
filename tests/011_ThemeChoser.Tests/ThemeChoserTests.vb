Imports Theme_Choser
Imports Infragistics.Win.AppStyling

' Each test opens the Theme Chooser on a new profile of its own, as the launcher's tile does; its start lays down
' the settings folder through the suite's first-run code (mainModule.CheckUserAppData copies the install's
' GlobalSettings and Styles).
Public Class ThemeChoserTests
    Implements IDisposable

    Private ReadOnly settings As String
    Private f As Mainform

    Public Sub New()
        Process.Start("bash", RepoFile("install/link.sh")).WaitForExit()
        Environment.SetEnvironmentVariable("LOCALAPPDATA", IO.Path.Combine(IO.Path.GetTempPath(), "themes-" & Guid.NewGuid().ToString("N")))
        UserAppData.Main_AppPath()
        settings = UserAppData.SettingsPath.Replace("\", "/")
        Using New Dialogs(DialogResult.OK)   ' the first-run notice
            f = Open()
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
    End Sub

    Private Shared Function RepoFile(name As String) As String
        Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.File.Exists(IO.Path.Combine(dir, name))
            dir = IO.Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Return IO.Path.Combine(dir, name)
    End Function

    Private Shared Function Open() As Mainform
        Dim m As New Mainform()
        m.Show()
        Application.DoEvents()
        Return m
    End Function

    ' A value as every part's mainModule.Load reads it.
    Private Function Saved(file As String, field As String) As String
        Return New INI(settings & "/GlobalSettings/" & file).GetSettings("General", field, "", GetType(String))
    End Function

    <Fact>
    Public Sub ListsTheThemesInTheStylesFolder()
        Assert.Equal({"NR4Blue(default)", "NoAppstyling", "RedPlanet", "RubberBlack"}, f.ListBox1.Items.Cast(Of String)().OrderBy(Function(s) s, StringComparer.Ordinal))
        ' The install ships styling off, so "NoAppstyling" is selected.
        Assert.Equal("NoAppstyling", f.ListBox1.SelectedItem)
        Assert.Equal("Turn Appstyling On", f.btnAppstylingONOFF.Text)
    End Sub

    <Fact>
    Public Sub SelectingAThemeLoadsItThroughTheStyleManager()
        f.ListBox1.SelectedItem = "RedPlanet"
        Assert.EndsWith("\Styles\RedPlanet.isl", StyleManager.LoadedStyle)
    End Sub

    <Fact>
    Public Sub TheButtonTurnsAppStylingOnAndOff()
        Click(f, "btnAppstylingONOFF_Click")
        Assert.Equal("Turn Appstyling Off", f.btnAppstylingONOFF.Text)
        Assert.Equal("True", Saved("Apsstyle.xml", "ONorOFF"))
        Click(f, "btnAppstylingONOFF_Click")
        Assert.Equal("Turn Appstyling On", f.btnAppstylingONOFF.Text)
        Assert.Equal("False", Saved("Apsstyle.xml", "ONorOFF"))
    End Sub

    <Fact>
    Public Sub RestoreDefaultsSelectsAndSavesTheDefaultTheme()
        f.ListBox1.SelectedItem = "RubberBlack"
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "btnRevertDefault_Click")
            Assert.StartsWith("Default Set", d.Seen.Single())
        End Using
        Assert.Equal("NR4Blue(default)", f.ListBox1.SelectedItem)
        Assert.EndsWith("\Styles\NR4Blue(default).isl", StyleManager.LoadedStyle)
        Assert.Equal("NR4Blue(default).isl", Saved("Settings.xml", "AppStyle"))
        Assert.Equal("True", Saved("Apsstyle.xml", "ONorOFF"))
    End Sub

    <Fact>
    Public Sub SaveWritesTheChoiceThatThePartsLoadAndCloses()
        f.ListBox1.SelectedItem = "RubberBlack"
        Click(f, "btnAppstylingONOFF_Click")
        Click(f, "btnOk_Click")
        Assert.False(f.Visible)
        Assert.Equal("True", Saved("Apsstyle.xml", "ONorOFF"))
        Assert.Equal("RubberBlack.isl", Saved("Settings.xml", "AppStyle"))
        ' mainModule.Load opens SettingsPath\Styles\<AppStyle>.
        Assert.True(IO.File.Exists(settings & "/Styles/" & Saved("Settings.xml", "AppStyle")))
        ' Opened again, the chooser shows the saved choice.
        f = Open()
        Assert.Equal("RubberBlack", f.ListBox1.SelectedItem)
        Assert.Equal("Turn Appstyling Off", f.btnAppstylingONOFF.Text)
    End Sub

    <Fact>
    Public Sub CancelClosesWithoutSavingTheSelection()
        f.ListBox1.SelectedItem = "RedPlanet"
        Click(f, "btnExit_Click")
        Assert.False(f.Visible)
        Assert.Equal("NR4Blue.isl", Saved("Settings.xml", "AppStyle"))
    End Sub

    <Fact>
    Public Sub TheStoredDefaultNameSelectsTheInstalledDefault()
        ' Setup stores "NR4Blue.isl" and installs the file as "NR4Blue(default).isl".
        Click(f, "btnAppstylingONOFF_Click")
        f.Dispose()
        f = Open()
        Assert.Equal("NR4Blue(default)", f.ListBox1.SelectedItem)
    End Sub

    <Fact>
    Public Sub MenuOpensAboutAndContentsAndExits()
        f.UltraToolbarsManager1.PerformToolClick("About")
        Dim about As Form = Application.OpenForms.Cast(Of Form)().Single(Function(x) TypeOf x Is About)
        Assert.True(about.Visible)
        about.Close()
        f.UltraToolbarsManager1.PerformToolClick("Contents")   ' a missing help file is ignored
        Assert.True(f.Visible)
        f.UltraToolbarsManager1.PerformToolClick("Exit")
        Assert.False(f.Visible)
    End Sub

    <Fact>
    Public Sub ErrorsGoToTheErrorLog()
        ' Without a styles folder nothing is listed, and the reason is logged.
        IO.Directory.Delete(settings & "/Styles", True)
        f.Dispose()
        f = Open()
        Assert.Empty(f.ListBox1.Items)
        Dim log As String = IO.File.ReadAllText(settings & "/LogFiles/Errors/Theme Chooser/errlog.txt")
        Assert.Contains("Styles", log)
    End Sub
End Class
