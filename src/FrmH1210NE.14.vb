Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 画面項目セット処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sub画面項目セット処理()

        '--------------------------------------------------------------------------------------------------------------
        'システムオプションの中から、ラベル表示のオンオフを設定
        '--------------------------------------------------------------------------------------------------------------
        '00 項目名
        '01 ソート順
        '02 項目表示
        '03 有効項目（０：無効　１：有効　２：削除）

        '［画面タイトル］「商品登録」

        '副金情報部分の表示位置
        Dim intTopPositionOfHukin As Integer = 999
        ' 0 means "no customer price box shown". The headings at the end test for a value above 0,
        ' so a Pos2 or Pos3 of 0 in the settings also counts as not shown. intTopPositionOfHukin
        ' starts at 999 so the first shown line always replaces it. If no entry is shown it stays
        ' 999, but it is then never used.
        Dim intLeftPositionOfHukin As Integer = 0
        ' intLeftPositionOfHukinS is written only by the S entries, items 107 to 116, from their
        ' Pos3. intLeftPositionOfHukin is written only by the plain entries 97 to 106, from their
        ' Pos2. Because the two are kept apart, each heading at the end is decided on its own.
        ' Shown plain boxes alone bring up only lblTaxOFF, and shown S boxes alone bring up only
        ' lblTAXOn.
        Dim intLeftPositionOfHukinS As Integer = 0

        '最終入力欄決定用
        mintLastFieldOfMain = 0         '商品情報部分
        ' The counters are reset because every case only ever raises them, keeping the largest
        ' mintIndex among the fields it shows. Without the reset, a rebuild after an F-key
        ' transition would keep a high index from a field that is now hidden. This one, the order
        ' counter, is raised by items 54 to 61, 161 and 162, and by nothing else in this routine.
        mintLastFieldOfHatyu = 0        '発注情報部分
        ' The set-item counter is raised only by items 62 to 66. These are the set-item name and
        ' department name boxes and the three total boxes. If none of them passes its level check,
        ' the counter ends the routine at 0.
        mintLastFieldOfSetmf = 0        'これはセットマスタです部分
        ' The other-section counter is raised by items 22 to 26, 67, 68, 75 to 90, 92, 93, 96,
        ' 117, 118, 120 to 124, 126, 129 and 130. Items 91, 94 and 125 are numbered among these
        ' but raise the main counter instead. The section a field belongs to must therefore be
        ' read from its own Case, not guessed from its number.
        mintLastFieldOfEtc = 0          'その他部分
        ' The customer price counter is raised by the plain entries 97 to 106 and the S entries
        ' 107 to 116, each only when it passes the level check. For example, with a plain box at
        ' index 60 and an S box at index 61 both shown, it ends at 61. The order of processing
        ' does not matter because the larger value is always kept.
        mintLastFieldOfHukin = 0        '副金情報部分


        '--★★★未入力項目の設定＋システムオプションの条件で可変の項目を設定する
        '一旦、すべての項目を表示していないものとしておく(Fキーからの遷移もあるので・・・)
        For intCtlIndex As Integer = 0 To UBound(gobjSyohn.mbln有効) - 1
            ' Every gobjSyohn flag from 0 to one below UBound is cleared before the per-item pass.
            ' Flags for items that are hidden, or not listed in the Select, therefore stay False.
            ' This matters because the screen can be rebuilt after an F-key transition.
            gobjSyohn.mbln有効(intCtlIndex) = False
        Next
        ' The screen-side flags get the same reset. Items 95 to 124 never set their own flags to
        ' False, so this reset is what leaves them False when hidden.
        For intCtlIndex As Integer = 0 To UBound(mbln有効) - 1
            ' Both reset loops take their upper bound from UBound of the array being cleared, not
            ' from mintMax_項目, so they follow the array's declared size rather than the number of
            ' settings rows. The screen flags are indexed by item number. A row the Select never
            ' reaches, such as an item number with no Case, therefore keeps the False set here.
            mbln有効(intCtlIndex) = False
        Next

        ' The set-master flags are not cleared here. Columns 4, 5, 6 and 8 are set before the
        ' loop, and the loop at the end enables columns 2 through F店舗.
        With gobjSetmf
            ' The number in each trailing note is two less than the flag index. Flag 4 carries 2,
            ' flag 5 carries 3, flag 6 carries 4 and flag 8 carries 6. Flag 7 is not among those
            ' set here.
            .mbln有効(4) = True                               ' 2 数量
            .mbln有効(5) = True                               ' 3 原価単価１
            .mbln有効(6) = True                               ' 4 売価単価１
            ' Nothing in the row loop below touches gobjSetmf, so flags 4, 5, 6 and 8 end True
            ' whatever the settings rows say.
            .mbln有効(8) = True                               ' 6 部門
        End With
        '--------------------------------------------------------------------------------------

        '項目数分ループして、対象の項目を設定する
        For intCtlIndex = 1 To mintMax_項目
            ' The settings row index is the item number that every Case below tests. Rows are
            ' visited in ascending order. This matters wherever two cases write the same control,
            ' as with the customer price labels shared by items 97 to 106 and 107 to 116. If
            ' mintMax_項目 is lower than a Case number, for example 130, the cases from 131 up never
            ' run, and their controls keep the state they had before this call.
            With mudt項目Data(intCtlIndex)
                ' Row numbers with no Case, for example 131 to 133, change nothing. Their flags
                ' keep the False left by the reset loops.
                Select Case intCtlIndex
                    ' Item 1 is always disabled, whatever its level.
                    Case 1
                        '商品IC
                        gobjSyohn.mbln有効(intCtlIndex) = False
                        ' Item 1 touches no control and never reads mintLevel, so no settings
                        ' value can show or enable it through this routine. Its two flags end
                        ' False, as the reset loops already left them.
                        mbln有効(intCtlIndex) = False

                    ' Each level-gated case runs in two steps. First it hides its controls and
                    ' clears its flags, then it shows and enables them only if the level check
                    ' passes. The first step keeps a rebuild correct: a field shown on an earlier
                    ' call whose level no longer qualifies ends hidden, rather than keeping its
                    ' old visibility and flags.
                    Case 2
                        'ラベル未使用 店舗
                        lbl店舗.Visible = False
                        ' The store box and both of its labels are hidden together here and later
                        ' shown together, so after this case runs the three always agree on
                        ' visibility.
                        txt店舗.Visible = False
                        lbl店舗名.Visible = False
                        ' Clearing both flags before the level test is what leaves them False when
                        ' the test fails. The reset loops at the top have already done the same,
                        ' so for item 2 this is a second guarantee rather than the only one.
                        gobjSyohn.mbln有効(intCtlIndex) = False
                        mbln有効(intCtlIndex) = False

                        ' A field is shown only when its level is above 0 and reaches either
                        ' gintIni端末Level or gintIni担当Level. Either one is enough. For example, a
                        ' level of 3 with terminal level 5 and user level 2 is shown, because 3 is
                        ' at least 2. A level of 0 or below is never shown.
                        If .mintLevel > 0 Then
                            ' This sets the flags False again just before setting them True a few
                            ' lines later. The net result when the field is shown is True.
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                gobjSyohn.mbln有効(intCtlIndex) = False
                                mbln有効(intCtlIndex) = False
                                lbl店舗.Visible = True
                                txt店舗.Visible = True
                                lbl店舗名.Visible = True
                                ' The label takes the settings name as stored, without Trim. Items
                                ' 4 to 6, 95 to 118 and 121 to 124 trim it instead, so trailing
                                ' spaces in a settings name show only in the labels that do not
                                ' trim.
                                lbl店舗.Text = .mstrName
                                ' The label, box and name label all take the row's mintLine as
                                ' Top, so they sit on a single line and differ only in horizontal
                                ' position. Changing mintLine in the settings moves all three at
                                ' once.
                                lbl店舗.Top = .mintLine
                                txt店舗.Top = .mintLine
                                lbl店舗名.Top = .mintLine
                                ' The three Left values come from Pos1, Pos2 and Pos3 in that
                                ' order: caption, input box, then the name label. For example,
                                ' Pos1 20, Pos2 120 and Pos3 200 lay the row out left to right at
                                ' those positions.
                                lbl店舗.Left = .mintPos1
                                txt店舗.Left = .mintPos2
                                lbl店舗名.Left = .mintPos3
                                ' Tab order comes straight from the settings index. Two shown
                                ' fields with the same index in a section share a TabIndex.
                                txt店舗.TabIndex = .mintIndex
                                ' Any nonzero mintTabStop gives True, and 0 gives False.
                                txt店舗.TabStop = CBool(.mintTabStop)
                                ' Only the input box receives TabIndex, TabStop and Tag; the two
                                ' labels get none of them. Tag is copied from the row's mintTag
                                ' unchanged.
                                txt店舗.Tag = .mintTag
                                ' Both flag arrays turn True only inside this passing branch.
                                ' Every path that skips it leaves them at the False set above.
                                ' That includes a mintLevel of 0 or below, and both level
                                ' comparisons failing.
                                gobjSyohn.mbln有効(intCtlIndex) = True
                                mbln有効(intCtlIndex) = True
                                ' Each section keeps the highest tab index among its shown fields.
                                ' For example, shown indices 3, 9 and 5 leave mintLastFieldOfMain
                                ' at 9. Hidden fields never raise it.
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    ' Item 3 has the same shape as item 2. It has a caption at Pos1, a box at Pos2
                    ' and a comment label at Pos3, all on one line, and it counts toward the main
                    ' section.
                    Case 3
                        '他にマッチする商品がある
                        'ラベル未使用
                        lbl商品.Visible = False
                        txt商品.Visible = False
                        lbl商品コメント.Visible = False
                        ' The three controls are hidden first. A rebuild in which item 3 no longer
                        ' qualifies therefore clears whatever an earlier call displayed.
                        gobjSyohn.mbln有効(intCtlIndex) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            ' The level test uses Or, which evaluates both comparisons. Both are
                            ' plain integer comparisons with no side effects, so the outcome
                            ' equals a short-circuit test. Equal values pass: a level of 4 against
                            ' a terminal level of 4 shows the field even when the user level is 9.
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                gobjSyohn.mbln有効(intCtlIndex) = False
                                mbln有効(intCtlIndex) = False
                                lbl商品.Visible = True
                                txt商品.Visible = True
                                lbl商品コメント.Visible = True
                                lbl商品.Text = .mstrName
                                lbl商品.Top = .mintLine
                                txt商品.Top = .mintLine
                                lbl商品コメント.Top = .mintLine
                                lbl商品.Left = .mintPos1
                                txt商品.Left = .mintPos2
                                lbl商品コメント.Left = .mintPos3
                                txt商品.TabIndex = .mintIndex
                                txt商品.TabStop = CBool(.mintTabStop)
                                txt商品.Tag = .mintTag
                                gobjSyohn.mbln有効(intCtlIndex) = True
                                mbln有効(intCtlIndex) = True
                                ' Rows are processed in item order, but the counter keeps the
                                ' largest index, not the last one. For example, if item 3 has
                                ' index 4 and a later main-section field has index 2, the counter
                                ' stays at 4.
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    ' The registration and deletion dates (items 4 and 6) set only the screen
                    ' flag. They have no gobjSyohn column and do not count toward any last-field
                    ' value.
                    Case 4
                        '登録日
                        lbl登録日.Visible = False
                        txt登録日.Visible = False
                        mbln有効(intCtlIndex) = False

                        ' Items 4 to 6 use the same level rule as every other gated case. What
                        ' sets them apart is the stacked layout and the fact that they raise no
                        ' last-field counter.
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl登録日.Visible = True
                                txt登録日.Visible = True
                                lbl登録日.Text = Trim(.mstrName)
                                ' Date labels sit 22 above their box rather than on the same line.
                                ' Items 4, 5, 6 and 95 use this stacked layout.
                                lbl登録日.Top = .mintLine - 22
                                ' Worked example: a mintLine of 200 puts lbl登録日 at Top 178 and the
                                ' box at 200. The caption therefore stands above the box rather
                                ' than to its left.
                                txt登録日.Top = .mintLine
                                ' In this stacked layout the caption and box take Pos1 and Pos2
                                ' separately, so their left edges line up only when the settings
                                ' give both the same value. For example, Pos1 30 and Pos2 30 put
                                ' both edges at 30.
                                lbl登録日.Left = .mintPos1
                                ' lblCopyTenpo is lined up with the registration date label's
                                ' Left. It moves only when this item is shown, and its Visible is
                                ' not changed here.
                                lblCopyTenpo.Left = .mintPos1
                                txt登録日.Left = .mintPos2
                                ' The date box keeps its settings tab index but raises no counter.
                                ' Even an index of 40 against a recorded main-section value of 35
                                ' leaves mintLastFieldOfMain at 35.
                                txt登録日.TabIndex = .mintIndex
                                txt登録日.TabStop = CBool(.mintTabStop)
                                txt登録日.Tag = .mintTag
                                mbln有効(intCtlIndex) = True
                            End If
                        End If

                    Case 5
                        '最終買上日
                        lbl最終買上日.Visible = False
                        ' Column 54 is cleared together with the hide step. A hidden last-purchase
                        ' date therefore leaves both its gobjSyohn column and its screen flag
                        ' False, whatever an earlier call set.
                        txt最終買上日.Visible = False
                        ' The last purchase date maps to gobjSyohn column 54, not its item number.
                        ' It does not count toward any last-field value.
                        gobjSyohn.mbln有効(54) = False
                        ' Item 5's screen flag is index 5 but its gobjSyohn flag is column 54, so
                        ' the two arrays are indexed differently for this field.
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl最終買上日.Visible = True
                                txt最終買上日.Visible = True
                                lbl最終買上日.Text = Trim(.mstrName)
                                ' This is the same stacked layout as item 4. A mintLine of 240
                                ' puts this caption at 218 and the box at 240.
                                lbl最終買上日.Top = .mintLine - 22
                                txt最終買上日.Top = .mintLine
                                lbl最終買上日.Left = .mintPos1
                                txt最終買上日.Left = .mintPos2
                                txt最終買上日.TabIndex = .mintIndex
                                txt最終買上日.TabStop = CBool(.mintTabStop)
                                txt最終買上日.Tag = .mintTag
                                ' This is the only place in the routine that sets column 54 True,
                                ' so it is True exactly when item 5 passes the level check.
                                gobjSyohn.mbln有効(54) = True
                                mbln有効(intCtlIndex) = True
                            End If
                        End If

                    Case 6
                        '削除日
                        lbl削除日.Visible = False
                        txt削除日.Visible = False
                        ' Item 6 has no gobjSyohn column at all. mbln有効(6) alone records whether
                        ' the deletion date is shown.
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl削除日.Visible = True
                                txt削除日.Visible = True
                                lbl削除日.Text = Trim(.mstrName)
                                ' The caption again sits 22 above its box, as for items 4 and 5.
                                ' When their settings give the same mintLine, the three date
                                ' captions share one row.
                                lbl削除日.Top = .mintLine - 22
                                txt削除日.Top = .mintLine
                                lbl削除日.Left = .mintPos1
                                txt削除日.Left = .mintPos2
                                txt削除日.TabIndex = .mintIndex
                                txt削除日.TabStop = CBool(.mintTabStop)
                                txt削除日.Tag = .mintTag
                                ' mbln有効(6) becomes True only here. The reset loop and the clear
                                ' step above leave it False otherwise.
                                mbln有効(intCtlIndex) = True
                            End If
                        End If

                    ' From item 7 onward the gobjSyohn column no longer equals the item number.
                    ' For example, item 7 uses column 4, item 8 column 5 and item 12 column 8.
                    Case 7
                        'サブ商品CD
                        lblサブ商品CD.Visible = False
                        ' mblnChk_Cancel is set to True whenever items 7 to 11 are processed,
                        ' whether or not the field ends up shown.
                        mblnChk_Cancel = True
                        txtサブ商品.Visible = False
                        ' Hiding the sub product box and clearing column 4 both happen before the
                        ' level test, so column 4 ends True only when item 7 is shown.
                        gobjSyohn.mbln有効(4) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblサブ商品CD.Visible = True
                                txtサブ商品.Visible = True
                                lblサブ商品CD.Text = .mstrName
                                lblサブ商品CD.Top = .mintLine
                                txtサブ商品.Top = .mintLine
                                lblサブ商品CD.Left = .mintPos1
                                txtサブ商品.Left = .mintPos2
                                ' The sub product field is a caption and box only, and the row's
                                ' Pos3 is not read for it.
                                txtサブ商品.TabIndex = .mintIndex
                                txtサブ商品.TabStop = CBool(.mintTabStop)
                                txtサブ商品.Tag = .mintTag
                                gobjSyohn.mbln有効(4) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 8
                        '商品名
                        lbl商品名.Visible = False
                        mblnChk_Cancel = True
                        txt商品名.Visible = False
                        ' Column 5 follows the product name's visibility. It is False when the
                        ' field is hidden and True once the passing branch runs.
                        gobjSyohn.mbln有効(5) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl商品名.Visible = True
                                txt商品名.Visible = True
                                ' Name length depends on gintNmKanaLength. A value of 1 allows 60
                                ' single-byte characters. Any other value allows 50 for the
                                ' product name (32 for kana at item 9). NnsMaxByte, MaxLength and
                                ' the message text must change together.
                                If gintNmKanaLength = 1 Then
                                    txt商品名.NnsMaxByte = 60
                                    txt商品名.MaxLength = 60
                                    txt商品名.NnsMsg = "入力は半角60文字以内です。"

                                Else
                                    txt商品名.NnsMaxByte = 50
                                    txt商品名.MaxLength = 50
                                    txt商品名.NnsMsg = "入力は半角50文字以内です。"

                                End If
                                ' The length limits above are applied only in the passing branch.
                                ' While the product name is hidden, the box keeps whatever limit
                                ' an earlier call or its design gave it.
                                lbl商品名.Text = .mstrName
                                lbl商品名.Top = .mintLine
                                txt商品名.Top = .mintLine
                                lbl商品名.Left = .mintPos1
                                txt商品名.Left = .mintPos2
                                txt商品名.TabIndex = .mintIndex
                                txt商品名.TabStop = CBool(.mintTabStop)
                                txt商品名.Tag = .mintTag
                                gobjSyohn.mbln有効(5) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If

                                ' This routine sets lblRecipt visible here and never sets it
                                ' False. Hiding the product name on a later call therefore does
                                ' not hide it through this routine.
                                lblRecipt.Visible = True
                                ' The receipt label is positioned from the product name's settings
                                ' row. It sits F実行 above the name's line and 315 to the right of
                                ' the name label's Pos1. It appears only when the product name
                                ' itself is shown.
                                lblRecipt.Top = .mintLine - F実行
                                ' Worked example: Pos1 100 puts lblRecipt at Left 415, and Pos1 0
                                ' puts it at 315.
                                lblRecipt.Left = .mintPos1 + 315

                            End If
                        End If

                    Case 9
                        'カナ
                        lblカナ.Visible = False
                        mblnChk_Cancel = True
                        txtカナ.Visible = False
                        ' Column 6 follows the kana field's visibility. It is cleared here and set
                        ' only when the field is shown.
                        gobjSyohn.mbln有効(6) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblカナ.Visible = True
                                txtカナ.Visible = True
                                ' The kana length follows the same gintNmKanaLength switch as the
                                ' product name. It is 60 when the value is 1, and 32 otherwise.
                                If gintNmKanaLength = 1 Then
                                    txtカナ.NnsMaxByte = 60
                                    txtカナ.MaxLength = 60
                                    txtカナ.NnsMsg = "入力は半角60文字以内です。"

                                Else
                                    txtカナ.NnsMaxByte = 32
                                    txtカナ.MaxLength = 32
                                    txtカナ.NnsMsg = "入力は半角32文字以内です。"

                                End If
                                ' As with the product name, the kana limits are set only when the
                                ' field is shown, so a hidden kana box keeps its previous limit.
                                lblカナ.Text = .mstrName
                                lblカナ.Top = .mintLine
                                txtカナ.Top = .mintLine
                                lblカナ.Left = .mintPos1
                                txtカナ.Left = .mintPos2
                                txtカナ.TabIndex = .mintIndex
                                txtカナ.TabStop = CBool(.mintTabStop)
                                txtカナ.Tag = .mintTag
                                gobjSyohn.mbln有効(6) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 10
                        '規格
                        lbl規格.Visible = False
                        mblnChk_Cancel = True
                        txt規格.Visible = False
                        ' Item 10 maps to gobjSyohn column 7, between the kana's column 6 and item
                        ' 12's column 8.
                        gobjSyohn.mbln有効(7) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl規格.Visible = True
                                txt規格.Visible = True
                                lbl規格.Text = .mstrName
                                lbl規格.Top = .mintLine
                                txt規格.Top = .mintLine
                                lbl規格.Left = .mintPos1
                                txt規格.Left = .mintPos2
                                txt規格.TabIndex = .mintIndex
                                txt規格.TabStop = CBool(.mintTabStop)
                                txt規格.Tag = .mintTag
                                gobjSyohn.mbln有効(7) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 11
                        'クラス
                        lblクラス.Visible = False
                        mblnChk_Cancel = True
                        txtクラス.Visible = False
                        ' Item 11 hides three controls, the class caption, box and class name
                        ' label, and later shows all three together. Items 7 to 10 have no name
                        ' label.
                        lblクラス名.Visible = False
                        ' F店舗 selects the gobjSyohn column for the class field. The same constant
                        ' is the upper bound of the set-master loop at the end of this routine.
                        gobjSyohn.mbln有効(F店舗) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblクラス.Visible = True
                                txtクラス.Visible = True
                                lblクラス名.Visible = True
                                lblクラス.Text = .mstrName
                                lblクラス.Top = .mintLine
                                txtクラス.Top = .mintLine
                                lblクラス名.Top = .mintLine
                                lblクラス.Left = .mintPos1
                                txtクラス.Left = .mintPos2
                                lblクラス名.Left = .mintPos3
                                txtクラス.TabIndex = .mintIndex
                                txtクラス.TabStop = CBool(.mintTabStop)
                                txtクラス.Tag = .mintTag
                                gobjSyohn.mbln有効(F店舗) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 12
                        '部門
                        lbl部門.Visible = False
                        ' Unlike items 7 to 11, item 12 leaves mblnChk_Cancel unchanged, so
                        ' showing or hiding the department has no effect on it.
                        txt部門.Visible = False
                        lbl部門名.Visible = False
                        ' Item 12 maps to column 8 and shows its department name label at Pos3 on
                        ' the same line as the box.
                        gobjSyohn.mbln有効(8) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl部門.Visible = True
                                txt部門.Visible = True
                                lbl部門名.Visible = True
                                lbl部門.Text = .mstrName
                                lbl部門.Top = .mintLine
                                txt部門.Top = .mintLine
                                lbl部門名.Top = .mintLine
                                lbl部門.Left = .mintPos1
                                txt部門.Left = .mintPos2
                                lbl部門名.Left = .mintPos3
                                txt部門.TabIndex = .mintIndex
                                txt部門.TabStop = CBool(.mintTabStop)
                                txt部門.Tag = .mintTag
                                gobjSyohn.mbln有効(8) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 13
                        'メーカー
                        lblメーカー.Visible = False
                        txtメーカー.Visible = False
                        ' The maker name is a text box, not a label. It is hidden and shown
                        ' together with the code box, and it takes Pos3, where other rows put a
                        ' name label.
                        txtメーカー名.Visible = False
                        gobjSyohn.mbln有効(9) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblメーカー.Visible = True
                                txtメーカー.Visible = True
                                txtメーカー名.Visible = True
                                lblメーカー.Text = .mstrName
                                lblメーカー.Top = .mintLine
                                txtメーカー.Top = .mintLine
                                txtメーカー名.Top = .mintLine
                                lblメーカー.Left = .mintPos1
                                txtメーカー.Left = .mintPos2
                                txtメーカー名.Left = .mintPos3
                                ' The code box takes the settings index and the name box the next
                                ' number. Worked example: if item 13 has index 18 and another
                                ' main-section row has index 19, the maker name box and that row's
                                ' box both get TabIndex 19.
                                txtメーカー.TabIndex = .mintIndex
                                ' The maker name box follows the code box in tab order, at one
                                ' above the settings index. Only the code box gets TabStop and Tag
                                ' from the settings.
                                txtメーカー名.TabIndex = .mintIndex + 1
                                txtメーカー.TabStop = CBool(.mintTabStop)
                                txtメーカー.Tag = .mintTag
                                gobjSyohn.mbln有効(9) = True
                                mbln有効(intCtlIndex) = True
                                ' The main counter is raised with mintIndex, not mintIndex + 1.
                                ' For example, an index of 18 records 18 even though the maker
                                ' name box has TabIndex 19.
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 14
                        '定価
                        lbl定価.Visible = False
                        txt定価.Visible = False
                        ' Items 14 and 15 map to gobjSyohn columns 30 and 31. Item numbers and
                        ' columns are unrelated from here on, so each Case has to be read for its
                        ' column.
                        gobjSyohn.mbln有効(30) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl定価.Visible = True
                                txt定価.Visible = True
                                lbl定価.Text = .mstrName
                                lbl定価.Top = .mintLine
                                txt定価.Top = .mintLine
                                lbl定価.Left = .mintPos1
                                txt定価.Left = .mintPos2
                                txt定価.TabIndex = .mintIndex
                                txt定価.TabStop = CBool(.mintTabStop)
                                txt定価.Tag = .mintTag
                                gobjSyohn.mbln有効(30) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 15
                        '移動平均原価
                        lbl移動平均原価.Visible = False
                        txt移動平均原価.Visible = False
                        ' Column 31 is cleared on hide and set on show. Every gated case with a
                        ' gobjSyohn column uses this same pairing, so after the case runs the flag
                        ' and the visibility agree.
                        gobjSyohn.mbln有効(31) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl移動平均原価.Visible = True
                                txt移動平均原価.Visible = True
                                lbl移動平均原価.Text = .mstrName
                                lbl移動平均原価.Top = .mintLine
                                txt移動平均原価.Top = .mintLine
                                lbl移動平均原価.Left = .mintPos1
                                txt移動平均原価.Left = .mintPos2
                                txt移動平均原価.TabIndex = .mintIndex
                                txt移動平均原価.TabStop = CBool(.mintTabStop)
                                txt移動平均原価.Tag = .mintTag
                                gobjSyohn.mbln有効(31) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 16
                        '税区分売上
                        lbl税区分売上.Visible = False
                        txt税区分売上.Visible = False
                        lbl税区分売上コメント.Visible = False
                        ' The sales tax class uses column 15, and the purchase tax class, item 17,
                        ' uses column 16. Both show a comment label at Pos3 beside the box.
                        gobjSyohn.mbln有効(15) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl税区分売上.Visible = True
                                txt税区分売上.Visible = True
                                lbl税区分売上コメント.Visible = True
                                lbl税区分売上.Text = .mstrName
                                lbl税区分売上.Top = .mintLine
                                txt税区分売上.Top = .mintLine
                                lbl税区分売上コメント.Top = .mintLine
                                lbl税区分売上.Left = .mintPos1
                                txt税区分売上.Left = .mintPos2
                                lbl税区分売上コメント.Left = .mintPos3
                                txt税区分売上.TabIndex = .mintIndex
                                txt税区分売上.TabStop = CBool(.mintTabStop)
                                txt税区分売上.Tag = .mintTag
                                gobjSyohn.mbln有効(15) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 17
                        '税区分仕入
                        lbl税区分仕入.Visible = False
                        txt税区分仕入.Visible = False
                        lbl税区分仕入コメント.Visible = False
                        gobjSyohn.mbln有効(16) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl税区分仕入.Visible = True
                                txt税区分仕入.Visible = True
                                lbl税区分仕入コメント.Visible = True
                                lbl税区分仕入.Text = .mstrName
                                lbl税区分仕入.Top = .mintLine
                                txt税区分仕入.Top = .mintLine
                                lbl税区分仕入コメント.Top = .mintLine
                                lbl税区分仕入.Left = .mintPos1
                                txt税区分仕入.Left = .mintPos2
                                lbl税区分仕入コメント.Left = .mintPos3
                                txt税区分仕入.TabIndex = .mintIndex
                                txt税区分仕入.TabStop = CBool(.mintTabStop)
                                txt税区分仕入.Tag = .mintTag
                                gobjSyohn.mbln有効(16) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 18
                        '委託区分
                        lbl委託区分.Visible = False
                        txt委託区分.Visible = False
                        lbl委託区分コメント.Visible = False
                        ' The column index comes from the constant F設定 rather than a literal, so
                        ' its value decides which gobjSyohn flag tracks this field. Items 11, 19,
                        ' 21, 28, 69, 70, 77, 78 and 79 do the same with other constants.
                        gobjSyohn.mbln有効(F設定) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl委託区分.Visible = True
                                txt委託区分.Visible = True
                                lbl委託区分コメント.Visible = True
                                lbl委託区分.Text = .mstrName
                                lbl委託区分.Top = .mintLine
                                txt委託区分.Top = .mintLine
                                lbl委託区分コメント.Top = .mintLine
                                lbl委託区分.Left = .mintPos1
                                txt委託区分.Left = .mintPos2
                                lbl委託区分コメント.Left = .mintPos3
                                txt委託区分.TabIndex = .mintIndex
                                txt委託区分.TabStop = CBool(.mintTabStop)
                                txt委託区分.Tag = .mintTag
                                gobjSyohn.mbln有効(F設定) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 19
                        'セット物区分
                        lblセット物区分.Visible = False
                        txtセット物区分.Visible = False
                        lblセット物区分コメント.Visible = False
                        ' F明細変更 is the gobjSyohn column for item 19. The field has a comment label
                        ' at Pos3 and counts toward the main section.
                        gobjSyohn.mbln有効(F明細変更) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblセット物区分.Visible = True
                                txtセット物区分.Visible = True
                                lblセット物区分コメント.Visible = True
                                lblセット物区分.Text = .mstrName
                                lblセット物区分.Top = .mintLine
                                txtセット物区分.Top = .mintLine
                                lblセット物区分コメント.Top = .mintLine
                                lblセット物区分.Left = .mintPos1
                                txtセット物区分.Left = .mintPos2
                                lblセット物区分コメント.Left = .mintPos3
                                txtセット物区分.TabIndex = .mintIndex
                                txtセット物区分.TabStop = CBool(.mintTabStop)
                                txtセット物区分.Tag = .mintTag
                                gobjSyohn.mbln有効(F明細変更) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 20
                        'ミックスマッチ
                        lblミックスマッチ.Visible = False
                        txtミックスマッチ.Visible = False
                        lblミックスマッチ名.Visible = False
                        ' Item 20 uses column 22 and shows a name label at Pos3. Column 22 of
                        ' gobjSyohn_h, used by item 162, is a separate flag on a separate object.
                        gobjSyohn.mbln有効(22) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblミックスマッチ.Visible = True
                                txtミックスマッチ.Visible = True
                                lblミックスマッチ名.Visible = True
                                lblミックスマッチ.Text = .mstrName
                                lblミックスマッチ.Top = .mintLine
                                txtミックスマッチ.Top = .mintLine
                                lblミックスマッチ名.Top = .mintLine
                                lblミックスマッチ.Left = .mintPos1
                                txtミックスマッチ.Left = .mintPos2
                                lblミックスマッチ名.Left = .mintPos3
                                txtミックスマッチ.TabIndex = .mintIndex
                                txtミックスマッチ.TabStop = CBool(.mintTabStop)
                                txtミックスマッチ.Tag = .mintTag
                                gobjSyohn.mbln有効(22) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 21
                        '棚番号
                        lbl棚番号.Visible = False
                        txt棚番号.Visible = False
                        ' Item 21 has only a caption and box, with no Pos3 control, and its column
                        ' comes from F商品参照.
                        gobjSyohn.mbln有効(F商品参照) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl棚番号.Visible = True
                                txt棚番号.Visible = True
                                lbl棚番号.Text = .mstrName
                                lbl棚番号.Top = .mintLine
                                txt棚番号.Top = .mintLine
                                lbl棚番号.Left = .mintPos1
                                txt棚番号.Left = .mintPos2
                                txt棚番号.TabIndex = .mintIndex
                                txt棚番号.TabStop = CBool(.mintTabStop)
                                txt棚番号.Tag = .mintTag
                                gobjSyohn.mbln有効(F商品参照) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 22
                        '酒級
                        lbl酒級.Visible = False
                        txt酒級.Visible = False
                        lbl酒級名.Visible = False
                        ' Items 22 to 26 take gobjSyohn columns 25 to 29 in item order, one each.
                        ' For example, item 24 uses column 27 and item 26 uses column 29.
                        gobjSyohn.mbln有効(25) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl酒級.Visible = True
                                txt酒級.Visible = True
                                lbl酒級名.Visible = True
                                lbl酒級.Text = .mstrName
                                lbl酒級.Top = .mintLine
                                txt酒級.Top = .mintLine
                                lbl酒級名.Top = .mintLine
                                lbl酒級.Left = .mintPos1
                                txt酒級.Left = .mintPos2
                                lbl酒級名.Left = .mintPos3
                                txt酒級.TabIndex = .mintIndex
                                txt酒級.TabStop = CBool(.mintTabStop)
                                txt酒級.Tag = .mintTag
                                gobjSyohn.mbln有効(25) = True
                                mbln有効(intCtlIndex) = True
                                ' Items 22 to 26 count toward the "other" section
                                ' (mintLastFieldOfEtc). Item 27 (担当者) goes back to the main
                                ' section.
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 23
                        '度数
                        lbl度数.Visible = False
                        txt度数.Visible = False
                        gobjSyohn.mbln有効(26) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl度数.Visible = True
                                txt度数.Visible = True
                                lbl度数.Text = .mstrName
                                lbl度数.Top = .mintLine
                                txt度数.Top = .mintLine
                                lbl度数.Left = .mintPos1
                                txt度数.Left = .mintPos2
                                txt度数.TabIndex = .mintIndex
                                txt度数.TabStop = CBool(.mintTabStop)
                                txt度数.Tag = .mintTag
                                gobjSyohn.mbln有効(26) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 24
                        '容量
                        lbl容量.Visible = False
                        txt容量.Visible = False
                        gobjSyohn.mbln有効(27) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl容量.Visible = True
                                txt容量.Visible = True
                                lbl容量.Text = .mstrName
                                lbl容量.Top = .mintLine
                                txt容量.Top = .mintLine
                                lbl容量.Left = .mintPos1
                                txt容量.Left = .mintPos2
                                txt容量.TabIndex = .mintIndex
                                txt容量.TabStop = CBool(.mintTabStop)
                                txt容量.Tag = .mintTag
                                gobjSyohn.mbln有効(27) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 25
                        '入数
                        lbl入り数.Visible = False
                        txt入り数.Visible = False
                        gobjSyohn.mbln有効(28) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl入り数.Visible = True
                                txt入り数.Visible = True
                                lbl入り数.Text = .mstrName
                                lbl入り数.Top = .mintLine
                                txt入り数.Top = .mintLine
                                lbl入り数.Left = .mintPos1
                                txt入り数.Left = .mintPos2
                                txt入り数.TabIndex = .mintIndex
                                txt入り数.TabStop = CBool(.mintTabStop)
                                txt入り数.Tag = .mintTag
                                gobjSyohn.mbln有効(28) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 26
                        '単位
                        lbl単位.Visible = False
                        txt単位.Visible = False
                        lbl単位名.Visible = False
                        ' Items 22 and 26 show a name label at Pos3. Items 23 to 25 are a caption
                        ' and box only.
                        gobjSyohn.mbln有効(29) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl単位.Visible = True
                                txt単位.Visible = True
                                lbl単位名.Visible = True
                                lbl単位.Text = .mstrName
                                lbl単位.Top = .mintLine
                                txt単位.Top = .mintLine
                                lbl単位名.Top = .mintLine
                                lbl単位.Left = .mintPos1
                                txt単位.Left = .mintPos2
                                lbl単位名.Left = .mintPos3
                                txt単位.TabIndex = .mintIndex
                                txt単位.TabStop = CBool(.mintTabStop)
                                txt単位.Tag = .mintTag
                                gobjSyohn.mbln有効(29) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 27
                        '担当者
                        lbl担当者.Visible = False
                        txt担当者.Visible = False
                        lbl担当者名.Visible = False
                        ' Item 27 uses column 24, just below item 22's column 25.
                        gobjSyohn.mbln有効(24) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl担当者.Visible = True
                                txt担当者.Visible = True
                                lbl担当者名.Visible = True
                                lbl担当者.Text = .mstrName
                                lbl担当者.Top = .mintLine
                                txt担当者.Top = .mintLine
                                lbl担当者名.Top = .mintLine
                                lbl担当者.Left = .mintPos1
                                txt担当者.Left = .mintPos2
                                lbl担当者名.Left = .mintPos3
                                txt担当者.TabIndex = .mintIndex
                                txt担当者.TabStop = CBool(.mintTabStop)
                                txt担当者.Tag = .mintTag
                                gobjSyohn.mbln有効(24) = True
                                mbln有効(intCtlIndex) = True
                                ' Worked example: if the main counter holds 30 and item 27 is
                                ' shown with index 33, the counter becomes 33. An index of 12
                                ' would leave it at 30.
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 28
                        'レポート区分
                        lblレポート.Visible = False
                        txtレポート.Visible = False
                        ' The report field's column comes from F検索. Like items 2 to 21, this field
                        ' raises the main counter.
                        gobjSyohn.mbln有効(F検索) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblレポート.Visible = True
                                txtレポート.Visible = True
                                lblレポート.Text = .mstrName
                                lblレポート.Top = .mintLine
                                txtレポート.Top = .mintLine
                                lblレポート.Left = .mintPos1
                                txtレポート.Left = .mintPos2
                                txtレポート.TabIndex = .mintIndex
                                txtレポート.TabStop = CBool(.mintTabStop)
                                txtレポート.Tag = .mintTag
                                gobjSyohn.mbln有効(F検索) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    ' Items 29 to 31 and 134 to 142 have no level check. Their flags are always
                    ' set and their tab order is always assigned, whatever the terminal or user
                    ' level. They also set no Visible, Top or Left.
                    Case 29
                        '仕入先1
                        gobjSyohn.mbln有効(32) = True
                        mbln有効(intCtlIndex) = True
                        ' The main-section copy of this field gets its tab order 40 above the
                        ' settings value. The _0 copy at the next lines gets the raw value. For
                        ' example, a mintIndex of 12 gives txt仕入先1 a TabIndex of 52 and txt仕入先1_0
                        ' a TabIndex of 12. Both copies get the same TabStop and Tag.
                        txt仕入先1.TabIndex = .mintIndex + 40
                        txt仕入先1.TabStop = CBool(.mintTabStop)
                        txt仕入先1.Tag = .mintTag
                        ' The _0 copy uses the settings index unchanged. It is not counted toward
                        ' mintLastFieldOfMain.
                        txt仕入先1_0.TabIndex = .mintIndex
                        txt仕入先1_0.TabStop = CBool(.mintTabStop)
                        txt仕入先1_0.Tag = .mintTag
                        ' The last-field check uses the +40 value, matching the main-section
                        ' copy's TabIndex. mintLastFieldOfMain therefore ends at the highest tab
                        ' index actually assigned in that section.
                        If .mintIndex + 40 > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex + 40
                        End If

                    Case 30
                        '仕入先名1
                        mbln有効(intCtlIndex) = True
                        ' Item 30 sets only the screen flag. Unlike items 29 and 31, it has no
                        ' gobjSyohn or gobjEoscd column.
                        txt仕入先名1.TabIndex = .mintIndex + 40
                        txt仕入先名1.TabStop = CBool(.mintTabStop)
                        txt仕入先名1.Tag = .mintTag
                        ' The _0 copy again takes the raw index. For example, an index of 13 gives
                        ' txt仕入先名1 TabIndex 53 and this box TabIndex 13.
                        txt仕入先名1_0.TabIndex = .mintIndex
                        txt仕入先名1_0.TabStop = CBool(.mintTabStop)
                        txt仕入先名1_0.Tag = .mintTag
                        If .mintIndex + 40 > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex + 40
                        End If


                    ' gobjEoscd.mbln有効 is set by this routine but is not in the reset loops at the
                    ' top. Column 5 is only ever set to True here, by items 31, 42 and 49.
                    Case 31
                        '仕入単品コード1
                        gobjEoscd.mbln有効(5) = True
                        mbln有効(intCtlIndex) = True
                        ' This follows the same +40 rule as items 29 and 30. A mintIndex of 14
                        ' gives txt仕入単品CD1 TabIndex 54 and the _0 copy TabIndex 14.
                        txt仕入単品CD1.TabIndex = .mintIndex + 40
                        txt仕入単品CD1.TabStop = CBool(.mintTabStop)
                        txt仕入単品CD1.Tag = .mintTag
                        txt仕入単品CD1_0.TabIndex = .mintIndex
                        txt仕入単品CD1_0.TabStop = CBool(.mintTabStop)
                        txt仕入単品CD1_0.Tag = .mintTag
                        ' With items 29 to 31 at indices 12, 13 and 14, this check leaves
                        ' mintLastFieldOfMain at no less than 54, the largest +40 value among
                        ' them.
                        If .mintIndex + 40 > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex + 40
                        End If


                    ' Items 134 and 137 to 140 are enabled only when gintMultiTax is 1, and
                    ' otherwise disabled. Their TabIndex, TabStop, Tag and the mintLastFieldOfMain
                    ' update are applied in both cases. A disabled one still raises the last-field
                    ' value.
                    Case 134
                        '税分類価格１ NEW
                        If gintMultiTax = 1 Then
                            mbln有効(intCtlIndex) = True
                            ' The gobjSyohn column does not follow the item number. The mapping is
                            ' 134 to 139, 137 to 140, 138 to 141, 139 to 142 and 140 to 138. Keep
                            ' it exactly when adding or moving these items.
                            gobjSyohn.mbln有効(139) = True
                        Else
                            ' In the Else branch both flags are set False explicitly. Column 139
                            ' is therefore written on every pass through item 134, whichever way
                            ' gintMultiTax points.
                            mbln有効(intCtlIndex) = False
                            gobjSyohn.mbln有効(139) = False
                        End If
                        txt税分類1_1_売価.TabIndex = .mintIndex + 40
                        txt税分類1_1_売価.TabStop = CBool(.mintTabStop)
                        txt税分類1_1_売価.Tag = .mintTag
                        If .mintIndex + 40 > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex + 40
                        End If
                    ' Item 135 enables column 33 with no level check and no gintMultiTax check.
                    ' Item 32 also enables it, so either row alone is enough to leave it True.
                    Case 135
                        '税込売価１税分類１
                        gobjSyohn.mbln有効(33) = True
                        mbln有効(intCtlIndex) = True
                        ' Worked example: a mintIndex of 20 gives this box TabIndex 60 and can
                        ' raise the main counter to 60.
                        txt税込売価1_1.TabIndex = .mintIndex + 40
                        txt税込売価1_1.TabStop = CBool(.mintTabStop)
                        txt税込売価1_1.Tag = .mintTag
                        If .mintIndex + 40 > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex + 40
                        End If

                    Case 136
                        '税抜売価１税分類１
                        gobjSyohn.mbln有効(34) = True
                        mbln有効(intCtlIndex) = True
                        txt税抜売価1_1.TabIndex = .mintIndex + 40
                        txt税抜売価1_1.TabStop = CBool(.mintTabStop)
                        txt税抜売価1_1.Tag = .mintTag
                        If .mintIndex + 40 > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex + 40
                        End If

                    Case 137
                        '税分類価格 NEW２
                        If gintMultiTax = 1 Then
                            gobjSyohn.mbln有効(140) = True
                            mbln有効(intCtlIndex) = True
                        Else
                            gobjSyohn.mbln有効(140) = False
                            mbln有効(intCtlIndex) = False
                        End If
                        ' Worked example: with gintMultiTax = 0 and mintIndex 22, column 140 and
                        ' the screen flag end False. The box still gets TabIndex 62 and can raise
                        ' mintLastFieldOfMain to 62.
                        txt税分類1_2_売価.TabIndex = .mintIndex + 40
                        txt税分類1_2_売価.TabStop = CBool(.mintTabStop)
                        txt税分類1_2_売価.Tag = .mintTag
                        If .mintIndex + 40 > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex + 40
                        End If

                    ' Any gintMultiTax other than 1, such as 0 or 2, takes the Else branch and
                    ' disables item 138.
                    Case 138
                        '税込価格２税分類１
                        If gintMultiTax = 1 Then
                            gobjSyohn.mbln有効(141) = True
                            mbln有効(intCtlIndex) = True
                        Else
                            gobjSyohn.mbln有効(141) = False
                            mbln有効(intCtlIndex) = False
                        End If
                        txt税込売価1_2.TabIndex = .mintIndex + 40
                        txt税込売価1_2.TabStop = CBool(.mintTabStop)
                        txt税込売価1_2.Tag = .mintTag
                        If .mintIndex + 40 > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex + 40
                        End If

                    Case 139
                        '税抜売価価格２税分類１
                        If gintMultiTax = 1 Then
                            gobjSyohn.mbln有効(142) = True
                            mbln有効(intCtlIndex) = True
                        Else
                            gobjSyohn.mbln有効(142) = False
                            mbln有効(intCtlIndex) = False
                        End If
                        txt税抜売価1_2.TabIndex = .mintIndex + 40
                        txt税抜売価1_2.TabStop = CBool(.mintTabStop)
                        txt税抜売価1_2.Tag = .mintTag
                        If .mintIndex + 40 > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex + 40
                        End If

                    Case 140
                        '税分類価格１NEW
                        If gintMultiTax = 1 Then
                            ' Item 140 maps to gobjSyohn column 138. Column 138 is lower than the
                            ' columns used by 134 to 139.
                            gobjSyohn.mbln有効(138) = True
                            mbln有効(intCtlIndex) = True
                        Else
                            gobjSyohn.mbln有効(138) = False
                            mbln有効(intCtlIndex) = False
                        End If
                        txt税分類1_1_原価.TabIndex = .mintIndex + 40
                        txt税分類1_1_原価.TabStop = CBool(.mintTabStop)
                        txt税分類1_1_原価.Tag = .mintTag
                        If .mintIndex + 40 > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex + 40
                        End If

                    ' Items 141 and 142 do not check gintMultiTax, unlike their neighbours. They
                    ' are always enabled, in gobjSyohn columns 35 and 36.
                    Case 141
                        '税込原価１税分類１
                        txt税込原価1_1.TabIndex = .mintIndex + 40
                        txt税込原価1_1.TabStop = CBool(.mintTabStop)
                        txt税込原価1_1.Tag = .mintTag
                        gobjSyohn.mbln有効(35) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex + 40 > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex + 40
                        End If

                    Case 142
                        '税抜原価価格１税分類１
                        txt税抜原価1_1.TabIndex = .mintIndex + 40
                        txt税抜原価1_1.TabStop = CBool(.mintTabStop)
                        txt税抜原価1_1.Tag = .mintTag
                        gobjSyohn.mbln有効(36) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex + 40 > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex + 40
                        End If

                    ' Items 32 to 39 set only the _0 boxes, with the raw settings index. They do
                    ' not update any last-field value. Items 32 to 35 share their gobjSyohn
                    ' columns with 135, 136, 141 and 142.
                    Case 32
                        '税込売価１税分類１－１
                        gobjSyohn.mbln有効(33) = True
                        ' Items 32 to 39 set only tab order and flags for their _0 boxes. They
                        ' touch no Visible, Top or Left, so those boxes keep the layout they
                        ' already had.
                        mbln有効(intCtlIndex) = True
                        txt税込売単価1_0.TabIndex = .mintIndex
                        txt税込売単価1_0.TabStop = CBool(.mintTabStop)
                        txt税込売単価1_0.Tag = .mintTag

                    Case 33
                        '税抜売価１税分類１－１
                        gobjSyohn.mbln有効(34) = True
                        mbln有効(intCtlIndex) = True
                        txt税抜売単価1_0.TabIndex = .mintIndex
                        txt税抜売単価1_0.TabStop = CBool(.mintTabStop)
                        txt税抜売単価1_0.Tag = .mintTag

                    Case 34
                        '税込原価１税分類１－１
                        gobjSyohn.mbln有効(35) = True
                        mbln有効(intCtlIndex) = True
                        txt税込原単価1_0.TabIndex = .mintIndex
                        txt税込原単価1_0.TabStop = CBool(.mintTabStop)
                        txt税込原単価1_0.Tag = .mintTag

                    Case 35
                        '税抜原価価格１税分類１－１
                        gobjSyohn.mbln有効(36) = True
                        mbln有効(intCtlIndex) = True
                        txt税抜原単価1_0.TabIndex = .mintIndex
                        txt税抜原単価1_0.TabStop = CBool(.mintTabStop)
                        txt税抜原単価1_0.Tag = .mintTag

                    ' Items 36 to 39 each own one gobjSyohn column, 37 to 40, with no partner
                    ' entry. They are always enabled.
                    Case 36
                        '税込特売価格・EX特売単価込み０
                        gobjSyohn.mbln有効(37) = True
                        mbln有効(intCtlIndex) = True
                        ' Worked example: mintIndex 25 gives txt税込特売価_0 TabIndex 25, because no
                        ' +40 offset applies to items 32 to 39.
                        txt税込特売価_0.TabIndex = .mintIndex
                        txt税込特売価_0.TabStop = CBool(.mintTabStop)
                        txt税込特売価_0.Tag = .mintTag

                    Case 37
                        '税抜特売価格０
                        gobjSyohn.mbln有効(38) = True
                        mbln有効(intCtlIndex) = True
                        txt税抜特売価_0.TabIndex = .mintIndex
                        txt税抜特売価_0.TabStop = CBool(.mintTabStop)
                        txt税抜特売価_0.Tag = .mintTag

                    Case 38
                        '税込特売原価
                        gobjSyohn.mbln有効(39) = True
                        mbln有効(intCtlIndex) = True
                        txt税込特原価_0.TabIndex = .mintIndex
                        txt税込特原価_0.TabStop = CBool(.mintTabStop)
                        txt税込特原価_0.Tag = .mintTag

                    Case 39
                        '税抜特売原価
                        gobjSyohn.mbln有効(40) = True
                        mbln有効(intCtlIndex) = True
                        txt税抜特原価_0.TabIndex = .mintIndex
                        txt税抜特原価_0.TabStop = CBool(.mintTabStop)
                        txt税抜特原価_0.Tag = .mintTag

                    ' For suppliers 2 and 3 both copies take the raw index (they lie on other tabs), as
                    ' the _0 copy of supplier 1 does, so the _0 panel is entered row by row.
                    Case 40
                        '仕入先２
                        txt仕入先2.TabIndex = .mintIndex
                        ' Worked example: mintIndex 20 gives txt仕入先2 and txt仕入先2_0 TabIndex 20
                        ' each, with the same TabStop and Tag.
                        txt仕入先2.TabStop = CBool(.mintTabStop)
                        txt仕入先2.Tag = .mintTag
                        gobjSyohn.mbln有効(41) = True
                        mbln有効(intCtlIndex) = True
                        txt仕入先2_0.TabIndex = .mintIndex
                        txt仕入先2_0.TabStop = CBool(.mintTabStop)
                        txt仕入先2_0.Tag = .mintTag

                    ' Item 41 has no gobjSyohn flag of its own. Only its screen flag is set. Of
                    ' items 40 to 42, only 41 updates mintLastFieldOfMain.
                    Case 41
                        '仕入先名２
                        txt仕入先名2.TabIndex = .mintIndex
                        txt仕入先名2.TabStop = CBool(.mintTabStop)
                        txt仕入先名2.Tag = .mintTag
                        mbln有効(intCtlIndex) = True
                        txt仕入先名2_0.TabIndex = .mintIndex
                        txt仕入先名2_0.TabStop = CBool(.mintTabStop)
                        txt仕入先名2_0.Tag = .mintTag
                        ' Worked example: item 41 at index 21 raises a main counter of 18 to 21.
                        ' Item 40 at index 20, processed just before it, changed nothing.
                        If .mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex
                        End If

                    ' Item 42 enables gobjEoscd column 5, as items 31 and 49 do. Any one of the
                    ' three leaves it enabled. Item 42 does not update mintLastFieldOfMain.
                    Case 42
                        '仕入単品コード２
                        txt仕入単品CD2.TabIndex = .mintIndex
                        txt仕入単品CD2.TabStop = CBool(.mintTabStop)
                        txt仕入単品CD2.Tag = .mintTag
                        gobjEoscd.mbln有効(5) = True
                        mbln有効(intCtlIndex) = True
                        txt仕入単品CD2_0.TabIndex = .mintIndex
                        txt仕入単品CD2_0.TabStop = CBool(.mintTabStop)
                        txt仕入単品CD2_0.Tag = .mintTag

                    ' The tax-class 2 and 3 boxes (143 to 160) track their last field in
                    ' mintLastFieldOfKakaku. Unlike the five counters reset at the top, it is only
                    ' raised here and never lowered. Items 143, 146, 149, 152, 155 and 158 set no
                    ' gobjSyohn flag.
                    Case 143
                        '税分類２ＥＸ－１売価 NEW
                        txt税分類2_1_売価.TabIndex = .mintIndex
                        ' Worked example: item 143 with mintIndex 70 gets TabIndex 70. The
                        ' tax-class 1 boxes 134 to 142 add 40 and would give 110.
                        txt税分類2_1_売価.TabStop = CBool(.mintTabStop)
                        txt税分類2_1_売価.Tag = .mintTag
                        mbln有効(intCtlIndex) = True
                        ' This takes the maximum, so the value is the highest tab index among
                        ' items 143 to 160. For example, indices 70, 71 and 75 leave 75, provided
                        ' no higher value is already held.
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    ' Column 42 is shared with item 43 and column 43 with item 44. The same
                    ' pairing holds for 150 and 45 (column 44) and 151 and 46 (column 45).
                    Case 144
                        '税込売価２税分類２−１
                        txt税込売価2_1.TabIndex = .mintIndex
                        ' The tax-class 2 and 3 boxes are enabled regardless of gintMultiTax,
                        ' unlike items 134 and 137 to 140. They have no level check either.
                        txt税込売価2_1.TabStop = CBool(.mintTabStop)
                        txt税込売価2_1.Tag = .mintTag
                        gobjSyohn.mbln有効(42) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 145
                        '税抜売価２税分類２－１
                        txt税抜売価2_1.TabIndex = .mintIndex
                        txt税抜売価2_1.TabStop = CBool(.mintTabStop)
                        txt税抜売価2_1.Tag = .mintTag
                        gobjSyohn.mbln有効(43) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 146
                        '税分類価格2 NEW2
                        txt税分類2_2_売価.TabIndex = .mintIndex
                        txt税分類2_2_売価.TabStop = CBool(.mintTabStop)
                        txt税分類2_2_売価.Tag = .mintTag
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 147
                        '税込売価２税分類２−2
                        txt税込売価2_2.TabIndex = .mintIndex
                        txt税込売価2_2.TabStop = CBool(.mintTabStop)
                        txt税込売価2_2.Tag = .mintTag
                        ' The tax-class 2 second-price boxes use columns 143 and 144. These sit
                        ' above the 139 to 142 range used for tax class 1.
                        gobjSyohn.mbln有効(143) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 148
                        '税抜売価２税分類２−2
                        txt税抜売価2_2.TabIndex = .mintIndex
                        txt税抜売価2_2.TabStop = CBool(.mintTabStop)
                        txt税抜売価2_2.Tag = .mintTag
                        gobjSyohn.mbln有効(144) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 149
                        '税分類価格1 NEW1
                        txt税分類2_1_原価.TabIndex = .mintIndex
                        txt税分類2_1_原価.TabStop = CBool(.mintTabStop)
                        txt税分類2_1_原価.Tag = .mintTag
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 150
                        '税込原価２税分類２−１
                        txt税込原価2_1.TabIndex = .mintIndex
                        txt税込原価2_1.TabStop = CBool(.mintTabStop)
                        txt税込原価2_1.Tag = .mintTag
                        gobjSyohn.mbln有効(44) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 151
                        '税抜原価２税分類２－１
                        txt税抜原価2_1.TabIndex = .mintIndex
                        txt税抜原価2_1.TabStop = CBool(.mintTabStop)
                        txt税抜原価2_1.Tag = .mintTag
                        gobjSyohn.mbln有効(45) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    ' Items 43 to 46 are the _0 boxes for tax class 2. They count toward
                    ' mintLastFieldOfMain, unlike the tax-class 1 _0 boxes 32 to 35.
                    Case 43
                        '税込売価２税分類２
                        txt税込売単価2_0.TabIndex = .mintIndex
                        txt税込売単価2_0.TabStop = CBool(.mintTabStop)
                        txt税込売単価2_0.Tag = .mintTag
                        ' Items 43 and 144 both set column 42 True, and neither ever sets it
                        ' False, so it stays True once either row has been reached. The same holds
                        ' for columns 43 to 45 with their partner items.
                        gobjSyohn.mbln有効(42) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfMain Then
                            ' Worked example: items 43 to 46 at indices 24 to 27 raise the main
                            ' counter to at least 27.
                            mintLastFieldOfMain = .mintIndex
                        End If

                    Case 44
                        '税抜売価２税分類２
                        txt税抜売単価2_0.TabIndex = .mintIndex
                        txt税抜売単価2_0.TabStop = CBool(.mintTabStop)
                        txt税抜売単価2_0.Tag = .mintTag
                        gobjSyohn.mbln有効(43) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex
                        End If

                    Case 45
                        '税込価原単価２税分類２－１
                        txt税込原単価2_0.TabIndex = .mintIndex
                        txt税込原単価2_0.TabStop = CBool(.mintTabStop)
                        txt税込原単価2_0.Tag = .mintTag
                        gobjSyohn.mbln有効(44) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex
                        End If

                    Case 46
                        '税抜原価２税分類２－１
                        txt税抜原単価2_0.TabIndex = .mintIndex
                        txt税抜原単価2_0.TabStop = CBool(.mintTabStop)
                        txt税抜原単価2_0.Tag = .mintTag
                        gobjSyohn.mbln有効(45) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex
                        End If

                    ' Each of the three supplier 3 items updates mintLastFieldOfMain.
                    Case 47
                        '仕入先３
                        txt仕入先3.TabIndex = .mintIndex
                        ' Worked example: mintIndex 30 gives both supplier-3 boxes TabIndex 30,
                        ' and raises the main counter to 30 if it was lower.
                        txt仕入先3.TabStop = CBool(.mintTabStop)
                        txt仕入先3.Tag = .mintTag
                        ' Column 46 belongs to supplier 3, as column 41 belongs to supplier 2. The
                        ' supplier name items 41 and 48 have no gobjSyohn column.
                        gobjSyohn.mbln有効(46) = True
                        mbln有効(intCtlIndex) = True
                        txt仕入先3_0.TabIndex = .mintIndex
                        txt仕入先3_0.TabStop = CBool(.mintTabStop)
                        txt仕入先3_0.Tag = .mintTag
                        If .mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex
                        End If

                    Case 48
                        '仕入先名３
                        txt仕入先名3.TabIndex = .mintIndex
                        txt仕入先名3.TabStop = CBool(.mintTabStop)
                        txt仕入先名3.Tag = .mintTag
                        mbln有効(intCtlIndex) = True
                        txt仕入先名3_0.TabIndex = .mintIndex
                        txt仕入先名3_0.TabStop = CBool(.mintTabStop)
                        txt仕入先名3_0.Tag = .mintTag
                        If .mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex
                        End If

                    Case 49
                        '仕入単品コード３
                        txt仕入単品CD3.TabIndex = .mintIndex
                        txt仕入単品CD3.TabStop = CBool(.mintTabStop)
                        txt仕入単品CD3.Tag = .mintTag
                        gobjEoscd.mbln有効(5) = True
                        mbln有効(intCtlIndex) = True
                        txt仕入単品CD3_0.TabIndex = .mintIndex
                        txt仕入単品CD3_0.TabStop = CBool(.mintTabStop)
                        txt仕入単品CD3_0.Tag = .mintTag
                        If .mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex
                        End If

                    Case 152
                        '税分類３EX1売価 NEW
                        txt税分類3_1_売価.TabIndex = .mintIndex
                        txt税分類3_1_売価.TabStop = CBool(.mintTabStop)
                        txt税分類3_1_売価.Tag = .mintTag
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If
                    ' Tax class 3 follows tax class 2. Columns 47 to 50 are shared with items 50
                    ' to 53, and the second-price boxes use columns 145 and 146.
                    Case 153
                        '税込売価３税分類３−１
                        txt税込売価3_1.TabIndex = .mintIndex
                        txt税込売価3_1.TabStop = CBool(.mintTabStop)
                        txt税込売価3_1.Tag = .mintTag
                        gobjSyohn.mbln有効(47) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 154
                        '税抜売価３税分類３−１
                        txt税抜売価3_1.TabIndex = .mintIndex
                        txt税抜売価3_1.TabStop = CBool(.mintTabStop)
                        txt税抜売価3_1.Tag = .mintTag
                        gobjSyohn.mbln有効(48) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 155
                        '税分類価格3 NEW2
                        txt税分類3_2_売価.TabIndex = .mintIndex
                        txt税分類3_2_売価.TabStop = CBool(.mintTabStop)
                        txt税分類3_2_売価.Tag = .mintTag
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 156
                        '税込売価３税分類３−2
                        txt税込売価3_2.TabIndex = .mintIndex
                        txt税込売価3_2.TabStop = CBool(.mintTabStop)
                        txt税込売価3_2.Tag = .mintTag
                        gobjSyohn.mbln有効(145) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 157
                        '税抜売価３税分類３−2
                        txt税抜売価3_2.TabIndex = .mintIndex
                        txt税抜売価3_2.TabStop = CBool(.mintTabStop)
                        txt税抜売価3_2.Tag = .mintTag
                        gobjSyohn.mbln有効(146) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 158
                        '税分類価格1 NEW1
                        txt税分類3_1_原価.TabIndex = .mintIndex
                        txt税分類3_1_原価.TabStop = CBool(.mintTabStop)
                        txt税分類3_1_原価.Tag = .mintTag
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 159
                        '税込原価３税分類３－１
                        txt税込原価3_1.TabIndex = .mintIndex
                        txt税込原価3_1.TabStop = CBool(.mintTabStop)
                        txt税込原価3_1.Tag = .mintTag
                        gobjSyohn.mbln有効(49) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    ' Here TabIndex is assigned after the flags instead of first. All of these are
                    ' plain property assignments with no dependency between them, so the order has
                    ' no effect.
                    Case 160
                        '税抜原価３税分類３－１
                        txt税抜原価3_1.TabStop = CBool(.mintTabStop)
                        txt税抜原価3_1.Tag = .mintTag
                        gobjSyohn.mbln有効(50) = True
                        mbln有効(intCtlIndex) = True
                        txt税抜原価3_1.TabIndex = .mintIndex
                        If .mintIndex > mintLastFieldOfKakaku Then
                            mintLastFieldOfKakaku = .mintIndex
                        End If

                    Case 50
                        '税込売価３税分類３
                        txt税込売単価3_0.TabIndex = .mintIndex
                        txt税込売単価3_0.TabStop = CBool(.mintTabStop)
                        txt税込売単価3_0.Tag = .mintTag
                        gobjSyohn.mbln有効(47) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfMain Then
                            ' Items 50 to 53 raise the main counter like items 43 to 46. The
                            ' tax-class 3 boxes 152 to 160 raise mintLastFieldOfKakaku instead.
                            mintLastFieldOfMain = .mintIndex
                        End If

                    Case 51
                        '税抜売価３税分類３
                        txt税抜売単価3_0.TabIndex = .mintIndex
                        txt税抜売単価3_0.TabStop = CBool(.mintTabStop)
                        txt税抜売単価3_0.Tag = .mintTag
                        gobjSyohn.mbln有効(48) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex
                        End If

                    Case 52
                        '税込原価３税分類３－１
                        txt税込原単価3_0.TabIndex = .mintIndex
                        txt税込原単価3_0.TabStop = CBool(.mintTabStop)
                        txt税込原単価3_0.Tag = .mintTag
                        gobjSyohn.mbln有効(49) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex
                        End If

                    Case 53
                        '税抜原価３税分類３－１
                        txt税抜原単価3_0.TabIndex = .mintIndex
                        txt税抜原単価3_0.TabStop = CBool(.mintTabStop)
                        txt税抜原単価3_0.Tag = .mintTag
                        gobjSyohn.mbln有効(50) = True
                        mbln有効(intCtlIndex) = True
                        If .mintIndex > mintLastFieldOfMain Then
                            mintLastFieldOfMain = .mintIndex
                        End If

                    ' The order section (items 54 to 61, 161 and 162) tracks mintLastFieldOfHatyu.
                    ' Items 54 and 55 set only the screen flag.
                    Case 54
                        '商品名発注
                        lbl商品名発注.Visible = False
                        txt商品名発注.Visible = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl商品名発注.Visible = True
                                txt商品名発注.Visible = True
                                ' The order-section product and department names have a caption
                                ' and box only, and no Pos3 control is positioned.
                                lbl商品名発注.Text = .mstrName
                                lbl商品名発注.Top = .mintLine
                                txt商品名発注.Top = .mintLine
                                lbl商品名発注.Left = .mintPos1
                                txt商品名発注.Left = .mintPos2
                                txt商品名発注.TabIndex = .mintIndex
                                txt商品名発注.TabStop = CBool(.mintTabStop)
                                txt商品名発注.Tag = .mintTag
                                mbln有効(intCtlIndex) = True
                                ' Worked example: order fields shown with indices 5 to 12 leave
                                ' mintLastFieldOfHatyu at 12. A hidden order field with index 15
                                ' would not raise it.
                                If .mintIndex > mintLastFieldOfHatyu Then
                                    mintLastFieldOfHatyu = .mintIndex
                                End If
                            End If
                        End If

                    Case 55
                        '部門名発注
                        lbl部門名発注.Visible = False
                        txt部門名発注.Visible = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl部門名発注.Visible = True
                                txt部門名発注.Visible = True
                                lbl部門名発注.Text = .mstrName
                                lbl部門名発注.Top = .mintLine
                                txt部門名発注.Top = .mintLine
                                lbl部門名発注.Left = .mintPos1
                                txt部門名発注.Left = .mintPos2
                                txt部門名発注.TabIndex = .mintIndex
                                txt部門名発注.TabStop = CBool(.mintTabStop)
                                txt部門名発注.Tag = .mintTag
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHatyu Then
                                    mintLastFieldOfHatyu = .mintIndex
                                End If
                            End If
                        End If

                    Case 56
                        '発注区分
                        lbl発注区分.Visible = False
                        txt発注区分.Visible = False
                        lbl発注区分コメント.Visible = False
                        ' The order-side flags live in gobjSyohn_h. This object is not in the
                        ' reset loops at the top, so each order item clears its own flag first.
                        gobjSyohn_h.mbln有効(4) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl発注区分.Visible = True
                                txt発注区分.Visible = True
                                lbl発注区分コメント.Visible = True
                                lbl発注区分.Text = .mstrName
                                lbl発注区分.Top = .mintLine
                                txt発注区分.Top = .mintLine
                                lbl発注区分コメント.Top = .mintLine
                                lbl発注区分.Left = .mintPos1
                                txt発注区分.Left = .mintPos2
                                lbl発注区分コメント.Left = .mintPos3
                                txt発注区分.TabIndex = .mintIndex
                                txt発注区分.TabStop = CBool(.mintTabStop)
                                txt発注区分.Tag = .mintTag
                                gobjSyohn_h.mbln有効(4) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHatyu Then
                                    mintLastFieldOfHatyu = .mintIndex
                                End If
                            End If
                        End If

                    Case 57
                        '発注点
                        lbl発注点.Visible = False
                        txt発注点.Visible = False
                        ' Items 56 to 61 use gobjSyohn_h columns 4 to 9 in item order. For
                        ' example, item 58 uses column 6 and item 61 uses column 9.
                        gobjSyohn_h.mbln有効(5) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl発注点.Visible = True
                                txt発注点.Visible = True
                                lbl発注点.Text = .mstrName
                                lbl発注点.Top = .mintLine
                                txt発注点.Top = .mintLine
                                lbl発注点.Left = .mintPos1
                                txt発注点.Left = .mintPos2
                                txt発注点.TabIndex = .mintIndex
                                txt発注点.TabStop = CBool(.mintTabStop)
                                txt発注点.Tag = .mintTag
                                gobjSyohn_h.mbln有効(5) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHatyu Then
                                    mintLastFieldOfHatyu = .mintIndex
                                End If
                            End If
                        End If

                    Case 58
                        '発注単位数
                        lbl発注単位数.Visible = False
                        txt発注単位数.Visible = False
                        gobjSyohn_h.mbln有効(6) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl発注単位数.Visible = True
                                txt発注単位数.Visible = True
                                lbl発注単位数.Text = .mstrName
                                lbl発注単位数.Top = .mintLine
                                txt発注単位数.Top = .mintLine
                                lbl発注単位数.Left = .mintPos1
                                txt発注単位数.Left = .mintPos2
                                txt発注単位数.TabIndex = .mintIndex
                                txt発注単位数.TabStop = CBool(.mintTabStop)
                                txt発注単位数.Tag = .mintTag
                                gobjSyohn_h.mbln有効(6) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHatyu Then
                                    mintLastFieldOfHatyu = .mintIndex
                                End If
                            End If
                        End If
                    Case 59
                        '適正在庫
                        lbl適正在庫.Visible = False
                        txt適正在庫.Visible = False
                        gobjSyohn_h.mbln有効(7) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl適正在庫.Visible = True
                                txt適正在庫.Visible = True
                                lbl適正在庫.Text = .mstrName
                                lbl適正在庫.Top = .mintLine
                                txt適正在庫.Top = .mintLine
                                lbl適正在庫.Left = .mintPos1
                                txt適正在庫.Left = .mintPos2
                                txt適正在庫.TabIndex = .mintIndex
                                txt適正在庫.TabStop = CBool(.mintTabStop)
                                txt適正在庫.Tag = .mintTag
                                gobjSyohn_h.mbln有効(7) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHatyu Then
                                    mintLastFieldOfHatyu = .mintIndex
                                End If
                            End If
                        End If

                    Case 60
                        '発注停止日
                        lbl発注停止日.Visible = False
                        txt発注停止日.Visible = False
                        gobjSyohn_h.mbln有効(8) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl発注停止日.Visible = True
                                txt発注停止日.Visible = True
                                lbl発注停止日.Text = .mstrName
                                lbl発注停止日.Top = .mintLine
                                txt発注停止日.Top = .mintLine
                                lbl発注停止日.Left = .mintPos1
                                txt発注停止日.Left = .mintPos2
                                txt発注停止日.TabIndex = .mintIndex
                                txt発注停止日.TabStop = CBool(.mintTabStop)
                                txt発注停止日.Tag = .mintTag
                                gobjSyohn_h.mbln有効(8) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHatyu Then
                                    mintLastFieldOfHatyu = .mintIndex
                                End If
                            End If
                        End If

                    Case 61
                        '前回発注日
                        lbl前回発注日.Visible = False
                        txt前回発注日.Visible = False
                        gobjSyohn_h.mbln有効(9) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl前回発注日.Visible = True
                                txt前回発注日.Visible = True
                                lbl前回発注日.Text = .mstrName
                                lbl前回発注日.Top = .mintLine
                                txt前回発注日.Top = .mintLine
                                lbl前回発注日.Left = .mintPos1
                                txt前回発注日.Left = .mintPos2
                                txt前回発注日.TabIndex = .mintIndex
                                txt前回発注日.TabStop = CBool(.mintTabStop)
                                txt前回発注日.Tag = .mintTag
                                gobjSyohn_h.mbln有効(9) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHatyu Then
                                    mintLastFieldOfHatyu = .mintIndex
                                End If
                            End If
                        End If
                    ' The set-item fields (items 62 to 66) get no Top or Left, so they keep their
                    ' designed positions. Only visibility, label text and tab settings come from
                    ' the settings rows.
                    Case 62
                        '商品名セット物
                        lbl商品名セット物.Visible = False
                        txt商品名セット物.Visible = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl商品名セット物.Visible = True
                                txt商品名セット物.Visible = True
                                lbl商品名セット物.Text = .mstrName
                                ' Worked example: the set-item name at index 3 and the department
                                ' name at index 4 leave mintLastFieldOfSetmf at 4, unless a shown
                                ' total box has a higher index.
                                txt商品名セット物.TabIndex = .mintIndex
                                txt商品名セット物.TabStop = CBool(.mintTabStop)
                                txt商品名セット物.Tag = .mintTag
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfSetmf Then
                                    mintLastFieldOfSetmf = .mintIndex
                                End If
                            End If
                        End If

                    Case 63
                        '部門名セット物
                        lbl部門名セット物.Visible = False
                        txt部門名セット物.Visible = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl部門名セット物.Visible = True
                                txt部門名セット物.Visible = True
                                lbl部門名セット物.Text = .mstrName
                                txt部門名セット物.TabIndex = .mintIndex
                                txt部門名セット物.TabStop = CBool(.mintTabStop)
                                txt部門名セット物.Tag = .mintTag
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfSetmf Then
                                    mintLastFieldOfSetmf = .mintIndex
                                End If
                            End If
                        End If

                    ' The total boxes (items 64 to 66) have no label. Their tab indices count
                    ' toward mintLastFieldOfSetmf.
                    Case 64
                        '数量合計欄
                        txt数量計.Visible = False
                        ' The total boxes are shown without a caption, so hiding one affects only
                        ' the box and its screen flag.
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                txt数量計.Visible = True
                                txt数量計.TabIndex = .mintIndex
                                txt数量計.TabStop = CBool(.mintTabStop)
                                txt数量計.Tag = .mintTag
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfSetmf Then
                                    mintLastFieldOfSetmf = .mintIndex
                                End If
                            End If
                        End If

                    Case 65
                        '原価合計欄
                        txt原価計.Visible = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                txt原価計.Visible = True
                                txt原価計.TabIndex = .mintIndex
                                txt原価計.TabStop = CBool(.mintTabStop)
                                txt原価計.Tag = .mintTag
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfSetmf Then
                                    mintLastFieldOfSetmf = .mintIndex
                                End If
                            End If
                        End If

                    Case 66
                        '売価合計欄
                        txt売価計.Visible = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                txt売価計.Visible = True
                                txt売価計.TabIndex = .mintIndex
                                txt売価計.TabStop = CBool(.mintTabStop)
                                txt売価計.Tag = .mintTag
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfSetmf Then
                                    mintLastFieldOfSetmf = .mintIndex
                                End If
                            End If
                        End If

                    Case 67
                        '商品名その他
                        lbl商品名その他.Visible = False
                        txt商品名その他.Visible = False
                        ' Items 67 and 68 have no gobjSyohn column, so only their screen flags
                        ' change. They still raise the other-section counter when shown.
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl商品名その他.Visible = True
                                txt商品名その他.Visible = True
                                lbl商品名その他.Text = .mstrName
                                lbl商品名その他.Top = .mintLine
                                txt商品名その他.Top = .mintLine
                                lbl商品名その他.Left = .mintPos1
                                txt商品名その他.Left = .mintPos2
                                txt商品名その他.TabIndex = .mintIndex
                                txt商品名その他.TabStop = CBool(.mintTabStop)
                                txt商品名その他.Tag = .mintTag
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 68
                        '部門名その他
                        lbl部門名その他.Visible = False
                        txt部門名その他.Visible = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl部門名その他.Visible = True
                                txt部門名その他.Visible = True
                                lbl部門名その他.Text = .mstrName
                                lbl部門名その他.Top = .mintLine
                                txt部門名その他.Top = .mintLine
                                lbl部門名その他.Left = .mintPos1
                                txt部門名その他.Left = .mintPos2
                                txt部門名その他.TabIndex = .mintIndex
                                txt部門名その他.TabStop = CBool(.mintTabStop)
                                txt部門名その他.Tag = .mintTag
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 69
                        '品番
                        lbl品番.Visible = False
                        txt品番.Visible = False
                        ' F実行 serves here as a gobjSyohn column index. Item 8 subtracts the same
                        ' constant from the product name line to place lblRecipt, so a change to
                        ' it affects both.
                        gobjSyohn.mbln有効(F実行) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl品番.Visible = True
                                txt品番.Visible = True
                                lbl品番.Text = .mstrName
                                lbl品番.Top = .mintLine
                                txt品番.Top = .mintLine
                                lbl品番.Left = .mintPos1
                                txt品番.Left = .mintPos2
                                txt品番.TabIndex = .mintIndex
                                txt品番.TabStop = CBool(.mintTabStop)
                                txt品番.Tag = .mintTag
                                gobjSyohn.mbln有効(F実行) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 70
                        '色/担当者
                        lblカラー.Visible = False
                        txtカラー.Visible = False
                        ' Item 70 takes its column from F担当 and raises the main counter, as items
                        ' 69 to 74 all do.
                        gobjSyohn.mbln有効(F担当) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblカラー.Visible = True
                                txtカラー.Visible = True
                                lblカラー.Text = .mstrName
                                lblカラー.Top = .mintLine
                                txtカラー.Top = .mintLine
                                lblカラー.Left = .mintPos1
                                txtカラー.Left = .mintPos2
                                txtカラー.TabIndex = .mintIndex
                                txtカラー.TabStop = CBool(.mintTabStop)
                                txtカラー.Tag = .mintTag
                                gobjSyohn.mbln有効(F担当) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 71
                        'サイズ
                        lblサイズ.Visible = False
                        txtサイズ.Visible = False
                        ' Item 71 maps to column 14, one below item 16's column 15.
                        gobjSyohn.mbln有効(14) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblサイズ.Visible = True
                                txtサイズ.Visible = True
                                lblサイズ.Text = .mstrName
                                lblサイズ.Top = .mintLine
                                txtサイズ.Top = .mintLine
                                lblサイズ.Left = .mintPos1
                                txtサイズ.Left = .mintPos2
                                txtサイズ.TabIndex = .mintIndex
                                txtサイズ.TabStop = CBool(.mintTabStop)
                                txtサイズ.Tag = .mintTag
                                gobjSyohn.mbln有効(14) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 72
                        'カラー番号
                        lblカラー番号.Visible = False
                        txtカラー番号.Visible = False
                        lblカラー名.Visible = False
                        ' Items 72 to 74 use columns 57 to 59 in item order, each with a name
                        ' label at Pos3.
                        gobjSyohn.mbln有効(57) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblカラー番号.Visible = True
                                txtカラー番号.Visible = True
                                lblカラー名.Visible = True
                                lblカラー番号.Text = .mstrName
                                lblカラー番号.Top = .mintLine
                                txtカラー番号.Top = .mintLine
                                lblカラー名.Top = .mintLine
                                lblカラー番号.Left = .mintPos1
                                txtカラー番号.Left = .mintPos2
                                lblカラー名.Left = .mintPos3
                                txtカラー番号.TabIndex = .mintIndex
                                txtカラー番号.TabStop = CBool(.mintTabStop)
                                txtカラー番号.Tag = .mintTag
                                gobjSyohn.mbln有効(57) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 73
                        'サイズ番号
                        lblサイズ番号.Visible = False
                        txtサイズ番号.Visible = False
                        lblサイズ名.Visible = False
                        gobjSyohn.mbln有効(58) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblサイズ番号.Visible = True
                                txtサイズ番号.Visible = True
                                lblサイズ名.Visible = True
                                lblサイズ番号.Text = .mstrName
                                lblサイズ番号.Top = .mintLine
                                txtサイズ番号.Top = .mintLine
                                lblサイズ名.Top = .mintLine
                                lblサイズ番号.Left = .mintPos1
                                txtサイズ番号.Left = .mintPos2
                                lblサイズ名.Left = .mintPos3
                                txtサイズ番号.TabIndex = .mintIndex
                                txtサイズ番号.TabStop = CBool(.mintTabStop)
                                txtサイズ番号.Tag = .mintTag
                                gobjSyohn.mbln有効(58) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 74
                        '季節番号
                        lbl季節番号.Visible = False
                        txt季節番号.Visible = False
                        lbl季節名.Visible = False
                        gobjSyohn.mbln有効(59) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl季節番号.Visible = True
                                txt季節番号.Visible = True
                                lbl季節名.Visible = True
                                lbl季節番号.Text = .mstrName
                                lbl季節番号.Top = .mintLine
                                txt季節番号.Top = .mintLine
                                lbl季節名.Top = .mintLine
                                lbl季節番号.Left = .mintPos1
                                txt季節番号.Left = .mintPos2
                                lbl季節名.Left = .mintPos3
                                txt季節番号.TabIndex = .mintIndex
                                txt季節番号.TabStop = CBool(.mintTabStop)
                                txt季節番号.Tag = .mintTag
                                gobjSyohn.mbln有効(59) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 75
                        '原価
                        lbl原価.Visible = False
                        txt原価.Visible = False
                        ' Items 75 and 76 use columns 60 and 61. Worked example: with level 5 and
                        ' terminal level 3, the field is shown only if gblnIsDispGenkaPres is
                        ' True. Otherwise it stays hidden with its flags False.
                        gobjSyohn.mbln有効(60) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            ' The cost field needs gblnIsDispGenkaPres to be True in addition to
                            ' the level rule. A qualifying level alone leaves it hidden. The same
                            ' double gate is used for item 76.
                            If gblnIsDispGenkaPres = True And ((.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level)) Then
                                lbl原価.Visible = True
                                txt原価.Visible = True
                                lbl原価.Text = .mstrName
                                lbl原価.Top = .mintLine
                                txt原価.Top = .mintLine
                                lbl原価.Left = .mintPos1
                                txt原価.Left = .mintPos2
                                txt原価.TabIndex = .mintIndex
                                txt原価.TabStop = CBool(.mintTabStop)
                                txt原価.Tag = .mintTag
                                gobjSyohn.mbln有効(60) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 76
                        'プレス検品金額
                        lblプレス検品金額.Visible = False
                        txtプレス検品金額.Visible = False
                        gobjSyohn.mbln有効(61) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            ' The press inspection amount uses the same gblnIsDispGenkaPres gate
                            ' as the cost field. Both follow the same system setting.
                            If gblnIsDispGenkaPres = True And ((.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level)) Then
                                lblプレス検品金額.Visible = True
                                txtプレス検品金額.Visible = True
                                lblプレス検品金額.Text = .mstrName
                                lblプレス検品金額.Top = .mintLine
                                txtプレス検品金額.Top = .mintLine
                                lblプレス検品金額.Left = .mintPos1
                                txtプレス検品金額.Left = .mintPos2
                                txtプレス検品金額.TabIndex = .mintIndex
                                txtプレス検品金額.TabStop = CBool(.mintTabStop)
                                txtプレス検品金額.Tag = .mintTag
                                gobjSyohn.mbln有効(61) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 77
                        '値引対象１
                        lbl値引対象１.Visible = False
                        txt値引対象１.Visible = False
                        lbl値引対象１コメント.Visible = False
                        ' gobjSyohn column F店ｺﾋﾟｰ belongs to discount target 1. Discount target 2
                        ' uses F店削除, which item 77 also uses as its label offset.
                        gobjSyohn.mbln有効(F店ｺﾋﾟｰ) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl値引対象１.Visible = True
                                txt値引対象１.Visible = True
                                lbl値引対象１.Text = .mstrName
                                lbl値引対象１.Top = .mintLine
                                txt値引対象１.Top = .mintLine
                                lbl値引対象１.Left = .mintPos1
                                txt値引対象１.Left = .mintPos2
                                txt値引対象１.TabIndex = .mintIndex
                                txt値引対象１.TabStop = CBool(.mintTabStop)
                                txt値引対象１.Tag = .mintTag
                                lbl値引対象１コメント.Visible = True
                                lbl値引対象１コメント.Top = .mintLine
                                ' When the settings give no Pos3, the comment label is placed F店削除
                                ' to the right of the input box's Pos2. Otherwise it goes at Pos3.
                                If .mintPos3 = 0 Then
                                    lbl値引対象１コメント.Left = .mintPos2 + F店削除
                                Else
                                    lbl値引対象１コメント.Left = .mintPos3
                                End If
                                ' A blank or all-space memo falls back to the fixed description of
                                ' the two codes. Otherwise the memo text from the settings is
                                ' shown.
                                If Trim(.mstrMemo2) = vbNullString Then
                                    lbl値引対象１コメント.Text = "0=値引対象 1=値引対象外"
                                Else
                                    lbl値引対象１コメント.Text = .mstrMemo2
                                End If
                                gobjSyohn.mbln有効(F店ｺﾋﾟｰ) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 78
                        '値引対象2
                        lbl値引対象２.Visible = False
                        txt値引対象２.Visible = False
                        lbl値引対象２コメント.Visible = False
                        gobjSyohn.mbln有効(F店削除) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl値引対象２.Visible = True
                                txt値引対象２.Visible = True
                                lbl値引対象２コメント.Visible = True
                                lbl値引対象２.Text = .mstrName
                                lbl値引対象２.Top = .mintLine
                                txt値引対象２.Top = .mintLine
                                lbl値引対象２コメント.Top = .mintLine
                                lbl値引対象２.Left = .mintPos1
                                txt値引対象２.Left = .mintPos2
                                lbl値引対象２コメント.Left = .mintPos3
                                ' Unlike item 77, this comment label has no fallback. Its text and
                                ' position come straight from mstrMemo2 and Pos3.
                                lbl値引対象２コメント.Text = .mstrMemo2
                                ' With an empty mstrMemo2, the comment label is still made
                                ' visible, just with empty text.
                                txt値引対象２.TabIndex = .mintIndex
                                txt値引対象２.TabStop = CBool(.mintTabStop)
                                txt値引対象２.Tag = .mintTag
                                gobjSyohn.mbln有効(F店削除) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 79
                        'ポイント倍数
                        lblポイント倍数.Visible = False
                        txtポイント倍数.Visible = False
                        ' Item 79 takes its gobjSyohn column from F変更履歴 and raises the
                        ' other-section counter when shown.
                        gobjSyohn.mbln有効(F変更履歴) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblポイント倍数.Visible = True
                                txtポイント倍数.Visible = True
                                lblポイント倍数.Text = .mstrName
                                lblポイント倍数.Top = .mintLine
                                txtポイント倍数.Top = .mintLine
                                lblポイント倍数.Left = .mintPos1
                                txtポイント倍数.Left = .mintPos2
                                txtポイント倍数.TabIndex = .mintIndex
                                txtポイント倍数.TabStop = CBool(.mintTabStop)
                                txtポイント倍数.Tag = .mintTag
                                gobjSyohn.mbln有効(F変更履歴) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 80
                        '企画コード１
                        lbl企画コード1.Visible = False
                        txt企画コード1.Visible = False
                        lbl企画コード名1.Visible = False
                        ' Items 80 to 85 use gobjSyohn columns 62 to 67, one per item in order.
                        gobjSyohn.mbln有効(62) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl企画コード1.Visible = True
                                txt企画コード1.Visible = True
                                ' When gintUseSname4KikakuFlag is 1, the label comes from
                                ' gstrKikakuLabel instead of the settings name, trimmed and
                                ' followed by "*:". Item 80 reads element 0, and items 81 to 85
                                ' read elements 1 to 5.
                                If gintUseSname4KikakuFlag = 1 Then
                                    ' Worked example: an element stored as " AB " gives the
                                    ' caption "AB*:". When the flag is not 1, the settings name is
                                    ' used untrimmed.
                                    lbl企画コード1.Text = gstrKikakuLabel(0).Trim & "*:"
                                Else
                                    lbl企画コード1.Text = .mstrName
                                End If

                                lbl企画コード1.Top = .mintLine
                                txt企画コード1.Top = .mintLine
                                lbl企画コード1.Left = .mintPos1
                                txt企画コード1.Left = .mintPos2
                                txt企画コード1.TabIndex = .mintIndex
                                txt企画コード1.TabStop = CBool(.mintTabStop)
                                txt企画コード1.Tag = .mintTag
                                gobjSyohn.mbln有効(62) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If

                                '企画名項目を表示する
                                lbl企画コード名1.Visible = True
                                lbl企画コード名1.Top = .mintLine
                                lbl企画コード名1.Left = .mintPos3
                            End If
                        End If

                    Case 81
                        '企画コード２
                        lbl企画コード2.Visible = False
                        txt企画コード2.Visible = False
                        lbl企画コード名2.Visible = False
                        gobjSyohn.mbln有効(63) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl企画コード2.Visible = True
                                txt企画コード2.Visible = True
                                If gintUseSname4KikakuFlag = 1 Then
                                    ' Item 81 reads gstrKikakuLabel(1). The element is always the
                                    ' item number minus 80.
                                    lbl企画コード2.Text = gstrKikakuLabel(1).Trim & "*:"
                                Else
                                    lbl企画コード2.Text = .mstrName
                                End If

                                lbl企画コード2.Top = .mintLine
                                txt企画コード2.Top = .mintLine
                                lbl企画コード2.Left = .mintPos1
                                txt企画コード2.Left = .mintPos2
                                txt企画コード2.TabIndex = .mintIndex
                                txt企画コード2.TabStop = CBool(.mintTabStop)
                                txt企画コード2.Tag = .mintTag
                                gobjSyohn.mbln有効(63) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If

                                '企画名項目を表示する
                                lbl企画コード名2.Visible = True
                                lbl企画コード名2.Top = .mintLine
                                lbl企画コード名2.Left = .mintPos3

                            End If
                        End If

                    Case 82
                        '企画コード３
                        lbl企画コード3.Visible = False
                        txt企画コード3.Visible = False
                        lbl企画コード名3.Visible = False
                        gobjSyohn.mbln有効(64) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl企画コード3.Visible = True
                                txt企画コード3.Visible = True
                                If gintUseSname4KikakuFlag = 1 Then
                                    lbl企画コード3.Text = gstrKikakuLabel(2).Trim & "*:"
                                Else
                                    lbl企画コード3.Text = .mstrName
                                End If

                                lbl企画コード3.Top = .mintLine
                                txt企画コード3.Top = .mintLine
                                lbl企画コード3.Left = .mintPos1
                                txt企画コード3.Left = .mintPos2
                                txt企画コード3.TabIndex = .mintIndex
                                txt企画コード3.TabStop = CBool(.mintTabStop)
                                txt企画コード3.Tag = .mintTag
                                gobjSyohn.mbln有効(64) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If

                                '企画名項目を表示する
                                lbl企画コード名3.Visible = True
                                lbl企画コード名3.Top = .mintLine
                                lbl企画コード名3.Left = .mintPos3
                            End If
                        End If

                    Case 83
                        '企画コード４
                        lbl企画コード4.Visible = False
                        txt企画コード4.Visible = False
                        lbl企画コード名4.Visible = False
                        gobjSyohn.mbln有効(65) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl企画コード4.Visible = True
                                txt企画コード4.Visible = True
                                If gintUseSname4KikakuFlag = 1 Then
                                    lbl企画コード4.Text = gstrKikakuLabel(3).Trim & "*:"
                                Else
                                    lbl企画コード4.Text = .mstrName
                                End If

                                lbl企画コード4.Top = .mintLine
                                txt企画コード4.Top = .mintLine
                                lbl企画コード4.Left = .mintPos1
                                txt企画コード4.Left = .mintPos2
                                txt企画コード4.TabIndex = .mintIndex
                                txt企画コード4.TabStop = CBool(.mintTabStop)
                                txt企画コード4.Tag = .mintTag
                                gobjSyohn.mbln有効(65) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If

                                '企画名項目を表示する
                                lbl企画コード名4.Visible = True
                                lbl企画コード名4.Top = .mintLine
                                lbl企画コード名4.Left = .mintPos3

                            End If
                        End If

                    Case 84
                        '企画コード５
                        lbl企画コード5.Visible = False
                        txt企画コード5.Visible = False
                        lbl企画コード名5.Visible = False
                        gobjSyohn.mbln有効(66) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl企画コード5.Visible = True
                                txt企画コード5.Visible = True
                                If gintUseSname4KikakuFlag = 1 Then
                                    lbl企画コード5.Text = gstrKikakuLabel(4).Trim & "*:"
                                Else
                                    lbl企画コード5.Text = .mstrName
                                End If

                                lbl企画コード5.Top = .mintLine
                                txt企画コード5.Top = .mintLine
                                lbl企画コード5.Left = .mintPos1
                                txt企画コード5.Left = .mintPos2
                                txt企画コード5.TabIndex = .mintIndex
                                txt企画コード5.TabStop = CBool(.mintTabStop)
                                txt企画コード5.Tag = .mintTag
                                gobjSyohn.mbln有効(66) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If

                                '企画名項目を表示する
                                lbl企画コード名5.Visible = True
                                lbl企画コード名5.Top = .mintLine
                                lbl企画コード名5.Left = .mintPos3
                            End If
                        End If

                    Case 85
                        '企画コード６
                        lbl企画コード6.Visible = False
                        txt企画コード6.Visible = False
                        lbl企画コード名6.Visible = False
                        gobjSyohn.mbln有効(67) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl企画コード6.Visible = True
                                txt企画コード6.Visible = True
                                If gintUseSname4KikakuFlag = 1 Then
                                    ' Item 85 reads element 5. When gintUseSname4KikakuFlag is 1,
                                    ' gstrKikakuLabel must therefore have at least six elements,
                                    ' or this line throws an exception.
                                    lbl企画コード6.Text = gstrKikakuLabel(5).Trim & "*:"
                                Else
                                    lbl企画コード6.Text = .mstrName
                                End If

                                lbl企画コード6.Top = .mintLine
                                txt企画コード6.Top = .mintLine
                                lbl企画コード6.Left = .mintPos1
                                txt企画コード6.Left = .mintPos2
                                txt企画コード6.TabIndex = .mintIndex
                                txt企画コード6.TabStop = CBool(.mintTabStop)
                                txt企画コード6.Tag = .mintTag
                                gobjSyohn.mbln有効(67) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If

                                '企画名項目を表示する
                                lbl企画コード名6.Visible = True
                                lbl企画コード名6.Top = .mintLine
                                lbl企画コード名6.Left = .mintPos3
                            End If
                        End If

                    Case 86
                        '顧客販売単価１
                        lbl顧客販売単価１.Visible = False
                        txt顧客販売単価1.Visible = False
                        ' Items 86 to 88 use gobjSyohn columns 51 to 53 in order. Each is a
                        ' caption and box with no Pos3 control.
                        gobjSyohn.mbln有効(51) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客販売単価１.Visible = True
                                txt顧客販売単価1.Visible = True
                                lbl顧客販売単価１.Text = .mstrName
                                lbl顧客販売単価１.Top = .mintLine
                                txt顧客販売単価1.Top = .mintLine
                                lbl顧客販売単価１.Left = .mintPos1
                                txt顧客販売単価1.Left = .mintPos2
                                txt顧客販売単価1.TabIndex = .mintIndex
                                txt顧客販売単価1.TabStop = CBool(.mintTabStop)
                                txt顧客販売単価1.Tag = .mintTag
                                gobjSyohn.mbln有効(51) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 87
                        '顧客販売単価２
                        lbl顧客販売単価２.Visible = False
                        txt顧客販売単価2.Visible = False
                        gobjSyohn.mbln有効(52) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客販売単価２.Visible = True
                                txt顧客販売単価2.Visible = True
                                lbl顧客販売単価２.Text = .mstrName
                                lbl顧客販売単価２.Top = .mintLine
                                txt顧客販売単価2.Top = .mintLine
                                lbl顧客販売単価２.Left = .mintPos1
                                txt顧客販売単価2.Left = .mintPos2
                                txt顧客販売単価2.TabIndex = .mintIndex
                                txt顧客販売単価2.TabStop = CBool(.mintTabStop)
                                txt顧客販売単価2.Tag = .mintTag
                                gobjSyohn.mbln有効(52) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 88
                        '顧客販売単価３
                        lbl顧客販売単価３.Visible = False
                        txt顧客販売単価3.Visible = False
                        gobjSyohn.mbln有効(53) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客販売単価３.Visible = True
                                txt顧客販売単価3.Visible = True
                                lbl顧客販売単価３.Text = .mstrName
                                lbl顧客販売単価３.Top = .mintLine
                                txt顧客販売単価3.Top = .mintLine
                                lbl顧客販売単価３.Left = .mintPos1
                                txt顧客販売単価3.Left = .mintPos2
                                txt顧客販売単価3.TabIndex = .mintIndex
                                txt顧客販売単価3.TabStop = CBool(.mintTabStop)
                                txt顧客販売単価3.Tag = .mintTag
                                gobjSyohn.mbln有効(53) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 89
                        '商品区分１
                        lbl品番区分1.Visible = False
                        txt品番区分1.Visible = False
                        lbl品番区分名1.Visible = False
                        ' Items 89 and 90 use columns 68 and 69, each with a name label at Pos3.
                        gobjSyohn.mbln有効(68) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl品番区分1.Visible = True
                                txt品番区分1.Visible = True
                                lbl品番区分名1.Visible = True
                                lbl品番区分1.Text = .mstrName
                                lbl品番区分1.Top = .mintLine
                                txt品番区分1.Top = .mintLine
                                lbl品番区分名1.Top = .mintLine
                                lbl品番区分1.Left = .mintPos1
                                txt品番区分1.Left = .mintPos2
                                lbl品番区分名1.Left = .mintPos3
                                txt品番区分1.TabIndex = .mintIndex
                                txt品番区分1.TabStop = CBool(.mintTabStop)
                                txt品番区分1.Tag = .mintTag
                                gobjSyohn.mbln有効(68) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 90
                        '商品区分2
                        lbl品番区分2.Visible = False
                        txt品番区分2.Visible = False
                        lbl品番区分名２.Visible = False
                        gobjSyohn.mbln有効(69) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl品番区分2.Visible = True
                                txt品番区分2.Visible = True
                                lbl品番区分名２.Visible = True
                                lbl品番区分2.Text = .mstrName
                                lbl品番区分2.Top = .mintLine
                                txt品番区分2.Top = .mintLine
                                lbl品番区分名２.Top = .mintLine
                                lbl品番区分2.Left = .mintPos1
                                txt品番区分2.Left = .mintPos2
                                lbl品番区分名２.Left = .mintPos3
                                txt品番区分2.TabIndex = .mintIndex
                                txt品番区分2.TabStop = CBool(.mintTabStop)
                                txt品番区分2.Tag = .mintTag
                                gobjSyohn.mbln有効(69) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If
                    Case 91
                        'ACT
                        lblOpen1.Visible = False
                        txtOpen1.Visible = False
                        ' Column 73 belongs to item 91. This item raises the main counter even
                        ' though its neighbours raise the other-section counter.
                        gobjSyohn.mbln有効(73) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblOpen1.Visible = True
                                txtOpen1.Visible = True
                                lblOpen1.Text = .mstrName
                                lblOpen1.Top = .mintLine
                                txtOpen1.Top = .mintLine
                                lblOpen1.Left = .mintPos1
                                txtOpen1.Left = .mintPos2
                                txtOpen1.TabIndex = .mintIndex
                                txtOpen1.TabStop = CBool(.mintTabStop)
                                txtOpen1.Tag = .mintTag
                                gobjSyohn.mbln有効(73) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If

                    Case 92
                        '最初仕入
                        lbl最初仕入.Visible = False
                        txt最初仕入.Visible = False
                        ' Items 92 and 93 use columns 55 and 56 and raise the other-section
                        ' counter.
                        gobjSyohn.mbln有効(55) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl最初仕入.Visible = True
                                txt最初仕入.Visible = True
                                lbl最初仕入.Text = .mstrName
                                lbl最初仕入.Top = .mintLine
                                txt最初仕入.Top = .mintLine
                                lbl最初仕入.Left = .mintPos1
                                txt最初仕入.Left = .mintPos2
                                txt最初仕入.TabIndex = .mintIndex
                                txt最初仕入.TabStop = CBool(.mintTabStop)
                                txt最初仕入.Tag = .mintTag
                                gobjSyohn.mbln有効(55) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 93
                        '最終仕入
                        lbl最終仕入.Visible = False
                        txt最終仕入.Visible = False
                        gobjSyohn.mbln有効(56) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl最終仕入.Visible = True
                                txt最終仕入.Visible = True
                                lbl最終仕入.Text = .mstrName
                                lbl最終仕入.Top = .mintLine
                                txt最終仕入.Top = .mintLine
                                lbl最終仕入.Left = .mintPos1
                                txt最終仕入.Left = .mintPos2
                                txt最終仕入.TabIndex = .mintIndex
                                txt最終仕入.TabStop = CBool(.mintTabStop)
                                txt最終仕入.Tag = .mintTag
                                gobjSyohn.mbln有効(56) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 94
                        '緊急登録
                        lbl緊急登録.Visible = False
                        txt緊急登録.Visible = False
                        lbl緊急登録ｺﾒﾝﾄ.Visible = False
                        ' Item 94 uses column 74 and a comment label at Pos3, and it raises the
                        ' main counter.
                        gobjSyohn.mbln有効(74) = False
                        mbln有効(intCtlIndex) = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl緊急登録.Visible = True
                                txt緊急登録.Visible = True
                                lbl緊急登録ｺﾒﾝﾄ.Visible = True
                                lbl緊急登録.Text = .mstrName
                                lbl緊急登録.Top = .mintLine
                                txt緊急登録.Top = .mintLine
                                lbl緊急登録ｺﾒﾝﾄ.Top = .mintLine
                                lbl緊急登録.Left = .mintPos1
                                txt緊急登録.Left = .mintPos2
                                lbl緊急登録ｺﾒﾝﾄ.Left = .mintPos3
                                txt緊急登録.TabIndex = .mintIndex
                                txt緊急登録.TabStop = CBool(.mintTabStop)
                                txt緊急登録.Tag = .mintTag
                                gobjSyohn.mbln有効(74) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfMain Then
                                    mintLastFieldOfMain = .mintIndex
                                End If
                            End If
                        End If
                    ' The stock quantity is only shown or hidden. It sets no flags and does not
                    ' count toward any last-field value.
                    Case 95
                        '在庫数
                        lbl在庫数.Visible = False
                        txt在庫数.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl在庫数.Visible = True
                                txt在庫数.Visible = True
                                lbl在庫数.Text = Trim(.mstrName)
                                ' Worked example: a mintLine of 150 puts the stock caption at 128
                                ' and the box at 150.
                                lbl在庫数.Top = .mintLine - 22
                                txt在庫数.Top = .mintLine
                                lbl在庫数.Left = .mintPos1
                                txt在庫数.Left = .mintPos2
                                txt在庫数.TabIndex = .mintIndex
                                txt在庫数.TabStop = CBool(.mintTabStop)
                                txt在庫数.Tag = .mintTag
                            End If
                        End If
                    Case 96
                        '決済日付
                        lbl決済日付.Visible = False
                        txt決済日付.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl決済日付.Visible = True
                                txt決済日付.Visible = True
                                lbl決済日付.Text = Trim(.mstrName)
                                ' Unlike item 95 just above, the settlement date caption sits on
                                ' the box's line rather than 22 above it.
                                lbl決済日付.Top = .mintLine
                                txt決済日付.Top = .mintLine
                                lbl決済日付.Left = .mintPos1
                                txt決済日付.Left = .mintPos2
                                txt決済日付.TabIndex = .mintIndex
                                txt決済日付.TabStop = CBool(.mintTabStop)
                                txt決済日付.Tag = .mintTag
                                ' Items 96 to 124 set their flags only when shown. They rely on
                                ' the reset loops at the top for the False state.
                                gobjSyohn.mbln有効(75) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 97
                        '< 顧客売価１
                        lbl顧客売価1.Visible = False
                        txt顧客売価1.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価1.Visible = True
                                txt顧客売価1.Visible = True
                                lbl顧客売価1.Text = Trim(.mstrName)
                                lbl顧客売価1.Top = .mintLine
                                txt顧客売価1.Top = .mintLine
                                lbl顧客売価1.Left = .mintPos1
                                txt顧客売価1.Left = .mintPos2
                                txt顧客売価1.TabIndex = .mintIndex
                                txt顧客売価1.TabStop = CBool(.mintTabStop)
                                txt顧客売価1.Tag = .mintTag
                                ' The plain entries take the even gobjSyohn columns, from 76 for
                                ' item 97 up to 94 for item 106.
                                gobjSyohn.mbln有効(76) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                ' This is overwritten by every plain entry that is shown, so the
                                ' last one processed in the Select order wins. Items are processed
                                ' in ascending number, so the highest-numbered shown entry among
                                ' 97 to 106 sets the heading's Left.
                                intLeftPositionOfHukin = .mintPos2
                            End If
                        End If
                    ' The S entry shares lbl顧客売価1 with item 97. The loop runs in ascending order,
                    ' so 107 is processed after 97. Its hide step therefore decides the label's
                    ' final state. If 107 fails the level check, the label ends hidden even when
                    ' 97 showed it. If 107 passes, the label's text and position come from 107's
                    ' settings.
                    Case 107
                        '< 顧客売価１S
                        lbl顧客売価1.Visible = False
                        ' The S box is a separate control from item 97's box, so item 107's hide
                        ' step never touches the plain box. Only the shared caption is affected.
                        txt顧客売価1S.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価1.Visible = True
                                txt顧客売価1S.Visible = True
                                lbl顧客売価1.Text = Trim(.mstrName)
                                lbl顧客売価1.Top = .mintLine
                                txt顧客売価1S.Top = .mintLine
                                lbl顧客売価1.Left = .mintPos1
                                ' The S box goes at Pos3 of its own settings row, and the plain
                                ' box goes at Pos2 of its row. This lets the pair sit side by side
                                ' under the tax-excluded and tax-included headings.
                                txt顧客売価1S.Left = .mintPos3
                                txt顧客売価1S.TabIndex = .mintIndex
                                txt顧客売価1S.TabStop = CBool(.mintTabStop)
                                txt顧客売価1S.Tag = .mintTag
                                ' Column 77 pairs with item 97's column 76, so each customer price
                                ' keeps separate gobjSyohn columns for its plain and S boxes.
                                gobjSyohn.mbln有効(77) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                ' As with the plain entries, the last S entry shown in loop order
                                ' sets the Left of the tax-included heading.
                                intLeftPositionOfHukinS = .mintPos3
                            End If
                        End If
                    ' Items 98 to 106 follow the same pattern as 97: plain box at Pos2, label
                    ' shared with the S entry numbered ten higher (108 to 116). The S entry runs
                    ' later and so has the final say on the shared label.
                    Case 98
                        '< 顧客売価２
                        lbl顧客売価2.Visible = False
                        txt顧客売価2.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価2.Visible = True
                                txt顧客売価2.Visible = True
                                lbl顧客売価2.Text = Trim(.mstrName)
                                lbl顧客売価2.Top = .mintLine
                                txt顧客売価2.Top = .mintLine
                                lbl顧客売価2.Left = .mintPos1
                                txt顧客売価2.Left = .mintPos2
                                txt顧客売価2.TabIndex = .mintIndex
                                txt顧客売価2.TabStop = CBool(.mintTabStop)
                                txt顧客売価2.Tag = .mintTag
                                gobjSyohn.mbln有効(78) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukin = .mintPos2
                            End If
                        End If
                    ' Items 108 to 116 mirror 107: S box at Pos3, shared label, and gobjSyohn
                    ' flags 79 to 95 taking the odd numbers. The plain partners take the even
                    ' numbers 78 to 94.
                    Case 108
                        '< 顧客売価２S
                        lbl顧客売価2.Visible = False
                        txt顧客売価2S.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価2.Visible = True
                                txt顧客売価2S.Visible = True
                                lbl顧客売価2.Text = Trim(.mstrName)
                                lbl顧客売価2.Top = .mintLine
                                txt顧客売価2S.Top = .mintLine
                                lbl顧客売価2.Left = .mintPos1
                                txt顧客売価2S.Left = .mintPos3
                                txt顧客売価2S.TabIndex = .mintIndex
                                txt顧客売価2S.TabStop = CBool(.mintTabStop)
                                txt顧客売価2S.Tag = .mintTag
                                gobjSyohn.mbln有効(79) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukinS = .mintPos3
                            End If
                        End If
                    Case 99
                        '< 顧客売価３
                        lbl顧客売価3.Visible = False
                        txt顧客売価3.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価3.Visible = True
                                txt顧客売価3.Visible = True
                                lbl顧客売価3.Text = Trim(.mstrName)
                                lbl顧客売価3.Top = .mintLine
                                txt顧客売価3.Top = .mintLine
                                lbl顧客売価3.Left = .mintPos1
                                txt顧客売価3.Left = .mintPos2
                                txt顧客売価3.TabIndex = .mintIndex
                                txt顧客売価3.TabStop = CBool(.mintTabStop)
                                txt顧客売価3.Tag = .mintTag
                                gobjSyohn.mbln有効(80) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                ' Worked example: if items 97, 99 and 103 are shown with Pos2 400,
                                ' 410 and 420, intLeftPositionOfHukin ends at 420 from item 103.
                                ' It keeps neither the smallest nor the first value.
                                intLeftPositionOfHukin = .mintPos2
                            End If
                        End If
                    Case 109
                        '< 顧客売価３S
                        lbl顧客売価3.Visible = False
                        txt顧客売価3S.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価3.Visible = True
                                txt顧客売価3S.Visible = True
                                lbl顧客売価3.Text = Trim(.mstrName)
                                lbl顧客売価3.Top = .mintLine
                                txt顧客売価3S.Top = .mintLine
                                lbl顧客売価3.Left = .mintPos1
                                txt顧客売価3S.Left = .mintPos3
                                txt顧客売価3S.TabIndex = .mintIndex
                                txt顧客売価3S.TabStop = CBool(.mintTabStop)
                                txt顧客売価3S.Tag = .mintTag
                                gobjSyohn.mbln有効(81) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukinS = .mintPos3
                            End If
                        End If
                    Case 100
                        '< 顧客売価４
                        lbl顧客売価4.Visible = False
                        txt顧客売価4.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価4.Visible = True
                                txt顧客売価4.Visible = True
                                lbl顧客売価4.Text = Trim(.mstrName)
                                lbl顧客売価4.Top = .mintLine
                                txt顧客売価4.Top = .mintLine
                                lbl顧客売価4.Left = .mintPos1
                                txt顧客売価4.Left = .mintPos2
                                txt顧客売価4.TabIndex = .mintIndex
                                txt顧客売価4.TabStop = CBool(.mintTabStop)
                                txt顧客売価4.Tag = .mintTag
                                gobjSyohn.mbln有効(82) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukin = .mintPos2
                            End If
                        End If
                    Case 110
                        '< 顧客売価４S
                        lbl顧客売価4.Visible = False
                        txt顧客売価4S.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価4.Visible = True
                                txt顧客売価4S.Visible = True
                                lbl顧客売価4.Text = Trim(.mstrName)
                                lbl顧客売価4.Top = .mintLine
                                txt顧客売価4S.Top = .mintLine
                                lbl顧客売価4.Left = .mintPos1
                                txt顧客売価4S.Left = .mintPos3
                                txt顧客売価4S.TabIndex = .mintIndex
                                txt顧客売価4S.TabStop = CBool(.mintTabStop)
                                txt顧客売価4S.Tag = .mintTag
                                gobjSyohn.mbln有効(83) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                ' Worked example: if only items 108 and 110 pass, item 110's Pos3
                                ' is what the tax-included heading uses.
                                intLeftPositionOfHukinS = .mintPos3
                            End If
                        End If
                    Case 101
                        '< 顧客売価５
                        lbl顧客売価5.Visible = False
                        txt顧客売価5.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価5.Visible = True
                                txt顧客売価5.Visible = True
                                lbl顧客売価5.Text = Trim(.mstrName)
                                lbl顧客売価5.Top = .mintLine
                                txt顧客売価5.Top = .mintLine
                                lbl顧客売価5.Left = .mintPos1
                                txt顧客売価5.Left = .mintPos2
                                txt顧客売価5.TabIndex = .mintIndex
                                txt顧客売価5.TabStop = CBool(.mintTabStop)
                                txt顧客売価5.Tag = .mintTag
                                gobjSyohn.mbln有効(84) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukin = .mintPos2
                            End If
                        End If
                    Case 111
                        '< 顧客売価５S
                        lbl顧客売価5.Visible = False
                        txt顧客売価5S.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価5.Visible = True
                                txt顧客売価5S.Visible = True
                                lbl顧客売価5.Text = Trim(.mstrName)
                                lbl顧客売価5.Top = .mintLine
                                txt顧客売価5S.Top = .mintLine
                                lbl顧客売価5.Left = .mintPos1
                                txt顧客売価5S.Left = .mintPos3
                                txt顧客売価5S.TabIndex = .mintIndex
                                txt顧客売価5S.TabStop = CBool(.mintTabStop)
                                txt顧客売価5S.Tag = .mintTag
                                gobjSyohn.mbln有効(85) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukinS = .mintPos3
                            End If
                        End If
                    Case 102
                        '< 顧客売価６
                        lbl顧客売価6.Visible = False
                        txt顧客売価6.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価6.Visible = True
                                txt顧客売価6.Visible = True
                                lbl顧客売価6.Text = Trim(.mstrName)
                                lbl顧客売価6.Top = .mintLine
                                txt顧客売価6.Top = .mintLine
                                lbl顧客売価6.Left = .mintPos1
                                txt顧客売価6.Left = .mintPos2
                                txt顧客売価6.TabIndex = .mintIndex
                                txt顧客売価6.TabStop = CBool(.mintTabStop)
                                txt顧客売価6.Tag = .mintTag
                                gobjSyohn.mbln有効(86) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukin = .mintPos2
                            End If
                        End If
                    Case 112
                        '< 顧客売価６S
                        lbl顧客売価6.Visible = False
                        txt顧客売価6S.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価6.Visible = True
                                txt顧客売価6S.Visible = True
                                lbl顧客売価6.Text = Trim(.mstrName)
                                lbl顧客売価6.Top = .mintLine
                                txt顧客売価6S.Top = .mintLine
                                lbl顧客売価6.Left = .mintPos1
                                txt顧客売価6S.Left = .mintPos3
                                txt顧客売価6S.TabIndex = .mintIndex
                                txt顧客売価6S.TabStop = CBool(.mintTabStop)
                                txt顧客売価6S.Tag = .mintTag
                                gobjSyohn.mbln有効(87) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukinS = .mintPos3
                            End If
                        End If
                    Case 103
                        '< 顧客売価７
                        lbl顧客売価7.Visible = False
                        txt顧客売価7.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価7.Visible = True
                                txt顧客売価7.Visible = True
                                lbl顧客売価7.Text = Trim(.mstrName)
                                lbl顧客売価7.Top = .mintLine
                                txt顧客売価7.Top = .mintLine
                                lbl顧客売価7.Left = .mintPos1
                                txt顧客売価7.Left = .mintPos2
                                txt顧客売価7.TabIndex = .mintIndex
                                txt顧客売価7.TabStop = CBool(.mintTabStop)
                                txt顧客売価7.Tag = .mintTag
                                gobjSyohn.mbln有効(88) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukin = .mintPos2
                            End If
                        End If
                    Case 113
                        '< 顧客売価７S
                        lbl顧客売価7.Visible = False
                        txt顧客売価7S.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価7.Visible = True
                                txt顧客売価7S.Visible = True
                                lbl顧客売価7.Text = Trim(.mstrName)
                                lbl顧客売価7.Top = .mintLine
                                txt顧客売価7S.Top = .mintLine
                                lbl顧客売価7.Left = .mintPos1
                                txt顧客売価7S.Left = .mintPos3
                                txt顧客売価7S.TabIndex = .mintIndex
                                txt顧客売価7S.TabStop = CBool(.mintTabStop)
                                txt顧客売価7S.Tag = .mintTag
                                gobjSyohn.mbln有効(89) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukinS = .mintPos3
                            End If
                        End If
                    Case 104
                        '< 顧客売価８
                        lbl顧客売価8.Visible = False
                        txt顧客売価8.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価8.Visible = True
                                txt顧客売価8.Visible = True
                                lbl顧客売価8.Text = Trim(.mstrName)
                                lbl顧客売価8.Top = .mintLine
                                txt顧客売価8.Top = .mintLine
                                lbl顧客売価8.Left = .mintPos1
                                txt顧客売価8.Left = .mintPos2
                                txt顧客売価8.TabIndex = .mintIndex
                                txt顧客売価8.TabStop = CBool(.mintTabStop)
                                txt顧客売価8.Tag = .mintTag
                                gobjSyohn.mbln有効(90) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukin = .mintPos2
                            End If
                        End If
                    Case 114
                        '< 顧客売価８S
                        lbl顧客売価8.Visible = False
                        txt顧客売価8S.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価8.Visible = True
                                txt顧客売価8S.Visible = True
                                lbl顧客売価8.Text = Trim(.mstrName)
                                lbl顧客売価8.Top = .mintLine
                                txt顧客売価8S.Top = .mintLine
                                lbl顧客売価8.Left = .mintPos1
                                txt顧客売価8S.Left = .mintPos3
                                txt顧客売価8S.TabIndex = .mintIndex
                                txt顧客売価8S.TabStop = CBool(.mintTabStop)
                                txt顧客売価8S.Tag = .mintTag
                                gobjSyohn.mbln有効(91) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukinS = .mintPos3
                            End If
                        End If
                    Case 105
                        '< 顧客売価９
                        lbl顧客売価9.Visible = False
                        txt顧客売価9.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価9.Visible = True
                                txt顧客売価9.Visible = True
                                lbl顧客売価9.Text = Trim(.mstrName)
                                lbl顧客売価9.Top = .mintLine
                                txt顧客売価9.Top = .mintLine
                                lbl顧客売価9.Left = .mintPos1
                                txt顧客売価9.Left = .mintPos2
                                txt顧客売価9.TabIndex = .mintIndex
                                txt顧客売価9.TabStop = CBool(.mintTabStop)
                                txt顧客売価9.Tag = .mintTag
                                gobjSyohn.mbln有効(92) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukin = .mintPos2
                            End If
                        End If
                    Case 115
                        '< 顧客売価９S
                        lbl顧客売価9.Visible = False
                        txt顧客売価9S.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価9.Visible = True
                                txt顧客売価9S.Visible = True
                                lbl顧客売価9.Text = Trim(.mstrName)
                                lbl顧客売価9.Top = .mintLine
                                txt顧客売価9S.Top = .mintLine
                                lbl顧客売価9.Left = .mintPos1
                                txt顧客売価9S.Left = .mintPos3
                                txt顧客売価9S.TabIndex = .mintIndex
                                txt顧客売価9S.TabStop = CBool(.mintTabStop)
                                txt顧客売価9S.Tag = .mintTag
                                gobjSyohn.mbln有効(93) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                intLeftPositionOfHukinS = .mintPos3
                            End If
                        End If
                    Case 106
                        '< 顧客売価１０
                        lbl顧客売価10.Visible = False
                        txt顧客売価10.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価10.Visible = True
                                txt顧客売価10.Visible = True
                                lbl顧客売価10.Text = Trim(.mstrName)
                                lbl顧客売価10.Top = .mintLine
                                txt顧客売価10.Top = .mintLine
                                lbl顧客売価10.Left = .mintPos1
                                txt顧客売価10.Left = .mintPos2
                                txt顧客売価10.TabIndex = .mintIndex
                                txt顧客売価10.TabStop = CBool(.mintTabStop)
                                txt顧客売価10.Tag = .mintTag
                                gobjSyohn.mbln有効(94) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                ' Item 106 is the last plain entry, so when it is shown its Pos2
                                ' is final for lblTaxOFF's Left.
                                intLeftPositionOfHukin = .mintPos2
                            End If
                        End If
                    Case 116
                        '< 顧客売価1０S
                        lbl顧客売価10.Visible = False
                        txt顧客売価10S.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl顧客売価10.Visible = True
                                txt顧客売価10S.Visible = True
                                lbl顧客売価10.Text = Trim(.mstrName)
                                lbl顧客売価10.Top = .mintLine
                                txt顧客売価10S.Top = .mintLine
                                lbl顧客売価10.Left = .mintPos1
                                txt顧客売価10S.Left = .mintPos3
                                txt顧客売価10S.TabIndex = .mintIndex
                                txt顧客売価10S.TabStop = CBool(.mintTabStop)
                                txt顧客売価10S.Tag = .mintTag
                                gobjSyohn.mbln有効(95) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHukin Then
                                    mintLastFieldOfHukin = .mintIndex
                                End If
                                If intTopPositionOfHukin > .mintLine Then
                                    intTopPositionOfHukin = .mintLine
                                End If
                                ' Item 116 is the last S entry, so when it is shown its Pos3 is
                                ' final for lblTAXOn's Left.
                                intLeftPositionOfHukinS = .mintPos3
                            End If
                        End If
                    Case 117
                        '< 発売日
                        lbl発売日.Visible = False
                        txt発売日.Visible = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl発売日.Visible = True
                                txt発売日.Visible = True
                                lbl発売日.Text = Trim(.mstrName)
                                lbl発売日.Top = .mintLine
                                txt発売日.Top = .mintLine
                                lbl発売日.Left = .mintPos1
                                txt発売日.Left = .mintPos2
                                txt発売日.TabIndex = .mintIndex
                                txt発売日.TabStop = CBool(.mintTabStop)
                                txt発売日.Tag = .mintTag
                                ' Items 117 and 118 use columns 96 and 97 and raise the
                                ' other-section counter. Like item 96, they set flags only when
                                ' shown.
                                gobjSyohn.mbln有効(96) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If
                    Case 118
                        '< 締切日
                        lbl締切日.Visible = False
                        txt締切日.Visible = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl締切日.Visible = True
                                txt締切日.Visible = True
                                lbl締切日.Text = Trim(.mstrName)
                                lbl締切日.Top = .mintLine
                                txt締切日.Top = .mintLine
                                lbl締切日.Left = .mintPos1
                                txt締切日.Left = .mintPos2
                                txt締切日.TabIndex = .mintIndex
                                txt締切日.TabStop = CBool(.mintTabStop)
                                txt締切日.Tag = .mintTag
                                gobjSyohn.mbln有効(97) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If
                    Case 119

                        '< 画像表示欄
                        PicImage.Visible = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                ' The picture box gets only visibility and position. It has no tab
                                ' order, no flags and no counter update, and Pos2 and Pos3 are not
                                ' read.
                                PicImage.Visible = True
                                PicImage.Top = .mintLine
                                PicImage.Left = .mintPos1
                            End If
                        End If

                    Case 120
                        'メモ
                        lblメモ.Visible = False
                        txtメモ.Visible = False
                        ' Unlike items 96 to 118, item 120 clears column 98 and its screen flag
                        ' itself before the level check. Items 129 and 130 do the same for columns
                        ' 123 and 124.
                        gobjSyohn.mbln有効(98) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblメモ.Visible = True
                                txtメモ.Visible = True
                                lblメモ.Text = .mstrName
                                lblメモ.Top = .mintLine
                                txtメモ.Top = .mintLine
                                lblメモ.Left = .mintPos1
                                txtメモ.Left = .mintPos2
                                txtメモ.TabIndex = .mintIndex
                                txtメモ.TabStop = CBool(.mintTabStop)
                                txtメモ.Tag = .mintTag
                                gobjSyohn.mbln有効(98) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    Case 121
                        '< 売上値引き
                        lbl売上値引.Visible = False
                        txt売上値引.Visible = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl売上値引.Visible = True
                                txt売上値引.Visible = True
                                lbl売上値引.Text = Trim(.mstrName)
                                lbl売上値引.Top = .mintLine
                                txt売上値引.Top = .mintLine
                                lbl売上値引.Left = .mintPos1
                                txt売上値引.Left = .mintPos2
                                txt売上値引.TabIndex = .mintIndex
                                txt売上値引.TabStop = CBool(.mintTabStop)
                                txt売上値引.Tag = .mintTag
                                ' Items 121 to 124 take columns 99 to 102 in order and set flags
                                ' only inside the passing branch.
                                gobjSyohn.mbln有効(99) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If
                    Case 122
                        '< 最小発注
                        lbl最小発注.Visible = False
                        txt最小発注.Visible = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl最小発注.Visible = True
                                txt最小発注.Visible = True
                                lbl最小発注.Text = Trim(.mstrName)
                                lbl最小発注.Top = .mintLine
                                txt最小発注.Top = .mintLine
                                lbl最小発注.Left = .mintPos1
                                txt最小発注.Left = .mintPos2
                                txt最小発注.TabIndex = .mintIndex
                                txt最小発注.TabStop = CBool(.mintTabStop)
                                txt最小発注.Tag = .mintTag
                                gobjSyohn.mbln有効(100) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If
                    Case 123
                        '< 最大発注
                        lbl最大発注.Visible = False
                        txt最大発注.Visible = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl最大発注.Visible = True
                                txt最大発注.Visible = True
                                lbl最大発注.Text = Trim(.mstrName)
                                lbl最大発注.Top = .mintLine
                                txt最大発注.Top = .mintLine
                                lbl最大発注.Left = .mintPos1
                                txt最大発注.Left = .mintPos2
                                txt最大発注.TabIndex = .mintIndex
                                txt最大発注.TabStop = CBool(.mintTabStop)
                                txt最大発注.Tag = .mintTag
                                gobjSyohn.mbln有効(101) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If
                    Case 124
                        '< GAZOU
                        lblGAZOU.Visible = False
                        txtGAZOU.Visible = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblGAZOU.Visible = True
                                txtGAZOU.Visible = True
                                lblGAZOU.Text = Trim(.mstrName)
                                lblGAZOU.Top = .mintLine
                                txtGAZOU.Top = .mintLine
                                lblGAZOU.Left = .mintPos1
                                txtGAZOU.Left = .mintPos2
                                txtGAZOU.TabIndex = .mintIndex
                                txtGAZOU.TabStop = CBool(.mintTabStop)
                                txtGAZOU.Tag = .mintTag
                                gobjSyohn.mbln有効(102) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If
                    Case 125
                        '免税区分
                        lbl免税区分.Visible = False
                        txt免税区分.Visible = False
                        lbl免税区分名.Visible = False
                        gobjSyohn.mbln有効(108) = False
                        mbln有効(intCtlIndex) = False

                        ' The tax-free field also needs gintTaxFree to be 1. Without it the field
                        ' stays hidden and its flags stay False.
                        If gintTaxFree = 1 Then
                            If .mintLevel > 0 Then
                                If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                    lbl免税区分.Visible = True
                                    txt免税区分.Visible = True
                                    lbl免税区分名.Visible = True
                                    lbl免税区分.Text = .mstrName
                                    lbl免税区分.Top = .mintLine
                                    txt免税区分.Top = .mintLine
                                    lbl免税区分名.Top = .mintLine
                                    lbl免税区分.Left = .mintPos1
                                    txt免税区分.Left = .mintPos2
                                    lbl免税区分名.Left = .mintPos3
                                    txt免税区分.TabIndex = .mintIndex
                                    txt免税区分.TabStop = CBool(.mintTabStop)
                                    txt免税区分.Tag = .mintTag
                                    gobjSyohn.mbln有効(108) = True
                                    mbln有効(intCtlIndex) = True
                                    ' Item 125 raises the main counter only when gintTaxFree is 1
                                    ' and the level check passes.
                                    If .mintIndex > mintLastFieldOfMain Then
                                        mintLastFieldOfMain = .mintIndex
                                    End If
                                End If
                            End If
                        End If
                    Case 126
                        '< 付与ポイント
                        lbl付与ポイント.Visible = False
                        txt付与ポイント.Visible = False
                        ' Item 126 uses column 121 and raises the other-section counter.
                        gobjSyohn.mbln有効(121) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl付与ポイント.Visible = True
                                txt付与ポイント.Visible = True
                                lbl付与ポイント.Text = .mstrName
                                lbl付与ポイント.Top = .mintLine
                                txt付与ポイント.Top = .mintLine
                                lbl付与ポイント.Left = .mintPos1
                                txt付与ポイント.Left = .mintPos2
                                txt付与ポイント.TabIndex = .mintIndex
                                txt付与ポイント.TabStop = CBool(.mintTabStop)
                                txt付与ポイント.Tag = .mintTag
                                gobjSyohn.mbln有効(121) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If

                    ' Items 127 and 128 take no position and are not counted toward any last
                    ' field.
                    Case 127
                        '< 商品名売価
                        lbl商品名売価.Visible = False
                        txt商品名売価.Visible = False
                        ' Items 127 and 128 set only the screen flag, and neither has a gobjSyohn
                        ' column.
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl商品名売価.Visible = True
                                txt商品名売価.Visible = True
                                lbl商品名売価.Text = .mstrName
                                txt商品名売価.TabIndex = .mintIndex
                                txt商品名売価.TabStop = CBool(.mintTabStop)
                                txt商品名売価.Tag = .mintTag
                                mbln有効(intCtlIndex) = True
                            End If
                        End If
                    Case 128
                        '< 部門名売価
                        lbl部門名売価.Visible = False
                        txt部門名売価.Visible = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl部門名売価.Visible = True
                                txt部門名売価.Visible = True
                                lbl部門名売価.Text = .mstrName
                                txt部門名売価.TabIndex = .mintIndex
                                txt部門名売価.TabStop = CBool(.mintTabStop)
                                txt部門名売価.Tag = .mintTag
                                mbln有効(intCtlIndex) = True
                            End If
                        End If
                    Case 129
                        '< メモ2
                        lblメモ2.Visible = False
                        txtメモ2.Visible = False
                        gobjSyohn.mbln有効(123) = False
                        mbln有効(intCtlIndex) = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblメモ2.Visible = True
                                txtメモ2.Visible = True
                                lblメモ2.Text = .mstrName
                                lblメモ2.Top = .mintLine
                                txtメモ2.Top = .mintLine
                                lblメモ2.Left = .mintPos1
                                txtメモ2.Left = .mintPos2
                                txtメモ2.TabIndex = .mintIndex
                                txtメモ2.TabStop = CBool(.mintTabStop)
                                txtメモ2.Tag = .mintTag
                                gobjSyohn.mbln有効(123) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If
                    Case 130
                        '< メモ3
                        lblメモ3.Visible = False
                        txtメモ3.Visible = False
                        gobjSyohn.mbln有効(124) = False
                        mbln有効(intCtlIndex) = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lblメモ3.Visible = True
                                txtメモ3.Visible = True
                                lblメモ3.Text = .mstrName
                                lblメモ3.Top = .mintLine
                                txtメモ3.Top = .mintLine
                                lblメモ3.Left = .mintPos1
                                txtメモ3.Left = .mintPos2
                                txtメモ3.TabIndex = .mintIndex
                                txtメモ3.TabStop = CBool(.mintTabStop)
                                txtメモ3.Tag = .mintTag
                                gobjSyohn.mbln有効(124) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfEtc Then
                                    mintLastFieldOfEtc = .mintIndex
                                End If
                            End If
                        End If
                    Case 161
                        '発注コード
                        lbl発注コード.Visible = False
                        txt発注コード.Visible = False
                        ' F変更履歴 is a column here in gobjSyohn_h. Item 79 uses the same constant as
                        ' a column in gobjSyohn, which is a separate object.
                        gobjSyohn_h.mbln有効(F変更履歴) = False
                        mbln有効(intCtlIndex) = False
                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl発注コード.Visible = True
                                txt発注コード.Visible = True
                                lbl発注コード.Text = .mstrName
                                lbl発注コード.Top = .mintLine
                                txt発注コード.Top = .mintLine
                                lbl発注コード.Left = .mintPos1
                                txt発注コード.Left = .mintPos2
                                txt発注コード.TabIndex = .mintIndex
                                txt発注コード.TabStop = CBool(.mintTabStop)
                                txt発注コード.Tag = .mintTag
                                gobjSyohn_h.mbln有効(F変更履歴) = True
                                mbln有効(intCtlIndex) = True
                                ' Item 161 raises the order counter, as items 54 to 61 do.
                                If .mintIndex > mintLastFieldOfHatyu Then
                                    mintLastFieldOfHatyu = .mintIndex
                                End If
                            End If
                        End If

                    Case 162
                        '発注継続フラグ
                        lbl発注継続フラグ.Visible = False
                        txt発注継続フラグ.Visible = False
                        ' Column 22 here is in gobjSyohn_h. Item 20 uses column 22 of gobjSyohn,
                        ' which is a different object.
                        gobjSyohn_h.mbln有効(22) = False
                        mbln有効(intCtlIndex) = False

                        If .mintLevel > 0 Then
                            If (.mintLevel >= gintIni端末Level) Or (.mintLevel >= gintIni担当Level) Then
                                lbl発注継続フラグ.Visible = True
                                txt発注継続フラグ.Visible = True
                                lbl発注継続フラグ.Text = .mstrName
                                lbl発注継続フラグ.Top = .mintLine
                                txt発注継続フラグ.Top = .mintLine
                                lbl発注継続フラグ.Left = .mintPos1
                                txt発注継続フラグ.Left = .mintPos2
                                txt発注継続フラグ.TabIndex = .mintIndex
                                txt発注継続フラグ.TabStop = CBool(.mintTabStop)
                                txt発注継続フラグ.Tag = .mintTag
                                gobjSyohn_h.mbln有効(22) = True
                                mbln有効(intCtlIndex) = True
                                If .mintIndex > mintLastFieldOfHatyu Then
                                    mintLastFieldOfHatyu = .mintIndex
                                End If
                            End If
                        End If

                End Select


            End With
        Next

        'セットマスタの項目を有効にする
        For intCnt = 2 To F店舗
            ' Set-master columns 2 through F店舗 are enabled unconditionally once all rows are
            ' processed. Columns 0 and 1 are not set by this routine.
            gobjSetmf.mbln有効(intCnt) = True
        Next

        ' lblTaxOFF appears when at least one plain customer price entry was shown with a positive
        ' Pos2. Its Top is 24 above the topmost shown customer price line, plain or S, so a
        ' topmost line of 280 gives 256. This routine only sets the heading visible and never sets
        ' it False.
        If intLeftPositionOfHukin > 0 Then
            lblTaxOFF.Visible = True
            lblTaxOFF.Top = intTopPositionOfHukin - 24
            lblTaxOFF.Left = intLeftPositionOfHukin
        End If
        ' This is the same rule for the tax-included heading, driven by the S entries (items 107
        ' to 116) and their Pos3. Both headings share intTopPositionOfHukin, so they use the same
        ' Top. That Top is the smallest line among all shown plain and S entries together. If only
        ' S entries are shown, only lblTAXOn appears.
        If intLeftPositionOfHukinS > 0 Then
            lblTAXOn.Visible = True
            ' This uses the same Top rule as lblTaxOFF, so with the topmost line at 280 both
            ' headings sit at 256.
            lblTAXOn.Top = intTopPositionOfHukin - 24
            lblTAXOn.Left = intLeftPositionOfHukinS
        End If

    End Sub


End Class
