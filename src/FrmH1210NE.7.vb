' Handles the Home and End key lookups on the product form and records last-purchase data. Home
' opens either a product picker, for the F店舗 field, or a general master lookup dialog. The master
' and sub-master of that dialog come from the field's home code and the active control's name. The
' chosen code is written back to the matching text box, often with its name label, and focus then
' moves on. Before each dialog opens, mblnChk_Cancel is set True so field leave checks stay quiet.
' End chains a master 6 pick into a filtered master 5 pick, and FncLastSiire_Main writes a
' last-purchase record when enabled and changed.
Imports System.Data.OleDb
Imports Oracle.DataAccess.Client
Imports Oracle.DataAccess.Types

Partial Public Class FrmH1210NE
    Inherits System.Windows.Forms.Form

    Private Sub subHome_Key_Down(intTag As Integer)
        ' The home code stored for the field whose tag was passed picks the lookup: F店舗 opens the
        ' product picker, and every other value is passed to the master dialog as its master
        ' number.
        Dim intHome As Integer = mudt項目Data(intTag).mintHome
        ' No lookup is offered while the set-item tab or the price tab is showing; the key press
        ' is simply ignored there.
        If Me.Tab商品.SelectedTab Is Me.tabセット物 Then
            Exit Sub
        End If
        If Me.Tab商品.SelectedTab Is Me.Tab売価 Then
            Exit Sub
        End If
        Select Case intHome
            Case F店舗
                Dim frmInput As New frmSYOHN_SELECT.mFrmSYOHN_SELECT
                With frmInput
                    .mintInKaisya = gintIni会社
                    mbln有効(0) = True
                    .CommDB = gobjCommDB
                    mblnChk_Cancel = True

                    .mblnMultiSelect = False
                    .mintInTENPO = Val(txt店舗.Text)
                    ' With the store lock setting at 1, the lock value goes to the picker and it
                    ' opens with its initial list; otherwise the store typed in txt店舗 decides how
                    ' it opens.
                    If gintSyohnTenpoLock = 1 Then
                        .mintSyohnTenpoLock = gintSyohnTenpoLock
                        .mbln初期表示 = True
                    Else
                        If .mintInTENPO = 0 Then
                            MsgBox("店舗を指定してください。")
                            .mintInTENPO = 99999
                            .mbln初期表示 = False
                        Else
                            .mbln初期表示 = True
                        End If
                    End If

                    .ShowDialog()
                    If .mblnOutFlag = True Then
                        If .mintInTENPO = 99999 Then
                            txt店舗.Text = Format(.mudtOutSYOHN(0).intTENPO, "#0")
                            lbl店舗名.Text = .mudtOutSYOHN(0).strTenpo
                            SelectNextControl(ActiveControl, True, True, True, True)
                        End If
                        ' The pattern prints the code with no leading zeros and up to fourteen
                        ' digits, so 4901234567894 becomes "4901234567894" and 0 becomes "0".
                        txt商品.Text = Format(.mudtOutSYOHN(0).lngCD, "#############0")
                        Me.Tab商品.Focus()
                        txt商品.Focus()
                        ' Loads the chosen product as if the user had left the product field. The
                        ' leave check was cancelled above, and a pick made from the store field runs
                        ' no check that would clear it.
                        mblnChk_Cancel = False
                        Subtxt商品_Lost()
                        frmInput = Nothing

                    End If
                    .Dispose()
                End With

            Case Else
                ' Every home code other than F店舗 goes through the shared master lookup dialog,
                ' configured below and read back by master number after it closes.
                Dim frmInput As New frmMASTER_GET.mfrmMASTER_GET
                With frmInput
                    .mobjCmn = gobjCommDB
                    .mcnnMate = gobjCommDB.mcnnMate
                    If Replace(.ProductVersion, ".", "") >= 2000 Then
                        .intDispSort_03 = gintDispSort_03
                        .intDispSort_07 = gintDispSort_07
                        .intDispSort_06 = gintDispSort_06
                        .intDispSort_05 = gintDispSort_05
                        .intDispSort_08 = gintDispSort_08
                        .intDispSort_09 = gintDispSort_09
                        .intDispSort_14 = gintDispSort_14
                        .intDispSort_22 = gintDispSort_22
                        .intDispSort_23 = gintDispSort_23
                        .intDispSort_1308 = gintDispSort_1308
                        .intDispSort_1306 = gintDispSort_1306
                        .intDispSort_1303 = gintDispSort_1303
                        .intDispSort_10 = gintDispSort_10
                        .intDispSort_04 = gintDispSort_04

                    End If
                    ' Both filter conditions are reset first, so only the cases below can turn a
                    ' filter on or set its label and range.
                    .mblnInCond1_Flag = False : .mstrInCond1_Name = "" : .mlngInCond1_From = 0 : .mlngInCond1_To = 0
                    .mblnInCond2_Flag = False : .mstrInCond2_Name = "" : .mlngInCond2_From = 0 : .mlngInCond2_To = 0

                    .mintInMaster = intHome
                    .mintInKaisya = gintIni会社
                    mblnChk_Cancel = True
                    ' Master 5 turns on filter 1 with range 0 to 9999; for F明細変更 the label and a
                    ' range equal to the store number are set, and the flag is left as reset
                    ' above.
                    Select Case .mintInMaster
                        Case 5
                            .mblnInCond1_Flag = True
                            .mstrInCond1_Name = "分類:" : .mlngInCond1_From = 0 : .mlngInCond1_To = 9999
                        Case F明細変更
                            .mstrInCond1_Name = "ﾐｯｸｽﾏｯﾁ:" : .mlngInCond1_From = CInt(Val(txt店舗.Text)) : .mlngInCond1_To = CInt(Val(txt店舗.Text))
                    End Select

                    ' The sub-master and the filter label depend on which text box has focus;
                    ' apart from master 5, none of these branches sets the filter flag.
                    Select Case ActiveControl.Name
                        Case "txt酒級"
                            .mintInMasterSub = F変更履歴
                            .mstrInCond1_Name = "酒級:" : .mlngInCond1_From = 0 : .mlngInCond1_To = 99
                        Case "txt単位"
                            .mintInMasterSub = F明細変更
                            .mstrInCond1_Name = "単位:" : .mlngInCond1_From = 0 : .mlngInCond1_To = 99
                        Case "txtカラー番号"
                            .mintInMasterSub = 8
                            .mstrInCond1_Name = "カラー番号:" : .mlngInCond1_From = 0 : .mlngInCond1_To = 9999
                        Case "txtサイズ番号"
                            .mintInMasterSub = 6
                            .mstrInCond1_Name = "サイズ番号:" : .mlngInCond1_From = 0 : .mlngInCond1_To = 9999
                        Case "txt季節番号"
                            .mintInMasterSub = 3
                            .mstrInCond1_Name = "季節番号:" : .mlngInCond1_From = 0 : .mlngInCond1_To = 99

                        Case "txt品番区分1"
                            .mintInMasterSub = 99
                            .mstrInCond1_Name = "品番区分１:" : .mlngInCond1_From = 0 : .mlngInCond1_To = 999

                        Case "txt品番区分2"
                            ' A one-element array is built as the lookup key; company and
                            ' department code go in, and on success the same element holds the
                            ' department record.
                            gobjBumon.mudtBUMON = New clsBUMON.mclsBUMON.Data(0) {}
                            gobjBumon.mudtBUMON(0).mintKAISYA = gintIni会社
                            gobjBumon.mudtBUMON(0).mintCD = Val(txt部門.Text)
                            If gobjBumon.fnc部門_get = True Then
                                ' The sub-master for the second product-number class comes from
                                ' the department record, so the result list follows the department
                                ' typed in txt部門.
                                .mintInMasterSub = gobjBumon.mudtBUMON(0).mintHINKUBN
                                .mstrInCond1_Name = "品番区分:" : .mlngInCond1_From = 0 : .mlngInCond1_To = 9999

                            Else
                                gobjCommDB.FncGET_MSG(105, 61)
                                MsgBox(gobjCommDB.mstrMsg_1 & gobjCommDB.mstrMsg_2, , "エラー")

                                ' The dialog is disposed here because leaving early skips the
                                ' Dispose at the end of this block.
                                .Dispose()
                                Exit Sub
                            End If
                        Case "txt企画コード1"
                            .mintInMasterSub = 1061
                            .mstrInCond1_Name = gstrKikakuLabel(0) & ":" : .mlngInCond1_From = 0 : .mlngInCond1_To = 9999
                        Case "txt企画コード2"
                            .mintInMasterSub = 1062
                            .mstrInCond1_Name = gstrKikakuLabel(1) & ":" : .mlngInCond1_From = 0 : .mlngInCond1_To = 9999
                        Case "txt企画コード3"
                            .mintInMasterSub = 1063
                            .mstrInCond1_Name = gstrKikakuLabel(2) & ":" : .mlngInCond1_From = 0 : .mlngInCond1_To = 9999
                        Case "txt企画コード4"
                            .mintInMasterSub = 1064
                            .mstrInCond1_Name = gstrKikakuLabel(3) & ":" : .mlngInCond1_From = 0 : .mlngInCond1_To = 9999
                        Case "txt企画コード5"
                            .mintInMasterSub = 1065
                            .mstrInCond1_Name = gstrKikakuLabel(4) & ":" : .mlngInCond1_From = 0 : .mlngInCond1_To = 9999
                        Case "txt企画コード6"
                            .mintInMasterSub = 1066
                            .mstrInCond1_Name = gstrKikakuLabel(5) & ":" : .mlngInCond1_From = 0 : .mlngInCond1_To = 9999

                    End Select

                    ' One active filter makes the dialog 500 high and two make it 525; the second
                    ' check sits inside the first, so filter 2 alone leaves the height unchanged.
                    If .mblnInCond1_Flag = True Then
                        .Height = 500
                        If .mblnInCond2_Flag = True Then
                            .Height = 525
                        End If
                    End If

                    .ShowDialog()
                    ' Repaints the form once the modal dialog has closed, before any fields are
                    ' filled.
                    Me.Refresh()

                    If .mblnOutFlag = True Then

                        ' Only a confirmed pick is applied; the master number sent in decides
                        ' which field receives mlngOutCD and whether a name label is filled as
                        ' well.
                        Select Case .mintInMaster
                            Case 3
                                txt店舗.Text = Format(.mlngOutCD, "#0")
                                lbl店舗名.Text = fncGetTenpoName(CInt(.mlngOutCD))
                                SelectNextControl(ActiveControl, True, True, True, True)
                            Case 5
                                txt部門.Text = Format(.mlngOutCD, "###0")
                                SelectNextControl(ActiveControl, True, True, True, True)
                            Case 8
                                ' Master 8 writes the picked code into whichever supplier box is
                                ' active and looks up the name for its paired label; any other
                                ' active control gets nothing, but focus still moves on.
                                Select Case ActiveControl.Name
                                    Case "txt仕入先1_0"
                                        txt仕入先1_0.Text = Format(.mlngOutCD, "#####0")
                                        txt仕入先名1_0.Text = fncGetSiireName(.mlngOutCD)
                                    Case "txt仕入先2_0"
                                        txt仕入先2_0.Text = Format(.mlngOutCD, "#####0")
                                        txt仕入先名2_0.Text = fncGetSiireName(.mlngOutCD)
                                    Case "txt仕入先3_0"
                                        txt仕入先3_0.Text = Format(.mlngOutCD, "#####0")
                                        txt仕入先名3_0.Text = fncGetSiireName(.mlngOutCD)
                                    Case "txt仕入先1"
                                        txt仕入先1.Text = Format(.mlngOutCD, "#####0")
                                        txt仕入先名1.Text = fncGetSiireName(.mlngOutCD)
                                    Case "txt仕入先2"
                                        txt仕入先2.Text = Format(.mlngOutCD, "#####0")
                                        txt仕入先名2.Text = fncGetSiireName(.mlngOutCD)
                                    Case "txt仕入先3"
                                        txt仕入先3.Text = Format(.mlngOutCD, "#####0")
                                        txt仕入先名3.Text = fncGetSiireName(.mlngOutCD)
                                End Select
                                SelectNextControl(ActiveControl, True, True, True, True)
                            Case 9
                                txtメーカー.Text = Format(.mlngOutCD, "###0")
                                SelectNextControl(ActiveControl, True, True, True, True)
                            Case 10
                                txt商品.Text = Format(.mlngOutCD, "#############0")
                                ' A product pick moves focus to CntFP instead of the next control
                                ' in tab order.
                                CntFP.Focus()
                            Case 13
                                ' Master 13 results are sorted by the sub-master chosen before the
                                ' dialog; the企画 codes also copy the returned name into their
                                ' labels.
                                Select Case .mintInMasterSub
                                    Case F明細変更

                                        txt単位.Text = Format(.mlngOutCD, "#0")
                                    Case F変更履歴
                                        txt酒級.Text = Format(.mlngOutCD, "#0")
                                    Case 8
                                        txtカラー番号.Text = Format(.mlngOutCD, "#0")

                                    Case 6
                                        txtサイズ番号.Text = Format(.mlngOutCD, "#0")

                                    Case 3
                                        txt季節番号.Text = Format(.mlngOutCD, "#0")
                                    Case 1061
                                        txt企画コード1.Text = Format(.mlngOutCD, "#0")
                                        lbl企画コード名1.Text = .mstrOutNM.Trim
                                    Case 1062
                                        txt企画コード2.Text = Format(.mlngOutCD, "#0")
                                        lbl企画コード名2.Text = .mstrOutNM.Trim
                                    Case 1063
                                        txt企画コード3.Text = Format(.mlngOutCD, "#0")
                                        lbl企画コード名3.Text = .mstrOutNM.Trim
                                    Case 1064
                                        txt企画コード4.Text = Format(.mlngOutCD, "#0")
                                        lbl企画コード名4.Text = .mstrOutNM.Trim
                                    Case 1065
                                        txt企画コード5.Text = Format(.mlngOutCD, "#0")
                                        lbl企画コード名5.Text = .mstrOutNM.Trim
                                    Case 1066
                                        txt企画コード6.Text = Format(.mlngOutCD, "#0")
                                        lbl企画コード名6.Text = .mstrOutNM.Trim
                                    Case Else
                                        ' The Case Else covers sub-master 99 and the
                                        ' department-derived sub-master, told apart by the active
                                        ' control; for the second class both the class number and
                                        ' the picked code are written.
                                        If ActiveControl.Name = "txt品番区分1" Then
                                            txt品番区分1.Text = Format(.mlngOutCD, "#0")
                                        ElseIf ActiveControl.Name = "txt品番区分2" Then
                                            txt品番区分1.Text = Format(.mintInMasterSub, "#0")
                                            txt品番区分2.Text = Format(.mlngOutCD, "#0")
                                        End If

                                End Select
                                SelectNextControl(ActiveControl, True, True, True, True)
                            Case 14
                                ' Outside txt担当者 the code goes into slot 8 of CntHP, checks are
                                ' re-enabled, the staff data is loaded, the screen and F-keys are
                                ' refreshed and focus goes to txt部門.
                                If ActiveControl.Name = "txt担当者" Then
                                    txt担当者.Text = Format(.mlngOutCD, "####0")
                                    SelectNextControl(ActiveControl, True, True, True, True)
                                Else
                                    CntHP.mcntHP_NAME(8) = Format(.mlngOutCD, "####0")
                                    mblnChk_Cancel = False
                                    subTANTO_Get(True)
                                    Call sub画面項目セット処理()
                                    SelectNextControl(ActiveControl, True, True, True, True)
                                    subFkey_Function()
                                    txt部門.Focus()
                                End If
                            Case F明細変更
                                txtミックスマッチ.Text = Format(.mlngOutCD, "##0")
                                SelectNextControl(ActiveControl, True, True, True, True)
                            Case 23
                                txtクラス.Text = Format(.mlngOutCD, "###0")
                                lblクラス名.Text = fncGetClassName(CInt(.mlngOutCD))
                                SelectNextControl(ActiveControl, True, True, True, True)
                            ' These master numbers accept the pick but change no field and move no
                            ' focus.
                            Case 4
                            Case 6
                            Case 7
                            Case 11
                            Case 12
                            Case 15
                            Case 16
                            Case 17
                            Case 19
                            Case 20
                            Case 21
                            Case 22
                            Case Else

                        End Select
                    ElseIf intTag = 0 Then
                        Call subFkey_Function()
                    End If
                    .Dispose()
                    frmInput = Nothing
                End With
        End Select
    End Sub
    ''' <summary>
    ''' Only home code 5 is handled; any other field's End key does nothing.
    ''' </summary>
    Private Sub SubEnd_Key_Down(intTag As Integer)
        Dim ch部門 As Integer
        Select Case mudt項目Data(intTag).mintHome

            Case 5
                ' An empty box is filled with "0" so that the conversion to Integer on the next
                ' line gets a number instead of a blank string.
                If txt部門.Text = Nothing Then txt部門.Text = "0"

                ' The text is converted implicitly, so "12" gives 12; text that is not numeric
                ' makes the conversion throw.
                ch部門 = txt部門.Text

                Dim frmInput As New frmMASTER_GET.mfrmMASTER_GET
                With frmInput
                    .mobjCmn = gobjCommDB
                    .mcnnMate = gobjCommDB.mcnnMate
                    If Replace(.ProductVersion, ".", "") >= 2000 Then
                        .intDispSort_03 = gintDispSort_03
                        .intDispSort_07 = gintDispSort_07
                        .intDispSort_06 = gintDispSort_06
                        .intDispSort_05 = gintDispSort_05
                        .intDispSort_08 = gintDispSort_08
                        .intDispSort_09 = gintDispSort_09
                        .intDispSort_14 = gintDispSort_14
                        .intDispSort_22 = gintDispSort_22
                        .intDispSort_23 = gintDispSort_23
                        .intDispSort_1308 = gintDispSort_1308
                        .intDispSort_1306 = gintDispSort_1306
                        .intDispSort_1303 = gintDispSort_1303
                        .intDispSort_10 = gintDispSort_10
                        .intDispSort_04 = gintDispSort_04

                    End If

                    ' A positive department makes the master 5 dialog list only that department,
                    ' since From and To are both the same value.
                    If ch部門 > 0 Then
                        .mblnInCond1_Flag = True
                        .mstrInCond1_Name = "分類:"
                        .mlngInCond1_From = ch部門
                        .mlngInCond1_To = ch部門
                        .Height = 500
                        .mblnInCond2_Flag = False : .mstrInCond2_Name = "" : .mlngInCond2_From = 0 : .mlngInCond2_To = 0

                        .mintInMaster = mudt項目Data(intTag).mintHome
                        .mintInKaisya = gintIni会社
                        mblnChk_Cancel = True
                        .ShowDialog()
                        If .mblnOutFlag = True Then
                            txt部門.Text = Format(.mlngOutCD, "###0")
                            SelectNextControl(ActiveControl, True, True, True, True)
                        End If
                    Else
                        .mblnInCond1_Flag = False : .mstrInCond1_Name = "" : .mlngInCond1_From = 0 : .mlngInCond1_To = 0
                        .mblnInCond2_Flag = False : .mstrInCond2_Name = "" : .mlngInCond2_From = 0 : .mlngInCond2_To = 0

                        ' With no department yet, a master 6 dialog is opened unfiltered, so a
                        ' department has to be picked first.
                        .mintInMaster = 6
                        .mintInKaisya = gintIni会社
                        mblnChk_Cancel = True
                        .ShowDialog()
                        Me.Refresh()
                        If .mblnOutFlag = True Then
                            txt部門.Text = Format(.mlngOutCD, "###0")
                            ' The picked code is written to txt部門 and the method is called again
                            ' with F実行; if that entry's home code is 5, department 12 now opens
                            ' master 5 filtered to 12 through 12.
                            SubEnd_Key_Down(F実行)
                        End If
                    End If
                    .Dispose()

                End With
        End Select
    End Sub
    ''' <summary>
    ''' Returns True unless the write itself reports failure, so a disabled setting or unchanged
    ''' prices count as success.
    ''' </summary>
    Private Function FncLastSiire_Main(intTenpo As Integer) As Boolean
        FncLastSiire_Main = True
        ' Nothing is written unless the last-purchase setting in the XML settings converts to 1.
        If CInt(gobjCommDB.Xml初期設定.Xml最終仕入Set) = 1 Then
            ' When cost, the second cost field and supplier all equal the saved old values, no
            ' record is written; a change in any one of the three triggers a write.
            If gdecDkin_Old = gobjSyohn.mudtSYOHN(0).mdecDKIN And _
            gdecDkins_old = gobjSyohn.mudtSYOHN(0).mdecDKINS And _
            gintSIIRE_Old = gobjSyohn.mudtSYOHN(0).mintSIIRE Then
                Exit Function
            End If

            ' The record is filled from the first loaded product, the store passed in, today's
            ' date, this terminal number and this program ID.
            With gobjLastSiire
                .mintKAISYA = gintIni会社
                .mintTENPO = intTenpo
                .mlngJAN = gobjSyohn.mudtSYOHN(0).mlngCD
                ' Today's date is formatted as year, month and day with no separators, giving an
                ' eight-digit integer.
                .mintLDATE = Format(Now(), "yyyyMMdd")
                .mintSIIRE = gobjSyohn.mudtSYOHN(0).mintSIIRE
                .mdecDKIN = gobjSyohn.mudtSYOHN(0).mdecDKIN
                .mdecDKINS = gobjSyohn.mudtSYOHN(0).mdecDKINS
                .mdecUKIN = gobjSyohn.mudtSYOHN(0).mdecUKIN
                .mdecUKINS = gobjSyohn.mudtSYOHN(0).mdecUKINS
                .mintTNMTNO = gintIni端末
                .mstrPGMID = gstrPGMID
                ' The return value is whatever the record write reports.
                FncLastSiire_Main = .Fnc最終仕入書込み()
            End With
        End If
    End Function
End Class
