' Resets ten drawing presets and their preview pictures to defaults. Each DrawData00–09 setting is
' overwritten with a fixed comma-separated string. Then, for each slot, the sample PNG is copied
' over the working PNG and loaded into the matching PictureBoxArray entry of FormMain.
Imports System.IO

Module ModuleDataReload


    Public Sub DataReload(ByVal CallModule As String)


        Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name


        ' データの初期化


        My.Settings("DrawData00") = "200 , 120 , 200 , 0.0010 ,  18851 , False , False , False , False , False , False , True  , 255 ,   0 ,  94 , 207 , True , 207 , 207 , 207 ,  0 ,  0 ,  0 , 20 , True , 50 , True , 0 , 1000 , False"
        ' Fields carry padding spaces so the columns line up. Entries 05 to 09 end in True where
        ' 00 to 04 end in False.
        My.Settings("DrawData01") = "200 ,  35 , 200 , 0.0010 ,  43984 , False , False , False , False , False , False , True  , 255 ,  44 ,   0 ,   0 , True , 207 , 207 , 207 ,  0 ,  0 ,  0 ,  5 , True , 50 , True , 0 , 1000 , False"
        My.Settings("DrawData02") = "200 ,  35 , 200 , 0.0010 ,  43984 , True  , False , False , False , False , False , False , 255 , 207 ,  22 ,   0 , True , 207 , 207 , 207 ,  0 ,  0 ,  0 , 10 , True , 50 , True , 0 , 1000 , False"
        My.Settings("DrawData03") = "300 ,   8 ,  80 , 0.0001 , 125665 , False , False , False , False , False , False , True  , 255 ,  52 ,   0 ,   0 , True , 207 , 207 , 207 ,  0 ,  0 ,  0 , 50 , True , 50 , True , 0 , 1000 , False"
        My.Settings("DrawData04") = "350 , 114 , 100 , 0.0010 , 358143 , False , False , False , False , False , False , True  , 255 , 207 , 136 ,   0 , True , 207 , 207 , 207 ,  0 ,  0 ,  0 , 25 , True , 50 , True , 0 , 1000 , False"
        My.Settings("DrawData05") = "200 , 120 , 200 , 0.0010 ,  18851 , False , False , False , False , False , False , True  , 255 ,  79 , 255 , 255 , True , 255 , 255 , 255 , 63 , 63 , 63 , 20 , True , 50 , True , 0 , 1000 , True "
        My.Settings("DrawData06") = "200 ,  35 , 200 , 0.0010 ,  43984 , False , False , False , False , False , False , True  , 255 , 255 , 255 , 250 , True , 255 , 255 , 255 , 31 , 31 , 31 , 20 , True , 50 , True , 0 , 1000 , True "
        My.Settings("DrawData07") = "200 ,  35 , 200 , 0.0010 ,  43984 , True  , False , False , False , False , False , False , 255 , 207 ,  22 ,   0 , True , 207 , 207 , 207 ,  0 ,  0 ,  0 , 10 , True , 50 , True , 0 , 1000 , True "
        My.Settings("DrawData08") = "300 ,   8 ,  80 , 0.0001 , 125665 , False , False , False , False , False , False , True  , 255 , 207 ,  65 ,   0 , True , 207 , 207 , 207 , 61 , 31 , 31 , 50 , True , 50 , True , 0 , 1000 , True "
        My.Settings("DrawData09") = "350 , 114 , 100 , 0.0010 , 358143 , False , False , False , False , False , False , True  , 255 ,  31 ,  31 ,  86 , True , 255 , 255 , 255 , 31 , 31 , 31 , 25 , True , 50 , True , 0 , 1000 , True "


        ' 画像データのロード


        For BangouChange As Integer = 0 To 9

            ' Str adds a leading sign space, so Str(103) is " 103" and Right(...,2) gives "03";
            ' adding 100 yields the zero-padded slot number.
            Bangou = Right(Str(100 + BangouChange), 2)

            ' A slot with no sample file is skipped, and its working PNG and picture stay
            ' unchanged.
            If File.Exists(ImageDataPathName & "\ImageData" & Bangou & "_Sample.png") = True Then
                File.Copy(ImageDataPathName & "\ImageData" & Bangou & "_Sample.png",
                          ImageDataPathName & "\ImageData" & Bangou & ".png", True)

                If File.Exists(ImageDataPathName & "\ImageData" & Bangou & ".png") = True Then
                    ' イメージデータを PictureBox に読み込む
                    Dim bmp As New System.Drawing.Bitmap(IO.Path.GetFullPath(ImageDataPathName & "\ImageData" & Bangou & ".png"))
                    ' Copying and disposing the file-loaded Bitmap releases GDI+'s lock on the
                    ' PNG, so the next reset can overwrite it.
                    Dim bmp2 As New System.Drawing.Bitmap(bmp)
                    bmp.Dispose()
                    ' BangouChange indexes the array directly, so PictureBoxArray must hold at
                    ' least ten entries.
                    FormMain.PictureBoxArray(BangouChange).Image = bmp2
                End If
            End If

        Next BangouChange


    End Sub

End Module
