' Checks the entry fields of a product maintenance form as focus leaves each one, looking up each
' typed code and showing its name or an unregistered message. The product code drives the screen:
' it is checked as a JAN code, the product is read for the company and store, and the result picks
' update mode 2 or new registration mode 1 before the header fields are locked and the tab pages
' opened. The validating handlers share the form-level flags mblnChk_Cancel, mblnERR_On and
' mblnEnd. mblnChk_Cancel is raised before programmatic focus moves and field disabling so that
' the LostFocus events these cause skip validation, and each validating handler clears it again
' before returning. A failed check puts focus back on the field and sets mblnERR_On.
Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    Private Sub txt商品_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txt商品.KeyDown

        ' Pressing End completes the code. Values below 9999999999999 (at most 13 digits) go to
        ' fncＪＡＮ_Chk_Add, and the text is replaced by its mlngOutJAN result. Larger values are
        ' only reformatted. For example "00490123" reaches the call as 490123.
        If e.KeyCode = Keys.End Then
            gobjJAN管理.mlngInJAN = Val(txt商品.Text)
            If gobjJAN管理.mlngInJAN < 9999999999999 Then
                ' サイズ制限（13桁迄）チェック
                gobjJAN管理.fncＪＡＮ_Chk_Add()
                txt商品.Text = Format$(gobjJAN管理.mlngOutJAN, "#0")
            Else
                txt商品.Text = Format$(gobjJAN管理.mlngInJAN, "#0")
            End If
            ' Runs the lost-focus check at once, so the completed code is validated without
            ' waiting for focus to leave; the KeyEventArgs is passed as the EventArgs parameter.
            Call txt商品_LostFocus(sender, e)
        End If

        ' This runs for every key, not only End, so F2 is disabled and the function keys refreshed
        ' after each key press in the product field.
        Fkey(2) = False
        subFkey_Function()

    End Sub

    '=========================================================================================
    ' 機能：商品コードＬｏｓｔメソッド
    '=========================================================================================
    Private Sub txt商品_LostFocus(sender As Object, e As System.EventArgs) Handles txt商品.LostFocus

        Call Subtxt商品_Lost()

    End Sub

    ''' <summary>
    ''' Shared by the LostFocus handler and the End-key path. It checks the code as a JAN code and
    ''' may swap in the converted code. It then reads the product for the current company and store
    ''' and hands off to the found or not-found routine, which sets the processing mode and the
    ''' screen.
    ''' </summary>
    Private Sub Subtxt商品_Lost()

        Dim intSTEN As Integer
        Dim lngSCD As Long

        Dim blnExists As Boolean

        mblnERR_On = False

        mconCONTROL = ActiveControl


        ' The check is skipped while a programmatic focus move has set mblnChk_Cancel, or when
        ' txt商品.NnsErrValue is True.
        If mblnChk_Cancel = False And txt商品.NnsErrValue = False Then
            ' An empty code is refused with no message: focus returns to the field, and the reset
            ' at the end clears mblnChk_Cancel again.
            If txt商品.Text = vbNullString Then
                mblnChk_Cancel = True
                txt商品.Focus()
                mblnERR_On = True
            Else

                intSTEN = Val(txt店舗.Text)
                lngSCD = Val(txt商品.Text)

                gobjJAN管理.mlngInJAN = lngSCD
                ' fncＪＡＮ_Chk receives the code through mlngInJAN. False means the code failed, so
                ' message 34 is shown and the field is emptied and reselected.
                blnExists = gobjJAN管理.fncＪＡＮ_Chk()
                If blnExists = False Then
                    gobjCommDB.FncGET_MSG(34, 0)
                    mblnChk_Cancel = True
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "エラー")
                    txt商品.Text = ""
                    txt商品.Focus()
                    txt商品.SelectAll()
                    mblnERR_On = True
                    mblnChk_Cancel = False
                    mblnEnd = True
                    ' Exit Sub skips the reset at the end, so mblnChk_Cancel is cleared here
                    ' and the next LostFocus checks the new code.
                    Exit Sub
                End If

                With gobjJAN管理
                    ' When mbln0204Label is set after the check, both the displayed code and the
                    ' code looked up become mlngOutJAN instead of the typed value.
                    If .mbln0204Label = True Then
                        txt商品.Text = Format$(.mlngOutJAN, "0")
                        lngSCD = Val(txt商品.Text)
                    End If
                End With

                mblnChk_Cancel = False

                ' A new one-element record array carries the lookup key: the company from
                ' gintIni会社, the store from txt店舗 and the code. fnc商品_get works on element 0 and
                ' reports whether the product exists.
                gobjSyohn.mudtSYOHN = New clsSYOHN.mclsSYOHN.Data(0) {}
                With gobjSyohn.mudtSYOHN(0)
                    .mintKAISYA = gintIni会社
                    .mintTENPO = intSTEN
                    .mlngCD = lngSCD
                End With
                blnExists = gobjSyohn.fnc商品_get()
                ' Element 0 is kept in gmudtOldSyohn right after the read, whether or not the
                ' product was found.
                gmudtOldSyohn = gobjSyohn.mudtSYOHN(0)

                ' A found product leads to sub商品読込_OK and a missing one to sub商品読込_NG; either may
                ' still refuse the code, depending on mint処理区分.
                If blnExists = True Then
                    '----- 更新処理の場合
                    Call sub商品読込_OK(lngSCD)

                Else
                    '----- 登録処理の場合
                    Call sub商品読込_NG(lngSCD)

                End If

            End If

        End If

        ' Reached on every path except the failed JAN check, which sets the same two flags itself
        ' before leaving.
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub
    '=====================================================================
    '機能：サブ商品コードＬｏｓｔメソッド
    '=====================================================================
    Private Sub txtサブ商品_LostFocus(sender As Object, e As System.EventArgs) Handles txtサブ商品.LostFocus

        Dim lngSCD As Long
        Dim intSTEN As Integer

        Dim blnExists As Boolean

        mblnERR_On = False

        mconCONTROL = ActiveControl

        If mblnChk_Cancel = False And txtサブ商品.NnsErrValue = False Then

            ' The sub product code is optional: empty or 0 is normalised to "0" and not checked.
            If txtサブ商品.Text = vbNullString Or txtサブ商品.Text = "0" Then
                txtサブ商品.Text = "0"
            Else

                intSTEN = Val(txt店舗.Text)
                lngSCD = Val(txtサブ商品.Text)
                '------------------------------
                '   ＪＡＮコードチェック
                '------------------------------
                gobjJAN管理.mlngInJAN = lngSCD
                ' Only the JAN check applies here and no product record is read. On failure the
                ' typed text is kept and selected for correction, whereas the main code field is
                ' emptied.
                blnExists = gobjJAN管理.fncＪＡＮ_Chk()
                If blnExists = False Then
                    gobjCommDB.FncGET_MSG(34, 0)
                    mblnChk_Cancel = True
                    MsgBox(gobjCommDB.mstrMsg_1, MsgBoxStyle.OkOnly, "エラー")
                    mblnChk_Cancel = True
                    txtサブ商品.Focus()
                    txtサブ商品.SelectAll()
                    mblnERR_On = True
                    mblnChk_Cancel = False
                    mblnEnd = True
                    Exit Sub

                End If

            End If

        End If

        mblnEnd = True
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Called when the product record exists. Mode 0 (no mode yet) becomes 2 for updating. Mode 1
    ''' means a new registration is already under way, so the code is rejected with message 110/85
    ''' naming the code, and focus returns to an emptied product field. Any other mode keeps its
    ''' value and continues.
    ''' </summary>
    Private Sub sub商品読込_OK(ByVal lngCd As Long)

        ' 商品情報表示
        txt商品名.Text = gobjSyohn.mudtSYOHN(0).mstrNM

        ' 画面の構成
        sub商品内容表示()

        '正常処理
        Select Case mint処理区分
            Case 0
                ' 新規モード

                ' 処理区分セット
                mint処理区分 = 2

            Case 1

                Call gobjCommDB.FncGET_MSG(110, 85)
                mblnChk_Cancel = True
                ' The " #############0 " format puts a space on each side of the code, so 490123
                ' shows as " 490123 " between the two message parts.
                MsgBox(gobjCommDB.mstrMsg_1 & Format$(gobjSyohn.mudtSYOHN(0).mlngCD, " #############0 ") _
                       & gobjCommDB.mstrMsg_2, , "注意")

                ' 初期化
                txt商品.Text = vbNullString

                ' フォーカスセット
                mblnChk_Cancel = True
                txt商品.Focus()
                mblnERR_On = True
                ' Leaves mblnChk_Cancel True; the calling Subtxt商品_Lost clears it after this
                ' returns.
                Exit Sub
        End Select

        ' 処理区分別 画面表示制御
        Call sub処理区分画面設定()

        'ファンクション
        Fkey(1) = False
        ' F4 follows the visibility of chkUseLabel, so it is offered only when that checkbox is
        ' shown.
        Fkey(3) = True
        Fkey(4) = chkUseLabel.Visible
        Fkey(5) = False
        Fkey(6) = False
        Fkey(7) = True
        Fkey(8) = True
        Fkey(9) = False
        Fkey(F検索) = False
        Fkey(F実行) = True
        ' F明細変更 is switched on only in update mode; in other modes it keeps whatever value it
        ' already had.
        If mint処理区分 = 2 Then
            Fkey(F明細変更) = True
        End If
        Fkey(F担当) = False
        Fkey(F設定) = False


        ' F店ｺﾋﾟｰ and F店削除 end up False in either branch, whatever mint処理区分 and gintIniMATE hold.
        If mint処理区分 = 2 And gintIniMATE <> 2 Then
            ' ファンクション表示制御
            Fkey(F店ｺﾋﾟｰ) = False
            Fkey(F店削除) = False

        Else
            ' ファンクション表示制御
            Fkey(F店ｺﾋﾟｰ) = False
            Fkey(F店削除) = False

        End If


        'ファンクションキーイベントセット
        Call subFkey_Function()

        'フッターメッセージ表示
        CntFP.mcntFPstrMsg = ""
        ' Clears the footer text before showing footer message 5.
        CntFP.cntsubFP_Disp(5)

        ' 商品コード読込後
        mblnChk_Cancel = True
        ' Once a code is accepted, the store and product fields are locked so the key cannot
        ' change. mblnChk_Cancel is raised before each step because disabling or refocusing can
        ' raise LostFocus on these fields, and that must not run the checks again.
        txt店舗.Enabled = False
        mblnChk_Cancel = True
        txt商品.Enabled = False

        txt商品.SelectionLength = 0
        ' Opens the first tab page and passes focus through it, ending on the sub product code
        ' field.
        Tab商品.Enabled = True
        Tab商品.SelectedIndex = 0
        mblnChk_Cancel = True
        Tab商品.Focus()

        mblnChk_Cancel = True
        txtサブ商品.Focus()

    End Sub
    '=====================================================================
    '機能：商品ＮＧ時処理
    '=====================================================================
    Private Sub sub商品読込_NG(ByVal lngCd As Long)

        ' Called when no product record exists. Mode 0 becomes 1 (new registration) and mode 1
        ' stays. Any other mode, such as update mode 2, rejects the code with message 110/86 and
        ' returns to an emptied product field.
        Select Case mint処理区分
            Case 0
                '新規の場合
                mint処理区分 = 1

            Case 1

            Case Else

                Call gobjCommDB.FncGET_MSG(110, 86)
                mblnChk_Cancel = True
                MsgBox(gobjCommDB.mstrMsg_1 & Format$(lngCd, " #############0 ") & gobjCommDB.mstrMsg_2, , "注意")
                ' 初期化
                txt商品.Text = vbNullString

                ' フォーカスセット
                mblnChk_Cancel = True
                txt商品.Focus()
                mblnERR_On = True

                Exit Sub

        End Select

        If mint処理区分 = 1 Then

            ' In registration mode Fkey(22) is enabled only when glngSyohn_Back is nonzero, while
            ' F商品参照 is enabled in every case.
            If glngSyohn_Back <> 0 Then
                Fkey(22) = True
            End If

            Fkey(F商品参照) = True
            Call subFkey_Function()

        End If

        ' 初期化処理
        Call subSetDefault()

        ' Runs after subSetDefault, so a maker taken from the JAN check overrides the default.
        ' Setting 1 uses mintMaker directly. Setting 2 uses the parent maker from
        ' FncMaker_Oyacd_Get and leaves the field alone when that returns 0. Any other setting
        ' keeps the default.
        Select Case gintIniJanToMaker                       ' ＪＡＮコードでのメーカー設定が有りの場合
            Case 1
                txtメーカー.Text = Format$(gobjJAN管理.mintMaker, "#0")
            Case 2                                          ' メーカー親登録、子登録を有りの時
                Dim lngMakerOyacd As Integer
                lngMakerOyacd = FncMaker_Oyacd_Get(gobjJAN管理.mintMaker)
                If lngMakerOyacd <> 0 Then
                    txtメーカー.Text = Format$(lngMakerOyacd, "0")
                End If

        End Select

        ' 処理区分別 画面表示制御
        Call sub処理区分画面設定()

        ' ファンクション
        Fkey(1) = False
        ' Unlike the found case, F4, F7, F8 and F明細変更 are all disabled for a new record.
        Fkey(3) = True
        Fkey(4) = False
        Fkey(5) = False
        Fkey(6) = False
        Fkey(7) = False
        Fkey(8) = False
        Fkey(9) = False
        Fkey(F検索) = False
        Fkey(F実行) = True
        Fkey(F明細変更) = False

        Fkey(F担当) = False
        Fkey(F設定) = False

        ' 新規モード時
        Fkey(F店ｺﾋﾟｰ) = False
        Fkey(F店削除) = False
        Call subFkey_Function()

        'フッターメッセージ表示
        CntFP.mcntFPstrMsg = ""
        CntFP.cntsubFP_Disp(5)

        ' 商品コード読込後
        mblnChk_Cancel = True
        ' Same locking and focus sequence as the found case, with each step guarded by
        ' mblnChk_Cancel.
        txt店舗.Enabled = False
        mblnChk_Cancel = True
        txt商品.Enabled = False

        txt商品.SelectionLength = 0
        Tab商品.Enabled = True
        Tab商品.SelectedIndex = 0
        mblnChk_Cancel = True
        Tab商品.Focus()

        mblnChk_Cancel = True
        txtサブ商品.Focus()

    End Sub
    Private Sub txt商品名_LostFocus(sender As Object, e As System.EventArgs) Handles txt商品名.LostFocus

        ' Copies the name into the name fields of the other tab pages, so each page shows the
        ' current name.
        txt商品名発注.Text = txt商品名.Text
        txt商品名セット物.Text = txt商品名.Text
        txt商品名その他.Text = txt商品名.Text
        txt商品名売価.Text = txt商品名.Text

    End Sub

    Private Sub txtクラス_LostFocus(sender As Object, e As System.EventArgs) Handles txtクラス.LostFocus

        Dim intCode As Integer
        Dim strName As String

        mblnERR_On = False

        ' A code of 0 means no class and clears the label. A nonzero code for which
        ' fncGetClassName returns no name is refused and focus returns. The "###0" format
        ' normalises the text, so "007" becomes "7".
        If mblnChk_Cancel = False And txtクラス.NnsErrValue = False Then

            intCode = Val(txtクラス.Text)

            txtクラス.Text = Format$(intCode, "###0")
            strName = fncGetClassName(intCode)

            If strName = vbNullString Then

                If intCode <> 0 Then

                    lblクラス名.Text = "クラス未登録"
                    mblnChk_Cancel = True
                    txtクラス.Focus()
                    mblnERR_On = True

                Else
                    lblクラス名.Text = vbNullString

                End If

            Else
                lblクラス名.Text = Trim$(strName)

            End If

        End If

        mblnEnd = True
        ' Clearing the flag here, after any refocus, means the guard raised for the Focus call
        ' only covers the LostFocus events fired during this handler.
        mblnChk_Cancel = False

    End Sub
    Private Sub txt部門_LostFocus(sender As Object, e As System.EventArgs) Handles txt部門.LostFocus

        Dim intCode As Integer
        Dim strName As String
        Dim intTAX(2) As Integer

        mblnERR_On = False

        ' Validation runs only when gintMultiTax is 0 or 1; any other value skips it. Unlike the
        ' class field, code 0 gets no exemption: an empty name from fncGetBumonName is always an
        ' error.
        Select Case gintMultiTax
            Case 0

                If mblnChk_Cancel = False And txt部門.NnsErrValue = False Then

                    intCode = Val(txt部門.Text)

                    txt部門.Text = Format$(intCode, "###0")

                    strName = fncGetBumonName(intCode)

                    If strName = vbNullString Then
                        lbl部門名.Text = "部門未登録"
                        mblnChk_Cancel = True
                        txt部門.Focus()
                        mblnERR_On = True
                    Else
                        ' The department name is copied to the department field of every tab page.
                        lbl部門名.Text = Trim$(strName)
                        txt部門名発注.Text = Trim$(strName)
                        txt部門名セット物.Text = Trim$(strName)
                        txt部門名その他.Text = Trim$(strName)
                        txt部門名売価.Text = Trim$(strName)
                    End If

                End If

            ' With gintMultiTax 1 the check is the same, but a found department also calls
            ' subBUMON_New_IN_Main with its code.
            Case 1

                If mblnChk_Cancel = False And txt部門.NnsErrValue = False Then

                    intCode = Val(txt部門.Text)

                    txt部門.Text = Format$(intCode, "###0")

                    strName = fncGetBumonName(intCode)

                    If strName = vbNullString Then
                        lbl部門名.Text = "部門未登録"
                        mblnChk_Cancel = True
                        txt部門.Focus()
                        mblnERR_On = True
                    Else
                        lbl部門名.Text = Trim$(strName)
                        txt部門名発注.Text = Trim$(strName)
                        txt部門名セット物.Text = Trim$(strName)
                        txt部門名その他.Text = Trim$(strName)
                        txt部門名売価.Text = Trim$(strName)

                        ' １品別税率設定がある場合に部門テーブルから表示
                        Call subBUMON_New_IN_Main(intCode)

                    End If

                End If

        End Select

        mblnEnd = True
        mblnChk_Cancel = False

    End Sub
    Private Sub txtメーカー_LostFocus(sender As Object, e As System.EventArgs) Handles txtメーカー.LostFocus

        Dim intCode As Integer
        Dim strName As String

        mblnERR_On = False

        ' Cleared on every pass; it is set True only when an unknown maker is to be registered
        ' from this screen.
        gblnMaker_write = False

        If mblnChk_Cancel = False And txtメーカー.NnsErrValue = False Then

            intCode = Val(txtメーカー.Text)

            txtメーカー.Text = Format$(intCode, "########0")

            strName = fncGetMakerName(intCode)

            If strName = vbNullString Then

                If intCode <> 0 Then
                    ' In registration mode 1 or update mode 2, an unknown nonzero maker is not an
                    ' error: the name field is opened for a new maker name and gblnMaker_write is
                    ' set. In any other mode the code is refused.
                    If mint処理区分 = 1 _
                    Or mint処理区分 = 2 Then
                        txtメーカー名.Text = ""
                        txtメーカー名.Enabled = True
                        txtメーカー名.BackColor = Color.White
                        mblnChk_Cancel = False
                        txtメーカー名.Focus()
                        ' Focus moves forward to the name field with mblnERR_On kept False, so
                        ' this path counts as a success.
                        mblnERR_On = False
                        gblnMaker_write = True
                    Else
                        txtメーカー名.Text = "メーカー未登録"
                        mblnChk_Cancel = True
                        txtメーカー.Focus()
                        mblnERR_On = True
                    End If
                Else
                    txtメーカー名.Text = vbNullString
                End If

            Else
                ' A known maker refreshes the product image, shows the name read-only and moves
                ' focus to the next tab stop, wrapping at the end.
                Sub商品画像表示()

                txtメーカー名.Text = Trim$(strName)
                txtメーカー名.Enabled = False
                SelectNextControl(txtメーカー, True, True, True, True)

            End If

        End If

        mblnEnd = True
        mblnChk_Cancel = False

    End Sub
    Private Sub txtミックスマッチ_LostFocus(sender As Object, e As System.EventArgs) Handles txtミックスマッチ.LostFocus

        Dim intCode As Integer
        Dim strName As String

        mblnERR_On = False

        ' Same rule as the class field: 0 clears the name, and a nonzero code with no name is
        ' refused.
        If mblnChk_Cancel = False And txtミックスマッチ.NnsErrValue = False Then

            intCode = Val(txtミックスマッチ.Text)

            txtミックスマッチ.Text = Format$(intCode, "##0")

            strName = fncGetMixName(intCode)

            If strName = vbNullString Then

                If intCode <> 0 Then
                    lblミックスマッチ名.Text = "ミックスマッチ未登録"
                    mblnChk_Cancel = True
                    txtミックスマッチ.Focus()
                    mblnERR_On = True
                Else
                    lblミックスマッチ名.Text = vbNullString

                End If

            Else
                lblミックスマッチ名.Text = Trim$(strName)

            End If
        End If

        mblnEnd = True
        mblnChk_Cancel = False

    End Sub
    Private Sub txt酒級_LostFocus(sender As Object, e As System.EventArgs) Handles txt酒級.LostFocus

        Dim intCode As Integer
        Dim strName As String

        mblnERR_On = False

        If mblnChk_Cancel = False And txt酒級.NnsErrValue = False Then

            intCode = Val(txt酒級.Text)

            txt酒級.Text = Format$(intCode, "#0")

            ' fncGetSName gets F変更履歴 as its first argument here, and F明細変更 in the unit field. The
            ' name is shown only for a nonzero code, so 0 always leaves the label blank even if a
            ' name comes back.
            strName = fncGetSName(F変更履歴, intCode)

            If strName = vbNullString Then

                If intCode <> 0 Then
                    lbl酒級名.Text = "酒級未登録"
                    mblnChk_Cancel = True
                    txt酒級.Focus()
                    mblnERR_On = True
                Else
                    lbl酒級名.Text = vbNullString

                End If
            Else
                If intCode = 0 Then
                    lbl酒級名.Text = vbNullString
                Else
                    lbl酒級名.Text = Trim$(strName)
                End If

            End If
        End If

        mblnEnd = True
        mblnChk_Cancel = False

    End Sub
    Private Sub txt単位_LostFocus(sender As Object, e As System.EventArgs) Handles txt単位.LostFocus

        Dim intCode As Integer
        Dim strName As String

        mblnERR_On = False

        If mblnChk_Cancel = False And txt単位.NnsErrValue = False Then

            intCode = Val(txt単位.Text)

            txt単位.Text = Format$(intCode, "#0")

            ' Same checks as the grade field above, with F明細変更 passed as the first argument.
            strName = fncGetSName(F明細変更, intCode)

            If strName = vbNullString Then
                If intCode = 0 Then
                    lbl単位名.Text = vbNullString
                Else
                    lbl単位名.Text = "単位未登録"
                    mblnChk_Cancel = True
                    txt単位.Focus()
                    mblnERR_On = True
                End If
            Else
                If intCode = 0 Then
                    lbl単位名.Text = vbNullString
                Else
                    lbl単位名.Text = Trim$(strName)
                End If

            End If
        End If

        mblnEnd = True
        mblnChk_Cancel = False

    End Sub
    Private Sub txt担当者_LostFocus(sender As Object, e As System.EventArgs) Handles txt担当者.LostFocus

        Dim lngCode As Long
        Dim strName As String

        mblnERR_On = False

        If mblnChk_Cancel = False And txt担当者.NnsErrValue = False Then

            lngCode = Val(txt担当者.Text)

            txt担当者.Text = Format$(lngCode, "####0")

            ' Code 0 clears the name, and a nonzero code with no name is refused.
            strName = fncGetTantoName(lngCode)

            If strName = vbNullString Then

                If lngCode = 0 Then
                    lbl担当者名.Text = vbNullString
                Else
                    lbl担当者名.Text = "担当者未登録"
                    mblnChk_Cancel = True
                    txt担当者.Focus()
                    mblnERR_On = True
                End If

            Else
                lbl担当者名.Text = Trim$(strName)

            End If
        End If

        mblnEnd = True
        mblnChk_Cancel = False

    End Sub
    ''' <summary>
    ''' The six supplier handlers share one pattern. Code 0 clears the name, and an unknown nonzero
    ''' code is refused. A found supplier fills the name box and calls SubEOSCD_AutoGet with its
    ''' slot number. The plain and _0 fields of a slot pass the same number, so txt仕入先1 and
    ''' txt仕入先1_0 both pass 1.
    ''' </summary>
    Private Sub txt仕入先１_LostFocus(sender As Object, e As System.EventArgs) Handles txt仕入先1.LostFocus

        Dim lngCode As Integer
        Dim strName As String

        mblnERR_On = False

        If mblnChk_Cancel = False And txt仕入先1.NnsErrValue = False Then

            lngCode = Val(txt仕入先1.Text)

            txt仕入先1.Text = Format$(lngCode, "#####0")

            strName = fncGetSiireName(lngCode)

            If strName = vbNullString Then

                If lngCode = 0 Then
                    txt仕入先名1.Text = vbNullString
                Else
                    txt仕入先名1.Text = "仕入先未登録"
                    mblnChk_Cancel = True
                    txt仕入先1.Focus()
                    mblnERR_On = True
                End If
            Else
                txt仕入先名1.Text = Trim$(strName)
                ' Called only after the supplier name is found, so a zero or unknown code never
                ' reaches SubEOSCD_AutoGet.
                SubEOSCD_AutoGet(1, lngCode)
            End If
        End If

        mblnEnd = True
        mblnChk_Cancel = False
    End Sub
    Private Sub txt仕入先１_0_LostFocus(sender As Object, e As System.EventArgs) Handles txt仕入先1_0.LostFocus

        Dim lngCode As Integer
        Dim strName As String

        mblnERR_On = False

        If mblnChk_Cancel = False And txt仕入先1_0.NnsErrValue = False Then

            lngCode = Val(txt仕入先1_0.Text)

            txt仕入先1_0.Text = Format$(lngCode, "#####0")

            strName = fncGetSiireName(lngCode)

            If strName = vbNullString Then

                If lngCode = 0 Then
                    txt仕入先名1_0.Text = vbNullString
                Else
                    txt仕入先名1_0.Text = "仕入先未登録"
                    mblnChk_Cancel = True
                    txt仕入先1_0.Focus()
                    mblnERR_On = True
                End If
            Else
                txt仕入先名1_0.Text = Trim$(strName)
                ' Slot 1 again, the same as txt仕入先1.
                SubEOSCD_AutoGet(1, lngCode)
            End If
        End If

        mblnEnd = True
        mblnChk_Cancel = False
    End Sub
    Private Sub txt仕入先２_LostFocus(sender As Object, e As System.EventArgs) Handles txt仕入先2.LostFocus

        Dim lngCode As Integer
        Dim strName As String

        mblnERR_On = False

        If mblnChk_Cancel = False And txt仕入先2.NnsErrValue = False Then

            lngCode = Val(txt仕入先2.Text)

            txt仕入先2.Text = Format$(lngCode, "#####0")

            strName = fncGetSiireName(lngCode)

            If strName = vbNullString Then

                If lngCode = 0 Then
                    txt仕入先名2.Text = vbNullString
                Else
                    txt仕入先名2.Text = "仕入先未登録"
                    mblnChk_Cancel = True
                    txt仕入先2.Focus()
                    mblnERR_On = True
                End If
            Else
                txt仕入先名2.Text = Trim$(strName)
                ' Slot 2, shared with txt仕入先2_0.
                SubEOSCD_AutoGet(2, lngCode)
            End If

        End If

        mblnEnd = True
        mblnChk_Cancel = False

    End Sub
    Private Sub txt仕入先２_0_LostFocus(sender As Object, e As System.EventArgs) Handles txt仕入先2_0.LostFocus

        Dim lngCode As Integer
        Dim strName As String

        mblnERR_On = False

        If mblnChk_Cancel = False And txt仕入先2_0.NnsErrValue = False Then

            lngCode = Val(txt仕入先2_0.Text)

            txt仕入先2_0.Text = Format$(lngCode, "#####0")

            strName = fncGetSiireName(lngCode)

            If strName = vbNullString Then

                If lngCode = 0 Then
                    txt仕入先名2_0.Text = vbNullString
                Else
                    txt仕入先名2_0.Text = "仕入先未登録"
                    mblnChk_Cancel = True
                    txt仕入先2_0.Focus()
                    mblnERR_On = True
                End If
            Else
                txt仕入先名2_0.Text = Trim$(strName)
                ' Slot 2, the same as txt仕入先2.
                SubEOSCD_AutoGet(2, lngCode)
            End If

        End If

        mblnEnd = True
        mblnChk_Cancel = False

    End Sub
    Private Sub txt仕入先３_LostFocus(sender As Object, e As System.EventArgs) Handles txt仕入先3.LostFocus

        Dim lngCode As Integer
        Dim strName As String

        mblnERR_On = False

        If mblnChk_Cancel = False And txt仕入先3.NnsErrValue = False Then

            lngCode = Val(txt仕入先3.Text)

            txt仕入先3.Text = Format$(lngCode, "#####0")

            strName = fncGetSiireName(lngCode)

            If strName = vbNullString Then

                If lngCode = 0 Then
                    txt仕入先名3.Text = vbNullString
                Else
                    txt仕入先名3.Text = "仕入先未登録"
                    mblnChk_Cancel = True
                    txt仕入先3.Focus()
                    mblnERR_On = True
                End If
            Else
                txt仕入先名3.Text = Trim$(strName)
                ' Slot 3, shared with txt仕入先3_0.
                SubEOSCD_AutoGet(3, lngCode)
            End If

        End If

        mblnEnd = True
        mblnChk_Cancel = False
    End Sub
    Private Sub txt仕入先３_0_LostFocus(sender As Object, e As System.EventArgs) Handles txt仕入先3_0.LostFocus

        Dim lngCode As Integer
        Dim strName As String

        mblnERR_On = False

        If mblnChk_Cancel = False And txt仕入先3_0.NnsErrValue = False Then

            lngCode = Val(txt仕入先3_0.Text)

            txt仕入先3_0.Text = Format$(lngCode, "#####0")

            strName = fncGetSiireName(lngCode)

            If strName = vbNullString Then

                If lngCode = 0 Then
                    txt仕入先名3_0.Text = vbNullString
                Else
                    txt仕入先名3_0.Text = "仕入先未登録"
                    mblnChk_Cancel = True
                    txt仕入先3_0.Focus()
                    mblnERR_On = True
                End If
            Else
                txt仕入先名3_0.Text = Trim$(strName)
                ' Slot 3, the same as txt仕入先3.
                SubEOSCD_AutoGet(3, lngCode)
            End If
        End If

        ' As in every validating handler, the flags are reset here on both the success and the
        ' error path.
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub
End Class
