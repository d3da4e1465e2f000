'******************************************************
'Stand-in for the form of the sibling program H1299 (商品データ再設定), H1299MT.mFrmH1299MT,
'which is not rebuilt here. Shift+F6 明細変更 opens it with the product's attributes; this
'stand-in only shows the values it was given in a dialog the user closes. It changes nothing.
'******************************************************
Imports System.Drawing
Imports System.Reflection
Imports System.Windows.Forms

Namespace H1299MT

    Public Class mFrmH1299MT
        Inherits Form

        Public blnMT1210_In As Boolean      'H1210 から呼ばれた
        Public intTENPO As Integer          '店舗
        Public lngJAN As Long               '商品コード
        Public intBUMON As Integer          '部門
        Public intMAKER As Integer          'メーカー
        Public strHINBAN As String          '品番
        Public intCOLOR As Integer          'カラー番号
        Public intSIZE As Integer           'サイズ番号
        Public intKISETU As Integer         '季節番号
        Public strCOLOR As String           'カラー
        Public strSIZE As String            'サイズ
        Public intS_Date As Integer         '開始日 (yyyyMMdd)
        Public intE_Date As Integer         '終了日 (yyyyMMdd)

        Private ReadOnly mlblData As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(8)}

        Public Sub New()
            Dim btnClose As New Button With {.Text = "閉じる", .Dock = DockStyle.Bottom, .Height = 32, .DialogResult = DialogResult.OK}
            Text = "商品データ再設定 (H1299)"
            ClientSize = New Size(360, 300)
            StartPosition = FormStartPosition.CenterParent
            Controls.Add(mlblData)
            Controls.Add(btnClose)
            AcceptButton = btnClose
            CancelButton = btnClose
        End Sub

        '****** OnLoad / NOTE: one line per value received ******
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            mlblData.Text = String.Join(vbCrLf, GetType(mFrmH1299MT).GetFields(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).Select(Function(f) f.Name & " = " & Convert.ToString(f.GetValue(Me))))
            MyBase.OnLoad(e)
        End Sub
    End Class
End Namespace
