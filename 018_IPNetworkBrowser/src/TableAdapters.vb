' The typed table adapters that Cred_Select fills from (the suite's SQLite tables of the same names);
' their shared base, SQLiteTableAdapter, is 013's (TableAdapters.vb, linked).
Namespace TraceCredDataSetTableAdapters
    Public Class credentialsTableAdapter
        Inherits SQLiteTableAdapter
        Public Sub New()
            MyBase.New("credentials")
        End Sub
    End Class
End Namespace

Namespace TraceSelectDataSetTableAdapters
    Public Class SelectCredTableAdapter
        Inherits SQLiteTableAdapter
        Public Sub New()
            MyBase.New("SelectCred")
        End Sub
    End Class
End Namespace
