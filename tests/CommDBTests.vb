'******************************************************
'NOTE         : clsCommDB：接続の失敗・メッセージ・ログ
'******************************************************
Public Class CommDBTests

    <Fact>
    Public Sub DBOpen_WithWrongDatabase_ReturnsFalse()
        Dim objCommDB As New clsCommDB.mclsCommDB()
        objCommDB.Xml初期設定.Xmlオラクル = "Host=127.0.0.1;Port=5432;Database=no_such_db;Username=h1210ne;Password=h1210ne"
        ' A database that does not exist makes the open return False instead of throwing, and the
        ' connection is left closed.
        Assert.False(objCommDB.pfcDBOpen())
        Assert.Equal(ConnectionState.Closed, objCommDB.mcnnMate.State)
    End Sub

    <Fact>
    Public Sub GetMsg_FillsBothTexts_AndMissingNumberIsFalse()
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        ' Message numbers 103 and 110 each fill one text. An unknown number returns False and
        ' clears mstrMsg_1 to an empty string.
        Assert.True(objCommDB.FncGET_MSG(103, 110))
        Assert.Equal("店舗", objCommDB.mstrMsg_1)
        Assert.Equal("商品コード", objCommDB.mstrMsg_2)
        Assert.False(objCommDB.FncGET_MSG(9999, 0))
        Assert.Equal("", objCommDB.mstrMsg_1)
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub Log_AddsOneLineThatReadsBack()
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim strFile As String = Path.Combine(mstrPATH, "LOG", "H1210NE.log")
        ' A fresh Guid makes the message unique, so the last log line can only be the one written
        ' here.
        Dim strMsg As String = "テスト" & Guid.NewGuid().ToString()
        objCommDB.psbログ出力(strMsg)
        Dim strLast As String = File.ReadAllLines(strFile).Last()
        Assert.EndsWith(",TEST," & strMsg, strLast)
        Assert.StartsWith(Format(Now, "yyyy/MM/dd"), strLast)
        objCommDB.mcnnMate.Close()
    End Sub

End Class
