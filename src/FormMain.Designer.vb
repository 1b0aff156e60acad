Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'メモ:以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    '************************************************************************************************
    '機能：
    '   コントロールの初期化を行います。
    '引数：
    '   なし
    '戻り値：
    '   なし
    '************************************************************************************************
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.ButtonStart = New System.Windows.Forms.Button()
        Me.ButtonClear = New System.Windows.Forms.Button()
        Me.ButtonStop = New System.Windows.Forms.Button()
        Me.PictureBoxSizeChangeRightTurquoise = New System.Windows.Forms.PictureBox()
        Me.PictureBoxGraph = New System.Windows.Forms.PictureBox()
        Me.LabelRc = New System.Windows.Forms.Label()
        Me.LabelRm = New System.Windows.Forms.Label()
        Me.LabelStep = New System.Windows.Forms.Label()
        Me.LabelRd = New System.Windows.Forms.Label()
        Me.LabelCount = New System.Windows.Forms.Label()
        Me.TextBoxRc = New System.Windows.Forms.TextBox()
        Me.TextBoxRm = New System.Windows.Forms.TextBox()
        Me.TextBoxRd = New System.Windows.Forms.TextBox()
        Me.TextBoxStep = New System.Windows.Forms.TextBox()
        Me.TextBoxCount = New System.Windows.Forms.TextBox()
        Me.CheckBoxRefresh = New System.Windows.Forms.CheckBox()
        Me.RadioButtonSave = New System.Windows.Forms.RadioButton()
        Me.RadioButtonLoad = New System.Windows.Forms.RadioButton()
        Me.GroupBoxFavorite = New System.Windows.Forms.GroupBox()
        Me.TextBoxOverlay = New System.Windows.Forms.TextBox()
        Me.RadioButtonOverlay = New System.Windows.Forms.RadioButton()
        Me.RadioButtonFavoriteCancel = New System.Windows.Forms.RadioButton()
        Me.RadioButtonClear = New System.Windows.Forms.RadioButton()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.PictureBox18 = New System.Windows.Forms.PictureBox()
        Me.PictureBox17 = New System.Windows.Forms.PictureBox()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox05 = New System.Windows.Forms.PictureBox()
        Me.PictureBox06 = New System.Windows.Forms.PictureBox()
        Me.PictureBox07 = New System.Windows.Forms.PictureBox()
        Me.PictureBox08 = New System.Windows.Forms.PictureBox()
        Me.PictureBox09 = New System.Windows.Forms.PictureBox()
        Me.PictureBox04 = New System.Windows.Forms.PictureBox()
        Me.PictureBox03 = New System.Windows.Forms.PictureBox()
        Me.PictureBox02 = New System.Windows.Forms.PictureBox()
        Me.PictureBox01 = New System.Windows.Forms.PictureBox()
        Me.PictureBox00 = New System.Windows.Forms.PictureBox()
        Me.LabelAgencyFentevan = New System.Windows.Forms.Label()
        Me.TextBoxRefreshSpan = New System.Windows.Forms.TextBox()
        Me.LabelRefreshCount = New System.Windows.Forms.Label()
        Me.LabelRemain = New System.Windows.Forms.Label()
        Me.CheckBoxLogOut = New System.Windows.Forms.CheckBox()
        Me.CheckBoxConvergenceStop = New System.Windows.Forms.CheckBox()
        Me.LabelCustomBlue = New System.Windows.Forms.Label()
        Me.LabelCustomGreen = New System.Windows.Forms.Label()
        Me.LabelCostumRed = New System.Windows.Forms.Label()
        Me.TextBoxBlue = New System.Windows.Forms.TextBox()
        Me.TextBoxGreen = New System.Windows.Forms.TextBox()
        Me.TextBoxRed = New System.Windows.Forms.TextBox()
        Me.TextBoxAlpha = New System.Windows.Forms.TextBox()
        Me.LabelAlpha = New System.Windows.Forms.Label()
        Me.GroupBoxLineColor = New System.Windows.Forms.GroupBox()
        Me.LabelAutoColorBlue = New System.Windows.Forms.Label()
        Me.LabelAutoColorGreen = New System.Windows.Forms.Label()
        Me.LabelAutoColorRed = New System.Windows.Forms.Label()
        Me.LabelChangeStep = New System.Windows.Forms.Label()
        Me.TextBoxColorChangeStep = New System.Windows.Forms.TextBox()
        Me.LabelMin = New System.Windows.Forms.Label()
        Me.LabelMax = New System.Windows.Forms.Label()
        Me.TextBoxBlueMin = New System.Windows.Forms.TextBox()
        Me.TextBoxBlueMax = New System.Windows.Forms.TextBox()
        Me.TextBoxGreenMin = New System.Windows.Forms.TextBox()
        Me.TextBoxGreenMax = New System.Windows.Forms.TextBox()
        Me.TextBoxRedMin = New System.Windows.Forms.TextBox()
        Me.TextBoxRedMax = New System.Windows.Forms.TextBox()
        Me.CheckBoxAutoColor = New System.Windows.Forms.CheckBox()
        Me.RadioButtonColorCustom = New System.Windows.Forms.RadioButton()
        Me.RadioButtonColor6 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonColor5 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonColor4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonColor3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonColor2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonColor1 = New System.Windows.Forms.RadioButton()
        Me.PictureBoxCamera = New System.Windows.Forms.PictureBox()
        Me.PictureBoxShadow = New System.Windows.Forms.PictureBox()
        Me.TextBoxPrecision = New System.Windows.Forms.TextBox()
        Me.LabelPrecision = New System.Windows.Forms.Label()
        Me.LabelDrawCountPass = New System.Windows.Forms.Label()
        Me.TextBoxDrawCountPass = New System.Windows.Forms.TextBox()
        Me.LabelTickCount = New System.Windows.Forms.Label()
        Me.CheckBoxDataOut = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDataReload = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoWidth = New System.Windows.Forms.CheckBox()
        Me.LabelWaitTime = New System.Windows.Forms.Label()
        Me.TextBoxWaitTime = New System.Windows.Forms.TextBox()
        Me.LabelmSec = New System.Windows.Forms.Label()
        Me.ButtonAutoValueRun = New System.Windows.Forms.Button()
        Me.TextBoxAutoValueStart = New System.Windows.Forms.TextBox()
        Me.TextBoxAutoValueEnd = New System.Windows.Forms.TextBox()
        Me.TextBoxAutoValueStep = New System.Windows.Forms.TextBox()
        Me.LabelAutoValueStart = New System.Windows.Forms.Label()
        Me.LabelAutoValueEnd = New System.Windows.Forms.Label()
        Me.LabelAutoValueStep = New System.Windows.Forms.Label()
        Me.GroupBoxAutoValue = New System.Windows.Forms.GroupBox()
        Me.CheckBoxAutoValueRepeat = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAutoValueCamera = New System.Windows.Forms.CheckBox()
        Me.RadioButtonCancel = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCCS = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRd = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRm = New System.Windows.Forms.RadioButton()
        Me.RadioButtonRc = New System.Windows.Forms.RadioButton()
        Me.LabelDisplay = New System.Windows.Forms.Label()
        Me.CheckBoxInversion = New System.Windows.Forms.CheckBox()
        Me.PictureBoxSizeChangeRightTurquoise_Black = New System.Windows.Forms.PictureBox()
        Me.CheckBoxFullScreen = New System.Windows.Forms.CheckBox()
        Me.TextBoxAdjust = New System.Windows.Forms.TextBox()
        Me.LabelAdjust = New System.Windows.Forms.Label()
        Me.GroupBoxSetting = New System.Windows.Forms.GroupBox()
        Me.LabelDivideByTen = New System.Windows.Forms.Label()
        Me.PictureBoxPointer = New System.Windows.Forms.PictureBox()
        Me.GroupBoxCursorPointer = New System.Windows.Forms.GroupBox()
        Me.RadioButtonCursorPointerPen = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCursorPointerMika = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCursorPointerRiku = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCursorPointerAya = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCursorPointerUnused = New System.Windows.Forms.RadioButton()
        CType(Me.PictureBoxSizeChangeRightTurquoise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFavorite.SuspendLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxLineColor.SuspendLayout()
        CType(Me.PictureBoxCamera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxShadow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAutoValue.SuspendLayout()
        CType(Me.PictureBoxSizeChangeRightTurquoise_Black, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSetting.SuspendLayout()
        CType(Me.PictureBoxPointer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCursorPointer.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonClose
        '
        Me.ButtonClose.BackColor = System.Drawing.Color.SkyBlue
        Me.ButtonClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonClose.Location = New System.Drawing.Point(830, 783)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(60, 30)
        Me.ButtonClose.TabIndex = 9
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = False
        '
        'ButtonStart
        '
        Me.ButtonStart.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonStart.Location = New System.Drawing.Point(830, 675)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(60, 30)
        Me.ButtonStart.TabIndex = 6
        Me.ButtonStart.Text = "Start"
        Me.ButtonStart.UseVisualStyleBackColor = True
        '
        'ButtonClear
        '
        Me.ButtonClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonClear.Location = New System.Drawing.Point(830, 747)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(60, 30)
        Me.ButtonClear.TabIndex = 8
        Me.ButtonClear.Text = "Clear"
        Me.ButtonClear.UseVisualStyleBackColor = True
        '
        'ButtonStop
        '
        Me.ButtonStop.Enabled = False
        Me.ButtonStop.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonStop.Location = New System.Drawing.Point(830, 711)
        Me.ButtonStop.Name = "ButtonStop"
        Me.ButtonStop.Size = New System.Drawing.Size(60, 30)
        Me.ButtonStop.TabIndex = 7
        Me.ButtonStop.Text = "Stop"
        Me.ButtonStop.UseVisualStyleBackColor = True
        '
        'PictureBoxSizeChangeRightTurquoise
        '
        Me.PictureBoxSizeChangeRightTurquoise.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxSizeChangeRightTurquoise.Image = CType(resources.GetObject("PictureBoxSizeChangeRightTurquoise.Image"), System.Drawing.Image)
        Me.PictureBoxSizeChangeRightTurquoise.Location = New System.Drawing.Point(1389, 810)
        Me.PictureBoxSizeChangeRightTurquoise.Name = "PictureBoxSizeChangeRightTurquoise"
        Me.PictureBoxSizeChangeRightTurquoise.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSizeChangeRightTurquoise.TabIndex = 28
        Me.PictureBoxSizeChangeRightTurquoise.TabStop = False
        '
        'PictureBoxGraph
        '
        Me.PictureBoxGraph.Location = New System.Drawing.Point(12, 12)
        Me.PictureBoxGraph.MaximumSize = New System.Drawing.Size(2496, 1016)
        Me.PictureBoxGraph.Name = "PictureBoxGraph"
        Me.PictureBoxGraph.Size = New System.Drawing.Size(802, 802)
        Me.PictureBoxGraph.TabIndex = 29
        Me.PictureBoxGraph.TabStop = False
        '
        'LabelRc
        '
        Me.LabelRc.AutoSize = True
        Me.LabelRc.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelRc.Location = New System.Drawing.Point(95, 20)
        Me.LabelRc.Name = "LabelRc"
        Me.LabelRc.Size = New System.Drawing.Size(131, 12)
        Me.LabelRc.TabIndex = 30
        Me.LabelRc.Text = "Rc : dot : 定円の半径"
        '
        'LabelRm
        '
        Me.LabelRm.AutoSize = True
        Me.LabelRm.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelRm.Location = New System.Drawing.Point(95, 45)
        Me.LabelRm.Name = "LabelRm"
        Me.LabelRm.Size = New System.Drawing.Size(131, 12)
        Me.LabelRm.TabIndex = 31
        Me.LabelRm.Text = "Rm : dot : 動円の半径"
        '
        'LabelStep
        '
        Me.LabelStep.AutoSize = True
        Me.LabelStep.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelStep.Location = New System.Drawing.Point(95, 95)
        Me.LabelStep.Name = "LabelStep"
        Me.LabelStep.Size = New System.Drawing.Size(149, 12)
        Me.LabelStep.TabIndex = 32
        Me.LabelStep.Text = "Step : degree : ステップ"
        '
        'LabelRd
        '
        Me.LabelRd.AutoSize = True
        Me.LabelRd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelRd.Location = New System.Drawing.Point(95, 70)
        Me.LabelRd.Name = "LabelRd"
        Me.LabelRd.Size = New System.Drawing.Size(143, 12)
        Me.LabelRd.TabIndex = 33
        Me.LabelRd.Text = "Rd : dot : 描画点の半径"
        '
        'LabelCount
        '
        Me.LabelCount.AutoSize = True
        Me.LabelCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelCount.Location = New System.Drawing.Point(95, 120)
        Me.LabelCount.Name = "LabelCount"
        Me.LabelCount.Size = New System.Drawing.Size(149, 12)
        Me.LabelCount.TabIndex = 34
        Me.LabelCount.Text = "Count : times : カウント"
        '
        'TextBoxRc
        '
        Me.TextBoxRc.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRc.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxRc.Location = New System.Drawing.Point(17, 17)
        Me.TextBoxRc.Name = "TextBoxRc"
        Me.TextBoxRc.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxRc.TabIndex = 1
        Me.TextBoxRc.Text = "100"
        Me.TextBoxRc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxRm
        '
        Me.TextBoxRm.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRm.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxRm.Location = New System.Drawing.Point(17, 42)
        Me.TextBoxRm.Name = "TextBoxRm"
        Me.TextBoxRm.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxRm.TabIndex = 2
        Me.TextBoxRm.Text = "60"
        Me.TextBoxRm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxRd
        '
        Me.TextBoxRd.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxRd.Location = New System.Drawing.Point(17, 67)
        Me.TextBoxRd.Name = "TextBoxRd"
        Me.TextBoxRd.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxRd.TabIndex = 3
        Me.TextBoxRd.Text = "100"
        Me.TextBoxRd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxStep
        '
        Me.TextBoxStep.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxStep.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxStep.Location = New System.Drawing.Point(17, 92)
        Me.TextBoxStep.Name = "TextBoxStep"
        Me.TextBoxStep.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxStep.TabIndex = 4
        Me.TextBoxStep.Text = "0.01"
        Me.TextBoxStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBoxCount
        '
        Me.TextBoxCount.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxCount.Location = New System.Drawing.Point(17, 117)
        Me.TextBoxCount.Name = "TextBoxCount"
        Me.TextBoxCount.Size = New System.Drawing.Size(72, 19)
        Me.TextBoxCount.TabIndex = 5
        Me.TextBoxCount.Text = "2147483647"
        Me.TextBoxCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CheckBoxRefresh
        '
        Me.CheckBoxRefresh.AutoSize = True
        Me.CheckBoxRefresh.Checked = True
        Me.CheckBoxRefresh.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxRefresh.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxRefresh.Location = New System.Drawing.Point(19, 162)
        Me.CheckBoxRefresh.Name = "CheckBoxRefresh"
        Me.CheckBoxRefresh.Size = New System.Drawing.Size(66, 16)
        Me.CheckBoxRefresh.TabIndex = 41
        Me.CheckBoxRefresh.TabStop = False
        Me.CheckBoxRefresh.Text = "Refresh"
        Me.CheckBoxRefresh.UseVisualStyleBackColor = True
        '
        'RadioButtonSave
        '
        Me.RadioButtonSave.AutoSize = True
        Me.RadioButtonSave.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonSave.Location = New System.Drawing.Point(108, 22)
        Me.RadioButtonSave.Name = "RadioButtonSave"
        Me.RadioButtonSave.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonSave.TabIndex = 43
        Me.RadioButtonSave.Text = "Save"
        Me.RadioButtonSave.UseVisualStyleBackColor = True
        '
        'RadioButtonLoad
        '
        Me.RadioButtonLoad.AutoSize = True
        Me.RadioButtonLoad.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonLoad.Location = New System.Drawing.Point(18, 22)
        Me.RadioButtonLoad.Name = "RadioButtonLoad"
        Me.RadioButtonLoad.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonLoad.TabIndex = 44
        Me.RadioButtonLoad.Text = "Load"
        Me.RadioButtonLoad.UseVisualStyleBackColor = True
        '
        'GroupBoxFavorite
        '
        Me.GroupBoxFavorite.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.GroupBoxFavorite.Controls.Add(Me.TextBoxOverlay)
        Me.GroupBoxFavorite.Controls.Add(Me.RadioButtonOverlay)
        Me.GroupBoxFavorite.Controls.Add(Me.RadioButtonFavoriteCancel)
        Me.GroupBoxFavorite.Controls.Add(Me.RadioButtonClear)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox19)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox18)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox17)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox16)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox15)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox10)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox11)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox12)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox13)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox14)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox05)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox06)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox07)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox08)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox09)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox04)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox03)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox02)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox01)
        Me.GroupBoxFavorite.Controls.Add(Me.PictureBox00)
        Me.GroupBoxFavorite.Controls.Add(Me.RadioButtonLoad)
        Me.GroupBoxFavorite.Controls.Add(Me.RadioButtonSave)
        Me.GroupBoxFavorite.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBoxFavorite.Location = New System.Drawing.Point(919, 405)
        Me.GroupBoxFavorite.Name = "GroupBoxFavorite"
        Me.GroupBoxFavorite.Size = New System.Drawing.Size(473, 409)
        Me.GroupBoxFavorite.TabIndex = 44
        Me.GroupBoxFavorite.TabStop = False
        Me.GroupBoxFavorite.Text = "Favorite"
        '
        'TextBoxOverlay
        '
        Me.TextBoxOverlay.Location = New System.Drawing.Point(68, 1)
        Me.TextBoxOverlay.Name = "TextBoxOverlay"
        Me.TextBoxOverlay.ReadOnly = True
        Me.TextBoxOverlay.Size = New System.Drawing.Size(405, 19)
        Me.TextBoxOverlay.TabIndex = 73
        Me.TextBoxOverlay.Visible = False
        '
        'RadioButtonOverlay
        '
        Me.RadioButtonOverlay.AutoSize = True
        Me.RadioButtonOverlay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonOverlay.Location = New System.Drawing.Point(198, 22)
        Me.RadioButtonOverlay.Name = "RadioButtonOverlay"
        Me.RadioButtonOverlay.Size = New System.Drawing.Size(65, 16)
        Me.RadioButtonOverlay.TabIndex = 72
        Me.RadioButtonOverlay.Text = "Overlay"
        Me.RadioButtonOverlay.UseVisualStyleBackColor = True
        '
        'RadioButtonFavoriteCancel
        '
        Me.RadioButtonFavoriteCancel.AutoSize = True
        Me.RadioButtonFavoriteCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonFavoriteCancel.Location = New System.Drawing.Point(376, 22)
        Me.RadioButtonFavoriteCancel.Name = "RadioButtonFavoriteCancel"
        Me.RadioButtonFavoriteCancel.Size = New System.Drawing.Size(59, 16)
        Me.RadioButtonFavoriteCancel.TabIndex = 71
        Me.RadioButtonFavoriteCancel.Text = "Cancel"
        Me.RadioButtonFavoriteCancel.UseVisualStyleBackColor = True
        '
        'RadioButtonClear
        '
        Me.RadioButtonClear.AutoSize = True
        Me.RadioButtonClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonClear.Location = New System.Drawing.Point(286, 22)
        Me.RadioButtonClear.Name = "RadioButtonClear"
        Me.RadioButtonClear.Size = New System.Drawing.Size(53, 16)
        Me.RadioButtonClear.TabIndex = 70
        Me.RadioButtonClear.Text = "Clear"
        Me.RadioButtonClear.UseVisualStyleBackColor = True
        '
        'PictureBox19
        '
        Me.PictureBox19.Enabled = False
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(376, 315)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox19.TabIndex = 69
        Me.PictureBox19.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.Enabled = False
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(286, 315)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 68
        Me.PictureBox18.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Enabled = False
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(196, 315)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 67
        Me.PictureBox17.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Enabled = False
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(106, 315)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 66
        Me.PictureBox16.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Enabled = False
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(16, 315)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 65
        Me.PictureBox15.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Enabled = False
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(16, 225)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 64
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Enabled = False
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(106, 225)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 63
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Enabled = False
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(196, 225)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 62
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Enabled = False
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(286, 225)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 61
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Enabled = False
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(376, 225)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 60
        Me.PictureBox14.TabStop = False
        '
        'PictureBox05
        '
        Me.PictureBox05.Enabled = False
        Me.PictureBox05.Image = CType(resources.GetObject("PictureBox05.Image"), System.Drawing.Image)
        Me.PictureBox05.Location = New System.Drawing.Point(16, 135)
        Me.PictureBox05.Name = "PictureBox05"
        Me.PictureBox05.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox05.TabIndex = 59
        Me.PictureBox05.TabStop = False
        '
        'PictureBox06
        '
        Me.PictureBox06.Enabled = False
        Me.PictureBox06.Image = CType(resources.GetObject("PictureBox06.Image"), System.Drawing.Image)
        Me.PictureBox06.Location = New System.Drawing.Point(106, 135)
        Me.PictureBox06.Name = "PictureBox06"
        Me.PictureBox06.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox06.TabIndex = 58
        Me.PictureBox06.TabStop = False
        '
        'PictureBox07
        '
        Me.PictureBox07.Enabled = False
        Me.PictureBox07.Image = CType(resources.GetObject("PictureBox07.Image"), System.Drawing.Image)
        Me.PictureBox07.Location = New System.Drawing.Point(196, 135)
        Me.PictureBox07.Name = "PictureBox07"
        Me.PictureBox07.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox07.TabIndex = 57
        Me.PictureBox07.TabStop = False
        '
        'PictureBox08
        '
        Me.PictureBox08.Enabled = False
        Me.PictureBox08.Image = CType(resources.GetObject("PictureBox08.Image"), System.Drawing.Image)
        Me.PictureBox08.Location = New System.Drawing.Point(286, 135)
        Me.PictureBox08.Name = "PictureBox08"
        Me.PictureBox08.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox08.TabIndex = 56
        Me.PictureBox08.TabStop = False
        '
        'PictureBox09
        '
        Me.PictureBox09.Enabled = False
        Me.PictureBox09.Image = CType(resources.GetObject("PictureBox09.Image"), System.Drawing.Image)
        Me.PictureBox09.Location = New System.Drawing.Point(376, 135)
        Me.PictureBox09.Name = "PictureBox09"
        Me.PictureBox09.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox09.TabIndex = 55
        Me.PictureBox09.TabStop = False
        '
        'PictureBox04
        '
        Me.PictureBox04.Enabled = False
        Me.PictureBox04.Image = CType(resources.GetObject("PictureBox04.Image"), System.Drawing.Image)
        Me.PictureBox04.Location = New System.Drawing.Point(376, 45)
        Me.PictureBox04.Name = "PictureBox04"
        Me.PictureBox04.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox04.TabIndex = 54
        Me.PictureBox04.TabStop = False
        '
        'PictureBox03
        '
        Me.PictureBox03.Enabled = False
        Me.PictureBox03.Image = CType(resources.GetObject("PictureBox03.Image"), System.Drawing.Image)
        Me.PictureBox03.Location = New System.Drawing.Point(286, 45)
        Me.PictureBox03.Name = "PictureBox03"
        Me.PictureBox03.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox03.TabIndex = 53
        Me.PictureBox03.TabStop = False
        '
        'PictureBox02
        '
        Me.PictureBox02.Enabled = False
        Me.PictureBox02.Image = CType(resources.GetObject("PictureBox02.Image"), System.Drawing.Image)
        Me.PictureBox02.Location = New System.Drawing.Point(196, 45)
        Me.PictureBox02.Name = "PictureBox02"
        Me.PictureBox02.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox02.TabIndex = 52
        Me.PictureBox02.TabStop = False
        '
        'PictureBox01
        '
        Me.PictureBox01.Enabled = False
        Me.PictureBox01.Image = CType(resources.GetObject("PictureBox01.Image"), System.Drawing.Image)
        Me.PictureBox01.Location = New System.Drawing.Point(106, 45)
        Me.PictureBox01.Name = "PictureBox01"
        Me.PictureBox01.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox01.TabIndex = 51
        Me.PictureBox01.TabStop = False
        '
        'PictureBox00
        '
        Me.PictureBox00.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox00.Enabled = False
        Me.PictureBox00.Image = CType(resources.GetObject("PictureBox00.Image"), System.Drawing.Image)
        Me.PictureBox00.Location = New System.Drawing.Point(16, 45)
        Me.PictureBox00.Name = "PictureBox00"
        Me.PictureBox00.Size = New System.Drawing.Size(80, 80)
        Me.PictureBox00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox00.TabIndex = 50
        Me.PictureBox00.TabStop = False
        '
        'LabelAgencyFentevan
        '
        Me.LabelAgencyFentevan.AutoSize = True
        Me.LabelAgencyFentevan.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAgencyFentevan.Location = New System.Drawing.Point(1292, 2)
        Me.LabelAgencyFentevan.Name = "LabelAgencyFentevan"
        Me.LabelAgencyFentevan.Size = New System.Drawing.Size(91, 15)
        Me.LabelAgencyFentevan.TabIndex = 539
        Me.LabelAgencyFentevan.Text = "agency FENTEVAN"
        '
        'TextBoxRefreshSpan
        '
        Me.TextBoxRefreshSpan.Enabled = False
        Me.TextBoxRefreshSpan.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxRefreshSpan.Location = New System.Drawing.Point(130, 177)
        Me.TextBoxRefreshSpan.Name = "TextBoxRefreshSpan"
        Me.TextBoxRefreshSpan.Size = New System.Drawing.Size(32, 19)
        Me.TextBoxRefreshSpan.TabIndex = 45
        Me.TextBoxRefreshSpan.TabStop = False
        Me.TextBoxRefreshSpan.Text = "20"
        Me.TextBoxRefreshSpan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelRefreshCount
        '
        Me.LabelRefreshCount.AutoSize = True
        Me.LabelRefreshCount.Enabled = False
        Me.LabelRefreshCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelRefreshCount.Location = New System.Drawing.Point(88, 180)
        Me.LabelRefreshCount.Name = "LabelRefreshCount"
        Me.LabelRefreshCount.Size = New System.Drawing.Size(35, 12)
        Me.LabelRefreshCount.TabIndex = 46
        Me.LabelRefreshCount.Text = "Count"
        '
        'LabelRemain
        '
        Me.LabelRemain.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelRemain.Location = New System.Drawing.Point(17, 141)
        Me.LabelRemain.Name = "LabelRemain"
        Me.LabelRemain.Size = New System.Drawing.Size(72, 12)
        Me.LabelRemain.TabIndex = 47
        Me.LabelRemain.Text = "0"
        Me.LabelRemain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelRemain.Visible = False
        '
        'CheckBoxLogOut
        '
        Me.CheckBoxLogOut.AutoSize = True
        Me.CheckBoxLogOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxLogOut.ForeColor = System.Drawing.Color.DeepPink
        Me.CheckBoxLogOut.Location = New System.Drawing.Point(832, 560)
        Me.CheckBoxLogOut.Name = "CheckBoxLogOut"
        Me.CheckBoxLogOut.Size = New System.Drawing.Size(60, 16)
        Me.CheckBoxLogOut.TabIndex = 48
        Me.CheckBoxLogOut.TabStop = False
        Me.CheckBoxLogOut.Text = "LogOut"
        Me.CheckBoxLogOut.UseVisualStyleBackColor = True
        Me.CheckBoxLogOut.Visible = False
        '
        'CheckBoxConvergenceStop
        '
        Me.CheckBoxConvergenceStop.Checked = True
        Me.CheckBoxConvergenceStop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxConvergenceStop.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxConvergenceStop.Location = New System.Drawing.Point(20, 203)
        Me.CheckBoxConvergenceStop.Name = "CheckBoxConvergenceStop"
        Me.CheckBoxConvergenceStop.Size = New System.Drawing.Size(122, 16)
        Me.CheckBoxConvergenceStop.TabIndex = 49
        Me.CheckBoxConvergenceStop.TabStop = False
        Me.CheckBoxConvergenceStop.Text = "Convergence stop"
        Me.CheckBoxConvergenceStop.UseVisualStyleBackColor = True
        '
        'LabelCustomBlue
        '
        Me.LabelCustomBlue.AutoSize = True
        Me.LabelCustomBlue.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelCustomBlue.ForeColor = System.Drawing.Color.Blue
        Me.LabelCustomBlue.Location = New System.Drawing.Point(221, 76)
        Me.LabelCustomBlue.Name = "LabelCustomBlue"
        Me.LabelCustomBlue.Size = New System.Drawing.Size(29, 12)
        Me.LabelCustomBlue.TabIndex = 506
        Me.LabelCustomBlue.Text = "Blue"
        '
        'LabelCustomGreen
        '
        Me.LabelCustomGreen.AutoSize = True
        Me.LabelCustomGreen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelCustomGreen.ForeColor = System.Drawing.Color.Green
        Me.LabelCustomGreen.Location = New System.Drawing.Point(178, 76)
        Me.LabelCustomGreen.Name = "LabelCustomGreen"
        Me.LabelCustomGreen.Size = New System.Drawing.Size(35, 12)
        Me.LabelCustomGreen.TabIndex = 505
        Me.LabelCustomGreen.Text = "Green"
        '
        'LabelCostumRed
        '
        Me.LabelCostumRed.AutoSize = True
        Me.LabelCostumRed.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelCostumRed.ForeColor = System.Drawing.Color.Red
        Me.LabelCostumRed.Location = New System.Drawing.Point(135, 76)
        Me.LabelCostumRed.Name = "LabelCostumRed"
        Me.LabelCostumRed.Size = New System.Drawing.Size(23, 12)
        Me.LabelCostumRed.TabIndex = 504
        Me.LabelCostumRed.Text = "Red"
        '
        'TextBoxBlue
        '
        Me.TextBoxBlue.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxBlue.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxBlue.ForeColor = System.Drawing.Color.Blue
        Me.TextBoxBlue.Location = New System.Drawing.Point(223, 92)
        Me.TextBoxBlue.Name = "TextBoxBlue"
        Me.TextBoxBlue.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxBlue.TabIndex = 20
        Me.TextBoxBlue.Text = "63"
        Me.TextBoxBlue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxGreen
        '
        Me.TextBoxGreen.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxGreen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxGreen.ForeColor = System.Drawing.Color.Green
        Me.TextBoxGreen.Location = New System.Drawing.Point(180, 91)
        Me.TextBoxGreen.Name = "TextBoxGreen"
        Me.TextBoxGreen.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxGreen.TabIndex = 19
        Me.TextBoxGreen.Text = "223"
        Me.TextBoxGreen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxRed
        '
        Me.TextBoxRed.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxRed.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxRed.ForeColor = System.Drawing.Color.Red
        Me.TextBoxRed.Location = New System.Drawing.Point(137, 91)
        Me.TextBoxRed.Name = "TextBoxRed"
        Me.TextBoxRed.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxRed.TabIndex = 18
        Me.TextBoxRed.Text = "223"
        Me.TextBoxRed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAlpha
        '
        Me.TextBoxAlpha.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxAlpha.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxAlpha.Location = New System.Drawing.Point(92, 91)
        Me.TextBoxAlpha.Name = "TextBoxAlpha"
        Me.TextBoxAlpha.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxAlpha.TabIndex = 17
        Me.TextBoxAlpha.Text = "255"
        Me.TextBoxAlpha.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelAlpha
        '
        Me.LabelAlpha.AutoSize = True
        Me.LabelAlpha.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelAlpha.Location = New System.Drawing.Point(90, 74)
        Me.LabelAlpha.Name = "LabelAlpha"
        Me.LabelAlpha.Size = New System.Drawing.Size(35, 12)
        Me.LabelAlpha.TabIndex = 499
        Me.LabelAlpha.Text = "Alpha"
        '
        'GroupBoxLineColor
        '
        Me.GroupBoxLineColor.Controls.Add(Me.LabelAutoColorBlue)
        Me.GroupBoxLineColor.Controls.Add(Me.LabelAutoColorGreen)
        Me.GroupBoxLineColor.Controls.Add(Me.LabelAutoColorRed)
        Me.GroupBoxLineColor.Controls.Add(Me.LabelChangeStep)
        Me.GroupBoxLineColor.Controls.Add(Me.TextBoxColorChangeStep)
        Me.GroupBoxLineColor.Controls.Add(Me.LabelMin)
        Me.GroupBoxLineColor.Controls.Add(Me.LabelMax)
        Me.GroupBoxLineColor.Controls.Add(Me.TextBoxBlueMin)
        Me.GroupBoxLineColor.Controls.Add(Me.TextBoxBlueMax)
        Me.GroupBoxLineColor.Controls.Add(Me.TextBoxGreenMin)
        Me.GroupBoxLineColor.Controls.Add(Me.TextBoxGreenMax)
        Me.GroupBoxLineColor.Controls.Add(Me.TextBoxRedMin)
        Me.GroupBoxLineColor.Controls.Add(Me.TextBoxRedMax)
        Me.GroupBoxLineColor.Controls.Add(Me.CheckBoxAutoColor)
        Me.GroupBoxLineColor.Controls.Add(Me.RadioButtonColorCustom)
        Me.GroupBoxLineColor.Controls.Add(Me.RadioButtonColor6)
        Me.GroupBoxLineColor.Controls.Add(Me.RadioButtonColor5)
        Me.GroupBoxLineColor.Controls.Add(Me.RadioButtonColor4)
        Me.GroupBoxLineColor.Controls.Add(Me.RadioButtonColor3)
        Me.GroupBoxLineColor.Controls.Add(Me.RadioButtonColor2)
        Me.GroupBoxLineColor.Controls.Add(Me.RadioButtonColor1)
        Me.GroupBoxLineColor.Controls.Add(Me.TextBoxBlue)
        Me.GroupBoxLineColor.Controls.Add(Me.LabelCustomBlue)
        Me.GroupBoxLineColor.Controls.Add(Me.LabelAlpha)
        Me.GroupBoxLineColor.Controls.Add(Me.LabelCustomGreen)
        Me.GroupBoxLineColor.Controls.Add(Me.TextBoxAlpha)
        Me.GroupBoxLineColor.Controls.Add(Me.LabelCostumRed)
        Me.GroupBoxLineColor.Controls.Add(Me.TextBoxRed)
        Me.GroupBoxLineColor.Controls.Add(Me.TextBoxGreen)
        Me.GroupBoxLineColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBoxLineColor.Location = New System.Drawing.Point(1117, 20)
        Me.GroupBoxLineColor.Name = "GroupBoxLineColor"
        Me.GroupBoxLineColor.Size = New System.Drawing.Size(273, 227)
        Me.GroupBoxLineColor.TabIndex = 507
        Me.GroupBoxLineColor.TabStop = False
        Me.GroupBoxLineColor.Text = "Line color"
        '
        'LabelAutoColorBlue
        '
        Me.LabelAutoColorBlue.AutoSize = True
        Me.LabelAutoColorBlue.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelAutoColorBlue.ForeColor = System.Drawing.Color.Blue
        Me.LabelAutoColorBlue.Location = New System.Drawing.Point(221, 121)
        Me.LabelAutoColorBlue.Name = "LabelAutoColorBlue"
        Me.LabelAutoColorBlue.Size = New System.Drawing.Size(29, 12)
        Me.LabelAutoColorBlue.TabIndex = 528
        Me.LabelAutoColorBlue.Text = "Blue"
        '
        'LabelAutoColorGreen
        '
        Me.LabelAutoColorGreen.AutoSize = True
        Me.LabelAutoColorGreen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelAutoColorGreen.ForeColor = System.Drawing.Color.Green
        Me.LabelAutoColorGreen.Location = New System.Drawing.Point(178, 120)
        Me.LabelAutoColorGreen.Name = "LabelAutoColorGreen"
        Me.LabelAutoColorGreen.Size = New System.Drawing.Size(35, 12)
        Me.LabelAutoColorGreen.TabIndex = 527
        Me.LabelAutoColorGreen.Text = "Green"
        '
        'LabelAutoColorRed
        '
        Me.LabelAutoColorRed.AutoSize = True
        Me.LabelAutoColorRed.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelAutoColorRed.ForeColor = System.Drawing.Color.Red
        Me.LabelAutoColorRed.Location = New System.Drawing.Point(135, 120)
        Me.LabelAutoColorRed.Name = "LabelAutoColorRed"
        Me.LabelAutoColorRed.Size = New System.Drawing.Size(23, 12)
        Me.LabelAutoColorRed.TabIndex = 526
        Me.LabelAutoColorRed.Text = "Red"
        '
        'LabelChangeStep
        '
        Me.LabelChangeStep.AutoSize = True
        Me.LabelChangeStep.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelChangeStep.Location = New System.Drawing.Point(25, 197)
        Me.LabelChangeStep.Name = "LabelChangeStep"
        Me.LabelChangeStep.Size = New System.Drawing.Size(107, 12)
        Me.LabelChangeStep.TabIndex = 525
        Me.LabelChangeStep.Text = "Color change step"
        '
        'TextBoxColorChangeStep
        '
        Me.TextBoxColorChangeStep.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxColorChangeStep.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxColorChangeStep.Location = New System.Drawing.Point(137, 194)
        Me.TextBoxColorChangeStep.Name = "TextBoxColorChangeStep"
        Me.TextBoxColorChangeStep.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxColorChangeStep.TabIndex = 27
        Me.TextBoxColorChangeStep.Text = "2"
        Me.TextBoxColorChangeStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelMin
        '
        Me.LabelMin.AutoSize = True
        Me.LabelMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMin.Location = New System.Drawing.Point(109, 164)
        Me.LabelMin.Name = "LabelMin"
        Me.LabelMin.Size = New System.Drawing.Size(23, 12)
        Me.LabelMin.TabIndex = 522
        Me.LabelMin.Text = "Min"
        '
        'LabelMax
        '
        Me.LabelMax.AutoSize = True
        Me.LabelMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelMax.Location = New System.Drawing.Point(109, 146)
        Me.LabelMax.Name = "LabelMax"
        Me.LabelMax.Size = New System.Drawing.Size(23, 12)
        Me.LabelMax.TabIndex = 521
        Me.LabelMax.Text = "Max"
        '
        'TextBoxBlueMin
        '
        Me.TextBoxBlueMin.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxBlueMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxBlueMin.ForeColor = System.Drawing.Color.Blue
        Me.TextBoxBlueMin.Location = New System.Drawing.Point(223, 161)
        Me.TextBoxBlueMin.Name = "TextBoxBlueMin"
        Me.TextBoxBlueMin.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxBlueMin.TabIndex = 26
        Me.TextBoxBlueMin.Text = "0"
        Me.TextBoxBlueMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxBlueMax
        '
        Me.TextBoxBlueMax.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxBlueMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxBlueMax.ForeColor = System.Drawing.Color.Blue
        Me.TextBoxBlueMax.Location = New System.Drawing.Point(223, 136)
        Me.TextBoxBlueMax.Name = "TextBoxBlueMax"
        Me.TextBoxBlueMax.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxBlueMax.TabIndex = 25
        Me.TextBoxBlueMax.Text = "207"
        Me.TextBoxBlueMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxGreenMin
        '
        Me.TextBoxGreenMin.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxGreenMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxGreenMin.ForeColor = System.Drawing.Color.Green
        Me.TextBoxGreenMin.Location = New System.Drawing.Point(180, 161)
        Me.TextBoxGreenMin.Name = "TextBoxGreenMin"
        Me.TextBoxGreenMin.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxGreenMin.TabIndex = 24
        Me.TextBoxGreenMin.Text = "0"
        Me.TextBoxGreenMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxGreenMax
        '
        Me.TextBoxGreenMax.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxGreenMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxGreenMax.ForeColor = System.Drawing.Color.Green
        Me.TextBoxGreenMax.Location = New System.Drawing.Point(180, 136)
        Me.TextBoxGreenMax.Name = "TextBoxGreenMax"
        Me.TextBoxGreenMax.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxGreenMax.TabIndex = 23
        Me.TextBoxGreenMax.Text = "207"
        Me.TextBoxGreenMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxRedMin
        '
        Me.TextBoxRedMin.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxRedMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxRedMin.ForeColor = System.Drawing.Color.Red
        Me.TextBoxRedMin.Location = New System.Drawing.Point(137, 161)
        Me.TextBoxRedMin.Name = "TextBoxRedMin"
        Me.TextBoxRedMin.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxRedMin.TabIndex = 22
        Me.TextBoxRedMin.Text = "0"
        Me.TextBoxRedMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxRedMax
        '
        Me.TextBoxRedMax.BackColor = System.Drawing.SystemColors.Control
        Me.TextBoxRedMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxRedMax.ForeColor = System.Drawing.Color.Red
        Me.TextBoxRedMax.Location = New System.Drawing.Point(137, 136)
        Me.TextBoxRedMax.Name = "TextBoxRedMax"
        Me.TextBoxRedMax.Size = New System.Drawing.Size(30, 19)
        Me.TextBoxRedMax.TabIndex = 21
        Me.TextBoxRedMax.Text = "207"
        Me.TextBoxRedMax.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBoxAutoColor
        '
        Me.CheckBoxAutoColor.AutoSize = True
        Me.CheckBoxAutoColor.Checked = True
        Me.CheckBoxAutoColor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAutoColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxAutoColor.Location = New System.Drawing.Point(20, 136)
        Me.CheckBoxAutoColor.Name = "CheckBoxAutoColor"
        Me.CheckBoxAutoColor.Size = New System.Drawing.Size(84, 16)
        Me.CheckBoxAutoColor.TabIndex = 514
        Me.CheckBoxAutoColor.TabStop = False
        Me.CheckBoxAutoColor.Text = "Auto color"
        Me.CheckBoxAutoColor.UseVisualStyleBackColor = True
        '
        'RadioButtonColorCustom
        '
        Me.RadioButtonColorCustom.AutoSize = True
        Me.RadioButtonColorCustom.Checked = True
        Me.RadioButtonColorCustom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonColorCustom.Location = New System.Drawing.Point(23, 74)
        Me.RadioButtonColorCustom.Name = "RadioButtonColorCustom"
        Me.RadioButtonColorCustom.Size = New System.Drawing.Size(59, 16)
        Me.RadioButtonColorCustom.TabIndex = 16
        Me.RadioButtonColorCustom.TabStop = True
        Me.RadioButtonColorCustom.Text = "Custom"
        Me.RadioButtonColorCustom.UseVisualStyleBackColor = True
        '
        'RadioButtonColor6
        '
        Me.RadioButtonColor6.AutoSize = True
        Me.RadioButtonColor6.BackColor = System.Drawing.Color.Black
        Me.RadioButtonColor6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonColor6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.RadioButtonColor6.Location = New System.Drawing.Point(145, 44)
        Me.RadioButtonColor6.Name = "RadioButtonColor6"
        Me.RadioButtonColor6.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonColor6.TabIndex = 15
        Me.RadioButtonColor6.TabStop = True
        Me.RadioButtonColor6.Text = "No.6"
        Me.RadioButtonColor6.UseVisualStyleBackColor = False
        '
        'RadioButtonColor5
        '
        Me.RadioButtonColor5.AutoSize = True
        Me.RadioButtonColor5.BackColor = System.Drawing.Color.Yellow
        Me.RadioButtonColor5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonColor5.Location = New System.Drawing.Point(84, 44)
        Me.RadioButtonColor5.Name = "RadioButtonColor5"
        Me.RadioButtonColor5.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonColor5.TabIndex = 14
        Me.RadioButtonColor5.TabStop = True
        Me.RadioButtonColor5.Text = "No.5"
        Me.RadioButtonColor5.UseVisualStyleBackColor = False
        '
        'RadioButtonColor4
        '
        Me.RadioButtonColor4.AutoSize = True
        Me.RadioButtonColor4.BackColor = System.Drawing.Color.Lime
        Me.RadioButtonColor4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonColor4.Location = New System.Drawing.Point(23, 44)
        Me.RadioButtonColor4.Name = "RadioButtonColor4"
        Me.RadioButtonColor4.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonColor4.TabIndex = 13
        Me.RadioButtonColor4.TabStop = True
        Me.RadioButtonColor4.Text = "No.4"
        Me.RadioButtonColor4.UseVisualStyleBackColor = False
        '
        'RadioButtonColor3
        '
        Me.RadioButtonColor3.AutoSize = True
        Me.RadioButtonColor3.BackColor = System.Drawing.Color.Blue
        Me.RadioButtonColor3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonColor3.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.RadioButtonColor3.Location = New System.Drawing.Point(145, 22)
        Me.RadioButtonColor3.Name = "RadioButtonColor3"
        Me.RadioButtonColor3.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonColor3.TabIndex = 12
        Me.RadioButtonColor3.TabStop = True
        Me.RadioButtonColor3.Text = "No.3"
        Me.RadioButtonColor3.UseVisualStyleBackColor = False
        '
        'RadioButtonColor2
        '
        Me.RadioButtonColor2.AutoSize = True
        Me.RadioButtonColor2.BackColor = System.Drawing.Color.Green
        Me.RadioButtonColor2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonColor2.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.RadioButtonColor2.Location = New System.Drawing.Point(84, 22)
        Me.RadioButtonColor2.Name = "RadioButtonColor2"
        Me.RadioButtonColor2.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonColor2.TabIndex = 11
        Me.RadioButtonColor2.TabStop = True
        Me.RadioButtonColor2.Text = "No.2"
        Me.RadioButtonColor2.UseVisualStyleBackColor = False
        '
        'RadioButtonColor1
        '
        Me.RadioButtonColor1.AutoSize = True
        Me.RadioButtonColor1.BackColor = System.Drawing.Color.Red
        Me.RadioButtonColor1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonColor1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.RadioButtonColor1.Location = New System.Drawing.Point(23, 22)
        Me.RadioButtonColor1.Name = "RadioButtonColor1"
        Me.RadioButtonColor1.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonColor1.TabIndex = 10
        Me.RadioButtonColor1.TabStop = True
        Me.RadioButtonColor1.Text = "No.1"
        Me.RadioButtonColor1.UseVisualStyleBackColor = False
        '
        'PictureBoxCamera
        '
        Me.PictureBoxCamera.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBoxCamera.Enabled = False
        Me.PictureBoxCamera.Image = CType(resources.GetObject("PictureBoxCamera.Image"), System.Drawing.Image)
        Me.PictureBoxCamera.Location = New System.Drawing.Point(830, 619)
        Me.PictureBoxCamera.Name = "PictureBoxCamera"
        Me.PictureBoxCamera.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxCamera.TabIndex = 508
        Me.PictureBoxCamera.TabStop = False
        Me.PictureBoxCamera.Visible = False
        '
        'PictureBoxShadow
        '
        Me.PictureBoxShadow.BackColor = System.Drawing.Color.Gray
        Me.PictureBoxShadow.Enabled = False
        Me.PictureBoxShadow.Location = New System.Drawing.Point(831, 622)
        Me.PictureBoxShadow.Name = "PictureBoxShadow"
        Me.PictureBoxShadow.Size = New System.Drawing.Size(34, 34)
        Me.PictureBoxShadow.TabIndex = 510
        Me.PictureBoxShadow.TabStop = False
        '
        'TextBoxPrecision
        '
        Me.TextBoxPrecision.Enabled = False
        Me.TextBoxPrecision.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxPrecision.Location = New System.Drawing.Point(130, 220)
        Me.TextBoxPrecision.Name = "TextBoxPrecision"
        Me.TextBoxPrecision.Size = New System.Drawing.Size(32, 19)
        Me.TextBoxPrecision.TabIndex = 520
        Me.TextBoxPrecision.TabStop = False
        Me.TextBoxPrecision.Text = "0"
        Me.TextBoxPrecision.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelPrecision
        '
        Me.LabelPrecision.AutoSize = True
        Me.LabelPrecision.Enabled = False
        Me.LabelPrecision.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelPrecision.Location = New System.Drawing.Point(66, 223)
        Me.LabelPrecision.Name = "LabelPrecision"
        Me.LabelPrecision.Size = New System.Drawing.Size(59, 12)
        Me.LabelPrecision.TabIndex = 521
        Me.LabelPrecision.Text = "Precision"
        '
        'LabelDrawCountPass
        '
        Me.LabelDrawCountPass.AutoSize = True
        Me.LabelDrawCountPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelDrawCountPass.Location = New System.Drawing.Point(32, 247)
        Me.LabelDrawCountPass.Name = "LabelDrawCountPass"
        Me.LabelDrawCountPass.Size = New System.Drawing.Size(95, 12)
        Me.LabelDrawCountPass.TabIndex = 522
        Me.LabelDrawCountPass.Text = "Draw count pass"
        '
        'TextBoxDrawCountPass
        '
        Me.TextBoxDrawCountPass.Enabled = False
        Me.TextBoxDrawCountPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxDrawCountPass.Location = New System.Drawing.Point(130, 244)
        Me.TextBoxDrawCountPass.Name = "TextBoxDrawCountPass"
        Me.TextBoxDrawCountPass.Size = New System.Drawing.Size(32, 19)
        Me.TextBoxDrawCountPass.TabIndex = 523
        Me.TextBoxDrawCountPass.TabStop = False
        Me.TextBoxDrawCountPass.Text = "1000"
        Me.TextBoxDrawCountPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelTickCount
        '
        Me.LabelTickCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelTickCount.Location = New System.Drawing.Point(141, 139)
        Me.LabelTickCount.Name = "LabelTickCount"
        Me.LabelTickCount.Size = New System.Drawing.Size(97, 20)
        Me.LabelTickCount.TabIndex = 524
        Me.LabelTickCount.Text = "TickCount"
        Me.LabelTickCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LabelTickCount.Visible = False
        '
        'CheckBoxDataOut
        '
        Me.CheckBoxDataOut.AutoSize = True
        Me.CheckBoxDataOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxDataOut.ForeColor = System.Drawing.Color.DeepPink
        Me.CheckBoxDataOut.Location = New System.Drawing.Point(832, 589)
        Me.CheckBoxDataOut.Name = "CheckBoxDataOut"
        Me.CheckBoxDataOut.Size = New System.Drawing.Size(66, 16)
        Me.CheckBoxDataOut.TabIndex = 525
        Me.CheckBoxDataOut.TabStop = False
        Me.CheckBoxDataOut.Text = "DataOut"
        Me.CheckBoxDataOut.UseVisualStyleBackColor = True
        Me.CheckBoxDataOut.Visible = False
        '
        'CheckBoxDataReload
        '
        Me.CheckBoxDataReload.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxDataReload.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CheckBoxDataReload.Location = New System.Drawing.Point(832, 427)
        Me.CheckBoxDataReload.Name = "CheckBoxDataReload"
        Me.CheckBoxDataReload.Size = New System.Drawing.Size(62, 28)
        Me.CheckBoxDataReload.TabIndex = 526
        Me.CheckBoxDataReload.TabStop = False
        Me.CheckBoxDataReload.Text = "Data Reload"
        Me.CheckBoxDataReload.UseVisualStyleBackColor = True
        '
        'CheckBoxAutoWidth
        '
        Me.CheckBoxAutoWidth.Checked = True
        Me.CheckBoxAutoWidth.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxAutoWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxAutoWidth.Location = New System.Drawing.Point(20, 271)
        Me.CheckBoxAutoWidth.Name = "CheckBoxAutoWidth"
        Me.CheckBoxAutoWidth.Size = New System.Drawing.Size(84, 16)
        Me.CheckBoxAutoWidth.TabIndex = 527
        Me.CheckBoxAutoWidth.TabStop = False
        Me.CheckBoxAutoWidth.Text = "Auto width"
        Me.CheckBoxAutoWidth.UseVisualStyleBackColor = True
        '
        'LabelWaitTime
        '
        Me.LabelWaitTime.AutoSize = True
        Me.LabelWaitTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelWaitTime.Location = New System.Drawing.Point(67, 291)
        Me.LabelWaitTime.Name = "LabelWaitTime"
        Me.LabelWaitTime.Size = New System.Drawing.Size(59, 12)
        Me.LabelWaitTime.TabIndex = 528
        Me.LabelWaitTime.Text = "Wait time"
        '
        'TextBoxWaitTime
        '
        Me.TextBoxWaitTime.Location = New System.Drawing.Point(130, 286)
        Me.TextBoxWaitTime.Name = "TextBoxWaitTime"
        Me.TextBoxWaitTime.Size = New System.Drawing.Size(34, 19)
        Me.TextBoxWaitTime.TabIndex = 530
        Me.TextBoxWaitTime.TabStop = False
        Me.TextBoxWaitTime.Text = "0"
        Me.TextBoxWaitTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelmSec
        '
        Me.LabelmSec.AutoSize = True
        Me.LabelmSec.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelmSec.Location = New System.Drawing.Point(166, 291)
        Me.LabelmSec.Name = "LabelmSec"
        Me.LabelmSec.Size = New System.Drawing.Size(29, 12)
        Me.LabelmSec.TabIndex = 529
        Me.LabelmSec.Text = "mSec"
        '
        'ButtonAutoValueRun
        '
        Me.ButtonAutoValueRun.Enabled = False
        Me.ButtonAutoValueRun.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ButtonAutoValueRun.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ButtonAutoValueRun.Location = New System.Drawing.Point(34, 99)
        Me.ButtonAutoValueRun.Name = "ButtonAutoValueRun"
        Me.ButtonAutoValueRun.Size = New System.Drawing.Size(102, 25)
        Me.ButtonAutoValueRun.TabIndex = 36
        Me.ButtonAutoValueRun.Text = "Auto value run"
        Me.ButtonAutoValueRun.UseVisualStyleBackColor = True
        '
        'TextBoxAutoValueStart
        '
        Me.TextBoxAutoValueStart.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxAutoValueStart.ForeColor = System.Drawing.Color.DeepPink
        Me.TextBoxAutoValueStart.Location = New System.Drawing.Point(34, 67)
        Me.TextBoxAutoValueStart.Name = "TextBoxAutoValueStart"
        Me.TextBoxAutoValueStart.Size = New System.Drawing.Size(36, 19)
        Me.TextBoxAutoValueStart.TabIndex = 33
        Me.TextBoxAutoValueStart.Text = "5"
        Me.TextBoxAutoValueStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAutoValueEnd
        '
        Me.TextBoxAutoValueEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxAutoValueEnd.ForeColor = System.Drawing.Color.DeepPink
        Me.TextBoxAutoValueEnd.Location = New System.Drawing.Point(76, 67)
        Me.TextBoxAutoValueEnd.Name = "TextBoxAutoValueEnd"
        Me.TextBoxAutoValueEnd.Size = New System.Drawing.Size(36, 19)
        Me.TextBoxAutoValueEnd.TabIndex = 34
        Me.TextBoxAutoValueEnd.Text = "25"
        Me.TextBoxAutoValueEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxAutoValueStep
        '
        Me.TextBoxAutoValueStep.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxAutoValueStep.ForeColor = System.Drawing.Color.DeepPink
        Me.TextBoxAutoValueStep.Location = New System.Drawing.Point(118, 67)
        Me.TextBoxAutoValueStep.Name = "TextBoxAutoValueStep"
        Me.TextBoxAutoValueStep.Size = New System.Drawing.Size(36, 19)
        Me.TextBoxAutoValueStep.TabIndex = 35
        Me.TextBoxAutoValueStep.Text = "25"
        Me.TextBoxAutoValueStep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelAutoValueStart
        '
        Me.LabelAutoValueStart.AutoSize = True
        Me.LabelAutoValueStart.Location = New System.Drawing.Point(32, 52)
        Me.LabelAutoValueStart.Name = "LabelAutoValueStart"
        Me.LabelAutoValueStart.Size = New System.Drawing.Size(35, 12)
        Me.LabelAutoValueStart.TabIndex = 535
        Me.LabelAutoValueStart.Text = "Start"
        '
        'LabelAutoValueEnd
        '
        Me.LabelAutoValueEnd.AutoSize = True
        Me.LabelAutoValueEnd.Location = New System.Drawing.Point(74, 52)
        Me.LabelAutoValueEnd.Name = "LabelAutoValueEnd"
        Me.LabelAutoValueEnd.Size = New System.Drawing.Size(23, 12)
        Me.LabelAutoValueEnd.TabIndex = 536
        Me.LabelAutoValueEnd.Text = "End"
        '
        'LabelAutoValueStep
        '
        Me.LabelAutoValueStep.AutoSize = True
        Me.LabelAutoValueStep.Location = New System.Drawing.Point(116, 52)
        Me.LabelAutoValueStep.Name = "LabelAutoValueStep"
        Me.LabelAutoValueStep.Size = New System.Drawing.Size(29, 12)
        Me.LabelAutoValueStep.TabIndex = 537
        Me.LabelAutoValueStep.Text = "Step"
        '
        'GroupBoxAutoValue
        '
        Me.GroupBoxAutoValue.Controls.Add(Me.CheckBoxAutoValueRepeat)
        Me.GroupBoxAutoValue.Controls.Add(Me.CheckBoxAutoValueCamera)
        Me.GroupBoxAutoValue.Controls.Add(Me.RadioButtonCancel)
        Me.GroupBoxAutoValue.Controls.Add(Me.RadioButtonCCS)
        Me.GroupBoxAutoValue.Controls.Add(Me.RadioButtonRd)
        Me.GroupBoxAutoValue.Controls.Add(Me.RadioButtonRm)
        Me.GroupBoxAutoValue.Controls.Add(Me.RadioButtonRc)
        Me.GroupBoxAutoValue.Controls.Add(Me.TextBoxAutoValueStep)
        Me.GroupBoxAutoValue.Controls.Add(Me.LabelAutoValueStep)
        Me.GroupBoxAutoValue.Controls.Add(Me.ButtonAutoValueRun)
        Me.GroupBoxAutoValue.Controls.Add(Me.LabelAutoValueEnd)
        Me.GroupBoxAutoValue.Controls.Add(Me.TextBoxAutoValueStart)
        Me.GroupBoxAutoValue.Controls.Add(Me.LabelAutoValueStart)
        Me.GroupBoxAutoValue.Controls.Add(Me.TextBoxAutoValueEnd)
        Me.GroupBoxAutoValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBoxAutoValue.Location = New System.Drawing.Point(1117, 259)
        Me.GroupBoxAutoValue.Name = "GroupBoxAutoValue"
        Me.GroupBoxAutoValue.Size = New System.Drawing.Size(273, 136)
        Me.GroupBoxAutoValue.TabIndex = 538
        Me.GroupBoxAutoValue.TabStop = False
        Me.GroupBoxAutoValue.Text = "Auto value"
        '
        'CheckBoxAutoValueRepeat
        '
        Me.CheckBoxAutoValueRepeat.AutoSize = True
        Me.CheckBoxAutoValueRepeat.Location = New System.Drawing.Point(178, 99)
        Me.CheckBoxAutoValueRepeat.Name = "CheckBoxAutoValueRepeat"
        Me.CheckBoxAutoValueRepeat.Size = New System.Drawing.Size(60, 16)
        Me.CheckBoxAutoValueRepeat.TabIndex = 539
        Me.CheckBoxAutoValueRepeat.Text = "Repeat"
        Me.CheckBoxAutoValueRepeat.UseVisualStyleBackColor = True
        '
        'CheckBoxAutoValueCamera
        '
        Me.CheckBoxAutoValueCamera.AutoSize = True
        Me.CheckBoxAutoValueCamera.Location = New System.Drawing.Point(178, 73)
        Me.CheckBoxAutoValueCamera.Name = "CheckBoxAutoValueCamera"
        Me.CheckBoxAutoValueCamera.Size = New System.Drawing.Size(60, 16)
        Me.CheckBoxAutoValueCamera.TabIndex = 538
        Me.CheckBoxAutoValueCamera.Text = "Camera"
        Me.CheckBoxAutoValueCamera.UseVisualStyleBackColor = True
        '
        'RadioButtonCancel
        '
        Me.RadioButtonCancel.AutoSize = True
        Me.RadioButtonCancel.Checked = True
        Me.RadioButtonCancel.Location = New System.Drawing.Point(204, 23)
        Me.RadioButtonCancel.Name = "RadioButtonCancel"
        Me.RadioButtonCancel.Size = New System.Drawing.Size(59, 16)
        Me.RadioButtonCancel.TabIndex = 32
        Me.RadioButtonCancel.TabStop = True
        Me.RadioButtonCancel.Text = "Cancel"
        Me.RadioButtonCancel.UseVisualStyleBackColor = True
        '
        'RadioButtonCCS
        '
        Me.RadioButtonCCS.AutoSize = True
        Me.RadioButtonCCS.Location = New System.Drawing.Point(152, 23)
        Me.RadioButtonCCS.Name = "RadioButtonCCS"
        Me.RadioButtonCCS.Size = New System.Drawing.Size(41, 16)
        Me.RadioButtonCCS.TabIndex = 31
        Me.RadioButtonCCS.TabStop = True
        Me.RadioButtonCCS.Text = "CCS"
        Me.RadioButtonCCS.UseVisualStyleBackColor = True
        '
        'RadioButtonRd
        '
        Me.RadioButtonRd.AutoSize = True
        Me.RadioButtonRd.Location = New System.Drawing.Point(109, 23)
        Me.RadioButtonRd.Name = "RadioButtonRd"
        Me.RadioButtonRd.Size = New System.Drawing.Size(35, 16)
        Me.RadioButtonRd.TabIndex = 30
        Me.RadioButtonRd.TabStop = True
        Me.RadioButtonRd.Text = "Rd"
        Me.RadioButtonRd.UseVisualStyleBackColor = True
        '
        'RadioButtonRm
        '
        Me.RadioButtonRm.AutoSize = True
        Me.RadioButtonRm.Location = New System.Drawing.Point(63, 23)
        Me.RadioButtonRm.Name = "RadioButtonRm"
        Me.RadioButtonRm.Size = New System.Drawing.Size(35, 16)
        Me.RadioButtonRm.TabIndex = 29
        Me.RadioButtonRm.TabStop = True
        Me.RadioButtonRm.Text = "Rm"
        Me.RadioButtonRm.UseVisualStyleBackColor = True
        '
        'RadioButtonRc
        '
        Me.RadioButtonRc.AutoSize = True
        Me.RadioButtonRc.Location = New System.Drawing.Point(20, 23)
        Me.RadioButtonRc.Name = "RadioButtonRc"
        Me.RadioButtonRc.Size = New System.Drawing.Size(35, 16)
        Me.RadioButtonRc.TabIndex = 28
        Me.RadioButtonRc.Text = "Rc"
        Me.RadioButtonRc.UseVisualStyleBackColor = True
        '
        'LabelDisplay
        '
        Me.LabelDisplay.AutoSize = True
        Me.LabelDisplay.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelDisplay.Location = New System.Drawing.Point(172, 163)
        Me.LabelDisplay.Name = "LabelDisplay"
        Me.LabelDisplay.Size = New System.Drawing.Size(47, 12)
        Me.LabelDisplay.TabIndex = 540
        Me.LabelDisplay.Text = "Display"
        '
        'CheckBoxInversion
        '
        Me.CheckBoxInversion.AutoSize = True
        Me.CheckBoxInversion.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxInversion.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CheckBoxInversion.Location = New System.Drawing.Point(832, 462)
        Me.CheckBoxInversion.Name = "CheckBoxInversion"
        Me.CheckBoxInversion.Size = New System.Drawing.Size(78, 16)
        Me.CheckBoxInversion.TabIndex = 541
        Me.CheckBoxInversion.Text = "Inversion"
        Me.CheckBoxInversion.UseVisualStyleBackColor = True
        '
        'PictureBoxSizeChangeRightTurquoise_Black
        '
        Me.PictureBoxSizeChangeRightTurquoise_Black.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxSizeChangeRightTurquoise_Black.Image = CType(resources.GetObject("PictureBoxSizeChangeRightTurquoise_Black.Image"), System.Drawing.Image)
        Me.PictureBoxSizeChangeRightTurquoise_Black.Location = New System.Drawing.Point(1389, 810)
        Me.PictureBoxSizeChangeRightTurquoise_Black.Name = "PictureBoxSizeChangeRightTurquoise_Black"
        Me.PictureBoxSizeChangeRightTurquoise_Black.Size = New System.Drawing.Size(12, 12)
        Me.PictureBoxSizeChangeRightTurquoise_Black.TabIndex = 542
        Me.PictureBoxSizeChangeRightTurquoise_Black.TabStop = False
        Me.PictureBoxSizeChangeRightTurquoise_Black.Visible = False
        '
        'CheckBoxFullScreen
        '
        Me.CheckBoxFullScreen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBoxFullScreen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CheckBoxFullScreen.Location = New System.Drawing.Point(832, 490)
        Me.CheckBoxFullScreen.Name = "CheckBoxFullScreen"
        Me.CheckBoxFullScreen.Size = New System.Drawing.Size(66, 28)
        Me.CheckBoxFullScreen.TabIndex = 544
        Me.CheckBoxFullScreen.TabStop = False
        Me.CheckBoxFullScreen.Text = "Full Screen"
        Me.CheckBoxFullScreen.UseVisualStyleBackColor = True
        '
        'TextBoxAdjust
        '
        Me.TextBoxAdjust.Enabled = False
        Me.TextBoxAdjust.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TextBoxAdjust.Location = New System.Drawing.Point(878, 520)
        Me.TextBoxAdjust.Name = "TextBoxAdjust"
        Me.TextBoxAdjust.Size = New System.Drawing.Size(32, 19)
        Me.TextBoxAdjust.TabIndex = 549
        Me.TextBoxAdjust.TabStop = False
        Me.TextBoxAdjust.Text = "0"
        Me.TextBoxAdjust.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelAdjust
        '
        Me.LabelAdjust.AutoSize = True
        Me.LabelAdjust.Enabled = False
        Me.LabelAdjust.Location = New System.Drawing.Point(853, 520)
        Me.LabelAdjust.Name = "LabelAdjust"
        Me.LabelAdjust.Size = New System.Drawing.Size(24, 12)
        Me.LabelAdjust.TabIndex = 550
        Me.LabelAdjust.Text = "Adj."
        '
        'GroupBoxSetting
        '
        Me.GroupBoxSetting.Controls.Add(Me.LabelDivideByTen)
        Me.GroupBoxSetting.Controls.Add(Me.TextBoxStep)
        Me.GroupBoxSetting.Controls.Add(Me.LabelRc)
        Me.GroupBoxSetting.Controls.Add(Me.LabelRm)
        Me.GroupBoxSetting.Controls.Add(Me.LabelDisplay)
        Me.GroupBoxSetting.Controls.Add(Me.LabelStep)
        Me.GroupBoxSetting.Controls.Add(Me.LabelRd)
        Me.GroupBoxSetting.Controls.Add(Me.LabelCount)
        Me.GroupBoxSetting.Controls.Add(Me.TextBoxWaitTime)
        Me.GroupBoxSetting.Controls.Add(Me.TextBoxRc)
        Me.GroupBoxSetting.Controls.Add(Me.LabelmSec)
        Me.GroupBoxSetting.Controls.Add(Me.TextBoxRm)
        Me.GroupBoxSetting.Controls.Add(Me.LabelWaitTime)
        Me.GroupBoxSetting.Controls.Add(Me.TextBoxRd)
        Me.GroupBoxSetting.Controls.Add(Me.CheckBoxAutoWidth)
        Me.GroupBoxSetting.Controls.Add(Me.TextBoxCount)
        Me.GroupBoxSetting.Controls.Add(Me.CheckBoxRefresh)
        Me.GroupBoxSetting.Controls.Add(Me.TextBoxRefreshSpan)
        Me.GroupBoxSetting.Controls.Add(Me.LabelTickCount)
        Me.GroupBoxSetting.Controls.Add(Me.LabelRefreshCount)
        Me.GroupBoxSetting.Controls.Add(Me.TextBoxDrawCountPass)
        Me.GroupBoxSetting.Controls.Add(Me.LabelRemain)
        Me.GroupBoxSetting.Controls.Add(Me.LabelDrawCountPass)
        Me.GroupBoxSetting.Controls.Add(Me.CheckBoxConvergenceStop)
        Me.GroupBoxSetting.Controls.Add(Me.LabelPrecision)
        Me.GroupBoxSetting.Controls.Add(Me.TextBoxPrecision)
        Me.GroupBoxSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBoxSetting.Location = New System.Drawing.Point(830, 12)
        Me.GroupBoxSetting.Name = "GroupBoxSetting"
        Me.GroupBoxSetting.Size = New System.Drawing.Size(271, 317)
        Me.GroupBoxSetting.TabIndex = 0
        Me.GroupBoxSetting.TabStop = False
        Me.GroupBoxSetting.Text = "Setting"
        '
        'LabelDivideByTen
        '
        Me.LabelDivideByTen.AutoSize = True
        Me.LabelDivideByTen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelDivideByTen.ForeColor = System.Drawing.Color.Red
        Me.LabelDivideByTen.Location = New System.Drawing.Point(93, 163)
        Me.LabelDivideByTen.Name = "LabelDivideByTen"
        Me.LabelDivideByTen.Size = New System.Drawing.Size(74, 12)
        Me.LabelDivideByTen.TabIndex = 541
        Me.LabelDivideByTen.Text = "DivideBy５"
        Me.LabelDivideByTen.Visible = False
        '
        'PictureBoxPointer
        '
        Me.PictureBoxPointer.Location = New System.Drawing.Point(878, 622)
        Me.PictureBoxPointer.Name = "PictureBoxPointer"
        Me.PictureBoxPointer.Size = New System.Drawing.Size(32, 32)
        Me.PictureBoxPointer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxPointer.TabIndex = 551
        Me.PictureBoxPointer.TabStop = False
        '
        'GroupBoxCursorPointer
        '
        Me.GroupBoxCursorPointer.Controls.Add(Me.RadioButtonCursorPointerPen)
        Me.GroupBoxCursorPointer.Controls.Add(Me.RadioButtonCursorPointerMika)
        Me.GroupBoxCursorPointer.Controls.Add(Me.RadioButtonCursorPointerRiku)
        Me.GroupBoxCursorPointer.Controls.Add(Me.RadioButtonCursorPointerAya)
        Me.GroupBoxCursorPointer.Controls.Add(Me.RadioButtonCursorPointerUnused)
        Me.GroupBoxCursorPointer.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBoxCursorPointer.Location = New System.Drawing.Point(832, 338)
        Me.GroupBoxCursorPointer.Name = "GroupBoxCursorPointer"
        Me.GroupBoxCursorPointer.Size = New System.Drawing.Size(268, 57)
        Me.GroupBoxCursorPointer.TabIndex = 552
        Me.GroupBoxCursorPointer.TabStop = False
        Me.GroupBoxCursorPointer.Text = "Cursor and Pointer"
        '
        'RadioButtonCursorPointerPen
        '
        Me.RadioButtonCursorPointerPen.AutoSize = True
        Me.RadioButtonCursorPointerPen.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonCursorPointerPen.Location = New System.Drawing.Point(78, 29)
        Me.RadioButtonCursorPointerPen.Name = "RadioButtonCursorPointerPen"
        Me.RadioButtonCursorPointerPen.Size = New System.Drawing.Size(41, 16)
        Me.RadioButtonCursorPointerPen.TabIndex = 4
        Me.RadioButtonCursorPointerPen.Text = "Pen"
        Me.RadioButtonCursorPointerPen.UseVisualStyleBackColor = True
        '
        'RadioButtonCursorPointerMika
        '
        Me.RadioButtonCursorPointerMika.AutoSize = True
        Me.RadioButtonCursorPointerMika.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonCursorPointerMika.Location = New System.Drawing.Point(217, 29)
        Me.RadioButtonCursorPointerMika.Name = "RadioButtonCursorPointerMika"
        Me.RadioButtonCursorPointerMika.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonCursorPointerMika.TabIndex = 3
        Me.RadioButtonCursorPointerMika.Text = "Mika"
        Me.RadioButtonCursorPointerMika.UseVisualStyleBackColor = True
        '
        'RadioButtonCursorPointerRiku
        '
        Me.RadioButtonCursorPointerRiku.AutoSize = True
        Me.RadioButtonCursorPointerRiku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonCursorPointerRiku.Location = New System.Drawing.Point(168, 29)
        Me.RadioButtonCursorPointerRiku.Name = "RadioButtonCursorPointerRiku"
        Me.RadioButtonCursorPointerRiku.Size = New System.Drawing.Size(47, 16)
        Me.RadioButtonCursorPointerRiku.TabIndex = 2
        Me.RadioButtonCursorPointerRiku.Text = "Riku"
        Me.RadioButtonCursorPointerRiku.UseVisualStyleBackColor = True
        '
        'RadioButtonCursorPointerAya
        '
        Me.RadioButtonCursorPointerAya.AutoSize = True
        Me.RadioButtonCursorPointerAya.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonCursorPointerAya.Location = New System.Drawing.Point(123, 29)
        Me.RadioButtonCursorPointerAya.Name = "RadioButtonCursorPointerAya"
        Me.RadioButtonCursorPointerAya.Size = New System.Drawing.Size(41, 16)
        Me.RadioButtonCursorPointerAya.TabIndex = 1
        Me.RadioButtonCursorPointerAya.Text = "Aya"
        Me.RadioButtonCursorPointerAya.UseVisualStyleBackColor = True
        '
        'RadioButtonCursorPointerUnused
        '
        Me.RadioButtonCursorPointerUnused.AutoSize = True
        Me.RadioButtonCursorPointerUnused.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.RadioButtonCursorPointerUnused.Location = New System.Drawing.Point(15, 29)
        Me.RadioButtonCursorPointerUnused.Name = "RadioButtonCursorPointerUnused"
        Me.RadioButtonCursorPointerUnused.Size = New System.Drawing.Size(59, 16)
        Me.RadioButtonCursorPointerUnused.TabIndex = 0
        Me.RadioButtonCursorPointerUnused.Text = "Unused"
        Me.RadioButtonCursorPointerUnused.UseVisualStyleBackColor = True
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1404, 825)
        Me.Controls.Add(Me.PictureBoxPointer)
        Me.Controls.Add(Me.LabelAgencyFentevan)
        Me.Controls.Add(Me.PictureBoxGraph)
        Me.Controls.Add(Me.GroupBoxAutoValue)
        Me.Controls.Add(Me.CheckBoxInversion)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.GroupBoxLineColor)
        Me.Controls.Add(Me.CheckBoxDataReload)
        Me.Controls.Add(Me.CheckBoxDataOut)
        Me.Controls.Add(Me.PictureBoxCamera)
        Me.Controls.Add(Me.ButtonStop)
        Me.Controls.Add(Me.LabelAdjust)
        Me.Controls.Add(Me.CheckBoxLogOut)
        Me.Controls.Add(Me.CheckBoxFullScreen)
        Me.Controls.Add(Me.ButtonStart)
        Me.Controls.Add(Me.PictureBoxShadow)
        Me.Controls.Add(Me.GroupBoxCursorPointer)
        Me.Controls.Add(Me.TextBoxAdjust)
        Me.Controls.Add(Me.GroupBoxSetting)
        Me.Controls.Add(Me.GroupBoxFavorite)
        Me.Controls.Add(Me.PictureBoxSizeChangeRightTurquoise)
        Me.Controls.Add(Me.PictureBoxSizeChangeRightTurquoise_Black)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(2560, 1440)
        Me.MinimumSize = New System.Drawing.Size(840, 864)
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "AsHypoTrochoidGraph  Ver x.xx"
        CType(Me.PictureBoxSizeChangeRightTurquoise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFavorite.ResumeLayout(False)
        Me.GroupBoxFavorite.PerformLayout()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox00, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxLineColor.ResumeLayout(False)
        Me.GroupBoxLineColor.PerformLayout()
        CType(Me.PictureBoxCamera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxShadow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAutoValue.ResumeLayout(False)
        Me.GroupBoxAutoValue.PerformLayout()
        CType(Me.PictureBoxSizeChangeRightTurquoise_Black, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSetting.ResumeLayout(False)
        Me.GroupBoxSetting.PerformLayout()
        CType(Me.PictureBoxPointer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCursorPointer.ResumeLayout(False)
        Me.GroupBoxCursorPointer.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
