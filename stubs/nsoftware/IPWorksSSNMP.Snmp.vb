' Stand-in for nsoftware.IPWorksSSNMP.Snmp, which 014 declares (SNMP/objSnmp.vb) and never uses: no
' members. The SNMP work is Snmpmgr's. See README.md, stubs/nsoftware.
Namespace nsoftware.IPWorksSSNMP
    Public Class Snmp
        Inherits System.ComponentModel.Component
    End Class
End Namespace
