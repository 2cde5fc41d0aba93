Imports System.Xml
Imports nsoftware.IPWorks
Public Class IPGeoLocation

    Public Structure City_struct
        Public IPAdd As String
        Public ISP As String
        Public Latitude
        Public Longitude
        Public City
        Public State
        Public Country
        Public Search
        Public Believe

        Public Found As Boolean
        Public Description As String
        Public Resolve_Method
    End Structure

    Public IP_Address As String
    Public Reverse_DNS_Name As String
    Public Latitude
    Public Longitude
    Public City As String
    Public State As String
    Public Country As String
    Public Hop_Index As Integer
    Private Search
    Private Believe

    Private Cities_ALL(500) As City_struct

    Private Cities_ALL_COUNT As Integer

    Public City_Info As City_struct

    Public Sub New()
        Read_XML_File_For_City_Name()
        City_Info.Found = False
    End Sub

    ''' <summary>
    ''' Resolution runs through up to three sources in a fixed order and stops at the first that
    ''' sets City_Info.Found: the local cache, then the server queried with "OURS", then the server
    ''' whose URL template is downloaded first. Found is cleared first so a result left from an
    ''' earlier address never stops the chain.
    ''' </summary>
    Public Sub Resolve_IP_Address_To_Lattitude_Longitude_All_Sources()
        City_Info.Found = False

        If City_Info.Found = False Then Resolve_Lat_Long_FindCityByDatabase_Local()
        If City_Info.Found = False Then Resolve_IP_Address_To_Lat_Long_ByServer_GARLAVO()
        If City_Info.Found = False Then Resolve_IP_Address_To_Lat_Long_ByServer_GEOIO()
    End Sub


    ''' <summary>
    ''' Returns True only for an unexpired cached row for IP_Address. Only the first returned row is
    ''' used. Columns are read by position in the order AddtoLocalDatabase inserts them: 0 zindex, 1
    ''' address, 2 latitude, 3 longitude, 4 date stored, 5 city, 6 state, 7 country, 8 ISP.
    ''' </summary>
    Public Function Resolve_Lat_Long_FindCityByDatabase_Local() As Boolean
        ' try to find IP address in local database

        Dim DateStored As Date
        Dim DateOutdated As Date
        Resolve_Lat_Long_FindCityByDatabase_Local = False

        Dim txtSQLcmd As String = ""
        txtSQLcmd &= "SELECT *" & vbNewLine
        txtSQLcmd &= "From LocalIPLatLong" & vbNewLine
        txtSQLcmd &= "WHERE IPAddress = @p0" & vbNewLine

        Dim rst As ArrayList = sqlDoParameterCommand(txtSQLcmd, Me.IP_Address.ToString)
        If rst.Count = 0 Then Return False

        Dim Rec As ArrayList = rst.Item(0)

        ' The date was written as CStr(Now.Date), so reading it back depends on the same culture
        ' date format.
        DateStored = Rec(4).ToString()

        DateOutdated = Now.Date.AddMonths(-1) 'make the information 1 month old


        ' A row stored on or before the date one month back is stale. For example, on 15 March the
        ' cutoff is 15 February, so a row from that day is deleted. Returning False lets the
        ' network sources run, and they then write a fresh row.
        If DateStored <= DateOutdated Then 'delete the record
            txtSQLcmd = "DELETE From LocalIPLatLong" & vbNewLine
            txtSQLcmd &= "WHERE zindex = @p0"
            sqlDoParameterCommand(txtSQLcmd, Rec(0))
            Me.City_Info.Found = False
            Return False
        End If

        If Rec.Count >= 0 Then

            Me.City_Info.Latitude = Rec(2).ToString()
            Me.City_Info.Longitude = Rec(3).ToString()
            Me.City_Info.City = Rec(5).ToString()
            Me.City_Info.State = Rec(6).ToString()
            Me.City_Info.Country = Rec(7).ToString()
            Me.City_Info.ISP = Rec(8).ToString()

            Me.City_Info.IPAdd = Me.IP_Address


            Me.City_Info.Description = "Hop#" & Str(Me.Hop_Index) & " - " & Me.City_Info.IPAdd


            Me.City_Info.Found = True
        End If
        If Me.City_Info.Found = True Then Me.City_Info.Resolve_Method = "Local DB"

        Return Me.City_Info.Found
    End Function

    ''' <summary>
    ''' Matches the reverse DNS name against the Search text of every city loaded from the XML file.
    ''' The match is a case-insensitive substring test. The loop does not stop at a match, so the
    ''' last matching entry in file order supplies the result. ISP and IPAdd are left unchanged.
    ''' </summary>
    Public Sub Resolve_RDNS_Name_To_Lattitude_Longitude()

        Me.City_Info.Found = False

        Dim cnt As Integer = 0
        ' Entries start at index 1 because the XML loader fills from 1 to Cities_ALL_COUNT.
        For i As Integer = 1 To Me.Cities_ALL_COUNT
            If InStr(Me.Reverse_DNS_Name, Me.Cities_ALL(i).Search, CompareMethod.Text) > 0 Then
                cnt += 1
                Me.City_Info.City = Me.Cities_ALL(i).City
                Me.City_Info.State = Me.Cities_ALL(i).State
                Me.City_Info.Country = Me.Cities_ALL(i).Country
                Me.City_Info.Latitude = Me.Cities_ALL(i).Latitude
                Me.City_Info.Longitude = Me.Cities_ALL(i).Longitude
                Me.City_Info.Search = Me.Cities_ALL(i).Search

                Me.City_Info.Found = True

            End If
        Next
        If Me.City_Info.Found = True Then Me.City_Info.Resolve_Method = "Resolved By Name"
    End Sub


    Public Function Resolve_IP_Address_To_Lat_Long_ByServer_GEOIO() As Boolean
        Try
            ' Replaces all of City_Info, so fields set earlier (such as Resolve_Method) come only
            ' from the returned structure.
            Me.City_Info = zgetlatlon(Me.IP_Address, "GEOIO")
            If Me.City_Info.Found Then
                Me.City_Info.Description = IP_Address
                ' A reply whose latitude and longitude are both zero is treated as not found, so
                ' it is neither cached nor reported.
                Me.City_Info.Found = Not (Me.City_Info.Longitude = 0 And Me.City_Info.Latitude = 0)
                Me.City_Info.Description = "Hop#" & Str(Me.Hop_Index) & " - " & Me.City_Info.IPAdd
                ' Only a nonzero location is forwarded to the remote update form and the local
                ' cache.
                If Me.City_Info.Found Then Send_IPaddress_To_Server_To_Add_Record_To_Database()
                Resolve_IP_Address_To_Lat_Long_ByServer_GEOIO = Me.City_Info.Found
                If Me.City_Info.Found Then Me.City_Info.Resolve_Method = "Geo Srv"
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try
        Return Me.City_Info.Found
    End Function

    ''' <summary>
    ''' Same flow as the other server lookup but uses the "OURS" template, which sends the address
    ''' as a single integer.
    ''' </summary>
    Public Function Resolve_IP_Address_To_Lat_Long_ByServer_GARLAVO() As Boolean
        Try
            Me.City_Info = zgetlatlon(Me.IP_Address, "OURS")
            If Me.City_Info.Found Then
                Me.City_Info.Description = IP_Address
                Me.City_Info.Found = Not (Me.City_Info.Longitude = 0 And Me.City_Info.Latitude = 0)
                Me.City_Info.Description = "Hop#" & Str(Me.Hop_Index) & " - " & Me.City_Info.IPAdd
                If Me.City_Info.Found Then Send_IPaddress_To_Server_To_Add_Record_To_Database()
                Resolve_IP_Address_To_Lat_Long_ByServer_GARLAVO = Me.City_Info.Found
                If Me.City_Info.Found Then Me.City_Info.Resolve_Method = "garlaVo Srv"
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)

        End Try
        Return Me.City_Info.Found
    End Function

    ''' <summary>
    ''' Posts the resolved location to a remote update form and then caches it locally.
    ''' </summary>
    Private Sub Send_IPaddress_To_Server_To_Add_Record_To_Database()
        Try
            'IPADDRESS
            'RDNS
            'CITY
            'STATE
            Dim aadd(3) As String
            Dim ipadd As Long

            aadd = Split(Me.IP_Address, ".")
            ipadd = Val(aadd(0)) * 256 ^ 3
            ipadd += Val(aadd(1)) * 256 ^ 2
            ipadd += Val(aadd(2)) * 256
            ipadd += Val(aadd(3))

            Dim WebForm1 As New nsoftware.IPWorks.Webform
            WebForm1.Reset()
            ' The fields travel as a URL query string rather than a form body.
            WebForm1.Encoding = nsoftware.IPWorks.WebformEncodings.encQueryString
            WebForm1.AddFormVar("IPADDRESS", ipadd)
            WebForm1.AddFormVar("RDNS", Me.Reverse_DNS_Name)
            WebForm1.AddFormVar("CITY", Me.City_Info.City)
            WebForm1.AddFormVar("STATE", Me.City_Info.State)
            WebForm1.AddFormVar("COUNTRY", Me.City_Info.Country)
            WebForm1.AddFormVar("ISP", Me.City_Info.ISP)
            WebForm1.AddFormVar("LONGITUDE", Me.City_Info.Longitude)
            WebForm1.AddFormVar("LATITUDE", Me.City_Info.Latitude)

            WebForm1.SubmitTo("http://geo.garlavo.com/geoupdate2.aspx")
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try
        ' Sits outside the Try, so the local cache is written even when the remote post fails.
        AddtoLocalDatabase()
    End Sub

    ''' <summary>
    ''' Inserts at most one row per address. If a row already exists the method leaves it untouched,
    ''' including its stored date.
    ''' </summary>
    Private Sub AddtoLocalDatabase()
        Dim txtSQLcmd As String = ""
        txtSQLcmd &= "SELECT zindex" & vbNewLine
        txtSQLcmd &= "From LocalIPLatLong" & vbNewLine
        txtSQLcmd &= "WHERE IPAddress = @p0" & vbNewLine

        Dim rst As ArrayList = sqlDoParameterCommand(txtSQLcmd, Me.IP_Address.ToString)
        If rst.Count > 0 Then Exit Sub

        txtSQLcmd = "INSERT INTO LocalIPLatLong" & vbNewLine
        ' The value order fixes the column positions that the local lookup reads by index. The
        ' first value, null, fills the zindex column.
        txtSQLcmd &= "VALUES (null,@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7)" & vbNewLine
        sqlDoParameterCommand(txtSQLcmd, Me.IP_Address.ToString,
                                        CStr(Me.City_Info.Latitude),
                                        CStr(Me.City_Info.Longitude),
                                        CStr(Now.Date),
                                        CStr(Me.City_Info.City),
                                        CStr(Me.City_Info.State),
                                        CStr(Me.City_Info.Country), City_Info.ISP)
    End Sub

    ''' <summary>
    ''' Opens a new connection for each call and returns every row as an ArrayList of column values
    ''' in select order, inside an outer ArrayList. A statement that returns no rows gives an empty
    ''' list.
    ''' </summary>
    Public Function sqlDoCommand(ByVal sqlcmd As String) As ArrayList
        Dim sqlcon As New System.Data.SQLite.SQLiteConnection()
        sqlcon.ConnectionString = My.Settings.ConnectionString
        sqlcon.Open()

        Dim command As System.Data.SQLite.SQLiteCommand = sqlcon.CreateCommand

        command.CommandText = sqlcmd

        Dim reader As System.Data.SQLite.SQLiteDataReader = command.ExecuteReader(CommandBehavior.Default)
        Dim dbrows As New ArrayList
        While reader.Read()
            Dim dbcol As New ArrayList
            For i As Integer = 0 To reader.FieldCount - 1
                dbcol.Add(reader(i))
            Next
            dbrows.Add(dbcol)
        End While

        reader.Close()
        command.Dispose()
        sqlcon.Close()
        Return dbrows
    End Function

    Private Function sqlDoParameterCommand(ByVal sqlcmd As String, ByVal ParamArray values() As Object) As ArrayList
        Dim sqlcon As New System.Data.SQLite.SQLiteConnection()
        sqlcon.ConnectionString = My.Settings.ConnectionString
        sqlcon.Open()

        Dim command As System.Data.SQLite.SQLiteCommand = sqlcon.CreateCommand

        command.CommandText = sqlcmd
        For p As Integer = 0 To values.Length - 1
            command.Parameters.AddWithValue("@p" & p, values(p))
        Next

        Dim reader As System.Data.SQLite.SQLiteDataReader = command.ExecuteReader(CommandBehavior.Default)
        Dim dbrows As New ArrayList
        While reader.Read()
            Dim dbcol As New ArrayList
            For i As Integer = 0 To reader.FieldCount - 1
                dbcol.Add(reader(i))
            Next
            dbrows.Add(dbcol)
        End While

        reader.Close()
        command.Dispose()
        sqlcon.Close()
        Return dbrows
    End Function


    ' returns record info

    Private Function zgetlatlon(ByVal IPAddress As String, ByVal Which_Server As String) As City_struct

        ' Returns a structure whose Found is True only when the server replies with a record.
        ' Private addresses and any exception give blank fields with Found left False.
        Try
            Dim ret As City_struct
            ret.IPAdd = IPAddress
            ret.City = ""
            ret.State = ""
            ret.Country = ""
            ret.ISP = ""
            ret.Latitude = ""
            ret.Longitude = ""
            ' Private addresses are returned unchanged without any network request.
            If is_ip_address_private(IPAddress) Then Return ret

            Dim curr_r_one As City_struct = Nothing
            curr_r_one.Found = True
            curr_r_one.IPAdd = IPAddress

            Dim thtp As New nsoftware.IPWorks.Http()
            With thtp
                .FollowRedirects = nsoftware.IPWorks.HttpFollowRedirects.frAlways

                .TransferredDataLimit = 0
            End With
            Dim url As String
            ' For any server other than "OURS", the lookup URL is itself downloaded as text and
            ' must contain ZZIPADDRESSZZ, which is then replaced by the dotted address.
            If Which_Server <> "OURS" Then
                Dim rndd As Integer = Int(Rnd(1) * 2)
                thtp.Get("http://www.garlavo.com/downloads/geolocation.txt")
                url = thtp.TransferredData
            Else
                url = "http://geo.garlavo.com/geolocate.aspx?IPADDRESS=ZZIPADDRESSZZ"

                Dim aadd(3) As String
                aadd = Split(IPAddress, ".")
                Dim ipadd As Long

                ipadd = Val(aadd(0)) * 256 ^ 3
                ipadd += Val(aadd(1)) * 256 ^ 2
                ipadd += Val(aadd(2)) * 256
                ipadd += Val(aadd(3))

                ' The "OURS" template takes the integer form, computed as in
                ' Send_IPaddress_To_Server_To_Add_Record_To_Database.
                IPAddress = Trim(ipadd)
            End If
            url = url.Replace("ZZIPADDRESSZZ", IPAddress)
            thtp.Interrupt()
            ' The template fetch and the lookup each use their own Http instance.
            thtp = New nsoftware.IPWorks.Http()

            With thtp
                .FollowRedirects = nsoftware.IPWorks.HttpFollowRedirects.frAlways

                .TransferredDataLimit = 0
            End With
            thtp.Get(url)
            ' The literal reply "NOT FOUND", ignoring surrounding spaces, means there is no
            ' record. Found is then False and the location fields are Nothing.
            If Trim(thtp.TransferredData) = "NOT FOUND" Then
                curr_r_one.Found = False
                Return curr_r_one
            End If

            Dim szztxt As String = thtp.TransferredData
            ' "St. Paul Park|Minnesota|United States|Qwest Communications|44.834200|-93.019600"
            Dim tel As Array
            ' The reply must have at least six pipe-separated fields in the order city, state,
            ' country, ISP, latitude, longitude. Fewer fields raise an index error, which ends in
            ' the blank result from the Catch.
            tel = Split(szztxt, "|")


            With curr_r_one
                .City = tel(0).ToString
                .State = tel(1).ToString
                .Country = tel(2).ToString
                .ISP = tel(3).ToString
                .Latitude = tel(4).ToString
                .Longitude = tel(5).ToString

                Return curr_r_one
            End With
        Catch ex As Exception
            Dim ret As City_struct
            ret.IPAdd = IPAddress
            ret.City = ""
            ret.State = ""
            ret.Country = ""
            ret.ISP = ""
            ret.Latitude = ""
            ret.Longitude = ""
            Return ret
        End Try


    End Function

    ''' <summary>
    ''' Checks the prefixes 10., 172.16. to 172.31., and 192.168. on the trimmed text. Every check
    ''' takes a substring of up to eight characters, so a shorter string throws and the method
    ''' returns False, even if an earlier check had already set True.
    ''' </summary>
    Private Function is_ip_address_private(ByVal ip_add As String) As Boolean
        ip_add = Trim(ip_add)
        is_ip_address_private = False
        Try

            If ip_add.Substring(0, 3) = "10." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.16." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.17." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.18." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.19." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.20." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.21." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.22." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.23." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.24." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.25." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.26." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.27." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.28." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.29." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.30." Then is_ip_address_private = True
            If ip_add.Substring(0, 7) = "172.31." Then is_ip_address_private = True
            If ip_add.Substring(0, 8) = "192.168." Then is_ip_address_private = True
        Catch ex As Exception
            Return False
        End Try

    End Function


    ''' <summary>
    ''' Fills Cities_ALL from "us cities.xml", a relative path resolved against the working
    ''' directory. Each us_x0020_cities child of the root becomes one entry.
    ''' </summary>
    Private Sub Read_XML_File_For_City_Name()

        Dim ns As XNamespace = XNamespace.Get("")

        ' _x0020_ is the XML name encoding of a space.
        Dim us_cities_XML_Name As XName = ns.GetName("us_x0020_cities")

        Dim el_Lat_XML_Name As XName = ns.GetName("Lat")
        Dim el_Long_XML_Name As XName = ns.GetName("Long")
        Dim el_City_XML_Name As XName = ns.GetName("City")
        Dim el_State_XML_Name As XName = ns.GetName("State")
        Dim el_Country_XML_Name As XName = ns.GetName("Country")
        Dim el_Search_XML_Name As XName = ns.GetName("Search")
        Dim el_Believe_XML_Name As XName = ns.GetName("Believe")

        Dim myFileStream As New XmlTextReader("us cities.xml")
        ' With no resolver, external entities and DTDs are not fetched while loading.
        myFileStream.XmlResolver = Nothing
        Dim bookList As XElement = XElement.Load(myFileStream)
        Dim commentQuery = From city In bookList.Elements(us_cities_XML_Name) Select city
        Dim idx As Integer = 0
        For Each book As XElement In commentQuery

            idx = idx + 1
            ' The VB Value axis property returns the first matching child's text, or Nothing if
            ' the child is missing.
            Me.Cities_ALL(idx).Latitude = book.Elements(el_Lat_XML_Name).Value
            Me.Cities_ALL(idx).Longitude = book.Elements(el_Long_XML_Name).Value
            Me.Cities_ALL(idx).City = book.Elements(el_City_XML_Name).Value
            Me.Cities_ALL(idx).State = book.Elements(el_State_XML_Name).Value
            Me.Cities_ALL(idx).Country = book.Elements(el_Country_XML_Name).Value
            ' Search is lowercased here, though the name match also ignores case.
            Me.Cities_ALL(idx).Search = LCase(book.Elements(el_Search_XML_Name).Value)
            Me.Cities_ALL(idx).Believe = book.Elements(el_Believe_XML_Name).Value

            ' Holds the last filled index, which is the upper bound used by the reverse DNS search
            ' loop.
            Me.Cities_ALL_COUNT = idx
        Next book

        myFileStream.Close()
        myFileStream = Nothing
        bookList = Nothing

    End Sub

End Class
