''' <summary>
''' Turns a string of decimal digits into a text bar graph in which each digit becomes its four-bit
''' binary pattern, followed by the original string. The glyph set comes from the module-level
''' AutoValueRepeatFlag.
''' </summary>
Module FunctionProgressGraph


    Public Function FuncProgressGraph(ByVal CallModule As String,
                                      ByVal ShindoSuuchi As String) As String


        Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name


        ' Starts with one full-width space, so an empty string still returns that space plus "
        ' ".
        Dim GraphBuf As String = "　"
        Dim i As Long

        ' AutoValueRepeatFlag only picks the glyphs, squares when True and circles when False;
        ' the bit patterns are the same.
        If AutoValueRepeatFlag = True Then

            ' Len and Mid count from 1, so an empty string skips the loop. Any character other
            ' than 0 to 9 matches no Case and adds no group, yet still shows in the trailing copy.
            For i = 1 To Len(ShindoSuuchi)

                Select Case Mid(ShindoSuuchi, i, 1)
                    Case "0"
                        GraphBuf &= "□□□□　"
                    Case "1"
                        GraphBuf &= "□□□■　"
                    Case "2"
                        GraphBuf &= "□□■□　"
                    Case "3"
                        GraphBuf &= "□□■■　"
                    Case "4"
                        GraphBuf &= "□■□□　"
                    Case "5"
                        GraphBuf &= "□■□■　"
                    Case "6"
                        GraphBuf &= "□■■□　"
                    Case "7"
                        GraphBuf &= "□■■■　"
                    Case "8"
                        ' The patterns run most significant bit first. Only 8 and 9 set the
                        ' leftmost glyph, so "■□□■" is the highest pattern produced.
                        GraphBuf &= "■□□□　"
                    Case "9"
                        GraphBuf &= "■□□■　"
                End Select

            Next i

        Else

            ' Uses the same digit-to-bit mapping as the square branch, so a change to one digit's
            ' pattern must be repeated here to keep both glyph sets in step.
            For i = 1 To Len(ShindoSuuchi)

                Select Case Mid(ShindoSuuchi, i, 1)
                    Case "0"
                        GraphBuf &= "○○○○　"
                    Case "1"
                        GraphBuf &= "○○○●　"
                    Case "2"
                        GraphBuf &= "○○●○　"
                    Case "3"
                        GraphBuf &= "○○●●　"
                    Case "4"
                        GraphBuf &= "○●○○　"
                    Case "5"
                        GraphBuf &= "○●○●　"
                    Case "6"
                        GraphBuf &= "○●●○　"
                    Case "7"
                        GraphBuf &= "○●●●　"
                    Case "8"
                        GraphBuf &= "●○○○　"
                    Case "9"
                        GraphBuf &= "●○○●　"
                End Select

            Next i

        End If

        ' buf と 数値を合体させて 戻す
        Return GraphBuf & " " & ShindoSuuchi

    End Function

End Module
