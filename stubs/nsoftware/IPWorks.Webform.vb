' Stand-in for nsoftware.IPWorks.Webform: submits form variables to a URL (System.Net.WebClient),
' in the query string of a GET (encQueryString) or URL-encoded in the body of a POST.
Namespace nsoftware.IPWorks

    Public Enum WebformEncodings
        encUrlEncoding = 0
        encQueryString = 2
    End Enum

    Public Class Webform
        Inherits Component

        Private ReadOnly _vars As New List(Of KeyValuePair(Of String, String))

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property About As String = ""
        Public Property Encoding As WebformEncodings = WebformEncodings.encUrlEncoding

        ''' <summary>Clears the form variables and the encoding.</summary>
        Public Sub Reset()
            _vars.Clear()
            Encoding = WebformEncodings.encUrlEncoding
        End Sub

        Public Sub AddFormVar(ByVal name As String, ByVal value As String)
            _vars.Add(New KeyValuePair(Of String, String)(name, value))
        End Sub

        ''' <summary>Submits the variables to the URL; an HTTP or network error is raised as IPWorksException.</summary>
        Public Sub SubmitTo(ByVal url As String)
            Dim form = String.Join("&", _vars.Select(Function(v) Uri.EscapeDataString(v.Key) & "=" & Uri.EscapeDataString(If(v.Value, ""))))
            Try
                Using client As New System.Net.WebClient()
                    client.Proxy = Nothing
                    If Encoding = WebformEncodings.encQueryString Then
                        client.DownloadString(url & If(url.Contains("?"), "&", "?") & form)
                    Else
                        client.Headers(System.Net.HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
                        client.UploadString(url, form)
                    End If
                End Using
            Catch ex As System.Net.WebException
                Throw New IPWorksException(1, ex.Message)
            End Try
        End Sub
    End Class

End Namespace
