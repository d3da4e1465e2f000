'******************************************************
'NAME         : clsBUMON
'NOTE         : 部門マスタ（BUMON）。要素 0 がキーと結果
'******************************************************
Namespace clsBUMON

    ''' <summary>
    ''' The key and the result share element 0 of mudtBUMON.
    ''' </summary>
    Public Class mclsBUMON
        Inherits cls共通.mclsMASTER

        Public Structure Data
            Public mintKAISYA As Integer
            Public mintCD As Integer
            Public mstrNM As String
            Public mintHINKUBN As Integer       '品番区分のその他名称 MAIN
            Public mintTAXNO As Integer         '売上税分類（TAXMF.CD）
            Public mintTAXNO2 As Integer        '売上税分類２
            Public mintTAXNO_D As Integer       '仕入税分類
        End Structure

        ''' <summary>
        ''' A single-element array, of which only element 0 is used.
        ''' </summary>
        Public mudtBUMON() As Data = New Data(0) {}

        Public Sub sub部門_Clear_All()
            ' Also clears the key, so KAISYA and CD must be set again before calling fnc部門_get.
            mudtBUMON = New Data(0) {}
        End Sub

        '■ mudtBUMON(0) の会社・部門で読む（なければ False、要素 0 はそのまま）
        Public Function fnc部門_get() As Boolean
            ' :P0 and :P1 are taken from element 0's company and department code.
            Dim dtr As DataRow = FncRow_Get("SELECT NM, HINKUBN, TAXNO, TAXNO2, TAXNO_D FROM BUMON WHERE KAISYA = :P0 AND CD = :P1",
                                            mudtBUMON(0).mintKAISYA, mudtBUMON(0).mintCD)
            If dtr Is Nothing Then Return False
            ' Because the With block targets an array element, the assignments change the stored
            ' structure in place rather than a copy.
            With mudtBUMON(0)
                .mstrNM = CStr(dtr("NM"))
                .mintHINKUBN = CInt(dtr("HINKUBN"))
                .mintTAXNO = CInt(dtr("TAXNO"))
                .mintTAXNO2 = CInt(dtr("TAXNO2"))
                .mintTAXNO_D = CInt(dtr("TAXNO_D"))
            End With
            Return True
        End Function

    End Class

End Namespace
