'******************************************************
'NAME         : clsSYCATA
'NOTE         : カタログ番号（SYCATA）：商品（会社・JAN）ごとに１０行の番号
'******************************************************
Imports clsSYOHN

Namespace clsSYCATA

    Public Class mclsSYCATA
        Inherits clsCommDB.mclsDataBase

        Public Structure Data
            ''' <summary>
            ''' FncColumn drops the four-letter prefix, so these map to columns NM1 to NM10.
            ''' </summary>
            Public mstrNM1, mstrNM2, mstrNM3, mstrNM4, mstrNM5, mstrNM6, mstrNM7, mstrNM8, mstrNM9, mstrNM10 As String
        End Structure

        Public mudtSYCATA() As Data = New Data(0) {}

        Public mintKAISYA As Integer
        Public mlngJAN As Long
        Public mintTNMTNO As Integer
        Public mstrPGMID As String = ""

        Public Sub subSYCATA_Clear_All()
            mudtSYCATA = New Data(0) {}
        End Sub

        Public Function fncSYCATA_Read() As Boolean
            ' Only the first row is used; with none, element 0 keeps its earlier values.
            Return FncData_Read(FncDataTable_Get("SELECT * FROM SYCATA WHERE KAISYA = :P0 AND JAN = :P1", mintKAISYA, mlngJAN), mudtSYCATA(0))
        End Function

        Public Function FncSYCATA_Delete() As Boolean
            SubBind_Clear()
            Return FncSQL_write_Exec_No("DELETE FROM SYCATA WHERE " & FncPair_SQL(AddressOf FncBind, " AND ", "KAISYA", mintKAISYA, "JAN", mlngJAN))
        End Function

        Public Function fncSYCATA_Insert() As Boolean
            SubBind_Clear()
            ' A Nothing filter writes all ten NM fields, followed by the key, terminal and program
            ' pairs.
            Return FncSQL_write_Exec_No(FncInsert_SQL("SYCATA", mudtSYCATA(0), AddressOf FncBind, Nothing, "KAISYA", mintKAISYA, "JAN", mlngJAN, "TNMTNO", mintTNMTNO, "PGMID", mstrPGMID))
        End Function

    End Class

End Namespace
