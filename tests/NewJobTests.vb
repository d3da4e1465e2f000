Imports System.Text
Imports H1210NE

'******************************************************
'NOTE         : 新規の仕事：F6 → 店舗・商品（F2 自動採番）→ 項目（商参照・商前回）→ F12
'               新しい商品コードはメーカー 4901234 の 4901234111xxC
'******************************************************
Public Class NewJobTests

    <Fact>
    Public Sub New_F6CodeNamePrice_F12InsertsTheProductInTheTickedStores_AndPrintsTheLabel()
        SubInProgram(Me, AddressOf SubNew)
    End Sub

    Private Sub SubNew()
        Const lngJAN As Long = 4901234111011
        Dim strLabel As String = Path.Combine(mstrPATH, "FrmTagPrint.txt")
        ' The label file is deleted first, so the wait below can only find this run's output.
        File.Delete(strLabel)
        Dim frm As FrmH1210NE = FncStart()
        Try
            SubKey(frm, Keys.F6)
            SubInput(frm, "txt店舗", "1")
            SubInput(frm, "txt商品", lngJAN.ToString())
            Assert.Equal("新規", frm.lbl処理区分.Text)
            SubInput(frm, "txt商品名", "新商品")
            SubInput(frm, "txt部門", "2")
            SubInput(frm, "txt品番", "HB11")
            '新規では仕入先から仕入単品コードが付く（JAN の下６桁＋00）
            SubInput(frm, "txt仕入先1_0", "1")
            ' Included price 220 → excluded 200, and excluded cost 150 → included 165. These are
            ' the values checked in SYOHN below.
            SubInput(frm, "txt税込売単価1_0", "220")
            SubInput(frm, "txt税抜原単価1_0", "150")
            ' The price tab is selected so that the catalogue box on it can take input.
            FncCtl(Of TabControl)(frm, "Tab商品").SelectedTab = FncCtl(Of TabPage)(frm, "Tab売価")
            SubInput(frm, "txtSYCATA_1", "カタログ一行目")
            'F10：店舗 2 にも登録する
            mactDialog = Function(f)
                             ' Answers the F10 store dialog by ticking the item whose text is "2
                             ' 駅前店" and accepting.
                             Dim lst As CheckedListBox = FncAll(f).OfType(Of CheckedListBox)().Single()
                             lst.SetItemChecked(lst.Items.IndexOf("2 駅前店"), True)
                             f.AcceptButton.PerformClick()
                             Return True
                         End Function
            SubKey(frm, Keys.F10)
            FncCtl(Of CheckBox)(frm, "chkUseLabel").Checked = True
            SubKey(frm, Keys.F12)

            ' After registration the code box is emptied, ready for the next product.
            Assert.Contains("を新規登録しました。", frm.CntFP.mcntFPstrMsg)
            Assert.Equal("", FncTxt(frm, "txt商品").Text)
            ' TODAY compares the stored SETDATE number with the database's own date, so the check
            ' follows the server clock. FM drops the padding from TO_CHAR.
            Dim dtb As DataTable = FncTable("SELECT TENPO, NM, BUMON, MAKER, HINBAN, SIIRE, UKINS, UKIN, DKINS, DKIN, TO_CHAR(SETDATE, 'FM99999999') = TO_CHAR(LOCALTIMESTAMP, 'YYYYMMDD') AS TODAY " &
                                            "FROM SYOHN WHERE KAISYA = 1 AND CD = " & lngJAN & " ORDER BY TENPO")
            Assert.Equal({1, 2}, dtb.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("TENPO"))))
            For Each r As DataRow In dtb.Rows
                ' Decimals are formatted with "0.##", so 220.00 compares as "220". No maker was
                ' typed, so 4901234 is taken from the code's first seven digits.
                Assert.Equal({"新商品", "2", "4901234", "HB11", "1", "220", "200", "165", "150", "True"},
                             r.ItemArray.Skip(1).Select(Function(o) If(TypeOf o Is Decimal, CDec(o).ToString("0.##"), o.ToString())))
            Next
            ' Each related table gets one row for each ticked store: stores 1 and 2 make two.
            Assert.Equal(2L, FncCount("SYOHNPR", "PRMODE = 1 AND CD = " & lngJAN))
            Assert.Equal(2L, FncCount("SYOHN_H", "CD = " & lngJAN))
            Assert.Equal(2L, FncCount("BSYOHN", "CD = " & lngJAN))
            ' The supplier item code is the JAN's last six digits 111011 followed by 00, i.e.
            ' 11101100.
            Assert.Equal(2L, FncCount("EOSCD", "SIIRE = 1 AND EOSCD = 11101100 AND JAN = " & lngJAN))
            Assert.Equal(2L, FncCount("LASTSIIRE", "SIIRE = 1 AND DKIN = 150 AND JAN = " & lngJAN))
            Assert.Equal("カタログ一行目", FncScalar("SELECT NM1 FROM SYCATA WHERE JAN = " & lngJAN))
            Assert.Equal("新商品", FncScalar("SELECT HINBAN_NM FROM HINBAN WHERE MAKER = 4901234 AND HINBAN = 'HB11'"))

            '実行後のラベル：FrmTagPrint に商品・部門…・商品名…
            For i As Integer = 1 To 100
                If File.Exists(strLabel) Then Exit For
                Threading.Thread.Sleep(50)
            Next
            ' The label line starts with the product code and then department 2, separated by
            ' tabs.
            Assert.StartsWith(lngJAN & vbTab & "2" & vbTab, File.ReadAllText(strLabel))
            Assert.Contains(vbTab & "新商品" & vbTab, File.ReadAllText(strLabel))
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub AutoNumber_F2GivesTheNextFreeCode_WithTheDefinitionsDefaults()
        SubInProgram(Me, AddressOf SubF2)
    End Sub

    Private Sub SubF2()
        '画面定義の新規初期値：部門 2、仕入先１ 1
        Dim strXml As String = Path.Combine(mstrPATH, "INI", "H1210NE_商品マスタメンテ.xml")
        Dim bytXml() As Byte = File.ReadAllBytes(strXml)
        ' ISO-8859-1 maps every byte to one character and back, so the file's other bytes are
        ' written back unchanged. Only the two definition lines change.
        Dim enc As Encoding = Encoding.GetEncoding("iso-8859-1")
        File.WriteAllText(strXml, enc.GetString(bytXml).Replace("012,0135,0042,0171,0212,0000,0011,0001,0005,000000", "012,0135,0042,0171,0212,0000,0011,0001,0005,000002") _
                                                      .Replace("029,0312,0035,0035,0000,0000,0130,0001,0008,000000", "029,0312,0035,0035,0000,0000,0130,0001,0008,000001"), enc)
        '次の空きコード：「2」で始まる JAN の最大の次（チェックデジットは読込みが確かめる）
        Dim strBody As String = (CLng(FncScalar("SELECT MAX(CD) FROM SYOHN WHERE KAISYA = 1 AND CD >= 2000000000000 AND CD < 3000000000000")) \ 10 + 1).ToString()
        Dim frm As FrmH1210NE = FncStart()
        Try
            SubKey(frm, Keys.F6)
            SubInput(frm, "txt店舗", "1")
            ' F2 becomes available once a store is entered in new mode.
            Assert.True(frm.CntFP.mcntFPintF_FUNC(2))
            SubKey(frm, Keys.F2)
            Assert.Matches("^" & strBody & "[0-9]$", FncTxt(frm, "txt商品").Text)
            Assert.Empty(mlstMsg)
            Assert.Equal("新規", frm.lbl処理区分.Text)
            Assert.True(frm.CntFP.mcntFPintF_FUNC(12))
            Assert.Equal(FncTxt(frm, "txt商品").Text, FncTxt(frm, "txtサブ商品").Text)
            ' The registration date must equal the database's today, formatted YYYY/MM/DD.
            Assert.Equal(CStr(FncScalar("SELECT TO_CHAR(LOCALTIMESTAMP, 'YYYY/MM/DD')")), FncTxt(frm, "txt登録日").Text)
            Assert.Equal(ModH1210NE_Main.glngIni担当者.ToString(), FncTxt(frm, "txt担当者").Text)
            Assert.Equal(FncScalar("SELECT NM FROM TANTO WHERE KAISYA = 1 AND CD = " & ModH1210NE_Main.glngIni担当者), FncCtl(Of Label)(frm, "lbl担当者名").Text)
            ' Department 2 and supplier 1 come from the edited definition file, shown here through
            ' their names.
            Assert.Equal("日用品", FncCtl(Of Label)(frm, "lbl部門名").Text)
            Assert.Equal("1", FncTxt(frm, "txt仕入先1_0").Text)
            Assert.Equal("東京食品卸", FncTxt(frm, "txt仕入先名1_0").Text)
        Finally
            SubEnd(frm)
            ' The original bytes are restored in Finally, so the definition file is back even if
            ' the test fails.
            File.WriteAllBytes(strXml, bytXml)
        End Try
    End Sub

    <Fact>
    Public Sub Reference_ShiftF11CopiesTheChosenProduct_AndShiftF10TheOneSavedLast()
        SubInProgram(Me, AddressOf SubReference)
    End Sub

    Private Sub SubReference()
        '参照元：店舗 1 の 4901234111028（売価ランク 1 と見出し行つき）
        FncExec("INSERT INTO SYOHN (KAISYA, TENPO, CD, SCD, NM, KANA, KIKAKU, BUMON, CLASS, MAKER, SIIRE, UKIN, UKINS, DKIN, DKINS, URITAX, COLONO, MEMO, TANTO, PGMID) " &
                "VALUES (1, 1, 4901234111028, 4901234111028, '参照元', 'サンショウモト', '500ml', 2, 1, 1, 2, 300, 330, 180, 198, 1, 0, 'メモ', 1, 'SEED')")
        FncExec("INSERT INTO SYRITU (KAISYA, MAIN, SUB, NM, RITU, UKIN, UKINS, DELKBN, YMD, TNMTNO, PGMID) VALUES " &
                "(1, 4901234111028, 0, '参照元', 0, 0, 0, 0, 20240401, 0, 'SEED'), (1, 4901234111028, 1, '売価Ａ', 80, 240, 264, 0, 20240401, 0, 'SEED')")
        Dim frm As FrmH1210NE = FncStart()
        Try
            SubKey(frm, Keys.F6)
            SubInput(frm, "txt店舗", "1")
            SubInput(frm, "txt商品", "4901234111035")
            '商品検索で参照元を選ぶ
            mactDialog = Function(f)
                             FncAll(f).OfType(Of TextBox)()(1).Text = "4901234111028"
                             FncAll(f).OfType(Of Button)().Single(Function(b) b.Text = "検索").PerformClick()
                             Dim grd As DataGridView = FncAll(f).OfType(Of DataGridView)().Single()
                             grd.CurrentCell = grd.Rows(0).Cells(0)
                             f.AcceptButton.PerformClick()
                             Return True
                         End Function
            ' Shift+F11 copies the product chosen in the dialog. The costs show two decimals while
            ' the prices show none.
            SubKey(frm, Keys.Shift Or Keys.F11)
            Assert.Equal({"参照元", "サンショウモト", "500ml", "1", "2", "1", "2", "330", "300", "198.00", "180.00", "メモ"},
                         {"txt商品名", "txtカナ", "txt規格", "txtクラス", "txt部門", "txtメーカー", "txt仕入先1_0",
                          "txt税込売単価1_0", "txt税抜売単価1_0", "txt税込原単価1_0", "txt税抜原単価1_0", "txtメモ"}.Select(Function(s) FncTxt(frm, s).Text))
            SubInput(frm, "txt商品名", "参照先")
            SubKey(frm, Keys.F12)
            ' The saved row has the new name, while every other field comes from the source.
            Assert.Equal("参照先 サンショウモト 2 1 1 2 330.00 180.00",
                         FncScalar("SELECT CONCAT_WS(' ', NM, KANA, BUMON, CLASS, MAKER, SIIRE, UKINS, DKIN) FROM SYOHN WHERE KAISYA = 1 AND TENPO = 1 AND CD = 4901234111035"))
            ' The rank rows are copied too: SUB 0 takes the new product's name, and SUB 1 keeps
            ' 売価Ａ and rate 80.
            Assert.Equal("0 参照先 0.00|1 売価Ａ 80.00",
                         String.Join("|", FncTable("SELECT CONCAT_WS(' ', SUB, NM, RITU) FROM SYRITU WHERE KAISYA = 1 AND MAIN = 4901234111035 ORDER BY SUB").Rows.Cast(Of DataRow).Select(Function(r) r(0))))

            '商前回：いま登録した商品（参照先）を、確認に「はい」で写す
            SubKey(frm, Keys.F6)
            '登録後は店舗が閉じ、キーが立てた mblnChk_Cancel で最初の Enter は確認を飛ばす（9.vb）：もう一度 Enter
            SubInput(frm, "txt商品", "4901234111042")
            SubKey(frm, Keys.Enter)
            Assert.True(frm.CntFP.mcntFPintF_FUNC(22))
            ' mrstMsg answers the confirmation that Shift+F10 raises, here with Yes.
            mrstMsg = DialogResult.Yes
            SubKey(frm, Keys.Shift Or Keys.F10)
            ' The confirmation names the product saved last.
            Assert.Contains("参照先", mlstMsg.Last())
            Assert.Equal({"参照先", "サンショウモト", "330"}, {"txt商品名", "txtカナ", "txt税込売単価1_0"}.Select(Function(s) FncTxt(frm, s).Text))
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub CodeEntry_ExistingCodeGives110_85_BadCheckDigit34()
        SubInProgram(Me, AddressOf SubCodeEntry)
    End Sub

    Private Sub SubCodeEntry()
        Dim frm As FrmH1210NE = FncStart()
        Try
            SubKey(frm, Keys.F6)
            SubInput(frm, "txt店舗", "1")
            SubInput(frm, "txt商品", "4900000000016")
            ' An existing code is refused and the box is cleared, but the screen stays in new
            ' mode.
            Assert.Equal({"商品コード 4900000000016 は既に登録されています。"}, mlstMsg)
            Assert.Equal("", FncTxt(frm, "txt商品").Text)
            Assert.Equal("新規", frm.lbl処理区分.Text)
            ' This differs only in its last digit from the valid 4901234111011 used in SubNew.
            SubInput(frm, "txt商品", "4901234111012")
            Assert.Equal("チェックデジットが正しくありません。", mlstMsg.Last())
            Assert.Equal("", FncTxt(frm, "txt商品").Text)
            ' After the refusal F12 stays off until an accepted code is entered.
            Assert.False(frm.CntFP.mcntFPintF_FUNC(12))
            '次に入れた正しいコードは調べて読む
            SubInput(frm, "txt商品", "4901234111059")
            Assert.True(frm.CntFP.mcntFPintF_FUNC(12))
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Maker_JanMakerWithoutParentOpensTheQuickMaker_ATypedUnknownMakerIsWrittenAtF12()
        SubInProgram(Me, AddressOf SubMaker)
    End Sub

    Private Sub SubMaker()
        'ＪＡＮからは親メーカーを付ける（999/22 = 2）
        FncExec("UPDATE SNAME SET VALUE1 = 2 WHERE KAISYA = 1 AND MAIN = 999 AND SUB = 22")
        ' frm starts as Nothing, so Finally calls SubEnd only if FncStart got as far as opening
        ' the form.
        Dim frm As FrmH1210NE = Nothing
        Try
            frm = FncStart()
            SubKey(frm, Keys.F6)
            SubInput(frm, "txt店舗", "1")
            'メーカー 4911100 は未登録：メーカー親登録で親 9711100 を作り、それがメーカーになる
            mactDialog = Function(f)
                             FncAll(f).OfType(Of TextBox)()(0).Text = "9711100"
                             FncAll(f).OfType(Of TextBox)()(1).Text = "新親メーカー"
                             f.AcceptButton.PerformClick()
                             Return True
                         End Function
            SubInput(frm, "txt商品", "4911100000011")
            Assert.Equal("9711100", FncTxt(frm, "txtメーカー").Text)
            ' The maker 4911100 taken from the JAN is created with the new parent as its OYACD.
            Assert.Equal("9711100", CStr(FncScalar("SELECT OYACD FROM MAKER WHERE KAISYA = 1 AND CD = 4911100")))

            '未登録のメーカーを入れると、メーカー名に入り、F12 でメーカーも登録する
            SubInput(frm, "txt商品名", "メーカー新")
            SubInput(frm, "txt部門", "2")
            SubInput(frm, "txtメーカー", "9711101")
            ' An unknown maker code moves focus to the maker name box, where a name for the new
            ' maker is typed.
            Assert.Same(FncTxt(frm, "txtメーカー名"), frm.ActiveControl)
            SubInput(frm, "txtメーカー名", "新メーカー")
            SubKey(frm, Keys.F12)
            Assert.Equal("9711101", CStr(FncScalar("SELECT MAKER FROM SYOHN WHERE KAISYA = 1 AND TENPO = 1 AND CD = 4911100000011")))
            ' The new maker is written at F12 with the typed name and its own code as OYACD.
            Assert.Equal("新メーカー 9711101", FncScalar("SELECT NM || ' ' || OYACD FROM MAKER WHERE KAISYA = 1 AND CD = 9711101"))
        Finally
            If frm IsNot Nothing Then SubEnd(frm)
            FncExec("UPDATE SNAME SET VALUE1 = 1 WHERE KAISYA = 1 AND MAIN = 999 AND SUB = 22")
        End Try
    End Sub

End Class
