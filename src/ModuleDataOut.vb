''' <summary>
''' Appends timestamped lines to a Shift_JIS CSV file on the desktop, named from ProgramTitle, only
''' while DataOutFlag is set. The first write in a run deletes any earlier file, so each run's log
''' starts empty. The file is reopened and closed on every call.
''' </summary>
Module ModuleDataOut


    Private DataFileDeleteFlag As Boolean = False


    Public Sub DataOut(ByVal CallModule As String, ByVal DataData As String)


        Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name


        If DataOutFlag = True Then

            Dim FileName As String
            Dim PathName As String

            PathName = System.Environment.GetFolderPath(
                     System.Environment.SpecialFolder.DesktopDirectory)

            FileName = ProgramTitle & "_DataOut.csv"

            If DataFileDeleteFlag = False And
           System.IO.File.Exists(PathName & "\" & FileName) = True Then
                System.IO.File.Delete(PathName & "\" & FileName)
            End If

            ' Set even when there was nothing to delete, so every later call only appends.
            DataFileDeleteFlag = True    ' 初回のみ削除を実施

            ' Streamオブジェクトの作成
            Dim sw As System.IO.StreamWriter =
            New System.IO.StreamWriter(PathName & "\" & FileName, True, System.Text.Encoding.GetEncoding("Shift_JIS"))

            'StreamWriterに書き込む
            sw.Write(Format(Now, "yyyy/MM/dd") & "  " & Date.Now.ToString("HH:mm:ss.fff") & "  " & DataData & vbCrLf)

            '閉じる
            sw.Close()

        End If


    End Sub

End Module
