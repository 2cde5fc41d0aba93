' Holds a single SNMP object identifier string. The nested namespaces follow the MIB naming path,
' so callers reach it as SNMP.OIDInfo.Standard.Oids.Mib_2.IF_MIB.IFTable.IFEntry.IfNumber.OID.
Imports System.Data.SQLite
Imports nsoftware.IPWorksSSNMP

Namespace SNMP

    Namespace OIDInfo
        Namespace Standard
            Namespace Oids


                Namespace Mib_2
                    Namespace IF_MIB
                        Namespace IFTable
                            Namespace IFEntry
                                Namespace IfNumber
                                    Public Module IfNumber
                                        ''' <summary>
                                        ''' This is a mutable public field rather than a constant,
                                        ''' so a reassignment anywhere changes the value every
                                        ''' caller reads.
                                        ''' </summary>
                                        Public OID As String = ".1.3.6.1.2.1.2.1"

                                    End Module
                                End Namespace
                            End Namespace
                        End Namespace
                    End Namespace
                End Namespace

            End Namespace
        End Namespace
    End Namespace
End Namespace
