Imports FrmKMF_Out

''' <summary>F5 表示, F6 即印字 and F7 ＰＤＦ of the searched customers.</summary>
Public Class ReportTests

    Private Shared Sub Customers()
        ' A range means the start search runs without asking and fills the grid before any report
        ' key is pressed.
        Reset(ScreenWithRange(1000, 1999))
        AddCustomer(1001, "青木 一郎", "アオキ イチロウ")
        AddCustomer(1002, "井上 花子", "イノウエ ハナコ")
    End Sub

    ''' <summary>The text of a PDF file, as pdftotext reads it.</summary>
    Private Shared Function PdfText(file As String) As String
        ' With the argument "-", pdftotext writes to standard output. The -layout option keeps a
        ' row's code, name and kana on one line, which the regex checks rely on.
        Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & file & """ -") With {
                                         .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8})
        Dim output As String = p.StandardOutput.ReadToEnd()
        ' The output is read to the end before waiting, so the child process never blocks on a
        ' full pipe.
        p.WaitForExit()
        Return output
    End Function

    Private Shared Sub AssertCustomerList(text As String)
        Assert.Contains("顧客マスタ一覧", text)
        ' The range printed in the heading comes from the screen definition.
        Assert.Contains("顧客コード：1000 ～ 1999", text)
        Assert.Matches("1001\s+青木 一郎\s+アオキ イチロウ", text)
        Assert.Matches("1002\s+井上 花子", text)
        Assert.Contains("- 1 -", text)
    End Sub

    <Fact>
    Public Sub F5PreviewsTheCustomerList()
        Customers()
        Dim pages As Integer = -1
        UI.Run(Sub()
                   Using dlg As New Dialogs(Sub(f)
                                                ' Records the preview's page count. Closing the
                                                ' preview then lets Press's wait end.
                                                pages = f.Controls.OfType(Of GrapeCity.ActiveReports.Viewer.Win.Viewer).Single().Document.Pages.Count
                                                f.Close()
                                            End Sub)
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Press(frm, 5, dlg)
                   End Using
               End Sub)
        ' Still -1 if the preview never opened.
        Assert.Equal(1, pages)
    End Sub

    <Fact>
    Public Sub F6PrintsOnTheSettingsPrinter()
        Customers()
        ' Files already in the folder are listed, so only a new file counts as the job.
        Dim folder As String = "/tmp/cups-pdf"
        Dim before As String() = If(IO.Directory.Exists(folder), IO.Directory.GetFiles(folder), {})
        UI.Run(Sub()
                   Using dlg As New Dialogs()
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Press(frm, 6, dlg)
                   End Using
               End Sub)
        Dim job As String = Nothing
        ' Polls for up to 100 × 200 ms = 20 s. The file may appear before it is complete, so it
        ' counts only once the last customer's name can be read.
        For i As Integer = 1 To 100
            job = IO.Directory.GetFiles(folder).Except(before).FirstOrDefault()
            If job IsNot Nothing AndAlso PdfText(job).Contains("井上 花子") Then Exit For
            Threading.Thread.Sleep(200)
        Next
        'the printer's PDF keeps the names; its digits do not all come back as text
        Dim text As String = PdfText(job)
        Assert.Contains("顧客マスタ一覧", text)
        Assert.Contains("青木 一郎", text)
        Assert.Contains("井上 花子", text)
    End Sub

    <Fact>
    Public Sub F7WritesThePdfChosenAndACancelWritesNothing()
        Customers()
        ' The old file is deleted first, so only this run's F7 can make the file exist.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "kmf_test.pdf")
        IO.File.Delete(file)
        UI.Run(Sub()
                   ' SaveAs types the path into the save dialog and presses Save.
                   Using dlg As New Dialogs(Sub(f) Dialogs.SaveAs(f, file))
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Press(frm, 7, dlg)
                       Assert.Equal("ファイルを書き出しました。", Find(Of Label)(frm, "lblMsg").Text)
                   End Using
               End Sub)
        AssertCustomerList(PdfText(file))
        IO.File.Delete(file)
        UI.Run(Sub()
                   ' The save dialog is cancelled, so no path is given.
                   Using dlg As New Dialogs(Sub(f) f.DialogResult = DialogResult.Cancel)
                       Dim frm As mFrmKMF_Out = Screen.Start(dlg)
                       Press(frm, 7, dlg)
                       Assert.Equal("ファイルの書出しを中止しました。", Find(Of Label)(frm, "lblMsg").Text)
                   End Using
               End Sub)
        ' A cancel leaves no file behind.
        Assert.False(IO.File.Exists(file))
    End Sub

End Class
