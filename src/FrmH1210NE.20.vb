' Writes a product to the product master and its related tables for each store listed in
' gudtTenpo, and logs the result. Fnc新規処理 and Fnc変更処理 walk stores 1 to gintTenpo_Max. For each
' store they chain the product write with the change history, the send file, the set master
' (FncSetMFマスター処理, which calls Fncセットマスター_Item), the supplier item codes (FncEOSCDマスター処理) and the
' order-product row (Fnc発注商品マスター処理). A failed step ends the work, except that a failed
' FncLastSiire_Main in Fnc新規処理 only marks the result False. The helpers take the store code as a
' parameter but read the company, terminal, program ID, JAN and form controls from shared globals,
' and they fill element 0 of a shared object's record array. For stores other than gintTENPO,
' certain date columns are zeroed or update flags are cleared, and the saved values are put back
' after that store's writes. FncSyritu処理, Fnc実行処理_品番 and SubLOG_WRITE handle the price-rate table,
' the part-number table and the per-store log.
Option Explicit On

Imports GrapeCity.Win.MultiRow
Imports clsSYRITU

Partial Public Class FrmH1210NE
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Logs one line per store, from index 1 to gintTenpo_Max, through gobjCommDB.psbログ出力. The
    ''' message follows mint処理区分: 1 new, 2 change, 3 delete. Any other value leaves strWork empty,
    ''' so the line ends with an empty action part. Format zero-pads the codes: store 12 becomes
    ''' "00012", the JAN is padded to fourteen digits and the operator to five.
    ''' </summary>
    Private Sub SubLOG_WRITE()

        Dim m_intCounter As Integer
        Dim intTenpoCd As Integer
        Dim strWork As String = ""

        Select Case mint処理区分
            Case 1
                strWork = "を商品マスターに新規登録しました。"
            Case 2
                strWork = "を商品マスターに変更登録しました。"
            Case 3
                strWork = "を商品マスターに削除登録しました。"
        End Select

        For m_intCounter = 1 To gintTenpo_Max
            intTenpoCd = gudtTenpo(m_intCounter).intT_CD
            gobjCommDB.psbログ出力(gstrPGMID & ",店舗ｺｰﾄﾞ:" & Format(intTenpoCd, "00000") _
                                & ",商品ｺｰﾄﾞ:" & Format(glngJAN, "00000000000000") _
                                & "," & strWork _
                                & ",担当者:" & Format(glngIni担当者, "00000"))
        Next

    End Sub
    ''' <summary>セットマスター処理</summary>
    ''' <param name="intType">削除後書き込みの場合"1"</param>
    ''' <param name="intTenpo"></param>
    ''' <returns></returns>
    Private Function FncSetMFマスター処理(ByVal intType As Integer, ByVal intTenpo As Integer) As Boolean

        ' Deletes every set-master row for the company, the given store and glngJAN. It rebuilds
        ' those rows from the grid only when intType is 1 and gintSetKubn is 1, so any other
        ' combination leaves the store with no set rows. When mintLastFieldOfSetmf is 0, nothing
        ' is touched and True is returned. A failed delete or rebuild returns False.
        Dim m_blnRtn As Boolean
        Dim strSQL As String

        m_blnRtn = True

        strSQL = ""               ''SQL文初期化
        If mintLastFieldOfSetmf = 0 Then GoTo EndRoutine

        With gobjSetmf
            .mintKaisya = gintIni会社
            .mintTenpo = intTenpo
            .mlngCd = glngJAN
            strSQL = ""                   ''SQL文初期化
            .Subセット物_削除_SQL_ALL(strSQL)
        End With


        ' The rebuild runs only after the delete succeeds. If the delete fails, the function
        ' returns False without inserting anything.
        If gobjSetmf.FncSQL_write_Exec_No(strSQL) = True Then
            If intType = 1 And gintSetKubn = 1 Then
                If Fncセットマスター_Item(intTenpo) = True Then
                Else
                    m_blnRtn = False
                End If
            Else
                ''intType = 2の場合の処理は書いていない。
                ''Case 1で削除しているので、必要な場合書く。

            End If
        Else
            m_blnRtn = False
        End If

EndRoutine:
        Return m_blnRtn

    End Function
    ''' <summary>
    ''' Inserts one set-master row under store intTenpo for each row of Mrsセット物一覧 that is not marked
    ''' 削除 and has a nonzero product code. Unit prices come from the grid excluding tax and are also
    ''' passed through gobjTax to fill the DKIN and UKIN fields. A failed insert makes the result
    ''' False, but the loop goes on, so later rows are still written.
    ''' </summary>
    Private Function Fncセットマスター_Item(ByVal intTenpo As Integer) As Boolean

        Dim m_blnRtn As Boolean
        Dim strSQL As String
        Dim m_intIndex As Integer
        Dim m_intGyo As Integer
        Dim m_lngData As Long

        m_blnRtn = True

        m_intIndex = 0
        m_intGyo = 0

        With gobjSetmf

            '商品コードがある場の処理
            For m_intIndex = 0 To Mrsセット物一覧.RowCount - 1
                ' Val yields 0 for an empty or non-numeric cell, so the test below skips such rows
                ' the same way it skips rows without a product.
                m_lngData = Val(Mrsセット物一覧(m_intIndex, "商品コード").Value)

                If CBool(Mrsセット物一覧(m_intIndex, "削除").Value) = False And m_lngData <> 0 Then

                    m_intGyo = m_intGyo + 1

                    ' Element 0 is cleared and refilled for each row, so no field from the
                    ' previous row carries into this insert.
                    .subセット物_Clear_All()

                    .mudtSETMF(0).mintKAISYA = gintIni会社                                                                       ''会社コード
                    .mudtSETMF(0).mintTENPO = intTenpo                                                                              ''店舗コード
                    ' The parent code here comes from txt商品, while the delete in FncSetMFマスター処理
                    ' keys on glngJAN.
                    .mudtSETMF(0).mlngCD = Val(txt商品.Text)                                                                             ''商品コード（親マスター）
                    .mudtSETMF(0).mintGYO = m_intGyo                                                                            ''行
                    .mudtSETMF(0).mlngJAN = Mrsセット物一覧(m_intIndex, "商品コード").Value           ''ＪＡＮコード
                    .mudtSETMF(0).mdecKOSU = CType(Mrsセット物一覧(m_intIndex, "数量").Value, Decimal)                 ''数量
                    .mudtSETMF(0).mdecDKINS = CType(Mrsセット物一覧(m_intIndex, "原単価").Value, Decimal)               ''原単価（消費税を除く）

                    .mudtSETMF(0).mdecUKINS = CType(Mrsセット物一覧(m_intIndex, "売単価").Value, Decimal)               ''売単価（消費税を除く）
                    ' gobjTax is driven through its fields: the inputs are set, subTAXOut runs,
                    ' and the result is read back from mdecTAXOutData. Convert.ToInt32 rounds
                    ' gdecTax to the nearest integer and sends halves to the even neighbour, so
                    ' 8.5 becomes 8. gintHasuu is passed as the rounding type and mintInKeta as 0
                    ' digits.
                    gobjTax.mdecTAXInData = gobjSetmf.mudtSETMF(0).mdecDKINS
                    gobjTax.mintTAX = Convert.ToInt32(gdecTax)
                    gobjTax.mintInType = gintHasuu
                    gobjTax.mintInKeta = 0
                    gobjTax.subTAXOut()
                    .mudtSETMF(0).mdecDKIN = gobjTax.mdecTAXOutData

                    ' The same four inputs are set again for the selling price, so this conversion
                    ' does not depend on what the first call left in gobjTax.
                    gobjTax.mdecTAXInData = gobjSetmf.mudtSETMF(0).mdecUKINS
                    gobjTax.mintTAX = Convert.ToInt32(gdecTax)
                    gobjTax.mintInType = gintHasuu
                    gobjTax.mintInKeta = 0
                    gobjTax.subTAXOut()
                    .mudtSETMF(0).mdecUKIN = gobjTax.mdecTAXOutData

                    .mudtSETMF(0).mintTNMTNO = gintIni端末
                    .mudtSETMF(0).mstrPGMID = gstrPGMID
                    strSQL = ""                   ''SQL文初期化
                    .Subセット物_新規_SQL(strSQL)

                    If .FncSQL_write_Exec_No(strSQL) = False Then
                        m_blnRtn = False
                    End If

                End If
            Next

        End With

        Return m_blnRtn

    End Function

    ''' <summary>
    ''' Deletes every supplier item code row for glngJAN in store intTenpo; then, only when intType
    ''' is 1, writes up to three supplier slots from the form. Each slot needs both an item code and
    ''' a supplier code, and if either is 0 (which includes empty or non-numeric text, through Val)
    ''' that slot is skipped. A failed initial delete returns False with no inserts.
    ''' </summary>
    Private Function FncEOSCDマスター処理(ByVal intType As Integer, ByVal intTenpo As Integer) As Boolean

        Dim m_blnRtn As Boolean
        Dim m_lngEOSCD As Long
        Dim strSQL As String
        Dim i As Integer

        m_blnRtn = True

        strSQL = ""               ''SQL文初期化
        m_lngEOSCD = 0
        i = 0

        With gobjEoscd
            .mintKaisya = gintIni会社
            .mintTenpo = intTenpo    ''Key値手入力
            .mlngJAN = glngJAN       ''Key値 商品コード（パラメータ）
            strSQL = ""               ''SQL文初期化
            .Sub仕入単品_削除_商品_SQL(strSQL)
        End With

        If gobjEoscd.FncSQL_write_Exec_No(strSQL) = True Then

            ''削除されずに、追加の場合
            If intType = 1 Then

                ''仕入先1 
                If gintMultiTax = 0 Then
                    ' gintMultiTax picks the set of text boxes: 0 reads the boxes ending in _0,
                    ' and any other value reads the plain ones. Slots 2 and 3 make the same
                    ' choice.
                    m_lngEOSCD = Val(txt仕入単品CD1_0.Text)
                    i = Val(txt仕入先1_0.Text)

                Else
                    m_lngEOSCD = Val(txt仕入単品CD1.Text)
                    i = Val(txt仕入先1.Text)

                End If

                If m_lngEOSCD = 0 Or i = 0 Then GoTo Rtn_1

                With gobjEoscd
                    .sub仕入単品_Clear_All()
                    .mudtEOSCD(0).mintKAISYA = gintIni会社
                    .mudtEOSCD(0).mintTENPO = intTenpo    ''Key値手入力
                    .mudtEOSCD(0).mintSIIRE = i           ''仕入先CD                 
                    .mudtEOSCD(0).mlngEOSCD = m_lngEOSCD  ''EOSCD
                    .mudtEOSCD(0).mlngJAN = glngJAN       ''Key値 商品コード（パラメータ）
                    .mudtEOSCD(0).mintTNMTNO = gintIni端末
                    .mudtEOSCD(0).mstrPGMID = gstrPGMID

                    strSQL = ""               ''SQL文初期化
                    ' Each slot builds its own delete from the filled record before the insert,
                    ' and the insert runs only when that delete succeeds.
                    .Sub仕入単品_削除_SQL(strSQL)

                    If gobjEoscd.FncSQL_write_Exec_No(strSQL) = True Then
                        strSQL = ""               ''SQL文初期化
                        .Sub仕入単品_新規_SQL(strSQL)
                        If gobjEoscd.FncSQL_write_Exec_No(strSQL) = False Then
                            m_blnRtn = False
                        End If
                    Else
                        m_blnRtn = False
                    End If
                End With
Rtn_1:
                ' Arriving here through the GoTo leaves m_blnRtn True, so a skipped slot 1 still
                ' lets slot 2 run. For example, an empty slot 1 and a filled slot 2 give one row.
                ' Only a failed write in slot 1 stops slots 2 and 3.
                If m_blnRtn = True Then
                    ''仕入先2 
                    If gintMultiTax = 0 Then
                        m_lngEOSCD = Val(txt仕入単品CD2_0.Text)
                        i = Val(txt仕入先2_0.Text)

                    Else
                        m_lngEOSCD = Val(txt仕入単品CD2.Text)
                        i = Val(txt仕入先2.Text)

                    End If

                    If m_lngEOSCD = 0 Or i = 0 Then GoTo Rtn_2

                    With gobjEoscd
                        .sub仕入単品_Clear_All()
                        .mudtEOSCD(0).mintKAISYA = gintIni会社
                        .mudtEOSCD(0).mintTENPO = intTenpo    ''Key値手入力
                        .mudtEOSCD(0).mintSIIRE = i           ''仕入先CD                 
                        .mudtEOSCD(0).mlngEOSCD = m_lngEOSCD  ''EOSCD
                        .mudtEOSCD(0).mlngJAN = glngJAN       ''Key値 商品コード（パラメータ）
                        .mudtEOSCD(0).mintTNMTNO = gintIni端末
                        .mudtEOSCD(0).mstrPGMID = gstrPGMID

                        strSQL = ""               ''SQL文初期化
                        .Sub仕入単品_削除_SQL(strSQL)

                        If gobjEoscd.FncSQL_write_Exec_No(strSQL) = True Then
                            strSQL = ""               ''SQL文初期化
                            .Sub仕入単品_新規_SQL(strSQL)
                            If gobjEoscd.FncSQL_write_Exec_No(strSQL) = False Then
                                m_blnRtn = False
                            End If
                        Else
                            m_blnRtn = False
                        End If
                    End With

                End If
Rtn_2:
                ' Slot 3 follows the same pattern and runs only while every write in slots 1 and 2
                ' has succeeded; a skipped slot 2 does not stop it.
                If m_blnRtn = True Then
                    ''仕入先3 
                    If gintMultiTax = 0 Then
                        m_lngEOSCD = Val(txt仕入単品CD3_0.Text)
                        i = Val(txt仕入先3_0.Text)

                    Else
                        m_lngEOSCD = Val(txt仕入単品CD3.Text)
                        i = Val(txt仕入先3.Text)

                    End If

                    If m_lngEOSCD = 0 Or i = 0 Then GoTo Rtn_3

                    With gobjEoscd
                        .sub仕入単品_Clear_All()
                        .mudtEOSCD(0).mintKAISYA = gintIni会社
                        .mudtEOSCD(0).mintTENPO = intTenpo    ''Key値手入力
                        .mudtEOSCD(0).mintSIIRE = i           ''仕入先CD                 
                        .mudtEOSCD(0).mlngEOSCD = m_lngEOSCD  ''EOSCD
                        .mudtEOSCD(0).mlngJAN = glngJAN       ''Key値 商品コード（パラメータ）
                        .mudtEOSCD(0).mintTNMTNO = gintIni端末
                        .mudtEOSCD(0).mstrPGMID = gstrPGMID

                        strSQL = ""               ''SQL文初期化
                        .Sub仕入単品_削除_SQL(strSQL)

                        If gobjEoscd.FncSQL_write_Exec_No(strSQL) = True Then
                            strSQL = ""               ''SQL文初期化
                            .Sub仕入単品_新規_SQL(strSQL)
                            If gobjEoscd.FncSQL_write_Exec_No(strSQL) = False Then
                                m_blnRtn = False
                            End If
                        Else
                            m_blnRtn = False
                        End If
                    End With

                End If
Rtn_3:
            End If
        Else
            m_blnRtn = False
        End If

        Return m_blnRtn

    End Function

    ''' <summary>
    ''' Writes the order-product row for glngJAN in store intTenpo. intType 1 deletes and
    ''' re-inserts, 2 updates, 3 deletes only, and any other value does nothing and returns True.
    ''' When mintLastFieldOfHatyu is 0, the table is left alone and True is returned. Apart from the
    ''' keys, terminal and program ID set here, the values written are whatever
    ''' gobjSyohn_h.mudtSYOHN_H(0) already holds.
    ''' </summary>
    Private Function Fnc発注商品マスター処理(ByVal intType As Integer, ByVal intTenpo As Integer, ByVal blnGet As Boolean) As Boolean

        Dim m_blnRtn As Boolean
        Dim strSQL As String

        m_blnRtn = True

        strSQL = ""               ''SQL文初期化

        ' An update becomes a delete-and-insert when blnGet is False, as when the caller passes a
        ' store's bln発注get as False. For example, intType 2 with blnGet False runs Case 1.
        If intType = 2 And blnGet = False Then
            intType = 1
        End If

        If mintLastFieldOfHatyu = 0 Then GoTo EndRoutine

        With gobjSyohn_h
            Select Case intType
                Case 1
                    .mintKaisya = gintIni会社
                    .mintTenpo = intTenpo               ''Key値手入力
                    .mlngCd = glngJAN                   ''Key値 商品コード（パラメータ）
                    strSQL = ""                         ''SQL文初期化
                    .Sub発注商品_削除_SQL_1(strSQL)

                    If .FncSQL_write_Exec_No(strSQL) = True Then
                        .mudtSYOHN_H(0).mintKAISYA = gintIni会社 '' Key値手入力
                        .mudtSYOHN_H(0).mintTENPO = intTenpo     '' Key値手入力
                        .mudtSYOHN_H(0).mlngCD = glngJAN
                        ' The two dates are saved before the store check, so zeroing them for
                        ' another store does not change the record seen by the next call. They are
                        ' restored after the insert whether or not it succeeded.
                        Dim intZHADATE As Integer = .mudtSYOHN_H(0).mintZHADATE
                        Dim intHATDATE As Integer = .mudtSYOHN_H(0).mintHATDATE
                        '■2012.12.15 Add
                        If intTenpo <> gintTENPO Then
                            ''初回作成日,発注作成日
                            .mudtSYOHN_H(0).mintZHADATE = 0
                            .mudtSYOHN_H(0).mintHATDATE = 0
                        End If
                        .mudtSYOHN_H(0).mintTNMTNO = gintIni端末
                        .mudtSYOHN_H(0).mstrPGMID = gstrPGMID
                        strSQL = ""                         ''SQL文初期化
                        .Sub発注商品_新規_SQL(strSQL)
                        m_blnRtn = .FncSQL_write_Exec_No(strSQL)
                        .mudtSYOHN_H(0).mintZHADATE = intZHADATE
                        .mudtSYOHN_H(0).mintHATDATE = intHATDATE

                    Else
                        m_blnRtn = False
                    End If

                Case 2
                    ''更新の場合もデータは入力されているデータで更新する//2012.12.15

                    .mudtSYOHN_H(0).mintKAISYA = gintIni会社
                    .mudtSYOHN_H(0).mintTENPO = intTenpo
                    .mudtSYOHN_H(0).mlngCd = glngJAN
                    ' The flag values are captured before the store check, so the restore after
                    ' the update returns exactly what the caller had set.
                    Dim bln前回仕入先 As Boolean = .mbln有効(FLD_SYOHN_H.前回仕入先CD)
                    Dim bln発注残 As Boolean = .mbln有効(FLD_SYOHN_H.発注残数量)
                    '■2012.12.15 Add
                    If intTenpo <> gintTENPO Then
                        ' These flags are switched back to their earlier values after the update
                        ' below.
                        .mbln有効(FLD_SYOHN_H.前回仕入先CD) = False
                        .mbln有効(FLD_SYOHN_H.発注残数量) = False
                    End If

                    .mudtSYOHN_H(0).mintTNMTNO = gintIni端末
                    .mudtSYOHN_H(0).mstrPGMID = gstrPGMID

                    strSQL = ""                         ''SQL文初期化
                    .Sub発注商品_変更_SQL(strSQL)
                    m_blnRtn = .FncSQL_write_Exec_No(strSQL)
                    .mbln有効(FLD_SYOHN_H.前回仕入先CD) = bln前回仕入先
                    .mbln有効(FLD_SYOHN_H.発注残数量) = bln発注残

                Case 3
                    ' Case 3 deletes without inserting, and the result is whether that delete
                    ' succeeded.
                    .mintKaisya = gintIni会社
                    .mintTenpo = intTenpo               ''Key値手入力
                    .mlngCd = glngJAN                   ''Key値 商品コード（パラメータ）
                    strSQL = ""                         ''SQL文初期化
                    .Sub発注商品_削除_SQL_1(strSQL)

                    m_blnRtn = .FncSQL_write_Exec_No(strSQL)
            End Select
        End With

EndRoutine:
        Return m_blnRtn
    End Function
    ''' <summary>売価％マスターを取得、更新する</summary>
    ''' <param name="lngMain"></param>
    ''' <returns></returns>
    ''' <remarks>追加時、修正時はRowDelete＋Rowを追加。
    ''' 変更のない行のsort番号は更新しない</remarks>
    Private Function FncSyritu処理(ByVal lngMain As Long, ByVal SyohnNm As String) As Boolean

        ' Rebuilds the price-rate rows for main code lngMain from the Mrs売価 grid, and only when
        ' gintTab売価制御 is 1; otherwise it returns True and changes nothing. All rows for lngMain
        ' are deleted first. Rows whose Ritu, Ukin and Ukins are all zero are skipped. The main
        ' row, with sub code 0 and the name SyohnNm, is added only after at least one row has been
        ' written. A failed delete or insert returns False at once, and inserts already done stay
        ' in place.
        Dim m_TaxKBNo As Integer
        Dim m_blnAdd As Boolean
        Dim lstSyritu As List(Of SYRITU)

        If gintTab売価制御 <> 1 Then
            Return True
        End If

        With gobjSyritu

            .mintKaisya = gintIni会社
            .mlngMain = lngMain

            If .FncSYritu_Delete_Main() = False Then
                Return False
            End If

        End With

        ''
        lstSyritu = TryCast(Mrs売価.DataSource, List(Of SYRITU))
        ''bindngが無い場合
        If lstSyritu Is Nothing Then Return True

        ' TryCast gives Nothing when the grid is not bound to a List(Of SYRITU). That case and an
        ' empty list both return True after the delete above has already removed every row for
        ' lngMain.
        If lstSyritu.Count = 0 Then Return True

        m_TaxKBNo = 0

        ' m_TaxKBNo is 1 only when mint処理区分 is 3, and 0 otherwise. The same value goes to every
        ' FncSYritu_Insert_Sub call in this run.
        If mint処理区分 = 3 Then
            m_TaxKBNo = 1
        End If

        m_blnAdd = False

        For Each cnt As SYRITU In lstSyritu

            With gobjSyritu
                ' Element 0 is cleared for each row. The fields are filled before the zero test,
                ' so a skipped row still leaves its values in gobjSyritu.
                .sub商品掛率_Clear_All()

                .mintKaisya = gintIni会社                       '会社CD
                .mlngMain = lngMain      '商品CD
                .mlngSub = cnt.BkKubn '行
                .mudtSYRITU(0).mstrNM = cnt.KubnName
                .mudtSYRITU(0).mdecRITU = cnt.Ritu      '掛率
                .mudtSYRITU(0).mdecUKIN = cnt.Ukin        '売価
                .mudtSYRITU(0).mdecUKINS = cnt.Ukins        '売価

                .mudtSYRITU(0).mintTNMTNO = gintIni端末
                .mudtSYRITU(0).mstrPGMID = gstrPGMID
            End With

            ' A row with Ritu 0, Ukin 0 and Ukins 0 is not written, while a row with Ritu 0 and
            ' Ukin 500 is.
            If cnt.Ritu = 0D AndAlso cnt.Ukin = 0D AndAlso cnt.Ukins = 0D Then
                Continue For
            End If
            If gobjSyritu.FncSYritu_Insert_Sub(m_TaxKBNo) = False Then
                Return False
            End If
            m_blnAdd = True
        Next

        ' If every row was skipped, no main row is written either, so lngMain ends with no rows at
        ' all.
        If m_blnAdd Then
            '' MAIN行Add()

            With gobjSyritu
                .sub商品掛率_Clear_All()

                .mintKaisya = gintIni会社                       '会社CD
                .mlngMain = lngMain      '商品CD
                .mlngSub = 0                    '行
                .mudtSYRITU(0).mstrNM = SyohnNm
                .mudtSYRITU(0).mintTNMTNO = gintIni端末
                .mudtSYRITU(0).mstrPGMID = gstrPGMID
            End With
            If gobjSyritu.FncSYritu_Insert_Sub(m_TaxKBNo) = False Then
                Return False
            End If
        End If

        Return True

    End Function

    ''' <summary>
    ''' Runs the part-number step chosen by gintHinbanSyori: 1 inserts, 2 updates only the name, and
    ''' any other value does nothing and returns True.
    ''' </summary>
    Private Function Fnc実行処理_品番() As Boolean

        Dim m_blnRtn As Boolean

        m_blnRtn = True

        Select Case gintHinbanSyori
            Case 1
                m_blnRtn = Fnc_品番_Insert()
            Case 2
                m_blnRtn = Fnc_品番_Update()
        End Select

        Return m_blnRtn

    End Function

    ''' <summary>
    ''' Inserts one part-number row keyed by company, maker and trimmed part number, filled from the
    ''' form's text boxes. CInt and CType to Decimal raise an exception when a box is empty or not
    ''' numeric, so each of those boxes must hold a number before this runs. The name passes through
    ''' Fncバイトカット with 30. gobjCommDB's date and time are set from Now as an eight-digit yyyyMMdd
    ''' value and a six-digit HHmmss value.
    ''' </summary>
    Private Function Fnc_品番_Insert() As Boolean

        Dim m_blnRtn As Boolean
        Dim strSQL As String

        m_blnRtn = True

        strSQL = ""               ''SQL文初期化

        With gobjHinban
            .sub品番_Clear_All()
            .mintKAISYA = gintIni会社                                            ''会社コード（Key値）
            .mintMAKER = Val(txtメーカー.Text)
            .mstrHINBAN = Trim(txt品番.Text)
            .mintTNMTNO = gintIni端末                         ''登録端末
            .mstrPGMID = gstrPGMID                            ''プログラムＩＤ
            gobjCommDB.mintSYSDATE = Format(Now, "yyyyMMdd")                                ''システム時刻
            gobjCommDB.mintSYSDATE_Time = Format(Now, "HHmmss")

            .mudtHINBAN(0).mstrHINBAN_Nm = Fncバイトカット(Trim(txt商品名.Text), 30)           ''略称
            .mudtHINBAN(0).mintKISETU = CInt(txt季節番号.Text)         ''季節番号
            .mudtHINBAN(0).mintKIKAKCD1 = CInt(txt企画コード1.Text)              ''企画コード1
            .mudtHINBAN(0).mintKIKAKCD2 = CInt(txt企画コード2.Text)              ''企画コード2
            .mudtHINBAN(0).mintKIKAKCD3 = CInt(txt企画コード3.Text)              ''企画コード3
            .mudtHINBAN(0).mintKIKAKCD4 = CInt(txt企画コード4.Text)              ''企画コード4
            .mudtHINBAN(0).mintKIKAKCD5 = CInt(txt企画コード5.Text)              ''企画コード5
            .mudtHINBAN(0).mintKIKAKCD6 = CInt(txt企画コード6.Text)              ''企画コード6
            .mudtHINBAN(0).mintHINKUBN1 = CInt(txt品番区分1.Text) ''品区分1
            .mudtHINBAN(0).mintHINKUBN2 = CInt(txt品番区分2.Text)             ''品区分2

            ' gintMultiTax picks where the tax-included selling price comes from: 0 reads
            ' txt税込売単価1_0, and any other value reads txt税込売価1_1.
            If gintMultiTax = 0 Then
                .mudtHINBAN(0).mdecUKIN = CType(txt税込売単価1_0.Text, Decimal)                        ''売単価（消費税を含む）
            Else
                .mudtHINBAN(0).mdecUKIN = CType(txt税込売価1_1.Text, Decimal)                       ''売単価（消費税を含む）
            End If

            .mudtHINBAN(0).mdecGENKA = CType(txt原価.Text, Decimal)                         ''原単価（消費税を含まない）
            .mudtHINBAN(0).mdecPRES = CType(txtプレス検品金額.Text, Decimal)
            .mudtHINBAN(0).mintITAK = CInt(txt委託区分.Text)                               ''2011.07.12     
            .mudtHINBAN(0).mstrCOLOR = txtカラー.Text
            .mudtHINBAN(0).mdecTEIKA = CType(txt定価.Text, Decimal)      '定価

            .sub品番_Insert_SQL(strSQL)
            m_blnRtn = .FncSQL_write_Exec_No(strSQL)
        End With

        Return m_blnRtn

    End Function

    ''' <summary>
    ''' Updates only the part-number name. Flags mbln有効(0) through mbln有効(80) are cleared and only
    ''' HINBAN_Nm is set before sub品番_UpDate_SQL builds the statement. Unlike the insert, element 0
    ''' is not cleared first, so its other fields keep what they held.
    ''' </summary>
    Private Function Fnc_品番_Update() As Boolean

        Dim m_blnRtn As Boolean
        Dim strSQL As String
        Dim i As Integer

        m_blnRtn = True
        strSQL = ""
        With gobjHinban

            .mintKAISYA = gintIni会社                                            ''会社コード（Key値）
            .mintMAKER = Val(txtメーカー.Text)
            .mstrHINBAN = Trim(txt品番.Text)
            .mintTNMTNO = gintIni端末                         ''登録端末
            .mstrPGMID = gstrPGMID                            ''プログラムＩＤ
            gobjCommDB.mintSYSDATE = Format(Now, "yyyyMMdd")   ''システム時刻
            gobjCommDB.mintSYSDATE_Time = Format(Now, "HHmmss")

            For i = 0 To 80
                .mbln有効(i) = False
            Next

            .mbln有効(FLD_HINBAN.HINBAN_Nm) = True

            .mudtHINBAN(0).mstrHINBAN_Nm = Fncバイトカット(Trim(txt商品名.Text), 30)

            .sub品番_UpDate_SQL(strSQL)
            m_blnRtn = .FncSQL_write_Exec_No(strSQL)
        End With

        Return m_blnRtn

    End Function
    ''' <summary>新規処理</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function Fnc新規処理() As Boolean
        ' Creates the product in each store from 1 to gintTenpo_Max whose bln商品Get is False, and
        ' skips stores whose bln商品Get is True. For each store it deletes the old row, inserts from
        ' gobjSyohn.mudtSYOHN(0), and then runs history, send file, set master, supplier codes,
        ' order product and FncLastSiire_Main in that order, each only after the previous step
        ' succeeded. A failure before FncLastSiire_Main returns False at once, and the remaining
        ' stores are not written. A failed FncLastSiire_Main only sets the result False, and the
        ' loop continues.
        Fnc新規処理 = True
        Dim m_lngTenpoCD As Integer
        Dim i As Integer
        Dim strSQL As String

        strSQL = ""               ''SQL文初期化
        For i = 1 To gintTenpo_Max
            m_lngTenpoCD = gudtTenpo(i).intT_CD
            With gobjSyohn
                .mintKaisya = gintIni会社
                .mintTenpo = m_lngTenpoCD     ''Key値手入力
                .mlngCd = glngJAN                                   ''Key値 商品コード（パラメータ）

                '■第２クリックの物を取得していない場合
                If gudtTenpo(i).bln商品Get = False Then
                    strSQL = ""                   ''SQL文初期化
                    .subSYOHN_Delete_SQL(strSQL)
                    If .FncSQL_write_Exec_No(strSQL) = True Then

                        strSQL = ""                 ''SQL文初期化
                        ' mudtSYOHN(0) is not reset between stores; a store other than gintTENPO
                        ' zeroes the update, first-creation and order-creation dates, and they are
                        ' put back once that store has been processed.
                        .mudtSYOHN(0).mintTENPO = m_lngTenpoCD
                        Dim intUDATE As Integer = .mudtSYOHN(0).mintUDATE
                        Dim intSSDATE As Integer = .mudtSYOHN(0).mintSSDATE
                        Dim intESDATE As Integer = .mudtSYOHN(0).mintESDATE
                        '■2012.12.15 Add
                        If m_lngTenpoCD <> gintTENPO Then
                            .mudtSYOHN(0).mintUDATE = 0                                    ''最終更新日
                            ''初回作成日,発注作成日
                            .mudtSYOHN(0).mintSSDATE = 0
                            .mudtSYOHN(0).mintESDATE = 0
                        End If

                        .subSYOHN_Insert_SQL(strSQL)
                        If .FncSQL_write_Exec_No(strSQL) = True Then
                            ''履歴、送信ファイル、SET_MF、EOSCD、発注商品
                            If .Fnc商品変更履歴_処理(0) = True Then
                                If .Fnc送信商品ファイル処理(1) = True Then
                                    If FncSetMFマスター処理(1, m_lngTenpoCD) = True Then
                                        If FncEOSCDマスター処理(1, m_lngTenpoCD) = True Then
                                            ' With intType 1, bln発注get has no effect in
                                            ' Fnc発注商品マスター処理; it only matters when intType is 2.
                                            If Fnc発注商品マスター処理(1, m_lngTenpoCD, gudtTenpo(i).bln発注get) = True Then
                                                ' A failure here still restores the three dates and
                                                ' moves on to the next store.
                                                If FncLastSiire_Main(m_lngTenpoCD) = False Then Fnc新規処理 = False
                                                .mudtSYOHN(0).mintUDATE = intUDATE
                                                .mudtSYOHN(0).mintSSDATE = intSSDATE
                                                .mudtSYOHN(0).mintESDATE = intESDATE
                                                GoTo RTN_1
                                            Else
                                                Return False
                                            End If
                                        Else
                                            Return False
                                        End If
                                    Else
                                        Return False
                                    End If
                                Else
                                    Return False
                                End If
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                End If
            End With
RTN_1:
        Next i

    End Function
    ''' <summary>変更処理</summary>
    ''' <returns></returns>
    Private Function Fnc変更処理() As Boolean
        ' Applies a change to each store from 1 to gintTenpo_Max. For a store with bln商品Get False,
        ' its row is deleted, the statement from sub店間コピー_SQL runs, and send file, set master,
        ' supplier codes and order product follow, with no history step on this path. A store that
        ' was fetched is updated from mudtSYOHN(0), with history first. After either path come
        ' FncLastSiire_Main and, when gblnIniReSetMF and gblnSETMF are both True, Fncセットマスター再構成.
        ' Any failure sets the result False and leaves the loop, so later stores are not touched.
        Fnc変更処理 = True

        Dim m_lngTenpoCD As Integer
        Dim i As Integer     ''店舗
        Dim strSQL As String
        strSQL = ""               ''SQL文初期化

        '全店舗展開、一気に変更

        For i = 1 To gintTenpo_Max
            m_lngTenpoCD = gudtTenpo(i).intT_CD
            With gobjSyohn

                .mintKaisya = gintIni会社
                .mintTenpo = m_lngTenpoCD      ''Key値手入力
                .mlngCd = glngJAN                 ''Key値 商品コード（パラメータ）

                '' '2014.05.27 add 2014.02より更新時の条件追加
                ''変更後店舗と変更中店舗が違う場合、発注残を0と時回滞留日数をquery
                .mintTenpo_S = gintTENPO


                ' The keys and gintDELDATE are written into element 0 on every pass, because the
                ' same element is reused for each store.
                .mudtSYOHN(0).mintKAISYA = gintIni会社
                .mudtSYOHN(0).mintTENPO = m_lngTenpoCD
                .mudtSYOHN(0).mlngCD = glngJAN
                .mudtSYOHN(0).mintDELDATE = gintDELDATE

                ''変更処理　第2クリック後のman対象店舗(変更しない店舗)、または、
                ''店舗選択後の処理（TenpoTextKeyDown）で「YUKO」されている場合、　
                ''第2クリック後の物を取得していない場合
                If gudtTenpo(i).bln商品Get = False Then   ''全変更の場合は通らない
                    strSQL = ""                       ''SQL文初期化
                    .subSYOHN_Delete_SQL(strSQL)
                    If .FncSQL_write_Exec_No(strSQL) = True Then

                        strSQL = ""                       ''SQL文初期化
                        .sub店間コピー_SQL(strSQL)

                        If .FncSQL_write_Exec_No(strSQL) = True Then
                            If .Fnc送信商品ファイル処理(1) = True Then
                                If FncSetMFマスター処理(1, m_lngTenpoCD) = True Then
                                    If FncEOSCDマスター処理(1, m_lngTenpoCD) = True Then
                                        ' Passing intType 2 still lets bln発注get decide: False
                                        ' turns the order-row update into a delete-and-insert.
                                        If Fnc発注商品マスター処理(2, m_lngTenpoCD, gudtTenpo(i).bln発注get) = True Then
                                            GoTo RTN_1
                                        Else
                                            Fnc変更処理 = False
                                            Exit For
                                        End If
                                    Else
                                        Fnc変更処理 = False
                                        Exit For
                                    End If
                                Else
                                    Fnc変更処理 = False
                                    Exit For
                                End If
                            Else
                                Fnc変更処理 = False
                                Exit For
                            End If
                        Else
                            Fnc変更処理 = False
                            Exit For
                        End If
                    Else
                        Fnc変更処理 = False
                        Exit For
                    End If
                    ''この処理が最後に変更
                Else
                    strSQL = ""               ''SQL文初期化

                    .mudtSYOHN(0).mintKAISYA = gintIni会社
                    .mudtSYOHN(0).mintTENPO = m_lngTenpoCD
                    .mudtSYOHN(0).mlngCD = glngJAN

                    ' Each fetched store first takes these three flags from the form's own mbln有効,
                    ' which undoes any clearing done for a previous store in this loop.
                    .mbln有効(FLD_SYOHN.無し発注サイズ単位素数) = mbln有効(FIELD_NO.LastSire)
                    .mbln有効(FLD_SYOHN.社内名) = mbln有効(FIELD_NO.temp1)
                    .mbln有効(FLD_SYOHN.社内区分) = mbln有効(FIELD_NO.temp2)
                    '■2012.12.15 Add
                    If m_lngTenpoCD <> gintTENPO Then
                        ' These flags are cleared for stores other than gintTENPO so those columns
                        ' keep each store's own values; they are set from the form's own flags
                        ' again for each fetched store and after the loop.
                        .mbln有効(FLD_SYOHN.無し発注サイズ単位素数) = False
                        .mbln有効(FLD_SYOHN.社内名) = False
                        .mbln有効(FLD_SYOHN.社内区分) = False
                    End If

                    .subSYOHN_UpDate_SQL(strSQL)
                    If .FncSQL_write_Exec_No(strSQL) = True Then

                        If .Fnc商品変更履歴_処理(0) = True Then
                            If .Fnc送信商品ファイル処理(1) = True Then
                                If FncSetMFマスター処理(1, m_lngTenpoCD) = True Then
                                    If FncEOSCDマスター処理(1, m_lngTenpoCD) = True Then
                                        If Fnc発注商品マスター処理(2, m_lngTenpoCD, gudtTenpo(i).bln発注get) = True Then
                                            GoTo RTN_1
                                        Else
                                            Fnc変更処理 = False
                                            Exit For
                                        End If
                                    Else
                                        Fnc変更処理 = False
                                        Exit For
                                    End If
                                Else
                                    Fnc変更処理 = False
                                    Exit For
                                End If
                            Else
                                Fnc変更処理 = False
                                Exit For
                            End If
                        Else
                            Fnc変更処理 = False
                            Exit For
                        End If

                    Else
                        Fnc変更処理 = False
                        Exit For
                    End If
                End If


RTN_1:
                If Fnc変更処理 = True Then
                    ' FncLastSiire_Main runs for each store that reaches this point, whichever
                    ' branch it came through.
                    If FncLastSiire_Main(m_lngTenpoCD) = False Then
                        Fnc変更処理 = False
                        Exit For
                    End If
                End If

                ''取得した場合

                '2014.01.09
                '変更処理(セットマスター追加削除)
                If Fnc変更処理 = True Then
                    If gblnIniReSetMF And gblnSETMF Then
                        If Fncセットマスター再構成(m_lngTenpoCD) = True Then
                            GoTo RTN_3
                        Else
                            Fnc変更処理 = False
                            Exit For
                        End If
                    End If
                End If
RTN_3:
            End With

        Next

        ' This also runs when a failure left the loop early, because Exit For continues here.
        With gobjSyohn
            '2014.05.27 発注残、滞留日数以外なら必要な情報を渡す。（更新が必要なフィールド）
            .mbln有効(FLD_SYOHN.無し発注サイズ単位素数) = mbln有効(FIELD_NO.LastSire)
            .mbln有効(FLD_SYOHN.社内名) = mbln有効(FIELD_NO.temp1)
            .mbln有効(FLD_SYOHN.社内区分) = mbln有効(FIELD_NO.temp2)
        End With

    End Function
End Class
