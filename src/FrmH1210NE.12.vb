' Keeps each tax-inclusive and tax-exclusive price pair on the form in step when the user leaves
' one of its boxes. Each LostFocus handler reads the box just left and fills its partner box, but
' only if the partner reads as zero. The partner gets a straight copy when the sales or purchase
' tax category box holds 2. Otherwise it gets a value computed by cls共通.mclsTAX from the rate in
' that row's label and the form-wide gintHasuu. The selling-price handlers of groups 2 and 3 then
' seed the other row of their group when it is empty, copying the exclusive price across and
' deriving its inclusive price at that row's own rate. The cost handlers fill only their own pair
' and keep two decimals instead of whole numbers.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.MultiRow
Imports Oracle.DataAccess.Client


Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

#Region "Events Rapp"

    ''' <summary>
    ''' 2-1税込売価UpDate
    ''' </summary>
    Private Sub txt税込売価2_1_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税込売価2_1.LostFocus

        ' A fresh calculator is created on every focus loss, and every conversion in this handler
        ' goes through it with gintHasuu passed as the last argument.
        Dim mcls税込計算 As New cls共通.mclsTAX

        Dim inDEC As Decimal   '入力値
        Dim TxDEC As Decimal   '端数処理数値
        Dim tax As Decimal  '税率

        ' Commas are stripped before Val, so "1,080" reads as 1080. Val returns 0 for empty text
        ' and stops at the first character it cannot read, so "12円" gives 12.
        inDEC = Val(Replace(txt税込売価2_1.Text, ",", ""))    '入力値
        ' The rate is the label's display text with "," and "%" removed, so "10%" gives 10. With
        ' Option Strict Off the string converts to Decimal implicitly, which needs the remaining
        ' text to be numeric.
        tax = lbl税率2_1_売価.Text.Replace(",", "").Replace("%", "")   '税率

        ' Only an empty or zero partner is filled. Once the exclusive box holds a value, leaving
        ' the inclusive box changes nothing, so an amount the user typed there is never
        ' overwritten.
        If Val(Replace(txt税抜売価2_1.Text, ",", "")) <> 0 Then
            Exit Sub
        End If

        ' Category 2 in the sales tax category box skips the calculation and copies the text as
        ' typed, commas included. CInt needs this box to hold numeric text.
        If CInt(txt税区分売上.Text) = 2 Then
            '非課税
            txt税抜売価2_1.Text = txt税込売価2_1.Text
        Else
            TxDEC = inDEC
            ' Inclusive to exclusive. The third argument 0 goes with the whole-number format
            ' below; the cost handlers pass 2 and format with two decimals.
            TxDEC = mcls税込計算.GetPriceWithoutTax(inDEC, tax,
                                                    0, gintHasuu)
            ' "#,##0" shows 1000 as "1,000", the comma form that the reads above strip again.
            txt税抜売価2_1.Text = Format(TxDEC, "#,##0")
        End If

        ' Row 2_2 is seeded only when its classification is not "0" and both of its prices are
        ' zero. And does not short-circuit, so both CLng conversions always run and need numeric
        ' text in those boxes, unlike the Val reads above, which accept empty text.
        If txt税分類2_2_売価.Text <> "0" And CLng(txt税抜売価2_2.Text.Replace(",", "")) = 0 And CLng(txt税込売価2_2.Text.Replace(",", "")) = 0 Then

            ' The exclusive price is shared unchanged between the rows. Setting Text does not move
            ' focus, so this assignment does not run the 2_2 handlers, which is why their
            ' calculation is repeated inline below.
            txt税抜売価2_2.Text = txt税抜売価2_1.Text

            inDEC = Val(Replace(txt税抜売価2_2.Text, ",", ""))
            ' The rate is re-read from row 2_2's own label, so a row with a different rate gets a
            ' different inclusive price from the same exclusive base.
            tax = lbl税率2_2_売価.Text.Replace(",", "").Replace("%", "")

            ' The seeded row follows the same category rule as the edited row, since both rows
            ' read the single sales tax category box.
            If CInt(txt税区分売上.Text) = 2 Then
                '非課税
                txt税込売価2_2.Text = txt税抜売価2_2.Text
            Else
                TxDEC = inDEC
                ' This is always exclusive to inclusive, even though the handler started from an
                ' inclusive entry, because the value shared between the rows is the exclusive
                ' price.
                TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax, 0, gintHasuu)
                txt税込売価2_2.Text = Format(TxDEC, "#,##0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' 2-1抜売価UpDate
    ''' </summary>
    Private Sub txt税抜売価2_1_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税抜売価2_1.LostFocus

        Dim mcls税込計算 As New cls共通.mclsTAX

        Dim inDEC As Decimal   '入力値
        Dim TxDEC As Decimal   '端数処理数値
        Dim tax As Decimal  '税率

        inDEC = Val(Replace(txt税抜売価2_1.Text, ",", ""))    '入力値
        tax = lbl税率2_1_売価.Text.Replace(",", "").Replace("%", "")   '税率

        ' This is the mirror of the inclusive handler: leaving the exclusive box fills the
        ' inclusive box only while that box reads as zero.
        If Val(Replace(txt税込売価2_1.Text, ",", "")) <> 0 Then
            Exit Sub
        End If

        If CInt(txt税区分売上.Text) = 2 Then
            '非課税
            txt税込売価2_1.Text = txt税抜売価2_1.Text
        Else
            TxDEC = inDEC
            ' Exclusive to inclusive at the row 2_1 rate. For example, an entry of "1,000" is
            ' passed as 1000 together with the rate parsed from the label.
            TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax,
                                                 0, gintHasuu)
            txt税込売価2_1.Text = Format(TxDEC, "#,##0")
        End If

        ' The seeding rule is the same as in the inclusive handler. Here, though, the text copied
        ' to row 2_2 is this box's text exactly as the user left it, not a computed value.
        If txt税分類2_2_売価.Text <> "0" And CLng(txt税抜売価2_2.Text.Replace(",", "")) = 0 And CLng(txt税込売価2_2.Text.Replace(",", "")) = 0 Then

            txt税抜売価2_2.Text = txt税抜売価2_1.Text

            inDEC = Val(Replace(txt税抜売価2_2.Text, ",", ""))
            tax = lbl税率2_2_売価.Text.Replace(",", "").Replace("%", "")

            If CInt(txt税区分売上.Text) = 2 Then
                '非課税
                txt税込売価2_2.Text = txt税抜売価2_2.Text
            Else
                TxDEC = inDEC
                TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax, 0, gintHasuu)
                txt税込売価2_2.Text = Format(TxDEC, "#,##0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' 2-2売価UpDate
    ''' </summary>
    Private Sub txt税込売価2_2_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税込売価2_2.LostFocus

        Dim mcls税込計算 As New cls共通.mclsTAX

        Dim inDEC As Decimal   '入力値
        Dim TxDEC As Decimal   '端数処理数値
        Dim tax As Decimal  '税率

        inDEC = Val(Replace(txt税込売価2_2.Text, ",", ""))
        tax = lbl税率2_2_売価.Text.Replace(",", "").Replace("%", "")

        ' Row 2_2 keeps the same fill-only-if-zero rule for its own pair.
        If Val(Replace(txt税抜売価2_2.Text, ",", "")) <> 0 Then
            Exit Sub
        End If

        If CInt(txt税区分売上.Text) = 2 Then
            '非課税
            txt税抜売価2_2.Text = txt税込売価2_2.Text
        Else
            TxDEC = inDEC
            ' Converts at the row 2_2 rate with the same whole-number setting as row 2_1.
            TxDEC = mcls税込計算.GetPriceWithoutTax(inDEC, tax, 0, gintHasuu)
            txt税抜売価2_2.Text = Format(TxDEC, "#,##0")
        End If

        ' Row 2_2 seeds row 2_1 under the same conditions, so either row of the group can be
        ' entered first and the other follows.
        If txt税分類2_1_売価.Text <> "0" And CLng(txt税抜売価2_1.Text.Replace(",", "")) = 0 And CLng(txt税込売価2_1.Text.Replace(",", "")) = 0 Then
            txt税抜売価2_1.Text = txt税抜売価2_2.Text

            inDEC = Val(Replace(txt税抜売価2_1.Text, ",", ""))
            tax = lbl税率2_1_売価.Text.Replace(",", "").Replace("%", "")


            If CInt(txt税区分売上.Text) = 2 Then
                '非課税
                txt税込売価2_1.Text = txt税抜売価2_1.Text
            Else
                TxDEC = inDEC
                ' Row 2_1's inclusive price is derived from the copied exclusive price at row
                ' 2_1's own rate.
                TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax, 0, gintHasuu)
                txt税込売価2_1.Text = Format(TxDEC, "#,##0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' 2-2売価UpDate
    ''' </summary>
    Private Sub txt税抜売価2_2_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税抜売価2_2.LostFocus

        Dim mcls税込計算 As New cls共通.mclsTAX

        Dim inDEC As Decimal   '入力値
        Dim TxDEC As Decimal   '端数処理数値
        Dim tax As Decimal  '税率

        inDEC = Val(Replace(txt税抜売価2_2.Text, ",", ""))    '入力値
        tax = lbl税率2_2_売価.Text.Replace(",", "").Replace("%", "")   '税率

        ' Leaving row 2_2's exclusive box fills its inclusive box only while that box reads as
        ' zero.
        If Val(Replace(txt税込売価2_2.Text, ",", "")) <> 0 Then
            Exit Sub
        End If

        If CInt(txt税区分売上.Text) = 2 Then
            '非課税
            txt税込売価2_2.Text = txt税抜売価2_2.Text
        Else
            TxDEC = inDEC
            TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax, 0, gintHasuu)
            txt税込売価2_2.Text = Format(TxDEC, "#,##0")
        End If

        ' This seeds row 2_1 from the exclusive text typed here, under the same classification and
        ' both-zero conditions.
        If txt税分類2_1_売価.Text <> "0" And CLng(txt税抜売価2_1.Text.Replace(",", "")) = 0 And CLng(txt税込売価2_1.Text.Replace(",", "")) = 0 Then
            txt税抜売価2_1.Text = txt税抜売価2_2.Text

            inDEC = Val(Replace(txt税抜売価2_1.Text, ",", ""))
            tax = lbl税率2_1_売価.Text.Replace(",", "").Replace("%", "")

            If CInt(txt税区分売上.Text) = 2 Then
                '非課税
                txt税込売価2_1.Text = txt税抜売価2_1.Text
            Else
                TxDEC = inDEC
                TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax, 0, gintHasuu)
                txt税込売価2_1.Text = Format(TxDEC, "#,##0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' 2-1原価UpDate
    ''' </summary>
    Private Sub txt税込原価2_1_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税込原価2_1.LostFocus

        Dim mcls税込計算 As New cls共通.mclsTAX

        Dim inDEC As Decimal   '入力値
        Dim TxDEC As Decimal   '端数処理数値
        Dim tax As Decimal  '税率

        inDEC = Val(Replace(txt税込原価2_1.Text, ",", ""))
        tax = lbl税率2_1_原価.Text.Replace(",", "").Replace("%", "")
        ' The cost pair uses the same fill-only-if-zero rule, read from the row 2_1 cost rate
        ' label.
        If Val(Replace(txt税抜原価2_1.Text, ",", "")) <> 0 Then
            Exit Sub
        End If

        ' Cost handlers test the purchase tax category box instead of the sales one; category 2
        ' again copies the text unchanged.
        If CInt(txt税区分仕入.Text) = 2 Then
            '非課税
            txt税抜原価2_1.Text = txt税込原価2_1.Text
        Else
            TxDEC = inDEC

            ' The third argument 2 goes with the "#,##0.00" format, so a result of 1234.5 shows as
            ' "1,234.50". Cost pairs are not seeded into any other row.
            TxDEC = mcls税込計算.GetPriceWithoutTax(inDEC, tax, 2, gintHasuu)
            txt税抜原価2_1.Text = Format(TxDEC, "#,##0.00")

        End If

    End Sub

    ''' <summary>
    ''' 2-1原価UpDate
    ''' </summary>
    Private Sub txt税抜原価2_1_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税抜原価2_1.LostFocus

        Dim mcls税込計算 As New cls共通.mclsTAX

        Dim inDEC As Decimal   '入力値
        Dim TxDEC As Decimal   '端数処理数値
        Dim tax As Decimal  '税率

        inDEC = Val(Replace(txt税抜原価2_1.Text, ",", ""))    '入力値
        tax = lbl税率2_1_原価.Text.Replace(",", "").Replace("%", "")   '税率

        ' The inclusive cost is filled only while it reads as zero.
        If Val(Replace(txt税込原価2_1.Text, ",", "")) <> 0 Then
            Exit Sub
        End If

        If CInt(txt税区分仕入.Text) = 2 Then
            '非課税
            txt税込原価2_1.Text = txt税抜原価2_1.Text
        Else
            TxDEC = inDEC
            ' Exclusive to inclusive cost, kept to two decimals like the reverse direction.
            TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax, 2, gintHasuu)
            txt税込原価2_1.Text = Format(TxDEC, "#,##0.00")
        End If

    End Sub

    '----3-1----
    ''' <summary>
    ''' 3-1税分類ChangeData
    ''' </summary>
    Private Sub txt税分類3_1_売価_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税分類3_1_売価.LostFocus

    End Sub

    ''' <summary>
    ''' 3-1税込売価UpDate
    ''' </summary>
    Private Sub txt税込売価3_1_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税込売価3_1.LostFocus

        Dim mcls税込計算 As New cls共通.mclsTAX

        Dim inDEC As Decimal   '入力値
        Dim TxDEC As Decimal   '端数処理数値
        Dim tax As Decimal  '税率

        inDEC = Val(Replace(txt税込売価3_1.Text, ",", ""))    '入力値
        tax = lbl税率3_1_売価.Text.Replace(",", "").Replace("%", "")   '税率

        ' Group 3 repeats the group 2 rules with its own boxes and rate labels.
        If Val(Replace(txt税抜売価3_1.Text, ",", "")) <> 0 Then
            Exit Sub
        End If

        If CInt(txt税区分売上.Text) = 2 Then
            '非課税
            txt税抜売価3_1.Text = txt税込売価3_1.Text
        Else
            TxDEC = inDEC
            TxDEC = mcls税込計算.GetPriceWithoutTax(inDEC, tax,
                                                    0, gintHasuu)
            txt税抜売価3_1.Text = Format(TxDEC, "#,##0")
        End If

        ' Row 3_2 is seeded from row 3_1 when its classification is not "0" and both of its prices
        ' are zero. Both CLng reads need numeric text.
        If txt税分類3_2_売価.Text <> "0" And CLng(txt税抜売価3_2.Text.Replace(",", "")) = 0 And CLng(txt税込売価3_2.Text.Replace(",", "")) = 0 Then
            txt税抜売価3_2.Text = txt税抜売価3_1.Text

            inDEC = Val(Replace(txt税抜売価3_2.Text, ",", ""))
            tax = lbl税率3_2_売価.Text.Replace(",", "").Replace("%", "")

            If CInt(txt税区分売上.Text) = 2 Then
                '非課税
                txt税込売価3_2.Text = txt税抜売価3_2.Text
            Else
                TxDEC = inDEC
                ' Row 3_2's inclusive price is derived at its own rate from the exclusive price
                ' copied from row 3_1.
                TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax, 0, gintHasuu)
                txt税込売価3_2.Text = Format(TxDEC, "#,##0")
            End If
        End If


    End Sub

    ''' <summary>
    ''' 3-1抜売価UpDate
    ''' </summary>
    Private Sub txt税抜売価3_1_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税抜売価3_1.LostFocus

        Dim mcls税込計算 As New cls共通.mclsTAX

        Dim inDEC As Decimal   '入力値
        Dim TxDEC As Decimal   '端数処理数値
        Dim tax As Decimal  '税率

        inDEC = Val(Replace(txt税抜売価3_1.Text, ",", ""))    '入力値
        tax = lbl税率3_1_売価.Text.Replace(",", "").Replace("%", "")   '税率


        ' Leaving row 3_1's exclusive box fills its inclusive box only while that box reads as
        ' zero.
        If Val(Replace(txt税込売価3_1.Text, ",", "")) <> 0 Then
            Exit Sub
        End If

        If CInt(txt税区分売上.Text) = 2 Then
            '非課税
            txt税込売価3_1.Text = txt税抜売価3_1.Text
        Else
            TxDEC = inDEC
            TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax,
                                                 0, gintHasuu)
            txt税込売価3_1.Text = Format(TxDEC, "#,##0")
        End If

        ' This copies the exclusive text typed in row 3_1 into row 3_2, then derives row 3_2's
        ' inclusive price.
        If txt税分類3_2_売価.Text <> "0" And CLng(txt税抜売価3_2.Text.Replace(",", "")) = 0 And CLng(txt税込売価3_2.Text.Replace(",", "")) = 0 Then

            txt税抜売価3_2.Text = txt税抜売価3_1.Text


            inDEC = Val(Replace(txt税抜売価3_2.Text, ",", ""))
            tax = lbl税率3_2_売価.Text.Replace(",", "").Replace("%", "")

            If CInt(txt税区分売上.Text) = 2 Then
                '非課税
                txt税込売価3_2.Text = txt税抜売価3_2.Text
            Else
                TxDEC = inDEC
                TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax, 0, gintHasuu)
                txt税込売価3_2.Text = Format(TxDEC, "#,##0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' 3-2税込売価UpDate
    ''' </summary>
    Private Sub txt税込売価3_2_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税込売価3_2.LostFocus

        Dim mcls税込計算 As New cls共通.mclsTAX

        Dim inDEC As Decimal   '入力値
        Dim TxDEC As Decimal   '端数処理数値
        Dim tax As Decimal  '税率

        inDEC = Val(Replace(txt税込売価3_2.Text, ",", ""))
        tax = lbl税率3_2_売価.Text.Replace(",", "").Replace("%", "")

        ' Row 3_2's inclusive entry fills its exclusive box only while that box reads as zero.
        If Val(Replace(txt税抜売価3_2.Text, ",", "")) <> 0 Then
            Exit Sub
        End If

        If CInt(txt税区分売上.Text) = 2 Then
            '非課税
            txt税抜売価3_2.Text = txt税込売価3_2.Text
        Else
            TxDEC = inDEC
            TxDEC = mcls税込計算.GetPriceWithoutTax(inDEC, tax,
                                                    0, gintHasuu)
            txt税抜売価3_2.Text = Format(TxDEC, "#,##0")
        End If

        ' Row 3_2 seeds row 3_1 under the same conditions, so group 3 can also be entered from
        ' either row.
        If txt税分類3_1_売価.Text <> "0" And CLng(txt税抜売価3_1.Text.Replace(",", "")) = 0 And CLng(txt税込売価3_1.Text.Replace(",", "")) = 0 Then

            txt税抜売価3_1.Text = txt税抜売価3_2.Text


            inDEC = Val(Replace(txt税抜売価3_1.Text, ",", ""))
            tax = lbl税率3_1_売価.Text.Replace(",", "").Replace("%", "")

            If CInt(txt税区分売上.Text) = 2 Then
                '非課税
                txt税込売価3_1.Text = txt税抜売価3_1.Text
            Else
                TxDEC = inDEC
                TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax, 0, gintHasuu)
                txt税込売価3_1.Text = Format(TxDEC, "#,##0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' 3-2売価UpDate
    ''' </summary>
    Private Sub txt税抜売価3_2_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税抜売価3_2.LostFocus

        Dim mcls税込計算 As New cls共通.mclsTAX

        Dim inDEC As Decimal   '入力値
        Dim TxDEC As Decimal   '端数処理数値
        Dim tax As Decimal  '税率

        inDEC = Val(Replace(txt税抜売価3_2.Text, ",", ""))
        tax = lbl税率3_2_売価.Text.Replace(",", "").Replace("%", "")

        ' This box's parsed value goes into gobjTax.mdecTAXOutData before the partner check, so it
        ' is updated even when the handler exits early. No other handler here writes it.
        gobjTax.mdecTAXOutData = Val(Replace(txt税抜売価3_2.Text, ",", ""))
        If Val(Replace(txt税込売価3_2.Text, ",", "")) <> 0 Then
            Exit Sub
        End If
        ' Same category rule as the other selling-price handlers: category 2 copies the text, and
        ' anything else is computed.
        If CInt(txt税区分売上.Text) = 2 Then
            '非課税
            txt税込売価3_2.Text = txt税抜売価3_2.Text
        Else
            TxDEC = inDEC
            TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax,
                                                 0, gintHasuu)
            txt税込売価3_2.Text = Format(TxDEC, "#,##0")
        End If

        ' This seeds row 3_1 from the exclusive text of row 3_2 when row 3_1 is empty and its
        ' classification is not "0".
        If txt税分類3_1_売価.Text <> "0" And CLng(txt税抜売価3_1.Text.Replace(",", "")) = 0 And CLng(txt税込売価3_1.Text.Replace(",", "")) = 0 Then

            txt税抜売価3_1.Text = txt税抜売価3_2.Text


            inDEC = Val(Replace(txt税抜売価3_1.Text, ",", ""))
            tax = lbl税率3_1_売価.Text.Replace(",", "").Replace("%", "")

            If CInt(txt税区分売上.Text) = 2 Then
                '非課税
                txt税込売価3_1.Text = txt税抜売価3_1.Text
            Else
                TxDEC = inDEC
                TxDEC = mcls税込計算.GetPriceWithTax(inDEC, tax,
                                                     0, gintHasuu)
                txt税込売価3_1.Text = Format(TxDEC, "#,##0")
            End If
        End If

    End Sub

    ''' <summary>
    ''' 3-1税分類ChangeData
    ''' </summary>
    Private Sub txt税分類3_1_原価_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税分類3_1_原価.LostFocus

    End Sub

    ''' <summary>
    ''' 3-1原価UpDate
    ''' </summary>
    Private Sub txt税込原価3_1_LostFocus(sender As System.Object, e As System.EventArgs) Handles txt税込原価3_1.LostFocus

        Dim mcls税込計算 As New cls共通.mclsTAX

        Dim inDEC As Decimal   '入力値
        Dim TxDEC As Decimal   '端数処理数値
        Dim tax As Decimal  '税率

        inDEC = Val(Replace(txt税込原価3_1.Text, ",", ""))
        tax = lbl税率3_1_原価.Text.Replace(",", "").Replace("%", "")

        ' As with the row 2_1 cost handler, this uses the purchase tax category and two decimals
        ' and does not seed any other row.
        If Val(Replace(txt税抜原価3_1.Text, ",", "")) <> 0 Then
            Exit Sub
        End If

        If CInt(txt税区分仕入.Text) = 2 Then
            '非課税
            txt税抜原価3_1.Text = txt税込原価3_1.Text
        Else
            TxDEC = inDEC
            TxDEC = mcls税込計算.GetPriceWithoutTax(inDEC, tax,
                                                    2, gintHasuu)
            txt税抜原価3_1.Text = Format(TxDEC, "#,##0.00")
        End If

    End Sub

#End Region

End Class
