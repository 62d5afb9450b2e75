Imports System.Reflection

' Runs every <Test> method of this assembly on the one UI thread, one after another, and prints
' "N passed, N failed". Arguments filter the tests by name ("Class.Method" contains the argument).
Module Runner
    <STAThread>
    Sub Main(args As String())
        Dim passed = 0, failed = 0
        For Each t In GetType(Runner).Assembly.GetTypes().OrderBy(Function(x) x.Name)
            For Each m In t.GetMethods().Where(Function(x) x.GetCustomAttributes(GetType(TestAttribute), False).Length > 0).OrderBy(Function(x) x.MetadataToken)
                Dim name = t.Name & "." & m.Name
                If args.Length > 0 AndAlso Not args.Any(Function(a) name.Contains(a)) Then Continue For
                Dim watch = Stopwatch.StartNew()
                Try
                    m.Invoke(Activator.CreateInstance(t), Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & name & " (" & watch.ElapsedMilliseconds & " ms)")
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & name & ": " & ex.InnerException.ToString())
                End Try
                TestApp.CloseAll()
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        ' Mono finalizes the tests' leftover controls at exit, after its X and GDI+ connections are gone, and a
        ' menu's text box then crashed the run after its results: the process ends here without finalizers.
        Console.Out.Flush()
        ExitNow(If(failed = 0, 0, 1))
    End Sub

    Private Declare Sub ExitNow Lib "libc" Alias "_exit" (status As Integer)
End Module
