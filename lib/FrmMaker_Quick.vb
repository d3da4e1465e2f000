'******************************************************
'NAME         : FrmMaker_Quick
'NOTE         : メーカー親登録画面（Quick メーカー）
'******************************************************
Namespace FrmMaker_Quick

    '******************************************************
    'NAME         : frmQuickMaker
    'NOTE         : 親の決まっていない社内メーカーコード gintInMaker の親メーカーを、
    '               親メーカーの一覧から選ぶか、コード・名称を入れて新しく登録する
    '               （新しい親は自分が親）。ＯＫで gintInMaker を親の子として MAKER に登録し、
    '               gblnOutFlag = True・gintOutMaker = 親コード。開くたびに False・0 に戻す
    '               接続は渡されないので、初期設定（プログラムのフォルダ）で自分でつなぐ
    '******************************************************
    Public Class frmQuickMaker
        Inherits Form

        ''' <summary>
        ''' Input, set before the form is shown: the in-house maker code that is to get a parent.
        ''' </summary>
        Public gintInMaker As Integer
        ''' <summary>
        ''' Output. It is reset to False and 0 each time the form becomes visible, so a caller that
        ''' reads it after the form closes without OK sees False.
        ''' </summary>
        Public gblnOutFlag As Boolean
        Public gintOutMaker As Integer

        ''' <summary>
        ''' Created the first time the form is shown and reused afterwards. Its connection is opened
        ''' on each showing and closed on each hiding.
        ''' </summary>
        Private mobjCommDB As clsCommDB.mclsCommDB
        Private lbl社内 As Label = FncLabel("")
        Private txt親コード As New TextBox With {.Width = 80}
        Private txt親名称 As New TextBox With {.Width = 200}
        Private WithEvents btnOK As New Button With {.Text = "ＯＫ"}
        Private grd親 As New DataGridView

        Public Sub New()
            SubDialog_Init(Me, "メーカー親登録", grd親, btnOK, Nothing, lbl社内, FncLabel("新しい親　コード"), txt親コード, FncLabel("名称"), txt親名称)
        End Sub

        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            If Visible Then
                gblnOutFlag = False
                gintOutMaker = 0
                If mobjCommDB Is Nothing Then
                    ' mbln起動終了No_Log makes pfc共通開始 and psb共通終了 skip the 開始 and 終了 log lines.
                    mobjCommDB = New clsCommDB.mclsCommDB With {.mstrPATH = AppDomain.CurrentDomain.BaseDirectory, .mstrPGMID = "FrmMaker_Quick", .mbln起動終了No_Log = True}
                    mobjCommDB.pfc共通開始()
                End If
                ' On the first showing pfc共通開始 has already connected, and pfcDBOpen does nothing
                ' while the connection is open. On later showings it reopens the connection that
                ' the hide branch closed.
                mobjCommDB.pfcDBOpen()
                lbl社内.Text = "社内コード " & gintInMaker
                txt親コード.Text = ""
                txt親名称.Text = ""
                ' Only rows whose OYACD equals their own CD are listed, so only makers that are
                ' their own parent can be picked. :P0 is the company from the settings file.
                grd親.DataSource = FncTable(mobjCommDB.mcnnMate, "SELECT CD AS コード, NM AS 名称 FROM MAKER WHERE KAISYA = :P0 AND OYACD = CD ORDER BY CD", FncKaisya())
            Else
                ' The null-conditional covers a hide that comes before any showing, while
                ' mobjCommDB is still Nothing.
                mobjCommDB?.mcnnMate.Close()
            End If
            MyBase.OnVisibleChanged(e)
        End Sub

        '■ 入れた新しい親（コードが 0 でなければ）か、一覧で選んだ親
        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            ' Val reads only the leading digits, so "12ab" gives 12, while blank or non-numeric
            ' text gives 0 and falls back to the grid selection.
            Dim intOya As Integer = CInt(Val(txt親コード.Text))
            Dim strNM As String = txt親名称.Text.Trim()
            Dim dtr As DataRow = FncRow(grd親)
            If intOya = 0 Then
                ' With no typed code and no selected row, nothing is registered and gblnOutFlag
                ' stays False.
                If dtr Is Nothing Then Return
                intOya = CInt(dtr("コード"))
                strNM = CStr(dtr("名称"))
            End If
            ' The parent is first registered as its own child, which does nothing when it already
            ' exists, as it does for a grid pick. The in-house code is then registered under it.
            ' AndAlso skips the second insert if the first fails, and the outputs are set only
            ' when both succeed.
            If FncMaker_Insert(intOya, strNM, intOya) AndAlso FncMaker_Insert(gintInMaker, strNM, intOya) Then
                gblnOutFlag = True
                gintOutMaker = intOya
            End If
        End Sub

        '■ メーカーを登録する（もうあれば何もしない）　True:正常
        Private Function FncMaker_Insert(ByVal intCd As Integer, ByVal strNM As String, ByVal intOya As Integer) As Boolean
            ' The NOT EXISTS subquery makes the insert leave an existing company/code row
            ' untouched, including its name and parent. KANA is written as a single space, and the
            ' terminal and program id come from the settings.
            Return FncExec(mobjCommDB.mcnnMate, "INSERT INTO MAKER (KAISYA, CD, NM, KANA, OYACD, TNMTNO, PGMID) SELECT :B0, :B1, :B2, ' ', :B3, :B4, :B5" &
                           " WHERE NOT EXISTS (SELECT CD FROM MAKER WHERE KAISYA = :B0 AND CD = :B1)",
                           FncKaisya(), intCd, strNM, intOya, CInt(mobjCommDB.Xml初期設定.Xml端末), mobjCommDB.mstrPGMID)
        End Function

        ''' <summary>
        ''' Converts the settings string with CInt, so the default "1" gives company 1.
        ''' </summary>
        Private Function FncKaisya() As Integer
            Return CInt(mobjCommDB.Xml初期設定.Xml会社)
        End Function

    End Class

End Namespace
