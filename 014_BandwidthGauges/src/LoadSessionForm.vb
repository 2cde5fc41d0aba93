' Lists the gauge sessions saved in the BandwidthGauge_Save table in a grid with a checkbox column
' and a read-only authentication column, and lets the user select, delete or restart the checked
' rows. Restarting a row builds a MainForm.ThreadInfo, gives it the next MainForm.ThreadCount id,
' finds the interface's SNMP ifIndex by walking the device's interface table, and passes it to
' MainForm.threadstart. The two extra columns are inserted at load before updateDatagrid fills
' them. Credential types come from SNMPCredForm's grid, indexed by each row's CredRowIndex. Most
' errors are caught and ignored.
Imports nsoftware.IPWorksSSNMP

Public Class LoadSessionForm
    Private Sub LoadSessionForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            UltraGrid1.DisplayLayout.Bands(0).Columns.Insert(0, "ChkEdit")
            UltraGrid1.DisplayLayout.Bands(0).Columns("ChkEdit").DataType = GetType(System.Boolean)

            UltraGrid1.DisplayLayout.Bands(0).Columns.Insert(UltraGrid1.DisplayLayout.Bands(0).Columns.Count, "AuthenticationSettings")
            UltraGrid1.DisplayLayout.Bands(0).Columns("AuthenticationSettings").Header.Caption = "Authentication Settings"
            UltraGrid1.DisplayLayout.Bands(0).Columns("AuthenticationSettings").DataType = GetType(System.String)
            ' ActivateOnly lets the user click the cell, which raises the AfterCellActivate
            ' prompt, but not type into it.
            UltraGrid1.DisplayLayout.Bands(0).Columns("AuthenticationSettings").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        Catch ex As Exception

        End Try

        Try
            updateDatagrid()
        Catch ex As Exception

        End Try


        ' With no saved sessions the form sets DialogResult to OK, so a modal caller gets the
        ' dialog back without any user action.
        If UltraGrid1.Rows.Count <= 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Exit Sub
        End If
    End Sub

    Public Sub updateDatagrid()
        ' The connection is never opened here, because the data adapter's Fill opens and closes it
        ' on its own.
        Dim conn As New System.Data.SQLite.SQLiteConnection(My.Settings.ConnectionString)
        Dim adp As System.Data.SQLite.SQLiteDataAdapter
        Dim ds As New DataSet
        Dim sSQl As String

        sSQl = ""
        sSQl = sSQl & "SELECT *" & vbCrLf
        sSQl = sSQl & "FROM BandwidthGauge_Save" & vbCrLf

        adp = New System.Data.SQLite.SQLiteDataAdapter(sSQl, conn)
        adp.Fill(ds, "BandwidthGauge_Save")

        UltraGrid1.DataSource = ds.Tables("BandwidthGauge_Save")
        ' Hidden columns keep their values, which MonitorInterface still reads to rebuild a
        ' monitor.
        UltraGrid1.DisplayLayout.Bands(0).Columns("zKey").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("IPaddress").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGrid1.DisplayLayout.Bands(0).Columns("Interface").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGrid1.DisplayLayout.Bands(0).Columns("IPaddress").Header.Caption = "IP Address/Hostname"
        UltraGrid1.DisplayLayout.Bands(0).Columns("CredRowIndex").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("RouterName_IPAdd").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("GaugeIndex").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("IFspeedOut").Header.Caption = "InterFace Outbound Bandwidth"
        UltraGrid1.DisplayLayout.Bands(0).Columns("IfspeedIN").Header.Caption = "InterFace Inbound Bandwidth"
        ' The credential grid is refreshed first because CredRowIndex is a row position in
        ' SNMPCredForm.UltraGrid22; for example, a CredRowIndex of 2 shows the Type of its third
        ' row.
        SNMPCredForm.FillTableAdapter()

        For x As Integer = 0 To UltraGrid1.Rows.Count - 1
            ' If the credential lookup fails for a row, that row gets no auth type and is not
            ' pre-checked, and the loop moves on to the next row.
            Try
                Dim CredIndex As Integer = CInt(UltraGrid1.Rows(x).Cells("CredRowIndex").Value)
                Dim auth_Type As String = SNMPCredForm.UltraGrid22.Rows(CredIndex).Cells("Type").Value.ToString()

                UltraGrid1.Rows(x).Cells("AuthenticationSettings").Value = auth_Type
                UltraGrid1.Rows(x).Cells("ChkEdit").Value = True
            Catch ex As Exception
            End Try
        Next
        ' After binding, the checkbox column is moved back to the first visible position.
        UltraGrid1.DisplayLayout.Bands(0).Columns("ChkEdit").Header.VisiblePosition = 0
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        For x As Integer = 0 To UltraGrid1.Rows.Count - 1
            UltraGrid1.Rows(x).Cells("ChkEdit").Value = True
        Next
    End Sub

    Private Sub btnUnselect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselect.Click
        For x As Integer = 0 To UltraGrid1.Rows.Count - 1
            UltraGrid1.Rows(x).Cells("ChkEdit").Value = False
        Next
    End Sub

    Private Sub btnInvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvert.Click
        For x As Integer = 0 To UltraGrid1.Rows.Count - 1
            UltraGrid1.Rows(x).Cells("ChkEdit").Value = Not CBool(UltraGrid1.Rows(x).Cells("ChkEdit").Value)
        Next
    End Sub

    Private Sub btnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremove.Click
        ' Each checked row is deleted by its zKey, and the grid is reloaded only once, after all
        ' deletes have run.
        For x As Integer = UltraGrid1.Rows.Count - 1 To 0 Step -1
            If UltraGrid1.Rows(x).Cells("ChkEdit").Value = True Then
                Dim strsql As String = ""
                strsql += "DELETE From BandwidthGauge_Save" & vbCrLf
                ' Single quotes are doubled so that the key stays inside the SQL literal; a key of
                ' a'b becomes 'a''b'.
                strsql += "Where zKey = '" & Replace(UltraGrid1.Rows(x).Cells("zKey").Value.ToString(), "'", "''") & "'"

                MainForm.zSQL_ExecuteNonQuery(strsql)

            End If
        Next
        updateDatagrid()
    End Sub

    Private Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        ' Each checked row starts its own monitor, and the form then closes whether or not any
        ' monitor started.
        For x As Integer = UltraGrid1.Rows.Count - 1 To 0 Step -1
            If UltraGrid1.Rows(x).Cells("ChkEdit").Value = True Then
                MonitorInterface(x)
            End If
        Next
        Me.Close()
    End Sub

    Public Sub MonitorInterface(ByVal RowI As Integer)
        Try

            Dim data As New MainForm.ThreadInfo

            'gauge information
            data.GaugeIndex = CInt(UltraGrid1.Rows(RowI).Cells("GaugeIndex").Value)
            data.IfspeedIN = CLng(UltraGrid1.Rows(RowI).Cells("IfspeedIN").Value)
            data.IFspeedOut = CLng(UltraGrid1.Rows(RowI).Cells("IFspeedOut").Value)

            'router information
            data.IPAdd = CStr(UltraGrid1.Rows(RowI).Cells("IPaddress").Value)
            ' The new id indexes MainForm.ThreadRun and IPInterfaceCheck. It is taken, and
            ' ThreadRun is set, before the ifIndex lookup, so a row whose lookup fails still uses
            ' up an id.
            MainForm.ThreadCount += 1
            data.IdIndex = MainForm.ThreadCount
            data.CredRowIndex = CInt(UltraGrid1.Rows(RowI).Cells("CredRowIndex").Value)
            data.InterfaceName = CStr(UltraGrid1.Rows(RowI).Cells("Interface").Value)
            MainForm.ThreadRun(data.IdIndex) = True
            data.RouterName_IPAdd = CStr(UltraGrid1.Rows(RowI).Cells("RouterName_IPAdd").Value)
            MainForm.IPInterfaceCheck(data.IdIndex) = CStr(UltraGrid1.Rows(RowI).Cells("RouterName_IPAdd").Value)
            data.interfaceIfIndex = getIfIndex(data.IPAdd, data.InterfaceName)
            data.Paused = False

            ' A result of -1 means the device could not be reached or no interface description
            ' matched the saved name.
            If data.interfaceIfIndex = -1 Then
                MessageBox.Show("Unable to reload " & data.IPAdd & " please try to manual reload this monitor. " & vbCrLf _
                        & "Error: Interface Not properly reloading", "Error Occured", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            MainForm.threadstart(data)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Makes three SNMP passes: a GetNext for the system name, which is only logged; a Get for the
    ''' interface count; and a GetNext walk over the interface description and status columns. It
    ''' returns the ifIndex of the first row whose description matches, or -1.
    ''' </summary>
    Public Function getIfIndex(ByVal IPAddress As String, ByVal IntDescrip As String) As Integer
        Dim numInterfaces As Integer
        Using snmp As New Snmpmgr
        Dim counter As Integer
        Dim ifIndex As Integer

        SNMPModule.SetSNMP(snmp, IPAddress)
        snmp.Objects.Clear()
        ' A GetNext on this prefix returns the first instance below it, so no instance suffix is
        ' needed.
        snmp.Objects.Add(New SNMPObject("1.3.6.1.2.1.1.5", Nothing))
        snmp.Timeout = 2

        LoggingForm.LogData("Determinig system name")
        Try
            snmp.SendGetNextRequest()
        Catch ex As Exception
            Dim errMessage As String
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            errMessage = snmp.ErrorDescription.ToString

            ' When the agent itself reports noerror, the failure came from the exception, so the
            ' exception's message is logged in its place.
            If LCase(errMessage) = "noerror" Then
                errMessage = ex.Message
            End If
            LoggingForm.LogData("An error occured while trying to communicate with " & IPAddress.ToString & " error: " & errMessage.ToString)
            Return -1
        End Try

        If snmp.Objects(0).Value = "" Then
        Else
            LoggingForm.LogData(IPAddress.ToString & " Hostname : " & snmp.Objects(0).Value.ToString)
        End If

        LoggingForm.LogData("Determinig number of interfaces")
        snmp.Objects.Clear()
        snmp.Objects.Add(New SNMPObject("1.3.6.1.2.1.2.1.0", Nothing))
        snmp.Timeout = 2

        Try
            snmp.SendGetRequest()
        Catch ex As Exception
            Dim errMessage As String
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            errMessage = snmp.ErrorDescription.ToString

            If LCase(errMessage) = "noerror" Then
                errMessage = ex.Message
            End If
            LoggingForm.LogData("An error occured while trying to communicate with " & IPAddress.ToString & " error: " & errMessage.ToString)
            Return -1
        End Try

        ' The value is the device's interface count, which also caps the number of rows the walk
        ' below will read.
        If snmp.Objects(0).Value.ToString = "" Then
            LoggingForm.LogData("No interfaces foun on " & IPAddress.ToString)
            Return -1
        Else
            numInterfaces = CInt(snmp.Objects(0).Value.ToString)
        End If

        ' With zero interfaces this form closes, the walk loop does not run, and the function
        ' returns -1.
        If numInterfaces = 0 Then
            Cursor.Current = Cursors.Arrow
            Me.Close()
        End If
        LoggingForm.LogData("Found " & numInterfaces.ToString & " interface(s)")


        snmp.Objects.Clear()
        ' The walk depends on each GetNext leaving the returned OIDs in Objects, so that the next
        ' request moves forward one table row.
        snmp.Objects.Add(New SNMPObject("1.3.6.1.2.1.2.2.1.2"))
        snmp.Objects.Add(New SNMPObject("1.3.6.1.2.1.2.2.1.8"))

        LoggingForm.LogData("Retrieving Interface information")
        For x As Integer = 1 To numInterfaces 'get interface names
            Try
                ' A failed request ends the walk as a communication failure.
                snmp.SendGetNextRequest()
            Catch ex As Exception
                Return -1
            End Try
            Dim connStatus As String = ""
            Select Case snmp.Objects(1).Value 'Interface Status (1 = Up, 2 = Down, 3 = Testing, 4 = Unknown, 5 = Dormant, 6 = NotPresent, 7 = LowerLayerDown)
                Case 1
                    connStatus = "Up"
                Case 2
                    connStatus = "Down"
                Case 3
                    connStatus = "Testing"
                Case 4
                    connStatus = "Unknown"
                Case 5
                    connStatus = "Dormant"
                Case 6
                    connStatus = "NotPresent"
                Case 7
                    connStatus = "LowerLayerDown"

            End Select
            Dim interface_Descrip As String = snmp.Objects(0).Value.ToString & "                                                      "
            interface_Descrip = Mid(interface_Descrip, 1, 20)
            counter += 1
            Dim intDescript As String = snmp.Objects(0).Value.ToString

            Dim slashPos As String
            ' The ifIndex is the last part of the status column's OID, which shares its row suffix
            ' with the description; for example, 1.3.6.1.2.1.2.2.1.8.12 gives 12.
            slashPos = InStrRev(snmp.Objects(1).Oid.ToString, ".", , CompareMethod.Binary)
            ifIndex = CInt(Mid(snmp.Objects(1).Oid.ToString, CDbl(slashPos) + 1))

            ' The comparison ignores case and the first matching row wins, so duplicate
            ' descriptions always give the lower row's index.
            If LCase(intDescript) = LCase(IntDescrip) Then
                Return ifIndex
            End If
        Next

        ' Reached when none of the walked rows matched the saved interface name.
        Return -1
        End Using
    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking an authentication cell offers to open the credential manager. A chosen credential
    ''' becomes MainForm's current set and the saved default, and this row's CredRowIndex is not
    ''' changed.
    ''' </summary>
    Private Sub UltraGrid1_AfterCellActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterCellActivate
        Try
            If UltraGrid1.ActiveCell.Column.Key = "AuthenticationSettings" Then
                If MessageBox.Show("To edit SNMP Authentication Setting for a specific IP Address please use the SNMP Manager to associate that IP Address with a specific credential set. Press yes to open SNMP Manager now, or press no to continue without opening the SNMP Manager.", "Open SNMP Manager", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    LoggingForm.LogData("Loading SNMP Credential information")
                    If SNMPCredForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If SNMPCredForm.UltraGrid22.ActiveRow.Index <> -1 Then
                            MainForm.RowIndex = SNMPCredForm.UltraGrid22.ActiveRow.Index
                            ' Ampersands are doubled so that the label shows a literal & instead
                            ' of treating it as a mnemonic marker.
                            MainForm.txtCredSet.Text = Replace(SNMPCredForm.UltraGrid22.Rows(MainForm.RowIndex).Cells("Type").Value.ToString(), "&", "&&") 'update the type on the main form screen
                            SaveDefaultSNMP(SNMPCredForm.UltraGrid22.Rows(MainForm.RowIndex).Cells("Credential").Value.ToString())
                        End If
                    End If
                End If

            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
