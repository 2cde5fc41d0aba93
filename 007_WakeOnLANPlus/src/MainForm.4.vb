' Manages the host table behind the main form's grid: adding, deleting, selecting and pinging host
' rows, and exporting or printing the grid. Rows are written straight to the SQLite database, and
' the typed dataset is then refilled through BasicTableAdapter so the grid shows the change. Bulk
' actions act on the unbound Boolean "Select" column that addcheckboxes inserts, and they move the
' grid's active cell to reach each row. The Altered flag records unsaved or database changes; the
' save handlers clear it. Each handler logs any exception through Errors.WriteToErrorLog instead
' of rethrowing it, so a failed step leaves the form open.
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports nsoftware.IPWorks
Imports System.Windows.Forms.ComboBox
Imports System.IO
Imports System.Data.SQLite
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks whether txtIPadd already appears in the IP_Address column and asks for confirmation
    ''' before adding a duplicate. The loop runs over the dataset's row count but reads grid rows by
    ''' the same index, so both counts must match. With an empty table, or no match, the row is
    ''' added without a prompt.
    ''' </summary>
    Sub addrowAA()
        Dim ipcol As Integer
        ipcol = CInt(Me.UltraGrid1.DisplayLayout.Bands(0).Columns("IP_Address").Index.ToString)
        Dim isPresent As Boolean
        Dim i As Integer
        If NR4DataSet1.Basic.Rows.Count > 0 Then
            For i = 0 To NR4DataSet1.Basic.Rows.Count - 1
                If UltraGrid1.Rows(i).Cells(ipcol).Text = txtIPadd.Text Then
                    isPresent = True
                    Exit For
                Else
                    isPresent = False
                End If
            Next
        Else : isPresent = False
        End If
        ' A "No" answer to the duplicate prompt adds nothing.
        If isPresent = True Then
            If MessageBox.Show("The IP Address you are trying to add is already in table. Are you sure you want to add it again?", "IPAddress Already Present", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                AddRow()
            End If
        ElseIf isPresent = False Then
            AddRow()
        End If
    End Sub

    ''' <summary>
    ''' Inserts the form's text boxes as a new Basic row and then refills the dataset so the grid
    ''' shows the new row.
    ''' </summary>
    Sub AddRow()
        Try


            Dim buf As String
            Dim hostIP, quote As String
            hostIP = txtIPadd.Text

            Ipinfo1.InvokeThrough = Me ' For multi-threading must be added to each object.
            quote = """"

            ' Marks the form as changed before the insert, so the flag is set even if the insert
            ' fails and is only logged.
            Altered = True

            ' Values are passed in table column order after the leading null column: IP, MAC, host
            ' name, subnet, then the literal "DNS".
            addrecordValues(txtIPadd.Text.ToString, txtMAC.Text.ToString, txtHostName.Text.ToString, txtSubnet.Text.ToString, "DNS")
            BasicTableAdapter.Fill(Me.NR4DataSet1.Basic)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub addrecordValues(ByVal ParamArray values() As String)
        Try
            Using con As New SQLiteConnection(My.Settings.ConnectionString)
                con.Open()
                Using cmd As SQLiteCommand = con.CreateCommand
                    Dim names(values.Length - 1) As String
                    For i As Integer = 0 To values.Length - 1
                        names(i) = "@p" & i.ToString
                        cmd.Parameters.AddWithValue(names(i), values(i))
                    Next
                    ' The command text is set after the parameters are added. This is fine because
                    ' parameters bind only when the command executes.
                    cmd.CommandText = "Insert into Basic values (null," + String.Join(",", names) + ")"
                    cmd.ExecuteNonQuery()
                End Using
                con.Close()
            End Using
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a row from a pre-built value list. buf is appended verbatim after "null,", so the
    ''' caller must supply a comma-separated list of SQL literals that is already quoted and in
    ''' column order.
    ''' </summary>
    Sub addrecord(buf As String)
        Try

            Dim cmd As SQLiteCommand
            Using con As New SQLiteConnection
            con.ConnectionString = My.Settings.ConnectionString
            con.Open()

            cmd = con.CreateCommand
            Dim tablename, quote As String
            Dim Result As Object
            Dim Stmt As String


            tablename = "Basic"
            quote = """"

            Stmt = "Insert into " + tablename + " values (null,"
            Stmt = Stmt + buf
            Stmt += ")"
            cmd.CommandText = Stmt

            Result = cmd.ExecuteNonQuery
            cmd.Dispose()
            con.Close()
            End Using
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the host name, IP and MAC boxes and resets the wake progress bar, but only on Yes. No
    ''' and Cancel both leave everything as it is. The subnet box is not cleared.
    ''' </summary>
    Private Sub btnReset_Click_1(sender As Object, e As EventArgs) Handles btnReset.Click
        Try


            If System.Windows.Forms.MessageBox.Show("Clear all information?", "Clear All", System.Windows.Forms.MessageBoxButtons.YesNoCancel, System.Windows.Forms.MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then

                txtHostName.Text = ""
                txtIPadd.Text = ""
                txtMAC.Text = ""

                wake_prog.Value = 0
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Pushes pending dataset changes to the database twice. The first Update sends changes that
    ''' are already committed. After Validate and EndEdit commit the edit in progress, the second
    ''' Update sends that as well. The "saved" message and the cleared Altered flag follow only if
    ''' neither call throws.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs)
        Try

            Me.BasicTableAdapter.Update(Me.NR4DataSet1.Basic)
            Me.Validate()
            Me.BasicBindingSource.EndEdit()
            Me.BasicTableAdapter.Update(CType(Me.NR4DataSet1.Basic.DataSet, Global.WakeOnLAN_Plus.NR4DataSet1))
            txtStatusBox.AppendText("Settings succesfully saved" + vbNewLine)
            Altered = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Delegates all shutdown work to mainModule.FormClosingCode. If that throws, the error is only
    ''' logged and the form still closes.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            mainModule.FormClosingCode()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Pings the IP address of the grid's active row. With no active row, ActiveRow is Nothing and
    ''' the resulting exception is logged. A failed ping writes no status message.
    ''' </summary>
    Sub PingHost()
        Try

            Dim i As Integer
            i = Me.UltraGrid1.ActiveRow.Index
            ' Moves the active cell to the second column of the current row. The host address is
            ' read by column name, so the ping does not depend on this cell.
            UltraGrid1.ActiveCell = Me.UltraGrid1.Rows(i).Cells(1)
            Dim host As String

            host = Me.UltraGrid1.ActiveRow.Cells("IP_Address").Text.ToString
            Dim status As Boolean
            status = My.Computer.Network.Ping(host)
            If status = True Then
                txtStatusBox.AppendText("The host appears to be awake." + vbNewLine)
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the active row's record by its ID. The ID is read through the active cell, so this
    ''' method moves the grid's active cell to the ID column.
    ''' </summary>
    Sub Deleterow()
        Try

            Dim row1, Itemcol As Integer
            row1 = Me.UltraGrid1.ActiveRow.Index
            Itemcol = CInt(Me.UltraGrid1.DisplayLayout.Bands(0).Columns("ID").Index.ToString)
            Me.UltraGrid1.ActiveCell = Me.UltraGrid1.Rows(row1).Cells(Itemcol)
            Dim IDValue As String
            IDValue = Me.UltraGrid1.ActiveCell.Text.ToString
            Delete_A_Row("Basic", "ID", IDValue)
            ' The dataset is refilled from the database after the delete, so the grid drops the
            ' row. The Update afterwards only has work to do if the refilled data was edited.
            Me.BasicTableAdapter.Fill(Me.NR4DataSet1.Basic)
            Me.BasicTableAdapter.Update(CType(Me.NR4DataSet1.Basic.DataSet, Global.WakeOnLAN_Plus.NR4DataSet1))
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Inserts an unbound Boolean "Select" column at position 0. The select, invert, delete and
    ''' check routines all find it by name, so this must run before any of them, and only once,
    ''' because the column key must be unique.
    ''' </summary>
    Sub addcheckboxes()
        Try

            With UltraGrid1.DisplayLayout
                .Bands(0).Columns.Insert(0, "Select")
                .Bands(0).Columns("Select").DataType = GetType(Boolean)

            End With
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the Select cell of the given grid row reads as True, and stores that row
    ''' index in Checktrue. It moves the active cell to that cell to read it. If the text cannot
    ''' convert to Boolean, the exception is logged and the preset False is returned.
    ''' </summary>
    Public Function checkselec(ByVal SelectedRow As Integer) As Boolean
        Try

            checkselec = False
            Dim Itemcol As Integer
            Itemcol = CInt(Me.UltraGrid1.DisplayLayout.Bands(0).Columns("select").Index.ToString)
            Me.UltraGrid1.ActiveCell = Me.UltraGrid1.Rows(SelectedRow).Cells(Itemcol)
            Dim ValueSelecRow As String
            ValueSelecRow = Me.UltraGrid1.ActiveCell.Text.ToString
            If CBool(ValueSelecRow) Then
                Checktrue = SelectedRow
                checkselec = True
                Return True
            ElseIf Not CBool(ValueSelecRow) Then
                checkselec = False
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Function

    ''' <summary>
    ''' Deletes from the database every row whose Select box is checked. The grid is not refilled
    ''' until after the loop, so row indexes stay valid while it runs. The status message is written
    ''' even when no row was checked.
    ''' </summary>
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try

            Dim row1, Itemcol As Integer
            Dim rowidentify As String
            For row1 = Me.UltraGrid1.Rows.Count - 1 To 0 Step -1
                If checkselec(row1) = True Then
                    Itemcol = CInt(Me.UltraGrid1.DisplayLayout.Bands(0).Columns("ID").Index.ToString)
                    rowidentify = Me.UltraGrid1.Rows(row1).Cells(Itemcol).Value.ToString
                    Delete_A_Row("Basic", "ID", rowidentify)
                    Altered = True
                End If
            Next
            wake_prog.Value = 0
            txtStatusBox.AppendText("All Selected Rows Deleted." + vbNewLine)
            BasicTableAdapter.Fill(Me.NR4DataSet1.Basic)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Public Sub Broadcast(ByVal Ipadd() As Byte, subnetmask() As Byte)
        Try
            Dim hex As String
            Dim broadar(4) As Byte
            Dim networkar(4) As Byte
            Dim i As Integer
            For i = 0 To 3 'Performs operation byte (Ip Hex value) AND (Subnet Hex value)
                networkar(i) = Ipadd(i) And subnetmask(i)
            Next
            For i = 0 To 3 ' Performs operation byte (networkar Hex value) OR (Inverted Subnet Hex Values)
                ' Not on a Byte complements within eight bits, so a mask byte of 255 adds 0 and a
                ' mask byte of 0 adds 255.
                broadar(i) = networkar(i) Or (Not subnetmask(i))
            Next
            hex = broadar(0) & "." & broadar(1) & "." & broadar(2) & "." & broadar(3) ' combines the byte values into a dotted string

            broad = hex
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Re-applies the dotted-quad mask on every text change, including changes made in code such as
    ''' from the default-settings handler.
    ''' </summary>
    Private Sub txtSubnet_TextChanged(sender As Object, e As EventArgs) Handles txtSubnet.TextChanged
        Try

            txtSubnet.EditAs = CType(6, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
            txtSubnet.InputMask = "nnn\.nnn\.nnn\.nnn"

            ' set the min and max values for each section 0 to 255
            Dim section As Infragistics.Win.UltraWinMaskedEdit.NumberSection

            ' Only number sections get limits. The literal dot sections fail the TryCast and are
            ' skipped.
            For Each sect As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtSubnet.Sections
                section = TryCast(sect, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
                If section IsNot Nothing Then
                    section.MaxValue = 255
                    section.MinValue = 0
                End If
            Next
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the Select box on every grid row by making each cell active in turn and setting its
    ''' value.
    ''' </summary>
    Private Sub btnSelectAll_Click(sender As Object, e As EventArgs) Handles btnSelectAll.Click
        Try

            Dim Itemcol, rowidentify As Integer
            Itemcol = CInt(Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Select").Index.ToString)
            For rowidentify = 0 To Me.UltraGrid1.Rows.Count - 1
                Me.UltraGrid1.ActiveCell = Me.UltraGrid1.Rows(rowidentify).Cells(Itemcol)
                Me.UltraGrid1.ActiveCell.Value = True
            Next
            txtStatusBox.AppendText("All Rows Selected." + vbNewLine)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the Select box on every grid row. It mirrors select-all, with False instead of True.
    ''' </summary>
    Private Sub UltraButton1_Click(sender As Object, e As EventArgs) Handles UltraButton1.Click
        Try

            Dim Itemcol, rowidentify As Integer
            Itemcol = CInt(Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Select").Index.ToString)
            For rowidentify = 0 To Me.UltraGrid1.Rows.Count - 1
                Me.UltraGrid1.ActiveCell = Me.UltraGrid1.Rows(rowidentify).Cells(Itemcol)
                Me.UltraGrid1.ActiveCell.Value = False
            Next
            txtStatusBox.AppendText("All Rows Un-Selected." + vbNewLine)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every grid row as five labelled lines plus a blank line under a "Wake On LAN"
    ''' heading, then saves the text to the file chosen in SaveFileDialog2. Nothing is written if
    ''' the dialog is cancelled.
    ''' </summary>
    Private Sub TextFileToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles TextFileToolStripMenuItem1.Click
        Try

            Dim myStr As String = ""
            Dim nextrow As String
            Dim NextRowGlobal As Integer
            For NextRowGlobal = 0 To Me.UltraGrid1.Rows.Count - 1
                nextrow = ("IP Address: " + Me.UltraGrid1.Rows(NextRowGlobal).Cells("IP_Address").Value.ToString + vbNewLine)
                nextrow += ("MAC Address: " + Me.UltraGrid1.Rows(NextRowGlobal).Cells("MAC_Address").Value.ToString + vbNewLine)
                nextrow += ("DNS Server: " + Me.UltraGrid1.Rows(NextRowGlobal).Cells("DNS_Name").Value.ToString + vbNewLine)
                nextrow += ("Subnet Mask: " + Me.UltraGrid1.Rows(NextRowGlobal).Cells("Subnet_Mask").Value.ToString + vbNewLine)
                nextrow += ("WIN Name: " + Me.UltraGrid1.Rows(NextRowGlobal).Cells("WIN_Name").Value.ToString + vbNewLine)

                myStr += nextrow + vbNewLine
            Next

            myStr = "Wake On LAN" + vbNewLine + vbNewLine + myStr

            SaveFileDialog2.FilterIndex = 0

            SaveFileDialog2.RestoreDirectory = True

            If SaveFileDialog2.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using WriteFileApp As New StreamWriter(SaveFileDialog2.FileName)
                WriteFileApp.Write(myStr)
                WriteFileApp.Close()
                End Using
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a minimal HTML body: five header lines, then each row's five cell texts one per line,
    ''' with a blank line between rows. The loop bound comes from the dataset, while the cells are
    ''' read from grid rows with the same index.
    ''' </summary>
    Private Sub HTMLFileToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles HTMLFileToolStripMenuItem1.Click
        Try


            Dim myStr As String
            myStr = "<Body>"
            myStr += "IP Address<br>"
            myStr += "MAC Address<br>"
            myStr += "DNS Name <br>"
            myStr += "WIN Name<br>"
            myStr += "Subnet Mask<br><br>"

            Dim i As Integer
            Dim y As Integer
            For i = 0 To NR4DataSet1.Basic.Rows.Count - 1
                ' The cells in the order of the header above.
                For Each key As String In {"IP_Address", "MAC_Address", "DNS_Name", "WIN_Name", "Subnet_Mask"}
                    myStr += Me.UltraGrid1.Rows(i).Cells(key).Text.ToString + "<br>"
                Next
                myStr += ("<br>")
            Next i
            myStr += ("</Body>")

            SaveFileDialog1.FilterIndex = 0

            SaveFileDialog1.RestoreDirectory = True

            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Using WriteFileApp As New StreamWriter(SaveFileDialog1.FileName)
                WriteFileApp.Write(myStr)
                WriteFileApp.Close()
                End Using
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the whole grid through the grid's Excel exporter to the chosen path. The dialog only
    ''' offers the .CSV extension; the exporter decides the file's contents.
    ''' </summary>
    Private Sub ExcelCSVFileToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExcelCSVFileToolStripMenuItem1.Click
        Try


            Dim dialog As New SaveFileDialog
            dialog.Filter = "Excel (CSV) File | *.CSV"
            dialog.FilterIndex = 1
            dialog.DefaultExt = ".CSV"

            If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.UltraGridExcelExporter1.Export(Me.UltraGrid1, dialog.FileName)
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows an on-screen preview of the grid in portrait, with the header image and the page image
    ''' applied to the shared print document.
    ''' </summary>
    Private Sub PrintPreviewToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        Try


            Using printprev As New Windows.Forms.PrintPreviewDialog

            UltraGridPrintDocument1.Grid = UltraGrid1

            UltraGridPrintDocument1.Header.Appearance.Image = My.Resources.PrintHeader
            UltraGridPrintDocument1.Appearance.Image = My.Resources.PrintBoarder
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = False
            printprev.Document = UltraGridPrintDocument1

            printprev.ShowDialog()
            End Using
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the grid directly, with no preview. The preview dialog only carries the document, and
    ''' Print sends it to the default printer. Unlike the preview, this sets a centred header title
    ''' and uses the border image as a background.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrintToolStripMenuItem.Click
        Try


            Dim pd As New Windows.Forms.PrintPreviewDialog

            UltraGridPrintDocument1.Grid = UltraGrid1

            UltraGridPrintDocument1.Header.Appearance.Image = My.Resources.PrintHeader
            UltraGridPrintDocument1.Appearance.ImageBackground = My.Resources.PrintBoarder
            UltraGridPrintDocument1.Header.TextCenter = "Wake On LAN"
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = False
            pd.Document = UltraGridPrintDocument1
            pd.Document.Print()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the application to exit, and then the End statement stops the process at once, even if
    ''' Exit was interrupted by an exception.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Try

            Application.Exit()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
        End
    End Sub

    Private Sub DefaultSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DefaultSettingsToolStripMenuItem.Click
        Try


            My.Settings.defaultSubnet = "255.255.255.0"
            Me.txtSubnet.Text = My.Settings.defaultSubnet
            My.Settings.Ipv6Installed = 0
            My.Settings.Save()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub SubnetSettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SubnetSettingsToolStripMenuItem.Click
        Try

            DefaultSubnet.ShowDialog()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnInvert_Click(sender As Object, e As EventArgs) Handles btnInvert.Click
        Try

            Dim Itemcol, rowidentify As Integer
            Dim boolVal As String
            Itemcol = CInt(Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Select").Index.ToString)
            For rowidentify = 0 To Me.UltraGrid1.Rows.Count - 1
                Me.UltraGrid1.ActiveCell = Me.UltraGrid1.Rows(rowidentify).Cells(Itemcol)
                boolVal = Me.UltraGrid1.ActiveCell.Text.ToString
                If Not CBool(boolVal) Then
                    Me.UltraGrid1.ActiveCell.Value = True
                ElseIf CBool(boolVal) Then
                    Me.UltraGrid1.ActiveCell.Value = False
                End If

            Next
            txtStatusBox.AppendText("Check boxes Successfully Inverted." + vbNewLine)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves every table in the dataset through the TableAdapterManager, then marks all rows as
    ''' unchanged. AcceptChanges runs only after UpdateAll succeeds, because there is no Try and an
    ''' exception leaves the row states as they were.
    ''' </summary>
    Private Sub BasicBindingNavigatorSaveItem_Click(sender As Object, e As EventArgs)
        Me.Validate()
        Me.BasicBindingSource.EndEdit()
        Me.TableAdapterManager.UpdateAll(NR4DataSet1)
        Me.NR4DataSet1.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Deletes the rows where the named column equals the value. Only the value is a parameter,
    ''' while the table and column names are pasted into the SQL text, so the current callers pass
    ''' fixed names. There is no Try block, so errors reach the caller's handler.
    ''' </summary>
    Public Sub Delete_A_Row(ByVal tablename As String, ByVal Column_Name As String, ByVal Column_Value As String)

        Dim cmd As SQLiteCommand
        Using con As New SQLiteConnection
        con.ConnectionString = My.Settings.ConnectionString
        con.Open()

        cmd = con.CreateCommand
        Using cmd
        Dim Stmt As String
        Stmt = "DELETE FROM " + tablename + " where " + Column_Name + "=@value"
        cmd.CommandText = Stmt
        cmd.Parameters.AddWithValue("@value", Column_Value)
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        con.Close()
        End Using
        End Using
    End Sub

    ''' <summary>
    ''' Cancels every deletion started inside the grid itself. Rows can only be removed through the
    ''' database delete routines followed by a refill.
    ''' </summary>
    Private Sub UltraGrid1_BeforeRowsDeleted(sender As Object, e As BeforeRowsDeletedEventArgs) Handles UltraGrid1.BeforeRowsDeleted
        Try


            e.Cancel = True
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the About form modally.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        About.ShowDialog()
    End Sub
End Class
