'******************************************************
'NAME         : clsSIIRE
'NOTE         : 仕入先マスタ（SIIRE）
'******************************************************
Namespace clsSIIRE

    Public Class mclsSIIRE
        Inherits cls共通.mclsMASTER

        Public mintKAISYA As Integer
        Public mintCD As Integer
        Public mstrSIIRE_Name As String = ""

        '■ 仕入先名を mstrSIIRE_Name に（未登録は ""）
        Public Function fncSIIRE_Check() As Boolean
            ' Only company and supplier code form the key; no shop is involved.
            Return FncName_Get(mstrSIIRE_Name, "SELECT NM FROM SIIRE WHERE KAISYA = :P0 AND CD = :P1", mintKAISYA, mintCD)
        End Function

    End Class

End Namespace
