''' <summary>
''' Reports internet reachability by pinging three hosts in turn, each with a 1500 ms timeout. It
''' returns True at the first reply, and False when none of them answers or a ping throws an
''' exception.
''' </summary>
Class Connection

    Public Function IsConnectedToInternet()
        Try
            If My.Computer.Network.Ping("netvendor.example", 1500) = False Then
                If My.Computer.Network.Ping("Microsoft.com", 1500) = False Then
                    If My.Computer.Network.Ping("Google.com", 1500) = False Then
                        Return False
                    Else
                        Return True
                    End If
                Else
                    Return True
                End If
            Else
                Return True
            End If
        Catch
            Return False
        End Try
    End Function
End Class
