' Stand-in for Infragistics.Win.Misc.UltraDesktopAlert: a component the parts declare and style;
' Style only keeps its value. Show opens a small topmost window at the bottom right of the screen
' (later ones stacked above) with the caption, text (markup tags dropped, <br/> as line breaks),
' footer and image, plays the sound and closes after AutoCloseDelay; a click on it raises
' DesktopAlertLinkClicked. See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.Misc

    Public Enum DesktopAlertStyle
        [Default] = 0
        Office2007 = 1
        Plain = 2
    End Enum

    Public Enum AnimationStyle
        [Default] = 0
        None = 1
        Fade = 2
        Scroll = 3
    End Enum

    Public Enum AnimationSpeed
        [Default] = 0
        Slow = 1
        Medium = 2
        Fast = 3
        VerySlow = 4
    End Enum

    Public Enum MultipleWindowDisplayStyle
        [Default] = 0
        Tiled = 1
        StackFromTopRightToBottom = 2
        Stacked = 3
        Cascade = 4
    End Enum

    Public Enum AnimationScrollDirection
        [Default] = 0
        Left = 1
        Right = 2
        Up = 3
        Down = 4
    End Enum

    Public Enum ScreenPosition
        [Default] = 0
        BottomRight = 1
        BottomLeft = 2
        TopRight = 3
        TopLeft = 4
    End Enum

    Public Class DesktopAlertLinkClickedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal windowInfo As UltraDesktopAlertShowWindowInfo)
            Me.WindowInfo = windowInfo
        End Sub
        Public ReadOnly Property WindowInfo As UltraDesktopAlertShowWindowInfo
    End Class

    Public Class AlertButtonClickedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal windowInfo As UltraDesktopAlertShowWindowInfo)
            Me.WindowInfo = windowInfo
        End Sub
        Public ReadOnly Property WindowInfo As UltraDesktopAlertShowWindowInfo
    End Class

    ''' <summary>What an alert window shows; only named by the parts.</summary>
    Public Class UltraDesktopAlertShowWindowInfo
        Public Property Caption As String
        Public Property Text As String
        Public Property Key As String
        Public Property FooterText As String
        Public Property ScreenPosition As ScreenPosition
        Public Property Image As Image
        ''' <summary>A wave sound played when the window opens.</summary>
        Public Property Sound As IO.Stream
    End Class

    Public Class UltraDesktopAlert
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Style As DesktopAlertStyle
        Public Property AnimationStyleShow As AnimationStyle
        Public Property AnimationSpeed As AnimationSpeed
        Public Property AutoCloseDelay As Integer
        Public Property MultipleWindowDisplayStyle As MultipleWindowDisplayStyle
        Public Property AnimationStyleAutoClose As AnimationStyle
        Public Property AnimationScrollDirectionShow As AnimationScrollDirection
        Public Property AnimationScrollDirectionAutoClose As AnimationScrollDirection
        Public Property AutoClose As DefaultableBoolean = DefaultableBoolean.True
        Public Property Opacity As Single = 1

        Public Event DesktopAlertLinkClicked(ByVal sender As Object, ByVal e As DesktopAlertLinkClickedEventArgs)
        Public Event AlertButtonClicked(ByVal sender As Object, ByVal e As AlertButtonClickedEventArgs)

        ''' <summary>The alert windows open now, oldest first.</summary>
        Public Shared ReadOnly Property OpenWindows As New List(Of Form)

        ''' <summary>Opens the alert window for this information.</summary>
        Public Function Show(ByVal info As UltraDesktopAlertShowWindowInfo) As Form
            Dim plain = Function(t As String) System.Text.RegularExpressions.Regex.Replace(System.Text.RegularExpressions.Regex.Replace(If(t, ""), "<br\s*/?>", vbCrLf, System.Text.RegularExpressions.RegexOptions.IgnoreCase), "<[^>]*>", "").Trim()
            Dim window As New Form With {.FormBorderStyle = FormBorderStyle.FixedToolWindow, .ShowInTaskbar = False, .TopMost = True, .StartPosition = FormStartPosition.Manual,
                                         .Size = New Size(320, 120), .Opacity = Opacity, .Text = plain(info.Caption), .Tag = info}
            Dim body As New Label With {.Dock = DockStyle.Fill, .Text = plain(info.Text), .Padding = New Padding(6), .Cursor = Cursors.Hand}
            Dim footer As New Label With {.Dock = DockStyle.Bottom, .Height = 18, .Text = info.FooterText, .TextAlign = ContentAlignment.MiddleRight}
            window.Controls.Add(body)
            window.Controls.Add(footer)
            If info.Image IsNot Nothing Then window.Controls.Add(New PictureBox With {.Dock = DockStyle.Left, .Width = 40, .Image = info.Image, .SizeMode = PictureBoxSizeMode.CenterImage})
            AddHandler body.Click, Sub() RaiseEvent DesktopAlertLinkClicked(Me, New DesktopAlertLinkClickedEventArgs(info))
            Dim area = Screen.PrimaryScreen.WorkingArea
            window.Location = New Point(area.Right - window.Width - 8, area.Bottom - (window.Height + 8) * (OpenWindows.Count + 1))
            OpenWindows.Add(window)
            AddHandler window.FormClosed, Sub() OpenWindows.Remove(window)
            If AutoClose <> DefaultableBoolean.False AndAlso AutoCloseDelay > 0 Then
                Dim timer As New Timer With {.Interval = AutoCloseDelay}
                AddHandler timer.Tick, Sub()
                                           timer.Dispose()
                                           window.Close()
                                       End Sub
                timer.Start()
            End If
            window.Show()
            If info.Sound IsNot Nothing Then
                Try
                    Using player As New System.Media.SoundPlayer(info.Sound)
                        player.Play()
                    End Using
                Catch ex As Exception
                    ' No sound device: the window still shows.
                End Try
            End If
            Return window
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
