Partial Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.lblプレス検品金額.Location = New System.Drawing.Point(8, 317)
        Me.lblプレス検品金額.Name = "lblプレス検品金額"
        Me.lblプレス検品金額.Size = New System.Drawing.Size(152, 22)
        Me.lblプレス検品金額.TabIndex = 69
        Me.lblプレス検品金額.Text = "プレス検品金額:"
        Me.lblプレス検品金額.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt部門名その他
        '
        Me.txt部門名その他.AcceptsReturn = True
        Me.txt部門名その他.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt部門名その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt部門名その他.HideSelection = False
        Me.txt部門名その他.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt部門名その他.Location = New System.Drawing.Point(647, 2)
        Me.txt部門名その他.MaxLength = 40
        Me.txt部門名その他.Name = "txt部門名その他"
        Me.txt部門名その他.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt部門名その他.NnsDecimal = 0
        Me.txt部門名その他.NnsDefault = ""
        Me.txt部門名その他.NnsErrValue = False
        Me.txt部門名その他.NnsExitCheck = True
        Me.txt部門名その他.NnsFormat = ""
        Me.txt部門名その他.NnsMaxByte = 40
        Me.txt部門名その他.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門名その他.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt部門名その他.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字数チェックのみ
        Me.txt部門名その他.NnsMsg = "入力は全角20文字以内です。"
        Me.txt部門名その他.NnsNextFocus = True
        Me.txt部門名その他.NnsOnlyChar = ""
        Me.txt部門名その他.NnsSelAll = True
        Me.txt部門名その他.Nnsﾏｲﾅｽ = False
        Me.txt部門名その他.Size = New System.Drawing.Size(216, 22)
        Me.txt部門名その他.TabIndex = 0
        Me.txt部門名その他.TabStop = False
        Me.txt部門名その他.Tag = "66"
        '
        'txt商品名その他
        '
        Me.txt商品名その他.AcceptsReturn = True
        Me.txt商品名その他.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txt商品名その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品名その他.HideSelection = False
        Me.txt商品名その他.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt商品名その他.Location = New System.Drawing.Point(211, 1)
        Me.txt商品名その他.MaxLength = 40
        Me.txt商品名その他.Name = "txt商品名その他"
        Me.txt商品名その他.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt商品名その他.NnsDecimal = 0
        Me.txt商品名その他.NnsDefault = ""
        Me.txt商品名その他.NnsErrValue = False
        Me.txt商品名その他.NnsExitCheck = True
        Me.txt商品名その他.NnsFormat = ""
        Me.txt商品名その他.NnsMaxByte = 40
        Me.txt商品名その他.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名その他.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品名その他.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.文字数チェックのみ
        Me.txt商品名その他.NnsMsg = "入力は全角20文字以内です。"
        Me.txt商品名その他.NnsNextFocus = True
        Me.txt商品名その他.NnsOnlyChar = ""
        Me.txt商品名その他.NnsSelAll = True
        Me.txt商品名その他.Nnsﾏｲﾅｽ = False
        Me.txt商品名その他.Size = New System.Drawing.Size(260, 22)
        Me.txt商品名その他.TabIndex = 0
        Me.txt商品名その他.TabStop = False
        Me.txt商品名その他.Tag = "65"
        '
        'lbl値引対象２コメント
        '
        Me.lbl値引対象２コメント.BackColor = System.Drawing.Color.Transparent
        Me.lbl値引対象２コメント.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl値引対象２コメント.ForeColor = System.Drawing.Color.Gray
        Me.lbl値引対象２コメント.Location = New System.Drawing.Point(517, 125)
        Me.lbl値引対象２コメント.Name = "lbl値引対象２コメント"
        Me.lbl値引対象２コメント.Size = New System.Drawing.Size(157, 22)
        Me.lbl値引対象２コメント.TabIndex = 0
        Me.lbl値引対象２コメント.Text = "0-ポイント対象外　1-デフォルト"
        Me.lbl値引対象２コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt顧客販売単価3
        '
        Me.txt顧客販売単価3.AcceptsReturn = True
        Me.txt顧客販売単価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客販売単価3.HideSelection = False
        Me.txt顧客販売単価3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客販売単価3.Location = New System.Drawing.Point(838, 152)
        Me.txt顧客販売単価3.MaxLength = 16
        Me.txt顧客販売単価3.Name = "txt顧客販売単価3"
        Me.txt顧客販売単価3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt顧客販売単価3.NnsDecimal = 2
        Me.txt顧客販売単価3.NnsDefault = "0"
        Me.txt顧客販売単価3.NnsErrValue = False
        Me.txt顧客販売単価3.NnsExitCheck = True
        Me.txt顧客販売単価3.NnsFormat = "#,##0.00"
        Me.txt顧客販売単価3.NnsMaxByte = 16
        Me.txt顧客販売単価3.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt顧客販売単価3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客販売単価3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txt顧客販売単価3.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt顧客販売単価3.NnsNextFocus = True
        Me.txt顧客販売単価3.NnsOnlyChar = ""
        Me.txt顧客販売単価3.NnsSelAll = True
        Me.txt顧客販売単価3.Nnsﾏｲﾅｽ = False
        Me.txt顧客販売単価3.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客販売単価3.TabIndex = 62
        Me.txt顧客販売単価3.Tag = "75"
        Me.txt顧客販売単価3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt顧客販売単価2
        '
        Me.txt顧客販売単価2.AcceptsReturn = True
        Me.txt顧客販売単価2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客販売単価2.HideSelection = False
        Me.txt顧客販売単価2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客販売単価2.Location = New System.Drawing.Point(838, 124)
        Me.txt顧客販売単価2.MaxLength = 16
        Me.txt顧客販売単価2.Name = "txt顧客販売単価2"
        Me.txt顧客販売単価2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt顧客販売単価2.NnsDecimal = 2
        Me.txt顧客販売単価2.NnsDefault = "0"
        Me.txt顧客販売単価2.NnsErrValue = False
        Me.txt顧客販売単価2.NnsExitCheck = True
        Me.txt顧客販売単価2.NnsFormat = "#,##0.00"
        Me.txt顧客販売単価2.NnsMaxByte = 16
        Me.txt顧客販売単価2.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt顧客販売単価2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客販売単価2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txt顧客販売単価2.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt顧客販売単価2.NnsNextFocus = True
        Me.txt顧客販売単価2.NnsOnlyChar = ""
        Me.txt顧客販売単価2.NnsSelAll = True
        Me.txt顧客販売単価2.Nnsﾏｲﾅｽ = False
        Me.txt顧客販売単価2.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客販売単価2.TabIndex = 61
        Me.txt顧客販売単価2.Tag = "74"
        Me.txt顧客販売単価2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt顧客販売単価1
        '
        Me.txt顧客販売単価1.AcceptsReturn = True
        Me.txt顧客販売単価1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客販売単価1.HideSelection = False
        Me.txt顧客販売単価1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客販売単価1.Location = New System.Drawing.Point(838, 94)
        Me.txt顧客販売単価1.MaxLength = 16
        Me.txt顧客販売単価1.Name = "txt顧客販売単価1"
        Me.txt顧客販売単価1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt顧客販売単価1.NnsDecimal = 2
        Me.txt顧客販売単価1.NnsDefault = "0"
        Me.txt顧客販売単価1.NnsErrValue = False
        Me.txt顧客販売単価1.NnsExitCheck = True
        Me.txt顧客販売単価1.NnsFormat = "#,##0.00"
        Me.txt顧客販売単価1.NnsMaxByte = 16
        Me.txt顧客販売単価1.NnsMaxValue = New Decimal(New Integer() {1215752191, 23, 0, 131072})
        Me.txt顧客販売単価1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客販売単価1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txt顧客販売単価1.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt顧客販売単価1.NnsNextFocus = True
        Me.txt顧客販売単価1.NnsOnlyChar = ""
        Me.txt顧客販売単価1.NnsSelAll = True
        Me.txt顧客販売単価1.Nnsﾏｲﾅｽ = False
        Me.txt顧客販売単価1.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客販売単価1.TabIndex = 60
        Me.txt顧客販売単価1.Tag = "73"
        Me.txt顧客販売単価1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt付与ポイント
        '
        Me.txt付与ポイント.AcceptsReturn = True
        Me.txt付与ポイント.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt付与ポイント.HideSelection = False
        Me.txt付与ポイント.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt付与ポイント.Location = New System.Drawing.Point(713, 381)
        Me.txt付与ポイント.MaxLength = 3
        Me.txt付与ポイント.Name = "txt付与ポイント"
        Me.txt付与ポイント.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt付与ポイント.NnsDecimal = 0
        Me.txt付与ポイント.NnsDefault = "0"
        Me.txt付与ポイント.NnsErrValue = False
        Me.txt付与ポイント.NnsExitCheck = True
        Me.txt付与ポイント.NnsFormat = ""
        Me.txt付与ポイント.NnsMaxByte = 3
        Me.txt付与ポイント.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt付与ポイント.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt付与ポイント.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txt付与ポイント.NnsMsg = "入力は 0-999 です。"
        Me.txt付与ポイント.NnsNextFocus = True
        Me.txt付与ポイント.NnsOnlyChar = ""
        Me.txt付与ポイント.NnsSelAll = True
        Me.txt付与ポイント.Nnsﾏｲﾅｽ = False
        Me.txt付与ポイント.Size = New System.Drawing.Size(34, 22)
        Me.txt付与ポイント.TabIndex = 59
        Me.txt付与ポイント.Tag = "72"
        Me.txt付与ポイント.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtポイント倍数
        '
        Me.txtポイント倍数.AcceptsReturn = True
        Me.txtポイント倍数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtポイント倍数.HideSelection = False
        Me.txtポイント倍数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtポイント倍数.Location = New System.Drawing.Point(497, 156)
        Me.txtポイント倍数.MaxLength = 2
        Me.txtポイント倍数.Name = "txtポイント倍数"
        Me.txtポイント倍数.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txtポイント倍数.NnsDecimal = 0
        Me.txtポイント倍数.NnsDefault = "0"
        Me.txtポイント倍数.NnsErrValue = False
        Me.txtポイント倍数.NnsExitCheck = True
        Me.txtポイント倍数.NnsFormat = ""
        Me.txtポイント倍数.NnsMaxByte = 2
        Me.txtポイント倍数.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtポイント倍数.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtポイント倍数.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txtポイント倍数.NnsMsg = "入力は 0-99 です。"
        Me.txtポイント倍数.NnsNextFocus = True
        Me.txtポイント倍数.NnsOnlyChar = ""
        Me.txtポイント倍数.NnsSelAll = True
        Me.txtポイント倍数.Nnsﾏｲﾅｽ = False
        Me.txtポイント倍数.Size = New System.Drawing.Size(34, 22)
        Me.txtポイント倍数.TabIndex = 59
        Me.txtポイント倍数.Tag = "72"
        Me.txtポイント倍数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt値引対象２
        '
        Me.txt値引対象２.AcceptsReturn = True
        Me.txt値引対象２.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt値引対象２.HideSelection = False
        Me.txt値引対象２.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt値引対象２.Location = New System.Drawing.Point(497, 125)
        Me.txt値引対象２.MaxLength = 1
        Me.txt値引対象２.Name = "txt値引対象２"
        Me.txt値引対象２.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt値引対象２.NnsDecimal = 0
        Me.txt値引対象２.NnsDefault = "0"
        Me.txt値引対象２.NnsErrValue = False
        Me.txt値引対象２.NnsExitCheck = True
        Me.txt値引対象２.NnsFormat = ""
        Me.txt値引対象２.NnsMaxByte = 1
        Me.txt値引対象２.NnsMaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt値引対象２.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt値引対象２.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txt値引対象２.NnsMsg = "入力は 0-1 です。"
        Me.txt値引対象２.NnsNextFocus = True
        Me.txt値引対象２.NnsOnlyChar = ""
        Me.txt値引対象２.NnsSelAll = True
        Me.txt値引対象２.Nnsﾏｲﾅｽ = False
        Me.txt値引対象２.Size = New System.Drawing.Size(14, 22)
        Me.txt値引対象２.TabIndex = 58
        Me.txt値引対象２.Tag = "71"
        Me.txt値引対象２.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt値引対象１
        '
        Me.txt値引対象１.AcceptsReturn = True
        Me.txt値引対象１.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt値引対象１.HideSelection = False
        Me.txt値引対象１.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt値引対象１.Location = New System.Drawing.Point(497, 94)
        Me.txt値引対象１.MaxLength = 1
        Me.txt値引対象１.Name = "txt値引対象１"
        Me.txt値引対象１.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt値引対象１.NnsDecimal = 0
        Me.txt値引対象１.NnsDefault = "0"
        Me.txt値引対象１.NnsErrValue = False
        Me.txt値引対象１.NnsExitCheck = True
        Me.txt値引対象１.NnsFormat = ""
        Me.txt値引対象１.NnsMaxByte = 1
        Me.txt値引対象１.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt値引対象１.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt値引対象１.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txt値引対象１.NnsMsg = "入力は 0-9 です。"
        Me.txt値引対象１.NnsNextFocus = True
        Me.txt値引対象１.NnsOnlyChar = ""
        Me.txt値引対象１.NnsSelAll = True
        Me.txt値引対象１.Nnsﾏｲﾅｽ = False
        Me.txt値引対象１.Size = New System.Drawing.Size(14, 22)
        Me.txt値引対象１.TabIndex = 57
        Me.txt値引対象１.Tag = "70"
        Me.txt値引対象１.Text = "0"
        Me.txt値引対象１.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl顧客販売単価３
        '
        Me.lbl顧客販売単価３.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客販売単価３.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客販売単価３.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客販売単価３.Location = New System.Drawing.Point(680, 156)
        Me.lbl顧客販売単価３.Name = "lbl顧客販売単価３"
        Me.lbl顧客販売単価３.Size = New System.Drawing.Size(152, 22)
        Me.lbl顧客販売単価３.TabIndex = 0
        Me.lbl顧客販売単価３.Text = "顧客販売単価③:"
        Me.lbl顧客販売単価３.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl顧客販売単価２
        '
        Me.lbl顧客販売単価２.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客販売単価２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客販売単価２.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客販売単価２.Location = New System.Drawing.Point(680, 125)
        Me.lbl顧客販売単価２.Name = "lbl顧客販売単価２"
        Me.lbl顧客販売単価２.Size = New System.Drawing.Size(152, 22)
        Me.lbl顧客販売単価２.TabIndex = 0
        Me.lbl顧客販売単価２.Text = "顧客販売単価②:"
        Me.lbl顧客販売単価２.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl付与ポイント
        '
        Me.lbl付与ポイント.BackColor = System.Drawing.Color.Transparent
        Me.lbl付与ポイント.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl付与ポイント.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl付与ポイント.Location = New System.Drawing.Point(555, 381)
        Me.lbl付与ポイント.Name = "lbl付与ポイント"
        Me.lbl付与ポイント.Size = New System.Drawing.Size(152, 22)
        Me.lbl付与ポイント.TabIndex = 0
        Me.lbl付与ポイント.Text = "付与ポイント:"
        Me.lbl付与ポイント.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl顧客販売単価１
        '
        Me.lbl顧客販売単価１.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客販売単価１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客販売単価１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客販売単価１.Location = New System.Drawing.Point(680, 94)
        Me.lbl顧客販売単価１.Name = "lbl顧客販売単価１"
        Me.lbl顧客販売単価１.Size = New System.Drawing.Size(152, 22)
        Me.lbl顧客販売単価１.TabIndex = 0
        Me.lbl顧客販売単価１.Text = "顧客販売単価①:"
        Me.lbl顧客販売単価１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblポイント倍数
        '
        Me.lblポイント倍数.BackColor = System.Drawing.Color.Transparent
        Me.lblポイント倍数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblポイント倍数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblポイント倍数.Location = New System.Drawing.Point(339, 157)
        Me.lblポイント倍数.Name = "lblポイント倍数"
        Me.lblポイント倍数.Size = New System.Drawing.Size(152, 22)
        Me.lblポイント倍数.TabIndex = 0
        Me.lblポイント倍数.Text = "ポイント倍数:"
        Me.lblポイント倍数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl値引対象２
        '
        Me.lbl値引対象２.BackColor = System.Drawing.Color.Transparent
        Me.lbl値引対象２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl値引対象２.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl値引対象２.Location = New System.Drawing.Point(339, 126)
        Me.lbl値引対象２.Name = "lbl値引対象２"
        Me.lbl値引対象２.Size = New System.Drawing.Size(152, 22)
        Me.lbl値引対象２.TabIndex = 0
        Me.lbl値引対象２.Text = "値引対象②:"
        Me.lbl値引対象２.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl値引対象１
        '
        Me.lbl値引対象１.BackColor = System.Drawing.Color.Transparent
        Me.lbl値引対象１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl値引対象１.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl値引対象１.Location = New System.Drawing.Point(339, 95)
        Me.lbl値引対象１.Name = "lbl値引対象１"
        Me.lbl値引対象１.Size = New System.Drawing.Size(152, 22)
        Me.lbl値引対象１.TabIndex = 0
        Me.lbl値引対象１.Text = "値引対象①:"
        Me.lbl値引対象１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl部門名その他
        '
        Me.lbl部門名その他.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門名その他.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門名その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門名その他.Location = New System.Drawing.Point(475, 2)
        Me.lbl部門名その他.Name = "lbl部門名その他"
        Me.lbl部門名その他.Size = New System.Drawing.Size(152, 22)
        Me.lbl部門名その他.TabIndex = 0
        Me.lbl部門名その他.Text = "部門名:"
        Me.lbl部門名その他.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl商品名その他
        '
        Me.lbl商品名その他.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品名その他.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品名その他.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品名その他.Location = New System.Drawing.Point(39, 2)
        Me.lbl商品名その他.Name = "lbl商品名その他"
        Me.lbl商品名その他.Size = New System.Drawing.Size(152, 22)
        Me.lbl商品名その他.TabIndex = 0
        Me.lbl商品名その他.Text = "商品名:"
        Me.lbl商品名その他.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Tab顧客売価
        '
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価10)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価9)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価8)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価7)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価6)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価5)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価4)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価3)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価2)
        Me.Tab顧客売価.Controls.Add(Me.lbl顧客売価1)
        Me.Tab顧客売価.Controls.Add(Me.lblTAXOn)
        Me.Tab顧客売価.Controls.Add(Me.lblTaxOFF)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価3S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価4S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価5S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価6S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価7S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価8S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価9S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価10S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価2S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価1S)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価3)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価4)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価5)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価6)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価7)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価8)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価9)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価10)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価2)
        Me.Tab顧客売価.Controls.Add(Me.txt顧客売価1)
        Me.Tab顧客売価.Location = New System.Drawing.Point(4, 26)
        Me.Tab顧客売価.Name = "Tab顧客売価"
        Me.Tab顧客売価.Size = New System.Drawing.Size(1004, 412)
        Me.Tab顧客売価.TabIndex = 4
        Me.Tab顧客売価.Text = "顧客売価"
        Me.Tab顧客売価.UseVisualStyleBackColor = True
        '
        'lbl顧客売価10
        '
        Me.lbl顧客売価10.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客売価10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客売価10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客売価10.Location = New System.Drawing.Point(68, 296)
        Me.lbl顧客売価10.Name = "lbl顧客売価10"
        Me.lbl顧客売価10.Size = New System.Drawing.Size(136, 22)
        Me.lbl顧客売価10.TabIndex = 92
        Me.lbl顧客売価10.Text = "顧客販売価格"
        Me.lbl顧客売価10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客売価10.Visible = False
        '
        'lbl顧客売価9
        '
        Me.lbl顧客売価9.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客売価9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客売価9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客売価9.Location = New System.Drawing.Point(68, 272)
        Me.lbl顧客売価9.Name = "lbl顧客売価9"
        Me.lbl顧客売価9.Size = New System.Drawing.Size(136, 22)
        Me.lbl顧客売価9.TabIndex = 91
        Me.lbl顧客売価9.Text = "顧客販売価格"
        Me.lbl顧客売価9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客売価9.Visible = False
        '
        'lbl顧客売価8
        '
        Me.lbl顧客売価8.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客売価8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客売価8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客売価8.Location = New System.Drawing.Point(68, 248)
        Me.lbl顧客売価8.Name = "lbl顧客売価8"
        Me.lbl顧客売価8.Size = New System.Drawing.Size(136, 22)
        Me.lbl顧客売価8.TabIndex = 90
        Me.lbl顧客売価8.Text = "顧客販売価格"
        Me.lbl顧客売価8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客売価8.Visible = False
        '
        'lbl顧客売価7
        '
        Me.lbl顧客売価7.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客売価7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客売価7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客売価7.Location = New System.Drawing.Point(68, 224)
        Me.lbl顧客売価7.Name = "lbl顧客売価7"
        Me.lbl顧客売価7.Size = New System.Drawing.Size(136, 22)
        Me.lbl顧客売価7.TabIndex = 89
        Me.lbl顧客売価7.Text = "顧客販売価格"
        Me.lbl顧客売価7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客売価7.Visible = False
        '
        'lbl顧客売価6
        '
        Me.lbl顧客売価6.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客売価6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客売価6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客売価6.Location = New System.Drawing.Point(68, 200)
        Me.lbl顧客売価6.Name = "lbl顧客売価6"
        Me.lbl顧客売価6.Size = New System.Drawing.Size(136, 22)
        Me.lbl顧客売価6.TabIndex = 88
        Me.lbl顧客売価6.Text = "顧客販売価格"
        Me.lbl顧客売価6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客売価6.Visible = False
        '
        'lbl顧客売価5
        '
        Me.lbl顧客売価5.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客売価5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客売価5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客売価5.Location = New System.Drawing.Point(68, 176)
        Me.lbl顧客売価5.Name = "lbl顧客売価5"
        Me.lbl顧客売価5.Size = New System.Drawing.Size(136, 22)
        Me.lbl顧客売価5.TabIndex = 87
        Me.lbl顧客売価5.Text = "顧客販売価格"
        Me.lbl顧客売価5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客売価5.Visible = False
        '
        'lbl顧客売価4
        '
        Me.lbl顧客売価4.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客売価4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客売価4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客売価4.Location = New System.Drawing.Point(68, 152)
        Me.lbl顧客売価4.Name = "lbl顧客売価4"
        Me.lbl顧客売価4.Size = New System.Drawing.Size(136, 22)
        Me.lbl顧客売価4.TabIndex = 86
        Me.lbl顧客売価4.Text = "顧客販売価格"
        Me.lbl顧客売価4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客売価4.Visible = False
        '
        'lbl顧客売価3
        '
        Me.lbl顧客売価3.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客売価3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客売価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客売価3.Location = New System.Drawing.Point(68, 128)
        Me.lbl顧客売価3.Name = "lbl顧客売価3"
        Me.lbl顧客売価3.Size = New System.Drawing.Size(136, 22)
        Me.lbl顧客売価3.TabIndex = 85
        Me.lbl顧客売価3.Text = "顧客販売価格"
        Me.lbl顧客売価3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客売価3.Visible = False
        '
        'lbl顧客売価2
        '
        Me.lbl顧客売価2.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客売価2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客売価2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客売価2.Location = New System.Drawing.Point(68, 104)
        Me.lbl顧客売価2.Name = "lbl顧客売価2"
        Me.lbl顧客売価2.Size = New System.Drawing.Size(136, 22)
        Me.lbl顧客売価2.TabIndex = 84
        Me.lbl顧客売価2.Text = "顧客販売価格"
        Me.lbl顧客売価2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客売価2.Visible = False
        '
        'lbl顧客売価1
        '
        Me.lbl顧客売価1.BackColor = System.Drawing.Color.Transparent
        Me.lbl顧客売価1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl顧客売価1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl顧客売価1.Location = New System.Drawing.Point(68, 80)
        Me.lbl顧客売価1.Name = "lbl顧客売価1"
        Me.lbl顧客売価1.Size = New System.Drawing.Size(136, 22)
        Me.lbl顧客売価1.TabIndex = 83
        Me.lbl顧客売価1.Text = "顧客販売価格"
        Me.lbl顧客売価1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl顧客売価1.Visible = False
        '
        'lblTAXOn
        '
        Me.lblTAXOn.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTAXOn.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTAXOn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTAXOn.Location = New System.Drawing.Point(336, 56)
        Me.lblTAXOn.Name = "lblTAXOn"
        Me.lblTAXOn.Size = New System.Drawing.Size(128, 22)
        Me.lblTAXOn.TabIndex = 82
        Me.lblTAXOn.Text = "税込み"
        Me.lblTAXOn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTAXOn.Visible = False
        '
        'lblTaxOFF
        '
        Me.lblTaxOFF.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTaxOFF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTaxOFF.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaxOFF.Location = New System.Drawing.Point(208, 56)
        Me.lblTaxOFF.Name = "lblTaxOFF"
        Me.lblTaxOFF.Size = New System.Drawing.Size(124, 22)
        Me.lblTaxOFF.TabIndex = 81
        Me.lblTaxOFF.Text = "税抜き"
        Me.lblTaxOFF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTaxOFF.Visible = False
        '
        'txt顧客売価3S
        '
        Me.txt顧客売価3S.AcceptsReturn = True
        Me.txt顧客売価3S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価3S.HideSelection = False
        Me.txt顧客売価3S.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価3S.Location = New System.Drawing.Point(336, 128)
        Me.txt顧客売価3S.MaxLength = 9
        Me.txt顧客売価3S.Name = "txt顧客売価3S"
        Me.txt顧客売価3S.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt顧客売価3S.NnsDecimal = 2
        Me.txt顧客売価3S.NnsDefault = "0"
        Me.txt顧客売価3S.NnsErrValue = False
        Me.txt顧客売価3S.NnsExitCheck = True
        Me.txt顧客売価3S.NnsFormat = "#,##0"
        Me.txt顧客売価3S.NnsMaxByte = 9
        Me.txt顧客売価3S.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価3S.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価3S.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txt顧客売価3S.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価3S.NnsNextFocus = True
        Me.txt顧客売価3S.NnsOnlyChar = ""
        Me.txt顧客売価3S.NnsSelAll = True
        Me.txt顧客売価3S.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価3S.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価3S.TabIndex = 80
        Me.txt顧客売価3S.Tag = "73"
        Me.txt顧客売価3S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価3S.Visible = False
        '
        'txt顧客売価4S
        '
        Me.txt顧客売価4S.AcceptsReturn = True
        Me.txt顧客売価4S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価4S.HideSelection = False
        Me.txt顧客売価4S.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価4S.Location = New System.Drawing.Point(336, 152)
        Me.txt顧客売価4S.MaxLength = 9
        Me.txt顧客売価4S.Name = "txt顧客売価4S"
        Me.txt顧客売価4S.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt顧客売価4S.NnsDecimal = 2
        Me.txt顧客売価4S.NnsDefault = "0"
        Me.txt顧客売価4S.NnsErrValue = False
        Me.txt顧客売価4S.NnsExitCheck = True
        Me.txt顧客売価4S.NnsFormat = "#,##0"
        Me.txt顧客売価4S.NnsMaxByte = 9
        Me.txt顧客売価4S.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価4S.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価4S.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txt顧客売価4S.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価4S.NnsNextFocus = True
        Me.txt顧客売価4S.NnsOnlyChar = ""
        Me.txt顧客売価4S.NnsSelAll = True
        Me.txt顧客売価4S.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価4S.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価4S.TabIndex = 79
        Me.txt顧客売価4S.Tag = "73"
        Me.txt顧客売価4S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価4S.Visible = False
        '
        'txt顧客売価5S
        '
        Me.txt顧客売価5S.AcceptsReturn = True
        Me.txt顧客売価5S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価5S.HideSelection = False
        Me.txt顧客売価5S.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価5S.Location = New System.Drawing.Point(336, 176)
        Me.txt顧客売価5S.MaxLength = 9
        Me.txt顧客売価5S.Name = "txt顧客売価5S"
        Me.txt顧客売価5S.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt顧客売価5S.NnsDecimal = 2
        Me.txt顧客売価5S.NnsDefault = "0"
        Me.txt顧客売価5S.NnsErrValue = False
        Me.txt顧客売価5S.NnsExitCheck = True
        Me.txt顧客売価5S.NnsFormat = "#,##0"
        Me.txt顧客売価5S.NnsMaxByte = 9
        Me.txt顧客売価5S.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価5S.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価5S.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txt顧客売価5S.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価5S.NnsNextFocus = True
        Me.txt顧客売価5S.NnsOnlyChar = ""
        Me.txt顧客売価5S.NnsSelAll = True
        Me.txt顧客売価5S.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価5S.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価5S.TabIndex = 78
        Me.txt顧客売価5S.Tag = "73"
        Me.txt顧客売価5S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価5S.Visible = False
        '
        'txt顧客売価6S
        '
        Me.txt顧客売価6S.AcceptsReturn = True
        Me.txt顧客売価6S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価6S.HideSelection = False
        Me.txt顧客売価6S.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価6S.Location = New System.Drawing.Point(336, 200)
        Me.txt顧客売価6S.MaxLength = 9
        Me.txt顧客売価6S.Name = "txt顧客売価6S"
        Me.txt顧客売価6S.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt顧客売価6S.NnsDecimal = 2
        Me.txt顧客売価6S.NnsDefault = "0"
        Me.txt顧客売価6S.NnsErrValue = False
        Me.txt顧客売価6S.NnsExitCheck = True
        Me.txt顧客売価6S.NnsFormat = "#,##0"
        Me.txt顧客売価6S.NnsMaxByte = 9
        Me.txt顧客売価6S.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価6S.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価6S.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txt顧客売価6S.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価6S.NnsNextFocus = True
        Me.txt顧客売価6S.NnsOnlyChar = ""
        Me.txt顧客売価6S.NnsSelAll = True
        Me.txt顧客売価6S.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価6S.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価6S.TabIndex = 77
        Me.txt顧客売価6S.Tag = "73"
        Me.txt顧客売価6S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価6S.Visible = False
        '
        'txt顧客売価7S
        '
        Me.txt顧客売価7S.AcceptsReturn = True
        Me.txt顧客売価7S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価7S.HideSelection = False
        Me.txt顧客売価7S.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価7S.Location = New System.Drawing.Point(336, 224)
        Me.txt顧客売価7S.MaxLength = 9
        Me.txt顧客売価7S.Name = "txt顧客売価7S"
        Me.txt顧客売価7S.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt顧客売価7S.NnsDecimal = 2
        Me.txt顧客売価7S.NnsDefault = "0"
        Me.txt顧客売価7S.NnsErrValue = False
        Me.txt顧客売価7S.NnsExitCheck = True
        Me.txt顧客売価7S.NnsFormat = "#,##0"
        Me.txt顧客売価7S.NnsMaxByte = 9
        Me.txt顧客売価7S.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価7S.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価7S.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txt顧客売価7S.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価7S.NnsNextFocus = True
        Me.txt顧客売価7S.NnsOnlyChar = ""
        Me.txt顧客売価7S.NnsSelAll = True
        Me.txt顧客売価7S.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価7S.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価7S.TabIndex = 76
        Me.txt顧客売価7S.Tag = "73"
        Me.txt顧客売価7S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価7S.Visible = False
        '
        'txt顧客売価8S
        '
        Me.txt顧客売価8S.AcceptsReturn = True
        Me.txt顧客売価8S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価8S.HideSelection = False
        Me.txt顧客売価8S.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt顧客売価8S.Location = New System.Drawing.Point(336, 248)
        Me.txt顧客売価8S.MaxLength = 9
        Me.txt顧客売価8S.Name = "txt顧客売価8S"
        Me.txt顧客売価8S.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.MS930
        Me.txt顧客売価8S.NnsDecimal = 2
        Me.txt顧客売価8S.NnsDefault = "0"
        Me.txt顧客売価8S.NnsErrValue = False
        Me.txt顧客売価8S.NnsExitCheck = True
        Me.txt顧客売価8S.NnsFormat = "#,##0"
        Me.txt顧客売価8S.NnsMaxByte = 9
        Me.txt顧客売価8S.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt顧客売価8S.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt顧客売価8S.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数字のみ入力
        Me.txt顧客売価8S.NnsMsg = "入力は 0-999999999 です。"
        Me.txt顧客売価8S.NnsNextFocus = True
        Me.txt顧客売価8S.NnsOnlyChar = ""
        Me.txt顧客売価8S.NnsSelAll = True
        Me.txt顧客売価8S.Nnsﾏｲﾅｽ = False
        Me.txt顧客売価8S.Size = New System.Drawing.Size(126, 22)
        Me.txt顧客売価8S.TabIndex = 75
        Me.txt顧客売価8S.Tag = "73"
        Me.txt顧客売価8S.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt顧客売価8S.Visible = False
        '
        'txt顧客売価9S
        '
        Me.txt顧客売価9S.AcceptsReturn = True
        Me.txt顧客売価9S.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt顧客売価9S.HideSelection = False
    End Sub

End Class
