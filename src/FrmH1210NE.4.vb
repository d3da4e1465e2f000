' Builds the product master maintenance screen in two stages. The Load handler creates or reuses
' the shared database object, fills the header and function-key tables, opens the database, sets
' the initial mode and reads the screen definition. The Shown handler then reads parameters that
' decide which tabs and tax panels stay, and sizes the tabs to fit. It registers the input boxes
' in cntTextBox and wires their focus handlers, initializes the screen and obtains a staff code.
' Finally it places the cursor according to the store settings and applies any store or product
' passed in by a calling menu. Shown depends on Load having filled the CntFP and CntHP tables,
' mint処理区分 and the database connection, and every cntTextBox slot must be filled before the
' handler loop runs over it.
Option Strict Off
Option Explicit On

Imports GrapeCity.Win.MultiRow

Partial Public Class FrmH1210NE
	Inherits System.Windows.Forms.Form
#Region "   初期処理"
    '******************************************************
    'NAME         : frmH1210MT_Load
    'FUNCTION     :
    '             :
    'PARAMETER    : ARG1   in     呼出元
    'RETURES      :
    'NOTE         :
    '******************************************************
    Private Sub frmH1210MT_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Loop index, used only to copy the 24 function-key enable flags into Fkey.
        Dim i As Integer		'//INDEX

        ' A missing shared DB object is created fresh; an existing one is reused, stamped with
        ' this program ID and given a start log entry. In that case mblnCalledFromMenu is set, so
        ' it is True only when gobjCommDB already existed.
        If gobjCommDB Is Nothing = True Then
            gobjCommDB = New clsCommDB.mclsCommDB()
        Else
            gobjCommDB.mstrPGMID = gstrPGMID
            gobjCommDB.psbログ出力("起動")
            mblnCalledFromMenu = True
        End If

        ' mblnERR_On stays True for the whole start-up sequence and is cleared only at the end of
        ' the Shown handler.
        mblnERR_On = True

        ' With owner-draw mode the tab captions are painted by TabCon_Draw instead of the default
        ' renderer.
        Tab商品.DrawMode = TabDrawMode.OwnerDrawFixed
        AddHandler Tab商品.DrawItem, AddressOf TabCon_Draw

        '商品マスター画面メニュー表示
        If fncStartMain() = False Then
            End
        End If

        ' The label checkbox stays hidden until the Shown handler sets its visibility from
        ' gblnUseLabel.
        chkUseLabel.Visible = False

        '初期設定
        'H/Pタイトル
        CntHP.mcntHP_Init()
        'F/Pファンクション
        CntFP.mcntFP_Init()
        'ヘッダーパネル表示ﾃﾞｰﾀ
        CntHP.mcntHP_NAME(0) = "商品マスター メンテナンス"
        ' Header slots 0 to 8 hold the title, program ID, version and three caption/value pairs
        ' for store, terminal and staff.
        CntHP.mcntHP_NAME(1) = gstrPGMID				'//プログラムID
        CntHP.mcntHP_NAME(2) = gstrVER					'//Version
        CntHP.mcntHP_NAME(3) = "店舗番号:"
        ' The "####0" format prints the number with no padding, so 12 becomes "12" and 0 becomes
        ' "0".
        CntHP.mcntHP_NAME(4) = Format(gintIni店舗, "####0")
        CntHP.mcntHP_NAME(5) = "端末番号:"
        CntHP.mcntHP_NAME(6) = Format(gintIni端末, "####0")
        CntHP.mcntHP_NAME(7) = "担当者:"
        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")
        'H/P画面表示
        CntHP.mcntHP_Disp()

        'Fkey設定
        CntFP.mcntFPintF_FUNC(0) = True
        ' mcntFPintF_FUNC holds each key's enabled flag and is copied into Fkey once the database
        ' has opened. Keys set False here start disabled.
        CntFP.mcntFPintF_FUNC(1) = True 
        ' The caption shown on the key is built as "F" plus a number, so slot 1 reads "F1".
        CntFP.mcntFPstrL_NAME(1) = "F" & 1
        CntFP.mcntFPstrB_NAME(1) = "終了"
        CntFP.mcntFPcolBColor(1) = Color.LightCoral
        CntFP.mcntFPcolFColor(1) = Color.Black
        CntFP.mcntFPintF_FUNC(3) = False
        CntFP.mcntFPstrL_NAME(3) = "F" & 3
        CntFP.mcntFPstrB_NAME(3) = "中止"
        CntFP.mcntFPcolBColor(3) = Color.LightPink
        CntFP.mcntFPcolFColor(3) = Color.Red

        CntFP.mcntFPintF_FUNC(4) = False
        CntFP.mcntFPstrL_NAME(4) = "F" & 4
        CntFP.mcntFPstrB_NAME(4) = "ラベル"
        CntFP.mcntFPcolBColor(4) = gcolB印字
        CntFP.mcntFPcolFColor(4) = gcolF印字
        CntFP.mcntFPintF_FUNC(5) = True
        CntFP.mcntFPstrL_NAME(5) = "F" & 5
        CntFP.mcntFPstrB_NAME(5) = "フリー"
        CntFP.mcntFPcolBColor(5) = gcolBフリー
        CntFP.mcntFPcolFColor(5) = gcolFフリー

        CntFP.mcntFPintF_FUNC(6) = True
        CntFP.mcntFPstrL_NAME(6) = "F" & 6
        CntFP.mcntFPstrB_NAME(6) = "新規"
        CntFP.mcntFPcolBColor(6) = gcolB新規
        CntFP.mcntFPcolFColor(6) = gcolF新規
        CntFP.mcntFPintF_FUNC(7) = True
        CntFP.mcntFPstrL_NAME(7) = "F" & 7
        CntFP.mcntFPstrB_NAME(7) = "変更"
        CntFP.mcntFPcolBColor(7) = gcolB変更
        CntFP.mcntFPcolFColor(7) = gcolF変更
        CntFP.mcntFPintF_FUNC(8) = True
        CntFP.mcntFPstrL_NAME(8) = "F" & 8
        CntFP.mcntFPstrB_NAME(8) = "削除"
        CntFP.mcntFPcolBColor(8) = gcolB削除
        CntFP.mcntFPcolFColor(8) = gcolF削除

        CntFP.mcntFPintF_FUNC(9) = True
        CntFP.mcntFPstrL_NAME(9) = "F" & 9
        CntFP.mcntFPstrB_NAME(9) = "出力"
        CntFP.mcntFPcolBColor(9) = gcolB印字
        CntFP.mcntFPcolFColor(9) = gcolF印字

        ' The remaining keys are addressed through named constants and not literal indexes. Their
        ' captions may reuse a number already shown on another key.
        CntFP.mcntFPintF_FUNC(F検索) = False
        CntFP.mcntFPstrL_NAME(F検索) = "F" & F検索
        CntFP.mcntFPstrB_NAME(F検索) = "検索"
        CntFP.mcntFPcolBColor(F検索) = Color.LightGray
        CntFP.mcntFPcolFColor(F検索) = Color.Black
        CntFP.mcntFPintF_FUNC(F実行) = True
        CntFP.mcntFPstrL_NAME(F実行) = "F" & F実行
        CntFP.mcntFPstrB_NAME(F実行) = "実行"
        CntFP.mcntFPcolBColor(F実行) = Color.WhiteSmoke
        CntFP.mcntFPcolFColor(F実行) = Color.DarkGreen
        ' From this slot on, the caption number is written as a fixed literal or another constant,
        ' not taken from the slot's own index. For example, F担当 is captioned "F1" whatever slot it
        ' occupies.
        CntFP.mcntFPintF_FUNC(F担当) = True
        CntFP.mcntFPstrL_NAME(F担当) = "F" & 1
        CntFP.mcntFPstrB_NAME(F担当) = "担当者"
        CntFP.mcntFPcolBColor(F担当) = Color.LightGray
        CntFP.mcntFPcolFColor(F担当) = Color.Black
        CntFP.mcntFPintF_FUNC(F設定) = False
        CntFP.mcntFPstrL_NAME(F設定) = "F" & 5
        CntFP.mcntFPstrB_NAME(F設定) = "設定"
        CntFP.mcntFPcolBColor(F設定) = Color.LightGray
        CntFP.mcntFPcolFColor(F設定) = Color.Black
        CntFP.mcntFPintF_FUNC(F店ｺﾋﾟｰ) = False
        CntFP.mcntFPstrL_NAME(F店ｺﾋﾟｰ) = "F" & 7
        CntFP.mcntFPstrB_NAME(F店ｺﾋﾟｰ) = "店コピー"
        CntFP.mcntFPcolBColor(F店ｺﾋﾟｰ) = gcolB変更
        CntFP.mcntFPcolFColor(F店ｺﾋﾟｰ) = gcolF変更
        CntFP.mcntFPintF_FUNC(F店削除) = False
        CntFP.mcntFPstrL_NAME(F店削除) = "F" & 8
        CntFP.mcntFPstrB_NAME(F店削除) = "店削除"
        CntFP.mcntFPcolBColor(F店削除) = gcolB削除
        CntFP.mcntFPcolFColor(F店削除) = gcolF削除
        CntFP.mcntFPintF_FUNC(F店舗) = True
        CntFP.mcntFPstrL_NAME(F店舗) = "F" & F店舗
        CntFP.mcntFPstrB_NAME(F店舗) = "ｺﾋﾟ店舗"
        CntFP.mcntFPcolBColor(F店舗) = gcolB変更
        CntFP.mcntFPcolFColor(F店舗) = gcolF変更
        ' Slot 22 is indexed literally, while its caption is taken from the F店舗 constant.
        CntFP.mcntFPintF_FUNC(22) = False
        CntFP.mcntFPstrL_NAME(22) = "F" & F店舗
        CntFP.mcntFPstrB_NAME(22) = "商前回"
        CntFP.mcntFPcolBColor(22) = Color.LightGray
        CntFP.mcntFPcolFColor(22) = Color.Black
        CntFP.mcntFPintF_FUNC(F商品参照) = False
        CntFP.mcntFPstrL_NAME(F商品参照) = "F" & F検索
        CntFP.mcntFPstrB_NAME(F商品参照) = "商参照"
        CntFP.mcntFPcolBColor(F商品参照) = gcolB印字
        CntFP.mcntFPcolFColor(F商品参照) = gcolF印字
        CntFP.mcntFPintF_FUNC(F明細変更) = False
        CntFP.mcntFPstrL_NAME(F明細変更) = "F" & 6
        CntFP.mcntFPstrB_NAME(F明細変更) = "明細変更"
        CntFP.mcntFPcolBColor(F明細変更) = gcolB新規
        CntFP.mcntFPcolFColor(F明細変更) = gcolF新規
        CntFP.mcntFPintF_FUNC(F変更履歴) = True
        CntFP.mcntFPstrL_NAME(F変更履歴) = "F" & 9
        CntFP.mcntFPstrB_NAME(F変更履歴) = "変更履歴"
        CntFP.mcntFPcolBColor(F変更履歴) = gcolB印字
        CntFP.mcntFPcolFColor(F変更履歴) = gcolF印字

        ' Key 2 is configured after the others and starts disabled.
        CntFP.mcntFPintF_FUNC(2) = False
        CntFP.mcntFPstrL_NAME(2) = "F" & 2
        CntFP.mcntFPstrB_NAME(2) = "自動採番"
        CntFP.mcntFPcolBColor(2) = Color.White
        CntFP.mcntFPcolFColor(2) = Color.DarkViolet

        'DBｵｰﾌﾟﾝ
        Dim aryERR As String = fncInitDB()
        ' fncInitDB returns error text, and an empty string means success. On failure the message
        ' is shown, the form is closed, and Load stops before the function keys are applied.
        If aryERR <> "" Then
            MessageBox.Show(aryERR, "確認", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Close()
            Exit Sub
        End If


        'FunctionKeys Enable・Visible表示
        For i = 1 To 24
            ' Copies flags 1 to 24 into Fkey, which enables or disables each key on screen.
            Fkey(i) = CntFP.mcntFPintF_FUNC(i)
        Next

        'FunctionKeys 文字色・背景色表示
        CntFP.cntsubFP_Disp(1) 'F1〜F12

        'グローバル変数コントロール初期化
        mconCONTROL = txt店舗

        '処理区分初期化
        mint処理区分 = 0
        ' Starts in mode 0 and applies it to the screen. The configured start mode can then
        ' replace it when gintIniメンテMode is below 3.
        Call sub処理区分画面設定()

        'タブ商品　無効
        Tab商品.Enabled = False


        'xml定義　画面表示設定
        Me.SuspendLayout()
        ' The screen definition is applied between SuspendLayout and ResumeLayout, so its many
        ' control changes cause only one layout pass.
        Call subXml_画面定義_Read()
        Me.ResumeLayout()

        '起動モード設定
        If gintIniメンテMode < 3 Then mint処理区分 = gintIniメンテMode : Call sub処理区分画面設定()

        ' GrapeCity MultiRow shortcut: Enter in the set-item grid moves to the next cell.
        Mrsセット物一覧.ShortcutKeyManager.Register(SelectionActions.MoveToNextCell, Keys.Enter)

        ' Passes the label types for codes 02 and 04 to the JAN management object.
        gobjJAN管理.mint02LabelType = gint02LabelType
        gobjJAN管理.mint04LabelType = gint04LabelType

    End Sub                        '//frmH1210MT_Load

    '******************************************************
    'NAME         : frmH1210MT_Shown
    'FUNCTION     : 起動時時データ取得後表示処理
    'PARAMETER    : 
    'RETURES      : 
    'NOTE         : 
    '******************************************************
    Private Sub FrmH1210MT_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Dim i As Integer
        Dim szLabel As System.Drawing.Size
        Dim strGET_TorihikiSaki As String = "" '取引先

        '初期情報取得中表示
        CntFP.mcntFPstrMsg = " 初期情報を取得中・・・  しばらくお待ち下さい"
        ' Display mode 5 shows the "fetching initial data" message while the parameter queries
        ' run.
        CntFP.cntsubFP_Disp(5)

        'ラベル発行チェックボックス表示処理
        chkUseLabel.Visible = gblnUseLabel

        '品番変更パラメータ取得（SYOHN）
        With gobjSyohn
            ' One parameter check drives three flags. The SSYOHN and SYOHNPR flags copy the SYOHN
            ' result. When it is False, gintSSTab顧客売価 is forced to 0.
            .mblnSYOHN_Hukin_Chk = .FncSYOHN_HUKIN_Chk()
            .mblnSSYOHN_Hukin_Chk = .mblnSYOHN_Hukin_Chk 'Virtical（SSSYOHN）商品コードからとってくると時間が掛かるので品番変更パラメータと同一条件で処理する
            .mblnSYOHNPR_Hukin_Chk = .mblnSYOHN_Hukin_Chk
            If .mblnSYOHN_Hukin_Chk = False Then gintSSTab顧客売価 = 0 'フラグ取得

            '品番変更パラメーターが"False"　ならば品番変更処理は無し
        End With

        ' The customer price tab is removed when its flag is 0, whether it was set that way by
        ' configuration or just above.
        If gintSSTab顧客売価 = 0 Then Tab商品.TabPages.Remove(Tab顧客売価)

        '顧客販売単価期間　パラメータ取得（SYOHN）
        With gobjSyohn
            ' The date-period check follows the same pattern: one query result copied to all three
            ' product tables' flags.
            .mblnSYOHN_Date2_Chk = .FncSYOHN_DATE2_Chk()
            .mblnSSYOHN_Date2_Chk = .mblnSYOHN_Date2_Chk
            .mblnSYOHNPR_Date2_Chk = .mblnSYOHN_Date2_Chk
        End With

        'BSYOHNテーブルが存在するかどうかを取得
        gblnBSyohn_Check = gObjBSYOHN.FncBSYOHN_Table_Check()

        ' The set-item and order tabs can be removed only when gintIniMATE is 2. Otherwise they
        ' stay regardless of their own flags.
        If gintIniMATE = 2 Then
            'セット物タブ「非表示」
            If gintSSTabセット物 = 0 Then Tab商品.TabPages.Remove(tabセット物)

            '発注タブ「非表示」
            If gintSSTab発注 = 0 Then Tab商品.TabPages.Remove(tab発注)
        End If

        '売価制御タブ表示パラメータ取得
        If gintTab売価制御 <> 1 Then Tab商品.TabPages.Remove(Tab売価)

        '消費税複数対応処理
        If gintMultiTax = 0 Then
            '消費税表示パネルを単数表示
            PnlMulti_0.Top = 256
            ' In single-tax mode the single-tax panel is placed at a fixed position and the
            ' tax-class price tab is dropped.
            PnlMulti_0.Left = 5
            '税区分価格設定　タブを非表示にする
            Tab商品.TabPages.Remove(Tab価格設定)
            PnlMulti_0.Visible = True
            PnlMulti_0.Enabled = True
            PnlMulti_1.Visible = False
            PnlMulti_1.Enabled = False
        Else
            '消費税表示パネルを複数表示
            PnlMulti_1.Top = 256
            PnlMulti_1.Left = F店ｺﾋﾟｰ
            ' Exactly one of the two tax panels is visible and enabled. The same gintMultiTax test
            ' later picks the matching supplier boxes for slots 29 to 31, 40 to 42 and 47 to 49.
            PnlMulti_0.Visible = False
            PnlMulti_0.Enabled = False
            PnlMulti_1.Visible = True
            PnlMulti_1.Enabled = True
        End If

        szLabel = New System.Drawing.Size
        szLabel = Tab商品.ItemSize
        ' The tab strip width of 1008 is split evenly by integer division over the tabs left after
        ' all removals. For example, 8 tabs give 126 and 7 tabs give 144. This must run after
        ' every Remove call above.
        szLabel.Width = 1008 \ Tab商品.TabPages.Count
        ' ItemSize is a Size structure, so it is copied, changed and assigned back; changing the
        ' copy alone has no effect.
        Tab商品.ItemSize = szLabel

        szLabel = Nothing

        '画面更新
        Me.Refresh()

        'テキストボックスコレクション作成
        cntTextBox(2) = txt店舗 '---Point.210621
        ' Each slot number is the item number. The same numbers index mudt項目Data, for example 2
        ' for store and 3 for product when choosing the status message below.
        cntTextBox(3) = txt商品
        cntTextBox(4) = txt登録日
        cntTextBox(5) = txt最終買上日 '---Point.230622
        cntTextBox(6) = txt削除日
        cntTextBox(7) = txtサブ商品 '---Point.210621
        cntTextBox(8) = txt商品名
        cntTextBox(9) = txtカナ '---Point.230622
        ' Some slots are written through the function-key constants, so each constant's value also
        ' decides which item slot its text box fills.
        cntTextBox(F店舗) = txt規格
        cntTextBox(F検索) = txtクラス
        cntTextBox(F実行) = txt部門
        cntTextBox(F担当) = txtメーカー '---Point.230622
        cntTextBox(14) = txt定価
        cntTextBox(15) = txt移動平均原価
        cntTextBox(16) = txt税区分売上 '---Point.230622
        '消費税複数対応
        cntTextBox(F設定) = txt税区分仕入
        cntTextBox(F明細変更) = txt委託区分
        cntTextBox(F店ｺﾋﾟｰ) = txtセット物区分 '---Point.230622
        cntTextBox(F店削除) = txtミックスマッチ
        cntTextBox(F変更履歴) = txt棚番号
        cntTextBox(22) = txt酒級
        cntTextBox(F商品参照) = txt度数
        cntTextBox(24) = txt容量 '---Point.230622
        cntTextBox(25) = txt入り数 '---Point.230622
        cntTextBox(26) = txt単位 '---Point.230622
        cntTextBox(27) = txt担当者
        cntTextBox(28) = txtレポート '---Point.230622
        If gintMultiTax = 0 Then
            cntTextBox(29) = txt仕入先1_0
            cntTextBox(30) = txt仕入先名1_0
            cntTextBox(31) = txt仕入単品CD1_0 '---Point.230622
        Else
            cntTextBox(29) = txt仕入先1
            cntTextBox(30) = txt仕入先名1
            cntTextBox(31) = txt仕入単品CD1 '---Point.230622
        End If
        ' The single-tax price boxes are registered in every tax mode; only the supplier boxes
        ' depend on gintMultiTax.
        cntTextBox(32) = txt税込売単価1_0
        cntTextBox(33) = txt税抜売単価1_0 '---Point.230622
        cntTextBox(34) = txt税込原単価1_0
        cntTextBox(35) = txt税抜原単価1_0
        cntTextBox(36) = txt税込特売価_0
        cntTextBox(37) = txt税抜特売価_0 '---Point.230622
        cntTextBox(38) = txt税込特原価_0
        cntTextBox(39) = txt税抜特原価_0
        '消費税複数対応
        cntTextBox(134) = txt税分類1_1_売価
        cntTextBox(135) = txt税込売価1_1
        cntTextBox(136) = txt税抜売価1_1
        cntTextBox(137) = txt税分類1_2_売価
        cntTextBox(138) = txt税込売価1_2
        cntTextBox(139) = txt税抜売価1_2
        cntTextBox(140) = txt税分類1_1_原価
        cntTextBox(141) = txt税込原価1_1
        cntTextBox(142) = txt税抜原価1_1


        If gintMultiTax = 0 Then
            cntTextBox(40) = txt仕入先2_0
            cntTextBox(41) = txt仕入先名2_0
            cntTextBox(42) = txt仕入単品CD2_0  '---Point.230622

        Else
            cntTextBox(40) = txt仕入先2
            cntTextBox(41) = txt仕入先名2
            cntTextBox(42) = txt仕入単品CD2  '---Point.230622
        End If
        cntTextBox(43) = txt税込売単価2_0 '---Point.230622
        cntTextBox(44) = txt税抜売単価2_0 '---Point.230622
        cntTextBox(45) = txt税込原単価2_0 '---Point.230622
        cntTextBox(46) = txt税抜原単価2_0 '---Point.230622
        '消費税複数対応
        cntTextBox(143) = txt税分類2_1_売価
        cntTextBox(144) = txt税込売価2_1
        cntTextBox(145) = txt税抜売価2_1
        cntTextBox(146) = txt税分類2_2_売価
        cntTextBox(147) = txt税込売価2_2
        cntTextBox(148) = txt税抜売価2_2
        cntTextBox(149) = txt税分類2_1_原価
        cntTextBox(150) = txt税込原価2_1
        cntTextBox(151) = txt税抜原価2_1

        If gintMultiTax = 0 Then
            cntTextBox(47) = txt仕入先3_0
            cntTextBox(48) = txt仕入先名3_0
            cntTextBox(49) = txt仕入単品CD3_0
        Else
            cntTextBox(47) = txt仕入先3
            cntTextBox(48) = txt仕入先名3
            cntTextBox(49) = txt仕入単品CD3
        End If
        cntTextBox(50) = txt税込売単価3_0 '---Point.230622
        cntTextBox(51) = txt税抜売単価3_0 '---Point.230622
        cntTextBox(52) = txt税込原単価3_0 '---Point.230622
        cntTextBox(53) = txt税抜原単価3_0 '---Point.230622
        '消費税複数対応
        cntTextBox(152) = txt税分類3_1_売価
        cntTextBox(153) = txt税込売価3_1
        cntTextBox(154) = txt税抜売価3_1
        cntTextBox(155) = txt税分類3_2_売価
        cntTextBox(156) = txt税込売価3_2
        cntTextBox(157) = txt税抜売価3_2
        cntTextBox(158) = txt税分類3_1_原価
        cntTextBox(159) = txt税込原価3_1
        cntTextBox(160) = txt税抜原価3_1

        cntTextBox(54) = txt商品名発注 '---Point.230622
        cntTextBox(55) = txt部門名発注 '---Point.230622
        cntTextBox(56) = txt発注区分 '---Point.230622
        cntTextBox(57) = txt発注点
        cntTextBox(58) = txt発注単位数
        cntTextBox(59) = txt適正在庫
        cntTextBox(60) = txt発注停止日
        cntTextBox(61) = txt前回発注日
        cntTextBox(161) = txt発注コード
        cntTextBox(162) = txt発注継続フラグ
        cntTextBox(62) = txt商品名セット物 '---Point.230622
        cntTextBox(63) = txt部門名セット物 '---Point.230622
        cntTextBox(64) = txt数量計
        cntTextBox(65) = txt原価計
        cntTextBox(66) = txt売価計 '---Point.230622
        cntTextBox(67) = txt商品名その他 '---Point.230622
        cntTextBox(68) = txt部門名その他 '---Point.230622
        cntTextBox(69) = txt品番 '---Point.230622
        cntTextBox(70) = txtカラー
        cntTextBox(71) = txtサイズ
        cntTextBox(72) = txtカラー番号
        cntTextBox(73) = txtサイズ番号
        cntTextBox(74) = txt季節番号
        cntTextBox(75) = txt原価
        cntTextBox(76) = txtプレス検品金額
        cntTextBox(77) = txt値引対象１
        cntTextBox(78) = txt値引対象２
        cntTextBox(79) = txtポイント倍数
        '2011/7/14 追加
        cntTextBox(80) = txt企画コード1
        cntTextBox(81) = txt企画コード2
        cntTextBox(82) = txt企画コード3
        cntTextBox(83) = txt企画コード4
        cntTextBox(84) = txt企画コード5
        cntTextBox(85) = txt企画コード6
        '2011/12/12 追加
        cntTextBox(86) = txt顧客販売単価1
        cntTextBox(87) = txt顧客販売単価2
        cntTextBox(88) = txt顧客販売単価3
        '2012/2/2 追加
        cntTextBox(89) = txt品番区分1
        cntTextBox(90) = txt品番区分2
        'オープン値引関連
        cntTextBox(91) = txtOpen1
        cntTextBox(92) = txt最初仕入
        cntTextBox(93) = txt最終仕入
        cntTextBox(94) = txt緊急登録
        'GMS在庫
        cntTextBox(95) = txt在庫数
        cntTextBox(96) = txt決済日付

        cntTextBox(97) = txt顧客売価1
        cntTextBox(98) = txt顧客売価2
        cntTextBox(99) = txt顧客売価3
        cntTextBox(100) = txt顧客売価4
        cntTextBox(101) = txt顧客売価5
        cntTextBox(102) = txt顧客売価6
        cntTextBox(103) = txt顧客売価7
        cntTextBox(104) = txt顧客売価8
        cntTextBox(105) = txt顧客売価9
        cntTextBox(106) = txt顧客売価10

        cntTextBox(107) = txt顧客売価1S
        cntTextBox(108) = txt顧客売価2S
        cntTextBox(109) = txt顧客売価3S
        cntTextBox(110) = txt顧客売価4S
        cntTextBox(111) = txt顧客売価5S
        cntTextBox(112) = txt顧客売価6S
        cntTextBox(113) = txt顧客売価7S
        cntTextBox(114) = txt顧客売価8S
        cntTextBox(115) = txt顧客売価9S
        cntTextBox(116) = txt顧客売価10S

        cntTextBox(117) = txt発売日
        cntTextBox(118) = txt締切日
        ' Slot 119 is never filled here.
        cntTextBox(120) = txtメモ
        cntTextBox(121) = txt売上値引
        cntTextBox(122) = txt最小発注
        cntTextBox(123) = txt最大発注
        cntTextBox(124) = txtGAZOU '---Point.230622
        cntTextBox(125) = txt免税区分 '---Point.230622
        cntTextBox(126) = txt付与ポイント '---Point.230731
        cntTextBox(127) = txt商品名売価
        cntTextBox(128) = txt部門名売価
        cntTextBox(129) = txtメモ2
        cntTextBox(130) = txtメモ3
        cntTextBox(161) = txt発注コード
        cntTextBox(162) = txt発注継続フラグ
        'EnterイベントハンドラＡＤＤ　CAST 店舗〜終了処理日時
        For i = 2 To mintMax_項目

            ' Slots 119 and 129 are skipped, and 130 to 133 match an empty case, so none of these
            ' six get focus handlers. Slot 29 gets the same four handlers as every other slot.
            Select Case i
                Case 119, 129
                    Continue For

                Case 130, 131, 132, 133

                Case 29
                    AddHandler cntTextBox(i).Leave, AddressOf subTextBox_Leave
                    AddHandler cntTextBox(i).GotFocus, AddressOf subTextBox_GotFocus
                    AddHandler cntTextBox(i).LostFocus, AddressOf subTextBox_LostFocus
                    AddHandler cntTextBox(i).MouseClick, AddressOf subTextBox_MouseClick

                Case Else
                    AddHandler cntTextBox(i).Leave, AddressOf subTextBox_Leave
                    AddHandler cntTextBox(i).GotFocus, AddressOf subTextBox_GotFocus
                    AddHandler cntTextBox(i).LostFocus, AddressOf subTextBox_LostFocus
                    AddHandler cntTextBox(i).MouseClick, AddressOf subTextBox_MouseClick

            End Select

        Next i

        '起動時初期表示処理
        CType(txt店舗, TextBox).Text = Format(gintIni店舗, "#0")

        '画面初期化
        Call sub画面初期化()
        ' Runs after the store box has been set from gintIni店舗, so the initialization sees the
        ' default store.
        Call sub画面項目セット処理()

        '担当者ＣＤ　ＳＥＴ
        Call subTANTO_Get(False)

        ' The header staff slot is refreshed with the code subTANTO_Get may have just set.
        CntHP.mcntHP_NAME(8) = Format(glngIni担当者, "####0")

        ' The header text is parsed with CLng, and the staff lookup repeats while the value is 0
        ' or negative, so "0" keeps the loop going.
        While CLng(CntHP.mcntHP_NAME(8)) <= 0
            Call subTANTO_Get(False)

        End While

        CntHP.mcntHP_Disp()

        FrmKey.Enabled = True
        Mrsセット物一覧.Enabled = True
        ' This default focus target is overridden by the cursor rules that follow.
        ActiveControl = txtサブ商品


        'カーソルセット制御
        If gintSyohnTenpoLock = 1 Then
            '店舗ロックがONの時　入力制御対象項目　を商品にする
            txt商品.Enabled = True
            ' mblnChk_Cancel is raised before focus is moved in code and stays True until the
            ' start-up sequence clears it further down.
            mblnChk_Cancel = True
            txt商品.Focus()
            CntFP.mcntFPstrMsg = mudt項目Data(3).mstrMemo1
        Else
            ' Store 0 or 99999 lets the user pick a store, so the cursor starts on the store box.
            ' Any other value is a fixed single store, so its name is shown and the cursor goes to
            ' the product box.
            If gintIni処理店舗 = 0 Or gintIni処理店舗 = 99999 Then
                txt店舗.Enabled = True
                mblnChk_Cancel = True
                txt商品.Enabled = True
                mblnChk_Cancel = True
                '入力制御　は店舗にする
                txt店舗.Focus()
                ' The status-bar prompt is taken from the memo of the item that receives focus,
                ' item 2 for store and item 3 for product.
                CntFP.mcntFPstrMsg = mudt項目Data(2).mstrMemo1
            Else
                '2022/07/06
                '単店時					
                lbl店舗名.Text = fncGetTenpoName(gintIni処理店舗)
                txt商品.Enabled = True
                mblnChk_Cancel = True
                '入力制御　は商品にする
                txt商品.Focus()
                CntFP.mcntFPstrMsg = mudt項目Data(3).mstrMemo1
            End If
        End If

        '初期表示終了
        'ステータスバー表示
        '「初期情報取得中・・・」
        CntFP.cntsubFP_Disp(5)

        'リフレッシュ表示
        Call Me.Refresh()

        '関数→変数へ
        NnsTextBox.NnsTextBox.NnsExitCheckSh = True

        ' Keeps the mode label above any controls that overlap it after the panels were
        ' rearranged.
        lbl処理区分.BringToFront() '前面に

        ' Clearing the flag after all programmatic focus changes returns normal handling to user
        ' input.
        mblnChk_Cancel = False

        ' Ends the start-up phase begun in the Load handler.
        mblnERR_On = False

        '2021/07/09 店舗->商品を移動した際　移動元を保持　戻る場合は過去レート参照　その為　テーブルを作成必要
        gintTenpo_Back = 0
        ' Zeroing the previous store and product means the first move has no prior position.
        glngSyohn_Back = 0

        '設定テーブル取得（セットMF）
        Call subSETMF_DataTable_Set()

        '設定が既存含めて全店の場合 2020/05/15
        If gintTenpoSet = 1 And gintIni処理店舗 = 99999 And gintSyohnTenpoLock = 0 Then
            'ComboItemの値はGet、プログラムで全て追加するように変更
            SubTenpo_Set_All()
        End If


        'H1299メニューから来た場合、フォームロード以降にここで取得した値を個々の項目にあてこむ。
        If mstrCalled <> "" Then
            '2022/07/04
            If gintInTenpo >= 0 And gintSyohnTenpoLock = 0 Then  '3->店舗ロック0
                '店舗
                CType(txt店舗, TextBox).Text = gintInTenpo.ToString
            End If

            '商品
            ActiveControl = txt商品
            ' A passed product code is accepted only when above 0. It is typed into the product
            ' box, and SelectNextControl moves focus on, which raises the Leave handler wired
            ' above as if the user had confirmed the entry.
            If glngInJan > 0 Then
                CType(txt商品, TextBox).Text = glngInJan.ToString
                SelectNextControl(Me.ActiveControl, True, True, True, True)
            End If

        End If

        '20220917
        Call subgdtbSname_40_Set()

    End Sub                        '//frmH1210MT_Shown

#End Region

End Class
