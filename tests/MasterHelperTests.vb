'******************************************************
'NOTE         : cls共通：消費税計算・端数処理・ＪＡＮチェック・パスワード画面
'******************************************************
Public Class MasterHelperTests

    <Fact>
    Public Sub Tax_InAndOut_EachRoundingMode_TwoDecimals_AndRateZero()
        Dim objTax As New cls共通.mclsTAX
        ' The arguments are the price, the rate in percent, the number of decimals and the
        ' rounding mode (0 truncates, 1 rounds half up, 2 rounds up).
        Assert.Equal(1100D, objTax.GetPriceWithTax(1000D, 10D, 0, 1))
        Assert.Equal(1000D, objTax.GetPriceWithoutTax(1100D, 10D, 0, 1))
        ' At rate 0 the input comes back unchanged, fraction included.
        Assert.Equal(1234.5D, objTax.GetPriceWithTax(1234.5D, 0D, 0, 1))
        Assert.Equal(1234.5D, objTax.GetPriceWithoutTax(1234.5D, 0D, 0, 1))
        ' The tax amount is rounded: 123.5 / 123.1 by truncation, half up and round up.
        Assert.Equal({1358D, 1359D, 1359D}, {0, 1, 2}.Select(Function(h) objTax.GetPriceWithTax(1235D, 10D, 0, h)))
        ' The tax on 1231 is 123.1, so truncation and half-up both add 123 and only rounding up
        ' adds 124.
        Assert.Equal({1354D, 1354D, 1355D}, {0, 1, 2}.Select(Function(h) objTax.GetPriceWithTax(1231D, 10D, 0, h)))
        ' 1099 inclusive holds 99.909 tax.
        Assert.Equal({1000D, 999D, 999D}, {0, 1, 2}.Select(Function(h) objTax.GetPriceWithoutTax(1099D, 10D, 0, h)))
        ' Two decimals: 12.345 tax.
        Assert.Equal({135.79D, 135.8D, 135.8D}, {0, 1, 2}.Select(Function(h) objTax.GetPriceWithTax(123.45D, 10D, 2, h)))
        ' 135.8 holds 12.3454… of tax, which rounds half up to 12.35 and leaves 123.45.
        Assert.Equal(123.45D, objTax.GetPriceWithoutTax(135.8D, 10D, 2, 1))
        ' A negative price mirrors the positive one: -123.5 of tax rounds half up to -124, giving
        ' -1359.
        Assert.Equal(-1359D, objTax.GetPriceWithTax(-1235D, 10D, 0, 1))

        ' The shared object: subTAXIN fills 税込 from 税抜, subTAXOut 税抜 from 税込, input untouched.
        With objTax
            .mdecTAXOutData = 1231D : .mintTAX = 10 : .mintInType = 2 : .mintInKeta = 0
            .subTAXIN()
            Assert.Equal(1355D, .mdecTAXInData)
            Assert.Equal(1231D, .mdecTAXOutData)
            .mdecTAXInData = 1099D : .mintInType = 0
            .subTAXOut()
            Assert.Equal(1000D, .mdecTAXOutData)
            Assert.Equal(1099D, .mdecTAXInData)
        End With
    End Sub

    <Fact>
    Public Sub Round4Out5In_ByModeAndDecimals()
        ' 1499.25 at 0 decimals: truncation 1499, half up 1499 (.25 is below .5) and rounding up
        ' 1500.
        Dim obj As New cls共通.mcls4Out5In With {.mdecInData = 1499.25D, .mintInKETA = 0}
        Dim lstOut As New List(Of Decimal)
        For intType As Integer = 0 To 2
            obj.mintInType = intType
            obj.sub4Out5In()
            lstOut.Add(obj.mdecOutData)
        Next
        Assert.Equal({1499D, 1499D, 1500D}, lstOut)
        ' At two decimals, half up turns the third decimal 5 into 1499.25.
        obj.mdecInData = 1499.245D : obj.mintInKETA = 2 : obj.mintInType = 1
        obj.sub4Out5In()
        Assert.Equal(1499.25D, obj.mdecOutData)
    End Sub

    <Fact>
    Public Sub Jan_CheckDigit_EndKeyCompletion_AndInStoreCodes()
        ' mint02LabelType 5 and mint04LabelType 0 decide how codes starting 02 and 04 are handled,
        ' as the 02 and 04 cases below show.
        Dim objJAN As New cls共通.mclsJAN管理 With {.mint02LabelType = 5, .mint04LabelType = 0}
        Dim fncChk = Function(lngJAN As Long) As Boolean
                         objJAN.mlngInJAN = lngJAN
                         Return objJAN.fncＪＡＮ_Chk()
                     End Function

        Assert.True(fncChk(4901234567894))
        Assert.Equal(4901234, objJAN.mintMaker)
        Assert.False(objJAN.mbln0204Label)
        Assert.False(fncChk(4901234567895))
        Assert.True(fncChk(49123456))
        Assert.Equal(491234, objJAN.mintMaker)
        Assert.False(fncChk(49123457))
        ' A 5-digit code passes with maker 0, while 0 and a 14-digit code are refused.
        Assert.True(fncChk(12345))                      '社内コード
        Assert.Equal(0, objJAN.mintMaker)
        Assert.False(fncChk(0))
        Assert.False(fncChk(49012345678940))            '14桁

        ' 02 label: 02 12345 01980 C → the product code with the 5 price digits zeroed.
        Assert.True(fncChk(212345019801))
        Assert.True(objJAN.mbln0204Label)
        ' The five price digits 01980 become zeros and the check digit is recomputed, from 1 to 7.
        Assert.Equal(212345000007, objJAN.mlngOutJAN)
        ' A wrong check digit on an 02 label is still refused.
        Assert.False(fncChk(212345019802))
        ' 04 with type 0 is an ordinary code; with type 4 its last 4 digits before C are zeroed.
        Assert.True(fncChk(412345678903))
        Assert.False(objJAN.mbln0204Label)
        Assert.Equal(412345678903, objJAN.mlngOutJAN)
        objJAN.mint04LabelType = 4
        Assert.True(fncChk(412345678903))
        ' With type 4, the digits 7890 before the check digit are zeroed.
        Assert.Equal(412345600003, objJAN.mlngOutJAN)

        ' End key: the check digit is appended up to 12 digits; 13 digits stay.
        objJAN.mlngInJAN = 490123456789
        ' For a 12-digit input the check digit 4 is appended. The 7-digit 4912345 likewise becomes
        ' the 8-digit 49123456.
        Assert.True(objJAN.fncＪＡＮ_Chk_Add())
        Assert.Equal(4901234567894, objJAN.mlngOutJAN)
        objJAN.mlngInJAN = 4912345
        objJAN.fncＪＡＮ_Chk_Add()
        Assert.Equal(49123456, objJAN.mlngOutJAN)
        objJAN.mlngInJAN = 4901234567894
        ' A 13-digit input returns False, but mlngOutJAN still echoes it.
        Assert.False(objJAN.fncＪＡＮ_Chk_Add())
        Assert.Equal(4901234567894, objJAN.mlngOutJAN)
    End Sub

    <Fact>
    Public Sub PassWord_ACancelAfterAnEntryGives0()
        Dim frm As New cls共通.mFrmPassWord
        Dim blnOK As Boolean = True
        ' Shown is raised only the first time, so each showing is caught by VisibleChanged.
        AddHandler frm.VisibleChanged, Sub()
                                           If Not frm.Visible Then Return
                                           ' BeginInvoke defers the typing and click until the
                                           ' dialog's message loop runs, so they happen inside
                                           ' ShowDialog. The first showing types 1234 and accepts;
                                           ' the second cancels without typing.
                                           frm.BeginInvoke(Sub()
                                                               If blnOK Then frm.Controls.OfType(Of TextBox)().First().Text = "1234"
                                                               CType(If(blnOK, frm.AcceptButton, frm.CancelButton), Button).PerformClick()
                                                           End Sub)
                                       End Sub
        frm.ShowDialog()
        Assert.Equal(1234, frm.mintPassWord)
        blnOK = False
        frm.ShowDialog()
        ' A cancel must reset mintPassWord to 0 and not keep the 1234 from the previous showing.
        Assert.Equal(0, frm.mintPassWord)
        frm.Dispose()
    End Sub

End Class
