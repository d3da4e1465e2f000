Partial Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Tab商品 = New System.Windows.Forms.TabControl()
        Me.tabメイン = New System.Windows.Forms.TabPage()
        Me.PnlMulti_1 = New System.Windows.Forms.Panel()
        Me.txt仕入先名1 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先1 = New NnsTextBox.NnsTextBox()
        Me.lbl仕入先名_M = New System.Windows.Forms.Label()
        Me.lbl仕入先 = New System.Windows.Forms.Label()
        Me.lbl税率1_1_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称1_1_原価 = New System.Windows.Forms.Label()
        Me.lbl税率1_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称1_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類1_原価 = New System.Windows.Forms.Label()
        Me.txt税分類1_1_原価 = New NnsTextBox.NnsTextBox()
        Me.lbl税抜原価1 = New System.Windows.Forms.Label()
        Me.lbl税込原価1 = New System.Windows.Forms.Label()
        Me.txt税抜原価1_1 = New NnsTextBox.NnsTextBox()
        Me.txt税込原価1_1 = New NnsTextBox.NnsTextBox()
        Me.lbl税率1_1_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称1_1_売価 = New System.Windows.Forms.Label()
        Me.lbl税率1_売価 = New System.Windows.Forms.Label()
        Me.txt税分類1_1_売価 = New NnsTextBox.NnsTextBox()
        Me.lbl税分類名称1_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類1_売価 = New System.Windows.Forms.Label()
        Me.lbl税抜売単価1 = New System.Windows.Forms.Label()
        Me.lbl税込売単価1 = New System.Windows.Forms.Label()
        Me.txt税抜売価1_1 = New NnsTextBox.NnsTextBox()
        Me.txt税込売価1_1 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD1 = New NnsTextBox.NnsTextBox()
        Me.lbl仕入単品CD = New System.Windows.Forms.Label()
        Me.lbl税率1_2_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称1_2_売価 = New System.Windows.Forms.Label()
        Me.txt税分類1_2_売価 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売価1_2 = New NnsTextBox.NnsTextBox()
        Me.txt税込売価1_2 = New NnsTextBox.NnsTextBox()
        Me.PnlMulti_0 = New System.Windows.Forms.Panel()
        Me.txt税抜特原価_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込特原価_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜特売価_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込特売価_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜原単価3_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜原単価2_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込原単価3_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込原単価2_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価3_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価2_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価3_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価2_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD3_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD2_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名3_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先3_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名2_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先2_0 = New NnsTextBox.NnsTextBox()
        Me.lbl特売価格_0 = New System.Windows.Forms.Label()
        Me.txt税抜原単価1_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込原単価1_0 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売単価1_0 = New NnsTextBox.NnsTextBox()
        Me.txt税込売単価1_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD1_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名1_0 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先1_0 = New NnsTextBox.NnsTextBox()
        Me.lbl税抜原単価 = New System.Windows.Forms.Label()
        Me.lbl税込原単価_0 = New System.Windows.Forms.Label()
        Me.lbl税抜売単価_0 = New System.Windows.Forms.Label()
        Me.lbl税込売単価_0 = New System.Windows.Forms.Label()
        Me.lbl仕入単品CD_0 = New System.Windows.Forms.Label()
        Me.lbl仕入先名_0 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl免税区分名 = New System.Windows.Forms.Label()
        Me.txt免税区分 = New NnsTextBox.NnsTextBox()
        Me.lbl免税区分 = New System.Windows.Forms.Label()
        Me.txt売上値引 = New NnsTextBox.NnsTextBox()
        Me.lbl売上値引 = New System.Windows.Forms.Label()
        Me.lbl季節名 = New System.Windows.Forms.Label()
        Me.lblサイズ名 = New System.Windows.Forms.Label()
        Me.lblカラー名 = New System.Windows.Forms.Label()
        Me.txt季節番号 = New NnsTextBox.NnsTextBox()
        Me.txtサイズ番号 = New NnsTextBox.NnsTextBox()
        Me.txtカラー番号 = New NnsTextBox.NnsTextBox()
        Me.lbl季節番号 = New System.Windows.Forms.Label()
        Me.lblサイズ番号 = New System.Windows.Forms.Label()
        Me.lblカラー番号 = New System.Windows.Forms.Label()
        Me.txtサイズ = New NnsTextBox.NnsTextBox()
        Me.txtカラー = New NnsTextBox.NnsTextBox()
        Me.txt品番 = New NnsTextBox.NnsTextBox()
        Me.lblサイズ = New System.Windows.Forms.Label()
        Me.lblカラー = New System.Windows.Forms.Label()
        Me.lbl品番 = New System.Windows.Forms.Label()
        Me.txtメーカー名 = New NnsTextBox.NnsTextBox()
        Me.lbl緊急登録ｺﾒﾝﾄ = New System.Windows.Forms.Label()
        Me.txt緊急登録 = New NnsTextBox.NnsTextBox()
        Me.lbl緊急登録 = New System.Windows.Forms.Label()
        Me.txtOpen1 = New NnsTextBox.NnsTextBox()
        Me.lblOpen1 = New System.Windows.Forms.Label()
        Me.txtレポート = New NnsTextBox.NnsTextBox()
        Me.txt規格 = New NnsTextBox.NnsTextBox()
        Me.lbl規格 = New System.Windows.Forms.Label()
        Me.lbl担当者名 = New System.Windows.Forms.Label()
        Me.txt担当者 = New NnsTextBox.NnsTextBox()
        Me.lbl担当者 = New System.Windows.Forms.Label()
        Me.lblセット物区分コメント = New System.Windows.Forms.Label()
        Me.lbl委託区分コメント = New System.Windows.Forms.Label()
        Me.lbl税区分仕入コメント = New System.Windows.Forms.Label()
        Me.lbl税区分売上コメント = New System.Windows.Forms.Label()
        Me.lblミックスマッチ名 = New System.Windows.Forms.Label()
        Me.txt棚番号 = New NnsTextBox.NnsTextBox()
        Me.txtミックスマッチ = New NnsTextBox.NnsTextBox()
        Me.txtセット物区分 = New NnsTextBox.NnsTextBox()
        Me.txt委託区分 = New NnsTextBox.NnsTextBox()
        Me.txt税区分仕入 = New NnsTextBox.NnsTextBox()
        Me.txt税区分売上 = New NnsTextBox.NnsTextBox()
        Me.lbl部門名 = New System.Windows.Forms.Label()
        Me.lblクラス名 = New System.Windows.Forms.Label()
        Me.txt移動平均原価 = New NnsTextBox.NnsTextBox()
        Me.txt定価 = New NnsTextBox.NnsTextBox()
        Me.txtメーカー = New NnsTextBox.NnsTextBox()
        Me.txt部門 = New NnsTextBox.NnsTextBox()
        Me.txtクラス = New NnsTextBox.NnsTextBox()
        Me.txtカナ = New NnsTextBox.NnsTextBox()
        Me.txt商品名 = New NnsTextBox.NnsTextBox()
        Me.txtサブ商品 = New NnsTextBox.NnsTextBox()
        Me.lbl移動平均原価 = New System.Windows.Forms.Label()
        Me.lbl棚番号 = New System.Windows.Forms.Label()
        Me.lblミックスマッチ = New System.Windows.Forms.Label()
        Me.lblセット物区分 = New System.Windows.Forms.Label()
        Me.lbl委託区分 = New System.Windows.Forms.Label()
        Me.lbl税区分仕入 = New System.Windows.Forms.Label()
        Me.lbl税区分売上 = New System.Windows.Forms.Label()
        Me.lbl定価 = New System.Windows.Forms.Label()
        Me.lblメーカー = New System.Windows.Forms.Label()
        Me.lbl部門 = New System.Windows.Forms.Label()
        Me.lblクラス = New System.Windows.Forms.Label()
        Me.lblカナ = New System.Windows.Forms.Label()
        Me.lbl商品名 = New System.Windows.Forms.Label()
        Me.lblサブ商品CD = New System.Windows.Forms.Label()
        Me.lblレポート = New System.Windows.Forms.Label()
        Me.lblRecipt = New System.Windows.Forms.Label()
        Me.Tab価格設定 = New System.Windows.Forms.TabPage()
        Me.lbl仕入単品CD3 = New System.Windows.Forms.Label()
        Me.lbl仕入単品CD2 = New System.Windows.Forms.Label()
        Me.txt仕入単品CD3 = New NnsTextBox.NnsTextBox()
        Me.txt仕入単品CD2 = New NnsTextBox.NnsTextBox()
        Me.lbl税率3_1_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称3_1_原価 = New System.Windows.Forms.Label()
        Me.lbl税率3_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称3_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類3_原価 = New System.Windows.Forms.Label()
        Me.txt税分類3_1_原価 = New NnsTextBox.NnsTextBox()
        Me.lbl税抜原価3 = New System.Windows.Forms.Label()
        Me.lbl税込原価3 = New System.Windows.Forms.Label()
        Me.txt税抜原価3_1 = New NnsTextBox.NnsTextBox()
        Me.txt税込原価3_1 = New NnsTextBox.NnsTextBox()
        Me.lbl税率3_1_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称3_1_売価 = New System.Windows.Forms.Label()
        Me.lbl税率3_売価 = New System.Windows.Forms.Label()
        Me.txt税分類3_1_売価 = New NnsTextBox.NnsTextBox()
        Me.lbl税分類名称3_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類3_売価 = New System.Windows.Forms.Label()
        Me.lbl税抜売単価3 = New System.Windows.Forms.Label()
        Me.lbl税込売単価3 = New System.Windows.Forms.Label()
        Me.txt税抜売価3_1 = New NnsTextBox.NnsTextBox()
        Me.txt税込売価3_1 = New NnsTextBox.NnsTextBox()
        Me.lbl税率3_2_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称3_2_売価 = New System.Windows.Forms.Label()
        Me.txt税分類3_2_売価 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売価3_2 = New NnsTextBox.NnsTextBox()
        Me.txt税込売価3_2 = New NnsTextBox.NnsTextBox()
        Me.lbl税率2_1_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称2_1_原価 = New System.Windows.Forms.Label()
        Me.lbl税率2_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称2_原価 = New System.Windows.Forms.Label()
        Me.lbl税分類2_原価 = New System.Windows.Forms.Label()
        Me.txt税分類2_1_原価 = New NnsTextBox.NnsTextBox()
        Me.lbl税抜原価2 = New System.Windows.Forms.Label()
        Me.lbl税込原価2 = New System.Windows.Forms.Label()
        Me.txt税抜原価2_1 = New NnsTextBox.NnsTextBox()
        Me.txt税込原価2_1 = New NnsTextBox.NnsTextBox()
        Me.lbl税率2_1_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称2_1_売価 = New System.Windows.Forms.Label()
        Me.lbl税率2_売価 = New System.Windows.Forms.Label()
        Me.txt税分類2_1_売価 = New NnsTextBox.NnsTextBox()
        Me.lbl税分類名称2_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類2_売価 = New System.Windows.Forms.Label()
        Me.lbl税抜売単価2 = New System.Windows.Forms.Label()
        Me.lbl税込売単価2 = New System.Windows.Forms.Label()
        Me.txt税抜売価2_1 = New NnsTextBox.NnsTextBox()
        Me.txt税込売価2_1 = New NnsTextBox.NnsTextBox()
        Me.lbl税率2_2_売価 = New System.Windows.Forms.Label()
        Me.lbl税分類名称2_2_売価 = New System.Windows.Forms.Label()
        Me.txt税分類2_2_売価 = New NnsTextBox.NnsTextBox()
        Me.txt税抜売価2_2 = New NnsTextBox.NnsTextBox()
        Me.txt税込売価2_2 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先名3 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先3 = New NnsTextBox.NnsTextBox()
        Me.lbl仕入先名3 = New System.Windows.Forms.Label()
        Me.lbl仕入先3 = New System.Windows.Forms.Label()
        Me.txt仕入先名2 = New NnsTextBox.NnsTextBox()
        Me.txt仕入先2 = New NnsTextBox.NnsTextBox()
        Me.lbl仕入先名2 = New System.Windows.Forms.Label()
        Me.lbl仕入先2 = New System.Windows.Forms.Label()
        Me.Tab売価 = New System.Windows.Forms.TabPage()
        Me.PnlSYCAST = New System.Windows.Forms.Panel()
        Me.txtSYCATA_10 = New NnsTextBox.NnsTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSYCATA_9 = New NnsTextBox.NnsTextBox()
        Me.txtSYCATA_1 = New NnsTextBox.NnsTextBox()
        Me.txtSYCATA_2 = New NnsTextBox.NnsTextBox()
        Me.txtSYCATA_8 = New NnsTextBox.NnsTextBox()
        Me.txtSYCATA_3 = New NnsTextBox.NnsTextBox()
        Me.txtSYCATA_4 = New NnsTextBox.NnsTextBox()
        Me.txtSYCATA_7 = New NnsTextBox.NnsTextBox()
        Me.txtSYCATA_5 = New NnsTextBox.NnsTextBox()
        Me.txtSYCATA_6 = New NnsTextBox.NnsTextBox()
        Me.txt部門名売価 = New NnsTextBox.NnsTextBox()
        Me.txt商品名売価 = New NnsTextBox.NnsTextBox()
        Me.lbl部門名売価 = New System.Windows.Forms.Label()
        Me.lbl商品名売価 = New System.Windows.Forms.Label()
        Me.Mrs売価 = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.Template売価1 = New H1210NE.Template売価()
        Me.tab発注 = New System.Windows.Forms.TabPage()
        Me.txt発注コード = New NnsTextBox.NnsTextBox()
        Me.lbl発注コード = New System.Windows.Forms.Label()
        Me.txt最大発注 = New NnsTextBox.NnsTextBox()
        Me.lbl最大発注 = New System.Windows.Forms.Label()
        Me.txt最小発注 = New NnsTextBox.NnsTextBox()
        Me.lbl最小発注 = New System.Windows.Forms.Label()
        Me.txt部門名発注 = New NnsTextBox.NnsTextBox()
        Me.txt商品名発注 = New NnsTextBox.NnsTextBox()
        Me.txt前回発注日 = New NnsTextBox.NnsTextBox()
        Me.lbl発注区分コメント = New System.Windows.Forms.Label()
        Me.txt発注停止日 = New NnsTextBox.NnsTextBox()
        Me.txt適正在庫 = New NnsTextBox.NnsTextBox()
        Me.txt発注単位数 = New NnsTextBox.NnsTextBox()
        Me.txt発注点 = New NnsTextBox.NnsTextBox()
        Me.txt発注区分 = New NnsTextBox.NnsTextBox()
        Me.lbl前回発注日 = New System.Windows.Forms.Label()
        Me.lbl発注停止日 = New System.Windows.Forms.Label()
        Me.lbl適正在庫 = New System.Windows.Forms.Label()
        Me.lbl発注単位数 = New System.Windows.Forms.Label()
        Me.lbl発注点 = New System.Windows.Forms.Label()
        Me.lbl発注区分 = New System.Windows.Forms.Label()
        Me.lbl部門名発注 = New System.Windows.Forms.Label()
        Me.lbl商品名発注 = New System.Windows.Forms.Label()
        Me.tabセット物 = New System.Windows.Forms.TabPage()
        Me.txt数量計 = New NnsTextBox.NnsTextBox()
        Me.lbl売価差 = New System.Windows.Forms.Label()
        Me.lbl原価差 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt売価計 = New NnsTextBox.NnsTextBox()
        Me.txt原価計 = New NnsTextBox.NnsTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl商品売価 = New System.Windows.Forms.Label()
        Me.lblMemo1 = New System.Windows.Forms.Label()
        Me.lbl商品原価 = New System.Windows.Forms.Label()
        Me.txt部門名セット物 = New NnsTextBox.NnsTextBox()
        Me.txt商品名セット物 = New NnsTextBox.NnsTextBox()
        Me.lbl部門名セット物 = New System.Windows.Forms.Label()
        Me.lbl商品名セット物 = New System.Windows.Forms.Label()
        Me.Mrsセット物一覧 = New GrapeCity.Win.MultiRow.GcMultiRow()
        Me.Template13 = New H1210NE.Template1()
        Me.tabその他 = New System.Windows.Forms.TabPage()
        Me.txtメモ3 = New NnsTextBox.NnsTextBox()
        Me.lblメモ3 = New System.Windows.Forms.Label()
        Me.txtメモ2 = New NnsTextBox.NnsTextBox()
        Me.lblメモ2 = New System.Windows.Forms.Label()
        Me.txtGAZOU = New NnsTextBox.NnsTextBox()
        Me.txtメモ = New NnsTextBox.NnsTextBox()
        Me.lblGAZOU = New System.Windows.Forms.Label()
        Me.lblメモ = New System.Windows.Forms.Label()
        Me.lbl単位名 = New System.Windows.Forms.Label()
        Me.lbl企画コード名6 = New System.Windows.Forms.Label()
        Me.lbl企画コード名5 = New System.Windows.Forms.Label()
        Me.lbl企画コード名4 = New System.Windows.Forms.Label()
        Me.lbl企画コード名3 = New System.Windows.Forms.Label()
        Me.lbl企画コード名2 = New System.Windows.Forms.Label()
        Me.lbl企画コード名1 = New System.Windows.Forms.Label()
        Me.lbl酒級名 = New System.Windows.Forms.Label()
        Me.txt単位 = New NnsTextBox.NnsTextBox()
        Me.txt入り数 = New NnsTextBox.NnsTextBox()
        Me.txt容量 = New NnsTextBox.NnsTextBox()
        Me.txt度数 = New NnsTextBox.NnsTextBox()
        Me.txt酒級 = New NnsTextBox.NnsTextBox()
        Me.lbl単位 = New System.Windows.Forms.Label()
        Me.lbl入り数 = New System.Windows.Forms.Label()
        Me.lbl容量 = New System.Windows.Forms.Label()
        Me.lbl度数 = New System.Windows.Forms.Label()
        Me.lbl酒級 = New System.Windows.Forms.Label()
        Me.txt締切日 = New NnsTextBox.NnsTextBox()
        Me.lbl締切日 = New System.Windows.Forms.Label()
        Me.txt発売日 = New NnsTextBox.NnsTextBox()
        Me.lbl発売日 = New System.Windows.Forms.Label()
        Me.txt決済日付 = New NnsTextBox.NnsTextBox()
        Me.lbl決済日付 = New System.Windows.Forms.Label()
        Me.lbl値引対象１コメント = New System.Windows.Forms.Label()
        Me.txt最終仕入 = New NnsTextBox.NnsTextBox()
        Me.lbl最終仕入 = New System.Windows.Forms.Label()
        Me.txt最初仕入 = New NnsTextBox.NnsTextBox()
        Me.lbl最初仕入 = New System.Windows.Forms.Label()
        Me.txt原価 = New NnsTextBox.NnsTextBox()
        Me.lbl原価 = New System.Windows.Forms.Label()
        Me.lbl品番区分名２ = New System.Windows.Forms.Label()
        Me.lbl品番区分名1 = New System.Windows.Forms.Label()
        Me.txt品番区分2 = New NnsTextBox.NnsTextBox()
        Me.txt品番区分1 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード6 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード5 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード4 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード3 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード2 = New NnsTextBox.NnsTextBox()
        Me.txt企画コード1 = New NnsTextBox.NnsTextBox()
        Me.lbl品番区分2 = New System.Windows.Forms.Label()
        Me.lbl品番区分1 = New System.Windows.Forms.Label()
        Me.lbl企画コード6 = New System.Windows.Forms.Label()
        Me.lbl企画コード5 = New System.Windows.Forms.Label()
        Me.lbl企画コード4 = New System.Windows.Forms.Label()
        Me.lbl企画コード3 = New System.Windows.Forms.Label()
        Me.lbl企画コード2 = New System.Windows.Forms.Label()
        Me.lbl企画コード1 = New System.Windows.Forms.Label()
        Me.txtプレス検品金額 = New NnsTextBox.NnsTextBox()
        Me.lblプレス検品金額 = New System.Windows.Forms.Label()
        Me.txt部門名その他 = New NnsTextBox.NnsTextBox()
        Me.txt商品名その他 = New NnsTextBox.NnsTextBox()
        Me.lbl値引対象２コメント = New System.Windows.Forms.Label()
        Me.txt顧客販売単価3 = New NnsTextBox.NnsTextBox()
        Me.txt顧客販売単価2 = New NnsTextBox.NnsTextBox()
        Me.txt顧客販売単価1 = New NnsTextBox.NnsTextBox()
        Me.txt付与ポイント = New NnsTextBox.NnsTextBox()
        Me.txtポイント倍数 = New NnsTextBox.NnsTextBox()
        Me.txt値引対象２ = New NnsTextBox.NnsTextBox()
        Me.txt値引対象１ = New NnsTextBox.NnsTextBox()
        Me.lbl顧客販売単価３ = New System.Windows.Forms.Label()
        Me.lbl顧客販売単価２ = New System.Windows.Forms.Label()
        Me.lbl付与ポイント = New System.Windows.Forms.Label()
        Me.lbl顧客販売単価１ = New System.Windows.Forms.Label()
        Me.lblポイント倍数 = New System.Windows.Forms.Label()
        Me.lbl値引対象２ = New System.Windows.Forms.Label()
        Me.lbl値引対象１ = New System.Windows.Forms.Label()
        Me.lbl部門名その他 = New System.Windows.Forms.Label()
        Me.lbl商品名その他 = New System.Windows.Forms.Label()
        Me.Tab顧客売価 = New System.Windows.Forms.TabPage()
        Me.lbl顧客売価10 = New System.Windows.Forms.Label()
        Me.lbl顧客売価9 = New System.Windows.Forms.Label()
        Me.lbl顧客売価8 = New System.Windows.Forms.Label()
        Me.lbl顧客売価7 = New System.Windows.Forms.Label()
        Me.lbl顧客売価6 = New System.Windows.Forms.Label()
        Me.lbl顧客売価5 = New System.Windows.Forms.Label()
        Me.lbl顧客売価4 = New System.Windows.Forms.Label()
        Me.lbl顧客売価3 = New System.Windows.Forms.Label()
        Me.lbl顧客売価2 = New System.Windows.Forms.Label()
        Me.lbl顧客売価1 = New System.Windows.Forms.Label()
        Me.lblTAXOn = New System.Windows.Forms.Label()
        Me.lblTaxOFF = New System.Windows.Forms.Label()
        Me.txt顧客売価3S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価4S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価5S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価6S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価7S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価8S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価9S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価10S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価2S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価1S = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価3 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価4 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価5 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価6 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価7 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価8 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価9 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価10 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価2 = New NnsTextBox.NnsTextBox()
        Me.txt顧客売価1 = New NnsTextBox.NnsTextBox()
        Me.FrmKey = New System.Windows.Forms.GroupBox()
        Me.PicImage = New System.Windows.Forms.PictureBox()
        Me.chkUseLabel = New System.Windows.Forms.CheckBox()
        Me.lbl在庫数 = New System.Windows.Forms.Label()
        Me.txt在庫数 = New NnsTextBox.NnsTextBox()
        Me.lblCopyTenpo = New System.Windows.Forms.Label()
        Me.lbl削除日 = New System.Windows.Forms.Label()
        Me.lbl最終買上日 = New System.Windows.Forms.Label()
        Me.lbl登録日 = New System.Windows.Forms.Label()
        Me.txt削除日 = New NnsTextBox.NnsTextBox()
        Me.txt最終買上日 = New NnsTextBox.NnsTextBox()
        Me.txt登録日 = New NnsTextBox.NnsTextBox()
        Me.lbl商品コメント = New System.Windows.Forms.Label()
        Me.txt商品 = New NnsTextBox.NnsTextBox()
        Me.lbl商品 = New System.Windows.Forms.Label()
        Me.lbl店舗名 = New System.Windows.Forms.Label()
        Me.txt店舗 = New NnsTextBox.NnsTextBox()
        Me.lbl店舗 = New System.Windows.Forms.Label()
        Me.lbl処理区分 = New System.Windows.Forms.Label()
        Me.CntHP = New cntHaedPanel.cntHeadPanel()
        Me.CntFP = New cntFkeyPanel.cntFkeyPanel()
        Me.Template売価Sub = New H1210NE.Template売価SUB()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txt発注継続フラグ = New NnsTextBox.NnsTextBox()
        Me.lbl発注継続フラグ = New System.Windows.Forms.Label()
        Me.Tab商品.SuspendLayout()
        Me.tabメイン.SuspendLayout()
        Me.PnlMulti_1.SuspendLayout()
        Me.PnlMulti_0.SuspendLayout()
        Me.Tab価格設定.SuspendLayout()
        Me.Tab売価.SuspendLayout()
        Me.PnlSYCAST.SuspendLayout()
        CType(Me.Mrs売価, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab発注.SuspendLayout()
        Me.tabセット物.SuspendLayout()
        CType(Me.Mrsセット物一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabその他.SuspendLayout()
        Me.Tab顧客売価.SuspendLayout()
        Me.FrmKey.SuspendLayout()
        CType(Me.PicImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab商品
        '
        Me.Tab商品.Controls.Add(Me.tabメイン)
        Me.Tab商品.Controls.Add(Me.Tab価格設定)
        Me.Tab商品.Controls.Add(Me.Tab売価)
        Me.Tab商品.Controls.Add(Me.tab発注)
        Me.Tab商品.Controls.Add(Me.tabセット物)
        Me.Tab商品.Controls.Add(Me.tabその他)
        Me.Tab商品.Controls.Add(Me.Tab顧客売価)
        Me.Tab商品.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab商品.ItemSize = New System.Drawing.Size(151, 22)
        Me.Tab商品.Location = New System.Drawing.Point(-4, 180)
        Me.Tab商品.Name = "Tab商品"
        Me.Tab商品.SelectedIndex = 0
        Me.Tab商品.Size = New System.Drawing.Size(1012, 442)
        Me.Tab商品.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.Tab商品.TabIndex = 0
        Me.Tab商品.TabStop = False
        '
        'tabメイン
        '
        Me.tabメイン.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabメイン.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tabメイン.Controls.Add(Me.PnlMulti_1)
        Me.tabメイン.Controls.Add(Me.PnlMulti_0)
        Me.tabメイン.Controls.Add(Me.lbl免税区分名)
        Me.tabメイン.Controls.Add(Me.txt免税区分)
        Me.tabメイン.Controls.Add(Me.lbl免税区分)
        Me.tabメイン.Controls.Add(Me.txt売上値引)
        Me.tabメイン.Controls.Add(Me.lbl売上値引)
        Me.tabメイン.Controls.Add(Me.lbl季節名)
        Me.tabメイン.Controls.Add(Me.lblサイズ名)
        Me.tabメイン.Controls.Add(Me.lblカラー名)
        Me.tabメイン.Controls.Add(Me.txt季節番号)
        Me.tabメイン.Controls.Add(Me.txtサイズ番号)
        Me.tabメイン.Controls.Add(Me.txtカラー番号)
        Me.tabメイン.Controls.Add(Me.lbl季節番号)
        Me.tabメイン.Controls.Add(Me.lblサイズ番号)
        Me.tabメイン.Controls.Add(Me.lblカラー番号)
        Me.tabメイン.Controls.Add(Me.txtサイズ)
        Me.tabメイン.Controls.Add(Me.txtカラー)
        Me.tabメイン.Controls.Add(Me.txt品番)
        Me.tabメイン.Controls.Add(Me.lblサイズ)
        Me.tabメイン.Controls.Add(Me.lblカラー)
        Me.tabメイン.Controls.Add(Me.lbl品番)
        Me.tabメイン.Controls.Add(Me.txtメーカー名)
        Me.tabメイン.Controls.Add(Me.lbl緊急登録ｺﾒﾝﾄ)
        Me.tabメイン.Controls.Add(Me.txt緊急登録)
        Me.tabメイン.Controls.Add(Me.lbl緊急登録)
        Me.tabメイン.Controls.Add(Me.txtOpen1)
        Me.tabメイン.Controls.Add(Me.lblOpen1)
        Me.tabメイン.Controls.Add(Me.txtレポート)
        Me.tabメイン.Controls.Add(Me.txt規格)
        Me.tabメイン.Controls.Add(Me.lbl規格)
        Me.tabメイン.Controls.Add(Me.lbl担当者名)
        Me.tabメイン.Controls.Add(Me.txt担当者)
        Me.tabメイン.Controls.Add(Me.lbl担当者)
        Me.tabメイン.Controls.Add(Me.lblセット物区分コメント)
        Me.tabメイン.Controls.Add(Me.lbl委託区分コメント)
        Me.tabメイン.Controls.Add(Me.lbl税区分仕入コメント)
        Me.tabメイン.Controls.Add(Me.lbl税区分売上コメント)
        Me.tabメイン.Controls.Add(Me.lblミックスマッチ名)
        Me.tabメイン.Controls.Add(Me.txt棚番号)
        Me.tabメイン.Controls.Add(Me.txtミックスマッチ)
        Me.tabメイン.Controls.Add(Me.txtセット物区分)
        Me.tabメイン.Controls.Add(Me.txt委託区分)
        Me.tabメイン.Controls.Add(Me.txt税区分仕入)
        Me.tabメイン.Controls.Add(Me.txt税区分売上)
        Me.tabメイン.Controls.Add(Me.lbl部門名)
        Me.tabメイン.Controls.Add(Me.lblクラス名)
        Me.tabメイン.Controls.Add(Me.txt移動平均原価)
        Me.tabメイン.Controls.Add(Me.txt定価)
        Me.tabメイン.Controls.Add(Me.txtメーカー)
        Me.tabメイン.Controls.Add(Me.txt部門)
        Me.tabメイン.Controls.Add(Me.txtクラス)
        Me.tabメイン.Controls.Add(Me.txtカナ)
        Me.tabメイン.Controls.Add(Me.txt商品名)
        Me.tabメイン.Controls.Add(Me.txtサブ商品)
        Me.tabメイン.Controls.Add(Me.lbl移動平均原価)
        Me.tabメイン.Controls.Add(Me.lbl棚番号)
        Me.tabメイン.Controls.Add(Me.lblミックスマッチ)
        Me.tabメイン.Controls.Add(Me.lblセット物区分)
        Me.tabメイン.Controls.Add(Me.lbl委託区分)
        Me.tabメイン.Controls.Add(Me.lbl税区分仕入)
        Me.tabメイン.Controls.Add(Me.lbl税区分売上)
        Me.tabメイン.Controls.Add(Me.lbl定価)
        Me.tabメイン.Controls.Add(Me.lblメーカー)
        Me.tabメイン.Controls.Add(Me.lbl部門)
        Me.tabメイン.Controls.Add(Me.lblクラス)
        Me.tabメイン.Controls.Add(Me.lblカナ)
        Me.tabメイン.Controls.Add(Me.lbl商品名)
        Me.tabメイン.Controls.Add(Me.lblサブ商品CD)
        Me.tabメイン.Controls.Add(Me.lblレポート)
        Me.tabメイン.Controls.Add(Me.lblRecipt)
        Me.tabメイン.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabメイン.Location = New System.Drawing.Point(4, 26)
        Me.tabメイン.Name = "tabメイン"
        Me.tabメイン.Padding = New System.Windows.Forms.Padding(3)
        Me.tabメイン.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tabメイン.Size = New System.Drawing.Size(1004, 412)
        Me.tabメイン.TabIndex = 0
        Me.tabメイン.Tag = ""
        Me.tabメイン.Text = "メイン"
        Me.tabメイン.UseVisualStyleBackColor = True
        '
        'PnlMulti_1
        '
        Me.PnlMulti_1.BackColor = System.Drawing.Color.Transparent
        Me.PnlMulti_1.Controls.Add(Me.txt仕入先名1)
        Me.PnlMulti_1.Controls.Add(Me.txt仕入先1)
        Me.PnlMulti_1.Controls.Add(Me.lbl仕入先名_M)
        Me.PnlMulti_1.Controls.Add(Me.lbl仕入先)
        Me.PnlMulti_1.Controls.Add(Me.lbl税率1_1_原価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類名称1_1_原価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税率1_原価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類名称1_原価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類1_原価)
        Me.PnlMulti_1.Controls.Add(Me.txt税分類1_1_原価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税抜原価1)
        Me.PnlMulti_1.Controls.Add(Me.lbl税込原価1)
        Me.PnlMulti_1.Controls.Add(Me.txt税抜原価1_1)
        Me.PnlMulti_1.Controls.Add(Me.txt税込原価1_1)
        Me.PnlMulti_1.Controls.Add(Me.lbl税率1_1_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類名称1_1_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税率1_売価)
        Me.PnlMulti_1.Controls.Add(Me.txt税分類1_1_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類名称1_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類1_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税抜売単価1)
        Me.PnlMulti_1.Controls.Add(Me.lbl税込売単価1)
        Me.PnlMulti_1.Controls.Add(Me.txt税抜売価1_1)
        Me.PnlMulti_1.Controls.Add(Me.txt税込売価1_1)
        Me.PnlMulti_1.Controls.Add(Me.txt仕入単品CD1)
        Me.PnlMulti_1.Controls.Add(Me.lbl仕入単品CD)
        Me.PnlMulti_1.Controls.Add(Me.lbl税率1_2_売価)
        Me.PnlMulti_1.Controls.Add(Me.lbl税分類名称1_2_売価)
        Me.PnlMulti_1.Controls.Add(Me.txt税分類1_2_売価)
        Me.PnlMulti_1.Controls.Add(Me.txt税抜売価1_2)
        Me.PnlMulti_1.Controls.Add(Me.txt税込売価1_2)
        Me.PnlMulti_1.Location = New System.Drawing.Point(F検索, 272)
        Me.PnlMulti_1.Name = "PnlMulti_1"
        Me.PnlMulti_1.Size = New System.Drawing.Size(985, 136)
        Me.PnlMulti_1.TabIndex = 127
        Me.PnlMulti_1.Visible = False
        '
        'txt仕入先名1
        '
        Me.txt仕入先名1.AcceptsReturn = True
        Me.txt仕入先名1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先名1.HideSelection = False
        Me.txt仕入先名1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt仕入先名1.Location = New System.Drawing.Point(129, 25)
        Me.txt仕入先名1.MaxLength = 40
        Me.txt仕入先名1.Name = "txt仕入先名1"
        Me.txt仕入先名1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt仕入先名1.NnsDecimal = 0
        Me.txt仕入先名1.NnsDefault = ""
        Me.txt仕入先名1.NnsErrValue = False
        Me.txt仕入先名1.NnsExitCheck = True
        Me.txt仕入先名1.NnsFormat = ""
        Me.txt仕入先名1.NnsMaxByte = 40
        Me.txt仕入先名1.NnsMaxValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先名1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.ALLCTRL
        Me.txt仕入先名1.NnsMsg = "入力は全角20文字以内です。"
        Me.txt仕入先名1.NnsNextFocus = True
        Me.txt仕入先名1.NnsOnlyChar = ""
        Me.txt仕入先名1.NnsSelAll = True
        Me.txt仕入先名1.Nnsﾏｲﾅｽ = False
        Me.txt仕入先名1.Size = New System.Drawing.Size(221, 22)
        Me.txt仕入先名1.TabIndex = 435
        Me.txt仕入先名1.TabStop = False
        Me.txt仕入先名1.Tag = "28"
        '
        'txt仕入先1
        '
        Me.txt仕入先1.AcceptsReturn = True
        Me.txt仕入先1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt仕入先1.HideSelection = False
        Me.txt仕入先1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt仕入先1.Location = New System.Drawing.Point(24, 25)
        Me.txt仕入先1.MaxLength = 6
        Me.txt仕入先1.Name = "txt仕入先1"
        Me.txt仕入先1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt仕入先1.NnsDecimal = 0
        Me.txt仕入先1.NnsDefault = "0"
        Me.txt仕入先1.NnsErrValue = False
        Me.txt仕入先1.NnsExitCheck = True
        Me.txt仕入先1.NnsFormat = ""
        Me.txt仕入先1.NnsMaxByte = 6
        Me.txt仕入先1.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt仕入先1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt仕入先1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt仕入先1.NnsMsg = "入力は 0-999999 です。"
        Me.txt仕入先1.NnsNextFocus = True
        Me.txt仕入先1.NnsOnlyChar = ""
        Me.txt仕入先1.NnsSelAll = True
        Me.txt仕入先1.Nnsﾏｲﾅｽ = False
        Me.txt仕入先1.Size = New System.Drawing.Size(102, 22)
        Me.txt仕入先1.TabIndex = 434
        Me.txt仕入先1.Tag = "27"
        Me.txt仕入先1.Text = "0"
        Me.txt仕入先1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl仕入先名_M
        '
        Me.lbl仕入先名_M.BackColor = System.Drawing.Color.Transparent
        Me.lbl仕入先名_M.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先名_M.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先名_M.Location = New System.Drawing.Point(129, 2)
        Me.lbl仕入先名_M.Name = "lbl仕入先名_M"
        Me.lbl仕入先名_M.Size = New System.Drawing.Size(221, 22)
        Me.lbl仕入先名_M.TabIndex = 433
        Me.lbl仕入先名_M.Text = "仕入先名称"
        Me.lbl仕入先名_M.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl仕入先
        '
        Me.lbl仕入先.BackColor = System.Drawing.Color.Transparent
        Me.lbl仕入先.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl仕入先.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl仕入先.Location = New System.Drawing.Point(24, 2)
        Me.lbl仕入先.Name = "lbl仕入先"
        Me.lbl仕入先.Size = New System.Drawing.Size(102, 22)
        Me.lbl仕入先.TabIndex = 432
        Me.lbl仕入先.Text = "仕入先*"
        Me.lbl仕入先.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税率1_1_原価
        '
        Me.lbl税率1_1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率1_1_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率1_1_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl税率1_1_原価.Location = New System.Drawing.Point(725, 88)
        Me.lbl税率1_1_原価.Name = "lbl税率1_1_原価"
        Me.lbl税率1_1_原価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率1_1_原価.TabIndex = 431
        Me.lbl税率1_1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称1_1_原価
        '
        Me.lbl税分類名称1_1_原価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称1_1_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称1_1_原価.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl税分類名称1_1_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl税分類名称1_1_原価.Location = New System.Drawing.Point(611, 88)
        Me.lbl税分類名称1_1_原価.Name = "lbl税分類名称1_1_原価"
        Me.lbl税分類名称1_1_原価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称1_1_原価.TabIndex = 430
        Me.lbl税分類名称1_1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl税率1_原価
        '
        Me.lbl税率1_原価.BackColor = System.Drawing.Color.Transparent
        Me.lbl税率1_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率1_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率1_原価.Location = New System.Drawing.Point(725, 49)
        Me.lbl税率1_原価.Name = "lbl税率1_原価"
        Me.lbl税率1_原価.Size = New System.Drawing.Size(59, 39)
        Me.lbl税率1_原価.TabIndex = 429
        Me.lbl税率1_原価.Text = "税率"
        Me.lbl税率1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類名称1_原価
        '
        Me.lbl税分類名称1_原価.BackColor = System.Drawing.Color.Transparent
        Me.lbl税分類名称1_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称1_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類名称1_原価.Location = New System.Drawing.Point(611, 49)
        Me.lbl税分類名称1_原価.Name = "lbl税分類名称1_原価"
        Me.lbl税分類名称1_原価.Size = New System.Drawing.Size(112, 39)
        Me.lbl税分類名称1_原価.TabIndex = 428
        Me.lbl税分類名称1_原価.Text = "税分類名称"
        Me.lbl税分類名称1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税分類1_原価
        '
        Me.lbl税分類1_原価.BackColor = System.Drawing.Color.Transparent
        Me.lbl税分類1_原価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類1_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税分類1_原価.Location = New System.Drawing.Point(541, 49)
        Me.lbl税分類1_原価.Name = "lbl税分類1_原価"
        Me.lbl税分類1_原価.Size = New System.Drawing.Size(68, 39)
        Me.lbl税分類1_原価.TabIndex = 427
        Me.lbl税分類1_原価.Text = "税分類コード"
        Me.lbl税分類1_原価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt税分類1_1_原価
        '
        Me.txt税分類1_1_原価.AcceptsReturn = True
        Me.txt税分類1_1_原価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類1_1_原価.HideSelection = False
        Me.txt税分類1_1_原価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税分類1_1_原価.Location = New System.Drawing.Point(541, 88)
        Me.txt税分類1_1_原価.MaxLength = 14
        Me.txt税分類1_1_原価.Name = "txt税分類1_1_原価"
        Me.txt税分類1_1_原価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt税分類1_1_原価.NnsDecimal = 0
        Me.txt税分類1_1_原価.NnsDefault = "0"
        Me.txt税分類1_1_原価.NnsErrValue = False
        Me.txt税分類1_1_原価.NnsExitCheck = True
        Me.txt税分類1_1_原価.NnsFormat = ""
        Me.txt税分類1_1_原価.NnsMaxByte = 14
        Me.txt税分類1_1_原価.NnsMaxValue = New Decimal(New Integer() {276447231, 23283, 0, 0})
        Me.txt税分類1_1_原価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税分類1_1_原価.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt税分類1_1_原価.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt税分類1_1_原価.NnsNextFocus = True
        Me.txt税分類1_1_原価.NnsOnlyChar = ""
        Me.txt税分類1_1_原価.NnsSelAll = True
        Me.txt税分類1_1_原価.Nnsﾏｲﾅｽ = False
        Me.txt税分類1_1_原価.Size = New System.Drawing.Size(68, 22)
        Me.txt税分類1_1_原価.TabIndex = 426
        Me.txt税分類1_1_原価.Tag = "0"
        Me.txt税分類1_1_原価.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税抜原価1
        '
        Me.lbl税抜原価1.BackColor = System.Drawing.Color.Transparent
        Me.lbl税抜原価1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税抜原価1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税抜原価1.Location = New System.Drawing.Point(874, 49)
        Me.lbl税抜原価1.Name = "lbl税抜原価1"
        Me.lbl税抜原価1.Size = New System.Drawing.Size(86, 39)
        Me.lbl税抜原価1.TabIndex = 425
        Me.lbl税抜原価1.Text = "原単価" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（税抜）"
        Me.lbl税抜原価1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl税込原価1
        '
        Me.lbl税込原価1.BackColor = System.Drawing.Color.Transparent
        Me.lbl税込原価1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税込原価1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税込原価1.Location = New System.Drawing.Point(786, 49)
        Me.lbl税込原価1.Name = "lbl税込原価1"
        Me.lbl税込原価1.Size = New System.Drawing.Size(86, 39)
        Me.lbl税込原価1.TabIndex = 424
        Me.lbl税込原価1.Text = "原単価" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（税込）"
        Me.lbl税込原価1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt税抜原価1_1
        '
        Me.txt税抜原価1_1.AcceptsReturn = True
        Me.txt税抜原価1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税抜原価1_1.HideSelection = False
        Me.txt税抜原価1_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税抜原価1_1.Location = New System.Drawing.Point(874, 88)
        Me.txt税抜原価1_1.MaxLength = 16
        Me.txt税抜原価1_1.Name = "txt税抜原価1_1"
        Me.txt税抜原価1_1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt税抜原価1_1.NnsDecimal = 2
        Me.txt税抜原価1_1.NnsDefault = "0"
        Me.txt税抜原価1_1.NnsErrValue = False
        Me.txt税抜原価1_1.NnsExitCheck = True
        Me.txt税抜原価1_1.NnsFormat = "#,##0.00"
        Me.txt税抜原価1_1.NnsMaxByte = F検索
        Me.txt税抜原価1_1.NnsMaxValue = New Decimal(New Integer() {1215752191, F商品参照, 0, 131072})
        Me.txt税抜原価1_1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税抜原価1_1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt税抜原価1_1.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税抜原価1_1.NnsNextFocus = True
        Me.txt税抜原価1_1.NnsOnlyChar = ""
        Me.txt税抜原価1_1.NnsSelAll = True
        Me.txt税抜原価1_1.Nnsﾏｲﾅｽ = False
        Me.txt税抜原価1_1.Size = New System.Drawing.Size(86, 22)
        Me.txt税抜原価1_1.TabIndex = 422
        Me.txt税抜原価1_1.Tag = "37"
        Me.txt税抜原価1_1.Text = "12,345,678"
        Me.txt税抜原価1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt税込原価1_1
        '
        Me.txt税込原価1_1.AcceptsReturn = True
        Me.txt税込原価1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税込原価1_1.HideSelection = False
        Me.txt税込原価1_1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税込原価1_1.Location = New System.Drawing.Point(786, 88)
        Me.txt税込原価1_1.MaxLength = 16
        Me.txt税込原価1_1.Name = "txt税込原価1_1"
        Me.txt税込原価1_1.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt税込原価1_1.NnsDecimal = 2
        Me.txt税込原価1_1.NnsDefault = "0"
        Me.txt税込原価1_1.NnsErrValue = False
        Me.txt税込原価1_1.NnsExitCheck = True
        Me.txt税込原価1_1.NnsFormat = "#,##0.00"
        Me.txt税込原価1_1.NnsMaxByte = F検索
        Me.txt税込原価1_1.NnsMaxValue = New Decimal(New Integer() {1215752191, F商品参照, 0, 131072})
        Me.txt税込原価1_1.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt税込原価1_1.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt税込原価1_1.NnsMsg = "入力は 0-999999999.99 です。"
        Me.txt税込原価1_1.NnsNextFocus = True
        Me.txt税込原価1_1.NnsOnlyChar = ""
        Me.txt税込原価1_1.NnsSelAll = True
        Me.txt税込原価1_1.Nnsﾏｲﾅｽ = False
        Me.txt税込原価1_1.Size = New System.Drawing.Size(86, 22)
        Me.txt税込原価1_1.TabIndex = 423
        Me.txt税込原価1_1.Tag = "36"
        Me.txt税込原価1_1.Text = "12,345,678"
        Me.txt税込原価1_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl税率1_1_売価
        '
        Me.lbl税率1_1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税率1_1_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率1_1_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl税率1_1_売価.Location = New System.Drawing.Point(300, 88)
        Me.lbl税率1_1_売価.Name = "lbl税率1_1_売価"
        Me.lbl税率1_1_売価.Size = New System.Drawing.Size(59, 22)
        Me.lbl税率1_1_売価.TabIndex = 421
        Me.lbl税率1_1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl税分類名称1_1_売価
        '
        Me.lbl税分類名称1_1_売価.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl税分類名称1_1_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税分類名称1_1_売価.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lbl税分類名称1_1_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lbl税分類名称1_1_売価.Location = New System.Drawing.Point(186, 88)
        Me.lbl税分類名称1_1_売価.Name = "lbl税分類名称1_1_売価"
        Me.lbl税分類名称1_1_売価.Size = New System.Drawing.Size(112, 22)
        Me.lbl税分類名称1_1_売価.TabIndex = 420
        Me.lbl税分類名称1_1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl税率1_売価
        '
        Me.lbl税率1_売価.BackColor = System.Drawing.Color.Transparent
        Me.lbl税率1_売価.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl税率1_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl税率1_売価.Location = New System.Drawing.Point(300, 49)
        Me.lbl税率1_売価.Name = "lbl税率1_売価"
        Me.lbl税率1_売価.Size = New System.Drawing.Size(59, 39)
        Me.lbl税率1_売価.TabIndex = 419
        Me.lbl税率1_売価.Text = "税率"
        Me.lbl税率1_売価.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt税分類1_1_売価
        '
        Me.txt税分類1_1_売価.AcceptsReturn = True
        Me.txt税分類1_1_売価.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt税分類1_1_売価.HideSelection = False
        Me.txt税分類1_1_売価.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt税分類1_1_売価.Location = New System.Drawing.Point(116, 88)
        Me.txt税分類1_1_売価.MaxLength = 14
        Me.txt税分類1_1_売価.Name = "txt税分類1_1_売価"
        Me.txt税分類1_1_売価.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NONE
        Me.txt税分類1_1_売価.NnsDecimal = 0
        Me.txt税分類1_1_売価.NnsDefault = "0"
        Me.txt税分類1_1_売価.NnsErrValue = False
        Me.txt税分類1_1_売価.NnsExitCheck = True
        Me.txt税分類1_1_売価.NnsFormat = ""
        Me.txt税分類1_1_売価.NnsMaxByte = 3
        Me.txt税分類1_1_売価.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt税分類1_1_売価.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
        Me.InitializeComponentPart8()
        Me.InitializeComponentPart9()
        Me.InitializeComponentPart10()
        Me.InitializeComponentPart11()
        Me.InitializeComponentPart12()
    End Sub

End Class
