Imports H1210NE

'******************************************************
'NOTE         : 削除の仕事：F8 → パスワード → 店舗・商品 → F12
'               商品は 4910120000018 〜（この仕事だけが使う）
'******************************************************
Public Class DeleteJobTests

    Private Const mlngJAN As Long = 4910120000018     'セットの構成商品
    Private Const mlngSet As Long = 4910120000025     'そのセット（店舗 1）

    '■ 構成商品（店舗 1・2）と、店舗 1 の発注・仕入単品コード・売価％・カタログ番号・速報商品・セット
    Private Shared Sub SubSeed()
        ' Clears every table this job touches for both the component and the set, so a rerun
        ' starts from the same seed.
        For Each strTable As String In {"SYOHN", "SYOHN_H", "SYOHNPR", "SSYOHN", "BSYOHN"}
            FncExec("DELETE FROM " & strTable & " WHERE KAISYA = 1 AND CD IN (" & mlngJAN & ", " & mlngSet & ")")
        Next
        For Each strTable As String In {"EOSCD", "SYCATA"}
            FncExec("DELETE FROM " & strTable & " WHERE KAISYA = 1 AND JAN = " & mlngJAN)
        Next
        FncExec("DELETE FROM SETMF WHERE KAISYA = 1 AND CD = " & mlngSet)
        FncExec("DELETE FROM SYRITU WHERE KAISYA = 1 AND MAIN = " & mlngJAN)
        ' The component gets rows in stores 1 and 2 with SETKUB 0. The set exists only in store 1,
        ' with SETKUB 1 and cost 180/198.
        FncExec("INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, BUMON, CLASS, MAKER, SIIRE, UKIN, UKINS, DKIN, DKINS, SETKUB, TAXNO, TAXNO2, TAXNO_D, SETDATE, TANTO, PGMID) " &
                "VALUES (1, 1, " & mlngJAN & ", '削除する', 2, 1, 1, 1, 100, 110, 60, 66, 0, 1, 1, 1, 20240401, 1, 'SEED'), " &
                "(1, 2, " & mlngJAN & ", '削除する', 2, 1, 1, 1, 100, 110, 60, 66, 0, 1, 1, 1, 20240401, 1, 'SEED'), " &
                "(1, 1, " & mlngSet & ", 'セット', 2, 1, 1, 1, 300, 330, 180, 198, 1, 1, 1, 1, 20240401, 1, 'SEED')")
        FncExec("INSERT INTO SETMF (KAISYA, TENPO, CD, GYO, JAN, KOSU, DKINS, UKINS, DKIN, UKIN, PGMID) VALUES " &
                "(1, 1, " & mlngSet & ", 1, " & mlngJAN & ", 2, 66, 110, 60, 100, 'SEED'), (1, 1, " & mlngSet & ", 2, 4900000000016, 1, 66, 110, 60, 100, 'SEED')")
        FncExec("INSERT INTO SYOHN_H (KAISYA, TENPO, CD, HKUBN, HATEN, PGMID) VALUES (1, 1, " & mlngJAN & ", 1, 5, 'SEED')")
        FncExec("INSERT INTO EOSCD (KAISYA, TENPO, SIIRE, EOSCD, JAN, PGMID) VALUES (1, 1, 1, 120018, " & mlngJAN & ", 'SEED')")
        FncExec("INSERT INTO SYRITU (KAISYA, MAIN, SUB, NM, PGMID) VALUES (1, " & mlngJAN & ", 0, '削除する', 'SEED')")
        FncExec("INSERT INTO SYCATA (KAISYA, JAN, NM1, PGMID) VALUES (1, " & mlngJAN & ", 'CAT-D', 'SEED')")
        FncExec("INSERT INTO BSYOHN (KAISYA, TENPO, CD, NM, PGMID) VALUES (1, 1, " & mlngJAN & ", '削除する', 'SEED')")
    End Sub

    '■ パスワード画面に入れて ＯＫ
    Private Shared Function FncPassWord(ByVal strPass As String) As Func(Of Form, Boolean)
        ' The password dialog is handed to this function, which fills its only TextBox and presses
        ' its accept button.
        Return Function(dlg)
                   dlg.Controls.OfType(Of TextBox).Single().Text = strPass
                   dlg.AcceptButton.PerformClick()
                   Return True
               End Function
    End Function

    <Fact>
    Public Sub Delete_F8WithThePassword_ASetComponent_F12DeletesItAndLowersTheSet()
        SubInProgram(Me, AddressOf SubDelete)
    End Sub

    Private Sub SubDelete()
        SubSeed()
        Dim frm As FrmH1210NE = FncStart()
        Try
            mactDialog = FncPassWord("1234")
            SubKey(frm, Keys.F8)
            Assert.Equal("削除", frm.lbl処理区分.Text)
            SubInput(frm, "txt店舗", "1")
            SubInput(frm, "txt商品", mlngJAN.ToString())
            Assert.Equal("削除する", FncTxt(frm, "txt商品名").Text)
            SubKey(frm, Keys.F12)

            '店舗 1 だけ：削除日（論理削除）、履歴、送信（登録と削除）
            Dim strToday As String = Format(Now, "yyyyMMdd")
            ' Only store 1 gets today's delete date. Store 2 keeps 0 because the delete works on
            ' the store entered on the screen.
            Assert.Equal({strToday, "0"}, FncTable("SELECT DELDATE FROM SYOHN WHERE CD = " & mlngJAN & " ORDER BY TENPO").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
            Assert.Equal(3, CInt(FncScalar("SELECT PRMODE FROM SYOHNPR WHERE TENPO = 1 AND CD = " & mlngJAN)))
            ' The send table gets two rows for the product in store 1, with SKUBN 1 and 3.
            Assert.Equal({1, 3}, FncTable("SELECT SKUBN FROM SSYOHN WHERE TENPO = 1 AND CD = " & mlngJAN & " ORDER BY SKUBN").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
            '発注・仕入単品コード・売価％・速報商品は消え、カタログ番号は画面のまま
            Assert.Equal(0L, FncCount("SYOHN_H", "CD = " & mlngJAN))
            Assert.Equal(0L, FncCount("EOSCD", "JAN = " & mlngJAN))
            Assert.Equal(0L, FncCount("SYRITU", "MAIN = " & mlngJAN))
            Assert.Equal(0L, FncCount("BSYOHN", "CD = " & mlngJAN))
            Assert.Equal("CAT-D", FncScalar("SELECT NM1 FROM SYCATA WHERE JAN = " & mlngJAN))
            'セットの中の原価は 0、セットの原価は 2 個分下がる
            Assert.Equal("0.00 0.00", FncScalar("SELECT DKIN || ' ' || DKINS FROM SETMF WHERE CD = " & mlngSet & " AND JAN = " & mlngJAN))
            ' The set cost drops by two pieces: 180 − 2 × 60 = 60 and 198 − 2 × 66 = 66.
            Assert.Equal("60.00 66.00", FncScalar("SELECT DKIN || ' ' || DKINS FROM SYOHN WHERE TENPO = 1 AND CD = " & mlngSet))
            Assert.Equal("", FncTxt(frm, "txt商品").Text)
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Delete_AWrongPassword_IsRefused_AndTheModeStays()
        SubInProgram(Me, AddressOf SubWrongPassword)
    End Sub

    Private Sub SubWrongPassword()
        Dim frm As FrmH1210NE = FncStart()
        Try
            mactDialog = FncPassWord("9999")
            SubKey(frm, Keys.F8)
            Assert.Equal("パスワードが違います", mlstMsg.Single())
            ' After the refusal the mode stays as before, and exactly one message is shown.
            Assert.Equal("フリー", frm.lbl処理区分.Text)
        Finally
            SubEnd(frm)
        End Try
    End Sub

End Class
