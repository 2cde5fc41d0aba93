' Declares a class with no members here, importing Windows Forms types.
Imports System.Windows.Forms
Public Class PrintOptForm

End Class
