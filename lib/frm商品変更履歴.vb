'******************************************************
'NAME         : frm商品変更履歴
'NOTE         : 商品変更履歴画面
'******************************************************
Namespace frm商品変更履歴

    '******************************************************
    'NAME         : mFrm商品変更履歴
    'NOTE         : 会社（初期設定）の商品変更履歴（SYOHNPR）を店舗 intS_Tenpo～intE_Tenpo、
    '               日付 intS_Date～intE_Date、端末 intTNMTNO（0:全端末）で新しい順に出す
    '               ＯＫで選んだ行の店舗・商品を intOut_Tenpo・lngOut_JAN に、blnOutFlag = True
    '******************************************************
    Public Class mFrm商品変更履歴
        Inherits Form

        Public CommDB As clsCommDB.mclsCommDB
        Public intSyohnTenpoLock As Integer
        Public intMODE As Integer               '0:商品の入力欄がロック中 1:入力できる
        Public intS_Tenpo, intE_Tenpo As Integer
        ''' <summary>
        ''' As YYYYMMDD integers, a later day is always a larger number, so BETWEEN compares them in
        ''' date order.
        ''' </summary>
        Public intS_Date, intE_Date As Integer  'YYYYMMDD
        Public intTNMTNO As Integer
        Public blnOutFlag As Boolean
        Public intOut_Tenpo As Integer
        Public lngOut_JAN As Long

        Private lbl範囲 As Label = FncLabel("")
        Private grd履歴 As New DataGridView

        Public Sub New()
            SubDialog_Init(Me, "商品変更履歴", grd履歴, New Button With {.Text = "ＯＫ"}, AddressOf SubPick, lbl範囲)
        End Sub

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            ' Shows the shop and date ranges given by the caller; the terminal filter is not
            ' shown.
            lbl範囲.Text = "店舗 " & intS_Tenpo & " ～ " & intE_Tenpo & "　日付 " & intS_Date & " ～ " & intE_Date
            ' The company comes from CommDB.Xml初期設定.Xml会社, not from a field of this form. :P5 = 0
            ' matches every terminal, and rows come newest first by date, then time.
            grd履歴.DataSource = FncTable(CommDB.mcnnMate,
                "SELECT PRDATE AS 日付, PRTIME AS 時刻, PRMODE AS 区分, TENPO AS 店舗, CD AS 商品コード, NM AS 商品名, PRTANTO AS 担当者" &
                " FROM SYOHNPR WHERE KAISYA = :P0 AND TENPO BETWEEN :P1 AND :P2 AND PRDATE BETWEEN :P3 AND :P4 AND (:P5 = 0 OR PRTNMTNO = :P5)" &
                " ORDER BY PRDATE DESC, PRTIME DESC", CInt(CommDB.Xml初期設定.Xml会社), intS_Tenpo, intE_Tenpo, intS_Date, intE_Date, intTNMTNO)
            MyBase.OnLoad(e)
        End Sub

        Private Sub SubPick(ByVal dtr As DataRow)
            ' The 商品コード column is returned as lngOut_JAN.
            intOut_Tenpo = CInt(dtr("店舗"))
            lngOut_JAN = CLng(dtr("商品コード"))
            blnOutFlag = True
        End Sub

    End Class

End Namespace
