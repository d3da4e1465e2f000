Imports H1210NE

'******************************************************
'NOTE         : 起動と終了：Sub Main と同じに画面を出し、F1 で閉じる
'******************************************************
Public Class StartTests

    <Fact>
    Public Sub Start_ShowsHeaderKeysAndDefinition_F1ClosesAndSavesOperator()
        SubInProgram(Me, AddressOf SubStart)
    End Sub

    Private Sub SubStart()
        Dim strIni As String = Path.Combine(mstrPATH, "INI", "初期設定.xml")
        ' Keeps the original settings text so the Finally block can restore it whatever the
        ' asserts do.
        Dim strSaved As String = File.ReadAllText(strIni)
        ' Setting the operator to 2 means the header at index 8 can only show 2 if the form loaded
        ' this file.
        File.WriteAllText(strIni, strSaved.Replace("<Xml担当者>1<", "<Xml担当者>2<"))
        Dim frm As FrmH1210NE = FncStart()
        Try
            '見出し：初期設定の店舗・担当者
            Assert.Equal("1", frm.CntHP.mcntHP_NAME(4))
            Assert.Equal("2", frm.CntHP.mcntHP_NAME(8))
            'キー：終了・中止・フリー〜出力は使え、実行・検索・ラベルは使えない
            For Each i As Integer In {1, 3, 5, 6, 7, 8, 9}
                ' The message names the key that failed, for example "F5".
                Assert.True(frm.CntFP.mcntFPintF_FUNC(i), "F" & i)
            Next
            Assert.False(frm.CntFP.mcntFPintF_FUNC(12))
            Assert.False(frm.CntFP.mcntFPintF_FUNC(4))
            '画面定義：店舗コードの案内と、画像の場所
            Assert.StartsWith("店舗コードを設定してください。", frm.CntFP.mcntFPstrMsg)
            Assert.Equal("フリー", frm.lbl処理区分.Text)

            'F1：閉じて、画面の担当者を初期設定に書き戻す
            File.WriteAllText(strIni, File.ReadAllText(strIni).Replace("<Xml担当者>2<", "<Xml担当者>9<"))
            SubKey(frm, Keys.F1)
            Assert.True(frm.IsDisposed)
            ' The file held 9 just before F1, so finding 2 shows closing wrote the screen's
            ' operator back rather than leaving the file as it was.
            Assert.Contains("<Xml担当者>2<", File.ReadAllText(strIni))
        Finally
            SubEnd(frm)
            ' Restores the saved settings even when an assert fails, so later tests read the
            ' original file.
            File.WriteAllText(strIni, strSaved)
        End Try
    End Sub

End Class
