' Stand-in for Infragistics.Win.Misc.UltraDesktopAlert: a component the parts declare and style;
' Style only keeps its value. See README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win.Misc

    Public Enum DesktopAlertStyle
        [Default] = 0
        Office2007 = 1
    End Enum

    Public Class UltraDesktopAlert
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Style As DesktopAlertStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
