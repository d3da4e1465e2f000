Partial Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    '変更するには、Windows フォーム デザイナーを使用してください。  
    '

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        txt税分類1_1_売価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        txt税分類1_1_売価.NnsMsg = "入力は 0-999 です。"
        txt税分類1_1_売価.NnsNextFocus = True
        txt税分類1_1_売価.NnsOnlyChar = ""
        txt税分類1_1_売価.NnsSelAll = True
        txt税分類1_1_売価.Nnsﾏｲﾅｽ = False
        Me.txt税分類1_1_売価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類1_1_売価.TabIndex = 412
        Me.txt税分類1_1_売価.Tag = "0"
        Me.txt税分類1_1_売価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税分類名称1_売価
        '
        Me.lbl税分類名称1_売価.BackColor = System.Drawing.Color.Transparent
        Me.lbl税分類名称1_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称1_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称1_売価.Location = New System.Drawing.Point(186, 49)
        Me.lbl税分類名称1_売価.Name = "lbl税分類名称1_売価"
        Me.lbl税分類名称1_売価.Size = New System.Drawing.Size(112, 39)
        Me.lbl税分類名称1_売価.TabIndex = 418
        Me.lbl税分類名称1_売価.Text = "税分類名称"
        Me.lbl税分類名称1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類1_売価
        '
        Me.lbl税分類1_売価.BackColor = System.Drawing.Color.Transparent
        Me.lbl税分類1_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類1_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類1_売価.Location = New System.Drawing.Point(116, 49)
        Me.lbl税分類1_売価.Name = "lbl税分類1_売価"
        Me.lbl税分類1_売価.Size = New System.Drawing.Size(68, 39)
        Me.lbl税分類1_売価.TabIndex = 417
        Me.lbl税分類1_売価.Text = "税分類コード"
        Me.lbl税分類1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税抜売単価1
        '
        Me.lbl税抜売単価1.BackColor = System.Drawing.Color.Transparent
        Me.lbl税抜売単価1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税抜売単価1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税抜売単価1.Location = New System.Drawing.Point(449, 49)
        Me.lbl税抜売単価1.Name = "lbl税抜売単価1"
        Me.lbl税抜売単価1.Size = New System.Drawing.Size(86, 39)
        Me.lbl税抜売単価1.TabIndex = 416
        Me.lbl税抜売単価1.Text = "売単価" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（税抜）"
        Me.lbl税抜売単価1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税込売単価1
        '
        Me.lbl税込売単価1.BackColor = System.Drawing.Color.Transparent
        Me.lbl税込売単価1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税込売単価1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込売単価1.Location = New System.Drawing.Point(361, 49)
        Me.lbl税込売単価1.Name = "lbl税込売単価1"
        Me.lbl税込売単価1.Size = New System.Drawing.Size(86, 39)
        Me.lbl税込売単価1.TabIndex = 415
        Me.lbl税込売単価1.Text = "売単価" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（税込）"
        Me.lbl税込売単価1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt税抜売価1_1
        '
        Me.txt税抜売価1_1.AcceptsReturn = True
        Me.txt税抜売価1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売価1_1.HideSelection = False
        Me.txt税抜売価1_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売価1_1.Location = New System.Drawing.Point(449, 88)
        Me.txt税抜売価1_1.MaxLength = 16
        Me.txt税抜売価1_1.Name = "txt税抜売価1_1"
        Me.txt税抜売価1_1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税抜売価1_1.NnsDecimal = 0
        Me.txt税抜売価1_1.NnsDefault = "0"
        Me.txt税抜売価1_1.NnsErrValue = False
        Me.txt税抜売価1_1.NnsExitCheck = True
        Me.txt税抜売価1_1.NnsFormat = "#,##0"
        Me.txt税抜売価1_1.NnsMaxByte = 9
        Me.txt税抜売価1_1.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜売価1_1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜売価1_1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税抜売価1_1.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売価1_1.NnsNextFocus = True
        Me.txt税抜売価1_1.NnsOnlyChar = ""
        Me.txt税抜売価1_1.NnsSelAll = True
        Me.txt税抜売価1_1.Nnsﾏｲﾅｽ = False
        Me.txt税抜売価1_1.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜売価1_1.TabIndex = 413
        Me.txt税抜売価1_1.Tag = ""
        Me.txt税抜売価1_1.Text = "12,345,678"
        Me.txt税抜売価1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売価1_1
        '
        Me.txt税込売価1_1.AcceptsReturn = True
        Me.txt税込売価1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売価1_1.HideSelection = False
        Me.txt税込売価1_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売価1_1.Location = New System.Drawing.Point(361, 88)
        Me.txt税込売価1_1.MaxLength = F検索
        Me.txt税込売価1_1.Name = "txt税込売価1_1"
        Me.txt税込売価1_1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税込売価1_1.NnsDecimal = 0
        Me.txt税込売価1_1.NnsDefault = "0"
        Me.txt税込売価1_1.NnsErrValue = False
        Me.txt税込売価1_1.NnsExitCheck = True
        Me.txt税込売価1_1.NnsFormat = "#,##0"
        Me.txt税込売価1_1.NnsMaxByte = 9
        Me.txt税込売価1_1.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込売価1_1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売価1_1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税込売価1_1.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売価1_1.NnsNextFocus = True
        Me.txt税込売価1_1.NnsOnlyChar = ""
        Me.txt税込売価1_1.NnsSelAll = True
        Me.txt税込売価1_1.Nnsﾏｲﾅｽ = False
        Me.txt税込売価1_1.Size = New System.Drawing.Size(86, 22)
        Me.txt税込売価1_1.TabIndex = 414
        Me.txt税込売価1_1.Tag = ""
        Me.txt税込売価1_1.Text = "12,345,678"
        Me.txt税込売価1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入単品CD1
        '
        Me.txt仕入単品CD1.AcceptsReturn = True
        Me.txt仕入単品CD1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入単品CD1.HideSelection = False
        Me.txt仕入単品CD1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入単品CD1.Location = New System.Drawing.Point(356, 25)
        Me.txt仕入単品CD1.MaxLength = 14
        Me.txt仕入単品CD1.Name = "txt仕入単品CD1"
        Me.txt仕入単品CD1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt仕入単品CD1.NnsDecimal = 0
        Me.txt仕入単品CD1.NnsDefault = "0"
        Me.txt仕入単品CD1.NnsErrValue = False
        Me.txt仕入単品CD1.NnsExitCheck = True
        Me.txt仕入単品CD1.NnsFormat = ""
        Me.txt仕入単品CD1.NnsMaxByte = 14
        Me.txt仕入単品CD1.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt仕入単品CD1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入単品CD1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt仕入単品CD1.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt仕入単品CD1.NnsNextFocus = True
        Me.txt仕入単品CD1.NnsOnlyChar = ""
        Me.txt仕入単品CD1.NnsSelAll = True
        Me.txt仕入単品CD1.Nnsﾏｲﾅｽ = False
        Me.txt仕入単品CD1.Size = New System.Drawing.Size(116, 22)
        Me.txt仕入単品CD1.TabIndex = 410
        Me.txt仕入単品CD1.Tag = "29"
        Me.txt仕入単品CD1.Text = "0"
        Me.txt仕入単品CD1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl仕入単品CD
        '
        Me.lbl仕入単品CD.BackColor = System.Drawing.Color.Transparent
        Me.lbl仕入単品CD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入単品CD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入単品CD.Location = New System.Drawing.Point(356, 2)
        Me.lbl仕入単品CD.Name = "lbl仕入単品CD"
        Me.lbl仕入単品CD.Size = New System.Drawing.Size(116, 22)
        Me.lbl仕入単品CD.TabIndex = 411
        Me.lbl仕入単品CD.Text = "仕入単品ｺｰﾄﾞ"
        Me.lbl仕入単品CD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税率1_2_売価
        '
        Me.lbl税率1_2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率1_2_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率1_2_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl税率1_2_売価.Location = New System.Drawing.Point(300, 110)
        Me.lbl税率1_2_売価.Name = "lbl税率1_2_売価"
        Me.lbl税率1_2_売価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率1_2_売価.TabIndex = 409
        Me.lbl税率1_2_売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称1_2_売価
        '
        Me.lbl税分類名称1_2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称1_2_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称1_2_売価.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lbl税分類名称1_2_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl税分類名称1_2_売価.Location = New System.Drawing.Point(186, 110)
        Me.lbl税分類名称1_2_売価.Name = "lbl税分類名称1_2_売価"
        Me.lbl税分類名称1_2_売価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称1_2_売価.TabIndex = 408
        Me.lbl税分類名称1_2_売価.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt税分類1_2_売価
        '
        Me.txt税分類1_2_売価.AcceptsReturn = True
        Me.txt税分類1_2_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類1_2_売価.HideSelection = False
        Me.txt税分類1_2_売価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税分類1_2_売価.Location = New System.Drawing.Point(116, 110)
        Me.txt税分類1_2_売価.MaxLength = 14
        Me.txt税分類1_2_売価.Name = "txt税分類1_2_売価"
        Me.txt税分類1_2_売価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税分類1_2_売価.NnsDecimal = 0
        Me.txt税分類1_2_売価.NnsDefault = "0"
        Me.txt税分類1_2_売価.NnsErrValue = False
        Me.txt税分類1_2_売価.NnsExitCheck = True
        Me.txt税分類1_2_売価.NnsFormat = ""
        Me.txt税分類1_2_売価.NnsMaxByte = 14
        Me.txt税分類1_2_売価.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt税分類1_2_売価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税分類1_2_売価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税分類1_2_売価.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt税分類1_2_売価.NnsNextFocus = True
        Me.txt税分類1_2_売価.NnsOnlyChar = ""
        Me.txt税分類1_2_売価.NnsSelAll = True
        Me.txt税分類1_2_売価.Nnsﾏｲﾅｽ = False
        Me.txt税分類1_2_売価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類1_2_売価.TabIndex = 405
        Me.txt税分類1_2_売価.Tag = "0"
        Me.txt税分類1_2_売価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜売価1_2
        '
        Me.txt税抜売価1_2.AcceptsReturn = True
        Me.txt税抜売価1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売価1_2.HideSelection = False
        Me.txt税抜売価1_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売価1_2.Location = New System.Drawing.Point(449, 110)
        Me.txt税抜売価1_2.MaxLength = 16
        Me.txt税抜売価1_2.Name = "txt税抜売価1_2"
        Me.txt税抜売価1_2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税抜売価1_2.NnsDecimal = 0
        Me.txt税抜売価1_2.NnsDefault = "0"
        Me.txt税抜売価1_2.NnsErrValue = False
        Me.txt税抜売価1_2.NnsExitCheck = True
        Me.txt税抜売価1_2.NnsFormat = "#,##0"
        Me.txt税抜売価1_2.NnsMaxByte = 9
        Me.txt税抜売価1_2.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜売価1_2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜売価1_2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税抜売価1_2.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売価1_2.NnsNextFocus = True
        Me.txt税抜売価1_2.NnsOnlyChar = ""
        Me.txt税抜売価1_2.NnsSelAll = True
        Me.txt税抜売価1_2.Nnsﾏｲﾅｽ = False
        Me.txt税抜売価1_2.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜売価1_2.TabIndex = 406
        Me.txt税抜売価1_2.Tag = "1059"
        Me.txt税抜売価1_2.Text = "12,345,678"
        Me.txt税抜売価1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売価1_2
        '
        Me.txt税込売価1_2.AcceptsReturn = True
        Me.txt税込売価1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売価1_2.HideSelection = False
        Me.txt税込売価1_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売価1_2.Location = New System.Drawing.Point(361, 110)
        Me.txt税込売価1_2.MaxLength = F検索
        Me.txt税込売価1_2.Name = "txt税込売価1_2"
        Me.txt税込売価1_2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税込売価1_2.NnsDecimal = 0
        Me.txt税込売価1_2.NnsDefault = "0"
        Me.txt税込売価1_2.NnsErrValue = False
        Me.txt税込売価1_2.NnsExitCheck = True
        Me.txt税込売価1_2.NnsFormat = "#,##0"
        Me.txt税込売価1_2.NnsMaxByte = 8
        Me.txt税込売価1_2.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt税込売価1_2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売価1_2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税込売価1_2.NnsMsg = "入力は 0-99999999 です。"
        Me.txt税込売価1_2.NnsNextFocus = True
        Me.txt税込売価1_2.NnsOnlyChar = ""
        Me.txt税込売価1_2.NnsSelAll = True
        Me.txt税込売価1_2.Nnsﾏｲﾅｽ = False
        Me.txt税込売価1_2.Size = New System.Drawing.Size(86, 22)
        Me.txt税込売価1_2.TabIndex = 407
        Me.txt税込売価1_2.Tag = ""
        Me.txt税込売価1_2.Text = "12,345,678"
        Me.txt税込売価1_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PnlMulti_0
        '
        Me.PnlMulti_0.BackColor = System.Drawing.Color.Transparent
        Me.PnlMulti_0.Controls.Add(Me.txt税抜特原価_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込特原価_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜特売価_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込特売価_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜原単価3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜原単価2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込原単価3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込原単価2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜売単価3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜売単価2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込売単価3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込売単価2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入単品CD3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入単品CD2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入先名3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入先3_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入先名2_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入先2_0)
        Me.PnlMulti_0.Controls.Add(Me.lbl特売価格_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜原単価1_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込原単価1_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税抜売単価1_0)
        Me.PnlMulti_0.Controls.Add(Me.txt税込売単価1_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入単品CD1_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入先名1_0)
        Me.PnlMulti_0.Controls.Add(Me.txt仕入先1_0)
        Me.PnlMulti_0.Controls.Add(Me.lbl税抜原単価)
        Me.PnlMulti_0.Controls.Add(Me.lbl税込原単価_0)
        Me.PnlMulti_0.Controls.Add(Me.lbl税抜売単価_0)
        Me.PnlMulti_0.Controls.Add(Me.lbl税込売単価_0)
        Me.PnlMulti_0.Controls.Add(Me.lbl仕入単品CD_0)
        Me.PnlMulti_0.Controls.Add(Me.lbl仕入先名_0)
        Me.PnlMulti_0.Controls.Add(Me.Label6)
        Me.PnlMulti_0.Location = New System.Drawing.Point(941, F検索)
        Me.PnlMulti_0.Name = "PnlMulti_0"
        Me.PnlMulti_0.Size = New System.Drawing.Size(985, 121)
        Me.PnlMulti_0.TabIndex = 127
        Me.PnlMulti_0.Visible = False
        '
        'txt税抜特原価_0
        '
        Me.txt税抜特原価_0.AcceptsReturn = True
        Me.txt税抜特原価_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜特原価_0.HideSelection = False
        Me.txt税抜特原価_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜特原価_0.Location = New System.Drawing.Point(821, 49)
        Me.txt税抜特原価_0.MaxLength = 16
        Me.txt税抜特原価_0.Name = "txt税抜特原価_0"
        Me.txt税抜特原価_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税抜特原価_0.NnsDecimal = 2
        Me.txt税抜特原価_0.NnsDefault = "0"
        Me.txt税抜特原価_0.NnsErrValue = False
        Me.txt税抜特原価_0.NnsExitCheck = True
        Me.txt税抜特原価_0.NnsFormat = "#,##0.00"
        Me.txt税抜特原価_0.NnsMaxByte = F検索
        Me.txt税抜特原価_0.NnsMaxValue = New Decimal(New Integer() {1215752191, F商品参照, 0, 131072})
        Me.txt税抜特原価_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜特原価_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税抜特原価_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税抜特原価_0.NnsNextFocus = True
        Me.txt税抜特原価_0.NnsOnlyChar = ""
        Me.txt税抜特原価_0.NnsSelAll = True
        Me.txt税抜特原価_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜特原価_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜特原価_0.TabIndex = 65
        Me.txt税抜特原価_0.Tag = "37"
        Me.txt税抜特原価_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込特原価_0
        '
        Me.txt税込特原価_0.AcceptsReturn = True
        Me.txt税込特原価_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込特原価_0.HideSelection = False
        Me.txt税込特原価_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込特原価_0.Location = New System.Drawing.Point(694, 49)
        Me.txt税込特原価_0.MaxLength = 16
        Me.txt税込特原価_0.Name = "txt税込特原価_0"
        Me.txt税込特原価_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税込特原価_0.NnsDecimal = 2
        Me.txt税込特原価_0.NnsDefault = "0"
        Me.txt税込特原価_0.NnsErrValue = False
        Me.txt税込特原価_0.NnsExitCheck = True
        Me.txt税込特原価_0.NnsFormat = "#,##0.00"
        Me.txt税込特原価_0.NnsMaxByte = F検索
        Me.txt税込特原価_0.NnsMaxValue = New Decimal(New Integer() {1215752191, F商品参照, 0, 131072})
        Me.txt税込特原価_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込特原価_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税込特原価_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込特原価_0.NnsNextFocus = True
        Me.txt税込特原価_0.NnsOnlyChar = ""
        Me.txt税込特原価_0.NnsSelAll = True
        Me.txt税込特原価_0.Nnsﾏｲﾅｽ = False
        Me.txt税込特原価_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込特原価_0.TabIndex = 64
        Me.txt税込特原価_0.Tag = "36"
        Me.txt税込特原価_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜特売価_0
        '
        Me.txt税抜特売価_0.AcceptsReturn = True
        Me.txt税抜特売価_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜特売価_0.HideSelection = False
        Me.txt税抜特売価_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜特売価_0.Location = New System.Drawing.Point(567, 49)
        Me.txt税抜特売価_0.MaxLength = 16
        Me.txt税抜特売価_0.Name = "txt税抜特売価_0"
        Me.txt税抜特売価_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税抜特売価_0.NnsDecimal = 0
        Me.txt税抜特売価_0.NnsDefault = "0"
        Me.txt税抜特売価_0.NnsErrValue = False
        Me.txt税抜特売価_0.NnsExitCheck = True
        Me.txt税抜特売価_0.NnsFormat = "#,##0"
        Me.txt税抜特売価_0.NnsMaxByte = 9
        Me.txt税抜特売価_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜特売価_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜特売価_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税抜特売価_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜特売価_0.NnsNextFocus = True
        Me.txt税抜特売価_0.NnsOnlyChar = ""
        Me.txt税抜特売価_0.NnsSelAll = True
        Me.txt税抜特売価_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜特売価_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜特売価_0.TabIndex = 63
        Me.txt税抜特売価_0.Tag = "35"
        Me.txt税抜特売価_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込特売価_0
        '
        Me.txt税込特売価_0.AcceptsReturn = True
        Me.txt税込特売価_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込特売価_0.HideSelection = False
        Me.txt税込特売価_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込特売価_0.Location = New System.Drawing.Point(440, 49)
        Me.txt税込特売価_0.MaxLength = 16
        Me.txt税込特売価_0.Name = "txt税込特売価_0"
        Me.txt税込特売価_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税込特売価_0.NnsDecimal = 0
        Me.txt税込特売価_0.NnsDefault = "0"
        Me.txt税込特売価_0.NnsErrValue = False
        Me.txt税込特売価_0.NnsExitCheck = True
        Me.txt税込特売価_0.NnsFormat = "#,##0"
        Me.txt税込特売価_0.NnsMaxByte = 9
        Me.txt税込特売価_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込特売価_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込特売価_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税込特売価_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込特売価_0.NnsNextFocus = True
        Me.txt税込特売価_0.NnsOnlyChar = ""
        Me.txt税込特売価_0.NnsSelAll = True
        Me.txt税込特売価_0.Nnsﾏｲﾅｽ = False
        Me.txt税込特売価_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込特売価_0.TabIndex = 62
        Me.txt税込特売価_0.Tag = "34"
        Me.txt税込特売価_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜原単価3_0
        '
        Me.txt税抜原単価3_0.AcceptsReturn = True
        Me.txt税抜原単価3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜原単価3_0.HideSelection = False
        Me.txt税抜原単価3_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜原単価3_0.Location = New System.Drawing.Point(821, 94)
        Me.txt税抜原単価3_0.MaxLength = 16
        Me.txt税抜原単価3_0.Name = "txt税抜原単価3_0"
        Me.txt税抜原単価3_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税抜原単価3_0.NnsDecimal = 2
        Me.txt税抜原単価3_0.NnsDefault = "0"
        Me.txt税抜原単価3_0.NnsErrValue = False
        Me.txt税抜原単価3_0.NnsExitCheck = True
        Me.txt税抜原単価3_0.NnsFormat = "#,##0.00"
        Me.txt税抜原単価3_0.NnsMaxByte = F検索
        Me.txt税抜原単価3_0.NnsMaxValue = New Decimal(New Integer() {1215752191, F商品参照, 0, 131072})
        Me.txt税抜原単価3_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜原単価3_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税抜原単価3_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税抜原単価3_0.NnsNextFocus = True
        Me.txt税抜原単価3_0.NnsOnlyChar = ""
        Me.txt税抜原単価3_0.NnsSelAll = True
        Me.txt税抜原単価3_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜原単価3_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜原単価3_0.TabIndex = 79
        Me.txt税抜原単価3_0.Tag = "51"
        Me.txt税抜原単価3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜原単価2_0
        '
        Me.txt税抜原単価2_0.AcceptsReturn = True
        Me.txt税抜原単価2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜原単価2_0.HideSelection = False
        Me.txt税抜原単価2_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜原単価2_0.Location = New System.Drawing.Point(821, 71)
        Me.txt税抜原単価2_0.MaxLength = 16
        Me.txt税抜原単価2_0.Name = "txt税抜原単価2_0"
        Me.txt税抜原単価2_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税抜原単価2_0.NnsDecimal = 2
        Me.txt税抜原単価2_0.NnsDefault = "0"
        Me.txt税抜原単価2_0.NnsErrValue = False
        Me.txt税抜原単価2_0.NnsExitCheck = True
        Me.txt税抜原単価2_0.NnsFormat = "#,##0.00"
        Me.txt税抜原単価2_0.NnsMaxByte = F検索
        Me.txt税抜原単価2_0.NnsMaxValue = New Decimal(New Integer() {1215752191, F商品参照, 0, 131072})
        Me.txt税抜原単価2_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜原単価2_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税抜原単価2_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税抜原単価2_0.NnsNextFocus = True
        Me.txt税抜原単価2_0.NnsOnlyChar = ""
        Me.txt税抜原単価2_0.NnsSelAll = True
        Me.txt税抜原単価2_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜原単価2_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜原単価2_0.TabIndex = 72
        Me.txt税抜原単価2_0.Tag = "44"
        Me.txt税抜原単価2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込原単価3_0
        '
        Me.txt税込原単価3_0.AcceptsReturn = True
        Me.txt税込原単価3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込原単価3_0.HideSelection = False
        Me.txt税込原単価3_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込原単価3_0.Location = New System.Drawing.Point(694, 94)
        Me.txt税込原単価3_0.MaxLength = 16
        Me.txt税込原単価3_0.Name = "txt税込原単価3_0"
        Me.txt税込原単価3_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税込原単価3_0.NnsDecimal = 2
        Me.txt税込原単価3_0.NnsDefault = "0"
        Me.txt税込原単価3_0.NnsErrValue = False
        Me.txt税込原単価3_0.NnsExitCheck = True
        Me.txt税込原単価3_0.NnsFormat = "#,##0.00"
        Me.txt税込原単価3_0.NnsMaxByte = F検索
        Me.txt税込原単価3_0.NnsMaxValue = New Decimal(New Integer() {1215752191, F商品参照, 0, 131072})
        Me.txt税込原単価3_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込原単価3_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税込原単価3_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込原単価3_0.NnsNextFocus = True
        Me.txt税込原単価3_0.NnsOnlyChar = ""
        Me.txt税込原単価3_0.NnsSelAll = True
        Me.txt税込原単価3_0.Nnsﾏｲﾅｽ = False
        Me.txt税込原単価3_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込原単価3_0.TabIndex = 78
        Me.txt税込原単価3_0.Tag = "50"
        Me.txt税込原単価3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込原単価2_0
        '
        Me.txt税込原単価2_0.AcceptsReturn = True
        Me.txt税込原単価2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込原単価2_0.HideSelection = False
        Me.txt税込原単価2_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込原単価2_0.Location = New System.Drawing.Point(694, 71)
        Me.txt税込原単価2_0.MaxLength = 16
        Me.txt税込原単価2_0.Name = "txt税込原単価2_0"
        Me.txt税込原単価2_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税込原単価2_0.NnsDecimal = 2
        Me.txt税込原単価2_0.NnsDefault = "0"
        Me.txt税込原単価2_0.NnsErrValue = False
        Me.txt税込原単価2_0.NnsExitCheck = True
        Me.txt税込原単価2_0.NnsFormat = "#,##0.00"
        Me.txt税込原単価2_0.NnsMaxByte = F検索
        Me.txt税込原単価2_0.NnsMaxValue = New Decimal(New Integer() {1215752191, F商品参照, 0, 131072})
        Me.txt税込原単価2_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込原単価2_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税込原単価2_0.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込原単価2_0.NnsNextFocus = True
        Me.txt税込原単価2_0.NnsOnlyChar = ""
        Me.txt税込原単価2_0.NnsSelAll = True
        Me.txt税込原単価2_0.Nnsﾏｲﾅｽ = False
        Me.txt税込原単価2_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込原単価2_0.TabIndex = 71
        Me.txt税込原単価2_0.Tag = "43"
        Me.txt税込原単価2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜売単価3_0
        '
        Me.txt税抜売単価3_0.AcceptsReturn = True
        Me.txt税抜売単価3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売単価3_0.HideSelection = False
        Me.txt税抜売単価3_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売単価3_0.Location = New System.Drawing.Point(567, 94)
        Me.txt税抜売単価3_0.MaxLength = 16
        Me.txt税抜売単価3_0.Name = "txt税抜売単価3_0"
        Me.txt税抜売単価3_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税抜売単価3_0.NnsDecimal = 0
        Me.txt税抜売単価3_0.NnsDefault = "0"
        Me.txt税抜売単価3_0.NnsErrValue = False
        Me.txt税抜売単価3_0.NnsExitCheck = True
        Me.txt税抜売単価3_0.NnsFormat = "#,##0"
        Me.txt税抜売単価3_0.NnsMaxByte = 9
        Me.txt税抜売単価3_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜売単価3_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜売単価3_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税抜売単価3_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売単価3_0.NnsNextFocus = True
        Me.txt税抜売単価3_0.NnsOnlyChar = ""
        Me.txt税抜売単価3_0.NnsSelAll = True
        Me.txt税抜売単価3_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜売単価3_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜売単価3_0.TabIndex = 77
        Me.txt税抜売単価3_0.Tag = "49"
        Me.txt税抜売単価3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜売単価2_0
        '
        Me.txt税抜売単価2_0.AcceptsReturn = True
        Me.txt税抜売単価2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売単価2_0.HideSelection = False
        Me.txt税抜売単価2_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売単価2_0.Location = New System.Drawing.Point(567, 71)
        Me.txt税抜売単価2_0.MaxLength = 16
        Me.txt税抜売単価2_0.Name = "txt税抜売単価2_0"
        Me.txt税抜売単価2_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税抜売単価2_0.NnsDecimal = 0
        Me.txt税抜売単価2_0.NnsDefault = "0"
        Me.txt税抜売単価2_0.NnsErrValue = False
        Me.txt税抜売単価2_0.NnsExitCheck = True
        Me.txt税抜売単価2_0.NnsFormat = "#,##0"
        Me.txt税抜売単価2_0.NnsMaxByte = 9
        Me.txt税抜売単価2_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜売単価2_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜売単価2_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税抜売単価2_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売単価2_0.NnsNextFocus = True
        Me.txt税抜売単価2_0.NnsOnlyChar = ""
        Me.txt税抜売単価2_0.NnsSelAll = True
        Me.txt税抜売単価2_0.Nnsﾏｲﾅｽ = False
        Me.txt税抜売単価2_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税抜売単価2_0.TabIndex = 70
        Me.txt税抜売単価2_0.Tag = "42"
        Me.txt税抜売単価2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売単価3_0
        '
        Me.txt税込売単価3_0.AcceptsReturn = True
        Me.txt税込売単価3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売単価3_0.HideSelection = False
        Me.txt税込売単価3_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売単価3_0.Location = New System.Drawing.Point(440, 94)
        Me.txt税込売単価3_0.MaxLength = 16
        Me.txt税込売単価3_0.Name = "txt税込売単価3_0"
        Me.txt税込売単価3_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税込売単価3_0.NnsDecimal = 0
        Me.txt税込売単価3_0.NnsDefault = "0"
        Me.txt税込売単価3_0.NnsErrValue = False
        Me.txt税込売単価3_0.NnsExitCheck = True
        Me.txt税込売単価3_0.NnsFormat = "#,##0"
        Me.txt税込売単価3_0.NnsMaxByte = 9
        Me.txt税込売単価3_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込売単価3_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売単価3_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税込売単価3_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売単価3_0.NnsNextFocus = True
        Me.txt税込売単価3_0.NnsOnlyChar = ""
        Me.txt税込売単価3_0.NnsSelAll = True
        Me.txt税込売単価3_0.Nnsﾏｲﾅｽ = False
        Me.txt税込売単価3_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込売単価3_0.TabIndex = 76
        Me.txt税込売単価3_0.Tag = "48"
        Me.txt税込売単価3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売単価2_0
        '
        Me.txt税込売単価2_0.AcceptsReturn = True
        Me.txt税込売単価2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売単価2_0.HideSelection = False
        Me.txt税込売単価2_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売単価2_0.Location = New System.Drawing.Point(440, 71)
        Me.txt税込売単価2_0.MaxLength = 16
        Me.txt税込売単価2_0.Name = "txt税込売単価2_0"
        Me.txt税込売単価2_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt税込売単価2_0.NnsDecimal = 0
        Me.txt税込売単価2_0.NnsDefault = "0"
        Me.txt税込売単価2_0.NnsErrValue = False
        Me.txt税込売単価2_0.NnsExitCheck = True
        Me.txt税込売単価2_0.NnsFormat = "#,##0"
        Me.txt税込売単価2_0.NnsMaxByte = 9
        Me.txt税込売単価2_0.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込売単価2_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売単価2_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt税込売単価2_0.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売単価2_0.NnsNextFocus = True
        Me.txt税込売単価2_0.NnsOnlyChar = ""
        Me.txt税込売単価2_0.NnsSelAll = True
        Me.txt税込売単価2_0.Nnsﾏｲﾅｽ = False
        Me.txt税込売単価2_0.Size = New System.Drawing.Size(126, 22)
        Me.txt税込売単価2_0.TabIndex = 69
        Me.txt税込売単価2_0.Tag = "41"
        Me.txt税込売単価2_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入単品CD3_0
        '
        Me.txt仕入単品CD3_0.AcceptsReturn = True
        Me.txt仕入単品CD3_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入単品CD3_0.HideSelection = False
        Me.txt仕入単品CD3_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入単品CD3_0.Location = New System.Drawing.Point(323, 94)
        Me.txt仕入単品CD3_0.MaxLength = 14
        Me.txt仕入単品CD3_0.Name = "txt仕入単品CD3_0"
        Me.txt仕入単品CD3_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt仕入単品CD3_0.NnsDecimal = 0
        Me.txt仕入単品CD3_0.NnsDefault = "0"
        Me.txt仕入単品CD3_0.NnsErrValue = False
        Me.txt仕入単品CD3_0.NnsExitCheck = True
        Me.txt仕入単品CD3_0.NnsFormat = ""
        Me.txt仕入単品CD3_0.NnsMaxByte = F担当
        Me.txt仕入単品CD3_0.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt仕入単品CD3_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入単品CD3_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt仕入単品CD3_0.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt仕入単品CD3_0.NnsNextFocus = True
        Me.txt仕入単品CD3_0.NnsOnlyChar = ""
        Me.txt仕入単品CD3_0.NnsSelAll = True
        Me.txt仕入単品CD3_0.Nnsﾏｲﾅｽ = False
        Me.txt仕入単品CD3_0.Size = New System.Drawing.Size(116, 22)
        Me.txt仕入単品CD3_0.TabIndex = 75
        Me.txt仕入単品CD3_0.Tag = "47"
        Me.txt仕入単品CD3_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入単品CD2_0
        '
        Me.txt仕入単品CD2_0.AcceptsReturn = True
        Me.txt仕入単品CD2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入単品CD2_0.HideSelection = False
        Me.txt仕入単品CD2_0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入単品CD2_0.Location = New System.Drawing.Point(323, 71)
        Me.txt仕入単品CD2_0.MaxLength = 14
        Me.txt仕入単品CD2_0.Name = "txt仕入単品CD2_0"
        Me.txt仕入単品CD2_0.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NotJapaness
        Me.txt仕入単品CD2_0.NnsDecimal = 0
        Me.txt仕入単品CD2_0.NnsDefault = "0"
        Me.txt仕入単品CD2_0.NnsErrValue = False
        Me.txt仕入単品CD2_0.NnsExitCheck = True
        Me.txt仕入単品CD2_0.NnsFormat = ""
        Me.txt仕入単品CD2_0.NnsMaxByte = F担当
        Me.txt仕入単品CD2_0.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt仕入単品CD2_0.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入単品CD2_0.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Number
        Me.txt仕入単品CD2_0.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt仕入単品CD2_0.NnsNextFocus = True
        Me.txt仕入単品CD2_0.NnsOnlyChar = ""
        Me.txt仕入単品CD2_0.NnsSelAll = True
        Me.txt仕入単品CD2_0.Nnsﾏｲﾅｽ = False
        Me.txt仕入単品CD2_0.Size = New System.Drawing.Size(116, 22)
        Me.txt仕入単品CD2_0.TabIndex = 68
    End Sub

End Class
