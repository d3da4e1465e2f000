Imports System.Reflection
Imports System.Runtime.InteropServices
Imports H1210NE

'******************************************************
'NOTE         : 画面テスト共通：Sub Main と同じに画面を出し、利用者と同じにキーを押す
'               Mono の SendKeys は届かないので、キーは KeyPreview と同じ順（画面→項目）に渡す。
'               メッセージボックス・ダイアログは出た時に mactDialog が扱う（既定は閉じるだけ）
'******************************************************
Public Module FormHarness

    Public mlstMsg As New List(Of String)          '出たメッセージボックスの本文
    Public mactDialog As Func(Of Form, Boolean)    'ダイアログを扱った時 True（メッセージボックスは既定で閉じる）
    Public mrstMsg As DialogResult = DialogResult.OK  'メッセージボックスへの答え
    Private mtmr As Timer
    Private mfrmMain As Form

    '■ Sub Main と同じに画面を作り、Load・Shown まで進める（gobjCommDB は Load が作る）
    Public Function FncStart() As FrmH1210NE
        Environment.CurrentDirectory = mstrPATH
        ModH1210NE_Main.gobjCommDB = Nothing
        mlstMsg.Clear()
        mactDialog = Nothing
        mrstMsg = DialogResult.OK
        Dim frm As New FrmH1210NE()
        mfrmMain = frm
        mtmr = New Timer With {.Interval = 30}
        AddHandler mtmr.Tick, AddressOf SubDialog_Tick
        mtmr.Start()
        frm.Show()
        SubPump()
        Return frm
    End Function

    '■ 画面を閉じずに終わったテストの後始末
    Public Sub SubEnd(ByVal frm As FrmH1210NE)
        If Not frm.IsDisposed Then frm.Close() : frm.Dispose()
        mtmr.Dispose()
        SubPump()
    End Sub

    Private Sub SubDialog_Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If frm Is mfrmMain OrElse Not frm.Visible OrElse Not frm.Modal Then Continue For
            If frm.GetType().Name = "MessageBoxForm" Then
                mlstMsg.Add(CStr(frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm)))
                frm.DialogResult = mrstMsg
            ElseIf mactDialog Is Nothing OrElse Not mactDialog(frm) Then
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
        XSetInputFocus(CType(typ.GetField("DisplayHandle", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), IntPtr), frm.Handle, 1, IntPtr.Zero)
        SubPump()
    End Sub

    '■ 画面の処理を進める
    Public Sub SubPump(Optional ByVal intCount As Integer = 10)
        For i As Integer = 1 To intCount
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

    Private Sub SubCall(ByVal obj As Object, ByVal strMethod As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(strMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(obj, {e})
    End Sub

    '■ キーを押す：KeyPreview の画面が先、処理されなければ項目へ、そして離す
    Public Sub SubKey(ByVal frm As Form, ByVal key As Keys)
        Dim e As New KeyEventArgs(key)
        If (key And Keys.Shift) <> 0 Then SubCall(frm, "OnKeyDown", New KeyEventArgs(Keys.ShiftKey Or Keys.Shift))
        SubCall(frm, "OnKeyDown", e)
        If Not e.Handled AndAlso frm.ActiveControl IsNot Nothing Then SubCall(frm.ActiveControl, "OnKeyDown", e)
        SubPump()
        SubCall(frm, "OnKeyUp", New KeyEventArgs(key And Keys.KeyCode))
        If (key And Keys.Shift) <> 0 Then SubCall(frm, "OnKeyUp", New KeyEventArgs(Keys.ShiftKey))
        SubPump()
    End Sub

    '■ 画面の項目（名前で）
    Public Function FncTxt(ByVal frm As Form, ByVal strName As String) As TextBox
        Return DirectCast(frm.Controls.Find(strName, True)(0), TextBox)
    End Function

    '■ 項目に入って値を入れ、Enter で次へ
    Public Sub SubInput(ByVal frm As Form, ByVal strName As String, ByVal strText As String)
        Dim txt As TextBox = FncTxt(frm, strName)
        If Form.ActiveForm IsNot frm Then SubActivate(frm)
        txt.Focus()
        SubPump()
        txt.Text = strText
        SubKey(frm, Keys.Enter)
    End Sub

End Module
