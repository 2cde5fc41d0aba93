' Stand-in for nsoftware.IPWorks.Http: an HTTP client (System.Net.WebClient); Get fetches a URL and
' its body is TransferredData.
Namespace nsoftware.IPWorks

    Public Enum HttpFollowRedirects
        frNever = 0
        frAlways = 1
    End Enum

    Public Class Http
        Inherits Component

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property About As String = ""
        ''' <summary>The body of the last page fetched.</summary>
        Public ReadOnly Property TransferredData As String = ""
        ''' <summary>Get follows redirects, as WebClient does (the parts set frAlways).</summary>
        Public Property FollowRedirects As HttpFollowRedirects = HttpFollowRedirects.frAlways
        ''' <summary>The most bytes of a body kept in TransferredData; 0 keeps all.</summary>
        Public Property TransferredDataLimit As Integer = 0

        ''' <summary>Get returns only when its page is in, so no transfer is left to stop.</summary>
        Public Sub Interrupt()
        End Sub

        ''' <summary>Fetches a URL with GET; an HTTP or network error is raised as IPWorksException.</summary>
        Public Sub [Get](ByVal url As String)
            _TransferredData = ""
            Try
                Using client As New System.Net.WebClient()
                    client.Encoding = System.Text.Encoding.UTF8
                    client.Proxy = Nothing
                    _TransferredData = client.DownloadString(url)
                    If TransferredDataLimit > 0 AndAlso _TransferredData.Length > TransferredDataLimit Then _TransferredData = _TransferredData.Substring(0, TransferredDataLimit)
                End Using
            Catch ex As System.Net.WebException
                Throw New IPWorksException(1, ex.Message)
            End Try
        End Sub
    End Class

End Namespace
