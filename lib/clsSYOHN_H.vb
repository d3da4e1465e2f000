'******************************************************
'NAME         : clsSYOHN_H
'NOTE         : 発注商品マスタ（SYOHN_H）。読込・登録・変更は mudtSYOHN_H(0) のキー、
'               削除はクラスのキー（mintKaisya/mintTenpo/mlngCd）
'               （画面は clsSYOHN_H_NE を Imports するが、型は clsSYOHN_H で書く）
'******************************************************
Imports clsSYOHN

Namespace clsSYOHN_H

    '■ SYOHN_H の列番号（mbln有効 の添字）。前回仕入先・発注残は Data にない店舗ごとの列
    Public Enum FLD_SYOHN_H
        ''' <summary>
        ''' Values index mbln有効 (slots 0 to 30); 0 and 14 to 20 name no column, so any new member
        ''' must stay at 30 or below.
        ''' </summary>
        KAISYA = 1 : TENPO = 2 : CD = 3 : HKUBN = 4 : HATEN = 5 : HALOT = 6 : TZAIKO = 7 : ZHADATE = 8 : HATDATE = 9
        前回仕入先CD = 10 : 発注残数量 = 11 : TNMTNO = 12 : PGMID = 13 : HCODE = 21 : HKEIZOK = 22
    End Enum

    Public Class mclsSYOHN_H
        Inherits clsCommDB.mclsDataBase

        Public Structure Data
            Public mintKAISYA, mintTENPO As Integer
            Public mlngCD As Long
            Public mintHKUBN, mintHATEN As Integer          '発注区分・発注点
            Public mdblHALOT, mdblTZAIKO As Double          '発注単位数・適正在庫
            Public mintZHADATE, mintHATDATE As Integer      '前回発注日・発注停止日
            Public mstrHCODE As String                      '発注コード
            Public mintHKEIZOK As Integer                   '0:継続 1:打切り 2:定番
            Public mintTNMTNO As Integer
            Public mstrPGMID As String
        End Structure

        ''' <summary>
        ''' Every method here reads or writes element 0 only; the array is never grown in this
        ''' class.
        ''' </summary>
        Public mudtSYOHN_H() As Data = New Data(0) {}
        Public mbln有効(30) As Boolean                 '列ごとの更新・出力フラグ（FLD_SYOHN_H）

        ''' <summary>
        ''' Key used only by the delete SQL; read, insert and update take their key from
        ''' mudtSYOHN_H(0), so a caller mixing them has to fill both sets.
        ''' </summary>
        Public mintKaisya As Integer
        Public mintTenpo As Integer
        Public mlngCd As Long

        Public Sub sub発注商品_Clear_All()
            ' Gives element 0 a fresh all-default value; mbln有効 and the delete key fields keep
            ' their values.
            mudtSYOHN_H = New Data(0) {}
        End Sub

        '■ mudtSYOHN_H(0) のキーで１行を読む。なければ mudtSYOHN_H(0) はそのまま
        Public Function fnc発注商品_get() As Boolean
            With mudtSYOHN_H(0)
                Return FncData_Read(FncDataTable_Get("SELECT * FROM SYOHN_H WHERE KAISYA = :P0 AND TENPO = :P1 AND CD = :P2", .mintKAISYA, .mintTENPO, .mlngCD), mudtSYOHN_H(0))
            End With
        End Function

        Public Sub Sub発注商品_新規_SQL(ByRef strSQL As String)
            SubBind_Clear()
            ' Built from the unescaped copy, and Nothing stands where the update passes its column
            ' filter, so mbln有効 plays no part in the insert.
            strSQL = FncInsert_SQL("SYOHN_H", FncData_Bind(), AddressOf FncBind, Nothing)
        End Sub

        '■ mbln有効 の列と端末・ＰＧＭを mudtSYOHN_H(0) のキーの行に書く
        Public Sub Sub発注商品_変更_SQL(ByRef strSQL As String)
            SubBind_Clear()
            With mudtSYOHN_H(0)
                ' The lambda decides for each column c from mbln有効, with TNMTNO and PGMID named as
                ' well; the three key pairs come from element 0 as stored.
                strSQL = FncUpDate_SQL("SYOHN_H", FncData_Bind(), AddressOf FncBind, Function(c) FncFlag_Use(GetType(FLD_SYOHN_H), mbln有効, c, "TNMTNO", "PGMID"),
                                       "KAISYA", .mintKAISYA, "TENPO", .mintTENPO, "CD", .mlngCD)
            End With
        End Sub

        '■ 画面は発注コードを SQL の文字列の形（' を２つ）で渡す。値でバインドするので元に戻す
        Private Function FncData_Bind() As Data
            Dim udt As Data = mudtSYOHN_H(0)
            ' Data is a Structure, so udt is a copy: the Replace changes only what is bound, and
            ' element 0 keeps the doubled form, e.g. A''B is bound as A'B.
            If udt.mstrHCODE IsNot Nothing Then udt.mstrHCODE = udt.mstrHCODE.Replace("''", "'")
            Return udt
        End Function

        Public Sub Sub発注商品_削除_SQL_1(ByRef strSQL As String)
            SubBind_Clear()
            ' Keys are bound in KAISYA, TENPO, CD order and joined by AND.
            strSQL = "DELETE FROM SYOHN_H WHERE " & FncPair_SQL(AddressOf FncBind, " AND ", "KAISYA", mintKaisya, "TENPO", mintTenpo, "CD", mlngCd)
        End Sub

    End Class

End Namespace
