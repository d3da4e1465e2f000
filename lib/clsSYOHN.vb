'******************************************************
'NAME         : clsSYOHN
'NOTE         : 商品マスタ（SYOHN）。読込は mudtSYOHN(0) のキー、削除・店間コピー・
'               親原価・送信ファイル・変更履歴はクラスのキー（mintKaisya/mintTenpo/mlngCd）
'               列は Data のフィールド名（型の接頭辞を除く）で、項目番号は FLD_SYOHN
'******************************************************
Imports System.Reflection

Namespace clsSYOHN

    '■ SYOHN の列番号（mbln有効 の添字）。4 〜 146 は画面項目が決める
    Public Enum FLD_SYOHN
        ''' <summary>
        ''' FncFlag_Use parses each Data column name against these members, ignoring case. A Data
        ''' field without a member here makes Enum.Parse throw during subSYOHN_UpDate_SQL. 109–120,
        ''' 122 and 125–137 have no member.
        ''' </summary>
        KAISYA = 1 : TENPO = 2 : CD = 3 : SCD = 4 : NM = 5 : KANA = 6 : KIKAKU = 7 : BUMON = 8 : MAKER = 9
        [CLASS] = 10 : REPOT = 11 : HINBAN = 12 : COLOR = 13 : SSIZE = 14 : URITAX = 15 : SIRTAX = 16 : ITAK = 17
        SETKUB = 18 : NKUBN1 = 19 : NKUBN2 = 20 : PBAISU = 21 : MIX = 22 : TANABAN = 23 : TANTO = 24 : SYUKYU = 25
        DOSUU = 26 : YOURYOU = 27 : IRISUU = 28 : TANI = 29 : TEIKA = 30 : IDKIN = 31 : SIIRE = 32
        UKINS = 33 : UKIN = 34 : DKINS = 35 : DKIN = 36 : TUKINS = 37 : TUKIN = 38 : TDKINS = 39 : TDKIN = 40
        SIIRE1 = 41 : UKINS1 = 42 : UKIN1 = 43 : DKINS1 = 44 : DKIN1 = 45
        SIIRE2 = 46 : UKINS2 = 47 : UKIN2 = 48 : DKINS2 = 49 : DKIN2 = 50 : KUKIN1 = 51 : KUKIN2 = 52 : KUKIN3 = 53
        UDATE = 54 : SSDATE = 55 : ESDATE = 56 : COLONO = 57 : SIZENO = 58 : KISETU = 59 : GENKA = 60 : PRES = 61
        KIKAKCD1 = 62 : KIKAKCD2 = 63 : KIKAKCD3 = 64 : KIKAKCD4 = 65 : KIKAKCD5 = 66 : KIKAKCD6 = 67
        HINKUBN1 = 68 : HINKUBN2 = 69 : 無し発注サイズ単位素数 = 70 : 社内名 = 71 : 社内区分 = 72
        OPEN1 = 73 : KINKYU = 74 : KDATE = 75
        HUKIN1 = 76 : HUKIN1S = 77 : HUKIN2 = 78 : HUKIN2S = 79 : HUKIN3 = 80 : HUKIN3S = 81 : HUKIN4 = 82 : HUKIN4S = 83
        HUKIN5 = 84 : HUKIN5S = 85 : HUKIN6 = 86 : HUKIN6S = 87 : HUKIN7 = 88 : HUKIN7S = 89 : HUKIN8 = 90 : HUKIN8S = 91
        HUKIN9 = 92 : HUKIN9S = 93 : HUKIN10 = 94 : HUKIN10S = 95
        HTDATE = 96 : SMDATE = 97 : MEMO = 98 : NBRITU = 99 : HMINSUU = 100 : HMAXSUU = 101 : GAZOU = 102
        SETDATE = 103 : DELDATE = 104 : ZKOSU = 105 : TNMTNO = 106 : PGMID = 107 : MENKUBN = 108
        FPOINT = 121 : MEMO2 = 123 : MEMO3 = 124
        TAXNO_D = 138 : TAXNO = 139 : TAXNO2 = 140 : UKINS_K2 = 141 : UKIN_K2 = 142
        UKINS1_K2 = 143 : UKIN1_K2 = 144 : UKINS2_K2 = 145 : UKIN2_K2 = 146
    End Enum

    '■ 画面側の項目番号：画面定義にない 131 〜 133（16.vb の空き番号）
    Public Enum FIELD_NO
        LastSire = 131 : temp1 = 132 : temp2 = 133
    End Enum

    Public Class mclsSYOHN
        Inherits clsCommDB.mclsDataBase

        ''' <summary>
        ''' Each public field is one SYOHN column named by FncColumn, for example mdecHUkin1S
        ''' becomes HUKIN1S. Adding a field adds that column to insert, update, shop copy and the
        ''' SYOHNPR/SSYOHN copies, so every one of those tables must have it.
        ''' </summary>
        Public Structure Data
            Public mintKAISYA, mintTENPO, mintTNMTNO As Integer
            Public mlngCD, mlngSCD, mlngTANTO As Long
            Public mstrPGMID, mstrNM, mstrKANA, mstrKIKAKU, mstrHINBAN, mstrCOLOR, mstrSSIZE, mstrOPEN1 As String
            Public mstrMEMO, mstrMemo2, mstrMemo3, mstrGAZOU As String
            Public mintSETDATE, mintUDATE, mintDELDATE, mintSSDATE, mintESDATE, mintKDATE, mintHTDATE, mintSMDATE As Integer
            Public mintCLASS, mintBUMON, mintMAKER, mintURITAX, mintSIRTAX, mintITAK, mintSETKUB, mintMIX As Integer
            Public mintTANABAN, mintSYUKYU, mintTANI, mintREPOT, mintCOLONO, mintSIZENO, mintKISETU As Integer
            Public mintNKUBN1, mintNKUBN2, mintPBAISU, mintHINKUBN1, mintHINKUBN2, mintKINKYU As Integer
            Public mintKIKAKCD1, mintKIKAKCD2, mintKIKAKCD3, mintKIKAKCD4, mintKIKAKCD5, mintKIKAKCD6 As Integer
            Public mintMENKUBN, mintFPOINT, mintNBRitu, mintHMINSUU, mintHMAXSUU, mintGENKA, mintPRES As Integer
            Public mdecTEIKA, mdecIDKIN, mdecDOSUU, mdecYOURYOU, mdecIRISUU, mdecZKOSU As Decimal
            Public mintSIIRE, mintSIIRE1, mintSIIRE2 As Integer
            Public mdecUKINS, mdecUKIN, mdecDKINS, mdecDKIN, mdecTUKINS, mdecTUKIN, mdecTDKINS, mdecTDKIN As Decimal
            Public mdecUKINS1, mdecUKIN1, mdecDKINS1, mdecDKIN1, mdecUKINS2, mdecUKIN2, mdecDKINS2, mdecDKIN2 As Decimal
            Public mdecUKINS_K2, mdecUKIN_K2, mdecUKINS1_K2, mdecUKIN1_K2, mdecUKINS2_K2, mdecUKIN2_K2 As Decimal
            Public mdecKUKIN1, mdecKUKIN2, mdecKUKIN3 As Decimal
            Public mdecHUkin1, mdecHUkin2, mdecHUkin3, mdecHUkin4, mdecHUkin5 As Decimal
            Public mdecHUkin6, mdecHUkin7, mdecHUkin8, mdecHUkin9, mdecHUkin10 As Decimal
            Public mdecHUkin1S, mdecHUkin2S, mdecHUkin3S, mdecHUkin4S, mdecHUkin5S As Decimal
            Public mdecHUkin6S, mdecHUkin7S, mdecHUkin8S, mdecHUkin9S, mdecHUkin10S As Decimal
            Public mintTAXNO, mintTAXNO2, mintTAXNO_D As Integer

            '20140930消増税対応：表示する税分類
            Public ReadOnly Property EffectiveTaxNo1 As Integer
                Get
                    Return mintTAXNO
                End Get
            End Property
            Public ReadOnly Property EffectiveTaxNo2 As Integer
                Get
                    Return mintTAXNO2
                End Get
            End Property
            Public ReadOnly Property EffectiveTaxNoD As Integer
                Get
                    Return mintTAXNO_D
                End Get
            End Property
        End Structure

        Public mudtSYOHN() As Data = New Data(0) {}
        ''' <summary>
        ''' Indexed by FLD_SYOHN values, which reach at most 146, inside the 0 to 162 range.
        ''' </summary>
        Public mbln有効(162) As Boolean                '列ごとの更新・出力フラグ（FLD_SYOHN）

        Public mintKaisya As Integer
        Public mintTenpo As Integer
        Public mlngCd As Long
        Public mintTenpo_S As Integer                   '店間コピーの元店舗
        Public mlngTANTO As Long                        '担当者
        Public mstrSyohn_Name As String = ""
        Public mintSyohnTenpoLock As Integer

        Public mintSyohnPR_Mode As Integer              '変更履歴 0:なし 1:新規 2:変更 3:削除 4:削除日入力の変更
        ''' <summary>
        ''' Written as PRTNMTNO, PRTANTO and PRPGMID in each history row.
        ''' </summary>
        Public mintSyohnPR_TNMTNO As Integer
        Public mlngSyohnPR_TANTO As Long
        Public mstrSyohnPR_PGMID As String = ""

        ''' <summary>
        ''' These default to False, which leaves HUKIN columns out of SYOHN writes and out of the
        ''' SSYOHN/SYOHNPR copies until set. FncSYOHN_HUKIN_Chk gives the SYOHN value.
        ''' </summary>
        Public mblnSYOHN_Hukin_Chk, mblnSSYOHN_Hukin_Chk, mblnSYOHNPR_Hukin_Chk As Boolean   'HUKIN 列の有無
        Public mblnSYOHN_Date2_Chk, mblnSSYOHN_Date2_Chk, mblnSYOHNPR_Date2_Chk As Boolean   'DATE2 列の有無

        Private Shared ReadOnly mstr常時列() As String = {"DELDATE", "TNMTNO", "PGMID"}        '変更で常に書く列
        Private Shared ReadOnly mstr店別列() As String = {"ZKOSU", "UDATE", "SSDATE", "ESDATE"} '店間コピーで 0 にする列

        Public Sub sub商品_Clear_All()
            mudtSYOHN = New Data(0) {}
        End Sub

        '■ mudtSYOHN(0) のキーで１行を読む。なければ mudtSYOHN(0) はそのまま
        Public Function fnc商品_get() As Boolean
            With mudtSYOHN(0)
                ' Only the first row is used; a miss leaves element 0, including its key,
                ' unchanged.
                Return FncData_Read(FncDataTable_Get("SELECT * FROM SYOHN WHERE KAISYA = :P0 AND TENPO = :P1 AND CD = :P2", .mintKAISYA, .mintTENPO, .mlngCD), mudtSYOHN(0))
            End With
        End Function

        '■ クラスのキーの商品名を mstrSyohn_Name に（mudtSYOHN には触れない）
        Public Function fncSyohn_Check() As Boolean
            Dim dtb As DataTable = FncDataTable_Get("SELECT NM FROM SYOHN WHERE KAISYA = :P0 AND TENPO = :P1 AND CD = :P2", mintKaisya, mintTenpo, mlngCd)
            ' A miss gives "" and False, so no stale name survives from an earlier call.
            mstrSyohn_Name = If(dtb.Rows.Count = 0, "", CStr(FncNz(dtb.Rows(0)("NM"))))
            Return dtb.Rows.Count > 0
        End Function

        Public Function FncSYOHN_HUKIN_Chk() As Boolean
            ' Looks at the live table's columns; FncColumn_Names uppercases them so the catalog's
            ' lower-case names still match.
            Return FncColumn_Names(FncDataTable_Get(mstrCOLUMNS_SQL, "SYOHN")).Contains("HUKIN1")
        End Function

        Public Function FncSYOHN_DATE2_Chk() As Boolean
            Return FncColumn_Names(FncDataTable_Get(mstrCOLUMNS_SQL, "SYOHN")).Contains("DATE2")
        End Function

        '******************************************************
        'NAME         : FncAuto_JAN_Get
        'NOTE         : 会社 mintKaisya の次の商品コード
        '               intJanHead が 0 なら最大コード＋１、それ以外は「2」で始まる
        '               ＪＡＮ１３桁の最大の次（チェックデジット付き）
        '******************************************************
        Public Function FncAuto_JAN_Get(ByVal intJanHead As Integer) As Long
            ' :P1 is both the lower bound and the fallback, so an empty range returns the lower
            ' bound itself.
            Const strMAX As String = "SELECT COALESCE(MAX(CD), :P1) FROM SYOHN WHERE KAISYA = :P0 AND CD >= :P1 AND CD < :P2"
            ' The range is 0 to Long.MaxValue. An empty table gives 0 + 1 = 1, and a maximum of
            ' 345 gives 346.
            If intJanHead = 0 Then Return CLng(FncDataTable_Get(strMAX, mintKaisya, 0L, Long.MaxValue).Rows(0)(0)) + 1
            Const lngLow As Long = 2000000000000
            ' The range covers 13-digit codes from 2000000000000 up to, but not including,
            ' 3000000000000. Dividing by 10 drops the check digit, and +1 gives the next 12-digit
            ' body. With no code yet, 2000000000000 \ 10 + 1 = 200000000001.
            Dim lngBody As Long = CLng(FncDataTable_Get(strMAX, mintKaisya, lngLow, lngLow + 1000000000000).Rows(0)(0)) \ 10 + 1
            Dim intSum As Integer = 0
            ' Weights run 1, 3, 1, 3 … from the leftmost of the 12 body digits, which is the
            ' EAN-13 check sum. lngBody must have exactly 12 digits.
            For i As Integer = 0 To 11
                intSum += CInt(CStr(lngBody).Substring(i, 1)) * If(i Mod 2 = 0, 1, 3)
            Next
            ' For body 200000000001 the sum is 2×1 + 1×3 = 5, the check digit is (10 − 5) Mod 10 =
            ' 5, and the result is 2000000000015. A sum of 40 gives check digit 0.
            Return lngBody * 10 + (10 - intSum Mod 10) Mod 10
        End Function

        Public Sub subSYOHN_Delete_SQL(ByRef strSQL As String)
            SubBind_Clear()
            ' The key comes from the class fields, not from mudtSYOHN(0).
            strSQL = "DELETE FROM SYOHN WHERE " & FncKey_SQL(mintTenpo)
        End Sub

        '■ mudtSYOHN(0) の全列を登録
        Public Sub subSYOHN_Insert_SQL(ByRef strSQL As String)
            SubBind_Clear()
            ' Every field of element 0 is written, terminal and program included. HUKIN columns
            ' are dropped when mblnSYOHN_Hukin_Chk is False.
            strSQL = FncInsert_SQL("SYOHN", mudtSYOHN(0), AddressOf FncBind, AddressOf FncHukin_Use)
        End Sub

        '■ mbln有効 の列と、削除日・端末・ＰＧＭを mudtSYOHN(0) のキーの行に書く
        Public Sub subSYOHN_UpDate_SQL(ByRef strSQL As String)
            SubBind_Clear()
            With mudtSYOHN(0)
                ' A column is set only if it passes both filters: HUKIN is allowed, and either its
                ' flag is on or it is in mstr常時列. KAISYA, TENPO and CD (1 to 3) never enter SET
                ' and form the WHERE from element 0. DELDATE, TNMTNO and PGMID are always written,
                ' so SET is never empty.
                strSQL = FncUpDate_SQL("SYOHN", mudtSYOHN(0), AddressOf FncBind, Function(c) FncHukin_Use(c) AndAlso FncFlag_Use(GetType(FLD_SYOHN), mbln有効, c, mstr常時列),
                                       "KAISYA", .mintKAISYA, "TENPO", .mintTENPO, "CD", .mlngCD)
            End With
        End Sub

        Private Function FncHukin_Use(ByVal strCol As String) As Boolean
            ' True for every non-HUKIN column; HUKIN columns are allowed only when
            ' mblnSYOHN_Hukin_Chk is set.
            Return mblnSYOHN_Hukin_Chk OrElse Not strCol.StartsWith("HUKIN")
        End Function

        '■ 店舗 mintTenpo_S の行を店舗 mintTenpo に写す（在庫・最終買上日・最初／最終仕入日は 0）
        Public Sub sub店間コピー_SQL(ByRef strSQL As String)
            SubBind_Clear()
            ' Built once and used for both the INSERT column list and the SELECT list, so the two
            ' stay in the same order.
            Dim strCol() As String = FncColumns(GetType(Data)).Where(AddressOf FncHukin_Use).ToArray()
            ' For each column the SELECT gives the target shop bound in place of TENPO, a literal
            ' 0 for shop-specific columns, or the column itself. For example, KAISYA, TENPO,
            ' ZKOSU, NM becomes KAISYA, bound mintTenpo, 0, NM.
            Dim strSelect As String = String.Join(", ", strCol.Select(Function(c) If(c = "TENPO", FncBind(mintTenpo), If(mstr店別列.Contains(c), "0", c))))
            ' The source row is chosen by mintTenpo_S with mintKaisya and mlngCd; the target shop
            ' appears only in the SELECT list.
            strSQL = "INSERT INTO SYOHN (" & String.Join(", ", strCol) & ") SELECT " & strSelect & " FROM SYOHN WHERE " & FncKey_SQL(mintTenpo_S)
        End Sub

        '■ 親商品（クラスのキー）の原価に差額を足す
        Public Function Fnc親原価_Update(ByVal decDkin_Sa As Decimal, ByVal decDkinS_Sa As Decimal) As Boolean
            SubBind_Clear()
            ' The differences are added in SQL rather than a new value being written, so DKIN 100
            ' with a difference of −20 becomes 80. A negative difference lowers the cost.
            Return FncSQL_write_Exec_No("UPDATE SYOHN SET DKIN = DKIN + " & FncBind(decDkin_Sa) & ", DKINS = DKINS + " & FncBind(decDkinS_Sa) & " WHERE " & FncKey_SQL(mintTenpo))
        End Function

        '******************************************************
        'NAME         : Fnc商品変更履歴_処理
        'NOTE         : mintSyohnPR_Mode が 0 以外なら、クラスのキーの行を SYOHNPR に写す
        '               （intType は使わない。呼び出しはいつも 0）
        '******************************************************
        Public Function Fnc商品変更履歴_処理(ByVal intType As Integer) As Boolean
            ' Mode 0 writes nothing but returns True, so callers see success.
            If mintSyohnPR_Mode = 0 Then Return True
            SubBind_Clear()
            ' PRDATE and PRTIME come from server time in FncSYOHN_Copy; the four bound values fill
            ' PRMODE to PRPGMID in the order listed.
            Return FncSYOHN_Copy("SYOHNPR", mblnSYOHNPR_Hukin_Chk, "PRDATE, PRTIME, PRMODE, PRTNMTNO, PRTANTO, PRPGMID",
                                 FncBind(mintSyohnPR_Mode) & ", " & FncBind(mintSyohnPR_TNMTNO) & ", " & FncBind(mlngSyohnPR_TANTO) & ", " & FncBind(mstrSyohnPR_PGMID))
        End Function

        '******************************************************
        'NAME         : Fnc送信商品ファイル処理
        'NOTE         : クラスのキーの行を SSYOHN に写す（intType 1:登録・変更 3:削除）
        '******************************************************
        Public Function Fnc送信商品ファイル処理(ByVal intType As Integer) As Boolean
            SubBind_Clear()
            ' intType is stored as SKUBN; SDATE and STIME come from server time.
            Return FncSYOHN_Copy("SSYOHN", mblnSSYOHN_Hukin_Chk, "SDATE, STIME, SKUBN", FncBind(intType))
        End Function

        '■ SYOHN の行を日付・時刻（サーバー）と strHead の列を先に付けて strTable に写す
        Private Function FncSYOHN_Copy(ByVal strTable As String, ByVal blnHukin As Boolean, ByVal strHead As String, ByVal strValue As String) As Boolean
            ' blnHukin is the target table's HUKIN flag. The same names are used on both sides, so
            ' the target needs every selected SYOHN column.
            Dim strCol As String = String.Join(", ", FncColumns(GetType(Data)).Where(Function(c) blnHukin OrElse Not c.StartsWith("HUKIN")))
            ' The SELECT list mirrors the column list. The first two names of strHead get the
            ' server date and time, strValue fills the rest of strHead, and the copied columns
            ' follow. The time is cast to an integer, so 14:05:09 becomes 140509 and 09:05:00
            ' becomes 90500.
            Return FncSQL_write_Exec_No("INSERT INTO " & strTable & " (" & strHead & ", " & strCol & ") SELECT " &
                "CAST(TO_CHAR(LOCALTIMESTAMP, 'YYYYMMDD') AS INTEGER), CAST(TO_CHAR(LOCALTIMESTAMP, 'HH24MISS') AS INTEGER), " &
                strValue & ", " & strCol & " FROM SYOHN WHERE " & FncKey_SQL(mintTenpo))
        End Function

        Private Function FncKey_SQL(ByVal intTenpo As Integer) As String
            ' Every key-based statement in the class uses this. Company and product come from the
            ' class fields; the shop comes from the argument so the shop copy can pass the source
            ' shop.
            Return FncPair_SQL(AddressOf FncBind, " AND ", "KAISYA", mintKaisya, "TENPO", intTenpo, "CD", mlngCd)
        End Function

    End Class

    '******************************************************
    'NAME         : modColumn
    'NOTE         : 商品側データクラス共通：Data の１フィールドが１列
    '               列名はフィールド名から型の接頭辞（mint/mlng/mdec/mstr/mdbl）を除いた大文字
    '******************************************************
    Friend Module modColumn

        '■ 表の列名を返す SQL（:P0 = 表名）。列の有無・表の有無はこれで見る
        Friend Const mstrCOLUMNS_SQL As String = "SELECT COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_SCHEMA = CURRENT_SCHEMA AND TABLE_NAME = LOWER(:P0)"

        Friend Function FncColumn_Names(ByVal dtb As DataTable) As List(Of String)
            ' Uppercased so Contains checks match the uppercase names FncColumn produces.
            Return dtb.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)).ToUpperInvariant()).ToList()
        End Function

        Friend Function FncColumn(ByVal fi As FieldInfo) As String
            ' Drops the first four characters and uppercases, so mintKAISYA becomes KAISYA and
            ' mstrMemo2 becomes MEMO2. Every Data field needs a four-character prefix.
            Return fi.Name.Substring(4).ToUpperInvariant()
        End Function

        Friend Function FncColumns(ByVal typ As Type) As IEnumerable(Of String)
            ' GetFields returns public fields only, so properties never become columns.
            Return typ.GetFields().Select(AddressOf FncColumn)
        End Function

        '■ 行の値を Data に（NULL と、Data にない列は既定値のまま）
        Friend Function FncData_Get(Of T As Structure)(ByVal dtr As DataRow) As T
            ' The struct is boxed as ValueType so FieldInfo.SetValue changes the boxed copy.
            ' Setting on a T variable would change a temporary copy that is then lost.
            Dim objData As ValueType = New T
            For Each fi As FieldInfo In GetType(T).GetFields()
                Dim strCol As String = FncColumn(fi)
                ' Convert.ChangeType turns the database value into the field type, for example a
                ' numeric Decimal into Integer for mintKAISYA. Absent or NULL columns keep 0 or
                ' Nothing.
                If dtr.Table.Columns.Contains(strCol) AndAlso Not dtr.IsNull(strCol) Then fi.SetValue(objData, Convert.ChangeType(dtr(strCol), fi.FieldType))
            Next
            Return DirectCast(objData, T)
        End Function

        '■ 最初の行を udtData に読む（行がなければ udtData はそのままで False）
        Friend Function FncData_Read(Of T As Structure)(ByVal dtb As DataTable, ByRef udtData As T) As Boolean
            ' Rows after the first are ignored.
            If dtb.Rows.Count = 0 Then Return False
            udtData = FncData_Get(Of T)(dtb.Rows(0))
            Return True
        End Function

        '■ Data の列（fncUse が選んだもの）と objPair（列名, 値, …）を列名と値の組に
        Private Function FncValues(ByVal objData As ValueType, ByVal fncUse As Func(Of String, Boolean), ByVal objPair() As Object) As List(Of KeyValuePair(Of String, Object))
            Dim lst As New List(Of KeyValuePair(Of String, Object))
            ' FncPair_SQL passes Nothing here because it needs only the pairs.
            If objData IsNot Nothing Then
                For Each fi As FieldInfo In objData.GetType().GetFields()
                    Dim strCol As String = FncColumn(fi)
                    ' A Nothing filter keeps every field.
                    If fncUse Is Nothing OrElse fncUse(strCol) Then lst.Add(New KeyValuePair(Of String, Object)(strCol, fi.GetValue(objData)))
                Next
            End If
            ' objPair alternates name and value, so it needs an even count. The pairs follow the
            ' Data columns in the result.
            For i As Integer = 0 To objPair.Length - 1 Step 2
                lst.Add(New KeyValuePair(Of String, Object)(CStr(objPair(i)), objPair(i + 1)))
            Next
            Return lst
        End Function

        Friend Function FncInsert_SQL(ByVal strTable As String, ByVal objData As ValueType, ByVal fncBind As Func(Of Object, String),
                                      ByVal fncUse As Func(Of String, Boolean), ByVal ParamArray objPair() As Object) As String
            Dim lst As List(Of KeyValuePair(Of String, Object)) = FncValues(objData, fncUse, objPair)
            ' Names and values come from one list, so they stay aligned, and fncBind runs once per
            ' value in that order.
            Return "INSERT INTO " & strTable & " (" & String.Join(", ", lst.Select(Function(p) p.Key)) & ") VALUES (" &
                   String.Join(", ", lst.Select(Function(p) fncBind(p.Value))) & ")"
        End Function

        '■ UPDATE の SET 句（列 = バインド変数, …）
        Friend Function FncSet_SQL(ByVal objData As ValueType, ByVal fncBind As Func(Of Object, String),
                                   ByVal fncUse As Func(Of String, Boolean), ByVal ParamArray objPair() As Object) As String
            Return String.Join(", ", FncValues(objData, fncUse, objPair).Select(Function(p) p.Key & " = " & fncBind(p.Value)))
        End Function

        '■ fncUse の列を書き、objKey（列名, 値, …）を条件にする UPDATE
        Friend Function FncUpDate_SQL(ByVal strTable As String, ByVal objData As ValueType, ByVal fncBind As Func(Of Object, String),
                                      ByVal fncUse As Func(Of String, Boolean), ByVal ParamArray objKey() As Object) As String
            ' FncSet_SQL gets no extra pairs here; objKey feeds only the WHERE clause.
            Return "UPDATE " & strTable & " SET " & FncSet_SQL(objData, fncBind, fncUse) & " WHERE " & FncPair_SQL(fncBind, " AND ", objKey)
        End Function

        '■ 変更で書く列か：列番号（typFLD）がキー（1 〜 3）より後で、bln有効 が立つか strAlways にある
        Friend Function FncFlag_Use(ByVal typFLD As Type, ByVal bln有効() As Boolean, ByVal strCol As String, ByVal ParamArray strAlways() As String) As Boolean
            ' Enum.Parse ignores case and throws for a column that is not in typFLD.
            Dim intFld As Integer = CInt([Enum].Parse(typFLD, strCol, True))
            ' For example, UKIN (34) is written only when bln有効(34) is set, a column in strAlways
            ' is written regardless of its flag, and KAISYA (1) is never written.
            Return intFld > 3 AndAlso (bln有効(intFld) OrElse strAlways.Contains(strCol))
        End Function

        '■ 列名, 値, … を「列 = バインド変数」にして strSep でつなぐ（WHERE 句）
        Friend Function FncPair_SQL(ByVal fncBind As Func(Of Object, String), ByVal strSep As String, ByVal ParamArray objPair() As Object) As String
            ' With Nothing for the data and the filter, only the name/value pairs are used. For
            ' example, "KAISYA", 1, "CD", 5 gives KAISYA = bound 1, then strSep, then CD = bound
            ' 5.
            Return String.Join(strSep, FncValues(Nothing, Nothing, objPair).Select(Function(p) p.Key & " = " & fncBind(p.Value)))
        End Function

    End Module

End Namespace
