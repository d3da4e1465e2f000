'******************************************************
'NAME         : clsMIXMT
'NOTE         : ミックスマッチマスタ（MIXMT、店舗別）
'******************************************************
Namespace clsMIXMT

    Public Class mclsMIXMT
        Inherits cls共通.mclsMASTER

        Public mintKAISYA As Integer
        Public mintTENPO As Integer
        Public mintCD As Integer
        Public mstrMixmt_Name As String = ""

        '■ ミックスマッチ名を mstrMixmt_Name に（未登録は ""）
        Public Function fncMixmt_Check() As Boolean
            ' Unlike the maker and supplier lookups, the shop is part of the key, so mintTENPO
            ' must be set too.
            Return FncName_Get(mstrMixmt_Name, "SELECT NM FROM MIXMT WHERE KAISYA = :P0 AND TENPO = :P1 AND CD = :P2", mintKAISYA, mintTENPO, mintCD)
        End Function

    End Class

End Namespace
