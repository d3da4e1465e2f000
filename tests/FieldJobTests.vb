Imports System.Reflection
Imports System.Text
Imports H1210NE

'******************************************************
'NOTE         : 項目の仕事：離れた時のコード→名称、税込・税抜、定価→売価、顧客売価、
'               マスタ検索（Home・End・F11）、担当者（Shift+F1）、中止（F3）とモード（F5〜F7）
'               商品コードは 4913… を使う
'******************************************************
Public Class FieldJobTests

    ''' <summary>
    ''' Drives the product maintenance form FrmH1210NE through FormHarness as a user would, with one
    ''' field job per test: code-to-name fields, taxed and untaxed price pairs, list price to
    ''' selling and rank prices, customer prices, lookups, the operator change and the modes. Each
    ''' Fact passes its private Sub to SubInProgram. That Sub starts the form with FncStart or
    ''' FncStartWith, works it with SubInput, SubEnter, SubType and SubKey, and ends it with SubEnd
    ''' in a Finally. Dialogs are answered by setting mactDialog, usually to FncPick, and message
    ''' box texts are read from mlstMsg. mencSJIS reads and writes the screen definition file in
    ''' Shift_JIS.
    ''' </summary>
    Private Shared ReadOnly mencSJIS As Encoding = Encoding.GetEncoding("shift_jis")

    '■ 利用者と同じに、かなを一文字ずつ打つ（読みは NnsFurigana で来る）
    Private Shared Sub SubType(ByVal frm As Form, ByVal strName As String, ByVal strText As String)
        Dim txt As TextBox = FncTxt(frm, strName)
        txt.Focus()
        For Each c As Char In strText
            ' OnKeyPress is protected, so it is called by reflection. Raising it before appending
            ' each character gives the form's KeyPress handlers each key in the order of real
            ' typing.
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(txt, {New KeyPressEventArgs(c)})
            txt.Text &= c
        Next
        ' Pumps once after the whole string, so queued handlers run before the caller reads txtカナ.
        SubPump()
    End Sub

    '■ 今の項目に入れて Enter
    Private Shared Sub SubEnter(ByVal frm As Form, ByVal ParamArray strTexts() As String)
        For Each strText As String In strTexts
            ' Writes into whichever field has focus. Each Enter moves focus on, so SubEnter(frm,
            ' "2", "2", "2") fills three consecutive fields.
            frm.ActiveControl.Text = strText
            SubKey(frm, Keys.Enter)
        Next
    End Sub

    Private Shared Function FncLbl(ByVal frm As Form, ByVal strName As String) As String
        ' Searches nested controls and uses the first match; no match throws.
        Return frm.Controls.Find(strName, True)(0).Text
    End Function

    '■ マスタ検索・商品検索：値 strPick の行を選んでＯＫ（パスワード画面には strPick を入れる）
    Private Shared Function FncPick(ByVal f As Form, ByVal strPick As String) As Boolean
        ' A dialog without a grid is taken to be the password dialog.
        Dim grd As DataGridView = FncAll(f).OfType(Of DataGridView).FirstOrDefault()
        If grd Is Nothing Then
            FncAll(f).OfType(Of TextBox).First().Text = strPick
        Else
            ' Matches any cell whose text equals strPick, so an earlier row with that text in
            ' another column would be picked instead. First throws when nothing matches.
            grd.CurrentCell = grd.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells.Cast(Of DataGridViewCell).Any(Function(c) CStr(c.Value) = strPick)).Cells(0)
        End If
        f.AcceptButton.PerformClick()
        ' Returning True tells FormHarness's tick handler the dialog was handled, so it does not
        ' cancel it.
        Return True
    End Function

    '■ 画面を出す間だけ、設定（SYSTM の MULTI_TAX・画面定義の項目レベル）を変える
    Private Shared Function FncStartWith(ByVal intMultiTax As Integer, ByVal ParamArray intLevel9() As Integer) As FrmH1210NE
        Dim strDef As String = Path.Combine(mstrPATH, "INI", "H1210NE_商品マスタメンテ.xml")
        ' The original bytes are kept so the Finally can restore the file exactly, without a
        ' second Shift_JIS round trip.
        Dim bytDef As Byte() = File.ReadAllBytes(strDef)
        Dim strNew As String = mencSJIS.GetString(bytDef)
        For Each i As Integer In intLevel9
            ' Each field number is written with three digits: for 97, ",0000,097," becomes
            ' ",0009,097,". Numbers not found at level 0000 are left alone.
            strNew = strNew.Replace(",0000," & i.ToString("000") & ",", ",0009," & i.ToString("000") & ",")
        Next
        File.WriteAllBytes(strDef, mencSJIS.GetBytes(strNew))
        ' MULTI_TAX for company 1 is set before FncStart, so the form reads it while loading.
        FncExec("UPDATE SYSTM SET MULTI_TAX = " & intMultiTax & " WHERE KAISYA = 1")
        Try
            Return FncStart()
        Finally
            FncExec("UPDATE SYSTM SET MULTI_TAX = 0 WHERE KAISYA = 1")
            File.WriteAllBytes(strDef, bytDef)
        End Try
    End Function

    '■ 新規：店舗 1 に商品を出す（同じコードの行は先に消す）
    Private Shared Sub SubNew(ByVal frm As Form, ByVal lngJAN As Long)
        ' The code is deleted in every store of company 1, so new mode finds no existing row.
        FncExec("DELETE FROM SYOHN WHERE KAISYA = 1 AND CD = " & lngJAN)
        SubKey(frm, Keys.F6)
        SubInput(frm, "txt店舗", "1")
        SubInput(frm, "txt商品", lngJAN.ToString())
    End Sub

    <Fact>
    Public Sub NewProduct_CodesShowTheirNames_UnknownKeepsTheFocus_SupplierFillsItsEosCode_KanaFollowsTheName()
        SubInProgram(Me, AddressOf SubNames)
    End Sub

    Private Sub SubNames()
        Dim frm As FrmH1210NE = FncStart()
        Try
            SubNew(frm, 4913000000016)
            SubType(frm, "txt商品名", "やまちゃ")
            ' Typing the kana into the name fills txtカナ with the half-width reading.
            Assert.Equal("ﾔﾏﾁｬ", FncTxt(frm, "txtカナ").Text)

            ' Class 9 is not registered: the label shows the not-registered text and focus stays
            ' on the class field.
            SubInput(frm, "txtクラス", "9")
            Assert.Equal("クラス未登録", FncLbl(frm, "lblクラス名"))
            Assert.Same(FncTxt(frm, "txtクラス"), frm.ActiveControl)
            ' The three values go to class, department and maker in the order Enter moves focus;
            ' maker 2 brings its name into txtメーカー名.
            SubEnter(frm, "2", "2", "2")
            Assert.Equal(("加工食品", "日用品"), (FncLbl(frm, "lblクラス名"), FncLbl(frm, "lbl部門名")))
            Assert.Equal(("2", "サンプル製菓"), (FncTxt(frm, "txtメーカー").Text, FncTxt(frm, "txtメーカー名").Text))
            ' 定価を離れると売価へ
            SubEnter(frm, "0")

            ' 新規では仕入先が EOS コード（商品コードの下 6 桁＋00）も入れる
            SubInput(frm, "txt仕入先1_0", "3")
            ' For product 4913000000016 the last six digits 000016 plus 00 give 00001600, shown as
            ' 1600.
            Assert.Equal(("北海酒販", "1600"), (FncTxt(frm, "txt仕入先名1_0").Text, FncTxt(frm, "txt仕入単品CD1_0").Text))
            SubInput(frm, "txt季節番号", "4")
            Assert.Equal("冬", FncLbl(frm, "lbl季節名"))
            SubInput(frm, "txt免税区分", "2")
            Assert.Equal("一般物品", FncLbl(frm, "lbl免税区分名"))
            ' Operator 7 is not registered, so its label shows the not-registered text.
            SubInput(frm, "txt担当者", "7")
            Assert.Equal("担当者未登録", FncLbl(frm, "lbl担当者名"))
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub NewProduct_DepartmentSetsTheRate_ListPriceSetsMainAndRankPrices_PairsFill_TaxFreeCopies()
        SubInProgram(Me, AddressOf SubPrices)
    End Sub

    Private Sub SubPrices()
        Dim frm As FrmH1210NE = FncStart()
        Try
            SubNew(frm, 4913000000023)
            SubInput(frm, "txt部門", "2")
            SubEnter(frm, "2")
            Assert.Equal("日用品", FncLbl(frm, "lbl部門名"))
            ' Department 2 sets the module-wide tax rate to 10 and the rounding setting to 1,
            ' which the price calculations below use.
            Assert.Equal((10D, 1), (ModH1210NE_Main.gdecTax, ModH1210NE_Main.gintHasuu))

            ' 定価 → 売価（税抜は SNAME 40 の 1 番 80%、税込は税抜から）と売価ランク
            SubEnter(frm, "1000")
            ' List price 1000 at 80% gives 800 untaxed, and 800 × 1.10 = 880 taxed. Focus then
            ' rests on the taxed price.
            Assert.Equal(("800", "880"), (FncTxt(frm, "txt税抜売単価1_0").Text, FncTxt(frm, "txt税込売単価1_0").Text))
            Assert.Same(FncTxt(frm, "txt税込売単価1_0"), frm.ActiveControl)
            Dim grd As GrapeCity.Win.MultiRow.GcMultiRow = DirectCast(frm.Controls.Find("Mrs売価", True)(0), GrapeCity.Win.MultiRow.GcMultiRow)
            ' The rank-price grid gets one value per row, 800, 750 and 700, all from the list
            ' price.
            Assert.Equal({800D, 750D, 700D}, Enumerable.Range(0, grd.RowCount).Select(Function(i) CDec(grd(i, "Ukin").Value)))

            ' 原価：税込から税抜（小数 2 桁）
            SubInput(frm, "txt税込原単価1_0", "66")
            ' 66 ÷ 1.10 = 60, shown with two decimals because it is a cost.
            Assert.Equal("60.00", FncTxt(frm, "txt税抜原単価1_0").Text)

            ' 非課税（税区分 2）はそのまま写す
            SubInput(frm, "txt税区分売上", "2")
            SubInput(frm, "txt税込特売価_0", "500")
            ' With sales tax class 2, the taxed special price 500 is copied unchanged to the
            ' untaxed box.
            Assert.Equal("500", FncTxt(frm, "txt税抜特売価_0").Text)
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub MultiTax_DepartmentSetsTheClasses_PairsFillAtEachRate_PromptsFromTheDefinition_LastFieldMovesOn()
        SubInProgram(Me, AddressOf SubMultiTax)
    End Sub

    Private Sub SubMultiTax()
        ' MULTI_TAX 1 gives each price line its own tax class.
        Dim frm As FrmH1210NE = FncStartWith(1)
        Try
            SubNew(frm, 4913000000030)
            ' 部門 1：売価 軽減 8%・売価２ 標準 10%・原価 軽減 8%
            SubInput(frm, "txt部門", "1")
            Assert.Equal(("2", "8%", "1", "10%"), (FncTxt(frm, "txt税分類1_1_売価").Text, FncLbl(frm, "lbl税率1_1_売価"), FncTxt(frm, "txt税分類1_2_売価").Text, FncLbl(frm, "lbl税率1_2_売価")))
            ' メーカー・定価（離れると売価へ）・税込売価
            SubEnter(frm, "2", "0", "")
            Assert.Same(FncTxt(frm, "txt税抜売価1_1"), frm.ActiveControl)
            Assert.StartsWith("売上単価(税抜き)を設定してください。", frm.CntFP.mcntFPstrMsg)
            SubEnter(frm, "100")
            Assert.Equal(("108", "100", "110"), (FncTxt(frm, "txt税込売価1_1").Text, FncTxt(frm, "txt税抜売価1_2").Text, FncTxt(frm, "txt税込売価1_2").Text))
            SubInput(frm, "txt税込原価1_1", "216")
            ' Cost 216 ÷ 1.08 = 200, with two decimals.
            Assert.Equal("200.00", FncTxt(frm, "txt税抜原価1_1").Text)

            ' 価格設定タブの仕入先２：分類は１行目のまま
            Assert.Equal("8%", FncLbl(frm, "lbl税率2_1_売価"))

            ' メインの最後の項目（税抜原価）を離れると次のタブ（売価タブ制御あり：売価）へ
            Dim tab As TabControl = DirectCast(frm.Controls.Find("Tab商品", True)(0), TabControl)
            ' Enter on the last main field, the untaxed cost, moves focus to the next tab.
            SubKey(frm, Keys.Enter)
            Assert.Equal("Tab売価", tab.SelectedTab.Name)
            tab.SelectedTab = tab.TabPages.Cast(Of TabPage).First(Function(t) t.Name = "Tab価格設定")
            SubInput(frm, "txt税込売価2_1", "216")
            ' The same 216 on the pricing tab gives 200 with no decimals, as a price rather than a
            ' cost.
            Assert.Equal("200", FncTxt(frm, "txt税抜売価2_1").Text)
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub CustomerPrices_EachBoxFillsItsBlankPartner()
        SubInProgram(Me, AddressOf SubCustomer)
    End Sub

    Private Sub SubCustomer()
        ' Enumerable.Range(97, 20) gives field numbers 97 to 116, all moved to level 0009 for this
        ' start; tax is single-rate.
        Dim frm As FrmH1210NE = FncStartWith(0, Enumerable.Range(97, 20).ToArray())
        Try
            SubNew(frm, 4913000000047)
            SubInput(frm, "txt部門", "2")
            SubEnter(frm, "2", "0")
            Dim tab As TabControl = DirectCast(frm.Controls.Find("Tab商品", True)(0), TabControl)
            tab.SelectedTab = tab.TabPages.Cast(Of TabPage).First(Function(t) t.Name = "Tab顧客売価")
            SubInput(frm, "txt顧客売価1", "1000")
            ' 1000 untaxed gives 1100 taxed at department 2's 10%, shown with a thousands
            ' separator.
            Assert.Equal("1,100", FncTxt(frm, "txt顧客売価1S").Text)
            SubInput(frm, "txt顧客売価2S", "550")
            ' Filling only the taxed box works the other way: 550 ÷ 1.10 = 500.
            Assert.Equal("500", FncTxt(frm, "txt顧客売価2").Text)
            ' 入れなかった顧客売価は 0 のまま F12 で登録される
            SubKey(frm, Keys.F12)
            ' The row holds both pairs as entered or derived, and 0.00 for the untouched HUKIN3
            ' and HUKIN10S.
            Assert.Equal("1000.00 1100.00 500.00 550.00 0.00 0.00", FncScalar("SELECT CONCAT_WS(' ', HUKIN1, HUKIN1S, HUKIN2, HUKIN2S, HUKIN3, HUKIN10S) FROM SYOHN WHERE KAISYA = 1 AND TENPO = 1 AND CD = 4913000000047"))
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Lookups_HomeOnTheMakerReturnsThePick_EndDrillsTheDepartment_F11LoadsTheFoundProduct()
        SubInProgram(Me, AddressOf SubLookups)
    End Sub

    Private Sub SubLookups()
        Dim frm As FrmH1210NE = FncStart()
        Try
            SubNew(frm, 4913000000054)
            Dim strPick As String = ""
            ' The lambda captures the variable strPick, not its value, so each assignment before a
            ' key press decides the answer to the dialog that key opens.
            mactDialog = Function(f) FncPick(f, strPick)
            ' End：部門が空なら分類を選び、その分類の部門を選ぶ
            FncTxt(frm, "txt部門").Focus()
            ' Pumping lets the focus change take effect before End is sent to the active control.
            SubPump()
            strPick = "3"
            ' With the department empty, End opens a classification lookup and then a department
            ' lookup; FncPick answers both with "3".
            SubKey(frm, Keys.End)
            Assert.Equal(("3", "酒類"), (FncTxt(frm, "txt部門").Text, FncLbl(frm, "lbl部門名")))
            Assert.Same(FncTxt(frm, "txtメーカー"), frm.ActiveControl)
            strPick = "4901234"
            ' Home opens the maker lookup, and maker 4901234 is returned with its name.
            SubKey(frm, Keys.Home)
            Assert.Equal(("4901234", "サンプル製菓（ＪＡＮ）"), (FncTxt(frm, "txtメーカー").Text, FncTxt(frm, "txtメーカー名").Text))

            ' F3 leaves the new product (SubModes shows it clears the product) before the store is
            ' entered for a search.
            SubKey(frm, Keys.F3)
            SubInput(frm, "txt店舗", "1")
            strPick = "4900000000030"
            ' F11 opens the product search, and the picked existing product is loaded, so the mode
            ' becomes 変更.
            SubKey(frm, Keys.F11)
            Assert.Equal(("4900000000030", "天然水　２Ｌ", "変更"), (FncTxt(frm, "txt商品").Text, FncTxt(frm, "txt商品名").Text, frm.lbl処理区分.Text))
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Search_F11FromTheStoreAtTheStart_LoadsThePick()
        SubInProgram(Me, AddressOf SubSearchAtStart)
    End Sub

    Private Sub SubSearchAtStart()
        Dim frm As FrmH1210NE = FncStart()
        Try
            ' SubActivate makes the form the X input target before the first key, since no field
            ' has been entered yet.
            SubActivate(frm)
            mactDialog = Function(f) FncPick(f, "4900000000023")
            ' F11 at start, from the store field, searches and loads the picked product in change
            ' mode.
            SubKey(frm, Keys.F11)
            Assert.Equal(("4900000000023", "烏龍茶　５００ｍｌ", "変更"), (FncTxt(frm, "txt商品").Text, FncTxt(frm, "txt商品名").Text, frm.lbl処理区分.Text))
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Operator_ZeroAtStartForcesTheLookup_ShiftF1RefusesAWrongPassword_ThenChangesTheOperator()
        SubInProgram(Me, AddressOf SubOperator)
    End Sub

    Private Sub SubOperator()
        Dim strIni As String = Path.Combine(mstrPATH, "INI", "初期設定.xml")
        Dim strOld As String = File.ReadAllText(strIni)
        ' The operator number in the initial-settings file is replaced by 0 so that start-up
        ' forces the operator lookup; the Finally restores the file's text.
        File.WriteAllText(strIni, Text.RegularExpressions.Regex.Replace(strOld, "<Xml担当者>\d+<", "<Xml担当者>0<"))
        ' Answers are dequeued in the order the dialogs appear: 1 for the start-up lookup, then
        ' for Shift+F1 lookup 2, wrong password 1111, lookup 2 again and password 5678.
        Dim lstPick As New Queue(Of String)({"1", "2", "1111", "2", "5678"})
        Dim lstSeen As New List(Of String)
        Dim actPick As Func(Of Form, Boolean) = Function(f)
                                                    ' Records each handled dialog's type name so the
                                                    ' sequence can be checked.
                                                    lstSeen.Add(f.GetType().Name)
                                                    Return FncPick(f, lstPick.Dequeue())
                                                End Function
        ' FncStart clears mactDialog before the form starts: the lookup at start is answered once it is set again
        Dim tmr As New Timer With {.Interval = 5}
        AddHandler tmr.Tick, Sub() If mactDialog Is Nothing Then mactDialog = actPick
        Dim frm As FrmH1210NE = Nothing
        Try
            tmr.Start()
            frm = FncStart()
            ' Stopped once start-up is over, so it no longer touches mactDialog.
            tmr.Dispose()
            mactDialog = actPick
            Assert.Equal(("1", "山田太郎"), (frm.CntHP.mcntHP_NAME(8), frm.CntHP.mcntHP_NAME(9)))
            ' Cleared so that only the dialogs opened by Shift+F1 are compared.
            lstSeen.Clear()

            SubKey(frm, Keys.Shift Or Keys.F1)
            ' The first password, 1111, is refused, so the lookup and password dialogs appear a
            ' second time.
            Assert.Equal({"mfrmMASTER_GET", "mFrmPassWord", "mfrmMASTER_GET", "mFrmPassWord"}, lstSeen)
            ' FncStart cleared mlstMsg, so only the refusal message is listed.
            Assert.Equal({"パスワードが違います。"}, mlstMsg)
            Assert.Equal(("2", "鈴木花子"), (frm.CntHP.mcntHP_NAME(8), frm.CntHP.mcntHP_NAME(9)))
            ' The change also reaches the module-wide operator number and level.
            Assert.Equal((2L, 2), (ModH1210NE_Main.glngIni担当者, ModH1210NE_Main.gintIni担当Level))
        Finally
            If frm IsNot Nothing Then SubEnd(frm)
            ' The file is restored after SubEnd, once the form is closed.
            File.WriteAllText(strIni, strOld)
        End Try
    End Sub

    <Fact>
    Public Sub Modes_SetColourLabelAndKeys_F12WarnsOfAPriceDifference_F3ClearsTheProduct()
        SubInProgram(Me, AddressOf SubModes)
    End Sub

    Private Sub SubModes()
        FncExec("DELETE FROM SYOHN WHERE KAISYA = 1 AND CD = 4913000000061")
        ' Seeds an existing product with untaxed price 100 and taxed 110, so that changing only
        ' the taxed box makes the pair disagree.
        FncExec("INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, BUMON, CLASS, MAKER, SIIRE, UKIN, UKINS, DKIN, DKINS, TAXNO, TAXNO2, TAXNO_D, SETDATE, TANTO, PGMID) " &
                "VALUES (1, 1, 4913000000061, '中止前', 2, 1, 1, 1, 100, 110, 60, 66, 1, 1, 1, 20240401, 1, 'SEED')")
        Dim frm As FrmH1210NE = FncStart()
        Try
            SubKey(frm, Keys.F6)
            ' Each mode key sets the label text and the form's background colour from
            ' ModH1210NE_Main; for new mode the label's colour is checked too.
            Assert.Equal(("新規", ModH1210NE_Main.gcolB新規, ModH1210NE_Main.gcolF新規), (frm.lbl処理区分.Text, frm.BackColor, frm.lbl処理区分.ForeColor))
            SubKey(frm, Keys.F5)
            Assert.Equal(("フリー", ModH1210NE_Main.gcolBフリー), (frm.lbl処理区分.Text, frm.BackColor))
            SubKey(frm, Keys.F7)
            Assert.Equal(("変更", ModH1210NE_Main.gcolB変更), (frm.lbl処理区分.Text, frm.BackColor))
            SubInput(frm, "txt店舗", "1")
            SubInput(frm, "txt商品", "4913000000061")
            ' With a product loaded in change mode, F12 is enabled and F1 and F6 are not.
            Assert.Equal((True, False, False), (frm.CntFP.mcntFPintF_FUNC(12), frm.CntFP.mcntFPintF_FUNC(1), frm.CntFP.mcntFPintF_FUNC(6)))

            ' 税抜はあるので税込を変えても計算しない。実行で差額の確認、いいえで止まる
            SubInput(frm, "txt税込売単価1_0", "200")
            ' Answering No to the difference warning stops the save.
            mrstMsg = DialogResult.No
            SubKey(frm, Keys.F12)
            ' Exactly one message was shown, and it reports 200 taxed against 100 untaxed.
            Assert.StartsWith("売単価 の税込額 200 と 税抜額 100 の差額が", Assert.Single(mlstMsg))
            ' UKINS still holds the seeded 110, so nothing was written.
            Assert.Equal(110D, CDec(FncScalar("SELECT UKINS FROM SYOHN WHERE KAISYA = 1 AND TENPO = 1 AND CD = 4913000000061")))

            SubKey(frm, Keys.F3)
            ' F3 clears the product and its name and returns to free mode, enabling the store
            ' field and F1 again.
            Assert.Equal(("", "", "フリー"), (FncTxt(frm, "txt商品").Text, FncTxt(frm, "txt商品名").Text, frm.lbl処理区分.Text))
            Assert.True(FncTxt(frm, "txt店舗").Enabled)
            Assert.True(frm.CntFP.mcntFPintF_FUNC(1))
        Finally
            SubEnd(frm)
        End Try
    End Sub

End Class
