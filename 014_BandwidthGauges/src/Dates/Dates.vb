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
            ' This relies on the first culture pattern having at least three parts separated by
            ' "-". For "MM-dd-yyyy" it gives {"MM", "dd", "yyyy"}.
            Dim specDatePattern As String() = cultureInfo.DateTimeFormat.GetAllDateTimePatterns()(0).Split("-"c) ' month, day, Year, Time Pattern
            Return specDatePattern
        End Function

        ''' <summary>
        ''' Get the current date using the current system date pattern.
        ''' </summary>
        Public Function GetCurrentDate() As String
            Dim specDatePattern As String() = GetCultureDateFormats()
            ' Swaps the first two parts, so "MM-dd-yyyy" becomes "dd-MM-yyyy". With fewer than
            ' three parts, the indexing throws.
            Dim ReturnDate As String = DateTime.Now.ToString(specDatePattern(1) + "-" + specDatePattern(0) + "-" + specDatePattern(2))
            Return ReturnDate
        End Function
    End Module
End Namespace
