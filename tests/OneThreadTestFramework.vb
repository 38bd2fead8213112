Imports System.Reflection
Imports System.Threading
Imports System.Threading.Tasks
Imports Xunit.Abstractions
Imports Xunit.Sdk

<Assembly: TestFramework("WinCM.Tests.OneThreadTestFramework", "WinCM.Tests")>

''' <summary>
''' Runs every test on one thread for the whole run, with the Windows Forms synchronization context, as
''' the program runs all its windows on one thread: Visual Basic keeps the program's default forms
''' (My.Forms) per thread, while its globals are shared. The thread pumps its messages until the run
''' has ended, then ends, so that the test host can exit.
''' </summary>
Public Class OneThreadTestFramework
    Inherits XunitTestFramework

    Public Sub New(ByVal sink As IMessageSink)
        MyBase.New(sink)
    End Sub

    Protected Overrides Function CreateExecutor(ByVal name As AssemblyName) As ITestFrameworkExecutor
        Return New Executor(name, SourceInformationProvider, DiagnosticMessageSink)
    End Function

    Private Class Executor
        Inherits XunitTestFrameworkExecutor

        Public Sub New(ByVal name As AssemblyName, ByVal info As ISourceInformationProvider, ByVal sink As IMessageSink)
            MyBase.New(name, info, sink)
        End Sub

        Protected Overrides Sub RunTestCases(ByVal testCases As IEnumerable(Of IXunitTestCase), ByVal sink As IMessageSink, ByVal options As ITestFrameworkExecutionOptions)
            Dim t As New Thread(Sub()
                                    SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
                                    Using runner As New XunitTestAssemblyRunner(TestAssembly, testCases, DiagnosticMessageSink, sink, options)
                                        Dim run As Task = runner.RunAsync()
                                        Do Until run.IsCompleted
                                            Application.DoEvents()
                                            Thread.Sleep(10)
                                        Loop
                                    End Using
                                End Sub)
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
        End Sub
    End Class

End Class
