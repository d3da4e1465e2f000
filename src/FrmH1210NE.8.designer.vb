Partial Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        '
        'lbl発注単位数
        '
        Me.lbl発注単位数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注単位数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注単位数.Location = New System.Drawing.Point(76, 135)
        Me.lbl発注単位数.Name = "lbl発注単位数"
        Me.lbl発注単位数.Size = New System.Drawing.Size(152, 22)
        Me.lbl発注単位数.TabIndex = 60
        Me.lbl発注単位数.Text = "発注単位数:"
        Me.lbl発注単位数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl発注点
        '
        Me.lbl発注点.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注点.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注点.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注点.Location = New System.Drawing.Point(76, 103)
        Me.lbl発注点.Name = "lbl発注点"
        Me.lbl発注点.Size = New System.Drawing.Size(152, 22)
        Me.lbl発注点.TabIndex = 59
        Me.lbl発注点.Text = "発注点:"
        Me.lbl発注点.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl発注区分
        '
        Me.lbl発注区分.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注区分.Location = New System.Drawing.Point(76, 71)
        Me.lbl発注区分.Name = "lbl発注区分"
        Me.lbl発注区分.Size = New System.Drawing.Size(152, 22)
        Me.lbl発注区分.TabIndex = 58
        Me.lbl発注区分.Text = "発注区分:"
        Me.lbl発注区分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl部門名発注
        '
        Me.lbl部門名発注.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門名発注.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門名発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門名発注.Location = New System.Drawing.Point(477, F設定)
        Me.lbl部門名発注.Name = "lbl部門名発注"
        Me.lbl部門名発注.Size = New System.Drawing.Size(152, 22)
        Me.lbl部門名発注.TabIndex = 56
        Me.lbl部門名発注.Text = "部門名:"
        Me.lbl部門名発注.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl商品名発注
        '
        Me.lbl商品名発注.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品名発注.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品名発注.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品名発注.Location = New System.Drawing.Point(41, F設定)
        Me.lbl商品名発注.Name = "lbl商品名発注"
        Me.lbl商品名発注.Size = New System.Drawing.Size(152, 22)
        Me.lbl商品名発注.TabIndex = 0
        Me.lbl商品名発注.Text = "商品名:"
        Me.lbl商品名発注.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tabセット物
        '
        Me.tabセット物.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabセット物.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabセット物.Controls.Add(Me.txt数量計)
        Me.tabセット物.Controls.Add(Me.lbl売価差)
        Me.tabセット物.Controls.Add(Me.lbl原価差)
        Me.tabセット物.Controls.Add(Me.Label2)
        Me.tabセット物.Controls.Add(Me.Label1)
        Me.tabセット物.Controls.Add(Me.txt売価計)
        Me.tabセット物.Controls.Add(Me.txt原価計)
        Me.tabセット物.Controls.Add(Me.Label3)
        Me.tabセット物.Controls.Add(Me.lbl商品売価)
        Me.tabセット物.Controls.Add(Me.lblMemo1)
        Me.tabセット物.Controls.Add(Me.lbl商品原価)
        Me.tabセット物.Controls.Add(Me.txt部門名セット物)
        Me.tabセット物.Controls.Add(Me.txt商品名セット物)
        Me.tabセット物.Controls.Add(Me.lbl部門名セット物)
        Me.tabセット物.Controls.Add(Me.lbl商品名セット物)
        Me.tabセット物.Controls.Add(Me.Mrsセット物一覧)
        Me.tabセット物.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabセット物.Location = New System.Drawing.Point(4, 26)
        Me.tabセット物.Name = "tabセット物"
        Me.tabセット物.Padding = New System.Windows.Forms.Padding(3)
        Me.tabセット物.Size = New System.Drawing.Size(1004, 412)
        Me.tabセット物.TabIndex = 2
        Me.tabセット物.Text = "セット物"
        Me.tabセット物.UseVisualStyleBackColor = True
        '
        'txt数量計
        '
        Me.txt数量計.AcceptsReturn = True
        Me.txt数量計.Enabled = False
        Me.txt数量計.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt数量計.HideSelection = False
        Me.txt数量計.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt数量計.Location = New System.Drawing.Point(520, 328)
        Me.txt数量計.MaxLength = F設定
        Me.txt数量計.Name = "txt数量計"
        Me.txt数量計.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt数量計.NnsDecimal = 0
        Me.txt数量計.NnsDefault = ""
        Me.txt数量計.NnsErrValue = False
        Me.txt数量計.NnsExitCheck = True
        Me.txt数量計.NnsFormat = "\\#,##0"
        Me.txt数量計.NnsMaxByte = F実行
        Me.txt数量計.NnsMaxValue = New Decimal(New Integer() {-727379969, 232, 0, 131072})
        Me.txt数量計.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt数量計.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NnsNumAlphaOnly
        Me.txt数量計.NnsMsg = "入力は 0-9999999999.99 です。"
        Me.txt数量計.NnsNextFocus = True
        Me.txt数量計.NnsOnlyChar = ""
        Me.txt数量計.NnsSelAll = True
        Me.txt数量計.Nnsﾏｲﾅｽ = False
        Me.txt数量計.ReadOnly = True
        Me.txt数量計.Size = New System.Drawing.Size(100, 22)
        Me.txt数量計.TabIndex = 84
        Me.txt数量計.TabStop = False
        Me.txt数量計.Tag = "0"
        Me.txt数量計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl売価差
        '
        Me.lbl売価差.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl売価差.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl売価差.Enabled = False
        Me.lbl売価差.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl売価差.ForeColor = System.Drawing.Color.Red
        Me.lbl売価差.Location = New System.Drawing.Point(752, 352)
        Me.lbl売価差.Name = "lbl売価差"
        Me.lbl売価差.Size = New System.Drawing.Size(138, F店削除)
        Me.lbl売価差.TabIndex = 88
        Me.lbl売価差.Text = "12345"
        Me.lbl売価差.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl原価差
        '
        Me.lbl原価差.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl原価差.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl原価差.Enabled = False
        Me.lbl原価差.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl原価差.ForeColor = System.Drawing.Color.Red
        Me.lbl原価差.Location = New System.Drawing.Point(616, 352)
        Me.lbl原価差.Name = "lbl原価差"
        Me.lbl原価差.Size = New System.Drawing.Size(138, F店削除)
        Me.lbl原価差.TabIndex = 87
        Me.lbl原価差.Text = "12345"
        Me.lbl原価差.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(520, 352)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(94, 16)
        Me.Label2.TabIndex = 86
        Me.Label2.Text = "セット差:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(400, 328)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 22)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "合計:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt売価計
        '
        Me.txt売価計.AcceptsReturn = True
        Me.txt売価計.Enabled = False
        Me.txt売価計.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt売価計.HideSelection = False
        Me.txt売価計.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt売価計.Location = New System.Drawing.Point(752, 328)
        Me.txt売価計.MaxLength = F設定
        Me.txt売価計.Name = "txt売価計"
        Me.txt売価計.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt売価計.NnsDecimal = 0
        Me.txt売価計.NnsDefault = ""
        Me.txt売価計.NnsErrValue = False
        Me.txt売価計.NnsExitCheck = True
        Me.txt売価計.NnsFormat = "#,###,###,##0"
        Me.txt売価計.NnsMaxByte = F店舗
        Me.txt売価計.NnsMaxValue = New Decimal(New Integer() {1410065407, 2, 0, 0})
        Me.txt売価計.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt売価計.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NnsNumAlphaOnly
        Me.txt売価計.NnsMsg = "入力は 0-9999999999 です。"
        Me.txt売価計.NnsNextFocus = True
        Me.txt売価計.NnsOnlyChar = ""
        Me.txt売価計.NnsSelAll = True
        Me.txt売価計.Nnsﾏｲﾅｽ = False
        Me.txt売価計.ReadOnly = True
        Me.txt売価計.Size = New System.Drawing.Size(136, 22)
        Me.txt売価計.TabIndex = 83
        Me.txt売価計.TabStop = False
        Me.txt売価計.Tag = "0"
        Me.txt売価計.Text = "123"
        Me.txt売価計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt原価計
        '
        Me.txt原価計.AcceptsReturn = True
        Me.txt原価計.Enabled = False
        Me.txt原価計.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt原価計.HideSelection = False
        Me.txt原価計.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt原価計.Location = New System.Drawing.Point(616, 328)
        Me.txt原価計.MaxLength = F設定
        Me.txt原価計.Name = "txt原価計"
        Me.txt原価計.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt原価計.NnsDecimal = 0
        Me.txt原価計.NnsDefault = ""
        Me.txt原価計.NnsErrValue = False
        Me.txt原価計.NnsExitCheck = True
        Me.txt原価計.NnsFormat = "\\#,###,###,##0.00"
        Me.txt原価計.NnsMaxByte = F実行
        Me.txt原価計.NnsMaxValue = New Decimal(New Integer() {-727379969, 232, 0, 131072})
        Me.txt原価計.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt原価計.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NnsNumAlphaOnly
        Me.txt原価計.NnsMsg = "入力は 0-9999999999.99 です。"
        Me.txt原価計.NnsNextFocus = True
        Me.txt原価計.NnsOnlyChar = ""
        Me.txt原価計.NnsSelAll = True
        Me.txt原価計.Nnsﾏｲﾅｽ = False
        Me.txt原価計.ReadOnly = True
        Me.txt原価計.Size = New System.Drawing.Size(136, 22)
        Me.txt原価計.TabIndex = 82
        Me.txt原価計.TabStop = False
        Me.txt原価計.Tag = "0"
        Me.txt原価計.Text = "12345"
        Me.txt原価計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(616, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(268, F店削除)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "セット後の商品の原価・売価"
        '
        'lbl商品売価
        '
        Me.lbl商品売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl商品売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品売価.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl商品売価.Location = New System.Drawing.Point(752, 28)
        Me.lbl商品売価.Name = "lbl商品売価"
        Me.lbl商品売価.Size = New System.Drawing.Size(136, F店削除)
        Me.lbl商品売価.TabIndex = 79
        Me.lbl商品売価.Text = "0"
        Me.lbl商品売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMemo1
        '
        Me.lblMemo1.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMemo1.ForeColor = System.Drawing.Color.Blue
        Me.lblMemo1.Location = New System.Drawing.Point(8, 384)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(989, 24)
        Me.lblMemo1.TabIndex = 5
        Me.lblMemo1.Text = "店舗コードを入力してください　１－９９９"
        Me.lblMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMemo1.Visible = False
        '
        'lbl商品原価
        '
        Me.lbl商品原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl商品原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品原価.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl商品原価.Location = New System.Drawing.Point(616, 28)
        Me.lbl商品原価.Name = "lbl商品原価"
        Me.lbl商品原価.Size = New System.Drawing.Size(136, F店削除)
        Me.lbl商品原価.TabIndex = 78
        Me.lbl商品原価.Text = "0"
        Me.lbl商品原価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt部門名セット物
        '
        Me.txt部門名セット物.AcceptsReturn = True
        Me.txt部門名セット物.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt部門名セット物.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門名セット物.HideSelection = False
        Me.txt部門名セット物.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt部門名セット物.Location = New System.Drawing.Point(184, 28)
        Me.txt部門名セット物.MaxLength = 40
        Me.txt部門名セット物.Name = "txt部門名セット物"
        Me.txt部門名セット物.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt部門名セット物.NnsDecimal = 0
        Me.txt部門名セット物.NnsDefault = ""
        Me.txt部門名セット物.NnsErrValue = False
        Me.txt部門名セット物.NnsExitCheck = True
        Me.txt部門名セット物.NnsFormat = ""
        Me.txt部門名セット物.NnsMaxByte = 40
        Me.txt部門名セット物.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門名セット物.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門名セット物.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NnsStringOnly
        Me.txt部門名セット物.NnsMsg = "入力は全角20文字以内です。"
        Me.txt部門名セット物.NnsNextFocus = True
        Me.txt部門名セット物.NnsOnlyChar = ""
        Me.txt部門名セット物.NnsSelAll = True
        Me.txt部門名セット物.Nnsﾏｲﾅｽ = False
        Me.txt部門名セット物.Size = New System.Drawing.Size(328, 22)
        Me.txt部門名セット物.TabIndex = 0
        Me.txt部門名セット物.TabStop = False
        Me.txt部門名セット物.Tag = "61"
        '
        'txt商品名セット物
        '
        Me.txt商品名セット物.AcceptsReturn = True
        Me.txt商品名セット物.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt商品名セット物.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品名セット物.HideSelection = False
        Me.txt商品名セット物.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt商品名セット物.Location = New System.Drawing.Point(184, 4)
        Me.txt商品名セット物.MaxLength = 40
        Me.txt商品名セット物.Name = "txt商品名セット物"
        Me.txt商品名セット物.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt商品名セット物.NnsDecimal = 0
        Me.txt商品名セット物.NnsDefault = ""
        Me.txt商品名セット物.NnsErrValue = False
        Me.txt商品名セット物.NnsExitCheck = True
        Me.txt商品名セット物.NnsFormat = ""
        Me.txt商品名セット物.NnsMaxByte = 40
        Me.txt商品名セット物.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名セット物.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名セット物.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NnsStringOnly
        Me.txt商品名セット物.NnsMsg = "入力は全角20文字以内です。"
        Me.txt商品名セット物.NnsNextFocus = True
        Me.txt商品名セット物.NnsOnlyChar = ""
        Me.txt商品名セット物.NnsSelAll = True
        Me.txt商品名セット物.Nnsﾏｲﾅｽ = False
        Me.txt商品名セット物.Size = New System.Drawing.Size(328, 22)
        Me.txt商品名セット物.TabIndex = 0
        Me.txt商品名セット物.TabStop = False
        Me.txt商品名セット物.Tag = "60"
        '
        'lbl部門名セット物
        '
        Me.lbl部門名セット物.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門名セット物.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門名セット物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門名セット物.Location = New System.Drawing.Point(68, 29)
        Me.lbl部門名セット物.Name = "lbl部門名セット物"
        Me.lbl部門名セット物.Size = New System.Drawing.Size(112, 22)
        Me.lbl部門名セット物.TabIndex = 0
        Me.lbl部門名セット物.Text = "部門名:"
        Me.lbl部門名セット物.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl商品名セット物
        '
        Me.lbl商品名セット物.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品名セット物.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品名セット物.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品名セット物.Location = New System.Drawing.Point(68, 5)
        Me.lbl商品名セット物.Name = "lbl商品名セット物"
        Me.lbl商品名セット物.Size = New System.Drawing.Size(112, 22)
        Me.lbl商品名セット物.TabIndex = 0
        Me.lbl商品名セット物.Text = "商品名:"
        Me.lbl商品名セット物.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mrsセット物一覧
        '
        Me.Mrsセット物一覧.AllowUserToAddRows = False
        Me.Mrsセット物一覧.AllowUserToDeleteRows = False
        Me.Mrsセット物一覧.AllowUserToResize = False
        Me.Mrsセット物一覧.AllowUserToZoom = False
        Me.Mrsセット物一覧.Location = New System.Drawing.Point(8, 56)
        Me.Mrsセット物一覧.MultiSelect = False
        Me.Mrsセット物一覧.Name = "Mrsセット物一覧"
        Me.Mrsセット物一覧.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Mrsセット物一覧.Size = New System.Drawing.Size(992, 272)
        Me.Mrsセット物一覧.TabIndex = 81
        Me.Mrsセット物一覧.Template = Template13
        Me.Mrsセット物一覧.Text = "GcMultiRow1"
        '
        'tabその他
        '
        Me.tabその他.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabその他.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabその他.Controls.Add(Me.txtメモ3)
        Me.tabその他.Controls.Add(Me.lblメモ3)
        Me.tabその他.Controls.Add(Me.txtメモ2)
        Me.tabその他.Controls.Add(Me.lblメモ2)
        Me.tabその他.Controls.Add(Me.txtGAZOU)
        Me.tabその他.Controls.Add(Me.txtメモ)
        Me.tabその他.Controls.Add(Me.lblGAZOU)
        Me.tabその他.Controls.Add(Me.lblメモ)
        Me.tabその他.Controls.Add(Me.lbl単位名)
        Me.tabその他.Controls.Add(Me.lbl企画コード名6)
        Me.tabその他.Controls.Add(Me.lbl企画コード名5)
        Me.tabその他.Controls.Add(Me.lbl企画コード名4)
        Me.tabその他.Controls.Add(Me.lbl企画コード名3)
        Me.tabその他.Controls.Add(Me.lbl企画コード名2)
        Me.tabその他.Controls.Add(Me.lbl企画コード名1)
        Me.tabその他.Controls.Add(Me.lbl酒級名)
        Me.tabその他.Controls.Add(Me.txt単位)
        Me.tabその他.Controls.Add(Me.txt入り数)
        Me.tabその他.Controls.Add(Me.txt容量)
        Me.tabその他.Controls.Add(Me.txt度数)
        Me.tabその他.Controls.Add(Me.txt酒級)
        Me.tabその他.Controls.Add(Me.lbl単位)
        Me.tabその他.Controls.Add(Me.lbl入り数)
        Me.tabその他.Controls.Add(Me.lbl容量)
        Me.tabその他.Controls.Add(Me.lbl度数)
        Me.tabその他.Controls.Add(Me.lbl酒級)
        Me.tabその他.Controls.Add(Me.txt締切日)
        Me.tabその他.Controls.Add(Me.lbl締切日)
        Me.tabその他.Controls.Add(Me.txt発売日)
        Me.tabその他.Controls.Add(Me.lbl発売日)
        Me.tabその他.Controls.Add(Me.txt決済日付)
        Me.tabその他.Controls.Add(Me.lbl決済日付)
        Me.tabその他.Controls.Add(Me.lbl値引対象１コメント)
        Me.tabその他.Controls.Add(Me.txt最終仕入)
        Me.tabその他.Controls.Add(Me.lbl最終仕入)
        Me.tabその他.Controls.Add(Me.txt最初仕入)
        Me.tabその他.Controls.Add(Me.lbl最初仕入)
        Me.tabその他.Controls.Add(Me.txt原価)
        Me.tabその他.Controls.Add(Me.lbl原価)
        Me.tabその他.Controls.Add(Me.lbl品番区分名２)
        Me.tabその他.Controls.Add(Me.lbl品番区分名1)
        Me.tabその他.Controls.Add(Me.txt品番区分2)
        Me.tabその他.Controls.Add(Me.txt品番区分1)
        Me.tabその他.Controls.Add(Me.txt企画コード6)
        Me.tabその他.Controls.Add(Me.txt企画コード5)
        Me.tabその他.Controls.Add(Me.txt企画コード4)
        Me.tabその他.Controls.Add(Me.txt企画コード3)
        Me.tabその他.Controls.Add(Me.txt企画コード2)
        Me.tabその他.Controls.Add(Me.txt企画コード1)
        Me.tabその他.Controls.Add(Me.lbl品番区分2)
        Me.tabその他.Controls.Add(Me.lbl品番区分1)
        Me.tabその他.Controls.Add(Me.lbl企画コード6)
        Me.tabその他.Controls.Add(Me.lbl企画コード5)
        Me.tabその他.Controls.Add(Me.lbl企画コード4)
        Me.tabその他.Controls.Add(Me.lbl企画コード3)
        Me.tabその他.Controls.Add(Me.lbl企画コード2)
        Me.tabその他.Controls.Add(Me.lbl企画コード1)
        Me.tabその他.Controls.Add(Me.txtプレス検品金額)
        Me.tabその他.Controls.Add(Me.lblプレス検品金額)
        Me.tabその他.Controls.Add(Me.txt部門名その他)
        Me.tabその他.Controls.Add(Me.txt商品名その他)
        Me.tabその他.Controls.Add(Me.lbl値引対象２コメント)
        Me.tabその他.Controls.Add(Me.txt顧客販売単価3)
        Me.tabその他.Controls.Add(Me.txt顧客販売単価2)
        Me.tabその他.Controls.Add(Me.txt顧客販売単価1)
        Me.tabその他.Controls.Add(Me.txt付与ポイント)
        Me.tabその他.Controls.Add(Me.txtポイント倍数)
        Me.tabその他.Controls.Add(Me.txt値引対象２)
        Me.tabその他.Controls.Add(Me.txt値引対象１)
        Me.tabその他.Controls.Add(Me.lbl顧客販売単価３)
        Me.tabその他.Controls.Add(Me.lbl顧客販売単価２)
        Me.tabその他.Controls.Add(Me.lbl付与ポイント)
        Me.tabその他.Controls.Add(Me.lbl顧客販売単価１)
        Me.tabその他.Controls.Add(Me.lblポイント倍数)
        Me.tabその他.Controls.Add(Me.lbl値引対象２)
        Me.tabその他.Controls.Add(Me.lbl値引対象１)
        Me.tabその他.Controls.Add(Me.lbl部門名その他)
        Me.tabその他.Controls.Add(Me.lbl商品名その他)
        Me.tabその他.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabその他.Location = New System.Drawing.Point(4, 26)
        Me.tabその他.Name = "tabその他"
        Me.tabその他.Padding = New System.Windows.Forms.Padding(3)
        Me.tabその他.Size = New System.Drawing.Size(1004, 412)
        Me.tabその他.TabIndex = 3
        Me.tabその他.Text = "その他"
        Me.tabその他.UseVisualStyleBackColor = True
        '
        'txtメモ3
        '
        Me.txtメモ3.AcceptsReturn = True
        Me.txtメモ3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメモ3.HideSelection = False
        Me.txtメモ3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtメモ3.Location = New System.Drawing.Point(166, 70)
        Me.txtメモ3.MaxLength = 50
        Me.txtメモ3.Name = "txtメモ3"
        Me.txtメモ3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txtメモ3.NnsDecimal = 0
        Me.txtメモ3.NnsDefault = ""
        Me.txtメモ3.NnsErrValue = False
        Me.txtメモ3.NnsExitCheck = True
        Me.txtメモ3.NnsFormat = ""
        Me.txtメモ3.NnsMaxByte = 50
        Me.txtメモ3.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメモ3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメモ3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NnsStringOnly
        Me.txtメモ3.NnsMsg = "入力は半角50文字以内です。"
        Me.txtメモ3.NnsNextFocus = True
        Me.txtメモ3.NnsOnlyChar = ""
        Me.txtメモ3.NnsSelAll = True
        Me.txtメモ3.Nnsﾏｲﾅｽ = False
        Me.txtメモ3.Size = New System.Drawing.Size(408, 22)
        Me.txtメモ3.TabIndex = 122
        Me.txtメモ3.Tag = "8"
        '
        'lblメモ3
        '
        Me.lblメモ3.BackColor = System.Drawing.Color.Transparent
        Me.lblメモ3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメモ3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメモ3.Location = New System.Drawing.Point(58, 70)
        Me.lblメモ3.Name = "lblメモ3"
        Me.lblメモ3.Size = New System.Drawing.Size(100, 22)
        Me.lblメモ3.TabIndex = 121
        Me.lblメモ3.Text = "メモ:"
        Me.lblメモ3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtメモ2
        '
        Me.txtメモ2.AcceptsReturn = True
        Me.txtメモ2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメモ2.HideSelection = False
        Me.txtメモ2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtメモ2.Location = New System.Drawing.Point(166, 45)
        Me.txtメモ2.MaxLength = 50
        Me.txtメモ2.Name = "txtメモ2"
        Me.txtメモ2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txtメモ2.NnsDecimal = 0
        Me.txtメモ2.NnsDefault = ""
        Me.txtメモ2.NnsErrValue = False
        Me.txtメモ2.NnsExitCheck = True
        Me.txtメモ2.NnsFormat = ""
        Me.txtメモ2.NnsMaxByte = 50
        Me.txtメモ2.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメモ2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメモ2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NnsStringOnly
        Me.txtメモ2.NnsMsg = "入力は半角50文字以内です。"
        Me.txtメモ2.NnsNextFocus = True
        Me.txtメモ2.NnsOnlyChar = ""
        Me.txtメモ2.NnsSelAll = True
        Me.txtメモ2.Nnsﾏｲﾅｽ = False
        Me.txtメモ2.Size = New System.Drawing.Size(408, 22)
        Me.txtメモ2.TabIndex = 120
        Me.txtメモ2.Tag = "8"
        '
        'lblメモ2
        '
        Me.lblメモ2.BackColor = System.Drawing.Color.Transparent
        Me.lblメモ2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメモ2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメモ2.Location = New System.Drawing.Point(58, 45)
        Me.lblメモ2.Name = "lblメモ2"
        Me.lblメモ2.Size = New System.Drawing.Size(100, 22)
        Me.lblメモ2.TabIndex = 119
        Me.lblメモ2.Text = "メモ:"
        Me.lblメモ2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGAZOU
        '
        Me.txtGAZOU.AcceptsReturn = True
        Me.txtGAZOU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGAZOU.HideSelection = False
        Me.txtGAZOU.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGAZOU.Location = New System.Drawing.Point(189, 381)
        Me.txtGAZOU.MaxLength = 50
        Me.txtGAZOU.Name = "txtGAZOU"
        Me.txtGAZOU.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txtGAZOU.NnsDecimal = 0
        Me.txtGAZOU.NnsDefault = ""
        Me.txtGAZOU.NnsErrValue = False
        Me.txtGAZOU.NnsExitCheck = True
        Me.txtGAZOU.NnsFormat = ""
        Me.txtGAZOU.NnsMaxByte = 30
        Me.txtGAZOU.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGAZOU.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGAZOU.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NnsStringOnly
        Me.txtGAZOU.NnsMsg = "入力は半角30文字以内です。"
        Me.txtGAZOU.NnsNextFocus = True
        Me.txtGAZOU.NnsOnlyChar = ""
        Me.txtGAZOU.NnsSelAll = True
        Me.txtGAZOU.Nnsﾏｲﾅｽ = False
        Me.txtGAZOU.Size = New System.Drawing.Size(253, 22)
        Me.txtGAZOU.TabIndex = 118
        Me.txtGAZOU.Tag = "8"
        '
        'txtメモ
        '
        Me.txtメモ.AcceptsReturn = True
        Me.txtメモ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtメモ.HideSelection = False
        Me.txtメモ.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtメモ.Location = New System.Drawing.Point(166, 27)
        Me.txtメモ.MaxLength = 50
        Me.txtメモ.Name = "txtメモ"
        Me.txtメモ.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txtメモ.NnsDecimal = 0
        Me.txtメモ.NnsDefault = ""
        Me.txtメモ.NnsErrValue = False
        Me.txtメモ.NnsExitCheck = True
        Me.txtメモ.NnsFormat = ""
        Me.txtメモ.NnsMaxByte = 50
        Me.txtメモ.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメモ.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtメモ.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NnsStringOnly
        Me.txtメモ.NnsMsg = "入力は半角50文字以内です。"
        Me.txtメモ.NnsNextFocus = True
        Me.txtメモ.NnsOnlyChar = ""
        Me.txtメモ.NnsSelAll = True
        Me.txtメモ.Nnsﾏｲﾅｽ = False
        Me.txtメモ.Size = New System.Drawing.Size(408, 22)
        Me.txtメモ.TabIndex = 118
        Me.txtメモ.Tag = "8"
        '
        'lblGAZOU
        '
        Me.lblGAZOU.BackColor = System.Drawing.Color.Transparent
        Me.lblGAZOU.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGAZOU.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGAZOU.Location = New System.Drawing.Point(31, 381)
        Me.lblGAZOU.Name = "lblGAZOU"
        Me.lblGAZOU.Size = New System.Drawing.Size(152, 22)
        Me.lblGAZOU.TabIndex = 117
        Me.lblGAZOU.Text = "画像ファイル名:"
        Me.lblGAZOU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblメモ
        '
        Me.lblメモ.BackColor = System.Drawing.Color.Transparent
        Me.lblメモ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメモ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメモ.Location = New System.Drawing.Point(58, 27)
        Me.lblメモ.Name = "lblメモ"
        Me.lblメモ.Size = New System.Drawing.Size(100, 22)
        Me.lblメモ.TabIndex = 117
        Me.lblメモ.Text = "メモ:"
        Me.lblメモ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl単位名
        '
        Me.lbl単位名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl単位名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl単位名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl単位名.Location = New System.Drawing.Point(189, 227)
        Me.lbl単位名.Name = "lbl単位名"
        Me.lbl単位名.Size = New System.Drawing.Size(117, 22)
        Me.lbl単位名.TabIndex = 105
        Me.lbl単位名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl企画コード名6
        '
        Me.lbl企画コード名6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl企画コード名6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード名6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード名6.Location = New System.Drawing.Point(537, 349)
        Me.lbl企画コード名6.Name = "lbl企画コード名6"
        Me.lbl企画コード名6.Size = New System.Drawing.Size(120, 22)
        Me.lbl企画コード名6.TabIndex = 116
        Me.lbl企画コード名6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl企画コード名5
        '
        Me.lbl企画コード名5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl企画コード名5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード名5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード名5.Location = New System.Drawing.Point(537, 318)
        Me.lbl企画コード名5.Name = "lbl企画コード名5"
        Me.lbl企画コード名5.Size = New System.Drawing.Size(120, 22)
        Me.lbl企画コード名5.TabIndex = 116
        Me.lbl企画コード名5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl企画コード名4
        '
        Me.lbl企画コード名4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl企画コード名4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード名4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード名4.Location = New System.Drawing.Point(537, 286)
        Me.lbl企画コード名4.Name = "lbl企画コード名4"
        Me.lbl企画コード名4.Size = New System.Drawing.Size(120, 22)
        Me.lbl企画コード名4.TabIndex = 116
        Me.lbl企画コード名4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl企画コード名3
        '
        Me.lbl企画コード名3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl企画コード名3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード名3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード名3.Location = New System.Drawing.Point(537, 254)
        Me.lbl企画コード名3.Name = "lbl企画コード名3"
        Me.lbl企画コード名3.Size = New System.Drawing.Size(120, 22)
        Me.lbl企画コード名3.TabIndex = 116
        Me.lbl企画コード名3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl企画コード名2
        '
        Me.lbl企画コード名2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl企画コード名2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード名2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード名2.Location = New System.Drawing.Point(537, 223)
        Me.lbl企画コード名2.Name = "lbl企画コード名2"
        Me.lbl企画コード名2.Size = New System.Drawing.Size(120, 22)
        Me.lbl企画コード名2.TabIndex = 116
        Me.lbl企画コード名2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl企画コード名1
        '
        Me.lbl企画コード名1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl企画コード名1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード名1.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード名1.Location = New System.Drawing.Point(537, 190)
        Me.lbl企画コード名1.Name = "lbl企画コード名1"
        Me.lbl企画コード名1.Size = New System.Drawing.Size(120, 22)
        Me.lbl企画コード名1.TabIndex = 116
        Me.lbl企画コード名1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl酒級名
        '
        Me.lbl酒級名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl酒級名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl酒級名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl酒級名.Location = New System.Drawing.Point(189, 99)
        Me.lbl酒級名.Name = "lbl酒級名"
        Me.lbl酒級名.Size = New System.Drawing.Size(117, 22)
        Me.lbl酒級名.TabIndex = 116
        Me.lbl酒級名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt単位
        '
        Me.txt単位.AcceptsReturn = True
        Me.txt単位.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt単位.HideSelection = False
        Me.txt単位.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt単位.Location = New System.Drawing.Point(163, 228)
        Me.txt単位.MaxLength = 2
        Me.txt単位.Name = "txt単位"
        Me.txt単位.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt単位.NnsDecimal = 0
        Me.txt単位.NnsDefault = "0"
        Me.txt単位.NnsErrValue = False
        Me.txt単位.NnsExitCheck = True
        Me.txt単位.NnsFormat = ""
        Me.txt単位.NnsMaxByte = 2
        Me.txt単位.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt単位.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt単位.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NnsNumAlphaOnly
        Me.txt単位.NnsMsg = "入力は 0-99 です。"
        Me.txt単位.NnsNextFocus = True
        Me.txt単位.NnsOnlyChar = ""
        Me.txt単位.NnsSelAll = True
        Me.txt単位.Nnsﾏｲﾅｽ = False
        Me.txt単位.Size = New System.Drawing.Size(F変更履歴, 22)
        Me.txt単位.TabIndex = 115
        Me.txt単位.Tag = "25"
        Me.txt単位.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt入り数
        '
        Me.txt入り数.AcceptsReturn = True
        Me.txt入り数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt入り数.HideSelection = False
        Me.txt入り数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt入り数.Location = New System.Drawing.Point(163, 196)
        Me.txt入り数.MaxLength = 14
        Me.txt入り数.Name = "txt入り数"
        Me.txt入り数.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt入り数.NnsDecimal = 2
        Me.txt入り数.NnsDefault = "0"
        Me.txt入り数.NnsErrValue = False
        Me.txt入り数.NnsExitCheck = True
        Me.txt入り数.NnsFormat = "#,##0.00"
        Me.txt入り数.NnsMaxByte = F検索
        Me.txt入り数.NnsMaxValue = New Decimal(New Integer() {1215752191, F商品参照, 0, 131072})
        Me.txt入り数.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt入り数.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NnsNumAlphaOnly
        Me.txt入り数.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt入り数.NnsNextFocus = True
        Me.txt入り数.NnsOnlyChar = ""
        Me.txt入り数.NnsSelAll = True
        Me.txt入り数.Nnsﾏｲﾅｽ = False
        Me.txt入り数.Size = New System.Drawing.Size(103, 22)
        Me.txt入り数.TabIndex = 113
        Me.txt入り数.Tag = "24"
        Me.txt入り数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt容量
        '
        Me.txt容量.AcceptsReturn = True
        Me.txt容量.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt容量.HideSelection = False
        Me.txt容量.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt容量.Location = New System.Drawing.Point(163, 163)
        Me.txt容量.MaxLength = 8
        Me.txt容量.Name = "txt容量"
        Me.txt容量.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.None
        Me.txt容量.NnsDecimal = 2
        Me.txt容量.NnsDefault = "0"
        Me.txt容量.NnsErrValue = False
        Me.txt容量.NnsExitCheck = True
        Me.txt容量.NnsFormat = "#####0.00"
        Me.txt容量.NnsMaxByte = 8
    End Sub

End Class
