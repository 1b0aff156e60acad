''' <summary>
''' Checks what the program shows after starting. The shared form from the test host must be
''' visible, the first preset must hold its default numbers, and each of the ten picture slots must
''' show the sample picture marked for it. A second FormMain is then built after a set of values is
''' written, saved and reloaded. It must read those values back into its text boxes, radio button,
''' check boxes and left edge. Both tests run on the UI thread through Ui.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub FirstStartShowsTheFormAndReloadsThePresets()
        Ui(Sub()
               Assert.True(Form.Visible)
               ' StartsWith compares only the leading numbers of the preset text.
               Assert.StartsWith("200 , 120 , 200 , 0.0010", CStr(Global.AsHypoTrochoidGraph.My.Settings("DrawData00")))
               For i = 0 To 9
                   ' A slot's top-left pixel must equal SampleMark for its index, e.g. slot 3
                   ' gives red 10 + 3 × 20 = 70, so a picture loaded into the wrong slot fails.
                   Assert.Equal(SampleMark(i).ToArgb(), CType(Form.PictureBoxArray(i).Image, Bitmap).GetPixel(0, 0).ToArgb())
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub ASecondStartShowsTheSavedSettings()
        Ui(Sub()
               Dim Settings = Global.AsHypoTrochoidGraph.My.Settings
               Dim Values = {("Rc", "123"), ("Rm", "45"), ("Rd", "67"), ("DrawStep", "0.02"), ("Count", "999"), ("RefreshSpan", "30"),
                             ("AutoValueStart", "90"), ("AutoValueEnd", "30"), ("AutoValueStep", "-20"), ("HeightAdjust", "4"), ("CursorPointerName", "Riku")}
               For Each Pair In Values
                   Settings(Pair.Item1) = Pair.Item2
               Next
               Settings("InversionFlag") = True
               Settings("AutoValueCameraFlag") = True
               Settings("AutoValueRepeatFlag") = True
               Settings("FormMain_Left") = 140
               ' Save then Reload makes the new form read the values from the stored settings, not
               ' just from memory.
               Settings.Save()
               Settings.Reload()
               Using Second As New Global.AsHypoTrochoidGraph.FormMain()
                   Second.Show()
                   Assert.Equal({"123", "45", "67", "0.02", "999", "30", "90", "30", "-20", "4"},
                                {Second.TextBoxRc.Text, Second.TextBoxRm.Text, Second.TextBoxRd.Text, Second.TextBoxStep.Text, Second.TextBoxCount.Text,
                                 Second.TextBoxRefreshSpan.Text, Second.TextBoxAutoValueStart.Text, Second.TextBoxAutoValueEnd.Text,
                                 Second.TextBoxAutoValueStep.Text, Second.TextBoxAdjust.Text})
                   Assert.True(Second.RadioButtonCursorPointerRiku.Checked)
                   Assert.True(Second.CheckBoxInversion.Checked)
                   Assert.True(Second.CheckBoxAutoValueCamera.Checked)
                   Assert.True(Second.CheckBoxAutoValueRepeat.Checked)
                   Assert.Equal(140, Second.Left)
                   ' The width is not among the values written above, so 1420 is the width the
                   ' form takes by itself.
                   Assert.Equal(1420, Second.Width)
                   Assert.True(Second.CheckBoxDataReload.Enabled)
                   Second.Close()
               End Using
               ' The shared form's check boxes save on every change, so clearing them also resets
               ' the stored flags set True above for later tests.
               Form.CheckBoxInversion.Checked = False
               Form.CheckBoxAutoValueCamera.Checked = False
               Form.CheckBoxAutoValueRepeat.Checked = False
           End Sub)
    End Sub

End Class
