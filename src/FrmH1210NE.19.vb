' Copies the values entered on the form into element 0 of the shared product record gobjSyohn and,
' when order fields are involved, into element 0 of the order-product record reached through
' gobjSyohn_h. sub変更データ取得 first clears every product field. It then always fills the key fields.
' Each other field is copied only when its entry in mbln有効 is True, so a field whose flag is False
' keeps the value left by sub商品_Clear_All. The price section reads different controls and flag
' indices depending on gintMultiTax. A few converted values are also copied into globals such as
' gintSDeleteDate_New, gdecSDkinS_New, gdecSDkin_New and gintSetKubn.
Option Explicit On

Imports System.Drawing
Imports System.Windows.Forms
Imports GrapeCity.Win.MultiRow

Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

#Region "変数クラス宣言"
#End Region

#Region "イベント"

#Region "FormEvent"
#End Region

#Region "ＣｏｎｔｒｏｌＥｖｅｎｔ"
#End Region

#End Region

#Region "サブルーチン"

    ''' <summary>
    ''' 項目の変更されたデータをセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sub変更データ取得()

        ' i stays 0 for the whole method, so every assignment below targets the single record at
        ' mudtSYOHN(0).
        Dim i As Integer = 0

        '----商品テーブル----

        '全項目クリア
        gobjSyohn.sub商品_Clear_All()

        ' The clear above must come first, because any field not assigned below keeps its cleared
        ' value instead of a stale one from an earlier call. This line sets mlngTANTO on gobjSyohn
        ' itself; the record's own mlngTANTO is a separate field, filled from txt担当者 under flag
        ' 27. The key fields that follow have no flag check and use CInt or CLng directly, so an
        ' empty or non-numeric store, product or date box raises InvalidCastException. Dates lose
        ' their slashes first, so YYYY/MM/DD text becomes the integer YYYYMMDD.
        gobjSyohn.mlngTANTO = glngIni担当者

        '会社コード
        gobjSyohn.mudtSYOHN(i).mintKAISYA = gintIni会社
        '店舗コード 
        gobjSyohn.mudtSYOHN(i).mintTENPO = CInt(txt店舗.Text)
        '商品コード
        gobjSyohn.mudtSYOHN(i).mlngCD = CLng(txt商品.Text)

        '登録日(YYYYMMDD)
        gobjSyohn.mudtSYOHN(i).mintSETDATE = CInt(Replace(Me.txt登録日.Text, "/", ""))

        '最終変更日(YYYYMMDD)
        gobjSyohn.mudtSYOHN(i).mintUDATE = CInt(Replace(Me.txt最終買上日.Text, "/", ""))

        '削除日(YYYYMMDD)
        If Me.mbln有効(6) = True Then
            ' Val reads leading numeric text and gives 0 for blank input, so a cleared
            ' deletion-date box stores 0 rather than throwing.
            gobjSyohn.mudtSYOHN(i).mintDELDATE = CInt(Val(Trim(txt削除日.Text)))
            ' The stored value is also kept in gintSDeleteDate_New.
            gintSDeleteDate_New = gobjSyohn.mudtSYOHN(i).mintDELDATE
        End If
        'サブ商品
        If Me.mbln有効(7) = True Then
            ' Val-based conversions never throw: Val("12abc") gives 12 and Val("") gives 0, and
            ' CLng then converts the Double.
            gobjSyohn.mudtSYOHN(i).mlngSCD = CLng(Val(Me.txtサブ商品.Text))
        End If
        '正式名
        If Me.mbln有効(8) = True Then
            ' gintNmKanaLength picks the limit passed to Fncバイトカット: 60 when it is 1, otherwise 50
            ' for this name field and 32 for the kana field below.
            If gintNmKanaLength = 1 Then
                gobjSyohn.mudtSYOHN(i).mstrNM = Fncバイトカット(Trim(Me.txt商品名.Text), 60)
            Else
                gobjSyohn.mudtSYOHN(i).mstrNM = Fncバイトカット(Trim(Me.txt商品名.Text), 50)
            End If
        End If
        '略名
        If Me.mbln有効(9) = True Then
            ''※2012 7.13 追加
            If gintNmKanaLength = 1 Then
                gobjSyohn.mudtSYOHN(i).mstrKANA = Fncバイトカット(Trim(Me.txtカナ.Text), 60)
            Else
                gobjSyohn.mudtSYOHN(i).mstrKANA = Fncバイトカット(Trim(Me.txtカナ.Text), 32)
            End If
        End If
        ' Constants such as F店舗 serve here only as positions in mbln有効. This text is trimmed but,
        ' unlike the name fields, not passed through Fncバイトカット.
        If Me.mbln有効(F店舗) = True Then
            '規格
            gobjSyohn.mudtSYOHN(i).mstrKIKAKU = Trim(Me.txt規格.Text)
        End If
        'クラス
        If Me.mbln有効(F検索) = True Then
            ' CInt rounds the Double from Val to the nearest integer, with halves going to even:
            ' Val("2.5") becomes 2 and Val("3.5") becomes 4.
            gobjSyohn.mudtSYOHN(i).mintCLASS = CInt(Val(Me.txtクラス.Text))
        End If
        '部門
        If Me.mbln有効(F実行) = True Then
            gobjSyohn.mudtSYOHN(i).mintBUMON = CInt(Val(Me.txt部門.Text))
        End If
        'メーカー
        If Me.mbln有効(F担当) = True Then
            gobjSyohn.mudtSYOHN(i).mintMAKER = CInt(Val(Me.txtメーカー.Text))
        End If
        '定価
        If Me.mbln有効(14) = True Then
            ' Unlike the Val-based fields, CDec on the raw text throws InvalidCastException for an
            ' empty or non-numeric box, so txt定価 must hold a number whenever flag 14 is set. The
            ' same holds for every direct CInt or CDec conversion further down.
            gobjSyohn.mudtSYOHN(i).mdecTEIKA = CDec(Me.txt定価.Text)
        End If
        '移動平均原価 2015.11.16
        If Me.mbln有効(15) = True Then
            gobjSyohn.mudtSYOHN(i).mdecIDKIN = CDec(Me.txt移動平均原価.Text)
        End If
        '売上税区分
        If Me.mbln有効(16) = True Then
            gobjSyohn.mudtSYOHN(i).mintURITAX = CInt(Val(Me.txt税区分売上.Text))
        End If
        '仕入税区分
        If Me.mbln有効(F設定) = True Then
            gobjSyohn.mudtSYOHN(i).mintSIRTAX = CInt(Val(Me.txt税区分仕入.Text))
        End If
        '委託区分
        If Me.mbln有効(F明細変更) = True Then
            gobjSyohn.mudtSYOHN(i).mintITAK = CInt(Val(Me.txt委託区分.Text))
        End If
        'セット区分
        If Me.mbln有効(F店ｺﾋﾟｰ) = True Then
            gobjSyohn.mudtSYOHN(i).mintSETKUB = CInt(Val(Me.txtセット物区分.Text))
            ' Also copied into gintSetKubn, so the set classification is available outside this
            ' record.
            gintSetKubn = gobjSyohn.mudtSYOHN(i).mintSETKUB     'ins 2021.09.27
        End If
        'ミックス区分 2016.07.08
        If Me.mbln有効(F店削除) = True Then
            gobjSyohn.mudtSYOHN(i).mintMIX = CInt(Val(Me.txtミックスマッチ.Text))
        End If
        '棚番号
        If Me.mbln有効(F変更履歴) = True Then
            gobjSyohn.mudtSYOHN(i).mintTANABAN = CInt(Val(Me.txt棚番号.Text))
        End If
        '酒級
        If Me.mbln有効(22) = True Then
            gobjSyohn.mudtSYOHN(i).mintSYUKYU = CInt(Val(Me.txt酒級.Text))
        End If
        '度数
        If Me.mbln有効(F商品参照) = True Then
            gobjSyohn.mudtSYOHN(i).mdecDOSUU = CDec(Val(Me.txt度数.Text))
        End If
        '容量
        If Me.mbln有効(24) = True Then
            gobjSyohn.mudtSYOHN(i).mdecYOURYOU = CDec(Val(Me.txt容量.Text))
        End If
        '入り数
        If Me.mbln有効(25) = True Then
            gobjSyohn.mudtSYOHN(i).mdecIRISUU = CDec(Val(Me.txt入り数.Text))
        End If
        '単位
        If Me.mbln有効(26) = True Then
            gobjSyohn.mudtSYOHN(i).mintTANI = CInt(Val(Me.txt単位.Text))
        End If
        '担当者
        If Me.mbln有効(27) = True Then
            ' The Integer from CInt widens into the Long field. This is the record's staff field,
            ' not the object-level one set at the top.
            gobjSyohn.mudtSYOHN(i).mlngTANTO = CInt(Val(Me.txt担当者.Text))
        End If
        'レポート
        If Me.mbln有効(28) = True Then
            gobjSyohn.mudtSYOHN(i).mintREPOT = CInt(Val(Me.txtレポート.Text))
        End If
        '仕入先１
        If Me.mbln有効(29) = True Then
            ' When gintMultiTax is 0, txt仕入先1_0 overwrites this value under the same flag, so
            ' txt仕入先1 only survives when gintMultiTax is nonzero.
            gobjSyohn.mudtSYOHN(i).mintSIIRE = CInt(Val(Me.txt仕入先1.Text))
        End If
        ' With gintMultiTax 0, the first supplier's sale, cost, special sale and special cost
        ' prices come from the _0 grid controls under flags 32 to 39. Any other value reads two
        ' sale tax classes and one cost tax class, each with its prices, from the multi-tax
        ' controls under flags 134 to 142.
        If gintMultiTax = 0 Then
            '仕入GRID
            '仕入先１
            If Me.mbln有効(29) = True Then
                gobjSyohn.mudtSYOHN(i).mintSIIRE = CInt(Val(Me.txt仕入先1_0.Text))
            End If
            '売上単価(戻し)
            If Me.mbln有効(32) = True Then
                ' The S-suffixed and plain price fields each come from their own box under their
                ' own flag. Neither is calculated from the other in this method.
                gobjSyohn.mudtSYOHN(i).mdecUKINS = CDec(Trim(Me.txt税込売単価1_0.Text))
            End If
            If Me.mbln有効(33) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKIN = CDec(Trim(Me.txt税抜売単価1_0.Text))
            End If
            '原単価
            If Me.mbln有効(34) = True Then
                gobjSyohn.mudtSYOHN(i).mdecDKINS = CDec(Trim(Me.txt税込原単価1_0.Text))
                ' Only the first supplier's costs are mirrored into gdecSDkinS_New and
                ' gdecSDkin_New. The multi-tax branch below does the same, and suppliers 2 and 3
                ' are not mirrored.
                gdecSDkinS_New = gobjSyohn.mudtSYOHN(i).mdecDKINS
            End If
            If Me.mbln有効(35) = True Then
                gobjSyohn.mudtSYOHN(i).mdecDKIN = CDec(Trim(Me.txt税抜原単価1_0.Text))
                gdecSDkin_New = gobjSyohn.mudtSYOHN(i).mdecDKIN
            End If
            '特売価
            If Me.mbln有効(36) = True Then
                gobjSyohn.mudtSYOHN(i).mdecTUKINS = CDec(Trim(Me.txt税込特売価_0.Text))
            End If
            If Me.mbln有効(37) = True Then
                gobjSyohn.mudtSYOHN(i).mdecTUKIN = CDec(Trim(Me.txt税抜特売価_0.Text))
            End If
            '特原価
            If Me.mbln有効(38) = True Then
                gobjSyohn.mudtSYOHN(i).mdecTDKINS = CDec(Trim(Me.txt税込特原価_0.Text))
            End If
            If Me.mbln有効(39) = True Then
                gobjSyohn.mudtSYOHN(i).mdecTDKIN = CDec(Trim(Me.txt税抜特原価_0.Text))
            End If
        Else
            '税分類
            If Me.mbln有効(134) = True Then
                ' mintTAXNO, mintTAXNO2 and mintTAXNO_D are single fields shared by all three
                ' supplier blocks. When flags in more than one block are set, the block that runs
                ' last decides their values.
                gobjSyohn.mudtSYOHN(i).mintTAXNO = CInt(Me.txt税分類1_1_売価.Text)
            End If
            '売上単価(戻し)
            If Me.mbln有効(135) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKINS = CDec(Me.txt税込売価1_1.Text)

            End If
            If Me.mbln有効(136) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKIN = CDec(Me.txt税抜売価1_1.Text)
            End If
            '税分類２
            If Me.mbln有効(137) = True Then
                gobjSyohn.mudtSYOHN(i).mintTAXNO2 = CInt(Me.txt税分類1_2_売価.Text)

            End If
            '売上単価２(戻し)
            If Me.mbln有効(138) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKINS_K2 = CDec(Me.txt税込売価1_2.Text)
            End If
            If Me.mbln有効(139) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKIN_K2 = CDec(Me.txt税抜売価1_2.Text)
            End If

            '税分類
            If Me.mbln有効(140) = True Then
                gobjSyohn.mudtSYOHN(i).mintTAXNO_D = CInt(Me.txt税分類1_1_原価.Text)
            End If
            '原単価
            If Me.mbln有効(141) = True Then
                gobjSyohn.mudtSYOHN(i).mdecDKINS = CDec(Me.txt税込原価1_1.Text)
                gdecSDkinS_New = gobjSyohn.mudtSYOHN(i).mdecDKINS
            End If
            If Me.mbln有効(142) = True Then
                gobjSyohn.mudtSYOHN(i).mdecDKIN = CDec(Me.txt税抜原価1_1.Text)
                gdecSDkin_New = gobjSyohn.mudtSYOHN(i).mdecDKIN
            End If
        End If
        '仕入先２
        If Me.mbln有効(40) = True Then
            ' As with supplier 1, txt仕入先2_0 replaces this value when gintMultiTax is 0.
            gobjSyohn.mudtSYOHN(i).mintSIIRE1 = CInt(Val(Trim(Me.txt仕入先2.Text)))
        End If
        ' Same branching as for supplier 1, using flags 43 to 46 in grid mode and 143 to 151 in
        ' multi-tax mode. Only sale and cost prices exist here, with no special prices.
        If gintMultiTax = 0 Then
            '仕入先２
            If Me.mbln有効(40) = True Then
                gobjSyohn.mudtSYOHN(i).mintSIIRE1 = CInt(Val(Me.txt仕入先2_0.Text))
            End If
            '売上単価(戻し)
            If Me.mbln有効(43) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKINS1 = CDec(Trim(Me.txt税込売単価2_0.Text))
            End If
            If Me.mbln有効(44) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKIN1 = CDec(Trim(Me.txt税抜売単価2_0.Text))
            End If
            '原単価
            If Me.mbln有効(45) = True Then
                gobjSyohn.mudtSYOHN(i).mdecDKINS1 = CDec(Trim(Me.txt税込原単価2_0.Text))
            End If
            If Me.mbln有効(46) = True Then
                gobjSyohn.mudtSYOHN(i).mdecDKIN1 = CDec(Trim(Me.txt税抜原単価2_0.Text))
            End If
        Else
            '税分類
            If Me.mbln有効(143) = True Then
                gobjSyohn.mudtSYOHN(i).mintTAXNO = CInt(Me.txt税分類2_1_売価.Text)
            End If
            '売上単価(戻し)
            If Me.mbln有効(144) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKINS1 = CDec(Me.txt税込売価2_1.Text)
            End If
            If Me.mbln有効(145) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKIN1 = CDec(Me.txt税抜売価2_1.Text)
            End If
            '税分類２
            If Me.mbln有効(146) = True Then
                gobjSyohn.mudtSYOHN(i).mintTAXNO2 = CInt(Me.txt税分類2_2_売価.Text)

            End If
            '売上単価２(戻し)
            If Me.mbln有効(147) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKINS1_K2 = CDec(Me.txt税込売価2_2.Text)
            End If
            If Me.mbln有効(148) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKIN1_K2 = CDec(Me.txt税抜売価2_2.Text)
            End If
            '税分類
            If Me.mbln有効(149) = True Then
                gobjSyohn.mudtSYOHN(i).mintTAXNO_D = CInt(Me.txt税分類2_1_原価.Text)
            End If
            '原単価
            If Me.mbln有効(150) = True Then
                gobjSyohn.mudtSYOHN(i).mdecDKINS1 = CDec(Me.txt税込原価2_1.Text)
            End If
            If Me.mbln有効(151) = True Then
                gobjSyohn.mudtSYOHN(i).mdecDKIN1 = CDec(Me.txt税抜原価2_1.Text)
            End If
        End If
        '仕入先３
        If Me.mbln有効(47) = True Then
            gobjSyohn.mudtSYOHN(i).mintSIIRE2 = CInt(Val(Me.txt仕入先3.Text))
        End If
        ' Supplier 3 follows the same pattern, using flags 50 to 53 in grid mode and 152 to 160 in
        ' multi-tax mode.
        If gintMultiTax = 0 Then
            '仕入先３
            If Me.mbln有効(47) = True Then
                gobjSyohn.mudtSYOHN(i).mintSIIRE2 = CInt(Val(Me.txt仕入先3_0.Text))
            End If
            '売上単価(戻し)
            If Me.mbln有効(50) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKINS2 = CDec(Trim(Me.txt税込売単価3_0.Text))
            End If
            If Me.mbln有効(51) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKIN2 = CDec(Trim(Me.txt税抜売単価3_0.Text))
            End If
            '原単価
            If Me.mbln有効(52) = True Then
                gobjSyohn.mudtSYOHN(i).mdecDKINS2 = CDec(Trim(Me.txt税込原単価3_0.Text))
            End If
            If Me.mbln有効(53) = True Then
                gobjSyohn.mudtSYOHN(i).mdecDKIN2 = CDec(Trim(Me.txt税抜原単価3_0.Text))
            End If
        Else
            '税分類
            If Me.mbln有効(152) = True Then
                gobjSyohn.mudtSYOHN(i).mintTAXNO = CInt(Me.txt税分類3_1_売価.Text)
            End If
            '売上単価(戻し)
            If Me.mbln有効(153) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKINS2 = CDec(Me.txt税込売価3_1.Text)
            End If
            If Me.mbln有効(154) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKIN2 = CDec(Me.txt税抜売価3_1.Text)
            End If
            '税分類２
            If Me.mbln有効(155) = True Then
                gobjSyohn.mudtSYOHN(i).mintTAXNO2 = CInt(Me.txt税分類3_2_売価.Text)

            End If
            '売上単価２(戻し)
            If Me.mbln有効(156) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKINS2_K2 = CDec(Me.txt税込売価3_2.Text)
            End If
            If Me.mbln有効(157) = True Then
                gobjSyohn.mudtSYOHN(i).mdecUKIN2_K2 = CDec(Me.txt税抜売価3_2.Text)
            End If
            '税分類
            If Me.mbln有効(158) = True Then
                gobjSyohn.mudtSYOHN(i).mintTAXNO_D = CInt(Me.txt税分類3_1_原価.Text)

            End If
            '原単価
            If Me.mbln有効(159) = True Then
                gobjSyohn.mudtSYOHN(i).mdecDKINS2 = CDec(Me.txt税込原価3_1.Text)
            End If
            If Me.mbln有効(160) = True Then
                gobjSyohn.mudtSYOHN(i).mdecDKIN2 = CDec(Me.txt税抜原価3_1.Text)
            End If
        End If

        '発注データの最終欄の値の次の項目以外が対象
        '品番
        If Me.mbln有効(69) = True Then
            ' Text fields here are trimmed before storing; the second and third memo fields
            ' further down are stored untrimmed.
            gobjSyohn.mudtSYOHN(i).mstrHINBAN = Trim(Me.txt品番.Text)
        End If
        'カラー
        If Me.mbln有効(70) = True Then
            gobjSyohn.mudtSYOHN(i).mstrCOLOR = Trim(Me.txtカラー.Text)
        End If
        'サイズ
        If Me.mbln有効(71) = True Then
            gobjSyohn.mudtSYOHN(i).mstrSSIZE = Trim(Me.txtサイズ.Text)
        End If
        'カラー№
        If Me.mbln有効(72) = True Then
            gobjSyohn.mudtSYOHN(i).mintCOLONO = CInt(Val(Trim(Me.txtカラー番号.Text)))
        End If
        'サイズ№
        If Me.mbln有効(73) = True Then
            gobjSyohn.mudtSYOHN(i).mintSIZENO = CInt(Val(Trim(Me.txtサイズ番号.Text)))
        End If
        '季節№
        If Me.mbln有効(74) = True Then
            gobjSyohn.mudtSYOHN(i).mintKISETU = CInt(Val(Trim(Me.txt季節番号.Text)))
        End If
        '原価金額
        If Me.mbln有効(75) = True Then
            ' With flag 75 set, the cost amount comes straight from txt原価. Otherwise, when
            ' gblnIsDispGenkaPres is False, it is derived from mdecDKIN as set above, or from its
            ' cleared value if that flag was off. The derived value is rounded half to even, so
            ' 123.5 becomes 124 and 124.5 also becomes 124. If both conditions fail, the cleared
            ' value stays.
            gobjSyohn.mudtSYOHN(i).mintGENKA = CInt(Me.txt原価.Text)
        ElseIf gblnIsDispGenkaPres = False Then
            gobjSyohn.mudtSYOHN(i).mintGENKA = CInt(gobjSyohn.mudtSYOHN(i).mdecDKIN)
        End If
        'プレス検品金額
        If Me.mbln有効(76) = True Then
            gobjSyohn.mudtSYOHN(i).mintPRES = CInt(Val(Trim(Me.txtプレス検品金額.Text)))
        End If
        '値引対象１
        If Me.mbln有効(77) = True Then
            gobjSyohn.mudtSYOHN(i).mintNKUBN1 = CInt(Val(Me.txt値引対象１.Text))
        End If
        '値引対象２
        If Me.mbln有効(78) = True Then
            gobjSyohn.mudtSYOHN(i).mintNKUBN2 = CInt(Val(Me.txt値引対象２.Text))
        End If
        'ポイント倍数
        If Me.mbln有効(79) = True Then
            gobjSyohn.mudtSYOHN(i).mintPBAISU = CInt(Val(Me.txtポイント倍数.Text))
        End If
        '企画コード１
        If Me.mbln有効(80) = True Then
            gobjSyohn.mudtSYOHN(i).mintKIKAKCD1 = CInt(Val(Trim(Me.txt企画コード1.Text)))
        End If
        '企画コード２
        If Me.mbln有効(81) = True Then
            gobjSyohn.mudtSYOHN(i).mintKIKAKCD2 = CInt(Val(Trim(Me.txt企画コード2.Text)))
        End If
        '企画コード３
        If Me.mbln有効(82) = True Then
            gobjSyohn.mudtSYOHN(i).mintKIKAKCD3 = CInt(Val(Trim(Me.txt企画コード3.Text)))
        End If
        '企画コード４
        If Me.mbln有効(83) = True Then
            gobjSyohn.mudtSYOHN(i).mintKIKAKCD4 = CInt(Val(Trim(Me.txt企画コード4.Text)))
        End If
        '企画コード５
        If Me.mbln有効(84) = True Then
            gobjSyohn.mudtSYOHN(i).mintKIKAKCD5 = CInt(Val(Trim(Me.txt企画コード5.Text)))
        End If
        '企画コード６
        If Me.mbln有効(85) = True Then
            gobjSyohn.mudtSYOHN(i).mintKIKAKCD6 = CInt(Val(Trim(Me.txt企画コード6.Text)))
        End If
        '顧客販売単価１
        If Me.mbln有効(86) = True Then
            gobjSyohn.mudtSYOHN(i).mdecKUKIN1 = CDec(Me.txt顧客販売単価1.Text)
        End If
        '顧客販売単価２
        If Me.mbln有効(87) = True Then
            gobjSyohn.mudtSYOHN(i).mdecKUKIN2 = CDec(Me.txt顧客販売単価2.Text)
        End If
        '顧客販売単価３
        If Me.mbln有効(88) = True Then
            gobjSyohn.mudtSYOHN(i).mdecKUKIN3 = CDec(Me.txt顧客販売単価3.Text)
        End If
        '品番区分１
        If Me.mbln有効(89) = True Then
            gobjSyohn.mudtSYOHN(i).mintHINKUBN1 = CInt(Val(Trim(Me.txt品番区分1.Text)))
        End If
        '品番区分２
        If Me.mbln有効(90) = True Then
            gobjSyohn.mudtSYOHN(i).mintHINKUBN2 = CInt(Val(Trim(Me.txt品番区分2.Text)))
        End If
        'Open1
        If Me.mbln有効(91) = True Then
            gobjSyohn.mudtSYOHN(i).mstrOPEN1 = Trim(Me.txtOpen1.Text)
        End If
        '最初仕入日付
        If Me.mbln有効(92) = True Then
            ' The slashes are removed and CInt is applied to the rest, so an empty box with its
            ' flag set throws, because CInt receives an empty string.
            gobjSyohn.mudtSYOHN(i).mintSSDATE = CInt(Replace(Trim(Me.txt最初仕入.Text), "/", ""))
        End If
        '最終仕入日
        If Me.mbln有効(93) = True Then
            gobjSyohn.mudtSYOHN(i).mintESDATE = CInt(Replace(Trim(Me.txt最終仕入.Text), "/", ""))
        End If
        '緊急登録
        If Me.mbln有効(94) = True Then
            gobjSyohn.mudtSYOHN(i).mintKINKYU = CInt(Me.txt緊急登録.Text)
        End If
        '決裁日付
        If Me.mbln有効(96) = True Then
            gobjSyohn.mudtSYOHN(i).mintKDATE = CInt(Replace(Trim(Me.txt決済日付.Text), "/", ""))
        End If
        '顧客売価１
        If Me.mbln有効(97) = True Then
            ' Customer price n uses flag 96+n and its S-suffixed counterpart uses flag 106+n. For
            ' example, price 1 uses flags 97 and 107, and price 10 uses flags 106 and 116.
            gobjSyohn.mudtSYOHN(i).mdecHUkin1 = CDec(Me.txt顧客売価1.Text)
        End If
        '顧客売価2018.04.09
        If Me.mbln有効(107) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin1S = CDec(Me.txt顧客売価1S.Text)
        End If
        '顧客売価２
        If Me.mbln有効(98) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin2 = CDec(Me.txt顧客売価2.Text)
        End If
        '顧客売価２2018.04.09
        If Me.mbln有効(108) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin2S = CDec(Me.txt顧客売価2S.Text)
        End If
        '顧客売価３
        If Me.mbln有効(99) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin3 = CDec(Me.txt顧客売価3.Text)
        End If
        '顧客売価３2018.04.09
        If Me.mbln有効(109) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin3S = CDec(Me.txt顧客売価3S.Text)
        End If
        '顧客売価4～10の格納 20150406
        '###################################################
        '顧客売価４
        If Me.mbln有効(100) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin4 = CDec(Me.txt顧客売価4.Text)
        End If
        '顧客売価４2018.04.09
        If Me.mbln有効(110) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin4S = CDec(Me.txt顧客売価4S.Text)
        End If
        '顧客売価5
        If Me.mbln有効(101) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin5 = CDec(Me.txt顧客売価5.Text)
        End If
        '顧客売価5
        If Me.mbln有効(111) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin5S = CDec(Me.txt顧客売価5S.Text)
        End If
        '顧客売価6
        If Me.mbln有効(102) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin6 = CDec(Me.txt顧客売価6.Text)
        End If
        '顧客売価6
        If Me.mbln有効(112) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin6S = CDec(Me.txt顧客売価6S.Text)
        End If
        '顧客売価7
        If Me.mbln有効(103) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin7 = CDec(Me.txt顧客売価7.Text)
        End If
        '顧客売価7
        If Me.mbln有効(113) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin7S = CDec(Me.txt顧客売価7S.Text)
        End If
        '顧客売価8
        If Me.mbln有効(104) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin8 = CDec(Me.txt顧客売価8.Text)
        End If
        '顧客売価8
        If Me.mbln有効(114) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin8S = CDec(Me.txt顧客売価8S.Text)
        End If
        '顧客売価9
        If Me.mbln有効(105) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin9 = CDec(Me.txt顧客売価9.Text)
        End If
        '顧客売価9
        If Me.mbln有効(115) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin9S = CDec(Me.txt顧客売価9S.Text)
        End If
        '顧客売価10
        If Me.mbln有効(106) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin10 = CDec(Me.txt顧客売価10.Text)
        End If
        '顧客売価10
        If Me.mbln有効(116) = True Then
            gobjSyohn.mudtSYOHN(i).mdecHUkin10S = CDec(Me.txt顧客売価10S.Text)
        End If
        '###############################################
        '発売日付
        If Me.mbln有効(117) = True Then
            gobjSyohn.mudtSYOHN(i).mintHTDATE = CInt(Replace(Trim(Me.txt発売日.Text), "/", ""))
        End If
        '切日
        If Me.mbln有効(118) = True Then
            gobjSyohn.mudtSYOHN(i).mintSMDATE = CInt(Replace(Trim(Me.txt締切日.Text), "/", ""))
        End If
        'メモ
        If Me.mbln有効(120) = True Then
            gobjSyohn.mudtSYOHN(i).mstrMEMO = Trim(Me.txtメモ.Text)
        End If
        '値引率
        If Me.mbln有効(121) = True Then
            ' This is a direct CInt on the text, so an empty box throws, while text such as 12.5
            ' rounds to 12.
            gobjSyohn.mudtSYOHN(i).mintNBRitu = CInt(Me.txt売上値引.Text)
        End If
        '最小発注数
        If Me.mbln有効(122) = True Then
            gobjSyohn.mudtSYOHN(i).mintHMINSUU = CInt(Me.txt最小発注.Text)
        End If
        '最大発注数
        If Me.mbln有効(123) = True Then
            gobjSyohn.mudtSYOHN(i).mintHMAXSUU = CInt(Me.txt最大発注.Text)
        End If
        'イメージ
        If Me.mbln有効(124) = True Then
            gobjSyohn.mudtSYOHN(i).mstrGAZOU = Trim(Me.txtGAZOU.Text)
        End If
        '免税区分 Add 2017.08.22
        If Me.mbln有効(125) = True Then
            gobjSyohn.mudtSYOHN(i).mintMENKUBN = CInt(Me.txt免税区分.Text)
        End If
        '付与ポイント Add 2017.08.22
        If Me.mbln有効(126) = True Then
            gobjSyohn.mudtSYOHN(i).mintFPOINT = CInt(Me.txt付与ポイント.Text)
        End If
        'メモ2
        If Me.mbln有効(129) = True Then
            ' Stored exactly as typed, without Trim, unlike the first memo field.
            gobjSyohn.mudtSYOHN(i).mstrMemo2 = Me.txtメモ2.Text
        End If
        'メモ3
        If Me.mbln有効(130) = True Then
            gobjSyohn.mudtSYOHN(i).mstrMemo3 = Me.txtメモ3.Text
        End If

        ' Terminal number and program ID are stamped on every call, regardless of any flag.
        gobjSyohn.mudtSYOHN(i).mintTNMTNO = gintIni端末
        gobjSyohn.mudtSYOHN(i).mstrPGMID = gstrPGMID

        '----発注商品テーブル----
        '発注商品データの最終欄の新規追加分項目を押している場合
        If mintLastFieldOfHatyu <> 0 Then

            ' A nonzero mintLastFieldOfHatyu is the only trigger for this block; when it is 0, the
            ' order-product record is neither cleared nor written. All writes go through obj発注商品,
            ' assigned from gobjSyohn_h, into element 0 of mudtSYOHN_H.
            Dim obj発注商品 As clsSYOHN_H.mclsSYOHN_H = gobjSyohn_h
            '全項目クリア
            obj発注商品.sub発注商品_Clear_All()

            '発注区分
            If Me.mbln有効(56) = True Then
                ' Form flags are copied into the order record's own flag array at different
                ' positions: 56 to 4, 57 to 5, 58 to 6, 59 to 7, 61 to both 8 and 9, 161 to F変更履歴,
                ' and 162 to 22. Every copy except F変更履歴 sits inside its If, so those order flags
                ' are only ever set to True here.
                obj発注商品.mbln有効(4) = Me.mbln有効(56)
                obj発注商品.mudtSYOHN_H(0).mintHKUBN = CInt(Val(Me.txt発注区分.Text))
            End If
            '発注点
            If Me.mbln有効(57) = True Then
                obj発注商品.mbln有効(5) = Me.mbln有効(57)
                ' Commas are removed before Val, because Val stops at the first comma: "1,200"
                ' would give 1, while "1200" gives 1200. A blank box gives 0.
                obj発注商品.mudtSYOHN_H(0).mintHATEN = CInt(Val(Replace(Me.txt発注点.Text, ",", "")))
            End If
            '発注単位数
            If Me.mbln有効(58) = True Then
                obj発注商品.mbln有効(6) = Me.mbln有効(58)
                ' Same comma removal as the order point. CDec keeps the fraction, so 2.5 stays 2.5
                ' instead of being rounded.
                obj発注商品.mudtSYOHN_H(0).mdblHALOT = CDec(Val(Replace(Me.txt発注単位数.Text, ",", "")))
            End If
            '適正在庫
            If Me.mbln有効(59) = True Then
                obj発注商品.mbln有効(7) = Me.mbln有効(59)
                obj発注商品.mudtSYOHN_H(0).mdblTZAIKO = CDec(Val(Replace(Me.txt適正在庫.Text, ",", "")))
            End If
            '前回発注日付
            If Me.mbln有効(61) = True Then
                obj発注商品.mbln有効(8) = Me.mbln有効(61)
                ' Flag 61 controls both this date and the order-stop date below. Each removes
                ' slashes and applies CInt, so an empty box throws.
                obj発注商品.mudtSYOHN_H(0).mintZHADATE = CInt(Replace(Me.txt前回発注日.Text, "/", ""))
            End If
            '発注停止日
            If Me.mbln有効(61) = True Then
                obj発注商品.mbln有効(9) = Me.mbln有効(61)
                obj発注商品.mudtSYOHN_H(0).mintHATDATE = CInt(Replace(Me.txt発注停止日.Text, "/", ""))
            End If
            '履歴を消してしまう為削除 2015.12.11
            obj発注商品.mbln有効(F変更履歴) = Me.mbln有効(161)
            ' This runs whatever the flags are. The change-history flag is copied from flag 161
            ' even when it is False. mstrHCODE is always set from the trimmed ordering code with
            ' single quotes doubled, the form an SQL string literal needs; for example, AB'C
            ' becomes AB''C.
            obj発注商品.mudtSYOHN_H(0).mstrHCODE = Me.txt発注コード.Text.Trim.Replace("'", "''")
            '発注継続フラグ
            If Me.mbln有効(162) = True Then
                obj発注商品.mbln有効(22) = Me.mbln有効(162)
                ' The text is trimmed before CInt, but an empty box still throws.
                obj発注商品.mudtSYOHN_H(0).mintHKEIZOK = CInt(Me.txt発注継続フラグ.Text.Trim)
            End If
            ' Only the local variable is cleared; gobjSyohn_h itself is left as it is.
            obj発注商品 = Nothing
        End If

    End Sub


#End Region

#Region "ユーザー定義関数"
#End Region

End Class
