Imports H1210NE

'******************************************************
'NOTE         : 変更の仕事：F7 → 店舗・商品 → 項目を変える → F12
'******************************************************
Public Class ChangeJobTests

    '■ 変更用の商品（店舗 1・2）を種から作り直す
    Private Shared Sub SubSeed(ByVal lngJAN As Long)
        FncExec("DELETE FROM SYOHN WHERE KAISYA = 1 AND CD = " & lngJAN)
        FncExec("INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, BUMON, CLASS, MAKER, SIIRE, UKIN, UKINS, DKIN, DKINS, TAXNO, TAXNO2, TAXNO_D, SETDATE, TANTO, PGMID) " &
                "SELECT 1, 1, " & lngJAN & ", '変更前', 2, 1, 1, 1, 100, 110, 60, 66, 1, 1, 1, 20240401, 1, 'SEED'")
    End Sub

    <Fact>
    Public Sub Change_LoadsTheProduct_F12WritesNameAndPrice()
        SubInProgram(Me, AddressOf SubChange)
    End Sub

    Private Sub SubChange()
        SubSeed(4900000000047)
        Dim frm As FrmH1210NE = FncStart()
        Try
            SubKey(frm, Keys.F7)
            SubInput(frm, "txt店舗", "1")
            SubInput(frm, "txt商品", "4900000000047")
            Assert.Equal("変更前", FncTxt(frm, "txt商品名").Text)
            Assert.Equal("変更", frm.lbl処理区分.Text)

            SubInput(frm, "txt商品名", "変更後")
            '税抜を消してから税込を入れると、税抜が計算される
            SubInput(frm, "txt税抜売単価1_0", "0")
            SubInput(frm, "txt税込売単価1_0", "220")
            SubKey(frm, Keys.F12)

            Dim dtb As DataTable = FncTable("SELECT NM, UKIN, UKINS FROM SYOHN WHERE KAISYA = 1 AND TENPO = 1 AND CD = 4900000000047")
            Assert.Equal("変更後", dtb.Rows(0)("NM"))
            Assert.Equal(220D, CDec(dtb.Rows(0)("UKINS")))
            Assert.Equal(200D, CDec(dtb.Rows(0)("UKIN")))
            Assert.Equal(1L, CLng(FncScalar("SELECT COUNT(*) FROM SYOHNPR WHERE CD = 4900000000047")))
            Assert.Equal("", FncTxt(frm, "txt商品").Text)
        Finally
            SubEnd(frm)
        End Try
    End Sub

End Class
