'******************************************************
'NOTE         : テスト共通：テスト用ＤＢ（INI\初期設定.xml の接続）への読み書き
'******************************************************
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestDB

    '■ The program's folder as the tests see it: the test output, where INI\ lies.
    Public ReadOnly mstrPATH As String = AppDomain.CurrentDomain.BaseDirectory

    '■ A common DB object started as the form starts it.
    Public Function FncCommDB() As clsCommDB.mclsCommDB
        Dim objCommDB As New clsCommDB.mclsCommDB()
        objCommDB.mstrPATH = mstrPATH
        objCommDB.mstrPGMID = "TEST"
        Assert.True(objCommDB.pfc共通開始())
        Return objCommDB
    End Function

    '■ Runs one query on the test database and returns its first value.
    Public Function FncScalar(ByVal strSQL As String) As Object
        Return FncRun(strSQL, Function(cmd) cmd.ExecuteScalar())
    End Function

    '■ Runs one statement on the test database (seeding a case) and returns the rows it touched.
    Public Function FncExec(ByVal strSQL As String) As Integer
        Return CInt(FncRun(strSQL, Function(cmd) cmd.ExecuteNonQuery()))
    End Function

    '■ Counts the rows of a table that meet the condition.
    Public Function FncCount(ByVal strTable As String, ByVal strWhere As String) As Long
        Return CLng(FncScalar("SELECT COUNT(*) FROM " & strTable & " WHERE " & strWhere))
    End Function

    '■ Reads the rows of one query on the test database.
    Public Function FncTable(ByVal strSQL As String) As DataTable
        Dim dtb As New DataTable()
        FncRun(strSQL, Function(cmd) New OracleDataAdapter(cmd).Fill(dtb))
        Return dtb
    End Function

    Private Function FncRun(ByVal strSQL As String, ByVal fnc As Func(Of OracleCommand, Object)) As Object
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Try
            Using cmd As New OracleCommand(strSQL, objCommDB.mcnnMate)
                Return fnc(cmd)
            End Using
        Finally
            objCommDB.mcnnMate.Close()
        End Try
    End Function

End Module
