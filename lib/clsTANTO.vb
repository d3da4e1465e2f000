'******************************************************
'NAME         : clsTANTO
'NOTE         : 担当者マスタ（TANTO）。パスワード 0 はパスワードなし
'******************************************************
Namespace clsTANTO

    Public Class mclsTANTO
        Inherits cls共通.mclsMASTER

        Public mintKAISYA As Integer
        Public mlngCD As Long
        ''' <summary>
        ''' Starts as "" so it is not Nothing before the first check.
        ''' </summary>
        Public mstrTANTO_Name As String = ""
        Public mintLevel As Integer
        Public mintPassWord As Integer

        '■ 担当者名・レベル・パスワードを読む（未登録は ""・0・0）
        Public Function fncTANTO_Check() As Boolean
            ' All three fields are set on every call, so a miss clears what an earlier 担当者 left
            ' behind, and the password then reads 0, meaning no password.
            Dim dtr As DataRow = FncRow_Get("SELECT NM, TLEVEL, PASSWORD FROM TANTO WHERE KAISYA = :P0 AND CD = :P1", mintKAISYA, mlngCD)
            mstrTANTO_Name = If(dtr Is Nothing, "", CStr(dtr("NM")))
            mintLevel = If(dtr Is Nothing, 0, CInt(dtr("TLEVEL")))
            mintPassWord = If(dtr Is Nothing, 0, CInt(dtr("PASSWORD")))
            Return dtr IsNot Nothing
        End Function

    End Class

End Namespace
