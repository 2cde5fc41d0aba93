Imports Bandwidth_Gauges
Imports System.Globalization.DateTimeFormatInfo
Imports System.Globalization.CultureInfo
Imports System.Globalization
Imports System.Threading

Namespace Global.Dates
    Public Module Dates
        ''' <summary>
        ''' Get the date formats for the current culture.
        ''' </summary>
        Public Function GetCultureDateFormats() As String()

            Dim cultureInfo As CultureInfo
            cultureInfo = Thread.CurrentThread.CurrentCulture
            ' This splits the first culture pattern on "-". For "MM-dd-yyyy" it gives
            ' {"MM", "dd", "yyyy"}; a pattern without "-" gives a single part.
            Dim specDatePattern As String() = cultureInfo.DateTimeFormat.GetAllDateTimePatterns()(0).Split("-"c) ' month, day, Year, Time Pattern
            Return specDatePattern
        End Function

        ''' <summary>
        ''' Get the current date using the current system date pattern.
        ''' </summary>
        Public Function GetCurrentDate() As String
            Dim specDatePattern As String() = GetCultureDateFormats()
            ' Rejoins the parts in their original order, so "MM-dd-yyyy" stays "MM-dd-yyyy".
            Dim ReturnDate As String = DateTime.Now.ToString(String.Join("-", specDatePattern))
            Return ReturnDate
        End Function
    End Module
End Namespace
