' Stand-in for nsoftware.IPWorks.IPWorksException: the error a component raises, with its code.
Namespace nsoftware.IPWorks

    ''' <summary>The error a component raises, with the numeric code the parts read.</summary>
    Public Class IPWorksException
        Inherits Exception
        Public Sub New(ByVal code As Integer, ByVal message As String)
            MyBase.New(message)
            Me.Code = code
        End Sub
        Public ReadOnly Property Code As Integer
    End Class

End Namespace
