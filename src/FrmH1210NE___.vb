''' <summary>
''' Declares the class FrmH1210NE_画像 with an empty body and no members.
''' </summary>
Public Class FrmH1210NE_画像

End Class
