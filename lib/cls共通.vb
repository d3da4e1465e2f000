'******************************************************
'NAME         : cls共通
'NOTE         : 共通処理：マスタ読込の共通部、消費税計算、端数処理、
'               ＪＡＮコード管理、パスワード入力画面
'******************************************************
Namespace cls共通

    '******************************************************
    'NAME         : mclsMASTER
    'NOTE         : マスタクラス共通：キーで１行を読む
    '******************************************************
    Public MustInherit Class mclsMASTER
        Inherits clsCommDB.mclsDataBase

        '■ SQL（:P0, :P1 … にキー）の最初の行を返す（なければ Nothing）
        Protected Function FncRow_Get(ByVal strSQL As String, ByVal ParamArray objKey() As Object) As DataRow
            ' objKey is passed on as one array, so its items keep their order as :P0, :P1 and so
            ' on.
            Dim dtb As DataTable = FncDataTable_Get(strSQL, objKey)
            ' An empty result gives Nothing; when several rows match, only the first is used.
            If dtb.Rows.Count = 0 Then Return Nothing
            Return dtb.Rows(0)
        End Function

        '■ 名称（列 NM）を strName に読む。なければ "" にして False
        Protected Function FncName_Get(ByRef strName As String, ByVal strSQL As String, ByVal ParamArray objKey() As Object) As Boolean
            Dim dtr As DataRow = FncRow_Get(strSQL, objKey)
            ' The SQL must select a column named NM; strName is always overwritten, with "" on a
            ' miss.
            strName = If(dtr Is Nothing, "", CStr(dtr("NM")))
            Return dtr IsNot Nothing
        End Function

    End Class

    '******************************************************
    'NAME         : mclsTAX
    'NOTE         : 消費税計算。In は税込（内税）、Out は税抜（外税）の金額
    '               税率は％、桁は残す小数桁、端数区分は TAXMF.HASU
    '               （0:切捨て 1:四捨五入 2:切上げ）で、端数処理するのは税額
    '******************************************************
    Public Class mclsTAX

        Public mdecTAXInData As Decimal         '税込金額
        Public mdecTAXOutData As Decimal        '税抜金額
        Public mintTAX As Integer               '税率（％）
        Public mintInType As Integer            '端数区分
        ''' <summary>
        ''' Decimal places kept in the tax amount, not in the price; 0 rounds the tax to whole
        ''' units.
        ''' </summary>
        Public mintInKeta As Integer            '小数桁

        '■ 税抜 mdecTAXOutData から税込 mdecTAXInData を求める
        Public Sub subTAXIN()
            mdecTAXInData = GetPriceWithTax(mdecTAXOutData, mintTAX, mintInKeta, mintInType)
        End Sub

        '■ 税込 mdecTAXInData から税抜 mdecTAXOutData を求める
        Public Sub subTAXOut()
            mdecTAXOutData = GetPriceWithoutTax(mdecTAXInData, mintTAX, mintInKeta, mintInType)
        End Sub

        '■ 税込額 = 税抜額 + 税額（税抜額 × 税率 / 100 を端数処理）　例：1000, 10% → 1100
        Public Function GetPriceWithTax(ByVal decPrice As Decimal, ByVal decRate As Decimal, ByVal intKeta As Integer, ByVal intHasu As Integer) As Decimal
            ' Only the tax is rounded, then added to the unrounded price. For example, 105 at 8%
            ' with 0 places gives a tax of 8.4, so the result is 113 for truncation or half-up and
            ' 114 for rounding up.
            Return decPrice + mcls4Out5In.GetRoundData(decPrice * decRate / 100, intKeta, intHasu)
        End Function

        '■ 税抜額 = 税込額 − 税額（税込額 × 税率 / (100 + 税率) を端数処理）　例：1100, 10% → 1000
        Public Function GetPriceWithoutTax(ByVal decPrice As Decimal, ByVal decRate As Decimal, ByVal intKeta As Integer, ByVal intHasu As Integer) As Decimal
            ' Tax is taken out of the gross as price × rate / (100 + rate). For example, 113 at 8%
            ' gives 8.37…, so the result is 105 when the tax is truncated and 104 when it is
            ' rounded up.
            Return decPrice - mcls4Out5In.GetRoundData(decPrice * decRate / (100 + decRate), intKeta, intHasu)
        End Function

    End Class

    '******************************************************
    'NAME         : mcls4Out5In
    'NOTE         : 端数処理：mdecInData を小数 mintInKETA 桁に、mintInType
    '               （0:切捨て 1:四捨五入 2:切上げ）で丸めて mdecOutData に
    '               負の値は絶対値で丸める
    '******************************************************
    Public Class mcls4Out5In

        Public mdecInData As Decimal
        Public mdecOutData As Decimal
        Public mintInType As Integer
        Public mintInKETA As Integer

        Public Sub sub4Out5In()
            mdecOutData = GetRoundData(mdecInData, mintInKETA, mintInType)
        End Sub

        Public Shared Function GetRoundData(ByVal decData As Decimal, ByVal intKeta As Integer, ByVal intType As Integer) As Decimal
            ' Scales so the kept digits sit left of the point: 2 places gives 100, and 0 places
            ' gives 1.
            Dim decBase As Decimal = CDec(10 ^ intKeta)
            ' Works on the absolute value and restores the sign at the end, so each mode is
            ' symmetric about zero.
            Dim decAbs As Decimal = Math.Abs(decData) * decBase
            ' For example, -2.5 with 0 places: type 1 gives -3, type 2 gives -3, and any other
            ' type gives -2, that is, truncation toward zero. An input of 0 stays 0, since
            ' Math.Sign is 0.
            Select Case intType
                Case 1 : decAbs = Math.Floor(decAbs + 0.5D)
                Case 2 : decAbs = Math.Ceiling(decAbs)
                Case Else : decAbs = Math.Floor(decAbs)
            End Select
            Return Math.Sign(decData) * decAbs / decBase
        End Function

    End Class

    '******************************************************
    'NAME         : mclsJAN管理
    'NOTE         : ＪＡＮコードのチェック（モジュラス10 ウェイト3）
    '               7桁以下は社内コード（チェックデジットなし）、8桁は短縮ＪＡＮ、
    '               9～13桁は13桁コード（先頭の0は数値で消える）
    '               インストア 02/04 は区分（mint02LabelType / mint04LabelType）が
    '               チェックデジット前の価格桁数。0 以外なら価格桁を 0 にした
    '               商品コードを mlngOutJAN に返し mbln0204Label = True
    '******************************************************
    Public Class mclsJAN管理

        Public mlngInJAN As Long
        Public mlngOutJAN As Long
        Public mintMaker As Integer             'ＪＡＮのメーカーコード（13桁:先頭7桁 8桁:先頭6桁）
        Public mbln0204Label As Boolean
        Public mint02LabelType As Integer
        Public mint04LabelType As Integer

        '■ mlngInJAN のチェック　True:正しいコード
        Public Function fncＪＡＮ_Chk() As Boolean
            ' ToString drops leading zeros, so a 13-digit code that starts with 0 is measured as
            ' 12 digits or fewer.
            Dim strJAN As String = mlngInJAN.ToString()
            Dim intType As Integer = 0

            ' Outputs are reset before any return, so on False mlngOutJAN equals the input,
            ' mintMaker is 0 and the label flag is False.
            mlngOutJAN = mlngInJAN
            mintMaker = 0
            mbln0204Label = False
            If mlngInJAN <= 0 Or strJAN.Length > 13 Then Return False
            If strJAN.Length < 8 Then Return True
            ' The last digit must match the digit computed from the rest; lengths 9 to 11 pass
            ' through this check only and get no maker code.
            If GetCheckDigit(mlngInJAN \ 10) <> mlngInJAN Mod 10 Then Return False

            Select Case strJAN.Length
                Case 8 : mintMaker = CInt(strJAN.Substring(0, 6))
                Case 13 : mintMaker = CInt(strJAN.Substring(0, 7))
                ' 12 digits means a 13-digit code with its leading 0 lost, so a leading 2 or 4
                ' here is an 02 or 04 in-store code; mintMaker stays 0.
                Case 12
                    If strJAN.StartsWith("2") Then intType = mint02LabelType
                    If strJAN.StartsWith("4") Then intType = mint04LabelType
            End Select
            If intType > 0 Then
                ' Clears the intType price digits before the check digit and computes a new check
                ' digit. For example, type 4 on body 21234561234 gives 21234560000, whose check
                ' digit is 9, so mlngOutJAN is 212345600009.
                Dim lngBody As Long = (mlngInJAN \ 10 \ CLng(10 ^ intType)) * CLng(10 ^ intType)
                mlngOutJAN = lngBody * 10 + GetCheckDigit(lngBody)
                mbln0204Label = True
            End If
            Return True
        End Function

        '■ チェックデジット付加：12桁以下の mlngInJAN にチェックデジットを付けて mlngOutJAN に
        '  13桁はそのまま（False）
        Public Function fncＪＡＮ_Chk_Add() As Boolean
            mlngOutJAN = mlngInJAN
            ' 10^12 is the smallest 13-digit value, so 13 digits or more are returned unchanged
            ' with False.
            If mlngInJAN >= 1000000000000 Then Return False
            mlngOutJAN = mlngInJAN * 10 + GetCheckDigit(mlngInJAN)
            Return True
        End Function

        '■ チェックデジット：右の桁からウェイト 3, 1, 3 … の和の 10 の補数
        Private Shared Function GetCheckDigit(ByVal lngBody As Long) As Integer
            ' For example, body 12 weighs 2×3 + 1×1 = 7, so the digit is 3 and the code is 123.
            Dim intSum As Integer = 0
            Dim intWeight As Integer = 3
            Do While lngBody > 0
                intSum += CInt(lngBody Mod 10) * intWeight
                intWeight = 4 - intWeight
                lngBody \= 10
            Loop
            ' The outer Mod 10 turns a sum ending in 0 into digit 0 rather than 10.
            Return (10 - intSum Mod 10) Mod 10
        End Function

    End Class

    '******************************************************
    'NAME         : mFrmPassWord
    'NOTE         : パスワード入力画面。ＯＫで入力値を mintPassWord に
    '               表示のたびに入力と mintPassWord を 0 に戻す（取消は 0）
    '******************************************************
    Public Class mFrmPassWord
        Inherits Form

        Public mintPassWord As Integer

        ''' <summary>
        ''' MaxLength 9 keeps any all-digit entry below the Integer maximum of 2,147,483,647.
        ''' </summary>
        Private txtPassWord As New TextBox With {.PasswordChar = "*"c, .MaxLength = 9, .Location = New Point(100, 20), .Width = 120}
        Private WithEvents btnOK As New Button With {.Text = "ＯＫ", .DialogResult = DialogResult.OK, .Location = New Point(40, 60)}
        Private btnCancel As New Button With {.Text = "取消", .DialogResult = DialogResult.Cancel, .Location = New Point(140, 60)}

        Public Sub New()
            Text = "パスワード"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            MaximizeBox = False
            MinimizeBox = False
            ClientSize = New Size(260, 100)
            Controls.AddRange(New Control() {New Label With {.Text = "パスワード", .Location = New Point(20, 23), .AutoSize = True}, txtPassWord, btnOK, btnCancel})
            AcceptButton = btnOK
            CancelButton = btnCancel
        End Sub

        ''' <summary>
        ''' Resets on each show, so a reused instance never returns the previous entry, and a cancel
        ''' leaves 0 because only the OK click sets mintPassWord.
        ''' </summary>
        Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
            If Visible Then
                mintPassWord = 0
                txtPassWord.Text = ""
            End If
            MyBase.OnVisibleChanged(e)
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            ' Val reads the leading numeric part, so "12ab" gives 12 and text with no digits gives
            ' 0.
            mintPassWord = CInt(Val(txtPassWord.Text))
        End Sub

    End Class

End Namespace
