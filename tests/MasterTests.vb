'******************************************************
'NOTE         : マスタクラス：親メーカー・レコード読込、その他名称、税分類
'               テスト用の行は会社 95（税分類は会社 1 の 95, 96）
'******************************************************
Public Class MasterTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test and disposes it afterwards, so each test opens and
    ''' then closes its own connection.
    ''' </summary>
    Private ReadOnly mobjCommDB As clsCommDB.mclsCommDB = FncCommDB()

    '■ The connection and common object, as fncInitDB hands them on.
    Private Function FncOpen(Of T As clsCommDB.mclsDataBase)(ByVal obj As T) As T
        ' T is returned as given, so callers keep the concrete class with its lookup methods.
        obj.mcnnMate = mobjCommDB.mcnnMate
        obj.mobjcommDB = mobjCommDB
        Return obj
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        mobjCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub MakerParent_AFoundMakerGivesItsOYACD()
        ' Company 95's maker rows are recreated in one batch, so the lookup sees only this row.
        FncExec("DELETE FROM MAKER WHERE KAISYA = 95; INSERT INTO MAKER (KAISYA, CD, NM, OYACD) VALUES (95, 1, 'メーカー95', 7)")
        Dim objMaker = FncOpen(New clsMAKER.mclsMAKER With {.mintKaisya = 95, .mintCd = 1})
        Assert.True(objMaker.fncMaker_OYACD_Check())
        Assert.Equal(7, objMaker.mintOyaCd)
    End Sub

    <Fact>
    Public Sub RecordLookups_FillElement0_AndAMissKeepsTheKey()
        ' The positional VALUES lists follow each table's column order. The tuples asserted below
        ' are read back in that same order.
        FncExec("DELETE FROM BUMON WHERE KAISYA = 95; DELETE FROM TAXMF WHERE KAISYA = 95; DELETE FROM SYSTM WHERE KAISYA = 95;" &
                "INSERT INTO BUMON VALUES (95, 1, '部門95', 99, 1, 2, 3);" &
                "INSERT INTO TAXMF VALUES (95, 1, '税95', 20191001, 8, 10, 2); INSERT INTO SYSTM VALUES (95, 1)")

        Dim objBumon = FncOpen(New clsBUMON.mclsBUMON)
        ' The record is cleared first, and only the key fields of element 0 are set before the
        ' lookup.
        objBumon.sub部門_Clear_All()
        objBumon.mudtBUMON(0).mintKAISYA = 95
        objBumon.mudtBUMON(0).mintCD = 1
        Assert.True(objBumon.fnc部門_get())
        With objBumon.mudtBUMON(0)
            Assert.Equal(("部門95", 99, 1, 2, 3), (.mstrNM, .mintHINKUBN, .mintTAXNO, .mintTAXNO2, .mintTAXNO_D))
        End With
        objBumon.mudtBUMON(0).mintCD = 9
        Assert.False(objBumon.fnc部門_get())
        ' On a miss the method returns False, and company and code keep the values asked for
        ' rather than being cleared.
        Assert.Equal((95, 9), (objBumon.mudtBUMON(0).mintKAISYA, objBumon.mudtBUMON(0).mintCD))

        Dim objTaxmf = FncOpen(New clsTAXMF.mclsTAXMF)
        objTaxmf.sub税_Clear_All()
        objTaxmf.mudtTAXMF(0).mintKAISYA = 95
        objTaxmf.mudtTAXMF(0).mintCD = 1
        Assert.True(objTaxmf.fnc税_get())
        With objTaxmf.mudtTAXMF(0)
            Assert.Equal(("税95", 20191001, 8D, 10D, 2), (.mstrNM, .mintZDATE, .mdecRITU1, .mdecRITU2, .mintHASU))
            ' Only the code changes on the same element that was just filled.
            .mintCD = 9
            Assert.False(objTaxmf.fnc税_get())
            Assert.Equal((95, 9), (.mintKAISYA, .mintCD))
        End With

        ' SYSTM is given only the connection, not the common object.
        Dim objSystem As New clsSYSTM.mclsSYSTM With {.mcnnMate = mobjCommDB.mcnnMate}
        objSystem.subシステム_Clear_All()
        objSystem.mudtSYSTM(0).mintKAISYA = 95
        Assert.True(objSystem.fncシステム_get())
        Assert.Equal(1, objSystem.mudtSYSTM(0).mintMULTI_TAX)
        objSystem.mudtSYSTM(0).mintKAISYA = 96
        ' Company 96 has no SYSTM row, so the lookup fails and the key stays 96.
        Assert.False(objSystem.fncシステム_get())
        Assert.Equal(96, objSystem.mudtSYSTM(0).mintKAISYA)
    End Sub

    <Fact>
    Public Sub SName_SettingsByMainAndSub_KeysStay_AndPriceClassesFillTheTable()
        ' The seeded rows are two settings under main 999, a main-61 name, and two price classes
        ' under main 40 that the table fill reads.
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
            ' The scalar lookup leaves element 0 untouched: its main is still 999 from the element
            ' lookups above.
            Assert.Equal(999, .mudtSNAME(0).mintMAIN)
        End With

        ' The price-class table as the form builds it (subgdtbSname_40_Set).
        Dim dtb As New DataTable
        ' Columns.Add returns the new column, which becomes the primary key, so Rows.Find(2) can
        ' look up SUB 2.
        dtb.PrimaryKey = {dtb.Columns.Add("SUB", GetType(Integer))}
        dtb.Columns.Add("VALUE1", GetType(Integer))
        dtb.Columns.Add("VALUE2", GetType(Integer))
        objSName.FncSubValue1Value2_Get(dtb, 40)
        Assert.Equal(2, dtb.Rows.Count)
        ' DataTable column names match without regard to case, so "Value1" finds VALUE1. 75 is SUB
        ' 2's seeded VALUE1.
        Assert.Equal(75, dtb.Rows.Find(2)("Value1"))
    End Sub

    <Fact>
    Public Sub TaxInfo_RateSwitchesOnZDATE_AndAMissIsNothing()
        ' Code 95 switches from RITU1 8 to RITU2 10 on ZDATE 20191001. Code 96 has ZDATE 0.
        FncExec("DELETE FROM TAXMF WHERE KAISYA = 1 AND CD IN (95, 96);" &
                "INSERT INTO TAXMF VALUES (1, 95, '切替95', 20191001, 8, 10, 1), (1, 96, '固定96', 0, 5, 10, 1)")
        Dim objTaxmf = FncOpen(New clsTAXMF.mclsTAXMF)

        ' 20190930 is the day before the switch, so the old rate 8 applies.
        Assert.Equal(8D, objTaxmf.GetTaxInfo(95, 20190930).RITU)
        Dim objInfo As clsTAXMF.TaxInfo = objTaxmf.GetTaxInfo(95, 20191001)
        Assert.Equal((10D, "切替95"), (objInfo.RITU, objInfo.NM))
        ' With ZDATE 0, even a far later date gives RITU1 5.
        Assert.Equal(5D, objTaxmf.GetTaxInfo(96, 20991231).RITU)
        ' Code 97 has no TAXMF row, and GetTaxInfo returns Nothing.
        Assert.Null(objTaxmf.GetTaxInfo(97, 20191001))
    End Sub

End Class
