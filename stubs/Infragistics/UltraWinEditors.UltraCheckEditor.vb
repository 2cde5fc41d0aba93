' Stand-in for Infragistics.Win.UltraWinEditors.UltraCheckEditor: a check box (Windows Forms CheckBox);
' styling members only keep their value.
Namespace Infragistics.Win.UltraWinEditors

    Public Class UltraCheckEditor
        Inherits CheckBox
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property BackColorInternal As Color
        Public Property ButtonStyle As Infragistics.Win.UIElementButtonStyle

        ''' <summary>Raised when the checked value changes.</summary>
        Public Event CheckedValueChanged As EventHandler
        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent CheckedValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>True or False as checked; DBNull when indeterminate.</summary>
        Public ReadOnly Property CheckedValue As Object
            Get
                If CheckState = Windows.Forms.CheckState.Indeterminate Then Return DBNull.Value
                Return Checked
            End Get
        End Property
    End Class

End Namespace
