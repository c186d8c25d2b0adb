''' <summary>
''' Runs this assembly's NUnit tests in its own process, on one thread, so that
''' Application.StartupPath is the tests' folder as it is the program's folder when it runs.
''' Prints each failure, then "N passed, N failed"; the exit code is the number of failures.
''' </summary>
Module TestMain
  <STAThread()> Function Main() As Integer
    Dim runner As New NUnit.Framework.Api.NUnitTestAssemblyRunner(New NUnit.Framework.Api.DefaultTestAssemblyBuilder())
    runner.Load(GetType(TestMain).Assembly, New Collections.Generic.Dictionary(Of String, Object))
    Dim result As NUnit.Framework.Interfaces.ITestResult = runner.Run(NUnit.Framework.Internal.TestListener.NULL, NUnit.Framework.Internal.TestFilter.Empty)
    Report(result)
    Console.WriteLine(result.PassCount & " passed, " & result.FailCount & " failed")
    Return result.FailCount
  End Function
  Private Sub Report(ByVal result As NUnit.Framework.Interfaces.ITestResult)
    If result.HasChildren Then
      For Each child As NUnit.Framework.Interfaces.ITestResult In result.Children
        Report(child)
      Next
    ElseIf result.FailCount > 0 Then
      Console.WriteLine("FAILED " & result.FullName & ": " & result.Message & vbLf & result.StackTrace)
    End If
  End Sub
End Module
