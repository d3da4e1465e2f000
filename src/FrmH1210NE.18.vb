' Runs the execute step of a product master maintenance form for new (mode 1), change (mode 2) and
' mode 3 processing. It first validates the input: set master, department, supplier item codes and
' tax-included/tax-excluded pairs. It then optionally asks for confirmation and loads the product
' key into the shared product object. It collects the other selected stores through sub処理店舗取得 and
' opens one database transaction that several master objects share. The mode-specific write runs
' first, then a chain of follow-up writes, each only if everything before it succeeded. The chain
' ends in one commit or one rollback, plus a status message.
Imports GrapeCity.Win.MultiRow
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Partial Public Class FrmH1210NE
    Inherits Form

#Region "実行処理"

    ''' <summary>
    ''' Returns True only when every write in the chain succeeded and was committed. Each early Exit
    ''' Function before the transaction starts returns False with nothing written. A failure after
    ''' that point rolls everything back.
    ''' </summary>
    Private Function Fnc実行処理() As Boolean
        Dim strMsg As String = ""
        Dim blnSyohn_get As Boolean
        Dim ResDr As DialogResult
        Dim strTEISI As String
        Dim strERR_MSG1 As String
        Dim strERR_MSG2 As String
        Dim strERR_MSG3 As String
        Dim strERR_MSG As String
        Dim lngCheck As Long
        Dim lngEOSCD As Long
        Dim intSIIRE As Integer
        Dim strLineERR_MSG As String

        Fnc実行処理 = False

        ' These conversions use CInt/CLng directly rather than Val, so non-numeric text raises an
        ' exception here. The deletion date has its slashes removed before conversion, so
        ' "yyyy/mm/dd" becomes the integer yyyymmdd.
        gintTENPO = CInt(txt店舗.Text)                  '店舗CD
        glngJAN = CLng(txt商品.Text)                    '商品コード
        gintDELDATE = CInt(Replace(txt削除日.Text, "/", "")) '削除日

        'データ登録 実行中メッセージセット
        CntFP.mcntFPstrMsg = " データ登録 実行中・・・"
        ' Shows the in-progress message before the checks and writes below, which may take a
        ' while.
        CntFP.cntsubFP_Disp(5)

        '==========================================================
        '   セットマスター存在チェック(可変mode)
        '
        If fncセット物コードチェック() = False Then
            Exit Function
        End If

        '==========================================================
        '   部門選択
        '==========================================================
        With gobjBumon
            ' Rebuilds the department request as a single entry keyed by company and department
            ' code. Val turns blank text into 0 instead of failing.
            ReDim .mudtBUMON(0)
            .mudtBUMON(0).mintKAISYA = gintIni会社
            .mudtBUMON(0).mintCD = CInt(Val(txt部門.Text))
        End With

        ' The department is validated only when its field is visible. When it is hidden, the
        ' request above is still filled but no lookup happens.
        If txt部門.Visible = True Then
            If gobjBumon.fnc部門_get() = False Then
                ' Builds the field name for the message from the label by removing "*" and both
                ' the ASCII and full-width colons. For example, "*部門：" becomes "部門".
                strLineERR_MSG = lbl部門.Text.Replace("*", "")
                strLineERR_MSG = strLineERR_MSG.Replace(":", "")
                strLineERR_MSG = strLineERR_MSG.Replace("：", "")
                strERR_MSG1 = strLineERR_MSG & " " & txt部門.Text & "  はマスターに登録されていません" & vbCrLf & _
                              "                      処理を中止します。"
                MessageBox.Show(strERR_MSG1, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                txt部門.Focus()
                Exit Function
            End If
        End If

        '==========================================================
        '  仕入単品コード相互チェック
        '==========================================================

        strERR_MSG = ""
        ' gintMultiTax picks which control set holds the supplier data: 0 reads the "_0" suffixed
        ' boxes, any other value reads the plain ones. The same choice repeats for codes 2 and 3.
        If gintMultiTax = 0 Then
            lngEOSCD = CLng(Val(txt仕入単品CD1_0.Text))  '仕入単品コード１
            intSIIRE = CInt(Val(txt仕入先1_0.Text))      '仕入先1  20120718
        Else
            lngEOSCD = CLng(Val(txt仕入単品CD1.Text))  '仕入単品コード１
            intSIIRE = CInt(Val(txt仕入先1.Text))      '仕入先1   20120718
        End If
        ' The check is skipped when the code is blank/zero or equals glngOldEosCd1, so an
        ' unchanged code is not reported against its own product. A nonzero result from
        ' fncCheckEOSCD is treated as the product code already using this supplier item code.
        If lngEOSCD <> 0 AndAlso lngEOSCD <> glngOldEosCd1 Then
            lngCheck = fncCheckEOSCD(lngEOSCD, intSIIRE)
            If lngCheck <> 0 Then
                ' Messages build up across all three codes, so every conflict appears together in
                ' one dialog instead of stopping at the first one.
                strERR_MSG = strERR_MSG & "仕入単品ｺｰﾄﾞ=" & If(gintMultiTax = 0, txt仕入単品CD1_0.Text, txt仕入単品CD1.Text) & _
                             " は既に 商品ｺｰﾄﾞ=" & lngCheck.ToString & _
                             " で使用されています。" & vbCrLf
            End If
        End If

        If gintMultiTax = 0 Then
            lngEOSCD = CLng(Val(txt仕入単品CD2_0.Text))  '仕入単品コード２
            intSIIRE = CInt(Val(txt仕入先2_0.Text))      '仕入先2  20120718
        Else
            lngEOSCD = CLng(Val(txt仕入単品CD2.Text))  '仕入単品コード２
            intSIIRE = CInt(Val(txt仕入先2.Text))      '仕入先2   20120718
        End If
        If lngEOSCD <> 0 AndAlso lngEOSCD <> glngOldEosCd2 Then
            lngCheck = fncCheckEOSCD(lngEOSCD, intSIIRE)
            If lngCheck <> 0 Then
                strERR_MSG = strERR_MSG & "仕入単品ｺｰﾄﾞ=" & If(gintMultiTax = 0, txt仕入単品CD2_0.Text, txt仕入単品CD2.Text) & _
                             " は既に 商品ｺｰﾄﾞ=" & lngCheck.ToString & _
                             " で使用されています。" & vbCrLf
            End If
        End If

        If gintMultiTax = 0 Then
            lngEOSCD = CLng(Val(txt仕入単品CD3_0.Text))  '仕入単品コード３
            intSIIRE = CInt(Val(txt仕入先3_0.Text))      '仕入先3  20120718
        Else
            lngEOSCD = CLng(Val(txt仕入単品CD3.Text))  '仕入単品コード３
            intSIIRE = CInt(Val(txt仕入先3.Text))      '仕入先3   20120718
        End If
        If lngEOSCD <> 0 AndAlso lngEOSCD <> glngOldEosCd3 Then
            lngCheck = fncCheckEOSCD(lngEOSCD, intSIIRE)
            If lngCheck <> 0 Then
                strERR_MSG = strERR_MSG & "仕入単品ｺｰﾄﾞ=" & If(gintMultiTax = 0, txt仕入単品CD3_0.Text, txt仕入単品CD3.Text) & _
                             " は既に 商品ｺｰﾄﾞ=" & lngCheck.ToString & _
                             " で使用されています。" & vbCrLf
            End If
        End If

        ' Conflicts are warnings, not errors: Yes continues the run, and any other answer ends it
        ' with False.
        If strERR_MSG <> "" Then
            strERR_MSG = strERR_MSG & "   このまま実行してもよろしいですか？"
            Dim result2 As DialogResult = _
                 MessageBox.Show(strERR_MSG, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If result2 <> System.Windows.Forms.DialogResult.Yes Then
                Exit Function
            End If
        End If

        '==========================================================
        '  税込⇔税抜相互チェック
        '==========================================================

        If gintMultiTax = 1 Then
            ' The price pair checks run only when gintCheck差額 is positive. Check_TaxPrice
            ' returning True stops the run, so checking halts at the first failing pair. In this
            ' branch the rate comes from the label with "%" removed, so "10%" gives 10D. CDec
            ' raises an exception if the label is not numeric.
            If gintCheck差額 > 0 Then
                '１・２・３グループ
                If (Check_TaxPrice(txt税込売価1_1, txt税抜売価1_1, txt税区分売上.Text, CDec(lbl税率1_1_売価.Text.Replace("%", "")))) Then Exit Function
                If (Check_TaxPrice(txt税込売価1_2, txt税抜売価1_2, txt税区分売上.Text, CDec(lbl税率1_2_売価.Text.Replace("%", "")))) Then Exit Function
                If (Check_TaxPrice(txt税込原価1_1, txt税抜原価1_1, txt税区分仕入.Text, CDec(lbl税率1_1_原価.Text.Replace("%", "")))) Then Exit Function
                If (Check_TaxPrice(txt税込売価2_1, txt税抜売価2_1, txt税区分売上.Text, CDec(lbl税率2_1_売価.Text.Replace("%", "")))) Then Exit Function
                If (Check_TaxPrice(txt税込売価2_2, txt税抜売価2_2, txt税区分売上.Text, CDec(lbl税率2_2_売価.Text.Replace("%", "")))) Then Exit Function
                If (Check_TaxPrice(txt税込原価2_1, txt税抜原価2_1, txt税区分仕入.Text, CDec(lbl税率2_1_原価.Text.Replace("%", "")))) Then Exit Function
                If (Check_TaxPrice(txt税込売価3_1, txt税抜売価3_1, txt税区分売上.Text, CDec(lbl税率3_1_売価.Text.Replace("%", "")))) Then Exit Function
                If (Check_TaxPrice(txt税込売価3_2, txt税抜売価3_2, txt税区分売上.Text, CDec(lbl税率3_2_売価.Text.Replace("%", "")))) Then Exit Function
                If (Check_TaxPrice(txt税込原価3_1, txt税抜原価3_1, txt税区分仕入.Text, CDec(lbl税率3_1_原価.Text.Replace("%", "")))) Then Exit Function
            End If
        Else
            ' This branch covers the case where gintMultiTax is not 1. The "_0" price pairs are
            ' checked without an explicit rate argument, in the same stop-at-first-failure order.
            If gintCheck差額 > 0 Then
                '１・２・３グループ
                If (Check_TaxPrice(txt税込売単価1_0, txt税抜売単価1_0, txt税区分売上.Text)) Then Exit Function
                If (Check_TaxPrice(txt税込原単価1_0, txt税抜原単価1_0, txt税区分仕入.Text)) Then Exit Function
                If (Check_TaxPrice(txt税込特売価_0, txt税抜特売価_0, txt税区分売上.Text)) Then Exit Function
                If (Check_TaxPrice(txt税込特原価_0, txt税抜特原価_0, txt税区分仕入.Text)) Then Exit Function

                If (Check_TaxPrice(txt税込売単価2_0, txt税抜売単価2_0, txt税区分売上.Text)) Then Exit Function
                If (Check_TaxPrice(txt税込原単価2_0, txt税抜原単価2_0, txt税区分仕入.Text)) Then Exit Function

                If (Check_TaxPrice(txt税込売単価3_0, txt税抜売単価3_0, txt税区分売上.Text)) Then Exit Function
                If (Check_TaxPrice(txt税込原単価3_0, txt税抜原単価3_0, txt税区分仕入.Text)) Then Exit Function
            End If
        End If

        ' The confirmation message depends on the mode. For a mode other than 1 to 3, strMsg stays
        ' empty and an empty Yes/No dialog is shown. Only No cancels the run.
        If gblnIni実行chk Then
            Select Case mint処理区分
                Case 1
                    gobjCommDB.FncGET_MSG(F検索, 0)
                    strMsg = gobjCommDB.mstrMsg_1
                Case 2
                    gobjCommDB.FncGET_MSG(F実行, 0)
                    strMsg = gobjCommDB.mstrMsg_1
                Case 3
                    gobjCommDB.FncGET_MSG(F担当, 0)
                    strMsg = gobjCommDB.mstrMsg_1
            End Select

            '画面パラメータより"実行"が押された場合は、実行】 が押されて、
            '以下のメッセージを表示後処理する。
            ResDr = MessageBox.Show(strMsg, "確認", MessageBoxButtons.YesNo)
            If ResDr = Windows.Forms.DialogResult.No Then
                '「いえ」が押された時
                Exit Function
            End If
        End If
        ' Repaints the form after the dialog closes, before the long write phase starts.
        Me.Refresh()
        '==========================================================
        '   データセット
        '==========================================================
        With gobjSyohn.mudtSYOHN(0)
            ' Sets the lookup key for the existence check below. The same values are also kept in
            ' the *_Back globals, and the product name is trimmed.
            .mintKAISYA = gintIni会社                       '会社ｺｰﾄﾞ
            .mintTENPO = CInt(Val(txt店舗.Text))            '店舗ｺｰﾄﾞ
            .mlngCD = CLng(Val(txt商品.Text))               '商品ｺｰﾄﾞ
        End With
        gintTenpo_Back = CInt(Val(txt店舗.Text))            '店舗ｺｰﾄﾞ
        glngSyohn_Back = CLng(Val(txt商品.Text))            '商品ｺｰﾄﾞ
        gstrSyohn_Back_NM = Trim(txt商品名.Text)            '商品名
        '-------------------------
        With gobjSyohn
            ' The history mode is reset to 0 on every run and set only when history is enabled and
            ' FncSYOHNPR_Check passes. The mapping is: 1 for new; 2 for change with deletion date
            ' 0 or blank; 4 for change with a deletion date; 3 for mode 3.
            .mintSyohnPR_Mode = 0       '20180621 商品変更履歴 Mode
            If gintInI商品変更履歴 = 1 Then
                If gobjSYOHNPR.FncSYOHNPR_Check Then
                    Select Case mint処理区分
                        Case 1          '新規
                            .mintSyohnPR_Mode = 1
                        Case 2
                            If CInt(Val(Trim(txt削除日.Text))) = 0 Then
                                .mintSyohnPR_Mode = 2
                            Else
                                .mintSyohnPR_Mode = 4
                            End If
                        Case 3
                            .mintSyohnPR_Mode = 3
                    End Select

                    .mintSyohnPR_TNMTNO = gintIni端末
                    .mlngSyohnPR_TANTO = CLng(CntHP.mcntHP_NAME(8))
                    .mstrSyohnPR_PGMID = gstrPGMID
                End If
            End If
        End With
        '-------------------------
        '==========================================================
        '   存在チェック
        '        Trueなら存在している
        '==========================================================
        blnSyohn_get = gobjSyohn.fnc商品_get()
        '=========================================================
        '   追加部 2005.02.20
        '=========================================================
        '   表示店舗取得処理
        '=========================================================
        sub処理店舗取得()

        '=========================================================
        '   登録データ取得部 2005.02.09
        '=========================================================
        sub変更データ取得()
        ' strTEISI is the product name in mudtSYOHN(0) trimmed by Fncバイトカット with F店削除. It is
        ' computed after the store and change-data reads and later passed to FncSyritu処理.
        strTEISI = Fncバイトカット(gobjSyohn.mudtSYOHN(0).mstrNM, F店削除)
        '=========================================================
        '   セットマスター取得部 2008.10.02
        '=========================================================
        If gblnIniReSetMF Then
            ' The set master is read only when gblnIniReSetMF is on.
            subセットマスター取得()
        End If

        ' gintHinbanSyori is 0 for no part-number work, 1 for insert and 2 for update. A non-zero
        ' value needs all of these: the option on, item 69 enabled, mode 1 or 2, and a non-blank
        ' part number. Comparing with Nothing treats blank text as equal, so a blank part number
        ' skips the work. Fnc品番_Check finding the maker/part-number pair chooses update.
        gintHinbanSyori = 0
        If gintSyohnNm_To_HinbanNm = 1 Then
            If mbln有効(69) = True Then
                Select Case mint処理区分
                    Case 1, 2
                        If Trim(txt品番.Text) <> Nothing Then
                            With gobjHinban
                                .mintKAISYA = gintIni会社
                                .mintMAKER = CInt(Val(txtメーカー.Text))
                                .mstrHINBAN = Trim(txt品番.Text)
                                If .Fnc品番_Check = True Then
                                    gintHinbanSyori = 2   'Update
                                Else
                                    gintHinbanSyori = 1   'Insert
                                End If
                            End With
                        End If
                End Select
            End If
        End If

        '=========================================================
        '   データ登録
        '        Strue 　：　登録済み
        '        False 　：　未登録
        '=========================================================
        'ロールバックポイント設定（通常の売価系統）
        gtrnOracle = gobjCommDB.mcnnMate.BeginTransaction()

        ' Every object that writes in this run receives the same transaction, so the final Commit
        ' or Rollback covers all of them. The part-number, maker, tax-rate and SYCATA objects
        ' receive it only when their flags show they will write.
        gobjSyohn.mtrnOracle = gtrnOracle           '商品ﾏｽﾀ
        gobjSetmf.mtrnOracle = gtrnOracle           'セットMF
        gobjEoscd.mtrnOracle = gtrnOracle           'EOSCD
        gobjSyohn_h.mtrnOracle = gtrnOracle         '発注商品ﾏｽﾀ
        gobjLastSiire.mtrnOracle = gtrnOracle       '最終仕入日
        gObjBSYOHN.mtrnOracle = gtrnOracle          'BSYOHN
        If gintSyohnNm_To_HinbanNm = 1 Then
            If gintHinbanSyori <> 0 Then
                gobjHinban.mtrnOracle = gtrnOracle          '品番ﾏｽﾀ
            End If
        End If

        If gblnMaker_write = True Then
            gobjMaker.mtrnOracle = gtrnOracle           'メーカーマスタ
        End If

        If gintTab売価制御 = 1 Then
            gobjSyritu.mtrnOracle = gtrnOracle      '消費税率ﾏｽﾀ
            If gintSYCATA = 1 Then
                gobjSYCATA.mtrnOracle = gtrnOracle      '内税変換ﾏｽﾀ
            End If
        End If

        Select Case mint処理区分
            Case 1             '新規処理
                ' New processing requires that the product does not exist yet. If it is found, a
                ' warning is shown, the result is False and the run later rolls back.
                If blnSyohn_get Then
                    gobjCommDB.FncGET_MSG(110, 85)
                    strERR_MSG1 = gobjCommDB.mstrMsg_1
                    ' The format prints the code with no grouping separators and at least one
                    ' digit. For example, 0 gives "0" and 123 gives "123".
                    strERR_MSG2 = Format(gobjSyohn.mudtSYOHN(0).mlngCD, "#############0")
                    strERR_MSG3 = gobjCommDB.mstrMsg_2

                    '新規入力した商品は既に登録されています。
                    gobjCommDB.FncGET_MSG(41, 0)
                    strERR_MSG = gobjCommDB.mstrMsg_1
                    '警告」のプロンプトに「新規入力した商品コード：000000######は既に登録されています。新規処理は実行できません。」というメッセージを表示し、
                    MsgBox(strERR_MSG1 & strERR_MSG2 & strERR_MSG3 & vbCrLf & vbCrLf & strERR_MSG, MsgBoxStyle.OkOnly, "警告")
                    Fnc実行処理 = False
                Else
                    Fnc実行処理 = Fnc新規処理()
                End If
                ' The maker row is rewritten only after a successful product write: first a delete
                ' for the maker code, then an insert. CInt on the maker text raises an exception
                ' if it is not numeric. The kana is stored as a single space.
                If gblnMaker_write = True And Fnc実行処理 Then
                    With gobjMaker
                        .subメーカ_Clear_All()
                        .mudtMAKER(0).mintKAISYA = gintIni会社
                        .mudtMAKER(0).mintCD = CInt(txtメーカー.Text)
                        .mudtMAKER(0).mstrNM = txtメーカー名.Text
                        .mudtMAKER(0).mstrKANA = " "
                        .mudtMAKER(0).mintTNMTNO = gintIni端末
                        .mudtMAKER(0).mstrPGMID = gstrPGMID
                        strMsg = ""
                        .Subメーカ_削除_SQL(strMsg)
                        ' The insert runs only if the delete statement succeeded. The insert
                        ' result then becomes the overall result.
                        If .FncSQL_write_Exec_No(strMsg) Then
                            strMsg = ""
                            .Subメーカ_新規_SQL(strMsg)
                            Fnc実行処理 = .FncSQL_write_Exec_No(strMsg)
                        Else
                            Fnc実行処理 = False
                        End If
                    End With
                End If
            Case 2, 3
                ' Change and mode 3 both require that the product already exists. Otherwise a
                ' warning is shown and the result is False.
                If blnSyohn_get = False Then
                    gobjCommDB.FncGET_MSG(110, 86)
                    strERR_MSG1 = gobjCommDB.mstrMsg_1
                    strERR_MSG2 = Format(gobjSyohn.mudtSYOHN(0).mlngCD, "#############0")
                    strERR_MSG3 = gobjCommDB.mstrMsg_2

                    '新規入力した商品は登録されていません。
                    gobjCommDB.FncGET_MSG(42, 0)
                    strERR_MSG = gobjCommDB.mstrMsg_1
                    MsgBox(strERR_MSG1 & strERR_MSG2 & strERR_MSG3 & vbCrLf & vbCrLf & strERR_MSG, MsgBoxStyle.OkOnly, "警告")
                    Fnc実行処理 = False
                Else
                    If mint処理区分 = 2 Then        '変更処理
                        Fnc実行処理 = Fnc変更処理()
                        ' The same delete-then-insert maker rewrite as in new processing, again
                        ' gated on the change succeeding.
                        If gblnMaker_write = True And Fnc実行処理 Then
                            With gobjMaker
                                .subメーカ_Clear_All()
                                .mudtMAKER(0).mintKAISYA = gintIni会社
                                .mudtMAKER(0).mintCD = CInt(txtメーカー.Text)
                                .mudtMAKER(0).mstrNM = txtメーカー名.Text
                                .mudtMAKER(0).mstrKANA = " "
                                .mudtMAKER(0).mintTNMTNO = gintIni端末
                                .mudtMAKER(0).mstrPGMID = gstrPGMID
                                strMsg = ""
                                .Subメーカ_削除_SQL(strMsg)
                                If .FncSQL_write_Exec_No(strMsg) Then
                                    strMsg = ""
                                    .Subメーカ_新規_SQL(strMsg)
                                    Fnc実行処理 = .FncSQL_write_Exec_No(strMsg)
                                Else
                                    Fnc実行処理 = False
                                End If
                            End With
                        End If
                    Else                            '削除処理
                        ' Mode 3 runs Fnc削除処理 and does no maker rewrite.
                        Fnc実行処理 = Fnc削除処理()
                    End If
                End If
        End Select
        '----------------------------------------------------------------------------------

        '---- Syritu書込処理    2019/06/25
        If Fnc実行処理 = True Then
            ' From here on, each step runs only if the result is still True. The first failure
            ' skips every later step and leads to the rollback branch.
            Fnc実行処理 = FncSyritu処理(glngJAN, strTEISI)
        End If

        If Fnc実行処理 = True Then
            If gintSYCATA = 1 And gintTab売価制御 = 1 Then
                ' The SYCATA insert needs both gintSYCATA and gintTab売価制御 equal to 1, the same
                ' flags that decided whether gobjSYCATA got the transaction.
                Fnc実行処理 = FncSyCATA_Insert処理(glngJAN)
            End If
        End If

        '----- 速報商品処理 ------

        If Fnc実行処理 = True Then
            ' Runs the 速報商品 step inside the same transaction as the writes above.
            Fnc実行処理 = Fnc実行処理_速報商品()
        End If

        If Fnc実行処理 = True Then
            If gintSyohnNm_To_HinbanNm = 1 Then
                If gintHinbanSyori <> 0 Then
                    ' The part-number write runs only when an insert or update was chosen above,
                    ' and it uses the mode stored in gintHinbanSyori.
                    Fnc実行処理 = Fnc実行処理_品番()
                End If
            End If
        End If

        If Fnc実行処理 = True Then
            ' Commit happens before the status message and the log write. A failure in those later
            ' steps therefore cannot undo the committed data.
            gtrnOracle.Commit()
            Select Case mint処理区分
                Case 1             '
                    gobjCommDB.FncGET_MSG(103, 110)
                    ' Each mode builds the status line the same way: a store/product header from
                    ' messages 103/110, followed by a mode-specific suffix from message 81, 82 or
                    ' 83.
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gintTENPO, "###0") & gobjCommDB.mstrMsg_2 & " : " & Format(glngJAN, "#############0")
                    gobjCommDB.FncGET_MSG(81, 0)
                    CntFP.mcntFPstrMsg = CntFP.mcntFPstrMsg & gobjCommDB.mstrMsg_1
                Case 2             '
                    gobjCommDB.FncGET_MSG(103, 110)
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gintTENPO, "###0") & gobjCommDB.mstrMsg_2 & " : " & Format(glngJAN, "#############0")
                    gobjCommDB.FncGET_MSG(82, 0)
                    CntFP.mcntFPstrMsg = CntFP.mcntFPstrMsg & gobjCommDB.mstrMsg_1
                Case 3             '
                    gobjCommDB.FncGET_MSG(103, 110)
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gintTENPO, "###0") & gobjCommDB.mstrMsg_2 & " : " & Format(glngJAN, "#############0")
                    gobjCommDB.FncGET_MSG(83, 0)
                    CntFP.mcntFPstrMsg = CntFP.mcntFPstrMsg & gobjCommDB.mstrMsg_1

            End Select
            SubLOG_WRITE()

            ' Shows the completion status built above, using the same display call as the
            ' in-progress message.
            CntFP.cntsubFP_Disp(5)

        Else
            '登録処理エラー時
            gtrnOracle.Rollback()
            ' The failure message reads store and product from gobjSyohn.mudtSYOHN(0) rather than
            ' gintTENPO/glngJAN, so it shows whatever that record holds after the failed steps.
            gobjCommDB.FncGET_MSG(103, 110)
            CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1 & " : " & Format(gobjSyohn.mudtSYOHN(0).mintTENPO, "###0") & gobjCommDB.mstrMsg_2 & " : " & Format(gobjSyohn.mudtSYOHN(0).mlngCD, "#############0")
            gobjCommDB.FncGET_MSG(89, 0)
            CntFP.mcntFPstrMsg = CntFP.mcntFPstrMsg & gobjCommDB.mstrMsg_1

            Fnc実行処理 = False
        End If

    End Function

#End Region

#Region "店舗取得処理"

    ''' <summary>
    ''' Fills gudtTenpo as a 1-based list; index 0 is unused. Index 1 is the current store: its
    ''' product flag is False for new and True otherwise, with no lookup. Every selected store other
    ''' than the current one is appended with product and order-product existence flags.
    ''' gintTenpo_Max ends at the last filled index. For example, with current store 5 and stores 3,
    ''' 5 and 9 selected, the list is (1)=5, (2)=3, (3)=9, and the maximum is 3.
    ''' </summary>
    Private Sub sub処理店舗取得()
        Dim ObjSyohn As clsSYOHN.mclsSYOHN         '商品ﾏｽﾀ値保持ｸﾗｽ
        Dim ObjSyohn_h As clsSYOHN_H.mclsSYOHN_H   '発注商品ﾏｽﾀ

        Dim intIDX As Integer
        Dim intCNT As Integer

        ReDim gudtTenpo(1)
        gudtTenpo(1).intT_CD = gintTENPO
        '20180725 '==========================================================
        '   検索時は発注商品マスタ側より先に作っているのでセットし直しが必要
        If mint処理区分 = 1 Then
            gudtTenpo(1).bln商品Get = False
        Else
            gudtTenpo(1).bln商品Get = True
        End If
        '20180725   '==========================================================
        gintTenpo_Max = 1

        intIDX = 2          'ローカルのIndex
        With gobj店舗選択
            ' The loop runs only when the selection holds at least one store.
            If .mintTenpo_Max <> 0 Then     '20180703
                For intCNT = 0 To (.mintTenpo_Max - 1)
                    ' The current store is skipped because it is already stored at index 1, so it
                    ' is never listed twice.
                    If .mudtTENPO_SET(intCNT).intCd <> gintTENPO Then
                        If .mudtTENPO_SET(intCNT).blnTSEL = True Then

                            ' ReDim Preserve grows the array one slot at a time and keeps the
                            ' entries already filled.
                            ReDim Preserve gudtTenpo(intIDX)
                            gudtTenpo(intIDX).intT_CD = .mudtTENPO_SET(intCNT).intCd
                            '==========================================================
                            '   存在チェック （商品マスタ）
                            '        Trueなら存在している
                            '==========================================================
                            ObjSyohn = gobjSyohn
                            With ObjSyohn
                                ' The object is cleared before the key fields are set, so values
                                ' from the previous store's lookup cannot carry over into this
                                ' check.
                                .sub商品_Clear_All()
                                .mudtSYOHN(0).mintKAISYA = gintIni会社
                                .mudtSYOHN(0).mintTENPO = gudtTenpo(intIDX).intT_CD
                                .mudtSYOHN(0).mlngCD = glngJAN
                                gudtTenpo(intIDX).bln商品Get = .fnc商品_get()
                            End With
                            ObjSyohn = Nothing
                            '==========================================================
                            '   存在チェック （発注商品マスタ）
                            '        Trueなら存在している
                            '==========================================================
                            ObjSyohn_h = gobjSyohn_h
                            With ObjSyohn_h
                                ' The order-product object is cleared and keyed in the same way
                                ' for a per-store existence check.
                                .sub発注商品_Clear_All()
                                .mudtSYOHN_H(0).mintKAISYA = gintIni会社
                                .mudtSYOHN_H(0).mintTENPO = gudtTenpo(intIDX).intT_CD
                                .mudtSYOHN_H(0).mlngCD = glngJAN
                                gudtTenpo(intIDX).bln発注get = .fnc発注商品_get()
                            End With
                            ObjSyohn_h = Nothing

                            ' Stays 1 when no other store is selected, so callers iterating 1 to
                            ' gintTenpo_Max handle only the current store.
                            gintTenpo_Max = intIDX
                            intIDX = intIDX + 1
                        End If
                    End If
                Next
            End If
        End With
    End Sub

#End Region

End Class
