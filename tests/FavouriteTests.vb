''' <summary>
''' Exercises the favourite slots, each kept as a settings entry DrawDataNN holding one
''' comma-separated record of 30 fields, plus a png ImageDataNN in DataFolder. A mode is chosen with
''' the Save, Load, Clear or Overlay radio button, and a slot is then acted on by clicking its
''' picture box. Slot and Mark find a slot's png and read its top-left pixel, so a test can tell
''' pictures apart by the single colour it saved them in; DrawData builds records in the field order
''' the form writes, and records are set straight through My.Settings before clicking.
''' </summary>
Public Class FavouriteTests

    Private Shared ReadOnly Property Settings As Global.AsHypoTrochoidGraph.My.MySettings
        Get
            Return Global.AsHypoTrochoidGraph.My.Settings
        End Get
    End Property

    Private Shared Function Slot(Bangou As String) As String
        Return Path.Combine(DataFolder, "ImageData" & Bangou & ".png")
    End Function

    Private Shared Function Mark(Picture As Image) As Integer
        Return CType(Picture, Bitmap).GetPixel(0, 0).ToArgb()
    End Function

    ''' <summary>A saved drawing: Rc, Rm, Rd, Step, Count, then one fixed colour of six.</summary>
    Friend Shared Function DrawData(Radii As String, ColourNumber As Integer) As String
        Dim Colours = ""
        ' Seven flags, the six fixed colours and custom; a ColourNumber outside 1 to 7 leaves all
        ' of them False.
        For i = 1 To 7
            Colours &= If(i = ColourNumber, "True , ", "False , ")
        Next
        ' After the radii come step 0.1, count 300, the flags, alpha 255 and RGB 0, auto colour
        ' off, maxima 207, minima 0, change step 2, refresh on with span 50, convergence stop off
        ' with precision 0 and pass 1000, and inversion off.
        Return Radii & " , 0.1 , 300 , " & Colours & "255 , 0 , 0 , 0 , False , 207 , 207 , 207 , 0 , 0 , 0 , 2 , True , 50 , False , 0 , 1000 , False"
    End Function

    <Fact>
    Public Sub SaveThenLoadPutsAllThirtyFieldsBack()
        ' One second back, so a file written within this same second still counts as new despite
        ' the file time's resolution.
        Dim Before = Date.Now.AddSeconds(-1)
        Ui(Sub()
               DrawingTests.TypeValues("111", "22", "33", "0.5", "444")
               Form.RadioButtonColor4.Checked = True
               Form.TextBoxAlpha.Text = "200" : Form.TextBoxRed.Text = "10" : Form.TextBoxGreen.Text = "20" : Form.TextBoxBlue.Text = "30"
               Form.CheckBoxAutoColor.Checked = False
               Form.TextBoxRedMax.Text = "201" : Form.TextBoxGreenMax.Text = "202" : Form.TextBoxBlueMax.Text = "203"
               Form.TextBoxRedMin.Text = "1" : Form.TextBoxGreenMin.Text = "2" : Form.TextBoxBlueMin.Text = "3"
               Form.TextBoxColorChangeStep.Text = "7"
               Form.CheckBoxRefresh.Checked = True
               Form.TextBoxRefreshSpan.Text = "25"
               Form.CheckBoxConvergenceStop.Checked = True
               Form.TextBoxPrecision.Text = "2"
               Form.TextBoxDrawCountPass.Text = "500"
               ' Save mode enables every slot, empty or not, and clicking slot 15 stores both the
               ' record and the picture.
               Form.RadioButtonSave.Checked = True
               Assert.True(Form.PictureBox15.Enabled)
               ClickOn(Form.PictureBox15)
           End Sub)
        ' The 30 fields in the order they are read back below; the fourth colour flag is True, and
        ' inversion ends False because TypeValues cleared it.
        Const Saved = "111 , 22 , 33 , 0.5 , 444 , False , False , False , True , False , False , False , 200 , 10 , 20 , 30 , False , 201 , 202 , 203 , 1 , 2 , 3 , 7 , True , 25 , True , 2 , 500 , False"
        Assert.Equal(Saved, Settings("DrawData15"))
        Assert.True(File.GetLastWriteTime(Slot("15")) >= Before)
        Ui(Sub()
               Assert.Equal(800, Form.PictureBox15.Image.Width)
               ' Every field is then changed, inversion included, so the load has to put each one
               ' back.
               DrawingTests.TypeValues("1", "2", "3", "4", "5")
               Form.RadioButtonColor1.Checked = True
               For Each Box In {Form.TextBoxAlpha, Form.TextBoxRed, Form.TextBoxGreen, Form.TextBoxBlue, Form.TextBoxRedMax, Form.TextBoxGreenMax, Form.TextBoxBlueMax,
                                Form.TextBoxRedMin, Form.TextBoxGreenMin, Form.TextBoxBlueMin, Form.TextBoxColorChangeStep, Form.TextBoxRefreshSpan, Form.TextBoxPrecision, Form.TextBoxDrawCountPass}
                   Box.Text = "9"
               Next
               Form.CheckBoxAutoColor.Checked = True
               Form.CheckBoxRefresh.Checked = False
               Form.CheckBoxInversion.Checked = True
               Form.RadioButtonLoad.Checked = True
               ClickOn(Form.PictureBox15)
               ' Controls joined in the record's order; Booleans join as True or False, matching
               ' the saved text.
               Dim Shown = String.Join(" , ", {Form.TextBoxRc.Text, Form.TextBoxRm.Text, Form.TextBoxRd.Text, Form.TextBoxStep.Text, Form.TextBoxCount.Text,
                   Form.RadioButtonColor1.Checked, Form.RadioButtonColor2.Checked, Form.RadioButtonColor3.Checked, Form.RadioButtonColor4.Checked,
                   Form.RadioButtonColor5.Checked, Form.RadioButtonColor6.Checked, Form.RadioButtonColorCustom.Checked,
                   Form.TextBoxAlpha.Text, Form.TextBoxRed.Text, Form.TextBoxGreen.Text, Form.TextBoxBlue.Text, Form.CheckBoxAutoColor.Checked,
                   Form.TextBoxRedMax.Text, Form.TextBoxGreenMax.Text, Form.TextBoxBlueMax.Text, Form.TextBoxRedMin.Text, Form.TextBoxGreenMin.Text,
                   Form.TextBoxBlueMin.Text, Form.TextBoxColorChangeStep.Text, Form.CheckBoxRefresh.Checked, Form.TextBoxRefreshSpan.Text,
                   Form.CheckBoxConvergenceStop.Checked, Form.TextBoxPrecision.Text, Form.TextBoxDrawCountPass.Text, Form.CheckBoxInversion.Checked})
               Assert.Equal(Saved, Shown)
               Assert.Equal(800, Form.PictureBoxGraph.Image.Width)
           End Sub)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheSlotAndPutsItsEmptyPictureBack()
        ' The slot's png is red and ImageData16_x.png green; after Clear the record is empty and
        ' both the picture box and the slot's file show green, so the _x picture is what an
        ' emptied slot gets back.
        SavePng(Slot("16"), Color.Red)
        SavePng(Path.Combine(DataFolder, "ImageData16_x.png"), Color.Green)
        Ui(Sub()
               Settings("DrawData16") = DrawData("100 , 60 , 100", 1)
               Form.RadioButtonClear.Checked = True
               Assert.True(Form.PictureBox16.Enabled)
               ClickOn(Form.PictureBox16)
               Assert.Equal("", Settings("DrawData16"))
               Assert.Equal(Color.Green.ToArgb(), Mark(Form.PictureBox16.Image))
           End Sub)
        ' Using releases the bitmap's hold on the file when done.
        Using Cleared As New Bitmap(Slot("16"))
            Assert.Equal(Color.Green.ToArgb(), Mark(Cleared))
        End Using
    End Sub

    <Fact>
    Public Sub LoadAndClearOfferOnlySlotsThatHoldDataAndSaveOffersAll()
        ' Load and Clear enable slot 17, which holds a record, and not 18, which is empty; Save
        ' enables both, and favourite Cancel turns them off.
        Ui(Sub()
               Settings("DrawData17") = DrawData("100 , 60 , 100", 1)
               Settings("DrawData18") = ""
               For Each Mode In {Form.RadioButtonLoad, Form.RadioButtonClear}
                   Mode.Checked = True
                   Assert.True(Form.PictureBox17.Enabled)
                   Assert.False(Form.PictureBox18.Enabled)
               Next
               Form.RadioButtonSave.Checked = True
               Assert.True(Form.PictureBox17.Enabled)
               Assert.True(Form.PictureBox18.Enabled)
               Form.RadioButtonFavoriteCancel.Checked = True
               Assert.False(Form.PictureBox17.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub DataBunkaiWithFewerFieldsLeavesTheOtherControlsAsTheyWere()
        Ui(Sub()
               DrawingTests.TypeValues("1", "2", "3", "4", "5")
               Form.TextBoxAlpha.Text = "123"
               ' Only eight fields: the five drawing values and the first three colour flags with
               ' colour 3 set; the 22 missing fields leave alpha at the 123 typed.
               Settings("DrawData19") = "150 , 50 , 60 , 0.2 , 700 , False , False , True"
               Form.RadioButtonLoad.Checked = True
               ClickOn(Form.PictureBox19)
               Assert.Equal("150", Form.TextBoxRc.Text)
               Assert.Equal("700", Form.TextBoxCount.Text)
               Assert.True(Form.RadioButtonColor3.Checked)
               Assert.Equal("123", Form.TextBoxAlpha.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub OverlayDrawsTheChosenSlotsOnOneCanvas()
        Ui(Sub()
               Settings("DrawData17") = DrawData("100 , 60 , 100", 1)
               Settings("DrawData18") = DrawData("150 , 50 , 60", 3)
               ' Slots clicked in Overlay mode are listed in the order clicked; Start then draws
               ' both records on one canvas, slot 17 in colour 1, red, and slot 18 in colour 3,
               ' blue.
               Form.RadioButtonOverlay.Checked = True
               ClickOn(Form.PictureBox17)
               ClickOn(Form.PictureBox18)
               Assert.Equal(" Overlay number = 17 18", Form.TextBoxOverlay.Text)
               Form.ButtonStart.PerformClick()
               For Each N In {1, 150, 300}
                   Assert.True(DrawingTests.DotHas(DrawingTests.CurvePoint(100, 60, 100, 0.1, N), Color.Red), "17: point " & N)
                   Assert.True(DrawingTests.DotHas(DrawingTests.CurvePoint(150, 50, 60, 0.1, N), Color.Blue), "18: point " & N)
               Next
               Form.RadioButtonFavoriteCancel.Checked = True
           End Sub)
    End Sub

    <Fact>
    Public Sub DataReloadRestoresThePresetsAndCopiesTheSamplePictures()
        ' The blue png and the emptied record are both replaced: DataReload writes the preset
        ' record for slot 03 and copies over the slot's file the sample picture whose top-left
        ' pixel is SampleMark(3).
        SavePng(Slot("03"), Color.Blue)
        Ui(Sub()
               Settings("DrawData03") = ""
               Global.AsHypoTrochoidGraph.ModuleDataReload.DataReload("Test")
               Assert.StartsWith("300 ,   8 ,  80 , 0.0001 , 125665", CStr(Settings("DrawData03")))
               Assert.Equal(SampleMark(3).ToArgb(), Mark(Form.PictureBox03.Image))
           End Sub)
        Using Copied As New Bitmap(Slot("03"))
            Assert.Equal(SampleMark(3).ToArgb(), Mark(Copied))
        End Using
    End Sub

    <Fact>
    Public Sub CameraSavesTheCanvasOnTheDesktopNamedAfterTheRadii()
        Dim Desktop = Environment.GetEnvironmentVariable("XDG_DESKTOP_DIR")
        Ui(Sub()
               DrawingTests.TypeValues("120", "45", "70", "0.1", "100")
               Form.ButtonStart.PerformClick()
               ClickOn(Form.PictureBoxCamera)
           End Sub)
        ' The shot is named after Rc, Rm and Rd joined by underscores, and is 800 x 800.
        Dim Shots = Directory.GetFiles(Desktop, "AsHypoTrochoidGraph 120_45_70 *.png")
        Assert.Single(Shots)
        Using Shot As New Bitmap(Shots(0))
            Assert.Equal(New Size(800, 800), Shot.Size)
        End Using
        ' Where the desktop holds a HypoTrochoidGraph_DrawData folder, the shots go there.
        Dim DrawData = Directory.CreateDirectory(Path.Combine(Desktop, "HypoTrochoidGraph_DrawData")).FullName
        Try
            Ui(Sub() ClickOn(Form.PictureBoxCamera))
            Assert.Single(Directory.GetFiles(DrawData, "AsHypoTrochoidGraph 120_45_70 *.png"))
        Finally
            ' The folder and its shot are deleted even when an assertion fails.
            Directory.Delete(DrawData, True)
        End Try
    End Sub

    <Fact>
    Public Sub ClickingTheFirstOverlaySlotAgainRepeatsUntilStop()
        Ui(Sub()
               Settings("DrawData17") = DrawData("100 , 60 , 100", 1)
               Form.RadioButtonOverlay.Checked = True
               ClickOn(Form.PictureBox17)
               ClickOn(Form.PictureBox17)
               Assert.Equal(" Repeat : Overlay number = 17", Form.TextBoxOverlay.Text)
           End Sub)
        Dim Passes = 0
        ' A pass ends when the remain label reaches 301, its value after 300 points, so two such
        ' changes mean the repeating overlay began a second pass; Stop is then posted to end it.
        Dim Count As EventHandler = Sub() If Form.LabelRemain.Text = "301" Then Passes += 1
        Ui(Sub() AddHandler Form.LabelRemain.TextChanged, Count)
        Dim Run = Begin(Sub() Form.ButtonStart.PerformClick())
        Assert.True(WaitFor(Function() Passes >= 2, 30))
        Form.BeginInvoke(New MethodInvoker(Sub() Form.ButtonStop.PerformClick()))
        Assert.True(Run.Wait(30000))
        Ui(Sub()
               RemoveHandler Form.LabelRemain.TextChanged, Count
               Form.RadioButtonFavoriteCancel.Checked = True
           End Sub)
    End Sub

End Class
