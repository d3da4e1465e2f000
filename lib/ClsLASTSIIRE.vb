'******************************************************
'NAME         : ClsLASTSIIRE
'NOTE         : 最終仕入（LASTSIIRE）：店舗・商品ごとに最後の仕入の日付・仕入先・単価
'******************************************************
Imports clsSYOHN

Namespace ClsLASTSIIRE

    ''' <summary>
    ''' Holds one store-and-item last-purchase row in public fields. The caller fills the fields and
    ''' sets the connection and transaction before calling the write.
    ''' </summary>
    Public Class mclsLASTSIIRE
        Inherits clsCommDB.mclsDataBase

        Public mintKAISYA As Integer
        Public mintTENPO As Integer
        Public mlngJAN As Long
        Public mintLDATE As Integer                     '仕入日 YYYYMMDD
        Public mintSIIRE As Integer
        ''' <summary>
        ''' The four amounts go into the DKIN, DKINS, UKIN and UKINS columns in that order, and
        ''' nothing here checks their values.
        ''' </summary>
        Public mdecDKIN, mdecDKINS, mdecUKIN, mdecUKINS As Decimal
        Public mintTNMTNO As Integer
        Public mstrPGMID As String = ""

        '******************************************************
        'NAME         : Fnc最終仕入書込み
        'NOTE         : 店舗・商品の行を削除して書き直す（mtrnOracle の中）
        '******************************************************
        Public Function Fnc最終仕入書込み() As Boolean
            ' The DELETE's bind variables start at :B0. FncSQL_write_Exec_No clears the list again
            ' in its Finally block, so the INSERT's variables also start at :B0.
            SubBind_Clear()
            ' Deleting by key first makes the write replace any existing row. When no row exists,
            ' the delete affects nothing and still succeeds. When the delete fails, the insert is
            ' skipped and False is returned.
            If FncSQL_write_Exec_No("DELETE FROM LASTSIIRE WHERE " & FncPair_SQL(AddressOf FncBind, " AND ", "KAISYA", mintKAISYA, "TENPO", mintTENPO, "JAN", mlngJAN)) = False Then Return False
            Return FncSQL_write_Exec_No(FncInsert_SQL("LASTSIIRE", Nothing, AddressOf FncBind, Nothing, "KAISYA", mintKAISYA, "TENPO", mintTENPO, "JAN", mlngJAN,
                                                      "LDATE", mintLDATE, "SIIRE", mintSIIRE, "DKIN", mdecDKIN, "DKINS", mdecDKINS, "UKIN", mdecUKIN, "UKINS", mdecUKINS,
                                                      "TNMTNO", mintTNMTNO, "PGMID", mstrPGMID))
        End Function

    End Class

End Namespace
