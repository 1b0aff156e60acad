Imports AsHypoTrochoidGraph

Public Class AutoValueTests

    <Fact>
    Public Sub ChoosingARadiusFillsTheRangeAndCancelGivesStartBack()
        ' Rc 120 as the swept radius gives a range from 120 down to 60 in steps of -6, ten steps,
        ' with Count set to Integer.MaxValue; while a sweep mode is chosen Start is off and the
        ' sweep button on, and Cancel swaps them back.
        Ui(Sub()
               DrawingTests.TypeValues("120", "45", "70", "0.1", "300")
               Form.RadioButtonRc.Checked = True
               Assert.Equal("120", Form.TextBoxAutoValueStart.Text)
               Assert.Equal("60", Form.TextBoxAutoValueEnd.Text)
               Assert.Equal("-6", Form.TextBoxAutoValueStep.Text)
               Assert.Equal("2147483647", Form.TextBoxCount.Text)
               Assert.False(Form.ButtonStart.Enabled)
               Assert.True(Form.ButtonAutoValueRun.Enabled)
               Form.RadioButtonCancel.Checked = True
               Assert.True(Form.ButtonStart.Enabled)
               Assert.False(Form.ButtonAutoValueRun.Enabled)
               ' A mode with an empty radius falls back to Cancel, with Start off.
               Form.TextBoxRd.Text = ""
               Form.RadioButtonRm.Checked = True
               Assert.True(Form.RadioButtonCancel.Checked)
               Assert.False(Form.ButtonStart.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub AutoValueRunDrawsEachValueWithAShotAndPutsTheRadiusBack()
        Dim Desktop = Environment.GetEnvironmentVariable("XDG_DESKTOP_DIR")
        Dim Bar = ""
        Ui(Sub()
               DrawingTests.TypeValues("100", "61", "100", "0.1", "300")
               Form.RadioButtonColor1.Checked = True
               Form.RadioButtonRm.Checked = True
               Form.TextBoxCount.Text = "300"
               Form.TextBoxAutoValueStart.Text = "61"
               Form.TextBoxAutoValueEnd.Text = "41"
               Form.TextBoxAutoValueStep.Text = "-10"
               Form.CheckBoxAutoValueCamera.Checked = True
               Form.CheckBoxAutoValueRepeat.Checked = False
               ' Three values are swept, 61, 51 and 41, so the title is expected to end with the
               ' progress text for 3, built here while Repeat is off.
               Bar = FunctionProgressGraph.FuncProgressGraph("Test", "3")
           End Sub)
        ' The click runs through Begin so this thread can watch the title during the sweep; the
        ' run then gets up to 60000 ms to end.
        Dim Run = Begin(Sub() Form.ButtonAutoValueRun.PerformClick())
        Assert.True(WaitFor(Function() Form.Text.EndsWith(Bar), 20))
        Assert.True(Run.Wait(60000))
        Ui(Sub()
               ' After the run Rm reads 61 again, the value typed before it, and the mode is back
               ' at Cancel.
               Assert.Equal("61", Form.TextBoxRm.Text)
               Assert.True(Form.RadioButtonCancel.Checked)
               Assert.False(Form.CheckBoxAutoValueCamera.Enabled)
               ' The last value drawn was Rm 41.
               Assert.True(DrawingTests.DotHas(DrawingTests.CurvePoint(100, 41, 100, 0.1, 300), Color.Red))
               Form.CheckBoxAutoValueCamera.Checked = False
           End Sub)
        For Each Value In {"61", "51", "41"}
            ' One png per swept value, each named with Rc 100, Rd 100 and the Rm it was drawn
            ' with; shots are looked for in the folder XDG_DESKTOP_DIR names.
            Assert.Single(Directory.GetFiles(Desktop, "AsHypoTrochoidGraph 100_*_100 * Rm_" & Value & ".png"))
        Next
    End Sub

    ''' <summary>
    ''' Chooses the Rd sweep of Rc 100, Rm 60, Rd 77 at 100 points with the given range, and
    ''' records each Rd text through Record.
    ''' </summary>
    Private Shared Sub SetUpRdSweep(First As String, Last As String, AutoStep As String, Camera As Boolean, Repeat As Boolean, Record As EventHandler)
        DrawingTests.TypeValues("100", "60", "77", "0.1", "300")
        Form.RadioButtonRd.Checked = True
        Form.TextBoxCount.Text = "100"
        Form.TextBoxAutoValueStart.Text = First
        Form.TextBoxAutoValueEnd.Text = Last
        Form.TextBoxAutoValueStep.Text = AutoStep
        Form.CheckBoxAutoValueCamera.Checked = Camera
        Form.CheckBoxAutoValueRepeat.Checked = Repeat
        ' The handler is added after all the typing above, so only the texts the sweep writes into
        ' Rd are recorded.
        AddHandler Form.TextBoxRd.TextChanged, Record
    End Sub

    ''' <summary>
    ''' The cases show the sign of the step not mattering: 61 to 41 with step 10 still goes down, 50
    ''' to 50 with step -5 draws once, and 1 to 0 with step 0 ends after two values rather than
    ''' looping.
    ''' </summary>
    <Theory>
    <InlineData("41", "61", "10", "41 51 61")>
    <InlineData("61", "41", "10", "61 51 41")>
    <InlineData("1", "0", "0", "1 0")>
    <InlineData("50", "50", "-5", "50")>
    Public Sub SweepStepsFromStartToEndWhateverSignOrZeroWasTyped(First As String, Last As String, AutoStep As String, Expected As String)
        Dim Drawn As New List(Of String)
        Dim Record As EventHandler = Sub() Drawn.Add(Form.TextBoxRd.Text)
        Ui(Sub() SetUpRdSweep(First, Last, AutoStep, False, False, Record))
        Dim Run = Begin(Sub() Form.ButtonAutoValueRun.PerformClick())
        Assert.True(Run.Wait(30000))
        Ui(Sub() RemoveHandler Form.TextBoxRd.TextChanged, Record)
        ' The last entry is Rd put back to 77.
        Assert.Equal((Expected & " 77").Split(" "c), Drawn)
    End Sub

    <Fact>
    Public Sub RepeatRunsTheSweepAgainWithShotsOnlyInTheFirstPass()
        Dim Desktop = Environment.GetEnvironmentVariable("XDG_DESKTOP_DIR")
        Dim Drawn As New List(Of String)
        Dim Record As EventHandler = Sub() Drawn.Add(Form.TextBoxRd.Text)
        Ui(Sub() SetUpRdSweep("77", "67", "-10", True, True, Record))
        Dim Run = Begin(Sub() Form.ButtonAutoValueRun.PerformClick())
        ' Repeat is turned off during the second pass, which then ends the run.
        Assert.True(WaitFor(Function() Drawn.Count >= 3, 30))
        Form.BeginInvoke(New MethodInvoker(Sub() Form.CheckBoxAutoValueRepeat.Checked = False))
        Assert.True(Run.Wait(30000))
        Ui(Sub()
               RemoveHandler Form.TextBoxRd.TextChanged, Record
               Form.CheckBoxAutoValueCamera.Checked = False
           End Sub)
        ' Rd starts at 77, so the first value changes no text: 67, then 77 and 67 again, then Rd put back.
        Assert.Equal({"67", "77", "67", "77"}, Drawn)
        ' Only the first pass saves shots, so Rd 77 and 67 give exactly two files.
        Assert.Equal(2, Directory.GetFiles(Desktop, "AsHypoTrochoidGraph 100_60_* * Rd_*.png").Length)
    End Sub

End Class
