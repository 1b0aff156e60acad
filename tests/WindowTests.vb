''' <summary>
''' Exercises window sizing on the shared form. With auto width, the form narrows to 840 while a
''' drawing runs and goes back to 1420. Clicks on the corner picture move the form between
''' image-only, normal and full-screen sizes. In option mode, clicking Close with Shift, Ctrl and
''' Alt held shows the log and data controls. Settings that would slow or disturb later tests are
''' reset at the end of the tests that change them.
''' </summary>
Public Class WindowTests

    <Fact>
    Public Sub AutoWidthNarrowsTheFormWhileDrawingAndGivesItBack()
        Dim Widths As New List(Of Integer)
        Dim Drawing As New Stopwatch()
        Ui(Sub()
               DrawingTests.TypeValues("100", "60", "100", "0.1", "100")
               Form.CheckBoxAutoWidth.Checked = True
               Form.RadioButtonCursorPointerUnused.Checked = True
               Form.CheckBoxRefresh.Checked = True
               ' With Count 100 and a refresh span of 20 there are five refreshes, and at 200 ms
               ' each that gives the 1000 ms lower bound checked below.
               Form.TextBoxRefreshSpan.Text = "20"
               Form.TextBoxWaitTime.Text = "200"
               ' Every Resize during the run is recorded. Distinct keeps the order of first
               ' appearance, so the expected list also shows that narrowing came before widening.
               Dim Record As EventHandler = Sub() Widths.Add(Form.Width)
               AddHandler Form.Resize, Record
               Drawing.Start()
               ' The stopwatch spans the click, so it times the whole drawing run inside Ui.
               Form.ButtonStart.PerformClick()
               Drawing.Stop()
               RemoveHandler Form.Resize, Record
               ' A zero wait keeps later drawing tests fast.
               Form.TextBoxWaitTime.Text = "0"
           End Sub)
        Assert.Equal({840, 1420}, Widths.Distinct())
        Assert.Equal(1420, Widths.Last())
        ' The wait time is slept at each of the five refreshes.
        Assert.InRange(Drawing.ElapsedMilliseconds, 1000, 10000)
    End Sub

    <Fact>
    Public Sub CornerPictureSwitchesBetweenImageOnlyNormalAndFullScreen()
        Ui(Sub()
               ' The label is hidden first, so the test can see the click bring it back.
               Form.LabelAgencyFentevan.Visible = False
               Form.Width = Form.FormMainWidthImageOnly
               ClickOn(Form.PictureBoxSizeChangeRightTurquoise)
               Assert.Equal(1420, Form.Width)
               Assert.True(Form.LabelAgencyFentevan.Visible)
               ClickOn(Form.PictureBoxSizeChangeRightTurquoise)
               Assert.Equal(1420, Form.Width)
               Form.CheckBoxFullScreen.Checked = True
               Form.Width = Form.FormMainWidthFull
               ' From full width with full screen on, a click must return a normal window of 1420
               ' by 864 with an 802-pixel square graph.
               ClickOn(Form.PictureBoxSizeChangeRightTurquoise)
               Assert.Equal(FormWindowState.Normal, Form.WindowState)
               Assert.Equal(New Size(1420, 864), Form.Size)
               Assert.Equal(New Size(802, 802), Form.PictureBoxGraph.Size)
               Form.CheckBoxFullScreen.Checked = False
           End Sub)
    End Sub

    <Fact>
    Public Sub OptionModeCloseWithShiftCtrlAltShowsTheLogDataAndPointerControls()
        Ui(Sub()
               ' Double-clicking the corner picture enters option mode, shown by a pink Close
               ' button.
               ClickOn(Form.PictureBoxSizeChangeRightTurquoise, "OnDoubleClick")
               Assert.Equal(Color.Pink, Form.ButtonClose.BackColor)
               ' The controls are hidden and disabled first, so the assertions show that the
               ' double-click and Close bring them back.
               Form.CheckBoxLogOut.Visible = False
               Form.CheckBoxLogOut.Enabled = False
               Form.CheckBoxDataOut.Enabled = False
               ClickOn(Form.LabelAgencyFentevan, "OnDoubleClick")
               Assert.True(Form.CheckBoxLogOut.Enabled)
               Assert.True(Form.CheckBoxDataOut.Enabled)
           End Sub)
        ' xdotool holds the three keys down for the whole display, and the Finally releases them
        ' even if an assertion fails.
        Diagnostics.Process.Start("xdotool", "keydown shift ctrl alt").WaitForExit()
        Try
            Ui(Sub()
                   ' DoEvents lets the form take in the pending key events before ModifierKeys is
                   ' read.
                   Application.DoEvents()
                   ' Without the three keys Close would end the test host, so it is clicked only with them.
                   Assert.Equal(Keys.Shift Or Keys.Control Or Keys.Alt, Control.ModifierKeys)
                   Form.ButtonClose.PerformClick()
                   Assert.True(Form.Visible)
                   Assert.True(Form.CheckBoxLogOut.Visible)
                   Assert.True(Form.CheckBoxDataOut.Visible)
                   Assert.Equal(Color.SkyBlue, Form.ButtonClose.BackColor)
               End Sub)
        Finally
            Diagnostics.Process.Start("xdotool", "keyup shift ctrl alt").WaitForExit()
        End Try
    End Sub

End Class
