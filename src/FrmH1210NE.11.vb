' When focus leaves a tax-class box or a price box on this form, the handlers here fill in the
' paired price so that the tax-included and tax-excluded figures agree. The tax-class handlers
' look up the rate and name for the class as of gobjCommDB.mintSYSDATE, show them in labels and
' copy them to the matching row 2 and row 3 controls. The price handlers then read the rate back
' out of those labels, so a class has to be entered before its prices. A counterpart box is filled
' only while it reads zero, so a value typed by hand is never overwritten. Check_TaxPrice
' recomputes the included price and asks for confirmation when the entered one differs by
' gintCheck差額 or more.
Option Explicit On

Imports GrapeCity.Win.MultiRow
Imports clsCommDB

Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

#Region "フォームイベント "


#End Region

    ''' <summary>
    ''' The typed figure goes into the shared gobjTax before the zero test, so gobjTax holds it even
    ''' when the included box already has a value and nothing else is done.
    ''' </summary>
    Private Sub txt税抜売単価3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜売単価3_0.LostFocus
        gobjTax.mdecTAXOutData = CDec(Val(Replace(txt税抜売単価3_0.Text, ",", "")))
        If CDec(Val(Replace(txt税込売単価3_0.Text, ",", ""))) <> 0 Then Exit Sub

        ' Sales tax class 2 copies the figure unchanged. Any other class has gobjTax compute it
        ' with rate gdecTax converted to an integer, rounding mode gintHasuu and 0 decimal places,
        ' and the result is read back from mdecTAXInData. txt税区分売上 must hold an integer for CInt.
        If CInt(txt税区分売上.Text) = 2 Then
            txt税込売単価3_0.Text = txt税抜売単価3_0.Text
        Else
            With gobjTax
                .mintTAX = Convert.ToInt32(gdecTax)
                .mintInType = gintHasuu
                .mintInKeta = 0
                Call .subTAXIN()
                txt税込売単価3_0.Text = Format(.mdecTAXInData, "#,##0")
            End With
        End If
    End Sub

    ''' <summary>
    ''' This runs the reverse direction for the cost price: the included figure goes into
    ''' mdecTAXInData and subTAXOut leaves its result in mdecTAXOutData.
    ''' </summary>
    Private Sub txt税込原単価3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込原単価3_0.LostFocus
        gobjTax.mdecTAXInData = CDec(Val(Replace(txt税込原単価3_0.Text, ",", "")))
        If CDec(Val(Replace(txt税抜原単価3_0.Text, ",", ""))) <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then
            txt税抜原単価3_0.Text = txt税込原単価3_0.Text
        Else
            With gobjTax
                .mintTAX = Convert.ToInt32(gdecTax)
                .mintInType = gintHasuu
                ' Cost figures use 2 decimal places, hence InKeta 2 and the "#,##0.00" format,
                ' unlike the whole-number sale prices.
                .mintInKeta = 2
                Call .subTAXOut()
                txt税抜原単価3_0.Text = Format(.mdecTAXOutData, "#,##0.00")
            End With
        End If
    End Sub

    ''' <summary>
    ''' Whichever box of this cost pair is left first fills the other. After that both are non-zero
    ''' and neither handler changes anything.
    ''' </summary>
    Private Sub txt税抜原単価3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜原単価3_0.LostFocus
        gobjTax.mdecTAXOutData = CDec(Val(Replace(txt税抜原単価3_0.Text, ",", "")))
        If CDec(Val(Replace(txt税込原単価3_0.Text, ",", ""))) <> 0 Then Exit Sub

        If CInt(txt税区分仕入.Text) = 2 Then
            txt税込原単価3_0.Text = txt税抜原単価3_0.Text
        Else
            With gobjTax
                .mintTAX = Convert.ToInt32(gdecTax)
                .mintInType = gintHasuu
                .mintInKeta = 2
                Call .subTAXIN()
                txt税込原単価3_0.Text = Format(.mdecTAXInData, "#,##0.00")
            End With
        End If
    End Sub

    '******************************************************************************
    '機能 : 新単価チェック
    '
    '引数 : ByVal txt税込 As TextBox        - 税込み価格のテキストボックス
    '     : ByVal txt税抜 As TextBox        - 税抜き価格のテキストボックス
    '     : ByVal strText税区分 As String   - 税区分
    '     : ByVal dectax As Decimal         - 税率
    '
    '戻り値 : True:確認で「いいえ」が選択された
    '
    '機能説明 : 入力した値が、計算値と違っていたらチェックを促す
    '******************************************************************************
    Private Function Check_TaxPrice(ByVal txt税込 As TextBox, ByVal txt税抜 As TextBox, ByVal strText税区分 As String, ByVal dectax As Decimal) As Boolean
        ' Returns True only when the user answers No. In that case it also focuses the included
        ' box and sets gblnCheckTaxPrice, which this function only ever sets to True. Val reads
        ' both boxes after commas are stripped, and text it cannot read gives 0.
        Dim decIn価格 As Decimal
        Dim dec無価格 As Decimal
        Dim sbuMsg As String
        Dim clsTax As cls共通.mclsTAX

        decIn価格 = Val(Replace(txt税込.Text, ",", ""))
        dec無価格 = Val(Replace(txt税抜.Text, ",", ""))
        Check_TaxPrice = False

        clsTax = New cls共通.mclsTAX
        Dim decCalcKomi As Decimal

        ' Class "2" (after trimming) takes the excluded price as the included one, matching the
        ' copy rule in the LostFocus handlers. Otherwise the included price is computed with 0
        ' decimal places and rounding mode gintHasuu.
        If Trim(strText税区分) = "2" Then
            decCalcKomi = dec無価格
        Else
            decCalcKomi = clsTax.GetPriceWithTax(dec無価格, dectax, 0, gintHasuu)
        End If

        ' For example, a computed 1100 against an entered 1105 gives a difference of 5, which
        ' prompts when gintCheck差額 is 5 or less. An exact match prompts only if gintCheck差額 is 0
        ' or below.
        If Math.Abs(decCalcKomi - decIn価格) >= gintCheck差額 Then

            ' The label text comes from the box name: "txt税込売価1_1" loses "txt税込" to become
            ' "売価1_1", then loses its row suffix to leave "売価". A name ending in a suffix not
            ' listed, such as "3_0", keeps it.
            Dim txt単価Name As String = txt税込.Name.Replace("txt税込", "")
            txt単価Name = txt単価Name.Replace("1_1", "").Replace("1_2", "").Replace("2_1", "").Replace("2_2", "").Replace("3_1", "").Replace("3_2", "")

            sbuMsg = txt単価Name & " の税込額 " & txt税込.Text & " と 税抜額 " & txt税抜.Text & " の差額が" & vbCrLf & _
                     "　　　　　計算値と異なります。" & vbCrLf & _
                     "　 このまま実行してもよろしいですか？"
            ' Button2 (No) is the default, so pressing Enter keeps the user on the field rather
            ' than accepting the mismatch.
            If MessageBox.Show(sbuMsg, "確認", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, _
                MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then
                txt税込.Focus()
                Check_TaxPrice = True
                gblnCheckTaxPrice = True
            End If
        End If

    End Function

#Region "改正税 最新税率発令対応"

    Private Sub txt税分類1_1_売価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税分類1_1_売価.LostFocus

        Dim lstAddItem As String = ""

        Dim objTax As clsTAXMF.TaxInfo '税率情報を取得するクラス


        ' mblnERR_On is cleared every time focus leaves the box. The lookup runs only when no
        ' cancel is pending and the control reports no error of its own; otherwise the labels keep
        ' their previous text.
        mblnERR_On = False
        If mblnChk_Cancel = False And txt税分類1_1_売価.NnsErrValue = False Then
            ' An empty box or "0" means no class. The rate label shows "0%", which the price
            ' handlers later read as a rate of 0.
            If (txt税分類1_1_売価.Text = Nothing) Or (txt税分類1_1_売価.Text = "0") Then
                lbl税率1_1_売価.Text = "0%"
                lbl税分類名称1_1_売価.Text = ""
            Else

                ' The rate is looked up for the class as of gobjCommDB.mintSYSDATE. An unknown
                ' class is shown the same way as class 0 instead of raising an error.
                objTax = gobjTaxmf.GetTaxInfo(CInt(txt税分類1_1_売価.Text), gobjCommDB.mintSYSDATE)
                If objTax Is Nothing Then
                    '該当の税分類がない場合の処理
                    lbl税率1_1_売価.Text = "0%"
                    lbl税分類名称1_1_売価.Text = ""
                Else
                    ' Format "0" shows the rate with no decimals. The price handlers parse this
                    ' label text, so "10%" becomes 10, rather than keeping objTax; the label is
                    ' the only place the rate is carried.
                    lbl税率1_1_売価.Text = Format(objTax.RITU, "0") & "%"
                    lbl税分類名称1_1_売価.Text = objTax.NM

                End If

            End If
        End If

        '売価２項目へコピー
        txt税分類2_1_売価.Text = txt税分類1_1_売価.Text
        ' This copy runs whether or not the lookup ran, so rows 2 and 3 mirror row 1 even after a
        ' cancelled or rejected entry.
        txt税分類3_1_売価.Text = txt税分類1_1_売価.Text
        lbl税分類名称2_1_売価.Text = lbl税分類名称1_1_売価.Text
        lbl税分類名称3_1_売価.Text = lbl税分類名称1_1_売価.Text
        lbl税率2_1_売価.Text = lbl税率1_1_売価.Text
        lbl税率3_1_売価.Text = lbl税率1_1_売価.Text
        ' mblnEnd is set and mblnChk_Cancel is cleared, so a pending cancel suppresses only this
        ' one lookup.
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    Private Sub txt税込売価1_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込売価1_1.LostFocus
        Dim decIn価格 As Decimal
        Dim dec無価格 As Decimal
        Dim decRitu As Decimal
        Dim mobjTAX As cls共通.mclsTAX

        ' mobjTAX is a fresh local instance, unlike the shared gobjTax used by the row 3 handlers,
        ' so nothing carries over between calls.
        mobjTAX = New cls共通.mclsTAX

        decIn価格 = Val(Replace(txt税込売価1_1.Text, ",", ""))
        ' The label must hold a number once "%" and commas are removed; CType raises an error on
        ' any other text.
        decRitu = CType(lbl税率1_1_売価.Text.Replace(",", "").Replace("%", ""), Decimal)


        '税抜欄に値がある場合は、計算しない
        If CDec(Val(Replace(txt税抜売価1_1.Text, ",", ""))) <> 0 Then Exit Sub

        '税込額から税抜額を計算する
        If CInt(txt税区分売上.Text) = 2 Then
            txt税抜売価1_1.Text = txt税込売価1_1.Text
        Else
            ' Converts included to excluded with 0 decimal places and rounding mode gintHasuu,
            ' then formats the result with thousands separators.
            dec無価格 = mobjTAX.GetPriceWithoutTax(decIn価格, decRitu, 0, gintHasuu)
            txt税抜売価1_1.Text = Format(dec無価格, "#,##0")
        End If

        '第二欄に税分類があり、金額が未入力の場合は、連動させる
        If txt税分類1_2_売価.Text <> "0" And _
           txt税分類1_2_売価.Text <> "" And _
           CLng(txt税抜売価1_2.Text.Replace(",", "")) = 0 And _
           CLng(txt税込売価1_2.Text.Replace(",", "")) = 0 Then

            ' This runs only when the second column has a class and both of its amounts are zero.
            ' The first column's excluded price is copied into the second column, and the second
            ' column's included price is computed with its own rate, so two classes share one base
            ' price.
            txt税抜売価1_2.Text = txt税抜売価1_1.Text
            dec無価格 = CDec(Val(Replace(txt税抜売価1_2.Text, ",", "")))
            decRitu = CType(lbl税率1_2_売価.Text.Replace(",", "").Replace("%", ""), Decimal)

            If CInt(txt税区分売上.Text) = 2 Then
                txt税込売価1_2.Text = txt税抜売価1_2.Text
            Else
                decIn価格 = mobjTAX.GetPriceWithTax(dec無価格, decRitu, 0, gintHasuu)
                txt税込売価1_2.Text = Format(decIn価格, "#,##0")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the included handler: it goes from the excluded price to the included one, then
    ''' applies the same second-column link.
    ''' </summary>
    Private Sub txt税抜売価1_1LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜売価1_1.LostFocus
        Dim decIn価格 As Decimal
        Dim dec無価格 As Decimal
        Dim decRitu As Decimal
        Dim mobjTAX As cls共通.mclsTAX

        mobjTAX = New cls共通.mclsTAX


        dec無価格 = CDec(Val(Replace(txt税抜売価1_1.Text, ",", "")))
        decRitu = CType(lbl税率1_1_売価.Text.Replace(",", "").Replace("%", ""), Decimal)


        '税込欄に値がある場合は、計算しない
        If CDec(Val(Replace(txt税込売価1_1.Text, ",", ""))) <> 0 Then Exit Sub

        '税抜額から税込額を計算する
        If CInt(txt税区分売上.Text) = 2 Then
            txt税込売価1_1.Text = txt税抜売価1_1.Text
        Else
            ' For example, with a rate label of "10%" and 1,000 entered, GetPriceWithTax receives
            ' 1000 and 10, and its result is shown with no decimals.
            decIn価格 = mobjTAX.GetPriceWithTax(dec無価格, decRitu, 0, gintHasuu)
            txt税込売価1_1.Text = Format(decIn価格, "#,##0")
        End If

        '第二欄に税分類があり、金額が未入力の場合は、連動させる
        If txt税分類1_2_売価.Text <> "0" And _
           txt税分類1_2_売価.Text <> "" And _
           CLng(txt税抜売価1_2.Text.Replace(",", "")) = 0 And _
           CLng(txt税込売価1_2.Text.Replace(",", "")) = 0 Then

            txt税抜売価1_2.Text = txt税抜売価1_1.Text
            dec無価格 = CDec(Val(Replace(txt税抜売価1_2.Text, ",", "")))
            decRitu = CType(lbl税率1_2_売価.Text.Replace(",", "").Replace("%", ""), Decimal)

            If CInt(txt税区分売上.Text) = 2 Then
                txt税込売価1_2.Text = txt税抜売価1_2.Text
            Else
                decIn価格 = mobjTAX.GetPriceWithTax(dec無価格, decRitu, 0, gintHasuu)
                txt税込売価1_2.Text = Format(decIn価格, "#,##0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Performs the same lookup and copy as the first sale column, but for the second column,
    ''' feeding rows 2_2 and 3_2.
    ''' </summary>
    Private Sub txt税分類1_2_売価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税分類1_2_売価.LostFocus
        Dim lstAddItem As String = ""

        Dim objTax As clsTAXMF.TaxInfo '税率情報を取得するクラス

        mblnERR_On = False
        If mblnChk_Cancel = False And txt税分類1_2_売価.NnsErrValue = False Then

            If (txt税分類1_2_売価.Text = Nothing) Or (txt税分類1_2_売価.Text = "0") Then
                lbl税率1_2_売価.Text = "0%"
                lbl税分類名称1_2_売価.Text = ""
            Else

                objTax = gobjTaxmf.GetTaxInfo(CInt(txt税分類1_2_売価.Text), gobjCommDB.mintSYSDATE)

                If objTax Is Nothing Then
                    '該当の税分類がない場合の処理
                    lbl税率1_2_売価.Text = "0%"
                    lbl税分類名称1_2_売価.Text = ""
                Else
                    lbl税率1_2_売価.Text = Format(objTax.RITU, "0") & "%"
                    lbl税分類名称1_2_売価.Text = objTax.NM
                End If

            End If
        End If

        '売価２項目へコピー
        txt税分類2_2_売価.Text = txt税分類1_2_売価.Text
        txt税分類3_2_売価.Text = txt税分類1_2_売価.Text
        lbl税分類名称2_2_売価.Text = lbl税分類名称1_2_売価.Text
        lbl税分類名称3_2_売価.Text = lbl税分類名称1_2_売価.Text
        lbl税率2_2_売価.Text = lbl税率1_2_売価.Text
        lbl税率3_2_売価.Text = lbl税率1_2_売価.Text
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Second-column counterpart of the first column's handler. After filling its own excluded
    ''' price, it links back into the first column under the same all-zero rule.
    ''' </summary>
    Private Sub txt税込売価1_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込売価1_2.LostFocus
        Dim decIn価格 As Decimal
        Dim dec無価格 As Decimal
        Dim decRitu As Decimal
        Dim mobjTAX As cls共通.mclsTAX

        mobjTAX = New cls共通.mclsTAX




        decIn価格 = Val(Replace(txt税込売価1_2.Text, ",", ""))
        decRitu = CType(lbl税率1_2_売価.Text.Replace(",", "").Replace("%", ""), Decimal)


        '税抜欄に値がある場合は、計算しない
        If CDec(Val(Replace(txt税抜売価1_2.Text, ",", ""))) <> 0 Then Exit Sub

        '税込額から税抜額を計算する
        If CInt(txt税区分売上.Text) = 2 Then
            txt税抜売価1_2.Text = txt税込売価1_2.Text
        Else
            dec無価格 = mobjTAX.GetPriceWithoutTax(decIn価格, decRitu, 0, gintHasuu)
            txt税抜売価1_2.Text = Format(dec無価格, "#,##0")
        End If

        '第一欄に税分類があり、金額が未入力の場合は、連動させる
        If txt税分類1_1_売価.Text <> "0" And _
           CLng(txt税抜売価1_1.Text.Replace(",", "")) = 0 And _
           CLng(txt税込売価1_1.Text.Replace(",", "")) = 0 Then

            ' The first column takes this column's excluded price and computes its included price
            ' with the first column's own rate. This test checks the first column's class only
            ' against "0", and CLng requires both amount boxes to hold numbers.
            txt税抜売価1_1.Text = txt税抜売価1_2.Text
            dec無価格 = CDec(Val(Replace(txt税抜売価1_1.Text, ",", "")))
            decRitu = CType(lbl税率1_1_売価.Text.Replace(",", "").Replace("%", ""), Decimal)

            If CInt(txt税区分売上.Text) = 2 Then
                txt税込売価1_1.Text = txt税抜売価1_1.Text
            Else
                decIn価格 = mobjTAX.GetPriceWithTax(dec無価格, decRitu, 0, gintHasuu)
                txt税込売価1_1.Text = Format(decIn価格, "#,##0")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Goes from excluded to included for the second column, then fills the first column when that
    ''' column is still empty.
    ''' </summary>
    Private Sub txt税抜売価1_2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜売価1_2.LostFocus
        Dim decIn価格 As Decimal
        Dim dec無価格 As Decimal
        Dim decRitu As Decimal
        Dim mobjTAX As cls共通.mclsTAX

        mobjTAX = New cls共通.mclsTAX


        dec無価格 = CDec(Val(Replace(txt税抜売価1_2.Text, ",", "")))
        decRitu = CType(lbl税率1_2_売価.Text.Replace(",", "").Replace("%", ""), Decimal)


        '税込欄に値がある場合は、計算しない
        If CDec(Val(Replace(txt税込売価1_2.Text, ",", ""))) <> 0 Then Exit Sub

        '税抜額から税込額を計算する
        If CInt(txt税区分売上.Text) = 2 Then
            txt税込売価1_2.Text = txt税抜売価1_2.Text
        Else
            decIn価格 = mobjTAX.GetPriceWithTax(dec無価格, decRitu, 0, gintHasuu)
            txt税込売価1_2.Text = Format(decIn価格, "#,##0")
        End If

        '第一欄に税分類があり、金額が未入力の場合は、連動させる
        If txt税分類1_1_売価.Text <> "0" And _
           CLng(txt税抜売価1_1.Text.Replace(",", "")) = 0 And _
           CLng(txt税込売価1_1.Text.Replace(",", "")) = 0 Then

            txt税抜売価1_1.Text = txt税抜売価1_2.Text
            dec無価格 = CDec(Val(Replace(txt税抜売価1_1.Text, ",", "")))
            decRitu = CType(lbl税率1_1_売価.Text.Replace(",", "").Replace("%", ""), Decimal)

            If CInt(txt税区分売上.Text) = 2 Then
                txt税込売価1_1.Text = txt税抜売価1_1.Text
            Else
                decIn価格 = mobjTAX.GetPriceWithTax(dec無価格, decRitu, 0, gintHasuu)
                txt税込売価1_1.Text = Format(decIn価格, "#,##0")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cost-side class lookup. It follows the same rules as the sale side and copies the result to
    ''' rows 2_1 and 3_1.
    ''' </summary>
    Private Sub txt税分類1_1_原価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税分類1_1_原価.LostFocus
        Dim lstAddItem As String = ""

        Dim objTax As clsTAXMF.TaxInfo '税率情報を取得するクラス


        mblnERR_On = False
        If mblnChk_Cancel = False And txt税分類1_1_原価.NnsErrValue = False Then
            If (txt税分類1_1_原価.Text = Nothing) Or (txt税分類1_1_原価.Text = "0") Then
                lbl税率1_1_原価.Text = "0%"
                lbl税分類名称1_1_原価.Text = ""
            Else

                objTax = gobjTaxmf.GetTaxInfo(CInt(txt税分類1_1_原価.Text), gobjCommDB.mintSYSDATE)
                If objTax Is Nothing Then
                    '該当の税分類がない場合の処理
                    lbl税率1_1_原価.Text = "0%"
                    lbl税分類名称1_1_原価.Text = ""
                Else
                    lbl税率1_1_原価.Text = Format(objTax.RITU, "0") & "%"
                    lbl税分類名称1_1_原価.Text = objTax.NM
                End If

            End If
        End If

        '原価2項目へコピー
        txt税分類2_1_原価.Text = txt税分類1_1_原価.Text
        txt税分類3_1_原価.Text = txt税分類1_1_原価.Text
        lbl税分類名称2_1_原価.Text = lbl税分類名称1_1_原価.Text
        lbl税分類名称3_1_原価.Text = lbl税分類名称1_1_原価.Text
        lbl税率2_1_原価.Text = lbl税率1_1_原価.Text
        lbl税率3_1_原価.Text = lbl税率1_1_原価.Text
        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Unlike the sale handlers, the cost column has no second-column link, and the fill is guarded
    ''' by an If instead of an early exit.
    ''' </summary>
    Private Sub txt税込原価1_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込原価1_1.LostFocus
        Dim decIn価格 As Decimal
        Dim dec無価格 As Decimal
        Dim decRitu As Decimal
        Dim mobjTAX As cls共通.mclsTAX

        mobjTAX = New cls共通.mclsTAX

        decIn価格 = Val(Replace(txt税込原価1_1.Text, ",", ""))
        decRitu = CType(lbl税率1_1_原価.Text.Replace(",", "").Replace("%", ""), Decimal)

        '税抜欄が0ならば、税込額から税抜額を計算する
        If CDec(Val(Replace(txt税抜原価1_1.Text, ",", ""))) = 0 Then
            If CInt(txt税区分仕入.Text) = 2 Then
                txt税抜原価1_1.Text = txt税込原価1_1.Text
            Else
                ' Digits argument 2 keeps cost prices to two decimal places, matching the
                ' "#,##0.00" display.
                dec無価格 = mobjTAX.GetPriceWithoutTax(decIn価格, decRitu, 2, gintHasuu)
                txt税抜原価1_1.Text = Format(dec無価格, "#,##0.00")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Goes from excluded to included for the cost column. It fills only a zero included box, so a
    ''' typed included cost is kept.
    ''' </summary>
    Private Sub txt税抜原価1_1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜原価1_1.LostFocus
        Dim decIn価格 As Decimal
        Dim dec無価格 As Decimal
        Dim decRitu As Decimal
        Dim mobjTAX As cls共通.mclsTAX

        mobjTAX = New cls共通.mclsTAX


        dec無価格 = CDec(Val(Replace(txt税抜原価1_1.Text, ",", "")))
        decRitu = CType(lbl税率1_1_原価.Text.Replace(",", "").Replace("%", ""), Decimal)


        '税込欄が0ならば、税抜額から税込額を計算する
        If CDec(Val(Replace(txt税込原価1_1.Text, ",", ""))) = 0 Then
            If CInt(txt税区分仕入.Text) = 2 Then
                txt税込原価1_1.Text = txt税抜原価1_1.Text
            Else
                ' Uses the same rate label, rounding mode gintHasuu and two decimal places as the
                ' reverse conversion, so the pair round-trips under one rule.
                decIn価格 = mobjTAX.GetPriceWithTax(dec無価格, decRitu, 2, gintHasuu)
                txt税込原価1_1.Text = Format(decIn価格, "#,##0.00")
            End If
        End If
    End Sub

    Private Sub txt税分類2_1_売価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税分類2_1_売価.LostFocus

    End Sub


#End Region
End Class
