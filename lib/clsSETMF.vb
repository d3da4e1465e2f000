'******************************************************
'NAME         : clsSETMF
'NOTE         : セットMF（SETMF）：セット物（親商品 CD）の構成商品（JAN）を行（GYO）ごとに
'               読込・全削除はクラスのキー（mintKaisya/mintTenpo/mlngCd）、登録は mudtSETMF(0)
'******************************************************
Imports clsSYOHN

Namespace clsSETMF

    Public Class mclsSETMF
        Inherits clsCommDB.mclsDataBase

        Public Structure Data
            Public mintKAISYA, mintTENPO As Integer
            Public mlngCD As Long                           '親商品
            Public mintGYO As Integer
            Public mlngJAN As Long                          '構成商品
            Public mdecKOSU As Decimal                      '数量
            Public mdecDKINS, mdecUKINS, mdecDKIN, mdecUKIN As Decimal
            Public mintTNMTNO As Integer
            Public mstrPGMID As String
        End Structure

        Public mudtSETMF() As Data = New Data(0) {}
        Public mbln有効(10) As Boolean                 '出力フラグ

        Public mintKaisya As Integer
        Public mintTenpo As Integer
        Public mlngCd As Long

        Public Sub subセット物_Clear_All()
            mudtSETMF = New Data(0) {}
        End Sub

        '■ クラスのキーの構成商品を行順に mudtSETMF へ（なければ Nothing）
        Public Function fncセット物_get2() As Boolean
            Dim dtb As DataTable = FncDataTable_Get("SELECT * FROM SETMF WHERE KAISYA = :P0 AND TENPO = :P1 AND CD = :P2 ORDER BY GYO", mintKaisya, mintTenpo, mlngCd)
            ' With no rows the array becomes Nothing, not one empty element. subセット物_Clear_All has
            ' to run before mudtSETMF(0) is used again, for example by Subセット物_新規_SQL.
            mudtSETMF = If(dtb.Rows.Count = 0, Nothing, dtb.Rows.Cast(Of DataRow).Select(Function(r) FncData_Get(Of Data)(r)).ToArray())
            Return dtb.Rows.Count > 0
        End Function

        '■ 会社 mintKaisya の全店舗で lngJAN を構成商品とするセットを dtb（TENPO, SYOHN, GYO, KOSU）に足す
        Public Sub SubJAN_SetMF_Get(ByVal dtb As DataTable, ByVal lngJAN As Long)
            ' MissingSchemaAction.Ignore drops result columns dtb lacks, so dtb must already
            ' define TENPO, SYOHN, GYO and KOSU. The database converts KOSU to INTEGER, and rows
            ' are added to whatever dtb already holds.
            dtb.Merge(FncDataTable_Get("SELECT TENPO, CD AS SYOHN, GYO, CAST(KOSU AS INTEGER) AS KOSU FROM SETMF WHERE KAISYA = :P0 AND JAN = :P1", mintKaisya, lngJAN),
                      False, MissingSchemaAction.Ignore)
        End Sub

        Public Sub Subセット物_削除_SQL_ALL(ByRef strSQL As String)
            SubBind_Clear()
            ' GYO is not in the condition, so every line of the set is removed at once.
            strSQL = "DELETE FROM SETMF WHERE " & FncPair_SQL(AddressOf FncBind, " AND ", "KAISYA", mintKaisya, "TENPO", mintTenpo, "CD", mlngCd)
        End Sub

        Public Sub Subセット物_新規_SQL(ByRef strSQL As String)
            SubBind_Clear()
            ' Each call covers element 0 only; several lines need one call per line with element 0
            ' refilled.
            strSQL = FncInsert_SQL("SETMF", mudtSETMF(0), AddressOf FncBind, Nothing)
        End Sub

        '■ 店舗 intTenpo で lngJAN を構成商品とする全セットの原価を書き換える
        Public Function FncSETMF_DKIN_UPdate(ByVal intTenpo As Integer, ByVal lngJAN As Long, ByVal decDKIN As Decimal, ByVal decDKINS As Decimal) As Boolean
            SubBind_Clear()
            ' The condition is on JAN, the component, not CD, so every set in that shop containing
            ' the item changes. mintKaisya must be set; the shop comes from the argument.
            Return FncSQL_write_Exec_No("UPDATE SETMF SET " & FncPair_SQL(AddressOf FncBind, ", ", "DKIN", decDKIN, "DKINS", decDKINS) &
                                        " WHERE " & FncPair_SQL(AddressOf FncBind, " AND ", "KAISYA", mintKaisya, "TENPO", intTenpo, "JAN", lngJAN))
        End Function

    End Class

End Namespace
