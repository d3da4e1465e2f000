'******************************************************
'NAME         : clsSYRITU
'NOTE         : 商品掛率（売価％）マスタ（SYRITU：会社・MAIN 商品コード・SUB 売価区分）
'               SUB 0 は見出し行（商品名）。売価区分はその他名称 MAIN 40
'******************************************************
Namespace clsSYRITU

    Public Class mclsSYRITU
        Inherits cls共通.mclsMASTER

        Public Structure Data
            Public mstrNM As String
            Public mdecRITU As Decimal          '掛率
            Public mdecUKIN As Decimal          '売単価（税抜）
            Public mdecUKINS As Decimal         '売単価（税込）
            Public mintTNMTNO As Integer
            Public mstrPGMID As String
        End Structure

        Public mintKaisya As Integer
        Public mlngMain As Long
        Public mlngSub As Long
        ''' <summary>
        ''' Only element 0 is read, by the insert; each insert writes one SUB row, so several rows
        ''' need several calls with mlngSub and element 0 changed between them.
        ''' </summary>
        Public mudtSYRITU() As Data = New Data(0) {}

        Public Sub sub商品掛率_Clear_All()
            mudtSYRITU = New Data(0) {}
        End Sub

        '■ 商品（mintKaisya, mlngMain）の行をすべて削除（見出し行も）
        Public Function FncSYritu_Delete_Main() As Boolean
            SubBind_Clear()
            Return FncSQL_write_Exec_No("DELETE FROM SYRITU WHERE KAISYA = " & FncBind(mintKaisya) & " AND MAIN = " & FncBind(mlngMain))
        End Function

        '■ キー（mintKaisya, mlngMain, mlngSub）と mudtSYRITU(0) の１行を登録
        '  intTaxKBNo：削除区分（1:商品削除時）。YMD は登録日
        Public Function FncSYritu_Insert_Sub(ByVal intTaxKBNo As Integer) As Boolean
            ' Bind values restart here and are then added in column order, so the VALUES list must
            ' keep the same order as the column list.
            SubBind_Clear()
            With mudtSYRITU(0)
                ' DELKBN takes intTaxKBNo, and YMD is made by the database from LOCALTIMESTAMP as
                ' eight characters YYYYMMDD, so it follows the server clock, not the client's.
                Return FncSQL_write_Exec_No("INSERT INTO SYRITU (KAISYA, MAIN, SUB, NM, RITU, UKIN, UKINS, DELKBN, YMD, TNMTNO, PGMID) VALUES (" &
                                            FncBind(mintKaisya) & ", " & FncBind(mlngMain) & ", " & FncBind(mlngSub) & ", " & FncBind(.mstrNM) & ", " &
                                            FncBind(.mdecRITU) & ", " & FncBind(.mdecUKIN) & ", " & FncBind(.mdecUKINS) & ", " & FncBind(intTaxKBNo) &
                                            ", TO_CHAR(LOCALTIMESTAMP, 'YYYYMMDD'), " & FncBind(.mintTNMTNO) & ", " & FncBind(.mstrPGMID) & ")")
            End With
        End Function

        '******************************************************
        'NAME         : fncLoadFor
        'NOTE         : 売価区分（その他名称 MAIN 40、SUB 1 以上）ごとに１行、商品の
        '               SYRITU の値（なければ 0）：列 SUB, NM, RITU, UKIN, UKINS
        '******************************************************
        Public Function fncLoadFor(ByVal intKaisya As Integer, ByVal lngMain As Long) As DataTable
            ' SNAME drives the join and the product key sits in the ON clause, so a kubun with no
            ' SYRITU row still comes back, with RITU, UKIN and UKINS set to 0, instead of
            ' vanishing. For example, SUB 1 to 3 in SNAME with only SUB 2 in SYRITU gives three
            ' rows, with 1 and 3 zeroed. SUB > 0 keeps the heading row out. intKaisya binds :P0
            ' and lngMain binds :P1.
            Return FncDataTable_Get("SELECT S.SUB, S.NM, COALESCE(R.RITU, 0) AS RITU, COALESCE(R.UKIN, 0) AS UKIN, COALESCE(R.UKINS, 0) AS UKINS" &
                                    " FROM SNAME S LEFT JOIN SYRITU R ON R.KAISYA = S.KAISYA AND R.MAIN = :P1 AND R.SUB = S.SUB" &
                                    " WHERE S.KAISYA = :P0 AND S.MAIN = 40 AND S.SUB > 0 ORDER BY S.SUB", intKaisya, lngMain)
        End Function

    End Class

    '******************************************************
    'NAME         : SYRITU
    'NOTE         : 売価タブの明細１行（Mrs売価 にバインド）
    '******************************************************
    Public Class SYRITU

        Public Property Line As Integer
        Public Property BkKubn As Long          '売価区分
        Public Property KubnName As String
        Public Property Ritu As Decimal         '掛率
        Public Property Ukins As Decimal        '売単価（税込）
        Public Property Ukin As Decimal         '売単価（税抜）

    End Class

End Namespace
