' Marks a product, keyed by glngJAN, as deleted in each of the form's stores, and carries that
' deletion through history, send-file, set, EOSCD and order-product steps. It also keeps the
' gObjBSYOHN record in step with gobjSyohn. Fnc削除処理 walks the form-level gudtTenpo list.
' Fnc実行処理_速報商品 first has SubBSyohn_tenpo_Set rebuild a separate store list inside gObjBSYOHN, then
' copies fields from gobjSyohn.mudtSYOHN(0) before choosing add, change or delete. Both report
' success through their return value.
Option Strict Off
Option Explicit On

Imports NnsTextBox
Imports cntHaedPanel
Imports cntFkeyPanel
Imports GrapeCity.Win.MultiRow
Imports clsCommDB
Imports clsTENPO
Imports clsBUMON
Imports clsClass
Imports clsSNAME
Imports clsMAKER
Imports clsSIIRE
Imports clsEOSCD
Imports clsSETMF
Imports clsSYOHN
Imports clsSYOHN_H_NE
Imports clsSSYOHN
Imports clsTANTO
Imports clsMIXMT
Imports clsTAXMF
Imports clsSYOHNPR
Imports ClsLASTSIIRE
Imports cls共通処理
Imports Frm店舗選択
Imports clsBSYOHN
Imports clsHINBAN
Imports FrmMaker_Quick
Imports clsSYCATA
Imports clsSYRITU
Imports clsSYSTM
Imports Oracle.DataAccess.Client
Imports FrmSYOHN_Out_NE
Imports FrmSYOHN_H_Out
Imports FrmSETMF_Out
Imports frmSYOHN_SELECT
Imports frmMASTER_GET
Imports H1299MT
Imports frm商品変更履歴


Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

#Region "スコープ"
#End Region

    ''' <summary>
    ''' Returns True unless a step fails, and stops at the first failing step. gudtTenpo is read as
    ''' a 1-based list up to gintTenpo_Max. Stores before the failing one have already had all their
    ''' steps run.
    ''' </summary>
    Private Function Fnc削除処理() As Boolean
        Fnc削除処理 = True

        Dim intTenpoCnt As Integer
        Dim intTENPO As Integer
        intTENPO = 0
        Dim strSQL As String
        strSQL = ""

        For intTenpoCnt = 1 To gintTenpo_Max

            intTENPO = gudtTenpo(intTenpoCnt).intT_CD

            ' Stores whose bln商品Get is False get no update. The set-master rebuild below still
            ' runs for them when enabled.
            If gudtTenpo(intTenpoCnt).bln商品Get = True Then

                With gobjSyohn
                    .mintKaisya = gintIni会社
                    .mintTenpo = intTENPO
                    .mlngCd = glngJAN

                    strSQL = ""

                    ' The deletion date is today in yyyyMMdd form, converted implicitly into the
                    ' field under Option Strict Off.
                    .mudtSYOHN(0).mintDELDATE = Format(Now, "yyyyMMdd")

                    ' The same date is kept in gintSDeleteDate_New. With several stores it is
                    ' overwritten on each pass and ends as the value from the last store handled.
                    gintSDeleteDate_New = .mudtSYOHN(0).mintDELDATE

                    .mudtSYOHN(0).mintKAISYA = gintIni会社
                    .mudtSYOHN(0).mintTENPO = intTENPO
                    .mudtSYOHN(0).mlngCD = glngJAN 'JANBAng

                    ' The SQL is built into strSQL from the key fields assigned just above, so the
                    ' company, store and code must be set before this call.
                    .subSYOHN_UpDate_SQL(strSQL)
                    If .FncSQL_write_Exec_No(strSQL) = False Then
                        Fnc削除処理 = False
                        Exit For
                    End If

                    ''---------------------------------------------------
                    '' 商品変更履歴ファイルの処理
                    ''---------------------------------------------------
                    If .Fnc商品変更履歴_処理(0) = False Then
                        Fnc削除処理 = False
                        Exit For
                    End If

                    ' The follow-up steps run in a fixed order: history, send files with 1 then 3,
                    ' set master, EOSCD master, then order-product master. Each is reached only if
                    ' every earlier one returned True.
                    If .Fnc送信商品ファイル処理(1) = False Then
                        Fnc削除処理 = False
                        Exit For
                    End If

                    If .Fnc送信商品ファイル処理(3) = False Then
                        Fnc削除処理 = False
                        Exit For
                    End If


                    ' セットマスター処理
                    If FncSetMFマスター処理(2, intTENPO) = False Then
                        Fnc削除処理 = False
                        Exit For
                    End If

                    ' EOSCDマスター処理
                    If FncEOSCDマスター処理(2, intTENPO) = False Then
                        Fnc削除処理 = False
                        Exit For
                    End If

                    ' 発注商品マスター更新
                    If Fnc発注商品マスター処理(3, intTENPO, gudtTenpo(intTenpoCnt).bln発注get) = False Then
                        Fnc削除処理 = False
                        Exit For
                    End If

                End With

            End If

            '' セットマスター再構成チェック(ID : 000128)
            If Fnc削除処理 = True Then
                ' The rebuild needs both gblnIniReSetMF and gblnSETMF and runs only while no step
                ' has failed. intTENPO is the current store's code, assigned at the top of the
                ' pass even when the product was not found there.
                If gblnIniReSetMF = True Then
                    If gblnSETMF = True Then

                        If Fncセットマスター再構成(intTENPO) = False Then

                            Fnc削除処理 = False
                            Exit For

                        End If

                    End If
                End If
            End If


        Next intTenpoCnt

    End Function

    Private Function Fnc実行処理_速報商品() As Boolean
        Fnc実行処理_速報商品 = True

        ''━━━━━━━━━━━━━━━━━━━━━━━
        ''　速報商品処理
        ''━━━━━━━━━━━━━━━━━━━━━━━
        If gintSyohnBuZaiko = 1 Then    ''部在庫ありの場合

            ' Both gintSyohnBuZaiko = 1 and gblnBSyohn_Check must hold; otherwise nothing is done
            ' and the result stays True.
            If gblnBSyohn_Check = True Then

                ' Rebuilds gObjBSYOHN's own store list and per-store found flags before the record
                ' is prepared. It leaves mintTENPO at the last store it checked.
                SubBSyohn_tenpo_Set()

                With gObjBSYOHN
                    .mintKAISYA = gintIni会社        '初期値取得会社コード
                    .mintTNMTNO = gintIni端末        '端末番号
                    .mstrPGMID = gstrPGMID           '操作ＩＤ

                    .mlngCD = gobjSyohn.mudtSYOHN(0).mlngCD
                    ' The clear comes before the field copies below, so the record ends with the
                    ' three totals zeroed and attributes taken from gobjSyohn.mudtSYOHN(0), which
                    ' must already hold the product.
                    .subBSYOHN_Clear_All()

                    With .mudtBSYOHN(0)
                        .mdecZKOSU = System.Decimal.Zero
                        .mdecZDKEI = System.Decimal.Zero
                        .mdecZUKEI = System.Decimal.Zero
                        .mstrNM = gobjSyohn.mudtSYOHN(0).mstrNM                 ' 商品名
                        .mintBUMON = gobjSyohn.mudtSYOHN(0).mintBUMON
                        .mintSIIRE = gobjSyohn.mudtSYOHN(0).mintSIIRE
                        .mintMAKER = gobjSyohn.mudtSYOHN(0).mintMAKER           ' メーカー
                        .mstrHINBAN = gobjSyohn.mudtSYOHN(0).mstrHINBAN         ' 品番
                        .mstrCOLOR = gobjSyohn.mudtSYOHN(0).mstrCOLOR           ' カラー
                        .mstrSSIZE = gobjSyohn.mudtSYOHN(0).mstrSSIZE           ' サイズ
                        .mintCOLONO = gobjSyohn.mudtSYOHN(0).mintCOLONO         ' カラーNｏ
                        .mintSIZENO = gobjSyohn.mudtSYOHN(0).mintSIZENO         ' サイズNo
                        .mintKISETU = gobjSyohn.mudtSYOHN(0).mintKISETU         ' 季節
                    End With
                    ' Any mint処理区分 other than 1, 2 or 3 makes no call and leaves the result True.
                    Select Case mint処理区分

                        Case 1  ' 追加

                            ' A failed call sets the result to False.
                            If .Fnc新規処理() = False Then
                                Fnc実行処理_速報商品 = False
                            End If

                        Case 2  ' 変更

                            ' A change with a deletion date entered is handled as a delete. Blank
                            ' text or "0" gives 0 and takes the change path, while "20" gives 20
                            ' and deletes. Val reads leading digits, so "12ab" counts as 12.
                            If CInt(Val(Trim(txt削除日.Text))) = 0 Then

                                If .Fnc変更処理() = False Then
                                    Fnc実行処理_速報商品 = False
                                End If

                            Else

                                If .Fnc削除処理() = False Then
                                    Fnc実行処理_速報商品 = False
                                End If

                            End If

                        Case 3  ' 削除

                            If .Fnc削除処理() = False Then
                                Fnc実行処理_速報商品 = False
                            End If

                    End Select


                End With

            End If

        End If


    End Function

    ''' <summary>
    ''' Fills gObjBSYOHN.gudtTenpo as a 1-based list that starts with one base store. For each entry
    ''' it records whether FncBSYOHN_Check_Org found the product, and it sets gintTenpo_Max to the
    ''' last filled index.
    ''' </summary>
    Private Sub SubBSyohn_tenpo_Set()

        Dim intCnt As Integer
        Dim intCnt2 As Integer
        Dim intTen As Integer

        With gObjBSYOHN
            .mintKAISYA = gintIni会社
            .mlngCD = gobjSyohn.mudtSYOHN(0).mlngCD
            .mlngTANTONO = glngIni担当者

            ' Starting from an empty array and a zero count means entries from an earlier call
            ' never carry over.
            .gudtTenpo = New clsBSYOHN.mclsBSYOHN.TENPO() {}
            .gintTenpo_Max = 0

            Dim drTenpo As DataRow

            ' With gintSyohnTenpoLock = 1 the base entry is store 0 (本社), followed by every row of
            ' gdtbTenpo. Otherwise it is gintTENPO, followed by the stores chosen in gobj店舗選択.
            If gintSyohnTenpoLock = 1 Then

                ReDim .gudtTenpo(1)

                intTen = 0
                ' - 本社登録
                .gudtTenpo(1).intT_CD = intTen

                .mintTENPO = intTen
                ' チェック(本社)
                .gudtTenpo(1).bln商品Get = .FncBSYOHN_Check_Org()
                .gintTenpo_Max = 1

                ' Later stores are appended from index 2, so three rows in gdtbTenpo fill indices
                ' 1 to 4 and gintTenpo_Max ends at 4.
                intCnt2 = 2

                For intCnt = 0 To gdtbTenpo.Rows.Count - 1

                    drTenpo = gdtbTenpo.Rows(intCnt)

                    intTen = CInt(drTenpo.Item("TENPO"))

                    With gObjBSYOHN

                        ' ReDim Preserve grows the array one slot at a time and keeps the entries
                        ' already checked.
                        ReDim Preserve .gudtTenpo(intCnt2)

                        .gudtTenpo(intCnt2).intT_CD = intTen
                        ' - 店舗登録
                        With gObjBSYOHN
                            ' mintTENPO is switched to each store before FncBSYOHN_Check_Org runs
                            ' for it.
                            .mintKAISYA = gintIni会社
                            .mintTENPO = intTen
                            .mlngCD = gobjSyohn.mudtSYOHN(0).mlngCD

                            ' チェック
                            .gudtTenpo(intCnt2).bln商品Get = .FncBSYOHN_Check_Org()
                            .gintTenpo_Max = intCnt2
                        End With
                    End With

                    intCnt2 += 1

                Next intCnt

            Else

                ReDim .gudtTenpo(1)
                .gudtTenpo(1).intT_CD = gintTENPO

                .mintTENPO = gintTENPO
                ' チェック(本社)
                .gudtTenpo(1).bln商品Get = .FncBSYOHN_Check_Org()
                .gintTenpo_Max = 1

                intCnt2 = 2

                With gobj店舗選択

                    ' The integer is used as a condition: any nonzero mintTenpo_Max enters the
                    ' loop, while zero leaves only the base store.
                    If .mintTenpo_Max Then

                        For intCnt = 0 To .mintTenpo_Max - 1

                            ' The base store is skipped because it already sits in slot 1. Only
                            ' other stores with blnTSEL True are added, so unselected stores never
                            ' appear.
                            If .mudtTENPO_SET(intCnt).intCd = gintTENPO Then
                            ElseIf .mudtTENPO_SET(intCnt).blnTSEL = True Then
                                ReDim Preserve gObjBSYOHN.gudtTenpo(intCnt2)

                                intTen = .mudtTENPO_SET(intCnt).intCd

                                gObjBSYOHN.gudtTenpo(intCnt2).intT_CD = intTen
                                ' - 店舗登録
                                With gObjBSYOHN
                                    .mintKAISYA = gintIni会社
                                    .mintTENPO = intTen
                                    .mlngCD = gobjSyohn.mudtSYOHN(0).mlngCD

                                    ' チェック
                                    .gudtTenpo(intCnt2).bln商品Get = .FncBSYOHN_Check_Org()
                                    .gintTenpo_Max = intCnt2
                                End With

                                intCnt2 += 1
                            End If

                        Next intCnt

                    End If

                End With

            End If

        End With

    End Sub

End Class
