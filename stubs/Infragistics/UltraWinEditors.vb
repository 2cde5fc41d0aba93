' Stand-in for Infragistics.Win.UltraWinEditors: editors on the Windows Forms controls.
Imports System.ComponentModel

Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraPictureBox
        Inherits PictureBox

        Public Property BorderShadowColor As Color
        Public Property BorderShadowDepth As Integer
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property ImageTransparentColor As Color

        ''' <summary>The parts assign images as Object.</summary>
        Public Shadows Property Image As Object
            Get
                Return MyBase.Image
            End Get
            Set(ByVal value As Object)
                MyBase.Image = TryCast(value, System.Drawing.Image)
            End Set
        End Property

        Private _border As Infragistics.Win.UIElementBorderStyle
        Public Shadows Property BorderStyle As Infragistics.Win.UIElementBorderStyle
            Get
                Return _border
            End Get
            Set(ByVal value As Infragistics.Win.UIElementBorderStyle)
                _border = value
                Select Case value
                    Case Infragistics.Win.UIElementBorderStyle.Raised, Infragistics.Win.UIElementBorderStyle.RaisedSoft
                        MyBase.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
                    Case Infragistics.Win.UIElementBorderStyle.Inset, Infragistics.Win.UIElementBorderStyle.InsetSoft
                        MyBase.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
                    Case Else
                        MyBase.BorderStyle = Windows.Forms.BorderStyle.None
                End Select
            End Set
        End Property

        Public Sub New()
            Me.SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        ' The parts find these controls by the text of their accessible object.
        Protected Overrides Function CreateAccessibilityInstance() As AccessibleObject
            Return New Accessible(Me)
        End Function
        Private Class Accessible
            Inherits ControlAccessibleObject
            Public Sub New(ByVal owner As Control)
                MyBase.New(owner)
            End Sub
        End Class
    End Class

End Namespace
