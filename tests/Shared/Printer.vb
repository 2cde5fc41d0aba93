Imports System.Diagnostics
Imports System.Linq
Imports System.Windows.Forms

''' <summary>The stand-in printer's jobs (stubs/hosts/cups writes each to its folder as PostScript).</summary>
Public Module Printer
    Public Const Folder As String = "/tmp/garlavo-cups"

    Public Function Jobs() As String()
        Return If(IO.Directory.Exists(Folder), IO.Directory.GetFiles(Folder), New String() {})
    End Function

    ''' <summary>The text of the first job not among those seen before (waiting for it to be written), as Ghostscript reads it.</summary>
    Public Function JobText(before As String()) As String
        Dim job As String = Nothing
        Dim until = Now.AddSeconds(20)
        Do Until (job IsNot Nothing AndAlso IO.File.ReadAllText(job).TrimEnd().EndsWith("%%EOF")) OrElse Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
            job = Jobs().Except(before).OrderBy(Function(j) IO.File.GetLastWriteTime(j)).FirstOrDefault()
        Loop
        If job Is Nothing Then Return ""
        Dim gs = Process.Start(New ProcessStartInfo("gs", "-q -dNOPAUSE -dBATCH -dSAFER -sDEVICE=txtwrite -sOutputFile=- """ & job & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = gs.StandardOutput.ReadToEnd()
        gs.WaitForExit()
        Return text
    End Function
End Module
