'******************************************************
'NAME         : clsCLASS
'NOTE         : クラスマスタ（CLASS）
'******************************************************
Namespace clsCLASS

    Public Class mclsCLASS
        Inherits cls共通.mclsMASTER

        Public mintKaisya As Integer
        Public mintCd As Integer
        Public mstrClass_Name As String = ""

        '■ クラス名を mstrClass_Name に（未登録は ""）
        Public Function fncClass_Check() As Boolean
            ' Looks up the name by company and class code, bound as :P0 and :P1. The Boolean
            ' result is whatever FncName_Get returns.
            Return FncName_Get(mstrClass_Name, "SELECT NM FROM CLASS WHERE KAISYA = :P0 AND CD = :P1", mintKaisya, mintCd)
        End Function

    End Class

End Namespace
