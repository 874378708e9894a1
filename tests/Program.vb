Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

' Runs the tests of this assembly in-process, so that the program's entry-assembly folder is this
' one: "--list" prints every test's full name; a full name runs that test and exits 0 when it passes.
Public Module Program

    Public Function Main(args As String()) As Integer
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        runner.Load(GetType(Program).Assembly, New Dictionary(Of String, Object))
        If args.Length = 0 OrElse args(0) = "--list" Then
            List(runner.LoadedTest)
            Return 0
        End If
        Dim filter = TestFilter.FromXml("<filter><test>" & Security.SecurityElement.Escape(args(0)) & "</test></filter>")
        Dim result = runner.Run(TestListener.NULL, filter)
        If result.FailCount + result.PassCount = 0 Then Console.WriteLine("no such test: " & args(0)) : Return 2
        Report(result)
        Return If(result.FailCount = 0, 0, 1)
    End Function

    Private Sub List(t As ITest)
        If Not t.IsSuite Then Console.WriteLine(t.FullName)
        For Each c In t.Tests
            List(c)
        Next
    End Sub

    Private Sub Report(r As ITestResult)
        If Not r.Test.IsSuite AndAlso r.ResultState.Status <> TestStatus.Passed Then
            Console.WriteLine(r.Test.FullName & ": " & r.ResultState.ToString() & vbLf & r.Output & r.Message & vbLf & r.StackTrace)
        End If
        For Each c In r.Children
            Report(c)
        Next
    End Sub

End Module
