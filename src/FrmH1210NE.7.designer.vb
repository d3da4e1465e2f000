Partial Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'txtSYCATA_1
        '
        Me.txtSYCATA_1.Size = New System.Drawing.Size(165, 26)
        Me.txtSYCATA_1.TabIndex = 61
        Me.txtSYCATA_1.Tag = "3"
        Me.txtSYCATA_1.Text = "98765987652345"
        '
        'txtSYCATA_2
        '
        Me.txtSYCATA_2.AcceptsReturn = True
        Me.txtSYCATA_2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSYCATA_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSYCATA_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSYCATA_2.Location = New System.Drawing.Point(3, 51)
        Me.txtSYCATA_2.MaxLength = 15
        Me.txtSYCATA_2.Name = "txtSYCATA_2"
        Me.txtSYCATA_2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txtSYCATA_2.NnsDecimal = 0
        Me.txtSYCATA_2.NnsDefault = ""
        Me.txtSYCATA_2.NnsErrValue = False
        Me.txtSYCATA_2.NnsExitCheck = True
        Me.txtSYCATA_2.NnsFormat = ""
        Me.txtSYCATA_2.NnsMaxByte = 15
        Me.txtSYCATA_2.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txtSYCATA_2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSYCATA_2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txtSYCATA_2.NnsMsg = ""
        Me.txtSYCATA_2.NnsNextFocus = True
        Me.txtSYCATA_2.NnsOnlyChar = ""
        Me.txtSYCATA_2.NnsSelAll = True
        Me.txtSYCATA_2.Nnsﾏｲﾅｽ = False
        Me.txtSYCATA_2.Size = New System.Drawing.Size(165, 26)
        Me.txtSYCATA_2.TabIndex = 62
        Me.txtSYCATA_2.Tag = "3"
        Me.txtSYCATA_2.Text = "98765987652345"
        '
        'txtSYCATA_8
        '
        Me.txtSYCATA_8.AcceptsReturn = True
        Me.txtSYCATA_8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSYCATA_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSYCATA_8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSYCATA_8.Location = New System.Drawing.Point(3, 183)
        Me.txtSYCATA_8.MaxLength = 15
        Me.txtSYCATA_8.Name = "txtSYCATA_8"
        Me.txtSYCATA_8.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txtSYCATA_8.NnsDecimal = 0
        Me.txtSYCATA_8.NnsDefault = ""
        Me.txtSYCATA_8.NnsErrValue = False
        Me.txtSYCATA_8.NnsExitCheck = True
        Me.txtSYCATA_8.NnsFormat = ""
        Me.txtSYCATA_8.NnsMaxByte = 15
        Me.txtSYCATA_8.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txtSYCATA_8.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSYCATA_8.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txtSYCATA_8.NnsMsg = ""
        Me.txtSYCATA_8.NnsNextFocus = True
        Me.txtSYCATA_8.NnsOnlyChar = ""
        Me.txtSYCATA_8.NnsSelAll = True
        Me.txtSYCATA_8.Nnsﾏｲﾅｽ = False
        Me.txtSYCATA_8.Size = New System.Drawing.Size(165, 26)
        Me.txtSYCATA_8.TabIndex = 68
        Me.txtSYCATA_8.Tag = "3"
        Me.txtSYCATA_8.Text = "98765987652345"
        '
        'txtSYCATA_3
        '
        Me.txtSYCATA_3.AcceptsReturn = True
        Me.txtSYCATA_3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSYCATA_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSYCATA_3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSYCATA_3.Location = New System.Drawing.Point(3, 73)
        Me.txtSYCATA_3.MaxLength = 15
        Me.txtSYCATA_3.Name = "txtSYCATA_3"
        Me.txtSYCATA_3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txtSYCATA_3.NnsDecimal = 0
        Me.txtSYCATA_3.NnsDefault = ""
        Me.txtSYCATA_3.NnsErrValue = False
        Me.txtSYCATA_3.NnsExitCheck = True
        Me.txtSYCATA_3.NnsFormat = ""
        Me.txtSYCATA_3.NnsMaxByte = 15
        Me.txtSYCATA_3.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txtSYCATA_3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSYCATA_3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txtSYCATA_3.NnsMsg = ""
        Me.txtSYCATA_3.NnsNextFocus = True
        Me.txtSYCATA_3.NnsOnlyChar = ""
        Me.txtSYCATA_3.NnsSelAll = True
        Me.txtSYCATA_3.Nnsﾏｲﾅｽ = False
        Me.txtSYCATA_3.Size = New System.Drawing.Size(165, 26)
        Me.txtSYCATA_3.TabIndex = 63
        Me.txtSYCATA_3.Tag = "3"
        Me.txtSYCATA_3.Text = "98765987652345"
        '
        'txtSYCATA_4
        '
        Me.txtSYCATA_4.AcceptsReturn = True
        Me.txtSYCATA_4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSYCATA_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSYCATA_4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSYCATA_4.Location = New System.Drawing.Point(3, 95)
        Me.txtSYCATA_4.MaxLength = 15
        Me.txtSYCATA_4.Name = "txtSYCATA_4"
        Me.txtSYCATA_4.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txtSYCATA_4.NnsDecimal = 0
        Me.txtSYCATA_4.NnsDefault = ""
        Me.txtSYCATA_4.NnsErrValue = False
        Me.txtSYCATA_4.NnsExitCheck = True
        Me.txtSYCATA_4.NnsFormat = ""
        Me.txtSYCATA_4.NnsMaxByte = 15
        Me.txtSYCATA_4.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txtSYCATA_4.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSYCATA_4.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txtSYCATA_4.NnsMsg = ""
        Me.txtSYCATA_4.NnsNextFocus = True
        Me.txtSYCATA_4.NnsOnlyChar = ""
        Me.txtSYCATA_4.NnsSelAll = True
        Me.txtSYCATA_4.Nnsﾏｲﾅｽ = False
        Me.txtSYCATA_4.Size = New System.Drawing.Size(165, 26)
        Me.txtSYCATA_4.TabIndex = 64
        Me.txtSYCATA_4.Tag = "3"
        Me.txtSYCATA_4.Text = "98765987652345"
        '
        'txtSYCATA_7
        '
        Me.txtSYCATA_7.AcceptsReturn = True
        Me.txtSYCATA_7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSYCATA_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSYCATA_7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSYCATA_7.Location = New System.Drawing.Point(3, 161)
        Me.txtSYCATA_7.MaxLength = 15
        Me.txtSYCATA_7.Name = "txtSYCATA_7"
        Me.txtSYCATA_7.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txtSYCATA_7.NnsDecimal = 0
        Me.txtSYCATA_7.NnsDefault = ""
        Me.txtSYCATA_7.NnsErrValue = False
        Me.txtSYCATA_7.NnsExitCheck = True
        Me.txtSYCATA_7.NnsFormat = ""
        Me.txtSYCATA_7.NnsMaxByte = 15
        Me.txtSYCATA_7.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txtSYCATA_7.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSYCATA_7.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txtSYCATA_7.NnsMsg = ""
        Me.txtSYCATA_7.NnsNextFocus = True
        Me.txtSYCATA_7.NnsOnlyChar = ""
        Me.txtSYCATA_7.NnsSelAll = True
        Me.txtSYCATA_7.Nnsﾏｲﾅｽ = False
        Me.txtSYCATA_7.Size = New System.Drawing.Size(165, 26)
        Me.txtSYCATA_7.TabIndex = 67
        Me.txtSYCATA_7.Tag = "3"
        Me.txtSYCATA_7.Text = "98765987652345"
        '
        'txtSYCATA_5
        '
        Me.txtSYCATA_5.AcceptsReturn = True
        Me.txtSYCATA_5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSYCATA_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSYCATA_5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSYCATA_5.Location = New System.Drawing.Point(3, 117)
        Me.txtSYCATA_5.MaxLength = 15
        Me.txtSYCATA_5.Name = "txtSYCATA_5"
        Me.txtSYCATA_5.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txtSYCATA_5.NnsDecimal = 0
        Me.txtSYCATA_5.NnsDefault = ""
        Me.txtSYCATA_5.NnsErrValue = False
        Me.txtSYCATA_5.NnsExitCheck = True
        Me.txtSYCATA_5.NnsFormat = ""
        Me.txtSYCATA_5.NnsMaxByte = 15
        Me.txtSYCATA_5.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txtSYCATA_5.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSYCATA_5.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txtSYCATA_5.NnsMsg = ""
        Me.txtSYCATA_5.NnsNextFocus = True
        Me.txtSYCATA_5.NnsOnlyChar = ""
        Me.txtSYCATA_5.NnsSelAll = True
        Me.txtSYCATA_5.Nnsﾏｲﾅｽ = False
        Me.txtSYCATA_5.Size = New System.Drawing.Size(165, 26)
        Me.txtSYCATA_5.TabIndex = 65
        Me.txtSYCATA_5.Tag = "3"
        Me.txtSYCATA_5.Text = "98765987652345"
        '
        'txtSYCATA_6
        '
        Me.txtSYCATA_6.AcceptsReturn = True
        Me.txtSYCATA_6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtSYCATA_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSYCATA_6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtSYCATA_6.Location = New System.Drawing.Point(3, 139)
        Me.txtSYCATA_6.MaxLength = 15
        Me.txtSYCATA_6.Name = "txtSYCATA_6"
        Me.txtSYCATA_6.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txtSYCATA_6.NnsDecimal = 0
        Me.txtSYCATA_6.NnsDefault = ""
        Me.txtSYCATA_6.NnsErrValue = False
        Me.txtSYCATA_6.NnsExitCheck = True
        Me.txtSYCATA_6.NnsFormat = ""
        Me.txtSYCATA_6.NnsMaxByte = 15
        Me.txtSYCATA_6.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txtSYCATA_6.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSYCATA_6.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txtSYCATA_6.NnsMsg = ""
        Me.txtSYCATA_6.NnsNextFocus = True
        Me.txtSYCATA_6.NnsOnlyChar = ""
        Me.txtSYCATA_6.NnsSelAll = True
        Me.txtSYCATA_6.Nnsﾏｲﾅｽ = False
        Me.txtSYCATA_6.Size = New System.Drawing.Size(165, 26)
        Me.txtSYCATA_6.TabIndex = 66
        Me.txtSYCATA_6.Tag = "3"
        Me.txtSYCATA_6.Text = "98765987652345"
        '
        'txt部門名売価
        '
        Me.txt部門名売価.AcceptsReturn = True
        Me.txt部門名売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt部門名売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門名売価.HideSelection = False
        Me.txt部門名売価.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt部門名売価.Location = New System.Drawing.Point(184, 28)
        Me.txt部門名売価.MaxLength = 40
        Me.txt部門名売価.Name = "txt部門名売価"
        Me.txt部門名売価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt部門名売価.NnsDecimal = 0
        Me.txt部門名売価.NnsDefault = ""
        Me.txt部門名売価.NnsErrValue = False
        Me.txt部門名売価.NnsExitCheck = True
        Me.txt部門名売価.NnsFormat = ""
        Me.txt部門名売価.NnsMaxByte = 40
        Me.txt部門名売価.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門名売価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門名売価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txt部門名売価.NnsMsg = "入力は全角20文字以内です。"
        Me.txt部門名売価.NnsNextFocus = True
        Me.txt部門名売価.NnsOnlyChar = ""
        Me.txt部門名売価.NnsSelAll = True
        Me.txt部門名売価.Nnsﾏｲﾅｽ = False
        Me.txt部門名売価.Size = New System.Drawing.Size(328, 22)
        Me.txt部門名売価.TabIndex = 1
        Me.txt部門名売価.TabStop = False
        Me.txt部門名売価.Tag = "61"
        '
        'txt商品名売価
        '
        Me.txt商品名売価.AcceptsReturn = True
        Me.txt商品名売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt商品名売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品名売価.HideSelection = False
        Me.txt商品名売価.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt商品名売価.Location = New System.Drawing.Point(184, 4)
        Me.txt商品名売価.MaxLength = 40
        Me.txt商品名売価.Name = "txt商品名売価"
        Me.txt商品名売価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt商品名売価.NnsDecimal = 0
        Me.txt商品名売価.NnsDefault = ""
        Me.txt商品名売価.NnsErrValue = False
        Me.txt商品名売価.NnsExitCheck = True
        Me.txt商品名売価.NnsFormat = ""
        Me.txt商品名売価.NnsMaxByte = 40
        Me.txt商品名売価.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名売価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名売価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txt商品名売価.NnsMsg = "入力は全角20文字以内です。"
        Me.txt商品名売価.NnsNextFocus = True
        Me.txt商品名売価.NnsOnlyChar = ""
        Me.txt商品名売価.NnsSelAll = True
        Me.txt商品名売価.Nnsﾏｲﾅｽ = False
        Me.txt商品名売価.Size = New System.Drawing.Size(328, 22)
        Me.txt商品名売価.TabIndex = 2
        Me.txt商品名売価.TabStop = False
        Me.txt商品名売価.Tag = "60"
        '
        'lbl部門名売価
        '
        Me.lbl部門名売価.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門名売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門名売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門名売価.Location = New System.Drawing.Point(68, 29)
        Me.lbl部門名売価.Name = "lbl部門名売価"
        Me.lbl部門名売価.Size = New System.Drawing.Size(112, 22)
        Me.lbl部門名売価.TabIndex = 3
        Me.lbl部門名売価.Text = "部門名:"
        Me.lbl部門名売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl商品名売価
        '
        Me.lbl商品名売価.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品名売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品名売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品名売価.Location = New System.Drawing.Point(68, 5)
        Me.lbl商品名売価.Name = "lbl商品名売価"
        Me.lbl商品名売価.Size = New System.Drawing.Size(112, 22)
        Me.lbl商品名売価.TabIndex = 4
        Me.lbl商品名売価.Text = "商品名:"
        Me.lbl商品名売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mrs売価
        '
        Me.Mrs売価.AllowUserToAddRows = False
        Me.Mrs売価.AllowUserToDeleteRows = False
        Me.Mrs売価.AllowUserToZoom = False
        Me.Mrs売価.Location = New System.Drawing.Point(68, 56)
        Me.Mrs売価.MultiSelect = False
        Me.Mrs売価.Name = "Mrs売価"
        Me.Mrs売価.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Mrs売価.Size = New System.Drawing.Size(738, 272)
        Me.Mrs売価.TabIndex = 5
        Me.Mrs売価.Template = Me.Template売価1
        Me.Mrs売価.Text = "GcMultiRow1"
        '
        'tab発注
        '
        Me.tab発注.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tab発注.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tab発注.Controls.Add(Me.Label5)
        Me.tab発注.Controls.Add(Me.txt発注継続フラグ)
        Me.tab発注.Controls.Add(Me.lbl発注継続フラグ)
        Me.tab発注.Controls.Add(Me.txt発注コード)
        Me.tab発注.Controls.Add(Me.lbl発注コード)
        Me.tab発注.Controls.Add(Me.txt最大発注)
        Me.tab発注.Controls.Add(Me.lbl最大発注)
        Me.tab発注.Controls.Add(Me.txt最小発注)
        Me.tab発注.Controls.Add(Me.lbl最小発注)
        Me.tab発注.Controls.Add(Me.txt部門名発注)
        Me.tab発注.Controls.Add(Me.txt商品名発注)
        Me.tab発注.Controls.Add(Me.txt前回発注日)
        Me.tab発注.Controls.Add(Me.lbl発注区分コメント)
        Me.tab発注.Controls.Add(Me.txt発注停止日)
        Me.tab発注.Controls.Add(Me.txt適正在庫)
        Me.tab発注.Controls.Add(Me.txt発注単位数)
        Me.tab発注.Controls.Add(Me.txt発注点)
        Me.tab発注.Controls.Add(Me.txt発注区分)
        Me.tab発注.Controls.Add(Me.lbl前回発注日)
        Me.tab発注.Controls.Add(Me.lbl発注停止日)
        Me.tab発注.Controls.Add(Me.lbl適正在庫)
        Me.tab発注.Controls.Add(Me.lbl発注単位数)
        Me.tab発注.Controls.Add(Me.lbl発注点)
        Me.tab発注.Controls.Add(Me.lbl発注区分)
        Me.tab発注.Controls.Add(Me.lbl部門名発注)
        Me.tab発注.Controls.Add(Me.lbl商品名発注)
        Me.tab発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tab発注.Location = New System.Drawing.Point(4, 26)
        Me.tab発注.Name = "tab発注"
        Me.tab発注.Padding = New System.Windows.Forms.Padding(3)
        Me.tab発注.Size = New System.Drawing.Size(1004, 412)
        Me.tab発注.TabIndex = 1
        Me.tab発注.Text = "発注"
        Me.tab発注.UseVisualStyleBackColor = True
        '
        'txt発注コード
        '
        Me.txt発注コード.AcceptsReturn = True
        Me.txt発注コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt発注コード.HideSelection = False
        Me.txt発注コード.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt発注コード.Location = New System.Drawing.Point(648, 72)
        Me.txt発注コード.MaxLength = 15
        Me.txt発注コード.Name = "txt発注コード"
        Me.txt発注コード.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt発注コード.NnsDecimal = 0
        Me.txt発注コード.NnsDefault = "0"
        Me.txt発注コード.NnsErrValue = False
        Me.txt発注コード.NnsExitCheck = True
        Me.txt発注コード.NnsFormat = ""
        Me.txt発注コード.NnsMaxByte = F店削除
        Me.txt発注コード.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt発注コード.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt発注コード.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txt発注コード.NnsMsg = ""
        Me.txt発注コード.NnsNextFocus = True
        Me.txt発注コード.NnsOnlyChar = ""
        Me.txt発注コード.NnsSelAll = True
        Me.txt発注コード.Nnsﾏｲﾅｽ = False
        Me.txt発注コード.Size = New System.Drawing.Size(172, 22)
        Me.txt発注コード.TabIndex = 97
        Me.txt発注コード.Tag = "67"
        Me.txt発注コード.Text = "12345678901234567890"
        '
        'lbl発注コード
        '
        Me.lbl発注コード.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注コード.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注コード.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注コード.Location = New System.Drawing.Point(492, 72)
        Me.lbl発注コード.Name = "lbl発注コード"
        Me.lbl発注コード.Size = New System.Drawing.Size(144, 22)
        Me.lbl発注コード.TabIndex = 96
        Me.lbl発注コード.Text = "発注コード:"
        Me.lbl発注コード.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt最大発注
        '
        Me.txt最大発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最大発注.HideSelection = False
        Me.txt最大発注.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最大発注.Location = New System.Drawing.Point(232, 284)
        Me.txt最大発注.MaxLength = 7
        Me.txt最大発注.Name = "txt最大発注"
        Me.txt最大発注.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt最大発注.NnsDecimal = 0
        Me.txt最大発注.NnsDefault = "0"
        Me.txt最大発注.NnsErrValue = False
        Me.txt最大発注.NnsExitCheck = True
        Me.txt最大発注.NnsFormat = "#,##0"
        Me.txt最大発注.NnsMaxByte = 6
        Me.txt最大発注.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt最大発注.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt最大発注.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt最大発注.NnsMsg = "入力は 0-999999 です。"
        Me.txt最大発注.NnsNextFocus = True
        Me.txt最大発注.NnsOnlyChar = ""
        Me.txt最大発注.NnsSelAll = True
        Me.txt最大発注.Nnsﾏｲﾅｽ = False
        Me.txt最大発注.Size = New System.Drawing.Size(67, 22)
        Me.txt最大発注.TabIndex = 84
        Me.txt最大発注.Tag = "59"
        Me.txt最大発注.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl最大発注
        '
        Me.lbl最大発注.BackColor = System.Drawing.Color.Transparent
        Me.lbl最大発注.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最大発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最大発注.Location = New System.Drawing.Point(74, 284)
        Me.lbl最大発注.Name = "lbl最大発注"
        Me.lbl最大発注.Size = New System.Drawing.Size(152, 22)
        Me.lbl最大発注.TabIndex = 85
        Me.lbl最大発注.Text = "最大発注数:"
        Me.lbl最大発注.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt最小発注
        '
        Me.txt最小発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最小発注.HideSelection = False
        Me.txt最小発注.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最小発注.Location = New System.Drawing.Point(234, 256)
        Me.txt最小発注.MaxLength = 7
        Me.txt最小発注.Name = "txt最小発注"
        Me.txt最小発注.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt最小発注.NnsDecimal = 0
        Me.txt最小発注.NnsDefault = "0"
        Me.txt最小発注.NnsErrValue = False
        Me.txt最小発注.NnsExitCheck = True
        Me.txt最小発注.NnsFormat = "#,##0"
        Me.txt最小発注.NnsMaxByte = 6
        Me.txt最小発注.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt最小発注.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt最小発注.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt最小発注.NnsMsg = "入力は 0-999999 です。"
        Me.txt最小発注.NnsNextFocus = True
        Me.txt最小発注.NnsOnlyChar = ""
        Me.txt最小発注.NnsSelAll = True
        Me.txt最小発注.Nnsﾏｲﾅｽ = False
        Me.txt最小発注.Size = New System.Drawing.Size(67, 22)
        Me.txt最小発注.TabIndex = 82
        Me.txt最小発注.Tag = "59"
        Me.txt最小発注.Text = "123,456"
        Me.txt最小発注.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl最小発注
        '
        Me.lbl最小発注.BackColor = System.Drawing.Color.Transparent
        Me.lbl最小発注.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最小発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最小発注.Location = New System.Drawing.Point(76, 256)
        Me.lbl最小発注.Name = "lbl最小発注"
        Me.lbl最小発注.Size = New System.Drawing.Size(152, 22)
        Me.lbl最小発注.TabIndex = 83
        Me.lbl最小発注.Text = "最小発注数:"
        Me.lbl最小発注.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt部門名発注
        '
        Me.txt部門名発注.AcceptsReturn = True
        Me.txt部門名発注.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt部門名発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門名発注.HideSelection = False
        Me.txt部門名発注.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt部門名発注.Location = New System.Drawing.Point(641, F設定)
        Me.txt部門名発注.MaxLength = 40
        Me.txt部門名発注.Name = "txt部門名発注"
        Me.txt部門名発注.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt部門名発注.NnsDecimal = 0
        Me.txt部門名発注.NnsDefault = ""
        Me.txt部門名発注.NnsErrValue = False
        Me.txt部門名発注.NnsExitCheck = True
        Me.txt部門名発注.NnsFormat = ""
        Me.txt部門名発注.NnsMaxByte = 40
        Me.txt部門名発注.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門名発注.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門名発注.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txt部門名発注.NnsMsg = "入力は全角20文字以内です。"
        Me.txt部門名発注.NnsNextFocus = True
        Me.txt部門名発注.NnsOnlyChar = ""
        Me.txt部門名発注.NnsSelAll = True
        Me.txt部門名発注.Nnsﾏｲﾅｽ = False
        Me.txt部門名発注.Size = New System.Drawing.Size(216, 22)
        Me.txt部門名発注.TabIndex = 0
        Me.txt部門名発注.TabStop = False
        Me.txt部門名発注.Tag = "53"
        '
        'txt商品名発注
        '
        Me.txt商品名発注.AcceptsReturn = True
        Me.txt商品名発注.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt商品名発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品名発注.HideSelection = False
        Me.txt商品名発注.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt商品名発注.Location = New System.Drawing.Point(205, 16)
        Me.txt商品名発注.MaxLength = 40
        Me.txt商品名発注.Name = "txt商品名発注"
        Me.txt商品名発注.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt商品名発注.NnsDecimal = 0
        Me.txt商品名発注.NnsDefault = ""
        Me.txt商品名発注.NnsErrValue = False
        Me.txt商品名発注.NnsExitCheck = True
        Me.txt商品名発注.NnsFormat = ""
        Me.txt商品名発注.NnsMaxByte = 40
        Me.txt商品名発注.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名発注.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名発注.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字
        Me.txt商品名発注.NnsMsg = "入力は全角20文字以内です。"
        Me.txt商品名発注.NnsNextFocus = True
        Me.txt商品名発注.NnsOnlyChar = ""
        Me.txt商品名発注.NnsSelAll = True
        Me.txt商品名発注.Nnsﾏｲﾅｽ = False
        Me.txt商品名発注.Size = New System.Drawing.Size(260, 22)
        Me.txt商品名発注.TabIndex = 0
        Me.txt商品名発注.TabStop = False
        Me.txt商品名発注.Tag = "52"
        '
        'txt前回発注日
        '
        Me.txt前回発注日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt前回発注日.HideSelection = False
        Me.txt前回発注日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt前回発注日.Location = New System.Drawing.Point(234, 229)
        Me.txt前回発注日.MaxLength = F店舗
        Me.txt前回発注日.Name = "txt前回発注日"
        Me.txt前回発注日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt前回発注日.NnsDecimal = 0
        Me.txt前回発注日.NnsDefault = "0"
        Me.txt前回発注日.NnsErrValue = False
        Me.txt前回発注日.NnsExitCheck = True
        Me.txt前回発注日.NnsFormat = "0000/00/00"
        Me.txt前回発注日.NnsMaxByte = 8
        Me.txt前回発注日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt前回発注日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt前回発注日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt前回発注日.NnsMsg = "入力は　日付 です。"
        Me.txt前回発注日.NnsNextFocus = True
        Me.txt前回発注日.NnsOnlyChar = ""
        Me.txt前回発注日.NnsSelAll = True
        Me.txt前回発注日.Nnsﾏｲﾅｽ = False
        Me.txt前回発注日.Size = New System.Drawing.Size(90, 22)
        Me.txt前回発注日.TabIndex = 52
        Me.txt前回発注日.Tag = "59"
        Me.txt前回発注日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl発注区分コメント
        '
        Me.lbl発注区分コメント.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注区分コメント.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注区分コメント.ForeColor = System.Drawing.Color.Gray
        Me.lbl発注区分コメント.Location = New System.Drawing.Point(330, 71)
        Me.lbl発注区分コメント.Name = "lbl発注区分コメント"
        Me.lbl発注区分コメント.Size = New System.Drawing.Size(159, 22)
        Me.lbl発注区分コメント.TabIndex = 81
        Me.lbl発注区分コメント.Text = "0-自動発注する　1-しない"
        Me.lbl発注区分コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt発注停止日
        '
        Me.txt発注停止日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt発注停止日.HideSelection = False
        Me.txt発注停止日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt発注停止日.Location = New System.Drawing.Point(234, 197)
        Me.txt発注停止日.MaxLength = F店舗
        Me.txt発注停止日.Name = "txt発注停止日"
        Me.txt発注停止日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt発注停止日.NnsDecimal = 0
        Me.txt発注停止日.NnsDefault = "0"
        Me.txt発注停止日.NnsErrValue = False
        Me.txt発注停止日.NnsExitCheck = True
        Me.txt発注停止日.NnsFormat = "0000/00/00"
        Me.txt発注停止日.NnsMaxByte = 8
        Me.txt発注停止日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt発注停止日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt発注停止日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt発注停止日.NnsMsg = "入力は　日付 です。"
        Me.txt発注停止日.NnsNextFocus = True
        Me.txt発注停止日.NnsOnlyChar = ""
        Me.txt発注停止日.NnsSelAll = True
        Me.txt発注停止日.Nnsﾏｲﾅｽ = False
        Me.txt発注停止日.Size = New System.Drawing.Size(90, 22)
        Me.txt発注停止日.TabIndex = 51
        Me.txt発注停止日.Tag = "58"
        Me.txt発注停止日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt適正在庫
        '
        Me.txt適正在庫.AcceptsReturn = True
        Me.txt適正在庫.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt適正在庫.HideSelection = False
        Me.txt適正在庫.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt適正在庫.Location = New System.Drawing.Point(234, 166)
        Me.txt適正在庫.MaxLength = F店舗
        Me.txt適正在庫.Name = "txt適正在庫"
        Me.txt適正在庫.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt適正在庫.NnsDecimal = 2
        Me.txt適正在庫.NnsDefault = "0"
        Me.txt適正在庫.NnsErrValue = False
        Me.txt適正在庫.NnsExitCheck = True
        Me.txt適正在庫.NnsFormat = "###,##0.00"
        Me.txt適正在庫.NnsMaxByte = 8
        Me.txt適正在庫.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.txt適正在庫.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt適正在庫.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt適正在庫.NnsMsg = "入力は 0-999999.99 です。"
        Me.txt適正在庫.NnsNextFocus = True
        Me.txt適正在庫.NnsOnlyChar = ""
        Me.txt適正在庫.NnsSelAll = True
        Me.txt適正在庫.Nnsﾏｲﾅｽ = False
        Me.txt適正在庫.Size = New System.Drawing.Size(90, 22)
        Me.txt適正在庫.TabIndex = 50
        Me.txt適正在庫.Tag = "57"
        Me.txt適正在庫.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt発注単位数
        '
        Me.txt発注単位数.AcceptsReturn = True
        Me.txt発注単位数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt発注単位数.HideSelection = False
        Me.txt発注単位数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt発注単位数.Location = New System.Drawing.Point(234, 135)
        Me.txt発注単位数.MaxLength = F店舗
        Me.txt発注単位数.Name = "txt発注単位数"
        Me.txt発注単位数.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt発注単位数.NnsDecimal = 2
        Me.txt発注単位数.NnsDefault = "0"
        Me.txt発注単位数.NnsErrValue = False
        Me.txt発注単位数.NnsExitCheck = True
        Me.txt発注単位数.NnsFormat = "###,##0.00"
        Me.txt発注単位数.NnsMaxByte = 8
        Me.txt発注単位数.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.txt発注単位数.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt発注単位数.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt発注単位数.NnsMsg = "入力は 0-999999.99 です。"
        Me.txt発注単位数.NnsNextFocus = True
        Me.txt発注単位数.NnsOnlyChar = ""
        Me.txt発注単位数.NnsSelAll = True
        Me.txt発注単位数.Nnsﾏｲﾅｽ = False
        Me.txt発注単位数.Size = New System.Drawing.Size(90, 22)
        Me.txt発注単位数.TabIndex = 49
        Me.txt発注単位数.Tag = "56"
        Me.txt発注単位数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt発注点
        '
        Me.txt発注点.AcceptsReturn = True
        Me.txt発注点.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt発注点.HideSelection = False
        Me.txt発注点.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt発注点.Location = New System.Drawing.Point(234, 103)
        Me.txt発注点.MaxLength = 7
        Me.txt発注点.Name = "txt発注点"
        Me.txt発注点.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt発注点.NnsDecimal = 0
        Me.txt発注点.NnsDefault = "0"
        Me.txt発注点.NnsErrValue = False
        Me.txt発注点.NnsExitCheck = True
        Me.txt発注点.NnsFormat = "###,##0"
        Me.txt発注点.NnsMaxByte = 6
        Me.txt発注点.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt発注点.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt発注点.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt発注点.NnsMsg = "入力は 0-999999 です。"
        Me.txt発注点.NnsNextFocus = True
        Me.txt発注点.NnsOnlyChar = ""
        Me.txt発注点.NnsSelAll = True
        Me.txt発注点.Nnsﾏｲﾅｽ = False
        Me.txt発注点.Size = New System.Drawing.Size(90, 22)
        Me.txt発注点.TabIndex = 48
        Me.txt発注点.Tag = "55"
        Me.txt発注点.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt発注区分
        '
        Me.txt発注区分.AcceptsReturn = True
        Me.txt発注区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt発注区分.HideSelection = False
        Me.txt発注区分.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt発注区分.Location = New System.Drawing.Point(234, 71)
        Me.txt発注区分.MaxLength = 1
        Me.txt発注区分.Name = "txt発注区分"
        Me.txt発注区分.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.英数字漢字
        Me.txt発注区分.NnsDecimal = 0
        Me.txt発注区分.NnsDefault = "0"
        Me.txt発注区分.NnsErrValue = False
        Me.txt発注区分.NnsExitCheck = True
        Me.txt発注区分.NnsFormat = ""
        Me.txt発注区分.NnsMaxByte = 1
        Me.txt発注区分.NnsMaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt発注区分.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt発注区分.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字
        Me.txt発注区分.NnsMsg = "入力は 0,1 です。"
        Me.txt発注区分.NnsNextFocus = True
        Me.txt発注区分.NnsOnlyChar = ""
        Me.txt発注区分.NnsSelAll = True
        Me.txt発注区分.Nnsﾏｲﾅｽ = False
        Me.txt発注区分.Size = New System.Drawing.Size(90, 22)
        Me.txt発注区分.TabIndex = 47
        Me.txt発注区分.Tag = "54"
        Me.txt発注区分.Text = "0"
        Me.txt発注区分.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl前回発注日
        '
        Me.lbl前回発注日.BackColor = System.Drawing.Color.Transparent
        Me.lbl前回発注日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl前回発注日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl前回発注日.Location = New System.Drawing.Point(76, 229)
        Me.lbl前回発注日.Name = "lbl前回発注日"
        Me.lbl前回発注日.Size = New System.Drawing.Size(152, 22)
        Me.lbl前回発注日.TabIndex = 63
        Me.lbl前回発注日.Text = "前回発注日:"
        Me.lbl前回発注日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl発注停止日
        '
        Me.lbl発注停止日.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注停止日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注停止日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注停止日.Location = New System.Drawing.Point(76, 197)
        Me.lbl発注停止日.Name = "lbl発注停止日"
        Me.lbl発注停止日.Size = New System.Drawing.Size(152, 22)
        Me.lbl発注停止日.TabIndex = 62
        Me.lbl発注停止日.Text = "発注停止日:"
        Me.lbl発注停止日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl適正在庫
        '
        Me.lbl適正在庫.BackColor = System.Drawing.Color.Transparent
        Me.lbl適正在庫.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl適正在庫.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl適正在庫.Location = New System.Drawing.Point(76, 166)
        Me.lbl適正在庫.Name = "lbl適正在庫"
        Me.lbl適正在庫.Size = New System.Drawing.Size(152, 22)
        Me.lbl適正在庫.TabIndex = 61
        Me.lbl適正在庫.Text = "適正在庫:"
        Me.lbl適正在庫.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl発注単位数
        '
        Me.lbl発注単位数.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
