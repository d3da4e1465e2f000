'******************************************************
'NAME         : clsEOSCD
'NOTE         : 仕入単品コード（EOSCD）：店舗・仕入先ごとのＥＯＳコードと商品（JAN）
'               読込・１件削除・登録は mudtEOSCD(0)、商品の全削除・自動採番はクラスのキー
'******************************************************
Imports clsSYOHN

Namespace clsEOSCD

    ''' <summary>
    ''' Element 0 of mudtEOSCD is used for reading, for deleting one code and for inserting.
    ''' mintKaisya, mintTenpo, mintSiire and mlngJAN are used by the auto-number and the per-product
    ''' delete. The two sets are independent, so each must be filled for its own calls.
    ''' </summary>
    Public Class mclsEOSCD
        Inherits clsCommDB.mclsDataBase

        Public Structure Data
            Public mintKAISYA, mintTENPO, mintSIIRE As Integer
            Public mlngEOSCD, mlngJAN As Long
            Public mintTNMTNO As Integer
            Public mstrPGMID As String
        End Structure

        ''' <summary>
        ''' Always holds one element. Every method here touches only index 0, and clearing replaces
        ''' the array rather than emptying it.
        ''' </summary>
        Public mudtEOSCD() As Data = New Data(0) {}
        Public mbln有効(10) As Boolean

        Public mintKaisya As Integer
        Public mintTenpo As Integer
        Public mintSiire As Integer
        Public mlngJAN As Long

        Public Sub sub仕入単品_Clear_All()
            mudtEOSCD = New Data(0) {}
        End Sub

        '■ mudtEOSCD(0) の会社・店舗・仕入先・ＥＯＳコードを使う商品を mudtEOSCD(0).mlngJAN に
        Public Function fnc仕入単品_get() As Boolean
            With mudtEOSCD(0)
                ' FncData_Read copies only the first row into element 0. With no row the element
                ' keeps its key and its old JAN, and False is returned.
                Return FncData_Read(FncDataTable_Get("SELECT * FROM EOSCD WHERE KAISYA = :P0 AND TENPO = :P1 AND SIIRE = :P2 AND EOSCD = :P3", .mintKAISYA, .mintTENPO, .mintSIIRE, .mlngEOSCD), mudtEOSCD(0))
            End With
        End Function

        '■ mudtEOSCD(0) の商品・仕入先のＥＯＳコードを mudtEOSCD(0).mlngEOSCD に（なければ 0）
        Public Function fnc仕入単品CD_get() As Boolean
            With mudtEOSCD(0)
                ' Cleared first because FncData_Read leaves the element untouched on a miss. When
                ' several codes exist for the product and supplier, ORDER BY EOSCD makes the
                ' lowest one the code kept.
                .mlngEOSCD = 0
                Return FncData_Read(FncDataTable_Get("SELECT * FROM EOSCD WHERE KAISYA = :P0 AND TENPO = :P1 AND JAN = :P2 AND SIIRE = :P3 ORDER BY EOSCD", .mintKAISYA, .mintTENPO, .mlngJAN, .mintSIIRE), mudtEOSCD(0))
            End With
        End Function

        '■ 会社・店舗・仕入先（クラス）の次のＥＯＳコード
        Public Function FncEOSCD_Auto_Get() As Long
            ' COALESCE gives 0 for an empty group, so the first code is 1. For example, with codes
            ' 3 and 7 present the result is 8. Gaps below the maximum are not reused.
            Return CLng(FncDataTable_Get("SELECT COALESCE(MAX(EOSCD), 0) + 1 FROM EOSCD WHERE KAISYA = :P0 AND TENPO = :P1 AND SIIRE = :P2", mintKaisya, mintTenpo, mintSiire).Rows(0)(0))
        End Function

        '■ 店舗 mintTenpo の商品 mlngJAN の全コードを削除
        Public Sub Sub仕入単品_削除_商品_SQL(ByRef strSQL As String)
            SubBind_Clear()
            ' The supplier is not in the condition, so the JAN's codes for every supplier in this
            ' shop go.
            strSQL = "DELETE FROM EOSCD WHERE " & FncPair_SQL(AddressOf FncBind, " AND ", "KAISYA", mintKaisya, "TENPO", mintTenpo, "JAN", mlngJAN)
        End Sub

        '■ mudtEOSCD(0) のコードを（他の商品が使っていても）削除
        Public Sub Sub仕入単品_削除_SQL(ByRef strSQL As String)
            SubBind_Clear()
            With mudtEOSCD(0)
                strSQL = "DELETE FROM EOSCD WHERE " & FncPair_SQL(AddressOf FncBind, " AND ", "KAISYA", .mintKAISYA, "TENPO", .mintTENPO, "SIIRE", .mintSIIRE, "EOSCD", .mlngEOSCD)
            End With
        End Sub

        Public Sub Sub仕入単品_新規_SQL(ByRef strSQL As String)
            SubBind_Clear()
            ' A Nothing filter means every Data field becomes a column, TNMTNO and PGMID included,
            ' so they must be filled in element 0 first.
            strSQL = FncInsert_SQL("EOSCD", mudtEOSCD(0), AddressOf FncBind, Nothing)
        End Sub

    End Class

End Namespace
