' Lets the user pick an SNMP credential from a modal dialog and show it, loads the saved ping
' count, packet size and inter-packet delay into three linear gauges with matching scroll bars and
' text boxes, and turns a mouse click on a gauge into a value. loadgauge raises each stored
' setting to its lower bound, pushes it to the gauge marker, scroll bar and text box, then saves
' the settings. GaugeMouseDown is handed a gauge and its text box, returns at once while the
' shared formload flag is True, and reads the scale 4 axis bounds that loadgauge sets. Errors go
' to WriteToErrorLog rather than being raised.
Imports Infragistics
Imports Infragistics.UltraGauge.Resources
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid.DocumentExport
Imports System
Imports System.Data.SqlTypes
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtdesthost As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtInnerDelay As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents scrollInnerDelay As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents GaugeInnerDelay As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtPAcketSize As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents scrollPAcketSize As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents GaugePAcketSize As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtNumPings As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents scrollNumPings As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents GaugeNumPings As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents btnCredSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnPing As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter
    Friend WithEvents UltraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents txtproxyIP As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents txtsnmpcred As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RadioTelnet As Infragistics.Win.UltraWinEditors.UltraOptionSet

    ''' <summary>
    ''' A value of -1 means no credential is chosen; btnCredSelect_Click sets it to the picked grid
    ''' row index, or back to -1 when reading the pick fails. Being Shared, one value serves every
    ''' instance.
    ''' </summary>
    Public Shared CredRowIndex As Integer = -1 ''will hold the value of the selected snmp credential
    Public Shared doping As Boolean = False
    ''' <summary>
    ''' Starts True, and while it stays True GaugeMouseDown returns before touching any gauge, so
    ''' clicks change nothing.
    ''' </summary>
    Public Shared formload As Boolean = True
    Private Sub btnCredSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCredSelect.Click
        Try
            ' With no active row, ActiveRow is Nothing and reading its Index throws, so the inner
            ' Catch resets CredRowIndex to -1 and clears the label without logging; only failures
            ' outside it reach WriteToErrorLog.
            If SNMPCredForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    CredRowIndex = SNMPCredForm.UltraGrid22.ActiveRow.Index
                    ' Each ampersand is doubled so the label shows it literally instead of
                    ' treating it as a mnemonic marker, e.g. "A&B" becomes "A&&B" and displays as
                    ' "A&B".
                    Me.txtsnmpcred.Text = Replace(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Type").Value, "&", "&&")
                    ' A Nothing credential cell throws at ToString and also falls into the inner
                    ' Catch, leaving no credential selected.
                    SaveDefaultSNMP(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Credential").Value.ToString)
                Catch ex As Exception
                    CredRowIndex = -1
                    Me.txtsnmpcred.Text = ""
                End Try
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Public Sub loadgauge()
        Try
            '' load counters
            If My.Settings.NumPings < 1 Then
                My.Settings.NumPings = 1
            End If
            Dim m_gaugeScale As Infragistics.UltraGauge.Resources.NumericAxis
            Dim m_ScaleStack As LinearGauge = CType(GaugeNumPings.Gauges(0), LinearGauge)
            ' Scale index 4 and its first marker are the ones read here and in GaugeMouseDown, so
            ' both must keep pointing at the same scale.
            m_gaugeScale = CType(m_ScaleStack.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
            m_gaugeScale.StartValue = 0
            m_gaugeScale.EndValue = 100
            Me.scrollNumPings.Minimum = 1
            ' The bar's Maximum is 109 while the axis ends at 100; the packet size pair is 4105
            ' against 4096 and the delay pair 10009 against 10000, each 9 above the axis end.
            Me.scrollNumPings.Maximum = 1 + 108
            ' 100 / 25 gives four tick intervals.
            m_gaugeScale.TickmarkInterval = 25
            Me.txtNumPings.Text = My.Settings.NumPings
            ' Only the lower bound is enforced; if assigning a stored value to Value fails, the
            ' Catch logs it and the remaining gauges and the Save are skipped.
            Me.scrollNumPings.Value = CInt(My.Settings.NumPings)
            Dim m_marker As LinearGaugeMarker = m_ScaleStack.Scales(4).Markers(0)
            m_marker.Value = My.Settings.NumPings

            If My.Settings.PacketSize < 64 Then
                My.Settings.PacketSize = 64
            End If
            m_ScaleStack = CType(GaugePAcketSize.Gauges(0), LinearGauge)
            m_gaugeScale = CType(m_ScaleStack.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
            m_gaugeScale.StartValue = 64
            m_gaugeScale.EndValue = 4096
            Me.scrollPAcketSize.Minimum = 64
            Me.scrollPAcketSize.Maximum = 64 + 4041
            ' (4096 - 64) / 1008 = 4032 / 1008, four tick intervals.
            m_gaugeScale.TickmarkInterval = 1008
            Me.txtPAcketSize.Text = My.Settings.PacketSize
            Me.scrollPAcketSize.Value = CInt(My.Settings.PacketSize)
            m_marker = m_ScaleStack.Scales(4).Markers(0)
            m_marker.Value = My.Settings.PacketSize

            If My.Settings.InnerPacketDelay < 1 Then
                My.Settings.InnerPacketDelay = 1
            End If
            m_ScaleStack = CType(GaugeInnerDelay.Gauges(0), LinearGauge)
            m_gaugeScale = CType(m_ScaleStack.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
            ' The delay axis starts at 0 but the bar and the stored setting both start at 1.
            m_gaugeScale.StartValue = 0
            m_gaugeScale.EndValue = 10000
            Me.scrollInnerDelay.Minimum = 1
            Me.scrollInnerDelay.Maximum = 1 + 10008
            ' 10000 / 5000 gives two tick intervals.
            m_gaugeScale.TickmarkInterval = 5000
            Me.txtInnerDelay.Text = My.Settings.InnerPacketDelay
            Me.scrollInnerDelay.Value = CInt(My.Settings.InnerPacketDelay)
            m_marker = m_ScaleStack.Scales(4).Markers(0)
            m_marker.Value = My.Settings.InnerPacketDelay
            ' Persists any raised values, so a stored NumPings of 0 is saved back as 1.
            My.Settings.Save()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Public Sub GaugeMouseDown(ByVal TempGauge As Infragistics.Win.UltraWinGauge.UltraGauge, ByVal TemptextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If formload = True Then
                Exit Sub
            End If
            Dim m_gaugeScale As Infragistics.UltraGauge.Resources.NumericAxis
            Dim m_ScaleStack As LinearGauge = CType(TempGauge.Gauges(0), LinearGauge)
            m_gaugeScale = CType(m_ScaleStack.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
            Dim m_marker As LinearGaugeMarker = m_ScaleStack.Scales(4).Markers(0)
            ' 11% of the width on each side is treated as margin outside the axis. For a 200-pixel
            ' packet size gauge, xoffset is 22, the usable span 156 pixels covers 4032 units, and
            ' a click at X = 100 gives Int(64 + 78 × 4032 / 156) = 2080.
            Dim xoffset As Integer = Int(TempGauge.Width * 0.11)
            ''need to calculate the value associate w/ a mouse click
            Dim newvalue As Integer = Int(m_gaugeScale.StartValue + (e.X - xoffset) * ((m_gaugeScale.EndValue - m_gaugeScale.StartValue) / (TempGauge.Width - (xoffset * 2))))
            ' Clicks in the left margin give a value below the axis start, so they are raised to
            ' the start, and to at least 1.
            If newvalue < m_gaugeScale.StartValue Then
                ' Int rounds down, so on the same gauge a click at X = 10 gives -247, which is
                ' raised to 64.
                newvalue = m_gaugeScale.StartValue
            End If
            ' Only axes that start at 0 reach this, as the ping count gauge does; a left-margin
            ' click there becomes 0 and then 1.
            If newvalue <= 0 Then
                newvalue = 1
            End If
            ' Clicks in the right margin overshoot, e.g. X = 190 on a 200-pixel ping count gauge
            ' gives Int(168 × 100 / 156) = 107, cut back to 100.
            If newvalue > m_gaugeScale.EndValue Then
                newvalue = m_gaugeScale.EndValue
            End If
            ' Only the marker and the text box receive the value; the matching scroll bar is left
            ' as it was.
            m_marker.Value = newvalue
            TemptextBox.Text = newvalue
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
