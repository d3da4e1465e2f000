'******************************************************
'NAME         : clsCommDB
'NOTE         : 共通ＤＢクラス（初期設定・接続・ログ・メッセージ）
'               と、各データクラス共通の接続・書込み処理
'******************************************************
Imports System.IO
Imports System.Text
Imports System.Xml.Serialization

Namespace clsCommDB

    '******************************************************
    'NAME         : mclsCommDB
    'NOTE         : 初期設定ファイル（INI\初期設定.xml）を読み、ＤＢに接続する
    '******************************************************
    Public Class mclsCommDB

        ''' <summary>
        ''' Looked for in the INI folder under mstrPATH.
        ''' </summary>
        Public Const mstrINI_FILE As String = "初期設定.xml"

        ''' <summary>
        ''' Created closed in the constructor and opened by pfcDBOpen.
        ''' </summary>
        Public mcnnMate As OracleConnection
        ''' <summary>
        ''' Holds the defaults until pfc共通開始 reads the file. psb共通終了 writes it back.
        ''' </summary>
        Public Xml初期設定 As New cls初期設定

        Public mstrPATH As String = ""          'アプリケーションのパス
        Public mstrPGMID As String = ""         'プログラムＩＤ
        Public gintSYS_TYPE As Integer = 0      '1:mstrSYSTEM_DIR の定義ファイルを使う
        Public mstrSYSTEM_DIR As String = ""
        ''' <summary>
        ''' Filled by pfcGetSysdate as an eight-digit yyyyMMdd number.
        ''' </summary>
        Public mintSYSDATE As Integer           'サーバー日付 YYYYMMDD
        ''' <summary>
        ''' Stored as an integer, so leading zeros are lost: 09:05:07 becomes 90507.
        ''' </summary>
        Public mintSYSDATE_Time As Integer      'サーバー時刻 HHMMSS
        Public mstrMsg_1 As String = ""
        Public mstrMsg_2 As String = ""
        ''' <summary>
        ''' True skips the 開始 and 終了 log lines.
        ''' </summary>
        Public mbln起動終了No_Log As Boolean = False

        Public Sub New()
            mcnnMate = New OracleConnection()
        End Sub

        '******************************************************
        'NAME         : pfc共通開始
        'NOTE         : 初期設定を読込み、ＤＢに接続する
        '               通貨記号は日本語 Windows の地域設定と同じ \（画面は "\\#,##0" の表示を数値に戻す）
        'RETURES      : True:正常 False:異常
        '******************************************************
        Public Function pfc共通開始() As Boolean
            ' The current culture is cloned because it can be read-only. Only the current thread's
            ' culture is changed.
            Dim cul As Globalization.CultureInfo = CType(Globalization.CultureInfo.CurrentCulture.Clone(), Globalization.CultureInfo)
            ' VB strings have no escape sequences, so this is a single backslash character.
            cul.NumberFormat.CurrencySymbol = "\"
            Threading.Thread.CurrentThread.CurrentCulture = cul
            Try
                ' The path is resolved through FncPath, which places it under mstrPATH.
                Using stm As New FileStream(FncPath(Path.Combine("INI", mstrINI_FILE)), FileMode.Open, FileAccess.Read)
                    Xml初期設定 = CType(New XmlSerializer(GetType(cls初期設定)).Deserialize(stm), cls初期設定)
                End Using
            Catch ex As Exception
                ' Any read or parse error returns False, and the default settings stay in place.
                Return False
            End Try
            ' Must come after the file is read, because the connection string comes from it.
            If pfcDBOpen() = False Then Return False
            If mbln起動終了No_Log = False Then psbログ出力("開始")
            Return True
        End Function

        '******************************************************
        'NAME         : pfcDBOpen
        'NOTE         : 初期設定の接続文字列（Xmlオラクル）でＤＢに接続する
        '******************************************************
        Public Function pfcDBOpen() As Boolean
            Try
                ' Opens only when closed, so repeated calls on an open connection just return
                ' True.
                If mcnnMate.State = ConnectionState.Closed Then
                    mcnnMate.ConnectionString = Xml初期設定.Xmlオラクル
                    mcnnMate.Open()
                End If
                Return True
            Catch ex As Exception
                ' Closing after a failed open lets the next call try again.
                mcnnMate.Close()
                Return False
            End Try
        End Function

        '******************************************************
        'NAME         : pfcGetSysdate
        'NOTE         : サーバーの日付・時刻を mintSYSDATE / mintSYSDATE_Time に取得
        '******************************************************
        Public Function pfcGetSysdate() As Boolean
            Try
                ' LOCALTIMESTAMP is the session's local time. The single space in the format
                ' splits the date from the time.
                Using cmd As New OracleCommand("SELECT TO_CHAR(LOCALTIMESTAMP, 'YYYYMMDD HH24MISS')", mcnnMate)
                    ' The text before the space is the date and the text after it is the time.
                    Dim strNow() As String = CStr(cmd.ExecuteScalar()).Split(" "c)
                    mintSYSDATE = CInt(strNow(0))
                    mintSYSDATE_Time = CInt(strNow(1))
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        '******************************************************
        'NAME         : psbログ出力
        'NOTE         : ログファイル（XmlLOG_PATH\XmlLOG）に１行書く：日付,時刻,ＰＧＭ,内容
        '******************************************************
        Public Sub psbログ出力(ByVal strMsg As String)
            Try
                ' A relative log folder is resolved against the program folder.
                Dim strFile As String = FncPath(Path.Combine(Xml初期設定.XmlLOG_PATH, Xml初期設定.XmlLOG))
                Directory.CreateDirectory(Path.GetDirectoryName(strFile))
                ' Appends one comma-separated line in UTF-8, creating the file if it does not
                ' exist.
                File.AppendAllText(strFile, Format(Now, "yyyy/MM/dd,HH:mm:ss") & "," & mstrPGMID & "," & strMsg & vbCrLf, Encoding.UTF8)
            Catch ex As Exception
                'ログが書けなくても処理は続ける
            End Try
        End Sub

        '******************************************************
        'NAME         : psb共通終了
        'NOTE         : 初期設定を書き戻し、終了ログを出してＤＢを切断する
        '******************************************************
        Public Sub psb共通終了()
            Try
                ' FileMode.Create overwrites the file, so values changed during the run are saved.
                Using stm As New FileStream(FncPath(Path.Combine("INI", mstrINI_FILE)), FileMode.Create)
                    Call New XmlSerializer(GetType(cls初期設定)).Serialize(stm, Xml初期設定)
                End Using
            Catch ex As Exception
            End Try
            If mbln起動終了No_Log = False Then psbログ出力("終了")
            ' Closed after the end log line, which is written to a file rather than through the
            ' connection.
            mcnnMate.Close()
        End Sub

        '******************************************************
        'NAME         : FncGET_MSG
        'NOTE         : メッセージ no1 を mstrMsg_1 に、no2 を mstrMsg_2 に取得（0:なし）
        'RETURES      : True:取得できた
        '******************************************************
        Public Function FncGET_MSG(ByVal intNo1 As Integer, ByVal intNo2 As Integer) As Boolean
            ' Cleared first, so a failure leaves both messages empty.
            mstrMsg_1 = ""
            mstrMsg_2 = ""
            Try
                Using cmd As New OracleCommand("SELECT MSGNO, MSG FROM MSGMF WHERE MSGNO IN (:NO1, :NO2)", mcnnMate)
                    cmd.Parameters.Add("NO1", intNo1)
                    cmd.Parameters.Add("NO2", intNo2)
                    Using rdr As OracleDataReader = cmd.ExecuteReader()
                        Do While rdr.Read()
                            ' Both numbers are tested on every row, so passing the same number
                            ' twice fills both messages.
                            If CInt(rdr("MSGNO")) = intNo1 Then mstrMsg_1 = CStr(rdr("MSG"))
                            If CInt(rdr("MSGNO")) = intNo2 Then mstrMsg_2 = CStr(rdr("MSG"))
                        Loop
                    End Using
                End Using
            Catch ex As Exception
                Return False
            End Try
            ' With intNo2 = 0, only the first message has to be found.
            Return mstrMsg_1 <> "" And (intNo2 = 0 Or mstrMsg_2 <> "")
        End Function

        '■ A path in the settings is taken from the program's folder unless it is rooted.
        Public Function FncPath(ByVal strPath As String) As String
            ' For example, a relative "LOG" becomes LOG under mstrPATH.
            Return Path.Combine(mstrPATH, strPath)
        End Function

    End Class

    '******************************************************
    'NAME         : cls初期設定
    'NOTE         : 初期設定ファイルの内容（すべて文字列）
    '******************************************************
    <XmlRoot("初期設定")>
    Public Class cls初期設定
        ''' <summary>
        ''' Every value is a string. Callers convert what they need, for example CInt(Xml会社).
        ''' </summary>
        Public Xml会社 As String = "1"
        Public Xml店舗 As String = "0"
        Public Xml名称 As String = ""
        Public Xml端末 As String = "0"
        Public Xml端末名称 As String = ""
        Public Xml担当者 As String = "0"
        Public Xml複数起動 As String = "0"
        Public Xmlオラクル As String = ""
        Public XmlCSV_READ_PATH As String = ""
        Public XmlCSV_READ_PATHLast As String = ""
        Public XmlCSV_READ_Last As String = "0"
        Public XmlCSV_WRITE_PATH As String = ""
        Public XmlCSV_WRITE_PATHLast As String = ""
        Public XmlCSV_WRITE_Last As String = "0"
        Public XmlEXCEL_PATH As String = ""
        Public XmlPDF_PATH As String = ""
        Public XmlLOG_PATH As String = ""
        Public XmlLOG As String = ""
        Public Xml端末Level As String = "0"
        Public Xml担当Level As String = "0"
        Public XmlメンテMode As String = "0"
        Public Xml実行チェック As String = "False"
        Public XmlSuperPassWord As String = "0"
        Public XmlPrintNo As String = "0"
        Public Xml検索 As String = "0"
        Public Xml処理店舗 As String = "0"
        Public XmlMATE As String = "0"
        Public Xml最終仕入Set As String = "0"
    End Class

    '******************************************************
    'NAME         : mclsDataBase
    'NOTE         : データクラス共通：接続・トランザクション・バインド値・書込み
    '               SQL 作成（sub…_SQL）は FncBind で値をバインド変数にし、
    '               FncSQL_write_Exec_No がその値を付けて実行する
    '******************************************************
    Public MustInherit Class mclsDataBase

        ''' <summary>
        ''' The caller must set this together with mtrnOracle before writing.
        ''' </summary>
        Public mcnnMate As OracleConnection
        Public mobjcommDB As mclsCommDB
        ''' <summary>
        ''' Every write made through FncSQL_write_Exec_No joins this transaction. Committing or
        ''' rolling back is up to its owner.
        ''' </summary>
        Public mtrnOracle As OracleTransaction

        ''' <summary>
        ''' Its order is the bind numbering: the nth value added is :B(n-1).
        ''' </summary>
        Private mlstBind As New List(Of OracleParameter)

        '■ SQL 作成の始めにバインド値を消す
        Protected Sub SubBind_Clear()
            mlstBind.Clear()
        End Sub

        '■ 値をバインドし、バインド変数名（:B0, :B1 …）を返す
        Protected Function FncBind(ByVal objValue As Object) As String
            ' The name comes from the current count, so the third value bound is :B2. Clearing the
            ' list restarts the numbering.
            Dim strName As String = "B" & mlstBind.Count.ToString()
            mlstBind.Add(New OracleParameter(strName, objValue))
            Return ":" & strName
        End Function

        '******************************************************
        'NAME         : FncSQL_write_Exec_No
        'NOTE         : SQL を mtrnOracle の中で実行（コミットしない）
        'RETURES      : True:正常（対象なしも含む） False:ＤＢエラー
        '******************************************************
        Public Function FncSQL_write_Exec_No(ByVal strSQL As String) As Boolean
            Try
                Using cmd As New OracleCommand(strSQL, mcnnMate)
                    cmd.Transaction = mtrnOracle
                    ' Parameters are added in the order they were bound, matching the :B
                    ' numbering.
                    For Each prm As OracleParameter In mlstBind
                        cmd.Parameters.Add(prm)
                    Next
                    cmd.ExecuteNonQuery()
                End Using
                Return True
            Catch ex As Exception
                ' Any exception gives False without detail.
                Return False
            Finally
                ' The Finally block clears the list even after a failure, so the next statement
                ' starts again from :B0.
                mlstBind.Clear()
            End Try
        End Function

        '■ 読込み：SQL の :P0, :P1 … に objPrm の値を順にバインドして行を返す
        Protected Function FncDataTable_Get(ByVal strSQL As String, ByVal ParamArray objPrm() As Object) As DataTable
            Dim dtb As New DataTable()
            Using cmd As New OracleCommand(strSQL, mcnnMate)
                For i As Integer = 0 To objPrm.Length - 1
                    ' The names are positional: objPrm(0) becomes :P0.
                    cmd.Parameters.Add("P" & i.ToString(), objPrm(i))
                Next
                ' Fill opens a closed connection for the query and closes it again afterwards.
                Call New OracleDataAdapter(cmd).Fill(dtb)
            End Using
            Return dtb
        End Function

        '■ ＤＢの NULL を Nothing にする（CStr → ""、CInt → 0）
        Protected Shared Function FncNz(ByVal objValue As Object) As Object
            ' All other values are returned unchanged.
            If objValue Is DBNull.Value Then Return Nothing
            Return objValue
        End Function

    End Class

End Namespace
