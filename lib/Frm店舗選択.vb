'******************************************************
'NAME         : Frm店舗選択
'NOTE         : 店舗選択画面（コピー先店舗など、店舗を複数選ぶ）
'******************************************************
Namespace Frm店舗選択

    '******************************************************
    'NAME         : mFrm店舗選択
    'NOTE         : 会社（初期設定）の店舗 mintTenpo_S～mintTenpo_E をチェック付きで出す
    '               ＯＫで出した店舗と選択を mudtTENPO_SET(0 ～ mintTenpo_Max - 1) に
    '               取消は前の選択のまま。開くたびに前の選択を付けて出す
    '******************************************************
    Public Class mFrm店舗選択
        Inherits Form

        ''' <summary>
        ''' One shown store and whether it was chosen.
        ''' </summary>
        Public Structure TENPO_SET
            Public intCd As Integer
            Public blnTSEL As Boolean           'True:選択
        End Structure

        ''' <summary>
        ''' Passed to mclsTENPO for the store query. It must be set before the form is shown or
        ''' Fnc商品メンテ_Tenpo_All is called.
        ''' </summary>
        Public mcnnMate As OracleConnection
        ''' <summary>
        ''' Only its settings' company is read, and only when the form is shown.
        ''' </summary>
        Public gobjcommDB As clsCommDB.mclsCommDB
        Public mint店舗選択 As Integer           '選択の種類（コピー先店舗は 10）
        ''' <summary>
        ''' Copied to the caption on every showing. The constructor passes the initial value to
        ''' SubDialog_Init.
        ''' </summary>
        Public mstr名称 As String = "店舗選択"     '画面の題
        Public mintTenpo_S As Integer
        Public mintTenpo_E As Integer = 99999
        ''' <summary>
        ''' When checks are restored, only the first mintTenpo_Max entries count. SubTenpo_Set
        ''' always makes it equal to the array length.
        ''' </summary>
        Public mintTenpo_Max As Integer         'mudtTENPO_SET の件数
        ''' <summary>
        ''' Starts as an empty array, so restoring checks before any OK finds nothing and leaves
        ''' every item unchecked.
        ''' </summary>
        Public mudtTENPO_SET() As TENPO_SET = {}

        Private lst店舗 As New CheckedListBox With {.CheckOnClick = True}
        Private WithEvents btnOK As New Button With {.Text = "ＯＫ"}
        ''' <summary>
        ''' Row i of this table is list item i. SubTenpo_Set relies on that order to pair rows with
        ''' check states.
        ''' </summary>
        Private mdtbTenpo As DataTable          '出している店舗（列 TENPO, NM）

        Public Sub New()
            SubDialog_Init(Me, mstr名称, lst店舗, btnOK, Nothing)
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            If Visible Then
                Text = mstr名称
                ' True includes the head office, and only stores from mintTenpo_S to mintTenpo_E
                ' are listed.
                mdtbTenpo = FncTenpo_Get(CInt(gobjcommDB.Xml初期設定.Xml会社), mintTenpo_S, mintTenpo_E, True)
                lst店舗.Items.Clear()
                For Each dtr As DataRow In mdtbTenpo.Rows
                    Dim intCd As Integer = CInt(dtr("TENPO"))
                    ' An item starts checked only when the previous selection has its code marked
                    ' chosen. Stores that were not in that selection start unchecked.
                    lst店舗.Items.Add(intCd & " " & CStr(dtr("NM")), mudtTENPO_SET.Take(mintTenpo_Max).Any(Function(t) t.intCd = intCd And t.blnTSEL))
                Next
            End If
            MyBase.OnVisibleChanged(e)
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            ' Passing GetItemChecked makes row i chosen exactly when item i is checked. Closing
            ' without OK never reaches this line, so the previous selection is kept.
            SubTenpo_Set(AddressOf lst店舗.GetItemChecked)
        End Sub

        '******************************************************
        'NAME         : Fnc商品メンテ_Tenpo_All
        'NOTE         : 会社 intKaisya の全店舗（本社を除く）を選択にする（画面は出さない）
        'RETURES      : True:設定した
        '******************************************************
        Public Function Fnc商品メンテ_Tenpo_All(ByVal intKaisya As Integer) As Boolean
            ' Uses the full range 0 to 99999 without the head office. It replaces mdtbTenpo, but
            ' the next showing reloads the table anyway.
            mdtbTenpo = FncTenpo_Get(intKaisya, 0, 99999, False)
            ' Every row is marked chosen.
            SubTenpo_Set(Function(i) True)
            Return True
        End Function

        ''' <summary>
        ''' Reads the company's stores on the form's connection. Callers use the TENPO and NM
        ''' columns of the returned table.
        ''' </summary>
        Private Function FncTenpo_Get(ByVal intKaisya As Integer, ByVal intTenpo_S As Integer, ByVal intTenpo_E As Integer, ByVal bln本社 As Boolean) As DataTable
            Dim dtb As DataTable = Nothing
            Dim objTenpo As New clsTENPO.mclsTENPO With {.mcnnMate = mcnnMate, .mintKAISYA = intKaisya}
            objTenpo.FncTENPO_DataTable_Get(dtb, True, bln本社, intTenpo_S, intTenpo_E)
            Return dtb
        End Function

        '■ mdtbTenpo の店舗を mudtTENPO_SET に。fncSel(行) が選択
        Private Sub SubTenpo_Set(ByVal fncSel As Func(Of Integer, Boolean))
            ' The whole array is rebuilt from the shown rows, so stores outside the shown range
            ' drop out of the selection. For example, three rows with only the second checked give
            ' (cd1, False), (cd2, True), (cd3, False), and a count of 3.
            mudtTENPO_SET = mdtbTenpo.Rows.Cast(Of DataRow).Select(Function(r, i) New TENPO_SET With {.intCd = CInt(r("TENPO")), .blnTSEL = fncSel(i)}).ToArray()
            mintTenpo_Max = mudtTENPO_SET.Length
        End Sub

    End Class

End Namespace
