Imports FrmKMF_Out

''' <summary>F8 ＣＳＶ of the search result, Shift+F1 担当者 and Shift+F5 設定.</summary>
Public Class CsvAndShiftKeyTests

    ''' <summary>
    ''' Two customers in the range 1000 to 1999 should give one header line plus one line per
    ''' customer, so three lines are read back as Shift_JIS, and the dialog handler answers the save
    ''' dialog with the temp file.
    ''' </summary>
    <Fact>
    Public Sub F8WritesTheResultWithTheGridHeadersInShiftJis()
        Reset(ScreenWithRange(1000, 1999))
        AddCustomer(1001, "青木 一郎", "アオキ イチロウ")
        AddCustomer(1002, "井上 花子", "イノウエ ハナコ")
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "kmf_test.csv")
        ' File.Delete does not throw when the file is absent, and deleting it first keeps a file
        ' left by an earlier run from passing the line count check.
        IO.File.Delete(file)
        UI.Run(Sub()
                   Using dlg As New Dialogs(Sub(f) Dialogs.SaveAs(f, file))
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Press(frm, 8, dlg)
                       Assert.Equal("ファイルを書き出しました。", Find(Of Label)(frm, "lblMsg").Text)
                   End Using
               End Sub)
        Dim lines() As String = IO.File.ReadAllLines(file, Text.Encoding.GetEncoding("Shift_JIS"))
        Assert.Equal(3, lines.Length)
        Assert.StartsWith("内部コード,顧客コード,顧客名,カナ,電話番号,", lines(0))
        ' StartsWith leaves the columns after the ones listed unchecked.
        Assert.StartsWith("1001,1001,青木 一郎,アオキ イチロウ,03-1234-5678,", lines(1))
        Assert.StartsWith("1002,1002,井上 花子,", lines(2))
    End Sub

    ''' <summary>
    ''' Cancelling the save dialog must show the cancel message and write no file.
    ''' </summary>
    <Fact>
    Public Sub ACancelledCsvChoiceWritesNothing()
        Reset(ScreenWithRange(1000, 1999))
        AddCustomer(1001, "青木 一郎")
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "kmf_cancel")
        ' The folder is recreated empty, so any file the form wrote into it would make
        ' Assert.Empty fail.
        If IO.Directory.Exists(folder) Then IO.Directory.Delete(folder, True)
        IO.Directory.CreateDirectory(folder)
        UI.Run(Sub()
                   Using dlg As New Dialogs(Sub(f) f.DialogResult = DialogResult.Cancel)
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       SetGlobal("gstrIniCSV_WRITE_PATH", folder)
                       Press(frm, 8, dlg)
                       Assert.Equal("ファイルの書出しを中止しました。", Find(Of Label)(frm, "lblMsg").Text)
                   End Using
               End Sub)
        Assert.Empty(IO.Directory.GetFiles(folder))
    End Sub

    ''' <summary>
    ''' Key 13 is the Shift row's first key (12 + 1, as the panel numbers it), that is Shift+F1; the
    ''' picker is answered with code 2, so the message line moves from operator 1 to operator 2.
    ''' </summary>
    <Fact>
    Public Sub ShiftF1ShowsAndPicksTheOperator()
        Reset()
        UI.Run(Sub()
                   Using dlg As New Dialogs(Sub(f) Pick(f, "2"))
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Assert.Equal("担当者：1 山田 太郎", Find(Of Label)(frm, "lblMsg").Text)
                       Press(frm, 13, dlg)
                       Assert.Equal("担当者：2 佐藤 次郎", Find(Of Label)(frm, "lblMsg").Text)
                   End Using
               End Sub)
    End Sub

    ''' <summary>
    ''' Key 17 is 12 + 5, Shift+F5. With the super password set to 1234, typing 1111 must give the
    ''' wrong password message, open no settings form and leave the main form enabled, while the
    ''' same key with 1234 opens one enabled settings form.
    ''' </summary>
    <Fact>
    Public Sub ShiftF5OpensTheSettingsWhichAWrongPasswordClosesAndTheRightOneEnables()
        Reset()
        Dim passwordAsked As Boolean, typed As String = "1111"
        UI.Run(Sub()
                   Using dlg As New Dialogs(Sub(f)
                                                ' One handler serves both presses and reads typed
                                                ' only when a dialog is shown, so changing typed
                                                ' before the second press changes that press's
                                                ' answer.
                                                passwordAsked = TypeOf f Is cls画面.frmPassWord
                                                ' Single() fails the test unless the dialog holds
                                                ' exactly one such text box and one such button.
                                                f.Controls.OfType(Of NnsTextBox.NnsTextBox).Single().Text = typed
                                                f.Controls.OfType(Of Button).Single().PerformClick()
                                            End Sub)
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       SetGlobal("gintIniSuperPassWord", 1234)
                       Press(frm, 17, dlg)
                       Assert.True(passwordAsked)
                       Assert.Equal("パスワードが違います。処理を終了します。", dlg.Messages.Last())
                       Assert.False(Application.OpenForms.OfType(Of FrmKMF_Out_設定).Any())
                       Assert.True(frm.Enabled)
                       typed = "1234"
                       Press(frm, 17, dlg)
                       Assert.True(Application.OpenForms.OfType(Of FrmKMF_Out_設定).Single().Enabled)
                   End Using
               End Sub)
    End Sub

End Class
