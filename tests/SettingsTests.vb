''' <summary>
''' Checks that the form writes its settings to the stored settings right away. Each check box's
''' flag is written on every change. The refresh span and height adjust are written when their boxes
''' are left. The drawing values are written when a drawing starts. The window's left edge is
''' written at the next save after a resize ends. Every check goes through Saved, so it sees what
''' was stored rather than what is held in memory.
''' </summary>
Public Class SettingsTests

    ''' <summary>A setting as the last My.Settings.Save() wrote it.</summary>
    Private Shared Function Saved(Name As String) As Object
        ' Reload drops values changed in memory but not saved, so a setting the form set without
        ' saving fails the assertion.
        Global.AsHypoTrochoidGraph.My.Settings.Reload()
        Return Global.AsHypoTrochoidGraph.My.Settings(Name)
    End Function

    <Fact>
    Public Sub ControlsSaveTheirSettingsAtOnceOnLeaveAndAfterDrawing()
        Ui(Sub()
               For Each Box In {Form.CheckBoxRefresh, Form.CheckBoxConvergenceStop, Form.CheckBoxAutoWidth, Form.CheckBoxInversion,
                                Form.CheckBoxFullScreen, Form.CheckBoxAutoValueCamera, Form.CheckBoxAutoValueRepeat}
                   ' The setting name comes from the box name, e.g. CheckBoxAutoWidth gives
                   ' AutoWidthFlag.
                   Dim Name = Box.Name.Replace("CheckBox", "") & "Flag"
                   ' Flipping and then restoring checks both values and leaves each box as it was
                   ' for later tests.
                   For Each Value In {Not Box.Checked, Box.Checked}
                       Box.Checked = Value
                       Assert.Equal(Value, Saved(Name))
                   Next
               Next
               Form.CheckBoxFullScreen.Checked = False
               Form.TextBoxRefreshSpan.Text = "35"
               Form.TextBoxAdjust.Text = "6"
               ClickOn(Form.TextBoxRefreshSpan, "OnLeave")
               ClickOn(Form.TextBoxAdjust, "OnLeave")
               Assert.Equal("35", Saved("RefreshSpan"))
               Assert.Equal("6", Saved("HeightAdjust"))
               DrawingTests.TypeValues("101", "59", "99", "0.1", "120")
               Form.ButtonStart.PerformClick()
               Assert.Equal({"101", "59", "99", "0.1", "120"}, {Saved("Rc"), Saved("Rm"), Saved("Rd"), Saved("DrawStep"), Saved("Count")})
               ' The window place is kept on ResizeEnd and written with the next save.
               Form.Left = 123
               ClickOn(Form, "OnResizeEnd")
               ' The two flips leave Inversion as it was, but each change saves, and a save also
               ' writes the window place kept at ResizeEnd.
               Form.CheckBoxInversion.Checked = Not Form.CheckBoxInversion.Checked
               Form.CheckBoxInversion.Checked = Not Form.CheckBoxInversion.Checked
               Assert.Equal(123, Saved("FormMain_Left"))
           End Sub)
    End Sub

End Class
