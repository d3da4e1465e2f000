'******************************************************
'NAME         : ModH1210NE_Main
'NOTE         : 商品マスター メンテナンス 共通変数と起動処理
'******************************************************
Module ModH1210NE_Main

    '■ プログラムＩＤ
    Public Const gstrPGMID As String = "H1210NE"

    '■ 処理区分の色（B:背景 F:文字）と表示
    Public gcolBフリー As Color = Color.FromArgb(224, 224, 224)
    ''' <summary>
    ''' Each processing mode has a background (B) and text (F) colour pair. These are fields, not
    ''' constants, so they can be changed while running.
    ''' </summary>
    Public gcolFフリー As Color = Color.Black
    Public gcolB新規 As Color = Color.FromArgb(204, 236, 255)
    Public gcolF新規 As Color = Color.Blue
    Public gcolB変更 As Color = Color.FromArgb(255, 255, 204)
    Public gcolF変更 As Color = Color.DarkGreen
    Public gcolB削除 As Color = Color.FromArgb(255, 220, 220)
    Public gcolF削除 As Color = Color.Red
    Public gcolB印字 As Color = Color.FromArgb(220, 240, 220)
    Public gcolF印字 As Color = Color.Black
    Public gcolName As Color = Color.White
    ''' <summary>
    ''' Captions for the processing modes, paired with the colour pairs above.
    ''' </summary>
    Public gstrフリー処理 As String = "フリー"
    Public gstr新規処理 As String = "新規"
    Public gstr変更処理 As String = "変更"
    Public gstr削除処理 As String = "削除"

    '■ 初期設定（Xml初期設定）
    Public gintIni会社 As Integer
    Public gintIni店舗 As Integer
    Public gstrIni名称 As String
    Public gintIni端末 As Integer
    Public gstrIni端末名称 As String
    Public glngIni担当者 As Long
    Public gintInt複数起動 As Integer
    Public gstrIniオラクル As String
    Public gstrIniCSV_READ_PATH As String
    Public gstrIniCSV_READ_PATHLast As String
    Public gintIniCSV_READ_Last As Integer
    Public gstrIniCSV_WRITE_PATH As String
    Public gstrIniCSV_WRITE_PATHLast As String
    Public gintIniCSV_WRITE_Last As Integer
    Public gstrIniEXCEL_PATH As String
    Public gstrIniPDF_PATH As String
    Public gstrIniLOG_PATH As String
    Public gstrIniLOG As String
    Public gintIni端末Level As Integer
    Public gintIni担当Level As Integer
    Public gintIniメンテMode As Integer
    Public gblnIni実行chk As Boolean
    Public gintIniSuperPassWord As Integer
    Public gintIniPrintNo As Integer
    Public gintIni検索 As Integer
    Public gintIni処理店舗 As Integer
    Public gintIniMATE As Integer
    Public gstrVER As String
    Public gstrAPL_PATH As String

    '■ 名称マスター（999）・システムの設定
    Public gintIniJanToMaker As Integer
    Public gintInI商品変更履歴 As Integer
    Public gblnIniReSetMF As Boolean
    Public gblnIniReSYOHNMF As Boolean
    Public gblnUseLabel As Boolean
    Public gintSyohnTenpoLock As Integer
    Public gintSyohnBuZaiko As Integer
    Public gintEOSCDAutoSet As Integer
    Public gintTenpoSet As Integer
    Public gintCD_AutoGet As Integer
    Public gintJAN_Head As Integer
    Public gint02LabelType As Integer
    Public gint04LabelType As Integer
    Public gintDenpCutType As Integer
    Public gintMultiTax As Integer
    ''' <summary>
    ''' Same suffixes as the intDispSort_* fields of mfrmMASTER_GET, where the value 1 means name
    ''' order and anything else means code order.
    ''' </summary>
    Public gintDispSort_03, gintDispSort_04, gintDispSort_05, gintDispSort_06, gintDispSort_07 As Integer
    Public gintDispSort_08, gintDispSort_09, gintDispSort_10, gintDispSort_14, gintDispSort_22 As Integer
    Public gintDispSort_23, gintDispSort_1303, gintDispSort_1306, gintDispSort_1308 As Integer
    ''' <summary>
    ''' The only setting here with a non-default start value; the others start at 0, False or
    ''' Nothing.
    ''' </summary>
    Public gblnIsDispGenkaPres As Boolean = True
    Public gintCheck差額 As Integer
    Public gintSSTabセット物 As Integer
    Public gintSSTab発注 As Integer
    Public gintUseSname4KikakuFlag As Integer
    ''' <summary>
    ''' Six entries, indexes 0 to 5, all empty until they are set.
    ''' </summary>
    Public gstrKikakuLabel() As String = {"", "", "", "", "", ""}
    Public gintNmKanaLength As Integer
    Public gintTaxFree As Integer
    Public gintSyohnNm_To_HinbanNm As Integer
    Public gintTEIKA_TAX As Integer
    Public gintTab売価制御 As Integer
    Public gintSYCATA As Integer
    Public gint値引端数処理 As Integer
    Public gintPassWord As Integer
    Public gintSTART_Date As Integer
    Public gintSTART_Time As Integer
    ''' <summary>
    ''' Created empty up front, so it is never Nothing.
    ''' </summary>
    Public gdtbTenpo As New DataTable

    '■ 税・売価
    Public gdecTax As Decimal
    Public gintHasuu As Integer
    Public gdecTaxRitu As Decimal
    Public gdecTaxNoRitu As Decimal
    Public gdecTaxNo2Ritu As Decimal
    Public gdecTaxNoDRitu As Decimal
    Public gstrtaxNm As String
    Public gintBTaxNO As Integer
    Public gintBTaxNO2 As Integer
    Public gintBtaxNoD As Integer
    Public gblnCheckTaxPrice As Boolean

    '■ 実行処理
    Public Structure udt処理店舗
        ''' <summary>
        ''' One entry per processing shop; the two flags are per-shop switches kept beside the shop
        ''' code.
        ''' </summary>
        Public intT_CD As Integer
        Public bln商品Get As Boolean
        Public bln発注get As Boolean
    End Structure
    Public gintTENPO As Integer
    Public glngJAN As Long
    Public gintDELDATE As Integer
    Public gudtTenpo() As udt処理店舗
    Public gintTenpo_Max As Integer
    ''' <summary>
    ''' One transaction shared through this module by every caller.
    ''' </summary>
    Public gtrnOracle As Oracle.DataAccess.Client.OracleTransaction
    Public gintHinbanSyori As Integer
    Public gblnMaker_write As Boolean
    Public gblnBSyohn_Check As Boolean
    Public gintTenpo_Back As Integer
    Public glngSyohn_Back As Long
    Public gstrSyohn_Back_NM As String

    '■ セット物
    Public gdtbSetMF As DataTable
    Public gdtbSname_40 As DataTable
    Public gblnSETMF As Boolean
    Public gintSetKubn As Integer
    Public gdecSDkin_Old As Decimal
    Public gdecSDkinS_Old As Decimal
    Public gdecSDkin_New As Decimal
    Public gdecSDkinS_New As Decimal
    Public gintSDeleteDate_Old As Integer
    Public gintSDeleteDate_New As Integer
    Public glngSetJan() As Long
    ''' <summary>
    ''' Both start at -1, which is outside any valid cell or row index.
    ''' </summary>
    Public gintNextCell As Integer = -1
    Public gintNextRow As Integer = -1

    '■ 読込み時の値
    Public gdecDkin_Old As Decimal
    Public gdecDkins_old As Decimal
    Public gintSIIRE_Old As Integer
    Public glngOldEosCd1 As Long
    Public glngOldEosCd2 As Long
    Public glngOldEosCd3 As Long
    Public gintOldSiire1 As Integer
    Public gintOldSiire2 As Integer
    Public gintOldSiire3 As Integer
    ''' <summary>
    ''' Copy of the product data held as it was read.
    ''' </summary>
    Public gmudtOldSyohn As clsSYOHN.mclsSYOHN.Data

    '■ 画面
    Public gblnImage_Get As Boolean
    Public gintSSTab顧客売価 As Integer

    '■ データクラス（gobjCommDB は Load か呼出し元が作る）
    Public gobjCommDB As clsCommDB.mclsCommDB
    ''' <summary>
    ''' Created when the module is first used, which is before Main's body runs, and shared by the
    ''' whole program.
    ''' </summary>
    Public gobjSyohn As New clsSYOHN.mclsSYOHN
    Public gobjSyohn_h As New clsSYOHN_H.mclsSYOHN_H
    Public gObjBSYOHN As New clsBSYOHN.mclsBSYOHN
    Public gobjSSyohn As New clsSSYOHN.mclsSSYOHN
    Public gobjSYOHNPR As New clsSYOHNPR.mclsSYOHNPR
    Public gobjHinban As New clsHINBAN.mclsHINBAN
    Public gobjSetmf As New clsSETMF.mclsSETMF
    Public gobjEoscd As New clsEOSCD.mclsEOSCD
    Public gobjLastSiire As New ClsLASTSIIRE.mclsLASTSIIRE
    Public gobjSYCATA As New clsSYCATA.mclsSYCATA
    Public gobjBumon As New clsBUMON.mclsBUMON
    Public gobjTaxmf As New clsTAXMF.mclsTAXMF
    Public gobjMaker As New clsMAKER.mclsMAKER
    Public gobjSName As New clsSNAME.mclsSNAME
    Public gobjTenpo As New clsTENPO.mclsTENPO
    Public gobjClass As New clsCLASS.mclsCLASS
    Public gobjSiire As New clsSIIRE.mclsSIIRE
    Public gobjTanto As New clsTANTO.mclsTANTO
    Public gobjMixmt As New clsMIXMT.mclsMIXMT
    Public gobjSyritu As New clsSYRITU.mclsSYRITU
    Public gobjSystem As New clsSYSTM.mclsSYSTM
    Public gobjTax As New cls共通.mclsTAX
    Public gobj4Out5In As New cls共通.mcls4Out5In
    Public gobjJAN管理 As New cls共通.mclsJAN管理
    ''' <summary>
    ''' The dialog forms are made up front too, so their instances can be used again in later calls.
    ''' </summary>
    Public gobjPassWord As New cls共通.mFrmPassWord
    Public gobj店舗選択 As New Frm店舗選択.mFrm店舗選択
    Public gobjMaker_Ouick As New FrmMaker_Quick.frmQuickMaker

    '******************************************************
    'NAME         : Main
    'NOTE         : 商品マスター メンテナンス 起動
    '******************************************************
    Public Sub Main()
        Dim frm As New FrmH1210NE()
        ' Mono draws no label line that does not fit whole: the mode caption (ＭＳ ゴシック 24pt, set in
        ' IPAGothic by fonts.conf) needs 33 pixels, one more than the label's 32.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then frm.lbl処理区分.Height += 1
        ' Blocks until the form closes, and Main returns then.
        Application.Run(frm)
    End Sub

End Module
