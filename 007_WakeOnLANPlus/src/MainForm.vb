' Declares the designer-managed part of the main window: its controls, form-wide fields and flags,
' a print document, and a user32 SendMessage import with scroll constants. The constructor must
' run InitializeComponent before any control is touched, and Dispose frees the component container
' before the base form.
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinGrid
Imports System.Net
Imports System.Runtime.InteropServices

Imports Infragistics.Win.UltraWinGrid.ExcelExport

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ScanProg As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubmitFeedbackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnShutdown As Infragistics.Win.Misc.UltraButton

    Dim zzhostcount As Integer

    Dim Selection As Boolean

    Public DelRow As String

    Public Checktrue As Integer

    Public broad As String

    Public buff2 As String

    Public Statusbx As Boolean

    Dim WithEvents document As New PrintDocument

    Public Altered As Boolean = False

    Public ScanningSubnet As Boolean = False

    ''' <summary>
    ''' Handle and arguments are marshalled as 32-bit Integers; sending EM_SCROLL with SB_TOP or
    ''' SB_BOTTOM scrolls an edit control to its start or end.
    ''' </summary>
    Private Declare Ansi Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal winHandle As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    '' Main form constants and Declarations
    Private Const EM_SCROLL As Integer = &HB5

    Private Const SB_BOTTOM As Integer = 7

    Private Const SB_TOP As Integer = 6

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base form is disposed even if releasing components throws.
        Try
            ' The check skips the container when disposing from a finalizer or when no components
            ' were ever added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
