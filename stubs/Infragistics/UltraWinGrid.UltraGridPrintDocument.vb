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

        ''' <summary>Mono's printer graphics draws in points where it tells of hundredths of an inch (its PageUnit): a page's hundredths times this.</summary>
        Private Const ToPoints As Single = 0.72F

        Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            If PrintController Is Nothing OrElse Not PrintController.IsPreview Then e.Graphics.ScaleTransform(ToPoints, ToPoints)
            Dim area As RectangleF = e.MarginBounds
            Dim look = Header.Appearance.FontData
            Dim style = If(look.Bold = DefaultableBoolean.True, FontStyle.Bold, FontStyle.Regular) Or If(look.Underline = DefaultableBoolean.True, FontStyle.Underline, FontStyle.Regular)
            Dim y As Single = area.Top
            ' Mono's printer graphics draws nothing in a layout rectangle, so text is drawn at a point, cut here to the width of its box.
            Dim put = Sub(text As String, f As Font, x As Single, width As Single, align As StringAlignment)
                          Do While text.Length > 0 AndAlso e.Graphics.MeasureString(text, f).Width > width
                              text = text.Substring(0, text.Length - 1)
                          Loop
                          x += If(align = StringAlignment.Center, width / 2, If(align = StringAlignment.Far, width, 0))
                          e.Graphics.DrawString(text, f, Brushes.Black, New PointF(x, y), New StringFormat With {.Alignment = align})
                      End Sub
            Using headerFont As New Font(FontFamily.GenericSansSerif, If(look.SizeInPoints > 0, look.SizeInPoints, 10), style),
                  bold As New Font(FontFamily.GenericSansSerif, 8, FontStyle.Bold), regular As New Font(FontFamily.GenericSansSerif, 8)
                Dim picture = TryCast(Header.Appearance.Image, Image)
                If picture IsNot Nothing Then
                    e.Graphics.DrawImage(picture, area.Left, y, Math.Min(picture.Width, area.Width), picture.Height)
                    y += picture.Height
                End If
                If Header.TextCenter <> "" OrElse Header.TextLeft <> "" OrElse Header.TextRight <> "" Then
                    put(Header.TextLeft, headerFont, area.Left, area.Width, StringAlignment.Near)
                    put(Header.TextCenter, headerFont, area.Left, area.Width, StringAlignment.Center)
                    put(Header.TextRight, headerFont, area.Left, area.Width, StringAlignment.Far)
                    y += headerFont.GetHeight(e.Graphics) * 1.5F
                End If
                Dim width = area.Width / Math.Max(1, lines(0).Length)
                Dim row = Sub(cells As String(), f As Font)
                              For c As Integer = 0 To cells.Length - 1
                                  put(cells(c), f, area.Left + c * width, width, StringAlignment.Near)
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
