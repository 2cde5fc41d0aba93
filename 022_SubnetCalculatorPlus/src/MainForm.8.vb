#Region " Imports "

Imports System.IO
Imports IPWorksV6
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.UltraGauge.Resources

#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes the subnet list from the classful inputs rather than reading the grid, and saves
    ''' it as comma-separated text with one line per subnet. Cancelling the dialog writes nothing.
    ''' </summary>
    Public Sub Export_Excelsubne()
        Try

            Dim s5_Save_As_Dialog As New SaveFileDialog
            s5_Save_As_Dialog.AddExtension = True

            ' FilterIndex is one-based, so index 1 preselects the CSV entry.
            s5_Save_As_Dialog.Filter = "Excel File | *.csv|Text File|*.txt"
            s5_Save_As_Dialog.FilterIndex = 1
            s5_Save_As_Dialog.DefaultExt = ".csv"

            Dim s4_SaveAsText As String

            If s5_Save_As_Dialog.ShowDialog = DialogResult.OK Then

                ' Each line built in the loop below must keep these six columns in this order.
                s4_SaveAsText = "Subnet Address, Subnet Mask, Wildcard Mask, Subnet Size, Host Range, Broadcast Address" & vbCrLf 'puts the column headings in the string

                Dim lastip4 As Long
                Dim broadcastip4 As Long

                Dim firsthost4 As Long
                Dim lasthost4 As Long

                Dim hostbits4 As Object        'The number of bits for hosts.
                Dim subnetbits4 As Object      'The number of bits for subnets.
                Dim numberofsubnets4 As Object 'The number of subnets is equal to 2 to the nth power minus 2
                Dim maxnumsubnets4 As Integer  'The max number of subnets we are allowed to generate
                Dim subnetincrement4 As Long   'The amount to increment the next subnet by                           
                Dim SubnetMaskLong4 As Long    'The long version of the subnet mask
                Dim NetworkIDlong4 As Long     'The long version of the classful address
                Dim classfuladdress4 As Long   'The classful address in long format

                Dim subnetnums4 As Long

                Application.DoEvents()

                Try
                    With zzIPADD ' sets the reference to zzIPADD to "with", so that when using "With" only the current reference will be affected.


                        classfuladdress4 = IPToLong(txtClassfuladdress.Text)                        ' takes the text value inside of class full Address
                        'from the subnet calculator window and converts it to long format

                        SubnetMaskLong4 = IPToLong(cmbClassfulSubnetMask.Text)                      ' takes the text value that is inside of first subnet calculator window and
                        'converts from ip format into Long and saves it subnetmask

                        subnetbits4 = 0                                                             ' Set subnet bits to 0

                        ' N/A leaves subnet bits at 0. That gives a subnet count of -1, so a
                        ' single line is written below.
                        If Not cmbClassfulSubnetBits.Text = "N/A" Then ' Check if the first calculator window classfulsubnetbits has non numeric letter N/A
                            subnetbits4 = INT_Dordevan(cmbClassfulSubnetBits.Text)                      ' Changes the text value in the INT_Dordevan function and then assigns it to integer subnets bits
                        End If 'this checks if the value is N/A in the subnetbits combo box


                        hostbits4 = INT_Dordevan(cmbClassfulHostBits.Text)                      'gets the text value from the combo box and converts it to an integer
                        'and saves that in hostbits

                        .SubnetMASk = cmbClassfulSubnetMask.Text                            ' in zzipadd class module subnetmask is the text value that is inside of the combo box assinged
                        .cur_wildcard = LongToIP(&HFFFFFFFFL - SubnetMaskLong4)             'subtracts the subnet mask from &HFFFFFFFF


                        Try                                                                 'This try catch block is getting the netmask and assigns it to NetworkBits, to determine what class an address belongs to     
                            Dim buf As String = txtClassfuladdress.Text                     'Assigns the text from the network address to the string variable buf.
                            Dim str As Array = Split(buf, ".")                              'Splits the string variable buf which is the text from the network address into an array called str and makes a new string after every "."

                            Dim firstoctet As Integer                                       'declares the variable firstoctet as an Integer.
                            firstoctet = CType(str(0), Integer)                             'assigns the value of str(0) to the variable firstoctet and converts it to an integer.

                            ' First octets 0 and 127 match no branch. Neither does a non-numeric
                            ' first part, whose error the empty Catch swallows. In those cases
                            ' .NetworkBits and .netmask keep whatever the last run left. Octets
                            ' 224 to 255 set NetworkBits to 0 but leave netmask unchanged.
                            If firstoctet >= 1 AndAlso firstoctet <= 126 Then               'if firstoctet is between 1 and 126.
                                .NetworkBits = 8                                            'then the networkbits of the this address are 8.
                                .netmask = "255.0.0.0"                                      ' then the netmask is 255.0.0.0
                            End If
                            If firstoctet >= 128 AndAlso firstoctet <= 191 Then             'if firstoctet is between 128 and 191.
                                .NetworkBits = 16                                           'then the networkbits of the this address are 16.
                                .netmask = "255.255.0.0"                                    'then the netmask is 255.255.0.0
                            End If
                            If firstoctet >= 192 AndAlso firstoctet <= 223 Then             'if firstoctet is between 192 and 223.
                                .NetworkBits = 24                                           'then the networkbits of the this address are 24.
                                .netmask = "255.255.255.0"                                  'then the netmask is 255.255.255.0
                            End If
                            If firstoctet >= 224 AndAlso firstoctet <= 247 Then             'The memebers 224 - 247 are all Multicast IP addresses
                                .NetworkBits = 0                                            'then the networkbits of this address doesn't apply
                            End If
                            If firstoctet >= 248 AndAlso firstoctet <= 255 Then             'then the networkbits of this address doesn't apply
                                .NetworkBits = 0
                            End If
                        Catch
                        End Try

                        NetworkIDlong4 = IPToLong(CStr(classfuladdress4)) _
                            And IPToLong(.netmask)                                                  'classfuladdress(network address) which is in a long value is combined with the netmask using the "And" property.
                        'Once the "And" property is used this will change the ip value
                        'into the ip value's network address.P.S this number is in long format.

                        subnetincrement4 = (2 ^ hostbits4)                                          ' subnet increments is equal to 2 to the power of the value in hostbits.
                        ' 1022 is 2^10 - 2, so ten subnet bits is the most that is listed in full.
                        ' With more bits, only the first 1024 subnets appear.
                        maxnumsubnets4 = 1022                                                       ' max number of subnets is equal to 1022.
                        numberofsubnets4 = (2 ^ subnetbits4) - 2                                    ' the number of subnets is equal to 2 to the power of the value insides of subnetbits
                        'minus 2.
                        If numberofsubnets4 > maxnumsubnets4 Then numberofsubnets4 = maxnumsubnets4 ' if the number of subnets is greater than the max number of subnets, then sets the number of subnets to the max amount of subnets


                        Application.DoEvents()

                        ' As in Calculate_the_subnets_dordevan, the inclusive bounds give
                        ' numberofsubnets + 2 lines. With N/A subnet bits the count is -1, so only
                        ' one line for the whole network is written.
                        For subnetnums4 = 0 To CLng(numberofsubnets4 + 1)                           ' a for loop is used until the subnet numbers is equal to the number of subnets + 1
                            Application.DoEvents()

                            broadcastip4 = NetworkIDlong4 + (subnetincrement4 * subnetnums4)        ' broadcastip is equal to network address + (the subnet increment times subnetnums) number.
                            Dim broadcastip4_notfinal As Long = broadcastip4                        ' Dim broadcastip2_notfinal as long variable is equal to broadcastip                                    

                            .IPAddress = LongToIP(broadcastip4)                                   'convert the broadcastip number from integer to IP format
                            firsthost4 = broadcastip4_notfinal + 1                                ' firsthost is equal to broadcaststip_notfinal value plus 1                       
                            .cur_firsthost = LongToIP(firsthost4)                                 'cur_firsthost is equal to firsthost number in ip format
                            lastip4 = broadcastip4_notfinal + subnetincrement4 - 1
                            .cur_broadcast = LongToIP(lastip4)                                    'cur_Broadcast is equal to lastip4 number in IP format
                            ' The host range needs two or more host bits. With one bit the step is
                            ' 2, so the first host equals the broadcast and the last host equals
                            ' the subnet address.
                            lasthost4 = lastip4 - 1

                            .cur_lasthost = LongToIP(lasthost4)                                   'in zzipaddress class module cur_lasthost is equal to the laasthost number in IP format

                            ' The six fields must stay in the heading's order. The size column
                            ' repeats txtnumhosts.Text on every line. The zzIPADD fields read here
                            ' are the ones set earlier in this same iteration, so those
                            ' assignments must stay above this line.
                            s4_SaveAsText = s4_SaveAsText + (.IPAddress + "," + .SubnetMASk + "," + GetWildcard(.SubnetMASk, .IPAddress) + "," + txtnumhosts.Text + "," + .cur_firsthost + " - " + .cur_lasthost + "," + .cur_broadcast + vbCrLf)
                        Next

                    End With
                Catch ex As Exception
                    ' A failure while building rows is only logged, and execution continues to the
                    ' writer. The file is still created, holding the heading and any lines built
                    ' before the error.
                    WriteToErrorLog(ex.Message & " - Code 1247a", ex.StackTrace, ex.Source, True)
                End Try

                ' StreamWriter given a path replaces an existing file and writes UTF-8.
                Dim fileWriter As New StreamWriter(s5_Save_As_Dialog.FileName)
                fileWriter.Write(s4_SaveAsText)
                fileWriter.Close()
                fileWriter.Dispose()

            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message & " - Code 1247b ", ex.StackTrace, ex.Source, True)
        End Try

    End Sub


    Private Sub UltraToolbarsManager2_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager2.ToolClick
        Try
            Dim key As String = e.Tool.Key

            ' These strings are the toolbar tool keys; an unmatched key does nothing.
            Select Case key
                Case "About"
                    About.ShowDialog()
                Case "Exit"
                    Me.Close()
                Case "IPv4 Subnet CalculatorExport"

                    Export_Excelsubne()

                Case "IPv6 Area List"

                    ' The save flag is raised before the call, so it is already set while the
                    ' areas are generated.
                    z6_Save_Areas_To_Disk = True
                    Generate_The_Areas()

                Case "IPv6 Subnets in Selected Area"

                    ' SelectedIndex is -1 when no area is selected. Subnets are only generated and
                    ' saved for a chosen area.
                    If IP6_areas.SelectedIndex < 0 Then
                        MsgBox("To calculate Subnets, please first select the Area.", MsgBoxStyle.OkOnly, "No Area Selected")
                        Exit Sub
                    Else

                        ' The save flag is raised before the call, so it is already set while the
                        ' subnets are generated.
                        z6_Save_Subnets_To_Disk = True
                        generate_the_subnets()

                    End If

                Case "Contents"
                    LoadHelpFile()
                Case "Submit Feedback"
                    SubmitFeedback()
            End Select

        Catch ex As Exception
            WriteToErrorLog(ex.Message & " - Code 988 ", ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    ''' <summary>
    ''' Saves the current area list to a file chosen by the user.
    ''' </summary>
    Public Sub Export_IP6_area_List()

        Dim FILE_NAME As New SaveFileDialog
        FILE_NAME.FilterIndex = 0
        FILE_NAME.RestoreDirectory = True
        FILE_NAME.AddExtension = True
        FILE_NAME.Filter = "Text File | *.txt|Excel | *.csv"
        ' FilterIndex is one-based. This later assignment replaces the 0 above and preselects the
        ' CSV entry.
        FILE_NAME.FilterIndex = 2
        FILE_NAME.DefaultExt = ".csv"

        If FILE_NAME.ShowDialog() = Windows.Forms.DialogResult.OK Then


            ' The chosen file is created or overwritten.
            Dim writer As StreamWriter = New StreamWriter(FILE_NAME.FileName)


            Dim i As Integer

            ' Each list item becomes one line in list order, with no heading. An empty list
            ' produces an empty file.
            For i = 0 To IP6_areas.Items.Count - 1 Step 1

                'the IPv6 areas are copied into "writer" starting with the code written below
                writer.WriteLine(IP6_areas.Items(i).ToString)
                'the value of i is increased by 1 value after selecting each area in the list of areas


            Next i

            writer.Close()


        End If

    End Sub


    ''' <summary>
    ''' Fills the grid with every subnet of the classful network, one row per subnet. The run can be
    ''' stopped between rows by clearing generatsubnets.
    ''' </summary>
    Public Sub Calculate_the_subnets_dordevan()

        Try
            ' The grid stays hidden until the loop adds the first row.
            uc1.Visible = False
            Application.DoEvents()

            ' Previous subnets are removed so a new run does not append to them.
            UltraDatasource1.Rows.Clear()
            Application.DoEvents()

            'clears the rows in the datalist any values that are currently there

            Create_data_source_for_chart()

            Dim Network_Address_for_classful As Long 'This holds the Network address user entered in long format
            Dim Subnet_mask_for_classful_long As Long  'This holds the subnet mask user selected from combo box in long format 
            Dim Subnet_Bits_Classful As Object 'Holds the vaule for subnet bits for classful calculator
            Dim Host_Bits_for_Classful As Object 'Holds the vaule for Host bits for classful calculator
            Dim Number_of_Subnets_for_classful As Object 'This holds the value for nmber of subnets
            Dim Max_Subnets_Allowed_And_displayed As Integer  'The max number of subnets we are allowed to generate
            Dim subnet_incrementer_classful As Long   'This is the incruements for classful subnets                          
            Dim Network_Address_For_Classful_Subnets As Long    'The network address of the classful subnets in long format

            Network_Address_for_classful = IPToLong(txtClassfuladdress.Text)                        ' takes the text value inside of class full Address
            'from the subnet calculator window and converts it to long format

            Subnet_mask_for_classful_long = IPToLong(cmbClassfulSubnetMask.Text)                      ' takes the text value that is inside of first subnet calculator window and
            'converts from ip format into Long and saves it subnetmask

            Subnet_Bits_Classful = 0                                                             ' Set subnet bits to 0

            Check_Input_Fields_To_Be_Valid()

            ' N/A leaves subnet bits at 0. That gives a subnet count of -1, so only one row is
            ' produced below.
            If Not cmbClassfulSubnetBits.Text = "N/A" Then ' Check if the first calculator window classfulsubnetbits has non numeric letter N/A
                Subnet_Bits_Classful = INT_Dordevan(cmbClassfulSubnetBits.Text)                      ' Changes the text value in the INT_Dordevan function and then assigns it to integer subnets bits
            End If 'this checks if the value is N/A in the subnetbits combo box


            Host_Bits_for_Classful = INT_Dordevan(cmbClassfulHostBits.Text)                      'gets the text value from the combo box and converts it to an integer
            'and saves that in hostbits

            zzIPADD.SubnetMASk = cmbClassfulSubnetMask.Text                            ' in zzipadd class module subnetmask is the text value that is inside of the combo box assinged
            zzIPADD.cur_wildcard = LongToIP(&HFFFFFFFFL - Subnet_mask_for_classful_long)              'subtracts the subnet mask from &HFFFFFFFF


            ' zzIPADD.netmask is read in the next statement, so this call has to stay ahead of it.
            classbreakdown2() 'Calls this sub function to determain the network bits (6, 14 or 22) and the network address prefix

            'The next 4 lines of code determain the Parameters needed to loop and calculate the subnets into a data structure
            'Data structures are used so the user can export the subnets for use in other programs e.g Excel
            Network_Address_For_Classful_Subnets = IPToLong(CStr(Network_Address_for_classful)) _
                And IPToLong(zzIPADD.netmask)                                                  'classfuladdress(network address) which is in a long value is combined with the netmask using the "And" property.
            'Once the "And" property is used this will change the ip value
            'into the ip value's network address.P.S this number is in long format.

            subnet_incrementer_classful = (2 ^ Host_Bits_for_Classful)                                          ' subnet increments is equal to 2 to the power of the value in hostbits.
            ' 1022 is 2^10 - 2, so ten subnet bits is the most that is listed in full. With more
            ' bits, only the first 1024 subnets appear.
            Max_Subnets_Allowed_And_displayed = 1022                                                       ' max number of subnets is equal to 1022.
            Number_of_Subnets_for_classful = (2 ^ Subnet_Bits_Classful) - 2  ' the number of subnets is equal to 2 to the power of the value insides of subnetbits
            'minus 2.
            If Number_of_Subnets_for_classful > Max_Subnets_Allowed_And_displayed Then Number_of_Subnets_for_classful = Max_Subnets_Allowed_And_displayed ' if the number of subnets is greater than the max number of subnets, then sets the number of subnets to the max amount of subnets
            'Start loop here to calculate and save each subnet into data structure
            Dim Current_Pointer_for_loop_classful As Long
            Dim Broadcast_Address_Classful As Long
            Dim Classful_Last_host As Long
            Dim Classful_First_Host As Long
            Dim Classful_subnet_Address_notFinal As Long
            Dim Classful_subnet_Address As Long
            ' The inclusive bounds run Number + 2 times, giving one row per subnet including the
            ' all-zeros and all-ones subnets. For example, 3 subnet bits give a count of 6, so
            ' rows 0 to 7 are made. With N/A the count is -1 and only row 0, the whole network, is
            ' made. When capped at 1022 the loop makes 1024 rows.
            For Current_Pointer_for_loop_classful = 0 To Number_of_Subnets_for_classful + 1

                ' a for loop is used until the subnet numbers is equal to the number of subnets + 1
                btnClassfulGenerate.Refresh()
                ' This pumps messages so a click on UltraButton3 can run mid-loop. That handler
                ' clears generatsubnets, which the checks below read in order to stop.
                Application.DoEvents()


                ' Each stop check restores the button text and button visibility before leaving,
                ' so the form is ready for another run. Leaving this way also skips the chart step
                ' after the loop.
                If generatsubnets = False Then
                    SetbtnText("Generate Subnets", btnClassfulGenerate)
                    Me.UltraButton3.Visible = False
                    Me.btnClassfulGenerate.Visible = True
                    generatsubnets = False
                    Exit Sub
                End If
                Classful_subnet_Address_notFinal = Network_Address_For_Classful_Subnets + (subnet_incrementer_classful * Current_Pointer_for_loop_classful)        ' subnet address is equal to network address + (the subnet increment times the loop pointer) number.
                Classful_subnet_Address = Classful_subnet_Address_notFinal

                zzIPADD.IPAddress = LongToIP(Classful_subnet_Address)                                   'convert the subnet address number from integer to IP format
                Classful_First_Host = Classful_subnet_Address_notFinal + 1                                ' first host is equal to the subnet address plus 1                       
                zzIPADD.cur_firsthost = LongToIP(Classful_First_Host)                                 'cur_firsthost is equal to firsthost number in ip format
                Broadcast_Address_Classful = Classful_subnet_Address_notFinal + subnet_incrementer_classful - 1
                zzIPADD.cur_broadcast = LongToIP(Broadcast_Address_Classful)                                    'cur_Broadcast is equal to the broadcast address in IP format
                Classful_Last_host = Broadcast_Address_Classful - 1

                zzIPADD.cur_lasthost = LongToIP(Classful_Last_host)                                   'in zzipaddress class module cur_lasthost is equal to the laasthost number in IP format

                If generatsubnets = False Then
                    SetbtnText("Generate Subnets", btnClassfulGenerate)
                    Me.UltraButton3.Visible = False
                    Me.btnClassfulGenerate.Visible = True
                    generatsubnets = False
                    Exit Sub
                End If
                AddClassfulRowDordevan()   'Calls this function to populate and display subnets in the data grid
                uc1.Visible = True
                If generatsubnets = False Then
                    SetbtnText("Generate Subnets", btnClassfulGenerate)
                    Me.UltraButton3.Visible = False
                    Me.btnClassfulGenerate.Visible = True
                    generatsubnets = False
                    Exit Sub
                End If

            Next
            ' With N/A in the subnet count box, neither the graphic nor the chart is refreshed.
            If Not txtnumsubnets.Text = "N/A" Then


                ' Number + 2 is the row count produced above. For example, 6 subnet bits give 62
                ' subnets, which is over 60, so draw_sub_graphics receives 64. Smaller counts bind
                ' dt to uc1 instead.
                If Number_of_Subnets_for_classful > 60 Then

                    draw_sub_graphics(CInt(Number_of_Subnets_for_classful + 2))
                Else
                    uc1.Visible = True
                    Subnet_PictureBox.Visible = False
                    uc1.DataSource = dt
                    uc1.DataBind()
                    generatsubnets = False
                    btnClassfulGenerate.Text = "Generate Subnets"
                End If

            End If
            ' Normal completion resets the buttons and the flag the same way a stop does.
            Me.UltraButton3.Visible = False
            Me.btnClassfulGenerate.Visible = True
            generatsubnets = False

        Catch ex As Exception
            WriteToErrorLog(ex.Message & " - Code 912", ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    Private Sub btnQuikSubnet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Clicks that arrive while the form is loading are ignored.
            If formload Then Exit Sub
            Dim rowindex As Integer = -1
            rowindex = Me.UltraGrid1.ActiveRow.Index

            If rowindex = -1 Then
                MessageBox.Show("Please Select a row to Quick Subnet", "Invalid Selection", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Try
                Dim subneta As String
                Dim subnetm As String
                ' Cells are looked up by column key, so these names must match the grid's columns.
                subneta = Me.UltraGrid1.Rows(rowindex).Cells("Subnet Address").Value
                subnetm = Me.UltraGrid1.Rows(rowindex).Cells("Subnet Mask").Value
                Me.txtSubnetAddress.Text = subneta
                Me.txtSubnetMask.Text = subnetm
                ' The text boxes are filled first, so they already hold the selected row's values
                ' when the generate handler runs.
                btnSubnetGenerate_Click(sender, e)
                ' The sort indicator is set after generation, so it applies to the rows just
                ' produced.
                Me.UltraGrid3.DisplayLayout.Bands(0).Columns("IP Address").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending
                Me.UltraTabControl2.Tabs("QuickSub").Selected = True

            Catch ex As Exception
                WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            End Try

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    Public Sub Create_data_source_for_chart() 'Clears the data source for the chart


        ' DataTable.Clear removes rows only; the columns stay in place for the new data.
        dt.Clear()        'prepares the data table to be cleared and new data can be added


    End Sub


    Public Sub Add_data_to_chart(ByVal col1 As String, ByVal col2 As Integer)

        Dim row As DataRow

        Try
            row = dt.NewRow()

            ' dt needs at least two columns in this order: a text label, then an integer value.
            row(0) = col1
            row(1) = col2

            'adds the values set to the data table
            dt.Rows.Add(row)

        Catch ex As Exception
            WriteToErrorLog(ex.Message & " - Code 991 ", ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Divides an IPv6 prefix into 2^subnet-bits prefixes by stepping the fourth group, and lists
    ''' them in the grid.
    ''' </summary>
    Private Sub btnSubnetIpv6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubnetIpv6.Click
      Try
        ' Old rows are removed before new ones are added, so runs do not accumulate.
        dsIpv6.Rows.Clear()

        'The first three groups of the global address prefix are kept as a string.
        'The fourth group is converted from hex to decimal, increased by the increment
        'for each subnet and converted back to hex.

        Dim tempsplit() As String = Split(Me.txtIPv6GlobaladdPrefix.Text & ":::", ":") 'splits the global address prefix into its groups; the extra colons give a shorter prefix its missing groups, empty

        Dim Ipv6increase As String
        Ipv6increase = ""
        Dim v As Integer
        ' This copies the first three groups with their colons, for example "A:B:C:", as the
        ' unchanged start of every generated prefix. An empty group is written 0.
        For v = 0 To 2 Step 1
            Ipv6increase += (CStr(IIf(tempsplit(v) = "", 0, tempsplit(v))).ToString & ":")

        Next v

        '-------------------------------------------------------
        'The fourth group of the prefix, e.g. the 2222, as a Hex

        Dim LastBit_2222 As String
        LastBit_2222 = tempsplit(3).ToString
        Dim hexto10 As Integer '10 base value from the LastBit_2222 Hex

        hexto10 = hex2dec(LastBit_2222)

        Dim prefixlen, substration As Long
        'prefixlen= Prefix Length
        'substration= substration from prefix length given
        prefixlen = CInt(Me.txtIPv6Prefixlength.Text)
        Dim numsubbits, numaddprefix As Long
        'numsubbits = Number of sub bits.
        'numaddprefix = Number of Address prefixes that will be generated.

        numsubbits = CInt(Me.txtIPv6SubnetBits.Text)

        ' The subnet ID is the 16 bits after a /48, so any prefix bits beyond 48 are fixed inside
        ' it. For example, a /56 leaves 8 fixed bits.
        substration = prefixlen - 48
        numaddprefix = CLng(2 ^ numsubbits)


        '-------------------------------------------------------
        'increments = Incremental value between each successive subnet ID: 
        Dim increments As Long = CLng(2 ^ (16 - (substration + numsubbits)))
        '-------------------------------------------------------

        Dim newprefixlen As Long
        'newprefixlen = Prefix length of the new subnetted address prefixes: 
        newprefixlen = prefixlen + numsubbits

        Dim i As Long
        For i = 0 To numaddprefix - 1 Step 1

            Dim iTemp As String
            ''creates a whole string Ipv6increase + newvalue
            iTemp = Ipv6increase.ToString
            ' The fourth group grows by increments for each subnet. With prefix length 48 and 3
            ' subnet bits there are 0 fixed bits and increments is 2^13 = 8192. A fourth group of
            ' 0 then gives 0, 2000, 4000 up to E000 in hex, which is eight /51 prefixes.
            iTemp += dec2hex(CStr(hexto10 + (increments * i))).ToString
            iTemp += "::/" & newprefixlen.ToString
            ' This uppercases the whole string, including both the hex digits and the "::/"
            ' suffix.
            iTemp = UCase(iTemp) 'changes text to all upper case

            'Populates rows in grid. Data into grid.
            Dim crow As Infragistics.Win.UltraWinGrid.UltraGridRow
            crow = zgridIpv6.DisplayLayout.Bands(0).AddNew

            ' This column holds a 1-based sequence number, not a prefix.
            crow.Cells("Address Prefix").Value = (i + 1).ToString
            crow.Cells("Subnetted Address Prefix").Value = iTemp.ToString

        Next i
      Catch ex As Exception
        ' A prefix, length or bit count that does not convert is logged, and nothing is listed.
        WriteToErrorLog(ex.Message & " - Code 990 ", ex.StackTrace, ex.Source, True)
      End Try

    End Sub


    ''' <summary>
    ''' Recomputes the IPv6 explanation labels from the prefix length and subnet bits, using the
    ''' same formulas as btnSubnetIpv6_Click.
    ''' </summary>
    Public Sub updateipv6labels()

        ' VB compares before it applies And, so this reads as both boxes being non-empty. When
        ' either box is empty, the labels keep their previous text.
        If (Me.txtIPv6Prefixlength.Text <> "") And (Me.txtIPv6SubnetBits.Text <> "") = True Then 'if any data does not exist then dont show the labels. This is needed of the numerical containter dont contain ny data yet ib the initial forms loading period.

            Dim prefixlen, substration As Long
            'prefixlen= Prefix Length
            'substration= substration from prefix length given
            prefixlen = CInt(Me.txtIPv6Prefixlength.Text)
            substration = prefixlen - 48

            Dim numsubbits, numaddprefix As Long
            'numsubbits = Number of sub bits.
            'numaddprefix = Number of Address prefixes that will be generated.
            numsubbits = CInt(Me.txtIPv6SubnetBits.Text)
            numaddprefix = 2 ^ numsubbits

            Dim increments As Long = CLng(2 ^ (16 - (substration + numsubbits)))
            'increments = Incremental value between each successive subnet ID: 

            Dim newprefixlen As Long
            'newprefixlen = Prefix length of the new subnetted address prefixes: 
            newprefixlen = prefixlen + numsubbits


            '-----------------------------------------------------------------------------------------------------------------------------------

            'labels for the containers.
            Me.lblIPv6subnetbits.Text = "Number of bits for subnetting: " & CStr(numsubbits.ToString) & vbCrLf
            Me.lblIPv6Prefixlen.Text = "Prefix length of the address prefix being subnetted: " & CStr(prefixlen.ToString) & vbCrLf

            Me.lblIPv6numfixedbits.Text = "Number of fixed bits within the subnet ID: " & CStr(substration.ToString) & vbCrLf

            Me.lblIPv6addprefix.Text = "Number of address prefixes: " & CStr(numaddprefix.ToString) & vbCrLf
            Me.lblIPv6increment.Text = "Incremental value between each successive subnet ID: " & CStr(increments.ToString) & vbCrLf
            Me.lblIPv6newprefix.Text = "Prefix length of the new subnetted address prefixes: " & newprefixlen.ToString & vbCrLf
        End If
    End Sub

    Private Sub txtIPv6Prefixlength_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIPv6Prefixlength.ValueChanged
        Try
            Dim prefixlen As Integer
            prefixlen = CInt(Me.txtIPv6Prefixlength.Text)
            updateipv6labels()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtIPv6SubnetBits_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIPv6SubnetBits.ValueChanged
        ' Non-numeric text makes CInt throw, and the empty Catch ignores it, so the labels stay as
        ' they were.
        Try

            Dim numsubbits As Integer
            numsubbits = CInt(Me.txtIPv6SubnetBits.Text)

            'attempted to lock any value that goes below 0
            If numsubbits < 0 Then Me.txtIPv6SubnetBits.Text = CInt(0)

            If numsubbits < 0 Then
                Me.txtIPv6SubnetBits.Text = CInt(0)
            End If

            updateipv6labels()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtIPv6GlobaladdPrefix_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIPv6GlobaladdPrefix.KeyPress

        ' Enter starts the subnetting and then falls into Case Else below, which marks the key
        ' handled so no character is inserted. KeyPress does not see pasted text, so this filter
        ' only covers typed keys.
        If e.KeyChar = ChrW(Keys.Return) Then btnSubnetIpv6_Click(sender, e)

        Select Case e.KeyChar
            Case ":"c, "."c, "%"c, ControlChars.Back, "0"c To "9"c, "a"c To "f"c, "A"c To "F"c
                'Allow the user to input numbers 0-9 and a-f and A-F and the "back" key 
            Case Else

                e.Handled = True 'Filter out all other characters 
        End Select
    End Sub

    Private Sub txtIPv6SubnetBits_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIPv6SubnetBits.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then btnSubnetIpv6_Click(sender, e)

    End Sub

    Private Sub txtIPv6Prefixlength_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIPv6Prefixlength.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then btnSubnetIpv6_Click(sender, e)

    End Sub

    Private Sub txtClassfuladdress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtClassfuladdress.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then Me.btnClassfulGenerate_Click(sender, e)
    End Sub

    Private Sub txtnumhosts_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnumhosts.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then Me.btnClassfulGenerate_Click(sender, e)
    End Sub

    Private Sub txtnumsubnets_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtnumsubnets.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then Me.btnClassfulGenerate_Click(sender, e)
    End Sub

    Private Sub txtHostnamev4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHostnamev4.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then Me.btnAdressLkup_Click(sender, e)
    End Sub

    Private Sub txtSubnetAddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSubnetAddress.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then btnSubnetGenerate_Click(sender, e)
    End Sub

    Private Sub txtSubnetMask_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSubnetMask.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then btnSubnetGenerate_Click(sender, e)
    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles UltraTabControl1.SelectedTabChanged

        ' Checks the computer's IPv6 support when the IPv6 tab is selected.

        If UltraTabControl1.SelectedTab IsNot Nothing AndAlso UltraTabControl1.SelectedTab.Index = 1 Then
            DetectIPv6.detect()
        End If
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UltraButton3.Visible = False
        btnClassfulGenerate.Visible = True
        generatsubnets = False
        Me.Close()
    End Sub


    ''' <summary>
    ''' Clearing generatsubnets is what stops Calculate_the_subnets_dordevan at its next check.
    ''' </summary>
    Private Sub UltraButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton3.Click

        UltraButton3.Visible = False
        btnClassfulGenerate.Visible = True
        generatsubnets = False
    End Sub


    Private Sub UltraGauge1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim Scale_IPv6 As LinearGauge = CType(UltraGauge1.Gauges(0), LinearGauge)
        Dim pointervalue As Object

        ' Together these two lines give e.X / 2.84 - 12, so X = 180 gives about 51.4. The result
        ' is then held between 48 and 64.
        pointervalue = 140 - (e.X / 2.84)
        pointervalue = 128 - pointervalue

        If pointervalue > 64 Then
            pointervalue = 64
        End If
        If pointervalue < 48 Then
            pointervalue = 48

        End If

        CType(Scale_IPv6.Scales(3).Markers(0), GaugeMarker).Value = pointervalue
    End Sub

    Private Sub IP6_ISP_Scroll_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles IP6_ISP_Scroll.Scroll

        ' Both lists are emptied on every scroll step, so they stay empty until they are
        ' regenerated for the new value.
        IP6_areas.Items.Clear()

        IP6_Subnets_list.Items.Clear()

        IP6_ISP_TEXT.Text = CStr(e.NewValue)
    End Sub

    Private Sub IP6_ISP_TEXT_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles IP6_ISP_TEXT.MaskInputRejected
    End Sub

End Class
