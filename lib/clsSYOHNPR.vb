'******************************************************
'NAME         : clsSYOHNPR
'NOTE         : 商品変更履歴（SYOHNPR）：表があるか。履歴は
'               clsSYOHN.mclsSYOHN.Fnc商品変更履歴_処理 が書く
'******************************************************
Imports clsSYOHN

Namespace clsSYOHNPR

    Public Class mclsSYOHNPR
        Inherits clsCommDB.mclsDataBase

        Public Function FncSYOHNPR_Check() As Boolean
            ' True when the query mstrCOLUMNS_SQL, run with "SYOHNPR", gives at least one row.
            Return FncDataTable_Get(mstrCOLUMNS_SQL, "SYOHNPR").Rows.Count > 0
        End Function

    End Class

End Namespace
