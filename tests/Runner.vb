Imports System.Reflection

' Runs every public method marked <Test> in the public classes of this assembly, each after the
' class's <SetUp> method, on one STA thread as the program runs; arguments narrow the run to the
' tests whose "Class.Method" name contains one of them. Prints a line a test and "N passed, N failed".
' While a test runs, a timer answers the program's modal windows: a message box is recorded in
' Messages and answered with Answer; another modal form is handed to OnDialog, or else recorded
' as "[its type name]" and closed.
Public Module Runner
    Public Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    Public OnDialog As Action(Of Form)

    <STAThread>
    Public Function Main(args As String()) As Integer
        Dim passed As Integer = 0, failed As Integer = 0
        ' The documents the program opens (xdg-open) go to a "browser" that does nothing.
        Environment.SetEnvironmentVariable("BROWSER", "true")
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, AddressOf AnswerDialogs
        timer.Start()
        For Each t As Type In GetType(Runner).Assembly.GetTypes()
            If Not t.IsPublic OrElse t.IsAbstract Then Continue For
            Dim setUp As MethodInfo = t.GetMethods().FirstOrDefault(Function(m) m.IsDefined(GetType(SetUpAttribute), True))
            For Each m As MethodInfo In t.GetMethods().Where(Function(x) x.IsDefined(GetType(TestAttribute), True)).OrderBy(Function(x) x.Name)
                Dim name As String = t.Name & "." & m.Name
                If args.Length > 0 AndAlso Not args.Any(Function(a) name.Contains(a)) Then Continue For
                Messages.Clear() : Answer = DialogResult.OK : OnDialog = Nothing
                Internal.TestExecutionContext.CurrentContext.CurrentResult.AssertionResults.Clear()
                Try
                    Dim instance As Object = Activator.CreateInstance(t)
                    If setUp IsNot Nothing Then setUp.Invoke(instance, Nothing)
                    m.Invoke(instance, Nothing)
                    passed += 1
                    Console.WriteLine("PASS " & name)
                Catch ex As TargetInvocationException
                    failed += 1
                    Console.WriteLine("FAIL " & name & ": " & ex.InnerException.ToString())
                End Try
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    f.Dispose()
                Next
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0 AndAlso passed > 0, 0, 1)
    End Function

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
            Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Messages.Add(CStr(text.GetValue(f)))
                f.DialogResult = Answer
            ElseIf OnDialog IsNot Nothing Then
                OnDialog(f)
            Else
                Messages.Add("[" & f.GetType().Name & "]")
                f.Close()
            End If
        Next
    End Sub
End Module
