' Collects the current item's entry fields into a positional argument string, launches
' FrmTagPrint.exe to print a label, and provides helpers that look up names and codes through
' shared global objects. Each lookup helper writes the company and key fields onto a shared
' object, calls its check or get method, and reads the result back, so a later call overwrites the
' keys an earlier one set. fncGetBumonName also sets gdecTax and gintHasuu, which subLabelPrint
' passes to the label program, so the department lookup has to run before printing for those
' values to match the department. gintMultiTax decides which panel's controls are read or filled.
Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Arguments are joined with single spaces and read by position, so adding or moving one shifts
    ''' every later position. Text values are wrapped in double quotes so that embedded spaces stay
    ''' inside one argument. Numeric fields pass through fncAnyTrim first, so a blank field is sent
    ''' as 0. Any other non-numeric text makes CInt, CLng or CDec throw before the process is
    ''' started.
    ''' </summary>
    Private Sub subLabelPrint()
        Dim args As New List(Of Object)

        args.Add(CLng(fncAnyTrim(txt商品.Text)))
        args.Add(CInt(fncAnyTrim(txt部門.Text)))
        ' Supplier 1 comes from the panel gintMultiTax shows, like the prices below.
        args.Add(CInt(fncAnyTrim(If(gintMultiTax = 1, txt仕入先1, txt仕入先1_0).Text)))
        args.Add(CInt(fncAnyTrim(txtメーカー.Text)))
        args.Add(String.Format("""{0}""", txt商品名.Text))
        args.Add(String.Format("""{0}""", lbl部門名.Text))
        args.Add(String.Format("""{0}""", If(gintMultiTax = 1, txt仕入先名1, txt仕入先名1_0).Text))
        args.Add(String.Format("""{0}""", txtメーカー名.Text))
        args.Add(CDec(fncAnyTrim(txt定価.Text)))

        ' Four decimal values are added on either branch, so the positions of the later arguments
        ' do not depend on gintMultiTax.
        If gintMultiTax = 1 Then
            args.Add(CDec(fncAnyTrim(txt税込売価1_1.Text)))
            args.Add(CDec(fncAnyTrim(txt税抜売価1_1.Text)))
            args.Add(CDec(fncAnyTrim(txt税込原価1_1.Text)))
            args.Add(CDec(fncAnyTrim(txt税抜原価1_1.Text)))
        Else
            args.Add(CDec(fncAnyTrim(txt税込売単価1_0.Text)))
            args.Add(CDec(fncAnyTrim(txt税抜売単価1_0.Text)))
            args.Add(CDec(fncAnyTrim(txt税込原単価1_0.Text)))
            args.Add(CDec(fncAnyTrim(txt税抜原単価1_0.Text)))
        End If

        args.Add(1)
        args.Add(String.Format("""{0}""", txt品番.Text))
        args.Add(String.Format("""{0}""", txtカラー.Text))
        args.Add(String.Format("""{0}""", txtサイズ.Text))
        args.Add(String.Format("""{0}""", lbl季節名.Text))

        args.Add(CInt(fncAnyTrim(txtカラー番号.Text)))
        args.Add(CInt(fncAnyTrim(txtサイズ番号.Text)))
        args.Add(CInt(fncAnyTrim(txt季節番号.Text)))

        args.Add(CInt(fncAnyTrim(txt店舗.Text)))
        args.Add(CInt(fncAnyTrim(txt委託区分.Text)))
        args.Add(CLng(fncAnyTrim(txt担当者.Text)))
        args.Add(String.Format("""{0}""", txt規格.Text))
        args.Add(CInt(fncAnyTrim(txt発注点.Text)))
        args.Add(CDec(fncAnyTrim(txt発注単位数.Text)))
        args.Add(CInt(fncAnyTrim(txt最終仕入.Text)))
        ' fncGetBumonName sets these three globals, and gdecTax is 0 when the department was not
        ' found.
        args.Add(gintTEIKA_TAX)
        args.Add(gdecTax)
        args.Add(gintHasuu)

        args.Add(String.Format("""{0}""", gstrPGMID))

        Dim blnResult As Boolean
        Dim prc As New Process
        prc.StartInfo.FileName = "FrmTagPrint.exe"
        prc.StartInfo.Arguments = String.Join(" ", args)
        ' Without EnableRaisingEvents the Exited event is not raised, and ProcessExited would
        ' never dispose the process.
        prc.EnableRaisingEvents = True

        Dim setWaitCursor As Action(Of Boolean) = AddressOf WaitCursor

        Try
            ' If the start fails, a message is shown and the sub returns before the cursor or the
            ' exit handler is touched.
            blnResult = prc.Start
        Catch ex As Exception
            MessageBox.Show("ラベル印刷が実行できません。実行をキャンセルします。", "確認")
            Return
        End Try
        ' Once the tool has started, the cursor is set back to default and the process is disposed
        ' when it exits.
        If blnResult = True Then
            setWaitCursor(False)
            AddHandler prc.Exited, AddressOf ProcessExited
        End If
    End Sub

    '■ 砂時計カーソルの表示（True）と解除（False）
    Private Sub WaitCursor(ByVal blnWait As Boolean)
        Me.Cursor = If(blnWait, Cursors.WaitCursor, Cursors.Default)
    End Sub

    '■ ラベル印刷プログラムの終了：プロセスを解放する
    Private Sub ProcessExited(ByVal sender As Object, ByVal e As EventArgs)
        ' sender is the Process whose Exited event fired, so the instance is released only after
        ' the label program ends.
        DirectCast(sender, Process).Dispose()
    End Sub


    ''' <summary>
    ''' Blank or whitespace-only input returns "0" so that callers can always convert the result to
    ''' a number. Otherwise every comma, slash, colon and backslash is removed and everything else,
    ''' spaces included, is kept; for example "1,234" becomes "1234" and "12:30" becomes "1230".
    ''' </summary>
    Public Function fncAnyTrim(ByVal strValue As String, Optional ByVal strReplace As String = Nothing) As String
        If Trim(strValue) = "" Then
            fncAnyTrim = "0"
            Exit Function
        End If

        Dim sBef As String = strValue
        Dim sAft As String

        sAft = Replace(sBef, ",", "")
        sAft = Replace(sAft, "/", "")
        sAft = Replace(sAft, ":", "")
        sAft = Replace(sAft, "\", "")

        fncAnyTrim = sAft
    End Function
    ''' <summary>
    ''' Cuts text to at most intBYTE Shift_JIS bytes. Nothing or "" returns "", and text that
    ''' already fits comes back unchanged.
    ''' </summary>
    Private Function Fncバイトカット(ByVal strDATA As String, ByVal intBYTE As Integer) As String
        '使用条件：ByteをStringのConvertの変換が非可逆変換なので表示目的以外には絶対使用禁止

        Dim strResult As String = ""
        Dim sjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift_JIS")

        'NULLの時
        If strDATA = Nothing Then Return ""

        Dim intCOUNT As Integer
        intCOUNT = sjisEnc.GetByteCount(strDATA)
        '全桁cutの場合(2011.12.11 Add)
        If intCOUNT <= intBYTE Then Return strDATA

        Dim byteArray As Byte() = sjisEnc.GetBytes(strDATA)
        strResult = sjisEnc.GetString(byteArray, 0, intBYTE)

        ' A result ending in ・ is treated as a cut through a two-byte character and is decoded
        ' again one byte shorter. For example, if the 5-byte decode of アイウ ends in ・, the 4-byte
        ' decode アイ is returned. A genuine ・ at the cut point is dropped in the same way.
        If strResult.EndsWith("・") Then
            strResult = sjisEnc.GetString(byteArray, 0, intBYTE - 1)
        End If

        Return strResult

    End Function
    Private Sub txt店舗_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt店舗.GotFocus
        ' Only when gintIni処理店舗 is 0 or 99999 can the store code be edited. For any other value
        ' the box turns read-only and focus jumps to txt商品.
        If gintIni処理店舗 = 0 Or gintIni処理店舗 = 99999 Then
            txt店舗.SelectAll()
        Else
            txt店舗.ReadOnly = True
            txt商品.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Works only when gintEOSCDAutoSet and mint処理区分 are both 1, and intPos picks slot 1 to 3; any
    ''' other intPos writes nothing. txt店舗 is converted with CInt before that test, so non-numeric
    ''' store text throws even when nothing would be set.
    ''' </summary>
    Private Sub SubEOSCD_AutoGet(ByVal intPos As Integer, ByVal intSIIRE As Integer)

        Dim intTenpo As Integer
        Dim lngEOSCD As Long

        intTenpo = CInt(txt店舗.Text)

        If gintEOSCDAutoSet = 1 AndAlso mint処理区分 = 1 Then

            ' In this mode the code comes from the product number: it is zero-padded to six
            ' digits, the last six digits are kept and "00" is appended. For example, 1234 gives
            ' "001234" and then 123400, and 4912345678901 gives 67890100.
            If gintDenpCutType = 3 Then '伝発フォーマット判定（前下ゼロ）
                Dim denpEoscd As String
                denpEoscd = CLng(Val(txt商品.Text)).ToString("000000")
                lngEOSCD = CLng(denpEoscd.Substring(denpEoscd.Length - 6, 6) & "00")
            Else
                With gobjEoscd
                    .mintKaisya = gintIni会社
                    .mintTenpo = intTenpo
                    .mintSiire = intSIIRE
                    lngEOSCD = .FncEOSCD_Auto_Get()
                End With
            End If

            ' gintMultiTax 0 fills the _0 boxes, and every other value fills the unsuffixed boxes.
            ' "#0" writes plain digits with no grouping, so 0 shows as 0.
            If gintMultiTax = 0 Then
                Select Case intPos
                    Case 1
                        txt仕入単品CD1_0.Text = Format(lngEOSCD, "#0")
                    Case 2
                        txt仕入単品CD2_0.Text = Format(lngEOSCD, "#0")
                    Case 3
                        txt仕入単品CD3_0.Text = Format(lngEOSCD, "#0")
                End Select
            Else
                Select Case intPos
                    Case 1
                        txt仕入単品CD1.Text = Format(lngEOSCD, "#0")
                    Case 2
                        txt仕入単品CD2.Text = Format(lngEOSCD, "#0")
                    Case 3
                        txt仕入単品CD3.Text = Format(lngEOSCD, "#0")
                End Select
            End If

        End If

    End Sub
    ''' <summary>
    ''' Like most name lookups below, this writes the company and code into a shared global object,
    ''' runs its check and returns whatever name the object then holds. The check's return value is
    ''' ignored.
    ''' </summary>
    Private Function fncGetTenpoName(ByRef inTenpo As Integer) As String

        gobjTenpo.mintKAISYA = gintIni会社
        gobjTenpo.mintCD = inTenpo

        gobjTenpo.fncTENPO_Check()

        fncGetTenpoName = gobjTenpo.mstrTENPO_Name

    End Function

    Private Function fncGetClassName(ByRef inClass As Integer) As String

        gobjClass.mintKaisya = gintIni会社
        gobjClass.mintCd = inClass

        gobjClass.fncClass_Check()

        fncGetClassName = gobjClass.mstrClass_Name

    End Function

    ''' <summary>
    ''' Resets gdecTax to 0 before the lookup and returns "" with gdecTax still 0 when the
    ''' department is not found. gintHasuu keeps its earlier value unless the tax record is read.
    ''' </summary>
    Private Function fncGetBumonName(ByRef inBumon As Integer) As String
        Dim Data_Exists_Flg As Boolean

        fncGetBumonName = ""
        gdecTax = 0
        ReDim gobjBumon.mudtBUMON(0)
        gobjBumon.mudtBUMON(0).mintKAISYA = gintIni会社
        gobjBumon.mudtBUMON(0).mintCD = inBumon

        '部門取得
        Data_Exists_Flg = gobjBumon.fnc部門_get()
        If Data_Exists_Flg = True Then
            fncGetBumonName = gobjBumon.mudtBUMON(0).mstrNM

            ReDim gobjTaxmf.mudtTAXMF(0)
            gobjTaxmf.mudtTAXMF(0).mintKAISYA = gintIni会社
            gobjTaxmf.mudtTAXMF(0).mintCD = gobjBumon.mudtBUMON(0).mintTAXNO
            If gobjTaxmf.fnc税_get Then
                gobjCommDB.pfcGetSysdate()
                ' Rate 1 applies while ZDATE is 0 or still greater than the system date value, and
                ' rate 2 applies once the system date reaches ZDATE. A ZDATE of 0 therefore always
                ' gives RITU1.
                If gobjTaxmf.mudtTAXMF(0).mintZDATE = 0 Or gobjTaxmf.mudtTAXMF(0).mintZDATE > gobjCommDB.mintSYSDATE Then
                    gdecTax = gobjTaxmf.mudtTAXMF(0).mdecRITU1
                Else
                    gdecTax = gobjTaxmf.mudtTAXMF(0).mdecRITU2
                End If
                gintHasuu = gobjTaxmf.mudtTAXMF(0).mintHASU
            End If
        End If
    End Function

    Private Function fncGetMakerName(ByRef inMaker As Integer) As String

        gobjMaker.mintKaisya = gintIni会社
        gobjMaker.mintCd = inMaker

        gobjMaker.fncMaker_Check()

        fncGetMakerName = gobjMaker.mstrMaker_Name

    End Function
    Private Function fncGetSiireName(ByVal SiireCd As Integer) As String

        gobjSiire.mintKAISYA = gintIni会社
        gobjSiire.mintCD = SiireCd

        gobjSiire.fncSIIRE_Check()

        fncGetSiireName = gobjSiire.mstrSIIRE_Name

    End Function
    ''' <summary>
    ''' Writes into element 0 of mudtEOSCD without resizing it, so that array must already have an
    ''' element. Store and product come from the text boxes through Val, so blank text looks up 0.
    ''' </summary>
    Private Function fncGetEoscdCode(ByVal SiireCd As Integer) As String

        gobjEoscd.mudtEOSCD(0).mintKAISYA = gintIni会社
        gobjEoscd.mudtEOSCD(0).mintTENPO = Val(txt店舗.Text)
        gobjEoscd.mudtEOSCD(0).mlngJAN = Val(txt商品.Text)
        gobjEoscd.mudtEOSCD(0).mintSIIRE = SiireCd

        gobjEoscd.fnc仕入単品CD_get()

        fncGetEoscdCode = CStr(gobjEoscd.mudtEOSCD(0).mlngEOSCD)


    End Function
    Private Function fncGetMixName(ByVal MixmtCd As Integer) As String

        gobjMixmt.mintKAISYA = gintIni会社
        gobjMixmt.mintTENPO = Val(txt店舗.Text)
        gobjMixmt.mintCD = MixmtCd

        gobjMixmt.fncMixmt_Check()

        fncGetMixName = gobjMixmt.mstrMixmt_Name

    End Function
    ''' <summary>
    ''' A SubKey of 0 returns "" without touching gobjSName.
    ''' </summary>
    Private Function fncGetSName(ByVal MainKey As Integer, ByVal SubKey As Integer) As String
        If SubKey = 0 Then Return ""

        gobjSName.mintKaisya = gintIni会社
        gobjSName.mintMain = MainKey
        gobjSName.mlngSub = SubKey

        gobjSName.fncSname_Check()

        fncGetSName = gobjSName.mstrSname_Name

    End Function
    ''' <summary>
    ''' Unlike fncGetSName, the name is returned only when fncSname_Check reports True; otherwise ""
    ''' is returned.
    ''' </summary>
    Private Function FncSname_NM_Get(ByVal intMain As Integer, ByVal lngSub As Long) As String

        FncSname_NM_Get = ""
        With gobjSName
            .mintKaisya = gintIni会社
            .mintMain = intMain
            .mlngSub = lngSub
            If .fncSname_Check() Then FncSname_NM_Get = .mstrSname_Name
        End With

    End Function

    Private Function fncGetTantoName(ByVal lngTanto As Long) As String

        gobjTanto.mintKAISYA = gintIni会社
        gobjTanto.mlngCD = lngTanto

        gobjTanto.fncTANTO_Check()

        fncGetTantoName = gobjTanto.mstrTANTO_Name

    End Function
    ''' <summary>
    ''' Returns three codes in the order TAXNO, TAXNO2, TAXNO_D, and all three stay 0 if the
    ''' department is not found. It resizes gobjBumon.mudtBUMON, so any record fetched earlier by
    ''' fncGetBumonName is replaced.
    ''' </summary>
    Private Function fncGetBumonTaxCode(ByRef inBumon As Integer) As Integer()
        Dim Data_Exists_Flg As Boolean

        Dim ret(2) As Integer
        ReDim gobjBumon.mudtBUMON(0)
        gobjBumon.mudtBUMON(0).mintKAISYA = gintIni会社
        gobjBumon.mudtBUMON(0).mintCD = inBumon

        '部門取得
        Data_Exists_Flg = gobjBumon.fnc部門_get()
        If Data_Exists_Flg = True Then
            ret(0) = gobjBumon.mudtBUMON(0).mintTAXNO
            ret(1) = gobjBumon.mudtBUMON(0).mintTAXNO2
            ret(2) = gobjBumon.mudtBUMON(0).mintTAXNO_D
        End If
        Return ret
    End Function

End Class
