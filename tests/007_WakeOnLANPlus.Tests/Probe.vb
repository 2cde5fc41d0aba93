Public Class Probe
    <Fact>
    Public Sub ProbePreview()
        Dim f As New WakeOnLAN_Plus.MainForm()
        f.Show()
        Application.DoEvents()
        Drive.Click(f, "PrintToolStripMenuItem_Click")
        Console.WriteLine("PROBE ctl=" & If(f.UltraGridPrintDocument1.PrintController Is Nothing, "null", f.UltraGridPrintDocument1.PrintController.GetType().Name))
        Dim c As New PrintPreviewControl()
        f.Controls.Add(c)
        c.Document = f.UltraGridPrintDocument1
        Try
            c.CreateControl()
            c.InvalidatePreview()
            c.Refresh()
            Application.DoEvents()
            Dim m = GetType(PrintPreviewControl).GetMethod("GeneratePreview", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Console.WriteLine("PROBE gen=" & (m IsNot Nothing))
            If m IsNot Nothing Then m.Invoke(c, Nothing)
        Catch ex As Exception
            Console.WriteLine("PROBE " & ex.ToString())
        End Try
    End Sub
End Class
