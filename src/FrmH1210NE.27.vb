' Opens the shared database connection if needed, hands it to every master-table object, then
' loads company-wide settings into globals. Most settings come from "other name" rows keyed by
' company, main code 999 and a sub code. `fncInitDB` must run before any lookup or screen code
' that uses these objects and globals, and it must first succeed in connecting. The other routines
' build on the store selection held by `gobj店舗選択`: one counts the extra stores a copy will reach,
' one selects all stores, and they update `lblCopyTenpo` to match. Both product-reference routines
' end in `Sub商品参照表示_Get`, with either the last product viewed or one picked in the search dialog.
Option Explicit On

Imports GrapeCity.Win.MultiRow

Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    Private Const 店舗 As Integer = 7

    ''' <summary>
    ''' Returns an empty string on success, or the error message when the connection cannot be
    ''' opened, so callers test for a non-empty result. Any setting whose row is missing keeps the
    ''' default assigned just before its lookup.
    ''' </summary>
    Function fncInitDB() As String
        fncInitDB = ""
        ' An already-open connection is reused as it is; an open is only attempted when the state
        ' is Closed.
        If gobjCommDB.mcnnMate.State = ConnectionState.Closed Then
            If gobjCommDB.pfcDBOpen() = False Then
                fncInitDB = "データベースに接続できませんでした。強制終了いたします。"
                Exit Function
            End If
        End If
        ' Each master object is pointed at the connection held by `gobjCommDB`, so every lookup
        ' below runs over the single connection opened above.
        gobjTenpo.mcnnMate = gobjCommDB.mcnnMate
        gobjBumon.mcnnMate = gobjCommDB.mcnnMate
        gobjClass.mcnnMate = gobjCommDB.mcnnMate
        gobjMaker.mcnnMate = gobjCommDB.mcnnMate
        gobjSName.mcnnMate = gobjCommDB.mcnnMate
        gobjSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjEoscd.mcnnMate = gobjCommDB.mcnnMate
        gobjSetmf.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn.mcnnMate = gobjCommDB.mcnnMate
        gobjSyohn_h.mcnnMate = gobjCommDB.mcnnMate
        gobjSSyohn.mcnnMate = gobjCommDB.mcnnMate
        gobjTanto.mcnnMate = gobjCommDB.mcnnMate
        gobjMixmt.mcnnMate = gobjCommDB.mcnnMate
        gobjTaxmf.mcnnMate = gobjCommDB.mcnnMate
        gobj店舗選択.mcnnMate = gobjCommDB.mcnnMate
        gobjLastSiire.mcnnMate = gobjCommDB.mcnnMate
        gobjSYOHNPR.mcnnMate = gobjCommDB.mcnnMate
        gObjBSYOHN.mcnnMate = gobjCommDB.mcnnMate
        gobjHinban.mcnnMate = gobjCommDB.mcnnMate
        gobjSyritu.mcnnMate = gobjCommDB.mcnnMate
        gobjSYCATA.mcnnMate = gobjCommDB.mcnnMate

        ' The shared database helper is assigned the same way, except that `gobj店舗選択` receives it
        ' through its member `gobjcommDB`, not `mobjcommDB`.
        gobjTenpo.mobjcommDB = gobjCommDB
        gobjBumon.mobjcommDB = gobjCommDB
        gobjClass.mobjcommDB = gobjCommDB
        gobjMaker.mobjcommDB = gobjCommDB
        gobjSName.mobjcommDB = gobjCommDB
        gobjSiire.mobjcommDB = gobjCommDB
        gobjEoscd.mobjcommDB = gobjCommDB
        gobjSetmf.mobjcommDB = gobjCommDB
        gobjSyohn.mobjcommDB = gobjCommDB
        gobjSyohn_h.mobjcommDB = gobjCommDB
        gobjSSyohn.mobjcommDB = gobjCommDB
        gobjTanto.mobjcommDB = gobjCommDB
        gobjMixmt.mobjcommDB = gobjCommDB
        gobjTaxmf.mobjcommDB = gobjCommDB
        gobj店舗選択.gobjcommDB = gobjCommDB
        gobjLastSiire.mobjcommDB = gobjCommDB
        gobjSYOHNPR.mobjcommDB = gobjCommDB
        gObjBSYOHN.mobjcommDB = gobjCommDB
        gobjHinban.mobjcommDB = gobjCommDB
        gobjSyritu.mobjcommDB = gobjCommDB
        gobjSYCATA.mobjcommDB = gobjCommDB

        ' `gobjSystem` gets only the connection, not the helper, and it is set before its lookup
        ' further down.
        gobjSystem.mcnnMate = gobjCommDB.mcnnMate
        ' `pfcGetSysdate` fills `mintSYSDATE` and `mintSYSDATE_Time`, which are kept as this
        ' session's start date and time.
        Call gobjCommDB.pfcGetSysdate()
        gintSTART_Date = gobjCommDB.mintSYSDATE
        gintSTART_Time = gobjCommDB.mintSYSDATE_Time
        ' Every setting below follows the same pattern: set company, main code and sub code on row
        ' 0, then call `fncその他名_get`. Only when it returns True are `mdecVALUE1` or `mdecVALUE2`
        ' read.
        With gobjSName

            Call .subその他名_Clear_All()

            '会社マスタから変換区分の取得(SNAMEから取得するように変更)
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 22
            If .fncその他名_get = True Then
                ' `CDbl` yields a Double that is then stored in the global, with implicit
                ' conversion since Option Strict is not on.
                gintIniJanToMaker = CDbl(.mudtSNAME(0).mdecVALUE1)
            End If
        End With

        '商品マスタ変更履歴出力処理の制御をIniに変更(SNAMEに移行)
        gintInI商品変更履歴 = 0
        ' No clear is done here, so row 0 keeps the fields from the previous lookup and only the
        ' key fields are overwritten.
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 32
            If .fncその他名_get = True Then
                gintInI商品変更履歴 = .mudtSNAME(0).mdecVALUE1
            End If
        End With

        ' Becomes True only when VALUE1 converts to exactly 1. A missing row or any other value
        ' leaves it False.
        gblnIniReSetMF = False
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 37
            If .fncその他名_get = True Then
                If CInt(.mudtSNAME(0).mdecVALUE1) = 1 Then
                    gblnIniReSetMF = True
                End If
            End If
        End With

        gblnIniReSYOHNMF = False
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 38
            If .fncその他名_get = True Then
                If CInt(.mudtSNAME(0).mdecVALUE1) = 1 Then
                    gblnIniReSYOHNMF = True
                End If
            End If
        End With

        ' Unlike the flags above, `gblnUseLabel` is not reset first, so it keeps any earlier True
        ' when the row is missing or is not 1.
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 39       'ラベル発行する場合
            If .fncその他名_get = True Then
                If CInt(.mudtSNAME(0).mdecVALUE1) = 1 Then
                    gblnUseLabel = True
                End If
            End If
        End With

        '商品単品画面店舗表示変更
        gintSyohnTenpoLock = 0
        ' Sub code 40 supplies two settings from one row: VALUE1 is the store lock and VALUE2 is
        ' the second flag.
        gintSyohnBuZaiko = 0
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 40
            If .fncその他名_get = True Then
                gintSyohnTenpoLock = CInt(.mudtSNAME(0).mdecVALUE1)
                gintSyohnBuZaiko = CInt(.mudtSNAME(0).mdecVALUE2)
            End If
        End With
        ' The store-lock value is copied into `gobjSyohn` after the lookup, so it is 0 there when
        ' no row exists.
        gobjSyohn.mintSyohnTenpoLock = gintSyohnTenpoLock

        gintEOSCDAutoSet = 0
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 41
            If .fncその他名_get = True Then
                gintEOSCDAutoSet = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
        End With

        gintTenpoSet = 0
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 45
            If .fncその他名_get = True Then
                gintTenpoSet = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
        End With

        'commonからコピー
        gintCD_AutoGet = 0
        gintJAN_Head = 0
        ' Sub codes 83 and 48 are read back to back. Company and main code stay set from the first
        ' lookup, so only the sub code changes.
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 83      '商品CD自動取得(仕入先別)
            If .fncその他名_get = True Then
                gintCD_AutoGet = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 48      '商品CDの自動取得でJAN用「2」自動付加(仕入先別)
            If .fncその他名_get = True Then
                gintJAN_Head = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
        End With

        gint02LabelType = 0
        gint04LabelType = 0
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 382
            If .fncその他名_get = True Then
                gint02LabelType = CInt(.mudtSNAME(0).mdecVALUE1)
                gint04LabelType = CInt(.mudtSNAME(0).mdecVALUE2)
            End If
        End With


        '伝票切り離し区分 取得
        gintDenpCutType = 0
        With gobjSName
            ' A full clear is done before this lookup, so none of the earlier row's fields carry
            ' over.
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 163
            If .fncその他名_get() Then
                ' The Decimal is assigned to the global by implicit conversion, which uses
                ' banker's rounding. For example, 2.5 becomes 2 and 3.5 becomes 4.
                gintDenpCutType = .mudtSNAME(0).mdecVALUE1
            End If
        End With

        '複数税率 取得
        gintMultiTax = 0
        ' The multi-tax setting comes from the system record for the company, not from the "other
        ' name" rows. It stays 0 when that record is not found.
        gobjSystem.subシステム_Clear_All()
        gobjSystem.mudtSYSTM(0).mintKAISYA = gintIni会社
        If gobjSystem.fncシステム_get Then
            gintMultiTax = gobjSystem.mudtSYSTM(0).mintMULTI_TAX
        End If

        '単品画面項目入力順序取得
        gintDispSort_03 = 0
        gintDispSort_07 = 0
        gintDispSort_06 = 0
        gintDispSort_05 = 0
        gintDispSort_08 = 0
        gintDispSort_09 = 0
        gintDispSort_14 = 0
        gintDispSort_22 = 0     '2017/11/04 内税外税２場合に内税１消費税付け加える
        gintDispSort_23 = 0     '2017/11/04 内税外税２場合に内税１消費税付け加える
        gintDispSort_1308 = 0     '2017/11/04 内税外税２場合に内税１消費税付け加える
        gintDispSort_1306 = 0     '#7354
        gintDispSort_1303 = 0   'フリー分類項目表示 #5440対応
        gintDispSort_10 = 0     '2018/10/23 フリー分類項目表示
        gintDispSort_04 = 0     '2018/10/23 フリー分類項目表示
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 101
            If .fncその他名_get = True Then
                gintDispSort_03 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 102
            If .fncその他名_get = True Then
                gintDispSort_07 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 103
            If .fncその他名_get = True Then
                gintDispSort_06 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 104
            If .fncその他名_get = True Then
                gintDispSort_05 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 105
            If .fncその他名_get = True Then
                gintDispSort_08 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 106
            If .fncその他名_get = True Then
                gintDispSort_09 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 107
            If .fncその他名_get = True Then
                gintDispSort_14 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 108
            If .fncその他名_get = True Then
                gintDispSort_22 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 109
            If .fncその他名_get = True Then
                gintDispSort_23 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 110
            If .fncその他名_get = True Then
                gintDispSort_1308 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 111
            If .fncその他名_get = True Then
                gintDispSort_1306 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 112
            If .fncその他名_get = True Then
                gintDispSort_1303 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 113
            If .fncその他名_get = True Then
                gintDispSort_10 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
            .mudtSNAME(0).mlngSUB = 114
            If .fncその他名_get = True Then
                gintDispSort_04 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If

            '原価・プレゼント表示・非表示設定
            .mudtSNAME(0).mlngSUB = 63
            If .fncその他名_get Then
                If CInt(.mudtSNAME(0).mdecVALUE1) = 1 Then
                    gblnIsDispGenkaPres = False
                End If
            End If
        End With

        '発注点差額設定
        gintCheck差額 = 0
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 301
            If .fncその他名_get = True Then
                gintCheck差額 = CInt(.mudtSNAME(0).mdecVALUE1)
            End If
        End With

        'タブ非表示機能 2012/11/02 Add Start
        gintSSTabセット物 = 0
        ' Sub code 306 gives both tab settings: VALUE1 is the set-item tab and VALUE2 is the order
        ' tab.
        gintSSTab発注 = 0
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 306
            If .fncその他名_get = True Then
                gintSSTabセット物 = CInt(.mudtSNAME(0).mdecVALUE1)
                gintSSTab発注 = CInt(.mudtSNAME(0).mdecVALUE2)
            End If
        End With
        'タブ非表示機能 2012/11/02 Add End

        With gobjTenpo
            ' Loads the company's store list into `gdtbTenpo`; the result of the call is not
            ' checked.
            .mintKAISYA = gintIni会社
            Call .FncTENPO_DataTable_Get(gdtbTenpo, True, False, 0, 99999)
        End With

        ' A VALUE1 of exactly 1 enables loading the six spec titles below. The row is cleared
        ' first because the previous lookups left other fields on row 0.
        gintUseSname4KikakuFlag = 0
        With gobjSName
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 236
            If .fncその他名_get Then
                gintUseSname4KikakuFlag = .mudtSNAME(0).mdecVALUE1
            End If
        End With

        ' Main codes 61 to 66, each with sub 0, give the names stored in `gstrKikakuLabel(0)` to
        ' `(5)`. Each lookup clears row 0 because the main code changes, and a missing row leaves
        ' that slot untouched.
        If gintUseSname4KikakuFlag = 1 Then
            '規格1～6のタイトル取得 Add Start 2013/11/09
            With gobjSName
                .subその他名_Clear_All()
                .mudtSNAME(0).mintKAISYA = gintIni会社
                .mudtSNAME(0).mintMAIN = 61
                .mudtSNAME(0).mlngSUB = 0
                If .fncその他名_get Then
                    gstrKikakuLabel(0) = .mudtSNAME(0).mstrNM
                End If
                .subその他名_Clear_All()
                .mudtSNAME(0).mintKAISYA = gintIni会社
                .mudtSNAME(0).mintMAIN = 62
                .mudtSNAME(0).mlngSUB = 0
                If .fncその他名_get Then
                    gstrKikakuLabel(1) = .mudtSNAME(0).mstrNM
                End If
                .subその他名_Clear_All()
                .mudtSNAME(0).mintKAISYA = gintIni会社
                .mudtSNAME(0).mintMAIN = 63
                .mudtSNAME(0).mlngSUB = 0
                If .fncその他名_get Then
                    gstrKikakuLabel(2) = .mudtSNAME(0).mstrNM
                End If
                .subその他名_Clear_All()
                .mudtSNAME(0).mintKAISYA = gintIni会社
                .mudtSNAME(0).mintMAIN = 64
                .mudtSNAME(0).mlngSUB = 0
                If .fncその他名_get Then
                    gstrKikakuLabel(3) = .mudtSNAME(0).mstrNM
                End If
                .subその他名_Clear_All()
                .mudtSNAME(0).mintKAISYA = gintIni会社
                .mudtSNAME(0).mintMAIN = 65
                .mudtSNAME(0).mlngSUB = 0
                If .fncその他名_get Then
                    gstrKikakuLabel(4) = .mudtSNAME(0).mstrNM
                End If
                .subその他名_Clear_All()
                .mudtSNAME(0).mintKAISYA = gintIni会社
                .mudtSNAME(0).mintMAIN = 66
                .mudtSNAME(0).mlngSUB = 0
                If .fncその他名_get Then
                    gstrKikakuLabel(5) = .mudtSNAME(0).mstrNM
                End If
            End With
            '規格1～6のタイトル取得 Add End 2013/11/09

        End If

        ' +++ 2013/04/02 RESERVATION対応 ---------- START
        gintNmKanaLength = 0
        ' Sub code 237 gives the length limit stored in `gintNmKanaLength`, defaulting to 0.
        With gobjSName
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 237
            If .fncその他名_get Then
                gintNmKanaLength = .mudtSNAME(0).mdecVALUE1
            End If
        End With
        '+++ 2013/04/02 RESERVATION対応 ---------- END

        'TAXFREE対応
        gintTaxFree = 0

        ' Sub code 319 supplies the tax-free setting; the row is cleared first and the value stays
        ' 0 when absent.
        With gobjSName
            .subその他名_Clear_All()
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 319
            If .fncその他名_get Then
                gintTaxFree = .mudtSNAME(0).mdecVALUE1
            End If
        End With


        gintSyohnNm_To_HinbanNm = 0
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 327
            If .fncその他名_get = True Then
                gintSyohnNm_To_HinbanNm = CDbl(.mudtSNAME(0).mdecVALUE1)
            End If
        End With
        '----------------------------------------------------------------
        '定価の消費税をどうするか。。
        '内税の場合７２０。外税の場合に消費税をつけて７５６になる商品は取り扱いがあるのだろうか。。
        '決定 2013/5/17
        '定価の消費税をどうするか→定価にも同じ税率で計算する。外税も含む。
        gintTEIKA_TAX = 0
        ' Sub code 60 sets how tax applies to the list price (定価). The existing comment above
        ' records that the same rate is applied, including for tax-exclusive items.
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 60
            If .fncその他名_get = True Then
                gintTEIKA_TAX = CDbl(.mudtSNAME(0).mdecVALUE1)
            End If
        End With
        '----------------------------------------------------------------


        '売価を制御
        gintTab売価制御 = 0
        gintSYCATA = 0
        ' One row (377) gives two settings: VALUE1 is the price-control tab and VALUE2 is
        ' `gintSYCATA`.
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 377
            If .fncその他名_get = True Then
                gintTab売価制御 = CDbl(.mudtSNAME(0).mdecVALUE1)
                gintSYCATA = CDbl(.mudtSNAME(0).mdecVALUE2)
            End If
        End With

        '値引端数処理有機
        gint値引端数処理 = 0
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 65
            If .fncその他名_get = True Then
                gint値引端数処理 = CDbl(.mudtSNAME(0).mdecVALUE1)
            End If
        End With

        'H1002
        'パスワード
        gintPassWord = 0
        ' Sub code 404 gives the password setting, which stays 0 when the row is missing.
        With gobjSName
            .mudtSNAME(0).mintKAISYA = gintIni会社
            .mudtSNAME(0).mintMAIN = 999
            .mudtSNAME(0).mlngSUB = 404
            If .fncその他名_get = True Then
                gintPassWord = CDbl(.mudtSNAME(0).mdecVALUE1)
            End If
        End With


        Return ""
    End Function

    ''' <summary>
    ''' Counts the selected stores in the store selection other than `inttenpo`, shows that count on
    ''' `lblCopyTenpo` and returns it. Example: `mintTenpo_Max` is 3, codes are 1, 2 and 3, all are
    ''' selected and `inttenpo` is 1; the result is 2 and the label reads "対象は設定店舗＋ 2 店舗です。".
    ''' </summary>
    Private Function Fncコピー先店舗数(inttenpo As Integer) As Integer
        Dim i As Integer
        Dim intTENPOSU As Integer = 0

        With gobj店舗選択
            ' With no stores loaded (`mintTenpo_Max` is 0), the loop is skipped and the result is
            ' 0, which shows the "settings store only" text.
            If .mintTenpo_Max <> 0 Then
                For i = 0 To .mintTenpo_Max - 1
                    If .mudtTENPO_SET(i).intCd <> inttenpo Then
                        If .mudtTENPO_SET(i).blnTSEL = True Then
                            intTENPOSU = intTENPOSU + 1
                        End If
                    End If
                Next
            End If
        End With

        If intTENPOSU = 0 Then
            lblCopyTenpo.Text = "対象は設定店舗のみです。"
        Else
            lblCopyTenpo.Text = "対象は設定店舗＋ " & Format(intTENPOSU, "#0") & " 店舗です。"
        End If

        Return intTENPOSU

    End Function

    ''' <summary>
    ''' Resets the selection count to 0, then asks the selector to load every store for the company.
    ''' </summary>
    Private Sub SubTenpo_Set_All()

        With gobj店舗選択
            .mintTenpo_Max = 0
            ' The label changes only when the load reports success; on failure the old label text
            ' stays.
            If .Fnc商品メンテ_Tenpo_All(gintIni会社) Then
                lblCopyTenpo.Text = "対象は全店舗です。"
            End If
        End With

    End Sub

    ''' <summary>
    ''' 【前回商品参照処理】
    '''     前回参照している商品を参照する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub商品前回参照()

        ' Holds the confirmation text built from the saved previous-reference values.
        Dim strMsg As String = ""                                                               ' メッセージ

        '-- 未使用の場合
        If glngSyohn_Back = 0 Then
            ' A saved product code of 0 means nothing has been referenced yet, so only a notice is
            ' shown.
            MsgBox("前回参照商品は、ありません。")
        Else
            '-- 使用中の場合

            '確認メッセージを表示する
            strMsg = "この商品を参照してもよいですか？" & vbCrLf & vbCrLf & _
                     "    店舗 : " & Format(gintTenpo_Back, "0") & vbCrLf & _
                     "    商品 : " & Format(glngSyohn_Back, "0") & vbCrLf & _
                     "    名前 : " & gstrSyohn_Back_NM & vbCrLf & vbCrLf

            ' Only a Yes answer loads the saved store and product through the same display routine
            ' the search path uses. `Format` with "0" prints them as whole numbers.
            If MessageBox.Show(strMsg, "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                Call Sub商品参照表示_Get(gintTenpo_Back, glngSyohn_Back)
            End If
        End If

    End Sub

    ''' <summary>
    ''' 【商品検索参照処理】
    '''     商品検索画面から商品を参照する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Sub商品検索参照()

        ' The product search dialog is shown modally and configured for single selection.
        Dim frm As New frmSYOHN_SELECT.mFrmSYOHN_SELECT

        With frm
            .mintInKaisya = gintIni会社
            ' This sets a flag on this form, not on the dialog, even though it sits inside the
            ' `With` block.
            mbln有効(0) = True
            .CommDB = gobjCommDB
            .mblnMultiSelect = False

            ' `Val` reads leading digits, so "12a" gives store 12, and text with no number gives
            ' 0.
            .mintInTENPO = CInt(Val(Me.txt店舗.Text))
            .mbln初期表示 = True
            .ShowDialog()
            ' Only the first returned product is used, which matches the single-select setting
            ' above.
            If .mblnOutFlag = True Then
                Call Sub商品参照表示_Get(.mudtOutSYOHN(0).intTENPO, .mudtOutSYOHN(0).lngCD)
                ' Clearing `frm` does not affect the `With` target, which was captured when the
                ' block began, so `Dispose` below still runs on the dialog on both paths.
                frm = Nothing
            End If
            .Dispose()
        End With

    End Sub

End Class
