' Loads one product record for a given store and shows it on the product form for reference.
' Sub商品参照表示_Get writes the company, store and product keys into the single slot of
' gobjSyohn.mudtSYOHN and asks gobjSyohn to fetch the record. Only on success does it call
' Sub商品参照表示_Disp, which formats each field into the form's text boxes and turns codes into names
' through lookup functions. Disp also sets shared backup fields (old supplier, old item code, old
' cost prices) and binds the tax-rate price rows to the grid. Two structures declared here hold
' flat string items and per-item layout values.
Option Explicit On

Imports clsCommDB
Imports clsTENPO
Imports clsBUMON
Imports clsCLASS
Imports clsSNAME
Imports clsMAKER
Imports clsSIIRE
Imports clsEOSCD
Imports clsSETMF

Imports clsSYOHN
Imports clsSYOHN_H_NE

Imports clsSSYOHN
Imports clsTANTO
Imports clsMIXMT
Imports clsTAXMF
Imports clsSYOHNPR
Imports ClsLASTSIIRE
Imports cls共通処理
Imports Frm店舗選択
Imports FrmSYOHN_Out_NE
Imports clsBSYOHN
Imports ClsHINBAN
Imports FrmMaker_Quick
Imports clsSYCATA
Imports clsSYRITU
Imports clsSYSTM
Imports FrmSYOHN_H_Out
Imports FrmSETMF_Out
Imports frmSYOHN_SELECT
Imports H1299MT
Imports frm商品変更履歴


Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    '============================================================================
    '  [機能]  商品参照モード
    '     In:  店舗　商品
    '============================================================================
    Private Sub Sub商品参照表示_Get(ByVal intTENPO As Integer, ByVal lngSyohn As Long)

        ' blnOK carries the result of fnc商品_get and decides between displaying the record and
        ' showing the failure message.
        Dim blnOK As Boolean
        'キー指定(店舗、商品)
        ReDim gobjSyohn.mudtSYOHN(0)

        ' The ReDim above leaves exactly one element, and any records from an earlier lookup are
        ' discarded. fnc商品_get reads its key from that element, so company, store and product must
        ' be set here before the call.
        With gobjSyohn.mudtSYOHN(0)
            ' The company always comes from gintIni会社, so only the store and the product vary per
            ' call.
            .mintKAISYA = gintIni会社
            .mintTENPO = intTENPO
            .mlngCD = lngSyohn
        End With

        '商品マスタ情報取得
        blnOK = gobjSyohn.fnc商品_get()

        ' This is assigned before the result is checked, so gmudtOldSyohn is set from element 0
        ' even when the fetch fails.
        gmudtOldSyohn = gobjSyohn.mudtSYOHN(0)

        If blnOK = True Then
            Call Sub商品参照表示_Disp()
        Else
            ' On failure the form is left as it was, and no field is cleared.
            MsgBox("商品参照できませんでした。")
        End If

    End Sub


    '============================================================================
    '  [機能]  商品参照データを表示する
    '============================================================================
    Private Sub Sub商品参照表示_Disp()

        Dim mdt参照_税率売価 As DataTable
        Dim list As IEnumerable(Of SYRITU)

        ' Every field below is read from element 0, which Sub商品参照表示_Get has just filled. Calling
        ' this before a successful fetch shows whatever that slot holds.
        With gobjSyohn.mudtSYOHN(0)

            ' The same name is shown on the basic, order, set and other tabs, and again on the
            ' price tab further down.
            txt商品名.Text = Trim(.mstrNM)
            txt商品名発注.Text = Trim(.mstrNM)
            txt商品名セット物.Text = Trim(.mstrNM)
            txt商品名その他.Text = Trim(.mstrNM)


            txtカナ.Text = Trim(.mstrKANA)
            txt規格.Text = Trim(.mstrKIKAKU)

            ' The ###0 pattern prints at least one digit, so class 0 shows as 0 rather than blank.
            ' The name label comes from fncGetClassName.
            txtクラス.Text = Format$(.mintCLASS, "###0")
            lblクラス名.Text = Trim(fncGetClassName(.mintCLASS))

            txt部門.Text = Format$(.mintBUMON, "###0")
            lbl部門名.Text = Trim(fncGetBumonName(.mintBUMON))
            ' The department name is resolved once and reused for the other tabs instead of being
            ' looked up again.
            txt部門名発注.Text = lbl部門名.Text
            txt部門名セット物.Text = lbl部門名.Text
            txt部門名その他.Text = lbl部門名.Text

            txtメーカー.Text = Format$(.mintMAKER, "########0")
            txtメーカー名.Text = Trim(fncGetMakerName(.mintMAKER))
            ' The maker name box is disabled, so it only reflects the code above it.
            txtメーカー名.Enabled = False

            ' Amounts use digit grouping with no decimals, so a list price of 1234567 prints as
            ' 1,234,567.
            txt定価.Text = Format$(.mdecTEIKA, "###,###,##0")
            ' Cost is written only when gblnIsDispGenkaPres is True. Otherwise the box keeps its
            ' earlier text.
            If gblnIsDispGenkaPres = True Then
                txt原価.Text = Format$(.mintGENKA, "###,###,##0")
            End If
            txtOpen1.Text = .mstrOPEN1
            ' Moving average cost keeps two decimals, so 1234.5 prints as 1,234.50.
            txt移動平均原価.Text = Format$(.mdecIDKIN, "###,###,##0.00")

            txt税区分売上.Text = Format$(.mintURITAX, "0")
            txt税区分仕入.Text = Format$(.mintSIRTAX, "0")
            txt委託区分.Text = Format$(.mintITAK, "0")
            txt棚番号.Text = Format$(.mintTANABAN, "#######0")

            txt酒級.Text = Format$(.mintSYUKYU, "#0")
            ' Code 0 clears the label instead of looking up a name. Other codes go to fncGetSName
            ' with F変更履歴 as the first argument, and the parentheses around the field pass it by
            ' value.
            If (.mintSYUKYU = 0) Then
                lbl酒級名.Text = Nothing
            Else
                lbl酒級名.Text = Trim(fncGetSName(F変更履歴, (.mintSYUKYU)))
            End If

            txt度数.Text = Format$(.mdecDOSUU, "#0.00")
            '2005/02/01

            txt容量.Text = Format$(.mdecYOURYOU, "###,##0.00")

            txt入り数.Text = Format$(.mdecIRISUU, "###,###,##0.00")

            txt単位.Text = Format$(.mintTANI, "#0")
            ' This follows the same zero rule as 酒級, with F明細変更 as the lookup's first argument.
            If (.mintTANI = 0) Then
                lbl単位名.Text = Nothing
            Else
                lbl単位名.Text = Trim(fncGetSName(F明細変更, (.mintTANI)))
            End If

            txtレポート.Text = Format$(.mintREPOT, "###0")

            '仕入先(Ｄ６）、仕入単品ＣＤ(Ｄ７）、売単価(Ｅ８）、ＣＰＯ原単価(Ｅ９） 、
            '  特売価(Ｇ８）、特原価(Ｇ９）、定価は移動平均原単価の場合

            If (gintMultiTax = 0) Then
                ' When gintMultiTax is 0, the supplier goes into the _0 controls; otherwise the
                ' branch below fills the unsuffixed set. Both branches record the shown supplier
                ' in gintOldSiire1 and the item code in glngOldEosCd1.
                txt仕入先1_0.Text = Format$(.mintSIIRE, "#####0")

                txt仕入先名1_0.Text = Trim(fncGetSiireName((.mintSIIRE)))
                ' 仕入先変更時用バックアップ領域のセット
                gintOldSiire1 = Val(txt仕入先1_0.Text)

                ' gobjEoscd gets a fresh one-element array before fncGetEoscdCode runs. The other
                ' branch does the same with ReDim.
                gobjEoscd.mudtEOSCD = New clsEOSCD.mclsEOSCD.Data(0) {}

                txt仕入単品CD1_0.Text = Trim(fncGetEoscdCode((.mintSIIRE)))
                ' 単品CD変更時用バックアップ領域のセット
                glngOldEosCd1 = txt仕入単品CD1_0.Text

            Else

                txt仕入先1.Text = Format$(.mintSIIRE, "#####0")

                txt仕入先名1.Text = Trim(fncGetSiireName((.mintSIIRE)))
                ' 仕入先変更時用バックアップ領域のセット
                gintOldSiire1 = Val(txt仕入先1.Text)

                ReDim gobjEoscd.mudtEOSCD(0)

                txt仕入単品CD1.Text = Trim(fncGetEoscdCode((.mintSIIRE)))
                ' 単品CD変更時用バックアップ領域のセット
                glngOldEosCd1 = txt仕入単品CD1.Text

            End If

            ' Price, cost and special price fields are always written to the _0 controls,
            ' whichever branch ran above. Selling prices have no decimals, while cost prices keep
            ' two.
            txt税込売単価1_0.Text = Format$(.mdecUKINS, "###,###,##0")
            txt税抜売単価1_0.Text = Format$(.mdecUKIN, "###,###,##0")

            txt税込原単価1_0.Text = Format$(.mdecDKINS, "###,###,##0.00")
            txt税抜原単価1_0.Text = Format$(.mdecDKIN, "###,###,##0.00")

            txt税込特売価_0.Text = Format$(.mdecTUKINS, "###,###,##0")
            txt税抜特売価_0.Text = Format$(.mdecTUKIN, "###,###,##0")

            txt税込特原価_0.Text = Format$(.mdecTDKINS, "###,###,##0.00")
            txt税抜特原価_0.Text = Format$(.mdecTDKIN, "###,###,##0.00")

            ' The current tax-excluded and tax-included costs are kept in shared fields alongside
            ' the displayed text.
            gdecDkin_Old = .mdecDKIN
            gdecDkins_old = .mdecDKINS

            'h14.11.29 追加
            txt品番.Text = Trim(.mstrHINBAN)

            txtカラー.Text = Trim(.mstrCOLOR)

            txtサイズ.Text = Trim(.mstrSSIZE)

            txtカラー番号.Text = Format$(.mintCOLONO, "###0")
            ' Unlike 酒級 and 単位, color, size and season names are looked up even when the code is
            ' 0. These lookups use the numbers 8, 6 and 3 as the first argument.
            lblカラー名.Text = Trim(fncGetSName(8, .mintCOLONO))

            txtサイズ番号.Text = Format$(.mintSIZENO, "###0")
            lblサイズ名.Text = Trim(fncGetSName(6, .mintSIZENO))

            txt季節番号.Text = Format$(.mintKISETU, "#0")
            lbl季節名.Text = Trim(fncGetSName(3, .mintKISETU))

            ' The press inspection amount follows the same rule as cost: it is filled only when
            ' gblnIsDispGenkaPres is True.
            If gblnIsDispGenkaPres = True Then
                txtプレス検品金額.Text = Format$(.mintPRES, "###,###,##0")
            End If

            txt値引対象１.Text = Format$(.mintNKUBN1, "0")
            txt値引対象２.Text = Format$(.mintNKUBN2, "0")
            txtポイント倍数.Text = Format$(.mintPBAISU, "0")
            txt企画コード1.Text = Format$(.mintKIKAKCD1, "#0")
            txt企画コード2.Text = Format$(.mintKIKAKCD2, "#0")
            txt企画コード3.Text = Format$(.mintKIKAKCD3, "#0")
            txt企画コード4.Text = Format$(.mintKIKAKCD4, "#0")
            txt企画コード5.Text = Format$(.mintKIKAKCD5, "#0")
            txt企画コード6.Text = Format$(.mintKIKAKCD6, "#0")
            txt顧客販売単価1.Text = Format$(.mdecKUKIN1, "###,###,##0.00")
            txt顧客販売単価2.Text = Format$(.mdecKUKIN2, "###,###,##0.00")
            txt顧客販売単価3.Text = Format$(.mdecKUKIN3, "###,###,##0.00")

            txt品番区分1.Text = Format$(.mintHINKUBN1, "#0")
            ' Both part-number categories use fncGetSName with 99 as the first argument.
            lbl品番区分名1.Text = Trim(fncGetSName(99, .mintHINKUBN1))


            txt品番区分2.Text = Format$(.mintHINKUBN2, "#0")
            lbl品番区分名２.Text = Trim(fncGetSName(99, .mintHINKUBN2))

            ' First and last purchase dates are not taken from the record. Both boxes get 0
            ' formatted with the same pattern.
            txt最初仕入.Text = Format$(0, "0000/00/00")
            txt最終仕入.Text = Format$(0, "0000/00/00")

            txtメモ.Text = Trim(.mstrMEMO)

            ' 画像ファイル名
            txtGAZOU.Text = Trim(.mstrGAZOU)

            ' 免税区分
            txt免税区分.Text = Format$(.mintMENKUBN, "0")

            ' 付与ポイント数
            txt付与ポイント.Text = Format$(.mintFPOINT, "0")

            ' メモ２
            txtメモ2.Text = Trim(.mstrMemo2)

            ' メモ３
            txtメモ3.Text = Trim(.mstrMemo3)

            '売価タブ画面表示
            'H14.8.21  品名・原単価の変更


            'ADD S 2023/11/17
            txt商品名売価.Text = Trim(.mstrNM)
            ' The price tab repeats the name and department already resolved above.
            txt部門名売価.Text = lbl部門名.Text
            '売上税率・売単価の表示

            mdt参照_税率売価 = gobjSyritu.fncLoadFor(gintIni会社, .mlngCD)
            list = mdt参照_税率売価.AsEnumerable().Select(Function(r As DataRow, i As Integer) New SYRITU With {
                                                              .Line = i + 1,
                                                              .BkKubn = CLng(r("SUB")),
                                                              .KubnName = r("NM").ToString(),
                                                              .Ritu = CDec(r("RITU")),
                                                              .Ukins = CDec(r("UKINS")),
                                                              .Ukin = CDec(r("UKIN"))
                                                          })
            ' ToList runs the query once, so the grid binds to a fixed list rather than a deferred
            ' sequence.
            Mrs売価.DataSource = list.ToList()

        End With

    End Sub

    '画像項目
    Public Structure XmlData
        ''' <summary>
        ''' Every member is a String, so numeric and date items are held as text and must be
        ''' converted by whoever reads them.
        ''' </summary>
        Public Xml As String
        Public Xml会社 As String
        Public Xml店舗 As String
        Public Xml商品 As String
        Public Xml登録日 As String
        Public Xml最終買上日 As String
        Public Xml削除日 As String
        Public Xmlサブ商品 As String
        Public Xml商品名 As String
        Public Xmlカナ As String
        Public Xml規格 As String
        Public Xmlクラス As String
        Public Xml部門 As String
        Public Xmlメーカー As String
        Public Xml定価 As String
        Public Xml移動平均原価 As String
        Public Xml税区分売上 As String
        Public Xml税区分仕入 As String
        Public Xml委託区分 As String
        Public Xmlミックスマッチ As String
        Public Xmlセット物区分 As String
        Public Xml棚番号 As String
        Public Xml酒級 As String
        Public Xml度数 As String
        Public Xml容量 As String
        Public Xml入り数 As String
        Public Xml単位 As String
        Public Xml担当者 As String
        Public Xmlレポート As String
        Public Xml仕入先1 As String
        Public Xml仕入先名1 As String
        Public Xml仕入単品CD1 As String
        Public Xml税込売単価1 As String
        Public Xml税抜売単価1 As String
        Public Xml税込原単価1 As String
        Public Xml税抜原単価1 As String
        Public Xml税込特売価 As String
        Public Xml税抜特売価 As String
        Public Xml税込特原価 As String
        Public Xml税抜特原価 As String
        Public Xml仕入先2 As String
        Public Xml仕入先名2 As String
        Public Xml仕入単品CD2 As String
        Public Xml税込売単価2 As String
        Public Xml税抜売単価2 As String
        Public Xml税込原単価2 As String
        Public Xml税抜原単価2 As String
        Public Xml仕入先3 As String
        Public Xml仕入先名3 As String
        Public Xml仕入単品CD3 As String
        Public Xml税込売単価3 As String
        Public Xml税抜売単価3 As String
        Public Xml税込原単価3 As String
        Public Xml税抜原単価3 As String
        Public Xml商品名発注 As String
        Public Xml部門名発注 As String
        Public Xml発注区分 As String
        Public Xml発注点 As String
        Public Xml発注単位数 As String
        Public Xml適正在庫 As String
        Public Xml発注停止日 As String
        Public Xml前回発注日 As String
        Public Xml商品名セット物 As String
        Public Xml部門名セット物 As String
        Public Xml数量計 As String
        Public Xml原価計 As String
        Public Xml売価計 As String
        Public Xml商品名その他 As String
        Public Xml部門名その他 As String
        Public Xml品番 As String
        Public Xmlカラー As String
        Public Xmlサイズ As String
        Public Xmlカラー番号 As String
        Public Xmlサイズ番号 As String
        Public Xml季節番号 As String
        Public Xml原価 As String
        Public Xmlプレス検品金額 As String
        Public Xml値引対象1 As String
        Public Xml値引対象2 As String
        Public Xmlポイント倍数 As String
        Public Xml企画コード1 As String
        Public Xml企画コード2 As String
        Public Xml企画コード3 As String
        Public Xml企画コード4 As String
        Public Xml企画コード5 As String
        Public Xml企画コード6 As String
        Public Xml顧客販売単価1 As String
        Public Xml顧客販売単価2 As String
        Public Xml顧客販売単価3 As String

        Public Xml品番区分1 As String
        Public Xml品番区分2 As String

        Public XmlOPEN1 As String
        Public Xml最初仕入 As String
        Public Xml最終仕入 As String

        Public Xml緊急登録 As String
        Public Xml在庫数 As String
        Public Xml決済日付 As String

        Public Xml顧客売価1 As String
        Public Xml顧客売価2 As String
        Public Xml顧客売価3 As String
        Public Xml顧客売価4 As String
        Public Xml顧客売価5 As String
        Public Xml顧客売価6 As String
        Public Xml顧客売価7 As String
        Public Xml顧客売価8 As String
        Public Xml顧客売価9 As String
        Public Xml顧客売価10 As String
        Public Xml顧客売価1S As String
        Public Xml顧客売価2S As String
        Public Xml顧客売価3S As String
        Public Xml顧客売価4S As String
        Public Xml顧客売価5S As String
        Public Xml顧客売価6S As String
        Public Xml顧客売価7S As String
        Public Xml顧客売価8S As String
        Public Xml顧客売価9S As String
        Public Xml顧客売価10S As String
        Public Xml発売日 As String
        Public Xml締切日 As String
        Public Xml画像 As String

        Public Xmlメモ As String

        Public Xml売上値引 As String
        Public Xml最小発注 As String
        Public Xml最大発注 As String
        Public Xml画像ファイル名 As String

        Public Xml免税区分 As String
        Public Xml付与ポイント As String

        Public Xml商品名売価 As String
        Public Xml部門名売価 As String

        Public Xmlメモ2 As String
        Public Xmlメモ3 As String

        ''' <summary>
        ''' For groups 1 to 3, matching the numbered supplier items above, each group has two
        ''' selling-price sets and one cost set. Each set holds a tax class, a tax-included value
        ''' and a tax-excluded value.
        ''' </summary>
        Public Xml税分類1_1_売価 As String '2023/08/25 ADD
        Public Xml税込売単価1_1 As String  '2023/08/25 ADD
        Public Xml税抜売単価1_1 As String  '2023/08/25 ADD
        Public Xml税分類1_2_売価 As String '2023/08/25 ADD
        Public Xml税込売単価1_2 As String  '2023/08/25 ADD
        Public Xml税抜売単価1_2 As String  '2023/08/25 ADD
        Public Xml税分類1_1_原価 As String '2023/08/25 ADD
        Public Xml税込原価1_1 As String    '2023/08/25 ADD
        Public Xml税抜原価1_1 As String    '2023/08/25 ADD
        Public Xml税分類2_1_売価 As String '2023/08/25 ADD
        Public Xml税込売単価2_1 As String  '2023/08/25 ADD
        Public Xml税抜売単価2_1 As String  '2023/08/25 ADD
        Public Xml税分類2_2_売価 As String '2023/08/25 ADD
        Public Xml税込売単価2_2 As String  '2023/08/25 ADD
        Public Xml税抜売単価2_2 As String  '2023/08/25 ADD
        Public Xml税分類2_1_原価 As String '2023/08/25 ADD
        Public Xml税込原価2_1 As String    '2023/08/25 ADD
        Public Xml税抜原価2_1 As String    '2023/08/25 ADD
        Public Xml税分類3_1_売価 As String '2023/08/25 ADD
        Public Xml税込売単価3_1 As String  '2023/08/25 ADD
        Public Xml税抜売単価3_1 As String  '2023/08/25 ADD
        Public Xml税分類3_2_売価 As String '2023/08/25 ADD
        Public Xml税込売単価3_2 As String  '2023/08/25 ADD
        Public Xml税抜売単価3_2 As String  '2023/08/25 ADD
        Public Xml税分類3_1_原価 As String '2023/08/25 ADD
        Public Xml税込原価3_1 As String    '2023/08/25 ADD
        Public Xml税抜原価3_1 As String    '2023/08/25 ADD

        Public Xml発注コード As String '2023/09/28 ADD
        Public Xml発注継続フラグ As String '2023/09/28 ADD

    End Structure

    ''' <summary>
    ''' This plain value type holds one item's name, its numeric placement and ordering values, and
    ''' three strings. It carries no logic of its own.
    ''' </summary>
    Public Structure 項目
        Public mstrName As String
        Public mintLevel As Integer
        Public mintTag As Integer

        Public mintLine As Integer
        Public mintPos1 As Integer
        Public mintPos2 As Integer
        Public mintPos3 As Integer
        Public mintPos4 As Integer

        Public mintIndex As Integer
        Public mintTabStop As Integer

        Public mintHome As Integer

        Public mstrNewSet As String

        Public mstrMemo1 As String
        Public mstrMemo2 As String

    End Structure

End Class
