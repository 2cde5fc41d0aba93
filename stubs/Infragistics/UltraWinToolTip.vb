' Stand-in for Infragistics.Win.UltraWinToolTip: tool tips through a Windows Forms ToolTip.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinToolTip

    Public Class UltraToolTipInfo
        Private _text As String = ""
        Friend Manager As UltraToolTipManager
        Friend Owner As Control

        Public Property ToolTipTitle As String = ""
        Public Property ToolTipImage As Infragistics.Win.ToolTipImage
        Public Property Enabled As Infragistics.Win.DefaultableBoolean
        Public Property ToolTipText As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If Manager IsNot Nothing Then Manager.Apply(Owner, Me)
            End Set
        End Property

        ''' <summary>A formatted text: shown as the tool tip with its tags left out.</summary>
        Public Property ToolTipTextFormatted As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                ToolTipText = System.Text.RegularExpressions.Regex.Replace(If(value, ""), "<[^>]+>", "")
            End Set
        End Property

        Public Sub New()
        End Sub
        Public Sub New(ByVal text As String, ByVal image As Infragistics.Win.ToolTipImage, ByVal title As String, ByVal enabled As Infragistics.Win.DefaultableBoolean)
            _text = text
            ToolTipImage = image
            ToolTipTitle = title
            Me.Enabled = enabled
        End Sub
    End Class

    Public Class UltraToolTipManager
        Inherits Component

        Private ReadOnly _tip As New ToolTip
        Private ReadOnly _infos As New Dictionary(Of Control, UltraToolTipInfo)

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ContainingControl As ContainerControl
        Public Property DisplayStyle As Infragistics.Win.ToolTipDisplayStyle
        Public Property AutoPopDelay As Integer
            Get
                Return _tip.AutoPopDelay
            End Get
            Set(ByVal value As Integer)
                _tip.AutoPopDelay = value
            End Set
        End Property
        Public Property InitialDelay As Integer
            Get
                Return _tip.InitialDelay
            End Get
            Set(ByVal value As Integer)
                _tip.InitialDelay = value
            End Set
        End Property

        Public Sub SetUltraToolTip(ByVal control As Control, ByVal info As UltraToolTipInfo)
            info.Manager = Me
            info.Owner = control
            Apply(control, info)
        End Sub

        ' The info of a control; a text set on it shows as the control's tool tip.
        Public Function GetUltraToolTip(ByVal control As Control) As UltraToolTipInfo
            Dim info As UltraToolTipInfo = Nothing
            If Not _infos.TryGetValue(control, info) Then
                info = New UltraToolTipInfo()
                SetUltraToolTip(control, info)
            End If
            Return info
        End Function

        Friend Sub Apply(ByVal control As Control, ByVal info As UltraToolTipInfo)
            _infos(control) = info
            _tip.SetToolTip(control, info.ToolTipText)
        End Sub
    End Class

End Namespace
