' Runs every public Sub of every class whose name ends in "Tests" (or only those whose full name
' holds one of the arguments), each on a new instance, and prints "N passed, N failed".
Imports System.Reflection

Module Runner

    <STAThread>
    Function Main(ByVal args() As String) As Integer
        Dim passed As Integer, failed As Integer
        Support.StartDialogWatcher()
        For Each t As Type In GetType(Runner).Assembly.GetTypes().Where(Function(x) x.IsClass AndAlso x.Name.EndsWith("Tests")).OrderBy(Function(x) x.Name)
            For Each m As MethodInfo In t.GetMethods(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).OrderBy(Function(x) x.Name)
                Dim name As String = t.Name & "." & m.Name
                If args.Length > 0 AndAlso Not args.Any(Function(a) name.Contains(a)) Then Continue For
                Try
                    m.Invoke(Activator.CreateInstance(t), Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & name)
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & name & ": " & ex.InnerException.ToString())
                Finally
                    Support.Reset()
                End Try
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

End Module
