' Holds one shared SNMP component, declared WithEvents and Nothing until assigned.
Imports nsoftware.IPWorksSSNMP

Namespace SNMP
    Public Module objSnmp
        Public WithEvents snmp As nsoftware.IPWorksSSNMP.Snmp
    End Module
End Namespace
