''' <summary>
''' Drives whole drawings through the form and checks the canvas pixel by pixel against points
''' worked out here. TypeValues resets the modes and types the five drawing values, CurvePoint
''' computes where the curve should pass at a given count, and DotHas looks for a colour in the dot
''' drawn there; the auto-value, favourite and pointer tests use these three as well. Each test sets
''' the form up with TypeValues, presses Start, and then reads the canvas, labels and buttons.
''' </summary>
Public Class DrawingTests

    ''' <summary>Types the five drawing values and sets the check boxes a drawing test needs.</summary>
    Friend Shared Sub TypeValues(Rc As String, Rm As String, Rd As String, DrawStep As String, Count As String)
        ' Favourite and auto-value modes go to Cancel, and inversion and convergence stop are
        ' cleared, so a Start draws one plain curve on white.
        Form.RadioButtonFavoriteCancel.Checked = True
        Form.RadioButtonCancel.Checked = True
        Form.CheckBoxInversion.Checked = False
        Form.CheckBoxConvergenceStop.Checked = False
        ' Typed anew, as a user retypes them, so that Start is offered again.
        For Each Box In {Form.TextBoxRc, Form.TextBoxRm, Form.TextBoxRd, Form.TextBoxStep, Form.TextBoxCount}
            Box.Text = ""
        Next
        Form.TextBoxRc.Text = Rc
        Form.TextBoxRm.Text = Rm
        Form.TextBoxRd.Text = Rd
        Form.TextBoxStep.Text = DrawStep
        Form.TextBoxCount.Text = Count
    End Sub

    ''' <summary>The canvas point of drawing count N, as the hypotrochoid formula places it.</summary>
    Friend Shared Function CurvePoint(Rc As Double, Rm As Double, Rd As Double, DrawStep As Double, N As Integer) As Point
        ' The step passes through Single before multiplying, so S carries Single rounding of the
        ' step; S is then taken Mod 360 and used as radians.
        Dim S As Double = (CSng(DrawStep) * N) Mod 360
        ' Worked example: Rc 100, Rm 60, Rd 100 at S = 0 gives X = 40 + 100 = 140 and Y = 0, so
        ' with the centre 401 on both axes the point is (541, 401); CInt rounds halves to even.
        Dim X As Integer = CInt((Rc - Rm) * Math.Cos(S) + Rd * Math.Cos(((Rc - Rm) / Rm) * S))
        Dim Y As Integer = CInt((Rc - Rm) * Math.Sin(S) - Rd * Math.Sin(((Rc - Rm) / Rm) * S))
        Return New Point(401 + X, 401 + Y)
    End Function

    ''' <summary>True when the 2 x 2 dot drawn at P holds the colour.</summary>
    Friend Shared Function DotHas(P As Point, Expected As Color) As Boolean
        ' Any one of the four pixels from P to P + (1, 1) matching is enough; P must lie at least
        ' a pixel inside the canvas, as GetPixel throws outside it.
        Dim Canvas = CType(Form.PictureBoxGraph.Image, Bitmap)
        For dx = 0 To 1
            For dy = 0 To 1
                If Canvas.GetPixel(P.X + dx, P.Y + dy).ToArgb() = Expected.ToArgb() Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub StartDrawsTheCurveInTheChosenColour()
        Ui(Sub()
               TypeValues("100", "60", "100", "0.1", "300")
               Form.RadioButtonColor3.Checked = True
               Form.ButtonStart.PerformClick()
               For Each N In {1, 77, 150, 300}
                   Assert.True(DotHas(CurvePoint(100, 60, 100, 0.1, N), Color.Blue), "point " & N)
               Next
               ' The corner (20, 20) lies off the curve and stays white; after 300 points the
               ' remain label reads 301.
               Assert.Equal(Color.White.ToArgb(), CType(Form.PictureBoxGraph.Image, Bitmap).GetPixel(20, 20).ToArgb())
               Assert.Equal("301", Form.LabelRemain.Text)
               Assert.EndsWith(" Sec", Form.LabelTickCount.Text)
               Assert.True(Form.ButtonStart.Enabled)
           End Sub)
    End Sub

    ''' <summary>
    ''' Draws 300 points in the custom colour with auto colour on, every channel from Min 0, green
    ''' and blue up to 207 and red up to RedMax.
    ''' </summary>
    Private Shared Sub DrawWithAutoColour(RedMax As String, ChangeStep As String)
        TypeValues("100", "60", "100", "0.1", "300")
        Form.RadioButtonColorCustom.Checked = True
        Form.CheckBoxAutoColor.Checked = True
        Form.TextBoxAlpha.Text = "255"
        Form.TextBoxRedMin.Text = "0" : Form.TextBoxGreenMin.Text = "0" : Form.TextBoxBlueMin.Text = "0"
        Form.TextBoxRedMax.Text = RedMax : Form.TextBoxGreenMax.Text = "207" : Form.TextBoxBlueMax.Text = "207"
        Form.TextBoxColorChangeStep.Text = ChangeStep
        Form.ButtonStart.PerformClick()
    End Sub

    <Fact>
    Public Sub CustomColourWithAutoColourStepsTheRedChannel()
        Ui(Sub()
               DrawWithAutoColour("207", "2")
               ' 150 colour changes: the first sets the minimum, the other 149 raise red by one.
               Assert.Equal("149", Form.TextBoxRed.Text)
               ' With a colour change every second point, point 300 follows 150 changes and point
               ' 101 follows 50, the first setting red to its minimum 0, so red is 149 and 49.
               Assert.True(DotHas(CurvePoint(100, 60, 100, 0.1, 300), Color.FromArgb(255, 149, 0, 0)))
               Assert.True(DotHas(CurvePoint(100, 60, 100, 0.1, 101), Color.FromArgb(255, 49, 0, 0)))
           End Sub)
    End Sub

    <Fact>
    Public Sub AutoColourHoldsAChannelWhoseMinIsItsMax()
        Ui(Sub()
               DrawWithAutoColour("0", "1")
               ' Red stays at 0, green climbs to 207 by point 209, then blue climbs to 91 by point 300.
               Assert.True(DotHas(CurvePoint(100, 60, 100, 0.1, 300), Color.FromArgb(255, 0, 207, 91)))
           End Sub)
    End Sub

    <Fact>
    Public Sub ColourBoxAbove255IsHeldAt255WhenLeft()
        Ui(Sub()
               TypeValues("100", "60", "100", "0.1", "300")
               Form.RadioButtonColorCustom.Checked = True
               Form.CheckBoxAutoColor.Checked = False
               Form.TextBoxAlpha.Text = "255"
               Form.TextBoxRed.Text = "300"
               ClickOn(Form.TextBoxRed, "OnLeave")
               Assert.Equal("255", Form.TextBoxRed.Text)
               ' Start copies each Min box into the colour, so a Min above 255 must not reach it.
               Form.TextBoxRedMin.Text = "256" : Form.TextBoxGreenMin.Text = "0" : Form.TextBoxBlueMin.Text = "0"
               ClickOn(Form.TextBoxRedMin, "OnLeave")
               Form.ButtonStart.PerformClick()
               ' Red Min 256 was cut to 255 on leaving the box, so the curve at point 150 is drawn
               ' in red 255.
               Assert.True(DotHas(CurvePoint(100, 60, 100, 0.1, 150), Color.FromArgb(255, 255, 0, 0)))
           End Sub)
    End Sub

    <Theory>
    <InlineData("0")>
    <InlineData("1")>
    Public Sub ConvergenceStopEndsTheRunWhenTheCurveCloses(Precision As String)
        Ui(Sub()
               ' Rm 60 makes (Rc - Rm) / Rm = 2/3, so both angles come back to a multiple of 2 pi
               ' together only at S = 6 pi; Count 5000 goes well past that.
               TypeValues("100", "60", "100", "0.01", "5000")
               Form.CheckBoxConvergenceStop.Checked = True
               Form.TextBoxPrecision.Text = Precision
               ' With 1000 typed as the pass count, the stop is expected no earlier than point
               ' 1001.
               Form.TextBoxDrawCountPass.Text = "1000"
               Form.ButtonStart.PerformClick()
               Dim StopPoint = Val(Form.LabelRemain.Text)
               ' The curve comes back to its start after S = 6 pi, near point 1886.
               Assert.InRange(StopPoint, 1001, 1999)
               Assert.Equal("Convergence stop " & StopPoint, Form.CheckBoxConvergenceStop.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub InversionDrawsOnBlackAndClearBlanksTheCanvas()
        Ui(Sub()
               TypeValues("100", "60", "100", "0.1", "100")
               Form.RadioButtonColor5.Checked = True
               ' Colour 5 with inversion draws yellow on black; Clear, once inversion is off,
               ' gives white again both off the curve and on it.
               Form.CheckBoxInversion.Checked = True
               Form.ButtonStart.PerformClick()
               Assert.Equal(Color.Black.ToArgb(), CType(Form.PictureBoxGraph.Image, Bitmap).GetPixel(20, 20).ToArgb())
               Assert.True(DotHas(CurvePoint(100, 60, 100, 0.1, 50), Color.Yellow))
               Form.CheckBoxInversion.Checked = False
               Form.ButtonClear.PerformClick()
               Dim Canvas = CType(Form.PictureBoxGraph.Image, Bitmap)
               Assert.Equal(Color.White.ToArgb(), Canvas.GetPixel(20, 20).ToArgb())
               Dim P = CurvePoint(100, 60, 100, 0.1, 50)
               Assert.Equal(Color.White.ToArgb(), Canvas.GetPixel(P.X, P.Y).ToArgb())
           End Sub)
    End Sub

    <Fact>
    Public Sub StopEndsTheDrawingEarly()
        Ui(Sub()
               TypeValues("100", "60", "100", "0.01", "2000000")
               Form.CheckBoxRefresh.Checked = True
           End Sub)
        Dim Run = Begin(Sub() Form.ButtonStart.PerformClick())
        ' With refresh on, the remain label is polled until it falls below 1999000, which shows
        ' the two-million-point drawing is under way before Stop is posted.
        Assert.True(WaitFor(Function() Form.LabelRemain.Text <> "" AndAlso Val(Form.LabelRemain.Text) < 1999000, 20))
        Form.BeginInvoke(New MethodInvoker(Sub() Form.ButtonStop.PerformClick()))
        Assert.True(Run.Wait(20000))
        Ui(Sub()
               Assert.True(Form.ButtonStart.Enabled)
               Assert.False(Form.ButtonStop.Enabled)
               ' A finished run leaves count + 1 in the label, as 301 after 300 points shows, so a
               ' value from 1 to 1999999 means the run ended early.
               Assert.InRange(Val(Form.LabelRemain.Text), 1, 1999999)
           End Sub)
    End Sub

    <Fact>
    Public Sub FullScreenDrawsOnTheWholeWorkingAreaWithTheHeightAdjustment()
        Ui(Sub()
               TypeValues("100", "60", "100", "0.1", "100")
               Form.CheckBoxFullScreen.Checked = True
               Form.TextBoxAdjust.Text = "10"
               Form.ButtonStart.PerformClick()
               Dim Area = Screen.GetWorkingArea(Form)
               ' Both sides come out even: a working area of 1920 x 1040 gives 2 * CInt(948) =
               ' 1896 wide and 2 * CInt(481) = 962 high, the adjustment 10 adding to the height.
               Assert.Equal(New Size(2 * CInt((Area.Width - 24) / 2), 2 * CInt((Area.Height - 88 + 10) / 2)), Form.PictureBoxGraph.Size)
               Assert.Equal(Form.PictureBoxGraph.Size, Form.PictureBoxGraph.Image.Size)
               Assert.False(Form.LabelAgencyFentevan.Visible)
               ' At full form width the turquoise size control puts the canvas back to 802 x 802;
               ' full screen and the adjustment are then reset for later tests.
               Form.Width = Form.FormMainWidthFull
               ClickOn(Form.PictureBoxSizeChangeRightTurquoise)
               Assert.Equal(New Size(802, 802), Form.PictureBoxGraph.Size)
               Form.CheckBoxFullScreen.Checked = False
               Form.TextBoxAdjust.Text = "0"
           End Sub)
    End Sub

End Class
