' Appends timestamped lines to a desktop log file, but only after "/LogOut" has set LogOutFlag.
' Its file naming and append-and-close cycle match LogDebugOut, but without the bullet prefix,
' ending in LogOut.txt, and without CallModule in each line.
Imports System.IO
Imports System.Reflection.MethodBase
Imports System.Text

Module ModuleLogOut
    '-------------------------------------------------------------------------------
    '   モジュール概要   ログ・アウトプット
    '
    '                           Public Sub LogOut( ByVal CallModule As String,
    '                                              ByVal LogData As String )
    '        引き数：  CallModule      呼び出し元モジュール名
    '                  LogData           ログ・アウトプットするデータ名
    '
    '                                                       Created  2018/05/10  Thu
    '                           Microsoft Visual Basic 2010 Express Edition
    '-------------------------------------------------------------------------------

    Dim LogOutPathName As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)

    ''' <summary>
    ''' Empty means no log file has been named yet in this run.
    ''' </summary>
    Dim LogOutFileName As String = ""

    ''' <summary>
    ''' Fixed at module load, so the day name stays the one from when the module was first used.
    ''' </summary>
    Dim DayOfWeek As String = Now.ToString("ddd", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
    '  'Tue'

    Public Sub LogOut(ByVal CallModule As String, ByVal LogData As String)
        Dim ThisMethod As String = GetCurrentMethod.Name

        '-------------------------------------------------------------------------------
        '   ログ出力が指定されていれば実行
        '-------------------------------------------------------------------------------
        If LogOutFlag Then

            '-------------------------------------------------------------------------------
            '   ■■■　ヘッダー　■■■
            '-------------------------------------------------------------------------------
            If LogOutFileName = "" Then
                ' Named once per run from ProgramTitle and the start time, so every call in the
                ' run appends to one file.
                LogOutFileName = ProgramTitle & " " &
                                 Format(Now, "yyyy_MM_dd") & "  " &
                                 DayOfWeek & "  " &
                                 DateTime.Now.ToString("HH_mm_ss") & " " &
                                 "LogOut.txt"

            End If

            ' Append mode keeps earlier lines; the file sits directly in the desktop folder.
            Dim objLogWriter As New System.IO.StreamWriter(LogOutPathName & "\" & LogOutFileName, True, Encoding.GetEncoding("Shift_JIS"))

            '-------------------------------------------------------------------------------
            '   ■■■　ボディ　■■■
            '-------------------------------------------------------------------------------
            objLogWriter.Write(Format(Now, "yyyy/MM/dd") & "  " & DayOfWeek & "  " & DateTime.Now.ToString("HH:mm:ss.fff") & "  " & LogData & ControlChars.CrLf)

            ' Closing after each line flushes it so the log survives a later crash.
            objLogWriter.Close()

        End If

    End Sub

End Module
