Namespace My
    ''' <summary>
    ''' Module fields are global, with one copy for the whole application. The lists start empty and
    ''' MIBLoaded starts False.
    ''' </summary>
    Module modMain

        ''' <summary>
        ''' Store if a snmp v1 or v2 IP is already associated with a router.
        ''' </summary>
        Public SNMPIPs As New List(Of String)

        ''' <summary>
        ''' If an SNMP v1 or v2 MIB is already loaded.
        ''' </summary>
        Public MIBLoaded As Boolean = False
        ''' <summary>
        ''' The descriptions of the loaded MIB.
        ''' </summary>
        Public MIBDescriptions As New List(Of String)
        ''' <summary>
        ''' the OIDs of the loaded MIB.
        ''' </summary>
        Public MIBOIDs As New List(Of String)

        ''' <summary>
        ''' The description length of a MIB.
        ''' </summary>
        Public DescriptionMaxLength As Integer


    End Module
End Namespace
