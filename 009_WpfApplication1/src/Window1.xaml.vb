' Builds and drives a launcher window. On load it fills parallel arrays of program names,
' pictures, launch arguments and tooltips indexed 1 to 23, and turns each entry into a picture
' button placed in one of five group panels. It then starts a per-frame magnifying dock animation
' over the sixteen Border children of MyCanvas. Clicking a program button runs splash.exe with
' that program's argument and minimizes the window. Image and panel clicks scroll an Infragistics
' carousel list box to fixed positions computed from its page size, and the custom title-bar
' buttons minimize, toggle maximize (saving the choice in user settings) or shut down. Pressing
' the carousel and dragging moves the whole window, using a grab offset kept in class fields
' between mouse events.
Imports System.Windows.Media
Imports System.Windows.Media.Effects
Imports System.Windows.Media.Imaging
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports Infragistics
Imports Infragistics.Windows
Imports Infragistics.Windows.Controls
Public Class Window1

    ''' <summary>
    ''' Base and peak sizes for the cosine in calculate, where size = 32 + 88 × cos(angle). Because
    ''' the offset is clamped to ±64, the angle never passes π/3, so sizes run from 76 at the clamp
    ''' distance to 120 under the cursor.
    ''' </summary>
    Dim icon_min As Double = 32
    Dim icon_max As Double = 120

    ''' <summary>
    ''' Half-width of the magnified zone: horizontal distances from the cursor are clamped to ±span,
    ''' so every icon farther away gets the same size and shift.
    ''' </summary>
    Dim span As Double = 64
    ''' <summary>
    ''' Radians per pixel of offset; 2π over 384 makes the clamp distance of 64 map to π/3, where
    ''' cos is 0.5 and sin is about 0.866.
    ''' </summary>
    Dim ratio As Double = (2 * Math.PI) / (6 * 64)
    ''' <summary>
    ''' Spread factor from 0 to 1 that moves by trend each frame; starting at negative infinity
    ''' makes the first frame clamp it to 0 and reset trend, so the animation begins from the
    ''' collapsed state.
    ''' </summary>
    Dim scale As Double = -Double.PositiveInfinity
    ''' <summary>
    ''' Largest sideways shift in pixels at full spread; at the clamp distance an icon moves 64 ×
    ''' 0.866, about 55 pixels, away from the cursor.
    ''' </summary>
    Dim amplitude As Double = 64
    ''' <summary>
    ''' Canvas Top given to the even-indexed (top-row) children in dock_New; calculate does not
    ''' change it.
    ''' </summary>
    Dim icon_spacing As Double = 2
    ''' <summary>
    ''' Per-frame change of scale: +0.25 while the cursor is in the dock area, −0.25 outside, and 0
    ''' once scale reaches either end. A direction is chosen again only when trend is 0, so a ramp
    ''' that has started runs to its end even if the cursor crosses the boundary.
    ''' </summary>
    Dim trend As Double = 0

    ''' <summary>
    ''' Resting X positions for the sixteen canvas children; entries come in equal pairs, so each
    ''' even child and the odd child after it share a column.
    ''' </summary>
    Dim pos As Double() = {-225, -225, -150, -150, -75, -75, 0, 0, 75, 75, 150, 150, 250, 250, 325, 325}

    ''' <summary>
    ''' One reusable transform per canvas child, created in dock_New; calculate reads them on its
    ''' first call, so they must exist before the Rendering handler is attached.
    ''' </summary>
    Dim sts As ScaleTransform() = New ScaleTransform(15) {}

    ''' <summary>
    ''' Rendered width (128 × ScaleX) of each child, rewritten every frame by calculate.
    ''' </summary>
    Dim widths As Double() = New Double(15) {}
    ''' <summary>
    ''' Parallel per-program arrays indexed by the button Tag, 1 to 23; prog_arg is the command-line
    ''' argument that evhandler passes to splash.exe.
    ''' </summary>
    Dim prog_arg(50) As String
    ''' <summary>
    ''' File names under resources/ that Window1_Loaded loads as each button's picture.
    ''' </summary>
    Dim prog_pic(50) As String
    Dim mypic(50) As System.Windows.Controls.Image

    'for the custom event
    Public Event command As EventHandler

    ''' <summary>
    ''' Caption under each program button and the executable name of each entry, filled in
    ''' Window1_Loaded at the same index as prog_arg.
    ''' </summary>
    Private prog_name(50) As String
    Private prog_exe(50) As String


    ''' <summary>
    ''' Window position computed during a drag, held in WPF units even though the type is a drawing
    ''' point.
    ''' </summary>
    Private newPoint As New System.Drawing.Point

    ''' <summary>
    ''' Horizontal and vertical offset of the cursor from the window's top-left corner. It is
    ''' captured on carousel mouse-down and subtracted on each move, so the window keeps the same
    ''' grab point.
    ''' </summary>
    Private a As Integer
    Private b As Integer
    Private nopedopey As Integer
    ''' <summary>
    ''' True from carousel mouse-down until mouse-up; the move handler drags only while this is set
    ''' and the left button is held.
    ''' </summary>
    Dim MoveBool As Boolean = False

    ''' <summary>
    ''' Only loads the XAML; the program buttons and the dock are built later in Window1_Loaded.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Places the sixteen MyCanvas children at their pos values and gives each a new scale
    ''' transform. It then hooks calculate to CompositionTarget.Rendering, so the dock updates once
    ''' for every rendered frame. MyCanvas must hold at least sixteen children, and calculate casts
    ''' each of them to Border.
    ''' </summary>
    Public Sub dock_New()
        InitializeComponent()
        ' Even children form the top row and get a fixed Top; odd children get theirs from
        ' calculate every frame.
        For i = 0 To 15 Step 2

            Canvas.SetLeft(MyCanvas.Children.Item(i), pos(i))
            Canvas.SetTop(MyCanvas.Children.Item(i), icon_spacing)
            sts(i) = New ScaleTransform()
            ' The point 108 units down each element stays fixed while it scales, so icons grow and
            ' shrink about that height rather than about their top edge.
            sts(i).CenterY = 108
        Next

        For i = 1 To 15 Step 2

            Canvas.SetLeft(MyCanvas.Children.Item(i), pos(i))
            sts(i) = New ScaleTransform()
            sts(i).CenterY = 108
        Next

        ' Attached last, after every transform in sts exists, because calculate reads
        ' sts(14).ScaleX on its first call.
        AddHandler CompositionTarget.Rendering, AddressOf calculate
    End Sub

    ''' <summary>
    ''' Per-frame dock animation. It decides whether the cursor is over the dock, steps scale toward
    ''' 1 or 0, and then gives each child a cosine size and a sine shift from its horizontal
    ''' distance to the cursor. Example: a child 64 or more pixels right of the cursor gets size 32
    ''' + 88 × 0.5 = 76 (scale 0.59375) and, at full spread, moves about 55 pixels right; a child
    ''' directly under the cursor gets 120 (scale 0.9375) and no shift.
    ''' </summary>
    Private Sub calculate(ByVal sender As Object, ByVal e As EventArgs)

        Dim icon_size As Double
        Dim offset As Double

        ' allow a few pixels of leeway
        Dim in_canvas As Boolean = ((Mouse.GetPosition(MyCanvas).X > Canvas.GetLeft(MyCanvas.Children.Item(0))) AndAlso (Mouse.GetPosition(MyCanvas).X < (Canvas.GetLeft(MyCanvas.Children.Item(14)) + 108 * sts(14).ScaleX - 10)) AndAlso ((Mouse.GetPosition(MyCanvas).Y) > 40) AndAlso (Mouse.GetPosition(MyCanvas).Y - 50) < 150)

        ' The hit area above spans X from child 0's current Left to child 14's current Left plus
        ' 108 × its ScaleX minus 10, and Y between 40 and 200. Both horizontal ends move as the
        ' icons animate. This check also rejects a cursor above child 0's top.
        If Mouse.GetPosition(MyCanvas).Y < Canvas.GetTop(MyCanvas.Children.Item(0)) Then
            in_canvas = False
        End If

        ' Trace from scale 0 with the cursor inside: trend becomes 0.25 and scale goes 0.25, 0.5,
        ' 0.75. Then temp 1.0 passes 0.98, trend resets to 0 and scale clamps to 1.
        If trend = 0 Then
            trend = If(in_canvas, 0.25, -0.25)
        End If

        Dim temp As Double = scale + trend

        ' Values near either end reset trend, so the next frame picks a direction from in_canvas
        ' again; the clamp below removes any overshoot past 0 or 1.
        If temp < 0.02 OrElse temp > 0.98 Then
            trend = 0
        End If

        scale = Math.Min(1, Math.Max(0, temp))


        ' Top row: only Left and the scale change, while Top stays at icon_spacing.
        For i = 0 To 15 Step 2
            Dim bor As Border = DirectCast(MyCanvas.Children.Item(i), Border)
            ' A positive offset means the child is right of the cursor, so sin is positive and the
            ' child is pushed farther right; children on the left are pushed left.
            offset = pos(i) - Mouse.GetPosition(MyCanvas).X
            offset = Math.Min(Math.Max(offset, -span), span)
            icon_size = icon_min + (icon_max - icon_min) * Math.Cos(offset * ratio)
            Dim final_x As Double = pos(i) + scale * amplitude * Math.Sin(offset * ratio)
            Canvas.SetLeft(bor, final_x)
            ' Outside the dock every icon drops to a fixed scale of 0.55 whatever its distance,
            ' while the sideways shift still follows scale as it ramps down.
            If in_canvas Then

                sts(i).ScaleY = icon_size / 128
                sts(i).ScaleX = icon_size / 128
            Else
                sts(i).ScaleX = 0.55
                sts(i).ScaleY = 0.55
            End If

            bor.RenderTransform = sts(i)

            ' 128 is the base size that the icon sizes are divided by when forming the scale.
            widths(i) = 128 * sts(i).ScaleX

        Next

        ' Bottom row: the same size and shift formula, but Top also follows the icon size, so the
        ' row sits lower under larger icons (Top 115 under the cursor, 71 at the clamp distance).
        ' Outside the dock it rests at Top 68.
        For i = 1 To 15 Step 2

            Dim bor As Border = DirectCast(MyCanvas.Children.Item(i), Border)
            offset = pos(i) - Mouse.GetPosition(MyCanvas).X
            offset = Math.Min(Math.Max(offset, -span), span)
            icon_size = icon_min + (icon_max - icon_min) * Math.Cos(offset * ratio)

            Dim final_x As Double = pos(i) + scale * amplitude * Math.Sin(offset * ratio)

            Canvas.SetTop(bor, (icon_size - 5))
            Canvas.SetLeft(bor, final_x)
            If in_canvas Then
                sts(i).ScaleY = icon_size / 128
                sts(i).ScaleX = icon_size / 128

            Else
                Canvas.SetTop(bor, 68)
                Canvas.SetLeft(bor, final_x)
                sts(i).ScaleX = 0.55
                sts(i).ScaleY = 0.55
            End If

            bor.RenderTransform = sts(i)

            widths(i) = 128 * sts(i).ScaleX
        Next

    End Sub

    ''' <summary>
    ''' Runs the title-bar and window-state setup first, then fills the per-program data and adds
    ''' the group headers and program buttons to pan1 through pan5. dock_New runs last, so the dock
    ''' starts only after the window content exists.
    ''' </summary>
    Private Sub Window1_Loaded(sender As Object, e As RoutedEventArgs) Handles MyBase.Loaded

        ' Errors in this setup are caught inside it, so a failure there does not stop the rest of
        ' loading.
        dansloadcode()


        ' Local arrays of size 51 indexed by program number, of which entries 1 to 23 are filled;
        ' the controls stay reachable through the panels they are added to.
        Dim icon As Button() = New Button(50) {}
        Dim icon_text As TextBlock() = New TextBlock(50) {}
        Dim sp As StackPanel() = New StackPanel(50) {}
        Dim lbltext(20) As String

        Dim fk_group_id(50) As Integer
        Dim fk_program_id(50) As String

        Me.Top = 1
        ' lbltext entries 1 to 5 are the headers for groups 1 to 5, each set just before the
        ' programs of its group.
        lbltext(1) = "Managing"

        ' Each program fills five arrays at the same index, and that index becomes the button Tag.
        ' Adding a program means giving it the next free number in every array, including prog_arg
        ' and tool_tip below, and raising the loop bound of 23.
        fk_group_id(1) = 1
        prog_name(1) = "NetFlow Configurator for Cisco"
        prog_pic(1) = "NetFlow4.png"
        fk_program_id(1) = "1"
        prog_exe(1) = "NetFlow4.exe"

        fk_group_id(2) = 1
        prog_name(2) = "Password Decoder for Cisco"
        prog_pic(2) = "CiscoIcon2.png"
        fk_program_id(2) = "1"
        prog_exe(2) = "Password Decoder Plus.exe"

        fk_group_id(3) = 1
        prog_name(3) = "TFTP Client"
        prog_pic(3) = "TFTP Client.png"
        fk_program_id(3) = "1"
        prog_exe(3) = "TFTP Server Client.exe"

        fk_group_id(4) = 1
        prog_name(4) = "TFTP Server"
        prog_pic(4) = "TFTP Icon1.png"
        fk_program_id(4) = "1"
        prog_exe(4) = "TFTP Server.exe"

        fk_group_id(5) = 1
        prog_name(5) = "WakeOnLan Plus"
        prog_pic(5) = "WakeIcon1-1.png"
        fk_program_id(5) = "1"
        prog_exe(5) = "WakeOnLAN Plus.exe"

        lbltext(2) = "IP Tools"

        fk_group_id(6) = 2
        prog_name(6) = "DNS Blacklist Plus"
        prog_pic(6) = "BlackList.png"
        fk_program_id(6) = "1"
        prog_exe(6) = "DNS BlackList Plus.exe"

        fk_group_id(7) = 2
        prog_name(7) = "DNS Who Is Plus"
        prog_pic(7) = "Who1.png"
        fk_program_id(7) = "1"
        prog_exe(7) = "DNS Who Is Plus.exe"

        fk_group_id(8) = 2
        prog_name(8) = "IP Converter"
        prog_pic(8) = "IPConverter.png"
        fk_program_id(8) = "1"
        prog_exe(8) = "IP Converter.exe"


        fk_group_id(9) = 2
        prog_name(9) = "IP Network Browser"
        prog_pic(9) = "NetworkBrowse.png"
        fk_program_id(9) = "1"
        prog_exe(9) = "NetworkBrowse.exe"

        fk_group_id(10) = 2
        prog_name(10) = "Subnet Calculator Plus"
        prog_pic(10) = "Subnetcalc3.png"
        fk_program_id(10) = "1"
        prog_exe(10) = "Subnetcalc3.exe"

        fk_group_id(11) = 2
        prog_name(11) = "Route Table Viewer"
        prog_pic(11) = "SubnetList.png"
        fk_program_id(11) = "1"
        prog_exe(11) = "Route Table Viewer.exe"

        fk_group_id(12) = 2
        prog_name(12) = "WinIPCFG Plus"
        prog_pic(12) = "WinIPCFG.png"
        fk_program_id(12) = "1"
        prog_exe(12) = "WinIPCFG Plus.exe"

        lbltext(3) = "Monitoring"

        fk_group_id(13) = 3
        prog_name(13) = "Bandwidth Gauges"
        prog_pic(13) = "BandwidthGuage.png"
        fk_program_id(13) = "1"
        prog_exe(13) = "BandwidthGuage.exe"

        fk_group_id(14) = 3
        prog_name(14) = "CPU Singl-Gauge for Cisco"
        prog_pic(14) = "CPUGauge.PNG"
        fk_program_id(14) = "1"
        prog_exe(14) = "CPU Single-Gauge for Cisco.exe"

        fk_group_id(15) = 3
        prog_name(15) = "CPU Multi-Gauge for Cisco"
        prog_pic(15) = "CPULoad.png"
        fk_program_id(15) = "1"
        prog_exe(15) = "CPU Mulit-Gauge for Cisco.exe"

        fk_group_id(16) = 3
        prog_name(16) = "Network Device Monitor"
        prog_pic(16) = "Watch_it.png"
        fk_program_id(16) = "1"
        prog_exe(16) = "Watch_it.exe"

        lbltext(4) = "Testing"

        fk_group_id(17) = 4
        prog_name(17) = "Enhanced Ping"
        prog_pic(17) = "EnhancePing.png"
        fk_program_id(17) = "1"
        prog_exe(17) = "EnhancePing.exe"

        fk_group_id(18) = 4
        prog_name(18) = "Ping Plus"
        prog_pic(18) = "PingPlus.png"
        fk_program_id(18) = "1"
        prog_exe(18) = "Ping Plus.exe"


        fk_group_id(19) = 4
        prog_name(19) = "Ping Sweeper"
        prog_pic(19) = "PingSweep.png"
        fk_program_id(19) = "1"
        prog_exe(19) = "PingSweeper.exe"

        fk_group_id(20) = 4
        prog_name(20) = "Proxy Ping"
        prog_pic(20) = "ProxyPing.png"
        fk_program_id(20) = "1"
        prog_exe(20) = "ProxyPingPlus.exe"

        fk_group_id(21) = 4
        prog_name(21) = "3d Visual Trace Route"
        prog_pic(21) = "TRIcon2.png"
        fk_program_id(21) = "1"
        prog_exe(21) = "3d Visual Trace Route.exe"

        lbltext(5) = "Settings"

        fk_group_id(22) = 5
        prog_name(22) = "SNMP Security"
        prog_pic(22) = "SNMPSettings.png"
        fk_program_id(22) = "1"
        prog_exe(22) = "SNMP Security Settings.exe"

        fk_group_id(23) = 5
        prog_name(23) = "Theme Chooser"
        prog_pic(23) = "theme5.png"
        fk_program_id(23) = "1"
        prog_exe(23) = "Theme Chooser.exe"

        ' Launch arguments for splash.exe; only the index matters, not the order of these
        ' assignments.
        prog_arg(13) = "BandwithGauges"
        prog_arg(14) = "CPURouterGauge"
        prog_arg(15) = "CPULoad"
        prog_arg(16) = "RouterMon"
        prog_arg(17) = "EnhancedPing"
        prog_arg(18) = "PingPlus"
        prog_arg(19) = "PingSweeper"
        prog_arg(20) = "ProxyPing"
        prog_arg(21) = "TraceRoute"
        prog_arg(6) = "DNSBlackList"
        prog_arg(7) = "DNSWhoIs"
        prog_arg(8) = "IPConverter"
        prog_arg(9) = "NetBrowser"
        prog_arg(10) = "SubnetCalc"
        prog_arg(11) = "RouteView"
        prog_arg(12) = "WinIPCFG"
        prog_arg(1) = "NetflowConf"
        prog_arg(2) = "CiscoPasswordDecoder"
        prog_arg(3) = "TFTPServerClient"
        prog_arg(4) = "TFTPServer"
        prog_arg(5) = "WakeOnLAN"
        prog_arg(22) = "SNMPSettings"
        prog_arg(23) = "ThemeChooser"

        ' Tooltip text, used both on the picture and on its whole stack panel, with the same
        ' indexing.
        Dim tool_tip(50) As String
        tool_tip(13) = "Monitor inbound and outbound bandwidths of multiple device interfaces."
        tool_tip(14) = "Monitor live processor load and performance for a device."
        tool_tip(15) = "Monitor CPU performance on multiple devices simultaneously."
        tool_tip(16) = "Monitor the health and status of multiple devices on your network."
        tool_tip(17) = "Monitor the latency and reliability of a device."
        tool_tip(18) = "Quickly test basic connectivity to a device."
        tool_tip(19) = "Ping a range of IP addresses or even a whole subnet."
        tool_tip(20) = "Verify connectivity between two remote devices via ping relay."
        tool_tip(21) = "Visually see in 3D where packets travel throughout the internetwork."
        tool_tip(6) = "Determine if your IP address has been blocked for spam or other undesirable activity."
        tool_tip(7) = "Quickly obtain detailed Domain Name System (DNS) host information."
        tool_tip(8) = "Compare and convert IPv6 address to IPv4 address format."
        tool_tip(9) = "Discover devices on your network and log valuable information."
        tool_tip(10) = "Instantly tabulate and export all possible host addresses and subnets."
        tool_tip(11) = "Query route table information from a device."
        tool_tip(12) = "Enhances and expands upon the beloved WinIPCFG utility from the past."
        tool_tip(1) = "Quickly configure Netflow enabled devices."
        tool_tip(2) = "Decrypt a Type-7 router password and see its equivalent encryption data."
        tool_tip(3) = "Flexible remote client capable of many advanced file transfer features."
        tool_tip(4) = "Flexible file server capable of advanced features such as multi-homed operation."
        tool_tip(5) = "Power on or off WOL-compliant devices remotely."
        tool_tip(22) = "Manage Global SNMP Credential Set (SNMP Security) Settings."
        tool_tip(23) = "Turn application styling on and off by choosing a custom graphical skin."

        ' Header labels at indexes 1 to 5, one per group. Each is added to its panel before any
        ' program button.
        Dim lblnogroup(6) As Label

        Dim left As Integer = 1
        While left <= 5

            lblnogroup(left) = New Label
            lblnogroup(left).Width = 220
            lblnogroup(left).HorizontalContentAlignment = HorizontalAlignment.Center
            lblnogroup(left).VerticalContentAlignment = VerticalAlignment.Center
            lblnogroup(left).Opacity = 0.5
            lblnogroup(left).FontWeight = FontWeights.ExtraBold
            left = left + 1

        End While

        lblnogroup(1).Content = lbltext(1)

        pan1.Children.Add(lblnogroup(1))

        lblnogroup(2).Content = lbltext(2)
        pan2.Children.Add(lblnogroup(2))

        lblnogroup(3).Content = lbltext(3)
        pan3.Children.Add(lblnogroup(3))

        lblnogroup(4).Content = lbltext(4)
        pan4.Children.Add(lblnogroup(4))

        lblnogroup(5).Content = lbltext(5)
        pan5.Children.Add(lblnogroup(5))


        ' Builds one button per program: an Image inside a Button whose Tag holds the index, with
        ' a wrapped caption below, all in a StackPanel 60 wide placed in the panel chosen by the
        ' group id. A group id outside 1 to 5 matches no Case, so that entry would be built but
        ' not shown.
        For x As Integer = 1 To 23

            icon(x) = New System.Windows.Controls.Button()
            ' evhandler reads this Tag back to find the program's launch argument.
            icon(x).Tag = x
            sp(x) = New StackPanel()
            icon_text(x) = New TextBlock()

            Me.mypic(x) = New System.Windows.Controls.Image
            AddHandler icon(x).Click, AddressOf evhandler

            sp(x).Width = 60
            sp(x).Margin = New Thickness(9, 5, 0, 0)

            ' Relative URI resolved against the application, so the file name in prog_pic must
            ' exist under resources exactly as written.
            Me.mypic(x).Source = New BitmapImage(New Uri("resources/" & prog_pic(x), UriKind.Relative))
            Me.mypic(x).Cursor = System.Windows.Input.Cursors.Hand
            Me.mypic(x).Height = 50
            Me.mypic(x).Width = 50
            Me.mypic(x).Margin = New Thickness(2, 2, 2, 2)

            Me.mypic(x).ToolTip = tool_tip(x)
            Dim bevel As BevelBitmapEffect = New BevelBitmapEffect()
            bevel.BevelWidth = 5
            bevel.Relief = 0.1
            Me.mypic(x).BitmapEffect = bevel

            icon_text(x).Text = prog_name(x)
            icon_text(x).FontSize = 9
            icon_text(x).TextWrapping = TextWrapping.Wrap
            icon_text(x).TextAlignment = TextAlignment.Center


            icon(x).Content = Me.mypic(x)
            sp(x).Children.Add(icon(x))
            sp(x).Children.Add(icon_text(x))
            sp(x).ToolTip = tool_tip(x)

            Select Case fk_group_id(x)
                Case 1
                    pan1.Children.Add(sp(x))
                Case 2
                    pan2.Children.Add(sp(x))
                Case 3
                    pan3.Children.Add(sp(x))
                Case 4
                    pan4.Children.Add(sp(x))
                Case 5
                    pan5.Children.Add(sp(x))
            End Select
        Next x

        ' All five panels get a uniform margin of 12; the panel mouse-down handlers later replace
        ' it with −5.
        Dim intMargin As Integer = 12
        pan1.Margin = New Thickness(intMargin)
        pan2.Margin = New Thickness(intMargin)
        pan3.Margin = New Thickness(intMargin)
        pan4.Margin = New Thickness(intMargin)
        pan5.Margin = New Thickness(intMargin)

        w1.WindowStartupLocation = WindowStartupLocation.CenterScreen


        ' Needs the sixteen Borders of MyCanvas from the XAML, and runs after the program panels
        ' are filled.
        dock_New()


    End Sub

    ''' <summary>
    ''' Click handler shared by all program buttons. It builds the command line from splash.exe and
    ''' the program's argument and runs it with normal focus. The window is minimized only if Shell
    ''' returns; if Shell throws, for example because splash.exe cannot be found, the exception is
    ''' swallowed and the window stays as it is.
    ''' </summary>
    Public Sub evhandler(sender As Object, e As RoutedEventArgs)

        ' Tag is the boxed program index set in Window1_Loaded; a sender that is not a Button
        ' would fail this cast.
        Dim index As Integer = CInt(DirectCast(sender, System.Windows.Controls.Button).Tag)

        Dim path As String
        path = "splash.exe " & prog_arg(index)
        Try
            Microsoft.VisualBasic.Shell(path, AppWinStyle.NormalFocus)
            Me.WindowState = WindowState.Minimized
        Catch ex As Exception
        End Try

    End Sub

    Private Function ScrollCarouselItemToActivePosition(ByVal xamListBox As XamCarouselListBox) As Boolean
        ' ScrollCarouselItemToActivePosition: Scrolls the active member
        ' of a Carousel Pane to the center position. We will rely on 
        ' the secondary function (GetCenterPositionOffset) to determine
        ' the active member's position, as well as to report the center
        ' position (a useful figure indeed).

        Dim intCenterPosition As Integer

        ' Example: with 6 items per page the center is 3, so selected index 7 gives vertical
        ' offset 7 − 3 + 2 = 6. The function returns True in every case.
        intCenterPosition = GetCenterPositionOffset(xamListBox)

        'scroll item
        xamListBox.ScrollInfo.SetVerticalOffset(xamListBox.SelectedIndex - intCenterPosition + 2)

        Return True
    End Function

    Private Function GetCenterPositionOffset(ByVal xamListBox As XamCarouselListBox) As Integer
        ' GetCenterPositionOffset: Returns the relative position of the topmost
        ' carousel pane statically. 
        '
        ' Example
        '  - If a XamCarouselListBox normally holds 6 items in one carousel pane at any one time,
        '    this function will report the center position as 3. In this case like
        '    a 6 item XamCarouselListBox, the most centrally located item in the pane (items 2 and 3)
        '    is 3.
        '

        Dim intCenterPosition As Integer
        Dim intRemainder As Integer
        Dim setCarousel As CarouselViewSettings = Nothing

        setCarousel = xamListBox.ViewSettings

        ' Only the remainder is kept; the quotient DivRem returns is discarded, and the half is
        ' taken again below.
        Math.DivRem(setCarousel.ItemsPerPage, 2, intRemainder)

        ' The '/' operator yields a Double, which is rounded to the nearest even integer on
        ' assignment. So 6 items give 3, while 5 items give 2.5, which rounds to 2, and the odd
        ' remainder then adds 1 for a result of 3.
        intCenterPosition = setCarousel.ItemsPerPage / 2

        If intRemainder > 0 Then
            intCenterPosition = intCenterPosition + 1
        End If

        Return intCenterPosition
    End Function

    ''' <summary>
    ''' Scrolls the carousel to target k with offset k − center + 2; this image uses k = 5, so with
    ''' 6 items per page the offset is 5 − 3 + 2 = 4. The other image and panel handlers differ only
    ''' in k: image5 and pan2 use 1, image3 and pan3 use 2, image4 and pan4 use 3, image6 and pan5
    ''' use 4, and pan1 uses 5 like this one.
    ''' </summary>
    Private Sub image2_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles image2.MouseUp

        Dim intCenterPosition As Integer
        intCenterPosition = GetCenterPositionOffset(XamCarouselListBox1)


        'scroll item
        XamCarouselListBox1.ScrollInfo.SetVerticalOffset(5 - intCenterPosition + 2)
    End Sub

    ''' <summary>
    ''' Target 2: offset 1 with 6 items per page.
    ''' </summary>
    Private Sub image3_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles image3.MouseUp
        Dim intCenterPosition As Integer
        intCenterPosition = GetCenterPositionOffset(XamCarouselListBox1)


        'scroll item
        XamCarouselListBox1.ScrollInfo.SetVerticalOffset(2 - intCenterPosition + 2)
    End Sub

    ''' <summary>
    ''' Target 3: offset 2 with 6 items per page.
    ''' </summary>
    Private Sub image4_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles image4.MouseUp
        Dim intCenterPosition As Integer
        intCenterPosition = GetCenterPositionOffset(XamCarouselListBox1)


        'scroll item
        XamCarouselListBox1.ScrollInfo.SetVerticalOffset(3 - intCenterPosition + 2)
    End Sub


    ''' <summary>
    ''' Target 1: offset 0 with 6 items per page, and −1 once the center reaches 4, as with 7 or 8
    ''' items per page.
    ''' </summary>
    Private Sub image5_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles image5.MouseUp
        Dim intCenterPosition As Integer
        intCenterPosition = GetCenterPositionOffset(XamCarouselListBox1)


        'scroll item
        XamCarouselListBox1.ScrollInfo.SetVerticalOffset(1 - intCenterPosition + 2)
    End Sub


    ''' <summary>
    ''' Target 4: offset 3 with 6 items per page.
    ''' </summary>
    Private Sub image6_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles image6.MouseUp
        Dim intCenterPosition As Integer
        intCenterPosition = GetCenterPositionOffset(XamCarouselListBox1)


        'scroll item
        XamCarouselListBox1.ScrollInfo.SetVerticalOffset(4 - intCenterPosition + 2)
    End Sub


    ''' <summary>
    ''' Ends the whole application, the same as btnclose.
    ''' </summary>
    Private Sub image7_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles image7.MouseUp
        Application.Current.Shutdown()
    End Sub

    ''' <summary>
    ''' Gives the title images a hand cursor and puts pictures into the minimize, maximize and close
    ''' buttons. It then applies the saved window state: 0 means maximized, with the restore picture
    ''' on the maximize button, and any other value means normal, with the square picture. Any
    ''' exception in this block is caught and ignored, so setup simply stops at the failing step.
    ''' </summary>
    Sub dansloadcode()
        Try


            image2.Cursor = System.Windows.Input.Cursors.Hand
            image3.Cursor = System.Windows.Input.Cursors.Hand
            image4.Cursor = System.Windows.Input.Cursors.Hand
            image5.Cursor = System.Windows.Input.Cursors.Hand
            image6.Cursor = System.Windows.Input.Cursors.Hand
            image7.Cursor = System.Windows.Input.Cursors.Hand


            Dim mymaxpic As New System.Windows.Controls.Image
            mymaxpic.Source = New BitmapImage(New Uri("resources/square.png", UriKind.Relative))
            mymaxpic.Cursor = System.Windows.Input.Cursors.Hand
            Dim myminpic As New System.Windows.Controls.Image
            myminpic.Source = New BitmapImage(New Uri("resources/min.png", UriKind.Relative))
            myminpic.Cursor = System.Windows.Input.Cursors.Hand
            Dim myclosepic As New System.Windows.Controls.Image
            myclosepic.Source = New BitmapImage(New Uri("resources/close.png", UriKind.Relative))
            myclosepic.Cursor = System.Windows.Input.Cursors.Hand
            btnMax.Content = mymaxpic
            btnMax.Background = Brushes.Transparent
            btnMax.BorderBrush = Brushes.Transparent
            btnMin.Content = myminpic
            btnMin.Background = Brushes.Transparent
            btnMin.BorderBrush = Brushes.Transparent
            btnclose.Content = myclosepic
            btnclose.Background = Brushes.Transparent
            btnclose.BorderBrush = Brushes.Transparent


            ' btnMax_Click writes this setting: 0 after maximizing, 1 after restoring.
            If My.Settings.windowstateonload = 0 Then
                Me.WindowState = System.Windows.WindowState.Maximized
                Dim myrestorepic As New System.Windows.Controls.Image
                myrestorepic.Source = New BitmapImage(New Uri("resources/normal.png", UriKind.Relative))
                myrestorepic.Cursor = System.Windows.Input.Cursors.Hand
                btnMax.Content = myrestorepic
            Else
                Me.WindowState = System.Windows.WindowState.Normal
                Dim mymaxpicfornormal As New System.Windows.Controls.Image
                mymaxpicfornormal.Source = New BitmapImage(New Uri("resources/square.png", UriKind.Relative))
                mymaxpicfornormal.Cursor = System.Windows.Input.Cursors.Hand
                btnMax.Content = mymaxpicfornormal
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Panel clicks scroll the carousel with the same formula as the image clicks; pan1 targets 5,
    ''' giving offset 4 with 6 items per page.
    ''' </summary>
    Private Sub pan1_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles pan1.MouseUp
        Dim intCenterPosition As Integer
        intCenterPosition = GetCenterPositionOffset(XamCarouselListBox1)

        'scroll item
        XamCarouselListBox1.ScrollInfo.SetVerticalOffset(5 - intCenterPosition + 2)

    End Sub

    ''' <summary>
    ''' pan2 targets 1, giving offset 0 with 6 items per page.
    ''' </summary>
    Private Sub pan2_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles pan2.MouseUp
        Dim intCenterPosition As Integer
        intCenterPosition = GetCenterPositionOffset(XamCarouselListBox1)

        'scroll item
        XamCarouselListBox1.ScrollInfo.SetVerticalOffset(1 - intCenterPosition + 2)

    End Sub

    Private Sub pan3_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles pan3.MouseUp
        Dim intCenterPosition As Integer
        intCenterPosition = GetCenterPositionOffset(XamCarouselListBox1)

        'scroll item
        XamCarouselListBox1.ScrollInfo.SetVerticalOffset(2 - intCenterPosition + 2)

    End Sub

    Private Sub pan4_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles pan4.MouseUp
        Dim intCenterPosition As Integer
        intCenterPosition = GetCenterPositionOffset(XamCarouselListBox1)

        'scroll item
        XamCarouselListBox1.ScrollInfo.SetVerticalOffset(3 - intCenterPosition + 2)

    End Sub

    Private Sub pan5_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles pan5.MouseUp
        Dim intCenterPosition As Integer
        intCenterPosition = GetCenterPositionOffset(XamCarouselListBox1)

        'scroll item
        XamCarouselListBox1.ScrollInfo.SetVerticalOffset(4 - intCenterPosition + 2)

    End Sub

    ''' <summary>
    ''' Pressing any panel gives all five panels one shared margin of −5 on every side, replacing
    ''' the 12 set at load; Thickness is a structure, so each panel receives its own copy.
    ''' </summary>
    Private Sub pan1_MouseDown(sender As Object, e As MouseButtonEventArgs) Handles pan1.MouseDown
        Dim mymouse As Thickness
        mymouse.Top = -5
        mymouse.Right = -5
        mymouse.Left = -5
        mymouse.Bottom = -5
        pan1.Margin = mymouse
        pan2.Margin = mymouse
        pan3.Margin = mymouse
        pan4.Margin = mymouse
        pan5.Margin = mymouse
    End Sub

    ''' <summary>
    ''' Same margin change as pan1_MouseDown.
    ''' </summary>
    Private Sub pan2_MouseDown(sender As Object, e As MouseButtonEventArgs) Handles pan2.MouseDown
        Dim mymouse As Thickness
        mymouse.Top = -5
        mymouse.Right = -5
        mymouse.Left = -5
        mymouse.Bottom = -5
        pan1.Margin = mymouse
        pan2.Margin = mymouse
        pan3.Margin = mymouse
        pan4.Margin = mymouse
        pan5.Margin = mymouse
    End Sub

    Private Sub pan3_MouseDown(sender As Object, e As MouseButtonEventArgs) Handles pan3.MouseDown
        Dim mymouse As Thickness
        mymouse.Top = -5
        mymouse.Right = -5
        mymouse.Left = -5
        mymouse.Bottom = -5
        pan1.Margin = mymouse
        pan2.Margin = mymouse
        pan3.Margin = mymouse
        pan4.Margin = mymouse
        pan5.Margin = mymouse
    End Sub

    Private Sub pan4_MouseDown(sender As Object, e As MouseButtonEventArgs) Handles pan4.MouseDown
        Dim mymouse As Thickness
        mymouse.Top = -5
        mymouse.Right = -5
        mymouse.Left = -5
        mymouse.Bottom = -5
        pan1.Margin = mymouse
        pan2.Margin = mymouse
        pan3.Margin = mymouse
        pan4.Margin = mymouse
        pan5.Margin = mymouse
    End Sub

    Private Sub pan5_MouseDown(sender As Object, e As MouseButtonEventArgs) Handles pan5.MouseDown
        Dim mymouse As Thickness
        mymouse.Top = -5
        mymouse.Right = -5
        mymouse.Left = -5
        mymouse.Bottom = -5
        pan1.Margin = mymouse
        pan2.Margin = mymouse
        pan3.Margin = mymouse
        pan4.Margin = mymouse
        pan5.Margin = mymouse
    End Sub



    Private Sub btnclose_Click(sender As Object, e As RoutedEventArgs) Handles btnclose.Click
        Application.Current.Shutdown()
    End Sub

    ''' <summary>
    ''' Toggles between maximized and normal and swaps the button picture to match, showing
    ''' square.png while normal and normal.png while maximized. It then saves the new state so the
    ''' load routine restores it on the next start.
    ''' </summary>
    Private Sub btnMax_Click(sender As Object, e As RoutedEventArgs) Handles btnMax.Click
        If Me.WindowState = System.Windows.WindowState.Maximized Then
            Dim mymaxpicfornormal As New System.Windows.Controls.Image
            mymaxpicfornormal.Source = New BitmapImage(New Uri("resources/square.png", UriKind.Relative))
            mymaxpicfornormal.Cursor = System.Windows.Input.Cursors.Hand
            btnMax.Content = mymaxpicfornormal
            Me.WindowState = System.Windows.WindowState.Normal
            My.Settings.windowstateonload = 1
            My.Settings.Save()


        Else
            Dim myrestorepic As New System.Windows.Controls.Image
            myrestorepic.Source = New BitmapImage(New Uri("resources/normal.png", UriKind.Relative))
            myrestorepic.Cursor = System.Windows.Input.Cursors.Hand
            btnMax.Content = myrestorepic
            Me.WindowState = System.Windows.WindowState.Maximized
            My.Settings.windowstateonload = 0
            My.Settings.Save()

        End If

    End Sub


    Private Sub btnMin_Click(sender As Object, e As RoutedEventArgs) Handles btnMin.Click
        Me.WindowState = System.Windows.WindowState.Minimized
    End Sub

    ''' <summary>
    ''' Moves the window during a drag by subtracting the grab offset from the current cursor
    ''' position. With Left 100 and a press at screen X 130, a is 30, so moving the cursor to 200
    ''' sets Left to 170.
    ''' </summary>
    Private Sub XamCarouselListBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles XamCarouselListBox1.MouseMove
        If (MoveBool = True) AndAlso e.LeftButton = System.Windows.Input.MouseButtonState.Pressed Then
            ' The cursor is taken in WPF units, as Left and Top are.
            newPoint = MouseInUnits()
            newPoint.X = newPoint.X - a
            newPoint.Y = newPoint.Y - b
            Me.Left = newPoint.X
            Me.Top = newPoint.Y
        End If

    End Sub

    ''' <summary>
    ''' Records where in the window the cursor was pressed, in the same units as Left and Top, and
    ''' starts the drag; the Double differences are converted to the Integer fields on assignment.
    ''' </summary>
    Private Sub XamCarouselListBox1_MouseDown(sender As Object, e As MouseButtonEventArgs) Handles XamCarouselListBox1.MouseDown
        a = MouseInUnits().X - Me.Left
        b = MouseInUnits().Y - Me.Top
        MoveBool = True
    End Sub

    ''' <summary>
    ''' The cursor's screen position (MousePosition, in pixels) in WPF units, the units of Left and Top;
    ''' the two differ on a display scaled above 96 DPI.
    ''' </summary>
    Private Function MouseInUnits() As System.Drawing.Point
        ' TransformFromDevice maps device pixels to WPF units; at 144 DPI the factor is 96/144, so
        ' pixel 300 becomes 200. FromVisual needs the window to be connected to a presentation
        ' source, which is the case once it is shown.
        Dim p As Point = PresentationSource.FromVisual(Me).CompositionTarget.TransformFromDevice.Transform(New Point(System.Windows.Forms.Control.MousePosition.X, System.Windows.Forms.Control.MousePosition.Y))
        Return New System.Drawing.Point(CInt(p.X), CInt(p.Y))
    End Function

    ''' <summary>
    ''' Ends the drag started by the carousel mouse-down handler.
    ''' </summary>
    Private Sub XamCarouselListBox1_MouseUp(sender As Object, e As MouseButtonEventArgs) Handles XamCarouselListBox1.MouseUp
        MoveBool = False
    End Sub

End Class
