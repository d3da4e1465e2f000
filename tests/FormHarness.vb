Imports System.Reflection
Imports System.Runtime.InteropServices
Imports H1210NE

'******************************************************
'NOTE         : 画面テスト共通：Sub Main と同じに画面を出し、利用者と同じにキーを押す
'               Mono の SendKeys は届かないので、キーは KeyPreview と同じ順（画面→項目）に渡す。
'               メッセージボックス・ダイアログは出た時に mactDialog が扱う（既定は閉じるだけ）
'******************************************************
Public Module FormHarness

    ''' <summary>
    ''' Starts the form under test and feeds it input by hand. FncStart resets the shared state,
    ''' shows FrmH1210NE and pumps it through Load and Shown; SubEnd closes it and stops the timer.
    ''' Keys reach the form by calling its protected key handlers through reflection, form first and
    ''' then the active control, or for grids as window messages through pre-processing and WndProc.
    ''' A 30 ms timer answers modal forms: message boxes with mrstMsg, other dialogs through
    ''' mactDialog. SubActivate and SubShift set X11 focus and Shift state. mlstMsg holds the
    ''' message box texts seen since the last FncStart.
    ''' </summary>
    Public mlstMsg As New List(Of String)          '出たメッセージボックスの本文
    ''' <summary>
    ''' FncStart clears this, so a test must set it after the form has started; SubOperator uses a
    ''' timer for the start-up dialog.
    ''' </summary>
    Public mactDialog As Func(Of Form, Boolean)    'ダイアログを扱った時 True（メッセージボックスは既定で閉じる）
    Public mrstMsg As DialogResult = DialogResult.OK  'メッセージボックスへの答え
    ''' <summary>
    ''' Created by FncStart and disposed by SubEnd.
    ''' </summary>
    Private mtmr As Timer
    Private mfrmMain As Form

    '■ Sub Main と同じに画面を作り、Load・Shown まで進める（gobjCommDB は Load が作る）
    Public Function FncStart() As FrmH1210NE
        ' The current directory is set to mstrPATH so the form's relative file paths resolve
        ' there.
        Environment.CurrentDirectory = mstrPATH
        ' Cleared so that Load creates a fresh database object.
        ModH1210NE_Main.gobjCommDB = Nothing
        mlstMsg.Clear()
        mactDialog = Nothing
        mrstMsg = DialogResult.OK
        Dim frm As New FrmH1210NE()
        mfrmMain = frm
        mtmr = New Timer With {.Interval = 30}
        ' Attached before Show so that dialogs opened during Load or Shown are answered too.
        AddHandler mtmr.Tick, AddressOf SubDialog_Tick
        mtmr.Start()
        frm.Show()
        ' Pumping lets Shown and anything Load queued run before the test goes on.
        SubPump()
        Return frm
    End Function

    '■ 画面を閉じずに終わったテストの後始末
    Public Sub SubEnd(ByVal frm As FrmH1210NE)
        ' Closes and disposes only a form that is not already disposed, so a test that disposed it
        ' itself does not fail here.
        If Not frm.IsDisposed Then frm.Close() : frm.Dispose()
        mtmr.Dispose()
        SubPump()
    End Sub

    Private Sub SubDialog_Tick(ByVal sender As Object, ByVal e As EventArgs)
        ' ToArray takes a snapshot, because setting DialogResult closes forms and would change
        ' OpenForms during the loop.
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToArray()
            ' Only visible modal forms other than the main form are answered.
            If frm Is mfrmMain OrElse Not frm.Visible OrElse Not frm.Modal Then Continue For
            If frm.GetType().Name = "MessageBoxForm" Then
                ' The message box text is read from its private field msgbox_text.
                mlstMsg.Add(CStr(frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)))
                ' Setting DialogResult on a modal form closes it with that result.
                frm.DialogResult = mrstMsg
            ElseIf mactDialog Is Nothing OrElse Not mactDialog(frm) Then
                ' With no handler, or a handler returning False, the dialog is cancelled, so a
                ' test never blocks on it.
                frm.DialogResult = DialogResult.Cancel
            End If
        Next
    End Sub

    <DllImport("libX11")>
    Private Function XSetInputFocus(ByVal display As IntPtr, ByVal w As IntPtr, ByVal revert_to As Integer, ByVal time As IntPtr) As Integer
    End Function

    '■ ウィンドウマネージャーのない Xvfb では、画面を利用者が触った時と同じに X の入力先にする
    Public Sub SubActivate(ByVal frm As Form)
        Dim typ As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11")
        ' In X11, revert_to 1 is RevertToPointerRoot and time zero is CurrentTime. The display
        ' comes from the back end's private static DisplayHandle field.
        XSetInputFocus(CType(typ.GetField("DisplayHandle", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), IntPtr), frm.Handle, 1, IntPtr.Zero)
        SubPump()
    End Sub

    '■ 画面の処理を進める
    Public Sub SubPump(Optional ByVal intCount As Integer = 10)
        ' With the default 10 rounds of DoEvents and 10 ms sleeps, at least 100 ms passes, enough
        ' for the 30 ms dialog timer to tick.
        For i As Integer = 1 To intCount
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    Private Sub SubCall(ByVal obj As Object, ByVal strMethod As String, ByVal e As EventArgs)
        ' Reflection reaches the protected On... methods, so only the handlers run, with no window
        ' message sent.
        GetType(Control).GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(obj, {e})
    End Sub

    '■ キーを押す：KeyPreview の画面が先、処理されなければ項目へ、そして離す（Shift 付きは Shift も同じに）
    Public Sub SubKey(ByVal frm As Form, ByVal key As Keys)
        ' For Keys.Shift Or Keys.F1, blnShift is True: the Shift state is set and a ShiftKey down
        ' is sent, then F1 down carrying the Shift modifier.
        Dim blnShift As Boolean = (key And Keys.Shift) <> 0
        If blnShift Then SubShift(True) : SubKeyDown(frm, Keys.ShiftKey Or Keys.Shift)
        SubKeyDown(frm, key)
        ' Pumping between down and up lets a dialog opened by the key down appear and be answered
        ' by the timer.
        SubPump()
        ' Key up goes to the form only, with modifiers stripped by Keys.KeyCode, so Shift+F1
        ' releases as plain F1.
        SubCall(frm, "OnKeyUp", New KeyEventArgs(key And Keys.KeyCode))
        If blnShift Then SubCall(frm, "OnKeyUp", New KeyEventArgs(Keys.ShiftKey)) : SubShift(False)
        SubPump()
    End Sub

    Private Sub SubKeyDown(ByVal frm As Form, ByVal key As Keys)
        Dim e As New KeyEventArgs(key)
        SubCall(frm, "OnKeyDown", e)
        ' The same KeyEventArgs is passed on, so Handled set by the form's handler keeps the key
        ' from the field.
        If Not e.Handled AndAlso frm.ActiveControl IsNot Nothing Then SubCall(frm.ActiveControl, "OnKeyDown", e)
    End Sub

    '■ Shift を押す・離す：Mono の X のキーボードが押下中のキーを覚える表（Control.ModifierKeys が読む）
    Public Sub SubShift(ByVal blnDown As Boolean)
        Dim objKeyboard As Object = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("Keyboard", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim bytState() As Byte = DirectCast(objKeyboard.GetType().GetField("key_state_table", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(objKeyboard), Byte())
        ' The table is indexed by virtual key code (ShiftKey is 16). The high bit &H80 marks the
        ' key as down; 0 releases it.
        bytState(Keys.ShiftKey) = If(blnDown, CByte(&H80), CByte(0))
    End Sub

    '■ 画面の項目（名前で）
    Public Function FncTxt(ByVal frm As Form, ByVal strName As String) As TextBox
        Return FncCtl(Of TextBox)(frm, strName)
    End Function

    Public Function FncCtl(Of T As Control)(ByVal frm As Form, ByVal strName As String) As T
        ' Searches nested controls and takes the first match. Indexing throws if none is found,
        ' and DirectCast throws if the match is not a T.
        Return DirectCast(frm.Controls.Find(strName, True)(0), T)
    End Function

    '■ 画面（ダイアログ）の全部の部品
    Public Function FncAll(ByVal ctl As Control) As IEnumerable(Of Control)
        ' Depth-first pre-order: each control comes before its children, in Controls order, which
        ' the FncCtls indexes rely on.
        Return ctl.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(FncAll(c)))
    End Function

    '■ 項目に入って値を入れ、Enter で次へ
    Public Sub SubInput(ByVal frm As Form, ByVal strName As String, ByVal strText As String)
        Dim txt As TextBox = FncTxt(frm, strName)
        ' The field's form is made the active X input target first.
        If Form.ActiveForm IsNot frm Then SubActivate(frm)
        txt.Focus()
        ' Pumps so the field's focus handlers run before its text is set.
        SubPump()
        txt.Text = strText
        SubKey(frm, Keys.Enter)
    End Sub

    '■ 変更：F7 → 店舗 1 → 商品
    Public Function FncChange(ByVal lngJAN As Long) As FrmH1210NE
        ' F7 is change mode; the store and product are each entered with Enter, so the product
        ' loads.
        Dim frm As FrmH1210NE = FncStart()
        SubKey(frm, Keys.F7)
        SubInput(frm, "txt店舗", "1")
        SubInput(frm, "txt商品", lngJAN.ToString())
        Return frm
    End Function

    '■ 項目にウィンドウメッセージを渡す
    Private Sub SubWndProc(ByVal ctl As Control, ByVal intMsg As Integer, ByVal intW As Integer, ByVal intL As Integer)
        ' Invokes the protected WndProc with a message addressed to the control's handle; reading
        ' Handle creates the handle if needed.
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {Message.Create(ctl.Handle, intMsg, New IntPtr(intW), New IntPtr(intL))})
    End Sub

    '■ キーを Mono のメッセージと同じ順に渡す（グリッドは前処理でキーを扱う）：PreviewKeyDown・
    '  ProcessCmdKey・ProcessDialogKey、扱われなければ項目の WndProc（画面の KeyPreview → 項目）
    Public Sub SubKeyMsg(ByVal frm As Form, ByVal key As Keys)
        Dim ctl As Control = frm.ActiveControl
        ' &H100 is WM_KEYDOWN. PreProcessControlMessage runs PreviewKeyDown, ProcessCmdKey and
        ' ProcessDialogKey, and only an unprocessed key reaches WndProc.
        Dim m As Message = Message.Create(ctl.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        If ctl.PreProcessControlMessage(m) <> PreProcessControlState.MessageProcessed Then SubWndProc(ctl, &H100, key, 0)
        SubPump()
        ' Handling the key down can dispose the control, so WM_KEYUP (&H101) is sent only if the
        ' control still exists.
        If Not ctl.IsDisposed Then SubWndProc(ctl, &H101, key, 0)
        SubPump()
    End Sub

    '■ グリッドのセルをマウスで押して離す
    Public Sub SubCellClick(ByVal frm As Form, ByVal grd As DataGridView, ByVal intRow As Integer, ByVal strCol As String)
        If Form.ActiveForm IsNot frm Then SubActivate(frm)
        Dim rct As Drawing.Rectangle = grd.GetCellDisplayRectangle(grd.Columns(strCol).Index, intRow, False)
        ' lParam packs y into the high 16 bits and x into the low 16 bits, at the cell's centre. A
        ' cell at X 100, Y 40, 80 × 20 gives x 140, y 50, so (50 << 16) Or 140 = 3276940.
        Dim intPos As Integer = (rct.Y + rct.Height \ 2) << 16 Or (rct.X + rct.Width \ 2)
        ' &H201 and &H202 are WM_LBUTTONDOWN and WM_LBUTTONUP; wParam 1 marks the left button as
        ' held during the down.
        SubWndProc(grd, &H201, 1, intPos)
        SubPump()
        SubWndProc(grd, &H202, 0, intPos)
        SubPump()
    End Sub

    '■ グリッドに打ち込む：（セルを押して）打ち始め、文字を入れて Enter
    Public Sub SubCellInput(ByVal frm As Form, ByVal grd As DataGridView, ByVal strText As String, Optional ByVal intRow As Integer = -1, Optional ByVal strCol As String = "")
        ' intRow -1, the default, edits the current cell without clicking.
        If intRow >= 0 Then SubCellClick(frm, grd, intRow, strCol)
        ' BeginEdit(True) selects the cell's text; EditingControl exists only once editing has
        ' begun.
        grd.BeginEdit(True)
        grd.EditingControl.Text = strText
        ' Enter goes through the message path so that the grid's own key pre-processing commits
        ' the edit.
        SubKeyMsg(frm, Keys.Enter)
    End Sub

End Module
