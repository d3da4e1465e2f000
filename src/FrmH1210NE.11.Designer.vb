Partial Class FrmH1210NE
    Inherits System.Windows.Forms.Form


    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.txt顧客売価9S.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価9S.Location = New System.Drawing.Point(336, 272)
        Me.txt顧客売価9S.MaxLength = 9
        Me.txt顧客売価9S.Name = "txt顧客売価9S"
        Me.txt顧客売価9S.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価9S.NnsDecimal = 2
        Me.txt顧客売価9S.NnsDefault = "0"
        Me.txt顧客売価9S.NnsErrValue = False
        Me.txt顧客売価9S.NnsExitCheck = True
        Me.txt顧客売価9S.NnsFormat = "#,##0"
        Me.txt顧客売価9S.NnsMaxByte = 9
        Me.txt顧客売価9S.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価9S.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価9S.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価9S.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価9S.NnsNextFocus = True
        Me.txt顧客売価9S.NnsOnlyChar = ""
        Me.txt顧客売価9S.NnsSelAll = True
        Me.txt顧客売価9S.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価9S.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価9S.TabIndex = 74
        Me.txt顧客売価9S.Tag = "73"
        Me.txt顧客売価9S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価9S.Visible = False
        '
        'txt顧客売価10S
        '
        Me.txt顧客売価10S.AcceptsReturn = True
        Me.txt顧客売価10S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価10S.HideSelection = False
        Me.txt顧客売価10S.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価10S.Location = New System.Drawing.Point(336, 296)
        Me.txt顧客売価10S.MaxLength = 9
        Me.txt顧客売価10S.Name = "txt顧客売価10S"
        Me.txt顧客売価10S.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価10S.NnsDecimal = 2
        Me.txt顧客売価10S.NnsDefault = "0"
        Me.txt顧客売価10S.NnsErrValue = False
        Me.txt顧客売価10S.NnsExitCheck = True
        Me.txt顧客売価10S.NnsFormat = "#,##0"
        Me.txt顧客売価10S.NnsMaxByte = 9
        Me.txt顧客売価10S.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価10S.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価10S.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価10S.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価10S.NnsNextFocus = True
        Me.txt顧客売価10S.NnsOnlyChar = ""
        Me.txt顧客売価10S.NnsSelAll = True
        Me.txt顧客売価10S.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価10S.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価10S.TabIndex = 73
        Me.txt顧客売価10S.Tag = "73"
        Me.txt顧客売価10S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価10S.Visible = False
        '
        'txt顧客売価2S
        '
        Me.txt顧客売価2S.AcceptsReturn = True
        Me.txt顧客売価2S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価2S.HideSelection = False
        Me.txt顧客売価2S.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価2S.Location = New System.Drawing.Point(336, 104)
        Me.txt顧客売価2S.MaxLength = 9
        Me.txt顧客売価2S.Name = "txt顧客売価2S"
        Me.txt顧客売価2S.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価2S.NnsDecimal = 2
        Me.txt顧客売価2S.NnsDefault = "0"
        Me.txt顧客売価2S.NnsErrValue = False
        Me.txt顧客売価2S.NnsExitCheck = True
        Me.txt顧客売価2S.NnsFormat = "#,##0"
        Me.txt顧客売価2S.NnsMaxByte = 9
        Me.txt顧客売価2S.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価2S.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価2S.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価2S.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価2S.NnsNextFocus = True
        Me.txt顧客売価2S.NnsOnlyChar = ""
        Me.txt顧客売価2S.NnsSelAll = True
        Me.txt顧客売価2S.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価2S.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価2S.TabIndex = 72
        Me.txt顧客売価2S.Tag = "73"
        Me.txt顧客売価2S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価2S.Visible = False
        '
        'txt顧客売価1S
        '
        Me.txt顧客売価1S.AcceptsReturn = True
        Me.txt顧客売価1S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価1S.HideSelection = False
        Me.txt顧客売価1S.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価1S.Location = New System.Drawing.Point(336, 80)
        Me.txt顧客売価1S.MaxLength = 9
        Me.txt顧客売価1S.Name = "txt顧客売価1S"
        Me.txt顧客売価1S.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価1S.NnsDecimal = 2
        Me.txt顧客売価1S.NnsDefault = "0"
        Me.txt顧客売価1S.NnsErrValue = False
        Me.txt顧客売価1S.NnsExitCheck = True
        Me.txt顧客売価1S.NnsFormat = "#,##0"
        Me.txt顧客売価1S.NnsMaxByte = 9
        Me.txt顧客売価1S.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価1S.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価1S.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価1S.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価1S.NnsNextFocus = True
        Me.txt顧客売価1S.NnsOnlyChar = ""
        Me.txt顧客売価1S.NnsSelAll = True
        Me.txt顧客売価1S.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価1S.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価1S.TabIndex = 71
        Me.txt顧客売価1S.Tag = "73"
        Me.txt顧客売価1S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価1S.Visible = False
        '
        'txt顧客売価3
        '
        Me.txt顧客売価3.AcceptsReturn = True
        Me.txt顧客売価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価3.HideSelection = False
        Me.txt顧客売価3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価3.Location = New System.Drawing.Point(208, 128)
        Me.txt顧客売価3.MaxLength = 9
        Me.txt顧客売価3.Name = "txt顧客売価3"
        Me.txt顧客売価3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価3.NnsDecimal = 2
        Me.txt顧客売価3.NnsDefault = "0"
        Me.txt顧客売価3.NnsErrValue = False
        Me.txt顧客売価3.NnsExitCheck = True
        Me.txt顧客売価3.NnsFormat = "#,##0"
        Me.txt顧客売価3.NnsMaxByte = 9
        Me.txt顧客売価3.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価3.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価3.NnsNextFocus = True
        Me.txt顧客売価3.NnsOnlyChar = ""
        Me.txt顧客売価3.NnsSelAll = True
        Me.txt顧客売価3.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価3.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価3.TabIndex = 70
        Me.txt顧客売価3.Tag = "73"
        Me.txt顧客売価3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価3.Visible = False
        '
        'txt顧客売価4
        '
        Me.txt顧客売価4.AcceptsReturn = True
        Me.txt顧客売価4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価4.HideSelection = False
        Me.txt顧客売価4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価4.Location = New System.Drawing.Point(208, 152)
        Me.txt顧客売価4.MaxLength = 9
        Me.txt顧客売価4.Name = "txt顧客売価4"
        Me.txt顧客売価4.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価4.NnsDecimal = 2
        Me.txt顧客売価4.NnsDefault = "0"
        Me.txt顧客売価4.NnsErrValue = False
        Me.txt顧客売価4.NnsExitCheck = True
        Me.txt顧客売価4.NnsFormat = "#,##0"
        Me.txt顧客売価4.NnsMaxByte = 9
        Me.txt顧客売価4.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価4.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価4.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価4.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価4.NnsNextFocus = True
        Me.txt顧客売価4.NnsOnlyChar = ""
        Me.txt顧客売価4.NnsSelAll = True
        Me.txt顧客売価4.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価4.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価4.TabIndex = 69
        Me.txt顧客売価4.Tag = "73"
        Me.txt顧客売価4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価4.Visible = False
        '
        'txt顧客売価5
        '
        Me.txt顧客売価5.AcceptsReturn = True
        Me.txt顧客売価5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価5.HideSelection = False
        Me.txt顧客売価5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価5.Location = New System.Drawing.Point(208, 176)
        Me.txt顧客売価5.MaxLength = 9
        Me.txt顧客売価5.Name = "txt顧客売価5"
        Me.txt顧客売価5.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価5.NnsDecimal = 2
        Me.txt顧客売価5.NnsDefault = "0"
        Me.txt顧客売価5.NnsErrValue = False
        Me.txt顧客売価5.NnsExitCheck = True
        Me.txt顧客売価5.NnsFormat = "#,##0"
        Me.txt顧客売価5.NnsMaxByte = 9
        Me.txt顧客売価5.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価5.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価5.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価5.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価5.NnsNextFocus = True
        Me.txt顧客売価5.NnsOnlyChar = ""
        Me.txt顧客売価5.NnsSelAll = True
        Me.txt顧客売価5.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価5.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価5.TabIndex = 68
        Me.txt顧客売価5.Tag = "73"
        Me.txt顧客売価5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価5.Visible = False
        '
        'txt顧客売価6
        '
        Me.txt顧客売価6.AcceptsReturn = True
        Me.txt顧客売価6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価6.HideSelection = False
        Me.txt顧客売価6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価6.Location = New System.Drawing.Point(208, 200)
        Me.txt顧客売価6.MaxLength = 9
        Me.txt顧客売価6.Name = "txt顧客売価6"
        Me.txt顧客売価6.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価6.NnsDecimal = 2
        Me.txt顧客売価6.NnsDefault = "0"
        Me.txt顧客売価6.NnsErrValue = False
        Me.txt顧客売価6.NnsExitCheck = True
        Me.txt顧客売価6.NnsFormat = "#,##0"
        Me.txt顧客売価6.NnsMaxByte = 9
        Me.txt顧客売価6.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価6.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価6.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価6.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価6.NnsNextFocus = True
        Me.txt顧客売価6.NnsOnlyChar = ""
        Me.txt顧客売価6.NnsSelAll = True
        Me.txt顧客売価6.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価6.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価6.TabIndex = 67
        Me.txt顧客売価6.Tag = "73"
        Me.txt顧客売価6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価6.Visible = False
        '
        'txt顧客売価7
        '
        Me.txt顧客売価7.AcceptsReturn = True
        Me.txt顧客売価7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価7.HideSelection = False
        Me.txt顧客売価7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価7.Location = New System.Drawing.Point(208, 224)
        Me.txt顧客売価7.MaxLength = 9
        Me.txt顧客売価7.Name = "txt顧客売価7"
        Me.txt顧客売価7.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価7.NnsDecimal = 2
        Me.txt顧客売価7.NnsDefault = "0"
        Me.txt顧客売価7.NnsErrValue = False
        Me.txt顧客売価7.NnsExitCheck = True
        Me.txt顧客売価7.NnsFormat = "#,##0"
        Me.txt顧客売価7.NnsMaxByte = 9
        Me.txt顧客売価7.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価7.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価7.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価7.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価7.NnsNextFocus = True
        Me.txt顧客売価7.NnsOnlyChar = ""
        Me.txt顧客売価7.NnsSelAll = True
        Me.txt顧客売価7.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価7.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価7.TabIndex = 66
        Me.txt顧客売価7.Tag = "73"
        Me.txt顧客売価7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価7.Visible = False
        '
        'txt顧客売価8
        '
        Me.txt顧客売価8.AcceptsReturn = True
        Me.txt顧客売価8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価8.HideSelection = False
        Me.txt顧客売価8.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価8.Location = New System.Drawing.Point(208, 248)
        Me.txt顧客売価8.MaxLength = 9
        Me.txt顧客売価8.Name = "txt顧客売価8"
        Me.txt顧客売価8.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価8.NnsDecimal = 2
        Me.txt顧客売価8.NnsDefault = "0"
        Me.txt顧客売価8.NnsErrValue = False
        Me.txt顧客売価8.NnsExitCheck = True
        Me.txt顧客売価8.NnsFormat = "#,##0"
        Me.txt顧客売価8.NnsMaxByte = 9
        Me.txt顧客売価8.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価8.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価8.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価8.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価8.NnsNextFocus = True
        Me.txt顧客売価8.NnsOnlyChar = ""
        Me.txt顧客売価8.NnsSelAll = True
        Me.txt顧客売価8.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価8.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価8.TabIndex = 65
        Me.txt顧客売価8.Tag = "73"
        Me.txt顧客売価8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価8.Visible = False
        '
        'txt顧客売価9
        '
        Me.txt顧客売価9.AcceptsReturn = True
        Me.txt顧客売価9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価9.HideSelection = False
        Me.txt顧客売価9.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価9.Location = New System.Drawing.Point(208, 272)
        Me.txt顧客売価9.MaxLength = 9
        Me.txt顧客売価9.Name = "txt顧客売価9"
        Me.txt顧客売価9.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価9.NnsDecimal = 2
        Me.txt顧客売価9.NnsDefault = "0"
        Me.txt顧客売価9.NnsErrValue = False
        Me.txt顧客売価9.NnsExitCheck = True
        Me.txt顧客売価9.NnsFormat = "#,##0"
        Me.txt顧客売価9.NnsMaxByte = 9
        Me.txt顧客売価9.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価9.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価9.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価9.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価9.NnsNextFocus = True
        Me.txt顧客売価9.NnsOnlyChar = ""
        Me.txt顧客売価9.NnsSelAll = True
        Me.txt顧客売価9.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価9.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価9.TabIndex = 64
        Me.txt顧客売価9.Tag = "73"
        Me.txt顧客売価9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価9.Visible = False
        '
        'txt顧客売価10
        '
        Me.txt顧客売価10.AcceptsReturn = True
        Me.txt顧客売価10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価10.HideSelection = False
        Me.txt顧客売価10.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価10.Location = New System.Drawing.Point(208, 296)
        Me.txt顧客売価10.MaxLength = 9
        Me.txt顧客売価10.Name = "txt顧客売価10"
        Me.txt顧客売価10.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価10.NnsDecimal = 2
        Me.txt顧客売価10.NnsDefault = "0"
        Me.txt顧客売価10.NnsErrValue = False
        Me.txt顧客売価10.NnsExitCheck = True
        Me.txt顧客売価10.NnsFormat = "#,##0"
        Me.txt顧客売価10.NnsMaxByte = 9
        Me.txt顧客売価10.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価10.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価10.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価10.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価10.NnsNextFocus = True
        Me.txt顧客売価10.NnsOnlyChar = ""
        Me.txt顧客売価10.NnsSelAll = True
        Me.txt顧客売価10.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価10.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価10.TabIndex = 63
        Me.txt顧客売価10.Tag = "73"
        Me.txt顧客売価10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価10.Visible = False
        '
        'txt顧客売価2
        '
        Me.txt顧客売価2.AcceptsReturn = True
        Me.txt顧客売価2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価2.HideSelection = False
        Me.txt顧客売価2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価2.Location = New System.Drawing.Point(208, 104)
        Me.txt顧客売価2.MaxLength = 9
        Me.txt顧客売価2.Name = "txt顧客売価2"
        Me.txt顧客売価2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価2.NnsDecimal = 2
        Me.txt顧客売価2.NnsDefault = "0"
        Me.txt顧客売価2.NnsErrValue = False
        Me.txt顧客売価2.NnsExitCheck = True
        Me.txt顧客売価2.NnsFormat = "#,##0"
        Me.txt顧客売価2.NnsMaxByte = 9
        Me.txt顧客売価2.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価2.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価2.NnsNextFocus = True
        Me.txt顧客売価2.NnsOnlyChar = ""
        Me.txt顧客売価2.NnsSelAll = True
        Me.txt顧客売価2.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価2.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価2.TabIndex = 62
        Me.txt顧客売価2.Tag = "73"
        Me.txt顧客売価2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価2.Visible = False
        '
        'txt顧客売価1
        '
        Me.txt顧客売価1.AcceptsReturn = True
        Me.txt顧客売価1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価1.HideSelection = False
        Me.txt顧客売価1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価1.Location = New System.Drawing.Point(208, 80)
        Me.txt顧客売価1.MaxLength = 9
        Me.txt顧客売価1.Name = "txt顧客売価1"
        Me.txt顧客売価1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt顧客売価1.NnsDecimal = 2
        Me.txt顧客売価1.NnsDefault = "0"
        Me.txt顧客売価1.NnsErrValue = False
        Me.txt顧客売価1.NnsExitCheck = True
        Me.txt顧客売価1.NnsFormat = "#,##0"
        Me.txt顧客売価1.NnsMaxByte = 9
        Me.txt顧客売価1.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ
        Me.txt顧客売価1.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価1.NnsNextFocus = True
        Me.txt顧客売価1.NnsOnlyChar = ""
        Me.txt顧客売価1.NnsSelAll = True
        Me.txt顧客売価1.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価1.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価1.TabIndex = 61
        Me.txt顧客売価1.Tag = "73"
        Me.txt顧客売価1.Text = "0"
        Me.txt顧客売価1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価1.Visible = False
        '
        'FrmKey
        '
        Me.FrmKey.Controls.Add(Me.PicImage)
        Me.FrmKey.Controls.Add(Me.chkUseLabel)
        Me.FrmKey.Controls.Add(Me.lbl在庫数)
        Me.FrmKey.Controls.Add(Me.txt在庫数)
        Me.FrmKey.Controls.Add(Me.lblCopyTenpo)
        Me.FrmKey.Controls.Add(Me.lbl削除日)
        Me.FrmKey.Controls.Add(Me.lbl最終買上日)
        Me.FrmKey.Controls.Add(Me.lbl登録日)
        Me.FrmKey.Controls.Add(Me.txt削除日)
        Me.FrmKey.Controls.Add(Me.txt最終買上日)
        Me.FrmKey.Controls.Add(Me.txt登録日)
        Me.FrmKey.Controls.Add(Me.lbl商品コメント)
        Me.FrmKey.Controls.Add(Me.txt商品)
        Me.FrmKey.Controls.Add(Me.lbl商品)
        Me.FrmKey.Controls.Add(Me.lbl店舗名)
        Me.FrmKey.Controls.Add(Me.txt店舗)
        Me.FrmKey.Controls.Add(Me.lbl店舗)
        Me.FrmKey.Enabled = False
        Me.FrmKey.Location = New System.Drawing.Point(4, 88)
        Me.FrmKey.Name = "FrmKey"
        Me.FrmKey.Size = New System.Drawing.Size(1008, 92)
        Me.FrmKey.TabIndex = 1
        Me.FrmKey.TabStop = False
        '
        'PicImage
        '
        Me.PicImage.BackColor = System.Drawing.Color.Transparent
        Me.PicImage.Location = New System.Drawing.Point(926, F実行)
        Me.PicImage.Name = "PicImage"
        Me.PicImage.Size = New System.Drawing.Size(68, 80)
        Me.PicImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicImage.TabIndex = 60
        Me.PicImage.TabStop = False
        '
        'chkUseLabel
        '
        Me.chkUseLabel.AutoSize = True
        Me.chkUseLabel.BackColor = System.Drawing.Color.Thistle
        Me.chkUseLabel.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkUseLabel.Location = New System.Drawing.Point(230, 68)
        Me.chkUseLabel.Name = "chkUseLabel"
        Me.chkUseLabel.Size = New System.Drawing.Size(194, F店ｺﾋﾟｰ)
        Me.chkUseLabel.TabIndex = 59
        Me.chkUseLabel.TabStop = False
        Me.chkUseLabel.Text = "実行後にラベルを印刷する"
        Me.chkUseLabel.UseVisualStyleBackColor = False
        Me.chkUseLabel.Visible = False
        '
        'lbl在庫数
        '
        Me.lbl在庫数.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl在庫数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl在庫数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl在庫数.Location = New System.Drawing.Point(476, 43)
        Me.lbl在庫数.Name = "lbl在庫数"
        Me.lbl在庫数.Size = New System.Drawing.Size(93, 22)
        Me.lbl在庫数.TabIndex = 48
        Me.lbl在庫数.Text = "速報在庫数"
        Me.lbl在庫数.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lbl在庫数.Visible = False
        '
        'txt在庫数
        '
        Me.txt在庫数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt在庫数.HideSelection = False
        Me.txt在庫数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt在庫数.Location = New System.Drawing.Point(476, 66)
        Me.txt在庫数.Name = "txt在庫数"
        Me.txt在庫数.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt在庫数.NnsDecimal = 0
        Me.txt在庫数.NnsDefault = ""
        Me.txt在庫数.NnsErrValue = False
        Me.txt在庫数.NnsExitCheck = True
        Me.txt在庫数.NnsFormat = ""
        Me.txt在庫数.NnsMaxByte = 8
        Me.txt在庫数.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt在庫数.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt在庫数.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.制限なし
        Me.txt在庫数.NnsMsg = ""
        Me.txt在庫数.NnsNextFocus = True
        Me.txt在庫数.NnsOnlyChar = ""
        Me.txt在庫数.NnsSelAll = True
        Me.txt在庫数.Nnsﾏｲﾅｽ = False
        Me.txt在庫数.ReadOnly = True
        Me.txt在庫数.Size = New System.Drawing.Size(93, 22)
        Me.txt在庫数.TabIndex = 47
        Me.txt在庫数.TabStop = False
        Me.txt在庫数.Tag = "4"
        Me.txt在庫数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt在庫数.Visible = False
        '
        'lblCopyTenpo
        '
        Me.lblCopyTenpo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCopyTenpo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCopyTenpo.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCopyTenpo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCopyTenpo.Location = New System.Drawing.Point(568, F明細変更)
        Me.lblCopyTenpo.Name = "lblCopyTenpo"
        Me.lblCopyTenpo.Size = New System.Drawing.Size(280, 22)
        Me.lblCopyTenpo.TabIndex = 58
        Me.lblCopyTenpo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl削除日
        '
        Me.lbl削除日.BackColor = System.Drawing.Color.Red
        Me.lbl削除日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl削除日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl削除日.ForeColor = System.Drawing.Color.White
        Me.lbl削除日.Location = New System.Drawing.Point(756, 43)
        Me.lbl削除日.Name = "lbl削除日"
        Me.lbl削除日.Size = New System.Drawing.Size(93, 22)
        Me.lbl削除日.TabIndex = 57
        Me.lbl削除日.Text = "削除日"
        Me.lbl削除日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl最終買上日
        '
        Me.lbl最終買上日.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl最終買上日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終買上日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終買上日.Location = New System.Drawing.Point(663, 43)
        Me.lbl最終買上日.Name = "lbl最終買上日"
        Me.lbl最終買上日.Size = New System.Drawing.Size(93, 22)
        Me.lbl最終買上日.TabIndex = 56
        Me.lbl最終買上日.Text = "最終買上日"
        Me.lbl最終買上日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl登録日
        '
        Me.lbl登録日.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl登録日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl登録日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl登録日.Location = New System.Drawing.Point(570, 43)
        Me.lbl登録日.Name = "lbl登録日"
        Me.lbl登録日.Size = New System.Drawing.Size(93, 22)
        Me.lbl登録日.TabIndex = 46
        Me.lbl登録日.Text = "登録日"
        Me.lbl登録日.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt削除日
        '
        Me.txt削除日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt削除日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt削除日.Location = New System.Drawing.Point(756, 66)
        Me.txt削除日.Name = "txt削除日"
        Me.txt削除日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt削除日.NnsDecimal = 0
        Me.txt削除日.NnsDefault = ""
        Me.txt削除日.NnsErrValue = False
        Me.txt削除日.NnsExitCheck = True
        Me.txt削除日.NnsFormat = "0000/00/00"
        Me.txt削除日.NnsMaxByte = 8
        Me.txt削除日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt削除日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt削除日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみDATE
        Me.txt削除日.NnsMsg = "入力は　日付 です。"
        Me.txt削除日.NnsNextFocus = True
        Me.txt削除日.NnsOnlyChar = ""
        Me.txt削除日.NnsSelAll = True
        Me.txt削除日.Nnsﾏｲﾅｽ = False
        Me.txt削除日.Size = New System.Drawing.Size(93, 22)
        Me.txt削除日.TabIndex = 0
        Me.txt削除日.Tag = "666"
        Me.txt削除日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt最終買上日
        '
        Me.txt最終買上日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終買上日.HideSelection = False
        Me.txt最終買上日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最終買上日.Location = New System.Drawing.Point(663, 66)
        Me.txt最終買上日.Name = "txt最終買上日"
        Me.txt最終買上日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt最終買上日.NnsDecimal = 0
        Me.txt最終買上日.NnsDefault = ""
        Me.txt最終買上日.NnsErrValue = False
        Me.txt最終買上日.NnsExitCheck = True
        Me.txt最終買上日.NnsFormat = "0000/00/00"
        Me.txt最終買上日.NnsMaxByte = 8
        Me.txt最終買上日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt最終買上日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt最終買上日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみDATE
        Me.txt最終買上日.NnsMsg = "入力は　日付 です。"
        Me.txt最終買上日.NnsNextFocus = True
        Me.txt最終買上日.NnsOnlyChar = ""
        Me.txt最終買上日.NnsSelAll = True
        Me.txt最終買上日.Nnsﾏｲﾅｽ = False
        Me.txt最終買上日.ReadOnly = True
        Me.txt最終買上日.Size = New System.Drawing.Size(93, 22)
        Me.txt最終買上日.TabIndex = 0
        Me.txt最終買上日.TabStop = False
        Me.txt最終買上日.Tag = "5"
        Me.txt最終買上日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt登録日
        '
        Me.txt登録日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt登録日.HideSelection = False
        Me.txt登録日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt登録日.Location = New System.Drawing.Point(570, 66)
        Me.txt登録日.Name = "txt登録日"
        Me.txt登録日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角ひらがな
        Me.txt登録日.NnsDecimal = 0
        Me.txt登録日.NnsDefault = ""
        Me.txt登録日.NnsErrValue = False
        Me.txt登録日.NnsExitCheck = True
        Me.txt登録日.NnsFormat = "0000/00/00"
        Me.txt登録日.NnsMaxByte = 8
        Me.txt登録日.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt登録日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt登録日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみDATE
        Me.txt登録日.NnsMsg = "入力は　日付 です。"
        Me.txt登録日.NnsNextFocus = True
        Me.txt登録日.NnsOnlyChar = ""
        Me.txt登録日.NnsSelAll = True
        Me.txt登録日.Nnsﾏｲﾅｽ = False
        Me.txt登録日.ReadOnly = True
        Me.txt登録日.Size = New System.Drawing.Size(93, 22)
        Me.txt登録日.TabIndex = 0
        Me.txt登録日.TabStop = False
        Me.txt登録日.Tag = "4"
        Me.txt登録日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl商品コメント
        '
        Me.lbl商品コメント.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品コメント.ForeColor = System.Drawing.Color.Gray
        Me.lbl商品コメント.Location = New System.Drawing.Point(230, 52)
        Me.lbl商品コメント.Name = "lbl商品コメント"
        Me.lbl商品コメント.Size = New System.Drawing.Size(200, 22)
        Me.lbl商品コメント.TabIndex = 55
        Me.lbl商品コメント.Text = "※Endキー：チェックディジット自動計算"
        Me.lbl商品コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft

    End Sub

End Class
