'******************************************************
'NAME         : clsSSYOHN
'NOTE         : 送信商品（SSYOHN）：接続を持つだけ。送信レコードは
'               clsSYOHN.mclsSYOHN.Fnc送信商品ファイル処理 が書く
'******************************************************
Namespace clsSSYOHN

    ''' <summary>
    ''' Has no members of its own beyond what mclsDataBase provides.
    ''' </summary>
    Public Class mclsSSYOHN
        Inherits clsCommDB.mclsDataBase
    End Class

End Namespace
