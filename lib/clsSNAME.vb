'******************************************************
'NAME         : clsSNAME
'NOTE         : その他名称マスタ（SNAME：会社・MAIN・SUB）。名称リストと
'               プログラムパラメータ（MAIN 999、値は VALUE1 / VALUE2）
'               スカラーのキー（mintKaisya, mintMain, mlngSub）で名称を、
'               mudtSNAME(0) のキーで１行を読む。両者は別々
'******************************************************
Namespace clsSNAME

    Public Class mclsSNAME
        Inherits cls共通.mclsMASTER

        Public Structure Data
            Public mintKAISYA As Integer
            Public mintMAIN As Integer
            Public mlngSUB As Long
            Public mstrNM As String
            Public mdecVALUE1 As Decimal
            Public mdecVALUE2 As Decimal
        End Structure

        Public mintKaisya As Integer
        Public mintMain As Integer
        Public mlngSub As Long
        Public mstrSname_Name As String = ""
        Public mudtSNAME() As Data = New Data(0) {}

        '■ 名称を mstrSname_Name に（未登録は ""）
        Public Function fncSname_Check() As Boolean
            Return FncName_Get(mstrSname_Name, "SELECT NM FROM SNAME WHERE KAISYA = :P0 AND MAIN = :P1 AND SUB = :P2", mintKaisya, mintMain, mlngSub)
        End Function

        Public Sub subその他名_Clear_All()
            mudtSNAME = New Data(0) {}
        End Sub

        '■ mudtSNAME(0) の会社・MAIN・SUB で読む（なければ False、要素 0 はそのまま）
        Public Function fncその他名_get() As Boolean
            With mudtSNAME(0)
                Dim dtr As DataRow = FncRow_Get("SELECT NM, VALUE1, VALUE2 FROM SNAME WHERE KAISYA = :P0 AND MAIN = :P1 AND SUB = :P2", .mintKAISYA, .mintMAIN, .mlngSUB)
                If dtr Is Nothing Then Return False
                ' CStr and CDec need NM, VALUE1 and VALUE2 to be non-NULL on a found row.
                .mstrNM = CStr(dtr("NM"))
                .mdecVALUE1 = CDec(dtr("VALUE1"))
                .mdecVALUE2 = CDec(dtr("VALUE2"))
            End With
            Return True
        End Function

        '■ 会社 mintKaisya・MAIN intMain の全 SUB を dtb（列 SUB, VALUE1, VALUE2）に足す
        Public Function FncSubValue1Value2_Get(ByVal dtb As DataTable, ByVal intMain As Integer) As Boolean
            For Each dtr As DataRow In FncDataTable_Get("SELECT SUB, VALUE1, VALUE2 FROM SNAME WHERE KAISYA = :P0 AND MAIN = :P1 ORDER BY SUB", mintKaisya, intMain).Rows
                ' Rows.Add fills by position, so dtb needs SUB, VALUE1 and VALUE2 as its first
                ' three columns in that order. Rows are appended to existing ones.
                dtb.Rows.Add(dtr("SUB"), dtr("VALUE1"), dtr("VALUE2"))
            Next
            ' True is returned even when no SUB was found, so the caller has to check dtb's row
            ' count.
            Return True
        End Function

    End Class

End Namespace
