'******************************************************
'NAME         : frmMASTER_GET
'NOTE         : マスタ検索画面（会社のマスタ一覧から１件を選ぶ）と、
'               一覧の画面（各検索・選択画面）の共通部
'******************************************************
Imports System.Reflection

'******************************************************
'NAME         : modDialog
'NOTE         : 一覧の画面の共通部：上の行に条件と ＯＫ・取消、残りに一覧
'               一覧のダブルクリックはＯＫ。読込・書込は渡された接続で
'******************************************************
Friend Module modDialog

    ''' <summary>
    ''' Gives modDialog access to the database helpers of clsCommDB.mclsDataBase. Each call uses the
    ''' connection set into mcnnMate.
    ''' </summary>
    Private Class mclsDialogDB
        Inherits clsCommDB.mclsDataBase

        Public Function FncTable(ByVal strSQL As String, ByVal objPrm() As Object) As DataTable
            Return FncDataTable_Get(strSQL, objPrm)
        End Function

        Public Function FncExec(ByVal strSQL As String, ByVal objPrm() As Object) As Boolean
            ' Clears binds left by an earlier call, then binds this call's values in array order.
            SubBind_Clear()
            For Each obj As Object In objPrm
                FncBind(obj)
            Next
            Return FncSQL_write_Exec_No(strSQL)
        End Function

    End Class

    '■ 読込：SQL の :P0, :P1 … に objPrm の値を順にバインドして行を返す
    Friend Function FncTable(ByVal cnn As OracleConnection, ByVal strSQL As String, ByVal ParamArray objPrm() As Object) As DataTable
        ' A new wrapper is made for every call, so nothing is kept between calls except the
        ' caller's connection.
        Return New mclsDialogDB With {.mcnnMate = cnn}.FncTable(strSQL, objPrm)
    End Function

    '■ 書込（コミットは接続のまま）：SQL の :B0, :B1 … に objPrm の値を順に　True:正常
    Friend Function FncExec(ByVal cnn As OracleConnection, ByVal strSQL As String, ByVal ParamArray objPrm() As Object) As Boolean
        Return New mclsDialogDB With {.mcnnMate = cnn}.FncExec(strSQL, objPrm)
    End Function

    '■ 画面を作る：題 strTitle、上の行に ctls と btnOK・取消、残りに一覧 ctlList（なければ上の行だけ）
    '  subPick があれば、ＯＫで一覧の今の行（行があるとき）を渡す
    Friend Sub SubDialog_Init(ByVal frm As Form, ByVal strTitle As String, ByVal ctlList As Control, ByVal btnOK As Button,
                              ByVal subPick As Action(Of DataRow), ByVal ParamArray ctls() As Control)
        ' With DialogResult set, clicking this button closes a modally shown dialog with Cancel.
        Dim btnCancel As New Button With {.Text = "取消", .DialogResult = DialogResult.Cancel}
        Dim pnl As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        ' Clicking OK also closes a modal dialog, after its Click handlers, including the subPick
        ' handler, have run.
        btnOK.DialogResult = DialogResult.OK
        ' Caller's controls come first, then OK and Cancel, flowing left to right.
        pnl.Controls.AddRange(ctls)
        pnl.Controls.AddRange({btnOK, btnCancel})
        frm.Text = strTitle
        frm.StartPosition = FormStartPosition.CenterParent
        frm.MinimizeBox = False
        frm.MaximizeBox = False
        frm.ShowInTaskbar = False
        ' 640 by 40 holds just the top row; 640 by 400 leaves room for the list.
        frm.ClientSize = If(ctlList Is Nothing, New Size(640, 40), New Size(640, 400))
        If ctlList IsNot Nothing Then
            ctlList.Dock = DockStyle.Fill
            ' The list is added before the panel because docking lays out the last-added control
            ' first. The panel takes the top, and Fill gets the rest below it.
            frm.Controls.Add(ctlList)
        End If
        frm.Controls.Add(pnl)
        ' Enter clicks OK and Esc clicks Cancel.
        frm.AcceptButton = btnOK
        frm.CancelButton = btnCancel
        ' 閉じたら呼んだ画面の項目にフォーカスを戻す（Windows は戻すが、Mono は戻さない）
        Dim ctlBack As Control = Nothing
        AddHandler frm.VisibleChanged, Sub()
                                           If frm.Visible Then
                                               ' Remembers the active control of the form that was
                                               ' active when the dialog appeared. Nothing is
                                               ' remembered when there is no active form or the
                                               ' dialog itself is active.
                                               ctlBack = If(Form.ActiveForm Is Nothing OrElse Form.ActiveForm Is frm, Nothing, Form.ActiveForm.ActiveControl)
                                           ElseIf ctlBack IsNot Nothing AndAlso Not ctlBack.IsDisposed Then
                                               ' When the dialog hides, focus goes back only if
                                               ' that control still exists.
                                               ctlBack.Focus()
                                           End If
                                       End Sub
        Dim grd As DataGridView = TryCast(ctlList, DataGridView)
        ' A list that is not a DataGridView gets none of the grid settings below, and subPick is
        ' then never attached.
        If grd Is Nothing Then Return
        grd.ReadOnly = True
        grd.AllowUserToAddRows = False
        grd.RowHeadersVisible = False
        grd.MultiSelect = False
        grd.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        grd.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        ' 行が入ったら列の幅を合わせ直す（Windows は合わせ直すが、Mono は見出しの幅のまま）
        AddHandler grd.DataBindingComplete, Sub() grd.AutoResizeColumns()
        ' Row index -1 is the header row and is ignored. A double-click on a data row clicks OK,
        ' which picks the row and closes the dialog.
        AddHandler grd.CellDoubleClick, Sub(sender As Object, e As DataGridViewCellEventArgs)
                                            If e.RowIndex >= 0 Then btnOK.PerformClick()
                                        End Sub
        If subPick Is Nothing Then Return
        AddHandler btnOK.Click, Sub()
                                    ' With no current row, FncRow gives Nothing and subPick is not
                                    ' called.
                                    Dim dtr As DataRow = FncRow(grd)
                                    If dtr IsNot Nothing Then subPick(dtr)
                                End Sub
    End Sub

    '■ 一覧の今の行（行がなければ Nothing）
    Friend Function FncRow(ByVal grd As DataGridView) As DataRow
        If grd.CurrentRow Is Nothing Then Return Nothing
        ' Assumes the grid is bound to a DataTable or DataView, so each bound item is a
        ' DataRowView.
        Return CType(grd.CurrentRow.DataBoundItem, DataRowView).Row
    End Function

    Friend Function FncLabel(ByVal strText As String) As Label
        ' The 8-pixel top margin lowers the label in the flow row.
        Return New Label With {.Text = strText, .AutoSize = True, .Margin = New Padding(3, 8, 3, 0)}
    End Function

End Module

Namespace frmMASTER_GET

    '******************************************************
    'NAME         : mfrmMASTER_GET
    'NOTE         : 会社 mintInKaisya のマスタ mintInMaster の一覧から選ぶ
    '               3:店舗 5,6:部門 8:仕入先 9:メーカー 13:その他名称（MAIN は mintInMasterSub）
    '               14:担当者 18:ミックスマッチ 23:クラス（ほかは一覧なし）
    '               条件は名称か Flag があるとき効く。条件１はコード（18 は店舗）、条件２はコード
    '               Flag の条件は画面に出す。表示順は intDispSort_（マスタ番号、13 は 13＋MAIN）
    '               が 1 なら名称順、ほかはコード順
    '               ＯＫで選んだ行を mlngOutCD・mstrOutNM に、mblnOutFlag = True
    '******************************************************
    Public Class mfrmMASTER_GET
        Inherits Form

        Public mobjCmn As clsCommDB.mclsCommDB
        ''' <summary>
        ''' The connection FncMaster_Get reads with.
        ''' </summary>
        Public mcnnMate As OracleConnection
        Public mintInKaisya As Integer
        ''' <summary>
        ''' Must be a key of mstrTable; any other number gives an empty list.
        ''' </summary>
        Public mintInMaster As Integer
        ''' <summary>
        ''' Used only for master 13. Its last three digits are the MAIN value, so 1061 gives MAIN
        ''' 61.
        ''' </summary>
        Public mintInMasterSub As Integer
        Public mblnInCond1_Flag As Boolean
        Public mstrInCond1_Name As String = ""
        ''' <summary>
        ''' Bound as :P1 and :P2. Used when the flag is True or the name is not empty.
        ''' </summary>
        Public mlngInCond1_From, mlngInCond1_To As Long
        Public mblnInCond2_Flag As Boolean
        Public mstrInCond2_Name As String = ""
        Public mlngInCond2_From, mlngInCond2_To As Long
        ''' <summary>
        ''' Read by name through reflection in FncMaster_Get, so a field must be named intDispSort_
        ''' plus the two-digit master number, or 13 plus MAIN for master 13.
        ''' </summary>
        Public intDispSort_03, intDispSort_04, intDispSort_05, intDispSort_06, intDispSort_07, intDispSort_08, intDispSort_09 As Integer
        Public intDispSort_10, intDispSort_14, intDispSort_22, intDispSort_23, intDispSort_1303, intDispSort_1306, intDispSort_1308 As Integer
        ''' <summary>
        ''' Set True only by SubPick, together with mlngOutCD and mstrOutNM.
        ''' </summary>
        Public mblnOutFlag As Boolean
        Public mlngOutCD As Long
        Public mstrOutNM As String = ""

        ''' <summary>
        ''' Table for each master that has a list. Masters 5 and 6 both read BUMON.
        ''' </summary>
        Private Shared ReadOnly mstrTable As New Dictionary(Of Integer, String) From {
            {3, "TENPO"}, {5, "BUMON"}, {6, "BUMON"}, {8, "SIIRE"}, {9, "MAKER"}, {13, "SNAME"}, {14, "TANTO"}, {18, "MIXMT"}, {23, "CLASS"}}

        Private grdMaster As New DataGridView
        Private lblCond1 As Label = FncLabel("")
        Private lblCond2 As Label = FncLabel("")

        Public Sub New()
            ' Both condition labels go into the top row ahead of OK and Cancel.
            SubDialog_Init(Me, "マスタ検索", grdMaster, New Button With {.Text = "ＯＫ"}, AddressOf SubPick, lblCond1, lblCond2)
        End Sub

        '■ 版：2.0 から表示順 intDispSort_* を受け取る（呼出し元は点を除いて 2000 以上を見る）
        '  Mono の Control.ProductVersion は起動したプログラムの版を返すので、この画面の版をここで持つ
        Public Shadows ReadOnly Property ProductVersion As String
            Get
                ' Shadows, not Overrides: this value is seen only through a reference typed
                ' mfrmMASTER_GET, while a plain Form reference still gets the base property.
                Return "2.0.0.0"
            End Get
        End Property

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            ' For example, name コード with From 1 and To 99 shows "コード 1 ～ 99".
            lblCond1.Text = mstrInCond1_Name & " " & mlngInCond1_From & " ～ " & mlngInCond1_To
            lblCond2.Text = mstrInCond2_Name & " " & mlngInCond2_From & " ～ " & mlngInCond2_To
            ' A condition is shown only when its flag is set, but FncMaster_Get also applies it
            ' when only the name is given.
            lblCond1.Visible = mblnInCond1_Flag
            lblCond2.Visible = mblnInCond2_Flag
            ' Rows are loaded before MyBase.OnLoad raises Load, so they are in place for Load
            ' handlers and the first display.
            grdMaster.DataSource = FncMaster_Get()
            MyBase.OnLoad(e)
        End Sub

        '■ 一覧（列 コード・名称）。一覧のないマスタは Nothing
        Private Function FncMaster_Get() As DataTable
            Dim strTable As String = Nothing
            ' A master missing from mstrTable leaves the grid unbound, so OK finds no row to pick.
            If Not mstrTable.TryGetValue(mintInMaster, strTable) Then Return Nothing
            ' その他名称の 1061～1066 は企画コード１～６（MAIN 61～66）。SUB 0 は「なし」で選ばせない
            Dim intMain As Integer = mintInMasterSub Mod 1000
            Dim strCD As String = If(mintInMaster = 13, "SUB", "CD")
            ' Format pads to two digits. Master 3 gives intDispSort_03 and master 13 with MAIN 3
            ' gives intDispSort_1303; a name with no such field gives Nothing.
            Dim fiSort As FieldInfo = GetType(mfrmMASTER_GET).GetField("intDispSort_" & Format(If(mintInMaster = 13, 1300 + intMain, mintInMaster), "00"))
            Dim strSQL As String = "SELECT " & strCD & " AS コード, NM AS 名称 FROM " & strTable & " WHERE KAISYA = :P0"
            ' SUB 0 rows are left out of the list.
            If mintInMaster = 13 Then strSQL &= " AND MAIN = :P5 AND SUB <> 0"
            ' For master 18, condition 1 filters the TENPO column instead of the code.
            If mblnInCond1_Flag Or mstrInCond1_Name <> "" Then strSQL &= " AND " & If(mintInMaster = 18, "TENPO", strCD) & " BETWEEN :P1 AND :P2"
            If mblnInCond2_Flag Or mstrInCond2_Name <> "" Then strSQL &= " AND " & strCD & " BETWEEN :P3 AND :P4"
            ' Only the value 1 sorts by name, then code; any other value, or no matching field,
            ' sorts by code.
            If fiSort IsNot Nothing AndAlso CInt(fiSort.GetValue(Me)) = 1 Then strSQL &= " ORDER BY NM, " & strCD Else strSQL &= " ORDER BY " & strCD
            ' Values go in :P0 to :P5 order whatever conditions the SQL holds, so intMain stays
            ' last to meet :P5.
            Return FncTable(mcnnMate, strSQL, mintInKaisya, mlngInCond1_From, mlngInCond1_To, mlngInCond2_From, mlngInCond2_To, intMain)
        End Function

        Private Sub SubPick(ByVal dtr As DataRow)
            mlngOutCD = CLng(dtr("コード"))
            mstrOutNM = CStr(dtr("名称"))
            mblnOutFlag = True
        End Sub

    End Class

End Namespace
