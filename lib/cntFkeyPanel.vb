Namespace cntFkeyPanel

    'cntsubFP_Disp の表示指定
    Public Enum cntFC
        ''' <summary>
        ''' Value 1 is the intMode that cntsubFP_Disp reads as the first page, which shows slots 1
        ''' to 12 on the twelve key labels.
        ''' </summary>
        F1戻る = 1      'F1〜F12 を表示し直す
    End Enum

    '******************************************************
    'NAME         : cntFkeyPanel
    'NOTE         : ファンクションキーパネル
    '               24 のキー枠(1〜12:F1〜F12、13〜24:SHIFT+F1〜F12)を 12 個のキーボタンに表示し、
    '               メッセージ行を持つ。有効な枠のキーが押された時・ボタンがクリックされた時に
    '               cntFkey_Down(枠番号) を起こす。
    '******************************************************
    Public Class cntFkeyPanel
        Inherits System.Windows.Forms.UserControl

        ''' <summary>
        ''' Raised only through subFkey_Raise, so e is always a slot from 1 to 24 whose
        ''' mcntFPintF_FUNC entry is True; other slots stay silent.
        ''' </summary>
        Public Event cntFkey_Down(ByVal e As Integer)
        '(押下中か, 枠番号)：ボタン上でマウスを押した時 True、離した時 False
        Public Event cntFkey_Mouse(ByVal e As Boolean, ByVal intI As Integer)

        ''' <summary>
        ''' All five arrays have upper bound 24, so they hold 25 elements. mcntFP_Init resets index
        ''' 0 too, but display and raising use only 1 to 24. An edit shows on screen only after
        ''' cntsubFP_Disp(1) or cntsubFP_Disp(2) runs again.
        ''' </summary>
        Public mcntFPintF_FUNC(24) As Boolean     '有効
        Public mcntFPstrL_NAME(24) As String      'キー名(F1…)
        Public mcntFPstrB_NAME(24) As String      '機能名
        Public mcntFPcolBColor(24) As Color       '背景色
        Public mcntFPcolFColor(24) As Color       '文字色
        ''' <summary>
        ''' Copied to the message label only by cntsubFP_Disp(5), so assigning it alone changes
        ''' nothing on screen.
        ''' </summary>
        Public mcntFPstrMsg As String = ""        'メッセージ行

        Private ReadOnly mlblMsg As New Label
        ''' <summary>
        ''' The same twelve labels serve both pages. Each label's Tag holds 1 to 12, and the slot is
        ''' Tag plus mintPage.
        ''' </summary>
        Private ReadOnly mlblKey(11) As Label
        ''' <summary>
        ''' Holds 0 or 12 and is set only by cntsubFP_Disp. Click and mouse handlers read it when
        ''' they fire, so a slot always follows the page currently shown.
        ''' </summary>
        Private mintPage As Integer               '表示中の段 0:1〜12 12:13〜24

        Public Sub New()
            mlblMsg.SetBounds(4, 2, 1004, 28)
            mlblMsg.BorderStyle = BorderStyle.Fixed3D
            mlblMsg.TextAlign = ContentAlignment.MiddleLeft
            Controls.Add(mlblMsg)
            For i As Integer = 0 To 11
                mlblKey(i) = New Label With {.Tag = i + 1, .BorderStyle = BorderStyle.Fixed3D, .TextAlign = ContentAlignment.MiddleCenter}
                ' Keys are 81 pixels apart, with 10 more after every fourth key. For example, i =
                ' 4 gives 4 + 324 + 10 = 338, and the last key (i = 11) ends at 915 + 78 = 993,
                ' inside the message line's 1008.
                mlblKey(i).SetBounds(4 + i * 81 + (i \ 4) * 10, 34, 78, 62)
                AddHandler mlblKey(i).Click, AddressOf subKey_Click
                ' Unlike Click, the mouse events do not check mcntFPintF_FUNC; they report the
                ' slot computed with the page shown at that moment.
                AddHandler mlblKey(i).MouseDown, Sub(s As Object, e As MouseEventArgs) RaiseEvent cntFkey_Mouse(True, CInt(DirectCast(s, Label).Tag) + mintPage)
                AddHandler mlblKey(i).MouseUp, Sub(s As Object, e As MouseEventArgs) RaiseEvent cntFkey_Mouse(False, CInt(DirectCast(s, Label).Tag) + mintPage)
                Controls.Add(mlblKey(i))
            Next
            ' Runs after the labels are created, because cntsubFP_Disp writes into mlblKey and
            ' would fail on empty entries.
            mcntFP_Init()
        End Sub

        '全ての枠を無効・空にする
        Public Sub mcntFP_Init()
            For i As Integer = 0 To 24
                mcntFPintF_FUNC(i) = False
                mcntFPstrL_NAME(i) = ""
                mcntFPstrB_NAME(i) = ""
                mcntFPcolBColor(i) = SystemColors.Control
                mcntFPcolFColor(i) = Color.Black
            Next
            mcntFPstrMsg = ""
            ' Only the key page is redrawn here; the message label keeps its old text until
            ' cntsubFP_Disp(5) is called.
            cntsubFP_Disp(1)
        End Sub

        '------------------------------
        '機能：表示  1(cntFC.F1戻る):F1〜F12 の段  2:SHIFT の段(13〜24)  5:メッセージ行
        '------------------------------
        Public Sub cntsubFP_Disp(ByVal intMode As Integer)
            ' Any intMode other than 1, 2 or 5 does nothing.
            Select Case intMode
                Case 1, 2
                    ' intMode 1 gives page 0 and intMode 2 gives page 12.
                    mintPage = (intMode - 1) * 12
                    For i As Integer = 0 To 11
                        ' For example, page 12 with i = 0 shows slot 13 on the first label.
                        Dim intSlot As Integer = i + 1 + mintPage
                        mlblKey(i).Text = mcntFPstrL_NAME(intSlot) & vbCrLf & mcntFPstrB_NAME(intSlot)
                        ' An empty colour falls back to the same defaults mcntFP_Init sets, so a
                        ' caller may leave a colour unset.
                        mlblKey(i).BackColor = If(mcntFPcolBColor(intSlot).IsEmpty, SystemColors.Control, mcntFPcolBColor(intSlot))
                        mlblKey(i).ForeColor = If(mcntFPcolFColor(intSlot).IsEmpty, Color.Black, mcntFPcolFColor(intSlot))
                        mlblKey(i).Enabled = mcntFPintF_FUNC(intSlot)
                    Next
                Case 5
                    mlblMsg.Text = mcntFPstrMsg
                    mlblMsg.Refresh()
            End Select
        End Sub

        '------------------------------
        '機能：キー intKey(1〜24) が押された。SHIFT を押している時は F1〜F12 が 13〜24 の枠
        '------------------------------
        Public Sub cntFkey_Down_Chk(ByVal intKey As Integer)
            ' Shift is read at call time, so F3 with Shift becomes slot 15 whichever page is
            ' shown; values already above 12 pass unchanged.
            If intKey <= 12 AndAlso (ModifierKeys And Keys.Shift) = Keys.Shift Then intKey += 12
            subFkey_Raise(intKey)
        End Sub

        Private Sub subKey_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim intSlot As Integer = CInt(DirectCast(sender, Label).Tag) + mintPage
            '入力中の項目の離れる処理を先に済ませる
            If mcntFPintF_FUNC(intSlot) Then Focus()
            subFkey_Raise(intSlot)
        End Sub

        Private Sub subFkey_Raise(ByVal intSlot As Integer)
            ' The range check keeps the array index valid; an out-of-range or disabled slot raises
            ' nothing.
            If intSlot >= 1 AndAlso intSlot <= 24 AndAlso mcntFPintF_FUNC(intSlot) Then RaiseEvent cntFkey_Down(intSlot)
        End Sub

    End Class

End Namespace
