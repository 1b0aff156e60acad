' Reads the process command line. Element 0 is the executable path: it is split into folder, file
' and base name and used to build the help text. Each later element is treated as an option that
' sets a shared flag, resets saved settings, shows help and ends the program, or names a cursor or
' pointer file that is checked for existence. Every option after the first element is appended to
' CommandLineArgumentAll. This must run before any code that reads these paths or flags.
Imports System.IO.File
Imports System.Reflection.MethodBase

Module ModuleStartParameterAcquisition

    Public Sub StartParameterAcquisition(CallModule As String)
        Dim ThisMethod As String = GetCurrentMethod.Name

        '-------------------------------------------------------------------------------
        ' 起動パラメータ取得とスイッチ
        '-------------------------------------------------------------------------------

        Dim Switch1 As Integer = 0

        Dim CommandArgument As String = Nothing
        ' GetCommandLineArgs puts the executable path first, which is why the count held in
        ' Switch1 separates it from the options.
        Dim ArgumentArray() As String = Environment.GetCommandLineArgs()

        For Each CommandArgument In ArgumentArray
            If Switch1 = 0 Then
                '-------------------------------------------------------------------------------
                ' 起動パラメータ　１回目
                '-------------------------------------------------------------------------------


                ExecutePathFileName = CommandArgument

                ' Requires a '\' or '/' in the path and a '.' in the file name. C:\Tools\App.exe
                ' gives C:\Tools, App.exe and App; /tools/App.exe gives /tools, App.exe and App.
                ExecutePathName = Left(ExecutePathFileName,
                                       Math.Max(InStrRev(ExecutePathFileName, "\", -1, CompareMethod.Binary), InStrRev(ExecutePathFileName, "/", -1, CompareMethod.Binary)) - 1)

                ExecuteFileName = Right(ExecutePathFileName,
                                         Len(ExecutePathFileName) - Math.Max(InStrRev(ExecutePathFileName, "\", -1, CompareMethod.Binary), InStrRev(ExecutePathFileName, "/", -1, CompareMethod.Binary)))

                ' Cuts at the last '.', so App.v2.exe gives App.v2.
                ExecuteBaseName = Left(ExecuteFileName,
                                       InStrRev(ExecuteFileName, ".", -1, CompareMethod.Binary) - 1)

                ' Built here, before any option is read, because the help and unknown-option
                ' branches below display it.
                HelpMessage = "ハイポ トロコイド グラフ を描画するアプリです。" & ControlChars.CrLf & ControlChars.CrLf &
                              ExecuteFileName & " [ /DSNC ] [ /F ] [ /H ] " & ControlChars.CrLf &
                              ControlChars.CrLf &
                              "    /DSNC または  /DisplaySizeNoCheck" & ControlChars.CrLf &
                              ControlChars.CrLf &
                              "        1,512 x 864 ドット未満でも起動します。" & ControlChars.CrLf &
                              ControlChars.CrLf &
                              "    /F  または  /FormPositionReset" & ControlChars.CrLf &
                              ControlChars.CrLf &
                              "        フォームの表示位置をリセットします。" & ControlChars.CrLf &
                              ControlChars.CrLf &
                              "    /H  または  /Help  /?" & ControlChars.CrLf &
                              ControlChars.CrLf &
                              "        簡易説明を表示します。（この画面）" & ControlChars.CrLf &
                              ControlChars.CrLf &
                              "        詳細な説明は " & ManualFileName & " を見てください。"

            Else
                '-------------------------------------------------------------------------------
                ' 起動パラメータ　２回目以降
                '-------------------------------------------------------------------------------
                Dim UpperArgument As String = UCase(CommandArgument)

                ' These names are compared after upper-casing, so /dsnc and /DSNC both match.
                If UpperArgument = "/DSNC" OrElse UpperArgument = UCase("/DisplaySizeNoCheck") Then
                    DisplaySizeNoCheckFlag = True

                ElseIf UpperArgument = UCase("/UseStartDate") Then
                    ' Empties the saved UseStartDate setting and persists it at once.
                    My.Settings("UseStartDate") = ""
                    My.Settings.Save()

                    DialogMessage = "UseStartData cleared."
                    DialogAnswer = MsgBox(DialogMessage, vbInformation, DialogTitle)

                ElseIf UpperArgument = "/F" OrElse UpperArgument = UCase("/FormPositionReset") Then
                    ' Puts the stored main form position back to 300.
                    My.Settings("FormMain_Left") = 300
                    My.Settings.Save()

                    My.Settings("FormMain_Top") = 300

                ElseIf UpperArgument = "/?" OrElse UpperArgument = "/H" OrElse UpperArgument = UCase("/Help") Then
                    ' End stops the process right after the box closes, so any later arguments are
                    ' never processed.
                    MsgBox(HelpMessage, vbInformation, DialogTitle)
                    End

                ElseIf "?Admin" = CommandArgument Then
                    ' This branch and the next three compare the raw argument, so only the exact
                    ' casing matches; "/logout" falls through to the unknown-option message.
                    AdminFlag = True

                ElseIf "/LogOut" = CommandArgument Then
                    LogOutFlag = True

                ElseIf "/DebugOut" = CommandArgument Then
                    DebugoutFlag = True

                ElseIf "/DataOut" = CommandArgument Then
                    DataOutFlag = True

                ElseIf Left(UCase(CommandArgument), 8) = UCase("/Cursor=") Then
                    ' Takes the text after the 8-character prefix, so "/Cursor=C:\a.cur" gives
                    ' "C:\a.cur"; the prefix match ignores case but the path keeps its own.
                    StartupCursor = Right(CommandArgument, Len(CommandArgument) - 8)

                    ' File.Exists is also False for an empty path, so "/Cursor=" with nothing
                    ' after it takes this branch.
                    If Not Exists(StartupCursor) Then

                        DialogMessage = "/Cursor= で指定されたファイルが見つかりません。" & ControlChars.CrLf & ControlChars.CrLf &
                                        FuncFolderResolution(ThisMethod, StartupCursor, "", 3, 2) & ControlChars.CrLf & ControlChars.CrLf &
                                        "無視して継続しますか？"
                        DialogAnswer = MsgBox(DialogMessage, vbExclamation + vbYesNo, DialogTitle)
                        ' Cleared whatever the answer, so a missing file is never passed on.
                        StartupCursor = ""
                        If DialogAnswer = MsgBoxResult.No Then End

                    End If

                ElseIf Left(UCase(CommandArgument), 9) = UCase("/Pointer=") Then
                    ' Same handling as the cursor option, with a 9-character prefix:
                    ' "/Pointer=C:\p.cur" gives "C:\p.cur".
                    StartupPointer = Right(CommandArgument, Len(CommandArgument) - 9)

                    If Not Exists(StartupPointer) Then

                        DialogMessage = "/Pointerr= で指定されたファイルが見つかりません。" & ControlChars.CrLf & ControlChars.CrLf &
                                        FuncFolderResolution(ThisMethod, StartupPointer, "", 3, 2) & ControlChars.CrLf & ControlChars.CrLf &
                                        "無視して継続しますか？"
                        DialogAnswer = MsgBox(DialogMessage, vbExclamation + vbYesNo, DialogTitle)
                        StartupPointer = ""
                        If DialogAnswer = MsgBoxResult.No Then End

                    End If

                Else
                    ' An unrecognised option is shown together with the help text, and parsing
                    ' goes on.
                    MsgBox("起動パラメータ " & ControlChars.CrLf & ControlChars.CrLf &
                                "    '" & CommandArgument & "'" & ControlChars.CrLf & ControlChars.CrLf &
                            "        が判別できません。" & ControlChars.CrLf & ControlChars.CrLf &
                            "無視して続行します。" & ControlChars.CrLf & ControlChars.CrLf & HelpMessage,
                            vbInformation, DialogTitle)

                End If

                ' Each option gets a trailing space, e.g. "/F /LogOut "; the executable path is
                ' never added.
                CommandLineArgumentAll = CommandLineArgumentAll & CommandArgument & " "

            End If

            ' Counts every element, so after the first pass all remaining elements take the option
            ' branch.
            Switch1 = Switch1 + 1

        Next

    End Sub

End Module
