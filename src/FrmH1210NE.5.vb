' Handles keyboard, function-key and tab navigation for a product maintenance form, plus a few
' lookups the form needs. KeyDown converts F1–F24 into key numbers and passes them to the CntFP
' panel, which raises cntFkey_Down; that handler dispatches each number to close, reset, mode
' switching, lookup dialogs, execution, store selection or JAN generation. The processing mode in
' mint処理区分 (0–3) is applied by sub処理区分画面設定, which sets colors, the mode label and which Fkey flags
' are on, then pushes them to the panel. Focus moves are preceded by setting mblnChk_Cancel so the
' next field check is skipped, and mblnERR_On carries a failed check from one handler to the next.
Imports GrapeCity.Win.MultiRow
Imports H1299MT

Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    '画面間引き数

    '   一般にMembers変数に 有効：True 無効：Falseを登録し
    '   通常CHECKの処理の有効：True 無効：Falseがこの変数をみて処理する
    '   (1 データ検索 
    '   (2 実行処理   
    '   (3 初期化( F4 )
    '   (4 画面の移動 ( F1 2 7 8 D U ) 
    'サブルーチン終了宣言関数
    Private Sub frmH1210MT_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The 担当者, level and last CSV path are copied into the Xml settings before psb共通終了 runs,
        ' so that call sees the values chosen during this session.
        gobjCommDB.Xml初期設定.Xml担当者 = glngIni担当者.ToString
        ' Format with "0" writes the level as plain digits, e.g. 3 becomes "3".
        gobjCommDB.Xml初期設定.Xml担当Level = Format(ModH1210NE_Main.gintIni担当Level, "0")
        gobjCommDB.Xml初期設定.XmlCSV_WRITE_PATHLast = gstrIniCSV_WRITE_PATHLast
        gobjCommDB.psb共通終了()

        '個別追加分
        Me.gintInTenpo = -1
        ' Together with gintInTenpo set to -1 above, clears the JAN and the caller name once the
        ' form has closed.
        Me.glngInJan = 0
        Me.mstrCalled = ""
    End Sub

    'â””───────────────────────────────────┘
    '【 機能 】F-1...F-24キー機能設定処理
    '【機能説明】
    '■FUNCTIONキーの設定をおこなう
    'â””───────────────────────────────────┘
    '画面のFunctionキーの設定
    Private Sub subFkey_Function()
        Dim i As Integer

        ' Copies the enabled flag of every one of the 24 keys from Fkey into the panel; any change
        ' to Fkey is shown only after this routine runs.
        For i = 1 To 24
            CntFP.mcntFPintF_FUNC(i) = Fkey(i)
        Next i
        ' Display mode 1 is the normal key page; KeyDown switches to mode 2 while Shift is held
        ' and KeyUp returns to 1.
        CntFP.cntsubFP_Disp(1)
    End Sub

    Private Sub FrmH1210MT_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim intI As Integer

        ' Cleared on every key press; it becomes True only when Enter is pressed outside txt商品.
        Me.mblnReturn = False

        '> SHIFT
        If Not e.KeyCode = Keys.ShiftKey Then
            '-->ファンクションキー表示
        Else
            CntFP.cntsubFP_Disp(2)
        End If

        'ファンクションキーが押された
        If (e.KeyCode >= 112) And (e.KeyCode <= 135) Then
            ' Key codes 112–135 are F1–F24, so subtracting 111 gives the key number, e.g. F5 (116)
            ' gives 5. Keys 1, 3, 5, 6 and 7 turn off NnsExitCheckSh so the current text box's
            ' exit check is skipped; every other key first moves focus to CntFP so the current
            ' field is left before the key is processed.
            Select Case e.KeyCode - 111
                Case 1, 3, 5, 6, 7
                    NnsTextBox.NnsTextBox.NnsExitCheckSh = False
                Case Else
                    CntFP.Focus()
            End Select
            CntFP.cntFkey_Down_Chk(e.KeyCode - 111)
            ' The exit check is switched back on after the panel has handled the key, whichever
            ' branch ran.
            NnsTextBox.NnsTextBox.NnsExitCheckSh = True
            e.Handled = True

            'ファンクションキー以外が押された
        ElseIf e.KeyCode = Keys.Home Then
            ' The active control's Tag is used as the index into mudt項目Data, so Home and End need
            ' a control with a numeric Tag and act only when that item's mintHome is above 0.
            intI = Me.ActiveControl.Tag
            If mudt項目Data(intI).mintHome > 0 Then
                subHome_Key_Down(intI)
            End If
        ElseIf e.KeyCode = Keys.End Then
            intI = Me.ActiveControl.Tag
            If mudt項目Data(intI).mintHome > 0 Then
                Call SubEnd_Key_Down(intI)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Arrow moves set mblnChk_Cancel so the field being left skips its check; Up selects
            ' the previous tab stop and Down the next, both wrapping.
            Me.mblnChk_Cancel = True
            Me.SelectNextControl(Me.ActiveControl, False, True, True, True)
        ElseIf e.KeyCode = Keys.Down Then
            mblnChk_Cancel = True
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        ElseIf e.KeyCode = Keys.PageUp Then
            ' PageUp goes to txt店舗, or to the control after it when it is disabled; PageDown
            ' selects the control before txt店舗 in tab order, wrapping around.
            If txt店舗.Enabled Then
                mblnChk_Cancel = True
                txt店舗.Focus()
            Else
                mblnChk_Cancel = True
                Me.SelectNextControl(txt店舗, True, True, True, True)
            End If

        ElseIf e.KeyCode = Keys.PageDown Then
            mblnChk_Cancel = True
            Me.SelectNextControl(txt店舗, False, True, True, True)
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter in txt商品 runs its LostFocus logic in place, so the product code is processed
            ' without leaving the field.
            If Me.ActiveControl.Name = "txt商品" Then
                Call txt商品_LostFocus(Me.ActiveControl, e)
            Else
                Me.mblnReturn = True
            End If
        End If
    End Sub

    Private Sub FrmH1210MT_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        '> SHIFT
        If e.KeyCode = Keys.ShiftKey Then
            CntFP.cntsubFP_Disp(1)
        ElseIf e.KeyCode = Keys.Tab Then
            ' Releasing Tab inside txt商品 moves focus to the function-key panel.
            If Me.ActiveControl.Name = "txt商品" Then
                CntFP.Focus()
            End If
        End If

        ' Every key-up is marked handled, not only Shift and Tab.
        e.Handled = True
    End Sub

    'â””───────────────────────────────────┘
    '【 機能 】F-1...F-12キー機能設定処理
    '【機能説明】
    '■FUNCTIONキーの設定をおこなう　
    'â””───────────────────────────────────┘
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        Dim blnSelect_CheckSh As Boolean

        blnSelect_CheckSh = False

        '複数回選択されているのを解除（これを実行処理on/offに使用するため）
        Fkey(2) = False

        ' F2 is disabled and the panel redrawn before every dispatch; case 2 and mode 1 in
        ' sub処理区分画面設定 are the places here that turn it back on.
        Call subFkey_Function()

        '選択されたファンクションキーを調べる
        Select Case e
            Case 1
                Me.Close()
            Case 3
                ' F3 puts the default store back, reinitialises the screen and reopens txt店舗 for
                ' input with its text selected.
                txt店舗.Text = Format(ModH1210NE_Main.gintIni店舗, "#0")
                Call sub画面初期化()
                txt店舗.ReadOnly = False
                txt店舗.Enabled = True
                '店設定時の対応
                txt店舗.Focus()
                txt店舗.SelectAll()
            Case 13
                Me.mblnChk_Cancel = True
                ' Key 13 jumps to item 0 through the Home routine, with the field check
                ' suppressed.
                subHome_Key_Down(0)
            Case 4
                Call subLabelPrint()
            Case 5
                ' Keys 5, 6, 7 and 8 select modes 0, 1, 2 and 3, and each reapplies the screen
                ' through sub処理区分画面設定.
                mint処理区分 = 0
                Call sub処理区分画面設定()
            Case 6
                mint処理区分 = 1
                Call sub処理区分画面設定()
            Case 7
                mint処理区分 = 2
                Call sub処理区分画面設定()
            Case 8
                'パスワード確認
                If gintPassWord Then
                    ' A nonzero gintPassWord counts as True, so mode 3 then needs a matching
                    ' password; on mismatch the routine exits before the mode changes and before
                    ' the focus reset at the end.
                    Dim frmパス As New cls共通.mFrmPassWord
                    frmパス.ShowDialog()
                    If Not frmパス.mintPassWord = gintPassWord Then
                        MessageBox.Show("パスワードが違います", "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        frmパス.Dispose()
                        Exit Sub
                    End If
                    frmパス.Dispose()
                End If

                mint処理区分 = 3
                Call sub処理区分画面設定()

            Case 9
                Dim objSyohn As FrmSYOHN_Out.mFrmSYOHN_Out
                Dim objSyohn_H As FrmSYOHN_H_Out.mFrmSYOHN_H_Out
                Dim objsetmf As FrmSetmf_Out.mFrmSETMF_Out
                ' Select Case True takes the first matching tab: main or other tab opens the
                ' product dialog, the order tab the order dialog, the set tab the set dialog;
                ' other tabs open nothing.
                Select Case True
                    Case tab商品.SelectedTab Is tabメイン, tab商品.SelectedTab Is tabその他
                        objSyohn = New FrmSYOHN_Out.mFrmSYOHN_Out
                        With objSyohn
                            .mintSyohnTenpoLock = ModH1210NE_Main.gintSyohnTenpoLock
                            .mintInKaisya = gintIni会社
                            ' Val reads leading digits, so "12A" gives store 12 and text with no
                            ' leading digits gives 0.
                            .mintInTenpo = CInt(Val(txt店舗.Text))
                            .CommDB = gobjCommDB
                            .mblnIn有効 = gobjSyohn.mbln有効
                            .mblnIn有効_Syohn_H = gobjSyohn_h.mbln有効
                            .mintInMaster = F店舗
                            .mintInMode = 1
                            Me.mblnChk_Cancel = True
                            .ShowDialog()
                            objSyohn = Nothing
                        End With
                    Case tab商品.SelectedTab Is tab発注
                        objSyohn_H = New FrmSYOHN_H_Out.mFrmSYOHN_H_Out
                        With objSyohn_H
                            .mintInKaisya = gintIni会社
                            .mintInTenpo = CInt(Val(txt店舗.Text))
                            .CommDB = gobjCommDB
                            .mblnIn有効 = gobjSyohn_h.mbln有効
                            .mintInMaster = F検索
                            .mintInMode = 1
                            Me.mblnChk_Cancel = True
                            .mblnIn有効(2) = True
                            .mblnIn有効(3) = True
                            .ShowDialog()
                            objSyohn_H = Nothing
                        End With
                    Case tab商品.SelectedTab Is tabセット物
                        objsetmf = New FrmSetmf_Out.mFrmSETMF_Out
                        With objsetmf
                            .mintInKaisya = gintIni会社
                            ' Unlike the other two dialogs, the set dialog takes its store from
                            ' gintIni処理店舗 rather than txt店舗.
                            .mintInTenpo = gintIni処理店舗
                            .CommDB = gobjCommDB
                            .mblnIn有効 = gobjSetmf.mbln有効
                            .mintInMaster = F設定
                            .mintInMode = 1
                            Me.mblnChk_Cancel = True
                            .ShowDialog()
                            objsetmf = Nothing
                        End With
                End Select
            Case 17

            Case F検索
                subHome_Key_Down(3)
            Case F実行
                ' When the previous field check left mblnERR_On set, this press only clears it and
                ' returns, so execution happens on the next press.
                If mblnERR_On Then
                    mblnERR_On = False
                    e = 0
                    Exit Sub
                End If
                ' gblnCheckTaxPrice is cleared before Fnc実行処理; if execution fails with it set, the
                ' routine returns at once and leaves focus where it is.
                gblnCheckTaxPrice = False
                If Fnc実行処理() Then
                    ' Labels print only in mode 1 with chkUseLabel checked; after success the
                    ' screen is reset and txt店舗 is locked.
                    If chkUseLabel.Checked And mint処理区分 = 1 Then
                        Call subLabelPrint()
                    End If
                    Call sub画面初期化()
                    txt店舗.ReadOnly = True
                    txt店舗.Enabled = False
                ElseIf gblnCheckTaxPrice Then
                    mblnERR_On = False
                    e = 0
                    Exit Sub
                End If
            Case F店舗
                ' Opens the store selection for the range 0–99999, then passes the current store,
                ' or 0 when txt店舗 is empty, to Fncコピー先店舗数.
                With gobj店舗選択
                    .gobjcommDB = gobjCommDB
                    .mint店舗選択 = F店舗
                    .mstr名称 = "コピー先店舗"
                    .mintTenpo_S = 0
                    .mintTenpo_E = 99999
                    .gobjcommDB.mbln起動終了No_Log = True
                    .ShowDialog()
                    If txt店舗.Text = "" Then
                        Fncコピー先店舗数(0)
                    Else
                        Fncコピー先店舗数(CInt(txt店舗.Text))
                    End If
                End With
            Case 22
                ' Keys 22, 23, 21 and F明細変更 each call their routine and then restore the normal
                ' key page.
                Call Sub商品前回参照()
                CntFP.cntsubFP_Disp(1)
            Case 23
                Call Sub商品検索参照()
                CntFP.cntsubFP_Disp(1)
            Case F明細変更
                Call Sub商品データ再設定()
                CntFP.cntsubFP_Disp(1)
            Case 21
                Call Sub商品変更履歴()
                CntFP.cntsubFP_Disp(1)
            Case 2
                With gobjSyohn
                    .mintKaisya = gintIni会社
                    ' FncAuto_JAN_Get builds a code from gintJAN_Head; "#0" drops leading zeros,
                    ' and Subtxt商品_Lost then processes it as if the user had left the field.
                    txt商品.Text = Format(.FncAuto_JAN_Get(gintJAN_Head), "#0")
                End With
                Fkey(2) = False
                Call subFkey_Function()
                CntFP.cntsubFP_Disp(1)
                Call Subtxt商品_Lost()
                blnSelect_CheckSh = True
        End Select

        ' Common tail: suppress the check and return focus to txt店舗, or to the control after it
        ' when it is disabled.
        Me.mblnChk_Cancel = True
        '店設定時の対応
        If txt店舗.Enabled = True Then
            txt店舗.Focus()
        Else
            Me.SelectNextControl(txt店舗, True, True, True, True)
        End If

        e = 0

    End Sub

    Private Sub sub処理区分画面設定()

        ' Every mode starts with txtメーカー名 disabled; only mode 1 enables it again.
        txtメーカー名.Enabled = False
        txtメーカー名.BackColor = gcolName

        Select Case mint処理区分
            Case 0  'フリー処理
                fncChangeBackColor(gcolBフリー)
                lbl処理区分.ForeColor = gcolFフリー
                lbl処理区分.Text = gstrフリー処理
                txt削除日.TabStop = False
            Case 1  '1:登録処理
                fncChangeBackColor(gcolB新規)
                lbl処理区分.Text = gstr新規処理
                lbl処理区分.ForeColor = gcolF新規
                lbl処理区分.Text = gstr新規処理
                ' Modes 1–3 disable F店ｺﾋﾟｰ and F店削除; mode 0 leaves those flags unchanged.
                Fkey(F店ｺﾋﾟｰ) = False
                Fkey(F店削除) = False
                txt削除日.ReadOnly = True
                txt削除日.TabStop = False
                mudt項目Data(6).mintTabStop = 0
                txtメーカー名.Enabled = True
                txtメーカー名.BackColor = gcolName

                ' Mode 1 enables F2 (automatic JAN, see case 2) only when gintCD_AutoGet is
                ' nonzero and gintSyohnTenpoLock is 1.
                If gintCD_AutoGet = 0 Then
                ElseIf gintSyohnTenpoLock = 1 Then
                    Fkey(2) = True
                    Me.subFkey_Function()
                    Me.txt商品.Focus()
                End If

            Case 2  ' "EDIT"
                fncChangeBackColor(gcolB変更)
                lbl処理区分.Text = gstr新規処理
                lbl処理区分.ForeColor = gcolF変更
                lbl処理区分.Text = gstr変更処理
                Fkey(F店ｺﾋﾟｰ) = False
                Fkey(F店削除) = False
                ' F明細変更 is turned on in mode 2 only while F実行 is enabled; mode 3 turns it off.
                If Fkey(F実行) Then Fkey(F明細変更) = True
                txt削除日.ReadOnly = False  '2.2.8追加
                txt削除日.TabStop = False
                ' Mode 2 is the only mode that sets item 6's mintTabStop to 1.
                mudt項目Data(6).mintTabStop = 1
            Case 3  ' "DELETE"
                fncChangeBackColor(gcolB削除)
                lbl処理区分.Text = gstr新規処理
                lbl処理区分.ForeColor = gcolF削除
                lbl処理区分.Text = gstr削除処理
                Fkey(F店ｺﾋﾟｰ) = False
                Fkey(F店削除) = False
                Fkey(F明細変更) = False
                txt削除日.ReadOnly = True
                txt削除日.TabStop = False
                mudt項目Data(6).mintTabStop = 0
        End Select

        '全ての項目キーの設定をおこなう
        Call subFkey_Function()

        Me.mblnChk_Cancel = True
        '店設定時の対応
        If txt店舗.Enabled = True Then
            txt店舗.Focus()
        Else
            Me.SelectNextControl(txt店舗, True, True, True, True)
        End If
    End Sub

    'â””───────────────────────────────────┘
    '【 機能 】色設定処理
    'â””───────────────────────────────────┘
    Private Function fncChangeBackColor(ByRef colColor As System.Drawing.Color) As Boolean
        ' Always returns True; applies the one color to the form and its seven tab pages.
        fncChangeBackColor = True

        Me.BackColor = colColor     'フォームの色

        Me.tabメイン.BackColor = colColor
        Me.tab発注.BackColor = colColor
        Me.tabセット物.BackColor = colColor
        Me.tabその他.BackColor = colColor
        Me.Tab価格設定.BackColor = colColor
        Me.Tab顧客売価.BackColor = colColor
        Me.Tab売価.BackColor = colColor
    End Function

    'â””───────────────────────────────────┘
    '【 機能 】 担当者のLEAVE処理 
    '【機能説明】
    '■初期設定シートに登録されている(名称を表示する)
    '【 備考 】
    'EXIT時の検査等は処理EXITで行うこと]
    'â””───────────────────────────────────┘
    Private Sub subTANTO_Get(ByVal blnCheck As Boolean)

        ' mblnERR_On is set first, so every path except subTANTO_OK ends with the error on; a
        ' pending mblnChk_Cancel skips the lookup and goes to the redraw.
        Dim lngTANTO As Long
        Dim blnFind As Boolean

        'ERROR ON判定
        mblnERR_On = True

        '検査処理中断の場合スキップ
        If mblnChk_Cancel Then GoTo chkEND

        ' The code is read from header slot 8, and the name or an error text is written to slot 9.
        lngTANTO = CntHP.mcntHP_NAME(8)

        With gobjTanto
            .mintKAISYA = gintIni会社
            .mlngCD = lngTANTO
            blnFind = .fncTANTO_Check()
        End With

        If blnFind = True Then    '担当者ドリット
            If blnCheck = False Then
                'パスワード確認なし
                subTANTO_OK(lngTANTO)
            Else
                'パスワード確認有り
                If gobjTanto.mintPassWord = 0 Then
                    subTANTO_OK(lngTANTO)
                Else
                    ' The password dialog appears only when blnCheck is True and the 担当者 has a
                    ' nonzero password; a mismatch shows message 32 and sends focus to item 0.
                    gobjPassWord.ShowDialog()
                    If gobjTanto.mintPassWord = gobjPassWord.mintPassWord Then
                        subTANTO_OK(lngTANTO)
                    Else
                        gobjCommDB.FncGET_MSG(32, 0)
                        MsgBox(gobjCommDB.mstrMsg_1)
                        mblnERR_On = True
                        subHome_Key_Down(0)
                    End If
                End If
            End If
        Else
            CntHP.mcntHP_NAME(9) = "担当者未登録"
            mblnERR_On = True
            subHome_Key_Down(0)
        End If

chkEND:
        CntHP.mcntHP_Disp()
        ' mblnChk_Cancel is always cleared here, so one cancel skips exactly one check.
        Me.mblnChk_Cancel = False
    End Sub

    Private Sub subTANTO_OK(ByVal lngTANTO As Long)
        ' "####0" writes the code without leading zeros, e.g. 7 gives "7"; the stored globals are
        ' the ones FormClosed writes back.
        CntHP.mcntHP_NAME(8) = Format(lngTANTO, "####0")
        CntHP.mcntHP_NAME(9) = ModH1210NE_Main.gobjTanto.mstrTANTO_Name
        CntHP.Refresh()
        glngIni担当者 = lngTANTO
        gintIni担当Level = ModH1210NE_Main.gobjTanto.mintLevel
        mblnERR_On = False
        If txt部門.Enabled = True Then
            txt部門.Focus()
        Else
            Me.SelectNextControl(txt部門, True, True, True, True)
        End If
        Exit Sub

    End Sub

    Private Sub txt商品名_NnsFurigana(ByVal strFurigana As String) Handles txt商品名.NnsFurigana

        If strFurigana <> "" Then
            ' The reading is turned into katakana, then half-width, and cut to 32 characters
            ' before being appended, so only the added part is limited: 30 existing characters
            ' plus 32 gives 62. An empty reading clears the field.
            txtカナ.Text = txtカナ.Text & Microsoft.VisualBasic.Left(StrConv(StrConv(strFurigana, VbStrConv.Katakana, 0), VbStrConv.Narrow, 0), 32)
        Else
            txtカナ.Text = ""
        End If

    End Sub

    Private Sub tab商品_Selected(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlEventArgs) Handles Tab商品.Selected
        Dim i As Integer
        Select Case True
            Case Tab商品.SelectedTab Is tabメイン
                ' Focuses the first enabled item from 7 to mintMax_項目, then moves once more to the
                ' next control after it.
                For i = 7 To mintMax_項目
                    If mbln有効(i) = True Then
                        Me.mblnChk_Cancel = True
                        cntTextBox(i).Focus()
                        Me.mblnChk_Cancel = True
                        Me.SelectNextControl(cntTextBox(i), True, True, True, True)
                        Exit For
                    End If
                Next i
            Case Tab商品.SelectedTab Is tab発注
                '最終項目をチェック
                If mintLastFieldOfHatyu = 0 Then
                    'コントロールのないタブをクリックした時は警告のメッセージを出して通常のチェックを行なう。
                    gobjCommDB.FncGET_MSG(92, 0)
                    MsgBox(gobjCommDB.mstrMsg_1, , "警告")
                    tab商品.SelectedIndex = 0
                Else
                    If tab発注.SelectNextControl(Nothing, True, True, True, False) = False Then
                        tab発注.Select()
                    End If
                End If
            Case Tab商品.SelectedTab Is tabセット物
                ' Set type 0 blocks the set tab and returns focus to txtセット物区分.
                If Microsoft.VisualBasic.Val(txtセット物区分.Text) = 0 Then
                    'セット物区分が0の時はタブ移動できない
                    gobjCommDB.FncGET_MSG(91, 0)
                    MsgBox(gobjCommDB.mstrMsg_1, , "警告")
                    tab商品.SelectedIndex = 0
                    txtセット物区分.Focus()
                Else
                    ' A one-row grid gets row number 1 in column "行"; the grid is then positioned
                    ' at row 0, cell 1 and recalculated.
                    If Mrsセット物一覧.RowCount = 1 Then
                        Mrsセット物一覧.RowCount = 1
                        Mrsセット物一覧(0, "行").Value = 1
                    End If
                    Mrsセット物一覧.CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(0, 1)
                    Mrsセット物一覧.Focus()
                    SubＭrs計算()

                    Me.mblnChk_Cancel = True
                    Me.SelectNextControl(tabセット物, True, True, True, True)

                End If
            Case Tab商品.SelectedTab Is tabその他
                '最終項目をチェック
                If mintLastFieldOfEtc = 0 Then
                    'コントロールのないタブをクリックした時は警告のメッセージを出して通常のチェックを行なう。
                    gobjCommDB.FncGET_MSG(92, 0)
                    MsgBox(gobjCommDB.mstrMsg_1, , "警告")
                    tab商品.SelectedIndex = 0
                Else
                    If Me.tabその他.SelectNextControl(Nothing, True, True, True, False) = False Then
                        tabその他.Select()
                    End If
                End If
            Case Tab商品.SelectedTab Is Tab顧客売価
                If Tab顧客売価.SelectNextControl(Nothing, True, True, True, False) = False Then
                    Tab顧客売価.Select()
                End If
            Case Tab商品.SelectedTab Is Tab売価
                If Tab売価.SelectNextControl(Nothing, True, True, True, False) = False Then
                    Tab売価.Select()
                End If
        End Select
    End Sub

    Public Sub TabCon_Draw(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs)
        Dim myTabControl As TabControl = CType(sender, TabControl)
        ' タブページのタイトルを取得
        Dim tabTitle As String = myTabControl.TabPages(e.Index).Text
        ' 文字列表示位置の設定
        Dim sf As New StringFormat
        Dim tRect As Rectangle = e.Bounds
        Dim br As Brush
        Dim fb As Brush
        Dim br1 As Rectangle
        br1 = New Rectangle(tRect.X, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        ' The selected tab is drawn with red text on a transparent fill, others with gray text on
        ' white; the text is centered both ways in the tab bounds.
        If e.State = DrawItemState.Selected Then
            br = Brushes.Red
            fb = Brushes.Transparent
        Else
            br = Brushes.Gray
            fb = Brushes.White
        End If
        ' TabContorlの背景色の設定
        e.Graphics.FillRectangle(fb, e.Bounds)
        ' TabControlに文字列の描画
        e.Graphics.DrawString(tabTitle, e.Font, br, br1, sf)
    End Sub

    'mrsセット物一覧に―クしたらFP表示をF36:行削除に変更する
    Private Sub mrsセット物一覧_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        CntFP.mcntFPstrMsg = ""
        ' Clears the panel message and switches it to display mode 5.
        CntFP.cntsubFP_Disp(5)
    End Sub

    Private Sub CntFP_cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer) Handles CntFP.cntFkey_Mouse
        '> LEAVE時の動作
        Select Case intI
            ' For keys 1, 3, 5, 6 and 7, mblnChk_Cancel follows the mouse state and the exit check
            ' is its opposite, matching what KeyDown does for those keys.
            Case 1, 3, 5, 6, 7
                mblnChk_Cancel = e
                NnsTextBox.NnsTextBox.NnsExitCheckSh = Not e
        End Select
    End Sub

    Private Sub txt品番区分2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt品番区分2.KeyDown
        ' Enter runs the LostFocus logic at once, and a check that sets mblnERR_On marks the key
        ' handled.
        If e.KeyCode = Keys.Return Then
            'イベントプロシージャー実施有り
            '文字列セット(メイン)
            txt品番区分2_LostFocus(sender, e)

            If mblnERR_On Then
                e.Handled = True    ' イベント終了
            End If
        End If
    End Sub

    '    EOSCD(14桁数値)存在チェック処理
    Private Function fncCheckEOSCD(ByVal lngEOSCD As Long, ByVal intSiire As Integer) As Long
        '    EOSCD(14桁数値)存在チェック処理
        fncCheckEOSCD = 0
        ' The lookup array is reset to one element and filled with company, store, supplier and
        ' EOS code; the JAN is returned when fnc仕入単品_get succeeds, otherwise 0, so 0 means not
        ' found.
        ReDim gobjEoscd.mudtEOSCD(0)
        With gobjEoscd.mudtEOSCD(0)
            .mintKAISYA = gintIni会社
            .mintTENPO = CInt(Val(txt店舗.Text))
            .mintSIIRE = intSiire
            .mlngEOSCD = lngEOSCD
        End With
        If gobjEoscd.fnc仕入単品_get() = True Then
            fncCheckEOSCD = gobjEoscd.mudtEOSCD(0).mlngJAN
        End If
    End Function

End Class
