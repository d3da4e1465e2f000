'******************************************************
'NOTE         : 商品側データクラス（発注商品・セット・仕入単品・品番・最終仕入・カタログ・速報商品）
'               各テストは自分の会社コード（611 〜）の行だけを使う
'******************************************************
Imports H1210NE.Tests.ProductTests

Public Class ProductPartsTests

    ''' <summary>
    ''' Flattens a query result into one string: a row's columns joined by ":" and rows joined by
    ''' ",". An empty result gives "", which the delete checks compare against. Rows come in the
    ''' order the query returns them, so checks on more than one row add ORDER BY.
    ''' </summary>
    Private Shared Function FncRows(ByVal strSQL As String) As String
        Return String.Join(",", FncTable(strSQL).Rows.Cast(Of DataRow).Select(Function(r) String.Join(":", r.ItemArray)))
    End Function

    <Fact>
    Public Sub OrderingData_InsertReadsBack_UpdateWritesFlaggedColumns_DeleteUsesTheClassKey()
        ' Clearing company 611 first lets the test run again and keeps it apart from the other
        ' tests' rows.
        FncExec("DELETE FROM SYOHN_H WHERE KAISYA = 611")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim obj As clsSYOHN_H.mclsSYOHN_H = FncNew(Of clsSYOHN_H.mclsSYOHN_H)(objCommDB)
        With obj.mudtSYOHN_H(0)
            .mintKAISYA = 611 : .mintTENPO = 1 : .mlngCD = 4900000000016
            .mintHKUBN = 1 : .mintHATEN = 6 : .mdblHALOT = 24 : .mdblTZAIKO = 48.5 : .mintZHADATE = 20240101 : .mstrHCODE = "GT500"
        End With
        ' The filled row is kept here and compared with what is read back after the insert.
        Dim udtSaved As clsSYOHN_H.mclsSYOHN_H.Data = obj.mudtSYOHN_H(0)
        Assert.True(FncCommit(obj, Function() FncSQL(obj, AddressOf obj.Sub発注商品_新規_SQL)))
        ' After the clear, only the key fields are set, so fnc発注商品_get must fill every other field
        ' from the table; the equality check then shows that insert and read cover the same
        ' fields.
        obj.sub発注商品_Clear_All()
        obj.mudtSYOHN_H(0) = New clsSYOHN_H.mclsSYOHN_H.Data With {.mintKAISYA = 611, .mintTENPO = 1, .mlngCD = 4900000000016}
        Assert.True(obj.fnc発注商品_get())
        Assert.Equal(udtSaved, obj.mudtSYOHN_H(0))

        ' Only HATEN and HATDATE are flagged. HCODE is changed to "X" without a flag, and the
        ' expected row keeps GT500. PGMID is expected to be written without a flag.
        obj.mbln有効(clsSYOHN_H.FLD_SYOHN_H.HATEN) = True
        obj.mbln有効(clsSYOHN_H.FLD_SYOHN_H.HATDATE) = True
        obj.mudtSYOHN_H(0).mintHATEN = 9 : obj.mudtSYOHN_H(0).mintHATDATE = 20241231 : obj.mudtSYOHN_H(0).mstrHCODE = "X" : obj.mudtSYOHN_H(0).mstrPGMID = "H1210NE"
        Assert.True(FncCommit(obj, Function() FncSQL(obj, AddressOf obj.Sub発注商品_変更_SQL)))
        Assert.Equal("9:20241231:20240101:GT500:H1210NE", FncRows("SELECT HATEN, HATDATE, ZHADATE, HCODE, PGMID FROM SYOHN_H WHERE KAISYA = 611"))

        ' The delete builds its WHERE from these class-level key fields, not from the row in
        ' mudtSYOHN_H.
        obj.mintKaisya = 611 : obj.mintTenpo = 1 : obj.mlngCd = 4900000000016
        Assert.True(FncCommit(obj, Function() FncSQL(obj, AddressOf obj.Sub発注商品_削除_SQL_1)))
        ' An empty string means no row is left for the company.
        Assert.Equal("", FncRows("SELECT CD FROM SYOHN_H WHERE KAISYA = 611"))
        ' Each test opens its own connection through FncCommDB and closes it at the end.
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub SetComponents_DeleteAllThenInsert_ReadBackInLineOrder_OrNothing()
        FncExec("DELETE FROM SETMF WHERE KAISYA = 612")
        FncExec("INSERT INTO SETMF (KAISYA, TENPO, CD, GYO, JAN, KOSU) VALUES (612, 1, 2000000000015, 1, 4900000000030, 1), " &
                "(612, 1, 2000000000015, 2, 4900000000030, 1), (612, 1, 2000000000015, 3, 4900000000030, 1)")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim obj As clsSETMF.mclsSETMF = FncNew(Of clsSETMF.mclsSETMF)(objCommDB)
        obj.mintKaisya = 612 : obj.mintTenpo = 1 : obj.mlngCd = 2000000000015
        ' The list order is the write order within the one transaction: the delete-all runs first,
        ' then the two inserts.
        Dim lstWrite As New List(Of Func(Of Boolean)) From {Function() FncSQL(obj, AddressOf obj.Subセット物_削除_SQL_ALL)}
        For Each lngJAN As Long In {4900000000023, 4900000000016}
            ' Each closure reads its own variable when FncCommit later runs it.
            Dim lngJAN_1 As Long = lngJAN
            lstWrite.Add(Function()
                             obj.subセット物_Clear_All()
                             obj.mudtSETMF(0) = New clsSETMF.mclsSETMF.Data With {.mintKAISYA = 612, .mintTENPO = 1, .mlngCD = 2000000000015,
                                 .mintGYO = If(lngJAN_1 = 4900000000016, 1, 2), .mlngJAN = lngJAN_1, .mdecKOSU = 2, .mdecDKINS = 66}
                             Return FncSQL(obj, AddressOf obj.Subセット物_新規_SQL)
                         End Function)
        Next
        Assert.True(FncCommit(obj, lstWrite.ToArray()))

        ' Setting the array to Nothing means the read must build it; the later Null check shows
        ' that a miss leaves it Nothing.
        obj.mudtSETMF = Nothing
        obj.fncセット物_get2()
        Assert.Equal({4900000000016, 4900000000023}, obj.mudtSETMF.Select(Function(d) d.mlngJAN).ToArray())
        Assert.Equal(66D, obj.mudtSETMF(0).mdecDKINS)
        ' A code that has no set lines: fncセット物_get2 returns False and mudtSETMF stays Nothing.
        obj.mlngCd = 4900000000016
        Assert.False(obj.fncセット物_get2())
        Assert.Null(obj.mudtSETMF)
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub EosCodes_ClashLookupFindsTheOtherProduct_CodeOfProduct_NextCode_AndRewrite()
        FncExec("DELETE FROM EOSCD WHERE KAISYA = 613")
        ' Supplier 1 at store 1 owns codes 555 and 556, each on a different product.
        FncExec("INSERT INTO EOSCD (KAISYA, TENPO, SIIRE, EOSCD, JAN) VALUES (613, 1, 1, 555, 4900000000016), (613, 1, 1, 556, 4900000000023)")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim obj As clsEOSCD.mclsEOSCD = FncNew(Of clsEOSCD.mclsEOSCD)(objCommDB)
        ' The lookup goes from EOS code to product: code 555 is expected to resolve to
        ' 4900000000016.
        obj.mudtEOSCD(0) = New clsEOSCD.mclsEOSCD.Data With {.mintKAISYA = 613, .mintTENPO = 1, .mintSIIRE = 1, .mlngEOSCD = 555}
        Assert.True(obj.fnc仕入単品_get())
        Assert.Equal(4900000000016, obj.mudtEOSCD(0).mlngJAN)
        ' Store 2 has no row, so the lookup fails and the JAN stays 0.
        obj.mudtEOSCD(0) = New clsEOSCD.mclsEOSCD.Data With {.mintKAISYA = 613, .mintTENPO = 2, .mintSIIRE = 1, .mlngEOSCD = 555}
        Assert.False(obj.fnc仕入単品_get())
        Assert.Equal(0L, obj.mudtEOSCD(0).mlngJAN)

        ' The lookup goes the other way, from product to code. The code is preset to 9 so the
        ' assert shows it is overwritten with 556.
        obj.mudtEOSCD(0) = New clsEOSCD.mclsEOSCD.Data With {.mintKAISYA = 613, .mintTENPO = 1, .mintSIIRE = 1, .mlngJAN = 4900000000023, .mlngEOSCD = 9}
        obj.fnc仕入単品CD_get()
        Assert.Equal(556L, obj.mudtEOSCD(0).mlngEOSCD)
        ' Supplier 2 has no code for the product, and the expected 0 shows a miss resets the field
        ' instead of keeping 556.
        obj.mudtEOSCD(0).mintSIIRE = 2
        obj.fnc仕入単品CD_get()
        Assert.Equal(0L, obj.mudtEOSCD(0).mlngEOSCD)
        ' The next code is taken from the class-level keys. With 555 and 556 in use, 557 is
        ' expected.
        obj.mintKaisya = 613 : obj.mintTenpo = 1 : obj.mintSiire = 1
        Assert.Equal(557L, obj.FncEOSCD_Auto_Get())

        '商品 4900000000030 の全コードを消し、他の商品のコード 555 を取って付ける
        obj.mlngJAN = 4900000000030
        ' The three steps run in order in one transaction: delete every code of product 030 (the
        ' class-level mlngJAN), delete the row holding code 555, then insert 555 for 030. The
        ' expected result moves 555 to 030 and leaves 556 alone.
        obj.mudtEOSCD(0) = New clsEOSCD.mclsEOSCD.Data With {.mintKAISYA = 613, .mintTENPO = 1, .mintSIIRE = 1, .mlngEOSCD = 555, .mlngJAN = 4900000000030}
        Assert.True(FncCommit(obj, Function() FncSQL(obj, AddressOf obj.Sub仕入単品_削除_商品_SQL), Function() FncSQL(obj, AddressOf obj.Sub仕入単品_削除_SQL),
                              Function() FncSQL(obj, AddressOf obj.Sub仕入単品_新規_SQL)))
        Assert.Equal("555:4900000000030,556:4900000000023", FncRows("SELECT EOSCD, JAN FROM EOSCD WHERE KAISYA = 613 ORDER BY EOSCD"))
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub ItemNumber_InsertWritesAllWithTheDate_UpdateWritesOnlyTheName()
        FncExec("DELETE FROM HINBAN WHERE KAISYA = 614")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim obj As clsHINBAN.mclsHINBAN = FncNew(Of clsHINBAN.mclsHINBAN)(objCommDB)
        ' The existence check reads these class-level keys.
        obj.mintKAISYA = 614 : obj.mintMAKER = 1 : obj.mstrHINBAN = "A-1" : obj.mstrPGMID = "H1210NE"
        Assert.False(obj.Fnc品番_Check)
        ' The insert stamps the date from objCommDB, so SETDATE is expected to be 20240501.
        objCommDB.mintSYSDATE = 20240501 : objCommDB.mintSYSDATE_Time = 123456
        obj.mudtHINBAN(0) = New clsHINBAN.mclsHINBAN.Data With {.mstrHINBAN_Nm = "旧名", .mintKISETU = 3, .mdecUKIN = 110, .mstrCOLOR = "赤"}
        Assert.True(FncCommit(obj, Function() FncSQL(obj, AddressOf obj.sub品番_Insert_SQL)))
        Assert.True(obj.Fnc品番_Check)

        ' Only the name is flagged. The fresh Data has KISETU, UKIN and COLOR empty, yet the
        ' expected row keeps 3, 110.00 and 赤. UDATE takes the new system date while SETDATE keeps
        ' the insert date.
        obj.mbln有効(clsHINBAN.FLD_HINBAN.HINBAN_Nm) = True
        objCommDB.mintSYSDATE = 20240601
        obj.mudtHINBAN(0) = New clsHINBAN.mclsHINBAN.Data With {.mstrHINBAN_Nm = "新名"}
        Assert.True(FncCommit(obj, Function() FncSQL(obj, AddressOf obj.sub品番_UpDate_SQL)))
        Assert.Equal("新名:3:110.00:赤:20240501:20240601:H1210NE", FncRows("SELECT HINBAN_NM, KISETU, UKIN, COLOR, SETDATE, UDATE, PGMID FROM HINBAN WHERE KAISYA = 614"))
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub LastPurchase_KeepsOneRowPerStoreAndProduct_TheLatest()
        FncExec("DELETE FROM LASTSIIRE WHERE KAISYA = 615")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim obj As ClsLASTSIIRE.mclsLASTSIIRE = FncNew(Of ClsLASTSIIRE.mclsLASTSIIRE)(objCommDB)
        obj.mintKAISYA = 615 : obj.mintTENPO = 1 : obj.mlngJAN = 4900000000016
        ' The same store and product are written twice, with supplier 1 and then supplier 2 (dates
        ' 20240101 and 20240102, costs 61 and 62). One row is expected, holding the second write.
        For Each intSiire As Integer In {1, 2}
            obj.mintSIIRE = intSiire : obj.mintLDATE = 20240100 + intSiire : obj.mdecDKIN = 60 + intSiire
            Assert.True(FncCommit(obj, AddressOf obj.Fnc最終仕入書込み))
        Next
        Assert.Equal("2:20240102:62.00", FncRows("SELECT SIIRE, LDATE, DKIN FROM LASTSIIRE WHERE KAISYA = 615"))
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub Catalogue_InsertReadsBack_DeleteRemoves_ClearKeepsTheKey()
        FncExec("DELETE FROM SYCATA WHERE KAISYA = 616")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim obj As clsSYCATA.mclsSYCATA = FncNew(Of clsSYCATA.mclsSYCATA)(objCommDB)
        obj.mintKAISYA = 616 : obj.mlngJAN = 4900000000016
        ' Clearing sets every name field; NM5 is left as cleared and is expected to read back as
        ' "".
        obj.subSYCATA_Clear_All()
        obj.mudtSYCATA(0).mstrNM1 = "P-12" : obj.mudtSYCATA(0).mstrNM10 = "P-99"
        ' Delete runs before insert in the same transaction, so an existing row for the key does
        ' not block the insert.
        Assert.True(FncCommit(obj, AddressOf obj.FncSYCATA_Delete, AddressOf obj.fncSYCATA_Insert))
        ' The read after this clear still finds the row, which shows the clear keeps mintKAISYA
        ' and mlngJAN.
        obj.subSYCATA_Clear_All()
        Assert.True(obj.fncSYCATA_Read)
        Assert.Equal("P-12/P-99/", obj.mudtSYCATA(0).mstrNM1 & "/" & obj.mudtSYCATA(0).mstrNM10 & "/" & obj.mudtSYCATA(0).mstrNM5)
        Assert.True(FncCommit(obj, AddressOf obj.FncSYCATA_Delete))
        Assert.False(obj.fncSYCATA_Read)
        objCommDB.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub QuickReport_InsertsMissingStores_UpdatesWithoutTouchingStock_DeletesAll()
        FncExec("DELETE FROM BSYOHN WHERE KAISYA = 617")
        ' Only store 0 is seeded, and it has stock 5.
        FncExec("INSERT INTO BSYOHN (KAISYA, TENPO, CD, NM, ZKOSU) VALUES (617, 0, 4900000000016, '旧名', 5)")
        Dim objCommDB As clsCommDB.mclsCommDB = FncCommDB()
        Dim obj As clsBSYOHN.mclsBSYOHN = FncNew(Of clsBSYOHN.mclsBSYOHN)(objCommDB)
        obj.mintKAISYA = 617 : obj.mlngCD = 4900000000016 : obj.mlngTANTONO = 7 : obj.mstrPGMID = "H1210NE"
        ' Index 0 of the array is not used. Stores sit at indexes 1 and 2, matching gintTenpo_Max
        ' = 2.
        obj.gudtTenpo = New clsBSYOHN.mclsBSYOHN.TENPO(2) {}
        obj.gintTenpo_Max = 2
        ' Index i holds store code i - 1. The check reads mintTENPO, so it is set before each
        ' call; only store 0 is expected to exist.
        For i As Integer = 1 To 2
            obj.mintTENPO = i - 1
            obj.gudtTenpo(i).intT_CD = i - 1
            obj.gudtTenpo(i).bln商品Get = obj.FncBSYOHN_Check_Org()
        Next
        Assert.Equal({True, False}, {obj.gudtTenpo(1).bln商品Get, obj.gudtTenpo(2).bln商品Get})
        obj.subBSYOHN_Clear_All()
        obj.mudtBSYOHN(0).mstrNM = "新名"
        ' The update rewrites store 0 and keeps its ZKOSU of 5. It inserts store 1 with ZKOSU 0.
        ' Both rows get the new name and TANTONO 7.
        Assert.True(FncCommit(obj, AddressOf obj.Fnc変更処理))
        Assert.Equal("0:新名:5.00:7,1:新名:0.00:7", FncRows("SELECT TENPO, NM, ZKOSU, TANTONO FROM BSYOHN WHERE KAISYA = 617 ORDER BY TENPO"))
        ' Store 1 is marked as existing now, because it was inserted above. The assert expects the
        ' delete to remove both rows.
        obj.gudtTenpo(2).bln商品Get = True
        Assert.True(FncCommit(obj, AddressOf obj.Fnc削除処理))
        Assert.Equal("", FncRows("SELECT TENPO FROM BSYOHN WHERE KAISYA = 617"))
        objCommDB.mcnnMate.Close()
    End Sub

End Class
