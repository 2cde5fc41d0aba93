' Stand-in for Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter: writes the grid
' as a table (captions, then rows; landscape Letter pages) to PDF, through PDFsharp with the DejaVu Sans
' font of fonts-dejavu-core, or to XPS (the XML parts of a fixed document in a zip package, the same
' font embedded). See README.md, stubs/Infragistics.
Imports System.ComponentModel
Imports System.IO.Compression
Imports System.Security

Namespace Infragistics.Win.UltraWinGrid.DocumentExport

    Public Enum GridExportFileFormat
        PDF = 0
        XPS = 1
    End Enum

    Public Class UltraGridDocumentExporter
        Inherits Component

        Private Const FontFile As String = "/usr/share/fonts/truetype/dejavu/DejaVuSans.ttf"
        Private Const BoldFontFile As String = "/usr/share/fonts/truetype/dejavu/DejaVuSans-Bold.ttf"
        Private Const PageWidth As Double = 792, PageHeight As Double = 612, Margin As Double = 36, LineHeight As Double = 14, FontSize As Double = 9

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Export(ByVal grid As UltraGrid, ByVal fileName As String, ByVal format As GridExportFileFormat)
            Dim pages = Layout(GridText.Lines(grid))
            If format = GridExportFileFormat.PDF Then WritePdf(pages, fileName) Else WriteXps(pages, fileName)
        End Sub

        ''' <summary>A piece of text at a place on a page (points from the top left; Bold for captions).</summary>
        Private Structure Item
            Dim X, Y As Double
            Dim Text As String
            Dim Bold As Boolean
        End Structure

        ''' <summary>Lays the lines out in equal columns; the captions head every page; a cell's text is cut to its column.</summary>
        Private Shared Function Layout(ByVal lines As List(Of String())) As List(Of List(Of Item))
            Dim pages As New List(Of List(Of Item))
            Dim columns = Math.Max(1, lines(0).Length)
            Dim width = (PageWidth - 2 * Margin) / columns
            Dim fits = CInt(Math.Floor(width / (FontSize * 0.6)))
            Dim page As List(Of Item) = Nothing
            Dim y As Double = 0
            For r As Integer = 1 To Math.Max(1, lines.Count - 1)
                If page Is Nothing OrElse y + LineHeight > PageHeight - Margin Then
                    page = New List(Of Item)
                    pages.Add(page)
                    y = Margin
                    AddLine(page, lines(0), y, width, fits, True)
                    y += LineHeight * 1.5
                End If
                If r < lines.Count Then
                    AddLine(page, lines(r), y, width, fits, False)
                    y += LineHeight
                End If
            Next
            Return pages
        End Function

        Private Shared Sub AddLine(ByVal page As List(Of Item), ByVal cells As String(), ByVal y As Double, ByVal width As Double, ByVal fits As Integer, ByVal bold As Boolean)
            For c As Integer = 0 To cells.Length - 1
                Dim text = If(cells(c), "")
                If text.Length > fits Then text = text.Substring(0, Math.Max(0, fits - 1)) & "…"
                If text <> "" Then page.Add(New Item With {.X = Margin + c * width, .Y = y, .Text = text, .Bold = bold})
            Next
        End Sub

        Private Shared Sub WritePdf(ByVal pages As List(Of List(Of Item)), ByVal fileName As String)
            SyncLock GetType(DejaVuResolver)
                If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New DejaVuResolver()
            End SyncLock
            Dim regular As New PdfSharp.Drawing.XFont("DejaVu Sans", FontSize, PdfSharp.Drawing.XFontStyleEx.Regular)
            Dim bold As New PdfSharp.Drawing.XFont("DejaVu Sans", FontSize, PdfSharp.Drawing.XFontStyleEx.Bold)
            Using document As New PdfSharp.Pdf.PdfDocument()
                For Each items In pages
                    Dim page = document.AddPage()
                    page.Width = PdfSharp.Drawing.XUnit.FromPoint(PageWidth)
                    page.Height = PdfSharp.Drawing.XUnit.FromPoint(PageHeight)
                    Using gfx = PdfSharp.Drawing.XGraphics.FromPdfPage(page)
                        For Each i In items
                            gfx.DrawString(i.Text, If(i.Bold, bold, regular), PdfSharp.Drawing.XBrushes.Black, i.X, i.Y + FontSize)
                        Next
                    End Using
                Next
                document.Save(fileName)
            End Using
        End Sub

        ''' <summary>Hands PDFsharp the DejaVu Sans files for every family it asks for.</summary>
        Private Class DejaVuResolver
            Implements PdfSharp.Fonts.IFontResolver
            Public Function ResolveTypeface(ByVal familyName As String, ByVal isBold As Boolean, ByVal isItalic As Boolean) As PdfSharp.Fonts.FontResolverInfo Implements PdfSharp.Fonts.IFontResolver.ResolveTypeface
                Return New PdfSharp.Fonts.FontResolverInfo(If(isBold, BoldFontFile, FontFile))
            End Function
            Public Function GetFont(ByVal faceName As String) As Byte() Implements PdfSharp.Fonts.IFontResolver.GetFont
                Return IO.File.ReadAllBytes(faceName)
            End Function
        End Class

        Private Const XpsNs As String = "http://schemas.microsoft.com/xps/2005/06"

        ''' <summary>Writes the pages as an XPS package: one fixed document, one fixed page per page, text as Glyphs in the embedded fonts.</summary>
        Private Shared Sub WriteXps(ByVal pages As List(Of List(Of Item)), ByVal fileName As String)
            Const Scale As Double = 96 / 72
            Using zip As New ZipArchive(New IO.FileStream(fileName, IO.FileMode.Create), ZipArchiveMode.Create)
                Dim put = Sub(name As String, text As String)
                              Using w As New IO.StreamWriter(zip.CreateEntry(name).Open(), New Text.UTF8Encoding(False))
                                  w.Write(text)
                              End Using
                          End Sub
                put("[Content_Types].xml", "<?xml version=""1.0"" encoding=""utf-8""?><Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types"">" &
                    "<Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/>" &
                    "<Default Extension=""fdseq"" ContentType=""application/vnd.ms-package.xps-fixeddocumentsequence+xml""/>" &
                    "<Default Extension=""fdoc"" ContentType=""application/vnd.ms-package.xps-fixeddocument+xml""/>" &
                    "<Default Extension=""fpage"" ContentType=""application/vnd.ms-package.xps-fixedpage+xml""/>" &
                    "<Default Extension=""ttf"" ContentType=""application/vnd.ms-opentype""/></Types>")
                put("_rels/.rels", Rels("http://schemas.microsoft.com/xps/2005/06/fixedrepresentation", "/FixedDocSeq.fdseq"))
                put("FixedDocSeq.fdseq", "<FixedDocumentSequence xmlns=""" & XpsNs & """><DocumentReference Source=""/Documents/1/FixedDoc.fdoc""/></FixedDocumentSequence>")
                Dim doc As New Text.StringBuilder("<FixedDocument xmlns=""" & XpsNs & """>")
                For p As Integer = 1 To pages.Count
                    doc.Append("<PageContent Source=""Pages/" & p & ".fpage""/>")
                    Dim page As New Text.StringBuilder(String.Format(Globalization.CultureInfo.InvariantCulture, "<FixedPage xmlns=""{0}"" xml:lang=""en-US"" Width=""{1}"" Height=""{2}"">", XpsNs, PageWidth * Scale, PageHeight * Scale))
                    For Each i In pages(p - 1)
                        Dim text = SecurityElement.Escape(i.Text)
                        If text.StartsWith("{") Then text = "{}" & text
                        page.AppendFormat(Globalization.CultureInfo.InvariantCulture, "<Glyphs Fill=""#FF000000"" FontUri=""/Resources/{0}"" FontRenderingEmSize=""{1}"" OriginX=""{2}"" OriginY=""{3}"" UnicodeString=""{4}""/>",
                                          IO.Path.GetFileName(If(i.Bold, BoldFontFile, FontFile)), FontSize * Scale, i.X * Scale, (i.Y + FontSize) * Scale, text)
                    Next
                    put("Documents/1/Pages/" & p & ".fpage", page.Append("</FixedPage>").ToString())
                    put("Documents/1/Pages/_rels/" & p & ".fpage.rels", Rels("http://schemas.microsoft.com/xps/2005/06/required-resource", "/Resources/" & IO.Path.GetFileName(FontFile), "/Resources/" & IO.Path.GetFileName(BoldFontFile)))
                Next
                put("Documents/1/FixedDoc.fdoc", doc.Append("</FixedDocument>").ToString())
                For Each font In {FontFile, BoldFontFile}
                    Using s = zip.CreateEntry("Resources/" & IO.Path.GetFileName(font)).Open()
                        Dim bytes = IO.File.ReadAllBytes(font)
                        s.Write(bytes, 0, bytes.Length)
                    End Using
                Next
            End Using
        End Sub

        Private Shared Function Rels(ByVal type As String, ParamArray targets As String()) As String
            Dim s As New Text.StringBuilder("<?xml version=""1.0"" encoding=""utf-8""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">")
            For i As Integer = 0 To targets.Length - 1
                s.AppendFormat("<Relationship Id=""R{0}"" Type=""{1}"" Target=""{2}""/>", i, type, targets(i))
            Next
            Return s.Append("</Relationships>").ToString()
        End Function
    End Class

End Namespace
