'******************************************************
'NAME         : clsTENPO
'NOTE         : 店舗マスタ（TENPO）
'******************************************************
Namespace clsTENPO

    Public Class mclsTENPO
        Inherits cls共通.mclsMASTER

        Public mintKAISYA As Integer
        Public mintCD As Integer
        Public mstrTENPO_Name As String = ""

        '■ 店舗名を mstrTENPO_Name に（未登録は ""）
        Public Function fncTENPO_Check() As Boolean
            ' FncName_Get leaves "" in mstrTENPO_Name when no row matches and returns False.
            Return FncName_Get(mstrTENPO_Name, "SELECT NM FROM TENPO WHERE KAISYA = :P0 AND CD = :P1", mintKAISYA, mintCD)
        End Function

        '******************************************************
        'NAME         : FncTENPO_DataTable_Get
        'NOTE         : 会社 mintKAISYA の店舗 intTenpo_S～intTenpo_E を列 TENPO, NM の表で返す
        '               blnNew：新しい表にする（False は dtbTenpo に足す）
        '               bln本社：本社（店舗 0）も含める
        '******************************************************
        Public Function FncTENPO_DataTable_Get(ByRef dtbTenpo As DataTable, ByVal blnNew As Boolean, ByVal bln本社 As Boolean,
                                               ByVal intTenpo_S As Integer, ByVal intTenpo_E As Integer) As Boolean
            ' BETWEEN includes both ends, and :P3 lets CD 0 through only when bln本社 is True. For
            ' example, a range of 0 to 5 gives stores 1 to 5, or 0 to 5 with the flag set.
            Dim dtb As DataTable = FncDataTable_Get("SELECT CD AS TENPO, NM FROM TENPO WHERE KAISYA = :P0 AND CD BETWEEN :P1 AND :P2" &
                                                    " AND (CD <> 0 OR :P3 = 1) ORDER BY CD", mintKAISYA, intTenpo_S, intTenpo_E, If(bln本社, 1, 0))
            ' A Nothing dtbTenpo is replaced even when blnNew is False, since there is nothing to
            ' merge into; otherwise Merge adds the new rows to the caller's table. The result is
            ' always True.
            If blnNew Or dtbTenpo Is Nothing Then dtbTenpo = dtb Else dtbTenpo.Merge(dtb)
            Return True
        End Function

    End Class

End Namespace
