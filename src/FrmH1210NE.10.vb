' Checks and fills fields on this form as the user leaves them. The code boxes for colour, size,
' season and category 2 are turned into numbers and tidied, then looked up through fncGetSName to
' fill the matching name label. Pairs of tax-included and tax-excluded price boxes fill each other
' through the shared gobjTax calculator. The lookup handlers share the flags mblnChk_Cancel,
' mblnERR_On and mblnEnd: each one clears the error flag, skips its work while a cancel is
' pending, and on an unknown code raises the cancel flag, pulls focus back and marks the error,
' then clears the cancel flag at the end. Check_TaxPrice works the included price out again from
' the excluded one and asks the user to confirm when the gap reaches gintCheck差額.
Imports Microsoft.VisualBasic.FileIO
Imports GrapeCity.Win.MultiRow
Imports cls共通処理.clsCommFnc

Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

#Region "メンバー変数全般"

#End Region
#Region "イベント＆コントロール全般"

    '----------------------------------------------------------------------
    '   機能：　txtカラー番号_LostFocus
    '   引数：　sender as object,e as System.EventArgs
    '   戻値：　なし
    '----------------------------------------------------------------------
    Private Sub txtカラー番号_LostFocus(ByVal sender As Object, ByVal e _
        As System.EventArgs) Handles txtカラー番号.LostFocus

        ' Holds the name that fncGetSName returns. In VB, comparing a String with Nothing is also
        ' true for an empty string, so a blank result and a missing result both count as not found
        ' below.
        Dim strSname As String 'sname
        ' Val reads only the leading numeric part of the text, so "12ab" gives 12 and text with no
        ' number gives 0; zero is then treated as "no code entered" rather than as an error.
        Dim intColor As Integer

        ' The name-table kind passed as the first argument of fncGetSName; the size and season
        ' handlers pass their own kinds in the same position.
        Const cnsMeisyou As Integer = 8

        ' Cleared on every call so that it shows only the result of this check, not an earlier
        ' failure.
        mblnERR_On = False

        '----------------------------------------------------------------------------
        ' 前回値チェック 及び NNsTextBoxが警告メッセージを表示中なら チェック検証
        '----------------------------------------------------------------------------
        If mblnChk_Cancel = True Or txtカラー番号.NnsErrValue = True Then
            '// 何もしない
        Else

            '-----------------------
            ' カラー番号から
            ' 名称の設定を行う
            '-----------------------

            '数値変換
            intColor = Val(txtカラー番号.Text)
            '表示変換
            txtカラー番号.Text = Format(intColor, "###0")

            '名称取得
            strSname = fncGetSName(cnsMeisyou, intColor)

            '戻り値チェック
            If strSname = Nothing Then

                'ゼロ以外のデータが来る場合は未登録判定
                If intColor = 0 Then
                    ' A code of zero counts as blank input: the label is emptied and focus stays
                    ' free to move on.
                    Me.lblカラー名.Text = Nothing
                Else
                    ' Unknown nonzero code: the message goes into the label itself, not into a
                    ' dialog box.
                    Me.lblカラー名.Text = "カラー番号未登録"
                    ' Raised before Focus so that any of these lookup handlers that fires while
                    ' focus is pulled back sees the flag and skips its own lookup, rather than
                    ' stacking checks on top of this one.
                    mblnChk_Cancel = True
                    ' Returns the caret to the bad code so that the user must correct it; the flag
                    ' below lets the caller see that the check failed.
                    Me.txtカラー番号.Focus()
                    mblnERR_On = True
                End If

            Else

                ' Registered names can be padded, so they are trimmed before display.
                Me.lblカラー名.Text = Trim(strSname)

            End If

        End If

        ' Set on every path, success or failure, after the check has run or been skipped.
        mblnEnd = True

        '----------------------------------------------------------------------------
        ' キャンセル解除 ・ フォーカス栄転動作までの処理
        '----------------------------------------------------------------------------
        mblnChk_Cancel = False

    End Sub

    '----------------------------------------------------------------------
    '   機能：　txtサイズ番号_LostFocus
    '   引数：　sender as object,e as System.EventArgs
    '   戻値：　なし
    '----------------------------------------------------------------------
    Private Sub txtサイズ番号_LostFocus(ByVal sender As Object, ByVal e _
        As System.EventArgs) Handles txtサイズ番号.LostFocus

        ' Same flow as the colour handler: Val, then Format "###0", so " 007" becomes "7", then
        ' the lookup fills lblサイズ名.
        Dim strSname As String 'sname
        Dim intSize As Integer

        ' Size lookups use this kind in place of the colour kind; nothing else in the flow
        ' changes.
        Const cnsMeisyou As Integer = 6

        mblnERR_On = False

        '----------------------------------------------------------------------------
        ' 前回値チェック 及び NNsTextBoxが警告メッセージを表示中なら チェック検証
        '----------------------------------------------------------------------------
        If mblnChk_Cancel = True Or txtサイズ番号.NnsErrValue = True Then
            '// 何もしない
        Else

            '-----------------------
            ' サイズ番号から
            ' 名称の設定を行う
            '-----------------------

            '数値変換
            intSize = Val(txtサイズ番号.Text)
            '表示変換
            txtサイズ番号.Text = Format(intSize, "###0")

            '名称取得
            strSname = fncGetSName(cnsMeisyou, intSize)

            '戻り値チェック
            If strSname = Nothing Then

                'ゼロ以外のデータが来る場合は未登録判定
                If intSize = 0 Then
                    ' Zero or non-numeric input leaves the size name blank without raising an
                    ' error.
                    Me.lblサイズ名.Text = Nothing
                Else
                    Me.lblサイズ名.Text = "サイズ番号未登録"
                    ' Blocks the other lookup handlers while focus is sent back to the size box.
                    mblnChk_Cancel = True
                    Me.txtサイズ番号.Focus()
                    mblnERR_On = True
                End If

            Else

                Me.lblサイズ名.Text = Trim(strSname)

            End If

        End If

        ' Marks that the size check has finished, whatever its result.
        mblnEnd = True

        '----------------------------------------------------------------------------
        ' キャンセル解除 ・ フォーカス栄転動作までの処理
        '----------------------------------------------------------------------------
        mblnChk_Cancel = False

    End Sub

    '----------------------------------------------------------------------
    '   機能：　txt季節番号_LostFocus
    '   引数：　sender as object,e as System.EventArgs
    '   戻値：　なし
    '----------------------------------------------------------------------
    Private Sub txt季節番号_LostFocus(ByVal sender As Object, ByVal e _
        As System.EventArgs) Handles txt季節番号.LostFocus

        ' Season follows the same pattern, but its display format "#0" allows for shorter codes;
        ' for example "03" is shown as "3".
        Dim strSname As String 'sname
        Dim intKisetu As Integer

        ' Kind number that selects the season table in fncGetSName.
        Const cnsMeisyou As Integer = 3

        mblnERR_On = False

        '----------------------------------------------------------------------------
        ' 前回値チェック 及び NNsTextBoxが警告メッセージを表示中なら チェック検証
        '----------------------------------------------------------------------------
        If mblnChk_Cancel = True Or txt季節番号.NnsErrValue = True Then
            '// 何もしない
        Else

            '-----------------------
            ' 季節番号から
            ' 名称の設定を行う
            '-----------------------

            '数値変換
            intKisetu = Val(txt季節番号.Text)
            '表示変換
            txt季節番号.Text = Format(intKisetu, "#0")

            '名称取得
            strSname = fncGetSName(cnsMeisyou, intKisetu)

            '戻り値チェック
            If strSname = Nothing Then

                'ゼロ以外のデータが来る場合は未登録判定
                If intKisetu = 0 Then
                    ' An empty or zero season clears its label and is accepted.
                    Me.lbl季節名.Text = Nothing
                Else
                    Me.lbl季節名.Text = "季節番号未登録"
                    mblnChk_Cancel = True
                    Me.txt季節番号.Focus()
                    ' Flags the failure so the caller can tell that the season code was rejected.
                    mblnERR_On = True
                End If

            Else

                Me.lbl季節名.Text = Trim(strSname)

            End If

        End If

        ' Set whether the season lookup ran or was skipped.
        mblnEnd = True

        '----------------------------------------------------------------------------
        ' キャンセル解除 ・ フォーカス栄転動作までの処理
        '----------------------------------------------------------------------------
        mblnChk_Cancel = False

    End Sub

    '----------------------------------------------------------------------
    '   機能：　txt品番区分2_LostFocus
    '   引数：　sender as object,e as System.EventArgs
    '   戻値：　なし
    '----------------------------------------------------------------------
    Private Sub txt品番区分2_LostFocus(ByVal sender As Object, ByVal e _
        As System.EventArgs) Handles txt品番区分2.LostFocus

        ' Unlike the fixed-kind handlers above, this one takes its name-table kind from the
        ' department record.
        Dim strSname As String 'sname
        ' The category-2 code that the user typed.
        Dim intHinn As Integer
        ' Category group read from the department; it is used as the name-table kind and is shown
        ' in txt品番区分1.
        Dim intHin As Integer

        ' Cleared first so that a department failure or an unknown category from an earlier call
        ' does not linger.
        mblnERR_On = False

        '----------------------------------------------------------------------------
        ' 前回値チェック 及び NNsTextBoxが警告メッセージを表示中なら チェック検証
        '----------------------------------------------------------------------------
        If mblnChk_Cancel = True Or txt品番区分2.NnsErrValue = True Then
            '// 何もしない
        Else

            '-----------------------
            ' 品番区分から
            ' 名称の設定を行う
            '-----------------------

            '数値変換
            intHinn = Val(txt品番区分2.Text)

            ' Zero is checked before any formatting, so a blank entry keeps its original text and
            ' no department lookup is made.
            If intHinn = 0 Then

                ' Empty category: the label is cleared and txt品番区分1 is left as it was.
                Me.lbl品番区分名２.Text = Nothing

            Else

                '数値変換
                intHinn = Val(txt品番区分2.Text)
                '表示変換
                txt品番区分2.Text = Format(intHinn, "##0")

                '部門取得
                ReDim gobjBumon.mudtBUMON(0)
                ' The request array is resized to a single element and filled with the company and
                ' the department code; fnc部門_get reads element 0 and, on success, leaves the
                ' record there.
                gobjBumon.mudtBUMON(0).mintKAISYA = gintIni会社
                ' The department comes from txt部門, so that box must already hold a valid code
                ' before category 2 can be looked up.
                gobjBumon.mudtBUMON(0).mintCD = Val(txt部門.Text)
                ' Any failure, including an unknown department, goes to the Else branch, which
                ' reports through FncGET_MSG instead of the name label.
                If gobjBumon.fnc部門_get() Then
                    ' For example, if the department record gives 4 and the user typed 15, the
                    ' lookup below is fncGetSName(4, 15), and txt品番区分1 shows "4".
                    intHin = gobjBumon.mudtBUMON(0).mintHINKUBN
                    ' Filled in as a side effect so that category 1 always matches the department
                    ' used for the lookup.
                    txt品番区分1.Text = Format(intHin, "#0")

                    '名称取得
                    strSname = fncGetSName(intHin, intHinn)

                    '戻り値チェック
                    If strSname = Nothing Then
                        ' The department was found but the category is not registered under its
                        ' group; this is handled like an unknown code in the other handlers.
                        Me.lbl品番区分名２.Text = "品番区分未登録"
                        mblnChk_Cancel = True
                        Me.txt品番区分2.Focus()
                        mblnERR_On = True
                    Else
                        Me.lbl品番区分名２.Text = Trim(strSname)
                    End If
                Else
                    ' Department fetch failed: a message is shown through gobjCommDB and focus
                    ' goes back to category 2, which stays invalid until the department resolves.
                    gobjCommDB.FncGET_MSG(105, 61)
                    mblnChk_Cancel = True
                    Me.txt品番区分2.Focus()
                    mblnERR_On = True
                End If

            End If

        End If

        ' Set after every path, including the department-failure path.
        mblnEnd = True

        '----------------------------------------------------------------------------
        ' キャンセル解除 ・ フォーカス栄転動作までの処理
        '----------------------------------------------------------------------------
        mblnChk_Cancel = False

    End Sub

    '----------------------------------------------------------------------------------------------------
    ' 税関連処理
    '----------------------------------------------------------------------------------------------------

    '----------------------------------------------------------------------------------------------------
    '   機能：　売単価1 税込← 算出
    '----------------------------------------------------------------------------------------------------
    Private Sub txt税込売単価1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込売単価1_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXInData = Val(Replace(txt税込売単価1_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税抜売単価1_0.Text, ",", ""))) <> 0 Then
            ' Converts only when the excluded box is still zero or blank; once both prices hold
            ' values, editing one never overwrites the other, and the gap is left for
            ' Check_TaxPrice to judge.
            Return
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分売上.Text) = 2 Then
            ' For tax class 2 the text is copied as typed, commas included, so both boxes show the
            ' same amount. CInt requires the tax class box to hold a number.
            txt税抜売単価1_0.Text = txt税込売単価1_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            ' Rate and rounding type come from the shared settings gdecTax and gintHasuu; a digit
            ' count of 0 makes selling prices whole amounts.
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 0
            '計算処理
            gobjTax.subTAXOut()

            ' The calculator's excluded result is shown with thousands separators and no decimals;
            ' for example 1000 is shown as "1,000".
            txt税抜売単価1_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0")
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '   機能：　売単価1 税抜→ 算出
    '-------------------------------------------------------------------------------
    Private Sub txt税抜売単価1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜売単価1_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXOutData = Val(Replace(txt税抜売単価1_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税込売単価1_0.Text, ",", ""))) <> 0 Then
            ' The reverse direction: the excluded selling price fills the included price, but only
            ' while the included box is zero or blank.
            Exit Sub
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分売上.Text) = 2 Then
            ' Untaxed goods: the included price equals the excluded price.
            txt税込売単価1_0.Text = txt税抜売単価1_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            ' The same settings as the included-to-excluded direction, so converting one way and
            ' then back uses the same rate and rounding.
            gobjTax.mintInType = gintHasuu
            gobjTax.mintInKeta = 0
            '計算処理
            gobjTax.subTAXIN()

            ' subTAXIN leaves its result in mdecTAXInData, which is formatted as a whole number
            ' like the other selling prices.
            txt税込売単価1_0.Text = Format(gobjTax.mdecTAXInData, "#,##0")
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '   機能：　原単価1 税込→ 算出
    '-------------------------------------------------------------------------------
    Private Sub txt税込原単価1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込原単価1_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXInData = Val(Replace(txt税込原単価1_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税抜原単価1_0.Text, ",", ""))) <> 0 Then
            ' Cost prices follow the same rule: convert only into an empty counterpart.
            Exit Sub
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分仕入.Text) = 2 Then
            ' Tax class for purchases, not sales, decides the untaxed case for cost prices.
            txt税抜原単価1_0.Text = txt税込原単価1_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Cost prices keep 2 decimal places, unlike the whole-number selling prices.
            gobjTax.mintInKeta = 2
            '計算処理
            gobjTax.subTAXOut()

            ' The two-decimal format matches the setting above; for example 123.4 is shown as
            ' "123.40".
            txt税抜原単価1_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0.00")

        End If

    End Sub

    '---------------------------------------------------------------------------------------------
    '   機能：　原単価1 税抜→ 算出
    '---------------------------------------------------------------------------------------------
    Private Sub txt税抜原単価1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜原単価1_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXOutData = Val(Replace(txt税抜原単価1_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税込原単価1_0.Text, ",", ""))) <> 0 Then
            ' Leaves the included cost untouched if it already holds a nonzero amount.
            Exit Sub
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分仕入.Text) = 2 Then
            ' Purchase tax class 2 copies the excluded cost into the included cost unchanged.
            txt税込原単価1_0.Text = txt税抜原単価1_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Two decimal places, to match the cost format below.
            gobjTax.mintInKeta = 2
            '計算処理
            gobjTax.subTAXIN()

            ' The included cost is shown with two decimals, for example 1234.5 as "1,234.50".
            txt税込原単価1_0.Text = Format(gobjTax.mdecTAXInData, "#,##0.00")
        End If

    End Sub

    '-------------------------------------------------------------------------------------------
    '   機能：　税額の計算チェック
    '   引数：　txt税込 , txt税抜 , 税区分
    '   戻値：　True ： 異常                　False ： 正常
    '-------------------------------------------------------------------------------------------
    Private Function Check_TaxPrice(ByVal txt税込 As TextBox, ByVal txt税抜 As TextBox, ByVal strText税区分 As String) As Boolean

        ' The included amount as the user entered it, commas removed.
        Dim decTAXIn As Decimal
        ' The excluded amount, the base from which the expected included amount is recomputed.
        Dim decTAXOut As Decimal
        ' The expected included amount, worked out from the excluded amount.
        Dim decKIN As Decimal

        ' スルーフラグをオフに設定
        Check_TaxPrice = False

        '   デフォルト値設定
        decTAXIn = Val(Replace(txt税込.Text, ",", ""))
        ' Val turns blank or non-numeric text into 0, so an empty price compares as zero.
        decTAXOut = Val(Replace(txt税抜.Text, ",", ""))

        '----------------------------------------------
        '   チェック対象項目ごとにデフォルト変更
        '----------------------------------------------
        Select Case Trim(strText税区分)

            '   非課税
            Case "2"
                ' For untaxed goods the expected included amount is simply the excluded amount, so
                ' any difference between the two boxes is measured against the threshold.
                decKIN = decTAXOut

                '   計算用データセット　税抜より計算
            Case Else

                '計算用データセット
                gobjTax.mdecTAXOutData = decTAXOut
                ' This check always uses 0 decimal places, whichever pair of boxes is passed in.
                gobjTax.mintTAX = gdecTax
                gobjTax.mintInType = gintHasuu
                gobjTax.mintInKeta = 0
                '計算処理
                gobjTax.subTAXIN()
                ' The calculator is shared, so its output is copied out at once before any other
                ' handler can change it.
                decKIN = gobjTax.mdecTAXInData

        End Select

        '----------------------------------------------
        '   判定
        '----------------------------------------------
        If System.Math.Abs(decKIN - decTAXIn) >= gintCheck差額 Then

            ' Holds the confirmation text shown when the gap reaches the threshold.
            Dim strCheckText As String
            ' Item label built from the control's name.
            Dim stritem As String

            ' For example, "txt税込売単価1_0" becomes "売単価1_0" here and "売単価" after the next line.
            stritem = txt税込.Name.Replace("txt税込", "")
            ' Removes the row suffix so that the dialog names the price kind without its row
            ' number.
            stritem = stritem.Replace("1_0", "").Replace("2_0", "").Replace("3_0", "")

            ' The message quotes both boxes as currently shown, commas included.
            strCheckText = stritem & " の税込額 " & txt税込.Text & " と 税抜額 " & txt税抜.Text & " の差額が" & ControlChars.NewLine _
                             & "　　　　　計算値と異なります。" & ControlChars.NewLine _
                             & "　 このまま実行してもよろしいですか？"

            ' Button2 makes No the default, so pressing Enter rejects the values rather than
            ' accepting them.
            If MessageBox.Show(strCheckText _
                               , "確認" _
                               , MessageBoxButtons.YesNo _
                               , MessageBoxIcon.Warning _
                               , MessageBoxDefaultButton.Button2 _
                               ) = Windows.Forms.DialogResult.No Then
                ' On No, focus returns to the included price so that it can be corrected.
                txt税込.Focus()
                ' True means the caller should stop; answering Yes leaves the result False and
                ' lets processing continue.
                Check_TaxPrice = True
                ' The form-level flag is set only on rejection and is not cleared in this
                ' function.
                gblnCheckTaxPrice = True
            End If

        End If

    End Function

    '-----------------------------------------------------------------------------------------------------
    '   機能：　特売単価 税込→ 算出
    '-----------------------------------------------------------------------------------------------------
    Private Sub txt税込特売価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込特売価_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXInData = Val(Replace(txt税込特売価_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税抜特売価_0.Text, ",", ""))) <> 0 Then
            ' The special selling price converts only into an empty excluded box.
            Exit Sub
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分売上.Text) = 2 Then
            ' Sales tax class 2 copies the special price as typed.
            txt税抜特売価_0.Text = txt税込特売価_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Special selling prices use whole units, like the ordinary selling prices.
            gobjTax.mintInKeta = 0
            '計算処理
            gobjTax.subTAXOut()

            ' The excluded special price is shown with no decimals.
            txt税抜特売価_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0")
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '   機能：　特売単価 税抜→ 算出
    '-------------------------------------------------------------------------------
    Private Sub txt税抜特売価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜特売価_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXOutData = Val(Replace(txt税抜特売価_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税込特売価_0.Text, ",", ""))) <> 0 Then
            ' Stops if the included special price is already filled.
            Exit Sub
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分売上.Text) = 2 Then
            ' Untaxed: the included special price equals the excluded one.
            txt税込特売価_0.Text = txt税抜特売価_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Zero decimal places for the included special price.
            gobjTax.mintInKeta = 0
            '計算処理
            gobjTax.subTAXIN()

            ' The included special price is shown as a whole number.
            txt税込特売価_0.Text = Format(gobjTax.mdecTAXInData, "#,##0")
        End If

    End Sub

    '-------------------------------------------------------------------------------
    '   機能：　特原価 税込→ 算出
    '-------------------------------------------------------------------------------
    Private Sub txt税込特原価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込特原価_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXInData = Val(Replace(txt税込特原価_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税抜特原価_0.Text, ",", ""))) <> 0 Then
            ' The special cost converts only into an empty excluded box.
            Exit Sub
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分仕入.Text) = 2 Then
            ' The purchase tax class decides the untaxed copy for special costs.
            txt税抜特原価_0.Text = txt税込特原価_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Special costs keep two decimals, like the ordinary costs.
            gobjTax.mintInKeta = 2
            '計算処理
            gobjTax.subTAXOut()

            ' Shown with two decimals to match the setting above.
            txt税抜特原価_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0.00")
        End If

    End Sub

    '--------------------------------------------------------------------------------------------------
    '   機能：　特原価 税抜→ 算出
    '--------------------------------------------------------------------------------------------------
    Private Sub txt税抜特原価_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜特原価_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXOutData = Val(Replace(txt税抜特原価_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税込特原価_0.Text, ",", ""))) <> 0 Then
            ' Leaves an existing included special cost as it is.
            Exit Sub
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分仕入.Text) = 2 Then
            ' Purchase tax class 2 copies the excluded special cost into the included box
            ' unchanged.
            txt税込特原価_0.Text = txt税抜特原価_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Two decimal places for the included special cost.
            gobjTax.mintInKeta = 2
            '計算処理
            gobjTax.subTAXIN()

            ' The included special cost is shown with two decimals.
            txt税込特原価_0.Text = Format(gobjTax.mdecTAXInData, "#,##0.00")
        End If

    End Sub

    '----------------------------------------------------------------------------------------------------
    '   機能：　売単価2 税込← 算出
    '----------------------------------------------------------------------------------------------------
    Private Sub txt税込売単価2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込売単価2_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXInData = Val(Replace(txt税込売単価2_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税抜売単価2_0.Text, ",", ""))) <> 0 Then
            ' The second selling price follows the same rule as the first: fill only an empty
            ' counterpart.
            Exit Sub
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分売上.Text) = 2 Then
            ' Sales tax class 2 copies the included price into the excluded box.
            txt税抜売単価2_0.Text = txt税込売単価2_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Whole units for the second selling price.
            gobjTax.mintInKeta = 0
            '計算処理
            gobjTax.subTAXOut()

            ' The excluded second selling price is shown with no decimals.
            txt税抜売単価2_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0")
        End If

    End Sub

    '----------------------------------------------------------------------------------------------------
    '   機能：　売単価2 税抜→ 算出
    '----------------------------------------------------------------------------------------------------
    Private Sub txt税抜売単価2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜売単価2_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXOutData = Val(Replace(txt税抜売単価2_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税込売単価2_0.Text, ",", ""))) <> 0 Then
            ' Skips the conversion when the included second price already holds a value.
            Exit Sub
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分売上.Text) = 2 Then
            ' Untaxed: both second selling prices show the same text.
            txt税込売単価2_0.Text = txt税抜売単価2_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Zero decimals, as for the other selling prices.
            gobjTax.mintInKeta = 0
            '計算処理
            gobjTax.subTAXIN()

            ' The included second selling price is shown as a whole number.
            txt税込売単価2_0.Text = Format(gobjTax.mdecTAXInData, "#,##0")
        End If

    End Sub

    '--------------------------------------------------------------------------------------------------------
    '   機能：　原単価2 税込→ 算出
    '--------------------------------------------------------------------------------------------------------
    Private Sub txt税込原単価2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込原単価2_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXInData = Val(Replace(txt税込原単価2_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税抜原単価2_0.Text, ",", ""))) <> 0 Then
            ' The second cost price converts only into an empty excluded box.
            Exit Sub
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分仕入.Text) = 2 Then
            ' Purchase tax class 2 copies the included cost across as typed.
            txt税抜原単価2_0.Text = txt税込原単価2_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Two decimals for the second cost price.
            gobjTax.mintInKeta = 2
            '計算処理
            gobjTax.subTAXOut()

            ' The excluded second cost is shown with two decimals.
            txt税抜原単価2_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0.00")
        End If

    End Sub

    '----------------------------------------------------------------------------------------------------
    '   機能：　原単価2 税抜→ 算出
    '----------------------------------------------------------------------------------------------------
    Private Sub txt税抜原単価2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税抜原単価2_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXOutData = Val(Replace(txt税抜原単価2_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税込原単価2_0.Text, ",", ""))) <> 0 Then
            ' Stops if the included second cost is already filled.
            Exit Sub
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分仕入.Text) = 2 Then
            ' Untaxed: the excluded second cost is copied into the included box.
            txt税込原単価2_0.Text = txt税抜原単価2_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Two decimal places, to match the cost format.
            gobjTax.mintInKeta = 2
            '計算処理
            gobjTax.subTAXIN()

            ' The included second cost is shown with two decimals.
            txt税込原単価2_0.Text = Format(gobjTax.mdecTAXInData, "#,##0.00")
        End If

    End Sub

    '----------------------------------------------------------------------------------------------------
    '   機能：　売単価3 税込← 算出
    '----------------------------------------------------------------------------------------------------
    Private Sub txt税込売単価3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税込売単価3_0.LostFocus

        '入力値チェック
        gobjTax.mdecTAXInData = Val(Replace(txt税込売単価3_0.Text, ",", ""))

        '入力値の有無をチェック
        If CDec(Val(Replace(txt税抜売単価3_0.Text, ",", ""))) <> 0 Then
            ' The third selling price follows the same fill-only-if-empty rule as the first two.
            Exit Sub
        End If

        '非課税時処理追加
        If CInt(Me.txt税区分売上.Text) = 2 Then
            ' Sales tax class 2 copies the third included price across unchanged.
            txt税抜売単価3_0.Text = txt税込売単価3_0.Text
        Else
            '計算用データセット
            gobjTax.mintTAX = gdecTax
            gobjTax.mintInType = gintHasuu
            ' Whole units for the third selling price.
            gobjTax.mintInKeta = 0
            '計算処理
            gobjTax.subTAXOut()

            ' The excluded third selling price is shown with thousands separators and no decimals.
            txt税抜売単価3_0.Text = Format(gobjTax.mdecTAXOutData, "#,##0")
        End If

    End Sub

#End Region

End Class
