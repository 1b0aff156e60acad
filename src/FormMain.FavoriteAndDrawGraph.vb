' Manages the saved-pattern thumbnails and draws the curve. A thumbnail click takes a two-digit
' slot number from the box's array position. Depending on the checked radio button, it then loads
' that slot's record and picture, saves the current control values and picture into the slot, adds
' the slot to the overlay list, or empties the slot. A slot's record is kept in My.Settings under
' "DrawData" plus the number, and its picture in ImageData plus the number plus ".png". DrawGraph
' reads the parameters from the text boxes and plots a hypotrochoid point by point onto one
' bitmap. In overlay mode it does this once for each slot in OverlayArray up to OverlayArrayMax,
' which the overlay clicks fill, so OverlayFlag, OverlayArray and DrawData tie the two methods
' together.
Imports System.IO

Partial Public Class FormMain
    Inherits Form

    ''' <summary>
    ''' Click handler for the boxes in PictureBoxArray. It finds the clicked box, runs one slot
    ''' action, then disables every thumbnail and re-enables those with a saved record only when
    ''' overlay mode stays on.
    ''' </summary>
    Public Sub PictureBoxArrayUpdate_Click(sender As Object, e As EventArgs)

        ' Form and method name, passed as the caller tag to DataOut, DataBunkai and ImageSave.
        Dim objectClasssMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        '****************************************
        '***  Chenge Each PictureBox in Array ***
        '****************************************
        For ArrayForindexPictureBox = 0 To PictureBoxArray.Length - 1
            ' Equals compares references here, so only the box that raised the click matches; if
            ' none matches, only the reset steps after the loop run. The slot number is the index
            ' plus 100 as text, right two characters: index 3 gives " 103", then "03".
            If PictureBoxArray(ArrayForindexPictureBox).Equals(sender) Then

                '*******************************************
                '***  Chenge Pattern by Mouse Click No. ***
                '*******************************************

                Bangou = Strings.Right(Str(100 + (ArrayForindexPictureBox)), 2)
                '*************************************************

                SaveData1 = "Rc , Rm , Rd , Step , Count"
                ' The column names are split over five strings and joined into DataTitle below.
                SaveData2 = " , Color1 , Color2 , Color3 , Color4 , Color5 , Color6 , ColorCustom"
                SaveData3 = " , Alpha , Red , Green , Blue"
                SaveData4 = " , AutoColor , RedMax , GreenMax , BlueMax , RedMin , GreenMin , BlueMin , ChangeStep"
                SaveData5 = " , Refresh , RefreshSpan , ConvergenceStop , Precision , DrawCountPass , Inversion"
                ' DataTitle names the fields in the same order the Save case builds SaveDataTotal,
                ' so each Title log line labels the Load or Save line written after it.
                DataTitle = SaveData1 & SaveData2 & SaveData3 & SaveData4 & SaveData5
                ' The five parts are emptied, and only the Save case fills them again.
                SaveData1 = ""
                SaveData2 = ""
                SaveData3 = ""
                SaveData4 = ""
                SaveData5 = ""

                ' Select Case True runs only the first case whose radio button is checked, tested
                ' in the order Load, Save, Overlay, Clear.
                Select Case True

                    Case RadioButtonLoad.Checked

                        ' Loading a single slot leaves overlay mode and hides the overlay list.
                        OverlayFlag = False
                        TextBoxOverlay.Visible = False

                        ' The slot's record is one comma-separated string; it is empty for a slot
                        ' that was cleared.
                        DrawData = My.Settings("DrawData" & Bangou)

                        'Chenge Each PictureBox Image
                        ModuleDataOut.DataOut(objectClasssMethodName, " , Title , DrawData" & Bangou & " , " & DataTitle)
                        ModuleDataOut.DataOut(objectClasssMethodName, " , Load  , DrawData" & Bangou & " , " & DrawData)
                        ModuleDataOut.DataOut(objectClasssMethodName, "")

                        '***************************
                        '***  Set Current Values ***
                        '***************************
                        DataBunkai(objectClasssMethodName)

                        ' DataBunkai runs once DrawData holds this slot's record. The picture is
                        ' opened from its file, copied into a second Bitmap, and the first is
                        ' disposed. A Bitmap built from a file keeps the file locked while it
                        ' lives, and the Save and Clear cases overwrite ImageData files, so only
                        ' the in-memory copy is kept.
                        Dim pictureBoxImage01 As Bitmap = New Bitmap(IO.Path.GetFullPath(ImageDataPathName & "\ImageData" & Bangou & ".png"))
                        Dim pictureBoxImage02 As Bitmap = New Bitmap(pictureBoxImage01)
                        pictureBoxImage01.Dispose()
                        ' Load shows the saved picture on the main graph, not on the thumbnail.
                        PictureBoxGraph.Image = pictureBoxImage02

                    Case RadioButtonSave.Checked

                        'Chenge Each PictureBox Image
                        OverlayFlag = False
                        TextBoxOverlay.Visible = False

                        ModuleDataOut.DataOut(objectClasssMethodName, " , Title , DrawData" & Bangou & " , " & DataTitle)
                        ' Fields are joined with " , " in DataTitle order, and Checked values turn
                        ' into "True" or "False" when concatenated. For example, Rc 100, Rm 30, Rd
                        ' 50, Step 1 and Count 0 start the record as "100 , 30 , 50 , 1 , 0".
                        SaveData1 = TextBoxRc.Text & " , " & TextBoxRm.Text & " , " & TextBoxRd.Text &
                                " , " & TextBoxStep.Text & " , " & TextBoxCount.Text
                        SaveData2 = " , " & RadioButtonColor1.Checked & " , " & RadioButtonColor2.Checked & " , " & RadioButtonColor3.Checked &
                                        " , " & RadioButtonColor4.Checked & " , " & RadioButtonColor5.Checked &
                                        " , " & RadioButtonColor6.Checked & " , " & RadioButtonColorCustom.Checked
                        SaveData3 = " , " & TextBoxAlpha.Text & " , " & TextBoxRed.Text &
                                    " , " & TextBoxGreen.Text & " , " & TextBoxBlue.Text
                        SaveData4 = " , " & CheckBoxAutoColor.Checked &
                                    " , " & TextBoxRedMax.Text & " , " & TextBoxGreenMax.Text &
                                    " , " & TextBoxBlueMax.Text & " , " & TextBoxRedMin.Text &
                                    " , " & TextBoxGreenMin.Text & " , " & TextBoxBlueMin.Text &
                                    " , " & TextBoxColorChangeStep.Text
                        SaveData5 = " , " & CheckBoxRefresh.Checked _
                                    & " , " & TextBoxRefreshSpan.Text & " , " & CheckBoxConvergenceStop.Checked &
                                    " , " & TextBoxPrecision.Text & " , " & TextBoxDrawCountPass.Text &
                                    " , " & CheckBoxInversion.Checked
                        SaveDataTotal = SaveData1 & SaveData2 & SaveData3 & SaveData4 & SaveData5
                        ModuleDataOut.DataOut(objectClasssMethodName, " , Save  , DrawData" & Bangou & " , " & SaveDataTotal)
                        ModuleDataOut.DataOut(objectClasssMethodName, "")

                        ' The record is stored under this slot's key and written out at once by
                        ' My.Settings.Save.
                        My.Settings("DrawData" & Bangou) = SaveDataTotal
                        My.Settings.Save()

                        ' The thumbnail is reloaded from the slot's ImageData file only after
                        ' ImageSave returns.
                        ImageSave(objectClasssMethodName, "In")

                        ' If OverlayFlag is true once ImageSave returns, the loop ends here and
                        ' the thumbnail keeps its old picture.
                        If OverlayFlag = True Then Exit For

                        ' Same copy-then-dispose load as in the Load case, but into the clicked
                        ' thumbnail.
                        Dim pictureBoxImage01 As Bitmap = New Bitmap(IO.Path.GetFullPath(ImageDataPathName & "\ImageData" & Bangou & ".png"))
                        Dim pictureBoxImage02 As Bitmap = New Bitmap(pictureBoxImage01)
                        pictureBoxImage01.Dispose()
                        PictureBoxArray(ArrayForindexPictureBox).Image = pictureBoxImage02

                    Case RadioButtonOverlay.Checked

                        ' A repeat is a click on the slot held in OverlayArray(0) while no slot
                        ' has been added, with the list text still starting with the 17 characters
                        ' " Overlay number =". It only prefixes " Repeat :", which also stops this
                        ' test matching again, and loads nothing.
                        If OverlayIndex = 0 And OverlayArray(0) = Bangou And Strings.Left(TextBoxOverlay.Text, 17) = " Overlay number =" Then
                            TextBoxOverlay.Text = " Repeat :" & TextBoxOverlay.Text
                            OverlayRepeatFlag = True
                            Exit For
                        End If

                        ' Otherwise the slot is loaded exactly as in the Load case and then added
                        ' to the overlay list.
                        DrawData = My.Settings("DrawData" & Bangou)
                        ModuleDataOut.DataOut(objectClasssMethodName, " , Title , DrawData" & Bangou & " , " & DataTitle)
                        ModuleDataOut.DataOut(objectClasssMethodName, " , Load  , DrawData" & Bangou & " , " & DrawData)
                        ModuleDataOut.DataOut(objectClasssMethodName, "")

                        '***************************
                        '***  Set Current Values ***
                        '***************************
                        DataBunkai(objectClasssMethodName)

                        Dim pictureBoxImage01 As Bitmap = New Bitmap(IO.Path.GetFullPath(ImageDataPathName & "\ImageData" & Bangou & ".png"))
                        Dim pictureBoxImage02 As Bitmap = New Bitmap(pictureBoxImage01)
                        pictureBoxImage01.Dispose()
                        PictureBoxGraph.Image = pictureBoxImage02

                        ' OverlayIndex starts filling at element 1, and OverlayArrayMax follows it
                        ' so DrawGraph's passes 0 To OverlayArrayMax reach every entry. For
                        ' example, clicks on 04 and 07 from index 0 put "04" and "07" in elements
                        ' 1 and 2 and set OverlayArrayMax to 2.
                        OverlayIndex = OverlayIndex + 1
                        OverlayArray(OverlayIndex) = Bangou
                        OverlayArrayMax = OverlayIndex
                        ' With OverlayFlag true, the code after the loop re-enables the saved
                        ' thumbnails so more slots can be picked.
                        OverlayFlag = True
                        TextBoxOverlay.Visible = True
                        TextBoxOverlay.Text = TextBoxOverlay.Text & " " & Bangou
                        Exit For

                    Case RadioButtonClear.Checked

                        OverlayFlag = False
                        TextBoxOverlay.Visible = False
                        ' An empty record marks the slot as unused, and the overlay-mode re-enable
                        ' loop below skips slots whose setting is empty.
                        DrawData = ""
                        My.Settings("DrawData" & Bangou) = DrawData
                        My.Settings.Save()

                        'Clear Each PictureBox Image
                        File.Copy(ImageDataPathName & "\ImageData" & Bangou & "_x.png", ImageDataPathName & "\ImageData" & Bangou & ".png", True)
                        ' ImageData plus the number plus "_x.png" was just copied over the slot's
                        ' picture with overwrite on. That copy would fail if the target file were
                        ' held open, which is why every load uses the copy-then-dispose pattern.
                        ' The thumbnail is then reloaded from the restored file.
                        Dim pictureBoxImage01 As Bitmap = New Bitmap(IO.Path.GetFullPath(ImageDataPathName & "\ImageData" & Bangou & ".png"))
                        Dim pictureBoxImage02 As Bitmap = New Bitmap(pictureBoxImage01)
                        pictureBoxImage01.Dispose()
                        PictureBoxArray(ArrayForindexPictureBox).Image = pictureBoxImage02

                    ' Reached only when none of the four radio buttons is checked: a message names
                    ' this method, and End then stops the whole application.
                    Case Else

                        OverlayFlag = False
                        TextBoxOverlay.Visible = False
                        DialogMessage = "Error" & vbCrLf & vbCrLf & "    " & objectClasssMethodName
                        DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.Information, DialogTitle)
                        End
                End Select

                ' Shared exit for the cases that do not leave the loop themselves.
                Exit For

            End If
        Next

        '************************************************
        '***  RadioButton.Checked Back to Nomal Value ***
        '************************************************
        RadioButtonLoad.Checked = False
        ' RadioButtonOverlay is not unchecked here, so overlay mode stays selected for the next
        ' thumbnail click.
        RadioButtonSave.Checked = False
        RadioButtonClear.Checked = False

        '***********************************************
        '***  PictureBox Enabled Back to Nomal Value ***
        '***********************************************
        For ArrayForindexPictureBox = 0 To PictureBoxArray.Length - 1
            ' Every thumbnail is disabled and unframed, whether or not a box matched the sender.
            PictureBoxArray(ArrayForindexPictureBox).BorderStyle = BorderStyle.None
            PictureBoxArray(ArrayForindexPictureBox).Enabled = False
        Next
        LabelTickCount.Visible = False

        ' In overlay mode, Cancel is checked, the convergence label is reset, and only slots with
        ' a non-empty record are enabled and framed for another pick. Outside overlay mode all
        ' thumbnails stay disabled.
        If OverlayFlag = True Then
            GroupBoxFavorite.BackColor = Color.FromKnownColor(KnownColor.Control)
            '**********************************
            '***  RadioButtonCancel.Sellect ***
            '**********************************
            RadioButtonCancel.Checked = True
            CheckBoxConvergenceStop.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            CheckBoxConvergenceStop.Text = "Convergence stop"
            LabelRemain.Text = ""

            For ArrayForindexPictureBox = 0 To PictureBoxArray.Length - 1
                ' This loop reuses Bangou, so afterwards it holds the last slot's number rather
                ' than the clicked one.
                Bangou = Strings.Right(Str(100 + (ArrayForindexPictureBox)), 2)
                If My.Settings("DrawData" & Bangou) = "" Then
                    PictureBoxArray(ArrayForindexPictureBox).Enabled = False
                    PictureBoxArray(ArrayForindexPictureBox).BorderStyle = BorderStyle.None
                Else
                    PictureBoxArray(ArrayForindexPictureBox).Enabled = True
                    PictureBoxArray(ArrayForindexPictureBox).BorderStyle = BorderStyle.Fixed3D
                End If
            Next
            LabelTickCount.Visible = False
        Else
            GroupBoxFavorite.BackColor = Color.FromKnownColor(KnownColor.ScrollBar)
        End If

        '*********************************************
        '***  ButtonClear Sellect After Clear Click  ***
        '*********************************************
        If OverlayFlag = False Then ButtonClear.Select()

    End Sub


    ''' <summary>
    ''' Plots the curve point by point onto one off-screen bitmap shown in PictureBoxGraph. Each
    ''' pass reads every parameter from the form's text boxes, and the run can end early on
    ''' convergence or on StopFlag.
    ''' </summary>
    Private Sub DrawGraph(CallModule As String)
        Dim objectClasssMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' ConvergenceFlag is cleared before any drawing, and again at the start of each pass.
        ConvergenceFlag = False

        ButtonClose.Select()

        '********************
        '***  Tick Start  ***
        '********************
        Dim TickStart As Integer = Environment.TickCount And Integer.MaxValue
        ' TickStart above is masked with Integer.MaxValue to clear the sign bit, since
        ' Environment.TickCount goes negative after about 24.9 days of uptime. Elapsed time is the
        ' later tick minus TickStart, in milliseconds.
        LabelTickCount.Visible = False

        If CheckBoxFullScreen.Checked = True Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If

        '******************************
        '***  Set Background Color  ***
        '******************************
        Dim bmp As Bitmap = New Bitmap(PictureBoxGraph.Width, PictureBoxGraph.Height)
        ' One bitmap and one Graphics serve every overlay pass, so each pattern is drawn over the
        ' ones before it instead of replacing them.
        Dim g As Graphics = Graphics.FromImage(bmp)

        If InversionFlag = True Then
            ' The fill covers twice the canvas half sizes, whose centre is the curve's origin; the
            ' form background and the size-change icon follow the inversion setting.
            g.FillRectangle(Brushes.Black, 0, 0, CanvasHalfSizeWidth * 2, CanvasHalfSizeHeight * 2)
            BackColor = Color.Black
            '****************************
            '***  Set Change Pattarn  ***
            '****************************
            PictureBoxSizeChangeRightTurquoise_Black.Visible = True
            PictureBoxSizeChangeRightTurquoise.Visible = False
        Else
            g.FillRectangle(Brushes.White, 0, 0, CanvasHalfSizeWidth * 2, CanvasHalfSizeHeight * 2)
            BackColor = Color.FromKnownColor(KnownColor.Control)
            '****************************
            '***  Set Change Pattarn  ***
            '****************************
            PictureBoxSizeChangeRightTurquoise.Visible = True
            PictureBoxSizeChangeRightTurquoise_Black.Visible = False
        End If

        '******************
        '***  Draw Waku ***
        '******************
        g.DrawRectangle(PenWaku, 0, 0, CanvasHalfSizeWidth * 2, CanvasHalfSizeHeight * 2)

        '*********************
        '***  OverlayFlag  ***
        '*********************
        If OverlayFlag = False Then OverlayArrayMax = 0
        ' Outside overlay mode OverlayArrayMax is forced to 0 just above, so there is one pass
        ' with the current control values. In overlay mode there is one pass per entry from 0 to
        ' OverlayArrayMax.
        For OverlayRepeat = 0 To OverlayArrayMax

            ' Cleared per pass so that an earlier overlay's convergence does not end this pass at
            ' its first point.
            ConvergenceFlag = False

            If OverlayFlag = True Then
                ' Each overlay pass loads that slot's record into DrawData and runs DataBunkai
                ' before the text boxes are read below.
                DrawData = My.Settings("DrawData" & OverlayArray(OverlayRepeat))
                LogDebugOut(objectClasssMethodName, OverlayRepeat.ToString & "  '" & DrawData & "'")
                DataBunkai(objectClasssMethodName)
            End If

            '***************************
            '***  Set Current Values ***
            '***************************
            Rc = Val(TextBoxRc.Text)
            ' Val reads the leading number of the text and gives 0 for empty or non-numeric text.
            ' Rm is a divisor below, and Double division by zero yields Infinity or NaN rather
            ' than an error.
            Rm = Val(TextBoxRm.Text)
            Rd = Val(TextBoxRd.Text)
            DrawStep = Val(TextBoxStep.Text)
            Count = Val(TextBoxCount.Text)
            ' A Count of 0 means no limit: it becomes Integer.MaxValue and is written back,
            ' because the remaining-count label subtracts from the box's text.
            If Count = 0 Then
                Count = Integer.MaxValue
                TextBoxCount.Text = Count.ToString
            End If
            Dim RefreshSpan As Integer = Val(TextBoxRefreshSpan.Text)
            ' An empty or zero span becomes 50, because RefreshSpan is a Mod divisor below and
            ' Integer Mod by 0 throws.
            If RefreshSpan = 0 Then
                TextBoxRefreshSpan.Text = "50"
                RefreshSpan = Val(TextBoxRefreshSpan.Text)
            End If
            ' Unless the pointer-unused option is checked, the span is divided by 5, rounded to
            ' Integer and given a floor of 1. For example, 50 gives 10, 12 gives 2, and 2 gives
            ' 0.4, which rounds to 0 and is raised to 1.
            If RadioButtonCursorPointerUnused.Checked = False Then
                RefreshSpan = RefreshSpan / 5
                If RefreshSpan < 1 Then RefreshSpan = 1
            End If

            CheckBoxConvergenceStop.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
            CheckBoxConvergenceStop.Text = "Convergence stop"

            ' X00/Y00 and X1/Y1 hold the first two rounded points. X2Before/Y2Before hold the
            ' previous rounded point and change only while the convergence test is active.
            Dim X00 As Double = 0.0
            Dim Y00 As Double = 0.0
            Dim X1 As Double = 0.0
            Dim Y1 As Double = 0.0
            Dim X2Before As Double = 0.0
            Dim Y2Before As Double = 0.0
            Dim X0Before As Double = 0.0
            Dim Y0Before As Double = 0.0
            Dim X2Present As Double = 0.0
            Dim Y2Present As Double = 0.0
            Dim X0 As Double = 0.0
            Dim Y0 As Double = 0.0
            Dim AlphaP, RedP, GreenP, BlueP As Integer
            Dim ColorChangePattarn As Integer = 0

            '****************************************
            '***  RadioButtonCursorPointer Check ***
            '****************************************
            If My.Settings("CursorPointerName") = "" And TempPointerName = "" Then
                ' The pointer image follows the pen only when a pointer name is set in settings or
                ' in TempPointerName; BringToFront keeps it above the graph.
                PointerFlag = False
            Else
                PointerFlag = True
                PictureBoxPointer.BringToFront()
            End If

            ' A custom-colour run starts each channel at its Min value, the same values that
            ' pattern 0 of the auto-colour cycle sets.
            If RadioButtonColorCustom.Checked Then
                TextBoxRed.Text = TextBoxRedMin.Text
                TextBoxGreen.Text = TextBoxGreenMin.Text
                TextBoxBlue.Text = TextBoxBlueMin.Text
            End If

            ' Colour components are read once per pass, and Color.FromArgb below throws if any of
            ' them lies outside 0 to 255.
            AlphaP = Val(TextBoxAlpha.Text)
            RedP = Val(TextBoxRed.Text)
            GreenP = Val(TextBoxGreen.Text)
            BlueP = Val(TextBoxBlue.Text)

            ' Thumbnails stay disabled while drawing; DoEvents below lets queued input run, and
            ' disabled boxes ignore clicks.
            For index = 0 To PictureBoxArray.Length - 1
                Bangou = Strings.Right(Str(100 + (index)), 2)
                PictureBoxArray(index).Enabled = False
                PictureBoxArray(index).BorderStyle = BorderStyle.None
            Next
            ' Precision is a power of ten: the text "3" gives 1000.
            Precision = 10 ^ Val(TextBoxPrecision.Text)

            Dim ChangeColorStep As Integer = 1
            ChangeColorStep = Val(TextBoxColorChangeStep.Text)
            ' The step gets a floor of 1 because DrawCount Mod ChangeColorStep would throw on 0;
            ' writing it back shows the value actually used.
            If ChangeColorStep < 1 Then
                ChangeColorStep = 1
                TextBoxColorChangeStep.Text = ChangeColorStep.ToString
            End If

            ' DrawCount is declared outside this method, so its value stays readable after the
            ' loops for the remaining-count label.
            For DrawCount = 1 To Count

                ' The log gets its column header only before the first point.
                If DrawCount = 1 Then LogOut(objectClasssMethodName, ",DrawCount ,Rc,Rm,Rd,S,R,x,y ,xPresent , yPresent , ColorRed , ColorGreen, ColorBlue")
                If DrawCount = 1 Then LogDebugOut(objectClasssMethodName, "Count = " & Count.ToString & ",DrawCount ,Rc,Rm,Rd,S,R,x,y ,xPresent , yPresent , ColorRed , ColorGreen, ColorBlue")

                ' S is the step angle times the point number, kept below 360 by Mod. R converts it
                ' to radians but reaches only the log, through Y0, because Math.Cos and Math.Sin
                ' below take S itself as their argument.
                S = (DrawStep * DrawCount) Mod 360
                R = S * PI / 180
                ' Hypotrochoid with fixed radius Rc, rolling radius Rm and pen distance Rd. For
                ' example, Rc 100, Rm 30, Rd 50 and S 0 give X = 70 × 1 + 50 × 1 = 120 and Y = 0.
                X2Present = (Rc - Rm) * Math.Cos(S) + Rd * Math.Cos(((Rc - Rm) / Rm) * S)
                Y2Present = (Rc - Rm) * Math.Sin(S) - Rd * Math.Sin(((Rc - Rm) / Rm) * S)
                ' X and Y keep the unrounded values for drawing and for the pointer; the rounded
                ' copies serve the convergence test and the log.
                X = X2Present
                Y = Y2Present
                X0 = S
                Y0 = R
                ' Int floors, so with Precision 1000, 1.23456 becomes 1.234 and -1.23456 becomes
                ' -1.235.
                X2Present = Int(X2Present * Precision) / Precision
                Y2Present = Int(Y2Present * Precision) / Precision
                LogDebugOut(objectClasssMethodName, "DrawCount = " & DrawCount.ToString & "  Count = " & Count.ToString)

                ' The first two points become the reference pair, and from the third point on each
                ' point can be tested against them.
                Select Case DrawCount
                    Case 1
                        X00 = X2Present : Y00 = Y2Present
                        LogOut(objectClasssMethodName, "," & DrawCount.ToString & " ," & Rc.ToString & "," & Rm.ToString & "," & Rd.ToString & "," & S.ToString & "," & R.ToString & "," & X.ToString & "," & Y.ToString & "," & X2Present.ToString & "," & Y2Present.ToString)
                    Case 2
                        X1 = X2Present : Y1 = Y2Present
                        LogOut(objectClasssMethodName, "," & DrawCount.ToString & " ," & Rc.ToString & "," & Rm.ToString & "," & Rd.ToString & "," & S.ToString & "," & R.ToString & "," & X.ToString & "," & Y.ToString & "," & X2Present.ToString & "," & Y2Present.ToString)

                    Case Else

                        LogOut(objectClasssMethodName, "," & DrawCount.ToString & " ," & Rc.ToString & "," & Rm.ToString & "," & Rd.ToString & "," & S.ToString & "," & R.ToString & "," & X.ToString & "," & Y.ToString & "," & X2Present.ToString & "," & Y2Present.ToString _
                                     & " , " & RedP.ToString & " , " & GreenP.ToString & " , " & BlueP.ToString)
                        ' Points up to DrawCountPass are never tested, and the test runs only
                        ' while Convergence stop is ticked.
                        If DrawCount > Val(TextBoxDrawCountPass.Text) And CheckBoxConvergenceStop.Checked = True Then
                            ' Convergence means two consecutive rounded points equal the first
                            ' two, so the curve is retracing its start. With DrawStep 1, S at
                            ' point 361 equals S at point 1, so when DrawCountPass is below 362
                            ' the test succeeds at DrawCount 362.
                            If X2Before = X00 And Y2Before = Y00 And X2Present = X1 And Y2Present = Y1 Then
                                LogOut(objectClasssMethodName, "," & DrawCount.ToString & " ," & Rc.ToString & "," & Rm.ToString & "," & Rd.ToString & "," & X0Before.ToString & "," & Y0Before.ToString & "," & X.ToString & "," & Y.ToString & "," & X2Present.ToString & "," & Y2Present.ToString)
                                LogOut(objectClasssMethodName, "," & DrawCount.ToString & " ," & Rc.ToString & "," & Rm.ToString & "," & Rd.ToString & "," & X0.ToString & "," & Y0.ToString & "," & X.ToString & "," & Y.ToString & "," & X2Present.ToString & "," & Y2Present.ToString)
                                ConvergenceFlag = True
                            End If
                            ' The current point becomes the previous one only after the
                            ' comparison, so each test compares against the point before this one.
                            X0Before = X0
                            Y0Before = Y0
                            X2Before = X2Present
                            Y2Before = Y2Present
                        End If
                End Select

                If PointerFlag = True Then
                    ' The pointer is placed in form coordinates: canvas centre plus the point's
                    ' offset plus the graph box's position.
                    PictureBoxPointer.Left = CanvasHalfSizeWidth + X + PictureBoxGraph.Left
                    PictureBoxPointer.Top = CanvasHalfSizeHeight + Y + PictureBoxGraph.Top
                End If

                ' Each point is a 1 by 1 ellipse at the canvas centre plus (X, Y), and screen Y
                ' grows downward. The first checked colour button chooses the pen, and CirclePen
                ' is used when none is checked.
                Select Case True
                    Case RadioButtonColor1.Checked
                        g.DrawEllipse(LineColor1, CanvasHalfSizeWidth + X, CanvasHalfSizeHeight + Y, 1, 1)
                    Case RadioButtonColor2.Checked
                        g.DrawEllipse(LineColor2, CanvasHalfSizeWidth + X, CanvasHalfSizeHeight + Y, 1, 1)
                    Case RadioButtonColor3.Checked
                        g.DrawEllipse(LineColor3, CanvasHalfSizeWidth + X, CanvasHalfSizeHeight + Y, 1, 1)
                    Case RadioButtonColor4.Checked
                        g.DrawEllipse(LineColor4, CanvasHalfSizeWidth + X, CanvasHalfSizeHeight + Y, 1, 1)
                    Case RadioButtonColor5.Checked
                        g.DrawEllipse(LineColor5, CanvasHalfSizeWidth + X, CanvasHalfSizeHeight + Y, 1, 1)
                    Case RadioButtonColor6.Checked
                        g.DrawEllipse(LineColor6, CanvasHalfSizeWidth + X, CanvasHalfSizeHeight + Y, 1, 1)
                    Case RadioButtonColorCustom.Checked
                        ' Each colour phase steps one channel towards its Max or Min and ends
                        ' when it gets there, so a channel whose Min is at or above its Max stays
                        ' at its Min, and no channel passes its bounds. With Min 0, Max 255 and
                        ' ChangeColorStep 1, one full cycle takes 1 + 6 × 255 = 1531 points.
                        If CheckBoxAutoColor.Checked = True And DrawCount Mod ChangeColorStep = 0 Then
                            Select Case ColorChangePattarn
                                Case 0
                                    RedP = Val(TextBoxRedMin.Text)
                                    GreenP = Val(TextBoxGreenMin.Text)
                                    BlueP = Val(TextBoxBlueMin.Text)
                                    ColorChangePattarn = 1
                                Case 1
                                    If RedP < Val(TextBoxRedMax.Text) Then RedP = RedP + 1
                                    If RedP >= Val(TextBoxRedMax.Text) Then
                                        ColorChangePattarn = 2
                                    End If
                                Case 2
                                    If GreenP < Val(TextBoxGreenMax.Text) Then GreenP = GreenP + 1
                                    If GreenP >= Val(TextBoxGreenMax.Text) Then
                                        ColorChangePattarn = 3
                                    End If
                                Case 3
                                    If BlueP < Val(TextBoxBlueMax.Text) Then BlueP = BlueP + 1
                                    If BlueP >= Val(TextBoxBlueMax.Text) Then
                                        ColorChangePattarn = 4
                                    End If
                                Case 4
                                    If RedP > Val(TextBoxRedMin.Text) Then RedP = RedP - 1
                                    If RedP <= Val(TextBoxRedMin.Text) Then
                                        ColorChangePattarn = 5
                                    End If
                                Case 5
                                    If GreenP > Val(TextBoxGreenMin.Text) Then GreenP = GreenP - 1
                                    If GreenP <= Val(TextBoxGreenMin.Text) Then
                                        ColorChangePattarn = 6
                                    End If
                                Case 6
                                    If BlueP > Val(TextBoxBlueMin.Text) Then BlueP = BlueP - 1
                                    If BlueP <= Val(TextBoxBlueMin.Text) Then
                                        ColorChangePattarn = 0
                                    End If
                            End Select
                            ' Writing the values back lets a later Save record the colour that was
                            ' reached.
                            TextBoxRed.Text = RedP.ToString
                            TextBoxGreen.Text = GreenP.ToString
                            TextBoxBlue.Text = BlueP.ToString
                            ' A fresh pen carries the current colour for this one point and is
                            ' disposed straight after use.
                            Dim PenCustomColor As Pen = New Pen(Color.FromArgb(AlphaP, RedP, GreenP, BlueP), 1)
                            g.DrawEllipse(PenCustomColor, CanvasHalfSizeWidth + X, CanvasHalfSizeHeight + Y, 1, 1)
                            PenCustomColor.Dispose()
                            ' The radio button's background shows the current colour, read back
                            ' from the boxes just updated.
                            RadioButtonColorCustom.BackColor = Color.FromArgb(Val(TextBoxAlpha.Text), Val(TextBoxRed.Text), Val(TextBoxGreen.Text), Val(TextBoxBlue.Text))

                        Else
                            ' Between colour steps, or with auto colour off, points keep the last
                            ' colour.
                            Dim PenCustomColor As Pen = New Pen(Color.FromArgb(AlphaP, RedP, GreenP, BlueP), 1)
                            g.DrawEllipse(PenCustomColor, CanvasHalfSizeWidth + X, CanvasHalfSizeHeight + Y, 1, 1)
                            PenCustomColor.Dispose()
                        End If
                    Case Else
                        g.DrawEllipse(CirclePen, CanvasHalfSizeWidth + X, CanvasHalfSizeHeight + Y, 1, 1)
                End Select

                '*************************************
                '***  Set PictureBox Graph Picture ***
                '*************************************
                PictureBoxGraph.Image = bmp

                '*********************************
                '***  Visible Refresh Situation ***
                '*********************************
                If CheckBoxRefresh.Checked = True And DrawCount Mod RefreshSpan = 0 Then
                    LabelRemain.Visible = True
                    LabelRemain.Text = (Val(TextBoxCount.Text) - DrawCount).ToString
                    Dim Tick2 As Integer = Environment.TickCount And Integer.MaxValue
                    LabelTickCount.Visible = True
                    LabelTickCount.Text = ((Int((Tick2 - TickStart) / 100)) / 10).ToString("#.0") & " Sec"

                    ' Refresh repaints now, and DoEvents processes queued messages such as button
                    ' clicks; without them nothing would show or respond until the run ends.
                    Me.Refresh()
                    Application.DoEvents()
                    ' With AutoWidthFlag set, each refresh is followed by a pause of the WaitTime
                    ' value in milliseconds.
                    If AutoWidthFlag = True Then
                        Threading.Thread.Sleep(Val(TextBoxWaitTime.Text))
                    End If

                    ' A stop request is honoured only on the last overlay pass or outside overlay
                    ' mode. Exit Sub skips the closing timing, so the graphics is released and the
                    ' buttons are restored here.
                    If OverlayFlag = False Or OverlayRepeat = OverlayArrayMax Then
                        If StopFlag = True Then
                            LogDebugOut(objectClasssMethodName, "If Not OverlayFlag Or Kurikaeshi = KurikaeshiMax Then")
                            Me.Refresh()
                            ButtonStop.Enabled = False
                            ButtonStop.BackColor = Color.FromKnownColor(KnownColor.Control)
                            ButtonStart.BackColor = Color.GreenYellow
                            ButtonStart.Enabled = True
                            ButtonClear.BackColor = Color.FromKnownColor(KnownColor.Control)
                            ButtonClear.Enabled = True
                            ButtonAutoValueRun.BackColor = Color.FromKnownColor(KnownColor.Control)
                            ButtonClose.Select()
                            LogDebugOut(objectClasssMethodName, "Line 942  Exit Sub 'Exit Sub " & ChrW(&H25CF))
                            g.Dispose()
                            Exit Sub
                        End If
                    End If
                End If

                '*********************************
                '***  Visible Convergence stop ***
                '*********************************
                If ConvergenceFlag = True Then
                    Me.Refresh()
                    CheckBoxConvergenceStop.ForeColor = Color.Blue
                    CheckBoxConvergenceStop.Text = "Convergence stop " & DrawCount.ToString
                    LogDebugOut(objectClasssMethodName, "Line 956  Exit For 'Exit For " & ChrW(&H25CF))
                    Exit For 'graphic 作成 のときは Exit For
                End If
            Next
            LogDebugOut(objectClasssMethodName, "Line 963")
        Next
        LogDebugOut(objectClasssMethodName, "Line 969")
        ' The Graphics is released, while the bitmap stays alive as the graph's image.
        g.Dispose()

        '*******************************
        '*** Set Picture to PitureBox
        '*******************************
        PictureBoxGraph.Image = bmp

        '***************
        '*** Tick End
        '***************
        Dim TickEnd As Integer = Environment.TickCount And Integer.MaxValue
        ' The total elapsed time uses the same tenths truncation as the refresh label.
        LabelTickCount.Visible = True
        LabelTickCount.Text = ((Int((TickEnd - TickStart) / 100)) / 10).ToString("#.0") & " Sec"

        ' Buttons are restored here only outside overlay mode.
        If OverlayFlag = False Then
            ButtonStop.Enabled = False
            ButtonStop.BackColor = Color.FromKnownColor(KnownColor.Control)
            ButtonStart.BackColor = Color.GreenYellow
            ButtonStart.Enabled = True
            ButtonClear.BackColor = Color.FromKnownColor(KnownColor.Control)
            ButtonClear.Enabled = True
        End If
        ' LabelRemain shows DrawCount: the point number where convergence ended the last pass, or
        ' Count + 1 after a full run, the value VB leaves in a For counter.
        LabelRemain.Text = DrawCount.ToString
        ButtonClose.Select()

    End Sub

End Class
