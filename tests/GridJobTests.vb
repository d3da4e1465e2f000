Imports H1210NE
Imports GrapeCity.Win.MultiRow

'******************************************************
'NOTE         : グリッドの仕事：セット物タブ（Mrsセット物一覧）と売価タブ（Mrs売価・カタログ番号）
'               商品は 4910140000012 〜（この仕事だけが使う）
'******************************************************
Public Class GridJobTests

    ''' <summary>
    ''' Every test reseeds the codes it uses itself, so no test depends on rows another test left
    ''' behind.
    ''' </summary>
    Private Const mlngSet As Long = 4910140000012     'セット物（店舗 1）
    Private Const mlngA As Long = 4910140000029       '構成商品 原価 66・売価 110（税込）
    Private Const mlngB As Long = 4910140000036       '構成商品 原価 132・売価 220（税込）
    Private Const mlngRank As Long = 4910140000043    '売価％のある商品

    '■ 商品（店舗 1、部門 2）を種から作り直す：CD, 名前, 税込原価, 税込売価, セット物区分
    Private Shared Sub SubSeed(ByVal ParamArray objRow()() As Object)
        For Each objR As Object() In objRow
            ' SETMF rows go first whether the code is the set (CD) or a component (JAN), then the
            ' product itself. A reseed therefore starts from nothing.
            FncExec("DELETE FROM SETMF WHERE KAISYA = 1 AND (CD = " & objR(0) & " OR JAN = " & objR(0) & ")")
            FncExec("DELETE FROM SYOHN WHERE KAISYA = 1 AND CD = " & objR(0))
            ' objR is passed as the format arguments: {0} is the code, {1} the name, {2} the
            ' tax-included cost, {3} the tax-included price and {4} SETKUB. The tax-excluded
            ' columns are computed in SQL as included / 1.1, e.g. 110 / 1.1 = 100 and 66 / 1.1 =
            ' 60.
            FncExec(String.Format("INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, BUMON, CLASS, MAKER, SIIRE, UKIN, UKINS, DKIN, DKINS, SETKUB, TAXNO, TAXNO2, TAXNO_D, SETDATE, TANTO, PGMID) " &
                                  "VALUES (1, 1, {0}, '{1}', 2, 1, 1, 1, {3} / 1.1, {3}, {2} / 1.1, {2}, {4}, 1, 1, 1, 20240401, 1, 'SEED')", objR))
        Next
    End Sub

    Private Shared Sub SubSeed_Set()
        ' The set's own cost 198 = 66 + 132 and its price 330 = 110 + 220, so with one of each
        ' component the differences are zero. Only the set has SETKUB 1.
        SubSeed({mlngSet, "セット", 198, 330, 1}, {mlngA, "部品Ａ", 66, 110, 0}, {mlngB, "部品Ｂ", 132, 220, 0})
    End Sub

    '■ 売価％（売価区分 1・3 にあり、2 にない）とカタログ番号の１行目
    Private Shared Sub SubSeed_Rank()
        SubSeed({mlngRank, "売価％", 660, 1100, 0})
        ' SYRITU and SYCATA rows for this code are removed before reinserting, so that the seed
        ' can be rerun.
        FncExec("DELETE FROM SYRITU WHERE KAISYA = 1 AND MAIN = " & mlngRank)
        FncExec("DELETE FROM SYCATA WHERE KAISYA = 1 AND JAN = " & mlngRank)
        ' Rows are seeded for SUB 0 (the header row), 1 and 3, but not 2. The price test reads
        ' back how the grid shows and then writes the missing rank.
        FncExec("INSERT INTO SYRITU (KAISYA, MAIN, SUB, NM, RITU, UKIN, UKINS, PGMID) VALUES (1, " & mlngRank & ", 0, '売価％', 0, 0, 0, 'SEED'), " &
                "(1, " & mlngRank & ", 1, '売価Ａ', 80, 800, 880, 'SEED'), (1, " & mlngRank & ", 3, '会員売価', 70, 700, 770, 'SEED')")
        ' NM1 'P-12' is the catalogue line that the catalogue test expects to see in txtSYCATA_1.
        FncExec("INSERT INTO SYCATA (KAISYA, JAN, NM1, PGMID) VALUES (1, " & mlngRank & ", 'P-12', 'SEED')")
    End Sub

    '■ タブを押して、そのグリッド
    Private Shared Function FncTab(ByVal frm As Form, ByVal strTab As String, ByVal strGrid As String) As GcMultiRow
        FncCtl(Of TabControl)(frm, "Tab商品").SelectedTab = FncCtl(Of TabPage)(frm, strTab)
        SubPump()
        Return FncCtl(Of GcMultiRow)(frm, strGrid)
    End Function

    Private Shared Function FncRow(ByVal mrs As GcMultiRow, ByVal intRow As Integer, ByVal ParamArray strCell() As String) As String
        ' Reads the named cells of one row and joins them with spaces. Convert.ToString turns a
        ' Nothing value into an empty string, so an empty cell becomes an empty field.
        Return String.Join(" ", strCell.Select(Function(c) Convert.ToString(mrs(intRow, c).Value)))
    End Function

    Private Shared Function FncRows(ByVal strSQL As String) As String()
        ' Each row's ItemArray is joined with spaces, so numeric columns keep the database's
        ' scale, e.g. "1.00".
        Return FncTable(strSQL).Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray)).ToArray()
    End Function

    '■ セット物の合計と差（数量・原価・売価、原価差・売価差）
    Private Shared Function FncTotals(ByVal frm As Form) As String
        ' Controls.Find with True searches nested containers, and (0) takes the first match. The
        ' text is compared as displayed, including the currency sign.
        Return String.Join(" ", {"txt数量計", "txt原価計", "txt売価計", "lbl原価差", "lbl売価差"}.Select(Function(n) frm.Controls.Find(n, True)(0).Text))
    End Function

    <Fact>
    Public Sub SetItems_TypeACode_HomeSearchesTheOther_TotalsFollow_F12WritesSETMF()
        ' CallerMemberName passes this Fact's name, so the child process runs this same Fact and
        ' there SubSetItems runs directly.
        SubInProgram(Me, AddressOf SubSetItems)
    End Sub

    Private Sub SubSetItems()
        SubSeed_Set()
        Dim frm As FrmH1210NE = FncChange(mlngSet)
        Try
            '発注タブの最後の項目で Enter：セット物タブの１行目の商品コードへ
            Dim mrs As GcMultiRow = FncTab(frm, "tab発注", "Mrsセット物一覧")
            ' Entering the field's own text again amounts to pressing Enter on the last field of
            ' the order tab.
            SubInput(frm, "txt前回発注日", FncTxt(frm, "txt前回発注日").Text)
            Assert.Equal(("tabセット物", "商品コード"), (FncCtl(Of TabControl)(frm, "Tab商品").SelectedTab.Name, mrs.CurrentCell.Name))

            'コードを打つと名前・数量 1・構成商品の原価と売価、カーソルは数量へ
            SubCellInput(frm, mrs, mlngA.ToString())
            ' 66 and 110 are component A's seeded tax-included cost and price, and the quantity
            ' starts at 1.
            Assert.Equal("部品Ａ 1 66.00 110.00", FncRow(mrs, 0, "商品名称", "数量", "原単価", "売単価"))
            Assert.Equal("数量", mrs.CurrentCell.Name)
            '最後の行の削除欄を Enter で出ると、次の行ができてその商品コードへ
            For i As Integer = 1 To 4
                SubKeyMsg(frm, Keys.Enter)
            Next
            Assert.Equal((2, 1, "商品コード"), (mrs.RowCount, mrs.CurrentRow.Index, mrs.CurrentCell.Name))

            'Home で商品検索：選んだ商品が入る
            mactDialog = Function(dlg)
                             Dim lst As List(Of Control) = FncAll(dlg).ToList()
                             lst.OfType(Of TextBox)()(1).Text = mlngB.ToString()
                             lst.OfType(Of Button)().Single(Function(b) b.Text = "検索").PerformClick()
                             lst.OfType(Of DataGridView)().Single().CurrentCell = lst.OfType(Of DataGridView)().Single().Rows(0).Cells(0)
                             dlg.AcceptButton.PerformClick()
                             Return True
                         End Function
            SubKeyMsg(frm, Keys.Home)
            Assert.Equal(mlngB & " 部品Ｂ 1", FncRow(mrs, 1, "商品コード", "商品名称", "数量"))
            '数量を変えると合計と、商品の原価・売価との差が変わる
            SubCellInput(frm, mrs, "2", 1, "数量")
            ' Quantity 1 + 2 = 3, cost 66 + 2 × 132 = 330 and price 110 + 2 × 220 = 550. Against
            ' the set's own 198 and 330, the differences are 330 - 198 = 132 and 550 - 330 = 220.
            Assert.Equal("3 \330.00 \550 \132.00 \220", FncTotals(frm))

            '１行目の書込みをＤＢが断ると、２行目が書けても何も残らない
            FncExec("ALTER TABLE SETMF ADD CONSTRAINT H10_NG CHECK (CD <> " & mlngSet & " OR GYO <> 1) NOT VALID")
            Try
                SubKey(frm, Keys.F12)
            Finally
                ' Dropped in Finally, so that a failing F12 does not leave the constraint behind
                ' for other tests.
                FncExec("ALTER TABLE SETMF DROP CONSTRAINT H10_NG")
            End Try
            Assert.Equal(0L, FncCount("SETMF", "CD = " & mlngSet))
            SubKey(frm, Keys.F12)
            ' Unit values are stored, not line totals: row 2 has KOSU 2 and still cost 132 / price
            ' 220. Its tax-excluded 120 and 200 are 132 / 1.1 and 220 / 1.1.
            Assert.Equal({"1 " & mlngA & " 1.00 66.00 110.00 60.00 100.00", "2 " & mlngB & " 2.00 132.00 220.00 120.00 200.00"},
                         FncRows("SELECT GYO, JAN, KOSU, DKINS, UKINS, DKIN, UKIN FROM SETMF WHERE KAISYA = 1 AND TENPO = 1 AND CD = " & mlngSet & " ORDER BY GYO"))
        Finally
            ' SubEnd sits in Finally, so the form is closed even when an assertion fails.
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub SetChecks_OwnCode_AndALiveDuplicate_AreRefused_ADeletedRowIsNoDuplicate()
        SubInProgram(Me, AddressOf SubSetChecks)
    End Sub

    Private Sub SubSetChecks()
        SubSeed_Set()
        Dim frm As FrmH1210NE = FncChange(mlngSet)
        Try
            Dim mrs As GcMultiRow = FncTab(frm, "tabセット物", "Mrsセット物一覧")
            '商品そのもののコード：メッセージ、セルは 0 に戻り、カーソルは商品コードのまま
            SubCellInput(frm, mrs, mlngSet.ToString(), 0, "商品コード")
            ' mlstMsg collects the messages the form shows. Single requires that exactly one was
            ' raised.
            Assert.Equal("商品コード " & mlngSet & " 自分自身です。", mlstMsg.Single())
            Assert.Equal(("0", "商品コード"), (Convert.ToString(mrs(0, "商品コード").Value), mrs.CurrentCell.Name))

            '生きている行と同じコード：メッセージ 110/85、セルは 0 に戻る
            SubCellInput(frm, mrs, mlngA.ToString())
            ' The same four Enters as in SubSetItems create row 2.
            For i As Integer = 1 To 4
                SubKeyMsg(frm, Keys.Enter)
            Next
            ' Clearing the list leaves Single below to see only the duplicate message.
            mlstMsg.Clear()
            SubCellInput(frm, mrs, mlngA.ToString())
            Assert.Equal("商品コード " & mlngA & " は既に登録されています。", mlstMsg.Single())
            Assert.Equal(("0", 1, "商品コード"), (Convert.ToString(mrs(1, "商品コード").Value), mrs.CurrentRow.Index, mrs.CurrentCell.Name))

            '削除欄を押した行は合計から外れ、同じコードを別の行に入れられる。F12 ではその行だけ
            SubCellClick(frm, mrs, 0, "削除")
            ' With the only live line deleted, every total is zero, so the differences become 0 -
            ' 198 and 0 - 330.
            Assert.Equal("0 \0.00 \0 -\198.00 -\330", FncTotals(frm))
            ' The code refused as a duplicate a moment ago is now accepted, because row 0 is
            ' marked deleted.
            SubCellInput(frm, mrs, mlngA.ToString(), 1, "商品コード")
            Assert.Equal("部品Ａ 1", FncRow(mrs, 1, "商品名称", "数量"))
            SubKey(frm, Keys.F12)
            ' Only the live grid row is written, and it takes GYO 1. The deleted row uses no line
            ' number.
            Assert.Equal({"1 " & mlngA}, FncRows("SELECT GYO, JAN FROM SETMF WHERE KAISYA = 1 AND CD = " & mlngSet))
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub SetComponent_ANewCost_IsWrittenToItsSets_AndTheParentsCost()
        SubInProgram(Me, AddressOf SubParents)
    End Sub

    Private Sub SubParents()
        SubSeed_Set()
        ' The set is seeded directly with A at quantity 2 and B at 1. The set's own cost stays 198
        ' included, 180 excluded.
        FncExec("INSERT INTO SETMF (KAISYA, TENPO, CD, GYO, JAN, KOSU, DKINS, UKINS, DKIN, UKIN, PGMID) VALUES " &
                "(1, 1, " & mlngSet & ", 1, " & mlngA & ", 2, 66, 110, 60, 100, 'SEED'), (1, 1, " & mlngSet & ", 2, " & mlngB & ", 1, 132, 220, 120, 200, 'SEED')")
        Dim frm As FrmH1210NE = FncChange(mlngA)
        Try
            ' The tax-excluded cost is cleared first so that the included 77 decides it. 77 / 1.1
            ' = 70 is what SETMF row 1 must then hold.
            SubInput(frm, "txt税抜原単価1_0", "0")
            SubInput(frm, "txt税込原単価1_0", "77")
            SubKey(frm, Keys.F12)
            'セットの行は新しい原価、親の原価は差（税抜 10・税込 11）× 数量 2 だけ上がる
            Assert.Equal({"1 70.00 77.00", "2 120.00 132.00"}, FncRows("SELECT GYO, DKIN, DKINS FROM SETMF WHERE KAISYA = 1 AND CD = " & mlngSet & " ORDER BY GYO"))
            ' The parent rises by (77 - 66) × 2 = 22 included and (70 - 60) × 2 = 20 excluded: 198
            ' + 22 = 220 and 180 + 20 = 200.
            Assert.Equal({"200.00 220.00"}, FncRows("SELECT DKIN, DKINS FROM SYOHN WHERE KAISYA = 1 AND TENPO = 1 AND CD = " & mlngSet))
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub PriceRanks_ShowWhole_APriceFillsItsPartner_AClearedCellIs0_F12WritesSYRITU()
        SubInProgram(Me, AddressOf SubPriceRanks)
    End Sub

    Private Sub SubPriceRanks()
        SubSeed_Rank()
        'カタログ番号なし（広い売価の明細）：起動の間だけ
        FncExec("UPDATE SNAME SET VALUE2 = 0 WHERE KAISYA = 1 AND MAIN = 999 AND SUB = 377")
        Dim frm As FrmH1210NE
        Try
            frm = FncChange(mlngRank)
        Finally
            FncExec("UPDATE SNAME SET VALUE2 = 1 WHERE KAISYA = 1 AND MAIN = 999 AND SUB = 377")
        End Try
        Try
            Dim mrs As GcMultiRow = FncTab(frm, "Tab売価", "Mrs売価")
            Dim strCells() As String = {"Line", "BkKubn", "KubnName", "Ritu", "Ukin", "Ukins"}
            ' Grid row 1 is SUB 2, which has no SYRITU row, so it shows zeros for the rate and
            ' both prices.
            Assert.Equal({"1 1 売価Ａ 80.00 800.00 880.00", "2 2 売価Ｂ 0 0 0"}, {FncRow(mrs, 0, strCells), FncRow(mrs, 1, strCells)})
            Assert.False(FncCtl(Of Panel)(frm, "PnlSYCAST").Visible)

            '税抜を入れると税込が（部門 2：10%）、税抜を消して税込を入れると税抜が入る
            SubCellInput(frm, mrs, "500", 1, "Ukin")
            Assert.Equal("500 550", FncRow(mrs, 1, "Ukin", "Ukins"))
            ' An emptied cell is stored as 0 rather than left blank. That allows the included
            ' price typed next to fill the excluded one.
            SubCellInput(frm, mrs, "", 2, "Ukin")
            Assert.Equal("0", FncRow(mrs, 2, "Ukin"))
            SubCellInput(frm, mrs, "990", 2, "Ukins")
            ' 990 / 1.1 = 900.
            Assert.Equal("900 990", FncRow(mrs, 2, "Ukin", "Ukins"))

            SubKey(frm, Keys.F12)
            ' SUB 2 is inserted with rate 0 and the new prices. SUB 3 keeps its rate 70 while its
            ' prices change, and the header row SUB 0 is unchanged.
            Assert.Equal({"0 売価％ 0.00 0.00 0.00", "1 売価Ａ 80.00 800.00 880.00", "2 売価Ｂ 0.00 500.00 550.00", "3 会員売価 70.00 900.00 990.00"},
                         FncRows("SELECT SUB, NM, RITU, UKIN, UKINS FROM SYRITU WHERE KAISYA = 1 AND MAIN = " & mlngRank & " ORDER BY SUB"))
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Catalogue_NarrowRanksAndTenBoxes_F12WritesTheRateAndTheLines()
        SubInProgram(Me, AddressOf SubCatalogue)
    End Sub

    Private Sub SubCatalogue()
        SubSeed_Rank()
        Dim frm As FrmH1210NE = FncChange(mlngRank)
        Try
            Dim mrs As GcMultiRow = FncTab(frm, "Tab売価", "Mrs売価")
            '種の SNAME 999/377 はカタログ番号あり：掛率だけの明細と、読んだカタログ番号
            Assert.Equal((518, False, True, "P-12"), (mrs.Width, mrs.Columns("Ukin").Visible, FncCtl(Of Panel)(frm, "PnlSYCAST").Visible, FncTxt(frm, "txtSYCATA_1").Text))
            ' Row 1 is SUB 2, which gets rate 75. The other ranks keep their seeded rates 80 and
            ' 70.
            SubCellInput(frm, mrs, "75", 1, "Ritu")
            SubInput(frm, "txtSYCATA_2", "Q-34")
            SubKey(frm, Keys.F12)
            Assert.Equal({"1 80.00", "2 75.00", "3 70.00"}, FncRows("SELECT SUB, RITU FROM SYRITU WHERE KAISYA = 1 AND SUB > 0 AND MAIN = " & mlngRank & " ORDER BY SUB"))
            ' NM3 is blank, which leaves a trailing space after the joined Q-34.
            Assert.Equal({"P-12 Q-34 "}, FncRows("SELECT NM1, NM2, NM3 FROM SYCATA WHERE KAISYA = 1 AND JAN = " & mlngRank))
        Finally
            SubEnd(frm)
        End Try
    End Sub

End Class
