' Handles the main form's buttons, check boxes, radio buttons and colour text boxes, and turns a
' saved comma list back into control values. ButtonStart_Click sizes the graph area and calls
' DrawGraph once, or repeatedly in overlay mode until ButtonStop_Click sets StopFlag. It then
' saves five input texts to My.Settings and restores the controls. The favourite radio buttons
' enable or disable the PictureBoxArray slots by whether a DrawData setting with a two-digit
' suffix holds text, and DataBunkai fills thirty controls from DrawData in a fixed order. The
' colour handlers share ColorButtonSeting, which enables the custom colour boxes and paints the
' custom radio button with the entered ARGB colour; most handlers end by selecting ButtonClose so
' focus leaves the control just used.
Partial Public Class FormMain
    Inherits Form

    Private Sub ButtonStart_Click(sender As Object, e As EventArgs) Handles ButtonStart.Click
        ' ThisMethodName is passed on to DrawGraph as the caller's name.
        Dim ThisMethodName$ = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Stop is lit and Start and Clear are locked before any drawing begins; Refresh paints
        ' these states at once, because the handler keeps the UI thread busy until it returns.
        ButtonStop.Enabled = True
        ButtonStop.BackColor = Color.Gold
        ButtonStart.BackColor = Color.FromKnownColor(KnownColor.Control)
        ButtonStart.Enabled = False
        ButtonClear.BackColor = Color.FromKnownColor(KnownColor.Control)
        ButtonClear.Enabled = False
        Refresh()

        ' A short pause after the repaint, before the form is resized.
        System.Threading.Thread.Sleep(200)

        ' With auto width on, the form narrows to the image-only width for the run and gets its
        ' normal width back at the end; otherwise the auto width and wait time controls are locked
        ' so they cannot change during the run.
        If AutoWidthFlag Then
            Width = FormMainWidthImageOnly                              ' 幅縮小
        Else
            CheckBoxAutoWidth.Enabled = False
            LabelWaitTime.Enabled = False
            TextBoxWaitTime.Enabled = False
        End If

        ' StopFlag is cleared here and set by ButtonStop_Click; it stays True after a stop until
        ' the next Start.
        StopFlag = False                                                ' 中止フラグ リセット

        ' Full-screen half sizes come from the full form size less fixed margins, with
        ' TextBoxAdjust added to the height; a full width of 1025 gives CInt(1001 / 2), which VB
        ' rounds half to even, so 500, and a full height of 768 with an adjust of 10 gives (768 -
        ' 88 + 10) / 2 = 345.
        CanvasHalfSizeWidthFull = CInt((FormMainWidthFull - 24) / 2)            ' フルスクリーン Bitmap 半幅
        CanvasHalfSizeHeightFull = CInt((FormMainHeightFull - 88 + Val(TextBoxAdjust.Text)) / 2)

        ' In normal mode both half sizes come from CanvasHalfSizeWidthNormal, so the normal canvas
        ' is square; full screen also hides LabelAgencyFentevan.
        If FullScreenFlag Then
            CanvasHalfSizeWidth = CanvasHalfSizeWidthFull
            CanvasHalfSizeHeight = CanvasHalfSizeHeightFull
            LabelAgencyFentevan.Visible = False
        Else
            CanvasHalfSizeWidth = CanvasHalfSizeWidthNormal         ' Bitmap 半径
            CanvasHalfSizeHeight = CanvasHalfSizeWidthNormal        ' Bitmap 半径
        End If

        ' The PictureBox is twice each half size, so a half width of 500 gives a graph 1000 pixels
        ' wide.
        PictureBoxGraph.Width = CanvasHalfSizeWidth * 2             ' PictureBox.Width 設定
        PictureBoxGraph.Height = CanvasHalfSizeHeight * 2           ' PictureBox.Height 設定

        ' The button states are set again and repainted after the resize.
        ButtonStart.BackColor = Color.FromKnownColor(KnownColor.Control)
        ButtonStart.Enabled = False
        ButtonClear.BackColor = Color.FromKnownColor(KnownColor.Control)
        ButtonClear.Enabled = False
        ButtonStop.Enabled = True                                           ' 中止ボタン 有効
        ButtonStop.BackColor = Color.Gold
        Refresh()

        ' In overlay repeat mode the graph is drawn pass after pass; each pass is followed by six
        ' 200 ms pauses, 1.2 seconds in all, while the title alternates between the plain title
        ' and the Overlay Repeat suffix, ending with the suffix shown.
        If OverlayRepeatFlag Then

            Text = DialogTitle & "  Overlay Repeat."                        ' タイトルバー

            Do While OverlayRepeatFlag
                DrawGraph(ThisMethodName)

                System.Threading.Thread.Sleep(200)

                Text = DialogTitle                        ' タイトルバー
                System.Threading.Thread.Sleep(200)
                Text = DialogTitle & "  Overlay Repeat."                        ' タイトルバー
                System.Threading.Thread.Sleep(200)
                Text = DialogTitle
                System.Threading.Thread.Sleep(200)
                Text = DialogTitle & "  Overlay Repeat."                        ' タイトルバー
                System.Threading.Thread.Sleep(200)
                Text = DialogTitle
                System.Threading.Thread.Sleep(200)
                Text = DialogTitle & "  Overlay Repeat."                        ' タイトルバー

                ' The loop checks StopFlag only here, after a whole DrawGraph pass and its pauses;
                ' taking the flag from StopFlag both ends the loop and clears OverlayRepeatFlag
                ' itself, so the next Start draws once unless other code sets the flag again.
                OverlayRepeatFlag = Not StopFlag
            Loop
        Else
            DrawGraph(ThisMethodName)
        End If

        ' The five main input texts are saved as they stand after the drawing, so a stopped
        ' overlay run saves them too.
        My.Settings("Rc") = TextBoxRc.Text
        My.Settings("Rm") = TextBoxRm.Text
        My.Settings("Rd") = TextBoxRd.Text
        My.Settings("DrawStep") = TextBoxStep.Text
        My.Settings("Count") = TextBoxCount.Text
        My.Settings.Save()

        ' And, not AndAlso, evaluates both parts; the normal background and the turquoise scroll
        ' picture come back only outside full screen and when AutoValueRunMode is "Cancel".
        If Not FullScreenFlag And AutoValueRunMode = "Cancel" Then
            BackColor = Color.FromKnownColor(KnownColor.Control)            ' 背景色 正常幅
            PictureBoxSizeChangeRightTurquoise.Visible = True
            PictureBoxSizeChangeRightTurquoise_Black.Visible = False
        End If

        ' The normal width comes back only after an auto width run that is not an auto value run;
        ' in every other case the auto width check box is enabled again and the wait time follows it.
        If AutoWidthFlag And Not AutoValueRunFLag Then
            Width = FormMainWidthNormal                                     ' 正常幅スクロールボタン表示
        Else
            CheckBoxAutoWidth.Enabled = True
            LabelWaitTime.Enabled = AutoWidthFlag
            TextBoxWaitTime.Enabled = AutoWidthFlag
        End If

        ' Overlay mode marks the favourite group with the ScrollBar colour, the same colour
        ' RadioButtonFavoriteCancel sets.
        If OverlayFlag Then
            GroupBoxFavorite.BackColor = Color.FromKnownColor(KnownColor.ScrollBar)             ' 背景色 重畳モード
        End If

        ' The order of the BringToFront calls sets the stacking: the graph is brought forward
        ' last, so it ends in front of both scroll pictures.
        PictureBoxSizeChangeRightTurquoise.BringToFront()               ' スクロールボタン表示 最前面
        PictureBoxSizeChangeRightTurquoise_Black.BringToFront()
        PictureBoxGraph.BringToFront()                                  ' グラフ 最前面

        ' The camera and shadow pictures are made usable once a run has finished.
        PictureBoxCamera.Visible = True                                 ' カメラボタン 表示
        PictureBoxCamera.Enabled = True
        PictureBoxShadow.Enabled = True

        ' Puts the pointer picture back at fixed form coordinates.
        PictureBoxPointer.Left = 878
        PictureBoxPointer.Top = 622

        ' Focus goes to the Close button so that no input box keeps it after the run.
        ButtonClose.Select()

    End Sub

    ' ============================================================================================================================
    Private Sub ButtonClear_Click(sender As Object, e As EventArgs) Handles ButtonClear.Click
        ' Clears the graph by giving the PictureBox a new bitmap of the box's size, filled black
        ' when InversionFlag is set and white otherwise, then framed with PenWaku.
        Dim ThisMethodName$ = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' グラフ削除
        Dim DrawImage As New Bitmap(PictureBoxGraph.Width, PictureBoxGraph.Height)

        ' Before any Start run both half sizes can still be zero; only when both are zero are they
        ' taken from the PictureBox, so a 600 by 400 box gives 300 and 200, and if just one is
        ' zero neither is changed.
        If CanvasHalfSizeWidth = 0 And CanvasHalfSizeHeight = 0 Then
            CanvasHalfSizeWidth = CInt(PictureBoxGraph.Width / 2)
            CanvasHalfSizeHeight = CInt(PictureBoxGraph.Height / 2)
        End If

        ' The Graphics object is disposed when drawing ends, before the bitmap is handed to the
        ' PictureBox.
        Dim ImageGraphics As Graphics = Graphics.FromImage(DrawImage)
        If InversionFlag Then
            ImageGraphics.FillRectangle(Brushes.Black, 0, 0, CanvasHalfSizeWidth * 2, CanvasHalfSizeHeight * 2)
        Else
            ImageGraphics.FillRectangle(Brushes.White, 0, 0, CanvasHalfSizeWidth * 2, CanvasHalfSizeHeight * 2)
        End If
        ImageGraphics.DrawRectangle(PenWaku, 0, 0, CanvasHalfSizeWidth * 2, CanvasHalfSizeHeight * 2)
        ImageGraphics.Dispose()
        PictureBoxGraph.Image = DrawImage

        ButtonClose.Select()

    End Sub

    ' ============================================================================================================================
    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        ' Closes the form unless CheckBoxOptionFlag is set and Shift, Ctrl and Alt are all held at
        ' click time; each key is tested by masking Control.ModifierKeys, so extra keys held as
        ' well do not matter. That combination instead shows the log and data output check boxes
        ' and the cursor pointer group, sets PointerFlag, colours the button sky blue and adds one
        ' more comma to LabelAgencyFentevan on each such click.
        If CheckBoxOptionFlag And
            (Control.ModifierKeys And Keys.Shift) = Keys.Shift And
            (Control.ModifierKeys And Keys.Control) = Keys.Control And
            (Control.ModifierKeys And Keys.Alt) = Keys.Alt Then

            CheckBoxLogOut.Visible = True
            CheckBoxDataOut.Visible = True
            GroupBoxCursorPointer.Visible = True
            PointerFlag = True
            LabelAgencyFentevan.Text = LabelAgencyFentevan.Text & ","
            ButtonClose.BackColor = Color.SkyBlue
        Else
            Me.Close()
        End If
    End Sub

    ' ============================================================================================================================
    Private Sub ButtonStop_Click(sender As Object, e As EventArgs) Handles ButtonStop.Click
        ' Only raises the flag; the overlay loop in ButtonStart_Click picks it up after the
        ' current pass.
        StopFlag = True
    End Sub

    ' ============================================================================================================================
    Private Sub RadioButtonLoad_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonLoad.CheckedChanged
        ' Shared reset for the favourite modes: plain group colour, cancel radio selected,
        ' convergence stop text and colour restored, overlay off. CheckedChanged fires when a
        ' radio button is cleared as well as checked, so this also runs as the user leaves Load
        ' mode.
        GroupBoxFavorite.BackColor = Color.FromKnownColor(KnownColor.Control)

        RadioButtonCancel.Checked = True
        CheckBoxConvergenceStop.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        CheckBoxConvergenceStop.Text = "Convergence stop"
        OverlayFlag = False
        TextBoxOverlay.Visible = False
        LabelRemain.Text = ""

        ' A slot is enabled only when its saved DrawData setting holds text. The suffix comes from
        ' Str(100 + Ctr), which gives " 103" for Ctr 3, and Right keeps "03"; the keys stay
        ' distinct for up to 100 slots, since Ctr 100 would give "00" again.
        For Ctr = 0 To PictureBoxArray.Length - 1

            Bangou = Microsoft.VisualBasic.Right(Str(100 + Ctr), 2)

            If My.Settings("DrawData" & Bangou) = "" Then
                PictureBoxArray(Ctr).Enabled = False
                PictureBoxArray(Ctr).BorderStyle = BorderStyle.None
            Else
                PictureBoxArray(Ctr).Enabled = True
                PictureBoxArray(Ctr).BorderStyle = BorderStyle.Fixed3D
            End If
        Next

        LabelTickCount.Visible = False
    End Sub

    ' ============================================================================================================================
    Private Sub RadioButtonSave_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonSave.CheckedChanged
        ' Same reset as in Load mode.
        GroupBoxFavorite.BackColor = Color.FromKnownColor(KnownColor.Control)

        RadioButtonCancel.Checked = True
        CheckBoxConvergenceStop.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        CheckBoxConvergenceStop.Text = "Convergence stop"
        OverlayFlag = False
        TextBoxOverlay.Visible = False
        LabelRemain.Text = ""

        ' In save mode every slot is enabled whether or not it holds data, so any slot can be
        ' chosen.
        For Ctr = 0 To PictureBoxArray.Length - 1
            PictureBoxArray(Ctr).Enabled = True
            PictureBoxArray(Ctr).BorderStyle = BorderStyle.Fixed3D
        Next
        LabelTickCount.Visible = False
    End Sub

    ' ============================================================================================================================
    Private Sub RadioButtonClear_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonClear.CheckedChanged
        ' Clear mode resets the group the same way Load mode does.
        GroupBoxFavorite.BackColor = Color.FromKnownColor(KnownColor.Control)
        RadioButtonCancel.Checked = True
        CheckBoxConvergenceStop.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        CheckBoxConvergenceStop.Text = "Convergence stop"
        OverlayFlag = False
        TextBoxOverlay.Visible = False
        LabelRemain.Text = ""

        ' As in Load mode, only slots with saved data become clickable.
        For Ctr = 0 To PictureBoxArray.Length - 1

            Bangou = Microsoft.VisualBasic.Right(Str(100 + Ctr), 2)

            If My.Settings("DrawData" & Bangou) = "" Then
                PictureBoxArray(Ctr).Enabled = False
                PictureBoxArray(Ctr).BorderStyle = BorderStyle.None
            Else
                PictureBoxArray(Ctr).Enabled = True
                PictureBoxArray(Ctr).BorderStyle = BorderStyle.Fixed3D
            End If
        Next

        LabelTickCount.Visible = False
    End Sub

    ' ============================================================================================================================
    Private Sub RadioButtonFavoriteCancel_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonFavoriteCancel.CheckedChanged
        ' Cancel mode restores the plain title and shades the group with the ScrollBar colour.
        Text = DialogTitle                        ' タイトルバー

        GroupBoxFavorite.BackColor = Color.FromKnownColor(KnownColor.ScrollBar)
        RadioButtonCancel.Checked = True
        CheckBoxConvergenceStop.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        CheckBoxConvergenceStop.Text = "Convergence stop"
        OverlayFlag = False
        TextBoxOverlay.Visible = False
        LabelRemain.Text = ""

        ' Every slot is disabled and loses its border; Bangou is still set on each pass and is
        ' left holding the last slot's suffix.
        For Ctr = 0 To PictureBoxArray.Length - 1

            Bangou = Microsoft.VisualBasic.Right(Str(100 + Ctr), 2)

            PictureBoxArray(Ctr).Enabled = False
            PictureBoxArray(Ctr).BorderStyle = BorderStyle.None
        Next
        ' Load, Save, Clear and the auto value group are enabled again.
        RadioButtonLoad.Enabled = True
        RadioButtonSave.Enabled = True
        RadioButtonClear.Enabled = True
        GroupBoxAutoValue.Enabled = True

        OverlayFlag = False
        LabelTickCount.Visible = False
    End Sub

    ' Dataを分解 ------------------------------------------------------------------------------------------------------------------
    Private Sub DataBunkai(CallModule$)
        ' Splits DrawData on the " , " separator and assigns the items in order: five drawing
        ' values, seven colour radio buttons, the ARGB texts, auto colour with its max, min and
        ' step values, refresh, convergence stop, precision, pass count and inversion. Items 6 to
        ' 12, 17, 25, 27 and 30 go to Checked properties, so their text must convert to Boolean,
        ' such as True or False.
        Dim ThisMethodName$ = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' An empty DrawData shows an error naming this method, and End then stops the whole
        ' application at once.
        If DrawData = "" Then

            DialogMessage = "Error" & vbCrLf & vbCrLf &
                "    " & ThisMethodName & vbCrLf & vbCrLf & "DrawData = '" & DrawData & "'"
            DialogAnswer = MsgBox(DialogMessage, vbExclamation Or vbOKOnly, DialogTitle)
            End
        End If

        ' A trailing separator is appended so that the last item is cut the same way as the others
        ' and the string ends exactly empty.
        DrawData = DrawData & " , "
        Dim Ctr% = 0

        ' Trace for "12 , 34": with the suffix it is "12 , 34 , ", 10 characters; InStr finds the
        ' separator at 3, Left(…, 2) gives "12", and Right(…, 10 - 3 - 2) keeps "34 , "; the next
        ' pass gives "34" and Right(…, 0) leaves "", which ends the loop.
        Do Until DrawData = ""

            Ctr += 1
            ' Trim removes spaces around each item, so extra spaces next to a separator are
            ' dropped.
            Dim NameData$ = Trim(Microsoft.VisualBasic.Left(DrawData, InStr(DrawData, " , ") - 1))
            Select Case Ctr
                Case 1
                    TextBoxRc.Text = NameData
                Case 2
                    TextBoxRm.Text = NameData
                Case 3
                    TextBoxRd.Text = NameData
                Case 4
                    TextBoxStep.Text = NameData
                Case 5
                    TextBoxCount.Text = NameData
                Case 6
                    RadioButtonColor1.Checked = NameData
                Case 7
                    RadioButtonColor2.Checked = NameData
                Case 8
                    RadioButtonColor3.Checked = NameData
                Case 9
                    RadioButtonColor4.Checked = NameData
                Case 10
                    RadioButtonColor5.Checked = NameData
                Case 11
                    RadioButtonColor6.Checked = NameData
                Case 12
                    RadioButtonColorCustom.Checked = NameData
                Case 13
                    TextBoxAlpha.Text = NameData
                Case 14
                    TextBoxRed.Text = NameData
                Case 15
                    TextBoxGreen.Text = NameData
                Case 16
                    TextBoxBlue.Text = NameData
                Case 17
                    CheckBoxAutoColor.Checked = NameData
                Case 18
                    TextBoxRedMax.Text = NameData
                Case 19
                    TextBoxGreenMax.Text = NameData
                Case 20
                    TextBoxBlueMax.Text = NameData
                Case 21
                    TextBoxRedMin.Text = NameData
                Case 22
                    TextBoxGreenMin.Text = NameData
                Case 23
                    TextBoxBlueMin.Text = NameData
                Case 24
                    TextBoxColorChangeStep.Text = NameData
                Case 25
                    CheckBoxRefresh.Checked = NameData
                Case 26
                    TextBoxRefreshSpan.Text = NameData
                Case 27
                    CheckBoxConvergenceStop.Checked = NameData
                Case 28
                    TextBoxPrecision.Text = NameData
                Case 29
                    TextBoxDrawCountPass.Text = NameData
                Case 30
                    CheckBoxInversion.Checked = NameData
                ' A 31st item shows a message and End stops the application.
                Case Else
                    DialogMessage = "Drawing data item over."
                    DialogAnswer = MsgBox(DialogMessage, vbExclamation Or vbOKOnly, DialogTitle)
                    End
            End Select

            ' Removes the item together with its three-character separator: InStr gives the
            ' separator's first position, and that position plus 2 is its last character.
            DrawData = Microsoft.VisualBasic.Right(DrawData, Len(DrawData) - InStr(DrawData, " , ") - 2)
        Loop

        Refresh()
    End Sub

    ' ============================================================================================================================
    Private Sub CheckBoxRefresh_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxRefresh.CheckedChanged
        ' The span box and count label follow the check box, and the state is saved to My.Settings
        ' immediately.
        TextBoxRefreshSpan.Enabled = CheckBoxRefresh.Checked
        LabelRefreshCount.Enabled = CheckBoxRefresh.Checked
        My.Settings("RefreshFlag") = CheckBoxRefresh.Checked
        My.Settings.Save()                                              ' マイ設定を保存
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub CheckBoxConvergenceStop_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxConvergenceStop.CheckedChanged
        ' The setting is saved at once; the text and colour are put back to the same defaults the
        ' favourite radio handlers set, and the precision controls follow the check box.
        My.Settings("ConvergenceStopFlag") = CheckBoxConvergenceStop.Checked
        My.Settings.Save()                                              ' マイ設定を保存
        CheckBoxConvergenceStop.ForeColor = Color.FromKnownColor(KnownColor.ControlText)        ' 色固定
        CheckBoxConvergenceStop.Text = "Convergence stop"                                ' テキスト固定
        LabelPrecision.Enabled = CheckBoxConvergenceStop.Checked
        TextBoxPrecision.Enabled = CheckBoxConvergenceStop.Checked
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub CheckBoxLogOut_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxLogOut.CheckedChanged
        ' The log and data output flags mirror their check boxes and are not saved here.
        LogOutFlag = CheckBoxLogOut.Checked
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub CheckBoxDataOut_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxDataOut.CheckedChanged
        DataOutFlag = CheckBoxDataOut.Checked
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub CheckBoxAutoColor_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoColor.CheckedChanged
        ' Auto colour decides whether the max, min and step boxes get a white background, so the
        ' colour controls are set up again.
        ColorButtonSeting()
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub CheckBoxDataReload_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxDataReload.CheckedChanged
        Dim ThisMethodName$ = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Checking the reload box first switches favourite mode to Cancel, which disables every
        ' slot.
        RadioButtonFavoriteCancel.Checked = True                            ' ラジオボタン 初期化

        ' The check box works as a one-shot button: after the Yes or No question, which defaults
        ' to No, it unchecks itself; that raises CheckedChanged again with Checked False, and that
        ' pass only re-selects Cancel, which is already checked.
        If CheckBoxDataReload.Checked Then
            DialogMessage = "00 から 09 のボタンに" & vbCrLf & vbCrLf &
                "    サンプルデータを リロード しますか？"

            DialogAnswer = MsgBox(DialogMessage, vbQuestion Or vbYesNo Or vbDefaultButton2, DialogTitle)
            If DialogAnswer = vbYes Then
                DataReload(ThisMethodName)
            End If
            CheckBoxDataReload.Checked = False
            ButtonClose.Select()
        End If
    End Sub

    ' ============================================================================================================================
    Private Sub CheckBoxAutoWidth_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoWidth.CheckedChanged
        ' AutoWidthFlag is saved at once and is read by ButtonStart_Click to decide whether the
        ' form narrows during a run.
        AutoWidthFlag = CheckBoxAutoWidth.Checked                            ' ロゴグループ 幅切り換え
        My.Settings("AutoWidthFlag") = AutoWidthFlag
        My.Settings.Save()
        ButtonClose.Select()
        LabelWaitTime.Enabled = AutoWidthFlag
        TextBoxWaitTime.Enabled = AutoWidthFlag
        LabelmSec.Enabled = AutoWidthFlag
    End Sub

    ' ============================================================================================================================
    Private Sub TextBoxRefreshSpan_Leave(sender As Object, e As EventArgs) Handles TextBoxRefreshSpan.Leave
        ' The span text is saved unchanged when the box loses focus.
        My.Settings("RefreshSpan") = TextBoxRefreshSpan.Text
        My.Settings.Save()

        ButtonClose.Select()

    End Sub
    ' ============================================================================================================================
    Private Sub RadioButtonColor1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonColor1.CheckedChanged
        ' Each colour radio button change, checked or cleared, reruns ColorButtonSeting; a switch
        ' between two buttons runs it twice, with the same result both times since it reads only
        ' the current state.
        ColorButtonSeting()
    End Sub

    ' ============================================================================================================================
    Private Sub RadioButtonColor2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonColor2.CheckedChanged
        ColorButtonSeting()
    End Sub

    ' ============================================================================================================================
    Private Sub RadioButtonColor3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonColor3.CheckedChanged
        ColorButtonSeting()
    End Sub

    ' ============================================================================================================================
    Private Sub RadioButtonColor4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonColor4.CheckedChanged
        ColorButtonSeting()
    End Sub

    ' ============================================================================================================================
    Private Sub RadioButtonColor5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonColor5.CheckedChanged
        ColorButtonSeting()
    End Sub

    ' ============================================================================================================================
    Private Sub RadioButtonColor6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonColor6.CheckedChanged
        ColorButtonSeting()
    End Sub

    ' ============================================================================================================================
    Private Sub RadioButtonColorCustom_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonColorCustom.CheckedChanged
        ColorButtonSeting()
    End Sub

    ' ============================================================================================================================
    Private Sub ColorButtonSeting()
        ' The custom colour controls are usable only while the custom radio button is checked; the
        ' four ARGB boxes turn Window white when usable and Control grey otherwise.
        Dim ColorCustomFlag As Boolean = RadioButtonColorCustom.Checked
        CheckBoxAutoColor.Enabled = ColorCustomFlag
        TextBoxAlpha.Enabled = ColorCustomFlag
        TextBoxRed.Enabled = ColorCustomFlag
        TextBoxGreen.Enabled = ColorCustomFlag
        TextBoxBlue.Enabled = ColorCustomFlag
        LabelAlpha.Enabled = ColorCustomFlag
        LabelCostumRed.Enabled = ColorCustomFlag
        LabelCustomGreen.Enabled = ColorCustomFlag
        LabelCustomBlue.Enabled = ColorCustomFlag
        LabelMax.Enabled = ColorCustomFlag
        LabelMin.Enabled = ColorCustomFlag
        TextBoxRedMax.Enabled = ColorCustomFlag
        TextBoxRedMin.Enabled = ColorCustomFlag
        TextBoxGreenMax.Enabled = ColorCustomFlag
        TextBoxGreenMin.Enabled = ColorCustomFlag
        TextBoxBlueMax.Enabled = ColorCustomFlag
        TextBoxBlueMin.Enabled = ColorCustomFlag
        TextBoxColorChangeStep.Enabled = ColorCustomFlag

        If ColorCustomFlag Then
            TextBoxAlpha.BackColor = Color.FromKnownColor(KnownColor.Window)
            TextBoxRed.BackColor = Color.FromKnownColor(KnownColor.Window)
            TextBoxGreen.BackColor = Color.FromKnownColor(KnownColor.Window)
            TextBoxBlue.BackColor = Color.FromKnownColor(KnownColor.Window)

            ' The custom button shows the entered colour; Val reads the leading number of each
            ' text and CInt rounds it, so "127.6" gives 128, and FromArgb needs each part from 0
            ' to 255.
            RadioButtonColorCustom.BackColor = Color.FromArgb(
                CInt(Val(TextBoxAlpha.Text)),
                CInt(Val(TextBoxRed.Text)),
                CInt(Val(TextBoxGreen.Text)),
                CInt(Val(TextBoxBlue.Text)))
        Else
            TextBoxAlpha.BackColor = Color.FromKnownColor(KnownColor.Control)
            TextBoxRed.BackColor = Color.FromKnownColor(KnownColor.Control)
            TextBoxGreen.BackColor = Color.FromKnownColor(KnownColor.Control)
            TextBoxBlue.BackColor = Color.FromKnownColor(KnownColor.Control)
        End If

        ' The max, min and step boxes look active only when custom colour and auto colour are both
        ' on, while their Enabled state follows the custom button alone.
        If ColorCustomFlag And CheckBoxAutoColor.Checked Then
            TextBoxRedMax.BackColor = Color.FromKnownColor(KnownColor.Window)
            TextBoxRedMin.BackColor = Color.FromKnownColor(KnownColor.Window)
            TextBoxGreenMax.BackColor = Color.FromKnownColor(KnownColor.Window)
            TextBoxGreenMin.BackColor = Color.FromKnownColor(KnownColor.Window)
            TextBoxBlueMax.BackColor = Color.FromKnownColor(KnownColor.Window)
            TextBoxBlueMin.BackColor = Color.FromKnownColor(KnownColor.Window)
            TextBoxColorChangeStep.BackColor = Color.FromKnownColor(KnownColor.Window)
        Else
            TextBoxRedMax.BackColor = Color.FromKnownColor(KnownColor.Control)
            TextBoxRedMin.BackColor = Color.FromKnownColor(KnownColor.Control)
            TextBoxGreenMax.BackColor = Color.FromKnownColor(KnownColor.Control)
            TextBoxGreenMin.BackColor = Color.FromKnownColor(KnownColor.Control)
            TextBoxBlueMax.BackColor = Color.FromKnownColor(KnownColor.Control)
            TextBoxBlueMin.BackColor = Color.FromKnownColor(KnownColor.Control)
            TextBoxColorChangeStep.BackColor = Color.FromKnownColor(KnownColor.Control)
        End If

        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub TextBoxAlpha_Leave(sender As Object, e As EventArgs) Handles TextBoxAlpha.Leave
        ' The same 0 to 255 rule applies, so a value above 255 is held at 255 here and in each
        ' colour box below, and the Min and Max boxes keep the drawing's colours in range too.
        If Val(TextBoxAlpha.Text) > 255 Then TextBoxAlpha.Text = "255"
        ' Repaints the custom button with the capped alpha, so "300" is turned into "255" before
        ' FromArgb reads it.
        RadioButtonColorCustom.BackColor = Color.FromArgb(
            CInt(Val(TextBoxAlpha.Text)),
            CInt(Val(TextBoxRed.Text)),
            CInt(Val(TextBoxGreen.Text)),
            CInt(Val(TextBoxBlue.Text)))
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub TextBoxRed_Leave(sender As Object, e As EventArgs) Handles TextBoxRed.Leave
        ' Red is capped the same way and the custom button is repainted from all four boxes.
        If Val(TextBoxRed.Text) > 255 Then TextBoxRed.Text = "255"
        RadioButtonColorCustom.BackColor = Color.FromArgb(
             CInt(Val(TextBoxAlpha.Text)),
             CInt(Val(TextBoxRed.Text)),
             CInt(Val(TextBoxGreen.Text)),
             CInt(Val(TextBoxBlue.Text)))
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub TextBoxGreen_Leave(sender As Object, e As EventArgs) Handles TextBoxGreen.Leave
        ' Green is capped and the custom button repainted in the same way.
        If Val(TextBoxGreen.Text) > 255 Then TextBoxGreen.Text = "255"
        RadioButtonColorCustom.BackColor = Color.FromArgb(
            CInt(Val(TextBoxAlpha.Text)),
            CInt(Val(TextBoxRed.Text)),
            CInt(Val(TextBoxGreen.Text)),
            CInt(Val(TextBoxBlue.Text)))
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub TextBoxBlue_Leave(sender As Object, e As EventArgs) Handles TextBoxBlue.Leave
        ' Blue is capped and the custom button repainted in the same way.
        If Val(TextBoxBlue.Text) > 255 Then TextBoxBlue.Text = "255"
        RadioButtonColorCustom.BackColor = Color.FromArgb(
            CInt(Val(TextBoxAlpha.Text)),
            CInt(Val(TextBoxRed.Text)),
            CInt(Val(TextBoxGreen.Text)),
            CInt(Val(TextBoxBlue.Text)))
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub TextBoxRedMax_Leave(sender As Object, e As EventArgs) Handles TextBoxRedMax.Leave
        ' The max and min boxes are only capped at 255; nothing is repainted from them here.
        If Val(TextBoxRedMax.Text) > 255 Then TextBoxRedMax.Text = "255"
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub TextBoxRedMin_Leave(sender As Object, e As EventArgs) Handles TextBoxRedMin.Leave
        If Val(TextBoxRedMin.Text) > 255 Then TextBoxRedMin.Text = "255"
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub TextBoxGreenMax_Leave(sender As Object, e As EventArgs) Handles TextBoxGreenMax.Leave
        If Val(TextBoxGreenMax.Text) > 255 Then TextBoxGreenMax.Text = "255"
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub TextBoxGreenMin_Leave(sender As Object, e As EventArgs) Handles TextBoxGreenMin.Leave
        If Val(TextBoxGreenMin.Text) > 255 Then TextBoxGreenMin.Text = "255"
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub TextBoxBlueMax_Leave(sender As Object, e As EventArgs) Handles TextBoxBlueMax.Leave
        If Val(TextBoxBlueMax.Text) > 255 Then TextBoxBlueMax.Text = "255"
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub TextBoxBlueMin_Leave(sender As Object, e As EventArgs) Handles TextBoxBlueMin.Leave
        If Val(TextBoxBlueMin.Text) > 255 Then TextBoxBlueMin.Text = "255"
        ButtonClose.Select()
    End Sub

    ' ============================================================================================================================
    Private Sub TextBoxColorChangeStep_Leave(sender As Object, e As EventArgs) Handles TextBoxColorChangeStep.Leave
        ' The step box only hands focus on; its text is kept as entered.
        ButtonClose.Select()
    End Sub

End Class
