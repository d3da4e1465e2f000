Imports System.Drawing
Imports System.Text
Imports H1210NE

'******************************************************
'NOTE         : 脇の仕事：F9 出力、Shift+F9 変更履歴と Shift+F6 明細変更、商品画像、F4 ラベル
'               テスト用の商品は 49150000000xx（店舗 1、メーカー 1、仕入先 1）
'******************************************************
Public Class SideJobTests

    '■ 商品（店舗 1）を種から作り直す
    Private Shared Sub SubSeed(ByVal lngJAN As Long, ByVal strNM As String, Optional ByVal strHINBAN As String = "")
        ' Rebuilds store 1's row for the code. BUMON 2, the optional HINBAN and SETDATE 20240401
        ' are values the later label and Shift+F6 checks expect.
        FncExec("DELETE FROM SYOHN WHERE KAISYA = 1 AND CD = " & lngJAN)
        FncExec("INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, BUMON, CLASS, MAKER, SIIRE, HINBAN, UKIN, UKINS, DKIN, DKINS, TAXNO, TAXNO2, TAXNO_D, SETDATE, TANTO, PGMID) " &
                "SELECT 1, 1, " & lngJAN & ", '" & strNM & "', 2, 1, 1, 1, '" & strHINBAN & "', 100, 110, 60, 66, 1, 1, 1, 20240401, 1, 'SEED'")
    End Sub

    '■ 出ている画面のただ一つの、その型の項目（画面とその中の枠から）
    Private Shared Function FncCtl(Of T As Control)(ByVal frm As Form) As T
        ' Searches the form's controls and their direct children only. Single throws unless
        ' exactly one control of type T is found.
        Return frm.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(c.Controls.Cast(Of Control))).OfType(Of T).Single()
    End Function

    <Fact>
    Public Sub F9_WritesTheStoresProductsAsCSV()
        SubInProgram(Me, AddressOf SubF9)
    End Sub

    Private Sub SubF9()
        SubSeed(4915000000010, "出力茶")
        Dim frm As FrmH1210NE = FncStart()
        Dim strFile As String = ""
        Try
            SubInput(frm, "txt店舗", "1")
            ' Reads the proposed file name from the dialog's only text box. It deletes any
            ' existing file so the read below sees only this run's output, then accepts the
            ' dialog.
            mactDialog = Function(dlg)
                             strFile = FncCtl(Of TextBox)(dlg).Text
                             If File.Exists(strFile) Then File.Delete(strFile)
                             dlg.AcceptButton.PerformClick()
                             Return True
                         End Function
            SubKey(frm, Keys.F9)
        Finally
            SubEnd(frm)
        End Try
        Assert.Equal(Path.Combine(mstrPATH, "CSV", "SYOHN_1.csv"), strFile)
        ' The file is read as shift_jis. A matching line starts with store 1 and the code and has
        ' the name in double quotes.
        Assert.Contains(File.ReadAllLines(strFile, Encoding.GetEncoding("shift_jis")), Function(s) s.StartsWith("1,4915000000010,") And s.Contains("""出力茶"""))
    End Sub

    <Fact>
    Public Sub ShiftF9_PickLoadsTheProductInChangeMode_AndShiftF6HandsItOn()
        SubInProgram(Me, AddressOf SubHistory)
    End Sub

    Private Sub SubHistory()
        SubSeed(4915000000027, "履歴茶", "RK-1")
        FncExec("DELETE FROM SYOHNPR WHERE KAISYA = 1 AND CD = 4915000000027")
        ' Today's history row for the product, at time 235959, with mode 2.
        FncExec("INSERT INTO SYOHNPR (PRDATE, PRTIME, PRMODE, PRTNMTNO, PRTANTO, PRPGMID, KAISYA, TENPO, CD, NM) VALUES (" &
                Format(Now, "yyyyMMdd") & ", 235959, 2, 1, 1, 'T', 1, 1, 4915000000027, '履歴茶')")
        Dim frm As FrmH1210NE = FncStart()
        Try
            '起動したまま（店舗欄に端末の店舗 1）で Shift+F9、今日の履歴から選ぶ
            SubActivate(frm)
            mactDialog = Function(dlg)
                             Dim grd As DataGridView = FncCtl(Of DataGridView)(dlg)
                             ' Picks the row for the seeded code, then accepts so the form loads
                             ' that product.
                             grd.CurrentCell = grd.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(r.Cells("商品コード").Value) = 4915000000027).Cells(0)
                             dlg.AcceptButton.PerformClick()
                             Return True
                         End Function
            SubKey(frm, Keys.Shift Or Keys.F9)
            Assert.Equal("変更", frm.lbl処理区分.Text)
            Assert.Equal("4915000000027", FncTxt(frm, "txt商品").Text)
            Assert.Equal("履歴茶", FncTxt(frm, "txt商品名").Text)

            '読み込んだ変更の商品で Shift+F6：商品データ再設定に商品の値が渡る
            Dim strData As String = ""
            ' Captures the text of the dialog's only label and returns False.
            mactDialog = Function(dlg)
                             strData = FncCtl(Of Label)(dlg).Text
                             Return False
                         End Function
            SubKey(frm, Keys.Shift Or Keys.F6)
            ' Checks a sample of the name = value pairs passed on, including the seeded BUMON,
            ' HINBAN and SETDATE.
            For Each strValue As String In {"intTENPO = 1", "lngJAN = 4915000000027", "intBUMON = 2", "strHINBAN = RK-1", "intS_Date = 20240401"}
                Assert.Contains(strValue, strData)
            Next
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ShiftF9_FromTheProductCodeAfterASave_OpensTheHistory()
        SubInProgram(Me, AddressOf SubHistoryFromCode)
    End Sub

    Private Sub SubHistoryFromCode()
        SubSeed(4915000000058, "履歴二")
        Dim frm As FrmH1210NE = FncChange(4915000000058)
        Try
            ' After the save, focus is expected back on the product code field. The Shift+F9 below
            ' starts from there.
            SubKey(frm, Keys.F12)
            Assert.Same(FncTxt(frm, "txt商品"), frm.ActiveControl)
            Dim strDialog As String = ""
            mactDialog = Function(dlg)
                             strDialog = dlg.GetType().Name
                             Return False
                         End Function
            SubKey(frm, Keys.Shift Or Keys.F9)
            Assert.Equal("mFrm商品変更履歴", strDialog)
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub Image_JpgThenBmpThenNonImage_OnLoadAndOnLeaving品番_ClickEnlargesAFoundOne()
        SubInProgram(Me, AddressOf SubImage)
    End Sub

    Private Sub SubImage()
        SubSeed(4915000000034, "画像茶", "GZ-1")
        Dim strDir As String = Path.Combine(mstrPATH, "IMAGE", "1")
        Directory.CreateDirectory(strDir)
        '幅で見分ける：GZ-1.jpg 31、GZ-1.bmp 32、GZ-2.bmp 33
        Dim strFiles() As String = {"GZ-1.jpg", "GZ-1.bmp", "GZ-2.bmp"}
        For i As Integer = 0 To 2
            ' The sizes tell the files apart: widths 31, 32 and 33, all 17 high.
            Using bmp As New Bitmap(31 + i, 17)
                bmp.Save(Path.Combine(strDir, strFiles(i)), If(i = 0, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Bmp))
            End Using
        Next
        Dim frm As FrmH1210NE = FncStart()
        Try
            Dim pic As PictureBox = DirectCast(frm.Controls.Find("PicImage", True)(0), PictureBox)
            Dim imgBig As Image = Nothing
            mactDialog = Function(dlg)
                             imgBig = FncCtl(Of PictureBox)(dlg).Image
                             Return False
                         End Function
            ' Clears imgBig, raises the protected OnClick through reflection, then pumps so the
            ' dialog handler runs. Nothing comes back when no dialog opened.
            Dim fncClick As Func(Of Image) = Function()
                                                 imgBig = Nothing
                                                 GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pic, {EventArgs.Empty})
                                                 SubPump()
                                                 Return imgBig
                                             End Function
            SubKey(frm, Keys.F7)
            SubInput(frm, "txt店舗", "1")
            SubInput(frm, "txt商品", "4915000000034")
            'メーカー 1・品番 GZ-1：.jpg が .bmp より先
            Assert.True(pic.Visible)
            ' Both GZ-1 files exist, and the width 31 shows the .jpg was chosen.
            Assert.Equal(New Size(31, 17), pic.Image.Size)
            Assert.Same(pic.Image, fncClick())
            '品番を離れると出し直す：.jpg がなければ .bmp、どちらもなければ NON_IMAGE（拡大しない）
            SubInput(frm, "txt品番", "GZ-2")
            ' GZ-2 has only a .bmp, so width 33 is expected.
            Assert.Equal(New Size(33, 17), pic.Image.Size)
            SubInput(frm, "txt品番", "GZ-9")
            ' No file exists for GZ-9, and a 120 × 160 image is expected, which the click does not
            ' enlarge.
            Assert.Equal(New Size(120, 160), pic.Image.Size)
            Assert.Null(fncClick())
        Finally
            SubEnd(frm)
        End Try
    End Sub

    <Fact>
    Public Sub F4_HandsTheCodeSupplierAndPricesToTheLabelProgram_AndAMissingProgramIsReported()
        SubInProgram(Me, AddressOf SubLabel)
    End Sub

    Private Sub SubLabel()
        SubSeed(4915000000041, "ラベル茶")
        Dim strFile As String = Path.Combine(mstrPATH, "FrmTagPrint.txt")
        Dim strExe As String = Path.Combine(mstrPATH, "FrmTagPrint.exe")
        If File.Exists(strFile) Then File.Delete(strFile)
        Dim frm As FrmH1210NE = FncStart()
        Try
            SubKey(frm, Keys.F7)
            SubInput(frm, "txt店舗", "1")
            SubInput(frm, "txt商品", "4915000000041")
            SubKey(frm, Keys.F4)
            ' Pumps up to 100 times, waiting for the label program to write its file.
            For i As Integer = 1 To 100
                If File.Exists(strFile) Then Exit For
                SubPump()
            Next
            'ラベルのプログラムがなければ、知らせて何もしない
            File.Move(strExe, strExe & ".bak")
            Try
                SubKey(frm, Keys.F4)
            Finally
                File.Move(strExe & ".bak", strExe)
            End Try
            ' Expects exactly this one message, with nothing else recorded.
            Assert.Equal({"ラベル印刷が実行できません。実行をキャンセルします。"}, mlstMsg)
        Finally
            SubEnd(frm)
        End Try
        '商品・部門・仕入先・メーカー・商品名・部門名・仕入先名・メーカー名・定価・税込売価・税抜売価・税込原価・税抜原価
        Assert.Equal({"4915000000041", "2", "1", "1", "ラベル茶", "日用品", "東京食品卸", "自社", "0", "110", "100", "66.00", "60.00"},
                     File.ReadAllText(strFile).Split(ControlChars.Tab).Take(13))
    End Sub

End Class
