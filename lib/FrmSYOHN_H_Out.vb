'******************************************************
'NAME         : FrmSYOHN_H_Out
'NOTE         : 発注商品マスタ出力画面
'******************************************************
Namespace FrmSYOHN_H_Out

    '******************************************************
    'NAME         : mFrmSYOHN_H_Out
    'NOTE         : 発注商品（SYOHN_H）の mblnIn有効（FLD_SYOHN_H）の列を出力
    '******************************************************
    Public Class mFrmSYOHN_H_Out
        Inherits FrmSYOHN_Out.mFrmCSV_Out

        Public Sub New()
            ' The empty extra sort leaves the rows ordered only by X.TENPO and X.CD.
            MyBase.New("発注商品マスタ出力", "SYOHN_H", "SYOHN_H X", "")
        End Sub

        Protected Overrides Function FncOut_Columns() As IEnumerable(Of String)
            ' Column numbers come from the FLD_SYOHN_H enum value with the same name as each
            ' field, so the flag array is indexed by those values rather than by field position.
            Return FncFlag_Columns("X", GetType(clsSYOHN_H.mclsSYOHN_H.Data), mblnIn有効, GetType(clsSYOHN_H.FLD_SYOHN_H))
        End Function

    End Class

End Namespace
