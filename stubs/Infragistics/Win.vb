' Stand-in for Infragistics.Win (the shared appearance and enum types of the Infragistics
' Windows Forms controls). Styling members only keep their value; see README.md, stubs/Infragistics.
Imports System.ComponentModel

Namespace Infragistics.Win

    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Enum ToolTipImage
        [Default] = 0
        None = 1
        Info = 2
        [Error] = 3
        Warning = 4
        Custom = 5
    End Enum

    Public Enum ToolTipDisplayStyle
        [Default] = 0
        Standard = 1
        BalloonTip = 2
        Office2007 = 3
    End Enum

    Public Enum UIElementBorderStyle
        [Default] = 0
        None = 1
        Solid = 2
        Inset = 3
        Raised = 4
        InsetSoft = 5
        RaisedSoft = 6
        Dotted = 7
        Dashed = 8
        Etched = 9
        Rounded1 = 10
        Rounded1Etched = 14
        Rounded4 = 11
        TwoColor = 12
        Rounded3 = 13
        Rectangle = 15
        VisualStudio2005 = 16
        WindowsVista = 17
    End Enum

    Public Enum Alpha
        [Default] = 0
        UseAlphaLevel = 1
        Opaque = 2
        Transparent = 3
    End Enum

    Public Enum EmbeddableElementDisplayStyle
        [Default] = 0
        Standard = 1
        Office2007 = 2
        Office2010 = 3
        VisualStudio2005 = 4
        Office2003 = 5
    End Enum

    Public Enum UIElementButtonStyle
        [Default] = 0
        Button = 1
        Button3D = 2
        Borderless = 3
        Flat = 4
        Office2007RibbonButton = 5
        Office2010Button = 6
        WindowsVistaButton = 7
        PopupBorderless = 8
        ScenicRibbonButton = 9
        Office2007Button = 10
        VistaToolbarButton = 11
        WindowsXPCommandButton = 10
        WindowsXPToolbarButton = 11
        FlatBorderless = 12
        OfficeXPButton = 13
        WindowsXPButton = 14
        WindowsVista = 15
    End Enum

    Public Enum GradientStyle
        [Default] = 0
        None = 1
        Vertical = 2
        Horizontal = 3
        BackwardDiagonal = 4
        ForwardDiagonal = 5
        Elliptical = 6
        Rectangular = 7
        Circular = 8
        VerticalBump = 9
        HorizontalBump = 10
        GlassTop37 = 11
        GlassTop50 = 12
    End Enum

    Public Enum GradientAlignment
        [Default] = 0
        Element = 1
        Client = 2
        Container = 3
        Form = 4
    End Enum

    Public Enum TextTrimming
        [Default] = 0
        None = 1
        Character = 2
        Word = 3
        EllipsisCharacter = 4
        EllipsisWord = 5
        EllipsisPath = 6
    End Enum

    Public Enum HeaderStyle
        [Default] = 0
        Standard = 1
        XPThemed = 2
        WindowsXPCommand = 3
        WindowsVista = 4
    End Enum

    Public Enum DropDownListAlignment
        [Default] = 0
        Left = 1
        Right = 2
        Center = 3
    End Enum

    Public Enum AutoCompleteMode
        [Default] = 0
        None = 1
        Append = 2
        Suggest = 3
        SuggestAppend = 4
    End Enum

    ''' <summary>Holds the styling values the designers set; nothing is drawn from it but the colours a control copies.</summary>
    Public Enum HAlign
        [Default] = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum VAlign
        [Default] = 0
        Top = 1
        Middle = 2
        Bottom = 3
    End Enum

    Public Class Appearance
        Public Property BackColor As Color = Color.Empty
        Public Property BackColor2 As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderAlpha As Alpha
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property BackColorAlpha As Alpha
        Public Property BorderColor2 As Color = Color.Empty
        Public Property BorderColor3DBase As Color = Color.Empty
        Public Property AlphaLevel As Short
        Public Property TextTrimming As TextTrimming
        Public Property TextHAlignAsString As String = ""
        Public Property TextVAlignAsString As String = ""
        Public Property BackColorDisabled As Color = Color.Empty
        Public Property BackColorDisabled2 As Color = Color.Empty
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
        Public Property Image As Object
        Public Property ImageBackground As Image
        Public Property Cursor As Cursor
        Public Property FontData As New FontData
        Public Sub New()
        End Sub
        Public Sub New(ByVal key As String)
        End Sub
    End Class

    Public Class FontData
        Public Property Bold As DefaultableBoolean
        Public Property Italic As DefaultableBoolean
        Public Property Name As String
        Public Property SizeInPoints As Single
        Public Property Underline As DefaultableBoolean
        Public Property BoldAsString As String
        Public Property UnderlineAsString As String
        Public Property ItalicAsString As String
    End Class

End Namespace
