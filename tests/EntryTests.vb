Imports FrmKMF_Out

''' <summary>The checks on leaving a field, the go-back key, the master lookups, the combos and F3 中止.</summary>
Public Class EntryTests

    ''' <summary>The shipped screen with the store (3) and category (18) items shown on a fourth and fifth row.</summary>
    Private Shared Function StoreScreen(Optional from As Long = 0, Optional [to] As Long = 9999999999999) As String
        ' Each ShowItem only rewrites the hidden-item pattern of its tag, so the store item goes
        ' to row 94 with tab index 7 and the category item to row 124 with tab index 9. With the
        ' default arguments, the customer range becomes 0 to 9999999999999, the same as the
        ' shipped definition, so the start search still asks for a range.
        Return ShowItem(ShowItem(ScreenWithRange(from, [to]), "店舗", 94, 7), "区分", 124, 9)
    End Function

    ''' <summary>
    ''' Find uses Single, so this throws unless the form has exactly one control named lblMsg.
    ''' </summary>
    Private Shared Function Msg(frm As Form) As String
        Return Find(Of Label)(frm, "lblMsg").Text
    End Function

    <Fact>
    Public Sub LeavingAFieldFillsChecksAndNamesIt()
        ' The slip date item is added on a sixth row, y 154 with tab index 11, on top of the store
        ' and category items.
        Reset(ShowItem(StoreScreen(), "伝票日付", 154, 11))
        ' Gives the customer name lookup a hit; the stores 1 本店 and 2 駅前店 come from Reset.
        AddCustomer(1001, "青木 一郎")
        UI.Run(Sub()
                   Using dlg As New Dialogs()
                       ' Start pumps the message loop until the full-range question is answered
                       ' with OK, so the screen is idle here.
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Dim cusFrom As TextBox = Find(Of TextBox)(frm, "txt12顧客From"), cusTo As TextBox = Find(Of TextBox)(frm, "txt12顧客To")
                       Dim store As TextBox = Find(Of TextBox)(frm, "txt03店舗From"), name As TextBox = Find(Of TextBox)(frm, "txt28ダミー1From")
                       'empty: the item's initial value, and the cursor stays
                       cusFrom.Text = ""
                       ' Moving the focus away is what runs the check of the box that is left.
                       FocusTo(cusTo)
                       ' For the customer From box, the initial value is 0.
                       Assert.Equal("0", cusFrom.Text)
                       ' Focus was sent to To, but the check puts the cursor back in From.
                       Assert.Same(cusFrom, frm.ActiveControl)
                       'a code: its name from the master, an unknown one: blank
                       cusFrom.Text = "1001"
                       FocusTo(cusTo)
                       ' The name comes from the KMF row added above.
                       Assert.Equal("青木 一郎", Find(Of Label)(frm, "lbl12顧客NmFrom").Text)
                       FocusTo(store)
                       store.Text = "2"
                       FocusTo(name)
                       ' Store 2 is found in the TENPO rows that Reset inserts.
                       Assert.Equal("駅前店", Find(Of Label)(frm, "lbl03店舗NmFrom").Text)
                       FocusTo(store)
                       store.Text = "9"
                       FocusTo(name)
                       ' Reset inserts no store 9, so the name is cleared instead of keeping 駅前店.
                       Assert.Equal("", Find(Of Label)(frm, "lbl03店舗NmFrom").Text)
                       'a date in the date format of the box
                       Dim slip As TextBox = Find(Of TextBox)(frm, "txt25伝票日付From")
                       FocusTo(slip)
                       slip.Text = "20240401"
                       FocusTo(name)
                       ' The eight digits are split as year, month and day: 20240401 gives
                       ' 2024/04/01.
                       Assert.Equal("2024/04/01", slip.Text)
                       'From greater than To: the message on the panel, and the cursor stays in To
                       cusFrom.Text = "2000"
                       cusTo.Text = "1000"
                       FocusTo(cusTo)
                       FocusTo(name)
                       ' From is 2000 and To is 1000, so the range is reversed.
                       Assert.Equal("開始コードが終了コードより大きくなっています。", Msg(frm))
                       ' The cursor is held in To, not in From, although focus was sent to the
                       ' name box.
                       Assert.Same(cusTo, frm.ActiveControl)
                       cusFrom.Text = "1000"
                       FocusTo(name)
                       ' With From equal to To at 1000 the range is valid, and the message is
                       ' cleared.
                       Assert.Equal("", Msg(frm))
                       'codes are compared as numbers, not as text
                       cusFrom.Text = "999"
                       FocusTo(cusTo)
                       FocusTo(name)
                       ' As text, "999" would sort after "1000" because '9' comes after '1'. As
                       ' numbers, 999 is less than 1000, so no message appears.
                       Assert.Equal("", Msg(frm))
                       Assert.Same(name, frm.ActiveControl)
                       'the category To box has its own check and initial value
                       Dim kbnTo As TextBox = Find(Of TextBox)(frm, "txt18区分To")
                       FocusTo(kbnTo)
                       kbnTo.Text = ""
                       FocusTo(name)
                       ' An empty category To is given 99, not the 0 that the customer From box
                       ' gets, and the cursor stays in the box.
                       Assert.Equal("99", kbnTo.Text)
                       Assert.Same(kbnTo, frm.ActiveControl)
                       'a text the box refuses is not checked
                       FocusTo(store)
                       store.Text = "1a"
                       ' The box's own error flag is set for "1a", which is not a valid code.
                       Assert.True(CType(store, NnsTextBox.NnsTextBox).NnsErrValue)
                       FocusTo(name)
                       ' The check did not run, so the text is neither replaced nor looked up, and
                       ' the cursor moves on.
                       Assert.Equal("1a", store.Text)
                       Assert.Same(name, frm.ActiveControl)
                       'nor while the cancel flag is set, which the check then clears
                       FocusTo(store)
                       store.Text = ""
                       ' The private flag is set through reflection, as though a cancel were under
                       ' way.
                       frm.GetType().GetField("mblnChk_Cancel", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(frm, True)
                       FocusTo(name)
                       ' The check was skipped, so the empty text was not replaced by the initial
                       ' value.
                       Assert.Equal("", store.Text)
                       ' The flag is cleared, so only this one leave goes unchecked.
                       Assert.False(CBool(Field(frm, "mblnChk_Cancel")))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TheGoBackKeyLeavesAFromBoxWithoutItsCheck()
        ' The store item has to be visible for its From box to take part.
        Reset(StoreScreen())
        UI.Run(Sub()
                   Using dlg As New Dialogs()
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Dim store As TextBox = Find(Of TextBox)(frm, "txt03店舗From")
                       FocusTo(store)
                       store.Text = ""
                       ' Up in an empty store From box skips the check, and the cursor lands on
                       ' the kana box instead of staying put.
                       KeyDown(store, Keys.Up)
                       Assert.Same(Find(Of Control)(frm, "txt29ダミー2From"), frm.ActiveControl)
                       Dim first As TextBox = Find(Of TextBox)(frm, "txt12顧客From")
                       FocusTo(first)
                       first.Text = ""
                       ' Up also works from the customer From box.
                       KeyDown(first, Keys.Up)
                       ' The empty text is left as it is, not replaced by 0.
                       Assert.Equal("", first.Text)
                       ' The cursor leaves the box even though it is empty.
                       Assert.NotSame(first, frm.ActiveControl)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub HomeAndLabelClicksTakeTheCodeChosenInThePicker()
        Reset(StoreScreen())
        AddCustomer(1001, "青木 一郎")
        AddCustomer(1002, "井上 花子")
        ' The picker callback reads choice when the picker opens, so each lookup sets it first.
        Dim choice As String = Nothing
        UI.Run(Sub()
                   ' Every modal form that is not a message box is passed to Pick, which chooses
                   ' the row whose code is choice.
                   Using dlg As New Dialogs(Sub(f) Pick(f, choice))
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Dim cusFrom As TextBox = Find(Of TextBox)(frm, "txt12顧客From")
                       choice = "1001"
                       FocusTo(cusFrom)
                       KeyDown(cusFrom, Keys.Home)
                       ' Waits until the picker has closed and 300 ms have passed since the last
                       ' dialog was answered.
                       Pump(Function() Not ModalOpen() AndAlso dlg.Quiet > 300)
                       Assert.Equal("1001", cusFrom.Text)
                       Assert.Equal("青木 一郎", Find(Of Label)(frm, "lbl12顧客NmFrom").Text)
                       ' After a pick the cursor moves on from the box.
                       Assert.NotSame(cusFrom, frm.ActiveControl)
                       choice = "1002"
                       ' OnClick is protected, so it is called through reflection. A click on this
                       ' label fills the customer To box.
                       Call_(Find(Of Label)(frm, "lbl12顧客から"), "OnClick", EventArgs.Empty)
                       Pump(Function() Not ModalOpen() AndAlso dlg.Quiet > 300)
                       Assert.Equal("1002", Find(Of TextBox)(frm, "txt12顧客To").Text)
                       choice = "2"
                       ' The store label fills the store From box, and its name is looked up in
                       ' TENPO.
                       Call_(Find(Of Label)(frm, "lbl03店舗"), "OnClick", EventArgs.Empty)
                       Pump(Function() Not ModalOpen() AndAlso dlg.Quiet > 300)
                       Assert.Equal("2", Find(Of TextBox)(frm, "txt03店舗From").Text)
                       Assert.Equal("駅前店", Find(Of Label)(frm, "lbl03店舗NmFrom").Text)
                       'a cancelled lookup changes nothing
                       choice = Nothing
                       FocusTo(cusFrom)
                       KeyDown(cusFrom, Keys.Home)
                       Pump(Function() Not ModalOpen() AndAlso dlg.Quiet > 300)
                       ' The 1001 from the first pick is kept.
                       Assert.Equal("1001", cusFrom.Text)
                       ' The cancelled lookup still returns the Home flag to 0.
                       Assert.Equal(0, CInt(Field(frm, "mintHomeFlag")))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ACombosChoiceWritesItsCodeAndName()
        ' The class item goes on y 154 with tab index 11, and the department item on y 184 with
        ' tab index 13.
        Reset(ShowItem(ShowItem(StoreScreen(), "クラス", 154, 11), "部門", 184, 13))
        ' Class codes 10 and 20 for company 1. Each combo lists its master's rows.
        Exec("INSERT INTO CLASS VALUES (1, 10, '酒類'), (1, 20, '食品')")
        Exec("INSERT INTO BUMON VALUES (1, 5, '衣料'), (1, 7, '雑貨')")
        UI.Run(Sub()
                   Using dlg As New Dialogs()
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       'each end its own choice, from the opened list or by the keys with the list closed
                       For Each combo In {("cbo03店舗_F", 1, "2", "駅前店", True), ("cbo03店舗_T", 0, "1", "本店", False),
                                         ("cbo09クラス_F", 0, "10", "酒類", False), ("cbo09クラス_T", 1, "20", "食品", True),
                                         ("cbo06部門_F", 1, "7", "雑貨", True), ("cbo06部門_T", 0, "5", "衣料", False)}
                           ' The tuple holds the combo name, the index to choose, the expected
                           ' code, the expected name, and whether the list is opened first.
                           Dim cbo As ComboBox = Find(Of ComboBox)(frm, combo.Item1)
                           ' "cbo03店舗_F" is 9 characters long, so Substring(3, 4) gives "03店舗",
                           ' which names the matching txt and lbl controls.
                           Dim stem As String = combo.Item1.Substring(3, combo.Item1.Length - 5), side As String = If(combo.Item1.EndsWith("_F"), "From", "To")
                           ' Keeps the bounds so that a change of size or place after the choice
                           ' is caught.
                           Dim bounds As Drawing.Rectangle = cbo.Bounds
                           If combo.Item5 Then Call_(cbo, "OnDropDown", EventArgs.Empty)
                           cbo.SelectedIndex = combo.Item2
                           ' Setting SelectedIndex does not raise SelectionChangeCommitted, so the
                           ' commit is raised by hand, as a user's choice would raise it.
                           Call_(cbo, "OnSelectionChangeCommitted", EventArgs.Empty)
                           If combo.Item5 Then Call_(cbo, "OnDropDownClosed", EventArgs.Empty)
                           Assert.Equal(bounds, cbo.Bounds)
                           Assert.Equal(combo.Item3, Find(Of TextBox)(frm, "txt" & stem & side).Text)
                           Assert.Equal(combo.Item4, Find(Of Label)(frm, "lbl" & stem & "Nm" & side).Text)
                       Next
                       ' The From combos still hold their own indices after the To combos were
                       ' set, so the two ends do not share a selection.
                       Assert.Equal({1, 0, 1}, {"cbo03店舗_F", "cbo09クラス_F", "cbo06部門_F"}.Select(Function(n) Find(Of ComboBox)(frm, n).SelectedIndex))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub F3ResetsTheScreen()
        ' With the range 1000 to 1999 the start search runs without asking.
        Reset(StoreScreen(1000, 1999))
        AddCustomer(1001, "青木 一郎")
        UI.Run(Sub()
                   Using dlg As New Dialogs()
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Find(Of TextBox)(frm, "txt18区分To").Text = "5"
                       Find(Of TextBox)(frm, "txt28ダミー1From").Text = "青木"
                       Find(Of TextBox)(frm, "txt12顧客To").Text = "1500"
                       ' F3 shows the start time as hours and minutes: 93045 gives 09:30.
                       SetGlobal("gintSTART_Time", 93045)
                       ' Press waits until the key's dialogs, if any, are answered.
                       Press(frm, 3, dlg)
                       Assert.Equal("09:30", Find(Of TextBox)(frm, "txt02時間From").Text)
                       ' F3 hides the result grid.
                       Assert.False(Find(Of DataGridView)(frm, "dgvBody").Visible)
                       Assert.Equal("", Find(Of TextBox)(frm, "txt28ダミー1From").Text)
                       ' The customer To box goes back to 1999, the end of the range in the
                       ' definition, not to the typed 1500.
                       Assert.Equal("1999", Find(Of TextBox)(frm, "txt12顧客To").Text)
                       ' The category To box goes back to its initial 99.
                       Assert.Equal("99", Find(Of TextBox)(frm, "txt18区分To").Text)
                       ' Only the keys that need no search result stay enabled.
                       Assert.Equal("F1 終了|F3 中止|F11 検索", EnabledKeys(frm))
                   End Using
               End Sub)
    End Sub

End Class
