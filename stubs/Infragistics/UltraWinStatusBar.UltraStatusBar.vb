' Stand-in for Infragistics.Win.UltraWinStatusBar.UltraStatusBar: a status bar showing its panels'
' texts side by side; styling members only keep their value.
Imports System.Collections.ObjectModel

Namespace Infragistics.Win.UltraWinStatusBar

    Public Enum ViewStyle
        [Default] = 0
        Standard = 1
        Office2003 = 2
        Office2007 = 3
        Office = 4
    End Enum

    Public Class UIElementMargins
        Public Sub New(ByVal left As Integer, ByVal top As Integer, ByVal right As Integer, ByVal bottom As Integer)
        End Sub
    End Class

    Public Class UltraStatusPanel
        Friend Owner As Control
        Public Property Key As String
        Public Property Width As Integer = 100
        Private _text As String = ""
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class UltraStatusPanelsCollection
        Inherits Collection(Of UltraStatusPanel)
        Private ReadOnly _owner As Control
        Friend Sub New(ByVal owner As Control)
            _owner = owner
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraStatusPanel)
            item.Owner = _owner
            MyBase.InsertItem(index, item)
            _owner.Invalidate()
        End Sub
        ''' <summary>The panel with this key.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal key As String) As UltraStatusPanel
            Get
                Return Me.First(Function(p) p.Key = key)
            End Get
        End Property
        Public Sub AddRange(ByVal panels As UltraStatusPanel())
            For Each p In panels
                Add(p)
            Next
        End Sub
    End Class

    Public Class UltraStatusBar
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Public ReadOnly Property Panels As UltraStatusPanelsCollection
        Public Property ViewStyle As ViewStyle
        Public Property BorderStyle As Infragistics.Win.UIElementBorderStyle
        Public Shadows Property Padding As UIElementMargins

        Public Sub New()
            Panels = New UltraStatusPanelsCollection(Me)
            DoubleBuffered = True
            Dock = DockStyle.Bottom
            Height = 23
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim x As Integer = 2
            For Each p In Panels
                Dim w = If(p Is Panels(Panels.Count - 1), Width - x, p.Width)
                TextRenderer.DrawText(e.Graphics, p.Text, Font, New Rectangle(x, 0, w, Height), ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, x, 1, w - 3, Height - 3)
                x += w
            Next
        End Sub

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
