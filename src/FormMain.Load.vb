' Runs when the main form loads, and stops early if another copy of the program is already
' running. It also stops if neither a full monitor nor the form's working area can hold the normal
' window size, unless DisplaySizeNoCheckFlag is set. It then restores the saved position, checkbox
' flags and text values, and loads twenty numbered PNG thumbnails into picture boxes. If a
' required folder or file is missing, the user picks Yes to continue or No to end the program. On
' first use it also runs DataReload and records a start date, then finishes by clicking the Clear
' button.
Imports System.IO

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    Dim ThisFormName As String = ""

    Public CanvasHalfSizeWidthNormal As Integer = 401   ' キャンバスの幅の半分（奇数だと左右対称にできない）
    Public CanvasHalfSizeHeightNormal As Integer = 401  ' キャンバスの高さの半分（奇数だと上下対称にできない）
    Public CanvasHalfSizeWidthFull As Integer = 0       ' キャンバスの幅の半分（奇数だと左右対称にできない）
    Public CanvasHalfSizeHeightFull As Integer = 0      ' キャンバスの高さの半分（奇数だと上下対称にできない）
    Public CanvasHalfSizeWidth As Integer = 0           ' キャンバスの幅の半分（奇数だと左右対称にできない）
    Public CanvasHalfSizeHeight As Integer = 0          ' キャンバスの高さの半分（奇数だと上下対称にできない）

    Public FormMainWidthImageOnly As Integer = 840
    ''' <summary>
    ''' Together with FormMainHeightNormal, this is both the minimum area Load demands of some
    ''' monitor or working area and the size the window is always set to at load, e.g. 1420 x 864.
    ''' </summary>
    Public FormMainWidthNormal As Integer = 1420        ' 通常表示時の幅
    ''' <summary>
    ''' Load overwrites both Full values with the working-area size of the screen holding the form,
    ''' so these initial numbers are only placeholders until then.
    ''' </summary>
    Public FormMainWidthFull As Integer = 1420          ' 全画面表示(最大化)時の幅
    Public FormMainHeightNormal As Integer = 864        ' 通常表示時の高さ
    Public FormMainHeightFull As Integer = 864          ' 全画面表示(最大化)時の高さ

    ''' <summary>
    ''' Load first sets these from the primary screen and then immediately replaces them with the
    ''' working area of the form's own screen.
    ''' </summary>
    Public GetDisplayWidth As Integer = 0               ' 作業領域の幅
    Public GetDisplayHeight As Integer = 0              ' 作業領域の高さ
    Dim PenWaku As New System.Drawing.Pen(System.Drawing.Color.DimGray, 2)
    Dim CirclePen As New System.Drawing.Pen(System.Drawing.Color.OrangeRed, 1)
    Dim LineColor1 As New System.Drawing.Pen(System.Drawing.Color.Red, 1)
    Dim LineColor2 As New System.Drawing.Pen(System.Drawing.Color.Green, 1)
    Dim LineColor3 As New System.Drawing.Pen(System.Drawing.Color.Blue, 1)
    Dim LineColor4 As New System.Drawing.Pen(System.Drawing.Color.Lime, 1)
    Dim LineColor5 As New System.Drawing.Pen(System.Drawing.Color.Yellow, 1)
    Dim LineColor6 As New System.Drawing.Pen(System.Drawing.Color.Black, 1)
    Dim DrawCount As Integer = 1
    Dim Precision As Integer = 0
    Dim StartFlag As Boolean = False
    Dim StopFlag As Boolean = False
    Dim RefreshFlag As Boolean = False
    Dim ConvergenceStopFlag As Boolean = False
    Dim ConvergenceFlag As Boolean = False
    Dim AutoWidthFlag As Boolean = False
    ''' <summary>
    ''' Load rewrites this for each picture box as a two-digit string, so after the loop it holds
    ''' "19".
    ''' </summary>
    Public Bangou As String = "00"
    Dim DataTitle As String = ""
    Dim SaveDataTotal As String = ""
    Dim SaveData1 As String = ""
    Dim SaveData2 As String = ""
    Dim SaveData3 As String = ""
    Dim SaveData4 As String = ""
    Dim SaveData5 As String = ""
    ''' <summary>
    ''' Becomes True after the user accepts the first missing folder or file. That suppresses every
    ''' later missing-file prompt and leaves CheckBoxDataReload disabled.
    ''' </summary>
    Dim ReloadErrorFlag As Boolean = False
    Dim AutoValueRunMode As String = ""
    Dim AutoValueRunFLag As Boolean = False
    Dim AutoValueCameraFlag As Boolean = False
    Dim InversionFlag As Boolean = False
    Dim FullScreenFlag As Boolean = False
    Dim CheckBoxOptionFlag As Boolean = False
    Dim PointerFlag As Boolean = False
    Dim TempPointerName As String = ""

    Dim OverlayIndex As Integer = -1
    Dim OverlayArray(10000) As String
    Dim OverlayFlag As Boolean = False
    Dim OverlayRepeatFlag As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub FormMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '----  初期処理（Start）  ----

        ThisFormName = Me.Name
        ' Form name plus current method name, used as the caller tag passed to Initialize,
        ' FuncFolderResolution and DataReload.
        Dim ThisMethodName As String = ThisFormName & "." & System.Reflection.MethodInfo.GetCurrentMethod.Name
        Initialize(ThisMethodName)

        Dim GetDisplay As Screen
        Dim GetDisplayLeft As Integer = 0
        Dim DisplaySizeFlag As Boolean = False
        Dim TempBitmap As Bitmap
        Dim CloneBitmap As Bitmap

        ' 二重起動をチェックする
        If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
            ' The process list includes this process itself, so a count above one means another
            ' process with the same name is running; Exit Sub keeps the rest of Load from running
            ' after Close.
            MessageBox.Show("既に起動されてます。" & vbCrLf & vbCrLf & "    多重起動はできません。", DialogTitle, MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Me.Close()
            Exit Sub
        End If

        DialogMessage = ""
        LabelDisplay.Text = ""

        ' For every monitor, appends a detailed description to DialogMessage and a short one to
        ' LabelDisplay. It also tracks the smallest left edge and sets DisplaySizeFlag once any
        ' monitor's full bounds can hold the normal window size.
        For Each GetDisplay In Screen.AllScreens
            DialogMessage &= "デバイス名  :  " & GetDisplay.DeviceName & vbCrLf
            DialogMessage &= "        X , Y  :  " & GetDisplay.Bounds.X & " , " & GetDisplay.Bounds.Y & vbCrLf
            DialogMessage &= " 高さ x 幅  :  " & GetDisplay.Bounds.Height & " x " & GetDisplay.Bounds.Width & vbCrLf & vbCrLf
            If GetDisplay.Bounds.X < GetDisplayLeft Then
                GetDisplayLeft = GetDisplay.Bounds.X
            End If

            With LabelDisplay
                ' Drops the first four characters of the device name, e.g. a 12-character name
                ' keeps its last 8.
                .Text &= Microsoft.VisualBasic.Right(GetDisplay.DeviceName, (Len(GetDisplay.DeviceName) - 4)) & vbCrLf
                .Text &= "  X,Y " & GetDisplay.Bounds.X & "," & GetDisplay.Bounds.Y & vbCrLf
                .Text &= "  H,W " & GetDisplay.Bounds.Height & "," & GetDisplay.Bounds.Width & vbCrLf & vbCrLf
            End With

            ' Bounds is the whole monitor including any taskbar, so a 1920 x 1080 monitor passes
            ' the 1420 x 864 test while a 1366 x 768 one does not.
            If Not DisplaySizeFlag And FormMainHeightNormal <= GetDisplay.Bounds.Height _
                                   And FormMainWidthNormal <= GetDisplay.Bounds.Width Then
                DisplaySizeFlag = True
            End If

        Next

        ' 現在表示されているウィンドウの作業領域の幅
        GetDisplayWidth = Screen.PrimaryScreen.WorkingArea.Width
        ' 現在表示されているウィンドウの作業領域の高さ
        GetDisplayHeight = Screen.PrimaryScreen.WorkingArea.Height

        ' Using the screen that holds the form makes the Full sizes match the monitor the window
        ' actually opens on, not the primary one.
        GetDisplayWidth = Screen.GetWorkingArea(Me).Width
        GetDisplayHeight = Screen.GetWorkingArea(Me).Height

        FormMainWidthFull = GetDisplayWidth
        FormMainHeightFull = GetDisplayHeight

        ' A second chance using the working area of the form's screen, checked only if no
        ' monitor's bounds already passed.
        If Not DisplaySizeFlag And FormMainHeightNormal <= GetDisplayHeight _
                              And FormMainWidthNormal <= GetDisplayWidth Then
            DisplaySizeFlag = True
        End If

        ' The End statement terminates the program at once, so nothing after this point in Load
        ' runs when the display is too small.
        If Not DisplaySizeNoCheckFlag And Not DisplaySizeFlag Then

            DialogMessage = "現在のディスプレイの作業領域では実行できません。" & vbCrLf & vbCrLf _
                          & "    横 " & FormMainWidthNormal.ToString & "ドット" _
                          & "  高さ " & FormMainHeightNormal.ToString & "ドット 以上が必要です。"
            DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, DialogTitle)

            End

        End If

        Me.Text = DialogTitle

        ' 保存されたフォームの位置に配置する
        Me.Left = My.Settings(Me.Name & "_Left")
        Me.Top = My.Settings(Me.Name & "_Top")

        ' The size is always reset to the normal size here, whatever the saved full-screen flag
        ' says; that flag only ticks its checkbox below.
        Me.Width = FormMainWidthNormal
        Me.Height = FormMainHeightNormal

        ' Each saved flag is copied to its field and ticks the matching checkbox only when True. A
        ' False value leaves the checkbox in its designer state, and dependent inputs are enabled
        ' alongside it.
        RefreshFlag = My.Settings("RefreshFlag")
        If RefreshFlag Then CheckBoxRefresh.Checked = True
        ConvergenceStopFlag = My.Settings("ConvergenceStopFlag")
        If ConvergenceStopFlag Then
            CheckBoxConvergenceStop.Checked = True
            LabelPrecision.Enabled = True
            TextBoxPrecision.Enabled = True
            LabelDrawCountPass.Enabled = True
            TextBoxDrawCountPass.Enabled = True
        End If
        AutoWidthFlag = My.Settings("AutoWidthFlag")
        If AutoWidthFlag Then CheckBoxAutoWidth.Checked = True
        AutoValueCameraFlag = My.Settings("AutoValueCameraFlag")
        If AutoValueCameraFlag Then CheckBoxAutoValueCamera.Checked = True
        AutoValueRepeatFlag = My.Settings("AutoValueRepeatFlag")
        If AutoValueRepeatFlag Then CheckBoxAutoValueRepeat.Checked = True
        InversionFlag = My.Settings("InversionFlag")
        If InversionFlag Then CheckBoxInversion.Checked = True
        TextBoxAdjust.Text = My.Settings("HeightAdjust")
        FullScreenFlag = My.Settings("FullScreenFlag")
        If FullScreenFlag Then
            CheckBoxFullScreen.Checked = True
            LabelAdjust.Enabled = True
            TextBoxAdjust.Enabled = True
        End If
        TextBoxRc.Text = My.Settings("Rc")
        TextBoxRm.Text = My.Settings("Rm")
        TextBoxRd.Text = My.Settings("Rd")
        TextBoxStep.Text = My.Settings("DrawStep")
        TextBoxCount.Text = My.Settings("Count")
        TextBoxRefreshSpan.Text = My.Settings("RefreshSpan").ToString
        TextBoxAutoValueStart.Text = My.Settings("AutoValueStart")
        TextBoxAutoValueEnd.Text = My.Settings("AutoValueEnd")
        TextBoxAutoValueStep.Text = My.Settings("AutoValueStep")
        ' Set after the settings are restored so the refresh-span input follows the restored
        ' checkbox state.
        TextBoxRefreshSpan.Enabled = CheckBoxRefresh.Checked
        LabelRefreshCount.Enabled = CheckBoxRefresh.Checked

        ' Index i of this array pairs with image number Bangou, so box 00 shows ImageData00.png
        ' and box 19 shows ImageData19.png.
        PictureBoxArray = {PictureBox00, PictureBox01, PictureBox02, PictureBox03, PictureBox04, PictureBox05, PictureBox06, PictureBox07, PictureBox08, PictureBox09, PictureBox10, PictureBox11, PictureBox12, PictureBox13, PictureBox14, PictureBox15, PictureBox16, PictureBox17, PictureBox18, PictureBox19}

        For i = 0 To PictureBoxArray.Length - 1

            ' Str adds a leading space for positive numbers, e.g. i = 7 gives " 107", and Right
            ' keeps "07", so numbers always have two digits.
            Bangou = Microsoft.VisualBasic.Right(Str(100 + i), 2)
            AddHandler PictureBoxArray(i).Click, AddressOf PictureBoxArrayUpdate_Click

            ' カレントパスにフォルダーがあるか確認を行う
            If Not ReloadErrorFlag And Not Directory.Exists(ImageDataPathName) Then

                DialogMessage = "処理に必要なフォルダー" & vbCrLf & vbCrLf _
                              & FuncFolderResolution(ThisMethodName, ImageDataPathName, "", 2, 2) & vbCrLf & vbCrLf _
                              & "が見つかりません。" & vbCrLf & vbCrLf _
                              & "フォルダーが無くても実行できる場合があります。" & vbCrLf & vbCrLf _
                              & "    エラーが発生するまで続けますか？"
                DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, DialogTitle)

                If Not DialogAnswer = vbYes Then

                    End

                End If

                ' Set once the user answers Yes, so each later check in this and the remaining
                ' iterations is skipped and the question is asked at most once.
                ReloadErrorFlag = True

            End If

            ' カレントパスにファイルがあるか確認を行う
            If Not ReloadErrorFlag And Not File.Exists(ImageDataPathName & "\ImageData" & Bangou & ".png") Then

                DialogMessage = "処理に必要なファイル" & vbCrLf & vbCrLf _
                              & "    \ImageData" & Bangou & ".png" & vbCrLf & vbCrLf _
                              & "        がカレントパスにありません。" & vbCrLf & vbCrLf _
                              & "ファイルが無くても実行できる場合があります。" & vbCrLf & vbCrLf _
                              & "    エラーが発生するまで続けますか？"
                DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, DialogTitle)

                If Not DialogAnswer = vbYes Then

                    End

                End If

                ReloadErrorFlag = True

            End If

            ' カレントパスにファイルがあるか確認を行う
            If Not ReloadErrorFlag And Not File.Exists(ImageDataPathName & "\ImageData" & Bangou & "_x.png") Then

                DialogMessage = "処理に必要なファイル" & vbCrLf & vbCrLf _
                              & "    \ImageData" & Bangou & "_x.png" & vbCrLf & vbCrLf _
                              & "        がカレントパスにありません。" & vbCrLf & vbCrLf _
                              & "ファイルが無くても実行できる場合があります。" & vbCrLf & vbCrLf _
                              & "    エラーが発生するまで続けますか？"
                DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, DialogTitle)

                If Not DialogAnswer = vbYes Then

                    End

                End If

                ReloadErrorFlag = True

            End If

            ' Sample images are checked only for numbers 00 to 04; Val("04") is 4, Val("05") is 5
            ' and fails.
            If Val(Bangou) <= 4 Then

                If Not ReloadErrorFlag And Not File.Exists(ImageDataPathName & "\ImageData" & Bangou & "_Sample.png") Then

                    DialogMessage = "処理に必要なファイル" & vbCrLf & vbCrLf _
                                  & "    \ImageData" & Bangou & "_Sample.png" & vbCrLf & vbCrLf _
                                  & "        がカレントパスにありません。" & vbCrLf & vbCrLf _
                                  & "ファイルが無くても実行できる場合があります。" & vbCrLf & vbCrLf _
                                  & "    エラーが発生するまで続けますか？"
                    DialogAnswer = MsgBox(DialogMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, DialogTitle)

                    If Not DialogAnswer = vbYes Then

                        End

                    End If

                    ReloadErrorFlag = True

                End If

            End If

            ' Loading depends only on the file existing, not on ReloadErrorFlag, so present images
            ' still appear after the user accepted a missing one.
            If File.Exists(ImageDataPathName & "\ImageData" & Bangou & ".png") Then

                TempBitmap = New Bitmap(IO.Path.GetFullPath(ImageDataPathName & "\ImageData" & Bangou & ".png"))
                ' A Bitmap opened from a file keeps that file locked, so the image is copied into
                ' a new Bitmap and the original disposed before the copy is shown.
                CloneBitmap = New Bitmap(TempBitmap)
                TempBitmap.Dispose()
                PictureBoxArray(i).Image = CloneBitmap
                PictureBoxArray(i).Enabled = False

            End If

        Next

        ' An empty start date marks first use; DataReload runs and the date is saved at once, so
        ' this happens only on the first start.
        If My.Settings("UseStartDate") = "" Then
            DataReload(ThisMethodName)
            My.Settings("UseStartDate") = Format(Now, "yyyy/MM/dd")
            My.Settings.Save()
        End If

        ' Reloading stays unavailable whenever any folder or file check failed and the user chose
        ' to continue.
        If Not ReloadErrorFlag Then CheckBoxDataReload.Enabled = True

        ColorButtonSeting()

        ' Any saved name not listed here leaves every cursor radio button in its designer state.
        Select Case My.Settings("CursorPointerName")
            Case ""
                RadioButtonCursorPointerUnused.Checked = True
            Case "Pen"
                RadioButtonCursorPointerPen.Checked = True
            Case "Aya"
                RadioButtonCursorPointerAya.Checked = True
            Case "Mika"
                RadioButtonCursorPointerMika.Checked = True
            Case "Riku"
                RadioButtonCursorPointerRiku.Checked = True
        End Select

        If Not StartupCursor = "" Then
            Me.Cursor = New Cursor(StartupCursor)
        End If
        If Not StartupPointer = "" Then
            PictureBoxPointer.Image = Image.FromFile(StartupPointer)
        End If
        ' Runs the Clear button's click handler as the last step, after all saved settings and
        ' images are in place.
        ButtonClear.PerformClick()

    End Sub


End Class
