''' <summary>
''' The program's main form as the linked shared files name it (MainForm, My.Forms.MainForm): the
''' C# PingSweeper.MainForm of the program that uses this library, which cannot reference it.
''' </summary>
Friend Module ProgramMainForm
    Friend ReadOnly Property MainForm As Form
        Get
            Return Application.OpenForms("MainForm")
        End Get
    End Property
End Module

Namespace My
    Partial Module MyProject
        Partial Class MyForms
            Public ReadOnly Property MainForm As Form
                Get
                    Return ProgramMainForm.MainForm
                End Get
            End Property
        End Class
    End Module
End Namespace
