' Declares one Infragistics gauge field and two chart fields as private WithEvents members of the
' partial MainForm form class.
Option Explicit On
Option Strict Off

Imports System.Math
Imports System.Drawing.Graphics
Imports System.Drawing
Imports System.Security
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGauge
Imports Infragistics.Win.UltraWinScrollBar

Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinChart
Imports System.Data.SQLite

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' With WithEvents, assigning a new gauge to this field unhooks Handles-bound methods from the
    ''' old instance and hooks them to the new one.
    ''' </summary>
    Private WithEvents GaugeMaskBits As Infragistics.Win.UltraWinGauge.UltraGauge
    Private WithEvents uc1 As Infragistics.Win.UltraWinChart.UltraChart
    ''' <summary>
    ''' This is a separate field of the same chart type, so Handles clauses can tell its events
    ''' apart from uc1's.
    ''' </summary>
    Private WithEvents UltraChart1 As Infragistics.Win.UltraWinChart.UltraChart

#End Region

End Class
