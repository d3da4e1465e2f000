'******************************************************
'NAME         : clsBSYOHN
'NOTE         : 速報商品（BSYOHN）：店舗一覧 gudtTenpo(1 〜 gintTenpo_Max) の各店に
'               商品 mlngCD の行を mudtBSYOHN(0) から書く
'******************************************************
Imports clsSYOHN

Namespace clsBSYOHN

    Public Class mclsBSYOHN
        Inherits clsCommDB.mclsDataBase

        ''' <summary>
        ''' One target store. bln商品Get decides whether that store gets an UPDATE or an INSERT.
        ''' </summary>
        Public Structure TENPO
            Public intT_CD As Integer
            Public bln商品Get As Boolean                '行がある
        End Structure

        ''' <summary>
        ''' Values written to every target store. Only element 0 of mudtBSYOHN is used.
        ''' </summary>
        Public Structure Data
            Public mdecZKOSU, mdecZDKEI, mdecZUKEI As Decimal   '在庫数・原価計・売価計
            Public mstrNM As String
            Public mintBUMON, mintSIIRE, mintMAKER As Integer
            Public mstrHINBAN, mstrCOLOR, mstrSSIZE As String
            Public mintCOLONO, mintSIZENO, mintKISETU As Integer
        End Structure

        ''' <summary>
        ''' Element 0 is unused. Stores are read from index 1 to gintTenpo_Max, so the array needs
        ''' at least gintTenpo_Max + 1 elements.
        ''' </summary>
        Public gudtTenpo() As TENPO = New TENPO(0) {}
        Public gintTenpo_Max As Integer
        ''' <summary>
        ''' Only element 0 is ever read.
        ''' </summary>
        Public mudtBSYOHN() As Data = New Data(0) {}

        Public mintKAISYA As Integer
        Public mintTENPO As Integer
        Public mlngCD As Long
        Public mlngTANTONO As Long
        Public mintTNMTNO As Integer
        Public mstrPGMID As String = ""

        Public Function FncBSYOHN_Table_Check() As Boolean
            ' True when the query returns any row.
            Return FncDataTable_Get(mstrCOLUMNS_SQL, "BSYOHN").Rows.Count > 0
        End Function

        '■ mintKAISYA / mintTENPO / mlngCD の行があるか
        Public Function FncBSYOHN_Check_Org() As Boolean
            ' Binds the company, store and code to :P0, :P1 and :P2 in that order.
            Return FncDataTable_Get("SELECT 1 FROM BSYOHN WHERE KAISYA = :P0 AND TENPO = :P1 AND CD = :P2", mintKAISYA, mintTENPO, mlngCD).Rows.Count > 0
        End Function

        Public Sub subBSYOHN_Clear_All()
            ' Resets to a single default element, since the writes read element 0.
            mudtBSYOHN = New Data(0) {}
        End Sub

        Public Function Fnc新規処理() As Boolean
            ' New and change both use the same write, which chooses insert or update per store
            ' from bln商品Get.
            Return FncBSYOHN_Write(False)
        End Function

        Public Function Fnc変更処理() As Boolean
            Return FncBSYOHN_Write(False)
        End Function

        Public Function Fnc削除処理() As Boolean
            Return FncBSYOHN_Write(True)
        End Function

        '******************************************************
        'NAME         : FncBSYOHN_Write
        'NOTE         : 各店舗で削除、または行があれば変更（在庫・原価計・売価計は残す）、なければ登録
        '******************************************************
        Private Function FncBSYOHN_Write(ByVal bln削除 As Boolean) As Boolean
            Dim strSQL As String
            ' Runs one statement per store and returns False at the first failure. Statements
            ' already run stay in mtrnOracle uncommitted.
            For i As Integer = 1 To gintTenpo_Max
                ' Each store's statement numbers its bind variables from :B0.
                SubBind_Clear()
                ' A delete always takes the other branch, whatever bln商品Get says.
                If bln削除 = False And gudtTenpo(i).bln商品Get = False Then
                    ' The insert writes every Data field plus the key and the terminal and program
                    ' columns.
                    strSQL = FncInsert_SQL("BSYOHN", mudtBSYOHN(0), AddressOf FncBind, Nothing, "KAISYA", mintKAISYA, "TENPO", gudtTenpo(i).intT_CD, "CD", mlngCD,
                                           "TANTONO", mlngTANTONO, "TNMTNO", mintTNMTNO, "PGMID", mstrPGMID)
                Else
                    ' SET values are bound before the WHERE values, matching their order in the
                    ' text. The update filter skips columns whose names start with Z. The delete
                    ' and the update share the same key condition.
                    strSQL = If(bln削除, "DELETE FROM BSYOHN", "UPDATE BSYOHN SET " & FncSet_SQL(mudtBSYOHN(0), AddressOf FncBind, Function(c) Not c.StartsWith("Z"),
                                "TANTONO", mlngTANTONO, "TNMTNO", mintTNMTNO, "PGMID", mstrPGMID)) &
                             " WHERE " & FncPair_SQL(AddressOf FncBind, " AND ", "KAISYA", mintKAISYA, "TENPO", gudtTenpo(i).intT_CD, "CD", mlngCD)
                End If
                If FncSQL_write_Exec_No(strSQL) = False Then Return False
            Next
            Return True
        End Function

    End Class

End Namespace
