' Drives the entry logic of a set-product form. Lost-focus handlers look up names for code boxes
' and fill a tax-inclusive cost, and the Mrsセット物一覧 grid handlers check component product codes,
' load their names and prices, and keep the quantity, cost and price totals current. A code typed
' or picked in the grid passes through FncJAN_My_Check, FncJAN_Check, FncSYOHN_Mrs_Check and
' FncSYOHN_Get in that order, stopping at the first failure. On success glngSetJan records the
' code per row, and gintNextRow and gintNextCell are set for CellEnter, which uses them to move
' the cursor. The flags mblnChk_Cancel, mblnERR_On and mblnEnd are shared by every lost-focus
' handler and the dialogs opened here.
Option Explicit On

Imports GrapeCity.Win.MultiRow
Imports cntFkeyPanel

Imports NnsTextBox.FncSubclass
Imports cls共通処理
Imports cls共通処理.FncCommon
Imports Frm店舗選択
Imports H1299MT

Partial Public Class FrmH1210NE

    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' While True, the code-box lost-focus handlers skip their lookup. It is set before re-focusing
    ''' after an error or before opening a dialog, and each handler sets it back to False on exit.
    ''' </summary>
    Private mblnChk_Cancel As Boolean
    ''' <summary>
    ''' Cleared at the start of each planning-code and exemption handler; set True only when a
    ''' planning code has no registered name.
    ''' </summary>
    Private mblnERR_On As Boolean
    ''' <summary>
    ''' Set True at the end of every lost-focus handler in this file.
    ''' </summary>
    Private mblnEnd As Boolean

    ''' <summary>
    ''' The cost and price boxes suffixed 1_1 and 1_0 hold the product's own values; SubＭrs計算 reads
    ''' the 1_0 pair when gintMultiTax is 0 and the 1_1 pair otherwise.
    ''' </summary>
    Private WithEvents txt税込原価1_1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売価1_1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原単価1_0 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込売単価1_0 As NnsTextBox.NnsTextBox
    ''' <summary>
    ''' Holds the rate text for the cost, for example "10%", which the cost handler strips to a
    ''' number.
    ''' </summary>
    Friend WithEvents lbl税率3_1_原価 As System.Windows.Forms.Label
    Private WithEvents txt税抜原価3_1 As NnsTextBox.NnsTextBox
    Private WithEvents txt税込原価3_1 As NnsTextBox.NnsTextBox

    ''' <summary>
    ''' 税込（抜）原価のロストフォーカス
    ''' </summary>
    Private Sub txt税抜原価1_3_LostFocus(sender As Object, e As System.EventArgs) Handles txt税抜原価3_1.LostFocus

        ' Fills the tax-inclusive cost from the tax-exclusive cost. It does so only while the
        ' inclusive box is still zero, so a value already typed or set there is never replaced.
        Dim objTAX As cls共通.mclsTAX = New cls共通.mclsTAX
        Dim decMoney As Decimal
        Dim decTax As Decimal
        Dim decTAXRATE As Decimal

        ' Commas are stripped before Val, so "1,234.50" gives 1234.5; text that does not start
        ' with a number gives 0.
        decMoney = Val(Replace(Me.txt税抜原価3_1.Text, ",", ""))    '商品マスタより取得した税抜原価
        ' Both commas and the percent sign are removed, so "10%" becomes 10; CDec throws if what
        ' remains is not numeric.
        decTAXRATE = CDec(Me.lbl税率3_1_原価.Text.Replace(",", "").Replace("%", ""))        '税率

        If CDec(Val(Replace(Me.txt税込原価3_1.Text, ",", ""))) <> 0 Then
            '税込原価が入力されている場合は計算しない。
            '　税率が１％などの場合に、課額と原価がずれる場合があるため、このような処理をしている。
            Exit Sub
        End If

        ' With purchase tax class 2 the exclusive text is copied as is, with no rate applied. CInt
        ' throws if the class box does not hold a number.
        If CInt(Me.txt税区分仕入.Text) = 2 Then
            Me.txt税込原価3_1.Text = Me.txt税抜原価3_1.Text
            Exit Sub
        End If

        '-----------------------------------------------------------
        '計算する（税込原価取得）
        '-----------------------------------------------------------
        decTax = objTAX.GetPriceWithTax(decMoney, decTAXRATE, 2, gintHasuu)
        ' Shown with two decimals, for example 1234.5 becomes "1,234.50".
        Me.txt税込原価3_1.Text = Format(decTax, "#,##0.00")

    End Sub

    Private Sub txt品番_LostFocus(sender As Object, e As System.EventArgs) Handles txt品番.LostFocus

        ' The product image is refreshed each time the item number box loses focus, whether or not
        ' its value changed.
        Call Sub商品画像表示()

    End Sub

    ''' <summary>
    ''' Code 0 clears the name label. Any other code is looked up with category 61; if no name comes
    ''' back, the label shows 未登録 and focus returns to the box.
    ''' </summary>
    Private Sub txt企画コード1_LostFocus(sender As Object, e As EventArgs) Handles txt企画コード1.LostFocus

        mblnERR_On = False

        If mblnChk_Cancel = False And txt企画コード1.NnsErrValue = False Then

            ' Val returns a Double that is narrowed to Integer, so "12abc" gives 12.
            Dim intRtn As Integer = Val(txt企画コード1.Text)

            Select Case intRtn
                Case 0
                    lbl企画コード名1.Text = Nothing

                Case Else
                    Dim strGet As String = fncGetSName(61, intRtn).Trim
                    Select Case strGet
                        ' In a VB string Select Case, Nothing also matches an empty string, so an
                        ' empty trimmed lookup result is treated as unregistered.
                        Case Nothing
                            lbl企画コード名1.Text = "未登録"

                            '-------------------------------------
                            '   コードのエントリ処理をもどす
                            '-------------------------------------
                            mblnChk_Cancel = True

                            ' mblnChk_Cancel is set before Focus so that handlers fired while
                            ' focus moves back skip their lookups; the flag is cleared again at
                            ' the end of this handler.
                            txt企画コード1.Focus()
                            mblnERR_On = True

                        Case Else
                            lbl企画コード名1.Text = strGet

                    End Select

            End Select
        End If

        '↓追加 ''#90↓|2016/08/08
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Same flow as the first planning-code handler, with lookup category 62.
    ''' </summary>
    Private Sub txt企画コード2_LostFocus(sender As Object, e As EventArgs) Handles txt企画コード2.LostFocus

        mblnERR_On = False

        If mblnChk_Cancel = False And txt企画コード2.NnsErrValue = False Then

            Dim intRtn As Integer = Val(txt企画コード2.Text)

            Select Case intRtn
                Case 0
                    lbl企画コード名2.Text = Nothing

                Case Else
                    Dim strGet As String = fncGetSName(62, intRtn).Trim
                    Select Case strGet
                        Case Nothing
                            lbl企画コード名2.Text = "未登録"

                            '-------------------------------------
                            '   コードのエントリ処理をもどす
                            '-------------------------------------
                            mblnChk_Cancel = True

                            txt企画コード2.Focus()
                            mblnERR_On = True

                        Case Else
                            lbl企画コード名2.Text = strGet

                    End Select

            End Select
        End If

        '↓追加 ''#90↓|2016/08/08
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Same flow as the first planning-code handler, with lookup category 63.
    ''' </summary>
    Private Sub txt企画コード3_LostFocus(sender As Object, e As EventArgs) Handles txt企画コード3.LostFocus

        mblnERR_On = False

        If mblnChk_Cancel = False And txt企画コード3.NnsErrValue = False Then

            Dim intRtn As Integer = Val(txt企画コード3.Text)

            Select Case intRtn
                Case 0
                    lbl企画コード名3.Text = Nothing

                Case Else
                    Dim strGet As String = fncGetSName(63, intRtn).Trim
                    Select Case strGet
                        Case Nothing
                            lbl企画コード名3.Text = "未登録"

                            '-------------------------------------
                            '   コードのエントリ処理をもどす
                            '-------------------------------------
                            mblnChk_Cancel = True

                            txt企画コード3.Focus()
                            mblnERR_On = True

                        Case Else
                            lbl企画コード名3.Text = strGet

                    End Select

            End Select
        End If

        '↓追加 ''#90↓|2016/08/08
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Same flow as the first planning-code handler, with lookup category 64.
    ''' </summary>
    Private Sub txt企画コード4_LostFocus(sender As Object, e As EventArgs) Handles txt企画コード4.LostFocus

        mblnERR_On = False

        If mblnChk_Cancel = False And txt企画コード4.NnsErrValue = False Then
            Dim intRtn As Integer = Val(txt企画コード4.Text)

            Select Case intRtn
                Case 0
                    lbl企画コード名4.Text = Nothing

                Case Else
                    Dim strGet As String = fncGetSName(64, intRtn).Trim
                    Select Case strGet
                        Case Nothing
                            lbl企画コード名4.Text = "未登録"

                            '-------------------------------------
                            '   コードのエントリ処理をもどす
                            '-------------------------------------
                            mblnChk_Cancel = True

                            txt企画コード4.Focus()
                            mblnERR_On = True

                        Case Else
                            lbl企画コード名4.Text = strGet


                    End Select

            End Select
        End If

        '↓追加 ''#90↓|2016/08/08
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Same flow as the first planning-code handler, with lookup category 65.
    ''' </summary>
    Private Sub txt企画コード5_LostFocus(sender As Object, e As EventArgs) Handles txt企画コード5.LostFocus

        mblnERR_On = False

        If mblnChk_Cancel = False And txt企画コード5.NnsErrValue = False Then

            Dim intRtn As Integer = Val(txt企画コード5.Text)

            Select Case intRtn
                Case 0
                    lbl企画コード名5.Text = Nothing

                Case Else
                    Dim strGet As String = fncGetSName(65, intRtn).Trim
                    Select Case strGet
                        Case Nothing
                            lbl企画コード名5.Text = "未登録"

                            '-------------------------------------
                            '   コードのエントリ処理をもどす
                            '-------------------------------------
                            mblnChk_Cancel = True

                            txt企画コード5.Focus()
                            mblnERR_On = True

                        Case Else
                            lbl企画コード名5.Text = strGet


                    End Select

            End Select
        End If

        '↓追加 ''#90↓|2016/08/08
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Same flow as the first planning-code handler, with lookup category 66.
    ''' </summary>
    Private Sub txt企画コード6_LostFocus(sender As Object, e As EventArgs) Handles txt企画コード6.LostFocus

        mblnERR_On = False

        If mblnChk_Cancel = False And txt企画コード6.NnsErrValue = False Then

            Dim intRtn As Integer = Val(txt企画コード6.Text)

            Select Case intRtn
                Case 0
                    lbl企画コード名6.Text = Nothing

                Case Else
                    Dim strGet As String = fncGetSName(66, intRtn).Trim
                    Select Case strGet
                        Case Nothing
                            lbl企画コード名6.Text = "未登録"

                            '-------------------------------------
                            '   コードのエントリ処理をもどす
                            '-------------------------------------
                            mblnChk_Cancel = True

                            txt企画コード6.Focus()
                            mblnERR_On = True

                        Case Else
                            lbl企画コード名6.Text = strGet
                    End Select

            End Select
        End If

        '↓追加 ''#90↓|2016/08/08
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' A blank box clears the name label. Otherwise the number is normalised and its name looked up
    ''' with category 60; unlike the planning codes there is no 未登録 text and no re-focus.
    ''' </summary>
    Private Sub txt免税区分_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt免税区分.LostFocus

        mblnERR_On = False

        If Trim(txt免税区分.Text) = Nothing Then
            lbl免税区分名.Text = ""
        Else
            If mblnChk_Cancel = False And txt免税区分.NnsErrValue = False Then
                ' Reformatting through Val drops leading zeros and spaces, so " 03" is rewritten
                ' as "3".
                Dim intRtn As Integer = Val(txt免税区分.Text)

                '2015/11/06 #18 追加↓
                txt免税区分.Text = Format(intRtn, "#0")
                '2015/11/06 #18 追加↑

                Dim strGet As String = FncSname_NM_Get(60, intRtn)
                lbl免税区分名.Text = Trim(strGet)
            End If
        End If

        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    Private Sub txt税区分売上_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税区分売上.LostFocus

        ' Only resets the shared flags; no lookup is made for the sales tax class.
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    Private Sub txt税区分仕入_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt税区分仕入.LostFocus

        Select Case Me.txt税区分仕入.Text
            Case "0"
            Case "1"

            Case "2"

        End Select

        ' Only the flag resets act here; the value of this box is read by the tax-exclusive cost
        ' handler, where class 2 skips the tax calculation.
        mblnEnd = True
        mblnChk_Cancel = False

    End Sub

    ''#178 --------------------------------------------- 2015/09/17///
    ''' <param name="intMaker">社内コード</param>
    ''' <returns>親メーカーコード</returns>
    Private Function FncMaker_Oyacd_Get(ByVal intMaker As Integer) As Integer
        '2015/03/31 #1023 ''↓
        FncMaker_Oyacd_Get = 0

        ' Returns the parent code for a maker code: the stored parent when the check passes,
        ' otherwise the code picked in the quick maker dialog, or 0 when the dialog closes without
        ' a pick.
        Dim objMaker As clsMAKER.mclsMAKER = gobjMaker
        objMaker.mintKaisya = gintIni会社
        objMaker.mintCd = intMaker

        '社内コードの存在チェック
        If objMaker.fncMaker_OYACD_Check() = False Then
            ' Set before the modal dialog takes focus, so lost-focus handlers fired by the switch
            ' skip their lookups; this function does not clear it.
            mblnChk_Cancel = True

            Dim objMaker_Quick As FrmMaker_Quick.frmQuickMaker = gobjMaker_Ouick  'Quickメーカー表示
            objMaker_Quick.gintInMaker = intMaker

            objMaker_Quick.ShowDialog()

            If objMaker_Quick.gblnOutFlag = True Then
                ' gblnOutFlag tells whether a maker was picked; only then is gintOutMaker used as
                ' the result.
                FncMaker_Oyacd_Get = objMaker_Quick.gintOutMaker    ''#16 2015/10/31 ↑を追加しないと正常な値が返されない
            Else
                '2015/03/31 #1023 ''↓
                FncMaker_Oyacd_Get = 0
            End If

            objMaker_Quick = Nothing

        Else
            '2015/03/31 #1023 ''↓
            FncMaker_Oyacd_Get = objMaker.mintOyaCd

        End If

        ''2015/03/31 #1023 ''↑
        objMaker = Nothing

    End Function
    '/// -------------------------------------------------------------------------------------------


    ''
    '#268 2015/11/18 追加↓
    ''
    Private Sub Mrsセット物一覧_PreviewKeyDown(sender As Object, e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles Mrsセット物一覧.PreviewKeyDown
        ' The Home key on the 商品コード cell opens the product search. A picked code goes through the
        ' same four checks as CellValidated, and any other key or cell just keeps gintNextCell on
        ' the current column.
        Dim _intRow As Integer
        Dim _intFCol As Integer      '品番IN用No

        Dim _lngSyohnNo As Long

        With Mrsセット物一覧
            _intRow = CType(.CurrentRow, Row).Index ''#16 2015/10/29
            ' The column is captured before the dialog opens so the later +2 offset is counted
            ' from the code column.
            _intFCol = .CurrentCell.CellIndex       '品番カラムインデックス

            If e.KeyCode = Windows.Forms.Keys.Home Then   'ホームキーで商品検索
                If .CurrentCell.Name = "商品コード" Then

                    Dim objSYOHN_SELECT As New frmSYOHN_SELECT.mFrmSYOHN_SELECT
                    With objSYOHN_SELECT
                        .mintInKaisya = gintIni会社
                        .mintInTENPO = Val(txt店舗.Text)
                        .mintSyohnTenpoLock = gintSyohnTenpoLock
                        mbln有効(0) = True
                        .CommDB = gobjCommDB
                        ' Set before the search dialog opens so lost-focus handlers fired by the
                        ' focus change skip their lookups.
                        mblnChk_Cancel = True

                        .mblnMultiSelect = False    '単一選択用パラメータ
                        .ShowDialog()
                        .Dispose()
                    End With

                    If objSYOHN_SELECT.mblnOutFlag = True Then
                        '選択された場合
                        .CurrentCell.Value = Format(objSYOHN_SELECT.mudtOutSYOHN(0).lngCD, "#0")
                        objSYOHN_SELECT = Nothing

                        _lngSyohnNo = Val(Mrsセット物一覧.CurrentCell.Value)
                        If _lngSyohnNo <> 0 Then
                            Dim _intCurrR As Integer

                            _intCurrR = CType(.CurrentRow, Row).Index   ''#16 2015/10/29

                            ' Check order is: not the product itself, valid code, not already in
                            ' another live row, then load. Each failing check shows its own
                            ' message before the cell is reset.
                            If FncJAN_My_Check(_lngSyohnNo) = True Then
                                If FncJAN_Check(_lngSyohnNo) = True Then
                                    If FncSYOHN_Mrs_Check(_lngSyohnNo, _intCurrR) = True Then
                                        If FncSYOHN_Get(_lngSyohnNo, _intCurrR) = True Then
                                            glngSetJan(_intCurrR) = _lngSyohnNo
                                            ' The cursor target is two columns right of the code
                                            ' column, for example column 1 gives 3; CellEnter
                                            ' applies it when the 行 cell is entered.
                                            gintNextCell = _intFCol + 2
                                        Else
                                            ' Resetting to "0" and recording the row makes
                                            ' CellEnter send the cursor back to this row's 商品コード
                                            ' cell.
                                            .CurrentCell.Value = "0"
                                            gintNextRow = _intCurrR
                                            Exit Sub
                                        End If
                                    Else
                                        .CurrentCell.Value = "0"
                                        gintNextRow = _intCurrR
                                        Exit Sub
                                    End If
                                Else
                                    .CurrentCell.Value = "0"
                                    gintNextRow = _intCurrR
                                    Exit Sub
                                End If
                            Else
                                .CurrentCell.Value = "0"
                                gintNextRow = _intCurrR
                                Exit Sub
                            End If

                        End If
                    Else
                        objSYOHN_SELECT = Nothing
                        ' When the search is cancelled, the cursor stays on the current column.
                        gintNextCell = _intFCol 'OUTPUTのきりかえ 
                    End If
                Else
                    gintNextCell = _intFCol 'OUTPUTのきりかえ 
                End If
            Else
                gintNextCell = _intFCol 'OUTPUTのきりかえ 
            End If
        End With
    End Sub

    ''#178 --------------------------------------------- 2015/09/17
    Private Sub Mrsセット物一覧_CellValidated(sender As Object, e As GrapeCity.Win.MultiRow.CellEventArgs) Handles Mrsセット物一覧.CellValidated
        Dim _lngSyohnNo As Long
        Dim _intCurrR As Integer

        With Mrsセット物一覧
            Select Case e.CellName
                Case "商品コード"
                    ' An empty or zero code is left alone, with no checks and no message.
                    _lngSyohnNo = Val(.CurrentCell.Value)
                    If _lngSyohnNo <> 0 Then
                        _intCurrR = CType(.CurrentRow, Row).Index   ''#16 2015/10/29

                        If FncJAN_My_Check(_lngSyohnNo) = True Then
                            If FncJAN_Check(_lngSyohnNo) = True Then
                                If FncSYOHN_Mrs_Check(_lngSyohnNo, _intCurrR) = True Then
                                    If FncSYOHN_Get(_lngSyohnNo, _intCurrR) = True Then
                                        ' On success only the cache is updated; the row's name and
                                        ' prices were already written by FncSYOHN_Get.
                                        glngSetJan(_intCurrR) = _lngSyohnNo
                                    Else
                                        .CurrentCell.Value = "0"
                                        gintNextRow = _intCurrR
                                        Exit Sub
                                    End If
                                Else
                                    .CurrentCell.Value = "0"
                                    gintNextRow = _intCurrR
                                    Exit Sub
                                End If
                            Else
                                .CurrentCell.Value = "0"
                                gintNextRow = _intCurrR
                                Exit Sub
                            End If
                        Else
                            .CurrentCell.Value = "0"
                            gintNextRow = _intCurrR
                            Exit Sub
                        End If

                    End If
                ' Editing quantity, cost or price only recomputes the totals; the values are not
                ' checked here.
                Case "数量"
                    Call SubＭrs計算()
                Case "原単価"
                    Call SubＭrs計算()
                Case "売単価"
                    Call SubＭrs計算()
                Case "削除"
                    ' An empty code cell converts to 0.
                    _lngSyohnNo = CType(Mrsセット物一覧(e.RowIndex, "商品コード").Value, Long)
                    _intCurrR = CType(.CurrentRow, Row).Index
                    ' For a row with no code the next row's 行 number is rewritten as its one-based
                    ' position: with current index 3, row 4 gets "5". The cursor then returns to
                    ' this row's code cell.
                    If _lngSyohnNo = 0 Then
                        If CType(.CurrentRow, Row).Index < .RowCount - 1 Then
                            Mrsセット物一覧(CType(.CurrentRow, Row).Index + 1, "行").Value = Format(CType(.CurrentRow, Row).Index + 2, "#0") ''#17↑ del 2015/09/17
                        End If
                        gintNextRow = CType(.CurrentRow, Row).Index
                    Else
                        ' On the last row a new row is appended, with adding rows allowed only for
                        ' that change. The new row is numbered and the cursor moves to it.
                        If CType(.CurrentRow, Row).Index >= .RowCount - 1 Then
                        '2017/02/06 メーカーコードエラー修正箇所のため追加 ↓
                            .AllowUserToAddRows = True   ''#23追加
                            .RowCount += 1
                            .AllowUserToAddRows = False  ''#23追加
                        '2017/02/06 メーカーコードエラー修正箇所のため追加 ↑
                            Mrsセット物一覧(CType(.CurrentRow, Row).Index + 1, "行").Value = Format(CType(.CurrentRow, Row).Index + 2, "#0") ''#17↑ del 2015/09/17
                            gintNextRow = CType(.CurrentRow, Row).Index + 1
                        ElseIf FncSYOHN_Mrs_Check(_lngSyohnNo, _intCurrR) = True Then
                            '条件に適合している
                            gintNextRow = -1    '何もしない
                        Else
                            Mrsセット物一覧(e.RowIndex, "削除").Value = True
                        End If
                    End If
                    ' Totals are recomputed after every change to 削除, so rows marked deleted drop
                    ' out at once.
                    Call SubＭrs計算()
            End Select
        End With
    End Sub

    Private Sub Mrsセット物一覧_CellEnter(sender As Object, e As GrapeCity.Win.MultiRow.CellEventArgs) Handles Mrsセット物一覧.CellEnter
        With Mrsセット物一覧
            ' Applies the cursor targets left by the other handlers: entering 行 jumps to column
            ' gintNextCell in the current row, and entering 商品コード or 数量 jumps to the code cell of
            ' gintNextRow.
            Select Case e.CellName
                Case "行"
                    If gintNextCell <> -1 Then
                        .CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(CType(.CurrentRow, Row).Index, gintNextCell)   ''#16 2015/10/29
                    End If

                Case "商品コード"
                    If gintNextRow <> -1 Then
                        .CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(gintNextRow, "商品コード")
                    End If
                Case "数量"
                    If gintNextRow <> -1 Then
                        .CurrentCellPosition = New GrapeCity.Win.MultiRow.CellPosition(gintNextRow, "商品コード")
                    End If
            End Select
        End With

        ' gintNextRow is cleared on every cell entry, so a row redirect applies only once;
        ' gintNextCell is not cleared here.
        gintNextRow = -1    '初期化
    End Sub
#Region "Mrsセット物一覧の中の商品コード部の条件チェック"
    '＊側２０ｃのみチェックの場合
    Private Function FncJAN_My_Check(ByVal lngJAN As Long) As Boolean
        ' Rejects a component code equal to the product being edited. CLng throws if txt商品 does
        ' not hold a number.
        FncJAN_My_Check = True  '初期値
        '２０ｃチェック
        If lngJAN = CLng(txt商品.Text) Then
            gobjCommDB.FncGET_MSG(110, 0)
            ' The format pads the code with a space on each side, so 123 is shown as " 123 "
            ' between the message parts.
            MsgBox(gobjCommDB.mstrMsg_1 & Format(lngJAN, " #############0 ") & "自分自身です。", vbOKOnly, "エラー")
            FncJAN_My_Check = False
        End If

    End Function
    '
    Private Function FncJAN_Check(ByVal lngJAN As Long) As Boolean
        FncJAN_Check = True  '初期値
        ' The code is handed to the shared gobjJAN管理 object before its check runs; a failure shows
        ' message 110/34 with the code.
        gobjJAN管理.mlngInJAN = lngJAN
        If gobjJAN管理.fncＪＡＮ_Chk = False Then
            FncJAN_Check = False
            gobjCommDB.FncGET_MSG(110, 34)
            MsgBox(gobjCommDB.mstrMsg_1 & Format(lngJAN, " #############0 ") & gobjCommDB.mstrMsg_2, vbOKOnly, "エラー")
        End If
    End Function
    '
    Private Function FncSYOHN_Mrs_Check(ByVal lngJAN As Long, ByVal intCurrR As Integer) As Boolean
        ' Scans every row except the one being edited, skipping empty codes and rows marked
        ' deleted. With 123 in rows 0 and 2, checking row 2 finds row 0 and returns False; once
        ' row 0 is deleted, row 2 passes.
        Dim _intR As Integer
        Dim _lngSyohnNo As Long
        '
        FncSYOHN_Mrs_Check = True  '初期値
        '
        '文法チェック
        With Mrsセット物一覧
            '''#17 intCurrR ''.CurrentRow.Index →↓
            '
            For _intR = 0 To .RowCount - 1     'ROW
                If _intR <> intCurrR Then       ''#3 2015/08/31
                    _lngSyohnNo = Val(Mrsセット物一覧(_intR, "商品コード").Value)   ''#0 2015/10/29
                    If _lngSyohnNo <> 0 Then
                        If CType(Mrsセット物一覧(_intR, "削除").Value, Boolean) = False Then
                            If lngJAN = _lngSyohnNo Then
                                gobjCommDB.FncGET_MSG(110, 85) 'SET物として1回しか入力できません
                                MsgBox(gobjCommDB.mstrMsg_1 & Format(lngJAN, " #############0 ") & gobjCommDB.mstrMsg_2, vbOKOnly, "エラー")
                                '2015/04/30 #1023 ''↓
                                FncSYOHN_Mrs_Check = False
                                Exit For
                            End If
                        End If
                    End If
                End If
            Next
        End With
    End Function

    '２０Ｃからデータを取得する。
    Private Function FncSYOHN_Get(ByVal lngJAN As Long, ByVal intCurrR As Integer) As Boolean
        ' Loads a product only when its code differs from the one cached for this row. An
        ' unchanged code returns True without touching the row, so edited quantities and prices
        ' are kept.
        FncSYOHN_Get = True 'フラグの初期値

        Dim objSYOHN As New clsSYOHN.mclsSYOHN

        With objSYOHN

            If lngJAN <> glngSetJan(intCurrR) Then
                'DBへ接続
                .mcnnMate = gobjCommDB.mcnnMate
                .mobjcommDB = gobjCommDB
                Call .sub商品_Clear_All()

                .mudtSYOHN(0).mintKAISYA = gintIni会社
                .mudtSYOHN(0).mintTENPO = Val(txt店舗.Text)
                .mudtSYOHN(0).mlngCD = lngJAN

                If objSYOHN.fnc商品_get() = True Then
                    ' A product with a nonzero deletion date is refused: message 110/79 is shown
                    ' and the cell is reset to "0".
                    If .mudtSYOHN(0).mintDELDATE <> 0 Then
                        gobjCommDB.FncGET_MSG(110, 79)
                        MsgBox(gobjCommDB.mstrMsg_1 & Format(objSYOHN.mudtSYOHN(0).mlngCD, " #############0 ") & gobjCommDB.mstrMsg_2, vbOKOnly, "エラー")
                        Mrsセット物一覧.CurrentCell.Value = "0"
                        Return False
                    End If

                    Mrsセット物一覧(intCurrR, "商品名称").Value = .mudtSYOHN(0).mstrNM
                    ' A newly loaded component starts with quantity 1 and the product's stored
                    ' cost and selling unit prices.
                    Mrsセット物一覧(intCurrR, "数量").Value = 1
                    Mrsセット物一覧(intCurrR, "原単価").Value = .mudtSYOHN(0).mdecDKINS
                    Mrsセット物一覧(intCurrR, "売単価").Value = .mudtSYOHN(0).mdecUKINS

                Else
                    ' A code not found in the product data shows message 110/86 and resets the
                    ' cell to "0".
                    gobjCommDB.FncGET_MSG(110, 86)
                    MsgBox(gobjCommDB.mstrMsg_1 & Format(objSYOHN.mudtSYOHN(0).mlngCD, " #############0 ") & gobjCommDB.mstrMsg_2, vbOKOnly, "エラー")
                    Mrsセット物一覧.CurrentCell.Value = "0"
                    '2015/04/30 #1023 ''↓
                    Return False
                End If

            End If

        End With

        objSYOHN = Nothing

    End Function

#End Region

    Private Sub SubＭrs計算()
        Dim deT原価ALL As Decimal
        Dim deT数量T As Decimal
        Dim deT売価T As Decimal
        Dim deT原単価 As Decimal
        Dim deT売単価 As Decimal
        '
        deT数量T = 0
        deT原価ALL = 0
        deT売価T = 0
        '２０Ｃから来る数値を変更
        If gintMultiTax = 0 Then
            Me.lbl商品原価.Text = Format(CType(txt税込原単価1_0.Text, Decimal), "\\#,##0.00")
            Me.lbl商品売価.Text = Format(CType(txt税込売単価1_0.Text, Decimal), "\\#,##0")
        Else
            Me.lbl商品原価.Text = Format(CType(txt税込原価1_1.Text, Decimal), "\\#,##0.00")
            Me.lbl商品売価.Text = Format(CType(txt税込売価1_1.Text, Decimal), "\\#,##0")
        End If

        deT売単価 = CType(Me.lbl商品売価.Text, Decimal)
        deT原単価 = CType(Me.lbl商品原価.Text, Decimal)

        '初期値
        Me.txt数量計.Text = "0"
        Me.txt原価計.Text = "0"
        Me.txt売価計.Text = "0"

        With Mrsセット物一覧
            ' The per-row code cache is rebuilt from the grid, with one entry per row including
            ' deleted rows, so its indices stay in line with row indices.
            ReDim glngSetJan(-1)
            For intloop As Integer = 0 To .RowCount - 1     'ROW
                ReDim Preserve glngSetJan(intloop)
                glngSetJan(intloop) = CType(Mrsセット物一覧(intloop, "商品コード").Value, Long)
                ' Deleted rows are left out of the totals. For example, rows with (qty 2, cost
                ' 100, price 150) and (qty 1, cost 50, price 80) give quantity 3, cost 250 and
                ' price 380.
                If CType(Mrsセット物一覧(intloop, "削除").Value, Boolean) = False Then
                    deT数量T += CType(Mrsセット物一覧(intloop, "数量").Value, Decimal)
                    deT原価ALL += CType(Mrsセット物一覧(intloop, "原単価").Value, Decimal) * CType(Mrsセット物一覧(intloop, "数量").Value, Decimal)
                    deT売価T += CType(Mrsセット物一覧(intloop, "売単価").Value, Decimal) * CType(Mrsセット物一覧(intloop, "数量").Value, Decimal)
                End If
            Next
        End With

        Me.txt数量計.Text = Format(deT数量T, "#,##0")
        Me.txt原価計.Text = Format(deT原価ALL, "\\#,##0.00")
        Me.txt売価計.Text = Format(deT売価T, "\\#,##0")
        ' Differences are component totals minus the product's own values. With product cost 260
        ' and price 400, the example above gives -10 and -20.
        Me.lbl原価差.Text = Format(deT原価ALL - deT原単価, "\\#,##0.00")
        Me.lbl売価差.Text = Format(deT売価T - deT売単価, "\\#,##0")
    End Sub

    ''' <summary>
    ''' When a click leaves the current cell on 削除, the current row's deletion flag is flipped and
    ''' the totals are recomputed.
    ''' </summary>
    Private Sub mrsセット物一覧_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Mrsセット物一覧.MouseClick
        With CType(sender, GrapeCity.Win.MultiRow.GcMultiRow)
            If .CurrentCell.Name = "削除" Then
                If CType(Mrsセット物一覧(CType(.CurrentRow, Row).Index, "削除").Value, Boolean) = False Then
                    Mrsセット物一覧(CType(.CurrentRow, Row).Index, "削除").Value = True
                Else
                    Mrsセット物一覧(CType(.CurrentRow, Row).Index, "削除").Value = False
                End If
                Call SubＭrs計算()
            End If
        End With
    End Sub

    Private Sub Mrs売価_CellParsing(sender As Object, e As GrapeCity.Win.MultiRow.CellParsingEventArgs) Handles Mrs売価.CellParsing
        '下４列のゼロ表示対応  2016/11/17 

        If e.RowIndex < 0 Then Exit Sub

        Dim intCellIndex As Integer = e.CellIndex
        ' In the 売価 grid's Ritu, Ukin and Ukins columns, a cell parsed to no value gets 0, so a
        ' cleared cell shows zero instead of blank; other columns are left as parsed.
        Select Case intCellIndex
            Case Template売価1.Ritu.CellIndex, Template売価1.Ukin.CellIndex, Template売価1.Ukins.CellIndex   ''#164 ADD 2016/08/31

                If e.Value Is Nothing Then
                    e.Value = 0
                End If
            Case Else


        End Select

    End Sub
End Class
