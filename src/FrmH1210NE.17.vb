' Handles a product form's set-product data. It loads the set-master rows for the current product
' into a shared DataTable. When the delete date or amount changes, it rewrites the set cost
' amounts and passes the cost difference on to each parent product. It also checks the set list
' grid, saves the ten SYCATA name fields and opens two helper dialogs. subSETMF_DataTable_Set must
' build gdtbSetMF before subセットマスター取得 clears and refills it for glngJAN, and Fncセットマスター親 later
' walks those same rows. The methods share state through fields such as the old and new delete
' dates and amounts, mint処理区分 and gblnSETMF.
Imports NnsTextBox
Imports NnsTextBox.LeaveEventArgs
Imports GrapeCity.Win.MultiRow
Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form


#Region "定数定義"

    '特にFORMに依存しそうな定数は直接定義

    Private Const 削除 As Integer = (3)        'Mrsセット物一覧

#End Region


#Region "変換サブルーチン"

    ''' <summary>
    ''' Copies one split definition record into mudt項目Data(intI), reading fields by position. Only
    ''' the name is trimmed, and non-numeric text in any integer field makes CType throw. strData
    ''' must reach at least the highest of the indexes 9, F店舗, F検索, F実行 and F担当.
    ''' </summary>
    Private Sub sub各項目定義変換処理(ByVal strData() As String, ByVal intI As Integer)
        With mudt項目Data(intI)
            .mstrName = Trim(strData(0))
            .mintLevel = CType(strData(1), Integer)
            .mintTag = CType(strData(2), Integer)
            .mintLine = CType(strData(3), Integer)
            .mintPos1 = CType(strData(4), Integer)
            .mintPos2 = CType(strData(5), Integer)
            .mintPos3 = CType(strData(6), Integer)
            .mintPos4 = CType(strData(7), Integer)
            .mintIndex = CType(strData(8), Integer)
            .mintTabStop = CType(strData(9), Integer)
            .mintHome = CType(strData(F店舗), Integer)

            .mstrNewSet = strData(F検索)
            .mstrMemo1 = strData(F実行)
            .mstrMemo2 = strData(F担当)
        End With
    End Sub
#End Region

#Region "セットマスター"
    ''' <summary>
    ''' Builds the schema only on the first call and never clears rows, unlike subgdtbSname_40_Set.
    ''' The three-column key allows one row per store, product and line; adding a duplicate
    ''' combination raises a constraint error.
    ''' </summary>
    Private Sub subSETMF_DataTable_Set()
        If gdtbSetMF Is Nothing Then
            gdtbSetMF = New DataTable

            ' VB bounds are inclusive, so this holds the three key columns.
            Dim objKey(2) As DataColumn

            objKey(0) = gdtbSetMF.Columns.Add("TENPO", GetType(Integer))
            gdtbSetMF.Columns.Item("TENPO").DefaultValue = 0

            objKey(1) = gdtbSetMF.Columns.Add("SYOHN", GetType(Long))
            gdtbSetMF.Columns.Item("SYOHN").DefaultValue = 0

            objKey(2) = gdtbSetMF.Columns.Add("GYO", GetType(Integer))
            gdtbSetMF.Columns.Item("GYO").DefaultValue = 0
            gdtbSetMF.PrimaryKey = objKey

            ' KOSU is left out of the key; Fncセットマスター親 multiplies each cost difference by it.
            gdtbSetMF.Columns.Add("KOSU", GetType(Integer))
            gdtbSetMF.Columns.Item("KOSU").DefaultValue = 0

            gdtbSetMF.Columns.Add("SA", GetType(Decimal))
            gdtbSetMF.Columns.Item("SA").DefaultValue = 0
        End If
    End Sub

    Private Sub subセットマスター取得()
        ' Calls Clear without a Nothing check, so subSETMF_DataTable_Set must have run first.
        gdtbSetMF.Clear()
        With gobjSetmf
            .mintKaisya = gintIni会社
            .SubJAN_SetMF_Get(gdtbSetMF, glngJAN)
        End With

        ' Resetting first keeps a previous product's result from carrying over when the refill
        ' returns no rows.
        gblnSETMF = False
        If gdtbSetMF.Rows.Count > 0 Then
            gblnSETMF = True
        End If
    End Sub

#End Region

    '----------------------------------------------------------------------------------------------------
    'Function    名：  subgdtbSname_40_Set
    '
    '機能           : SNAMEマスター用データテーブル定義
    '----------------------------------------------------------------------------------------------------
    Private Sub subgdtbSname_40_Set()

        ' The first call creates the table keyed on SUB, and later calls only empty it. Either way
        ' it is refilled below for group 40, so it reflects just the latest read.
        If gdtbSname_40 Is Nothing Then
            gdtbSname_40 = New DataTable

            Dim lngColIdx As Long
            Dim objKey(0) As DataColumn

            lngColIdx = 0
            objKey(0) = gdtbSname_40.Columns.Add("SUB", GetType(Integer))
            gdtbSname_40.Columns.Item("SUB").DefaultValue = 0
            gdtbSname_40.PrimaryKey = objKey

            lngColIdx = gdtbSname_40.Columns.Add("VALUE1", GetType(Integer)).Ordinal
            gdtbSname_40.Columns.Item("VALUE1").DefaultValue = 0

            lngColIdx = gdtbSname_40.Columns.Add("VALUE2", GetType(Integer)).Ordinal
            gdtbSname_40.Columns.Item("VALUE2").DefaultValue = 0
        Else
            gdtbSname_40.Clear()
        End If

        With gobjSName
            .mintKaisya = gintIni会社
            .FncSubValue1Value2_Get(gdtbSname_40, 40)
        End With

    End Sub

#Region "セットマスター更新"

    ''' <summary>
    ''' Returns True when no update is needed. Two cases skip all writes: mode 2 with both old and
    ''' new delete dates nonzero, and no change in delete date or either amount. Otherwise the
    ''' amounts are adjusted, SETMF is updated, and parent products are updated only if that write
    ''' succeeded.
    ''' </summary>
    Private Function Fncセットマスター再構成(ByVal intTenpo As Integer) As Boolean

        Dim blnRtn As Boolean = True

        If mint処理区分 = 2 And gintSDeleteDate_Old > 0 And gintSDeleteDate_New > 0 Then
            'セット物からセット物には変更なし
        ElseIf gintSDeleteDate_Old = gintSDeleteDate_New And gdecSDkin_Old = gdecSDkin_New And gdecSDkinS_Old = gdecSDkinS_New Then
            ''削除日・金額の差なし
        Else
            ' A side with a nonzero delete date contributes no amount. For example, old date 0
            ' with amount 500 and a new nonzero date zero the new amount, so parents receive (0 -
            ' 500) × KOSU, which is -1000 for KOSU 2.
            If mint処理区分 = 3 Then
                gdecSDkin_New = 0
                gdecSDkinS_New = 0
            Else
                If gintSDeleteDate_New <> 0 Then
                    gdecSDkin_New = 0
                    gdecSDkinS_New = 0
                End If
                If gintSDeleteDate_Old <> 0 Then
                    gdecSDkin_Old = 0
                    gdecSDkinS_Old = 0
                End If
            End If


            'SETMF　UPDATE
            With gobjSetmf
                .mintKaisya = gintIni会社
                ' The new amounts written here are the ones already zeroed above, and Fncセットマスター親
                ' reuses them.
                If .FncSETMF_DKIN_UPdate(intTenpo, glngJAN, gdecSDkin_New, gdecSDkinS_New) = True Then
                    'SYOHNMF　UPDATE（親商品のみ）
                    If Fncセットマスター親(intTenpo) = True Then
                    Else
                        blnRtn = False
                    End If
                Else
                    blnRtn = False
                End If
            End With
        End If


        Return blnRtn

    End Function


    ''' <summary>
    ''' Runs only when gblnIniReSYOHNMF is True, and only over gdtbSetMF rows for intTenpo. Each
    ''' row's product gets the new-minus-old amount times KOSU; for example, new 120, old 100 and
    ''' KOSU 3 pass 60. A failed update does not stop the loop, but the method then returns False.
    ''' </summary>
    Private Function Fncセットマスター親(ByVal intTenpo As Integer) As Boolean

        Dim blnRtn As Boolean = True
        Dim i As Integer
        Dim decDkin_Sa As Decimal
        Dim decDkinS_Sa As Decimal
        Dim dr As DataRow

        If gblnIniReSYOHNMF = True Then

            For i = 0 To gdtbSetMF.Rows.Count - 1
                dr = gdtbSetMF.Rows(i)
                If CType(dr.Item("TENPO"), Integer) = intTenpo Then
                    With gobjSyohn
                        .mintKaisya = gintIni会社
                        .mintTenpo = intTenpo
                        .mlngCd = dr.Item("SYOHN")

                        decDkin_Sa = (gdecSDkin_New - gdecSDkin_Old) * CType(dr.Item("KOSU"), Integer)
                        decDkinS_Sa = (gdecSDkinS_New - gdecSDkinS_Old) * CType(dr.Item("KOSU"), Integer)

                        If .Fnc親原価_Update(decDkin_Sa, decDkinS_Sa) = True Then
                        Else
                            blnRtn = False
                        End If
                    End With


                End If

            Next
        End If

        Return blnRtn

    End Function

#End Region

    ''' <summary>
    ''' Counts grid rows that are not flagged 削除 and whose product code has a nonzero Val, so blank
    ''' or non-numeric codes are ignored. With at least one such row, or a set kind of 0, it returns
    ''' True. Mode 3 with no rows silently resets the set kind to "0".
    ''' </summary>
    Public Function fncセット物コードチェック() As Boolean

        Dim intCount As Integer
        Dim intCount_0 As Integer

        intCount = 0
        intCount_0 = 0

        For i As Integer = 0 To Mrsセット物一覧.RowCount - 1
            If CType(Mrsセット物一覧(i, "削除").Value, Boolean) = False And Val(Mrsセット物一覧(i, "商品コード").Value) <> 0 Then
                intCount += 1
            End If
        Next

        If intCount = 0 Then
            If mint処理区分 = 3 Then
                txtセット物区分.Text = "0"
            Else
                If Val(txtセット物区分.Text) <> 0 Then
                    If intCount = 0 And intCount_0 <> 0 Then
                        gobjCommDB.FncGET_MSG(93, 48)
                        If MsgBox(gobjCommDB.mstrMsg_1 + vbNewLine + "セット物区分を0" + gobjCommDB.mstrMsg_2, vbYesNo, "確認") = MsgBoxResult.Yes Then
                            txtセット物区分.Text = "0"
                        Else
                            Tab商品.SelectedTab = tabセット物
                            Return False
                        End If
                    Else
                        ' Shows message 93/0 as an error and sends the user to the set-kind field
                        ' on the main tab, so saving stops until it is corrected.
                        gobjCommDB.FncGET_MSG(93, 0)
                        MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "エラー")
                        Tab商品.SelectedTab = tabメイン
                        txtセット物区分.Focus()
                        Return False
                    End If

                End If
            End If
        End If

        Return True

    End Function

#Region "SYCATA"

    ''' <summary>
    ''' Clears the object before reading so another product's values are not shown. If the read
    ''' fails, the ten boxes keep their current text.
    ''' </summary>
    Private Sub SubSYcata_Disp(ByVal lngJAN As Long)

        With gobjSYCATA
            .subSYCATA_Clear_All()

            .mintKAISYA = gintIni会社
            .mlngJAN = lngJAN

            If .fncSYCATA_Read = True Then
                txtSYCATA_1.Text = .mudtSYCATA(0).mstrNM1
                txtSYCATA_2.Text = .mudtSYCATA(0).mstrNM2
                txtSYCATA_3.Text = .mudtSYCATA(0).mstrNM3
                txtSYCATA_4.Text = .mudtSYCATA(0).mstrNM4
                txtSYCATA_5.Text = .mudtSYCATA(0).mstrNM5
                txtSYCATA_6.Text = .mudtSYCATA(0).mstrNM6
                txtSYCATA_7.Text = .mudtSYCATA(0).mstrNM7
                txtSYCATA_8.Text = .mudtSYCATA(0).mstrNM8
                txtSYCATA_9.Text = .mudtSYCATA(0).mstrNM9
                txtSYCATA_10.Text = .mudtSYCATA(0).mstrNM10
            End If

        End With

    End Sub

    ''' <summary>
    ''' Deletes the existing SYCATA record, then inserts the ten fields again, but only if the
    ''' delete succeeded. When every field is blank, it only deletes. Returns False if either step
    ''' fails.
    ''' </summary>
    Private Function FncSyCATA_Insert処理(ByVal lngJAN As Long) As Boolean

        Dim blnRtn As Boolean = True
        Dim strSYCATA(F店舗 - 1) As String

        strSYCATA(0) = Trim(txtSYCATA_1.Text)
        strSYCATA(1) = Trim(txtSYCATA_2.Text)
        strSYCATA(2) = Trim(txtSYCATA_3.Text)
        strSYCATA(3) = Trim(txtSYCATA_4.Text)
        strSYCATA(4) = Trim(txtSYCATA_5.Text)
        strSYCATA(5) = Trim(txtSYCATA_6.Text)
        strSYCATA(6) = Trim(txtSYCATA_7.Text)
        strSYCATA(7) = Trim(txtSYCATA_8.Text)
        strSYCATA(8) = Trim(txtSYCATA_9.Text)
        strSYCATA(9) = Trim(txtSYCATA_10.Text)

        ' Trimmed copies decide emptiness, so fields holding only spaces count as blank. For
        ' example, ten blank boxes concatenate to "" and take the delete-only path.
        If String.Concat(strSYCATA) = "" Then
            With gobjSYCATA

                .mintKAISYA = gintIni会社
                .mlngJAN = lngJAN
                .mintTNMTNO = gintIni端末
                .mstrPGMID = gstrPGMID

                If .FncSYCATA_Delete() = True Then

                Else
                    blnRtn = False
                End If

            End With
        Else
            With gobjSYCATA

                .mintKAISYA = gintIni会社
                .mlngJAN = lngJAN
                .mintTNMTNO = gintIni端末
                .mstrPGMID = gstrPGMID

                'DELETE
                If .FncSYCATA_Delete() = True Then
                    'SETセット
                    .subSYCATA_Clear_All()

                    ' The untrimmed text box values are stored, not the trimmed copies used for
                    ' the test above.
                    .mudtSYCATA(0).mstrNM1 = txtSYCATA_1.Text
                    .mudtSYCATA(0).mstrNM2 = txtSYCATA_2.Text
                    .mudtSYCATA(0).mstrNM3 = txtSYCATA_3.Text
                    .mudtSYCATA(0).mstrNM4 = txtSYCATA_4.Text
                    .mudtSYCATA(0).mstrNM5 = txtSYCATA_5.Text
                    .mudtSYCATA(0).mstrNM6 = txtSYCATA_6.Text
                    .mudtSYCATA(0).mstrNM7 = txtSYCATA_7.Text
                    .mudtSYCATA(0).mstrNM8 = txtSYCATA_8.Text
                    .mudtSYCATA(0).mstrNM9 = txtSYCATA_9.Text
                    .mudtSYCATA(0).mstrNM10 = txtSYCATA_10.Text
                    'INSERT
                    If .fncSYCATA_Insert() = True Then

                    Else
                        blnRtn = False
                    End If
                Else
                    blnRtn = False
                End If

            End With
        End If


        Return blnRtn

    End Function

#End Region

    ''' <summary>
    ''' Opens the reset dialog modally, passing the current screen values. Text is assigned to
    ''' numeric properties by implicit conversion, so an empty or non-numeric field throws.
    ''' </summary>
    Private Sub Sub商品データ再設定()
        Dim frm商品データ再設定 As New H1299MT.mFrmH1299MT
        With frm商品データ再設定
            .Enabled = True
            .blnMT1210_In = True
            .intTENPO = txt店舗.Text
            .lngJAN = txt商品.Text
            .intBUMON = txt部門.Text
            .intMAKER = txtメーカー.Text
            .strHINBAN = txt品番.Text
            .intCOLOR = txtカラー番号.Text
            .intSIZE = txtサイズ番号.Text
            .intKISETU = txt季節番号.Text
            .strCOLOR = txtカラー.Text
            .strSIZE = txtサイズ.Text
            ' Registration date text with slashes becomes a yyyyMMdd number.
            .intS_Date = Replace(txt登録日.Text, "/", "")
            ' The largest eight-digit value, so no yyyyMMdd date exceeds this end of the range.
            .intE_Date = 99999999

            .ShowDialog()

        End With
    End Sub

    ''' <summary>
    ''' Opens the change-history dialog for today and one store. If the user picks an entry, the
    ''' form switches to mode 2 and loads that product.
    ''' </summary>
    Private Sub Sub商品変更履歴()
        Dim frm商品変更履歴 As New frm商品変更履歴.mFrm商品変更履歴

        With frm商品変更履歴
            .CommDB = gobjCommDB

            .intSyohnTenpoLock = gintSyohnTenpoLock

            ' A yyyyMMdd string has eight digits and fits in an Integer.
            Dim intDate As Integer = Format(Now, "yyyyMMdd")
            Dim intTenpo As Integer

            ' VB's = treats Nothing and "" alike, so an empty store field falls back to gintIni店舗;
            ' a store of 0 does too.
            If txt店舗.Text = Nothing Then
                intTenpo = gintIni店舗
            ElseIf CInt(txt店舗.Text) = 0 Then
                intTenpo = gintIni店舗
            Else
                intTenpo = txt店舗.Text
            End If

            ' Mode 0 is passed when the product field cannot be edited, and mode 1 otherwise.
            If txt商品.Enabled = False Or txt商品.ReadOnly = True Then
                .intMODE = 0
            Else
                .intMODE = 1
            End If

            .intS_Tenpo = intTenpo
            .intE_Tenpo = intTenpo

            .intS_Date = intDate
            .intE_Date = intDate
            .intTNMTNO = 0

            .ShowDialog()
            If .blnOutFlag = True Then
                mint処理区分 = 2
                sub処理区分画面設定()

                ' Only the 99999 setting takes the store from the dialog and moves focus past the
                ' store field.
                If gintIni処理店舗 = 99999 Then
                    txt店舗.Text = Format(.intOut_Tenpo, "#0")
                    lbl店舗名.Text = fncGetTenpoName(.intOut_Tenpo)
                    Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
                End If

                ' The format gives plain digits with no separators, and 0 for zero.
                txt商品.Text = Format(.lngOut_JAN, "#############0")

                Me.Tab商品.Focus()
                txt商品.Focus()

                ' The product is loaded the same way as when the user leaves the product field.
                ' sub処理区分画面設定 leaves the leave check cancelled, and before a load the tab
                ' control is disabled, so the focus moves above run no check that would clear it.
                mblnChk_Cancel = False
                Subtxt商品_Lost()

            End If
        End With
    End Sub

    '################################## EOF ##################################
End Class
