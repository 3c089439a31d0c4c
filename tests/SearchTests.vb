Imports FrmKMF_Out

''' <summary>The search at the start, F11 検索, the state after a search, F12 選択 and F1 終了.</summary>
Public Class SearchTests

    ''' <summary>
    ''' Code 2001 lies outside a 1000 to 1999 range, and 青 appears in two of the names.
    ''' </summary>
    Private Shared Sub Customers()
        AddCustomer(1001, "青木 一郎", "アオキ イチロウ")
        AddCustomer(1002, "井上 花子", "イノウエ ハナコ")
        AddCustomer(2001, "上田 青葉", "ウエダ アオバ")
    End Sub

    <Fact>
    Public Sub StartSearchRunsForARangeAndAsksForOneOnTheFullRange()
        ' A narrowed range makes the start search run at once, with no message.
        Reset(ScreenWithRange(1000, 1999))
        Customers()
        UI.Run(Sub()
                   Using dlg As New Dialogs()
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Assert.Empty(dlg.Messages)
                       ' Code 2001 is outside the range and is left out.
                       Assert.Equal({1001L, 1002L}, GridCodes(frm))
                   End Using
               End Sub)
        ' Without a definition argument, the shipped full range is used, so the start search asks
        ' for a range instead of searching.
        Reset()
        UI.Run(Sub()
                   Using dlg As New Dialogs()
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Assert.Equal({"全顧客検索です。範囲指定を行ってください。"}, dlg.Messages)
                       Assert.False(Find(Of DataGridView)(frm, "dgvBody").Visible)
                       ' After the question, the cursor waits in the customer From box.
                       Assert.Same(Find(Of Control)(frm, "txt12顧客From"), frm.ActiveControl)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub F11SearchesAndFillsTheGridWithTheDefinedHeaders()
        Reset()
        Customers()
        UI.Run(Sub()
                   Using dlg As New Dialogs()
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       ' 青 appears in 青木 一郎 and in 上田 青葉, but not in 井上 花子.
                       Find(Of TextBox)(frm, "txt28ダミー1From").Text = "青"
                       Press(frm, 11, dlg)
                       Assert.Equal({1001L, 2001L}, GridCodes(frm))
                       Dim grid As DataGridView = Find(Of DataGridView)(frm, "dgvBody")
                       Assert.Equal("顧客コード", grid.Columns("CCD").HeaderText)
                       Assert.Equal("顧客名", grid.Columns("NM").HeaderText)
                       ' The name column takes 20 percent of the width left after the row headers.
                       ' For example, a width of 620 with a 20-wide header gives 600 / 100 × 20 =
                       ' 120.
                       Assert.Equal(CInt((grid.Width - grid.RowHeadersWidth) / 100 * 20), grid.Columns("NM").Width)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub F11WithoutAHitSaysSo()
        Reset()
        Customers()
        UI.Run(Sub()
                   Using dlg As New Dialogs()
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Find(Of TextBox)(frm, "txt28ダミー1From").Text = "該当なし"
                       Press(frm, 11, dlg)
                       ' Last is used because the full-range question at the start is recorded
                       ' first.
                       Assert.Equal("該当するデータがありません。", dlg.Messages.Last())
                       Assert.False(Find(Of DataGridView)(frm, "dgvBody").Visible)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ALargeResultAsksAndNoResetsTheScreen()
        Reset()
        ' MariaDB's seq_1_to_1000 sequence table gives 1000 customers with codes 1 to 1000.
        Exec("INSERT INTO KMF (KAISYA, CCD, CD, NM, KANA) SELECT 1, seq, seq, CONCAT('顧客', seq), 'コキャク' FROM seq_1_to_1000")
        UI.Run(Sub()
                   ' No declines to show the large result.
                   Using dlg As New Dialogs() With {.MsgAnswer = DialogResult.No}
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Press(frm, 11, dlg)
                       ' The count is padded to seven digits: 1000 gives 0001000.
                       Assert.Equal("検索結果の件数が多くなっています。" & vbCrLf & "該当件数：0001000件" & vbCrLf &
                                    "表示に時間がかかる場合があります。" & vbCrLf & "表示しますか？", dlg.Messages.Last())
                       Assert.False(Find(Of DataGridView)(frm, "dgvBody").Visible)
                       ' After a No, the screen is in its state before any search, with the result
                       ' keys off.
                       Assert.Equal("F1 終了|F3 中止|F11 検索", EnabledKeys(frm))
                       ' Dialogs turns OK into Yes when the box has Yes and No buttons.
                       dlg.MsgAnswer = DialogResult.OK
                       Press(frm, 11, dlg)
                       ' All 1000 rows are shown after the answer.
                       Assert.Equal(1000, GridCodes(frm).Length)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub AfterASearchTheKeysThatNeedAResultComeOn()
        Reset(ScreenWithRange(1000, 1999))
        Customers()
        UI.Run(Sub()
                   Using dlg As New Dialogs()
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       ' After a start search with hits, F5 to F8 are enabled as well; F12 is not
                       ' among them here.
                       Assert.Equal("F1 終了|F3 中止|F5 表示|F6 即印字|F7 ＰＤＦ|F8 ＣＳＶ|F11 検索", EnabledKeys(frm))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub TheSearchScreenCallReturnsTheSelectedCustomer()
        Reset(ScreenWithRange(1000, 1999))
        Customers()
        ' Builds the screen as another program would call it, with its own connection object
        ' opened first.
        Dim cdb As New clsCommDB.mclsCommDB
        Dim frm As mFrmKMF_Out = Nothing
        UI.Run(Sub()
                   cdb.pfc共通開始(Nothing)
                   cdb.pfcDBOpen()
                   frm = New mFrmKMF_Out
                   frm.CommDB = cdb
                   frm.mintInMode = 0
                   frm.mintInKaisya = 1
                   frm.mintInTenpo = 0
                   ' Items 2 to 55 are all marked as enabled.
                   For i As Integer = 2 To 55
                       frm.mblnIn有効(i) = True
                   Next
                   frm.mintInMaster = 22
                   ' A Forms timer runs on this thread, so its ticks fire inside ShowDialog's
                   ' message loop.
                   Using dlg As New Dialogs(), pick As New Timer With {.Interval = 100}
                       AddHandler pick.Tick,
                           Sub()
                               ' Waits for rows, and for any modal dialog other than the screen
                               ' itself to close.
                               If GridCodes(frm).Length = 0 OrElse ModalOpen() AndAlso Not frm.Modal Then Exit Sub
                               ' Stopped first so the pick runs only once.
                               pick.Stop()
                               Assert.Contains("F12 選択", EnabledKeys(frm))
                               Dim grid As DataGridView = Find(Of DataGridView)(frm, "dgvBody")
                               ' Row 1, the second row of the result, holds 1002.
                               grid.CurrentCell = grid.Rows(1).Cells(0)
                               Find(Of cntFkeyPanel86.cntFkeyPanel86)(frm, "CntFP").cntFkey_Down_Chk(12)
                           End Sub
                       pick.Start()
                       ' Returns when F12 closes the screen.
                       frm.ShowDialog()
                   End Using
               End Sub)
        Assert.True(frm.mblnOutFlag)
        Assert.Equal(1002L, frm.mlngOutCD)
        Assert.Equal("井上 花子", frm.mstrOutNM)
        ' The caller's connection is still open after the screen closes.
        Assert.Equal(ConnectionState.Open, cdb.mcnnMate.State)
        ' The test opened this connection, so the test closes it.
        cdb.mcnnMate.Close()
    End Sub

    <Fact>
    Public Sub F1ClosesTheScreenAndTheConnectionItOpened()
        Reset()
        UI.Run(Sub()
                   Using dlg As New Dialogs()
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       ' The program's global connection object is read before F1, while the
                       ' screen still exists.
                       Dim cnn As MySqlConnector.MySqlConnection = CType(GetGlobal("gobjCommDB"), clsCommDB.mclsCommDB).mcnnMate
                       Press(frm, 1, dlg)
                       Assert.True(frm.IsDisposed)
                       ' F1 closes the connection that the start opened.
                       Assert.Equal(ConnectionState.Closed, cnn.State)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchRules()
        Reset()
        Customers()
        ' The apostrophe checks that a quote in the name is matched as text.
        AddCustomer(1003, "O'Hara 三郎", "オハラ サブロウ")
        ' The program runs for company 1, as set in Reset, so this row must never appear.
        AddCustomer(1004, "青木 他社", "アオキ タシャ", kaisya:=2)
        UI.Run(Sub()
                   Using dlg As New Dialogs()
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       ' Sets every search field, chooses starts-with or contains, and presses
                       ' F11. It returns no codes when the grid stays hidden.
                       Dim search = Function(from As String, [to] As String, name As String, startsWith As Boolean, kana As String) As Long()
                                        Find(Of TextBox)(frm, "txt12顧客From").Text = from
                                        Find(Of TextBox)(frm, "txt12顧客To").Text = [to]
                                        Find(Of TextBox)(frm, "txt28ダミー1From").Text = name
                                        Find(Of RadioButton)(frm, If(startsWith, "rbn1_1", "rbn2_1")).Checked = True
                                        Find(Of TextBox)(frm, "txt29ダミー2From").Text = kana
                                        Press(frm, 11, dlg)
                                        Return If(Find(Of DataGridView)(frm, "dgvBody").Visible, GridCodes(frm), {})
                                    End Function
                       Assert.Equal({1001L, 1002L}, search("1001", "1002", "", False, ""))
                       Assert.Equal({1002L}, search("1002", "1002", "", False, ""))
                       ' Over the full range, 1004 is still missing because it belongs to company
                       ' 2.
                       Assert.Equal({1001L, 1002L, 1003L, 2001L}, search("0", "9999999999999", "", False, ""))
                       ' Only 上田 青葉 starts with 上. With contains, 井上 花子 also matches, as the next
                       ' line shows.
                       Assert.Equal({2001L}, search("0", "9999999999999", "上", True, ""))
                       Assert.Equal({1002L, 2001L}, search("0", "9999999999999", "上", False, ""))
                       ' The quoted name finds its own row and nothing else.
                       Assert.Equal({1003L}, search("0", "9999999999999", "O'Hara", True, ""))
                       ' Only 1001 comes back, though 1004 has the same kana, because 1004 is in
                       ' company 2.
                       Assert.Equal({1001L}, search("0", "9999999999999", "", False, "アオキ"))
                   End Using
               End Sub)
    End Sub

End Class
