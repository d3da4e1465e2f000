Partial Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'lbl移動平均原価
        '
        Me.lbl移動平均原価.Size = New System.Drawing.Size(130, 22)
        Me.lbl移動平均原価.TabIndex = F実行
        Me.lbl移動平均原価.Text = "移動平均原価:"
        Me.lbl移動平均原価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl棚番号
        '
        Me.lbl棚番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl棚番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl棚番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl棚番号.Location = New System.Drawing.Point(390, 196)
        Me.lbl棚番号.Name = "lbl棚番号"
        Me.lbl棚番号.Size = New System.Drawing.Size(130, 22)
        Me.lbl棚番号.TabIndex = F担当
        Me.lbl棚番号.Text = "棚番号:"
        Me.lbl棚番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblミックスマッチ
        '
        Me.lblミックスマッチ.BackColor = System.Drawing.Color.Transparent
        Me.lblミックスマッチ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblミックスマッチ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblミックスマッチ.Location = New System.Drawing.Point(390, 165)
        Me.lblミックスマッチ.Name = "lblミックスマッチ"
        Me.lblミックスマッチ.Size = New System.Drawing.Size(130, 22)
        Me.lblミックスマッチ.TabIndex = 0
        Me.lblミックスマッチ.Text = "ﾐｯｸｽﾏｯﾁ:"
        Me.lblミックスマッチ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblセット物区分
        '
        Me.lblセット物区分.BackColor = System.Drawing.Color.Transparent
        Me.lblセット物区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblセット物区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblセット物区分.Location = New System.Drawing.Point(390, 133)
        Me.lblセット物区分.Name = "lblセット物区分"
        Me.lblセット物区分.Size = New System.Drawing.Size(130, 22)
        Me.lblセット物区分.TabIndex = F検索
        Me.lblセット物区分.Text = "ｾｯﾄ区分:"
        Me.lblセット物区分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl委託区分
        '
        Me.lbl委託区分.BackColor = System.Drawing.Color.Transparent
        Me.lbl委託区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl委託区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl委託区分.Location = New System.Drawing.Point(390, 100)
        Me.lbl委託区分.Name = "lbl委託区分"
        Me.lbl委託区分.Size = New System.Drawing.Size(130, 22)
        Me.lbl委託区分.TabIndex = 8
        Me.lbl委託区分.Text = "委託区分:"
        Me.lbl委託区分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税区分仕入
        '
        Me.lbl税区分仕入.BackColor = System.Drawing.Color.Transparent
        Me.lbl税区分仕入.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税区分仕入.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税区分仕入.Location = New System.Drawing.Point(390, 69)
        Me.lbl税区分仕入.Name = "lbl税区分仕入"
        Me.lbl税区分仕入.Size = New System.Drawing.Size(130, 22)
        Me.lbl税区分仕入.TabIndex = 9
        Me.lbl税区分仕入.Text = "（仕入）:"
        Me.lbl税区分仕入.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税区分売上
        '
        Me.lbl税区分売上.BackColor = System.Drawing.Color.Transparent
        Me.lbl税区分売上.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税区分売上.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税区分売上.Location = New System.Drawing.Point(432, F実行)
        Me.lbl税区分売上.Name = "lbl税区分売上"
        Me.lbl税区分売上.Size = New System.Drawing.Size(130, 22)
        Me.lbl税区分売上.TabIndex = F店舗
        Me.lbl税区分売上.Text = "税区分（売上）:"
        Me.lbl税区分売上.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl定価
        '
        Me.lbl定価.BackColor = System.Drawing.Color.Transparent
        Me.lbl定価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl定価.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl定価.Location = New System.Drawing.Point(36, 195)
        Me.lbl定価.Name = "lbl定価"
        Me.lbl定価.Size = New System.Drawing.Size(130, 22)
        Me.lbl定価.TabIndex = 5
        Me.lbl定価.Text = "定価:"
        Me.lbl定価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblメーカー
        '
        Me.lblメーカー.BackColor = System.Drawing.Color.Transparent
        Me.lblメーカー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblメーカー.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblメーカー.Location = New System.Drawing.Point(36, 171)
        Me.lblメーカー.Name = "lblメーカー"
        Me.lblメーカー.Size = New System.Drawing.Size(130, 22)
        Me.lblメーカー.TabIndex = 6
        Me.lblメーカー.Text = "メーカーコード:"
        Me.lblメーカー.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl部門
        '
        Me.lbl部門.BackColor = System.Drawing.Color.Transparent
        Me.lbl部門.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl部門.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl部門.Location = New System.Drawing.Point(36, 141)
        Me.lbl部門.Name = "lbl部門"
        Me.lbl部門.Size = New System.Drawing.Size(130, 22)
        Me.lbl部門.TabIndex = 7
        Me.lbl部門.Text = "部門コード:"
        Me.lbl部門.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblクラス
        '
        Me.lblクラス.BackColor = System.Drawing.Color.Transparent
        Me.lblクラス.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblクラス.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblクラス.Location = New System.Drawing.Point(36, 109)
        Me.lblクラス.Name = "lblクラス"
        Me.lblクラス.Size = New System.Drawing.Size(130, 22)
        Me.lblクラス.TabIndex = 4
        Me.lblクラス.Text = "クラスコード:"
        Me.lblクラス.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblカナ
        '
        Me.lblカナ.BackColor = System.Drawing.Color.Transparent
        Me.lblカナ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblカナ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblカナ.Location = New System.Drawing.Point(36, 76)
        Me.lblカナ.Name = "lblカナ"
        Me.lblカナ.Size = New System.Drawing.Size(130, 22)
        Me.lblカナ.TabIndex = 1
        Me.lblカナ.Text = "カナ:"
        Me.lblカナ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl商品名
        '
        Me.lbl商品名.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl商品名.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品名.Location = New System.Drawing.Point(36, 44)
        Me.lbl商品名.Name = "lbl商品名"
        Me.lbl商品名.Size = New System.Drawing.Size(130, 22)
        Me.lbl商品名.TabIndex = 2
        Me.lbl商品名.Text = "商品名:"
        Me.lbl商品名.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblサブ商品CD
        '
        Me.lblサブ商品CD.BackColor = System.Drawing.Color.Transparent
        Me.lblサブ商品CD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblサブ商品CD.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblサブ商品CD.Location = New System.Drawing.Point(36, F実行)
        Me.lblサブ商品CD.Name = "lblサブ商品CD"
        Me.lblサブ商品CD.Size = New System.Drawing.Size(130, 22)
        Me.lblサブ商品CD.TabIndex = 3
        Me.lblサブ商品CD.Text = "サブ商品コード:"
        Me.lblサブ商品CD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblレポート
        '
        Me.lblレポート.BackColor = System.Drawing.Color.Transparent
        Me.lblレポート.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblレポート.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblレポート.Location = New System.Drawing.Point(582, 222)
        Me.lblレポート.Name = "lblレポート"
        Me.lblレポート.Size = New System.Drawing.Size(130, 22)
        Me.lblレポート.TabIndex = 85
        Me.lblレポート.Text = "レポート:"
        Me.lblレポート.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRecipt
        '
        Me.lblRecipt.AutoSize = True
        Me.lblRecipt.BackColor = System.Drawing.Color.Transparent
        Me.lblRecipt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRecipt.Location = New System.Drawing.Point(356, 32)
        Me.lblRecipt.Name = "lblRecipt"
        Me.lblRecipt.Size = New System.Drawing.Size(F商品参照, 15)
        Me.lblRecipt.TabIndex = 91
        Me.lblRecipt.Text = "▼"
        Me.lblRecipt.Visible = False
        '
        'Tab価格設定
        '
        Me.Tab価格設定.Controls.Add(Me.lbl仕入単品CD3)
        Me.Tab価格設定.Controls.Add(Me.lbl仕入単品CD2)
        Me.Tab価格設定.Controls.Add(Me.txt仕入単品CD3)
        Me.Tab価格設定.Controls.Add(Me.txt仕入単品CD2)
        Me.Tab価格設定.Controls.Add(Me.lbl税率3_1_原価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類名称3_1_原価)
        Me.Tab価格設定.Controls.Add(Me.lbl税率3_原価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類名称3_原価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類3_原価)
        Me.Tab価格設定.Controls.Add(Me.txt税分類3_1_原価)
        Me.Tab価格設定.Controls.Add(Me.lbl税抜原価3)
        Me.Tab価格設定.Controls.Add(Me.lbl税込原価3)
        Me.Tab価格設定.Controls.Add(Me.txt税抜原価3_1)
        Me.Tab価格設定.Controls.Add(Me.txt税込原価3_1)
        Me.Tab価格設定.Controls.Add(Me.lbl税率3_1_売価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類名称3_1_売価)
        Me.Tab価格設定.Controls.Add(Me.lbl税率3_売価)
        Me.Tab価格設定.Controls.Add(Me.txt税分類3_1_売価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類名称3_売価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類3_売価)
        Me.Tab価格設定.Controls.Add(Me.lbl税抜売単価3)
        Me.Tab価格設定.Controls.Add(Me.lbl税込売単価3)
        Me.Tab価格設定.Controls.Add(Me.txt税抜売価3_1)
        Me.Tab価格設定.Controls.Add(Me.txt税込売価3_1)
        Me.Tab価格設定.Controls.Add(Me.lbl税率3_2_売価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類名称3_2_売価)
        Me.Tab価格設定.Controls.Add(Me.txt税分類3_2_売価)
        Me.Tab価格設定.Controls.Add(Me.txt税抜売価3_2)
        Me.Tab価格設定.Controls.Add(Me.txt税込売価3_2)
        Me.Tab価格設定.Controls.Add(Me.lbl税率2_1_原価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類名称2_1_原価)
        Me.Tab価格設定.Controls.Add(Me.lbl税率2_原価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類名称2_原価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類2_原価)
        Me.Tab価格設定.Controls.Add(Me.txt税分類2_1_原価)
        Me.Tab価格設定.Controls.Add(Me.lbl税抜原価2)
        Me.Tab価格設定.Controls.Add(Me.lbl税込原価2)
        Me.Tab価格設定.Controls.Add(Me.txt税抜原価2_1)
        Me.Tab価格設定.Controls.Add(Me.txt税込原価2_1)
        Me.Tab価格設定.Controls.Add(Me.lbl税率2_1_売価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類名称2_1_売価)
        Me.Tab価格設定.Controls.Add(Me.lbl税率2_売価)
        Me.Tab価格設定.Controls.Add(Me.txt税分類2_1_売価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類名称2_売価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類2_売価)
        Me.Tab価格設定.Controls.Add(Me.lbl税抜売単価2)
        Me.Tab価格設定.Controls.Add(Me.lbl税込売単価2)
        Me.Tab価格設定.Controls.Add(Me.txt税抜売価2_1)
        Me.Tab価格設定.Controls.Add(Me.txt税込売価2_1)
        Me.Tab価格設定.Controls.Add(Me.lbl税率2_2_売価)
        Me.Tab価格設定.Controls.Add(Me.lbl税分類名称2_2_売価)
        Me.Tab価格設定.Controls.Add(Me.txt税分類2_2_売価)
        Me.Tab価格設定.Controls.Add(Me.txt税抜売価2_2)
        Me.Tab価格設定.Controls.Add(Me.txt税込売価2_2)
        Me.Tab価格設定.Controls.Add(Me.txt仕入先名3)
        Me.Tab価格設定.Controls.Add(Me.txt仕入先3)
        Me.Tab価格設定.Controls.Add(Me.lbl仕入先名3)
        Me.Tab価格設定.Controls.Add(Me.lbl仕入先3)
        Me.Tab価格設定.Controls.Add(Me.txt仕入先名2)
        Me.Tab価格設定.Controls.Add(Me.txt仕入先2)
        Me.Tab価格設定.Controls.Add(Me.lbl仕入先名2)
        Me.Tab価格設定.Controls.Add(Me.lbl仕入先2)
        Me.Tab価格設定.Location = New System.Drawing.Point(4, 26)
        Me.Tab価格設定.Name = "Tab価格設定"
        Me.Tab価格設定.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab価格設定.Size = New System.Drawing.Size(1004, 412)
        Me.Tab価格設定.TabIndex = 6
        Me.Tab価格設定.Text = "価格設定"
        Me.Tab価格設定.UseVisualStyleBackColor = True
        '
        'lbl仕入単品CD3
        '
        Me.lbl仕入単品CD3.BackColor = System.Drawing.Color.Transparent
        Me.lbl仕入単品CD3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入単品CD3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入単品CD3.Location = New System.Drawing.Point(354, 165)
        Me.lbl仕入単品CD3.Name = "lbl仕入単品CD3"
        Me.lbl仕入単品CD3.Size = New System.Drawing.Size(116, 22)
        Me.lbl仕入単品CD3.TabIndex = 404
        Me.lbl仕入単品CD3.Text = "仕入単品ｺｰﾄﾞ"
        Me.lbl仕入単品CD3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl仕入単品CD2
        '
        Me.lbl仕入単品CD2.BackColor = System.Drawing.Color.Transparent
        Me.lbl仕入単品CD2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入単品CD2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入単品CD2.Location = New System.Drawing.Point(354, 26)
        Me.lbl仕入単品CD2.Name = "lbl仕入単品CD2"
        Me.lbl仕入単品CD2.Size = New System.Drawing.Size(116, 22)
        Me.lbl仕入単品CD2.TabIndex = 403
        Me.lbl仕入単品CD2.Text = "仕入単品ｺｰﾄﾞ"
        Me.lbl仕入単品CD2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt仕入単品CD3
        '
        Me.txt仕入単品CD3.AcceptsReturn = True
        Me.txt仕入単品CD3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入単品CD3.HideSelection = False
        Me.txt仕入単品CD3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入単品CD3.Location = New System.Drawing.Point(354, 190)
        Me.txt仕入単品CD3.MaxLength = 14
        Me.txt仕入単品CD3.Name = "txt仕入単品CD3"
        Me.txt仕入単品CD3.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.TypeSuuji
        Me.txt仕入単品CD3.NnsDecimal = 0
        Me.txt仕入単品CD3.NnsDefault = "0"
        Me.txt仕入単品CD3.NnsErrValue = False
        Me.txt仕入単品CD3.NnsExitCheck = True
        Me.txt仕入単品CD3.NnsFormat = ""
        Me.txt仕入単品CD3.NnsMaxByte = 14
        Me.txt仕入単品CD3.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt仕入単品CD3.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入単品CD3.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Edit
        Me.txt仕入単品CD3.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt仕入単品CD3.NnsNextFocus = True
        Me.txt仕入単品CD3.NnsOnlyChar = ""
        Me.txt仕入単品CD3.NnsSelAll = True
        Me.txt仕入単品CD3.Nnsﾏｲﾅｽ = False
        Me.txt仕入単品CD3.Size = New System.Drawing.Size(116, 22)
        Me.txt仕入単品CD3.TabIndex = 402
        Me.txt仕入単品CD3.Tag = "29"
        Me.txt仕入単品CD3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt仕入単品CD2
        '
        Me.txt仕入単品CD2.AcceptsReturn = True
        Me.txt仕入単品CD2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入単品CD2.HideSelection = False
        Me.txt仕入単品CD2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入単品CD2.Location = New System.Drawing.Point(354, 51)
        Me.txt仕入単品CD2.MaxLength = 14
        Me.txt仕入単品CD2.Name = "txt仕入単品CD2"
        Me.txt仕入単品CD2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.TypeSuuji
        Me.txt仕入単品CD2.NnsDecimal = 0
        Me.txt仕入単品CD2.NnsDefault = "0"
        Me.txt仕入単品CD2.NnsErrValue = False
        Me.txt仕入単品CD2.NnsExitCheck = True
        Me.txt仕入単品CD2.NnsFormat = ""
        Me.txt仕入単品CD2.NnsMaxByte = 14
        Me.txt仕入単品CD2.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt仕入単品CD2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入単品CD2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Edit
        Me.txt仕入単品CD2.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt仕入単品CD2.NnsNextFocus = True
        Me.txt仕入単品CD2.NnsOnlyChar = ""
        Me.txt仕入単品CD2.NnsSelAll = True
        Me.txt仕入単品CD2.Nnsﾏｲﾅｽ = False
        Me.txt仕入単品CD2.Size = New System.Drawing.Size(116, 22)
        Me.txt仕入単品CD2.TabIndex = 401
        Me.txt仕入単品CD2.Tag = "29"
        Me.txt仕入単品CD2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税率3_1_原価
        '
        Me.lbl税率3_1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率3_1_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率3_1_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl税率3_1_原価.Location = New System.Drawing.Point(736, 254)
        Me.lbl税率3_1_原価.Name = "lbl税率3_1_原価"
        Me.lbl税率3_1_原価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率3_1_原価.TabIndex = 400
        Me.lbl税率3_1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称3_1_原価
        '
        Me.lbl税分類名称3_1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称3_1_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称3_1_原価.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl税分類名称3_1_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl税分類名称3_1_原価.Location = New System.Drawing.Point(622, 254)
        Me.lbl税分類名称3_1_原価.Name = "lbl税分類名称3_1_原価"
        Me.lbl税分類名称3_1_原価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称3_1_原価.TabIndex = 399
        Me.lbl税分類名称3_1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl税率3_原価
        '
        Me.lbl税率3_原価.BackColor = System.Drawing.Color.Transparent
        Me.lbl税率3_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率3_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率3_原価.Location = New System.Drawing.Point(736, 215)
        Me.lbl税率3_原価.Name = "lbl税率3_原価"
        Me.lbl税率3_原価.Size = New System.Drawing.Size(59, 39)
        Me.lbl税率3_原価.TabIndex = 398
        Me.lbl税率3_原価.Text = "税率"
        Me.lbl税率3_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類名称3_原価
        '
        Me.lbl税分類名称3_原価.BackColor = System.Drawing.Color.Transparent
        Me.lbl税分類名称3_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称3_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称3_原価.Location = New System.Drawing.Point(622, 215)
        Me.lbl税分類名称3_原価.Name = "lbl税分類名称3_原価"
        Me.lbl税分類名称3_原価.Size = New System.Drawing.Size(112, 39)
        Me.lbl税分類名称3_原価.TabIndex = 397
        Me.lbl税分類名称3_原価.Text = "税分類名称"
        Me.lbl税分類名称3_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類3_原価
        '
        Me.lbl税分類3_原価.BackColor = System.Drawing.Color.Transparent
        Me.lbl税分類3_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類3_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類3_原価.Location = New System.Drawing.Point(552, 215)
        Me.lbl税分類3_原価.Name = "lbl税分類3_原価"
        Me.lbl税分類3_原価.Size = New System.Drawing.Size(68, 39)
        Me.lbl税分類3_原価.TabIndex = 396
        Me.lbl税分類3_原価.Text = "税分類コード"
        Me.lbl税分類3_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt税分類3_1_原価
        '
        Me.txt税分類3_1_原価.AcceptsReturn = True
        Me.txt税分類3_1_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類3_1_原価.HideSelection = False
        Me.txt税分類3_1_原価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税分類3_1_原価.Location = New System.Drawing.Point(552, 254)
        Me.txt税分類3_1_原価.MaxLength = 14
        Me.txt税分類3_1_原価.Name = "txt税分類3_1_原価"
        Me.txt税分類3_1_原価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.TypeSuuji
        Me.txt税分類3_1_原価.NnsDecimal = 0
        Me.txt税分類3_1_原価.NnsDefault = "0"
        Me.txt税分類3_1_原価.NnsErrValue = False
        Me.txt税分類3_1_原価.NnsExitCheck = True
        Me.txt税分類3_1_原価.NnsFormat = ""
        Me.txt税分類3_1_原価.NnsMaxByte = 14
        Me.txt税分類3_1_原価.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt税分類3_1_原価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税分類3_1_原価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Edit
        Me.txt税分類3_1_原価.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt税分類3_1_原価.NnsNextFocus = True
        Me.txt税分類3_1_原価.NnsOnlyChar = ""
        Me.txt税分類3_1_原価.NnsSelAll = True
        Me.txt税分類3_1_原価.Nnsﾏｲﾅｽ = False
        Me.txt税分類3_1_原価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類3_1_原価.TabIndex = 395
        Me.txt税分類3_1_原価.Tag = "0"
        Me.txt税分類3_1_原価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税抜原価3
        '
        Me.lbl税抜原価3.BackColor = System.Drawing.Color.Transparent
        Me.lbl税抜原価3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税抜原価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税抜原価3.Location = New System.Drawing.Point(885, 215)
        Me.lbl税抜原価3.Name = "lbl税抜原価3"
        Me.lbl税抜原価3.Size = New System.Drawing.Size(86, 39)
        Me.lbl税抜原価3.TabIndex = 394
        Me.lbl税抜原価3.Text = "原単価" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（税抜）"
        Me.lbl税抜原価3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税込原価3
        '
        Me.lbl税込原価3.BackColor = System.Drawing.Color.Transparent
        Me.lbl税込原価3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税込原価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込原価3.Location = New System.Drawing.Point(797, 215)
        Me.lbl税込原価3.Name = "lbl税込原価3"
        Me.lbl税込原価3.Size = New System.Drawing.Size(86, 39)
        Me.lbl税込原価3.TabIndex = 393
        Me.lbl税込原価3.Text = "原単価" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（税込）"
        Me.lbl税込原価3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt税抜原価3_1
        '
        Me.txt税抜原価3_1.AcceptsReturn = True
        Me.txt税抜原価3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜原価3_1.HideSelection = False
        Me.txt税抜原価3_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜原価3_1.Location = New System.Drawing.Point(885, 254)
        Me.txt税抜原価3_1.MaxLength = 16
        Me.txt税抜原価3_1.Name = "txt税抜原価3_1"
        Me.txt税抜原価3_1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.TypeSuuji
        Me.txt税抜原価3_1.NnsDecimal = 2
        Me.txt税抜原価3_1.NnsDefault = "0"
        Me.txt税抜原価3_1.NnsErrValue = False
        Me.txt税抜原価3_1.NnsExitCheck = True
        Me.txt税抜原価3_1.NnsFormat = "#,##0.00"
        Me.txt税抜原価3_1.NnsMaxByte = F検索
        Me.txt税抜原価3_1.NnsMaxValue = New Decimal(New Integer() {1215752191, F商品参照, 0, 131072})
        Me.txt税抜原価3_1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜原価3_1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Edit
        Me.txt税抜原価3_1.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税抜原価3_1.NnsNextFocus = True
        Me.txt税抜原価3_1.NnsOnlyChar = ""
        Me.txt税抜原価3_1.NnsSelAll = True
        Me.txt税抜原価3_1.Nnsﾏｲﾅｽ = False
        Me.txt税抜原価3_1.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜原価3_1.TabIndex = 391
        Me.txt税抜原価3_1.Tag = "37"
        Me.txt税抜原価3_1.Text = "12,345,678"
        Me.txt税抜原価3_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込原価3_1
        '
        Me.txt税込原価3_1.AcceptsReturn = True
        Me.txt税込原価3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込原価3_1.HideSelection = False
        Me.txt税込原価3_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込原価3_1.Location = New System.Drawing.Point(797, 254)
        Me.txt税込原価3_1.MaxLength = 16
        Me.txt税込原価3_1.Name = "txt税込原価3_1"
        Me.txt税込原価3_1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.TypeSuuji
        Me.txt税込原価3_1.NnsDecimal = 2
        Me.txt税込原価3_1.NnsDefault = "0"
        Me.txt税込原価3_1.NnsErrValue = False
        Me.txt税込原価3_1.NnsExitCheck = True
        Me.txt税込原価3_1.NnsFormat = "#,##0.00"
        Me.txt税込原価3_1.NnsMaxByte = F検索
        Me.txt税込原価3_1.NnsMaxValue = New Decimal(New Integer() {1215752191, F商品参照, 0, 131072})
        Me.txt税込原価3_1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込原価3_1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Edit
        Me.txt税込原価3_1.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込原価3_1.NnsNextFocus = True
        Me.txt税込原価3_1.NnsOnlyChar = ""
        Me.txt税込原価3_1.NnsSelAll = True
        Me.txt税込原価3_1.Nnsﾏｲﾅｽ = False
        Me.txt税込原価3_1.Size = New System.Drawing.Size(86, 22)
        Me.txt税込原価3_1.TabIndex = 392
        Me.txt税込原価3_1.Tag = "36"
        Me.txt税込原価3_1.Text = "12,345,678"
        Me.txt税込原価3_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税率3_1_売価
        '
        Me.lbl税率3_1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率3_1_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率3_1_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl税率3_1_売価.Location = New System.Drawing.Point(311, 254)
        Me.lbl税率3_1_売価.Name = "lbl税率3_1_売価"
        Me.lbl税率3_1_売価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率3_1_売価.TabIndex = 390
        Me.lbl税率3_1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称3_1_売価
        '
        Me.lbl税分類名称3_1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称3_1_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称3_1_売価.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl税分類名称3_1_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl税分類名称3_1_売価.Location = New System.Drawing.Point(197, 254)
        Me.lbl税分類名称3_1_売価.Name = "lbl税分類名称3_1_売価"
        Me.lbl税分類名称3_1_売価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称3_1_売価.TabIndex = 389
        Me.lbl税分類名称3_1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl税率3_売価
        '
        Me.lbl税率3_売価.BackColor = System.Drawing.Color.Transparent
        Me.lbl税率3_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率3_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率3_売価.Location = New System.Drawing.Point(311, 215)
        Me.lbl税率3_売価.Name = "lbl税率3_売価"
        Me.lbl税率3_売価.Size = New System.Drawing.Size(59, 39)
        Me.lbl税率3_売価.TabIndex = 388
        Me.lbl税率3_売価.Text = "税率"
        Me.lbl税率3_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt税分類3_1_売価
        '
        Me.txt税分類3_1_売価.AcceptsReturn = True
        Me.txt税分類3_1_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類3_1_売価.HideSelection = False
        Me.txt税分類3_1_売価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税分類3_1_売価.Location = New System.Drawing.Point(127, 254)
        Me.txt税分類3_1_売価.MaxLength = 14
        Me.txt税分類3_1_売価.Name = "txt税分類3_1_売価"
        Me.txt税分類3_1_売価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.TypeSuuji
        Me.txt税分類3_1_売価.NnsDecimal = 0
        Me.txt税分類3_1_売価.NnsDefault = "0"
        Me.txt税分類3_1_売価.NnsErrValue = False
        Me.txt税分類3_1_売価.NnsExitCheck = True
        Me.txt税分類3_1_売価.NnsFormat = ""
        Me.txt税分類3_1_売価.NnsMaxByte = 3
        Me.txt税分類3_1_売価.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt税分類3_1_売価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税分類3_1_売価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Edit
        Me.txt税分類3_1_売価.NnsMsg = "入力は 0-999 です。"
        Me.txt税分類3_1_売価.NnsNextFocus = True
        Me.txt税分類3_1_売価.NnsOnlyChar = ""
        Me.txt税分類3_1_売価.NnsSelAll = True
        Me.txt税分類3_1_売価.Nnsﾏｲﾅｽ = False
        Me.txt税分類3_1_売価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類3_1_売価.TabIndex = 381
        Me.txt税分類3_1_売価.Tag = "0"
        Me.txt税分類3_1_売価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税分類名称3_売価
        '
        Me.lbl税分類名称3_売価.BackColor = System.Drawing.Color.Transparent
        Me.lbl税分類名称3_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称3_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称3_売価.Location = New System.Drawing.Point(197, 215)
        Me.lbl税分類名称3_売価.Name = "lbl税分類名称3_売価"
        Me.lbl税分類名称3_売価.Size = New System.Drawing.Size(112, 39)
        Me.lbl税分類名称3_売価.TabIndex = 387
        Me.lbl税分類名称3_売価.Text = "税分類名称"
        Me.lbl税分類名称3_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類3_売価
        '
        Me.lbl税分類3_売価.BackColor = System.Drawing.Color.Transparent
        Me.lbl税分類3_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類3_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類3_売価.Location = New System.Drawing.Point(127, 215)
        Me.lbl税分類3_売価.Name = "lbl税分類3_売価"
        Me.lbl税分類3_売価.Size = New System.Drawing.Size(68, 39)
        Me.lbl税分類3_売価.TabIndex = 386
        Me.lbl税分類3_売価.Text = "税分類コード"
        Me.lbl税分類3_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税抜売単価3
        '
        Me.lbl税抜売単価3.BackColor = System.Drawing.Color.Transparent
        Me.lbl税抜売単価3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税抜売単価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税抜売単価3.Location = New System.Drawing.Point(460, 215)
        Me.lbl税抜売単価3.Name = "lbl税抜売単価3"
        Me.lbl税抜売単価3.Size = New System.Drawing.Size(86, 39)
        Me.lbl税抜売単価3.TabIndex = 385
        Me.lbl税抜売単価3.Text = "売単価" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（税抜）"
        Me.lbl税抜売単価3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税込売単価3
        '
        Me.lbl税込売単価3.BackColor = System.Drawing.Color.Transparent
        Me.lbl税込売単価3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税込売単価3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込売単価3.Location = New System.Drawing.Point(372, 215)
        Me.lbl税込売単価3.Name = "lbl税込売単価3"
        Me.lbl税込売単価3.Size = New System.Drawing.Size(86, 39)
        Me.lbl税込売単価3.TabIndex = 384
        Me.lbl税込売単価3.Text = "売単価" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（税込）"
        Me.lbl税込売単価3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt税抜売価3_1
        '
        Me.txt税抜売価3_1.AcceptsReturn = True
        Me.txt税抜売価3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売価3_1.HideSelection = False
        Me.txt税抜売価3_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売価3_1.Location = New System.Drawing.Point(460, 254)
        Me.txt税抜売価3_1.MaxLength = 16
        Me.txt税抜売価3_1.Name = "txt税抜売価3_1"
        Me.txt税抜売価3_1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.TypeSuuji
        Me.txt税抜売価3_1.NnsDecimal = 0
        Me.txt税抜売価3_1.NnsDefault = "0"
        Me.txt税抜売価3_1.NnsErrValue = False
        Me.txt税抜売価3_1.NnsExitCheck = True
        Me.txt税抜売価3_1.NnsFormat = "#,##0"
        Me.txt税抜売価3_1.NnsMaxByte = 9
        Me.txt税抜売価3_1.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜売価3_1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜売価3_1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Edit
        Me.txt税抜売価3_1.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売価3_1.NnsNextFocus = True
        Me.txt税抜売価3_1.NnsOnlyChar = ""
        Me.txt税抜売価3_1.NnsSelAll = True
        Me.txt税抜売価3_1.Nnsﾏｲﾅｽ = False
        Me.txt税抜売価3_1.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜売価3_1.TabIndex = 382
        Me.txt税抜売価3_1.Tag = ""
        Me.txt税抜売価3_1.Text = "12,345,678"
        Me.txt税抜売価3_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売価3_1
        '
        Me.txt税込売価3_1.AcceptsReturn = True
        Me.txt税込売価3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売価3_1.HideSelection = False
        Me.txt税込売価3_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売価3_1.Location = New System.Drawing.Point(372, 254)
        Me.txt税込売価3_1.MaxLength = F検索
        Me.txt税込売価3_1.Name = "txt税込売価3_1"
        Me.txt税込売価3_1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.TypeSuuji
        Me.txt税込売価3_1.NnsDecimal = 0
        Me.txt税込売価3_1.NnsDefault = "0"
        Me.txt税込売価3_1.NnsErrValue = False
        Me.txt税込売価3_1.NnsExitCheck = True
        Me.txt税込売価3_1.NnsFormat = "#,##0"
        Me.txt税込売価3_1.NnsMaxByte = 9
        Me.txt税込売価3_1.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税込売価3_1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売価3_1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Edit
        Me.txt税込売価3_1.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税込売価3_1.NnsNextFocus = True
        Me.txt税込売価3_1.NnsOnlyChar = ""
        Me.txt税込売価3_1.NnsSelAll = True
        Me.txt税込売価3_1.Nnsﾏｲﾅｽ = False
        Me.txt税込売価3_1.Size = New System.Drawing.Size(86, 22)
        Me.txt税込売価3_1.TabIndex = 383
        Me.txt税込売価3_1.Tag = ""
        Me.txt税込売価3_1.Text = "12,345,678"
        Me.txt税込売価3_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税率3_2_売価
        '
        Me.lbl税率3_2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率3_2_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率3_2_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl税率3_2_売価.Location = New System.Drawing.Point(311, 276)
        Me.lbl税率3_2_売価.Name = "lbl税率3_2_売価"
        Me.lbl税率3_2_売価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率3_2_売価.TabIndex = 380
        Me.lbl税率3_2_売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称3_2_売価
        '
        Me.lbl税分類名称3_2_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称3_2_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称3_2_売価.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lbl税分類名称3_2_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl税分類名称3_2_売価.Location = New System.Drawing.Point(197, 276)
        Me.lbl税分類名称3_2_売価.Name = "lbl税分類名称3_2_売価"
        Me.lbl税分類名称3_2_売価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称3_2_売価.TabIndex = 379
        Me.lbl税分類名称3_2_売価.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt税分類3_2_売価
        '
        Me.txt税分類3_2_売価.AcceptsReturn = True
        Me.txt税分類3_2_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類3_2_売価.HideSelection = False
        Me.txt税分類3_2_売価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税分類3_2_売価.Location = New System.Drawing.Point(127, 276)
        Me.txt税分類3_2_売価.MaxLength = 14
        Me.txt税分類3_2_売価.Name = "txt税分類3_2_売価"
        Me.txt税分類3_2_売価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.TypeSuuji
        Me.txt税分類3_2_売価.NnsDecimal = 0
        Me.txt税分類3_2_売価.NnsDefault = "0"
        Me.txt税分類3_2_売価.NnsErrValue = False
        Me.txt税分類3_2_売価.NnsExitCheck = True
        Me.txt税分類3_2_売価.NnsFormat = ""
        Me.txt税分類3_2_売価.NnsMaxByte = 14
        Me.txt税分類3_2_売価.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt税分類3_2_売価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税分類3_2_売価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Edit
        Me.txt税分類3_2_売価.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt税分類3_2_売価.NnsNextFocus = True
        Me.txt税分類3_2_売価.NnsOnlyChar = ""
        Me.txt税分類3_2_売価.NnsSelAll = True
        Me.txt税分類3_2_売価.Nnsﾏｲﾅｽ = False
        Me.txt税分類3_2_売価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類3_2_売価.TabIndex = 376
        Me.txt税分類3_2_売価.Tag = "0"
        Me.txt税分類3_2_売価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税抜売価3_2
        '
        Me.txt税抜売価3_2.AcceptsReturn = True
        Me.txt税抜売価3_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜売価3_2.HideSelection = False
        Me.txt税抜売価3_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜売価3_2.Location = New System.Drawing.Point(460, 276)
        Me.txt税抜売価3_2.MaxLength = 16
        Me.txt税抜売価3_2.Name = "txt税抜売価3_2"
        Me.txt税抜売価3_2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.TypeSuuji
        Me.txt税抜売価3_2.NnsDecimal = 0
        Me.txt税抜売価3_2.NnsDefault = "0"
        Me.txt税抜売価3_2.NnsErrValue = False
        Me.txt税抜売価3_2.NnsExitCheck = True
        Me.txt税抜売価3_2.NnsFormat = "#,##0"
        Me.txt税抜売価3_2.NnsMaxByte = 9
        Me.txt税抜売価3_2.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt税抜売価3_2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜売価3_2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Edit
        Me.txt税抜売価3_2.NnsMsg = "入力は 0-999999999 です。"
        Me.txt税抜売価3_2.NnsNextFocus = True
        Me.txt税抜売価3_2.NnsOnlyChar = ""
        Me.txt税抜売価3_2.NnsSelAll = True
        Me.txt税抜売価3_2.Nnsﾏｲﾅｽ = False
        Me.txt税抜売価3_2.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜売価3_2.TabIndex = 377
        Me.txt税抜売価3_2.Tag = "1059"
        Me.txt税抜売価3_2.Text = "12,345,678"
        Me.txt税抜売価3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込売価3_2
        '
        Me.txt税込売価3_2.AcceptsReturn = True
        Me.txt税込売価3_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込売価3_2.HideSelection = False
        Me.txt税込売価3_2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込売価3_2.Location = New System.Drawing.Point(372, 276)
        Me.txt税込売価3_2.MaxLength = F検索
        Me.txt税込売価3_2.Name = "txt税込売価3_2"
        Me.txt税込売価3_2.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.TypeSuuji
        Me.txt税込売価3_2.NnsDecimal = 0
        Me.txt税込売価3_2.NnsDefault = "0"
        Me.txt税込売価3_2.NnsErrValue = False
        Me.txt税込売価3_2.NnsExitCheck = True
        Me.txt税込売価3_2.NnsFormat = "#,##0"
        Me.txt税込売価3_2.NnsMaxByte = 8
        Me.txt税込売価3_2.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt税込売価3_2.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込売価3_2.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.Edit
        Me.txt税込売価3_2.NnsMsg = "入力は 0-99999999 です。"
        Me.txt税込売価3_2.NnsNextFocus = True
        Me.txt税込売価3_2.NnsOnlyChar = ""

    End Sub

End Class
