Class Connection

    ''' <summary>
    ''' Tries three hosts in turn with a 1500 ms timeout each, so the check can take about 4.5
    ''' seconds. The first reply returns True.
    ''' </summary>
    Public Function IsConnectedToInternet()

        'This function checks for a connection to the internet. As long as we can ping one of these three 
        ' websites, we can asume we are connected to the internet.

        Try

            ' An exception from any ping, such as a failed name lookup, returns False without
            ' trying the remaining hosts.
            If My.Computer.Network.Ping("garlavo.example", 1500) = False Then
                If My.Computer.Network.Ping("Microsoft.com", 1500) = False Then
                    If My.Computer.Network.Ping("Google.com", 1500) = False Then
                        Return False
                    End If
                    Return True
                End If
                Return True
            End If
            Return True

        Catch exc As Exception
            'Exception, computer not connected to internet
            Return False
        End Try

    End Function

End Class
