' Declares the main form's designer-created members: Infragistics text editors and labels, a
' toolbars manager with dock areas on all four edges, a fill panel, an IPWorks Ipinfo component,
' and three print documents. The constructor runs InitializeComponent before any other setup, and
' Dispose releases the component container before the base form cleans up.
Imports Microsoft.Win32
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports System.Drawing.Printing
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose runs even if releasing the container
        ' throws.
        Try
            ' The container is released only on explicit disposal, not from a finalizer, and only
            ' if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtDHCPserver As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtIpv4MTU As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents MainForm_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Ipinfo2 As nsoftware.IPWorks.Ipinfo

#Region "Global variables"
    Dim Message1 As String
    ''' <summary>
    ''' Declaring these WithEvents lets each print job's events be bound through Handles clauses.
    ''' </summary>
    Private WithEvents document As New PrintDocument
    Private WithEvents document2 As New PrintDocument
    Private WithEvents document3 As New PrintDocument
    ''' <summary>
    ''' A public flag that starts as False until code sets it.
    ''' </summary>
    Public IPV4MoreInfo As Boolean

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region
End Class
