'******************************************************
'NAME         : clsMAKER
'NOTE         : メーカーマスタ（MAKER）。読込はスカラーのキー、
'               書込は mudtMAKER(0) から（削除・新規の SQL を作り mtrnOracle で実行）
'******************************************************
Namespace clsMAKER

    Public Class mclsMAKER
        Inherits cls共通.mclsMASTER

        Public Structure Data
            Public mintKAISYA As Integer
            Public mintCD As Integer
            Public mstrNM As String
            Public mstrKANA As String
            Public mintTNMTNO As Integer
            Public mstrPGMID As String
        End Structure

        Public mintKaisya As Integer
        Public mintCd As Integer
        Public mintOyaCd As Integer             '親メーカーコード
        Public mstrMaker_Name As String = ""
        Public mudtMAKER() As Data = New Data(0) {}

        '■ メーカー名を mstrMaker_Name に（未登録は ""）
        Public Function fncMaker_Check() As Boolean
            Return FncName_Get(mstrMaker_Name, "SELECT NM FROM MAKER WHERE KAISYA = :P0 AND CD = :P1", mintKaisya, mintCd)
        End Function

        '■ 社内コードの存在チェック：あれば親メーカーコードを mintOyaCd に（なければ 0）
        Public Function fncMaker_OYACD_Check() As Boolean
            Dim dtr As DataRow = FncRow_Get("SELECT OYACD FROM MAKER WHERE KAISYA = :P0 AND CD = :P1", mintKaisya, mintCd)
            ' A miss stores 0 rather than keeping an earlier parent. For a found row, OYACD must
            ' be non-NULL because CInt reads it.
            mintOyaCd = If(dtr Is Nothing, 0, CInt(dtr("OYACD")))
            Return dtr IsNot Nothing
        End Function

        Public Sub subメーカ_Clear_All()
            mudtMAKER = New Data(0) {}
        End Sub

        '■ mudtMAKER(0) の会社・コードを削除する SQL
        Public Sub Subメーカ_削除_SQL(ByRef strSQL As String)
            SubBind_Clear()
            ' The key comes from mudtMAKER(0), not from mintKaisya/mintCd used by the checks, so
            ' the structure must be set before calling.
            strSQL = "DELETE FROM MAKER WHERE KAISYA = " & FncBind(mudtMAKER(0).mintKAISYA) & " AND CD = " & FncBind(mudtMAKER(0).mintCD)
        End Sub

        '■ mudtMAKER(0) を登録する SQL（親メーカーは自分自身）
        Public Sub Subメーカ_新規_SQL(ByRef strSQL As String)
            SubBind_Clear()
            With mudtMAKER(0)
                ' OYACD is bound from .mintCD a second time, so a maker inserted with code 120
                ' gets OYACD 120. The column list and the value list must be kept in the same
                ' order when either changes.
                strSQL = "INSERT INTO MAKER (KAISYA, CD, NM, KANA, OYACD, TNMTNO, PGMID) VALUES (" & FncBind(.mintKAISYA) & ", " &
                         FncBind(.mintCD) & ", " & FncBind(.mstrNM) & ", " & FncBind(.mstrKANA) & ", " & FncBind(.mintCD) & ", " &
                         FncBind(.mintTNMTNO) & ", " & FncBind(.mstrPGMID) & ")"
            End With
        End Sub

    End Class

End Namespace
