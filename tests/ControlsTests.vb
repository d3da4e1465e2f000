Imports System.Reflection
Imports NnsTextBox.NnsTextBox

'******************************************************
'NOTE         : 部品：NnsTextBox・ファンクションキーパネル を画面に置いて、画面が使う通りに動かす
'******************************************************
Public Class ControlsTests
    Implements IDisposable

    Private mfrm As Form
    Private mtmr As Timer
    Private mintMsg As Integer                 '閉じた警告の数
    Private mlstErr As New List(Of Boolean)    '画面の LostFocus で見えた NnsErrValue
    Private mlstKey As New List(Of Integer)    '起きた cntFkey_Down
    Private mstrKana As String = ""

    '■ 画面を出す。警告(メッセージボックス)は出たらすぐ閉じて数える
    Private Sub SubForm(ByVal ParamArray ctls() As Control)
        mfrm = New Form With {.Width = 1100, .Height = 400}
        For i As Integer = 0 To ctls.Length - 1
            ' Stacks the controls 30 pixels apart in the given order, so the tab order follows the
            ' argument order.
            ctls(i).Top = i * 30
            mfrm.Controls.Add(ctls(i))
        Next
        mtmr = New Timer With {.Interval = 50}
        AddHandler mtmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                     ' In a single-line If both statements after Then are
                                     ' conditional, so mintMsg counts only forms that were
                                     ' actually closed.
                                     If frm IsNot mfrm Then frm.Close() : mintMsg += 1
                                 Next
                             End Sub
        mtmr.Start()
        mfrm.Show()
        ctls(0).Focus()
        ' Pumps messages for about 300 ms (15 × 20 ms) so focus events, validation and the closing
        ' timer all get to run before the asserts.
        SubWait()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mtmr.Dispose()
        mfrm.Dispose()
    End Sub

    Private Shared Sub SubWait()
        For i As Integer = 1 To 15
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    '■ キー入力(キーボードの文字が届いた時の処理)
    Private Shared Sub SubType(ByVal ctl As Control, ByVal strKeys As String)
        For Each c As Char In strKeys
            Dim e As New KeyPressEventArgs(c)
            ' Calls the protected OnKeyPress through reflection so the box's own key filtering
            ' runs as for a real keystroke.
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, {e})
            ' An unhandled character is inserted at the caret, as a TextBox does by default. This
            ' relies on the control being a TextBox.
            If Not e.Handled Then DirectCast(ctl, TextBox).SelectedText = c
        Next
    End Sub

    Private Shared Function FncNum(ByVal decMax As Decimal, ByVal intByte As Integer) As NnsTextBox.NnsTextBox
        ' Builds a half-width numeric box with an upper value, a byte limit, a default of "0" and
        ' a check on leaving.
        Return New NnsTextBox.NnsTextBox With {.NnsMode = USE_MODE.数値, .NnsCharMode = CHAR_MODE.半角, .NnsMaxValue = decMax,
            .NnsMaxByte = intByte, .NnsDefault = "0", .NnsMsg = "入力は 0-100 です。", .NnsExitCheck = True, .NnsSelAll = True, .NnsNextFocus = True}
    End Function

    <Fact>
    Public Sub NumericBox_RejectsOutOfRange_BeforeLostFocus_AndKeepsTheField()
        Dim txt値引 As NnsTextBox.NnsTextBox = FncNum(100, 3)
        Dim txt次 As NnsTextBox.NnsTextBox = FncNum(100, 3)
        Dim CntFP As New cntFkeyPanel.cntFkeyPanel
        Dim intNext As Integer
        AddHandler txt値引.LostFocus, Sub() mlstErr.Add(txt値引.NnsErrValue)
        SubForm(txt値引, txt次, CntFP)
        AddHandler txt次.GotFocus, Sub() intNext += 1

        '範囲外：F キーで CntFP へ移る時、画面の LostFocus より先に NnsErrValue が立ち、警告の後で項目へ戻る
        txt値引.Text = "101"
        CntFP.Focus()
        SubWait()
        Assert.True(mlstErr.First())
        Assert.DoesNotContain(False, mlstErr)
        ' Exactly one warning was closed, and focus returned to the faulty box.
        Assert.Equal(1, mintMsg)
        Assert.Same(txt値引, mfrm.ActiveControl)
        Assert.True(txt値引.NnsErrValue)

        '不正なままでは次の項目へ移らない。使えない文字（マイナス・小数点・英字）も不正
        txt値引.Text = "-5"
        txt次.Focus()
        SubWait()
        Assert.Same(txt値引, mfrm.ActiveControl)
        Assert.True(txt値引.NnsErrValue)
        ' txt次 never received focus while the value stayed invalid.
        Assert.Equal(0, intNext)

        '正しい値：NnsErrValue が戻り、次の項目へ移る。空は既定値になる
        mlstErr.Clear()
        ' An empty value is replaced by the default "0" and passes. LostFocus fires once, with the
        ' flag False.
        txt値引.Text = ""
        txt次.Focus()
        SubWait()
        Assert.Equal({False}, mlstErr)
        Assert.Equal("0", txt値引.Text)
        Assert.Same(txt次, mfrm.ActiveControl)

        '画面が NnsExitCheckSh を切っている間(F1,F3,F5-F7)はチェックしない
        Dim intMsg As Integer = mintMsg
        txt次.Text = "999"
        ' NnsExitCheckSh is shared by every box, so it is set back right after the move to keep
        ' later checks active.
        NnsExitCheckSh = False
        txt値引.Focus()
        SubWait()
        NnsExitCheckSh = True
        ' 999 is above the maximum, yet no warning was counted and no error flag was set.
        Assert.Equal(intMsg, mintMsg)
        Assert.False(txt次.NnsErrValue)
        Assert.Same(txt値引, mfrm.ActiveControl)
    End Sub

    <Fact>
    Public Sub NameBox_CountsShiftJisBytes_GivesKanaReading_AndEnterMovesOn()
        Dim txt商品名 As New NnsTextBox.NnsTextBox With {.NnsMode = USE_MODE.全て, .NnsCharMode = CHAR_MODE.全て, .NnsMaxByte = 50,
            .MaxLength = 50, .NnsExitCheck = True, .NnsNextFocus = True, .NnsSelAll = True}
        Dim txt仕入先 As NnsTextBox.NnsTextBox = FncNum(999999, 6)
        Dim txtサイズ As New NnsTextBox.NnsTextBox With {.NnsMode = USE_MODE.全角文字, .NnsCharMode = CHAR_MODE.半角, .NnsMaxByte = 10, .NnsExitCheck = True}
        ' An empty string resets the collected reading and any other text is appended, so mstrKana
        ' builds up the reading key by key.
        AddHandler txt商品名.NnsFurigana, Sub(s As String) mstrKana = If(s = "", "", mstrKana & s)
        SubForm(txt商品名, txt仕入先, txtサイズ)

        '全角は 2 バイト：50 バイトで止まる。打ったかなはそのまま読みになる
        SubType(txt商品名, New String("あ"c, 26))
        ' Each あ counts 2 bytes, so 25 fill the 50-byte limit and the 26th is refused.
        Assert.Equal(New String("あ"c, 25), txt商品名.Text)
        Assert.Equal(New String("あ"c, 25), mstrKana)
        txt商品名.Text = ""
        Assert.Equal("", mstrKana)
        ' ABC is 3 bytes and each half-width ｱ is 1 byte. Only 47 of the 48 fit, giving 50
        ' characters.
        SubType(txt商品名, "ABC" & New String("ｱ"c, 48))
        Assert.Equal(50, txt商品名.TextLength)

        '貼り付けなどで超えた値は離れる時に不正
        txt商品名.Text = New String("漢"c, 26)
        txt仕入先.Focus()
        SubWait()
        Assert.True(txt商品名.NnsErrValue)
        txt商品名.Text = New String("漢"c, 25)
        txt仕入先.Focus()
        SubWait()
        Assert.False(txt商品名.NnsErrValue)

        '文字種：数値は数字だけ、半角は全角を受け付けない
        SubType(txt仕入先, "1a2あ-3")
        ' Only the digits of 1a2あ-3 get through the numeric box.
        Assert.Equal("123", txt仕入先.Text)
        SubType(txtサイズ, "Lサイズ")
        ' The half-width box drops the full-width katakana after L.
        Assert.Equal("L", txtサイズ.Text)

        'Enter で次の項目へ。画面が処理済み(e.Handled)なら動かない
        Dim mi As MethodInfo = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Marks Enter as handled only while the text is 9, so the same Enter is tested both
        ' handled and unhandled.
        AddHandler txt仕入先.KeyDown, Sub(s As Object, e As KeyEventArgs) e.Handled = (txt仕入先.Text = "9")
        txt仕入先.Text = "9"
        mi.Invoke(txt仕入先, {New KeyEventArgs(Keys.Enter)})
        SubWait()
        Assert.Same(txt仕入先, mfrm.ActiveControl)
        txt仕入先.Text = "123"
        mi.Invoke(txt仕入先, {New KeyEventArgs(Keys.Enter)})
        SubWait()
        Assert.Same(txtサイズ, mfrm.ActiveControl)
    End Sub

    <Fact>
    Public Sub DateAndPriceBoxes_FormatOnLeave()
        Dim txt締切日 As New NnsTextBox.NnsTextBox With {.NnsMode = USE_MODE.日付, .NnsCharMode = CHAR_MODE.すべて, .NnsFormat = "0000/00/00",
            .NnsMaxByte = 10, .MaxLength = 16, .NnsMaxValue = 9999999, .NnsDefault = "0", .NnsMsg = "入力は 日付 です。", .NnsExitCheck = True}
        Dim txt原価 As New NnsTextBox.NnsTextBox With {.NnsMode = USE_MODE.NUMBER, .NnsFormat = "#,##0.00", .NnsDecimal = 2,
            .NnsMaxByte = 11, .NnsMaxValue = 999999999.99D, .NnsDefault = "0", .NnsMsg = "入力は 0-999999999.99 です。", .NnsExitCheck = True}
        SubForm(txt締切日, txt原価)

        '日付は日付としてチェックする(NnsMaxValue の 7 桁は見ない)
        For Each strCase() As String In {({"20240315", "2024/03/15"}), ({"", "0000/00/00"})}
            ' Focus is put on the date box first, so moving to txt原価 makes it leave and run its
            ' check.
            txt締切日.Focus()
            txt締切日.Text = strCase(0)
            txt原価.Focus()
            SubWait()
            Assert.False(txt締切日.NnsErrValue, strCase(0))
            Assert.Equal(strCase(1), txt締切日.Text)
        Next
        txt締切日.Focus()
        ' Month 13 is not a date, so the value is flagged.
        txt締切日.Text = "20231345"
        txt原価.Focus()
        SubWait()
        Assert.True(txt締切日.NnsErrValue)

        '金額は書式を付ける。小数桁・上限を超えると不正
        txt締切日.Text = "20240101"
        ' A - marks an expected error. 12.345 has three decimals against NnsDecimal 2, and
        ' 1234567890.5 is above 999999999.99.
        For Each strCase() As String In {({"1234567.5", "1,234,567.50"}), ({"12.345", "-"}), ({"1234567890.5", "-"})}
            txt原価.Focus()
            txt原価.Text = strCase(0)
            txt締切日.Focus()
            SubWait()
            Assert.Equal(strCase(1) = "-", txt原価.NnsErrValue)
            If strCase(1) <> "-" Then Assert.Equal(strCase(1), txt原価.Text)
        Next
    End Sub

    Private Sub CntFP_cntFkey_Down(ByVal e As Integer)
        mlstKey.Add(e)
    End Sub

    <Fact>
    Public Sub KeyPanel_RaisesOnlyEnabledSlots_AndShiftRowIsSlots13To24()
        Dim CntFP As New cntFkeyPanel.cntFkeyPanel
        AddHandler CntFP.cntFkey_Down, AddressOf CntFP_cntFkey_Down
        SubForm(New TextBox, CntFP)
        ' Clears the panel before setting slots. Slot 12 is disabled and slot 13 is the shifted
        ' F1.
        CntFP.mcntFP_Init()
        CntFP.mcntFPintF_FUNC(1) = True
        CntFP.mcntFPstrL_NAME(1) = "F1"
        CntFP.mcntFPstrB_NAME(1) = "終了"
        CntFP.mcntFPintF_FUNC(12) = False
        CntFP.mcntFPintF_FUNC(13) = True
        CntFP.mcntFPstrB_NAME(13) = "担当者"
        ' Shows the first row, F1–F12.
        CntFP.cntsubFP_Disp(1)

        '画面の KeyDown の通り：F1, F12(無効), SHIFT 押下で F1(=13), F2(=14 未設定), SHIFT 離して F1
        CntFP.cntFkey_Down_Chk(1)
        CntFP.cntFkey_Down_Chk(12)
        SubShift(True)
        CntFP.cntsubFP_Disp(2)
        ' With Shift down and row 2 shown, F1 raises 13. F2 maps to 14, which was never enabled,
        ' so it raises nothing.
        CntFP.cntFkey_Down_Chk(1)
        CntFP.cntFkey_Down_Chk(2)
        ' The label is taken while row 2 shows 担当者 and is then clicked after row 1 is back.
        Dim lblF1 As Label = CntFP.Controls.OfType(Of Label).First(Function(lbl) lbl.Text.Contains("担当者"))
        CntFP.cntsubFP_Disp(1)
        SubShift(False)
        CntFP.cntFkey_Down_Chk(1)
        ' Only the enabled slots raised events, in the order they were pressed.
        Assert.Equal({1, 13, 1}, mlstKey)

        'ボタンのクリックも同じ：有効な枠だけ
        Dim mi As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        mlstKey.Clear()
        mi.Invoke(lblF1, {EventArgs.Empty})
        ' This label is on the right of the lower row, and clicking it adds nothing to mlstKey.
        mi.Invoke(CntFP.Controls.OfType(Of Label).First(Function(lbl) lbl.Left > 900 AndAlso lbl.Top > 30), {EventArgs.Empty})
        Assert.Equal({1}, mlstKey)
    End Sub

End Class
