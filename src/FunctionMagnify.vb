''' <summary>
''' Scales an image by Rate into a new bitmap that the caller then owns. Each side is multiplied by
''' Rate and rounded with CInt. A null source, or a result of zero or less on either side, throws
''' before any bitmap is allocated. The source is then drawn stretched over the whole new rectangle
''' using the chosen interpolation.
''' </summary>
Module FunctionMagnify


    Public Function Magnify(ByVal Source As Image,
                            ByVal Rate As Double,
                            Optional ByVal Quality As System.Drawing.Drawing2D.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic) As Image


        Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod.Name


        ' 作成するBmapオブジェクトのサイズの型を作る
        Dim resultSize As System.Drawing.Rectangle
        ' 引数による条件分岐
        If IsNothing(Source) Then

            ' Ｎｏ０１
            Throw New System.NullReferenceException("Sourceに値が設定されていません。")
        ElseIf CInt(Source.Size.Width * Rate) <= 0 OrElse CInt(Source.Size.Height * Rate) <= 0 Then

            ' Ｎｏ０２
            Throw New System.ArgumentException("処理後の画像のサイズが0以下になります。" &
                                             "Rateには十分大きな値を指定してください。")
        Else

            ' 値の格納
            resultSize.Width = CInt(Source.Size.Width * Rate)
            ' Example: a 200x150 image at Rate 1.5 gives 300x225, while at Rate 0.002 the width
            ' 0.4 rounds to 0 and the check above throws.
            resultSize.Height = CInt(Source.Size.Height * Rate)

        End If


        ' 新しいBitmapオブジェクトを作る
        Dim result As New System.Drawing.Bitmap(resultSize.Width, resultSize.Height)
        ' その画像へのGraphicsオブジェクトを作る
        Dim g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(result)
        ' 補間方法を指定する
        g.InterpolationMode = Quality
        ' 拡大縮小された画像を描く
        g.DrawImage(Source, resultSize)

        ' 解放する
        g.Dispose()
        Return result


    End Function

End Module
