Partial Public Class mFrm顧客範囲
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタでは変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl店舗 = New System.Windows.Forms.Label
        Me.lbl分類 = New System.Windows.Forms.Label
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel
        Me.lbl処理区分 = New System.Windows.Forms.Label
        Me.txt分類From = New NnsTextBox.NnsTextBox
        Me.txt店舗From = New NnsTextBox.NnsTextBox
        Me.lbl部門 = New System.Windows.Forms.Label
        Me.txt部門From = New NnsTextBox.NnsTextBox
        Me.txt日付From = New NnsTextBox.NnsTextBox
        Me.lbl日付 = New System.Windows.Forms.Label
        Me.txt部門To = New NnsTextBox.NnsTextBox
        Me.txt分類To = New NnsTextBox.NnsTextBox
        Me.txt店舗To = New NnsTextBox.NnsTextBox
        Me.lbl部門から = New System.Windows.Forms.Label
        Me.lbl分類から = New System.Windows.Forms.Label
        Me.lbl店舗から = New System.Windows.Forms.Label
        Me.lbl日付NmFrom = New System.Windows.Forms.Label
        Me.lbl店舗NmFrom = New System.Windows.Forms.Label
        Me.lbl分類NmFrom = New System.Windows.Forms.Label
        Me.lbl部門NmFrom = New System.Windows.Forms.Label
        Me.lbl部門NmTo = New System.Windows.Forms.Label
        Me.lbl分類NmTo = New System.Windows.Forms.Label
        Me.lbl店舗NmTo = New System.Windows.Forms.Label
        Me.gbox_chk_1 = New System.Windows.Forms.GroupBox
        Me.chk1_6 = New System.Windows.Forms.CheckBox
        Me.chk1_5 = New System.Windows.Forms.CheckBox
        Me.chk1_4 = New System.Windows.Forms.CheckBox
        Me.chk1_3 = New System.Windows.Forms.CheckBox
        Me.chk1_2 = New System.Windows.Forms.CheckBox
        Me.chk1_1 = New System.Windows.Forms.CheckBox
        Me.cbo部門From = New System.Windows.Forms.ComboBox
        Me.cbo分類From = New System.Windows.Forms.ComboBox
        Me.cbo店舗From = New System.Windows.Forms.ComboBox
        Me.cbo部門To = New System.Windows.Forms.ComboBox
        Me.cbo分類To = New System.Windows.Forms.ComboBox
        Me.cbo店舗To = New System.Windows.Forms.ComboBox
        Me.cbo日付From = New System.Windows.Forms.ComboBox
        Me.lblMemo1 = New System.Windows.Forms.Label
        Me.lbl店舗Note = New System.Windows.Forms.Label
        Me.lbl日付Note = New System.Windows.Forms.Label
        Me.lbl分類Note = New System.Windows.Forms.Label
        Me.lbl部門Note = New System.Windows.Forms.Label
        Me.txt日付To = New NnsTextBox.NnsTextBox
        Me.CntHP = New cntHaedPanel.cntHeadPanel
        Me.dgvTEST1 = New System.Windows.Forms.DataGridView
        Me.dgvTEST2 = New System.Windows.Forms.DataGridView
        Me.gbox_rbn_1 = New System.Windows.Forms.GroupBox
        Me.rbn1_6 = New System.Windows.Forms.RadioButton
        Me.rbn1_5 = New System.Windows.Forms.RadioButton
        Me.rbn1_4 = New System.Windows.Forms.RadioButton
        Me.rbn1_3 = New System.Windows.Forms.RadioButton
        Me.rbn1_2 = New System.Windows.Forms.RadioButton
        Me.rbn1_1 = New System.Windows.Forms.RadioButton
        Me.lbl日付から = New System.Windows.Forms.Label
        Me.cbo日付To = New System.Windows.Forms.ComboBox
        Me.lbl日付NmTo = New System.Windows.Forms.Label
        Me.lbl年月NmFrom = New System.Windows.Forms.Label
        Me.lbl年月 = New System.Windows.Forms.Label
        Me.txt年月From = New NnsTextBox.NnsTextBox
        Me.lbl年月Note = New System.Windows.Forms.Label
        Me.cbo年月From = New System.Windows.Forms.ComboBox
        Me.lbl年月から = New System.Windows.Forms.Label
        Me.cbo年月To = New System.Windows.Forms.ComboBox
        Me.txt年月To = New NnsTextBox.NnsTextBox
        Me.lbl年月NmTo = New System.Windows.Forms.Label
        Me.gbox_chk_2 = New System.Windows.Forms.GroupBox
        Me.chk2_6 = New System.Windows.Forms.CheckBox
        Me.chk2_5 = New System.Windows.Forms.CheckBox
        Me.chk2_4 = New System.Windows.Forms.CheckBox
        Me.chk2_3 = New System.Windows.Forms.CheckBox
        Me.chk2_2 = New System.Windows.Forms.CheckBox
        Me.chk2_1 = New System.Windows.Forms.CheckBox
        Me.gbox_rbn_2 = New System.Windows.Forms.GroupBox
        Me.rbn2_6 = New System.Windows.Forms.RadioButton
        Me.rbn2_5 = New System.Windows.Forms.RadioButton
        Me.rbn2_4 = New System.Windows.Forms.RadioButton
        Me.rbn2_3 = New System.Windows.Forms.RadioButton
        Me.rbn2_2 = New System.Windows.Forms.RadioButton
        Me.rbn2_1 = New System.Windows.Forms.RadioButton
        Me.txt商品To = New NnsTextBox.NnsTextBox
        Me.lbl商品NmTo = New System.Windows.Forms.Label
        Me.lbl商品から = New System.Windows.Forms.Label
        Me.lbl商品NmFrom = New System.Windows.Forms.Label
        Me.lbl商品 = New System.Windows.Forms.Label
        Me.txt商品From = New NnsTextBox.NnsTextBox
        Me.lbl商品Note = New System.Windows.Forms.Label
        Me.cbo商品To = New System.Windows.Forms.ComboBox
        Me.cbo商品From = New System.Windows.Forms.ComboBox
        Me.txt得意先To = New NnsTextBox.NnsTextBox
        Me.lbl得意先NmTo = New System.Windows.Forms.Label
        Me.lbl得意先から = New System.Windows.Forms.Label
        Me.lbl得意先NmFrom = New System.Windows.Forms.Label
        Me.lbl得意先 = New System.Windows.Forms.Label
        Me.txt得意先From = New NnsTextBox.NnsTextBox
        Me.lbl得意先Note = New System.Windows.Forms.Label
        Me.cbo得意先to = New System.Windows.Forms.ComboBox
        Me.cbo得意先From = New System.Windows.Forms.ComboBox
        Me.rbn3_3 = New System.Windows.Forms.RadioButton
        Me.rbn3_2 = New System.Windows.Forms.RadioButton
        Me.rbn3_1 = New System.Windows.Forms.RadioButton
        Me.rbn3_4 = New System.Windows.Forms.RadioButton
        Me.rbn3_6 = New System.Windows.Forms.RadioButton
        Me.gbox_rbn_3 = New System.Windows.Forms.GroupBox
        Me.rbn3_5 = New System.Windows.Forms.RadioButton
        Me.txt誕生基準日To = New NnsTextBox.NnsTextBox
        Me.lbl誕生基準日 = New System.Windows.Forms.Label
        Me.txt誕生基準日From = New NnsTextBox.NnsTextBox
        Me.txt年齢To = New NnsTextBox.NnsTextBox
        Me.lbl年齢から = New System.Windows.Forms.Label
        Me.lbl年齢 = New System.Windows.Forms.Label
        Me.txt年齢From = New NnsTextBox.NnsTextBox
        Me.txt生年月日To = New NnsTextBox.NnsTextBox
        Me.lbl生年月日 = New System.Windows.Forms.Label
        Me.txt生年月日From = New NnsTextBox.NnsTextBox
        Me.lbl生年月日から = New System.Windows.Forms.Label
        Me.txt地区To = New NnsTextBox.NnsTextBox
        Me.lbl地区から = New System.Windows.Forms.Label
        Me.lbl地区 = New System.Windows.Forms.Label
        Me.txt地区From = New NnsTextBox.NnsTextBox
        Me.txt郵便To = New NnsTextBox.NnsTextBox
        Me.lbl郵便NmTo = New System.Windows.Forms.Label
        Me.lbl郵便から = New System.Windows.Forms.Label
        Me.lbl郵便NmFrom = New System.Windows.Forms.Label
        Me.lbl郵便 = New System.Windows.Forms.Label
        Me.txt郵便From = New NnsTextBox.NnsTextBox
        Me.lbl郵便Note = New System.Windows.Forms.Label
        Me.cbo郵便To = New System.Windows.Forms.ComboBox
        Me.cbo郵便From = New System.Windows.Forms.ComboBox
        Me.txtランクto = New NnsTextBox.NnsTextBox
        Me.lblランクから = New System.Windows.Forms.Label
        Me.lblランク = New System.Windows.Forms.Label
        Me.txtランクFrom = New NnsTextBox.NnsTextBox
        Me.lbl誕生基準日Note = New System.Windows.Forms.Label
        Me.lbl年齢Note = New System.Windows.Forms.Label
        Me.lbl生年月日Note = New System.Windows.Forms.Label
        Me.lbl地区Note = New System.Windows.Forms.Label
        Me.lblランクNote = New System.Windows.Forms.Label
        Me.cbo誕生基準日From = New System.Windows.Forms.ComboBox
        Me.cbo生年月日From = New System.Windows.Forms.ComboBox
        Me.cbo生年月日To = New System.Windows.Forms.ComboBox
        Me.txt順位To = New NnsTextBox.NnsTextBox
        Me.lbl順位から = New System.Windows.Forms.Label
        Me.lbl順位 = New System.Windows.Forms.Label
        Me.txt順位From = New NnsTextBox.NnsTextBox
        Me.lbl順位Note = New System.Windows.Forms.Label
        Me.txt金額To = New NnsTextBox.NnsTextBox
        Me.lbl金額から = New System.Windows.Forms.Label
        Me.lbl金額 = New System.Windows.Forms.Label
        Me.txt金額From = New NnsTextBox.NnsTextBox
        Me.lbl金額Note = New System.Windows.Forms.Label
        Me.gbox_chk_1.SuspendLayout()
        CType(Me.dgvTEST1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTEST2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_rbn_1.SuspendLayout()
        Me.gbox_chk_2.SuspendLayout()
        Me.gbox_rbn_2.SuspendLayout()
        Me.gbox_rbn_3.SuspendLayout()
        Me.SuspendLayout()
        'lbl店舗
        Me.lbl店舗.BackColor = System.Drawing.Color.Transparent
        Me.lbl店舗.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗.Location = New System.Drawing.Point(36, 96)
        Me.lbl店舗.Name = "lbl店舗"
        Me.lbl店舗.Size = New System.Drawing.Size(150, 28)
        Me.lbl店舗.TabIndex = 0
        Me.lbl店舗.Text = "店舗:"
        Me.lbl店舗.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl店舗.Visible = False
        'lbl分類
        Me.lbl分類.BackColor = System.Drawing.Color.Transparent
        Me.lbl分類.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl分類.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類.Location = New System.Drawing.Point(32, 252)
        Me.lbl分類.Name = "lbl分類"
        Me.lbl分類.Size = New System.Drawing.Size(150, 28)
        Me.lbl分類.TabIndex = 0
        Me.lbl分類.Tag = "7"
        Me.lbl分類.Text = "分類:"
        Me.lbl分類.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl分類.Visible = False
        'CntFP
        Me.CntFP.Location = New System.Drawing.Point(0, 616)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1012, 100)
        Me.CntFP.TabIndex = 0
        Me.CntFP.TabStop = False
        'lbl処理区分
        Me.lbl処理区分.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl処理区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl処理区分.Location = New System.Drawing.Point(4, 60)
        Me.lbl処理区分.Name = "lbl処理区分"
        Me.lbl処理区分.Size = New System.Drawing.Size(253, 28)
        Me.lbl処理区分.TabIndex = 0
        Me.lbl処理区分.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        'txt分類From
        Me.txt分類From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt分類From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt分類From.Location = New System.Drawing.Point(184, 252)
        Me.txt分類From.MaxLength = 4
        Me.txt分類From.Name = "txt分類From"
        Me.txt分類From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt分類From.NnsDecimal = 0
        Me.txt分類From.NnsDefault = ""
        Me.txt分類From.NnsErrValue = False
        Me.txt分類From.NnsExitCheck = True
        Me.txt分類From.NnsFormat = "###0"
        Me.txt分類From.NnsMaxByte = 4
        Me.txt分類From.NnsMaxValue = CType(9999, Long)
        Me.txt分類From.NnsMinValue = CType(0, Long)
        Me.txt分類From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt分類From.NnsMsg = "入力は 0-9999 です。"
        Me.txt分類From.NnsNextFocus = True
        Me.txt分類From.NnsOnlyChar = ""
        Me.txt分類From.NnsSelAll = True
        Me.txt分類From.Nnsﾏｲﾅｽ = False
        Me.txt分類From.Size = New System.Drawing.Size(183, 28)
        Me.txt分類From.TabIndex = 7
        Me.txt分類From.Tag = "7"
        Me.txt分類From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt分類From.Visible = False
        'txt店舗From
        Me.txt店舗From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt店舗From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt店舗From.Location = New System.Drawing.Point(184, 96)
        Me.txt店舗From.MaxLength = 5
        Me.txt店舗From.Name = "txt店舗From"
        Me.txt店舗From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt店舗From.NnsDecimal = 0
        Me.txt店舗From.NnsDefault = ""
        Me.txt店舗From.NnsErrValue = False
        Me.txt店舗From.NnsExitCheck = True
        Me.txt店舗From.NnsFormat = "####0"
        Me.txt店舗From.NnsMaxByte = 5
        Me.txt店舗From.NnsMaxValue = CType(99999, Long)
        Me.txt店舗From.NnsMinValue = CType(0, Long)
        Me.txt店舗From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt店舗From.NnsMsg = "入力は 0-99999 です。"
        Me.txt店舗From.NnsNextFocus = True
        Me.txt店舗From.NnsOnlyChar = ""
        Me.txt店舗From.NnsSelAll = True
        Me.txt店舗From.Nnsﾏｲﾅｽ = False
        Me.txt店舗From.Size = New System.Drawing.Size(183, 28)
        Me.txt店舗From.TabIndex = 1
        Me.txt店舗From.Tag = "1"
        Me.txt店舗From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt店舗From.Visible = False
        'lbl部門
        Me.lbl部門.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門.Location = New System.Drawing.Point(32, 304)
        Me.lbl部門.Name = "lbl部門"
        Me.lbl部門.Size = New System.Drawing.Size(150, 28)
        Me.lbl部門.TabIndex = 8
        Me.lbl部門.Tag = "9"
        Me.lbl部門.Text = "部門:"
        Me.lbl部門.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl部門.Visible = False
        'txt部門From
        Me.txt部門From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt部門From.Location = New System.Drawing.Point(184, 304)
        Me.txt部門From.MaxLength = 4
        Me.txt部門From.Name = "txt部門From"
        Me.txt部門From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt部門From.NnsDecimal = 0
        Me.txt部門From.NnsDefault = ""
        Me.txt部門From.NnsErrValue = False
        Me.txt部門From.NnsExitCheck = True
        Me.txt部門From.NnsFormat = "###0"
        Me.txt部門From.NnsMaxByte = 4
        Me.txt部門From.NnsMaxValue = CType(9999, Long)
        Me.txt部門From.NnsMinValue = CType(0, Long)
        Me.txt部門From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt部門From.NnsMsg = "入力は 0-9999 です。"
        Me.txt部門From.NnsNextFocus = True
        Me.txt部門From.NnsOnlyChar = ""
        Me.txt部門From.NnsSelAll = True
        Me.txt部門From.Nnsﾏｲﾅｽ = False
        Me.txt部門From.Size = New System.Drawing.Size(183, 28)
        Me.txt部門From.TabIndex = 9
        Me.txt部門From.Tag = "9"
        Me.txt部門From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt部門From.Visible = False
        'txt日付From
        Me.txt日付From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt日付From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt日付From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt日付From.Location = New System.Drawing.Point(228, 216)
        Me.txt日付From.MaxLength = 8
        Me.txt日付From.Name = "txt日付From"
        Me.txt日付From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt日付From.NnsDecimal = 0
        Me.txt日付From.NnsDefault = ""
        Me.txt日付From.NnsErrValue = False
        Me.txt日付From.NnsExitCheck = True
        Me.txt日付From.NnsFormat = "0000/00/00"
        Me.txt日付From.NnsMaxByte = 8
        Me.txt日付From.NnsMaxValue = CType(99999999, Long)
        Me.txt日付From.NnsMinValue = CType(1, Long)
        Me.txt日付From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付印字
        Me.txt日付From.NnsMsg = "入力は 日付 です。"
        Me.txt日付From.NnsNextFocus = True
        Me.txt日付From.NnsOnlyChar = ""
        Me.txt日付From.NnsSelAll = True
        Me.txt日付From.Nnsﾏｲﾅｽ = False
        Me.txt日付From.Size = New System.Drawing.Size(183, 28)
        Me.txt日付From.TabIndex = 5
        Me.txt日付From.Tag = "5"
        Me.txt日付From.Text = "12345678901234"
        Me.txt日付From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt日付From.Visible = False
        'lbl日付
        Me.lbl日付.BackColor = System.Drawing.Color.Transparent
        Me.lbl日付.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付.Location = New System.Drawing.Point(32, 196)
        Me.lbl日付.Name = "lbl日付"
        Me.lbl日付.Size = New System.Drawing.Size(150, 28)
        Me.lbl日付.TabIndex = 56
        Me.lbl日付.Tag = "3"
        Me.lbl日付.Text = "日付:"
        Me.lbl日付.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl日付.Visible = False
        'txt部門To
        Me.txt部門To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt部門To.Location = New System.Drawing.Point(212, 316)
        Me.txt部門To.MaxLength = 5
        Me.txt部門To.Name = "txt部門To"
        Me.txt部門To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt部門To.NnsDecimal = 0
        Me.txt部門To.NnsDefault = ""
        Me.txt部門To.NnsErrValue = False
        Me.txt部門To.NnsExitCheck = True
        Me.txt部門To.NnsFormat = "###0"
        Me.txt部門To.NnsMaxByte = 4
        Me.txt部門To.NnsMaxValue = CType(9999, Long)
        Me.txt部門To.NnsMinValue = CType(0, Long)
        Me.txt部門To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt部門To.NnsMsg = "入力は 0-9999 です。"
        Me.txt部門To.NnsNextFocus = True
        Me.txt部門To.NnsOnlyChar = ""
        Me.txt部門To.NnsSelAll = True
        Me.txt部門To.Nnsﾏｲﾅｽ = False
        Me.txt部門To.Size = New System.Drawing.Size(183, 28)
        Me.txt部門To.TabIndex = 10
        Me.txt部門To.Tag = "10"
        Me.txt部門To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt部門To.Visible = False
        'txt分類To
        Me.txt分類To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt分類To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt分類To.Location = New System.Drawing.Point(208, 264)
        Me.txt分類To.MaxLength = 4
        Me.txt分類To.Name = "txt分類To"
        Me.txt分類To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt分類To.NnsDecimal = 0
        Me.txt分類To.NnsDefault = ""
        Me.txt分類To.NnsErrValue = False
        Me.txt分類To.NnsExitCheck = True
        Me.txt分類To.NnsFormat = "###0"
        Me.txt分類To.NnsMaxByte = 4
        Me.txt分類To.NnsMaxValue = CType(9999, Long)
        Me.txt分類To.NnsMinValue = CType(0, Long)
        Me.txt分類To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt分類To.NnsMsg = "入力は 0-9999 です。"
        Me.txt分類To.NnsNextFocus = True
        Me.txt分類To.NnsOnlyChar = ""
        Me.txt分類To.NnsSelAll = True
        Me.txt分類To.Nnsﾏｲﾅｽ = False
        Me.txt分類To.Size = New System.Drawing.Size(183, 28)
        Me.txt分類To.TabIndex = 8
        Me.txt分類To.Tag = "8"
        Me.txt分類To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt分類To.Visible = False
        'txt店舗To
        Me.txt店舗To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt店舗To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt店舗To.Location = New System.Drawing.Point(208, 104)
        Me.txt店舗To.MaxLength = 5
        Me.txt店舗To.Name = "txt店舗To"
        Me.txt店舗To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt店舗To.NnsDecimal = 0
        Me.txt店舗To.NnsDefault = ""
        Me.txt店舗To.NnsErrValue = False
        Me.txt店舗To.NnsExitCheck = True
        Me.txt店舗To.NnsFormat = "####0"
        Me.txt店舗To.NnsMaxByte = 5
        Me.txt店舗To.NnsMaxValue = CType(99999, Long)
        Me.txt店舗To.NnsMinValue = CType(0, Long)
        Me.txt店舗To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt店舗To.NnsMsg = "入力は 0-99999 です。"
        Me.txt店舗To.NnsNextFocus = True
        Me.txt店舗To.NnsOnlyChar = ""
        Me.txt店舗To.NnsSelAll = True
        Me.txt店舗To.Nnsﾏｲﾅｽ = False
        Me.txt店舗To.Size = New System.Drawing.Size(183, 28)
        Me.txt店舗To.TabIndex = 2
        Me.txt店舗To.Tag = "2"
        Me.txt店舗To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt店舗To.Visible = False
        'lbl部門から
        Me.lbl部門から.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門から.Enabled = False
        Me.lbl部門から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門から.Location = New System.Drawing.Point(388, 304)
        Me.lbl部門から.Name = "lbl部門から"
        Me.lbl部門から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl部門から.TabIndex = 88
        Me.lbl部門から.Text = "～"
        Me.lbl部門から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl部門から.Visible = False
        'lbl分類から
        Me.lbl分類から.BackColor = System.Drawing.Color.Transparent
        Me.lbl分類から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl分類から.Enabled = False
        Me.lbl分類から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類から.Location = New System.Drawing.Point(388, 252)
        Me.lbl分類から.Name = "lbl分類から"
        Me.lbl分類から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl分類から.TabIndex = 85
        Me.lbl分類から.Text = "～"
        Me.lbl分類から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl分類から.Visible = False
        'lbl店舗から
        Me.lbl店舗から.BackColor = System.Drawing.Color.Transparent
        Me.lbl店舗から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗から.Enabled = False
        Me.lbl店舗から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗から.Location = New System.Drawing.Point(388, 96)
        Me.lbl店舗から.Name = "lbl店舗から"
        Me.lbl店舗から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl店舗から.TabIndex = 87
        Me.lbl店舗から.Text = "～～"
        Me.lbl店舗から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl店舗から.Visible = False
        'lbl日付NmFrom
        Me.lbl日付NmFrom.AutoEllipsis = True
        Me.lbl日付NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl日付NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl日付NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl日付NmFrom.Location = New System.Drawing.Point(184, 224)
        Me.lbl日付NmFrom.Name = "lbl日付NmFrom"
        Me.lbl日付NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl日付NmFrom.TabIndex = 148
        Me.lbl日付NmFrom.Text = "　"
        Me.lbl日付NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl日付NmFrom.Visible = False
        'lbl店舗NmFrom
        Me.lbl店舗NmFrom.AutoEllipsis = True
        Me.lbl店舗NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl店舗NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl店舗NmFrom.Location = New System.Drawing.Point(184, 124)
        Me.lbl店舗NmFrom.Name = "lbl店舗NmFrom"
        Me.lbl店舗NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl店舗NmFrom.TabIndex = 150
        Me.lbl店舗NmFrom.Text = "　"
        Me.lbl店舗NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl店舗NmFrom.Visible = False
        'lbl分類NmFrom
        Me.lbl分類NmFrom.AutoEllipsis = True
        Me.lbl分類NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl分類NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl分類NmFrom.Location = New System.Drawing.Point(184, 280)
        Me.lbl分類NmFrom.Name = "lbl分類NmFrom"
        Me.lbl分類NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl分類NmFrom.TabIndex = C_Left_A
        Me.lbl分類NmFrom.Text = "　"
        Me.lbl分類NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl分類NmFrom.Visible = False
        'lbl部門NmFrom
        Me.lbl部門NmFrom.AutoEllipsis = True
        Me.lbl部門NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl部門NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl部門NmFrom.Location = New System.Drawing.Point(184, 332)
        Me.lbl部門NmFrom.Name = "lbl部門NmFrom"
        Me.lbl部門NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl部門NmFrom.TabIndex = 153
        Me.lbl部門NmFrom.Text = "　"
        Me.lbl部門NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl部門NmFrom.Visible = False
        'lbl部門NmTo
        Me.lbl部門NmTo.AutoEllipsis = True
        Me.lbl部門NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl部門NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl部門NmTo.Location = New System.Drawing.Point(212, 332)
        Me.lbl部門NmTo.Name = "lbl部門NmTo"
        Me.lbl部門NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl部門NmTo.TabIndex = 163
        Me.lbl部門NmTo.Text = "　"
        Me.lbl部門NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl部門NmTo.Visible = False
        'lbl分類NmTo
        Me.lbl分類NmTo.AutoEllipsis = True
        Me.lbl分類NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl分類NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl分類NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl分類NmTo.Location = New System.Drawing.Point(208, 276)
        Me.lbl分類NmTo.Name = "lbl分類NmTo"
        Me.lbl分類NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl分類NmTo.TabIndex = 162
        Me.lbl分類NmTo.Text = "　"
        Me.lbl分類NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl分類NmTo.Visible = False
        'lbl店舗NmTo
        Me.lbl店舗NmTo.AutoEllipsis = True
        Me.lbl店舗NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl店舗NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl店舗NmTo.Location = New System.Drawing.Point(220, 120)
        Me.lbl店舗NmTo.Name = "lbl店舗NmTo"
        Me.lbl店舗NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl店舗NmTo.TabIndex = 160
        Me.lbl店舗NmTo.Text = "　"
        Me.lbl店舗NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl店舗NmTo.Visible = False
        'gbox_chk_1
        Me.gbox_chk_1.Controls.Add(Me.chk1_6)
        Me.gbox_chk_1.Controls.Add(Me.chk1_5)
        Me.gbox_chk_1.Controls.Add(Me.chk1_4)
        Me.gbox_chk_1.Controls.Add(Me.chk1_3)
        Me.gbox_chk_1.Controls.Add(Me.chk1_2)
        Me.gbox_chk_1.Controls.Add(Me.chk1_1)
        Me.gbox_chk_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_chk_1.Location = New System.Drawing.Point(C_ランクT, 456)
        Me.gbox_chk_1.Name = "gbox_chk_1"
        Me.gbox_chk_1.Size = New System.Drawing.Size(268, 62)
        Me.gbox_chk_1.TabIndex = 31
        Me.gbox_chk_1.TabStop = False
        Me.gbox_chk_1.Tag = "0"
        Me.gbox_chk_1.Text = "GroupBox_CHK1"
        Me.gbox_chk_1.Visible = False
        'chk1_6
        Me.chk1_6.AutoSize = True
        Me.chk1_6.Location = New System.Drawing.Point(224, 20)
        Me.chk1_6.Name = "chk1_6"
        Me.chk1_6.Size = New System.Drawing.Size(137, C_郵便F)
        Me.chk1_6.TabIndex = 6
        Me.chk1_6.Tag = "0"
        Me.chk1_6.Text = "CheckBox5"
        Me.chk1_6.UseVisualStyleBackColor = True
        Me.chk1_6.Visible = False
        'chk1_5
        Me.chk1_5.AutoSize = True
        Me.chk1_5.Location = New System.Drawing.Point(192, 20)
        Me.chk1_5.Name = "chk1_5"
        Me.chk1_5.Size = New System.Drawing.Size(137, C_郵便F)
        Me.chk1_5.TabIndex = 5
        Me.chk1_5.Tag = "0"
        Me.chk1_5.Text = "CheckBox5"
        Me.chk1_5.UseVisualStyleBackColor = True
        Me.chk1_5.Visible = False
        'chk1_4
        Me.chk1_4.AutoSize = True
        Me.chk1_4.Location = New System.Drawing.Point(156, 20)
        Me.chk1_4.Name = "chk1_4"
        Me.chk1_4.Size = New System.Drawing.Size(137, C_郵便F)
        Me.chk1_4.TabIndex = 4
        Me.chk1_4.Tag = "0"
        Me.chk1_4.Text = "CheckBox4"
        Me.chk1_4.UseVisualStyleBackColor = True
        Me.chk1_4.Visible = False
        'chk1_3
        Me.chk1_3.AutoSize = True
        Me.chk1_3.Location = New System.Drawing.Point(96, 20)
        Me.chk1_3.Name = "chk1_3"
        Me.chk1_3.Size = New System.Drawing.Size(137, C_郵便F)
        Me.chk1_3.TabIndex = 3
        Me.chk1_3.Tag = "0"
        Me.chk1_3.Text = "CheckBox3"
        Me.chk1_3.UseVisualStyleBackColor = True
        Me.chk1_3.Visible = False
        'chk1_2
        Me.chk1_2.AutoSize = True
        Me.chk1_2.Location = New System.Drawing.Point(44, 20)
        Me.chk1_2.Name = "chk1_2"
        Me.chk1_2.Size = New System.Drawing.Size(137, C_郵便F)
        Me.chk1_2.TabIndex = 2
        Me.chk1_2.Tag = "0"
        Me.chk1_2.Text = "CheckBox2"
        Me.chk1_2.UseVisualStyleBackColor = True
        Me.chk1_2.Visible = False
        'chk1_1
        Me.chk1_1.AutoSize = True
        Me.chk1_1.Location = New System.Drawing.Point(12, 20)
        Me.chk1_1.Name = "chk1_1"
        Me.chk1_1.Size = New System.Drawing.Size(137, C_郵便F)
        Me.chk1_1.TabIndex = 1
        Me.chk1_1.Tag = "0"
        Me.chk1_1.Text = "CheckBox1"
        Me.chk1_1.UseVisualStyleBackColor = True
        Me.chk1_1.Visible = False
        'cbo部門From
        Me.cbo部門From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo部門From.FormattingEnabled = True
        Me.cbo部門From.IntegralHeight = False
        Me.cbo部門From.Location = New System.Drawing.Point(368, 304)
        Me.cbo部門From.Name = "cbo部門From"
        Me.cbo部門From.Size = New System.Drawing.Size(20, 28)
        Me.cbo部門From.TabIndex = 273
        Me.cbo部門From.TabStop = False
        Me.cbo部門From.Visible = False
        'cbo分類From
        Me.cbo分類From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo分類From.FormattingEnabled = True
        Me.cbo分類From.IntegralHeight = False
        Me.cbo分類From.Location = New System.Drawing.Point(368, 252)
        Me.cbo分類From.Name = "cbo分類From"
        Me.cbo分類From.Size = New System.Drawing.Size(20, 28)
        Me.cbo分類From.TabIndex = 272
        Me.cbo分類From.TabStop = False
        Me.cbo分類From.Visible = False
        'cbo店舗From
        Me.cbo店舗From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo店舗From.FormattingEnabled = True
        Me.cbo店舗From.IntegralHeight = False
        Me.cbo店舗From.Location = New System.Drawing.Point(368, 96)
        Me.cbo店舗From.Name = "cbo店舗From"
        Me.cbo店舗From.Size = New System.Drawing.Size(20, 28)
        Me.cbo店舗From.TabIndex = 270
        Me.cbo店舗From.TabStop = False
        Me.cbo店舗From.Visible = False
        'cbo部門To
        Me.cbo部門To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo部門To.FormattingEnabled = True
        Me.cbo部門To.IntegralHeight = False
        Me.cbo部門To.Location = New System.Drawing.Point(420, 304)
        Me.cbo部門To.Name = "cbo部門To"
        Me.cbo部門To.Size = New System.Drawing.Size(20, 28)
        Me.cbo部門To.TabIndex = 286
        Me.cbo部門To.TabStop = False
        Me.cbo部門To.Visible = False
        'cbo分類To
        Me.cbo分類To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo分類To.FormattingEnabled = True
        Me.cbo分類To.IntegralHeight = False
        Me.cbo分類To.Location = New System.Drawing.Point(420, 252)
        Me.cbo分類To.Name = "cbo分類To"
        Me.cbo分類To.Size = New System.Drawing.Size(20, 28)
        Me.cbo分類To.TabIndex = 285
        Me.cbo分類To.TabStop = False
        Me.cbo分類To.Visible = False
        'cbo店舗To
        Me.cbo店舗To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo店舗To.FormattingEnabled = True
        Me.cbo店舗To.IntegralHeight = False
        Me.cbo店舗To.Location = New System.Drawing.Point(420, 96)
        Me.cbo店舗To.Name = "cbo店舗To"
        Me.cbo店舗To.Size = New System.Drawing.Size(20, 28)
        Me.cbo店舗To.TabIndex = 283
        Me.cbo店舗To.TabStop = False
        Me.cbo店舗To.Visible = False
        'cbo日付From
        Me.cbo日付From.DropDownWidth = C_生年月日F
        Me.cbo日付From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo日付From.FormattingEnabled = True
        Me.cbo日付From.IntegralHeight = False
        Me.cbo日付From.Location = New System.Drawing.Point(368, 197)
        Me.cbo日付From.Name = "cbo日付From"
        Me.cbo日付From.Size = New System.Drawing.Size(20, 28)
        Me.cbo日付From.TabIndex = 296
        Me.cbo日付From.TabStop = False
        Me.cbo日付From.Tag = "5"
        Me.cbo日付From.Visible = False
        'lblMemo1
        Me.lblMemo1.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMemo1.ForeColor = System.Drawing.Color.Blue
        Me.lblMemo1.Location = New System.Drawing.Point(8, 592)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(996, C_ランクT)
        Me.lblMemo1.TabIndex = 0
        Me.lblMemo1.Tag = "0"
        Me.lblMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lbl店舗Note
        Me.lbl店舗Note.AutoEllipsis = True
        Me.lbl店舗Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl店舗Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl店舗Note.Location = New System.Drawing.Point(204, 116)
        Me.lbl店舗Note.Name = "lbl店舗Note"
        Me.lbl店舗Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl店舗Note.TabIndex = 297
        Me.lbl店舗Note.Text = "　"
        Me.lbl店舗Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl店舗Note.Visible = False
        'lbl日付Note
        Me.lbl日付Note.AutoEllipsis = True
        Me.lbl日付Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl日付Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl日付Note.Location = New System.Drawing.Point(200, 216)
        Me.lbl日付Note.Name = "lbl日付Note"
        Me.lbl日付Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl日付Note.TabIndex = 298
        Me.lbl日付Note.Text = "　"
        Me.lbl日付Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl日付Note.Visible = False
        'lbl分類Note
        Me.lbl分類Note.AutoEllipsis = True
        Me.lbl分類Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl分類Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl分類Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl分類Note.Location = New System.Drawing.Point(200, 276)
        Me.lbl分類Note.Name = "lbl分類Note"
        Me.lbl分類Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl分類Note.TabIndex = 300
        Me.lbl分類Note.Text = "　"
        Me.lbl分類Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl分類Note.Visible = False
        'lbl部門Note
        Me.lbl部門Note.AutoEllipsis = True
        Me.lbl部門Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl部門Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl部門Note.Location = New System.Drawing.Point(192, 324)
        Me.lbl部門Note.Name = "lbl部門Note"
        Me.lbl部門Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl部門Note.TabIndex = 301
        Me.lbl部門Note.Text = "　"
        Me.lbl部門Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl部門Note.Visible = False
        'txt日付To
        Me.txt日付To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt日付To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt日付To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt日付To.Location = New System.Drawing.Point(204, 208)
        Me.txt日付To.MaxLength = 8
        Me.txt日付To.Name = "txt日付To"
        Me.txt日付To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt日付To.NnsDecimal = 0
        Me.txt日付To.NnsDefault = ""
        Me.txt日付To.NnsErrValue = False
        Me.txt日付To.NnsExitCheck = True
        Me.txt日付To.NnsFormat = "0000/00/00"
        Me.txt日付To.NnsMaxByte = 8
        Me.txt日付To.NnsMaxValue = CType(99999999, Long)
        Me.txt日付To.NnsMinValue = CType(1, Long)
        Me.txt日付To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付印字
        Me.txt日付To.NnsMsg = "入力は 日付 です。"
        Me.txt日付To.NnsNextFocus = True
        Me.txt日付To.NnsOnlyChar = ""
        Me.txt日付To.NnsSelAll = True
        Me.txt日付To.Nnsﾏｲﾅｽ = False
        Me.txt日付To.Size = New System.Drawing.Size(183, 28)
        Me.txt日付To.TabIndex = 6
        Me.txt日付To.Tag = "6"
        Me.txt日付To.Text = "12345678901234"
        Me.txt日付To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt日付To.Visible = False
        'CntHP
        Me.CntHP.Location = New System.Drawing.Point(0, -4)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1012, 96)
        Me.CntHP.TabIndex = 0
        Me.CntHP.TabStop = False
        'dgvTEST1
        Me.dgvTEST1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTEST1.Location = New System.Drawing.Point(16, 96)
        Me.dgvTEST1.Name = "dgvTEST1"
        Me.dgvTEST1.RowTemplate.Height = C_地区F
        Me.dgvTEST1.Size = New System.Drawing.Size(64, 312)
        Me.dgvTEST1.TabIndex = 322
        Me.dgvTEST1.Visible = False
        'dgvTEST2
        Me.dgvTEST2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTEST2.Location = New System.Drawing.Point(16, 412)
        Me.dgvTEST2.Name = "dgvTEST2"
        Me.dgvTEST2.RowTemplate.Height = C_地区F
        Me.dgvTEST2.Size = New System.Drawing.Size(8, 200)
        Me.dgvTEST2.TabIndex = 323
        Me.dgvTEST2.Visible = False
        'gbox_rbn_1
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_6)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_5)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_4)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_3)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_2)
        Me.gbox_rbn_1.Controls.Add(Me.rbn1_1)
        Me.gbox_rbn_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_rbn_1.Location = New System.Drawing.Point(C_ランクT, 520)
        Me.gbox_rbn_1.Name = "gbox_rbn_1"
        Me.gbox_rbn_1.Size = New System.Drawing.Size(264, 62)
        Me.gbox_rbn_1.TabIndex = 33
        Me.gbox_rbn_1.TabStop = False
        Me.gbox_rbn_1.Tag = "0"
        Me.gbox_rbn_1.Text = "GroupBox_rbn1"
        Me.gbox_rbn_1.Visible = False
        'rbn1_6
        Me.rbn1_6.Location = New System.Drawing.Point(216, 20)
        Me.rbn1_6.Name = "rbn1_6"
        Me.rbn1_6.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn1_6.TabIndex = 6
        Me.rbn1_6.TabStop = True
        Me.rbn1_6.Tag = "0"
        Me.rbn1_6.Text = "RadioButton4"
        Me.rbn1_6.UseVisualStyleBackColor = True
        Me.rbn1_6.Visible = False
        'rbn1_5
        Me.rbn1_5.Location = New System.Drawing.Point(180, 20)
        Me.rbn1_5.Name = "rbn1_5"
        Me.rbn1_5.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn1_5.TabIndex = 5
        Me.rbn1_5.TabStop = True
        Me.rbn1_5.Tag = "0"
        Me.rbn1_5.Text = "RadioButton4"
        Me.rbn1_5.UseVisualStyleBackColor = True
        Me.rbn1_5.Visible = False
        'rbn1_4
        Me.rbn1_4.Location = New System.Drawing.Point(144, C_ランクT)
        Me.rbn1_4.Name = "rbn1_4"
        Me.rbn1_4.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn1_4.TabIndex = 4
        Me.rbn1_4.TabStop = True
        Me.rbn1_4.Tag = "0"
        Me.rbn1_4.Text = "RadioButton4"
        Me.rbn1_4.UseVisualStyleBackColor = True
        Me.rbn1_4.Visible = False
        'rbn1_3
        Me.rbn1_3.Location = New System.Drawing.Point(92, C_ランクT)
        Me.rbn1_3.Name = "rbn1_3"
        Me.rbn1_3.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn1_3.TabIndex = 3
        Me.rbn1_3.TabStop = True
        Me.rbn1_3.Tag = "0"
        Me.rbn1_3.Text = "RadioButton3"
        Me.rbn1_3.UseVisualStyleBackColor = True
        Me.rbn1_3.Visible = False
        'rbn1_2
        Me.rbn1_2.Location = New System.Drawing.Point(52, C_ランクT)
        Me.rbn1_2.Name = "rbn1_2"
        Me.rbn1_2.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn1_2.TabIndex = 2
        Me.rbn1_2.TabStop = True
        Me.rbn1_2.Tag = "0"
        Me.rbn1_2.Text = "RadioButton2"
        Me.rbn1_2.UseVisualStyleBackColor = True
        Me.rbn1_2.Visible = False
        'rbn1_1
        Me.rbn1_1.Location = New System.Drawing.Point(12, C_ランクT)
        Me.rbn1_1.Name = "rbn1_1"
        Me.rbn1_1.Size = New System.Drawing.Size(C_CalendarWidth, 28)
        Me.rbn1_1.TabIndex = 1
        Me.rbn1_1.TabStop = True
        Me.rbn1_1.Tag = "0"
        Me.rbn1_1.Text = "RadioButton1"
        Me.rbn1_1.UseVisualStyleBackColor = True
        Me.rbn1_1.Visible = False
        'lbl日付から
        Me.lbl日付から.BackColor = System.Drawing.Color.Transparent
        Me.lbl日付から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl日付から.Enabled = False
        Me.lbl日付から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付から.Location = New System.Drawing.Point(388, 196)
        Me.lbl日付から.Name = "lbl日付から"
        Me.lbl日付から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl日付から.TabIndex = 324
        Me.lbl日付から.Text = "～～"
        Me.lbl日付から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl日付から.Visible = False
        'cbo日付To
        Me.cbo日付To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo日付To.FormattingEnabled = True
        Me.cbo日付To.IntegralHeight = False
        Me.cbo日付To.Location = New System.Drawing.Point(420, 196)
        Me.cbo日付To.Name = "cbo日付To"
        Me.cbo日付To.Size = New System.Drawing.Size(20, 28)
        Me.cbo日付To.TabIndex = 325
        Me.cbo日付To.TabStop = False
        Me.cbo日付To.Tag = "6"
        Me.cbo日付To.Visible = False
        'lbl日付NmTo
        Me.lbl日付NmTo.AutoEllipsis = True
        Me.lbl日付NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl日付NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl日付NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl日付NmTo.Location = New System.Drawing.Point(204, 228)
        Me.lbl日付NmTo.Name = "lbl日付NmTo"
        Me.lbl日付NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl日付NmTo.TabIndex = 326
        Me.lbl日付NmTo.Text = "　"
        Me.lbl日付NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl日付NmTo.Visible = False
        'lbl年月NmFrom
        Me.lbl年月NmFrom.AutoEllipsis = True
        Me.lbl年月NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月NmFrom.Location = New System.Drawing.Point(204, 160)
        Me.lbl年月NmFrom.Name = "lbl年月NmFrom"
        Me.lbl年月NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl年月NmFrom.TabIndex = 329
        Me.lbl年月NmFrom.Text = "　"
        Me.lbl年月NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月NmFrom.Visible = False
        'lbl年月
        Me.lbl年月.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月.Location = New System.Drawing.Point(48, 148)
        Me.lbl年月.Name = "lbl年月"
        Me.lbl年月.Size = New System.Drawing.Size(150, 28)
        Me.lbl年月.TabIndex = 328
        Me.lbl年月.Tag = "3"
        Me.lbl年月.Text = "年月:"
        Me.lbl年月.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl年月.Visible = False
        'txt年月From
        Me.txt年月From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年月From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt年月From.Location = New System.Drawing.Point(200, 148)
        Me.txt年月From.MaxLength = 8
        Me.txt年月From.Name = "txt年月From"
        Me.txt年月From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt年月From.NnsDecimal = 0
        Me.txt年月From.NnsDefault = ""
        Me.txt年月From.NnsErrValue = False
        Me.txt年月From.NnsExitCheck = True
        Me.txt年月From.NnsFormat = "0000/00"
        Me.txt年月From.NnsMaxByte = 8
        Me.txt年月From.NnsMaxValue = CType(99999999, Long)
        Me.txt年月From.NnsMinValue = CType(1, Long)
        Me.txt年月From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.年月
        Me.txt年月From.NnsMsg = "入力は 年月 です。"
        Me.txt年月From.NnsNextFocus = True
        Me.txt年月From.NnsOnlyChar = ""
        Me.txt年月From.NnsSelAll = True
        Me.txt年月From.Nnsﾏｲﾅｽ = False
        Me.txt年月From.Size = New System.Drawing.Size(183, 28)
        Me.txt年月From.TabIndex = 3
        Me.txt年月From.Tag = "3"
        Me.txt年月From.Text = "12345678901234"
        Me.txt年月From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月From.Visible = False
        'lbl年月Note
        Me.lbl年月Note.AutoEllipsis = True
        Me.lbl年月Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl年月Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月Note.Location = New System.Drawing.Point(192, 168)
        Me.lbl年月Note.Name = "lbl年月Note"
        Me.lbl年月Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl年月Note.TabIndex = 330
        Me.lbl年月Note.Text = "　"
        Me.lbl年月Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月Note.Visible = False
        'cbo年月From
        Me.cbo年月From.DropDownWidth = C_生年月日F
        Me.cbo年月From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo年月From.FormattingEnabled = True
        Me.cbo年月From.IntegralHeight = False
        Me.cbo年月From.Location = New System.Drawing.Point(384, 148)
        Me.cbo年月From.Name = "cbo年月From"
        Me.cbo年月From.Size = New System.Drawing.Size(20, 28)
        Me.cbo年月From.TabIndex = 0
        Me.cbo年月From.TabStop = False
        Me.cbo年月From.Tag = "3"
        Me.cbo年月From.Visible = False
        'lbl年月から
        Me.lbl年月から.BackColor = System.Drawing.Color.Transparent
        Me.lbl年月から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月から.Enabled = False
        Me.lbl年月から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月から.Location = New System.Drawing.Point(156, 164)
        Me.lbl年月から.Name = "lbl年月から"
        Me.lbl年月から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl年月から.TabIndex = 332
        Me.lbl年月から.Text = "～～"
        Me.lbl年月から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl年月から.Visible = False
        'cbo年月To
        Me.cbo年月To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo年月To.FormattingEnabled = True
        Me.cbo年月To.IntegralHeight = False
        Me.cbo年月To.Location = New System.Drawing.Point(372, 176)
        Me.cbo年月To.Name = "cbo年月To"
        Me.cbo年月To.Size = New System.Drawing.Size(20, 28)
        Me.cbo年月To.TabIndex = 0
        Me.cbo年月To.TabStop = False
        Me.cbo年月To.Tag = "4"
        Me.cbo年月To.Visible = False
        'txt年月To
        Me.txt年月To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年月To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年月To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt年月To.Location = New System.Drawing.Point(188, 176)
        Me.txt年月To.MaxLength = 8
        Me.txt年月To.Name = "txt年月To"
        Me.txt年月To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt年月To.NnsDecimal = 0
        Me.txt年月To.NnsDefault = ""
        Me.txt年月To.NnsErrValue = False
        Me.txt年月To.NnsExitCheck = True
        Me.txt年月To.NnsFormat = "0000/00"
        Me.txt年月To.NnsMaxByte = 8
        Me.txt年月To.NnsMaxValue = CType(99999999, Long)
        Me.txt年月To.NnsMinValue = CType(1, Long)
        Me.txt年月To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.年月
        Me.txt年月To.NnsMsg = "入力は 年月 です。"
        Me.txt年月To.NnsNextFocus = True
        Me.txt年月To.NnsOnlyChar = ""
        Me.txt年月To.NnsSelAll = True
        Me.txt年月To.Nnsﾏｲﾅｽ = False
        Me.txt年月To.Size = New System.Drawing.Size(183, 28)
        Me.txt年月To.TabIndex = 4
        Me.txt年月To.Tag = "4"
        Me.txt年月To.Text = "12345678901234"
        Me.txt年月To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt年月To.Visible = False
        'lbl年月NmTo
        Me.lbl年月NmTo.AutoEllipsis = True
        Me.lbl年月NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl年月NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年月NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年月NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年月NmTo.Location = New System.Drawing.Point(144, 188)
        Me.lbl年月NmTo.Name = "lbl年月NmTo"
        Me.lbl年月NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl年月NmTo.TabIndex = C_Left_B
        Me.lbl年月NmTo.Text = "　"
        Me.lbl年月NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年月NmTo.Visible = False
        'gbox_chk_2
        Me.gbox_chk_2.Controls.Add(Me.chk2_6)
        Me.gbox_chk_2.Controls.Add(Me.chk2_5)
        Me.gbox_chk_2.Controls.Add(Me.chk2_4)
        Me.gbox_chk_2.Controls.Add(Me.chk2_3)
        Me.gbox_chk_2.Controls.Add(Me.chk2_2)
        Me.gbox_chk_2.Controls.Add(Me.chk2_1)
        Me.gbox_chk_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_chk_2.Location = New System.Drawing.Point(304, 460)
        Me.gbox_chk_2.Name = "gbox_chk_2"
        Me.gbox_chk_2.Size = New System.Drawing.Size(248, 62)
        Me.gbox_chk_2.TabIndex = 32
        Me.gbox_chk_2.TabStop = False
        Me.gbox_chk_2.Tag = "0"
        Me.gbox_chk_2.Text = "GroupBox_CHK2"
        Me.gbox_chk_2.Visible = False
        'chk2_6
        Me.chk2_6.AutoSize = True
        Me.chk2_6.Location = New System.Drawing.Point(220, 20)
        Me.chk2_6.Name = "chk2_6"
        Me.chk2_6.Size = New System.Drawing.Size(137, C_郵便F)
        Me.chk2_6.TabIndex = 6
        Me.chk2_6.Tag = "0"
        Me.chk2_6.Text = "CheckBox5"
        Me.chk2_6.UseVisualStyleBackColor = True
        Me.chk2_6.Visible = False
        'chk2_5
        Me.chk2_5.AutoSize = True
        Me.chk2_5.Location = New System.Drawing.Point(192, 20)
        Me.chk2_5.Name = "chk2_5"
        Me.chk2_5.Size = New System.Drawing.Size(137, C_郵便F)
        Me.chk2_5.TabIndex = 5
        Me.chk2_5.Tag = "0"
        Me.chk2_5.Text = "CheckBox5"
        Me.chk2_5.UseVisualStyleBackColor = True
        Me.chk2_5.Visible = False
        'chk2_4
        Me.chk2_4.AutoSize = True
        Me.chk2_4.Location = New System.Drawing.Point(156, 20)
        Me.chk2_4.Name = "chk2_4"
        Me.chk2_4.Size = New System.Drawing.Size(137, C_郵便F)
        Me.chk2_4.TabIndex = 4
        Me.chk2_4.Tag = "0"
        Me.chk2_4.Text = "CheckBox4"
        Me.chk2_4.UseVisualStyleBackColor = True
        Me.chk2_4.Visible = False
        'chk2_3
        Me.chk2_3.AutoSize = True
        Me.chk2_3.Location = New System.Drawing.Point(96, 20)
        Me.chk2_3.Name = "chk2_3"
        Me.chk2_3.Size = New System.Drawing.Size(137, C_郵便F)
        Me.chk2_3.TabIndex = 3
        Me.chk2_3.Tag = "0"
        Me.chk2_3.Text = "CheckBox3"
        Me.chk2_3.UseVisualStyleBackColor = True
        Me.chk2_3.Visible = False
        'chk2_2
        Me.chk2_2.AutoSize = True
        Me.chk2_2.Location = New System.Drawing.Point(44, 20)
        Me.chk2_2.Name = "chk2_2"
        Me.chk2_2.Size = New System.Drawing.Size(137, C_郵便F)
        Me.chk2_2.TabIndex = 2
        Me.chk2_2.Tag = "0"
        Me.chk2_2.Text = "CheckBox2"
        Me.chk2_2.UseVisualStyleBackColor = True
        Me.chk2_2.Visible = False
        'chk2_1
        Me.chk2_1.AutoSize = True
        Me.chk2_1.Location = New System.Drawing.Point(20, 20)
        Me.chk2_1.Name = "chk2_1"
        Me.chk2_1.Size = New System.Drawing.Size(137, C_郵便F)
        Me.chk2_1.TabIndex = 1
        Me.chk2_1.Tag = "0"
        Me.chk2_1.Text = "CheckBox1"
        Me.chk2_1.UseVisualStyleBackColor = True
        Me.chk2_1.Visible = False
        'gbox_rbn_2
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_6)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_5)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_4)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_3)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_2)
        Me.gbox_rbn_2.Controls.Add(Me.rbn2_1)
        Me.gbox_rbn_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_rbn_2.Location = New System.Drawing.Point(300, 524)
        Me.gbox_rbn_2.Name = "gbox_rbn_2"
        Me.gbox_rbn_2.Size = New System.Drawing.Size(252, 62)
        Me.gbox_rbn_2.TabIndex = 34
        Me.gbox_rbn_2.TabStop = False
        Me.gbox_rbn_2.Tag = "0"
        Me.gbox_rbn_2.Text = "GroupBox_rbn2"
        Me.gbox_rbn_2.Visible = False
        'rbn2_6
        Me.rbn2_6.Location = New System.Drawing.Point(216, 20)
        Me.rbn2_6.Name = "rbn2_6"
        Me.rbn2_6.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn2_6.TabIndex = 6
        Me.rbn2_6.TabStop = True
        Me.rbn2_6.Tag = "0"
        Me.rbn2_6.Text = "RadioButton4"
        Me.rbn2_6.UseVisualStyleBackColor = True
        Me.rbn2_6.Visible = False
        'rbn2_5
        Me.rbn2_5.Location = New System.Drawing.Point(180, 20)
        Me.rbn2_5.Name = "rbn2_5"
        Me.rbn2_5.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn2_5.TabIndex = 5
        Me.rbn2_5.TabStop = True
        Me.rbn2_5.Tag = "0"
        Me.rbn2_5.Text = "RadioButton4"
        Me.rbn2_5.UseVisualStyleBackColor = True
        Me.rbn2_5.Visible = False
        'rbn2_4
        Me.rbn2_4.Location = New System.Drawing.Point(144, C_ランクT)
        Me.rbn2_4.Name = "rbn2_4"
        Me.rbn2_4.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn2_4.TabIndex = 4
        Me.rbn2_4.TabStop = True
        Me.rbn2_4.Tag = "0"
        Me.rbn2_4.Text = "RadioButton4"
        Me.rbn2_4.UseVisualStyleBackColor = True
        Me.rbn2_4.Visible = False
        'rbn2_3
        Me.rbn2_3.Location = New System.Drawing.Point(92, C_ランクT)
        Me.rbn2_3.Name = "rbn2_3"
        Me.rbn2_3.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn2_3.TabIndex = 3
        Me.rbn2_3.TabStop = True
        Me.rbn2_3.Tag = "0"
        Me.rbn2_3.Text = "RadioButton3"
        Me.rbn2_3.UseVisualStyleBackColor = True
        Me.rbn2_3.Visible = False
        'rbn2_2
        Me.rbn2_2.Location = New System.Drawing.Point(52, C_ランクT)
        Me.rbn2_2.Name = "rbn2_2"
        Me.rbn2_2.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn2_2.TabIndex = 2
        Me.rbn2_2.TabStop = True
        Me.rbn2_2.Tag = "0"
        Me.rbn2_2.Text = "RadioButton2"
        Me.rbn2_2.UseVisualStyleBackColor = True
        Me.rbn2_2.Visible = False
        'rbn2_1
        Me.rbn2_1.Location = New System.Drawing.Point(12, C_ランクT)
        Me.rbn2_1.Name = "rbn2_1"
        Me.rbn2_1.Size = New System.Drawing.Size(C_CalendarWidth, 28)
        Me.rbn2_1.TabIndex = 1
        Me.rbn2_1.TabStop = True
        Me.rbn2_1.Tag = "0"
        Me.rbn2_1.Text = "RadioButton1"
        Me.rbn2_1.UseVisualStyleBackColor = True
        Me.rbn2_1.Visible = False
        'txt商品To
        Me.txt商品To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt商品To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt商品To.Location = New System.Drawing.Point(176, 388)
        Me.txt商品To.MaxLength = 9
        Me.txt商品To.Name = "txt商品To"
        Me.txt商品To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt商品To.NnsDecimal = 0
        Me.txt商品To.NnsDefault = ""
        Me.txt商品To.NnsErrValue = False
        Me.txt商品To.NnsExitCheck = True
        Me.txt商品To.NnsFormat = "############0"
        Me.txt商品To.NnsMaxByte = 13
        Me.txt商品To.NnsMaxValue = CType(9999999999999, Long)
        Me.txt商品To.NnsMinValue = CType(0, Long)
        Me.txt商品To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt商品To.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt商品To.NnsNextFocus = True
        Me.txt商品To.NnsOnlyChar = ""
        Me.txt商品To.NnsSelAll = True
        Me.txt商品To.Nnsﾏｲﾅｽ = False
        Me.txt商品To.Size = New System.Drawing.Size(183, 28)
        Me.txt商品To.TabIndex = 12
        Me.txt商品To.Tag = "12"
        Me.txt商品To.Text = "12345678901234"
        Me.txt商品To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt商品To.Visible = False
        'lbl商品NmTo
        Me.lbl商品NmTo.AutoEllipsis = True
        Me.lbl商品NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl商品NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl商品NmTo.Location = New System.Drawing.Point(132, 400)
        Me.lbl商品NmTo.Name = "lbl商品NmTo"
        Me.lbl商品NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl商品NmTo.TabIndex = 345
        Me.lbl商品NmTo.Text = "　"
        Me.lbl商品NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl商品NmTo.Visible = False
        'lbl商品から
        Me.lbl商品から.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品から.Enabled = False
        Me.lbl商品から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品から.Location = New System.Drawing.Point(144, 376)
        Me.lbl商品から.Name = "lbl商品から"
        Me.lbl商品から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl商品から.TabIndex = 344
        Me.lbl商品から.Text = "～～"
        Me.lbl商品から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl商品から.Visible = False
        'lbl商品NmFrom
        Me.lbl商品NmFrom.AutoEllipsis = True
        Me.lbl商品NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl商品NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl商品NmFrom.Location = New System.Drawing.Point(192, 372)
        Me.lbl商品NmFrom.Name = "lbl商品NmFrom"
        Me.lbl商品NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl商品NmFrom.TabIndex = 342
        Me.lbl商品NmFrom.Text = "　"
        Me.lbl商品NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl商品NmFrom.Visible = False
        'lbl商品
        Me.lbl商品.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品.Location = New System.Drawing.Point(36, 360)
        Me.lbl商品.Name = "lbl商品"
        Me.lbl商品.Size = New System.Drawing.Size(150, 28)
        Me.lbl商品.TabIndex = 341
        Me.lbl商品.Tag = "3"
        Me.lbl商品.Text = "商品:"
        Me.lbl商品.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl商品.Visible = False
        'txt商品From
        Me.txt商品From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt商品From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt商品From.Location = New System.Drawing.Point(188, 360)
        Me.txt商品From.MaxLength = 9
        Me.txt商品From.Name = "txt商品From"
        Me.txt商品From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt商品From.NnsDecimal = 0
        Me.txt商品From.NnsDefault = ""
        Me.txt商品From.NnsErrValue = False
        Me.txt商品From.NnsExitCheck = True
        Me.txt商品From.NnsFormat = "############0"
        Me.txt商品From.NnsMaxByte = 13
        Me.txt商品From.NnsMaxValue = CType(9999999999999, Long)
        Me.txt商品From.NnsMinValue = CType(0, Long)
        Me.txt商品From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt商品From.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt商品From.NnsNextFocus = True
        Me.txt商品From.NnsOnlyChar = ""
        Me.txt商品From.NnsSelAll = True
        Me.txt商品From.Nnsﾏｲﾅｽ = False
        Me.txt商品From.Size = New System.Drawing.Size(183, 28)
        Me.txt商品From.TabIndex = 11
        Me.txt商品From.Tag = "11"
        Me.txt商品From.Text = "12345678901234"
        Me.txt商品From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt商品From.Visible = False
        'lbl商品Note
        Me.lbl商品Note.AutoEllipsis = True
        Me.lbl商品Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl商品Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl商品Note.Location = New System.Drawing.Point(180, 380)
        Me.lbl商品Note.Name = "lbl商品Note"
        Me.lbl商品Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl商品Note.TabIndex = 343
        Me.lbl商品Note.Text = "　"
        Me.lbl商品Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl商品Note.Visible = False
        'cbo商品To
        Me.cbo商品To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo商品To.FormattingEnabled = True
        Me.cbo商品To.IntegralHeight = False
        Me.cbo商品To.Location = New System.Drawing.Point(356, 388)
        Me.cbo商品To.Name = "cbo商品To"
        Me.cbo商品To.Size = New System.Drawing.Size(20, 28)
        Me.cbo商品To.TabIndex = 337
        Me.cbo商品To.TabStop = False
        Me.cbo商品To.Tag = "18"
        Me.cbo商品To.Visible = False
        'cbo商品From
        Me.cbo商品From.DropDownWidth = C_生年月日F
        Me.cbo商品From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo商品From.FormattingEnabled = True
        Me.cbo商品From.IntegralHeight = False
        Me.cbo商品From.Location = New System.Drawing.Point(372, 360)
        Me.cbo商品From.Name = "cbo商品From"
        Me.cbo商品From.Size = New System.Drawing.Size(20, 28)
        Me.cbo商品From.TabIndex = 338
        Me.cbo商品From.TabStop = False
        Me.cbo商品From.Tag = "17"
        Me.cbo商品From.Visible = False
        'txt得意先To
        Me.txt得意先To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt得意先To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt得意先To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt得意先To.Location = New System.Drawing.Point(776, 128)
        Me.txt得意先To.MaxLength = 9
        Me.txt得意先To.Name = "txt得意先To"
        Me.txt得意先To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt得意先To.NnsDecimal = 0
        Me.txt得意先To.NnsDefault = ""
        Me.txt得意先To.NnsErrValue = False
        Me.txt得意先To.NnsExitCheck = True
        Me.txt得意先To.NnsFormat = "############0"
        Me.txt得意先To.NnsMaxByte = 13
        Me.txt得意先To.NnsMaxValue = CType(9999999999999, Long)
        Me.txt得意先To.NnsMinValue = CType(0, Long)
        Me.txt得意先To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt得意先To.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt得意先To.NnsNextFocus = True
        Me.txt得意先To.NnsOnlyChar = ""
        Me.txt得意先To.NnsSelAll = True
        Me.txt得意先To.Nnsﾏｲﾅｽ = False
        Me.txt得意先To.Size = New System.Drawing.Size(183, 28)
        Me.txt得意先To.TabIndex = 14
        Me.txt得意先To.Tag = "14"
        Me.txt得意先To.Text = "12345678901234"
        Me.txt得意先To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt得意先To.Visible = False
        'lbl得意先NmTo
        Me.lbl得意先NmTo.AutoEllipsis = True
        Me.lbl得意先NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl得意先NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得意先NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl得意先NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl得意先NmTo.Location = New System.Drawing.Point(732, 140)
        Me.lbl得意先NmTo.Name = "lbl得意先NmTo"
        Me.lbl得意先NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl得意先NmTo.TabIndex = 354
        Me.lbl得意先NmTo.Text = "　"
        Me.lbl得意先NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl得意先NmTo.Visible = False
        'lbl得意先から
        Me.lbl得意先から.BackColor = System.Drawing.Color.Transparent
        Me.lbl得意先から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得意先から.Enabled = False
        Me.lbl得意先から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl得意先から.Location = New System.Drawing.Point(744, 116)
        Me.lbl得意先から.Name = "lbl得意先から"
        Me.lbl得意先から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl得意先から.TabIndex = 353
        Me.lbl得意先から.Text = "～～"
        Me.lbl得意先から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl得意先から.Visible = False
        'lbl得意先NmFrom
        Me.lbl得意先NmFrom.AutoEllipsis = True
        Me.lbl得意先NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl得意先NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得意先NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl得意先NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl得意先NmFrom.Location = New System.Drawing.Point(792, 112)
        Me.lbl得意先NmFrom.Name = "lbl得意先NmFrom"
        Me.lbl得意先NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl得意先NmFrom.TabIndex = 351
        Me.lbl得意先NmFrom.Text = "　"
        Me.lbl得意先NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl得意先NmFrom.Visible = False
        'lbl得意先
        Me.lbl得意先.BackColor = System.Drawing.Color.Transparent
        Me.lbl得意先.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl得意先.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl得意先.Location = New System.Drawing.Point(636, 100)
        Me.lbl得意先.Name = "lbl得意先"
        Me.lbl得意先.Size = New System.Drawing.Size(150, 28)
        Me.lbl得意先.TabIndex = 350
        Me.lbl得意先.Tag = "3"
        Me.lbl得意先.Text = "得意先:"
        Me.lbl得意先.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl得意先.Visible = False
        'txt得意先From
        Me.txt得意先From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt得意先From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt得意先From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt得意先From.Location = New System.Drawing.Point(788, 100)
        Me.txt得意先From.MaxLength = 9
        Me.txt得意先From.Name = "txt得意先From"
        Me.txt得意先From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt得意先From.NnsDecimal = 0
        Me.txt得意先From.NnsDefault = ""
        Me.txt得意先From.NnsErrValue = False
        Me.txt得意先From.NnsExitCheck = True
        Me.txt得意先From.NnsFormat = "############0"
        Me.txt得意先From.NnsMaxByte = 13
        Me.txt得意先From.NnsMaxValue = CType(9999999999999, Long)
        Me.txt得意先From.NnsMinValue = CType(0, Long)
        Me.txt得意先From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt得意先From.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt得意先From.NnsNextFocus = True
        Me.txt得意先From.NnsOnlyChar = ""
        Me.txt得意先From.NnsSelAll = True
        Me.txt得意先From.Nnsﾏｲﾅｽ = False
        Me.txt得意先From.Size = New System.Drawing.Size(183, 28)
        Me.txt得意先From.TabIndex = 13
        Me.txt得意先From.Tag = "13"
        Me.txt得意先From.Text = "12345678901234"
        Me.txt得意先From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt得意先From.Visible = False
        'lbl得意先Note
        Me.lbl得意先Note.AutoEllipsis = True
        Me.lbl得意先Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl得意先Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl得意先Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl得意先Note.Location = New System.Drawing.Point(780, 120)
        Me.lbl得意先Note.Name = "lbl得意先Note"
        Me.lbl得意先Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl得意先Note.TabIndex = 352
        Me.lbl得意先Note.Text = "　"
        Me.lbl得意先Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl得意先Note.Visible = False
        'cbo得意先to
        Me.cbo得意先to.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo得意先to.FormattingEnabled = True
        Me.cbo得意先to.IntegralHeight = False
        Me.cbo得意先to.Location = New System.Drawing.Point(956, 128)
        Me.cbo得意先to.Name = "cbo得意先to"
        Me.cbo得意先to.Size = New System.Drawing.Size(20, 28)
        Me.cbo得意先to.TabIndex = 346
        Me.cbo得意先to.TabStop = False
        Me.cbo得意先to.Tag = "20"
        Me.cbo得意先to.Visible = False
        'cbo得意先From
        Me.cbo得意先From.DropDownWidth = C_生年月日F
        Me.cbo得意先From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo得意先From.FormattingEnabled = True
        Me.cbo得意先From.IntegralHeight = False
        Me.cbo得意先From.Location = New System.Drawing.Point(968, 96)
        Me.cbo得意先From.Name = "cbo得意先From"
        Me.cbo得意先From.Size = New System.Drawing.Size(20, 28)
        Me.cbo得意先From.TabIndex = 347
        Me.cbo得意先From.TabStop = False
        Me.cbo得意先From.Tag = "19"
        Me.cbo得意先From.Visible = False
        'rbn3_3
        Me.rbn3_3.Location = New System.Drawing.Point(92, C_ランクT)
        Me.rbn3_3.Name = "rbn3_3"
        Me.rbn3_3.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn3_3.TabIndex = 3
        Me.rbn3_3.TabStop = True
        Me.rbn3_3.Tag = "0"
        Me.rbn3_3.Text = "RadioButton3"
        Me.rbn3_3.UseVisualStyleBackColor = True
        Me.rbn3_3.Visible = False
        'rbn3_2
        Me.rbn3_2.Location = New System.Drawing.Point(52, C_ランクT)
        Me.rbn3_2.Name = "rbn3_2"
        Me.rbn3_2.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn3_2.TabIndex = 2
        Me.rbn3_2.TabStop = True
        Me.rbn3_2.Tag = "0"
        Me.rbn3_2.Text = "RadioButton2"
        Me.rbn3_2.UseVisualStyleBackColor = True
        Me.rbn3_2.Visible = False
        'rbn3_1
        Me.rbn3_1.Location = New System.Drawing.Point(12, C_ランクT)
        Me.rbn3_1.Name = "rbn3_1"
        Me.rbn3_1.Size = New System.Drawing.Size(C_CalendarWidth, 28)
        Me.rbn3_1.TabIndex = 1
        Me.rbn3_1.TabStop = True
        Me.rbn3_1.Tag = "0"
        Me.rbn3_1.Text = "RadioButton1"
        Me.rbn3_1.UseVisualStyleBackColor = True
        Me.rbn3_1.Visible = False
        'rbn3_4
        Me.rbn3_4.Location = New System.Drawing.Point(144, C_ランクT)
        Me.rbn3_4.Name = "rbn3_4"
        Me.rbn3_4.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn3_4.TabIndex = 4
        Me.rbn3_4.TabStop = True
        Me.rbn3_4.Tag = "0"
        Me.rbn3_4.Text = "RadioButton4"
        Me.rbn3_4.UseVisualStyleBackColor = True
        Me.rbn3_4.Visible = False
        'rbn3_6
        Me.rbn3_6.Location = New System.Drawing.Point(216, 20)
        Me.rbn3_6.Name = "rbn3_6"
        Me.rbn3_6.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn3_6.TabIndex = 6
        Me.rbn3_6.TabStop = True
        Me.rbn3_6.Tag = "0"
        Me.rbn3_6.Text = "RadioButton4"
        Me.rbn3_6.UseVisualStyleBackColor = True
        Me.rbn3_6.Visible = False
        'gbox_rbn_3
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_6)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_5)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_4)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_3)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_2)
        Me.gbox_rbn_3.Controls.Add(Me.rbn3_1)
        Me.gbox_rbn_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbox_rbn_3.Location = New System.Drawing.Point(456, 360)
        Me.gbox_rbn_3.Name = "gbox_rbn_3"
        Me.gbox_rbn_3.Size = New System.Drawing.Size(252, 62)
        Me.gbox_rbn_3.TabIndex = 35
        Me.gbox_rbn_3.TabStop = False
        Me.gbox_rbn_3.Tag = "0"
        Me.gbox_rbn_3.Text = "GroupBox_rbn2"
        Me.gbox_rbn_3.Visible = False
        'rbn3_5
        Me.rbn3_5.Location = New System.Drawing.Point(172, C_ランクT)
        Me.rbn3_5.Name = "rbn3_5"
        Me.rbn3_5.Size = New System.Drawing.Size(144, C_郵便F)
        Me.rbn3_5.TabIndex = 5
        Me.rbn3_5.TabStop = True
        Me.rbn3_5.Tag = "0"
        Me.rbn3_5.Text = "RadioButton4"
        Me.rbn3_5.UseVisualStyleBackColor = True
        Me.rbn3_5.Visible = False
        'txt誕生基準日To
        Me.txt誕生基準日To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt誕生基準日To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt誕生基準日To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt誕生基準日To.Location = New System.Drawing.Point(800, 176)
        Me.txt誕生基準日To.MaxLength = 9
        Me.txt誕生基準日To.Name = "txt誕生基準日To"
        Me.txt誕生基準日To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt誕生基準日To.NnsDecimal = 0
        Me.txt誕生基準日To.NnsDefault = ""
        Me.txt誕生基準日To.NnsErrValue = False
        Me.txt誕生基準日To.NnsExitCheck = True
        Me.txt誕生基準日To.NnsFormat = "0000/00/00"
        Me.txt誕生基準日To.NnsMaxByte = 8
        Me.txt誕生基準日To.NnsMaxValue = CType(99999999, Long)
        Me.txt誕生基準日To.NnsMinValue = CType(0, Long)
        Me.txt誕生基準日To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付印字
        Me.txt誕生基準日To.NnsMsg = "入力は 日付 です。"
        Me.txt誕生基準日To.NnsNextFocus = True
        Me.txt誕生基準日To.NnsOnlyChar = ""
        Me.txt誕生基準日To.NnsSelAll = True
        Me.txt誕生基準日To.Nnsﾏｲﾅｽ = False
        Me.txt誕生基準日To.Size = New System.Drawing.Size(183, 28)
        Me.txt誕生基準日To.TabIndex = 16
        Me.txt誕生基準日To.Tag = "16"
        Me.txt誕生基準日To.Text = "12345678901234"
        Me.txt誕生基準日To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt誕生基準日To.Visible = False
        'lbl誕生基準日
        Me.lbl誕生基準日.BackColor = System.Drawing.Color.Transparent
        Me.lbl誕生基準日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl誕生基準日.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl誕生基準日.Location = New System.Drawing.Point(620, 164)
        Me.lbl誕生基準日.Name = "lbl誕生基準日"
        Me.lbl誕生基準日.Size = New System.Drawing.Size(150, 28)
        Me.lbl誕生基準日.TabIndex = 15
        Me.lbl誕生基準日.Tag = "15"
        Me.lbl誕生基準日.Text = "誕生基準日:"
        Me.lbl誕生基準日.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl誕生基準日.Visible = False
        'txt誕生基準日From
        Me.txt誕生基準日From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt誕生基準日From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt誕生基準日From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt誕生基準日From.Location = New System.Drawing.Point(772, 164)
        Me.txt誕生基準日From.MaxLength = 9
        Me.txt誕生基準日From.Name = "txt誕生基準日From"
        Me.txt誕生基準日From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt誕生基準日From.NnsDecimal = 0
        Me.txt誕生基準日From.NnsDefault = ""
        Me.txt誕生基準日From.NnsErrValue = False
        Me.txt誕生基準日From.NnsExitCheck = True
        Me.txt誕生基準日From.NnsFormat = "0000/00/00"
        Me.txt誕生基準日From.NnsMaxByte = 8
        Me.txt誕生基準日From.NnsMaxValue = CType(99999999, Long)
        Me.txt誕生基準日From.NnsMinValue = CType(0, Long)
        Me.txt誕生基準日From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付印字
        Me.txt誕生基準日From.NnsMsg = "入力は 日付 です。"
        Me.txt誕生基準日From.NnsNextFocus = True
        Me.txt誕生基準日From.NnsOnlyChar = ""
        Me.txt誕生基準日From.NnsSelAll = True
        Me.txt誕生基準日From.Nnsﾏｲﾅｽ = False
        Me.txt誕生基準日From.Size = New System.Drawing.Size(183, 28)
        Me.txt誕生基準日From.TabIndex = 15
        Me.txt誕生基準日From.Tag = "15"
        Me.txt誕生基準日From.Text = "12345678901234"
        Me.txt誕生基準日From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt誕生基準日From.Visible = False
        'txt年齢To
        Me.txt年齢To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年齢To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年齢To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt年齢To.Location = New System.Drawing.Point(796, 212)
        Me.txt年齢To.MaxLength = 9
        Me.txt年齢To.Name = "txt年齢To"
        Me.txt年齢To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt年齢To.NnsDecimal = 0
        Me.txt年齢To.NnsDefault = ""
        Me.txt年齢To.NnsErrValue = False
        Me.txt年齢To.NnsExitCheck = True
        Me.txt年齢To.NnsFormat = "##0"
        Me.txt年齢To.NnsMaxByte = 3
        Me.txt年齢To.NnsMaxValue = CType(999, Long)
        Me.txt年齢To.NnsMinValue = CType(0, Long)
        Me.txt年齢To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt年齢To.NnsMsg = "入力は 0-999 です。"
        Me.txt年齢To.NnsNextFocus = True
        Me.txt年齢To.NnsOnlyChar = ""
        Me.txt年齢To.NnsSelAll = True
        Me.txt年齢To.Nnsﾏｲﾅｽ = False
        Me.txt年齢To.Size = New System.Drawing.Size(183, 28)
        Me.txt年齢To.TabIndex = C_年齢T
        Me.txt年齢To.Tag = "18"
        Me.txt年齢To.Text = "12345678901234"
        Me.txt年齢To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt年齢To.Visible = False
        'lbl年齢から
        Me.lbl年齢から.BackColor = System.Drawing.Color.Transparent
        Me.lbl年齢から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年齢から.Enabled = False
        Me.lbl年齢から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年齢から.Location = New System.Drawing.Point(736, 204)
        Me.lbl年齢から.Name = "lbl年齢から"
        Me.lbl年齢から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl年齢から.TabIndex = 365
        Me.lbl年齢から.Text = "～～"
        Me.lbl年齢から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl年齢から.Visible = False
        'lbl年齢
        Me.lbl年齢.BackColor = System.Drawing.Color.Transparent
        Me.lbl年齢.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl年齢.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年齢.Location = New System.Drawing.Point(616, 204)
        Me.lbl年齢.Name = "lbl年齢"
        Me.lbl年齢.Size = New System.Drawing.Size(150, 28)
        Me.lbl年齢.TabIndex = 17
        Me.lbl年齢.Tag = "17"
        Me.lbl年齢.Text = "年齢:"
        Me.lbl年齢.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl年齢.Visible = False
        'txt年齢From
        Me.txt年齢From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt年齢From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt年齢From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt年齢From.Location = New System.Drawing.Point(C_CalendarX_To, 204)
        Me.txt年齢From.MaxLength = 9
        Me.txt年齢From.Name = "txt年齢From"
        Me.txt年齢From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt年齢From.NnsDecimal = 0
        Me.txt年齢From.NnsDefault = ""
        Me.txt年齢From.NnsErrValue = False
        Me.txt年齢From.NnsExitCheck = True
        Me.txt年齢From.NnsFormat = "#0"
        Me.txt年齢From.NnsMaxByte = 3
        Me.txt年齢From.NnsMaxValue = CType(999, Long)
        Me.txt年齢From.NnsMinValue = CType(0, Long)
        Me.txt年齢From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt年齢From.NnsMsg = "入力は 0-999 です。"
        Me.txt年齢From.NnsNextFocus = True
        Me.txt年齢From.NnsOnlyChar = ""
        Me.txt年齢From.NnsSelAll = True
        Me.txt年齢From.Nnsﾏｲﾅｽ = False
        Me.txt年齢From.Size = New System.Drawing.Size(183, 28)
        Me.txt年齢From.TabIndex = 17
        Me.txt年齢From.Tag = "17"
        Me.txt年齢From.Text = "12345678901234"
        Me.txt年齢From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt年齢From.Visible = False
        'txt生年月日To
        Me.txt生年月日To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt生年月日To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt生年月日To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt生年月日To.Location = New System.Drawing.Point(800, 252)
        Me.txt生年月日To.MaxLength = 9
        Me.txt生年月日To.Name = "txt生年月日To"
        Me.txt生年月日To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt生年月日To.NnsDecimal = 0
        Me.txt生年月日To.NnsDefault = ""
        Me.txt生年月日To.NnsErrValue = False
        Me.txt生年月日To.NnsExitCheck = True
        Me.txt生年月日To.NnsFormat = "0000/00/00"
        Me.txt生年月日To.NnsMaxByte = 8
        Me.txt生年月日To.NnsMaxValue = CType(99999999, Long)
        Me.txt生年月日To.NnsMinValue = CType(0, Long)
        Me.txt生年月日To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付印字
        Me.txt生年月日To.NnsMsg = "入力は 日付 です。"
        Me.txt生年月日To.NnsNextFocus = True
        Me.txt生年月日To.NnsOnlyChar = ""
        Me.txt生年月日To.NnsSelAll = True
        Me.txt生年月日To.Nnsﾏｲﾅｽ = False
        Me.txt生年月日To.Size = New System.Drawing.Size(183, 28)
        Me.txt生年月日To.TabIndex = 20
        Me.txt生年月日To.Tag = "20"
        Me.txt生年月日To.Text = "12345678901234"
        Me.txt生年月日To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt生年月日To.Visible = False
        'lbl生年月日
        Me.lbl生年月日.BackColor = System.Drawing.Color.Transparent
        Me.lbl生年月日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl生年月日.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl生年月日.Location = New System.Drawing.Point(624, 244)
        Me.lbl生年月日.Name = "lbl生年月日"
        Me.lbl生年月日.Size = New System.Drawing.Size(150, 28)
        Me.lbl生年月日.TabIndex = C_生年月日F
        Me.lbl生年月日.Tag = "19"
        Me.lbl生年月日.Text = "誕生日:"
        Me.lbl生年月日.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl生年月日.Visible = False
        'txt生年月日From
        Me.txt生年月日From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt生年月日From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt生年月日From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt生年月日From.Location = New System.Drawing.Point(776, 244)
        Me.txt生年月日From.MaxLength = 9
        Me.txt生年月日From.Name = "txt生年月日From"
        Me.txt生年月日From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt生年月日From.NnsDecimal = 0
        Me.txt生年月日From.NnsDefault = ""
        Me.txt生年月日From.NnsErrValue = False
        Me.txt生年月日From.NnsExitCheck = True
        Me.txt生年月日From.NnsFormat = "0000/00/00"
        Me.txt生年月日From.NnsMaxByte = 8
        Me.txt生年月日From.NnsMaxValue = CType(99999999, Long)
        Me.txt生年月日From.NnsMinValue = CType(0, Long)
        Me.txt生年月日From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付印字
        Me.txt生年月日From.NnsMsg = "入力は 日付 です。"
        Me.txt生年月日From.NnsNextFocus = True
        Me.txt生年月日From.NnsOnlyChar = ""
        Me.txt生年月日From.NnsSelAll = True
        Me.txt生年月日From.Nnsﾏｲﾅｽ = False
        Me.txt生年月日From.Size = New System.Drawing.Size(183, 28)
        Me.txt生年月日From.TabIndex = C_生年月日F
        Me.txt生年月日From.Tag = "19"
        Me.txt生年月日From.Text = "12345678901234"
        Me.txt生年月日From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt生年月日From.Visible = False
        'lbl生年月日から
        Me.lbl生年月日から.BackColor = System.Drawing.Color.Transparent
        Me.lbl生年月日から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl生年月日から.Enabled = False
        Me.lbl生年月日から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl生年月日から.Location = New System.Drawing.Point(744, 244)
        Me.lbl生年月日から.Name = "lbl生年月日から"
        Me.lbl生年月日から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl生年月日から.TabIndex = 369
        Me.lbl生年月日から.Text = "～～"
        Me.lbl生年月日から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl生年月日から.Visible = False
        'txt地区To
        Me.txt地区To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt地区To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt地区To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt地区To.Location = New System.Drawing.Point(800, 292)
        Me.txt地区To.MaxLength = 9
        Me.txt地区To.Name = "txt地区To"
        Me.txt地区To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt地区To.NnsDecimal = 0
        Me.txt地区To.NnsDefault = ""
        Me.txt地区To.NnsErrValue = False
        Me.txt地区To.NnsExitCheck = True
        Me.txt地区To.NnsFormat = "####0"
        Me.txt地区To.NnsMaxByte = 5
        Me.txt地区To.NnsMaxValue = CType(99999, Long)
        Me.txt地区To.NnsMinValue = CType(0, Long)
        Me.txt地区To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt地区To.NnsMsg = "入力は 0-99999 です。"
        Me.txt地区To.NnsNextFocus = True
        Me.txt地区To.NnsOnlyChar = ""
        Me.txt地区To.NnsSelAll = True
        Me.txt地区To.Nnsﾏｲﾅｽ = False
        Me.txt地区To.Size = New System.Drawing.Size(183, 28)
        Me.txt地区To.TabIndex = C_地区T
        Me.txt地区To.Tag = "22"
        Me.txt地区To.Text = "12345678901234"
        Me.txt地区To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt地区To.Visible = False
        'lbl地区から
        Me.lbl地区から.BackColor = System.Drawing.Color.Transparent
        Me.lbl地区から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl地区から.Enabled = False
        Me.lbl地区から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区から.Location = New System.Drawing.Point(744, 280)
        Me.lbl地区から.Name = "lbl地区から"
        Me.lbl地区から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl地区から.TabIndex = 373
        Me.lbl地区から.Text = "～～"
        Me.lbl地区から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl地区から.Visible = False
        'lbl地区
        Me.lbl地区.BackColor = System.Drawing.Color.Transparent
        Me.lbl地区.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl地区.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区.Location = New System.Drawing.Point(624, 280)
        Me.lbl地区.Name = "lbl地区"
        Me.lbl地区.Size = New System.Drawing.Size(150, 28)
        Me.lbl地区.TabIndex = C_地区F
        Me.lbl地区.Tag = "21"
        Me.lbl地区.Text = "地区:"
        Me.lbl地区.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl地区.Visible = False
        'txt地区From
        Me.txt地区From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt地区From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt地区From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt地区From.Location = New System.Drawing.Point(776, 280)
        Me.txt地区From.MaxLength = 9
        Me.txt地区From.Name = "txt地区From"
        Me.txt地区From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt地区From.NnsDecimal = 0
        Me.txt地区From.NnsDefault = ""
        Me.txt地区From.NnsErrValue = False
        Me.txt地区From.NnsExitCheck = True
        Me.txt地区From.NnsFormat = "####0"
        Me.txt地区From.NnsMaxByte = 5
        Me.txt地区From.NnsMaxValue = CType(99999, Long)
        Me.txt地区From.NnsMinValue = CType(0, Long)
        Me.txt地区From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt地区From.NnsMsg = "入力は 0-99999 です。"
        Me.txt地区From.NnsNextFocus = True
        Me.txt地区From.NnsOnlyChar = ""
        Me.txt地区From.NnsSelAll = True
        Me.txt地区From.Nnsﾏｲﾅｽ = False
        Me.txt地区From.Size = New System.Drawing.Size(183, 28)
        Me.txt地区From.TabIndex = C_地区F
        Me.txt地区From.Tag = "21"
        Me.txt地区From.Text = "12345678901234"
        Me.txt地区From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt地区From.Visible = False
        'txt郵便To
        Me.txt郵便To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt郵便To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt郵便To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt郵便To.Location = New System.Drawing.Point(764, 352)
        Me.txt郵便To.MaxLength = 9
        Me.txt郵便To.Name = "txt郵便To"
        Me.txt郵便To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt郵便To.NnsDecimal = 0
        Me.txt郵便To.NnsDefault = ""
        Me.txt郵便To.NnsErrValue = False
        Me.txt郵便To.NnsExitCheck = True
        Me.txt郵便To.NnsFormat = "000-0000"
        Me.txt郵便To.NnsMaxByte = 7
        Me.txt郵便To.NnsMaxValue = CType(9999999, Long)
        Me.txt郵便To.NnsMinValue = CType(0, Long)
        Me.txt郵便To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.制限なし
        Me.txt郵便To.NnsMsg = "入力は 0-9999999 です。"
        Me.txt郵便To.NnsNextFocus = True
        Me.txt郵便To.NnsOnlyChar = ""
        Me.txt郵便To.NnsSelAll = True
        Me.txt郵便To.Nnsﾏｲﾅｽ = False
        Me.txt郵便To.Size = New System.Drawing.Size(183, 28)
        Me.txt郵便To.TabIndex = C_郵便T
        Me.txt郵便To.Tag = "26"
        Me.txt郵便To.Text = "12345678901234"
        Me.txt郵便To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt郵便To.Visible = False
        'lbl郵便NmTo
        Me.lbl郵便NmTo.AutoEllipsis = True
        Me.lbl郵便NmTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl郵便NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl郵便NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl郵便NmTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl郵便NmTo.Location = New System.Drawing.Point(720, 364)
        Me.lbl郵便NmTo.Name = "lbl郵便NmTo"
        Me.lbl郵便NmTo.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl郵便NmTo.TabIndex = 382
        Me.lbl郵便NmTo.Text = "　"
        Me.lbl郵便NmTo.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl郵便NmTo.Visible = False
        'lbl郵便から
        Me.lbl郵便から.BackColor = System.Drawing.Color.Transparent
        Me.lbl郵便から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl郵便から.Enabled = False
        Me.lbl郵便から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl郵便から.Location = New System.Drawing.Point(732, 340)
        Me.lbl郵便から.Name = "lbl郵便から"
        Me.lbl郵便から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl郵便から.TabIndex = 381
        Me.lbl郵便から.Text = "～～"
        Me.lbl郵便から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl郵便から.Visible = False
        'lbl郵便NmFrom
        Me.lbl郵便NmFrom.AutoEllipsis = True
        Me.lbl郵便NmFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl郵便NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl郵便NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl郵便NmFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl郵便NmFrom.Location = New System.Drawing.Point(780, 336)
        Me.lbl郵便NmFrom.Name = "lbl郵便NmFrom"
        Me.lbl郵便NmFrom.Size = New System.Drawing.Size(C_ComboBoxWidth, 20)
        Me.lbl郵便NmFrom.TabIndex = 379
        Me.lbl郵便NmFrom.Text = "　"
        Me.lbl郵便NmFrom.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl郵便NmFrom.Visible = False
        'lbl郵便
        Me.lbl郵便.BackColor = System.Drawing.Color.Transparent
        Me.lbl郵便.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl郵便.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl郵便.Location = New System.Drawing.Point(624, 324)
        Me.lbl郵便.Name = "lbl郵便"
        Me.lbl郵便.Size = New System.Drawing.Size(150, 28)
        Me.lbl郵便.TabIndex = C_郵便F
        Me.lbl郵便.Tag = "25"
        Me.lbl郵便.Text = "郵便番号:"
        Me.lbl郵便.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl郵便.Visible = False
        'txt郵便From
        Me.txt郵便From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt郵便From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt郵便From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt郵便From.Location = New System.Drawing.Point(776, 324)
        Me.txt郵便From.MaxLength = 9
        Me.txt郵便From.Name = "txt郵便From"
        Me.txt郵便From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt郵便From.NnsDecimal = 0
        Me.txt郵便From.NnsDefault = ""
        Me.txt郵便From.NnsErrValue = False
        Me.txt郵便From.NnsExitCheck = True
        Me.txt郵便From.NnsFormat = "000-0000"
        Me.txt郵便From.NnsMaxByte = 7
        Me.txt郵便From.NnsMaxValue = CType(9999999, Long)
        Me.txt郵便From.NnsMinValue = CType(0, Long)
        Me.txt郵便From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.制限なし
        Me.txt郵便From.NnsMsg = "入力は 0-9999999 です。"
        Me.txt郵便From.NnsNextFocus = True
        Me.txt郵便From.NnsOnlyChar = ""
        Me.txt郵便From.NnsSelAll = True
        Me.txt郵便From.Nnsﾏｲﾅｽ = False
        Me.txt郵便From.Size = New System.Drawing.Size(183, 28)
        Me.txt郵便From.TabIndex = C_郵便F
        Me.txt郵便From.Tag = "25"
        Me.txt郵便From.Text = "12345678901234"
        Me.txt郵便From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt郵便From.Visible = False
        'lbl郵便Note
        Me.lbl郵便Note.AutoEllipsis = True
        Me.lbl郵便Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl郵便Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl郵便Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl郵便Note.Location = New System.Drawing.Point(C_CalendarX_To, 344)
        Me.lbl郵便Note.Name = "lbl郵便Note"
        Me.lbl郵便Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl郵便Note.TabIndex = 380
        Me.lbl郵便Note.Text = "　"
        Me.lbl郵便Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl郵便Note.Visible = False
        'cbo郵便To
        Me.cbo郵便To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo郵便To.FormattingEnabled = True
        Me.cbo郵便To.IntegralHeight = False
        Me.cbo郵便To.Location = New System.Drawing.Point(944, 352)
        Me.cbo郵便To.Name = "cbo郵便To"
        Me.cbo郵便To.Size = New System.Drawing.Size(20, 28)
        Me.cbo郵便To.TabIndex = 376
        Me.cbo郵便To.TabStop = False
        Me.cbo郵便To.Tag = "20"
        Me.cbo郵便To.Visible = False
        'cbo郵便From
        Me.cbo郵便From.DropDownWidth = C_生年月日F
        Me.cbo郵便From.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo郵便From.FormattingEnabled = True
        Me.cbo郵便From.IntegralHeight = False
        Me.cbo郵便From.Location = New System.Drawing.Point(956, 320)
        Me.cbo郵便From.Name = "cbo郵便From"
        Me.cbo郵便From.Size = New System.Drawing.Size(20, C_金額F)
        Me.cbo郵便From.TabIndex = 377
        Me.cbo郵便From.TabStop = False
        Me.cbo郵便From.Tag = "19"
        Me.cbo郵便From.Visible = False
        'txtランクto
        Me.txtランクto.AcceptsReturn = True
        Me.txtランクto.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtランクto.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtランクto.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtランクto.Location = New System.Drawing.Point(804, 424)
        Me.txtランクto.MaxLength = 9
        Me.txtランクto.Name = "txtランクto"
        Me.txtランクto.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txtランクto.NnsDecimal = 0
        Me.txtランクto.NnsDefault = ""
        Me.txtランクto.NnsErrValue = False
        Me.txtランクto.NnsExitCheck = True
        Me.txtランクto.NnsFormat = "#0"
        Me.txtランクto.NnsMaxByte = 2
        Me.txtランクto.NnsMaxValue = CType(99, Long)
        Me.txtランクto.NnsMinValue = CType(0, Long)
        Me.txtランクto.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtランクto.NnsMsg = "入力は 0-99 です。"
        Me.txtランクto.NnsNextFocus = True
        Me.txtランクto.NnsOnlyChar = ""
        Me.txtランクto.NnsSelAll = True
        Me.txtランクto.Nnsﾏｲﾅｽ = False
        Me.txtランクto.Size = New System.Drawing.Size(183, 28)
        Me.txtランクto.TabIndex = C_ランクT
        Me.txtランクto.Tag = "24"
        Me.txtランクto.Text = "12345678901234"
        Me.txtランクto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtランクto.Visible = False
        'lblランクから
        Me.lblランクから.BackColor = System.Drawing.Color.Transparent
        Me.lblランクから.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblランクから.Enabled = False
        Me.lblランクから.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblランクから.Location = New System.Drawing.Point(744, 424)
        Me.lblランクから.Name = "lblランクから"
        Me.lblランクから.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lblランクから.TabIndex = 386
        Me.lblランクから.Text = "～～"
        Me.lblランクから.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblランクから.Visible = False
        'lblランク
        Me.lblランク.BackColor = System.Drawing.Color.Transparent
        Me.lblランク.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblランク.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblランク.Location = New System.Drawing.Point(624, 424)
        Me.lblランク.Name = "lblランク"
        Me.lblランク.Size = New System.Drawing.Size(150, 28)
        Me.lblランク.TabIndex = C_ランクF
        Me.lblランク.Tag = "23"
        Me.lblランク.Text = "ランク:"
        Me.lblランク.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblランク.Visible = False
        'txtランクFrom
        Me.txtランクFrom.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtランクFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtランクFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtランクFrom.Location = New System.Drawing.Point(776, 424)
        Me.txtランクFrom.MaxLength = 9
        Me.txtランクFrom.Name = "txtランクFrom"
        Me.txtランクFrom.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txtランクFrom.NnsDecimal = 0
        Me.txtランクFrom.NnsDefault = ""
        Me.txtランクFrom.NnsErrValue = False
        Me.txtランクFrom.NnsExitCheck = True
        Me.txtランクFrom.NnsFormat = "#0"
        Me.txtランクFrom.NnsMaxByte = 2
        Me.txtランクFrom.NnsMaxValue = CType(99, Long)
        Me.txtランクFrom.NnsMinValue = CType(0, Long)
        Me.txtランクFrom.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txtランクFrom.NnsMsg = "入力は 0-99 です。"
        Me.txtランクFrom.NnsNextFocus = True
        Me.txtランクFrom.NnsOnlyChar = ""
        Me.txtランクFrom.NnsSelAll = True
        Me.txtランクFrom.Nnsﾏｲﾅｽ = False
        Me.txtランクFrom.Size = New System.Drawing.Size(183, 28)
        Me.txtランクFrom.TabIndex = C_ランクF
        Me.txtランクFrom.Tag = "23"
        Me.txtランクFrom.Text = "12345678901234"
        Me.txtランクFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtランクFrom.Visible = False
        'lbl誕生基準日Note
        Me.lbl誕生基準日Note.AutoEllipsis = True
        Me.lbl誕生基準日Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl誕生基準日Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl誕生基準日Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl誕生基準日Note.Location = New System.Drawing.Point(684, 180)
        Me.lbl誕生基準日Note.Name = "lbl誕生基準日Note"
        Me.lbl誕生基準日Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl誕生基準日Note.TabIndex = C_Left_D
        Me.lbl誕生基準日Note.Text = "　"
        Me.lbl誕生基準日Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl誕生基準日Note.Visible = False
        'lbl年齢Note
        Me.lbl年齢Note.AutoEllipsis = True
        Me.lbl年齢Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl年齢Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl年齢Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl年齢Note.Location = New System.Drawing.Point(684, 220)
        Me.lbl年齢Note.Name = "lbl年齢Note"
        Me.lbl年齢Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl年齢Note.TabIndex = 388
        Me.lbl年齢Note.Text = "　"
        Me.lbl年齢Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl年齢Note.Visible = False
        'lbl生年月日Note
        Me.lbl生年月日Note.AutoEllipsis = True
        Me.lbl生年月日Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl生年月日Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl生年月日Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl生年月日Note.Location = New System.Drawing.Point(668, 260)
        Me.lbl生年月日Note.Name = "lbl生年月日Note"
        Me.lbl生年月日Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl生年月日Note.TabIndex = 389
        Me.lbl生年月日Note.Text = "　"
        Me.lbl生年月日Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl生年月日Note.Visible = False
        'lbl地区Note
        Me.lbl地区Note.AutoEllipsis = True
        Me.lbl地区Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl地区Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl地区Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl地区Note.Location = New System.Drawing.Point(668, 296)
        Me.lbl地区Note.Name = "lbl地区Note"
        Me.lbl地区Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl地区Note.TabIndex = 390
        Me.lbl地区Note.Text = "　"
        Me.lbl地区Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl地区Note.Visible = False
        'lblランクNote
        Me.lblランクNote.AutoEllipsis = True
        Me.lblランクNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblランクNote.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblランクNote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblランクNote.Location = New System.Drawing.Point(676, 440)
        Me.lblランクNote.Name = "lblランクNote"
        Me.lblランクNote.Size = New System.Drawing.Size(436, 20)
        Me.lblランクNote.TabIndex = 391
        Me.lblランクNote.Text = "　"
        Me.lblランクNote.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblランクNote.Visible = False
        'cbo誕生基準日From
        Me.cbo誕生基準日From.DropDownWidth = C_生年月日F
        Me.cbo誕生基準日From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo誕生基準日From.FormattingEnabled = True
        Me.cbo誕生基準日From.IntegralHeight = False
        Me.cbo誕生基準日From.Location = New System.Drawing.Point(976, 164)
        Me.cbo誕生基準日From.Name = "cbo誕生基準日From"
        Me.cbo誕生基準日From.Size = New System.Drawing.Size(20, 28)
        Me.cbo誕生基準日From.TabIndex = 15
        Me.cbo誕生基準日From.TabStop = False
        Me.cbo誕生基準日From.Tag = "15"
        Me.cbo誕生基準日From.Visible = False
        'cbo生年月日From
        Me.cbo生年月日From.DropDownWidth = C_生年月日F
        Me.cbo生年月日From.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo生年月日From.FormattingEnabled = True
        Me.cbo生年月日From.IntegralHeight = False
        Me.cbo生年月日From.Location = New System.Drawing.Point(976, 232)
        Me.cbo生年月日From.Name = "cbo生年月日From"
        Me.cbo生年月日From.Size = New System.Drawing.Size(20, 28)
        Me.cbo生年月日From.TabIndex = C_生年月日F
        Me.cbo生年月日From.TabStop = False
        Me.cbo生年月日From.Tag = "19"
        Me.cbo生年月日From.Visible = False
        'cbo生年月日To
        Me.cbo生年月日To.DropDownWidth = C_生年月日F
        Me.cbo生年月日To.Font = New System.Drawing.Font("MS UI Gothic", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbo生年月日To.FormattingEnabled = True
        Me.cbo生年月日To.IntegralHeight = False
        Me.cbo生年月日To.Location = New System.Drawing.Point(976, 256)
        Me.cbo生年月日To.Name = "cbo生年月日To"
        Me.cbo生年月日To.Size = New System.Drawing.Size(20, 28)
        Me.cbo生年月日To.TabIndex = 20
        Me.cbo生年月日To.TabStop = False
        Me.cbo生年月日To.Tag = "20"
        Me.cbo生年月日To.Visible = False
        'txt順位To
        Me.txt順位To.AcceptsReturn = True
        Me.txt順位To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt順位To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt順位To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt順位To.Location = New System.Drawing.Point(813, 480)
        Me.txt順位To.MaxLength = 9
        Me.txt順位To.Name = "txt順位To"
        Me.txt順位To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt順位To.NnsDecimal = 0
        Me.txt順位To.NnsDefault = ""
        Me.txt順位To.NnsErrValue = False
        Me.txt順位To.NnsExitCheck = True
        Me.txt順位To.NnsFormat = "###0"
        Me.txt順位To.NnsMaxByte = 4
        Me.txt順位To.NnsMaxValue = CType(9999, Long)
        Me.txt順位To.NnsMinValue = CType(0, Long)
        Me.txt順位To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt順位To.NnsMsg = "入力は 0-9999 です。"
        Me.txt順位To.NnsNextFocus = True
        Me.txt順位To.NnsOnlyChar = ""
        Me.txt順位To.NnsSelAll = True
        Me.txt順位To.Nnsﾏｲﾅｽ = False
        Me.txt順位To.Size = New System.Drawing.Size(183, 28)
        Me.txt順位To.TabIndex = C_年齢T
        Me.txt順位To.Tag = "28"
        Me.txt順位To.Text = "12345678901234"
        Me.txt順位To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt順位To.Visible = False
        'lbl順位から
        Me.lbl順位から.BackColor = System.Drawing.Color.Transparent
        Me.lbl順位から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl順位から.Enabled = False
        Me.lbl順位から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl順位から.Location = New System.Drawing.Point(788, 467)
        Me.lbl順位から.Name = "lbl順位から"
        Me.lbl順位から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl順位から.TabIndex = 398
        Me.lbl順位から.Text = "～～"
        Me.lbl順位から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl順位から.Visible = False
        'lbl順位
        Me.lbl順位.BackColor = System.Drawing.Color.Transparent
        Me.lbl順位.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl順位.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl順位.Location = New System.Drawing.Point(639, 468)
        Me.lbl順位.Name = "lbl順位"
        Me.lbl順位.Size = New System.Drawing.Size(150, 28)
        Me.lbl順位.TabIndex = 397
        Me.lbl順位.Tag = "27"
        Me.lbl順位.Text = "順位:"
        Me.lbl順位.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl順位.Visible = False
        'txt順位From
        Me.txt順位From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt順位From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt順位From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt順位From.Location = New System.Drawing.Point(800, 468)
        Me.txt順位From.MaxLength = 9
        Me.txt順位From.Name = "txt順位From"
        Me.txt順位From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt順位From.NnsDecimal = 0
        Me.txt順位From.NnsDefault = ""
        Me.txt順位From.NnsErrValue = False
        Me.txt順位From.NnsExitCheck = True
        Me.txt順位From.NnsFormat = "###0"
        Me.txt順位From.NnsMaxByte = 4
        Me.txt順位From.NnsMaxValue = CType(9999, Long)
        Me.txt順位From.NnsMinValue = CType(0, Long)
        Me.txt順位From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt順位From.NnsMsg = "入力は 0-9999 です。"
        Me.txt順位From.NnsNextFocus = True
        Me.txt順位From.NnsOnlyChar = ""
        Me.txt順位From.NnsSelAll = True
        Me.txt順位From.Nnsﾏｲﾅｽ = False
        Me.txt順位From.Size = New System.Drawing.Size(183, 28)
        Me.txt順位From.TabIndex = C_順位F
        Me.txt順位From.Tag = "27"
        Me.txt順位From.Text = "12345678901234"
        Me.txt順位From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt順位From.Visible = False
        'lbl順位Note
        Me.lbl順位Note.AutoEllipsis = True
        Me.lbl順位Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl順位Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl順位Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl順位Note.Location = New System.Drawing.Point(680, 484)
        Me.lbl順位Note.Name = "lbl順位Note"
        Me.lbl順位Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl順位Note.TabIndex = 399
        Me.lbl順位Note.Text = "　"
        Me.lbl順位Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl順位Note.Visible = False
        'txt金額To
        Me.txt金額To.AcceptsReturn = True
        Me.txt金額To.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt金額To.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt金額To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt金額To.Location = New System.Drawing.Point(800, 537)
        Me.txt金額To.MaxLength = 9
        Me.txt金額To.Name = "txt金額To"
        Me.txt金額To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt金額To.NnsDecimal = 0
        Me.txt金額To.NnsDefault = ""
        Me.txt金額To.NnsErrValue = False
        Me.txt金額To.NnsExitCheck = True
        Me.txt金額To.NnsFormat = "#######0"
        Me.txt金額To.NnsMaxByte = 8
        Me.txt金額To.NnsMaxValue = CType(99999999, Long)
        Me.txt金額To.NnsMinValue = CType(0, Long)
        Me.txt金額To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt金額To.NnsMsg = "入力は 0-99999999 です。"
        Me.txt金額To.NnsNextFocus = True
        Me.txt金額To.NnsOnlyChar = ""
        Me.txt金額To.NnsSelAll = True
        Me.txt金額To.Nnsﾏｲﾅｽ = False
        Me.txt金額To.Size = New System.Drawing.Size(183, 28)
        Me.txt金額To.TabIndex = 400
        Me.txt金額To.Tag = "30"
        Me.txt金額To.Text = "12345678901234"
        Me.txt金額To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt金額To.Visible = False
        'lbl金額から
        Me.lbl金額から.BackColor = System.Drawing.Color.Transparent
        Me.lbl金額から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl金額から.Enabled = False
        Me.lbl金額から.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl金額から.Location = New System.Drawing.Point(732, 529)
        Me.lbl金額から.Name = "lbl金額から"
        Me.lbl金額から.Size = New System.Drawing.Size(C_金額T, 28)
        Me.lbl金額から.TabIndex = 403
        Me.lbl金額から.Text = "～～"
        Me.lbl金額から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl金額から.Visible = False
        'lbl金額
        Me.lbl金額.BackColor = System.Drawing.Color.Transparent
        Me.lbl金額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl金額.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl金額.Location = New System.Drawing.Point(612, 529)
        Me.lbl金額.Name = "lbl金額"
        Me.lbl金額.Size = New System.Drawing.Size(150, 28)
        Me.lbl金額.TabIndex = 402
        Me.lbl金額.Tag = "27"
        Me.lbl金額.Text = "金額:"
        Me.lbl金額.TextAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lbl金額.Visible = False
        'txt金額From
        Me.txt金額From.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txt金額From.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt金額From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt金額From.Location = New System.Drawing.Point(764, 529)
        Me.txt金額From.MaxLength = 9
        Me.txt金額From.Name = "txt金額From"
        Me.txt金額From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.制限なし
        Me.txt金額From.NnsDecimal = 0
        Me.txt金額From.NnsDefault = ""
        Me.txt金額From.NnsErrValue = False
        Me.txt金額From.NnsExitCheck = True
        Me.txt金額From.NnsFormat = "#######0"
        Me.txt金額From.NnsMaxByte = 8
        Me.txt金額From.NnsMaxValue = CType(99999999, Long)
        Me.txt金額From.NnsMinValue = CType(0, Long)
        Me.txt金額From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角のみ
        Me.txt金額From.NnsMsg = "入力は 0-99999999 です。"
        Me.txt金額From.NnsNextFocus = True
        Me.txt金額From.NnsOnlyChar = ""
        Me.txt金額From.NnsSelAll = True
        Me.txt金額From.Nnsﾏｲﾅｽ = False
        Me.txt金額From.Size = New System.Drawing.Size(183, 28)
        Me.txt金額From.TabIndex = 401
        Me.txt金額From.Tag = "29"
        Me.txt金額From.Text = "12345678901234"
        Me.txt金額From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt金額From.Visible = False
        'lbl金額Note
        Me.lbl金額Note.AutoEllipsis = True
        Me.lbl金額Note.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl金額Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl金額Note.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl金額Note.Location = New System.Drawing.Point(664, 545)
        Me.lbl金額Note.Name = "lbl金額Note"
        Me.lbl金額Note.Size = New System.Drawing.Size(436, 20)
        Me.lbl金額Note.TabIndex = 404
        Me.lbl金額Note.Text = "　"
        Me.lbl金額Note.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lbl金額Note.Visible = False
        'mFrm顧客範囲
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.txt金額To)
        Me.Controls.Add(Me.lbl金額から)
        Me.Controls.Add(Me.lbl金額)
        Me.Controls.Add(Me.txt金額From)
        Me.Controls.Add(Me.lbl金額Note)
        Me.Controls.Add(Me.txt順位To)
        Me.Controls.Add(Me.lbl順位から)
        Me.Controls.Add(Me.lbl順位)
        Me.Controls.Add(Me.txt順位From)
        Me.Controls.Add(Me.lbl順位Note)
        Me.Controls.Add(Me.cbo生年月日To)
        Me.Controls.Add(Me.cbo生年月日From)
        Me.Controls.Add(Me.cbo誕生基準日From)
        Me.Controls.Add(Me.txtランクto)
        Me.Controls.Add(Me.lblランクから)
        Me.Controls.Add(Me.lblランク)
        Me.Controls.Add(Me.txtランクFrom)
        Me.Controls.Add(Me.txt郵便To)
        Me.Controls.Add(Me.lbl郵便NmTo)
        Me.Controls.Add(Me.lbl郵便から)
        Me.Controls.Add(Me.lbl郵便NmFrom)
        Me.Controls.Add(Me.lbl郵便)
        Me.Controls.Add(Me.txt郵便From)
        Me.Controls.Add(Me.lbl郵便Note)
        Me.Controls.Add(Me.cbo郵便To)
        Me.Controls.Add(Me.cbo郵便From)
        Me.Controls.Add(Me.txt地区To)
        Me.Controls.Add(Me.lbl地区から)
        Me.Controls.Add(Me.lbl地区)
        Me.Controls.Add(Me.txt地区From)
        Me.Controls.Add(Me.lbl生年月日から)
        Me.Controls.Add(Me.txt生年月日To)
        Me.Controls.Add(Me.lbl生年月日)
        Me.Controls.Add(Me.txt生年月日From)
        Me.Controls.Add(Me.txt年齢To)
        Me.Controls.Add(Me.lbl年齢から)
        Me.Controls.Add(Me.lbl年齢)
        Me.Controls.Add(Me.txt年齢From)
        Me.Controls.Add(Me.txt誕生基準日To)
        Me.Controls.Add(Me.lbl誕生基準日)
        Me.Controls.Add(Me.txt誕生基準日From)
        Me.Controls.Add(Me.gbox_rbn_3)
        Me.Controls.Add(Me.gbox_rbn_2)
        Me.Controls.Add(Me.txt得意先To)
        Me.Controls.Add(Me.lbl得意先NmTo)
        Me.Controls.Add(Me.lbl得意先から)
        Me.Controls.Add(Me.lbl得意先NmFrom)
        Me.Controls.Add(Me.lbl得意先)
        Me.Controls.Add(Me.txt得意先From)
        Me.Controls.Add(Me.lbl得意先Note)
        Me.Controls.Add(Me.cbo得意先to)
        Me.Controls.Add(Me.cbo得意先From)
        Me.Controls.Add(Me.txt商品To)
        Me.Controls.Add(Me.lbl商品NmTo)
        Me.Controls.Add(Me.lbl商品から)
        Me.Controls.Add(Me.lbl商品NmFrom)
        Me.Controls.Add(Me.lbl商品)
        Me.Controls.Add(Me.txt商品From)
        Me.Controls.Add(Me.lbl商品Note)
        Me.Controls.Add(Me.cbo商品To)
        Me.Controls.Add(Me.cbo商品From)
        Me.Controls.Add(Me.gbox_chk_2)
        Me.Controls.Add(Me.dgvTEST2)
        Me.Controls.Add(Me.dgvTEST1)
        Me.Controls.Add(Me.cbo日付To)
        Me.Controls.Add(Me.lblMemo1)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.cbo部門To)
        Me.Controls.Add(Me.cbo分類To)
        Me.Controls.Add(Me.cbo店舗To)
        Me.Controls.Add(Me.lbl部門Note)
        Me.Controls.Add(Me.lbl分類Note)
        Me.Controls.Add(Me.lbl店舗Note)
        Me.Controls.Add(Me.gbox_chk_1)
        Me.Controls.Add(Me.lbl部門NmTo)
        Me.Controls.Add(Me.lbl分類NmTo)
        Me.Controls.Add(Me.lbl店舗NmTo)
        Me.Controls.Add(Me.lbl部門NmFrom)
        Me.Controls.Add(Me.lbl分類NmFrom)
        Me.Controls.Add(Me.lbl店舗NmFrom)
        Me.Controls.Add(Me.lbl日付NmFrom)
        Me.Controls.Add(Me.lbl部門から)
        Me.Controls.Add(Me.lbl分類から)
        Me.Controls.Add(Me.lbl店舗から)
        Me.Controls.Add(Me.txt部門To)
        Me.Controls.Add(Me.txt分類To)
        Me.Controls.Add(Me.txt店舗To)
        Me.Controls.Add(Me.lbl日付)
        Me.Controls.Add(Me.txt日付From)
        Me.Controls.Add(Me.lbl部門)
        Me.Controls.Add(Me.txt部門From)
        Me.Controls.Add(Me.lbl処理区分)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.lbl分類)
        Me.Controls.Add(Me.txt分類From)
        Me.Controls.Add(Me.lbl店舗)
        Me.Controls.Add(Me.txt店舗From)
        Me.Controls.Add(Me.cbo部門From)
        Me.Controls.Add(Me.cbo分類From)
        Me.Controls.Add(Me.cbo店舗From)
        Me.Controls.Add(Me.cbo日付From)
        Me.Controls.Add(Me.gbox_rbn_1)
        Me.Controls.Add(Me.lbl日付から)
        Me.Controls.Add(Me.txt日付To)
        Me.Controls.Add(Me.lbl日付Note)
        Me.Controls.Add(Me.lbl日付NmTo)
        Me.Controls.Add(Me.txt年月To)
        Me.Controls.Add(Me.lbl年月NmTo)
        Me.Controls.Add(Me.lbl年月から)
        Me.Controls.Add(Me.lbl年月NmFrom)
        Me.Controls.Add(Me.lbl年月)
        Me.Controls.Add(Me.txt年月From)
        Me.Controls.Add(Me.lbl年月Note)
        Me.Controls.Add(Me.cbo年月To)
        Me.Controls.Add(Me.cbo年月From)
        Me.Controls.Add(Me.lbl生年月日Note)
        Me.Controls.Add(Me.lbl地区Note)
        Me.Controls.Add(Me.lblランクNote)
        Me.Controls.Add(Me.lbl誕生基準日Note)
        Me.Controls.Add(Me.lbl年齢Note)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "mFrm顧客範囲"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.gbox_chk_1.ResumeLayout(False)
        Me.gbox_chk_1.PerformLayout()
        CType(Me.dgvTEST1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvTEST2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_rbn_1.ResumeLayout(False)
        Me.gbox_chk_2.ResumeLayout(False)
        Me.gbox_chk_2.PerformLayout()
        Me.gbox_rbn_2.ResumeLayout(False)
        Me.gbox_rbn_3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
