' Keeps the tax and price fields of a product maintenance form consistent and moves focus between
' its tabs. In the 売価 grid, when one amount is entered and its partner is still 0, the partner is
' derived through the shared gobjTax calculator. A department lookup fetches three tax codes,
' resolves each code's name and rate from the tax master, and writes them into three groups of
' labels. Text box Leave, GotFocus and LostFocus handlers use each box's numeric Tag as an index
' into mudt項目Data and its TabIndex to pick the next tab. Changing 定価 recomputes prices from the
' percentage rows in gdtbSname_40.
Option Explicit On
Imports GrapeCity.Win.MultiRow
Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    '項目構造体

    Private Sub Mrs売価_CellValidated(sender As Object, e As CellEventArgs) Handles Mrs売価.CellValidated
        ' A negative row index is not a data row, so there is nothing to convert.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        ' Only rows bound to a SYRITU object are handled; any other bound item ends the handler
        ' quietly.
        Dim objSyritu As SYRITU = TryCast(Mrs売価.Rows(e.RowIndex).DataBoundItem, SYRITU)
        If objSyritu Is Nothing Then
            Exit Sub
        End If
        Select Case e.CellIndex
            Case Template売価1.Ukin.CellIndex
                ' The partner amount is filled only while it is still 0, so a value the user
                ' already typed is never overwritten. Ukin goes in as mdecTAXOutData and subTAXIN
                ' returns mdecTAXInData. The rate is gdecTax passed through CInt, so a fractional
                ' rate reaches the calculator as a whole number. Rounding uses gintHasuu at 0
                ' decimal places.
                If objSyritu.Ukins = 0 Then
                    gobjTax.mdecTAXOutData = objSyritu.Ukin
                    gobjTax.mintTAX = CInt(gdecTax)
                    gobjTax.mintInType = gintHasuu
                    gobjTax.mintInKeta = 0
                    gobjTax.subTAXIN()
                    objSyritu.Ukins = gobjTax.mdecTAXInData
                End If
            Case Template売価1.Ukins.CellIndex
                ' This is the reverse of the branch above: Ukins is fed in as mdecTAXInData and
                ' subTAXOut yields Ukin, again only when Ukin is still 0.
                If objSyritu.Ukin = 0 Then
                    gobjTax.mdecTAXInData = objSyritu.Ukins
                    gobjTax.mintTAX = CInt(gdecTax)
                    gobjTax.mintInType = gintHasuu
                    gobjTax.mintInKeta = 0
                    gobjTax.subTAXOut()
                    objSyritu.Ukin = gobjTax.mdecTAXOutData
                End If
        End Select
    End Sub

    Private Sub Mrs売価_CellEnter(sender As Object, e As CellEventArgs) Handles Mrs売価.CellEnter
        Dim strCellName As String = e.CellName

    End Sub

    ''' <summary>
    ''' If the department is not found, nothing on screen changes. The order matters because
    ''' FncTAX_Ritu_get writes its results into the shared gstrtaxNm and gdecTaxRitu. Each name and
    ''' rate must be copied out before the next lookup overwrites them.
    ''' </summary>
    Private Sub subBUMON_New_IN_Main(ByVal intBumon As Integer)
        Dim intTaxNO As Integer
        Dim intTaxNO2 As Integer
        Dim intTaxNOD As Integer
        Dim strTaxNo As String = ""
        Dim strTaxNo2 As String = ""
        Dim strTaxNoD As String = ""

        If FncBumon_TAX_Get(intBumon) = True Then
            'MainのTab商品部分・売価にセット
            intTaxNO = gintBTaxNO
            intTaxNO2 = gintBTaxNO2
            intTaxNOD = gintBtaxNoD
            Call FncTAX_Ritu_get(intTaxNO)
            strTaxNo = gstrtaxNm
            gdecTaxNoRitu = gdecTaxRitu
            Call FncTAX_Ritu_get(intTaxNO2)
            strTaxNo2 = gstrtaxNm
            gdecTaxNo2Ritu = gdecTaxRitu
            Call FncTAX_Ritu_get(intTaxNOD)
            strTaxNoD = gstrtaxNm
            gdecTaxNoDRitu = gdecTaxRitu

            'MainのTab商品部分・売価
            Call SubTAXNO_SET(intTaxNO, strTaxNo, gdecTaxNoRitu)
            'MainのTab商品部分・売価2
            Call SubTaxNo2_SET(intTaxNO2, strTaxNo2, gdecTaxNo2Ritu)
            'MainのTab商品部分・原価
            Call SubTaxNoD_SET(intTaxNOD, strTaxNoD, gdecTaxNoDRitu)
        End If
    End Sub
    'メイン・Template売価
    Private Sub SubTAXNO_SET(ByVal intTaxNO As Integer, ByVal strTaxNo As String, ByVal decTaxNoRitu As Decimal)
        ' The same code, name and rate are written to all three rows of the first sale-price
        ' group. Format with "0" shows the rate with no decimals.
        txt税分類1_1_売価.Text = Format(intTaxNO, "0")
        lbl税分類名称1_1_売価.Text = strTaxNo
        lbl税率1_1_売価.Text = Format(decTaxNoRitu, "0") & "%"

        txt税分類2_1_売価.Text = Format(intTaxNO, "0")
        lbl税分類名称2_1_売価.Text = strTaxNo
        lbl税率2_1_売価.Text = Format(decTaxNoRitu, "0") & "%"

        txt税分類3_1_売価.Text = Format(intTaxNO, "0")
        lbl税分類名称3_1_売価.Text = strTaxNo
        lbl税率3_1_売価.Text = Format(decTaxNoRitu, "0") & "%"

        ' Tax class 0 resets all six price boxes of this group to "0".
        If intTaxNO = 0 Then
            txt税込売価1_1.Text = "0"
            txt税抜売価1_1.Text = "0"
            txt税込売価2_1.Text = "0"
            txt税抜売価2_1.Text = "0"
            txt税込売価3_1.Text = "0"
            txt税抜売価3_1.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as SubTAXNO_SET, for the second sale-price group (the _2 boxes).
    ''' </summary>
    Private Sub SubTaxNo2_SET(ByVal intTaxNO2 As Integer, ByVal strTaxNo2 As String, ByVal decTaxNo2Ritu As Decimal)
        txt税分類1_2_売価.Text = Format(intTaxNO2, "0")
        lbl税分類名称1_2_売価.Text = strTaxNo2
        lbl税率1_2_売価.Text = Format(decTaxNo2Ritu, "0") & "%"

        txt税分類2_2_売価.Text = Format(intTaxNO2, "0")
        lbl税分類名称2_2_売価.Text = strTaxNo2
        lbl税率2_2_売価.Text = Format(decTaxNo2Ritu, "0") & "%"

        txt税分類3_2_売価.Text = Format(intTaxNO2, "0")
        lbl税分類名称3_2_売価.Text = strTaxNo2
        lbl税率3_2_売価.Text = Format(decTaxNo2Ritu, "0") & "%"

        If intTaxNO2 = 0 Then
            txt税込売価1_2.Text = "0"
            txt税抜売価1_2.Text = "0"
            txt税込売価2_2.Text = "0"
            txt税抜売価2_2.Text = "0"
            txt税込売価3_2.Text = "0"
            txt税抜売価3_2.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' Same pattern again, for the cost group (原価 boxes).
    ''' </summary>
    Private Sub SubTaxNoD_SET(ByVal intTaxNOD As Integer, ByVal strTaxNoD As String, ByVal decTaxNoDRitu As Decimal)
        txt税分類1_1_原価.Text = Format(intTaxNOD, "0")
        lbl税分類名称1_1_原価.Text = strTaxNoD
        lbl税率1_1_原価.Text = Format(decTaxNoDRitu, "0") & "%"

        txt税分類2_1_原価.Text = Format(intTaxNOD, "0")
        lbl税分類名称2_1_原価.Text = strTaxNoD
        lbl税率2_1_原価.Text = Format(decTaxNoDRitu, "0") & "%"

        txt税分類3_1_原価.Text = Format(intTaxNOD, "0")
        lbl税分類名称3_1_原価.Text = strTaxNoD
        lbl税率3_1_原価.Text = Format(decTaxNoDRitu, "0") & "%"

        If intTaxNOD = 0 Then
            txt税込原価1_1.Text = "0"
            txt税抜原価1_1.Text = "0"
            txt税込原価2_1.Text = "0"
            txt税抜原価2_1.Text = "0"
            txt税込原価3_1.Text = "0"
            txt税抜原価3_1.Text = "0"
        End If
    End Sub
    ''' <summary>
    ''' The key (company from gintIni会社 plus department code) goes into element 0 after clearing
    ''' gobjBumon. On a hit, the three tax codes are copied into the globals. On a miss, it returns
    ''' False and leaves those globals untouched.
    ''' </summary>
    Private Function FncBumon_TAX_Get(ByVal intCD As Integer) As Boolean
        Dim blnFindFlg As Boolean = True

        With gobjBumon
            .sub部門_Clear_All()
            .mudtBUMON(0).mintKAISYA = gintIni会社
            .mudtBUMON(0).mintCD = intCD
            If .fnc部門_get() = True Then
                gintBTaxNO = .mudtBUMON(0).mintTAXNO
                gintBTaxNO2 = .mudtBUMON(0).mintTAXNO2
                gintBtaxNoD = .mudtBUMON(0).mintTAXNO_D
            Else
                blnFindFlg = False
            End If
        End With
        Return blnFindFlg
    End Function

    ''' <summary>
    ''' It looks up the tax master the same way, by company and tax code in element 0. On a miss,
    ''' the rate becomes 0 and the name empty, so callers still get values they can display.
    ''' </summary>
    Private Function FncTAX_Ritu_get(ByVal intCD As Integer) As Boolean
        Dim blnFindFlg As Boolean = True

        With gobjTaxmf
            .sub税_Clear_All()
            .mudtTAXMF(0).mintKAISYA = gintIni会社
            .mudtTAXMF(0).mintCD = intCD
            If gobjTaxmf.fnc税_get = True Then
                gstrtaxNm = .mudtTAXMF(0).mstrNM
                ' RITU1 applies while mintZDATE is 0 or later than today; from that date on, RITU2
                ' applies. Comparing yyyyMMdd values as integers works because the digit order
                ' makes numeric order match calendar order.
                If (gobjTaxmf.mudtTAXMF(0).mintZDATE = 0) Or (gobjTaxmf.mudtTAXMF(0).mintZDATE > CInt(Format(Now, "yyyyMMdd"))) Then
                    gdecTaxRitu = .mudtTAXMF(0).mdecRITU1
                Else
                    gdecTaxRitu = .mudtTAXMF(0).mdecRITU2
                End If
            Else
                gdecTaxRitu = 0
                gstrtaxNm = ""
                blnFindFlg = False
            End If
        End With
        Return blnFindFlg
    End Function
    '------------------------------
    '機能：テキストボックスのリーブイベント
    '戻値：なし
    '備考：得た文章を元に判断します
    '------------------------------
    Private Sub subTextBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs)

        ' The control that now has focus is recorded in mconCONTROL before any checks run.
        mconCONTROL = Me.ActiveControl

        '選択長さを0に
        DirectCast(sender, TextBox).SelectionLength = 0

        'Focus処理
        If (Tab商品.Enabled = False) Then
            Exit Sub
        End If
        ' When either check fails, the handler returns before validation and tab switching, and
        ' the cancel flags are left as they were.
        If (NnsTextBox.NnsTextBox.NnsExitCheckSh = False) Then
            Exit Sub
        End If
        'ホームポジションがセットされている時はチェック
        If (mudt項目Data(CInt(DirectCast(sender, TextBox).Tag)).mintHome <> 0) Then

            'タグ番号を参照し手仕分け
            Select Case CInt(DirectCast(sender, TextBox).Tag)
                'クラス
                Case 11
                    ' The lookup handlers run only when the Tag's item has a nonzero mintHome. The
                    ' Tag must be numeric text, because CInt is applied to it.
                    Call txtクラス_LostFocus(sender, e)
                '部門
                Case 12
                    Call txt部門_LostFocus(sender, e)
                'メーカー
                Case 13
                    Call txtメーカー_LostFocus(sender, e)
                'ミックスマッチ
                Case 20
                    Call txtミックスマッチ_LostFocus(sender, e)
                '担当者
                Case 27
                    Call txt担当者_LostFocus(sender, e)
                '酒級
                Case 22
                    Call txt酒級_LostFocus(sender, e)
                '単位
                Case 26
                    Call txt単位_LostFocus(sender, e)
                '仕入先１
                Case 29
                    Call txt仕入先１_LostFocus(sender, e)
                Case 40
                    Call txt仕入先２_LostFocus(sender, e)
                Case 47
                    Call txt仕入先３_LostFocus(sender, e)
                Case 72
                    Call txtカラー番号_LostFocus(sender, e)
                Case 73
                    Call txtサイズ番号_LostFocus(sender, e)
                Case 74
                    Call txt季節番号_LostFocus(sender, e)
                Case 90
                    Call txt品番区分2_LostFocus(sender, e)
            End Select
        End If

        Dim mstrMsg As String    'メッセージ格納用
        Dim mOBJ As TextBox = DirectCast(sender, TextBox)
        mstrMsg = ""
        '一応、目で見てわかるための条件選挙
        If (mOBJ.Name = "txt商品名" Or mOBJ.Name = "txtカナ") Then
            ' For the product name and kana boxes, a single quote or comma sets mblnERR_On, shows
            ' a warning and returns focus to the box.
            If (mOBJ.Text.Length > 0) Then
                If ((-1 < mOBJ.Text.IndexOf("'"c)) Or (-1 < mOBJ.Text.IndexOf(","c))) Then
                    mblnERR_On = True
                    mstrMsg = "入力した文字に '（上カンマ）又は　,（下カンマ）があります。" & vbCrLf & _
                              "これらは使用出来ません。"

                    MessageBox.Show(mstrMsg, "確認", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    mOBJ.Focus()
                End If

            End If
        End If
        ' This method never clears mblnERR_On, so once it is set, the tab switching below is
        ' skipped.
        If (mblnERR_On = True) Then
            Exit Sub
        End If

        'ｷｬﾝｾﾙ解除
        mblnChk_Cancel = True
        'TabIndexで処理を分岐
        Select Case (DirectCast(sender, TextBox).TabIndex)
            ' Each case is the TabIndex of the last field on a tab; leaving that field moves to
            ' the next tab. With price control 1 the next tab is Tab売価. Otherwise it is 価格設定 or
            ' 発注, depending on gintMultiTax. A mintLastFieldOfMain of 0 means no move. Select Case
            ' runs only the first matching case, so if two last-field values are equal, only the
            ' earlier branch applies.
            Case mintLastFieldOfMain    'メイン画面の場合
                If gintTab売価制御 = 1 Then
                    Tab商品.SelectedTab = Tab売価
                Else
                    If mintLastFieldOfMain = 0 Then
                    Else
                        If gintMultiTax = 1 Then
                            Tab商品.SelectedTab = Tab価格設定
                        Else
                            Tab商品.SelectedTab = tab発注
                        End If
                    End If
                End If
            Case mintLastFieldOfHatyu  '発注の場合
                ' Val avoids an exception on non-numeric text. Set-item kind 1 goes to the set
                ' list grid only when that tab has a last field configured.
                If (CInt(Val(txtセット物区分.Text)) = 1 And mintLastFieldOfSetmf <> 0) Then
                    Tab商品.SelectedTab = tabセット物
                    mblnChk_Cancel = True
                    Mrsセット物一覧.Focus()

                Else
                    If mintLastFieldOfEtc = 0 Then
                    Else
                        Tab商品.SelectedTab = tabその他
                    End If
                End If
            Case mintLastFieldOfSetmf
                Tab商品.SelectedTab = tabその他
            Case mintLastFieldOfEtc
                ' mblnChk_Cancel is set both before and after the tab change. Both the
                ' customer-price tab and the main tab are reached this way.
                If gintSSTab顧客売価 = 0 Then
                    mblnChk_Cancel = True
                    Tab商品.SelectedTab = tabメイン
                    mblnChk_Cancel = True
                Else
                    mblnChk_Cancel = True
                    Tab商品.SelectedTab = Tab顧客売価
                    mblnChk_Cancel = True
                End If
            Case mintLastFieldOfHukin
                mblnChk_Cancel = True
                Tab商品.SelectedTab = tabメイン
                mblnChk_Cancel = True
            Case mintLastFieldOfKakaku
                mblnChk_Cancel = True
                Tab商品.SelectedTab = tab発注
                mblnChk_Cancel = True


        End Select
        'ｷｬﾝｾﾙ解除
        mblnChk_Cancel = False
        ' After every branch, both flags are reset for the next Leave.
        mblnReturn = False
    End Sub

    Private Sub subTextBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)


    End Sub

    ''' <summary>
    ''' Tags 97 through 116 are passed on to Sub顧客売価処理 with their tag number; other tags only lose
    ''' their selection.
    ''' </summary>
    Private Sub subTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        '選択長さを0に
        DirectCast(sender, TextBox).SelectionLength = 0
        Select Case CInt(DirectCast(sender, TextBox).Tag)
            Case 97 To 116
                '商群No.ビジネスロジック
                Call Sub顧客売価処理(CInt(DirectCast(sender, TextBox).Tag))
        End Select
    End Sub
    '------------------------------
    '機能：テキストボックスのゴットフォーカスイベント
    '戻値：なし
    '備考：
    '   ：
    '------------------------------
    Private Sub subTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' While an error is pending, the box that was warned about keeps focus without any further
        ' jumps.
        If mblnERR_On = True Then

            Exit Sub
        End If
        Dim intIND As Integer               '項目構造体配列番号
        intIND = CInt(DirectCast(sender, TextBox).Tag)

        ' Items with mintTabStop 0 are skipped by moving focus forward at once. Otherwise their
        ' mstrMemo1 text is shown through CntFP with display code 5.
        If (mudt項目Data(intIND).mintTabStop = 0) Then
            mblnChk_Cancel = True
            SelectNextControl(Me.ActiveControl, True, True, True, True)
        Else
            mblnEnd = False
            CntFP.mcntFPstrMsg = mudt項目Data(intIND).mstrMemo1
            CntFP.cntsubFP_Disp(5)
        End If
    End Sub

    Private Sub txt定価_LostFocus(sender As Object, e As EventArgs) Handles txt定価.LostFocus
        ' Recalculation happens only in price-control mode 1 and when gdtbSname_40 holds rows.
        If (gintTab売価制御 = 1) Then
            If (gdtbSname_40.Rows.Count > 0) Then
                Call subTxt定価_To_Main()
                Call subTxt定価_To_売価()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rows.Find needs gdtbSname_40 to have a primary key; key 1 selects the ratio used for the
    ''' main price. Both boxes are zeroed before the computed value is written, and focus ends on
    ''' the tax-included box.
    ''' </summary>
    Private Sub subTxt定価_To_Main()
        Dim strKey(0) As Object                         '検索用配列
        Dim drSearch As DataRow     'データロウサーチ用
        strKey(0) = 1

        drSearch = gdtbSname_40.Rows.Find(strKey)   '名称CD検索用
        If drSearch Is Nothing Then
        Else
            If gintMultiTax = 1 Then
                txt税抜売価1_1.Text = "0"
                txt税込売価1_1.Text = "0"
                txt税抜売価1_1.Focus()
                txt税抜売価1_1.SelectAll()
            Else
                txt税抜売単価1_0.Text = "0"
                txt税込売単価1_0.Text = "0"
                txt税抜売単価1_0.Focus()
                txt税抜売単価1_0.SelectAll()
            End If

            With gobj4Out5In
                ' The price is 定価 times Value1 divided by 100, rounded by gintHasuu to whole
                ' units. For example, 定価 1000 with Value1 80 gives 800. CInt throws if txt定価 holds
                ' non-numeric text.
                .mdecInData = (CInt(txt定価.Text) * CInt(drSearch("Value1"))) / 100
                .mintInType = gintHasuu
                .mintInKETA = 0
                .sub4Out5In()
                'Mainに計算結果を
                If gintMultiTax = 1 Then
                    txt税抜売価1_1.Text = Format(.mdecOutData, "#,##0")
                Else
                    txt税抜売単価1_0.Text = Format(.mdecOutData, "#,##0")
                End If

            End With
            '値段の計算後フォーカスをMainへ
            If gintMultiTax = 1 Then
                txt税込売価1_1.Focus()
            Else
                txt税込売単価1_0.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Each grid row's BkKubn value is looked up in gdtbSname_40; rows with no match are left
    ''' unchanged. For matched rows, Ukin gets the computed price and Ukins is left at 0, the value
    ''' CellValidated treats as not yet entered.
    ''' </summary>
    Private Sub subTxt定価_To_売価()
        Dim strKey(0) As Object                         '検索用配列
        Dim drSearch As DataRow     'データロウサーチ用

        Dim intMAXROWS As Integer
        Dim I As Integer
        intMAXROWS = Mrs売価.Rows.Count()

        For I = 0 To intMAXROWS - 1
            strKey(0) = Mrs売価(I, "BkKubn").Value
            drSearch = gdtbSname_40.Rows.Find(strKey)   'Bk区分検索
            If drSearch Is Nothing Then
            Else
                Mrs売価(I, "Ukin").Value = 0D
                Mrs売価(I, "Ukins").Value = 0D
                With gobj4Out5In
                    .mdecInData = (CInt(txt定価.Text) * CInt(drSearch("Value1"))) / 100
                    .mintInType = gintHasuu
                    .mintInKETA = 0
                    .sub4Out5In()
                    '売価用に計算結果を
                    Mrs売価(I, "Ukin").Value = .mdecOutData
                End With
            End If
        Next

    End Sub
End Class
