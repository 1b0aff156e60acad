Imports System.Threading
Imports System.Threading.Tasks
Imports Xunit.Runners

''' <summary>
''' Test host. Starts the program the way its exe does (My.MyApplication.Main, here with no
''' command-line arguments) on a UI thread, then runs this assembly's xunit tests against the
''' FormMain it shows and prints "N passed, N failed".
''' </summary>
Module TestHost

    Public Form As Global.AsHypoTrochoidGraph.FormMain
    Public ReadOnly Here As String = AppDomain.CurrentDomain.BaseDirectory
    ''' <summary>The program looks for its data folder under the running exe's base name.</summary>
    Public ReadOnly DataFolder As String = Path.Combine(Here, "AsHypoTrochoidGraph.Tests_ImageData")

    Function Main() As Integer
        If Directory.Exists(DataFolder) Then Directory.Delete(DataFolder, True)
        Directory.CreateDirectory(DataFolder)
        For Each FileName In Directory.GetFiles(Path.Combine(Here, "AsHypoTrochoidGraph_ImageData"))
            File.Copy(FileName, Path.Combine(DataFolder, Path.GetFileName(FileName)))
        Next
        ' Each sample picture gets its own mark, so a test can tell it in its slot.
        For i = 0 To 9
            SavePng(Path.Combine(DataFolder, "ImageData0" & i & "_Sample.png"), SampleMark(i))
        Next

        Dim UiThread As New Thread(Sub() Global.AsHypoTrochoidGraph.My.MyApplication.Main(New String() {}))
        UiThread.SetApartmentState(ApartmentState.STA)
        UiThread.Start()
        Do While Application.OpenForms.Count = 0
            Thread.Sleep(100)
        Loop
        Form = CType(Application.OpenForms(0), Global.AsHypoTrochoidGraph.FormMain)
        ' Returns once FormMain_Load has finished on the UI thread.
        Form.Invoke(New MethodInvoker(Sub()
                                      End Sub))

        Dim Passed, Failed As Integer
        Dim Finished As New ManualResetEvent(False)
        Using Runner = AssemblyRunner.WithoutAppDomain(Reflection.Assembly.GetExecutingAssembly().Location)
            Runner.OnTestPassed = Sub(Info) Interlocked.Increment(Passed)
            Runner.OnTestFailed = Sub(Info)
                                      Interlocked.Increment(Failed)
                                      Console.WriteLine("FAIL " & Info.TestDisplayName & ": " & Info.ExceptionMessage & vbLf & Info.ExceptionStackTrace)
                                  End Sub
            Runner.OnExecutionComplete = Sub(Info) Finished.Set()
            Runner.Start(parallel:=False)
            Finished.WaitOne()
            Do While Runner.Status <> AssemblyRunnerStatus.Idle
                Thread.Sleep(100)
            Loop
        End Using
        ' Close ends the program: My.Application.Run returns on the UI thread.
        Ui(Sub() Form.ButtonClose.PerformClick())
        If UiThread.Join(20000) Then
            Passed += 1
        Else
            Failed += 1
            Console.WriteLine("FAIL Close did not end the program")
        End If
        Console.WriteLine(Passed & " passed, " & Failed & " failed")
        Return If(Failed = 0 AndAlso Passed > 0, 0, 1)
    End Function

    ''' <summary>Runs Action on the form's UI thread and waits for it.</summary>
    Public Sub Ui(Action As Action)
        Form.Invoke(Action)
    End Sub

    ''' <summary>
    ''' Starts Action on the UI thread without waiting, so that a test can watch the form while it
    ''' runs; the task ends with Action, or with its exception.
    ''' </summary>
    Public Function Begin(Action As Action) As Task
        Dim Source As New TaskCompletionSource(Of Boolean)
        Form.BeginInvoke(New MethodInvoker(Sub()
                                               Try
                                                   Action()
                                                   Source.SetResult(True)
                                               Catch Failure As Exception
                                                   Source.SetException(Failure)
                                               End Try
                                           End Sub))
        Return Source.Task
    End Function

    ''' <summary>Waits up to Seconds for Condition, read from the test's own thread.</summary>
    Public Function WaitFor(Condition As Func(Of Boolean), Seconds As Integer) As Boolean
        Dim Limit = Date.Now.AddSeconds(Seconds)
        Do Until Condition()
            If Date.Now > Limit Then Return False
            Thread.Sleep(50)
        Loop
        Return True
    End Function

    ''' <summary>Raises a control's Click event, or another one named by its On method, as the user does.</summary>
    Public Sub ClickOn(Target As Control, Optional EventName As String = "OnClick")
        Target.GetType().GetMethod(EventName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    Public Function SampleMark(i As Integer) As Color
        Return Color.FromArgb(255, 10 + i * 20, 200, 30)
    End Function

    Public Sub SavePng(FileName As String, Mark As Color)
        Using Picture As New Bitmap(80, 80)
            Picture.SetPixel(0, 0, Mark)
            Picture.Save(FileName, Imaging.ImageFormat.Png)
        End Using
    End Sub

End Module
