' Stand-in for Infragistics.Win.AppStyling: StyleManager.Load records the style file it was given
' (a style renderer is not rebuilt). See README.md, stubs/Infragistics.
Namespace Infragistics.Win.AppStyling

    Public NotInheritable Class StyleManager
        Private Sub New()
        End Sub

        ''' <summary>The path of the last style file loaded, or "" before any.</summary>
        Public Shared Property LoadedStyle As String = ""

        ''' <summary>Loads a style library file: it must exist, as for the real loader.</summary>
        Public Shared Sub Load(ByVal fileName As String)
            If Not System.IO.File.Exists(fileName) Then Throw New System.IO.FileNotFoundException("Style library not found.", fileName)
            LoadedStyle = fileName
        End Sub
    End Class

End Namespace
