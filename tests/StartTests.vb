Public Class StartTests

    <Fact>
    Public Sub FirstStartShowsTheFormAndReloadsThePresets()
        Ui(Sub()
               Assert.True(Form.Visible)
               Assert.StartsWith("200 , 120 , 200 , 0.0010", CStr(Global.AsHypoTrochoidGraph.My.Settings("DrawData00")))
               For i = 0 To 9
                   Assert.Equal(SampleMark(i).ToArgb(), CType(Form.PictureBoxArray(i).Image, Bitmap).GetPixel(0, 0).ToArgb())
               Next
           End Sub)
    End Sub

End Class
