'******************************************************
'NAME         : clsSYSTM
'NOTE         : システムマスタ（SYSTM、会社ごとに１行）。MULTI_TAX 1:複数税率
'******************************************************
Namespace clsSYSTM

    Public Class mclsSYSTM
        Inherits cls共通.mclsMASTER

        Public Structure Data
            Public mintKAISYA As Integer
            Public mintMULTI_TAX As Integer
        End Structure

        Public mudtSYSTM() As Data = New Data(0) {}

        Public Sub subシステム_Clear_All()
            mudtSYSTM = New Data(0) {}
        End Sub

        '■ mudtSYSTM(0) の会社で読む（なければ False）
        Public Function fncシステム_get() As Boolean
            ' The company comes from mudtSYSTM(0).mintKAISYA, so set it first; after
            ' subシステム_Clear_All it is 0.
            Dim dtr As DataRow = FncRow_Get("SELECT MULTI_TAX FROM SYSTM WHERE KAISYA = :P0", mudtSYSTM(0).mintKAISYA)
            If dtr Is Nothing Then Return False
            ' Only MULTI_TAX is written back; on a miss element 0 is left as it was.
            mudtSYSTM(0).mintMULTI_TAX = CInt(dtr("MULTI_TAX"))
            Return True
        End Function

    End Class

End Namespace
