' Fills the form's controls with default values from the shared settings array mudt項目Data, parsing
' each entry's mstrNewSet string with Val, converting it and formatting it into a text box, and
' looking up a display name for many of the code fields. It also loads a rate table for the code
' in gobjSyohn.mudtSYOHN(0) and binds it to the Mrs売価 grid, with fncRowToSyritu turning each table
' row into a grid row. subSetDefault reads mudt項目Data, gobjCommDB, gobjSyohn and the INI globals,
' so these must already hold their values when it runs. It calls SubTAX_Multi_New_Display last,
' and only when gintMultiTax is 1.
Option Strict Off
Option Explicit On

Imports H1210NE.ModH1210NE_Main
Imports GrapeCity.Win.MultiRow
Imports GrapeCity.Win.Editors
Imports GrapeCity.Win.MultiRow.MultiRowConst
Imports NnsTextBox

Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Overwrites every control it touches, so any edits already in those controls are lost when it
    ''' runs.
    ''' </summary>
    Private Sub subSetDefault()

        ' dtbSyritu holds the raw rate rows, and llstSyritu holds the same rows projected to
        ' SYRITU objects for the grid.
        Dim dtbSyritu As DataTable
        Dim llstSyritu As IEnumerable(Of SYRITU)
        With Me
            ' The "0000/00/00" pattern puts slashes into an eight-digit number, so 12345678 shows
            ' as "1234/56/78".
            .txt登録日.Text = Format(gobjCommDB.mintSYSDATE, "0000/00/00")
            .txtサブ商品.Text = .txt商品.Text


            ' A setting with no value leaves the box empty, and any other value is trimmed first.
            If mudt項目Data(8).mstrNewSet Is Nothing Then
                .txt商品名.Text = Nothing
            Else
                .txt商品名.Text = Trim(mudt項目Data(8).mstrNewSet)
            End If

            If mudt項目Data(9).mstrNewSet Is Nothing Then
                .txtカナ.Text = Nothing
            Else
                .txtカナ.Text = Trim(mudt項目Data(9).mstrNewSet)
            End If

            If mudt項目Data(F店舗).mstrNewSet Is Nothing Then
                .txt規格.Text = Nothing
            Else
                ' Unlike the other text settings, this value is copied without Trim, so its
                ' surrounding spaces are kept.
                .txt規格.Text = mudt項目Data(F店舗).mstrNewSet
            End If

            ' Val reads only the leading numeric part, so "12abc" becomes 12 and "abc" becomes 0,
            ' which shows as "0". CInt rounds to even, so 2.5 becomes 2, and a value too large for
            ' Integer throws OverflowException.
            .txtクラス.Text = Format(CInt(Val(mudt項目Data(F検索).mstrNewSet)), "###0")
            ' The label's lookup takes the same parsed number as the box above, so the code and
            ' its name always match.
            .lblクラス名.Text = Trim(fncGetClassName(CInt(Val(mudt項目Data(F検索).mstrNewSet))))
            .txt部門.Text = Format(CInt(Val(mudt項目Data(F実行).mstrNewSet)), "###0")
            .lbl部門名.Text = Trim(fncGetBumonName(CInt(Val(mudt項目Data(F実行).mstrNewSet))))
            .txtメーカー.Text = Format(CInt(Val(mudt項目Data(F担当).mstrNewSet)), "########0")
            .txtメーカー名.Text = Trim(fncGetMakerName(CInt(Val(mudt項目Data(F担当).mstrNewSet))))
            .txt定価.Text = Format(CDec(Val(mudt項目Data(14).mstrNewSet)), "#,##0")
            ' Two fixed decimals with grouping, so 1234.5 shows as "1,234.50".
            .txt移動平均原価.Text = Format(CDec(Val(mudt項目Data(15).mstrNewSet)), "#,##0.00")
            .txt税区分売上.Text = Format(CInt(Val(mudt項目Data(16).mstrNewSet)), "#0")
            .txt税区分仕入.Text = Format(CInt(Val(mudt項目Data(F設定).mstrNewSet)), "#0")
            .txt委託区分.Text = Format(CInt(Val(mudt項目Data(F明細変更).mstrNewSet)), "#0")
            .txtミックスマッチ.Text = Format(CInt(Val(mudt項目Data(F店削除).mstrNewSet)), "##0")
            .lblミックスマッチ名.Text = Trim(fncGetMixName(CInt(Val(mudt項目Data(F店削除).mstrNewSet))))
            .txtセット物区分.Text = Format(CInt(Val(mudt項目Data(F店ｺﾋﾟｰ).mstrNewSet)), "#0")
            .txt棚番号.Text = Format(CInt(Val(mudt項目Data(F変更履歴).mstrNewSet)), "#0")
            .txt酒級.Text = Format(CInt(Val(mudt項目Data(22).mstrNewSet)), "#0")
            .lbl酒級名.Text = Trim(fncGetSName(F変更履歴, CInt(Val(mudt項目Data(22).mstrNewSet))))
            ' CSng keeps the fraction, so 12.5 shows as "12.50".
            .txt度数.Text = Format(CSng(Val(mudt項目Data(F商品参照).mstrNewSet)), "#0.00")
            .txt容量.Text = Format(CDbl(Val(mudt項目Data(24).mstrNewSet)), "###,##0.00")
            .txt入り数.Text = Format(CDbl(Val(mudt項目Data(25).mstrNewSet)), "###,##0.00")
            .txt単位.Text = Format(CInt(Val(mudt項目Data(26).mstrNewSet)), "#0")
            .lbl単位名.Text = Trim(fncGetSName(F明細変更, CInt(Val(mudt項目Data(26).mstrNewSet))))
            ' Staff code and name come from the INI globals, not from mudt項目Data, and the name is
            ' not trimmed.
            .txt担当者.Text = Format(glngIni担当者, "#0")
            .lbl担当者名.Text = fncGetTantoName(glngIni担当者)
            .txtレポート.Text = Format(CDec(Val(mudt項目Data(28).mstrNewSet)), "#0")
            ' Supplier block 1 uses entries 29 and 31 to 39, block 2 uses 40 and 42 to 46, and
            ' block 3 uses 47 and 49 to 53. Each block skips the entry right after its supplier
            ' code.
            .txt仕入先1.Text = Format(CInt(Val(mudt項目Data(29).mstrNewSet)), "#####0")
            .txt仕入先名1.Text = Trim(fncGetSiireName(CInt(Val(mudt項目Data(29).mstrNewSet))))
            ' CLng with a fourteen-place pattern shows long numeric codes without grouping.
            .txt仕入単品CD1.Text = Format(CLng(Val(mudt項目Data(31).mstrNewSet)), "#############0")
            .txt税込売単価1_0.Text = Format(CDec(Val(mudt項目Data(32).mstrNewSet)), "#,##0")
            .txt税抜売単価1_0.Text = Format(CDec(Val(mudt項目Data(33).mstrNewSet)), "#,##0")
            .txt税込原単価1_0.Text = Format(CDec(Val(mudt項目Data(34).mstrNewSet)), "#,##0.00")
            .txt税抜原単価1_0.Text = Format(CDec(Val(mudt項目Data(35).mstrNewSet)), "#,##0.00")
            .txt税込特売価_0.Text = Format(CDec(Val(mudt項目Data(36).mstrNewSet)), "#,##0")
            .txt税抜特売価_0.Text = Format(CDec(Val(mudt項目Data(37).mstrNewSet)), "#,##0")
            .txt税込特原価_0.Text = Format(CDec(Val(mudt項目Data(38).mstrNewSet)), "#,##0.00")
            .txt税抜特原価_0.Text = Format(CDec(Val(mudt項目Data(39).mstrNewSet)), "#,##0.00")
            .txt仕入先2.Text = Format(CInt(Val(mudt項目Data(40).mstrNewSet)), "#####0")
            .txt仕入先名2.Text = Trim(fncGetSiireName(CInt(Val(mudt項目Data(40).mstrNewSet))))
            .txt仕入単品CD2.Text = Format(CLng(Val(mudt項目Data(42).mstrNewSet)), "#############0")
            .txt税込売単価2_0.Text = Format(CDec(Val(mudt項目Data(43).mstrNewSet)), "#,##0")
            .txt税抜売単価2_0.Text = Format(CDec(Val(mudt項目Data(44).mstrNewSet)), "#,##0")
            .txt税込原単価2_0.Text = Format(CDec(Val(mudt項目Data(45).mstrNewSet)), "#,##0.00")
            .txt税抜原単価2_0.Text = Format(CDec(Val(mudt項目Data(46).mstrNewSet)), "#,##0.00")
            .txt仕入先3.Text = Format(CInt(Val(mudt項目Data(47).mstrNewSet)), "#####0")
            .txt仕入先名3.Text = Trim(fncGetSiireName(CInt(Val(mudt項目Data(47).mstrNewSet))))
            .txt仕入単品CD3.Text = Format(CLng(Val(mudt項目Data(49).mstrNewSet)), "#############0")
            .txt税込売単価3_0.Text = Format(CDec(Val(mudt項目Data(50).mstrNewSet)), "#,##0")
            .txt税抜売単価3_0.Text = Format(CDec(Val(mudt項目Data(51).mstrNewSet)), "#,##0")
            .txt税込原単価3_0.Text = Format(CDec(Val(mudt項目Data(52).mstrNewSet)), "#,##0.00")
            .txt税抜原単価3_0.Text = Format(CDec(Val(mudt項目Data(53).mstrNewSet)), "#,##0.00")

            ' Copies the name set earlier in this method, so this line must stay after the txt商品名
            ' assignment. The department copy on the next line likewise depends on lbl部門名 being
            ' filled first.
            .txt商品名発注.Text = .txt商品名.Text

            .txt部門名発注.Text = .lbl部門名.Text
            .txt発注区分.Text = Format(CInt(Val(mudt項目Data(56).mstrNewSet)), "#0")
            .txt発注点.Text = Format(CInt(Val(mudt項目Data(57).mstrNewSet)), "#0")
            .txt発注単位数.Text = Format(CDbl(Val(mudt項目Data(58).mstrNewSet)), "#0.00")
            .txt適正在庫.Text = Format(CDbl(Val(mudt項目Data(59).mstrNewSet)), "#0.00")
            ' A zero or missing value shows as "0000/00/00".
            .txt発注停止日.Text = Format(CInt(Val(mudt項目Data(60).mstrNewSet)), "0000/00/00")
            .txt前回発注日.Text = Format(CInt(Val(mudt項目Data(61).mstrNewSet)), "0000/00/00")
            .txt商品名セット物.Text = .txt商品名.Text
            .txt部門名セット物.Text = .lbl部門名.Text
            ' The three totals are reset to fixed literal text, not computed from the settings.
            .txt数量計.Text = "0"
            .txt原価計.Text = "\0.00"
            .txt売価計.Text = "\0.00"
            .txt商品名その他.Text = .txt商品名.Text
            .txt部門名その他.Text = .lbl部門名.Text

            If mudt項目Data(69).mstrNewSet Is Nothing Then
                .txt品番.Text = Nothing
            Else
                .txt品番.Text = Trim(mudt項目Data(69).mstrNewSet)
            End If
            If mudt項目Data(70).mstrNewSet Is Nothing Then
                .txtカラー.Text = Nothing
            Else
                .txtカラー.Text = Trim(mudt項目Data(70).mstrNewSet)
            End If
            If mudt項目Data(71).mstrNewSet Is Nothing Then
                .txtサイズ.Text = Nothing
            Else
                .txtサイズ.Text = Trim(mudt項目Data(71).mstrNewSet)
            End If

            .txtカラー番号.Text = Format(CInt(Val(mudt項目Data(72).mstrNewSet)), "#0")
            .lblカラー名.Text = Trim(fncGetSName(8, CInt(Val(mudt項目Data(72).mstrNewSet))))
            .txtサイズ番号.Text = Format(CInt(Val(mudt項目Data(73).mstrNewSet)), "#0")
            .lblサイズ名.Text = Trim(fncGetSName(6, CInt(Val(mudt項目Data(73).mstrNewSet))))
            .txt季節番号.Text = Format(CInt(Val(mudt項目Data(74).mstrNewSet)), "#0")
            .lbl季節名.Text = Trim(fncGetSName(3, CInt(Val(mudt項目Data(74).mstrNewSet))))
            .txt原価.Text = Format(CDec(Val(mudt項目Data(75).mstrNewSet)), "#,##0")
            .txtプレス検品金額.Text = Format(CLng(Val(mudt項目Data(76).mstrNewSet)), "#,##0")
            .txt値引対象１.Text = Format(CInt(Val(mudt項目Data(77).mstrNewSet)), "#0")
            .txt値引対象２.Text = Format(CInt(Val(mudt項目Data(78).mstrNewSet)), "#0")
            ' The "00" pattern pads to two digits, so 5 shows as "05".
            .txtポイント倍数.Text = Format(CInt(Val(mudt項目Data(79).mstrNewSet)), "00")
            .txt企画コード1.Text = Format(CInt(Val(mudt項目Data(80).mstrNewSet)), "#0")
            .txt企画コード2.Text = Format(CInt(Val(mudt項目Data(81).mstrNewSet)), "#0")
            .txt企画コード3.Text = Format(CInt(Val(mudt項目Data(82).mstrNewSet)), "#0")
            .txt企画コード4.Text = Format(CInt(Val(mudt項目Data(83).mstrNewSet)), "#0")
            .txt企画コード5.Text = Format(CInt(Val(mudt項目Data(84).mstrNewSet)), "#0")
            .txt企画コード6.Text = Format(CInt(Val(mudt項目Data(85).mstrNewSet)), "#0")
            ' Each plan code's name is looked up with its own kind number, 61 to 66, and these
            ' names are not trimmed.
            .lbl企画コード名1.Text = fncGetSName(61, CInt(Val(mudt項目Data(80).mstrNewSet)))
            .lbl企画コード名2.Text = fncGetSName(62, CInt(Val(mudt項目Data(81).mstrNewSet)))
            .lbl企画コード名3.Text = fncGetSName(63, CInt(Val(mudt項目Data(82).mstrNewSet)))
            .lbl企画コード名4.Text = fncGetSName(64, CInt(Val(mudt項目Data(83).mstrNewSet)))
            .lbl企画コード名5.Text = fncGetSName(65, CInt(Val(mudt項目Data(84).mstrNewSet)))
            .lbl企画コード名6.Text = fncGetSName(66, CInt(Val(mudt項目Data(85).mstrNewSet)))
            .txt顧客販売単価1.Text = Format(CDec(Val(mudt項目Data(86).mstrNewSet)), "#,##0.00")
            .txt顧客販売単価2.Text = Format(CDec(Val(mudt項目Data(87).mstrNewSet)), "#,##0.00")
            .txt顧客販売単価3.Text = Format(CDec(Val(mudt項目Data(88).mstrNewSet)), "#,##0.00")
            .txt品番区分1.Text = Format(CInt(Val(mudt項目Data(89).mstrNewSet)), "#0")
            ' Both category fields use the same lookup kind, 99.
            .lbl品番区分名1.Text = Trim(fncGetSName(99, CInt(Val(mudt項目Data(89).mstrNewSet))))
            .txt品番区分2.Text = Format(CInt(Val(mudt項目Data(90).mstrNewSet)), "#0")
            .lbl品番区分名２.Text = Trim(fncGetSName(99, CInt(Val(mudt項目Data(90).mstrNewSet))))
            .txtOpen1.Text = Format(CInt(Val(mudt項目Data(91).mstrNewSet)), "#0")
            .txt緊急登録.Text = Format(CInt(Val(mudt項目Data(94).mstrNewSet)), "0")
            .txt売上値引.Text = Format(CInt(Val(mudt項目Data(121).mstrNewSet)), "#,##0")
            .txt最小発注.Text = Format(CInt(Val(mudt項目Data(122).mstrNewSet)), "#,##0")
            .txt最大発注.Text = Format(CInt(Val(mudt項目Data(123).mstrNewSet)), "#,##0")
            ' This entry is taken as text, not parsed as a number.
            .txtGAZOU.Text = Format(mudt項目Data(124).mstrNewSet, "").Trim

            .txt免税区分.Text = Format(CInt(Val(mudt項目Data(125).mstrNewSet)), "#0")
            ' The name comes from FncSname_NM_Get rather than fncGetSName.
            .lbl免税区分名.Text = Trim(FncSname_NM_Get(60, CInt(Val(mudt項目Data(125).mstrNewSet))))
            .txt付与ポイント.Text = Format(CInt(Val(mudt項目Data(126).mstrNewSet)), "#0")
            ' 顧客売価１〜１０（97〜106）と税込（107〜116）
            For i As Integer = 97 To 116
                ' cntTextBox is indexed by the same number as mudt項目Data, so box i shows setting
                ' i. It must hold entries for every index from 97 to 116.
                cntTextBox(i).Text = Format(CDec(Val(mudt項目Data(i).mstrNewSet)), "#,##0")
            Next

            .txt商品名売価.Text = .txt商品名.Text

            .txt部門名売価.Text = .lbl部門名.Text

            ' Rates are loaded for company gintIni会社 and the code held in the first SYOHN record.
            dtbSyritu = gobjSyritu.fncLoadFor(gintIni会社, gobjSyohn.mudtSYOHN(0).mlngCD)
            ' This Select overload passes each row's zero-based position, which fncRowToSyritu
            ' turns into the line number. The projection is lazy until ToList runs on the next
            ' line.
            llstSyritu = dtbSyritu.AsEnumerable.Select(New Func(Of DataRow, Integer, SYRITU)(AddressOf fncRowToSyritu))
            ' Binding a materialised list means later changes to dtbSyritu do not reach the grid.
            Mrs売価.DataSource = llstSyritu.ToList

            ' The second set of supplier fields repeats the values shown earlier, using the same
            ' entries 29, 31, 40, 42, 47 and 49.
            .txt仕入先1_0.Text = Format(CInt(Val(mudt項目Data(29).mstrNewSet)), "#####0")
            .txt仕入先名1_0.Text = Trim(fncGetSiireName(CInt(Val(mudt項目Data(29).mstrNewSet))))
            .txt仕入単品CD1_0.Text = Format(CLng(Val(mudt項目Data(31).mstrNewSet)), "#############0")

            .txt仕入先2_0.Text = Format(CInt(Val(mudt項目Data(40).mstrNewSet)), "#####0")
            .txt仕入先名2_0.Text = Trim(fncGetSiireName(CInt(Val(mudt項目Data(40).mstrNewSet))))
            .txt仕入単品CD2_0.Text = Format(CLng(Val(mudt項目Data(42).mstrNewSet)), "#############0")

            .txt仕入先3_0.Text = Format(CInt(Val(mudt項目Data(47).mstrNewSet)), "#####0")
            .txt仕入先名3_0.Text = Trim(fncGetSiireName(CInt(Val(mudt項目Data(47).mstrNewSet))))
            .txt仕入単品CD3_0.Text = Format(CLng(Val(mudt項目Data(49).mstrNewSet)), "#############0")

            ' All nine tax-rate labels start at "0%". When the multi-tax display runs below, it
            ' runs after these lines, so any label it sets keeps its value.
            .lbl税率1_1_売価.Text = "0" & "%"
            .lbl税率1_2_売価.Text = "0" & "%"
            .lbl税率1_1_原価.Text = "0" & "%"

            .lbl税率2_1_売価.Text = "0" & "%"
            .lbl税率2_2_売価.Text = "0" & "%"
            .lbl税率2_1_原価.Text = "0" & "%"

            .lbl税率3_1_売価.Text = "0" & "%"
            .lbl税率3_2_売価.Text = "0" & "%"
            .lbl税率3_1_原価.Text = "0" & "%"

            ' This box gets the looked-up name text, not the numeric code.
            .txt発注コード.Text = Trim(fncGetSName(F明細変更, CInt(Val(mudt項目Data(161).mstrNewSet))))
            .txt発注継続フラグ.Text = Format(CInt(Val(mudt項目Data(162).mstrNewSet)), "#0")
            ' Kept as the last step so the multi-tax display runs after all the defaults above are
            ' in place.
            If gintMultiTax = 1 Then    'マルチ税対応
                Call SubTAX_Multi_New_Display()
            End If

        End With

    End Sub

    '■ 売価％の１行を売価グリッドの行にする（行は１から）
    Private Function fncRowToSyritu(ByVal r As DataRow, ByVal i As Integer) As SYRITU
        Return New SYRITU With {.Line = i + 1, .BkKubn = CLng(r("SUB")), .KubnName = r("NM").ToString(),
                                .Ritu = CDec(r("RITU")), .Ukins = CDec(r("UKINS")), .Ukin = CDec(r("UKIN"))}
    End Function

End Class
