'******************************************************
'NAME         : clsTAXMF
'NOTE         : 税分類マスタ（TAXMF）。税率は ZDATE が 0 か基準日より後なら RITU1、
'               ZDATE 以降は RITU2（％）。HASU は端数区分
'******************************************************
Namespace clsTAXMF

    Public Class mclsTAXMF
        Inherits cls共通.mclsMASTER

        Public Structure Data
            Public mintKAISYA As Integer
            Public mintCD As Integer
            Public mstrNM As String
            ''' <summary>
            ''' Stored as an integer YYYYMMDD, so plain numeric comparison follows date order.
            ''' </summary>
            Public mintZDATE As Integer         '税率切替日 YYYYMMDD
            Public mdecRITU1 As Decimal
            Public mdecRITU2 As Decimal
            Public mintHASU As Integer          '端数区分 0:切捨て 1:四捨五入 2:切上げ
        End Structure

        Public mudtTAXMF() As Data = New Data(0) {}

        Public Sub sub税_Clear_All()
            mudtTAXMF = New Data(0) {}
        End Sub

        '■ mudtTAXMF(0) の会社・税分類で読む（なければ False、要素 0 はそのまま）
        Public Function fnc税_get() As Boolean
            ' Both the key and the results use element 0; the fields not in the SELECT
            ' (mintKAISYA, mintCD) are untouched.
            Dim dtr As DataRow = FncRow_Get("SELECT NM, ZDATE, RITU1, RITU2, HASU FROM TAXMF WHERE KAISYA = :P0 AND CD = :P1",
                                            mudtTAXMF(0).mintKAISYA, mudtTAXMF(0).mintCD)
            If dtr Is Nothing Then Return False
            With mudtTAXMF(0)
                .mstrNM = CStr(dtr("NM"))
                .mintZDATE = CInt(dtr("ZDATE"))
                .mdecRITU1 = CDec(dtr("RITU1"))
                .mdecRITU2 = CDec(dtr("RITU2"))
                .mintHASU = CInt(dtr("HASU"))
            End With
            Return True
        End Function

        '■ 初期設定の会社の税分類 intTaxCd の、intDate（YYYYMMDD）時点の税率と名称（なければ Nothing）
        Public Function GetTaxInfo(ByVal intTaxCd As Integer, ByVal intDate As Integer) As TaxInfo
            ' The CASE picks the rate inside the query. ZDATE 0 means no switch, so RITU1 always
            ' applies. Otherwise the switch day itself already gets RITU2, since ZDATE > intDate
            ' is false when the two are equal. The company is the configured one, not
            ' mudtTAXMF(0).
            Dim dtr As DataRow = FncRow_Get("SELECT NM, CASE WHEN ZDATE = 0 OR ZDATE > :P2 THEN RITU1 ELSE RITU2 END AS RITU" &
                                            " FROM TAXMF WHERE KAISYA = :P0 AND CD = :P1", CInt(mobjcommDB.Xml初期設定.Xml会社), intTaxCd, intDate)
            ' Callers get Nothing for an unknown code and must check before reading RITU; HASU is
            ' not returned.
            If dtr Is Nothing Then Return Nothing
            Return New TaxInfo With {.RITU = CDec(dtr("RITU")), .NM = CStr(dtr("NM"))}
        End Function

    End Class

    '******************************************************
    'NAME         : TaxInfo
    'NOTE         : 税分類の税率（％）と名称
    '******************************************************
    Public Class TaxInfo
        ''' <summary>
        ''' Percent as stored in TAXMF, e.g. 10 for ten per cent, the same form mclsTAX takes as its
        ''' rate.
        ''' </summary>
        Public Property RITU As Decimal
        Public Property NM As String
    End Class

End Namespace
