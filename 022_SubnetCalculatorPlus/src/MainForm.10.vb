Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ' The thread targets of ClassFull_generate: each fills the grid for the SubnetCalc it is started
    ' with (OctetCnt 3, 2 or 1 for a class A, B or C address).
    Sub AddClassFull1(ByVal subcalc As SubnetCalc)
        Getclassfuladdress(subcalc)
    End Sub

    Sub AddClassFull2(ByVal subcalc As SubnetCalc)
        Getclassfuladdress(subcalc)
    End Sub

    Sub AddClassFull3(ByVal subcalc As SubnetCalc)
        Getclassfuladdress(subcalc)
    End Sub

End Class
