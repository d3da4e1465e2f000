'******************************************************
'NOTE         : 商品側データクラス（SYOHN とその送信・履歴・コピー・親原価・自動採番）
'               各テストは自分の会社コード（601 〜）の行だけを使う
'******************************************************
Public Class ProductTests

    ''' <summary>
    ''' Matches the SQL build methods, which fill the ByRef string.
    ''' </summary>
    Public Delegate Sub SubSQL(ByRef strSQL As String)

    '■ データクラスを画面と同じように接続につなぐ
    Public Shared Function FncNew(Of T As {clsCommDB.mclsDataBase, New})(ByVal objCommDB As clsCommDB.mclsCommDB) As T
        ' New T needs the parameterless constructor that the constraint demands. Callers that
        ' write set mtrnOracle later, as FncCommit does.
        Dim obj As New T
        obj.mcnnMate = objCommDB.mcnnMate
        obj.mobjcommDB = objCommDB
        Return obj
    End Function

    '■ 画面と同じく SQL を作って書く
    Public Shared Function FncSQL(ByVal obj As clsCommDB.mclsDataBase, ByVal subBuild As SubSQL) As Boolean
        Dim strSQL As String = ""
        subBuild(strSQL)
        ' Runs the text that the build method put into strSQL.
        Return obj.FncSQL_write_Exec_No(strSQL)
    End Function

    '■ 一つのトランザクションで順に書いてコミットする（全部 True か）
    Public Shared Function FncCommit(ByVal obj As clsCommDB.mclsDataBase, ByVal ParamArray fncWrite() As Func(Of Boolean)) As Boolean
        obj.mtrnOracle = obj.mcnnMate.BeginTransaction()
        ' All stops at the first writer that returns False, so later writers are not called. The
        ' transaction is committed either way, and the return value says whether every writer
        ' returned True.
        Dim blnRtn As Boolean = fncWrite.All(Function(f) f())
        obj.mtrnOracle.Commit()
        Return blnRtn
    End Function

    ''' <summary>
    ''' The key is set both at class level and on row 0, so SQL built from either source addresses
    ''' the same product.
    ''' </summary>
    Private Shared Function FncSyohn(ByVal objCommDB As clsCommDB.mclsCommDB, ByVal intKaisya As Integer, ByVal intTenpo As Integer, ByVal lngCd As Long) As clsSYOHN.mclsSYOHN
        Dim obj As clsSYOHN.mclsSYOHN = FncNew(Of clsSYOHN.mclsSYOHN)(objCommDB)
        obj.mintKaisya = intKaisya
        obj.mintTenpo = intTenpo
        obj.mlngCd = lngCd
        obj.mudtSYOHN(0).mintKAISYA = intKaisya
        obj.mudtSYOHN(0).mintTENPO = intTenpo
        obj.mudtSYOHN(0).mlngCD = lngCd
        Return obj
    End Function

    <Fact>
    Public Sub Update_WritesOnlyFlaggedColumnsAndAlwaysDeleteDate_AndLeavesHukinWhenTheColumnsAreOff()
        FncExec("DELETE FROM SYOHN WHERE KAISYA = 602")
        FncExec("INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, KANA, DKIN, HUKIN1) VALUES (602, 1, 4900000000023, '旧名', '旧カナ', 10, 7)")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim obj As clsSYOHN.mclsSYOHN = FncSyohn(objCommDB, 602, 1, 4900000000023)
        With obj.mudtSYOHN(0)
            .mstrNM = "新名"
            .mstrKANA = "新カナ"
            .mdecDKIN = 20
            .mdecHUkin1 = 99
            .mintDELDATE = 20250101
            .mstrPGMID = "H1210NE"
        End With
        ' Only NM and HUKIN1 are flagged. KANA and DKIN are changed but are expected to keep 旧カナ
        ' and 10. HUKIN1 is flagged but is still expected to stay 7. DELDATE and PGMID are
        ' expected to be written without a flag.
        obj.mbln有効(clsSYOHN.FLD_SYOHN.NM) = True
        obj.mbln有効(clsSYOHN.FLD_SYOHN.HUKIN1) = True
        Assert.True(FncCommit(obj, Function() FncSQL(obj, AddressOf obj.subSYOHN_UpDate_SQL)))

        Dim dtr As DataRow = FncTable("SELECT NM, KANA, DKIN, HUKIN1, DELDATE, PGMID FROM SYOHN WHERE KAISYA = 602").Rows(0)
        Assert.Equal({"新名", "旧カナ", "10.00", "7.00", "20250101", "H1210NE"}, dtr.ItemArray.Select(Function(o) o.ToString()).ToArray())
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub DeleteThenInsert_ReplacesAnExistingRow()
        FncExec("DELETE FROM SYOHN WHERE KAISYA = 603")
        FncExec("INSERT INTO SYOHN (KAISYA, TENPO, CD, NM) VALUES (603, 2, 4900000000030, '店２')")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim obj As clsSYOHN.mclsSYOHN = FncSyohn(objCommDB, 603, 2, 4900000000030)
        obj.mudtSYOHN(0).mstrNM = "新規"
        ' The delete runs first so the insert can reuse the key of the seeded row.
        Assert.True(FncCommit(obj, Function() FncSQL(obj, AddressOf obj.subSYOHN_Delete_SQL), Function() FncSQL(obj, AddressOf obj.subSYOHN_Insert_SQL)))
        Assert.Equal("新規", FncScalar("SELECT NM FROM SYOHN WHERE KAISYA = 603"))
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub StoreCopy_MakesTheOtherStoresRow_WithStockAndStoreDatesZeroed()
        FncExec("DELETE FROM SYOHN WHERE KAISYA = 605")
        FncExec("INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, DKIN, ZKOSU, UDATE, SSDATE, ESDATE, SETDATE) " &
                "VALUES (605, 1, 4900000000016, 'コピー元', 50, 5, 20240102, 20240103, 20240104, 20240101)")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        ' The target is store 2 and mintTenpo_S names the source store 1. Deleting the target
        ' first lets the copy insert. NM, DKIN and SETDATE are expected to be copied; ZKOSU,
        ' UDATE, SSDATE and ESDATE are expected to be 0; the source keeps stock 5.
        Dim obj As clsSYOHN.mclsSYOHN = FncSyohn(objCommDB, 605, 2, 4900000000016)
        obj.mintTenpo_S = 1
        Assert.True(FncCommit(obj, Function() FncSQL(obj, AddressOf obj.subSYOHN_Delete_SQL), Function() FncSQL(obj, AddressOf obj.sub店間コピー_SQL)))

        Dim dtr As DataRow = FncTable("SELECT NM, DKIN, ZKOSU, UDATE, SSDATE, ESDATE, SETDATE FROM SYOHN WHERE KAISYA = 605 AND TENPO = 2").Rows(0)
        Assert.Equal({"コピー元", "50.00", "0.00", "0", "0", "0", "20240101"}, dtr.ItemArray.Select(Function(o) o.ToString()).ToArray())
        Assert.Equal(5D, CDec(FncScalar("SELECT ZKOSU FROM SYOHN WHERE KAISYA = 605 AND TENPO = 1")))
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub SetRecosting_UpdatesTheComponentInItsStoresSets_AndAddsTheDifferenceToTheParent()
        FncExec("DELETE FROM SYOHN WHERE KAISYA = 606")
        FncExec("DELETE FROM SETMF WHERE KAISYA = 606")
        FncExec("INSERT INTO SYOHN (KAISYA, TENPO, CD, DKIN, DKINS) VALUES (606, 1, 2000000000015, 300, 330)")
        FncExec("INSERT INTO SETMF (KAISYA, TENPO, CD, GYO, JAN, KOSU, DKIN, DKINS) VALUES " &
                "(606, 1, 2000000000015, 1, 4900000000016, 1, 60, 66), (606, 1, 2000000000015, 2, 4900000000023, 2, 120, 132), " &
                "(606, 2, 2000000000015, 1, 4900000000016, 3, 60, 66)")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim objSetmf As clsSETMF.mclsSETMF = FncNew(Of clsSETMF.mclsSETMF)(objCommDB)
        objSetmf.mintKaisya = 606
        Dim dtb As New DataTable
        ' The key is store, set code and line, one row per set line.
        dtb.PrimaryKey = {dtb.Columns.Add("TENPO", GetType(Integer)), dtb.Columns.Add("SYOHN", GetType(Long)), dtb.Columns.Add("GYO", GetType(Integer))}
        dtb.Columns.Add("KOSU", GetType(Integer))
        dtb.Columns.Add("SA", GetType(Decimal))
        ' Expected to list each set line that holds 4900000000016: store 1 with quantity 1 and
        ' store 2 with quantity 3.
        objSetmf.SubJAN_SetMF_Get(dtb, 4900000000016)
        Assert.Equal("1:2000000000015:1:1,2:2000000000015:1:3", String.Join(",", dtb.Select("", "TENPO").Select(Function(r) String.Join(":", r("TENPO"), r("SYOHN"), r("GYO"), r("KOSU")))))

        Dim objSyohn As clsSYOHN.mclsSYOHN = FncSyohn(objCommDB, 606, 1, 2000000000015)
        ' Both objects write in one transaction, committed once.
        objSyohn.mtrnOracle = objCommDB.mcnnMate.BeginTransaction()
        objSetmf.mtrnOracle = objSyohn.mtrnOracle
        ' Only the store-1 line of 016 is expected to become 70/77; the store-2 line stays 60/66.
        Assert.True(objSetmf.FncSETMF_DKIN_UPdate(1, 4900000000016, 70, 77))
        ' The parent cost gets the passed difference: 300 + 10 = 310 and 330 + 11 = 341.
        Assert.True(objSyohn.Fnc親原価_Update(10, 11))
        objSyohn.mtrnOracle.Commit()
        Assert.Equal("310.00/341.00", FncScalar("SELECT DKIN || '/' || DKINS FROM SYOHN WHERE KAISYA = 606"))
        Assert.Equal("70.00/77.00,120.00/132.00,60.00/66.00", String.Join(",", FncTable("SELECT DKIN || '/' || DKINS FROM SETMF WHERE KAISYA = 606 ORDER BY TENPO, GYO").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub History_IsWrittenForAModeAndNotFor0_AndSendFileRecordsTheType()
        FncExec("DELETE FROM SYOHN WHERE KAISYA = 607")
        FncExec("DELETE FROM SYOHNPR WHERE KAISYA = 607")
        FncExec("DELETE FROM SSYOHN WHERE KAISYA = 607")
        FncExec("INSERT INTO SYOHN (KAISYA, TENPO, CD, NM, HUKIN1) VALUES (607, 1, 4900000000016, '履歴', 8)")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim obj As clsSYOHN.mclsSYOHN = FncSyohn(objCommDB, 607, 1, 4900000000016)
        ' These values are expected to be copied into the history row as PRTNMTNO, PRTANTO and
        ' PRPGMID.
        obj.mblnSYOHNPR_Hukin_Chk = True
        obj.mintSyohnPR_TNMTNO = 5
        obj.mlngSyohnPR_TANTO = 123
        obj.mstrSyohnPR_PGMID = "H1210NE"
        ' Mode 0 writes nothing; modes 1 to 4 take one path.
        For Each intMode As Integer In {0, 1}
            obj.mintSyohnPR_Mode = intMode
            Assert.True(FncCommit(obj, Function() obj.Fnc商品変更履歴_処理(0)))
        Next
        ' The send row is expected to record 3 as SKUBN.
        Assert.True(FncCommit(obj, Function() obj.Fnc送信商品ファイル処理(3)))

        ' One history row is expected, with mode 1; mode 0 adds none.
        Assert.Equal("1:5:123:H1210NE:履歴:8.00", String.Join(",", FncTable("SELECT PRMODE, PRTNMTNO, PRTANTO, PRPGMID, NM, HUKIN1 FROM SYOHNPR WHERE KAISYA = 607").Rows.Cast(Of DataRow).Select(Function(r) String.Join(":", r.ItemArray))))
        Assert.Equal(Format(Now, "yyyyMMdd"), FncScalar("SELECT MIN(PRDATE) FROM SYOHNPR WHERE KAISYA = 607").ToString())
        Assert.Equal("3:履歴", String.Join(",", FncTable("SELECT SKUBN, NM FROM SSYOHN WHERE KAISYA = 607").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString() & ":" & r(1).ToString())))
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub AutoCode_IsTheNextFreeOne_WithTheJanHeadAndCheckDigit()
        FncExec("DELETE FROM SYOHN WHERE KAISYA IN (608, 609)")
        FncExec("INSERT INTO SYOHN (KAISYA, TENPO, CD) VALUES (608, 1, 4900000000016)")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim obj As clsSYOHN.mclsSYOHN = FncSyohn(objCommDB, 608, 1, 0)
        ' With 4900000000016 in use under company 608, mode 0 is expected to give 4900000000017.
        Assert.Equal(4900000000017, obj.FncAuto_JAN_Get(0))
        obj.mintKaisya = 609
        ' Company 609 has no products, and mode 1 is expected to give 2000000000015.
        Assert.Equal(2000000000015, obj.FncAuto_JAN_Get(1))
        objCommDB.mcnnMate.Close()
    End Sub

End Class
