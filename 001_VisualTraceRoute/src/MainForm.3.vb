' Applies saved column-visibility settings to the trace grids, resolves each hop's geographic
' location, and routes toolbar commands to export, print and dialog actions.
' Get_Latitude_Longitude receives a loosely typed argument, tries a reverse-DNS lookup and then an
' IP-based lookup, and passes the IPGeoLocation to Add_Lat_Long_Info_To_UltraGrid whether or not a
' location was found. That method writes grid row Hop_Index - 1, but it indexes the shared
' HopLocations array by Hop_Index itself. Exports and printing read only UltraGrid1, while
' hid_show_columns also updates a second grid named UltraGrid. Most methods catch every exception
' and pass it to Errors.WriteToErrorLog.
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports IPWorksSSNMPLib
Imports System.Threading
Imports System.IO
Imports Infragistics.Documents
Imports Infragistics.Win.UltraWinGrid.DocumentExport
Imports Infragistics.Documents.Word
Imports Infragistics.Documents.Excel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A column is hidden when its setting is True. The whole sequence shares one Try, so a column
    ''' key missing from either grid throws there and every later assignment is skipped.
    ''' </summary>
    Sub hid_show_columns()
        Try

            UltraGrid1.DisplayLayout.Bands(0).Columns("HOP").Hidden = My.Settings.Hop
            UltraGrid1.DisplayLayout.Bands(0).Columns("IP Address").Hidden = My.Settings.IP_Address
            UltraGrid1.DisplayLayout.Bands(0).Columns("Reverse DNS").Hidden = My.Settings.Revers_DNS
            UltraGrid1.DisplayLayout.Bands(0).Columns("Forward DNS").Hidden = My.Settings.Forward_DNS
            UltraGrid1.DisplayLayout.Bands(0).Columns("Current Response Time").Hidden = My.Settings.Current_Response_Time
            UltraGrid1.DisplayLayout.Bands(0).Columns("Average Response Time").Hidden = My.Settings.Average_Response_Time
            UltraGrid1.DisplayLayout.Bands(0).Columns("Packet Loss").Hidden = My.Settings.Packet_Loss
            UltraGrid1.DisplayLayout.Bands(0).Columns("Machine Type").Hidden = My.Settings.Machine_Type
            UltraGrid1.DisplayLayout.Bands(0).Columns("IOS Image").Hidden = My.Settings.IOS_Image
            UltraGrid1.DisplayLayout.Bands(0).Columns("Last Error").Hidden = My.Settings.Last_Error
            UltraGrid1.DisplayLayout.Bands(0).Columns("System Name").Hidden = My.Settings.System_Name
            UltraGrid1.DisplayLayout.Bands(0).Columns("Contact").Hidden = My.Settings.Contact
            UltraGrid1.DisplayLayout.Bands(0).Columns("Location").Hidden = My.Settings.Location
            UltraGrid1.DisplayLayout.Bands(0).Columns("Description").Hidden = My.Settings.Description
            UltraGrid1.DisplayLayout.Bands(0).Columns("Last Boot").Hidden = My.Settings.Last_Boot
            UltraGrid1.DisplayLayout.Bands(0).Columns("UP Time").Hidden = My.Settings.UP_Time
            UltraGrid1.DisplayLayout.Bands(0).Columns("Supported OSI Layers").Hidden = My.Settings.Supported_OSI_Layers
            UltraGrid1.DisplayLayout.Bands(0).Columns("System OID").Hidden = My.Settings.System_OID
            UltraGrid1.DisplayLayout.Bands(0).Columns("IOS Version").Hidden = My.Settings.IOS_Version
            UltraGrid1.DisplayLayout.Bands(0).Columns("Min Response Time").Hidden = My.Settings.Min_Response_Time
            UltraGrid1.DisplayLayout.Bands(0).Columns("Max Response Time").Hidden = My.Settings.Max_Response_Time
            UltraGrid1.DisplayLayout.Bands(0).Columns("Latitude/Longitude").Hidden = My.Settings.latlong
            UltraGrid1.DisplayLayout.Bands(0).Columns("City").Hidden = My.Settings.City
            UltraGrid1.DisplayLayout.Bands(0).Columns("State").Hidden = My.Settings.state
            UltraGrid1.DisplayLayout.Bands(0).Columns("Country").Hidden = My.Settings.country
            UltraGrid1.DisplayLayout.Bands(0).Columns("ISP").Hidden = My.Settings.isp

            ' The second grid gets the same settings except HOP, which is set only on UltraGrid1
            ' above.
            UltraGrid.DisplayLayout.Bands(0).Columns("IP Address").Hidden = My.Settings.IP_Address
            UltraGrid.DisplayLayout.Bands(0).Columns("Reverse DNS").Hidden = My.Settings.Revers_DNS
            UltraGrid.DisplayLayout.Bands(0).Columns("Forward DNS").Hidden = My.Settings.Forward_DNS
            UltraGrid.DisplayLayout.Bands(0).Columns("Current Response Time").Hidden = My.Settings.Current_Response_Time
            UltraGrid.DisplayLayout.Bands(0).Columns("Average Response Time").Hidden = My.Settings.Average_Response_Time
            UltraGrid.DisplayLayout.Bands(0).Columns("Packet Loss").Hidden = My.Settings.Packet_Loss
            UltraGrid.DisplayLayout.Bands(0).Columns("Machine Type").Hidden = My.Settings.Machine_Type
            UltraGrid.DisplayLayout.Bands(0).Columns("IOS Image").Hidden = My.Settings.IOS_Image
            UltraGrid.DisplayLayout.Bands(0).Columns("Last Error").Hidden = My.Settings.Last_Error
            UltraGrid.DisplayLayout.Bands(0).Columns("System Name").Hidden = My.Settings.System_Name
            UltraGrid.DisplayLayout.Bands(0).Columns("Contact").Hidden = My.Settings.Contact
            UltraGrid.DisplayLayout.Bands(0).Columns("Location").Hidden = My.Settings.Location
            UltraGrid.DisplayLayout.Bands(0).Columns("Description").Hidden = My.Settings.Description
            UltraGrid.DisplayLayout.Bands(0).Columns("Last Boot").Hidden = My.Settings.Last_Boot
            UltraGrid.DisplayLayout.Bands(0).Columns("UP Time").Hidden = My.Settings.UP_Time
            UltraGrid.DisplayLayout.Bands(0).Columns("Supported OSI Layers").Hidden = My.Settings.Supported_OSI_Layers
            UltraGrid.DisplayLayout.Bands(0).Columns("System OID").Hidden = My.Settings.System_OID
            UltraGrid.DisplayLayout.Bands(0).Columns("IOS Version").Hidden = My.Settings.IOS_Version
            UltraGrid.DisplayLayout.Bands(0).Columns("Min Response Time").Hidden = My.Settings.Min_Response_Time
            UltraGrid.DisplayLayout.Bands(0).Columns("Max Response Time").Hidden = My.Settings.Max_Response_Time
            UltraGrid.DisplayLayout.Bands(0).Columns("Latitude/Longitude").Hidden = My.Settings.latlong
            UltraGrid.DisplayLayout.Bands(0).Columns("City").Hidden = My.Settings.City
            UltraGrid.DisplayLayout.Bands(0).Columns("State").Hidden = My.Settings.state
            UltraGrid.DisplayLayout.Bands(0).Columns("Country").Hidden = My.Settings.country
            UltraGrid.DisplayLayout.Bands(0).Columns("ISP").Hidden = My.Settings.isp

        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try

    End Sub

    ''' <summary>
    ''' Runs after the Settings dialog returns OK. Only when tracemapping is False does it ask
    ''' UserAppData to prepare its application path and read AppPath into a local.
    ''' </summary>
    Sub zzloadsettings()
        Try

            If My.Settings.tracemapping = False Then
                UserAppData.Main_AppPath()
                Dim trac_dir As String = UserAppData.AppPath

            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' thread_vars1 is typed Object, so s1, s2, i1 and i2 are bound late at run time. s1 is the
    ''' reverse DNS name, s2 the IP address, i1 the hop index, and i2 = 1 enables the reverse-DNS
    ''' attempt. A missing member throws and is logged, and then no grid update happens.
    ''' </summary>
    Public Sub Get_Latitude_Longitude(ByVal thread_vars1 As Object)

        ''// Get vars from thread
        Try

            Dim hop_index As Integer = -1
            Dim LatLongResolver As IPGeoLocation
            Dim i2 As Integer = -1
            LatLongResolver = New IPGeoLocation


            ''// Begin Resolving IP Address To GEO Location
            LatLongResolver.Reverse_DNS_Name = thread_vars1.s1
            LatLongResolver.IP_Address = thread_vars1.s2
            LatLongResolver.Hop_Index = thread_vars1.i1
            hop_index = thread_vars1.i1
            i2 = thread_vars1.i2
            ' Cleared first so the checks below reflect only this call's lookups.
            LatLongResolver.City_Info.Found = False

            ''// we will attempt to resolve the reverse dns name to lat lon
            ''// and if we succeed we are done.	
            If i2 = 1 Then
                LatLongResolver.Resolve_RDNS_Name_To_Lattitude_Longitude()
            End If

            ' The IP-based lookup runs only as a fallback when the reverse-DNS step was skipped or
            ' found nothing.
            If LatLongResolver.City_Info.Found = False Then

                ''// Attempt to resolve the ip address to lat lon via the local city info file
                LatLongResolver.Resolve_IP_Address_To_Lattitude_Longitude_All_Sources()
            End If

            If LatLongResolver.City_Info.Found = True Then

                ' This city text is temporary: Add_Lat_Long_Info_To_UltraGrid replaces
                ' Displayed_Text with the IP address on success.
                HopLocations(hop_index).Displayed_Text = CStr(LatLongResolver.City_Info.City)

                ' Tests the coordinates already stored in HopLocations, which
                ' Add_Lat_Long_Info_To_UltraGrid only overwrites afterwards. A stored 0,0 leaves
                ' found unchanged here.
                If Not (HopLocations(hop_index).lon = 0 And HopLocations(hop_index).lat = 0) Then
                    HopLocations(hop_index).found = True
                End If

                ''// Lat Long Found -- Add it to the UI Grid
                Add_Lat_Long_Info_To_UltraGrid(LatLongResolver)
            Else
                ' Not-found placeholders make the grid show "-" for each text column.
                ' Resolve_Method "Not Found" ends up in the "Last Error" column.
                LatLongResolver.City_Info.City = "-"
                LatLongResolver.City_Info.Country = "-"
                LatLongResolver.City_Info.IPAdd = "-"
                LatLongResolver.City_Info.ISP = "-"
                LatLongResolver.City_Info.State = "-"
                LatLongResolver.City_Info.Latitude = Nothing
                LatLongResolver.City_Info.Longitude = Nothing
                LatLongResolver.City_Info.Resolve_Method = "Not Found"

                ''// Lat Long Not Found -- Add it to the UI Grid
                Add_Lat_Long_Info_To_UltraGrid(LatLongResolver)

            End If


        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)

        End Try

    End Sub

    ''' <summary>
    ''' Writes one hop's location into the grid and, on success, into HopLocations. Grid rows are
    ''' zero-based, so hop 1 goes to row 0, while HopLocations(1) is used for that same hop.
    ''' </summary>
    Public Sub Add_Lat_Long_Info_To_UltraGrid(ByVal LatLongResolver As IPGeoLocation)

        ' Nothing is written once isRunning is False, so lookups finishing after a trace stops
        ' leave the grid alone.
        If isRunning = False Then Exit Sub


        ''// We are finished with the thread -- feed back the results to the user interface
        Try
            ' Each cell has its own Try, so one failing value does not stop the others. If a
            ' value's ToString throws (for example on a Nothing string), that cell gets "-"
            ' instead.
            setrowcellvalue((LatLongResolver.Hop_Index - 1), (LatLongResolver.City_Info.Latitude.ToString & ", " & LatLongResolver.City_Info.Longitude.ToString), "Latitude/Longitude")
        Catch min As Exception
            setrowcellvalue((LatLongResolver.Hop_Index - 1), "-", "Latitude/Longitude")

        End Try
        Try
            setrowcellvalue((LatLongResolver.Hop_Index - 1), LatLongResolver.City_Info.City.ToString, "City")
        Catch min As Exception
            setrowcellvalue((LatLongResolver.Hop_Index - 1), "-", "City")

        End Try
        Try
            setrowcellvalue((LatLongResolver.Hop_Index - 1), LatLongResolver.City_Info.State.ToString, "State")
        Catch min As Exception
            setrowcellvalue((LatLongResolver.Hop_Index - 1), "-", "State")

        End Try
        Try
            setrowcellvalue((LatLongResolver.Hop_Index - 1), LatLongResolver.City_Info.Country.ToString, "Country")
        Catch min As Exception
            setrowcellvalue((LatLongResolver.Hop_Index - 1), "-", "Country")

        End Try
        Try
            setrowcellvalue((LatLongResolver.Hop_Index - 1), LatLongResolver.City_Info.ISP.ToString, "ISP")
        Catch min As Exception
            setrowcellvalue((LatLongResolver.Hop_Index - 1), "-", "ISP")

        End Try
        Try
            ' The resolve method is stored in the "Last Error" column. Export_Text prints this
            ' column under the label "Location Source".
            setrowcellvalue((LatLongResolver.Hop_Index - 1), LatLongResolver.City_Info.Resolve_Method.ToString, "Last Error")
        Catch min As Exception
            setrowcellvalue((LatLongResolver.Hop_Index - 1), "-", "Last Error")

        End Try

        ' HopLocations changes only on success. A not-found result leaves the hop's earlier entry
        ' as it was.
        If LatLongResolver.City_Info.Found = True Then
            HopLocations(LatLongResolver.Hop_Index).found = LatLongResolver.City_Info.Found
            ' Each field is copied in its own Try with an empty handler, so a failed conversion
            ' leaves that field at its previous value and the others still update.
            Try
                HopLocations(LatLongResolver.Hop_Index).lat = LatLongResolver.City_Info.Latitude
            Catch g As Exception

            End Try
            Try
                HopLocations(LatLongResolver.Hop_Index).lon = LatLongResolver.City_Info.Longitude
            Catch g As Exception

            End Try
            Try
                ' Overwrites the city name set in Get_Latitude_Longitude, so a located hop ends up
                ' showing its IP address.
                HopLocations(LatLongResolver.Hop_Index).Displayed_Text = LatLongResolver.IP_Address.ToString
            Catch g As Exception

            End Try

        End If


    End Sub

    ''' <summary>
    ''' Dispatches on the tool's Key string, which must match the toolbar's keys exactly. A key with
    ''' no Case, or "Wizard" with its empty Case, does nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try

            Select Case e.Tool.Key

                Case "Text File" : Export_Text()

                Case "Excel (CSV) File" : Export_Excel()

                Case "PDF File" : export_PDF()

                Case "Print" : print()

                Case "Print Preview" : printpreview()

                Case "Exit" : System.Windows.Forms.Application.Exit()

                Case "Settings"
                    ' zzloadsettings runs only when the dialog closes with OK. Cancelling leaves
                    ' the current state unchanged.
                    Dim prefs As New Tracesettings1
                    If prefs.ShowDialog = Windows.Forms.DialogResult.OK Then

                        zzloadsettings()

                    End If


                Case "About" : My.Forms.About.ShowDialog()

                Case "Wizard"

                Case "Contents" : LoadHelpFile()

                Case "Submit Feedback" : SubmitFeedback()


            End Select


        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try


    End Sub


    ''' <summary>
    ''' Builds one block of "Label: value" lines per grid row, separated by blank lines, and
    ''' prefixes a title line. The result is written only if the user confirms the save dialog.
    ''' </summary>
    Sub Export_Text()

        Try
            Dim html_text, text As String
            text = ""
            ' Each cell is read as its Text, so an empty cell writes nothing after its label.
            For i As Integer = 0 To UltraGrid1.Rows.Count - 1

                html_text = "HOP: " & UltraGrid1.Rows(i).Cells("HOP").Text & vbCrLf
                html_text = html_text & "IP Address: " & UltraGrid1.Rows(i).Cells("IP Address").Text & vbCrLf
                html_text = html_text & "Reverse DNS: " & UltraGrid1.Rows(i).Cells("Reverse DNS").Text & vbCrLf
                html_text = html_text & "Forward DNS: " & UltraGrid1.Rows(i).Cells("Forward DNS").Text & vbCrLf
                ' Units are appended as literal text, so an empty cell still exports as "ms". Min
                ' Response Time, further down, gets no unit.
                html_text = html_text & "Average Response Time: " & UltraGrid1.Rows(i).Cells("Average Response Time").Text & "ms" & vbCrLf
                html_text = html_text & "Current Response Time: " & UltraGrid1.Rows(i).Cells("Current Response Time").Text & "ms" & vbCrLf
                html_text = html_text & "Latitude/Longitude: " & UltraGrid1.Rows(i).Cells("Latitude/Longitude").Text & vbCrLf
                html_text = html_text & "Packet Loss: " & UltraGrid1.Rows(i).Cells("Packet Loss").Text & "%" & vbCrLf
                html_text = html_text & "Machine Type: " & UltraGrid1.Rows(i).Cells("Machine Type").Text & vbCrLf
                html_text = html_text & "IOS Image: " & UltraGrid1.Rows(i).Cells("IOS Image").Text & vbCrLf
                ' The "Last Error" column holds the location resolve method, hence this label.
                html_text = html_text & "Location Source: " & UltraGrid1.Rows(i).Cells("Last Error").Text & vbCrLf
                html_text = html_text & "System Name: " & UltraGrid1.Rows(i).Cells("System Name").Text & vbCrLf
                html_text = html_text & "Contact: " & UltraGrid1.Rows(i).Cells("Contact").Text & vbCrLf
                html_text = html_text & "Location: " & UltraGrid1.Rows(i).Cells("Location").Text & vbCrLf
                html_text = html_text & "Description: " & UltraGrid1.Rows(i).Cells("Description").Text & vbCrLf
                html_text = html_text & "Last Boot: " & UltraGrid1.Rows(i).Cells("Last Boot").Text & vbCrLf
                html_text = html_text & "Up Time: " & UltraGrid1.Rows(i).Cells("Up Time").Text & vbCrLf
                html_text = html_text & "IOS Version: " & UltraGrid1.Rows(i).Cells("IOS Version").Text & vbCrLf
                html_text = html_text & "Supported OSI Layers: " & UltraGrid1.Rows(i).Cells("Supported OSI Layers").Text & vbCrLf
                html_text = html_text & "Max Response Time: " & UltraGrid1.Rows(i).Cells("Max Response Time").Text & "ms" & vbCrLf
                html_text = html_text & "System OID: " & UltraGrid1.Rows(i).Cells("System OID").Text & vbCrLf
                html_text = html_text & "Min Response Time: " & UltraGrid1.Rows(i).Cells("Min Response Time").Text & vbCrLf

                ' Each row block is followed by two more line breaks, which leaves blank lines
                ' between hops.
                text = text & html_text & vbCrLf & vbCrLf
            Next

            text = "Trace Route Plus" & vbCrLf & vbCrLf & text

            ' FilterIndex is one-based and is set to 1 again after Filter, so the single "Text
            ' File" entry is selected.
            SaveFileDialog2.FilterIndex = 0
            SaveFileDialog2.RestoreDirectory = True
            SaveFileDialog2.Filter = "Text File|*.txt"
            SaveFileDialog2.FilterIndex = 1
            SaveFileDialog2.DefaultExt = "Text File|*.txt"

            Dim sfd As DialogResult = SaveFileDialog2.ShowDialog()

            If sfd = Windows.Forms.DialogResult.OK Then

                ' The chosen file is created or overwritten with the whole report in one write.
                Dim strmWriter As New System.IO.StreamWriter(SaveFileDialog2.FileName)
                strmWriter.Write(text)
                strmWriter.Close()

            End If
        Catch ex As Exception
            ' Export failures pass True as the second argument, whereas the toolbar and lookup
            ' handlers pass False.
            Errors.WriteToErrorLog(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Exports all of UltraGrid1 through the grid's Excel exporter to the chosen path. DefaultExt
    ''' adds ".xls" when the user types a name without an extension.
    ''' </summary>
    Sub Export_Excel()

        Try
            Dim sfd As New SaveFileDialog
            sfd.Filter = "Excel File | *.xls"
            sfd.FilterIndex = 1
            sfd.DefaultExt = ".xls"

            If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                UltraGridExcelExporter1.Export(UltraGrid1, sfd.FileName)

            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as the Excel export, but uses the document exporter with the PDF format.
    ''' </summary>
    Sub export_PDF()

        Try
            Dim sfd As New SaveFileDialog
            sfd.Filter = "PDF File | *.pdf"
            sfd.FilterIndex = 1
            sfd.DefaultExt = ".pdf"


            If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                UltraGridDocumentExporter1.Export(UltraGrid1, sfd.FileName, GridExportFileFormat.PDF)

            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the print document to UltraGrid1 in landscape, then takes the header texts from the
    ''' options dialog. The preview opens only if that dialog returns OK.
    ''' </summary>
    Sub printpreview()
        Try
            Dim prevdia As New PrintPreviewDialog
            UltraGridPrintDocument1.Grid = UltraGrid1
            UltraGridPrintDocument1.DefaultPageSettings.Landscape = True


            Dim optionsdia As New PrintOptForm
            If optionsdia.ShowDialog = Windows.Forms.DialogResult.OK Then
                UltraGridPrintDocument1.Header.TextCenter = optionsdia.txtcenterhead.Text.ToString
                UltraGridPrintDocument1.Header.TextLeft = optionsdia.txtleftheader.Text.ToString
                UltraGridPrintDocument1.Header.TextRight = optionsdia.txtRighthead.Text.ToString

                prevdia.Document = UltraGridPrintDocument1
                prevdia.ShowDialog()

            End If
            ' Both dialogs are disposed whether or not the preview was shown.
            optionsdia.Dispose()
            prevdia.Dispose()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try


    End Sub

End Class
