'******************************************************
'NOTE         : 画面の呼ぶ画面：店舗選択・商品検索・マスタ検索・メーカー親登録・
'               出力。フォームと同じくメンバーを入れて ShowDialog し、
'               出た画面をユーザーとして操作して、結果のメンバーを読む
'               テスト用の行は会社 97（初期設定の会社 1 を読む画面は店舗 97・コード 97…）
'******************************************************
Imports System.Text

''' <summary>
''' Drives the lookup, store selection, parent-maker and output dialogs end to end. Each test sets
''' the input members a caller would set, shows the dialog modally through SubShow, works its
''' controls from inside the modal loop, and then reads the output members or the database. FncGrid,
''' FncRows and SubPick turn the dialog's one bound grid into DataRows and select one of them.
''' FncMaster and FncOutput wrap that show for the master lookup and for the file-writing dialogs.
''' Tests clear and seed their own rows with FncExec before a dialog is shown.
''' </summary>
Public Class DialogTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance per test, so each test gets its own database object, and every
    ''' dialog in that test is handed this same object and its connection.
    ''' </summary>
    Private ReadOnly mobjCommDB As clsCommDB.mclsCommDB = FncCommDB()

    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test, so the connection lives as long as one test.
        mobjCommDB.mcnnMate.Close()
    End Sub

    '■ Shows the dialog as the form does; once it is on screen, subUser acts on it as the user.
    '  A failure inside subUser closes the dialog and is thrown here.
    Private Sub SubShow(ByVal frm As Form, ByVal subUser As Action)
        ' exUser carries a failure out of the posted lambda, which runs inside ShowDialog's
        ' message loop, where a throw would not reach the test.
        Dim exUser As Exception = Nothing
        Dim hnd As EventHandler = Nothing
        ' The handler removes itself the first time it finds the form visible, so subUser runs
        ' once per show. A fresh handler is attached on every call, which lets a test show the
        ' same form twice. The Visible check ignores the event when the form is being hidden.
        hnd = Sub()
                  If Not frm.Visible Then Return
                  RemoveHandler frm.VisibleChanged, hnd
                  ' BeginInvoke queues subUser on the loop that ShowDialog runs, so it runs after
                  ' the visibility change has been processed. PerformClick on OK or Cancel then
                  ' ends that loop.
                  frm.BeginInvoke(Sub()
                                      Try
                                          subUser()
                                      Catch ex As Exception
                                          exUser = ex
                                          ' Closing ends ShowDialog so the test does not hang on
                                          ' an open modal dialog.
                                          frm.Close()
                                      End Try
                                  End Sub)
              End Sub
        AddHandler frm.VisibleChanged, hnd
        frm.ShowDialog()
        ' The error is rethrown only after ShowDialog has returned, so the dialog is already
        ' closed when the test fails.
        If exUser IsNot Nothing Then Throw exUser
    End Sub

    Private Function FncCtls(Of T As Control)(ByVal ctl As Control) As List(Of T)
        ' Relies on FncAll's depth-first order, so an index such as FncCtls(Of TextBox)(frm)(1)
        ' means the second text box in that order.
        Return FncAll(ctl).OfType(Of T).ToList()
    End Function

    Private Function FncGrid(ByVal frm As Form) As DataGridView
        ' Single throws unless exactly one grid exists anywhere in the dialog, so these helpers
        ' fit only one-grid dialogs.
        Return FncCtls(Of DataGridView)(frm).Single()
    End Function

    Private Function FncRows(ByVal frm As Form) As List(Of DataRow)
        ' Each row's DataBoundItem must be a DataRowView, meaning the grid is bound to a DataTable
        ' or DataView. The list keeps display order, so its indexes match grid row indexes, which
        ' SubPick relies on.
        Return FncGrid(frm).Rows.Cast(Of DataGridViewRow).Select(Function(r) CType(r.DataBoundItem, DataRowView).Row).ToList()
    End Function

    '■ The user picks the first row that fncRow finds and presses OK.
    Private Sub SubPick(ByVal frm As Form, ByVal fncRow As Func(Of DataRow, Boolean))
        Dim grd As DataGridView = FncGrid(frm)
        ' FindIndex gives -1 when no row matches, and Rows(-1) then throws; inside SubShow that
        ' closes the dialog and fails the test. Setting CurrentCell selects the row the dialog
        ' reads on OK.
        grd.CurrentCell = grd.Rows(FncRows(frm).FindIndex(AddressOf fncRow.Invoke)).Cells(0)
        frm.AcceptButton.PerformClick()
    End Sub

    Private Function FncCodes(ByVal lst As List(Of DataRow), ByVal strCol As String) As Long()
        ' CLng converts each value; a DBNull in the column would throw.
        Return lst.Select(Function(r) CLng(r(strCol))).ToArray()
    End Function

    <Fact>
    Public Sub StoreSelection_KeepsTheTickedStoresWhenCancelled_AndAllTicksEveryStore()
        Dim frm As New Frm店舗選択.mFrm店舗選択 With {.mcnnMate = mobjCommDB.mcnnMate, .gobjcommDB = mobjCommDB}
        SubShow(frm, Sub()
                         Dim lst As CheckedListBox = FncCtls(Of CheckedListBox)(frm).Single()
                         ' The item is found by its displayed text. IndexOf gives -1 when no item
                         ' has that text, and SetItemChecked then throws.
                         lst.SetItemChecked(lst.Items.IndexOf("2 駅前店"), True)
                         frm.AcceptButton.PerformClick()
                     End Sub)
        ' A lambda rather than a stored list, so every call re-reads mintTenpo_Max and
        ' mudtTENPO_SET and sees later changes.
        Dim fncSet As Func(Of IEnumerable(Of Frm店舗選択.mFrm店舗選択.TENPO_SET)) = Function() frm.mudtTENPO_SET.Take(frm.mintTenpo_Max)
        ' The second show is cancelled at once. The assertion then shows that cancelling keeps the
        ' ticks from the first, accepted show: only store 2.
        SubShow(frm, Sub() frm.CancelButton.PerformClick())
        Assert.Equal({2}, fncSet().Where(Function(t) t.blnTSEL).Select(Function(t) t.intCd))

        ' Every store but the head office, all ticked.
        frm.mintTenpo_Max = 0
        ' mintTenpo_Max is zeroed first, so the three assertions show Fnc商品メンテ_Tenpo_All rebuilt
        ' the list itself. It returns True, the list starts with codes 1, 2, 3, and every entry is
        ' ticked.
        Assert.True(frm.Fnc商品メンテ_Tenpo_All(1))
        Assert.Equal({1, 2, 3}, fncSet().Select(Function(t) t.intCd).Take(3))
        Assert.True(fncSet().All(Function(t) t.blnTSEL))
        ' A form closed after ShowDialog is hidden, not disposed, which is also what allows the
        ' second show; the test disposes it here.
        frm.Dispose()
    End Sub

    <Fact>
    Public Sub ProductSearch_InAllStores_ReturnsThePickedStoreAndItsName()
        ' Store 99999 is the all-stores input: the results below include both store 1 and store 2.
        Dim frm As New frmSYOHN_SELECT.mFrmSYOHN_SELECT With {.mintInKaisya = 1, .CommDB = mobjCommDB, .mintInTENPO = 99999}
        Dim lstFound As List(Of DataRow) = Nothing
        SubShow(frm, Sub()
                         ' The second TextBox in depth-first control order gets the search text,
                         ' so reordering the dialog's controls would change which box is filled.
                         FncCtls(Of TextBox)(frm)(1).Text = "緑茶"
                         FncCtls(Of Button)(frm).Single(Function(b) b.Text = "検索").PerformClick()
                         ' The rows are captured before the pick, because pressing OK ends the
                         ' dialog.
                         lstFound = FncRows(frm)
                         ' Store 2 is picked rather than the first row, to show that the outputs
                         ' follow the chosen row in an all-stores search.
                         SubPick(frm, Function(r) CInt(r("店舗")) = 2 And CLng(r("商品コード")) = 4900000000016)
                     End Sub)
        ' Distinct keeps first-occurrence order, so {1, 2} also requires store 1's rows to come
        ' before store 2's.
        Assert.Equal({1L, 2L}, FncCodes(lstFound, "店舗").Distinct())
        ' The first output entry carries the picked row's store number, that store's name and the
        ' product code.
        Assert.Equal((2, "駅前店", 4900000000016), (frm.mudtOutSYOHN(0).intTENPO, frm.mudtOutSYOHN(0).strTenpo, frm.mudtOutSYOHN(0).lngCD))
        frm.Dispose()
    End Sub

    '■ Opens the master lookup for company 97 as the form does; blnOK picks the first row.
    Private Function FncMaster(ByVal subSet As Action(Of frmMASTER_GET.mfrmMASTER_GET), ByVal blnOK As Boolean,
                               ByRef lstRows As List(Of DataRow)) As frmMASTER_GET.mfrmMASTER_GET
        ' Company 97 is the test company; both mobjCmn and mcnnMate come from the one shared
        ' database object.
        Dim frm As New frmMASTER_GET.mfrmMASTER_GET With {.mobjCmn = mobjCommDB, .mcnnMate = mobjCommDB.mcnnMate, .mintInKaisya = 97}
        ' subSet runs before the version check, so it can set the master number and conditions but
        ' cannot undo intDispSort_05.
        subSet(frm)
        If Replace(frm.ProductVersion, ".", "") >= 2000 Then frm.intDispSort_05 = 1
        ' A ByRef parameter cannot be used inside a lambda, so the rows are captured in this local
        ' and copied out after the dialog closes.
        Dim lst As List(Of DataRow) = Nothing
        SubShow(frm, Sub()
                         lst = FncRows(frm)
                         ' blnOK True picks the first listed row; False presses Cancel.
                         If blnOK Then SubPick(frm, Function(r) True) Else frm.CancelButton.PerformClick()
                     End Sub)
        lstRows = lst
        ' The dialog is disposed before it is returned, but its output fields stay readable, and
        ' every caller reads them.
        frm.Dispose()
        Return frm
    End Function

    <Fact>
    Public Sub MasterLookup_FilteredByAConditionRange_ReturnsOneCodeAndName()
        ' Three BUMON rows are seeded whose name order (ア, イ, ウ → codes 2, 3, 1) differs from
        ' their code order, so both filtering and sorting show.
        FncExec("DELETE FROM BUMON WHERE KAISYA = 97")
        FncExec("INSERT INTO BUMON (KAISYA, CD, NM) VALUES (97, 1, 'ウ部門'), (97, 2, 'ア部門'), (97, 3, 'イ部門')")
        Dim lstRows As List(Of DataRow) = Nothing
        ' Master 5 reads these rows. Condition 1 is switched on with the range 2 to 2, so only
        ' code 2 is listed and picked.
        Dim frm As frmMASTER_GET.mfrmMASTER_GET = FncMaster(Sub(f)
                                                               f.mintInMaster = 5
                                                               f.mblnInCond1_Flag = True : f.mstrInCond1_Name = "分類:" : f.mlngInCond1_From = 2 : f.mlngInCond1_To = 2
                                                           End Sub, True, lstRows)
        Assert.Equal(1, lstRows.Count)
        Assert.True(frm.mblnOutFlag)
        Assert.Equal(2L, frm.mlngOutCD)
        Assert.Equal("ア部門", frm.mstrOutNM)
        ' The input master number is unchanged after the lookup.
        Assert.Equal(5, frm.mintInMaster)
    End Sub

    <Fact>
    Public Sub MasterLookup_SortByName_PlanningCodesWithoutTheTitle_MixMatchByStore_AndCancel()
        FncExec("DELETE FROM BUMON WHERE KAISYA = 97")
        FncExec("INSERT INTO BUMON (KAISYA, CD, NM) VALUES (97, 1, 'ウ部門'), (97, 2, 'ア部門'), (97, 3, 'イ部門')")
        FncExec("DELETE FROM SNAME WHERE KAISYA = 97")
        ' The SNAME rows go in out of order and include sub code 0 and a row for main 62; neither
        ' of those may appear.
        FncExec("INSERT INTO SNAME (KAISYA, MAIN, SUB, NM) VALUES (97, 61, 0, '企画１'), (97, 61, 2, '企画Ｂ'), (97, 61, 1, '企画Ａ'), (97, 62, 1, '他')")
        FncExec("DELETE FROM MIXMT WHERE KAISYA = 97")
        ' One mix-match row per store, so a store range can be seen selecting just one of them.
        FncExec("INSERT INTO MIXMT (KAISYA, TENPO, CD, NM) VALUES (97, 1, 1, '一店'), (97, 2, 5, '二店')")
        Dim lstRows As List(Of DataRow) = Nothing
        ' intDispSort_05 = 1 (passed because the version is 2.0) sorts by name.
        Dim frm As frmMASTER_GET.mfrmMASTER_GET = FncMaster(Sub(f) f.mintInMaster = 5, False, lstRows)
        ' Name order ア, イ, ウ gives codes 2, 3, 1; the dialog was cancelled, so mblnOutFlag is
        ' False.
        Assert.Equal({2L, 3L, 1L}, FncCodes(lstRows, "コード"))
        Assert.False(frm.mblnOutFlag)
        ' 企画コード１ is sub 1061 = names main 61; code 0 (the title) is not offered.
        frm = FncMaster(Sub(f)
                            ' Sub 1061 lists main 61. The range 0 to 9999 would include code 0,
                            ' yet only 1 and 2 come back, in code order although 2 was inserted
                            ' first.
                            f.mintInMaster = 13 : f.mintInMasterSub = 1061
                            f.mstrInCond1_Name = "企画１:" : f.mlngInCond1_From = 0 : f.mlngInCond1_To = 9999
                        End Sub, True, lstRows)
        Assert.Equal({1L, 2L}, FncCodes(lstRows, "コード"))
        ' The first row, code 1, is picked, so its name is returned.
        Assert.Equal("企画Ａ", frm.mstrOutNM)
        Assert.Equal(1061, frm.mintInMasterSub)
        ' Mix-match: the named range is the store, and no flag is needed for it.
        frm = FncMaster(Sub(f)
                            f.mintInMaster = 18
                            ' The range 2 to 2 filters even with the flag left False: only store
                            ' 2's row, code 5, is listed.
                            f.mstrInCond1_Name = "ﾐｯｸｽﾏｯﾁ:" : f.mlngInCond1_From = 2 : f.mlngInCond1_To = 2
                        End Sub, True, lstRows)
        Assert.Equal({5L}, FncCodes(lstRows, "コード"))
        Assert.Equal(5L, frm.mlngOutCD)
    End Sub

    <Fact>
    Public Sub QuickMaker_ChoosesAListedParent_AndACancelReturnsNone()
        ' The whole 9700000–9799999 code block for company 1 is cleared so reruns start clean.
        ' Parent 9700001 is then added with its own code as OYACD.
        FncExec("DELETE FROM MAKER WHERE KAISYA = 1 AND CD BETWEEN 9700000 AND 9799999")
        FncExec("INSERT INTO MAKER (KAISYA, CD, NM, OYACD) VALUES (1, 9700001, 'ＱＭ親', 9700001)")
        ' gintInMaker names the maker being given a parent; its row is read back from the database
        ' at 168.
        Dim frm As New FrmMaker_Quick.frmQuickMaker With {.gintInMaker = 9700102}
        SubShow(frm, Sub() SubPick(frm, Function(r) CInt(r("コード")) = 9700001))
        Assert.Equal((True, 9700001), (frm.gblnOutFlag, frm.gintOutMaker))
        ' After OK, the row for 9700102 holds parent 9700001 and the parent's name ＱＭ親, joined by
        ' SQL || into one string.
        Assert.Equal("9700001 ＱＭ親", CStr(FncScalar("SELECT OYACD || ' ' || NM FROM MAKER WHERE KAISYA = 1 AND CD = 9700102")))

        ' Shown again and cancelled, the last answer is gone.
        SubShow(frm, Sub() frm.CancelButton.PerformClick())
        ' Cancelling the second show resets the outputs to False and 0 instead of keeping the
        ' first show's answer.
        Assert.Equal((False, 0), (frm.gblnOutFlag, frm.gintOutMaker))
        frm.Dispose()
    End Sub

    '■ Shows an output dialog and presses 出力; returns the lines of the file it wrote.
    Private Function FncOutput(ByVal frm As Form) As String()
        ' Filled inside the dialog from its only TextBox, which holds the output file path.
        Dim strFile As String = ""
        SubShow(frm, Sub()
                         strFile = FncCtls(Of TextBox)(frm).Single().Text
                         ' The file is deleted first, so the read below can only succeed if the
                         ' dialog wrote the file during this show.
                         If File.Exists(strFile) Then File.Delete(strFile)
                         frm.AcceptButton.PerformClick()
                     End Sub)
        frm.Dispose()
        ' The file is read as Shift_JIS, one header line followed by the data lines.
        Return File.ReadAllLines(strFile, Encoding.GetEncoding("shift_jis"))
    End Function

    Private Function FncFlags(ByVal intMax As Integer, ByVal ParamArray intOn() As Integer) As Boolean()
        ' VB array bounds are inclusive, so bln(intMax) has intMax + 1 entries. FncFlags(10, 2,
        ' ..., 10) makes 11 flags with 2 to 10 True; an index above intMax throws.
        Dim bln(intMax) As Boolean
        For Each i As Integer In intOn
            bln(i) = True
        Next
        Return bln
    End Function

    Private Sub SubOutput_Seed()
        FncExec("DELETE FROM SYOHN_H WHERE KAISYA = 97")
        FncExec("DELETE FROM SETMF WHERE KAISYA = 97")
        FncExec("INSERT INTO SYOHN_H (KAISYA, TENPO, CD, HKUBN, HCODE) VALUES (97, 1, 4970000000011, 1, 'H1'), (97, 2, 4970000000035, 2, 'H2')")
        FncExec("INSERT INTO SETMF (KAISYA, TENPO, CD, GYO, JAN, KOSU, UKIN) VALUES (97, 1, 4970000000042, 2, 4970000000028, 2, 200), (97, 1, 4970000000042, 1, 4970000000011, 1, 100), (97, 2, 4970000000059, 1, 4970000000035, 1, 300)")
    End Sub

    <Fact>
    Public Sub OrderingAndSetOutputs_FlagsByTheirColumnNumbers_AndStore99999IsEveryStore()
        SubOutput_Seed()
        ' Store 99999 takes every store, so both SYOHN_H rows appear. The flags array is indexed
        ' by FLD_SYOHN_H column numbers.
        Dim frmH As New FrmSYOHN_H_Out.mFrmSYOHN_H_Out With {.mintInKaisya = 97, .mintInTenpo = 99999, .CommDB = mobjCommDB,
            .mblnIn有効 = FncFlags(30, clsSYOHN_H.FLD_SYOHN_H.HKUBN, clsSYOHN_H.FLD_SYOHN_H.HCODE), .mintInMaster = 11, .mintInMode = 1}
        ' Flags 2 and 3 add TENPO and CD, giving the four header columns; text comes out quoted
        ' and numbers bare.
        frmH.mblnIn有効(2) = True
        frmH.mblnIn有効(3) = True
        Assert.Equal({"TENPO,CD,HKUBN,HCODE", "1,4970000000011,1,""H1""", "2,4970000000035,2,""H2"""}, FncOutput(frmH))
        ' The set flags 2 to 10, as the form sets them, are the columns TENPO to UKIN.
        Dim frmS As New FrmSETMF_Out.mFrmSETMF_Out With {.mintInKaisya = 97, .mintInTenpo = 1, .CommDB = mobjCommDB,
            .mblnIn有効 = FncFlags(10, 2, 3, 4, 5, 6, 7, 8, 9, 10), .mintInMaster = 17, .mintInMode = 1}
        ' Store 1 leaves out the store-2 set. Rows come in GYO order 1, 2 despite the insert
        ' order, and numeric columns get two decimals, 0.00 for the unseeded prices.
        Assert.Equal({"TENPO,CD,GYO,JAN,KOSU,DKINS,UKINS,DKIN,UKIN", "1,4970000000042,1,4970000000011,1.00,0.00,0.00,0.00,100.00",
                      "1,4970000000042,2,4970000000028,2.00,0.00,0.00,0.00,200.00"}, FncOutput(frmS))
    End Sub

End Class
