Imports System.Globalization
Imports System.Text

Namespace NnsTextBox

    '******************************************************
    'NAME         : NnsTextBox
    'NOTE         : 入力制限付きテキストボックス
    '               キー入力を文字種・バイト数(Shift_JIS)で制限し、離れる時に値をチェックして
    '               既定値・書式をセットする。チェックで不正なら NnsErrValue = True とし、
    '               警告(NnsMsg)を出して入力に戻す。Enter で次の項目へ移る。
    '               数値・日付の NnsMode では数字と記号だけを受け付け、文字の NnsMode では
    '               NnsCharMode の文字種を受け付ける。NnsMaxByte は数値・日付では桁数を数える。
    '******************************************************
    Public Class NnsTextBox
        Inherits System.Windows.Forms.TextBox

        ''' <summary>
        ''' Only the members tested in FncCharOK restrict input. NONE and every other member accept
        ''' any character.
        ''' </summary>
        Public Enum CHAR_MODE
            NONE            '制限なし
            MS930           '漢字コードで表せる文字
            全角ひらがな
            HANKAKU_SUJI    '半角数字
            NotJapaness     '半角英数記号(ASCII)
            半角
            全て
            TypeSuuji       '半角数字
            英数字漢字
            すべて
            HANKAKU
        End Enum

        ''' <summary>
        ''' A mode counts as date when mblnDate says so and as numeric when mblnNum does. 制限なし skips
        ''' all checks, 文字数チェックのみ checks length only, and every other mode is text governed by
        ''' NnsCharMode.
        ''' </summary>
        Public Enum USE_MODE
            文字数チェックのみ
            数字のみ入力
            数字のみ
            制限なし
            数値のみDATE
            NUMERIC
            NUMBER
            全角文字
            数値
            全角
            半角のみ
            全て
            カナ
            Edit
            文字
            数字
            日付
            NnsNumAlphaOnly
            NnsStringOnly
            数値のみ
            ALLCTRL
            SUUJI
            ZENKAKU
        End Enum

        '離れる時のチェックの全体スイッチ(画面が F1,F3,F5,F6,F7 の処理中に切る)
        Public Shared Property NnsExitCheckSh As Boolean = True
        '入力したかなの読み。空にされた時は ""
        Public Event NnsFurigana(ByVal strFurigana As String)

        Public Property NnsCharMode As CHAR_MODE
        Public Property NnsMode As USE_MODE
        ''' <summary>
        ''' Applied with VB Format to the parsed number after a successful check. When empty, the
        ''' text is written back without commas or slashes, so 1,234 becomes 1234.
        ''' </summary>
        Public Property NnsFormat As String = ""
        ''' <summary>
        ''' Number of decimal places allowed. 0 blocks the '.' key, and the rounding check then
        ''' rejects any fraction.
        ''' </summary>
        Public Property NnsDecimal As Integer
        ''' <summary>
        ''' 0 means no limit. Numeric and date modes count digits only, so -1,234.5 counts as 5.
        ''' </summary>
        Public Property NnsMaxByte As Integer
        ''' <summary>
        ''' Checked only in numeric modes, not date modes. Both limits default to 0, which admits
        ''' only 0 until they are set.
        ''' </summary>
        Public Property NnsMaxValue As Decimal
        Public Property NnsMinValue As Decimal
        ''' <summary>
        ''' Substituted when the trimmed text is empty. It is then checked like typed input and
        ''' written back into the box.
        ''' </summary>
        Public Property NnsDefault As String = ""
        Public Property NnsMsg As String = ""
        ''' <summary>
        ''' Enter moves to the next control only when this is True.
        ''' </summary>
        Public Property NnsNextFocus As Boolean
        ''' <summary>
        ''' When not empty, a character must also appear in this string before the mode rules are
        ''' applied.
        ''' </summary>
        Public Property NnsOnlyChar As String = ""
        Public Property NnsSelAll As Boolean
        ''' <summary>
        ''' Per-box switch. Both it and NnsExitCheckSh must be True for the leave check to run and
        ''' for Validating to block focus.
        ''' </summary>
        Public Property NnsExitCheck As Boolean
        ''' <summary>
        ''' Result of the last leave check. While True, OnValidating cancels, which keeps focus in
        ''' the box.
        ''' </summary>
        Public Property NnsErrValue As Boolean
        ''' <summary>
        ''' Allows the '-' key in numeric modes.
        ''' </summary>
        Public Property Nnsﾏｲﾅｽ As Boolean

        ''' <summary>
        ''' Shared by every box. It is used both to count bytes and for the round-trip tests in
        ''' FncCharOK.
        ''' </summary>
        Private Shared ReadOnly mencSJIS As Encoding = Encoding.GetEncoding("Shift_JIS")
        ''' <summary>
        ''' Starts True, so leave events that come before any focus do not run a check. OnGotFocus
        ''' clears it.
        ''' </summary>
        Private mblnChecked As Boolean = True     '今回のフォーカスでチェック済み

        Private ReadOnly Property mblnDate As Boolean
            Get
                Return NnsMode = USE_MODE.日付 OrElse NnsMode = USE_MODE.数値のみDATE
            End Get
        End Property

        Private ReadOnly Property mblnNum As Boolean
            Get
                Select Case NnsMode
                    Case USE_MODE.数字のみ入力, USE_MODE.数字のみ, USE_MODE.NUMERIC, USE_MODE.NUMBER, USE_MODE.数値,
                         USE_MODE.半角のみ, USE_MODE.Edit, USE_MODE.数字, USE_MODE.NnsNumAlphaOnly, USE_MODE.数値のみ, USE_MODE.SUUJI
                        Return True
                End Select
                Return False
            End Get
        End Property

        '------------------------------
        '機能：入力できる文字か
        '------------------------------
        Private Function FncCharOK(ByVal c As Char) As Boolean
            If NnsOnlyChar <> "" AndAlso NnsOnlyChar.IndexOf(c) < 0 Then Return False
            ' Date modes accept only digits and '/', whatever NnsDecimal or Nnsﾏｲﾅｽ say.
            If mblnDate Then Return "0123456789/".IndexOf(c) >= 0
            ' For example, with NnsDecimal 2 and Nnsﾏｲﾅｽ False, the allowed characters are the
            ' digits, ',' and '.'.
            If mblnNum Then Return ("0123456789," & If(NnsDecimal > 0, ".", "") & If(Nnsﾏｲﾅｽ, "-", "")).IndexOf(c) >= 0
            If NnsMode = USE_MODE.文字数チェックのみ Then Return True
            Select Case NnsCharMode
                Case CHAR_MODE.MS930
                    ' A character that Shift_JIS cannot encode comes back from the round trip as a
                    ' substitute and fails the comparison.
                    Return mencSJIS.GetString(mencSJIS.GetBytes(c)) = c
                Case CHAR_MODE.全角ひらがな
                    ' This range covers the small and large hiragana. The long-vowel mark is added
                    ' separately.
                    Return (c >= "ぁ"c AndAlso c <= "ゖ"c) OrElse c = "ー"c
                Case CHAR_MODE.HANKAKU_SUJI, CHAR_MODE.TypeSuuji
                    Return c >= "0"c AndAlso c <= "9"c
                Case CHAR_MODE.NotJapaness
                    Return AscW(c) < 128
                Case CHAR_MODE.半角, CHAR_MODE.HANKAKU
                    ' A character passes only if it encodes to a single byte and survives the
                    ' round trip, which admits ASCII and half-width katakana.
                    Return mencSJIS.GetByteCount(c) = 1 AndAlso mencSJIS.GetString(mencSJIS.GetBytes(c)) = c
                Case CHAR_MODE.英数字漢字
                    ' Kanji and Latin letters and digits pass. Kana, symbols and spaces fail.
                    Return Char.IsLetterOrDigit(c) AndAlso Not FncKana(c)
            End Select
            Return True
        End Function

        'かな(ひらがな・カタカナ・半角カナ)か
        Private Shared Function FncKana(ByVal c As Char) As Boolean
            ' Covers the span from small hiragana to the end of full-width katakana, the
            ' long-vowel mark, and the half-width katakana range.
            Return (c >= "ぁ"c AndAlso c <= "ヺ"c) OrElse c = "ー"c OrElse (c >= "ｦ"c AndAlso c <= "ﾟ"c)
        End Function

        '長さ：数値・日付は桁数、文字は Shift_JIS のバイト数
        Private Function FncByte(ByVal strText As String) As Integer
            ' Removes everything but digits before counting: -1,234.50 becomes 123450, which
            ' counts as 6.
            If mblnNum OrElse mblnDate Then strText = RegularExpressions.Regex.Replace(strText, "[^0-9]", "")
            Return mencSJIS.GetByteCount(strText)
        End Function

        '------------------------------
        '機能：離れる時のチェック。正しければ既定値・書式をセットして True
        '------------------------------
        Private Function FncCheck() As Boolean
            ' Numeric and date text is trimmed. Text modes keep leading and trailing spaces, so
            ' those spaces count toward NnsMaxByte.
            Dim strText As String = If(mblnNum OrElse mblnDate, Trim(Text), Text)
            Dim decValue As Decimal

            ' With 制限なし the value is always accepted, so NnsErrValue becomes False.
            If NnsMode = USE_MODE.制限なし Then Return True
            ' For example, a blank box with NnsDefault "0" is checked as "0", and "0" is written
            ' into it.
            If Trim(strText) = "" Then strText = NnsDefault
            ' Empty with no default counts as valid and is left empty.
            If strText = "" Then Return True
            If NnsMaxByte > 0 AndAlso FncByte(strText) > NnsMaxByte Then Return False
            For Each c As Char In strText
                If Not FncCharOK(c) Then Return False
            Next
            If mblnNum OrElse mblnDate Then
                ' Separators are removed before parsing, so 1,234 parses as 1234 and a slashed
                ' date parses as its eight digits.
                strText = Replace(Replace(strText, ",", ""), "/", "")
                ' Only a decimal point and a leading sign are allowed, parsed in the invariant
                ' culture.
                If Not Decimal.TryParse(strText, NumberStyles.AllowDecimalPoint Or NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture, decValue) Then Return False
                If mblnDate Then
                    ' 0 is accepted as "no date". Any other value must parse as a real yyyyMMdd
                    ' date, so a month of 13 fails.
                    If decValue <> 0 AndAlso Not Date.TryParseExact(strText, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, Nothing) Then Return False
                ElseIf decValue < NnsMinValue OrElse decValue > NnsMaxValue OrElse decValue <> Math.Round(decValue, NnsDecimal) Then
                    Return False
                End If
                ' Formats the parsed number, so "#,##0" turns 1234 into 1,234. In date modes it
                ' formats the yyyyMMdd number.
                If NnsFormat <> "" Then strText = Format(decValue, NnsFormat)
            End If
            ' Assigning only when the text differs avoids raising TextChanged when nothing
            ' changed.
            If Text <> strText Then Text = strText
            Return True
        End Function

        Private Sub SubExitCheck()
            ' Leave and LostFocus both call this method, and only the first call per focus runs
            ' the check.
            If mblnChecked Then Exit Sub
            mblnChecked = True
            ' When checking is switched off, NnsErrValue keeps whatever value it had before.
            If Not (NnsExitCheck AndAlso NnsExitCheckSh) Then Exit Sub
            NnsErrValue = Not FncCheck()
            '警告と入力への戻しはフォーカス移動が終わってから
            If NnsErrValue AndAlso IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf SubErrMsg))
        End Sub

        Private Sub SubErrMsg()
            ' By the time the posted call runs, the box may have been disposed, hidden or
            ' disabled.
            If IsDisposed OrElse Not CanFocus Then Exit Sub
            ' Focus() can run OnGotFocus, which clears mblnChecked. The next line sets it again so
            ' that focus passing to the message box does not trigger another check.
            Focus()
            mblnChecked = True          '警告を出している間はチェックしない
            If NnsMsg <> "" Then MsgBox(NnsMsg, MsgBoxStyle.Exclamation)
            ' Cleared so that leaving the box after the message checks the value again.
            mblnChecked = False
            Focus()
            SelectAll()
        End Sub

        '不正な値のままでは他の項目へ移さない
        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            ' Keeps focus in the box while the last check failed and both switches are on.
            e.Cancel = NnsErrValue AndAlso NnsExitCheck AndAlso NnsExitCheckSh
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            ' Each new focus makes the next leave run a fresh check.
            mblnChecked = False
            If NnsSelAll Then SelectAll()
            MyBase.OnGotFocus(e)
        End Sub

        'Tab では Leave が、マウスや Focus() では LostFocus が先に来る。先の方でチェックする
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            SubExitCheck()
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            SubExitCheck()
            MyBase.OnLostFocus(e)
        End Sub

        'Mono は、離れる処理が入力を元の項目に戻した時、まだフォーカスを受けていない次の項目にも
        'フォーカス喪失を送る。Windows と同じに、受けていない項目では何もしない
        Protected Overrides Sub WndProc(ByRef m As Message)
            ' &H8 is WM_KILLFOCUS. It is dropped when the box does not hold focus.
            If m.Msg = &H8 AndAlso Not Focused Then Exit Sub
            MyBase.WndProc(m)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            ' Base handlers run first. Keys they have handled, control keys such as Backspace,
            ' read-only boxes and 制限なし boxes pass through unchecked.
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse Me.ReadOnly OrElse NnsMode = USE_MODE.制限なし Then Exit Sub
            ' Builds the text as it would look after the key, with the selection replaced. For
            ' example, with NnsMaxByte 4, "ab" plus "あ" gives 4 bytes and is allowed.
            Dim strNew As String = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, e.KeyChar)
            ' A rejected key is swallowed, so the text does not change.
            If Not FncCharOK(e.KeyChar) OrElse (NnsMaxByte > 0 AndAlso FncByte(strNew) > NnsMaxByte) Then
                e.Handled = True
            ElseIf FncKana(e.KeyChar) Then
                ' Each kana keystroke raises the reading as a single character.
                RaiseEvent NnsFurigana(e.KeyChar)
            End If
        End Sub

        'Enter で次の項目へ(画面の KeyDown が処理済み・フォーカスを移した時は何もしない)
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode <> Keys.Enter OrElse e.Handled OrElse Not NnsNextFocus OrElse Not Focused OrElse Not Enabled Then Exit Sub
            e.Handled = True
            ' SuppressKeyPress keeps Enter from also reaching KeyPress.
            e.SuppressKeyPress = True
            ' Moves forward to the next tab stop, including nested controls, and wraps around
            ' after the last one.
            If FindForm() IsNot Nothing Then FindForm().SelectNextControl(Me, True, True, True, True)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            ' Raises an empty reading when the box is emptied, so listeners can reset what they
            ' hold.
            If TextLength = 0 Then RaiseEvent NnsFurigana("")
        End Sub

    End Class

End Namespace
