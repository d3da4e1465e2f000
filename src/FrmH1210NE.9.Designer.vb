Partial Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    'メモ:  以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタは使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        '
        'txt容量
        '
        Me.txt容量.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 131072})
        Me.txt容量.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt容量.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txt容量.NnsMsg = "入力は 0-999999.99 です。"
        Me.txt容量.NnsNextFocus = True
        Me.txt容量.NnsOnlyChar = ""
        Me.txt容量.NnsSelAll = True
        Me.txt容量.Nnsﾏｲﾅｽ = False
        Me.txt容量.Size = New System.Drawing.Size(79, 22)
        Me.txt容量.TabIndex = 112
        Me.txt容量.Tag = "23"
        Me.txt容量.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt度数
        '
        Me.txt度数.AcceptsReturn = True
        Me.txt度数.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt度数.HideSelection = False
        Me.txt度数.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt度数.Location = New System.Drawing.Point(163, 131)
        Me.txt度数.MaxLength = 5
        Me.txt度数.Name = "txt度数"
        Me.txt度数.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt度数.NnsDecimal = 2
        Me.txt度数.NnsDefault = "0"
        Me.txt度数.NnsErrValue = False
        Me.txt度数.NnsExitCheck = True
        Me.txt度数.NnsFormat = "#0.00"
        Me.txt度数.NnsMaxByte = 4
        Me.txt度数.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 131072})
        Me.txt度数.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt度数.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txt度数.NnsMsg = "入力は 0-99.99 です。"
        Me.txt度数.NnsNextFocus = True
        Me.txt度数.NnsOnlyChar = ""
        Me.txt度数.NnsSelAll = True
        Me.txt度数.Nnsﾏｲﾅｽ = False
        Me.txt度数.Size = New System.Drawing.Size(46, 22)
        Me.txt度数.TabIndex = 110
        Me.txt度数.Tag = "22"
        Me.txt度数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt酒級
        '
        Me.txt酒級.AcceptsReturn = True
        Me.txt酒級.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt酒級.HideSelection = False
        Me.txt酒級.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt酒級.Location = New System.Drawing.Point(163, 100)
        Me.txt酒級.MaxLength = 2
        Me.txt酒級.Name = "txt酒級"
        Me.txt酒級.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt酒級.NnsDecimal = 0
        Me.txt酒級.NnsDefault = "0"
        Me.txt酒級.NnsErrValue = False
        Me.txt酒級.NnsExitCheck = True
        Me.txt酒級.NnsFormat = ""
        Me.txt酒級.NnsMaxByte = 2
        Me.txt酒級.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt酒級.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt酒級.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txt酒級.NnsMsg = "入力は 0-99 です。"
        Me.txt酒級.NnsNextFocus = True
        Me.txt酒級.NnsOnlyChar = ""
        Me.txt酒級.NnsSelAll = True
        Me.txt酒級.Nnsﾏｲﾅｽ = False
        Me.txt酒級.Size = New System.Drawing.Size(Me.F変更履歴, 22)
        Me.txt酒級.TabIndex = 107
        Me.txt酒級.Tag = "21"
        Me.txt酒級.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl単位
        '
        Me.lbl単位.BackColor = System.Drawing.Color.Transparent
        Me.lbl単位.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl単位.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl単位.Location = New System.Drawing.Point(58, 228)
        Me.lbl単位.Name = "lbl単位"
        Me.lbl単位.Size = New System.Drawing.Size(100, 22)
        Me.lbl単位.TabIndex = 114
        Me.lbl単位.Text = "単位:"
        Me.lbl単位.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl入り数
        '
        Me.lbl入り数.BackColor = System.Drawing.Color.Transparent
        Me.lbl入り数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl入り数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl入り数.Location = New System.Drawing.Point(58, 196)
        Me.lbl入り数.Name = "lbl入り数"
        Me.lbl入り数.Size = New System.Drawing.Size(100, 22)
        Me.lbl入り数.TabIndex = 111
        Me.lbl入り数.Text = "入り数:"
        Me.lbl入り数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl容量
        '
        Me.lbl容量.BackColor = System.Drawing.Color.Transparent
        Me.lbl容量.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl容量.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl容量.Location = New System.Drawing.Point(58, 163)
        Me.lbl容量.Name = "lbl容量"
        Me.lbl容量.Size = New System.Drawing.Size(100, 22)
        Me.lbl容量.TabIndex = 106
        Me.lbl容量.Text = "容量:"
        Me.lbl容量.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl度数
        '
        Me.lbl度数.BackColor = System.Drawing.Color.Transparent
        Me.lbl度数.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl度数.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl度数.Location = New System.Drawing.Point(58, 131)
        Me.lbl度数.Name = "lbl度数"
        Me.lbl度数.Size = New System.Drawing.Size(100, 22)
        Me.lbl度数.TabIndex = 108
        Me.lbl度数.Text = "度数:"
        Me.lbl度数.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl酒級
        '
        Me.lbl酒級.BackColor = System.Drawing.Color.Transparent
        Me.lbl酒級.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl酒級.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl酒級.Location = New System.Drawing.Point(58, 100)
        Me.lbl酒級.Name = "lbl酒級"
        Me.lbl酒級.Size = New System.Drawing.Size(100, 22)
        Me.lbl酒級.TabIndex = 109
        Me.lbl酒級.Text = "酒級:"
        Me.lbl酒級.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt締切日
        '
        Me.txt締切日.AcceptsReturn = True
        Me.txt締切日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt締切日.HideSelection = False
        Me.txt締切日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt締切日.Location = New System.Drawing.Point(840, 354)
        Me.txt締切日.MaxLength = 16
        Me.txt締切日.Name = "txt締切日"
        Me.txt締切日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt締切日.NnsDecimal = 0
        Me.txt締切日.NnsDefault = "0"
        Me.txt締切日.NnsErrValue = False
        Me.txt締切日.NnsExitCheck = True
        Me.txt締切日.NnsFormat = "0000/00/00"
        Me.txt締切日.NnsMaxByte = Me.F店舗
        Me.txt締切日.NnsMaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txt締切日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt締切日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt締切日.NnsMsg = "入力は 日付 です。"
        Me.txt締切日.NnsNextFocus = True
        Me.txt締切日.NnsOnlyChar = ""
        Me.txt締切日.NnsSelAll = True
        Me.txt締切日.Nnsﾏｲﾅｽ = False
        Me.txt締切日.Size = New System.Drawing.Size(126, 22)
        Me.txt締切日.TabIndex = 104
        Me.txt締切日.Tag = "73"
        Me.txt締切日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl締切日
        '
        Me.lbl締切日.BackColor = System.Drawing.Color.Transparent
        Me.lbl締切日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl締切日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl締切日.Location = New System.Drawing.Point(682, 354)
        Me.lbl締切日.Name = "lbl締切日"
        Me.lbl締切日.Size = New System.Drawing.Size(152, 22)
        Me.lbl締切日.TabIndex = 103
        Me.lbl締切日.Text = "決済日付"
        Me.lbl締切日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt発売日
        '
        Me.txt発売日.AcceptsReturn = True
        Me.txt発売日.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt発売日.HideSelection = False
        Me.txt発売日.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt発売日.Location = New System.Drawing.Point(840, 330)
        Me.txt発売日.MaxLength = 16
        Me.txt発売日.Name = "txt発売日"
        Me.txt発売日.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt発売日.NnsDecimal = 0
        Me.txt発売日.NnsDefault = "0"
        Me.txt発売日.NnsErrValue = False
        Me.txt発売日.NnsExitCheck = True
        Me.txt発売日.NnsFormat = "0000/00/00"
        Me.txt発売日.NnsMaxByte = Me.F店舗
        Me.txt発売日.NnsMaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txt発売日.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt発売日.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt発売日.NnsMsg = "入力は 日付 です。"
        Me.txt発売日.NnsNextFocus = True
        Me.txt発売日.NnsOnlyChar = ""
        Me.txt発売日.NnsSelAll = True
        Me.txt発売日.Nnsﾏｲﾅｽ = False
        Me.txt発売日.Size = New System.Drawing.Size(126, 22)
        Me.txt発売日.TabIndex = 102
        Me.txt発売日.Tag = "73"
        Me.txt発売日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl発売日
        '
        Me.lbl発売日.BackColor = System.Drawing.Color.Transparent
        Me.lbl発売日.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発売日.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発売日.Location = New System.Drawing.Point(682, 330)
        Me.lbl発売日.Name = "lbl発売日"
        Me.lbl発売日.Size = New System.Drawing.Size(152, 22)
        Me.lbl発売日.TabIndex = 101
        Me.lbl発売日.Text = "発売日"
        Me.lbl発売日.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt決済日付
        '
        Me.txt決済日付.AcceptsReturn = True
        Me.txt決済日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt決済日付.HideSelection = False
        Me.txt決済日付.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt決済日付.Location = New System.Drawing.Point(840, 306)
        Me.txt決済日付.MaxLength = 16
        Me.txt決済日付.Name = "txt決済日付"
        Me.txt決済日付.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt決済日付.NnsDecimal = 0
        Me.txt決済日付.NnsDefault = "0"
        Me.txt決済日付.NnsErrValue = False
        Me.txt決済日付.NnsExitCheck = True
        Me.txt決済日付.NnsFormat = "0000/00/00"
        Me.txt決済日付.NnsMaxByte = Me.F店舗
        Me.txt決済日付.NnsMaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txt決済日付.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt決済日付.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt決済日付.NnsMsg = "入力は 日付 です。"
        Me.txt決済日付.NnsNextFocus = True
        Me.txt決済日付.NnsOnlyChar = ""
        Me.txt決済日付.NnsSelAll = True
        Me.txt決済日付.Nnsﾏｲﾅｽ = False
        Me.txt決済日付.Size = New System.Drawing.Size(126, 22)
        Me.txt決済日付.TabIndex = 100
        Me.txt決済日付.Tag = "73"
        Me.txt決済日付.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl決済日付
        '
        Me.lbl決済日付.BackColor = System.Drawing.Color.Transparent
        Me.lbl決済日付.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl決済日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl決済日付.Location = New System.Drawing.Point(682, 306)
        Me.lbl決済日付.Name = "lbl決済日付"
        Me.lbl決済日付.Size = New System.Drawing.Size(152, 22)
        Me.lbl決済日付.TabIndex = 99
        Me.lbl決済日付.Text = "決済日付"
        Me.lbl決済日付.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl値引対象１コメント
        '
        Me.lbl値引対象１コメント.BackColor = System.Drawing.Color.Transparent
        Me.lbl値引対象１コメント.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl値引対象１コメント.ForeColor = System.Drawing.Color.Gray
        Me.lbl値引対象１コメント.Location = New System.Drawing.Point(509, 96)
        Me.lbl値引対象１コメント.Name = "lbl値引対象１コメント"
        Me.lbl値引対象１コメント.Size = New System.Drawing.Size(157, 22)
        Me.lbl値引対象１コメント.TabIndex = 98
        Me.lbl値引対象１コメント.Text = "0-ポイント対象外　1-デフォルト"
        Me.lbl値引対象１コメント.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt最終仕入
        '
        Me.txt最終仕入.AcceptsReturn = True
        Me.txt最終仕入.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最終仕入.HideSelection = False
        Me.txt最終仕入.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最終仕入.Location = New System.Drawing.Point(840, 278)
        Me.txt最終仕入.MaxLength = 16
        Me.txt最終仕入.Name = "txt最終仕入"
        Me.txt最終仕入.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt最終仕入.NnsDecimal = 0
        Me.txt最終仕入.NnsDefault = "0"
        Me.txt最終仕入.NnsErrValue = False
        Me.txt最終仕入.NnsExitCheck = True
        Me.txt最終仕入.NnsFormat = "0000/00/00"
        Me.txt最終仕入.NnsMaxByte = Me.F店舗
        Me.txt最終仕入.NnsMaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txt最終仕入.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt最終仕入.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt最終仕入.NnsMsg = "入力は 日付 です。"
        Me.txt最終仕入.NnsNextFocus = True
        Me.txt最終仕入.NnsOnlyChar = ""
        Me.txt最終仕入.NnsSelAll = True
        Me.txt最終仕入.Nnsﾏｲﾅｽ = False
        Me.txt最終仕入.Size = New System.Drawing.Size(126, 22)
        Me.txt最終仕入.TabIndex = 97
        Me.txt最終仕入.Tag = "73"
        Me.txt最終仕入.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl最終仕入
        '
        Me.lbl最終仕入.BackColor = System.Drawing.Color.Transparent
        Me.lbl最終仕入.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最終仕入.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最終仕入.Location = New System.Drawing.Point(682, 278)
        Me.lbl最終仕入.Name = "lbl最終仕入"
        Me.lbl最終仕入.Size = New System.Drawing.Size(152, 22)
        Me.lbl最終仕入.TabIndex = 96
        Me.lbl最終仕入.Text = "最終仕入日"
        Me.lbl最終仕入.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt最初仕入
        '
        Me.txt最初仕入.AcceptsReturn = True
        Me.txt最初仕入.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt最初仕入.HideSelection = False
        Me.txt最初仕入.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt最初仕入.Location = New System.Drawing.Point(840, 250)
        Me.txt最初仕入.MaxLength = 16
        Me.txt最初仕入.Name = "txt最初仕入"
        Me.txt最初仕入.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt最初仕入.NnsDecimal = 0
        Me.txt最初仕入.NnsDefault = "0"
        Me.txt最初仕入.NnsErrValue = False
        Me.txt最初仕入.NnsExitCheck = True
        Me.txt最初仕入.NnsFormat = "0000/00/00"
        Me.txt最初仕入.NnsMaxByte = Me.F店舗
        Me.txt最初仕入.NnsMaxValue = New Decimal(New Integer() {9999999, 0, 0, 0})
        Me.txt最初仕入.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt最初仕入.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt最初仕入.NnsMsg = "入力は 日付 です。"
        Me.txt最初仕入.NnsNextFocus = True
        Me.txt最初仕入.NnsOnlyChar = ""
        Me.txt最初仕入.NnsSelAll = True
        Me.txt最初仕入.Nnsﾏｲﾅｽ = False
        Me.txt最初仕入.Size = New System.Drawing.Size(126, 22)
        Me.txt最初仕入.TabIndex = 95
        Me.txt最初仕入.Tag = "73"
        Me.txt最初仕入.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl最初仕入
        '
        Me.lbl最初仕入.BackColor = System.Drawing.Color.Transparent
        Me.lbl最初仕入.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl最初仕入.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl最初仕入.Location = New System.Drawing.Point(682, 250)
        Me.lbl最初仕入.Name = "lbl最初仕入"
        Me.lbl最初仕入.Size = New System.Drawing.Size(152, 22)
        Me.lbl最初仕入.TabIndex = 94
        Me.lbl最初仕入.Text = "最初仕入日"
        Me.lbl最初仕入.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt原価
        '
        Me.txt原価.AcceptsReturn = True
        Me.txt原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt原価.HideSelection = False
        Me.txt原価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt原価.Location = New System.Drawing.Point(166, 284)
        Me.txt原価.Name = "txt原価"
        Me.txt原価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt原価.NnsDecimal = 0
        Me.txt原価.NnsDefault = "0"
        Me.txt原価.NnsErrValue = False
        Me.txt原価.NnsExitCheck = True
        Me.txt原価.NnsFormat = "#,##0"
        Me.txt原価.NnsMaxByte = 9
        Me.txt原価.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt原価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt原価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txt原価.NnsMsg = "入力は 0-999999999 です。"
        Me.txt原価.NnsNextFocus = True
        Me.txt原価.NnsOnlyChar = ""
        Me.txt原価.NnsSelAll = True
        Me.txt原価.Nnsﾏｲﾅｽ = False
        Me.txt原価.Size = New System.Drawing.Size(126, 22)
        Me.txt原価.TabIndex = 93
        Me.txt原価.Tag = "13"
        Me.txt原価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl原価
        '
        Me.lbl原価.BackColor = System.Drawing.Color.Transparent
        Me.lbl原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl原価.Location = New System.Drawing.Point(8, 284)
        Me.lbl原価.Name = "lbl原価"
        Me.lbl原価.Size = New System.Drawing.Size(152, 22)
        Me.lbl原価.TabIndex = 92
        Me.lbl原価.Text = "原価:"
        Me.lbl原価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl品番区分名２
        '
        Me.lbl品番区分名２.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl品番区分名２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl品番区分名２.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl品番区分名２.Location = New System.Drawing.Point(878, 198)
        Me.lbl品番区分名２.Name = "lbl品番区分名２"
        Me.lbl品番区分名２.Size = New System.Drawing.Size(120, 22)
        Me.lbl品番区分名２.TabIndex = 91
        Me.lbl品番区分名２.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl品番区分名1
        '
        Me.lbl品番区分名1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl品番区分名1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl品番区分名1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl品番区分名1.Location = New System.Drawing.Point(878, 164)
        Me.lbl品番区分名1.Name = "lbl品番区分名1"
        Me.lbl品番区分名1.Size = New System.Drawing.Size(120, 22)
        Me.lbl品番区分名1.TabIndex = 90
        Me.lbl品番区分名1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt品番区分2
        '
        Me.txt品番区分2.AcceptsReturn = True
        Me.txt品番区分2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt品番区分2.HideSelection = False
        Me.txt品番区分2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt品番区分2.Location = New System.Drawing.Point(838, 220)
        Me.txt品番区分2.MaxLength = 3
        Me.txt品番区分2.Name = "txt品番区分2"
        Me.txt品番区分2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt品番区分2.NnsDecimal = 0
        Me.txt品番区分2.NnsDefault = "0"
        Me.txt品番区分2.NnsErrValue = False
        Me.txt品番区分2.NnsExitCheck = True
        Me.txt品番区分2.NnsFormat = ""
        Me.txt品番区分2.NnsMaxByte = 3
        Me.txt品番区分2.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt品番区分2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt品番区分2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txt品番区分2.NnsMsg = "入力は 0-999 です。"
        Me.txt品番区分2.NnsNextFocus = True
        Me.txt品番区分2.NnsOnlyChar = ""
        Me.txt品番区分2.NnsSelAll = True
        Me.txt品番区分2.Nnsﾏｲﾅｽ = False
        Me.txt品番区分2.Size = New System.Drawing.Size(34, 22)
        Me.txt品番区分2.TabIndex = 86
        Me.txt品番区分2.Tag = "72"
        Me.txt品番区分2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt品番区分1
        '
        Me.txt品番区分1.AcceptsReturn = True
        Me.txt品番区分1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt品番区分1.HideSelection = False
        Me.txt品番区分1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt品番区分1.Location = New System.Drawing.Point(838, 187)
        Me.txt品番区分1.MaxLength = 3
        Me.txt品番区分1.Name = "txt品番区分1"
        Me.txt品番区分1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt品番区分1.NnsDecimal = 0
        Me.txt品番区分1.NnsDefault = "0"
        Me.txt品番区分1.NnsErrValue = False
        Me.txt品番区分1.NnsExitCheck = True
        Me.txt品番区分1.NnsFormat = ""
        Me.txt品番区分1.NnsMaxByte = 3
        Me.txt品番区分1.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt品番区分1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt品番区分1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txt品番区分1.NnsMsg = "入力は 0-999 です。"
        Me.txt品番区分1.NnsNextFocus = True
        Me.txt品番区分1.NnsOnlyChar = ""
        Me.txt品番区分1.NnsSelAll = True
        Me.txt品番区分1.Nnsﾏｲﾅｽ = False
        Me.txt品番区分1.Size = New System.Drawing.Size(34, 22)
        Me.txt品番区分1.TabIndex = 85
        Me.txt品番区分1.Tag = "72"
        Me.txt品番区分1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt企画コード6
        '
        Me.txt企画コード6.AcceptsReturn = True
        Me.txt企画コード6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt企画コード6.HideSelection = False
        Me.txt企画コード6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt企画コード6.Location = New System.Drawing.Point(497, 349)
        Me.txt企画コード6.MaxLength = 3
        Me.txt企画コード6.Name = "txt企画コード6"
        Me.txt企画コード6.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt企画コード6.NnsDecimal = 0
        Me.txt企画コード6.NnsDefault = "0"
        Me.txt企画コード6.NnsErrValue = False
        Me.txt企画コード6.NnsExitCheck = True
        Me.txt企画コード6.NnsFormat = ""
        Me.txt企画コード6.NnsMaxByte = 3
        Me.txt企画コード6.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt企画コード6.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt企画コード6.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txt企画コード6.NnsMsg = "入力は 0-999 です。"
        Me.txt企画コード6.NnsNextFocus = True
        Me.txt企画コード6.NnsOnlyChar = ""
        Me.txt企画コード6.NnsSelAll = True
        Me.txt企画コード6.Nnsﾏｲﾅｽ = False
        Me.txt企画コード6.Size = New System.Drawing.Size(34, 22)
        Me.txt企画コード6.TabIndex = 84
        Me.txt企画コード6.Tag = "72"
        Me.txt企画コード6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt企画コード5
        '
        Me.txt企画コード5.AcceptsReturn = True
        Me.txt企画コード5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt企画コード5.HideSelection = False
        Me.txt企画コード5.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt企画コード5.Location = New System.Drawing.Point(497, 317)
        Me.txt企画コード5.MaxLength = 3
        Me.txt企画コード5.Name = "txt企画コード5"
        Me.txt企画コード5.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt企画コード5.NnsDecimal = 0
        Me.txt企画コード5.NnsDefault = "0"
        Me.txt企画コード5.NnsErrValue = False
        Me.txt企画コード5.NnsExitCheck = True
        Me.txt企画コード5.NnsFormat = ""
        Me.txt企画コード5.NnsMaxByte = 3
        Me.txt企画コード5.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt企画コード5.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt企画コード5.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txt企画コード5.NnsMsg = "入力は 0-999 です。"
        Me.txt企画コード5.NnsNextFocus = True
        Me.txt企画コード5.NnsOnlyChar = ""
        Me.txt企画コード5.NnsSelAll = True
        Me.txt企画コード5.Nnsﾏｲﾅｽ = False
        Me.txt企画コード5.Size = New System.Drawing.Size(34, 22)
        Me.txt企画コード5.TabIndex = 83
        Me.txt企画コード5.Tag = "72"
        Me.txt企画コード5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt企画コード4
        '
        Me.txt企画コード4.AcceptsReturn = True
        Me.txt企画コード4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt企画コード4.HideSelection = False
        Me.txt企画コード4.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt企画コード4.Location = New System.Drawing.Point(497, 286)
        Me.txt企画コード4.MaxLength = 3
        Me.txt企画コード4.Name = "txt企画コード4"
        Me.txt企画コード4.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt企画コード4.NnsDecimal = 0
        Me.txt企画コード4.NnsDefault = "0"
        Me.txt企画コード4.NnsErrValue = False
        Me.txt企画コード4.NnsExitCheck = True
        Me.txt企画コード4.NnsFormat = ""
        Me.txt企画コード4.NnsMaxByte = 3
        Me.txt企画コード4.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt企画コード4.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt企画コード4.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txt企画コード4.NnsMsg = "入力は 0-999 です。"
        Me.txt企画コード4.NnsNextFocus = True
        Me.txt企画コード4.NnsOnlyChar = ""
        Me.txt企画コード4.NnsSelAll = True
        Me.txt企画コード4.Nnsﾏｲﾅｽ = False
        Me.txt企画コード4.Size = New System.Drawing.Size(34, 22)
        Me.txt企画コード4.TabIndex = 82
        Me.txt企画コード4.Tag = "72"
        Me.txt企画コード4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt企画コード3
        '
        Me.txt企画コード3.AcceptsReturn = True
        Me.txt企画コード3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt企画コード3.HideSelection = False
        Me.txt企画コード3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt企画コード3.Location = New System.Drawing.Point(497, 254)
        Me.txt企画コード3.MaxLength = 3
        Me.txt企画コード3.Name = "txt企画コード3"
        Me.txt企画コード3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt企画コード3.NnsDecimal = 0
        Me.txt企画コード3.NnsDefault = "0"
        Me.txt企画コード3.NnsErrValue = False
        Me.txt企画コード3.NnsExitCheck = True
        Me.txt企画コード3.NnsFormat = ""
        Me.txt企画コード3.NnsMaxByte = 3
        Me.txt企画コード3.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt企画コード3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt企画コード3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txt企画コード3.NnsMsg = "入力は 0-999 です。"
        Me.txt企画コード3.NnsNextFocus = True
        Me.txt企画コード3.NnsOnlyChar = ""
        Me.txt企画コード3.NnsSelAll = True
        Me.txt企画コード3.Nnsﾏｲﾅｽ = False
        Me.txt企画コード3.Size = New System.Drawing.Size(34, 22)
        Me.txt企画コード3.TabIndex = 81
        Me.txt企画コード3.Tag = "72"
        Me.txt企画コード3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt企画コード2
        '
        Me.txt企画コード2.AcceptsReturn = True
        Me.txt企画コード2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt企画コード2.HideSelection = False
        Me.txt企画コード2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt企画コード2.Location = New System.Drawing.Point(497, 223)
        Me.txt企画コード2.MaxLength = 3
        Me.txt企画コード2.Name = "txt企画コード2"
        Me.txt企画コード2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt企画コード2.NnsDecimal = 0
        Me.txt企画コード2.NnsDefault = "0"
        Me.txt企画コード2.NnsErrValue = False
        Me.txt企画コード2.NnsExitCheck = True
        Me.txt企画コード2.NnsFormat = ""
        Me.txt企画コード2.NnsMaxByte = 3
        Me.txt企画コード2.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt企画コード2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt企画コード2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txt企画コード2.NnsMsg = "入力は 0-999 です。"
        Me.txt企画コード2.NnsNextFocus = True
        Me.txt企画コード2.NnsOnlyChar = ""
        Me.txt企画コード2.NnsSelAll = True
        Me.txt企画コード2.Nnsﾏｲﾅｽ = False
        Me.txt企画コード2.Size = New System.Drawing.Size(34, 22)
        Me.txt企画コード2.TabIndex = 80
        Me.txt企画コード2.Tag = "72"
        Me.txt企画コード2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt企画コード1
        '
        Me.txt企画コード1.AcceptsReturn = True
        Me.txt企画コード1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt企画コード1.HideSelection = False
        Me.txt企画コード1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt企画コード1.Location = New System.Drawing.Point(497, 190)
        Me.txt企画コード1.MaxLength = 3
        Me.txt企画コード1.Name = "txt企画コード1"
        Me.txt企画コード1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txt企画コード1.NnsDecimal = 0
        Me.txt企画コード1.NnsDefault = "0"
        Me.txt企画コード1.NnsErrValue = False
        Me.txt企画コード1.NnsExitCheck = True
        Me.txt企画コード1.NnsFormat = ""
        Me.txt企画コード1.NnsMaxByte = 3
        Me.txt企画コード1.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt企画コード1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt企画コード1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txt企画コード1.NnsMsg = "入力は 0-999 です。"
        Me.txt企画コード1.NnsNextFocus = True
        Me.txt企画コード1.NnsOnlyChar = ""
        Me.txt企画コード1.NnsSelAll = True
        Me.txt企画コード1.Nnsﾏｲﾅｽ = False
        Me.txt企画コード1.Size = New System.Drawing.Size(34, 22)
        Me.txt企画コード1.TabIndex = 79
        Me.txt企画コード1.Tag = "72"
        Me.txt企画コード1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl品番区分2
        '
        Me.lbl品番区分2.BackColor = System.Drawing.Color.Transparent
        Me.lbl品番区分2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl品番区分2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl品番区分2.Location = New System.Drawing.Point(680, 221)
        Me.lbl品番区分2.Name = "lbl品番区分2"
        Me.lbl品番区分2.Size = New System.Drawing.Size(152, 22)
        Me.lbl品番区分2.TabIndex = 78
        Me.lbl品番区分2.Text = "品番区分２:"
        Me.lbl品番区分2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl品番区分1
        '
        Me.lbl品番区分1.BackColor = System.Drawing.Color.Transparent
        Me.lbl品番区分1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl品番区分1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl品番区分1.Location = New System.Drawing.Point(680, 187)
        Me.lbl品番区分1.Name = "lbl品番区分1"
        Me.lbl品番区分1.Size = New System.Drawing.Size(152, 22)
        Me.lbl品番区分1.TabIndex = 77
        Me.lbl品番区分1.Text = "品番区分１:"
        Me.lbl品番区分1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl企画コード6
        '
        Me.lbl企画コード6.BackColor = System.Drawing.Color.Transparent
        Me.lbl企画コード6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード6.Location = New System.Drawing.Point(339, 348)
        Me.lbl企画コード6.Name = "lbl企画コード6"
        Me.lbl企画コード6.Size = New System.Drawing.Size(152, 22)
        Me.lbl企画コード6.TabIndex = 76
        Me.lbl企画コード6.Text = "企画コード６:"
        Me.lbl企画コード6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl企画コード5
        '
        Me.lbl企画コード5.BackColor = System.Drawing.Color.Transparent
        Me.lbl企画コード5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード5.Location = New System.Drawing.Point(339, 317)
        Me.lbl企画コード5.Name = "lbl企画コード5"
        Me.lbl企画コード5.Size = New System.Drawing.Size(152, 22)
        Me.lbl企画コード5.TabIndex = 75
        Me.lbl企画コード5.Text = "企画コード５:"
        Me.lbl企画コード5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl企画コード4
        '
        Me.lbl企画コード4.BackColor = System.Drawing.Color.Transparent
        Me.lbl企画コード4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード4.Location = New System.Drawing.Point(339, 286)
        Me.lbl企画コード4.Name = "lbl企画コード4"
        Me.lbl企画コード4.Size = New System.Drawing.Size(152, 22)
        Me.lbl企画コード4.TabIndex = 74
        Me.lbl企画コード4.Text = "企画コード４:"
        Me.lbl企画コード4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl企画コード3
        '
        Me.lbl企画コード3.BackColor = System.Drawing.Color.Transparent
        Me.lbl企画コード3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード3.Location = New System.Drawing.Point(339, 254)
        Me.lbl企画コード3.Name = "lbl企画コード3"
        Me.lbl企画コード3.Size = New System.Drawing.Size(152, 22)
        Me.lbl企画コード3.TabIndex = 73
        Me.lbl企画コード3.Text = "企画コード３:"
        Me.lbl企画コード3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl企画コード2
        '
        Me.lbl企画コード2.BackColor = System.Drawing.Color.Transparent
        Me.lbl企画コード2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード2.Location = New System.Drawing.Point(339, 222)
        Me.lbl企画コード2.Name = "lbl企画コード2"
        Me.lbl企画コード2.Size = New System.Drawing.Size(152, 22)
        Me.lbl企画コード2.TabIndex = 72
        Me.lbl企画コード2.Text = "企画コード２:"
        Me.lbl企画コード2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl企画コード1
        '
        Me.lbl企画コード1.BackColor = System.Drawing.Color.Transparent
        Me.lbl企画コード1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl企画コード1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl企画コード1.Location = New System.Drawing.Point(339, 189)
        Me.lbl企画コード1.Name = "lbl企画コード1"
        Me.lbl企画コード1.Size = New System.Drawing.Size(152, 22)
        Me.lbl企画コード1.TabIndex = 71
        Me.lbl企画コード1.Text = "企画コード１:"
        Me.lbl企画コード1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtプレス検品金額
        '
        Me.txtプレス検品金額.AcceptsReturn = True
        Me.txtプレス検品金額.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtプレス検品金額.HideSelection = False
        Me.txtプレス検品金額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtプレス検品金額.Location = New System.Drawing.Point(166, 318)
        Me.txtプレス検品金額.MaxLength = 16
        Me.txtプレス検品金額.Name = "txtプレス検品金額"
        Me.txtプレス検品金額.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.すべて
        Me.txtプレス検品金額.NnsDecimal = 0
        Me.txtプレス検品金額.NnsDefault = "0"
        Me.txtプレス検品金額.NnsErrValue = False
        Me.txtプレス検品金額.NnsExitCheck = True
        Me.txtプレス検品金額.NnsFormat = "#,##0"
        Me.txtプレス検品金額.NnsMaxByte = 9
        Me.txtプレス検品金額.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtプレス検品金額.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtプレス検品金額.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.数値のみ
        Me.txtプレス検品金額.NnsMsg = "入力は 0-999999999 です。"
        Me.txtプレス検品金額.NnsNextFocus = True
        Me.txtプレス検品金額.NnsOnlyChar = ""
        Me.txtプレス検品金額.NnsSelAll = True
        Me.txtプレス検品金額.Nnsﾏｲﾅｽ = False
        Me.txtプレス検品金額.Size = New System.Drawing.Size(126, 22)
        Me.txtプレス検品金額.TabIndex = 70
        Me.txtプレス検品金額.Tag = "75"
        Me.txtプレス検品金額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblプレス検品金額
        '
        Me.lblプレス検品金額.BackColor = System.Drawing.Color.Transparent
        Me.lblプレス検品金額.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblプレス検品金額.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    End Sub
End Class
