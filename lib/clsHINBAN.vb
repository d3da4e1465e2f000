'******************************************************
'NAME         : clsHINBAN
'NOTE         : 品番マスタ（HINBAN）：キーはクラスの会社・メーカー・品番、値は mudtHINBAN(0)
'               登録日時・変更日時は mobjcommDB.mintSYSDATE / mintSYSDATE_Time
'******************************************************
Imports clsSYOHN

Namespace clsHINBAN

    '■ HINBAN の列番号（mbln有効 の添字）
    Public Enum FLD_HINBAN
        ''' <summary>
        ''' These values are the indexes into mbln有効 that FncFlag_Use reads. The key columns take 1
        ''' to 3, and FncFlag_Use never puts those in an UPDATE.
        ''' </summary>
        KAISYA = 1 : MAKER = 2 : HINBAN = 3 : HINBAN_Nm = 4 : KISETU = 5
        KIKAKCD1 = 6 : KIKAKCD2 = 7 : KIKAKCD3 = 8 : KIKAKCD4 = 9 : KIKAKCD5 = 10 : KIKAKCD6 = 11
        HINKUBN1 = 12 : HINKUBN2 = 13 : UKIN = 14 : GENKA = 15 : PRES = 16 : ITAK = 17 : COLOR = 18 : TEIKA = 19
    End Enum

    Public Class mclsHINBAN
        Inherits clsCommDB.mclsDataBase

        Public Structure Data
            Public mstrHINBAN_Nm As String                  '略称
            Public mintKISETU As Integer
            Public mintKIKAKCD1, mintKIKAKCD2, mintKIKAKCD3, mintKIKAKCD4, mintKIKAKCD5, mintKIKAKCD6 As Integer
            Public mintHINKUBN1, mintHINKUBN2 As Integer
            Public mdecUKIN As Decimal                      '売単価（税込）
            Public mdecGENKA, mdecPRES As Decimal
            Public mintITAK As Integer
            Public mstrCOLOR As String
            Public mdecTEIKA As Decimal
        End Structure

        ''' <summary>
        ''' One element only; both SQL builders read index 0.
        ''' </summary>
        Public mudtHINBAN() As Data = New Data(0) {}
        Public mbln有効(80) As Boolean                 '列ごとの更新フラグ（FLD_HINBAN）

        Public mintKAISYA As Integer
        Public mintMAKER As Integer
        Public mstrHINBAN As String = ""
        Public mintTNMTNO As Integer
        Public mstrPGMID As String = ""

        Public Sub sub品番_Clear_All()
            mudtHINBAN = New Data(0) {}
        End Sub

        Public Function Fnc品番_Check() As Boolean
            ' Only existence is tested; no column value is read back.
            Return FncDataTable_Get("SELECT 1 FROM HINBAN WHERE KAISYA = :P0 AND MAKER = :P1 AND HINBAN = :P2", mintKAISYA, mintMAKER, mstrHINBAN).Rows.Count > 0
        End Function

        '■ 全列を登録（フラグは見ない）
        Public Sub sub品番_Insert_SQL(ByRef strSQL As String)
            SubBind_Clear()
            ' The key, creation stamp, change stamp, terminal and program are appended as
            ' name/value pairs after the Data columns. Data therefore holds non-key columns only.
            ' SETDATE/SETTIME and UDATE/UTIME get the same system date and time on insert.
            strSQL = FncInsert_SQL("HINBAN", mudtHINBAN(0), AddressOf FncBind, Nothing, "KAISYA", mintKAISYA, "MAKER", mintMAKER, "HINBAN", mstrHINBAN,
                                   "SETDATE", mobjcommDB.mintSYSDATE, "SETTIME", mobjcommDB.mintSYSDATE_Time, "UDATE", mobjcommDB.mintSYSDATE,
                                   "UTIME", mobjcommDB.mintSYSDATE_Time, "TNMTNO", mintTNMTNO, "PGMID", mstrPGMID)
        End Sub

        '■ mbln有効 の列と変更日時・端末・ＰＧＭを書く
        Public Sub sub品番_UpDate_SQL(ByRef strSQL As String)
            SubBind_Clear()
            ' Each Data field passes through FncFlag_Use, which maps the column name to FLD_HINBAN
            ' ignoring case. For example, HINBAN_NM maps to 4 and is written only if mbln有効(4) is
            ' set. UDATE, UTIME, TNMTNO and PGMID come as pairs, so they are written on every
            ' update. Every new Data field needs a matching enum member, or Enum.Parse throws.
            strSQL = "UPDATE HINBAN SET " & FncSet_SQL(mudtHINBAN(0), AddressOf FncBind, Function(c) FncFlag_Use(GetType(FLD_HINBAN), mbln有効, c),
                                                       "UDATE", mobjcommDB.mintSYSDATE, "UTIME", mobjcommDB.mintSYSDATE_Time, "TNMTNO", mintTNMTNO, "PGMID", mstrPGMID) &
                     " WHERE " & FncPair_SQL(AddressOf FncBind, " AND ", "KAISYA", mintKAISYA, "MAKER", mintMAKER, "HINBAN", mstrHINBAN)
        End Sub

    End Class

End Namespace
