Imports System.Text.RegularExpressions

''' <summary>
''' Runs the built exe as its own process, with HOME, UserProfile and the desktop in a folder of the
''' test, and ends only the processes it started, by their id.
''' </summary>
Public Class SwitchTests

    ''' <summary>
    ''' The exe is expected beside the test assembly, in Here.
    ''' </summary>
    Private Shared ReadOnly ProgramPath As String = Path.Combine(Here, "AsHypoTrochoidGraph.exe")

    Private Shared Function NewHome() As String
        ' A new GUID-named folder for each call keeps every run's settings and desktop apart from
        ' other runs and from the test host.
        Dim Home = Path.Combine(Path.GetTempPath(), "AsHypoTrochoidGraph.Tests." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(Home, "DeskTop"))
        Return Home
    End Function

    Private Shared Function StartProgram(Home As String, Switches As String) As Diagnostics.Process
        ' The exe runs under mono, and its path is quoted so that a path with spaces stays one
        ' argument.
        Dim Info As New ProcessStartInfo("mono", """" & ProgramPath & """ " & Switches) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
        ' HOME, UserProfile and XDG_DESKTOP_DIR all point into the test folder, so the settings
        ' file and any desktop output land there.
        Info.EnvironmentVariables("HOME") = Home
        Info.EnvironmentVariables("UserProfile") = Home
        Info.EnvironmentVariables("XDG_DESKTOP_DIR") = Path.Combine(Home, "DeskTop")
        Dim Program = Diagnostics.Process.Start(Info)
        ' Reading both streams asynchronously keeps a full output pipe from blocking the child
        ' process.
        Program.BeginOutputReadLine()
        Program.BeginErrorReadLine()
        Return Program
    End Function

    Private Shared Sub EndProgram(Program As Diagnostics.Process)
        ' The process is killed only if it is still running, and WaitForExit makes sure it has
        ' ended before the test goes on.
        If Not Program.HasExited Then Program.Kill()
        Program.WaitForExit()
    End Sub

    ''' <summary>A setting as the program saved it, or Nothing while it is not saved.</summary>
    Private Shared Function Saved(Home As String, Name As String) As String
        ' The settings file is searched for in any subfolder of this folder under HOME.
        Dim Folder = Path.Combine(Home, ".local/share/AsHypoTrochoidGraph")
        If Not Directory.Exists(Folder) Then Return Nothing
        For Each FileName In Directory.GetFiles(Folder, "user.config", SearchOption.AllDirectories)
            ' A file the program is still writing can throw IOException. It is skipped here and
            ' read again on the next poll of WaitFor.
            Try
                ' Group 2 holds the text inside value tags and is empty for an empty value tag.
                ' Saved therefore returns "" for a setting saved empty and Nothing for one that is
                ' absent.
                Dim Found = Regex.Match(File.ReadAllText(FileName), "<setting name=""" & Name & """ serializeAs=""String"">\s*(<value>(.*?)</value>|<value />)", RegexOptions.Singleline)
                If Found.Success Then Return Found.Groups(2).Value.Trim()
            Catch Busy As IOException
            End Try
        Next
        Return Nothing
    End Function

    ''' <summary>The end of FormMain_Load saves UseStartDate on a first start.</summary>
    Private Shared Function CameUp(Home As String) As Boolean
        ' This polls for up to 40 seconds until UseStartDate is saved with some text.
        Return WaitFor(Function() Not String.IsNullOrEmpty(Saved(Home, "UseStartDate")), 40)
    End Function

    <Fact>
    Public Sub TheWindowComesUpWithEachSwitchThatTakesNoAnswer()
        Dim Home = NewHome()
        Dim Pointer = Path.Combine(Home, "Pointer.png")
        SavePng(Pointer, Color.Red)
        Dim CursorFile = Path.Combine(Home, "Pen.ico")
        Using Icon = GetType(Global.AsHypoTrochoidGraph.FormMain).Assembly.GetManifestResourceStream("AsHypoTrochoidGraph.As_Pen_32.ico"), Copy = File.Create(CursorFile)
            Icon.CopyTo(Copy)
        End Using
        ' Every switch here is expected to start the window without a message. The cursor file is
        ' an icon copied from the program's own resources.
        Dim Program = StartProgram(Home, "/DSNC /F ?Admin /LogOut /DebugOut /DataOut /Cursor=" & CursorFile & " /Pointer=" & Pointer)
        Try
            Assert.True(CameUp(Home))
            ' The string defaults are kept through the saves of a first start.
            Assert.Equal("0.01", Saved(Home, "DrawStep"))
            Assert.Equal("Pen", Saved(Home, "CursorPointerName"))
            Assert.Equal("300", Saved(Home, "FormMain_Left"))
            Assert.Equal("300", Saved(Home, "FormMain_Top"))
            Dim Log = File.ReadAllText(Directory.GetFiles(Path.Combine(Home, "DeskTop"), "AsHypoTrochoidGraph *LogOut.txt").Single())
            ' The program joins the data folder with a backslash, so the expected text is built
            ' the same way.
            Assert.Contains("ExecutePathName = '" & Here.TrimEnd("/"c) & "'", Log)
            Assert.Contains("ExecuteBaseName = 'AsHypoTrochoidGraph'", Log)
            Assert.Contains("ImageDataPathName = '" & Here.TrimEnd("/"c) & "\AsHypoTrochoidGraph_ImageData'", Log)
        Finally
            EndProgram(Program)
        End Try
    End Sub

    <Fact>
    Public Sub UseStartDateIsClearedAndSavedBeforeItsMessage()
        Dim Home = NewHome()
        Dim Program = StartProgram(Home, "")
        Assert.True(CameUp(Home))
        EndProgram(Program)
        Program = StartProgram(Home, "/UseStartDate")
        Try
            ' An empty saved value counts, but an absent one (Nothing) does not.
            Assert.True(WaitFor(Function() "".Equals(Saved(Home, "UseStartDate")), 40))
            ' The extra wait shows the program keeps running and the value stays empty.
            Threading.Thread.Sleep(2000)
            Assert.False(Program.HasExited)
            Assert.Equal("", Saved(Home, "UseStartDate"))
        Finally
            EndProgram(Program)
        End Try
    End Sub

    <Theory>
    <InlineData("/H")>
    <InlineData("/NoSuchSwitch")>
    <InlineData("/Cursor=NoSuchFile.cur")>
    Public Sub AMessageSwitchWaitsForItsAnswerBeforeTheWindow(Switch As String)
        Dim Home = NewHome()
        Dim Program = StartProgram(Home, "/LogOut " & Switch)
        Try
            ' After six seconds the program must still be running, with UseStartDate stored empty
            ' and nothing written to the desktop.
            Threading.Thread.Sleep(6000)
            Assert.False(Program.HasExited)
            Assert.Equal("", Saved(Home, "UseStartDate"))
            Assert.Empty(Directory.GetFiles(Path.Combine(Home, "DeskTop")))
        Finally
            EndProgram(Program)
        End Try
    End Sub

    <Fact>
    Public Sub ASecondCopyStopsAtItsMessageWhileTheFirstRuns()
        Dim First = StartProgram(NewHome(), "")
        Dim SecondHome = NewHome()
        Dim Second As Diagnostics.Process = Nothing
        Try
            ' The first copy is given three seconds to come up before the second one starts.
            Threading.Thread.Sleep(3000)
            Second = StartProgram(SecondHome, "")
            Threading.Thread.Sleep(8000)
            Assert.False(Second.HasExited)
            Assert.Equal("", Saved(SecondHome, "UseStartDate"))
        Finally
            EndProgram(First)
            ' Second is still Nothing if the test failed before StartProgram was reached for it.
            If Second IsNot Nothing Then EndProgram(Second)
        End Try
    End Sub

End Class
