Module FunctionFolderResolution


    ''' <summary>
    ''' Turns a path into a tree, one folder per line. The first line is HeadTitle plus the root
    ''' part. Each deeper level is indented by level * TabSpace + HeadSpace spaces and keeps its
    ''' leading \. Example: "C:\a\b\c" with HeadSpace 0 and TabSpace 2 gives "C:\a", "  \b", "
    ''' \c". The last line has no trailing vbCrLf.
    ''' </summary>
    Public Function FuncFolderResolution(ByVal CallModule As String,
                                         ByVal TargetPathName As String,
                                         ByVal HeadTitle As String,
                                         ByVal HeadSpace As Integer, ByVal TabSpace As Integer) As String


        Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name


        '''''''''''''''''''''''''''''''''''''''''''
        ' Ｎｏ０１
        ' 空白データなら終了
        If TargetPathName = "" Then

            DialogMessage = "FunctionFolderResolution が" &
                            "引数無しで呼び出されました。" & vbCrLf &
                            vbCrLf &
                            "呼び出し元モジュール名" & vbCrLf &
                            CallModule & vbCrLf &
                            vbCrLf &
                            "無視して継続します。"
            DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, DialogTitle)

            ' Yes returns an empty string; No ends the whole program at once.
            If DialogAnswer = vbYes Then
                Return ""
            Else
                End
            End If

            '''''''''''''''''''''''''''''''''''''''''''
            ' Ｎｏ０２
            ' パス文字列にて\が１つもなければ
        ElseIf InStr(TargetPathName, "\") = 0 Then

            ' そのまま返す
            Return HeadTitle & TargetPathName

            '''''''''''''''''''''''''''''''''''''''''''
            ' Ｎｏ０３　ここまできていればパス名は\を含んでいる
        Else

            ' 処理中パス名を rope に代入
            Dim rope As String = TargetPathName
            ' The root search starts at the 4th character so a drive prefix like "C:\" stays
            ' joined to the first folder; a path starting with \\ is instead cut at the first
            ' \ after the leading pair.
            Dim obi As String
            ' level counts the indented lines so far; the last segment is placed one level
            ' below them.
            Dim level As Integer = 0

            ' Ｎｏ０４ rope の左端が\\の時
            If Left(rope, 2) = "\\" Then
                ' obi に \\で区切られた 第１階層目 をロード
                obi = HeadTitle & Left(rope, InStr(3, rope, "\") - 1) & vbCrLf
                ' rope から      \\で区切られた 第１階層目 を抹消
                rope = Right(rope, Len(rope) - InStr(3, rope, "\") + 1)

                ' Ｎｏ０５ rope の４文字目以降に \がない
            ElseIf InStr(4, rope, "\") = 0 Then

                ' obi に ropeをロード
                obi = HeadTitle & rope & vbCrLf
                ' rope は空にする
                rope = ""

                ' Ｎｏ０７ ここまできてるということは rope の４文字目以降にも
                '          \があるということだ
            Else

                ' obi に左端の \で区切られた 第１階層目 をロード
                obi = HeadTitle & Left(rope, InStr(4, rope, "\") - 1) & vbCrLf
                '  第１階層目を抹消
                rope = Right(rope, Len(rope) - InStr(4, rope, "\") + 1)

            End If

            ' Ｎｏ０８
            ' ropeの２文字目以降に \が残っている間 繰り返す
            Do While InStr(2, rope, "\") <> 0

                ' levelは加算する
                level += 1
                ' obi に \で区切られた 次の階層目 をロード
                obi = obi & Space(level * TabSpace + HeadSpace) & Left(rope, InStr(2, rope, "\") - 1) & vbCrLf
                ' 次の階層目 を抹消
                rope = Right(rope, Len(rope) - InStr(2, rope, "\") + 1)

            Loop

            ' Ｎｏ９
            ' rope に \はもう無いので 下のレベルに落としてあげる
            Return obi & Space((level + 1) * TabSpace + HeadSpace) & rope

        End If


    End Function

End Module
