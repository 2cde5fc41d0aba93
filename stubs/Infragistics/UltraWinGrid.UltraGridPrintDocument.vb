' Stand-in for Infragistics.Win.UltraWinGrid.UltraGridPrintDocument: a Windows Forms PrintDocument
' that prints the grid it keeps as a table (captions, then rows, over as many pages as needed) under
' its header: its image, then its left, centre and right texts. See README.md, stubs/Infragistics.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>The text printed at the top of each page, in the font its Appearance gives.</summary>
    Public Class PrintHeader
        Public Property TextCenter As String = ""
        Public Property TextLeft As String = ""
        Public Property TextRight As String = ""
        Public Property Appearance As New Infragistics.Win.Appearance
    End Class

    Public Class UltraGridPrintDocument
        Inherits System.Drawing.Printing.PrintDocument

        Private lines As List(Of String())
        Private nextLine As Integer

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Grid As UltraGrid
        Public Property SettingsKey As String = ""
        Public ReadOnly Property Header As New PrintHeader
        ''' <summary>The page's look: its images are kept, not drawn.</summary>
        Public ReadOnly Property Appearance As New Infragistics.Win.Appearance

        Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
            If previewed IsNot Nothing AndAlso PrintController Is previewed Then PrintController = New StandardPrintController()
            previewed = Nothing
            MyBase.OnBeginPrint(e)
            lines = If(Grid Is Nothing, New List(Of String()) From {New String() {}}, GridText.Lines(Grid))
            nextLine = 1
        End Sub

        ''' <summary>
        ''' Mono's print preview leaves its own controller on the document, where .NET puts the
        ''' document's back: a Print() that finds the controller of a finished preview prints to the
        ''' printer again.
        ''' </summary>
        Protected Overrides Sub OnEndPrint(ByVal e As PrintEventArgs)
            MyBase.OnEndPrint(e)
            If PrintController IsNot Nothing AndAlso PrintController.GetType().Name = "PrintControllerWithStatusDialog" Then previewed = PrintController
        End Sub
        Private previewed As PrintController

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            Dim area As RectangleF = e.MarginBounds
            Dim look = Header.Appearance.FontData
            Dim style = If(look.Bold = DefaultableBoolean.True, FontStyle.Bold, FontStyle.Regular) Or If(look.Underline = DefaultableBoolean.True, FontStyle.Underline, FontStyle.Regular)
            Dim y As Single = area.Top
            Using headerFont As New Font(FontFamily.GenericSansSerif, If(look.SizeInPoints > 0, look.SizeInPoints, 10), style),
                  bold As New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold), regular As New Font(FontFamily.GenericSansSerif, 8)
                Dim picture = TryCast(Header.Appearance.Image, Image)
                If picture IsNot Nothing Then
                    e.Graphics.DrawImage(picture, area.Left, y, Math.Min(picture.Width, area.Width), picture.Height)
                    y += picture.Height
                End If
                If Header.TextCenter <> "" OrElse Header.TextLeft <> "" OrElse Header.TextRight <> "" Then
                    Dim line As New RectangleF(area.Left, y, area.Width, headerFont.GetHeight(e.Graphics))
                    e.Graphics.DrawString(Header.TextLeft, headerFont, Brushes.Black, line, New StringFormat With {.Alignment = StringAlignment.Near})
                    e.Graphics.DrawString(Header.TextCenter, headerFont, Brushes.Black, line, New StringFormat With {.Alignment = StringAlignment.Center})
                    e.Graphics.DrawString(Header.TextRight, headerFont, Brushes.Black, line, New StringFormat With {.Alignment = StringAlignment.Far})
                    y += headerFont.GetHeight(e.Graphics) * 1.5F
                End If
                Dim width = area.Width / Math.Max(1, lines(0).Length)
                Dim row = Sub(cells As String(), f As Font)
                              For c As Integer = 0 To cells.Length - 1
                                  e.Graphics.DrawString(cells(c), f, Brushes.Black, New RectangleF(area.Left + c * width, y, width, f.GetHeight(e.Graphics)), New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap})
                              Next
                              y += f.GetHeight(e.Graphics) * 1.3F
                          End Sub
                row(lines(0), bold)
                While nextLine < lines.Count AndAlso y + regular.GetHeight(e.Graphics) <= area.Bottom
                    row(lines(nextLine), regular)
                    nextLine += 1
                End While
            End Using
            e.HasMorePages = nextLine < lines.Count
        End Sub
    End Class

End Namespace
