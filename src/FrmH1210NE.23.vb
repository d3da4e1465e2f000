' Fills the product screen from data already held in shared objects: the first product record in
' gobjSyohn, order settings fetched through gobjSyohn_h, set components fetched through gobjSetmf,
' margin rows from gobjSyritu, and tax details from gobjTaxmf. gintMultiTax decides whether
' supplier prices go to the multi-tax controls or to the "_0" controls. gblnIsDispGenkaPres
' decides whether the cost and press inspection amounts are written at all; when it is off, those
' boxes keep their current text. Along the way it copies the starting supplier, supplier code,
' cost and delete-date values into shared variables. gobjSyohn.mudtSYOHN(0) and the store and
' product boxes must already be filled before it runs.
Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

#Region "メソッド"
    ''' <summary>
    ''' 商品内容画像表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sub商品内容表示()

        'gobjSyohn.mudtSYOHN(0)の時点をメモリー上に

        With gobjSyohn.mudtSYOHN(0)
            ' Dates are eight-digit integers shown with a custom pattern whose slashes are literal
            ' characters. For example, 20230321 becomes "2023/03/21", and a zero date becomes
            ' "0000/00/00" rather than a blank box.
            txt登録日.Text = Format(.mintSETDATE, "0000/00/00")                                         '登録(1)
            txt最終買上日.Text = Format(.mintUDATE, "0000/00/00")                 '登録(1)
            txt削除日.Text = Format(.mintDELDATE, "0000/00/00")    '

            ' The trailing 0 in the pattern forces at least one digit, and no separators are
            ' added, so a code of 0 shows as "0" instead of an empty box.
            txtサブ商品.Text = Format(.mlngSCD, "#############0")   '新規
            ' The same trimmed name goes into the name box on four tabs, so each tab shows it
            ' without reading another tab.
            txt商品名.Text = Trim(.mstrNM)                         '(1)
            txt商品名発注.Text = Trim(.mstrNM)                         '(2)
            txt商品名セット物.Text = Trim(.mstrNM)                         '(3)
            txt商品名その他.Text = Trim(.mstrNM)                         '(4)
            txtカナ.Text = Trim(.mstrKANA)                         '(1)
            txt規格.Text = Trim(.mstrKIKAKU)                       '(1)
            txtクラス.Text = Format(.mintCLASS, "###0")            '(1)
            '対応01 -----------------------------------------------------------------------------------
            lblクラス名.Text = Trim(fncGetClassName(.mintCLASS))
            '対応01 -----------------------------------------------------------------------------------

            txt部門.Text = Format(.mintBUMON, "###0")              '       cls共通処理.fncBumonName参照　予定
            ' The department label is filled first because the next three lines copy its text into
            ' the ordering, set and other tabs. Moving those copies above this line would give
            ' them whatever the label held before.
            lbl部門名.Text = Trim(fncGetBumonName(.mintBUMON))     '(1)
            txt部門名発注.Text = lbl部門名.Text
            txt部門名セット物.Text = lbl部門名.Text
            txt部門名その他.Text = lbl部門名.Text

            txtメーカー.Text = Format(.mintMAKER, "########0")     '(1)
            txtメーカー名.Text = Trim(fncGetMakerName(.mintMAKER))  '       clsmaster.fncMakerName参照
            ' Disabling the maker name box here keeps it display-only after every load, whatever
            ' its earlier state.
            txtメーカー名.Enabled = False

            ' Whole-currency pattern: 12345 shows as "12,345" and any fraction is rounded away.
            ' Cost-type fields further down keep two decimals instead.
            txt定価.Text = Format(.mdecTEIKA, "###,###,##0")       '決定(1)
            '対応05 -----------------------------------------------------------------------------------
            If gblnIsDispGenkaPres Then
                '対応05 -----------------------------------------------------------------------------------
                txt原価.Text = Format(.mintGENKA, "###,###,##0")       ' (1)表示のみ
                '対応05 -----------------------------------------------------------------------------------
            End If
            '対応05 -----------------------------------------------------------------------------------
            txtOpen1.Text = .mstrOPEN1                           ' (1)

            ' Moving-average cost keeps two decimals; for example, 123.456 shows as "123.46".
            txt移動平均原価.Text = Format(.mdecIDKIN, "###,###,##0.00") 'New

            ' Single-digit class codes use "0", so a zero shows as "0" rather than an empty box.
            txt税区分売上.Text = Format(.mintURITAX, "0")          'New
            txt税区分仕入.Text = Format(.mintSIRTAX, "0")          '(1)
            txt委託区分.Text = Format(.mintITAK, "0")              '(1)
            txtセット物区分.Text = Format(.mintSETKUB, "0")        ' 新規
            txtミックスマッチ.Text = Format(.mintMIX, "##0")       '決定(1)
            lblミックスマッチ名.Text = Trim(fncGetMixName(.mintMIX))

            '酒卸対応------------------------------------------------------------------
            txt棚番号.Text = Format(.mintTANABAN, "#######0")      '決定(1)
            txt酒級.Text = Format(.mintSYUKYU, "#0")               '決定(1)
            ' A grade of 0 clears the label without calling fncGetSName; any other value shows the
            ' trimmed name that the lookup returns.
            If .mintSYUKYU = 0 Then lbl酒級名.Text = Nothing Else lbl酒級名.Text = Trim(fncGetSName(F変更履歴, .mintSYUKYU))
            ' Strength keeps two decimals, so 15 shows as "15.00".
            txt度数.Text = Format(.mdecDOSUU, "#0.00")             '決定(1)
            txt容量.Text = Format(.mdecYOURYOU, "###,##0.00")      '決定(1)
            txt入り数.Text = Format(.mdecIRISUU, "###,###,##0.00")
            txt単位.Text = Format(.mintTANI, "#0")                 '決定(1)
            ' As with the grade, a unit code of 0 leaves the label empty instead of looking it up.
            If .mintTANI = 0 Then lbl単位名.Text = Nothing Else lbl単位名.Text = Trim(fncGetSName(F明細変更, .mintTANI))  '(1)
            '酒卸対応------------------------------------------------------------------

            txt担当者.Text = Format(.mlngTANTO, "####0")           ' (1)
            lbl担当者名.Text = Trim(fncGetTantoName(.mlngTANTO))   ' 決定(1)
            txtレポート.Text = Format(.mintREPOT, "###0")          ' 決定(1)

            '消税対応
            If (gintMultiTax = 1) Then
                ' With gintMultiTax = 1, the first supplier goes to the multi-tax controls, which
                ' hold two sales-price tax classes and one cost tax class. Otherwise the "_0"
                ' controls are used.
                txt仕入先1.Text = Format(.mintSIIRE, "#####0")         '(1)
                txt仕入先名1.Text = Trim(fncGetSiireName(.mintSIIRE))  '決定(1)
                ' Keeps the displayed supplier code in a shared variable. Val reads the leading
                ' number of the formatted text, so "123" gives 123.
                gintOldSiire1 = Val(txt仕入先1.Text)
                ' The shared code array is replaced by a fresh one-element array before each
                ' supplier's lookup, so nothing from the previous supplier's lookup stays in it.
                gobjEoscd.mudtEOSCD = New clsEOSCD.mclsEOSCD.Data(0) {}
                txt仕入単品CD1.Text = Trim(fncGetEoscdCode(.mintSIIRE))
                glngOldEosCd1 = txt仕入単品CD1.Text
                ' All three suppliers show tax classes taken from the same three fields of this
                ' one record: EffectiveTaxNo1, EffectiveTaxNo2 and EffectiveTaxNoD.
                txt税分類1_1_売価.Text = Format(.EffectiveTaxNo1, "0")      '20140930消増税対応 
                ' Tax-included and tax-excluded prices are both shown as stored; neither is
                ' computed from the other here.
                txt税込売価1_1.Text = Format(.mdecUKINS, "###,###,##0")
                txt税抜売価1_1.Text = Format(.mdecUKIN, "###,###,##0")
                txt税分類1_2_売価.Text = Format(.EffectiveTaxNo2, "0")      '20140930消増税対応 
                txt税込売価1_2.Text = Format(.mdecUKINS_K2, "###,###,##0")  '20140930消増税対応 
                txt税抜売価1_2.Text = Format(.mdecUKIN_K2, "###,###,##0")   '20140930消増税対応 
                txt税分類1_1_原価.Text = Format(.EffectiveTaxNoD, "0")      '20140930消増税対応 
                txt税込原価1_1.Text = Format(.mdecDKINS, "###,###,##0.00")
                txt税抜原価1_1.Text = Format(.mdecDKIN, "###,###,##0.00")
            Else
                ' In the single-tax layout, only the first supplier also shows special sale prices
                ' and special costs.
                txt仕入先1_0.Text = Format(.mintSIIRE, "#####0")         '(1)SC20170213
                txt仕入先名1_0.Text = Trim(fncGetSiireName(.mintSIIRE))  '決定(1)
                gintOldSiire1 = Val(txt仕入先1_0.Text)
                gobjEoscd.mudtEOSCD = New clsEOSCD.mclsEOSCD.Data(0) {}
                txt仕入単品CD1_0.Text = Trim(fncGetEoscdCode(.mintSIIRE))
                glngOldEosCd1 = txt仕入単品CD1_0.Text
                txt税込売単価1_0.Text = Format(.mdecUKINS, "###,###,##0")
                txt税抜売単価1_0.Text = Format(.mdecUKIN, "###,###,##0")
                txt税込原単価1_0.Text = Format(.mdecDKINS, "###,###,##0.00")
                txt税抜原単価1_0.Text = Format(.mdecDKIN, "###,###,##0.00")
                ' Special sale prices are whole currency, while special costs below keep two
                ' decimals like the normal costs.
                txt税込特売価_0.Text = Format(.mdecTUKINS, "###,###,##0")
                txt税抜特売価_0.Text = Format(.mdecTUKIN, "###,###,##0")
                txt税込特原価_0.Text = Format(.mdecTDKINS, "###,###,##0.00")
                txt税抜特原価_0.Text = Format(.mdecTDKIN, "###,###,##0.00")
            End If

            If (gintMultiTax = 1) Then
                ' The second supplier reads the record's fields ending in 1, and the third reads
                ' those ending in 2. Both follow the same gintMultiTax choice as the first
                ' supplier.
                txt仕入先2.Text = Format(.mintSIIRE1, "#####0")        ' 決定(2)
                txt仕入先名2.Text = Trim(fncGetSiireName(.mintSIIRE1)) '(2)
                gintOldSiire2 = Val(txt仕入先2.Text)
                gobjEoscd.mudtEOSCD = New clsEOSCD.mclsEOSCD.Data(0) {}
                txt仕入単品CD2.Text = Trim(fncGetEoscdCode(.mintSIIRE1))
                ' Unlike the first supplier, the second and third supplier codes go through Val.
                ' An empty lookup result therefore gives 0.
                glngOldEosCd2 = Val(txt仕入単品CD2.Text)
                txt税分類2_1_売価.Text = Format(.EffectiveTaxNo1, "0")      '20140930消増税対応 
                txt税込売価2_1.Text = Format(.mdecUKINS1, "###,###,##0")
                txt税抜売価2_1.Text = Format(.mdecUKIN1, "###,###,##0")
                txt税分類2_2_売価.Text = Format(.EffectiveTaxNo2, "0")      '20140930消増税対応 
                txt税込売価2_2.Text = Format(.mdecUKINS1_K2, "###,###,##0") '20140930消増税対応 
                txt税抜売価2_2.Text = Format(.mdecUKIN1_K2, "###,###,##0")  '20140930消増税対応 
                txt税分類2_1_原価.Text = Format(.EffectiveTaxNoD, "0")      '20140930消増税対応 
                txt税込原価2_1.Text = Format(.mdecDKINS1, "###,###,##0.00")
                txt税抜原価2_1.Text = Format(.mdecDKIN1, "###,###,##0.00")
            Else
                txt仕入先2_0.Text = Format(.mintSIIRE1, "#####0")            ' SC20170213
                txt仕入先名2_0.Text = Trim(fncGetSiireName(.mintSIIRE1)) '(2)
                gintOldSiire2 = Val(txt仕入先2_0.Text)
                gobjEoscd.mudtEOSCD = New clsEOSCD.mclsEOSCD.Data(0) {}
                txt仕入単品CD2_0.Text = Trim(fncGetEoscdCode(.mintSIIRE1))
                glngOldEosCd2 = Val(txt仕入単品CD2_0.Text)
                txt税込売単価2_0.Text = Format(.mdecUKINS1, "###,###,##0")
                txt税抜売単価2_0.Text = Format(.mdecUKIN1, "###,###,##0")
                txt税込原単価2_0.Text = Format(.mdecDKINS1, "###,###,##0.00")
                txt税抜原単価2_0.Text = Format(.mdecDKIN1, "###,###,##0.00")
            End If

            If (gintMultiTax = 1) Then
                ' The third supplier uses the fields ending in 2 (SIIRE2, UKINS2, DKIN2 and so
                ' on).
                txt仕入先3.Text = Format(.mintSIIRE2, "#####0")        '(3)
                txt仕入先名3.Text = Trim(fncGetSiireName(.mintSIIRE2))  '決定(3)
                gintOldSiire3 = Val(txt仕入先3.Text)
                gobjEoscd.mudtEOSCD = New clsEOSCD.mclsEOSCD.Data(0) {}
                txt仕入単品CD3.Text = Trim(fncGetEoscdCode(.mintSIIRE2))
                glngOldEosCd3 = Val(txt仕入単品CD3.Text)
                txt税分類3_1_売価.Text = Format(.EffectiveTaxNo1, "0")      '20140930消増税対応 
                txt税込売価3_1.Text = Format(.mdecUKINS2, "###,###,##0")
                txt税抜売価3_1.Text = Format(.mdecUKIN2, "###,###,##0")
                txt税分類3_2_売価.Text = Format(.EffectiveTaxNo2, "0")      '20140930消増税対応 
                txt税込売価3_2.Text = Format(.mdecUKINS2_K2, "###,###,##0") '20140930消増税対応 
                txt税抜売価3_2.Text = Format(.mdecUKIN2_K2, "###,###,##0")  '20140930消増税対応 
                txt税分類3_1_原価.Text = Format(.EffectiveTaxNoD, "0")      '20140930消増税対応 
                txt税込原価3_1.Text = Format(.mdecDKINS2, "###,###,##0.00")
                txt税抜原価3_1.Text = Format(.mdecDKIN2, "###,###,##0.00")
            Else
                txt仕入先3_0.Text = Format(.mintSIIRE2, "#####0")        'SC20170213
                txt仕入先名3_0.Text = Trim(fncGetSiireName(.mintSIIRE2))  '決定(3)
                gintOldSiire3 = Val(txt仕入先3_0.Text)
                gobjEoscd.mudtEOSCD = New clsEOSCD.mclsEOSCD.Data(0) {}
                txt仕入単品CD3_0.Text = Trim(fncGetEoscdCode(.mintSIIRE2))
                glngOldEosCd3 = Val(txt仕入単品CD3_0.Text)
                txt税込売単価3_0.Text = Format(.mdecUKINS2, "###,###,##0")
                txt税抜売単価3_0.Text = Format(.mdecUKIN2, "###,###,##0")
                txt税込原単価3_0.Text = Format(.mdecDKINS2, "###,###,##0.00")
                txt税抜原単価3_0.Text = Format(.mdecDKIN2, "###,###,##0.00")
            End If

            ' The first supplier's starting cost, tax-included cost and supplier code are copied
            ' into shared variables as they stand at load time.
            gdecDkin_Old = .mdecDKIN
            gdecDkins_old = .mdecDKINS
            gintSIIRE_Old = .mintSIIRE

            ' Stock is shown as a whole number with separators; for example, 1234.6 shows as
            ' "1,235".
            txt在庫数.Text = Format(.mdecZKOSU, "#,##0")

            ' Each _Old/_New pair starts equal, because both are taken from the same record fields
            ' at load time.
            gdecSDkin_Old = .mdecDKIN
            gdecSDkinS_Old = .mdecDKINS
            gdecSDkin_New = .mdecDKIN
            gdecSDkinS_New = .mdecDKINS
            gintSDeleteDate_Old = .mintDELDATE
            gintSDeleteDate_New = .mintDELDATE

        End With

        ' A new one-element order record is created, and its company, store and product keys are
        ' set before fnc発注商品_get is called. The order fields are read from this same record right
        ' after the call.
        gobjSyohn_h.mudtSYOHN_H = New clsSYOHN_H.mclsSYOHN_H.Data(0) {}
        With gobjSyohn_h.mudtSYOHN_H(0)
            .mintKAISYA = gintIni会社
            ' The store and product keys come straight from the text boxes, so those boxes must
            ' hold the current keys before this method runs.
            .mintTENPO = txt店舗.Text
            .mlngCD = txt商品.Text
            Call gobjSyohn_h.fnc発注商品_get()
            txt発注区分.Text = Format(.mintHKUBN, "0")             '(2)
            txt発注点.Text = Format(.mintHATEN, "###,##0")         ' (2)
            ' Order lot and proper stock keep two decimals, while the order point above is shown
            ' as a whole number.
            txt発注単位数.Text = Format(.mdblHALOT, "###,##0.00")  '(2)
            txt適正在庫.Text = Format(.mdblTZAIKO, "###,##0.00")   '(2)
            txt発注停止日.Text = Format(.mintHATDATE, "0000/00/00") '(2)
            txt前回発注日.Text = Format(.mintZHADATE, "0000/00/00") '(2)
            txt発注コード.Text = Trim(.mstrHCODE)                   '(2)
            txt発注継続フラグ.Text = Format(.mintHKEIZOK, "0")     '(2)
        End With

        'セット物一覧表示()
        gobjSetmf.mudtSETMF = Nothing
        ' The component list is set to Nothing before the fetch. If fncセット物_get2 leaves it
        ' Nothing, the grid is not touched at all.
        gobjSetmf.mintKaisya = gintIni会社
        gobjSetmf.mintTenpo = txt店舗.Text
        gobjSetmf.mlngCd = txt商品.Text
        Call gobjSetmf.fncセット物_get2()
        Dim decTkakaku, decURIKAKAKU As Decimal
        decTkakaku = 0
        decURIKAKAKU = 0
        Dim decARRI As Decimal
        decARRI = 0
        If gobjSetmf.mudtSETMF Is Nothing Then
            'DO NOTHING
        Else
            ' The component count is kept in mintSetmfCount, and the grid grows by one row per
            ' component.
            mintSetmfCount = gobjSetmf.mudtSETMF.Length
            For i As Integer = 1 To mintSetmfCount
                Dim idx As Integer = i - 1

                ' RowCount is raised to i before row i - 1 is written, so each write lands in a
                ' row that already exists.
                Mrsセット物一覧.RowCount = i
                Mrsセット物一覧(idx, "行").Value = gobjSetmf.mudtSETMF(idx).mintGYO
                Mrsセット物一覧(idx, "商品コード").Value = gobjSetmf.mudtSETMF(idx).mlngJAN
                ' gobjSyohn is reused to find each component's name by setting its company, store
                ' and code and then calling fncSyohn_Check. The block after the loop reads
                ' gobjSyohn.mudtSYOHN(0) again after these calls on the same object.
                gobjSyohn.mintKaisya = gintIni会社
                gobjSyohn.mintTenpo = Val(txt店舗.Text)
                gobjSyohn.mlngCd = gobjSetmf.mudtSETMF(idx).mlngJAN
                gobjSyohn.fncSyohn_Check()
                Mrsセット物一覧(idx, "商品名称").Value = Trim(gobjSyohn.mstrSyohn_Name)
                Mrsセット物一覧(idx, "数量").Value = gobjSetmf.mudtSETMF(idx).mdecKOSU
                Mrsセット物一覧(idx, "原単価").Value = gobjSetmf.mudtSETMF(idx).mdecDKINS
                Mrsセット物一覧(idx, "売単価").Value = gobjSetmf.mudtSETMF(idx).mdecUKINS
                ' Every loaded component starts unmarked for deletion.
                Mrsセット物一覧(idx, "削除").Value = False
            Next
            ' One extra empty row follows the components, numbered one past the last. For example,
            ' with 3 components the grid has 4 rows, and row index 3 shows "4" in 行.
            Mrsセット物一覧.RowCount = mintSetmfCount + 1
            Mrsセット物一覧(mintSetmfCount, "行").Value = Format(mintSetmfCount + 1, "#0")

            ' Totals are recalculated only when components were loaded; with none, this call is
            ' skipped.
            Call SubＭrs計算()

        End If

        With gobjSyohn.mudtSYOHN(0)
            txt品番.Text = Trim(.mstrHINBAN)
            txtカラー.Text = Trim(.mstrCOLOR)
            txtサイズ.Text = Trim(.mstrSSIZE)
            txtカラー番号.Text = Format(.mintCOLONO, "###0")
            lblカラー名.Text = Trim(fncGetSName(8, .mintCOLONO))
            txtサイズ番号.Text = Format(.mintSIZENO, "###0")
            lblサイズ名.Text = Trim(fncGetSName(6, .mintSIZENO))
            txt季節番号.Text = Format(.mintKISETU, "#0")
            lbl季節名.Text = Trim(fncGetSName(3, .mintKISETU))
            '対応05 -----------------------------------------------------------------------------------
            If gblnIsDispGenkaPres Then
                '対応05 -----------------------------------------------------------------------------------
                txtプレス検品金額.Text = Format(.mintPRES, "###,###,##0")
                '対応05 -----------------------------------------------------------------------------------
            End If
            '対応05 -----------------------------------------------------------------------------------
            txt値引対象１.Text = Format(.mintNKUBN1, "0")
            txt値引対象２.Text = Format(.mintNKUBN2, "0")
            txtポイント倍数.Text = Format(.mintPBAISU, "0")
            txt企画コード1.Text = Format(.mintKIKAKCD1, "#0")
            txt企画コード2.Text = Format(.mintKIKAKCD2, "#0")
            txt企画コード3.Text = Format(.mintKIKAKCD3, "#0")
            txt企画コード4.Text = Format(.mintKIKAKCD4, "#0")
            txt企画コード5.Text = Format(.mintKIKAKCD5, "#0")
            txt企画コード6.Text = Format(.mintKIKAKCD6, "#0")
            ' Customer unit prices keep two decimals, while the ten customer selling-price pairs
            ' further down are whole currency with separators.
            txt顧客販売単価1.Text = Format(.mdecKUKIN1, "###,###,##0.00")
            txt顧客販売単価2.Text = Format(.mdecKUKIN2, "###,###,##0.00")
            txt顧客販売単価3.Text = Format(.mdecKUKIN3, "###,###,##0.00")
            txt品番区分1.Text = Format(.mintHINKUBN1, "#0")
            lbl品番区分名1.Text = Trim(fncGetSName(99, .mintHINKUBN1))
            txt品番区分2.Text = Format(.mintHINKUBN2, "#0")
            lbl品番区分名２.Text = Trim(fncGetSName(99, .mintHINKUBN2))
            '20130327
            txt最初仕入.Text = Format(.mintSSDATE, "0000/00/00")
            txt最終仕入.Text = Format(.mintESDATE, "0000/00/00")
            txt緊急登録.Text = Format(.mintKINKYU, "0")
            txt決済日付.Text = Format(.mintKDATE, "0000/00/00")
            ' Each of the ten customer prices has a plain box and an "S" box, filled from the
            ' matching HUkin and HUkinS fields.
            txt顧客売価1.Text = Format(.mdecHUkin1, "#,##0")
            txt顧客売価1S.Text = Format(.mdecHUkin1S, "#,##0")
            txt顧客売価2.Text = Format(.mdecHUkin2, "#,##0")
            txt顧客売価2S.Text = Format(.mdecHUkin2S, "#,##0")
            txt顧客売価3.Text = Format(.mdecHUkin3, "#,##0")
            txt顧客売価3S.Text = Format(.mdecHUkin3S, "#,##0")
            txt顧客売価4.Text = Format(.mdecHUkin4, "#,##0")
            txt顧客売価4S.Text = Format(.mdecHUkin4S, "#,##0")
            txt顧客売価5.Text = Format(.mdecHUkin5, "#,##0")
            txt顧客売価5S.Text = Format(.mdecHUkin5S, "#,##0")
            txt顧客売価6.Text = Format(.mdecHUkin6, "#,##0")
            txt顧客売価6S.Text = Format(.mdecHUkin6S, "#,##0")
            txt顧客売価7.Text = Format(.mdecHUkin7, "#,##0")
            txt顧客売価7S.Text = Format(.mdecHUkin7S, "#,##0")
            txt顧客売価8.Text = Format(.mdecHUkin8, "#,##0")
            txt顧客売価8S.Text = Format(.mdecHUkin8S, "#,##0")
            txt顧客売価9.Text = Format(.mdecHUkin9, "#,##0")
            txt顧客売価9S.Text = Format(.mdecHUkin9S, "#,##0")
            txt顧客売価10.Text = Format(.mdecHUkin10, "#,##0")
            txt顧客売価10S.Text = Format(.mdecHUkin10S, "#,##0")
            txt発売日.Text = Format(.mintHTDATE, "0000/00/00")
            txt締切日.Text = Format(.mintSMDATE, "0000/00/00")
            txtメモ.Text = Trim(.mstrMEMO)
            '画像表示()
            Call Sub商品画像表示()
            ' Runs before txtGAZOU is filled from mstrGAZOU three lines below.
            txt売上値引.Text = Format(.mintNBRitu, "#,##0")
            txt最小発注.Text = Format(.mintHMINSUU, "#,##0")
            txt最大発注.Text = Format(.mintHMAXSUU, "#,##0")
            txtGAZOU.Text = Trim(.mstrGAZOU)
            txt免税区分.Text = Format(.mintMENKUBN, "#0")
            lbl免税区分名.Text = Trim(fncGetSName(60, .mintMENKUBN))
            '20130327
            txt付与ポイント.Text = Format(.mintFPOINT, "#0")
            txtメモ2.Text = Trim(.mstrMemo2)
            txtメモ3.Text = Trim(.mstrMemo3)

            ' The price tab gets its own copies of the name and department name, taken after the
            ' department label was set above.
            txt商品名売価.Text = Trim(.mstrNM)   '(1)
            txt部門名売価.Text = lbl部門名.Text
            ' 修正 20230321 粗利率取得先を変更 ----------------------start----------------------
            Dim dt As DataTable = gobjSyritu.fncLoadFor(gintIni会社, .mlngCD)
            ' Each margin row becomes a whole grid row (line, rank, name, rate, prices), as for a
            ' new product.
            Dim rowListQuery As IEnumerable(Of SYRITU) = dt.AsEnumerable().Select(Function(row, index) fncRowToSyritu(row, index))
            ' The grid is bound to a materialised list, so the margin rows are read from the
            ' DataTable once, at this point.
            Mrs売価.DataSource = rowListQuery.ToList()

            'データ配置()
            If gintSYCATA = 1 Then
                ' Extra catalog data for this product is shown only when gintSYCATA is 1.
                SubSYcata_Disp(.mlngCD)
            End If
        End With
        '消税対応
        If gintMultiTax = 1 Then
            ' 税率/分類名称表示
            If mint処理区分 <> 1 Then
                ' Tax names and rates are looked up only in multi-tax mode and when mint処理区分 is
                ' not 1. Otherwise the rate and name labels keep their current text.
                Dim sysTax As clsTAXMF.TaxInfo
                ' Looks up the first sales-price tax class as of the system date. When no entry is
                ' found, the rate shows "0%" and the name is blank.
                sysTax = gobjTaxmf.GetTaxInfo(txt税分類1_1_売価.Text, gobjCommDB.mintSYSDATE)
                If sysTax Is Nothing Then
                    lbl税率1_1_売価.Text = "0%"
                    lbl税分類名称1_1_売価.Text = ""
                Else
                    ' The rate is formatted with no decimals: a RITU of 8 gives "8%", and a
                    ' fractional rate is rounded to a whole number.
                    lbl税率1_1_売価.Text = Format(sysTax.RITU, "0") & "%"
                    lbl税分類名称1_1_売価.Text = sysTax.NM
                    txt税分類1_1_売価.Text = txt税分類1_1_売価.Text
                End If
                ' Suppliers 2 and 3 copy the class, name and rate shown for supplier 1 rather than
                ' looking them up again, so all three rows show the same values.
                txt税分類2_1_売価.Text = txt税分類1_1_売価.Text
                txt税分類3_1_売価.Text = txt税分類1_1_売価.Text
                lbl税分類名称2_1_売価.Text = lbl税分類名称1_1_売価.Text
                lbl税分類名称3_1_売価.Text = lbl税分類名称1_1_売価.Text
                lbl税率2_1_売価.Text = lbl税率1_1_売価.Text
                lbl税率3_1_売価.Text = lbl税率1_1_売価.Text

                ' Same lookup and copying for the second sales-price tax class.
                sysTax = gobjTaxmf.GetTaxInfo(txt税分類1_2_売価.Text, gobjCommDB.mintSYSDATE)
                If sysTax Is Nothing Then
                    lbl税率1_2_売価.Text = "0%"
                    lbl税分類名称1_2_売価.Text = ""
                Else
                    lbl税率1_2_売価.Text = Format(sysTax.RITU, "0") & "%"
                    lbl税分類名称1_2_売価.Text = sysTax.NM
                    txt税分類1_2_売価.Text = txt税分類1_2_売価.Text
                End If
                txt税分類2_2_売価.Text = txt税分類1_2_売価.Text
                txt税分類3_2_売価.Text = txt税分類1_2_売価.Text
                lbl税分類名称2_2_売価.Text = lbl税分類名称1_2_売価.Text
                lbl税分類名称3_2_売価.Text = lbl税分類名称1_2_売価.Text
                lbl税率2_2_売価.Text = lbl税率1_2_売価.Text
                lbl税率3_2_売価.Text = lbl税率1_2_売価.Text

                ' Same lookup and copying for the cost tax class, which has only one class per
                ' supplier.
                sysTax = gobjTaxmf.GetTaxInfo(txt税分類1_1_原価.Text, gobjCommDB.mintSYSDATE)
                If sysTax Is Nothing Then
                    lbl税率1_1_原価.Text = "0%"
                    lbl税分類名称1_1_原価.Text = ""
                Else
                    lbl税率1_1_原価.Text = Format(sysTax.RITU, "0") & "%"
                    lbl税分類名称1_1_原価.Text = sysTax.NM
                    txt税分類1_1_原価.Text = txt税分類1_1_原価.Text
                End If
                txt税分類2_1_原価.Text = txt税分類1_1_原価.Text
                txt税分類3_1_原価.Text = txt税分類1_1_原価.Text
                lbl税分類名称2_1_原価.Text = lbl税分類名称1_1_原価.Text
                lbl税分類名称3_1_原価.Text = lbl税分類名称1_1_原価.Text
                lbl税率2_1_原価.Text = lbl税率1_1_原価.Text
                lbl税率3_1_原価.Text = lbl税率1_1_原価.Text
                sysTax = Nothing
            End If
        End If
    End Sub
#End Region
End Class
