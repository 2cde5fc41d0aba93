Imports System.Reflection

''' <summary>Calls a part's handler or method as the program's event would, private ones included.</summary>
Public Module Drive
    Public Function CallMember(target As Object, name As String, ParamArray args As Object()) As Object
        Dim t As Type = If(TypeOf target Is Type, DirectCast(target, Type), target.GetType())
        Dim inst As Object = If(TypeOf target Is Type, Nothing, target)
        Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic
        Do While t IsNot Nothing
            For Each m As MethodInfo In t.GetMethods(flags Or BindingFlags.DeclaredOnly)
                If String.Equals(m.Name, name, StringComparison.OrdinalIgnoreCase) AndAlso m.GetParameters().Length = args.Length Then
                    Try
                        Return m.Invoke(inst, args)
                    Catch ex As TargetInvocationException
                        Throw ex.InnerException
                    End Try
                End If
            Next
            t = t.BaseType
        Loop
        Throw New MissingMethodException(name)
    End Function

    ''' <summary>A click, as the user's: the handler of the named method with (sender, EventArgs.Empty).</summary>
    Public Sub Click(target As Object, handler As String)
        CallMember(target, handler, Nothing, EventArgs.Empty)
    End Sub
End Module
