Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()


        '
        'txt商品
        '
        Me.txt商品.AcceptsReturn = True
        Me.txt商品.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt商品.HideSelection = False
        Me.txt商品.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt商品.Location = New System.Drawing.Point(112, 52)
        Me.txt商品.MaxLength = 14
        Me.txt商品.Name = "txt商品"
        Me.txt商品.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.HANKAKU_SUJI
        Me.txt商品.NnsDecimal = 0
        Me.txt商品.NnsDefault = ""
        Me.txt商品.NnsErrValue = False
        Me.txt商品.NnsExitCheck = True
        Me.txt商品.NnsFormat = ""
        Me.txt商品.NnsMaxByte = 14
        Me.txt商品.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt商品.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt商品.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMERIC
        Me.txt商品.NnsMsg = "入力は 1-99999999999999 です。"
        Me.txt商品.NnsNextFocus = True
        Me.txt商品.NnsOnlyChar = ""
        Me.txt商品.NnsSelAll = True
        Me.txt商品.Nnsﾏｲﾅｽ = False
        Me.txt商品.Size = New System.Drawing.Size(116, 22)
        Me.txt商品.TabIndex = 2
        Me.txt商品.Tag = "3"
        Me.txt商品.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl商品
        '
        Me.lbl商品.BackColor = System.Drawing.Color.Transparent
        Me.lbl商品.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl商品.Location = New System.Drawing.Point(F実行, 54)
        Me.lbl商品.Name = "lbl商品"
        Me.lbl商品.Size = New System.Drawing.Size(100, 22)
        Me.lbl商品.TabIndex = 47
        Me.lbl商品.Text = "商品コード:"
        Me.lbl商品.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl店舗名
        '
        Me.lbl店舗名.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl店舗名.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl店舗名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗名.Location = New System.Drawing.Point(158, 24)
        Me.lbl店舗名.Name = "lbl店舗名"
        Me.lbl店舗名.Size = New System.Drawing.Size(272, 22)
        Me.lbl店舗名.TabIndex = 54
        Me.lbl店舗名.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt店舗
        '
        Me.txt店舗.AcceptsReturn = True
        Me.txt店舗.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt店舗.HideSelection = False
        Me.txt店舗.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt店舗.Location = New System.Drawing.Point(112, 24)
        Me.txt店舗.Name = "txt店舗"
        Me.txt店舗.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.HANKAKU_SUJI
        Me.txt店舗.NnsDecimal = 0
        Me.txt店舗.NnsDefault = ""
        Me.txt店舗.NnsErrValue = False
        Me.txt店舗.NnsExitCheck = True
        Me.txt店舗.NnsFormat = ""
        Me.txt店舗.NnsMaxByte = 5
        Me.txt店舗.NnsMaxValue = New Decimal(New Integer() {99998, 0, 0, 0})
        Me.txt店舗.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt店舗.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMERIC
        Me.txt店舗.NnsMsg = "入力は 1-99998 です。"
        Me.txt店舗.NnsNextFocus = True
        Me.txt店舗.NnsOnlyChar = ""
        Me.txt店舗.NnsSelAll = True
        Me.txt店舗.Nnsﾏｲﾅｽ = False
        Me.txt店舗.Size = New System.Drawing.Size(44, 22)
        Me.txt店舗.TabIndex = 1
        Me.txt店舗.Tag = "2"
        Me.txt店舗.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl店舗
        '
        Me.lbl店舗.BackColor = System.Drawing.Color.Transparent
        Me.lbl店舗.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl店舗.Location = New System.Drawing.Point(F店舗, 25)
        Me.lbl店舗.Name = "lbl店舗"
        Me.lbl店舗.Size = New System.Drawing.Size(100, 22)
        Me.lbl店舗.TabIndex = 51
        Me.lbl店舗.Text = "店舗コード:"
        Me.lbl店舗.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl処理区分
        '
        Me.lbl処理区分.BackColor = System.Drawing.Color.LightGreen
        Me.lbl処理区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl処理区分.Location = New System.Drawing.Point(1, 56)
        Me.lbl処理区分.Name = "lbl処理区分"
        Me.lbl処理区分.Size = New System.Drawing.Size(230, 32)
        Me.lbl処理区分.TabIndex = 2
        '
        'CntHP
        '
        Me.CntHP.Location = New System.Drawing.Point(0, -4)
        Me.CntHP.Name = "CntHP"
        Me.CntHP.Size = New System.Drawing.Size(1012, 96)
        Me.CntHP.TabIndex = 6
        Me.CntHP.TabStop = False
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(0, 616)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(1012, 100)
        Me.CntFP.TabIndex = 7
        Me.CntFP.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(746, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(159, 22)
        Me.Label5.TabIndex = 100
        Me.Label5.Text = "0-継続　1-打切り  2-定番"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt発注継続フラグ
        '
        Me.txt発注継続フラグ.AcceptsReturn = True
        Me.txt発注継続フラグ.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt発注継続フラグ.HideSelection = False
        Me.txt発注継続フラグ.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt発注継続フラグ.Location = New System.Drawing.Point(650, 104)
        Me.txt発注継続フラグ.MaxLength = 1
        Me.txt発注継続フラグ.Name = "txt発注継続フラグ"
        Me.txt発注継続フラグ.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.HANKAKU_SUJI
        Me.txt発注継続フラグ.NnsDecimal = 0
        Me.txt発注継続フラグ.NnsDefault = "0"
        Me.txt発注継続フラグ.NnsErrValue = False
        Me.txt発注継続フラグ.NnsExitCheck = True
        Me.txt発注継続フラグ.NnsFormat = ""
        Me.txt発注継続フラグ.NnsMaxByte = 1
        Me.txt発注継続フラグ.NnsMaxValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.txt発注継続フラグ.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt発注継続フラグ.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMERIC
        Me.txt発注継続フラグ.NnsMsg = "入力は 0,1 ,2です。"
        Me.txt発注継続フラグ.NnsNextFocus = True
        Me.txt発注継続フラグ.NnsOnlyChar = ""
        Me.txt発注継続フラグ.NnsSelAll = True
        Me.txt発注継続フラグ.Nnsﾏｲﾅｽ = False
        Me.txt発注継続フラグ.Size = New System.Drawing.Size(90, 22)
        Me.txt発注継続フラグ.TabIndex = 98
        Me.txt発注継続フラグ.Tag = "54"
        Me.txt発注継続フラグ.Text = "0"
        Me.txt発注継続フラグ.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl発注継続フラグ
        '
        Me.lbl発注継続フラグ.BackColor = System.Drawing.Color.Transparent
        Me.lbl発注継続フラグ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl発注継続フラグ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl発注継続フラグ.Location = New System.Drawing.Point(492, 104)
        Me.lbl発注継続フラグ.Name = "lbl発注継続フラグ"
        Me.lbl発注継続フラグ.Size = New System.Drawing.Size(152, 22)
        Me.lbl発注継続フラグ.TabIndex = 99
        Me.lbl発注継続フラグ.Text = "発注継続フラグ:"
        Me.lbl発注継続フラグ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmH1210NE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1013, 713)
        Me.ControlBox = False
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.lbl処理区分)
        Me.Controls.Add(Me.Tab商品)
        Me.Controls.Add(Me.CntHP)
        Me.Controls.Add(Me.FrmKey)
        Me.KeyPreview = True
        Me.Name = "FrmH1210NE"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "H1210MT 商品マスターメンテナンス"
        Me.Tab商品.ResumeLayout(False)
        Me.tabメイン.ResumeLayout(False)
        Me.tabメイン.PerformLayout()
        Me.PnlMulti_1.ResumeLayout(False)
        Me.PnlMulti_1.PerformLayout()
        Me.PnlMulti_0.ResumeLayout(False)
        Me.PnlMulti_0.PerformLayout()
        Me.Tab価格設定.ResumeLayout(False)
        Me.Tab価格設定.PerformLayout()
        Me.Tab売価.ResumeLayout(False)
        Me.Tab売価.PerformLayout()
        Me.PnlSYCAST.ResumeLayout(False)
        Me.PnlSYCAST.PerformLayout()
        CType(Me.Mrs売価, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab発注.ResumeLayout(False)
        Me.tab発注.PerformLayout()
        Me.tabセット物.ResumeLayout(False)
        Me.tabセット物.PerformLayout()
        CType(Me.Mrsセット物一覧, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabその他.ResumeLayout(False)
        Me.tabその他.PerformLayout()
        Me.Tab顧客売価.ResumeLayout(False)
        Me.Tab顧客売価.PerformLayout()
        Me.FrmKey.ResumeLayout(False)
        Me.FrmKey.PerformLayout()
        CType(Me.PicImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
