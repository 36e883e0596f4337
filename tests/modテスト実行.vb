'   テストの実行: このアセンブリのテストを NUnit で流し "N passed, N failed" を書く
Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

Module modテスト実行
    <STAThread()>
    Function Main(ByVal args() As String) As Integer
        ' With no argument TestFilter.Empty selects every test; otherwise the first argument
        ' becomes a regular-expression match on test names (re="1").
        Dim filter As TestFilter = TestFilter.Empty
        If args.Length > 0 Then filter = TestFilter.FromXml("<filter><name re=""1"">" & args(0) & "</name></filter>")
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        ' NumberOfTestWorkers 0 runs the tests on the calling thread, which the STAThread
        ' attribute makes single-threaded apartment, as WinForms controls need.
        runner.Load(GetType(modテスト実行).Assembly, New Dictionary(Of String, Object) From {{"NumberOfTestWorkers", 0}})
        Dim result As ITestResult = runner.Run(TestListener.NULL, filter)
        sub失敗表示(result)
        Console.WriteLine("{0} passed, {1} failed", result.PassCount, result.FailCount)
        ' Exit code is 0 only when nothing failed and at least one test passed, so a filter that
        ' matches no test also returns 1.
        Return If(result.FailCount = 0 AndAlso result.PassCount > 0, 0, 1)
    End Function

    ''' <summary>
    ''' Walks the result tree depth first and prints only leaf results whose status is Failed.
    ''' </summary>
    Private Sub sub失敗表示(ByVal result As ITestResult)
        If result.HasChildren Then
            For Each child As ITestResult In result.Children
                sub失敗表示(child)
            Next
        ElseIf result.ResultState.Status = TestStatus.Failed Then
            Console.WriteLine("FAILED {0}: {1}{2}{3}", result.FullName, result.Message, vbLf, result.StackTrace)
        End If
    End Sub
End Module
