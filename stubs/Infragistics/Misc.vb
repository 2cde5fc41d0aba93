' Stand-in for Infragistics.Win.Misc: group box and label on the Windows Forms controls.
Imports System.ComponentModel

Namespace Infragistics.Win.Misc

    Public Enum GroupBoxViewStyle
        [Default] = 0
        Office2007 = 1
        Office2003 = 2
        VisualStudio2005 = 3
        XP = 4
        Office2003Compatible = 5
        OfficeXP = 6
        HeaderLine = 7
    End Enum

    Public Enum GroupBoxBorderStyle
        [Default] = 0
        Rectangular3D = 1
        RectangularInset = 2
        RectangularSolid = 3
        Rounded = 4
        None = 5
        FlatNoneCaptionCenterParentStyle = 6
        GroupBoxBorderOnly = 7
        Formless = 9
        TabControlBorder = 8
        Rectangle = 10
        Etched = 11
    End Enum

    Public Enum GroupBoxCaptionAlignment
        [Default] = 0
        Near = 1
        Left = 1
        Center = 2
        Far = 3
    End Enum

    Public Class UltraGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        Public Property ViewStyle As GroupBoxViewStyle
        Public Property CaptionAlignment As GroupBoxCaptionAlignment
        Public Property BorderStyle As GroupBoxBorderStyle
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property HeaderAppearance As New Infragistics.Win.Appearance

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' As in Windows Forms: a group box whose window is not made yet (a hidden one) asks the nearest
        ''' parent that has one (Mono answers False there, and the caller then touches it from its thread).
        ''' </summary>
        Public Shadows ReadOnly Property InvokeRequired As Boolean
            Get
                Dim c As Control = Me
                Do While c IsNot Nothing AndAlso Not c.IsHandleCreated
                    c = c.Parent
                Loop
                Return c IsNot Nothing AndAlso c.InvokeRequired
            End Get
        End Property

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

    Public Class UltraLabel
        Inherits Label

        Private _appearance As Infragistics.Win.Appearance
        Public Property Appearance As Infragistics.Win.Appearance
            Get
                Return _appearance
            End Get
            Set(ByVal value As Infragistics.Win.Appearance)
                _appearance = value
                If value IsNot Nothing AndAlso value.ForeColor <> Color.Empty Then Me.ForeColor = value.ForeColor
            End Set
        End Property
        Public Property BorderStyleOuter As Infragistics.Win.UIElementBorderStyle
        Public Property UseHotTracking As Infragistics.Win.DefaultableBoolean
        Public Property HotTrackAppearance As Infragistics.Win.Appearance
        Public Property ImageSize As Size
        Public Property BorderStyleInner As Infragistics.Win.UIElementBorderStyle
        Public Property UseAppStyling As Boolean = True
    End Class

End Namespace

Namespace Infragistics.Win.Misc

    Public Class UltraButton
        Inherits Button
        Public Property ButtonStyle As Infragistics.Win.UIElementButtonStyle
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property ImageTransparentColor As Color
    End Class

End Namespace
