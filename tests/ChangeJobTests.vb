Imports H1210NE
Imports GrapeCity.Win.MultiRow

'******************************************************
'NOTE         : 変更の仕事：F7 → 店舗・商品 → 項目を変える → F12
'               商品は 4910100000014 〜（この仕事だけが使う）
'******************************************************
Public Class ChangeJobTests

    '■ 変更用の商品を種から作り直す：店舗 intTenpo() の商品（在庫 5・移動平均原価 123）と、
    '  店舗 1 の発注・仕入単品コード・カタログ番号・速報商品
    Private Shared Sub SubSeed(ByVal lngJAN As Long, ByVal ParamArray intTenpo() As Integer)
        ' Clears every row left for this code by earlier runs, so each test starts from the same
        ' seed. The first tables are keyed by CD and the second by JAN; SETMF is only cleared
        ' where the code is the set's parent.
        For Each strTable As String In {"SYOHN", "SYOHN_H", "SETMF", "SYOHNPR", "SSYOHN", "BSYOHN"}
            FncExec("DELETE FROM " & strTable & " WHERE KAISYA = 1 AND CD = " & lngJAN)
        Next
        For Each strTable As String In {"EOSCD", "SYCATA", "LASTSIIRE"}
            FncExec("DELETE FROM " & strTable & " WHERE KAISYA = 1 AND JAN = " & lngJAN)
        Next
        ' One SYOHN row per store given in intTenpo. Stock ZKOSU is 5 and moving-average cost
        ' IDKIN is 123; the change test expects IDKIN to survive F12 unchanged.
        For Each intT As Integer In intTenpo
            FncExec("INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, BUMON, CLASS, MAKER, SIIRE, UKIN, UKINS, DKIN, DKINS, IDKIN, ZKOSU, TAXNO, TAXNO2, TAXNO_D, SETDATE, TANTO, PGMID) " &
                    "VALUES (1, " & intT & ", " & lngJAN & ", '変更前', 2, 1, 1, 1, 100, 110, 60, 66, 123, 5, 1, 1, 1, 20240401, 1, 'SEED')")
        Next
        FncExec("INSERT INTO SYOHN_H (KAISYA, TENPO, CD, HKUBN, HATEN, HALOT, TZAIKO, HCODE, PGMID) VALUES (1, 1, " & lngJAN & ", 1, 5, 12, 24, 'H''01', 'SEED')")
        ' The supplier item code is derived from the JAN. For 4910100000014, Mod 1000 gives 14, so
        ' EOSCD is 100014, which is the value the change test reads from txt仕入単品CD1_0.
        FncExec("INSERT INTO EOSCD (KAISYA, TENPO, SIIRE, EOSCD, JAN, PGMID) VALUES (1, 1, 1, " & (100000 + lngJAN Mod 1000) & ", " & lngJAN & ", 'SEED')")
        ' The catalog name follows the last two digits: 4910100000014 gives CAT-14.
        FncExec("INSERT INTO SYCATA (KAISYA, JAN, NM1, PGMID) VALUES (1, " & lngJAN & ", 'CAT-" & (lngJAN Mod 100) & "', 'SEED')")
        FncExec("INSERT INTO BSYOHN (KAISYA, TENPO, CD, NM, PGMID) VALUES (1, 1, " & lngJAN & ", '変更前', 'SEED')")
    End Sub

    '■ 商品 lngJAN を親 lngSet（店舗 1）のセットの構成商品にする
    Private Shared Sub SubSeed_Set(ByVal lngSet As Long, ByVal lngJAN As Long)
        FncExec("DELETE FROM SETMF WHERE KAISYA = 1 AND CD = " & lngSet)
        FncExec("INSERT INTO SETMF (KAISYA, TENPO, CD, GYO, JAN, KOSU, DKINS, UKINS, DKIN, UKIN, PGMID) VALUES " &
                "(1, 1, " & lngSet & ", 1, " & lngJAN & ", 2, 66, 110, 60, 100, 'SEED'), (1, 1, " & lngSet & ", 2, 4900000000016, 1, 66, 110, 60, 100, 'SEED')")
    End Sub

    '■ ログの「変更登録」の行（商品 lngJAN）
    Private Shared Function FncLog(ByVal lngJAN As Long) As String()
        ' Returns an empty array when no log exists yet, so a first run can count from zero.
        Dim strFile As String = Path.Combine(mstrPATH, "LOG", "H1210NE.log")
        If Not File.Exists(strFile) Then Return {}
        ' The JAN is padded to 14 digits, so a line is counted only when it holds the full code
        ' and the word 変更登録.
        Return File.ReadAllLines(strFile).Where(Function(s) s.Contains(Format(lngJAN, "00000000000000")) And s.Contains("変更登録")).ToArray()
    End Function

    <Fact>
    Public Sub Change_LoadsTheProduct_F12WritesNameAndPrice()
        SubInProgram(Me, AddressOf SubChange)
    End Sub

    Private Sub SubChange()
        Const lngJAN As Long = 4910100000014
        SubSeed(lngJAN, 1)
        FncExec("UPDATE SYOHN SET SETKUB = 1 WHERE CD = " & lngJAN)
        SubSeed_Set(lngJAN, 4900000000023)
        Dim frm As FrmH1210NE = FncChange(lngJAN)
        Try
            'どのタブもＤＢから：商品と名称・発注・セットの構成・仕入単品コード・カタログ番号
            Assert.Equal("変更前", FncTxt(frm, "txt商品名").Text)
            Assert.Equal("変更", frm.lbl処理区分.Text)
            Assert.Equal("日用品", frm.Controls.Find("lbl部門名", True)(0).Text)
            Assert.Equal("5", FncTxt(frm, "txt発注点").Text)
            Assert.Equal("100014", FncTxt(frm, "txt仕入単品CD1_0").Text)
            Assert.Equal("CAT-14", FncTxt(frm, "txtSYCATA_1").Text)
            Dim mrs As GcMultiRow = DirectCast(frm.Controls.Find("Mrsセット物一覧", True)(0), GcMultiRow)
            Assert.Equal(4900000000023, CLng(mrs(0, "商品コード").Value))
            Assert.Equal("烏龍茶　５００ｍｌ", mrs(0, "商品名称").Value)
            Dim intLog As Integer = FncLog(lngJAN).Length

            SubInput(frm, "txt商品名", "変更後")
            '税抜を消してから税込を入れると、税抜が計算される（売価と原価）
            SubInput(frm, "txt税抜売単価1_0", "0")
            SubInput(frm, "txt税込売単価1_0", "220")
            SubInput(frm, "txt税抜原単価1_0", "0")
            SubInput(frm, "txt税込原単価1_0", "77")
            SubKey(frm, Keys.F12)

            '商品は出している列だけ（移動平均原価は出していないので元のまま）
            Dim dtb As DataTable = FncTable("SELECT NM, UKIN, UKINS, DKIN, IDKIN FROM SYOHN WHERE KAISYA = 1 AND TENPO = 1 AND CD = " & lngJAN)
            Assert.Equal("変更後", dtb.Rows(0)("NM"))
            ' The seed pairs 100/110 and 60/66 share the ratio 1.1, so 220 yields 200 and 77
            ' yields 70. IDKIN stays 123 because the screen does not show it.
            Assert.Equal({220D, 200D, 70D, 123D}, {"UKINS", "UKIN", "DKIN", "IDKIN"}.Select(Function(c) CDec(dtb.Rows(0)(c))))
            '発注・仕入単品コード・セットの構成はこのプログラムが書き直し、履歴・送信・最終仕入は１件ずつ
            Assert.Equal(5, CInt(FncScalar("SELECT HATEN FROM SYOHN_H WHERE PGMID = 'H1210NE' AND CD = " & lngJAN)))
            Assert.Equal("H'01", CStr(FncScalar("SELECT HCODE FROM SYOHN_H WHERE TENPO = 1 AND CD = " & lngJAN)))
            Assert.Equal(1L, FncCount("EOSCD", "PGMID = 'H1210NE' AND EOSCD = 100014 AND JAN = " & lngJAN))
            Assert.Equal(2L, FncCount("SETMF", "PGMID = 'H1210NE' AND CD = " & lngJAN))
            ' SYOHNPR.PRMODE distinguishes the jobs in these tests: 2 after a change, 4 after a
            ' change with a delete date, and 3 after a delete.
            Assert.Equal(2, CInt(FncScalar("SELECT PRMODE FROM SYOHNPR WHERE CD = " & lngJAN)))
            Assert.Equal(1, CInt(FncScalar("SELECT SKUBN FROM SSYOHN WHERE CD = " & lngJAN)))
            Assert.Equal(70D, CDec(FncScalar("SELECT DKIN FROM LASTSIIRE WHERE JAN = " & lngJAN)))
            Assert.Equal(intLog + 1, FncLog(lngJAN).Length)
            '画面は次の商品へ
            Assert.Equal("", FncTxt(frm, "txt商品").Text)
            Assert.Equal("フリー", frm.lbl処理区分.Text)
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub CopyStores_UpdateAStoreThatHasTheProduct_AndCopyToOneThatLacksIt()
        SubInProgram(Me, AddressOf SubCopy)
    End Sub

    Private Sub SubCopy()
        Const lngJAN As Long = 4910100000021
        SubSeed(lngJAN, 1, 2)
        FncExec("UPDATE SYOHN SET ZKOSU = 7 WHERE TENPO = 2 AND CD = " & lngJAN)
        FncExec("DELETE FROM SYOHN WHERE TENPO = 3 AND CD = " & lngJAN)
        Dim frm As FrmH1210NE = FncChange(lngJAN)
        Try
            Dim intLog As Integer = FncLog(lngJAN).Length
            'F10 ｺﾋﾟ店舗：店舗 2 と 3 に印を付ける
            mactDialog = Function(dlg)
                             Dim lst As CheckedListBox = dlg.Controls.OfType(Of CheckedListBox).Single()
                             lst.SetItemChecked(lst.Items.IndexOf("2 駅前店"), True)
                             lst.SetItemChecked(lst.Items.IndexOf("3 郊外店"), True)
                             dlg.AcceptButton.PerformClick()
                             Return True
                         End Function
            SubKey(frm, Keys.F10)
            Assert.Equal("対象は設定店舗＋ 2 店舗です。", frm.Controls.Find("lblCopyTenpo", True)(0).Text)
            SubInput(frm, "txt商品名", "三店へ")
            SubKey(frm, Keys.F12)

            '店舗 2 は変更（在庫は店舗のまま）、店舗 3 は店舗 1 からのコピー（在庫 0）
            Dim dtb As DataTable = FncTable("SELECT TENPO, NM, ZKOSU FROM SYOHN WHERE KAISYA = 1 AND CD = " & lngJAN & " ORDER BY TENPO")
            ' Store 1 keeps stock 5 and store 2 keeps 7, but store 3 is copied from store 1 with
            ' stock 0. The name is written to all three stores.
            Assert.Equal({"1 三店へ 5", "2 三店へ 7", "3 三店へ 0"}, dtb.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1) & " " & CInt(r(2))))
            Assert.Equal(1L, FncCount("SYOHNPR", "TENPO = 2 AND CD = " & lngJAN))
            Assert.Equal(3L, FncCount("SSYOHN", "CD = " & lngJAN))
            Assert.Equal(1L, FncCount("SYOHN_H", "TENPO = 3 AND HATEN = 5 AND CD = " & lngJAN))
            ' One log line per store written: store 1 plus the two copy stores.
            Assert.Equal(intLog + 3, FncLog(lngJAN).Length)
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub DeleteDateInChange_IsALogicalDelete_OfTheProductAndItsCostInSets()
        SubInProgram(Me, AddressOf SubDeleteDate)
    End Sub

    Private Sub SubDeleteDate()
        Const lngJAN As Long = 4910100000038
        Const lngSet As Long = 4910100000045
        SubSeed(lngJAN, 1)
        ' The product is the second argument here, so it becomes a component of lngSet rather than
        ' a parent.
        SubSeed_Set(lngSet, lngJAN)
        Dim frm As FrmH1210NE = FncChange(lngJAN)
        Try
            SubInput(frm, "txt削除日", "20250131")
            SubKey(frm, Keys.F12)

            Assert.Equal(20250131, CInt(FncScalar("SELECT DELDATE FROM SYOHN WHERE TENPO = 1 AND CD = " & lngJAN)))
            Assert.Equal(4, CInt(FncScalar("SELECT PRMODE FROM SYOHNPR WHERE CD = " & lngJAN)))
            Assert.Equal(0L, FncCount("BSYOHN", "CD = " & lngJAN))
            ' A delete date on a change zeroes the product's cost inside the sets that contain it.
            Assert.Equal(0D, CDec(FncScalar("SELECT DKIN FROM SETMF WHERE CD = " & lngSet & " AND JAN = " & lngJAN)))
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Errors_AnUnknownCodeIsRefused_AFailedWriteRollsBack_AndTheNextF12Works()
        SubInProgram(Me, AddressOf SubErrors)
    End Sub

    Private Sub SubErrors()
        Const lngJAN As Long = 4910100000052
        SubSeed(lngJAN, 1)
        ' Guarantees the code is unknown, so opening it in change mode must be refused.
        FncExec("DELETE FROM SYOHN WHERE CD = 4910100000069")
        Dim frm As FrmH1210NE = FncChange(4910100000069)
        Try
            '変更で登録されていないコード：メッセージ 110/86、コードは消える
            Assert.Equal("商品コード 4910100000069 は登録されていません。", mlstMsg.Single())
            Assert.Equal("", FncTxt(frm, "txt商品").Text)
            SubInput(frm, "txt商品", lngJAN.ToString())
            SubInput(frm, "txt商品名", "一度目")

            '他の商品の仕入単品コードは、そのコードを示して確認する（いいえで止まる）
            SubInput(frm, "txt仕入単品CD1_0", "100001")
            SubKey(frm, Keys.F12)
            Assert.StartsWith("仕入単品ｺｰﾄﾞ=100001 は既に 商品ｺｰﾄﾞ=4900000000016 で", mlstMsg.Last())
            ' 4910100000052 Mod 1000 is 52, so 100052 is the product's own seeded supplier item
            ' code and raises no conflict.
            SubInput(frm, "txt仕入単品CD1_0", "100052")

            '送信ファイル・速報商品の書込みをＤＢが断ると、先に書いた商品も残らない
            For Each strTable As String In {"SSYOHN", "BSYOHN"}
                ' NOT VALID lets PostgreSQL add the check even though a BSYOHN row for this code
                ' already exists, while any row written afterwards with this CD is refused. This
                ' makes F12 fail at that table's write.
                FncExec("ALTER TABLE " & strTable & " ADD CONSTRAINT H10_NG CHECK (CD <> " & lngJAN & ") NOT VALID")
                Try
                    SubKey(frm, Keys.F12)
                Finally
                    ' The constraint is dropped in Finally so the last F12 and other tests can
                    ' write again even if an assertion fails.
                    FncExec("ALTER TABLE " & strTable & " DROP CONSTRAINT H10_NG")
                End Try
                ' The name written earlier in the same save must be back to its seed value, so the
                ' whole save was undone and not just the refused statement.
                Assert.Equal("変更前", FncScalar("SELECT NM FROM SYOHN WHERE CD = " & lngJAN))
                Assert.Equal(0L, FncCount("SYOHNPR", "CD = " & lngJAN))
            Next

            '画面はそのまま。もう一度 F12 で書ける
            Assert.Equal(lngJAN.ToString(), FncTxt(frm, "txt商品").Text)
            ' With the constraint gone, the unchanged screen is saved by a plain second F12.
            SubKey(frm, Keys.F12)
            Assert.Equal("一度目", FncScalar("SELECT NM FROM SYOHN WHERE CD = " & lngJAN))
            Assert.Equal(1L, FncCount("SYOHNPR", "CD = " & lngJAN))
        Finally
            SubEnd(frm)
        End Try
    End Sub

End Class
