' Captures the drawing area to PNG files and runs an automatic sweep that redraws the graph for a
' range of values of one input. ImageSave copies the canvas off the screen and saves it. The file
' goes either to the desktop, named from the current inputs, or to the image data folder with a
' numbered name. ButtonAutoValueRun_Click steps Rc, Rm, Rd or the color change step from Start to
' End, clicks ButtonStart for each value and can save each picture. The mode radio buttons set
' AutoValueRunMode and pass through AutoValuRunCommonProcess, which highlights the swept box and
' enables the sweep controls. The remaining handlers save option flags to My.Settings and switch
' window width or mouse pointer.
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hozonsaki picks the target: "Out" writes to the desktop, or to its
    ''' HypoTrochoidGraph_DrawData subfolder when that exists, and "In" writes to
    ''' ModuleInitialize.ImageDataPathName. Any other value shows a message and ends the program.
    ''' The image is a screen grab, not a render of the graph, so whatever is on screen over the
    ''' canvas at that moment ends up in the file.
    ''' </summary>
    Private Sub ImageSave(CallModule As String, Hozonsaki As String)
        '-------------------------------------------------------------------------------
        '　機能：イメージファイル保存
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Moving focus away first also keeps a text caret or highlighted input out of the screen
        ' grab taken below.
        ButtonClose.Select() '指定ボタンにフォーカスを設定、パラメータ入力枠内の数字が反転して表示されるのを避ける為

        ' The camera icon sits over the canvas, so it is hidden for the capture and shown again
        ' once the file is written.
        PictureBoxCamera.Visible = False
        Me.Refresh()                            'ここを入れないとカメラマークがそのまま写ってしまう

        ' The grab is taken in screen coordinates, so the form's outer left and top are shifted by
        ' fixed border and title bar offsets to reach the canvas corner, for example a form at
        ' Left 100 starts the copy at X 121 and Top 200 at Y 244.
        Dim ClientIchiX As Integer = Me.Left + 20 + 1                       'インフォームのX左上座からの差の補正
        Dim CLientIchiY As Integer = Me.Top + 43 + 1                        'インフォームのY左上座からの差の補正

        ' The canvas is twice the half size, less 2 pixels, presumably to drop its edge, for
        ' example CanvasHalfSizeWidth 300 gives a 598 pixel wide image.
        Dim WidthSize As Integer = (CanvasHalfSizeWidth * 2) - 2
        Dim HeightSize As Integer = (CanvasHalfSizeHeight * 2) - 2
        Dim DirectoryPath As String = ""
        Dim FileName As String = ""
        Dim Title As String = ""
        Select Case Hozonsaki
            Case "Out"
                DirectoryPath = Environment.GetEnvironmentVariable("UserProfile") & "\DeskTop"
                If System.IO.Directory.Exists(DirectoryPath & "\HypoTrochoidGraph_DrawData") = True Then
                    DirectoryPath = Environment.GetEnvironmentVariable("UserProfile") & "\DeskTop\HypoTrochoidGraph_DrawData"
                End If

                ' The title joins ProgramTitle, the three input values separated by underscores,
                ' ComputerName, UserName and the current time as yyyyMMdd and HHmmss. Its time
                ' part keeps names from runs in different seconds apart.
                Title = ProgramTitle & " " & TextBoxRc.Text & "_" & TextBoxRm.Text & "_" & TextBoxRd.Text & " " & ComputerName & " " & UserName & " " & Format(Now, "yyyyMMdd") & " " & Format(Now, "HHmmss")
                ' During an auto run the swept input and its current value are appended again, so
                ' a sweep's files sort by that value within a run.
                If AutoValueRunFLag = True Then
                    Select Case AutoValueRunMode
                        Case "Rc"
                            FileName = Title & " Rc_" & TextBoxRc.Text & ".png"
                        Case "Rm"
                            FileName = Title & " Rm_" & TextBoxRm.Text & ".png"
                        Case "Rd"
                            FileName = Title & " Rd_" & TextBoxRd.Text & ".png"
                        Case "CCS"
                            FileName = Title & " ColorChangeStep_" & TextBoxColorChangeStep.Text & ".png"
                        ' An unknown mode shows a message and End stops the whole application at
                        ' once.
                        Case Else
                            MsgBox("AutoValueRunMode Error!  Line number 1679")
                            End
                    End Select
                Else
                    FileName = Title & ".png"
                End If
            Case "In"
                DirectoryPath = ModuleInitialize.ImageDataPathName
                ' Repeated saves with the same Bangou overwrite the same file, for example Bangou
                ' 3 always writes ImageData3.png.
                FileName = "ImageData" & Bangou & ".png"
            Case Else
                MsgBox("Image save path Error!  Line number 1694")
                End
        End Select

        ' ビットマップクラスのオブジェクトを生成
        Dim bitObj As New Bitmap(WidthSize, HeightSize)

        'Graphicsクラスを生成し、bitObjを描画対象とする
        Dim grp As Graphics = Graphics.FromImage(bitObj)

        'bitObjに描く
        Me.TopMost = True                                              'インフォームを最前面にする
        ' CopyFromScreen reads whatever pixels are visible, which is why the form is made topmost
        ' just before it and released right after. Disposing the Graphics here leaves the bitmap
        ' ready to be placed on the clipboard.
        grp.CopyFromScreen(New Point(ClientIchiX, CLientIchiY), New Point(0, 0), bitObj.Size)
        grp.Dispose()
        Me.TopMost = False

        'クリップボードにセットする
        Clipboard.SetImage(bitObj)
        ' The bitmap is placed on the clipboard and then read back to save, so after each save the
        ' picture is also left on the clipboard for pasting. GetFullPath turns the joined folder
        ' and name into one absolute path.
        Clipboard.GetImage.Save(IO.Path.GetFullPath(DirectoryPath & "\" & FileName), System.Drawing.Imaging.ImageFormat.Png)

        PictureBoxCamera.Visible = True

        ' A 200 ms lime flash of the camera icon confirms the save. Refresh is needed so the color
        ' shows before Sleep blocks the UI thread.
        PictureBoxCamera.BackColor = Color.Lime
        Me.Refresh()
        System.Threading.Thread.Sleep(200)
        PictureBoxCamera.BackColor = SystemColors.Control

    End Sub

    Private Sub PictureBoxCamera_Click(sender As Object, e As EventArgs) Handles PictureBoxCamera.Click
        '-------------------------------------------------------------------------------
        '　機能：イメージファイル書込保存処理
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' The click always saves to the desktop target and takes the naming rules from the current
        ' auto run mode.
        ImageSave(ThisMethodName, "Out")

    End Sub

    Private Sub TextBoxRc_TextChanged(sender As Object, e As EventArgs) Handles TextBoxRc.TextChanged
        '-------------------------------------------------------------------------------
        '　機能：Rc入力チェック
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Each parameter box shares one check, so any edit updates whether Start can be pressed.
        JikkouKakunin(ThisMethodName)

    End Sub

    Private Sub TextBoxRm_TextChanged(sender As Object, e As EventArgs) Handles TextBoxRm.TextChanged
        '-------------------------------------------------------------------------------
        '　機能：Rm入力チェック
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        JikkouKakunin(ThisMethodName)

    End Sub

    Private Sub TextBoxRd_TextChanged(sender As Object, e As EventArgs) Handles TextBoxRd.TextChanged
        '-------------------------------------------------------------------------------
        '　機能：Rd入力チェック
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        JikkouKakunin(ThisMethodName)

    End Sub

    Private Sub TextBoxStep_TextChanged(sender As Object, e As EventArgs) Handles TextBoxStep.TextChanged
        '-------------------------------------------------------------------------------
        '　機能：Step入力チェック
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        JikkouKakunin(ThisMethodName)

    End Sub

    Private Sub TextBoxCount_TextChanged(sender As Object, e As EventArgs) Handles TextBoxCount.TextChanged
        '-------------------------------------------------------------------------------
        '　機能：Count入力チェック
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Val gives 0 for empty or non-numeric text too, so such text in Count is replaced by
        ' Integer.MaxValue. Writing Text raises this event again, but then Val is no longer zero
        ' and the check runs once more.
        If Val(TextBoxCount.Text) = 0 Then
            TextBoxCount.Text = Integer.MaxValue.ToString
        End If

        JikkouKakunin(ThisMethodName)

    End Sub

    ''' <summary>
    ''' Called on every edit of a parameter box. It clears any convergence marking left on the
    ''' checkbox and hides the tick count, then enables Start only when all five boxes are
    ''' non-empty. It does not check that the text is numeric.
    ''' </summary>
    Private Sub JikkouKakunin(CallModule As String)
        '-------------------------------------------------------------------------------
        '　機能：入力チェック
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        CheckBoxConvergenceStop.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        CheckBoxConvergenceStop.Text = "Convergence stop"
        LabelTickCount.Visible = False

        ' For example clearing TextBoxStep greys Start and disables it, and retyping any character
        ' makes it green and enabled again.
        If TextBoxRc.Text <> "" And TextBoxRm.Text <> "" And TextBoxRd.Text <> "" And TextBoxStep.Text <> "" And TextBoxCount.Text <> "" Then
            ButtonStart.BackColor = Color.GreenYellow
            ButtonStart.Enabled = True
        Else
            ButtonStart.BackColor = SystemColors.Control
            ButtonStart.Enabled = False

        End If
    End Sub

    Private Sub ButtonAutoValueRun_Click(sender As Object, e As EventArgs) Handles ButtonAutoValueRun.Click
        '-------------------------------------------------------------------------------
        '　機能：オートバリューラントリガー
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' The range typed by the user is saved before Step is normalised below, so the stored Step
        ' keeps its typed sign.
        My.Settings("AutoValueStart") = TextBoxAutoValueStart.Text
        My.Settings("AutoValueEnd") = TextBoxAutoValueEnd.Text
        My.Settings("AutoValueStep") = TextBoxAutoValueStep.Text
        My.Settings.Save()

        Dim ValueRunModeString As String = ""

        ' ForCnt becomes the number of values in the sweep, for example Start 100, End 50 and
        ' typed Step 5 give Step -5 and the values 100, 95 down to 50, so ForCnt is 11.
        Dim ForCnt As Integer = 0
        Dim DoCnt As Integer = 0                                  '実行回数
        Dim CancelFlag As Boolean = False
        Dim DoCount As Integer = 0


        Dim StartValue As Integer = CInt(Val(TextBoxAutoValueStart.Text))
        Dim EndValue As Integer = CInt(Val(TextBoxAutoValueEnd.Text))
        ' Step takes the sign that leads from Start to End, whatever sign was typed, and a zero
        ' step is raised to 1, so the sweep always reaches End.
        Dim StepValue As Integer = If(EndValue < StartValue, -1, 1) * Math.Max(Math.Abs(CInt(Val(TextBoxAutoValueStep.Text))), 1)
        ' The loop only counts the values so that the progress display can show how many are left.
        For DoCnt = StartValue To EndValue Step StepValue
            ForCnt = ForCnt + 1
        Next

        ' The swept input's text is kept so it can be put back after a completed sweep. The CCS
        ' mode is not stored here.
        Select Case AutoValueRunMode
            Case "Rc"
                ValueRunModeString = TextBoxRc.Text
            Case "Rm"
                ValueRunModeString = TextBoxRm.Text
            Case "Rd"
                ValueRunModeString = TextBoxRd.Text
        End Select

        ' The loop below reads Step from this text box.
        TextBoxAutoValueStep.Text = StepValue.ToString
        ' PerformClick only raises Click on a button that can be selected, and
        ' AutoValuRunCommonProcess disables Start while a mode is active, so it is re-enabled
        ' before the loop clicks it.
        ButtonStart.Enabled = True

        Dim ProgressGraph As String

        ' Each pass runs the full range once, and with the repeat checkbox ticked the passes
        ' continue until StopFlag is set.
        Do
            ' DoCount restarts at the value count on each pass and drops by one per value, so the
            ' progress text shows what remains, for example 11, 10 and so on down to 1.
            DoCount = ForCnt

            ' Start, End and Step are read back from the text boxes on every pass, so the
            ' normalised Step written above is the one used.
            Dim PassStart As Integer = CInt(Val(TextBoxAutoValueStart.Text))
            Dim PassEnd As Integer = CInt(Val(TextBoxAutoValueEnd.Text))
            Dim PassStep As Integer = CInt(Val(TextBoxAutoValueStep.Text))
            For DoCnt = PassStart To PassEnd Step PassStep

                ' The progress text built from the remaining count goes into the window title for
                ' this value.
                ProgressGraph = FunctionProgressGraph.FuncProgressGraph(ThisMethodName, DoCount.ToString)
                Me.Text = DialogTitle & "  " & ProgressGraph

                Select Case AutoValueRunMode
                    Case "Rc"
                        TextBoxRc.Text = (DoCnt).ToString
                    Case "Rm"
                        TextBoxRm.Text = (DoCnt).ToString
                    Case "Rd"
                        TextBoxRd.Text = (DoCnt).ToString
                    Case "CCS"
                        TextBoxColorChangeStep.Text = (DoCnt).ToString
                    Case Else
                        MsgBox("AutoValueRunMode Error!  Line number 1849")
                        End
                End Select

                ' The value has just been written into its box, and PerformClick raises Start's
                ' Click handler and returns only after that handler returns. A drawing done in
                ' that handler is on screen before the optional save below.
                ButtonStart.PerformClick()

                ' CancelFlag is set after the first pass, so with repeat on, images are saved only
                ' during the first pass.
                If CheckBoxAutoValueCamera.Checked = True And CancelFlag = False Then       'オートバリューrunでカメラフラグオン時の書込ロジック、キャンセル時は書込されないが、写真撮影のダイアログが出ないのはＯＫとする
                    ImageSave(ThisMethodName, "Out")
                End If
                '------------------------------------------------------ 停止後の短時間ブランクで進捗状態文言が表示されないので点滅させる
                System.Threading.Thread.Sleep(200)
                Me.Text = DialogTitle
                System.Threading.Thread.Sleep(200)
                Me.Text = DialogTitle & "  " & ProgressGraph
                System.Threading.Thread.Sleep(200)
                Me.Text = DialogTitle
                System.Threading.Thread.Sleep(200)
                Me.Text = DialogTitle & "  " & ProgressGraph
                System.Threading.Thread.Sleep(200)
                Me.Text = DialogTitle

                ' After a stop the buttons are put back to the idle state here, with Start green
                ' and Stop greyed, and the For is left. The Exit Do after Next then ends the
                ' repeat loop as well.
                If StopFlag = True Then
                    MsgBox("Stop 1837")
                    ButtonStop.Enabled = False
                    ButtonStop.BackColor = Color.FromKnownColor(KnownColor.Control)
                    ButtonStart.BackColor = Color.GreenYellow
                    ButtonStart.Enabled = True
                    ButtonClear.BackColor = Color.FromKnownColor(KnownColor.Control)
                    ButtonClear.Enabled = True
                    ButtonClose.Select()
                    Exit For
                End If

                If StopFlag Then
                    Exit For
                End If
                ' DoCount goes down only after a value completes, so a stopped run keeps the count
                ' of the value it stopped on.
                DoCount = DoCount - 1
            Next

            If StopFlag Then
                Exit Do
            End If
            ' From here every later pass runs without saving images.
            CancelFlag = True
        Loop While CheckBoxAutoValueRepeat.Checked = True

        ' The swept input is only restored after a sweep that ended without a stop. After a stop,
        ' the last value swept stays in its box.
        If StopFlag = False Then
            Select Case AutoValueRunMode
                Case "Rc"
                    TextBoxRc.Text = ValueRunModeString
                Case "Rm"
                    TextBoxRm.Text = ValueRunModeString
                Case "Rd"
                    TextBoxRd.Text = ValueRunModeString
            End Select

            ' With automatic width on outside full screen, the form goes back to its normal width.
            ' In full screen with auto run and inversion on, the background is left as it is, and
            ' otherwise it is reset.
            If AutoWidthFlag = True And FullScreenFlag = False Then
                Me.Width = FormMainWidthNormal
                Me.BackColor = Color.FromKnownColor(KnownColor.Control)
                PictureBoxSizeChangeRightTurquoise.Visible = True
                PictureBoxSizeChangeRightTurquoise_Black.Visible = False
            Else
                If FullScreenFlag = True And AutoValueRunFLag = True And InversionFlag = True Then
                Else
                    Me.BackColor = Color.FromKnownColor(KnownColor.Control)
                    PictureBoxSizeChangeRightTurquoise.Visible = True
                    PictureBoxSizeChangeRightTurquoise_Black.Visible = False
                End If
            End If

            ' Checking Cancel raises RadioButtonCancel_CheckedChanged. That handler sets the mode
            ' to "Cancel" and, through AutoValuRunCommonProcess, disables the sweep controls and
            ' turns Start green again.
            RadioButtonCancel.Checked = True                                         'これを起こすときに、オートバリューラン背景表示、ボタン、テキストの有効無効がつくのでイベントで処理しているのでループの実行中では無く最後に行う。

        End If
    End Sub

    Private Sub RadioButtonRc_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonRc.CheckedChanged
        '-------------------------------------------------------------------------------
        '　機能：オートバリューラン開始処理
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Leaving a mode raises this event too; only checking it fills in the range.
        If Not RadioButtonRc.Checked Then Exit Sub

        ' Any empty parameter box turns the mode back to Cancel and greys out Start instead of
        ' starting a sweep setup.
        If _
            (TextBoxRc.Text = "") Or
            (TextBoxRm.Text = "") Or
            (TextBoxRd.Text = "") _
            Then
            RadioButtonCancel.Checked = True
            ButtonStart.BackColor = Color.FromKnownColor(KnownColor.Control)
            ButtonStart.Enabled = False
        Else
            AutoValueRunMode = "Rc"

            ' Default range: from the current value down to half of it, in steps of a tenth of
            ' that half. For example Rc 125 gives End Int(62.5) = 62 and Step Int(-6.2) = -7,
            ' because Int rounds toward negative infinity.
            TextBoxAutoValueStart.Text = TextBoxRc.Text
            TextBoxAutoValueEnd.Text = Int(Val(TextBoxRc.Text) / 2).ToString
            TextBoxAutoValueStep.Text = Int(Val(TextBoxAutoValueEnd.Text) / 10 * -1).ToString
            ' Setting Count to "0" fires TextBoxCount_TextChanged, which replaces it with
            ' Integer.MaxValue.
            TextBoxCount.Text = "0"
            AutoValuRunCommonProcess(ThisMethodName, AutoValueRunMode)
        End If

    End Sub

    Private Sub RadioButtonRm_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonRm.CheckedChanged
        '-------------------------------------------------------------------------------
        '　機能：オートバリューラン開始処理
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        If Not RadioButtonRm.Checked Then Exit Sub

        If _
            (TextBoxRc.Text = "") Or
            (TextBoxRm.Text = "") Or
            (TextBoxRd.Text = "") _
            Then
            RadioButtonCancel.Checked = True
            ButtonStart.BackColor = Color.FromKnownColor(KnownColor.Control)
            ButtonStart.Enabled = False
        Else
            AutoValueRunMode = "Rm"

            ' Same default range as the Rc handler, taken from Rm, for example Rm 80 gives End 40
            ' and Step -4.
            TextBoxAutoValueStart.Text = TextBoxRm.Text
            TextBoxAutoValueEnd.Text = Int(Val(TextBoxRm.Text) / 2).ToString
            TextBoxAutoValueStep.Text = Int(Val(TextBoxAutoValueEnd.Text) / 10 * -1).ToString
            TextBoxCount.Text = "0"
            AutoValuRunCommonProcess(ThisMethodName, AutoValueRunMode)
        End If
    End Sub

    Private Sub RadioButtonRd_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonRd.CheckedChanged
        '-------------------------------------------------------------------------------
        '　機能：オートバリューラン開始処理
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        If Not RadioButtonRd.Checked Then Exit Sub

        If _
            (TextBoxRc.Text = "") Or
            (TextBoxRm.Text = "") Or
            (TextBoxRd.Text = "") _
            Then
            RadioButtonCancel.Checked = True
            ButtonStart.BackColor = Color.FromKnownColor(KnownColor.Control)
            ButtonStart.Enabled = False
        Else
            AutoValueRunMode = "Rd"

            ' Same default range as the Rc handler, taken from Rd, for example Rd 30 gives End 15
            ' and Step Int(-1.5) = -2.
            TextBoxAutoValueStart.Text = TextBoxRd.Text
            TextBoxAutoValueEnd.Text = Int(Val(TextBoxRd.Text) / 2).ToString
            TextBoxAutoValueStep.Text = Int(Val(TextBoxAutoValueEnd.Text) / 10 * -1).ToString
            TextBoxCount.Text = "0"
            AutoValuRunCommonProcess(ThisMethodName, AutoValueRunMode)
        End If
    End Sub

    Private Sub RadioButtonCCS_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCCS.CheckedChanged
        '-------------------------------------------------------------------------------
        '　機能：オートバリューラン開始処理
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' Unlike the Rc, Rm and Rd handlers, this one does not check for empty boxes or fill in a
        ' default range. The current Start, End and Step are kept.
        AutoValueRunMode = "CCS"

        AutoValuRunCommonProcess(ThisMethodName, AutoValueRunMode)

    End Sub

    Private Sub RadioButtonCancel_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCancel.CheckedChanged
        '-------------------------------------------------------------------------------
        '　機能：オートバリューラン開始処理
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' This handler has no Checked test, so the mode is set to "Cancel" whenever the event
        ' fires.
        AutoValueRunMode = "Cancel"

        AutoValuRunCommonProcess(ThisMethodName, AutoValueRunMode)

    End Sub

    ''' <summary>
    ''' The Select reads the AutoValueRunMode field, not the parameter passed in, and every caller
    ''' shown passes that same field. Any mode apart from the four sweep modes and "Cancel" shows a
    ''' message and ends the program.
    ''' </summary>
    Private Sub AutoValuRunCommonProcess(CallModule As String, AutoValueRunModeValue As String)
        '-------------------------------------------------------------------------------
        '　機能：オートバリューラン共通処理
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' All four boxes are reset first, so only the box of the current mode stays pink.
        TextBoxRc.BackColor = Color.FromKnownColor(KnownColor.Window)
        TextBoxRm.BackColor = Color.FromKnownColor(KnownColor.Window)
        TextBoxRd.BackColor = Color.FromKnownColor(KnownColor.Window)
        TextBoxColorChangeStep.BackColor = Color.FromKnownColor(KnownColor.Window)

        Select Case AutoValueRunMode
            Case "Rc"
                AutoValueRunFLag = True
                TextBoxRc.BackColor = Color.HotPink
            Case "Rm"
                AutoValueRunFLag = True
                TextBoxRm.BackColor = Color.HotPink
            Case "Rd"
                AutoValueRunFLag = True
                TextBoxRd.BackColor = Color.HotPink
            Case "CCS"
                AutoValueRunFLag = True
                TextBoxColorChangeStep.BackColor = Color.HotPink
            Case "Cancel"
                AutoValueRunFLag = False
            Case Else
                MsgBox("AutoValueRunMode Error!  Line number 2047")
                End
        End Select

        ' AutoValueRunFLag sets all sweep inputs, checkboxes and the run button on or off
        ' together.
        LabelAutoValueStart.Enabled = AutoValueRunFLag
        LabelAutoValueEnd.Enabled = AutoValueRunFLag
        LabelAutoValueStep.Enabled = AutoValueRunFLag
        TextBoxAutoValueStart.Enabled = AutoValueRunFLag
        TextBoxAutoValueEnd.Enabled = AutoValueRunFLag
        TextBoxAutoValueStep.Enabled = AutoValueRunFLag
        CheckBoxAutoValueCamera.Enabled = AutoValueRunFLag
        CheckBoxAutoValueRepeat.Enabled = AutoValueRunFLag
        ButtonAutoValueRun.Enabled = AutoValueRunFLag

        ' Start and the run button swap roles: in a sweep mode only the run button is green, and
        ' on Cancel only Start is.
        If AutoValueRunFLag = True Then
            ButtonStart.BackColor = Color.FromKnownColor(KnownColor.Control)
            ButtonStart.Enabled = False
            ButtonAutoValueRun.BackColor = Color.GreenYellow
        Else
            ButtonStart.BackColor = Color.GreenYellow
            ButtonStart.Enabled = True
            ButtonAutoValueRun.BackColor = Color.FromKnownColor(KnownColor.Control)
        End If

        ButtonClose.Select() '指定ボタンにフォーカスを設定、パラメータ入力枠内の数字が反転して表示されるのを避ける為

    End Sub

    Private Sub CheckBoxAutoValueCamera_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoValueCamera.CheckedChanged
        '-------------------------------------------------------------------------------
        '　機能：画面イメージファイル出力フラグ設定
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        AutoValueCameraFlag = CheckBoxAutoValueCamera.Checked
        ' Each option checkbox saves its flag to My.Settings as soon as it changes.
        My.Settings("AutoValueCameraFlag") = AutoValueCameraFlag
        My.Settings.Save()
        ButtonClose.Select() '指定ボタンにフォーカスを設定、パラメータ入力枠内の数字が反転して表示されるのを避ける為
    End Sub

    Private Sub CheckBoxAutoValueRepeat_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAutoValueRepeat.CheckedChanged
        '-------------------------------------------------------------------------------
        '　機能：連続実行設定
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        AutoValueRepeatFlag = CheckBoxAutoValueRepeat.Checked
        My.Settings("AutoValueRepeatFlag") = AutoValueRepeatFlag
        My.Settings.Save()
        ButtonClose.Select() '指定ボタンにフォーカスを設定、パラメータ入力枠内の数字が反転して表示されるのを避ける為
    End Sub

    Private Sub CheckBoxInversion_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxInversion.CheckedChanged
        '-------------------------------------------------------------------------------
        '　機能：色反転フラグ設定
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        InversionFlag = CheckBoxInversion.Checked
        My.Settings("InversionFlag") = InversionFlag
        My.Settings.Save()

        ButtonClose.Select() '指定ボタンにフォーカスを設定、パラメータ入力枠内の数字が反転して表示されるのを避ける為
    End Sub

    Private Sub CheckBoxFullScreen_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxFullScreen.CheckedChanged
        '-------------------------------------------------------------------------------
        '　機能：フルスクリーンフラグ設定
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        FullScreenFlag = CheckBoxFullScreen.Checked
        My.Settings("FullScreenFlag") = FullScreenFlag
        My.Settings.Save()

        ' Full screen maximizes the form and enables the height adjust input, which is disabled
        ' again at normal size.
        If CheckBoxFullScreen.Checked Then
            Me.WindowState = FormWindowState.Maximized
            LabelAdjust.Enabled = True
            TextBoxAdjust.Enabled = True
        Else
            Me.WindowState = FormWindowState.Normal
            LabelAdjust.Enabled = False
            TextBoxAdjust.Enabled = False
        End If

        ButtonClose.Select() '指定ボタンにフォーカスを設定、パラメータ入力枠内の数字が反転して表示されるのを避ける為
    End Sub

    Private Sub PictureBoxSizeChangeRightTurquoise_Click(sender As Object, e As EventArgs) Handles PictureBoxSizeChangeRightTurquoise.Click
        '-------------------------------------------------------------------------------
        '　機能：ウインドウサイズ変更処理
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' FormMainWidthChange chooses what to do from the form's current width, and Refresh
        ' redraws the form at once.
        FormMainWidthChange(ThisMethodName, "Control")
        Me.Refresh()

    End Sub

    Private Sub PictureBoxSizeChangeRightTurquoise_DoubleClick(sender As Object, e As EventArgs) Handles PictureBoxSizeChangeRightTurquoise.DoubleClick
        '-------------------------------------------------------------------------------
        '　機能：オプション構成ボタン
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        ' A double click sets CheckBoxOptionFlag, and the pink Close button shows that the flag is
        ' on.
        CheckBoxOptionFlag = True
        ButtonClose.BackColor = Color.Pink
    End Sub

    Private Sub PictureBoxSizeChangeRightTurquoise_Black_Click(sender As Object, e As EventArgs) Handles PictureBoxSizeChangeRightTurquoise_Black.Click
        '-------------------------------------------------------------------------------
        '　機能：ウインドウサイズ変更処理
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        FormMainWidthChange(ThisMethodName, "Black")
    End Sub

    Private Sub PictureBoxSizeChangeRightTurquoise_Black_DoubleClick(sender As Object, e As EventArgs) Handles PictureBoxSizeChangeRightTurquoise_Black.DoubleClick

        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodBase.GetCurrentMethod.Name

        CheckBoxOptionFlag = True
        ButtonClose.BackColor = Color.Pink

    End Sub

    ''' <summary>
    ''' Select Case takes the first matching case in order, so a width equal to both
    ''' FormMainWidthImageOnly and FormMainWidthNormal would take the first branch. Any other width,
    ''' or a full width outside full screen, shows a message and ends the program.
    ''' </summary>
    Private Sub FormMainWidthChange(CallModule As String, ClickBackColor As String)
        '-------------------------------------------------------------------------------
        '　機能：フォームメインウインドウ幅設定
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Select Case Me.Width        'フォームの幅の状態により処理を分ける

            ' From image only width, the form returns to normal width with the default background
            ' and the turquoise toggle.
            Case FormMainWidthImageOnly
                Me.Width = FormMainWidthNormal
                Me.BackColor = Color.FromKnownColor(KnownColor.Control)
                PictureBoxSizeChangeRightTurquoise.Visible = True
                PictureBoxSizeChangeRightTurquoise_Black.Visible = False
                LabelAgencyFentevan.Visible = True

            Case FormMainWidthNormal
                LabelAgencyFentevan.Visible = True

            ' From full width in full screen, the window leaves maximized state and returns to
            ' normal size. The canvas half sizes go back to their normal values, and the graph box
            ' is resized to twice those values.
            Case Is >= FormMainWidthFull

                If FullScreenFlag = True Then
                    Me.WindowState = FormWindowState.Normal

                    Me.Width = FormMainWidthNormal
                    Me.Height = FormMainHeightNormal

                    CanvasHalfSizeWidth = CanvasHalfSizeWidthNormal
                    CanvasHalfSizeHeight = CanvasHalfSizeHeightNormal

                    Me.BackColor = Color.FromKnownColor(KnownColor.Control)
                    PictureBoxSizeChangeRightTurquoise.Visible = True
                    PictureBoxSizeChangeRightTurquoise_Black.Visible = False

                    ' Both toggles are brought in front of the resized graph box so they can still
                    ' be clicked.
                    PictureBoxSizeChangeRightTurquoise.BringToFront()
                    PictureBoxSizeChangeRightTurquoise_Black.BringToFront()

                    PictureBoxGraph.Width = CanvasHalfSizeWidth * 2
                    PictureBoxGraph.Height = CanvasHalfSizeHeight * 2

                    LabelAgencyFentevan.Visible = True
                Else
                    MsgBox("WindowsSizeMode Error!  Line 2194")
                    End
                End If

            Case Else
                MsgBox("WindowsSizeMode Error!  Line 2202")
                End
        End Select

    End Sub

    Private Sub FormMain_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd
        '-------------------------------------------------------------------------------
        '　機能：ウインドウ位置保存
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------

        My.Settings(Me.Name & "_Left") = Me.Left
        ' The position is stored under the form's Name plus "_Left" or "_Top", and only when a
        ' resize or move ends.
        My.Settings(Me.Name & "_Top") = Me.Top

    End Sub

    Private Sub FormMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        '-------------------------------------------------------------------------------
        '　機能：ウィンドウサイズ変更処理
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------

    End Sub

    Private Sub LabelValraRio_DoubleClick(sender As Object, e As EventArgs) Handles LabelAgencyFentevan.DoubleClick
        '-------------------------------------------------------------------------------
        '　機能：ログ・データ出力チェックボックス有効化
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        CheckBoxLogOut.Enabled = True
        ' A double click on the label enables the log and data output checkboxes.
        CheckBoxDataOut.Enabled = True


    End Sub

    Private Sub TextBoxAdjust_Leave(sender As Object, e As EventArgs) Handles TextBoxAdjust.Leave
        '-------------------------------------------------------------------------------
        '　機能：高さ調整値保存
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------

        My.Settings("HeightAdjust") = TextBoxAdjust.Text
        My.Settings.Save()

        ButtonClose.Select() '指定ボタンにフォーカスを設定、パラメータ入力枠内の数字が反転して表示されるのを避ける為

    End Sub

    Private Sub RadioButtonCursorPointerUnused_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCursorPointerUnused.CheckedChanged
        '-------------------------------------------------------------------------------
        '　機能：マウスポインタ設定
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        PictureBoxPointer.Visible = False
        Me.Cursor = Cursors.Default
        TempPointerName = ""
        My.Settings("CursorPointerName") = TempPointerName
        LabelDivideByTen.Visible = False

        ButtonClose.Select() '指定ボタンにフォーカスを設定、パラメータ入力枠内の数字が反転して表示されるのを避ける為

    End Sub

    Private Sub RadioButtonCursorPointerPen_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButtonCursorPointerPen.CheckedChanged
        '-------------------------------------------------------------------------------
        '　機能：マウスポインタ設定
        '　引数：なし
        '　戻値：なし
        '-------------------------------------------------------------------------------
        Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        ' The preview image is loaded from the embedded .ico resource by its manifest name, and
        ' the cursor from the As_Pen_60 resource handle.
        Dim ico As Bitmap = New Bitmap(asm.GetManifestResourceStream("AsHypoTrochoidGraph.As_Pen_32.ico"))

        PictureBoxPointer.Image = ico
        PictureBoxPointer.Visible = True
        Me.Cursor = New Cursor(My.Resources.As_Pen_60.Handle)
        ' "Pen" is stored under CursorPointerName.
        TempPointerName = "Pen"
        My.Settings("CursorPointerName") = TempPointerName
        LabelDivideByTen.Visible = True

        ButtonClose.Select() '指定ボタンにフォーカスを設定、パラメータ入力枠内の数字が反転して表示されるのを避ける為
    End Sub

End Class
