' Appends timestamped trace lines to a text file on the desktop, but only while DebugoutFlag is
' set; otherwise calls do nothing. The file name is fixed on the first write of the run from
' ProgramTitle and the current time. Every later call reopens that same file in append mode as
' Shift_JIS, writes one line and closes it.
Imports System.IO
Imports System.Reflection.MethodBase
Imports System.Text

Module ModuleLogDebugOut
    '-------------------------------------------------------------------------------
    '   モジュール概要   デバッグ・アウトプット
    '
    '                           Public Sub LogDebugOut(ByVal CallModule As String,
    '                                                  ByVal DebugOutData As String)
    '        引き数：  CallModule               呼び出し元モジュール名
    '                  DebugOutData             デバッグ・アウトプットするデータ名
    '
    '                                                       Created  2016/03/08  Tue
    '                           Microsoft Visual Basic 2008 Express Edition
    '-------------------------------------------------------------------------------
    Dim DebugOutPathName As Object = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
    ''' <summary>
    ''' Empty until the first write; after that it holds the file name shared by every later call in
    ''' the run.
    ''' </summary>
    Dim DebugOutFileName As Object = ""
    ''' <summary>
    ''' Evaluated once at module load with en-US names, so a run that crosses midnight keeps the
    ''' starting day name while the date text moves on.
    ''' </summary>
    Dim DayOfWeek As String = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
    '  'Tue'


    Public Sub LogDebugOut(ByVal CallModule As String,
                           ByVal DebugOutData As String)

        Dim ThisMethod As String = GetCurrentMethod.Name

        '-------------------------------------------------------------------------------
        '   場所埋めスペースセット
        '-------------------------------------------------------------------------------
        Dim SpaceNum As Integer = (4) - (Len(CallModule) Mod (4))

        ' The padding above pads CallModule to the next multiple of 4, adding a full 4 when it is
        ' already a multiple: length 10 gets 2 spaces, length 8 gets 4.
        If DebugoutFlag Then

            '-------------------------------------------------------------------------------
            '   ■■■　ヘッダー　■■■
            '-------------------------------------------------------------------------------
            If DebugOutFileName = "" Then
                ' Underscores replace the separators because ':' is not allowed in Windows file
                ' names, e.g. "● Title 2024_06_29  Sat  16_34_19 DebugOut.txt".
                DebugOutFileName = "● " & ProgramTitle & " " &
                                   Format(Now, "yyyy_MM_dd") & "  " &
                                   DayOfWeek & "  " &
                                   DateTime.Now.ToString("HH_mm_ss") & " " &
                                   "DebugOut.txt"
            End If

            ' Append mode True keeps the lines from earlier calls in the same file.
            Dim objDebugWriter As New System.IO.StreamWriter(DebugOutPathName & "\" & DebugOutFileName, True, System.Text.Encoding.GetEncoding("Shift_jis"))

            '-------------------------------------------------------------------------------
            '   ■■■　ボディ　■■■
            '-------------------------------------------------------------------------------
            objDebugWriter.Write(Format(Now, "yyyy/MM/dd") & "  " &
                                 DayOfWeek & "  " &
                                 DateTime.Now.ToString("HH:mm:ss.fff") & "  " &
                                 CallModule & Space(SpaceNum) & "  " &
                                 DebugOutData & ControlChars.CrLf)

            ' Closing after every line flushes it to disk and keeps the file from being held open
            ' between calls.
            objDebugWriter.Close()

        End If

    End Sub

End Module
