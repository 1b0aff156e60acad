''' <summary>
''' Stand-in for the two members of System.Diagnostics.Process that the program calls, compiled
''' into it. Under Mono on Linux another running copy of the program is named after the runtime
''' (mono-sgen), not after its exe, so FormMain_Load's second-copy check never found one. This
''' class also counts a runtime process whose program, read from /proc, has the name asked for;
''' everything else is handed on to System.Diagnostics.Process.
''' </summary>
Friend Class Process

    Public Shared Function GetCurrentProcess() As System.Diagnostics.Process
        Return System.Diagnostics.Process.GetCurrentProcess()
    End Function

    Public Shared Function GetProcessesByName(ByVal ProcessName As String) As System.Diagnostics.Process()
        If Not IO.Directory.Exists("/proc") Then Return System.Diagnostics.Process.GetProcessesByName(ProcessName)
        Dim Found As New List(Of System.Diagnostics.Process)
        For Each Candidate In System.Diagnostics.Process.GetProcesses()
            Try
                ' The first argument after the runtime's own options is the program it runs.
                Dim ProgramName As String = ""
                If Candidate.ProcessName.StartsWith("mono") Then
                    ProgramName = IO.File.ReadAllText("/proc/" & Candidate.Id & "/cmdline").Split(ChrW(0)).Skip(1).FirstOrDefault(Function(Argument) Not Argument.StartsWith("-"))
                End If
                If Candidate.ProcessName = ProcessName OrElse IO.Path.GetFileNameWithoutExtension(If(ProgramName, "")) = ProcessName Then Found.Add(Candidate)
            Catch Gone As Exception
                ' A process that ended meanwhile is no copy.
            End Try
        Next
        Return Found.ToArray()
    End Function

End Class
