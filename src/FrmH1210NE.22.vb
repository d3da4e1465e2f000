' Resets the product maintenance form to a blank starting state and switches function key 2 on or
' off as focus moves between the product and sub-product code boxes. sub画面初期化 applies the
' processing mode and sets the Fkey flags. It then lays out the store box according to the store
' lock and the configured processing store, and applies all keys with one call to
' subFkey_Function. After that it disables the tab control and clears every field in the product,
' supplier, order, set-item, other-info and price sections, ending by writing "0" into the tax
' classification boxes. The two GotFocus handlers share the Fkey array and mint処理区分 with this
' routine, and each of them calls subFkey_Function after changing Fkey(2).
Imports GrapeCity.Win.MultiRow
Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    '*******************************************************************************
    '　機能：画面初期化処理
    '　引数：無し
    ' 戻値：無し
    '*******************************************************************************
    Private Sub sub画面初期化()

        Const THIS_METHOD_NAME As String = "Private Sub sub画面初期化"

        ' k ends up as the number typed in txt店舗, or 0 when that box is empty, and it is passed to
        ' Fncコピー先店舗数 only in the unlocked-store branch; the other branches leave it at 0 and never
        ' use it.
        Dim k As Integer 'コピー先店舗数

        '　処理区分の設定
        If gintIniメンテMode < 3 Then
            ' Only mode values below 3 are copied into mint処理区分 and passed through sub処理区分画面設定; a
            ' value of 3 or more leaves mint処理区分 as it was.
            mint処理区分 = gintIniメンテMode
            Call sub処理区分画面設定()
        End If

        '各種制御項目初期化
        gblnMaker_write = False         '商品画面へ戻る時にメーカー項目の未表示にする

        k = 0

        'Fkey制御（使用の場合：True　未使用の場合：Flase）
        Fkey(1) = True      '終る
        Fkey(3) = True      '取消
        Fkey(4) = False      '項目初期化　*** 初期表示は常にFalse 
        Fkey(5) = True      '削除
        Fkey(6) = True      '戻る
        Fkey(7) = True      '次頁
        Fkey(8) = True      '前頁
        Fkey(9) = True      '項目クリア

        Fkey(F検索) = True '検索
        Fkey(F実行) = False      '実行　*** 初期表示は常にFalse 
        Fkey(F担当) = True      '担当
        Fkey(F設定) = True      '設定
        Fkey(F店ｺﾋﾟｰ) = False      '店ｺﾋﾟｰ　*** 初期表示は常にFalse 
        Fkey(F店削除) = False      '店削除　*** 初期表示は常にFalse 
        Fkey(22) = False   '検索条件　*** 初期表示は常にFalse 
        Fkey(F商品参照) = False   '商品参照　*** 初期表示は常にFalse 
        Fkey(F明細変更) = False   '変更履歴表　*** 初期表示は常にFalse 

        ' Key 2 always starts disabled here; txt商品_GotFocus is the only handler shown that turns
        ' it back on.
        Fkey(2) = False '次キー 初期表示は常にFalse

        mblnChk_Cancel = True '取消可能

        '店舗の処理　
        '店舗ﾛｯｸがあれば空白でロック
        If gintSyohnTenpoLock = 1 Then
            ' With store lock 1 the store is fixed to "0", and the store box, its labels and the
            ' copy-store label are hidden. The store key is turned off and focus goes straight to
            ' the product code.
            txt店舗.Text = "0"
            txt店舗.Enabled = False
            txt商品.Enabled = True
            lbl店舗.Visible = False
            lbl店舗名.Visible = False
            txt店舗.Visible = False

            mblnChk_Cancel = True ''取消可能 True:可能   False:不可能

            Fkey(F店舗) = False '店舗
            lblCopyTenpo.Visible = False
            txt商品.Focus()

            '店舗ﾛｯｸがなければコントロール表示
        ElseIf gintIni処理店舗 = 0 Or gintIni処理店舗 = 99999 Then

            txt店舗.Enabled = True
            txt商品.Enabled = True

            mblnChk_Cancel = True ''取消可能 True:可能   False:不可能

            '印刷の有無エリア　ReadOnlyの状態を解除（可能にする）
            txt店舗.ReadOnly = False

            '初期フォーカス　設定
            txt店舗.Focus()
            lblCopyTenpo.Visible = True
            Fkey(F店舗) = True '店舗

            'コピー先店舗の初期表示
            If CType(txt店舗.Text, String) = "" Then
            Else
                ' Text such as "12" gives k = 12, which Fncコピー先店舗数 then receives; an empty box
                ' skips the conversion.
                k = CType(txt店舗.Text, Integer)
            End If
            Call Fncコピー先店舗数(k)

        Else
            ' Any other configured store, such as 5, is shown as "5" through the "#0" format and
            ' locked read-only. Focus goes to the product code and the store key is turned off, so
            ' the user works only on that store.
            txt店舗.Text = Format(gintIni処理店舗, "#0")
            txt店舗.Enabled = False
            txt商品.Enabled = True

            '印刷の有無エリア　ReadOnlyの状態を設定（不可能にする）
            txt店舗.ReadOnly = True

            mblnChk_Cancel = True ''取消可能 True:可能   False:不可能

            '初期フォーカス　設定
            txt商品.Focus()
            Fkey(F店舗) = False '店舗

            lblCopyTenpo.Visible = False

        End If

        ' Every Fkey value set above, including F店舗 from whichever branch ran, is applied in this
        ' single call, so any new key setting must come before it.
        Call subFkey_Function() 'ファンクションキーの設定

        mblnChk_Cancel = True ''取消可能 True:可能   False:不可能

        'タブは使えない状態に
        Me.Tab商品.Enabled = False

        'タブは商品部門にセット
        Me.Tab商品.SelectedIndex = 0

        ' mblnChk_Cancel is False while the mode is reapplied and the product master fields are
        ' cleared, and is set to True again at the start of the supplier section, so it is True
        ' when the routine finishes.
        mblnChk_Cancel = False ''取消不可能 True:可能   False:不可能


        '処理区分の設定
        If gintIniメンテMode < 3 Then
            mint処理区分 = gintIniメンテMode
            Call sub処理区分画面設定()
        End If


        '①商品マスタ（110200)　１つ目＊＊＊＊＊＊＊＊＊＊＊＊＊
        '商品項目クリア
        txt商品.Text = Nothing
        '登録日
        txt登録日.Text = Nothing
        '最終買上日
        txt最終買上日.Text = Nothing
        '削除日付
        txt削除日.Text = Nothing
        'サブ商品
        txtサブ商品.Text = Nothing
        '商品名
        txt商品名.Text = Nothing
        'カナ
        txtカナ.Text = Nothing
        'スルＰ規格
        txt規格.Text = Nothing
        'クラス
        txtクラス.Text = Nothing
        lblクラス名.Text = Nothing
        '部門
        txt部門.Text = Nothing
        lbl部門名.Text = Nothing
        'メーカー
        txtメーカー.Text = Nothing
        'メーカー名
        txtメーカー名.Text = Nothing
        txtメーカー名.Enabled = True
        ' The maker name box is re-enabled and given the gcolName colour on every reset, whatever
        ' state the previous record left it in.
        txtメーカー名.BackColor = gcolName
        '定価
        txt定価.Text = Nothing
        '移動平均原価
        txt移動平均原価.Text = Nothing
        '税区分売上
        txt税区分売上.Text = Nothing
        '税区分仕入
        txt税区分仕入.Text = Nothing
        '委託区分
        txt委託区分.Text = Nothing
        'セット物区分
        txtセット物区分.Text = Nothing
        'ミックスマッチ
        txtミックスマッチ.Text = Nothing
        lblミックスマッチ名.Text = Nothing
        '棚番号
        txt棚番号.Text = Nothing
        '酒級
        txt酒級.Text = Nothing
        lbl酒級名.Text = Nothing
        '度数
        txt度数.Text = Nothing
        '容量
        txt容量.Text = Nothing
        '入数
        txt入り数.Text = Nothing
        '単位
        txt単位.Text = Nothing
        lbl単位名.Text = Nothing
        '担当者
        txt担当者.Text = Nothing
        lbl担当者名.Text = Nothing
        'レポート
        txtレポート.Text = Nothing


        '②仕入先情報（発注情報）＊＊＊＊＊＊＊＊＊＊＊＊
        '①１行目　仕入先
        txt仕入先1.Text = Nothing
        txt仕入先名1.Text = Nothing
        txt仕入単品CD1.Text = Nothing
        txt仕入先1_0.Text = Nothing
        txt仕入先名1_0.Text = Nothing
        txt仕入単品CD1_0.Text = Nothing
        'A単価１
        txt税分類1_1_売価.Text = Nothing
        lbl税分類名称1_1_売価.Text = Nothing
        lbl税率1_1_売価.Text = Nothing
        txt税込売価1_1.Text = Nothing
        txt税抜売価1_1.Text = Nothing
        'A単価2
        txt税分類1_2_売価.Text = Nothing
        lbl税分類名称1_2_売価.Text = Nothing
        lbl税率1_2_売価.Text = Nothing
        txt税込売価1_2.Text = Nothing
        txt税抜売価1_2.Text = Nothing
        'C単価1
        txt税分類1_1_原価.Text = Nothing
        lbl税分類名称1_1_原価.Text = Nothing
        lbl税率1_1_原価.Text = Nothing
        txt税込原価1_1.Text = Nothing
        txt税抜原価1_1.Text = Nothing
        '売価単価
        mblnChk_Cancel = True
        txt税込売単価1_0.Text = Nothing
        txt税抜売単価1_0.Text = Nothing
        txt税込原単価1_0.Text = Nothing
        txt税抜原単価1_0.Text = Nothing
        '特売
        txt税込特売価_0.Text = Nothing
        txt税抜特売価_0.Text = Nothing
        txt税込特原価_0.Text = Nothing
        txt税抜特原価_0.Text = Nothing

        '②２行目　仕入先
        txt仕入先2.Text = Nothing
        txt仕入先名2.Text = Nothing
        txt仕入単品CD2.Text = Nothing
        txt仕入先2_0.Text = Nothing
        txt仕入先名2_0.Text = Nothing
        txt仕入単品CD2_0.Text = Nothing
        'A単価１
        txt税分類2_1_売価.Text = Nothing
        lbl税分類名称2_1_売価.Text = Nothing
        lbl税率2_1_売価.Text = Nothing
        txt税込売価2_1.Text = Nothing
        txt税抜売価2_1.Text = Nothing
        'A単価2
        txt税分類2_2_売価.Text = Nothing
        lbl税分類名称2_2_売価.Text = Nothing
        lbl税率2_2_売価.Text = Nothing
        txt税込売価2_2.Text = Nothing
        txt税抜売価2_2.Text = Nothing
        'C単価1
        txt税分類2_1_原価.Text = Nothing
        lbl税分類名称2_1_原価.Text = Nothing
        lbl税率2_1_原価.Text = Nothing
        txt税込原価2_1.Text = Nothing
        txt税抜原価2_1.Text = Nothing
        ' In supplier rows 2 and 3 the tax classification boxes are disabled after clearing; row
        ' 1's boxes keep their enabled state.
        txt税分類2_1_売価.Enabled = False
        txt税分類2_2_売価.Enabled = False
        txt税分類2_1_原価.Enabled = False
        '売価単価
        txt税込売単価2_0.Text = Nothing
        txt税抜売単価2_0.Text = Nothing
        txt税込原単価2_0.Text = Nothing
        txt税抜原単価2_0.Text = Nothing

        '②3行目　仕入先
        txt仕入先3.Text = Nothing
        txt仕入先名3.Text = Nothing
        txt仕入単品CD3.Text = Nothing
        txt仕入先3_0.Text = Nothing
        txt仕入先名3_0.Text = Nothing
        txt仕入単品CD3_0.Text = Nothing
        'A単価１
        txt税分類3_1_売価.Text = Nothing
        lbl税分類名称3_1_売価.Text = Nothing
        lbl税率3_1_売価.Text = Nothing
        txt税込売価3_1.Text = Nothing
        txt税抜売価3_1.Text = Nothing
        'A単価2
        txt税分類3_2_売価.Text = Nothing
        lbl税分類名称3_2_売価.Text = Nothing
        lbl税率3_2_売価.Text = Nothing
        txt税込売価3_2.Text = Nothing
        txt税抜売価3_2.Text = Nothing
        'C単価1
        txt税分類3_1_原価.Text = Nothing
        lbl税分類名称3_1_原価.Text = Nothing
        lbl税率3_1_原価.Text = Nothing
        txt税込原価3_1.Text = Nothing
        txt税抜原価3_1.Text = Nothing
        txt税分類3_1_売価.Enabled = False
        txt税分類3_2_売価.Enabled = False
        txt税分類3_1_原価.Enabled = False
        '売価単価
        txt税込売単価3_0.Text = Nothing
        txt税抜売単価3_0.Text = Nothing
        txt税込原単価3_0.Text = Nothing
        txt税抜原単価3_0.Text = Nothing


        '店舗マスタ部門情報　１
        txt商品名発注.Text = Nothing
        txt部門名発注.Text = Nothing
        txt発注区分.Text = Nothing
        txt発注点.Text = Nothing
        txt発注単位数.Text = Nothing
        txt適正在庫.Text = Nothing
        txt発注停止日.Text = Nothing
        txt前回発注日.Text = Nothing
        txt発注コード.Text = Nothing
        txt発注継続フラグ.Text = Nothing

        '店舗マスタセット物　２
        txt商品名セット物.Text = Nothing
        txt部門名セット物.Text = Nothing
        ' The set-item grid is cut back to one row holding zeros and an unchecked delete box
        ' rather than being emptied, and the totals below are cleared with it.
        Mrsセット物一覧.RowCount = 1
        Mrsセット物一覧(0, "商品コード").Value = 0
        Mrsセット物一覧(0, "商品名称").Value = 0
        Mrsセット物一覧(0, "数量").Value = 0
        Mrsセット物一覧(0, "原単価").Value = 0
        Mrsセット物一覧(0, "売単価").Value = 0
        Mrsセット物一覧(0, "削除").Value = False
        ' Resetting mintSetmfCount to 0 makes add and delete counting start again for the next
        ' product's set items.
        mintSetmfCount = 0 'Del or Add　カウントの初期化
        txt数量計.Text = Nothing
        txt原価計.Text = Nothing
        txt売価計.Text = Nothing

        '店舗マスタその他情報　３
        txt商品名その他.Text = Nothing
        txt部門名その他.Text = Nothing

        txt品番.Text = Nothing
        txtカラー.Text = Nothing
        txtサイズ.Text = Nothing

        txtカラー番号.Text = Nothing
        lblカラー名.Text = Nothing

        txtサイズ番号.Text = Nothing
        lblサイズ名.Text = Nothing

        txt季節番号.Text = Nothing
        lbl季節名.Text = Nothing

        txt原価.Text = Nothing

        txtプレス検品金額.Text = Nothing

        txt値引対象１.Text = Nothing
        txt値引対象２.Text = Nothing

        txtポイント倍数.Text = Nothing

        txt企画コード1.Text = Nothing
        txt企画コード2.Text = Nothing
        txt企画コード3.Text = Nothing
        txt企画コード4.Text = Nothing
        txt企画コード5.Text = Nothing
        txt企画コード6.Text = Nothing

        txt顧客販売単価1.Text = Nothing
        txt顧客販売単価2.Text = Nothing
        txt顧客販売単価3.Text = Nothing

        txt品番区分1.Text = Nothing
        lbl品番区分名1.Text = Nothing
        txt品番区分2.Text = Nothing
        lbl品番区分名２.Text = Nothing

        txtOpen1.Text = Nothing

        txt最初仕入.Text = Nothing
        txt最終仕入.Text = Nothing
        txt緊急登録.Text = Nothing
        txt在庫数.Text = ""

        txt決済日付.Text = Nothing
        txtメモ.Text = Nothing

        txt顧客売価1.Text = ""
        txt顧客売価1S.Text = ""
        txt顧客売価2.Text = ""
        txt顧客売価2S.Text = ""
        txt顧客売価3.Text = ""
        txt顧客売価3S.Text = ""
        txt顧客売価4.Text = ""
        txt顧客売価4S.Text = ""
        txt顧客売価5.Text = ""
        txt顧客売価5S.Text = ""
        txt顧客売価6.Text = ""
        txt顧客売価6S.Text = ""
        txt顧客売価7.Text = ""
        txt顧客売価7S.Text = ""
        txt顧客売価8.Text = ""
        txt顧客売価8S.Text = ""
        txt顧客売価9.Text = ""
        txt顧客売価9S.Text = ""
        txt顧客売価10.Text = ""
        txt顧客売価10S.Text = ""

        txt発売日.Text = ""
        txt締切日.Text = ""
        ' The product image is hidden along with the cleared text fields.
        PicImage.Visible = False

        txt売上値引.Text = ""
        txt最小発注.Text = ""
        txt最大発注.Text = ""

        txt免税区分.Text = ""
        lbl免税区分名.Text = ""

        txt付与ポイント.Text = ""

        ''売価タブ1
        '①　単一売価
        txt商品名売価.Text = String.Empty
        txt部門名売価.Text = String.Empty


        ' gintSYCATA = 1 uses Template売価Sub at width 518, clears the ten txtSYCATA boxes and shows
        ' PnlSYCAST. Any other value, such as 0 or 2, uses Template売価1 at width 738 and hides the
        ' panel.
        Select Case gintSYCATA
            Case 1
                Mrs売価.Template = Template売価Sub
                Mrs売価.Width = 518
                txtSYCATA_1.Text = ""
                txtSYCATA_2.Text = ""
                txtSYCATA_3.Text = ""
                txtSYCATA_4.Text = ""
                txtSYCATA_5.Text = ""
                txtSYCATA_6.Text = ""
                txtSYCATA_7.Text = ""
                txtSYCATA_8.Text = ""
                txtSYCATA_9.Text = ""
                txtSYCATA_10.Text = ""
                PnlSYCAST.Visible = True
            Case Else
                Mrs売価.Template = Template売価1 '売価タブ1
                Mrs売価.Width = 738
                PnlSYCAST.Visible = False
        End Select
        ' The price grid is unbound only after its template is chosen, so it starts with no data
        ' source whichever layout is active.
        Mrs売価.DataSource = Nothing

        '出荷区分の、税分類も同じに設定
        txtメモ2.Text = Nothing
        txtメモ3.Text = Nothing
        ' The supplier section cleared these tax classification boxes to Nothing; these
        ' assignments leave every sale and cost tax class at "0" as the starting value.
        txt税分類1_1_売価.Text = "0"
        txt税分類1_2_売価.Text = "0"
        txt税分類2_1_売価.Text = "0"
        txt税分類2_2_売価.Text = "0"
        txt税分類3_1_売価.Text = "0"
        txt税分類3_2_売価.Text = "0"

        txt税分類1_2_売価.Text = "0"
        txt税分類2_1_売価.Text = "0"
        txt税分類2_2_売価.Text = "0"
        txt税分類3_1_売価.Text = "0"
        txt税分類3_2_売価.Text = "0"

        txt税分類1_1_原価.Text = "0"
        txt税分類2_1_原価.Text = "0"
        txt税分類3_1_原価.Text = "0"

    End Sub

    ''' <summary>
    ''' Key 2 is enabled only when the processing mode is 1 and gintCD_AutoGet is non-zero. In any
    ''' other case the keys are left as they are and subFkey_Function is not called.
    ''' </summary>
    Private Sub txt商品_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt商品.GotFocus
        'データタブにフォーカスがある時はF2を活性に

        '商品検索
        If mint処理区分 = 1 Then
            If gintCD_AutoGet <> 0 Then
                Fkey(2) = True '通常状態は 使用可能にする
                Call subFkey_Function()        'ファンクションキーの設定
            End If
        End If

    End Sub

    ''' <summary>
    ''' Entering the sub-product box always disables key 2 and reapplies the keys, so key 2 is off
    ''' here even if txt商品_GotFocus had turned it on.
    ''' </summary>
    Private Sub txtサブ商品_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtサブ商品.GotFocus
        'F2鞄ボタンのみ使用不能とする
        Fkey(2) = False '使用不可
        Call subFkey_Function()        'ファンクションキーの設定
    End Sub


End Class
