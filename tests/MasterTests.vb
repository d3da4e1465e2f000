'******************************************************
'NOTE         : マスタクラス：名称・レコード読込、その他名称、税分類、
'               メーカー書込、商品掛率。テスト用の行は会社 95（税分類は会社 1 の 95, 96）
'******************************************************
Public Class MasterTests
    Implements IDisposable

    Private ReadOnly mobjCommDB As clsCommDB.mclsCommDB = FncCommDB()

    '■ The connection and common object, as fncInitDB hands them on.
    Private Function FncOpen(Of T As clsCommDB.mclsDataBase)(ByVal obj As T) As T
        obj.mcnnMate = mobjCommDB.mcnnMate
        obj.mobjcommDB = mobjCommDB
        Return obj
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        mobjCommDB.mcnnMate.Close()
    End Sub

    '■ Code 1 finds strName; code 9 is missing and leaves "" instead of the last name.
    Private Sub SubName_Check(ByVal subKey As Action(Of Integer), ByVal fncCheck As Func(Of Boolean), ByVal fncName As Func(Of String), ByVal strName As String)
        subKey(1)
        Assert.True(fncCheck())
        Assert.Equal(strName, fncName())
        subKey(9)
        Assert.False(fncCheck())
        Assert.Equal("", fncName())
    End Sub

    <Fact>
    Public Sub NameLookups_MissGivesEmptyName_AndStoreTableLeavesOutHeadOffice()
        FncExec("DELETE FROM TENPO WHERE KAISYA = 95; DELETE FROM CLASS WHERE KAISYA = 95; DELETE FROM MAKER WHERE KAISYA = 95;" &
                "DELETE FROM SIIRE WHERE KAISYA = 95; DELETE FROM MIXMT WHERE KAISYA = 95; DELETE FROM TANTO WHERE KAISYA = 95;" &
                "DELETE FROM SNAME WHERE KAISYA = 95 AND MAIN = 8;" &
                "INSERT INTO TENPO VALUES (95, 0, '本社95'), (95, 1, '店95'), (95, 2, '店96'), (95, 100000, '範囲外');" &
                "INSERT INTO CLASS VALUES (95, 1, 'クラス95'); INSERT INTO SIIRE VALUES (95, 1, '仕入先95');" &
                "INSERT INTO MAKER (KAISYA, CD, NM, OYACD) VALUES (95, 1, 'メーカー95', 7);" &
                "INSERT INTO MIXMT VALUES (95, 2, 1, 'ミックス95'); INSERT INTO TANTO VALUES (95, 1, '担当95', 3, 4321);" &
                "INSERT INTO SNAME (KAISYA, MAIN, SUB, NM) VALUES (95, 8, 1, 'カラー95')")

        Dim objTenpo = FncOpen(New clsTENPO.mclsTENPO With {.mintKAISYA = 95})
        SubName_Check(Sub(i) objTenpo.mintCD = i, AddressOf objTenpo.fncTENPO_Check, Function() objTenpo.mstrTENPO_Name, "店95")
        Dim objClass = FncOpen(New clsCLASS.mclsCLASS With {.mintKaisya = 95})
        SubName_Check(Sub(i) objClass.mintCd = i, AddressOf objClass.fncClass_Check, Function() objClass.mstrClass_Name, "クラス95")
        Dim objMaker = FncOpen(New clsMAKER.mclsMAKER With {.mintKaisya = 95})
        SubName_Check(Sub(i) objMaker.mintCd = i, AddressOf objMaker.fncMaker_Check, Function() objMaker.mstrMaker_Name, "メーカー95")
        Dim objSiire = FncOpen(New clsSIIRE.mclsSIIRE With {.mintKAISYA = 95})
        SubName_Check(Sub(i) objSiire.mintCD = i, AddressOf objSiire.fncSIIRE_Check, Function() objSiire.mstrSIIRE_Name, "仕入先95")
        Dim objMixmt = FncOpen(New clsMIXMT.mclsMIXMT With {.mintKAISYA = 95, .mintTENPO = 2})
        SubName_Check(Sub(i) objMixmt.mintCD = i, AddressOf objMixmt.fncMixmt_Check, Function() objMixmt.mstrMixmt_Name, "ミックス95")
        Dim objSName = FncOpen(New clsSNAME.mclsSNAME With {.mintKaisya = 95, .mintMain = 8})
        SubName_Check(Sub(i) objSName.mlngSub = i, AddressOf objSName.fncSname_Check, Function() objSName.mstrSname_Name, "カラー95")
        Dim objTanto = FncOpen(New clsTANTO.mclsTANTO With {.mintKAISYA = 95})
        SubName_Check(Sub(i) objTanto.mlngCD = i, AddressOf objTanto.fncTANTO_Check, Function() objTanto.mstrTANTO_Name, "担当95")
        Assert.Equal((0, 0), (objTanto.mintLevel, objTanto.mintPassWord))
        objTanto.mlngCD = 1
        objTanto.fncTANTO_Check()
        Assert.Equal((3, 4321), (objTanto.mintLevel, objTanto.mintPassWord))

        ' Parent maker: found gives its OYACD, missing gives False and 0.
        objMaker.mintCd = 1
        Assert.True(objMaker.fncMaker_OYACD_Check())
        Assert.Equal(7, objMaker.mintOyaCd)
        objMaker.mintCd = 9
        Assert.False(objMaker.fncMaker_OYACD_Check())
        Assert.Equal(0, objMaker.mintOyaCd)

        ' The start-up store list: stores in range, head office (0) left out.
        Dim dtbTenpo As New DataTable
        objTenpo.FncTENPO_DataTable_Get(dtbTenpo, True, False, 0, 99999)
        Assert.Equal({1, 2}, dtbTenpo.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("TENPO"))))
        objTenpo.FncTENPO_DataTable_Get(dtbTenpo, True, True, 0, 99999)
        Assert.Equal({0, 1, 2}, dtbTenpo.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("TENPO"))))
    End Sub

    <Fact>
    Public Sub RecordLookups_FillElement0_AndAMissKeepsTheKey()
        FncExec("DELETE FROM BUMON WHERE KAISYA = 95; DELETE FROM TAXMF WHERE KAISYA = 95; DELETE FROM SYSTM WHERE KAISYA = 95;" &
                "INSERT INTO BUMON VALUES (95, 1, '部門95', 99, 1, 2, 3);" &
                "INSERT INTO TAXMF VALUES (95, 1, '税95', 20191001, 8, 10, 2); INSERT INTO SYSTM VALUES (95, 1)")

        Dim objBumon = FncOpen(New clsBUMON.mclsBUMON)
        objBumon.sub部門_Clear_All()
        objBumon.mudtBUMON(0).mintKAISYA = 95
        objBumon.mudtBUMON(0).mintCD = 1
        Assert.True(objBumon.fnc部門_get())
        With objBumon.mudtBUMON(0)
            Assert.Equal(("部門95", 99, 1, 2, 3), (.mstrNM, .mintHINKUBN, .mintTAXNO, .mintTAXNO2, .mintTAXNO_D))
        End With
        objBumon.mudtBUMON(0).mintCD = 9
        Assert.False(objBumon.fnc部門_get())
        Assert.Equal((95, 9), (objBumon.mudtBUMON(0).mintKAISYA, objBumon.mudtBUMON(0).mintCD))
        objBumon.sub部門_Clear_All()
        Assert.Equal((1, 0, 0), (objBumon.mudtBUMON.Length, objBumon.mudtBUMON(0).mintKAISYA, objBumon.mudtBUMON(0).mintCD))

        Dim objTaxmf = FncOpen(New clsTAXMF.mclsTAXMF)
        objTaxmf.sub税_Clear_All()
        objTaxmf.mudtTAXMF(0).mintKAISYA = 95
        objTaxmf.mudtTAXMF(0).mintCD = 1
        Assert.True(objTaxmf.fnc税_get())
        With objTaxmf.mudtTAXMF(0)
            Assert.Equal(("税95", 20191001, 8D, 10D, 2), (.mstrNM, .mintZDATE, .mdecRITU1, .mdecRITU2, .mintHASU))
            .mintCD = 9
            Assert.False(objTaxmf.fnc税_get())
            Assert.Equal((95, 9), (.mintKAISYA, .mintCD))
        End With

        Dim objSystem As New clsSYSTM.mclsSYSTM With {.mcnnMate = mobjCommDB.mcnnMate}
        objSystem.subシステム_Clear_All()
        objSystem.mudtSYSTM(0).mintKAISYA = 95
        Assert.True(objSystem.fncシステム_get())
        Assert.Equal(1, objSystem.mudtSYSTM(0).mintMULTI_TAX)
        objSystem.mudtSYSTM(0).mintKAISYA = 96
        Assert.False(objSystem.fncシステム_get())
        Assert.Equal(96, objSystem.mudtSYSTM(0).mintKAISYA)
    End Sub

    <Fact>
    Public Sub SName_SettingsByMainAndSub_KeysStay_AndPriceClassesFillTheTable()
        FncExec("DELETE FROM SNAME WHERE KAISYA = 95 AND MAIN IN (999, 40, 61);" &
                "INSERT INTO SNAME VALUES (95, 999, 40, '設定40', 1, 2), (95, 999, 41, '設定41', 3, 0), (95, 61, 0, '企画95', 0, 0)," &
                " (95, 40, 1, '売価Ａ', 80, 0), (95, 40, 2, '売価Ｂ', 75, 0)")
        Dim objSName = FncOpen(New clsSNAME.mclsSNAME)

        With objSName
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = 95
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 40
            Assert.True(.fncその他名_get())
            Assert.Equal(("設定40", 1D, 2D), (.mudtSNAME(0).mstrNM, .mudtSNAME(0).mdecVALUE1, .mudtSNAME(0).mdecVALUE2))
            ' Only the sub changes between lookups; a miss keeps company, main and sub.
            .mudtSNAME(0).mlngSUB = 41
            Assert.True(.fncその他名_get())
            Assert.Equal(3D, .mudtSNAME(0).mdecVALUE1)
            .mudtSNAME(0).mlngSUB = 42
            Assert.False(.fncその他名_get())
            Assert.Equal((95, 999, 42L), (.mudtSNAME(0).mintKAISYA, .mudtSNAME(0).mintMAIN, .mudtSNAME(0).mlngSUB))
            ' The scalar keys are separate from element 0.
            .mintKaisya = 95 : .mintMain = 61 : .mlngSub = 0
            Assert.True(.fncSname_Check())
            Assert.Equal("企画95", .mstrSname_Name)
            Assert.Equal(999, .mudtSNAME(0).mintMAIN)
        End With

        ' The price-class table as the form builds it (subgdtbSname_40_Set).
        Dim dtb As New DataTable
        dtb.PrimaryKey = {dtb.Columns.Add("SUB", GetType(Integer))}
        dtb.Columns.Add("VALUE1", GetType(Integer))
        dtb.Columns.Add("VALUE2", GetType(Integer))
        objSName.FncSubValue1Value2_Get(dtb, 40)
        Assert.Equal(2, dtb.Rows.Count)
        Assert.Equal(75, dtb.Rows.Find(2)("Value1"))
    End Sub

    <Fact>
    Public Sub TaxInfo_RateSwitchesOnZDATE_AndAMissIsNothing()
        FncExec("DELETE FROM TAXMF WHERE KAISYA = 1 AND CD IN (95, 96);" &
                "INSERT INTO TAXMF VALUES (1, 95, '切替95', 20191001, 8, 10, 1), (1, 96, '固定96', 0, 5, 10, 1)")
        Dim objTaxmf = FncOpen(New clsTAXMF.mclsTAXMF)

        Assert.Equal(8D, objTaxmf.GetTaxInfo(95, 20190930).RITU)
        Dim objInfo As clsTAXMF.TaxInfo = objTaxmf.GetTaxInfo(95, 20191001)
        Assert.Equal((10D, "切替95"), (objInfo.RITU, objInfo.NM))
        Assert.Equal(5D, objTaxmf.GetTaxInfo(96, 20991231).RITU)
        Assert.Null(objTaxmf.GetTaxInfo(97, 20191001))
    End Sub

    <Fact>
    Public Sub Maker_DeleteThenInsert_InATransaction()
        FncExec("DELETE FROM MAKER WHERE KAISYA = 95 AND CD = 700")
        Dim objMaker = FncOpen(New clsMAKER.mclsMAKER)
        Dim strSQL As String = ""
        Dim fncWrite = Function(strNM As String) As Boolean
                           objMaker.subメーカ_Clear_All()
                           With objMaker.mudtMAKER(0)
                               .mintKAISYA = 95 : .mintCD = 700 : .mstrNM = strNM : .mstrKANA = " " : .mintTNMTNO = 3 : .mstrPGMID = "H1210NE"
                           End With
                           objMaker.Subメーカ_削除_SQL(strSQL)
                           If Not objMaker.FncSQL_write_Exec_No(strSQL) Then Return False
                           objMaker.Subメーカ_新規_SQL(strSQL)
                           Return objMaker.FncSQL_write_Exec_No(strSQL)
                       End Function

        ' Rolled back: nothing stays.
        objMaker.mtrnOracle = mobjCommDB.mcnnMate.BeginTransaction()
        Assert.True(fncWrite("取消"))
        objMaker.mtrnOracle.Rollback()
        Assert.Equal(0L, FncScalar("SELECT COUNT(*) FROM MAKER WHERE KAISYA = 95 AND CD = 700"))

        ' A new maker (nothing to delete), then the same maker again: one row with the last name.
        objMaker.mtrnOracle = mobjCommDB.mcnnMate.BeginTransaction()
        Assert.True(fncWrite("新規"))
        Assert.True(fncWrite("O'Brien 食品"))
        ' An insert that clashes fails without a throw, and the transaction goes on.
        objMaker.Subメーカ_新規_SQL(strSQL)
        Assert.False(objMaker.FncSQL_write_Exec_No(strSQL))
        objMaker.mtrnOracle.Commit()
        Dim dtb As DataTable = FncTable("SELECT NM, KANA, OYACD, TNMTNO, PGMID FROM MAKER WHERE KAISYA = 95 AND CD = 700")
        Assert.Equal(1, dtb.Rows.Count)
        Assert.Equal({"O'Brien 食品", " ", "700", "3", "H1210NE"}, dtb.Rows(0).ItemArray.Select(Function(o) o.ToString()))
    End Sub

    <Fact>
    Public Sub Syritu_DeleteAndInsert_RoundTrip_ThroughTheGridTable()
        Const lngMain As Long = 950000000001
        FncExec("DELETE FROM SYRITU WHERE KAISYA = 95; DELETE FROM SNAME WHERE KAISYA = 95 AND MAIN = 40;" &
                "INSERT INTO SNAME VALUES (95, 40, 1, '売価Ａ', 80, 0), (95, 40, 2, '売価Ｂ', 75, 0)")
        Dim objSyritu = FncOpen(New clsSYRITU.mclsSYRITU)
        Dim fncInsert = Function(lngSub As Long, strNM As String, decRitu As Decimal) As Boolean
                            objSyritu.sub商品掛率_Clear_All()
                            objSyritu.mintKaisya = 95 : objSyritu.mlngMain = lngMain : objSyritu.mlngSub = lngSub
                            With objSyritu.mudtSYRITU(0)
                                .mstrNM = strNM : .mdecRITU = decRitu : .mdecUKIN = 1000D : .mdecUKINS = 1100D : .mintTNMTNO = 1 : .mstrPGMID = "H1210NE"
                            End With
                            Return objSyritu.FncSYritu_Insert_Sub(0)
                        End Function

        objSyritu.mtrnOracle = mobjCommDB.mcnnMate.BeginTransaction()
        Assert.True(objSyritu.FncSYritu_Delete_Main())
        Assert.True(fncInsert(1, "売価Ａ", 80D))
        Assert.True(fncInsert(0, "商品名", 0D))
        objSyritu.mtrnOracle.Commit()

        ' One row per price class (SUB 0 left out), zeros where the product has none.
        Dim dtb As DataTable = objSyritu.fncLoadFor(95, lngMain)
        Dim lst = dtb.Rows.Cast(Of DataRow).Select(Function(r) (CLng(r("SUB")), r("NM").ToString(), CDec(r("RITU")), CDec(r("UKIN")), CDec(r("UKINS")))).ToList()
        Assert.Equal({(1L, "売価Ａ", 80D, 1000D, 1100D), (2L, "売価Ｂ", 0D, 0D, 0D)}, lst)

        ' Delete takes the header row as well.
        objSyritu.mtrnOracle = mobjCommDB.mcnnMate.BeginTransaction()
        Assert.True(objSyritu.FncSYritu_Delete_Main())
        objSyritu.mtrnOracle.Commit()
        Assert.Equal(0L, FncScalar("SELECT COUNT(*) FROM SYRITU WHERE KAISYA = 95"))
        Assert.Equal(0D, CDec(objSyritu.fncLoadFor(95, lngMain).Rows(0)("RITU")))
    End Sub

End Class
