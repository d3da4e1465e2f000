'******************************************************
'NAME         : frmSYOHN_SELECT
'NOTE         : 商品検索画面
'******************************************************
Namespace frmSYOHN_SELECT

    '******************************************************
    'NAME         : mFrmSYOHN_SELECT
    'NOTE         : 会社 mintInKaisya・店舗（99999:全店舗）の商品を、コード（前方一致）か
    '               商品名（部分一致）で探す。店舗の初期値は mintInTENPO（画面は mintInTENPO を
    '               変えない）。mintSyohnTenpoLock = 1 は店舗を変えさせない
    '               mbln初期表示 = True は開いたらすぐ探す
    '               ＯＫで選んだ行（mblnMultiSelect = True は選んだ行すべて）を mudtOutSYOHN に
    '******************************************************
    Public Class mFrmSYOHN_SELECT
        Inherits Form

        ''' <summary>
        ''' One element per chosen row. strTenpo comes from the TENPO join and is empty when no shop
        ''' row matches.
        ''' </summary>
        Public Structure SYOHN_OUT
            Public intTENPO As Integer
            Public strTenpo As String           '店舗名
            Public lngCD As Long
        End Structure

        Public mintInKaisya As Integer
        Public mintInTENPO As Integer
        Public mintSyohnTenpoLock As Integer
        Public CommDB As clsCommDB.mclsCommDB
        Public mblnMultiSelect As Boolean
        Public mbln初期表示 As Boolean
        Public mblnOutFlag As Boolean           'True:選んだ
        ''' <summary>
        ''' Starts empty and is replaced on every OK click.
        ''' </summary>
        Public mudtOutSYOHN() As SYOHN_OUT = {}

        Private txt店舗 As New TextBox With {.Width = 60}
        Private txt検索 As New TextBox With {.Width = 200}
        Private WithEvents btn検索 As New Button With {.Text = "検索"}
        Private WithEvents btnOK As New Button With {.Text = "ＯＫ"}
        Private grd商品 As New DataGridView

        Public Sub New()
            SubDialog_Init(Me, "商品検索", grd商品, btnOK, Nothing, FncLabel("店舗"), txt店舗, FncLabel("コード・商品名"), txt検索, btn検索)
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            txt店舗.Text = CStr(mintInTENPO)
            ' Only the value 1 locks the shop box; the shop can still be typed when it is
            ' unlocked.
            txt店舗.ReadOnly = (mintSyohnTenpoLock = 1)
            grd商品.MultiSelect = mblnMultiSelect
            ' Searching here, before MyBase.OnLoad, fills the grid before Load handlers run and
            ' the form first shows.
            If mbln初期表示 Then btn検索.PerformClick()
            MyBase.OnLoad(e)
        End Sub

        Private Sub btn検索_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn検索.Click
            Dim strKey As String = txt検索.Text.Trim()
            ' :P1 is used twice, and 99999 matches every shop. Val turns a non-number into 0. For
            ' key 12, codes starting with 12 and names containing 12 match; an empty key matches
            ' all rows.
            grd商品.DataSource = FncTable(CommDB.mcnnMate,
                "SELECT S.TENPO AS 店舗, T.NM AS 店舗名, S.CD AS 商品コード, S.NM AS 商品名 FROM SYOHN S" &
                " LEFT JOIN TENPO T ON T.KAISYA = S.KAISYA AND T.CD = S.TENPO WHERE S.KAISYA = :P0 AND (:P1 = 99999 OR S.TENPO = :P1)" &
                " AND (CAST(S.CD AS VARCHAR(20)) LIKE :P2 OR S.NM LIKE :P3) ORDER BY S.TENPO, S.CD",
                mintInKaisya, CInt(Val(txt店舗.Text)), strKey & "%", "%" & strKey & "%")
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            ' Single selection takes only the current row, which may be Nothing and is dropped
            ' below.
            Dim dtrSel As IEnumerable(Of DataRow) = {FncRow(grd商品)}
            ' Selected rows are put back in grid order, so the output follows the display rather
            ' than the order of selection.
            If mblnMultiSelect Then dtrSel = grd商品.SelectedRows.Cast(Of DataGridViewRow).OrderBy(Function(r) r.Index).Select(Function(r) CType(r.DataBoundItem, DataRowView).Row)
            mudtOutSYOHN = dtrSel.Where(Function(r) r IsNot Nothing).Select(Function(r) New SYOHN_OUT With {
                .intTENPO = CInt(r("店舗")), .strTenpo = r("店舗名").ToString(), .lngCD = CLng(r("商品コード"))}).ToArray()
            ' True only when at least one row was chosen. OK still closes the dialog with nothing
            ' chosen, leaving this False.
            mblnOutFlag = mudtOutSYOHN.Length > 0
        End Sub

    End Class

End Namespace
