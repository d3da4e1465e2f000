'******************************************************
'NAME         : FrmSETMF_Out
'NOTE         : セットマスタ出力画面
'******************************************************
Namespace FrmSETMF_Out

    '******************************************************
    'NAME         : mFrmSETMF_Out
    'NOTE         : セットMF（SETMF）の mblnIn有効 の列を出力。列番号は
    '               clsSETMF.mclsSETMF.Data のフィールドの順に 1（KAISYA）、2（TENPO）… 10（UKIN）
    '******************************************************
    Public Class mFrmSETMF_Out
        Inherits FrmSYOHN_Out.mFrmCSV_Out

        ''' <summary>
        ''' SETMF gets the alias X. The ", X.GYO" text is appended after X.TENPO, X.CD in the ORDER
        ''' BY, so rows with the same store and code come out ordered by GYO.
        ''' </summary>
        Public Sub New()
            MyBase.New("セットマスタ出力", "SETMF", "SETMF X", ", X.GYO")
        End Sub

        Protected Overrides Function FncOut_Columns() As IEnumerable(Of String)
            ' typFLD is Nothing, so each column's number is its position among the Data fields.
            ' mblnIn有効(1) therefore selects the first field, and element 0 is never consulted.
            Return FncFlag_Columns("X", GetType(clsSETMF.mclsSETMF.Data), mblnIn有効, Nothing)
        End Function

    End Class

End Namespace
