'******************************************************
'NAME         : FrmSYOHN_Out
'NOTE         : 商品マスタ出力画面と、各出力画面の共通部
'               （画面は FrmSYOHN_Out_NE を Imports するが、型は FrmSYOHN_Out で書く）
'******************************************************
Imports System.IO
Imports System.Text
Imports clsSYOHN

Namespace FrmSYOHN_Out

    '******************************************************
    'NAME         : mFrmCSV_Out
    'NOTE         : 出力画面の共通部：出力ファイル名と 出力・取消。ファイルの初期値は
    '               初期設定の CSV 書込みフォルダの「表名_店舗.csv」。出力は会社 mintInKaisya・
    '               店舗 mintInTenpo（99999:全店舗）の行の、フラグの立つ列（FncOut_Columns）を、
    '               列名の見出し行を付けて CSV（Shift_JIS）に
    '******************************************************
    Public MustInherit Class mFrmCSV_Out
        Inherits Form

        ''' <summary>
        ''' Row filter for the export. A store of 99999 selects every store of the company.
        ''' </summary>
        Public mintInKaisya, mintInTenpo As Integer
        ''' <summary>
        ''' Must be set before the form loads: OnLoad reads its settings, and btnOut_Click uses its
        ''' connection.
        ''' </summary>
        Public CommDB As clsCommDB.mclsCommDB
        ''' <summary>
        ''' Indexed by column number. Because intMin is at least 1, element 0 never selects a
        ''' column.
        ''' </summary>
        Public mblnIn有効() As Boolean                  '出力する列
        Public mintInMaster, mintInMode As Integer     '呼出し元の項目・処理区分

        Private ReadOnly mstrTable, mstrFrom, mstrOrder As String
        Private txtFile As New TextBox With {.Width = 380}
        Private WithEvents btnOut As New Button With {.Text = "出力"}

        '■ strFrom：表（別名 X）。strOrder：X.TENPO, X.CD の後の並び
        Protected Sub New(ByVal strTitle As String, ByVal strTable As String, ByVal strFrom As String, ByVal strOrder As String)
            mstrTable = strTable
            mstrFrom = strFrom
            mstrOrder = strOrder
            SubDialog_Init(Me, strTitle, Nothing, btnOut, Nothing, FncLabel("ファイル"), txtFile)
        End Sub

        '■ 出力する列（「別名.列名」）
        Protected MustOverride Function FncOut_Columns() As IEnumerable(Of String)

        '******************************************************
        'NAME         : FncFlag_Columns
        'NOTE         : bln有効 の立つ列を「別名.列名」で。列番号は typFLD の値
        '               （typFLD が Nothing なら Data のフィールドの順に 1, 2 …）、intMin から
        '******************************************************
        Protected Shared Function FncFlag_Columns(ByVal strAlias As String, ByVal typData As Type, ByVal bln有効() As Boolean, ByVal typFLD As Type,
                                                  Optional ByVal intMin As Integer = 1) As IEnumerable(Of String)
            ' The index i passed to Where is the column's position in the list returned by
            ' FncColumns(typData). It is used only when typFLD is Nothing.
            Return FncColumns(typData).Where(Function(c, i)
                                                 ' Enum.Parse with ignoreCase True maps the column
                                                 ' name to its enum value. A name that has no enum
                                                 ' member throws.
                                                 Dim intFld As Integer = If(typFLD Is Nothing, i + 1, CInt([Enum].Parse(typFLD, c, True)))
                                                 ' Numbers outside intMin to UBound(bln有効) are
                                                 ' dropped rather than raising an error, so a flag
                                                 ' array shorter than the enum simply yields fewer
                                                 ' columns. For example, with intMin 4 a flag at
                                                 ' number 2 is ignored.
                                                 Return intFld >= intMin AndAlso intFld <= UBound(bln有効) AndAlso bln有効(intFld)
                                             End Function).Select(Function(c) strAlias & "." & c)
        End Function

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            ' The default name is the table name, an underscore, the store number and ".csv",
            ' placed under the CSV write folder resolved by FncPath. For example, SYOHN with store
            ' 3 gives SYOHN_3.csv.
            txtFile.Text = Path.Combine(CommDB.FncPath(CommDB.Xml初期設定.XmlCSV_WRITE_PATH), mstrTable & "_" & mintInTenpo & ".csv")
            MyBase.OnLoad(e)
        End Sub

        Private Sub btnOut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOut.Click
            ' The (:P1 = 99999 OR X.TENPO = :P1) test lets one statement serve both a single store
            ' and all stores. mstrOrder is appended directly after X.CD, so subclasses add further
            ' sort keys with a leading comma.
            Dim dtb As DataTable = FncTable(CommDB.mcnnMate, "SELECT " & String.Join(", ", FncOut_Columns()) & " FROM " & mstrFrom &
                                            " WHERE X.KAISYA = :P0 AND (:P1 = 99999 OR X.TENPO = :P1) ORDER BY X.TENPO, X.CD" & mstrOrder, mintInKaisya, mintInTenpo)
            ' Creates the folder if it is missing, and does nothing if it already exists.
            Directory.CreateDirectory(Path.GetDirectoryName(txtFile.Text))
            ' The False argument overwrites any existing file rather than appending to it.
            Using sw As New StreamWriter(txtFile.Text, False, Encoding.GetEncoding("shift_jis"))
                ' The header row uses the DataTable's column names, which are the names the query
                ' returns.
                sw.WriteLine(String.Join(",", dtb.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each dtr As DataRow In dtb.Rows
                    sw.WriteLine(String.Join(",", dtr.ItemArray.Select(AddressOf FncCSV)))
                Next
            End Using
        End Sub

        '■ CSV の１項目：文字列は "…"（" は ""）、数値はそのまま、NULL は空
        Private Shared Function FncCSV(ByVal objValue As Object) As String
            ' Only strings are quoted, with embedded quotes doubled: ab"c becomes "ab""c".
            If TypeOf objValue Is String Then Return """" & CStr(objValue).Replace("""", """""") & """"
            ' DBNull converts to an empty string. The invariant culture keeps a '.' decimal point
            ' with no grouping, so 1234.5 is written as 1234.5 whatever the thread culture.
            Return Convert.ToString(objValue, Globalization.CultureInfo.InvariantCulture)
        End Function

    End Class

    '******************************************************
    'NAME         : mFrmSYOHN_Out
    'NOTE         : 商品（SYOHN）の mblnIn有効（FLD_SYOHN）の列と、発注商品（SYOHN_H）の
    '               mblnIn有効_Syohn_H（FLD_SYOHN_H、キーを除く）の列を出力
    '******************************************************
    Public Class mFrmSYOHN_Out
        Inherits mFrmCSV_Out

        Public mintSyohnTenpoLock As Integer
        ''' <summary>
        ''' Flags for the SYOHN_H columns, indexed by FLD_SYOHN_H values.
        ''' </summary>
        Public mblnIn有効_Syohn_H() As Boolean

        Public Sub New()
            ' The LEFT JOIN keeps items that have no SYOHN_H row. Their H columns come back NULL
            ' and are written as empty fields.
            MyBase.New("商品マスタ出力", "SYOHN", "SYOHN X LEFT JOIN SYOHN_H H ON H.KAISYA = X.KAISYA AND H.TENPO = X.TENPO AND H.CD = X.CD", "")
        End Sub

        Protected Overrides Function FncOut_Columns() As IEnumerable(Of String)
            ' All selected X columns are written before any H columns. intMin 4 ignores SYOHN_H
            ' columns numbered 1 to 3 even when their flags are set.
            Return FncFlag_Columns("X", GetType(mclsSYOHN.Data), mblnIn有効, GetType(FLD_SYOHN)).Concat(
                   FncFlag_Columns("H", GetType(clsSYOHN_H.mclsSYOHN_H.Data), mblnIn有効_Syohn_H, GetType(clsSYOHN_H.FLD_SYOHN_H), 4))
        End Function

    End Class

End Namespace
