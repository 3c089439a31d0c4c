Imports FrmKMF_Out

''' <summary>The program starts as Sub Main starts it and shows its screen.</summary>
Public Class StartTests

    <Fact>
    Public Sub SubMainOpensTheScreenWithItsDefinitionAndKeys()
        Reset()
        Dim title As String = Nothing, keys As String = Nothing, items As String = Nothing
        UI.Run(Sub()
                   ' The timer ticks inside Main's message loop, since RunMain blocks this thread.
                   Using dlg As New Dialogs(), check As New Timer With {.Interval = 100}
                       AddHandler check.Tick,
                           Sub()
                               Dim frm As mFrmKMF_Out = Application.OpenForms.OfType(Of mFrmKMF_Out).FirstOrDefault()
                               ' Waits for the screen, the start question answered, no open modal,
                               ' and 500 ms of quiet.
                               If frm Is Nothing OrElse dlg.Messages.Count = 0 OrElse ModalOpen() OrElse dlg.Quiet < 500 Then Exit Sub
                               check.Stop()
                               title = Find(Of Label)(frm, "lblTITLE").Text
                               keys = EnabledKeys(frm)
                               ' Only visible labels are joined. The store item is hidden in the
                               ' shipped definition, so it drops out.
                               items = String.Join("|", From n In {"lbl12顧客", "lbl28ダミー1", "lbl29ダミー2", "lbl03店舗"} Let l = Find(Of Label)(frm, n) Where l.Visible Select l.Text)
                               ' F1 closes the screen, which lets Main return.
                               Find(Of cntFkeyPanel86.cntFkeyPanel86)(frm, "CntFP").cntFkey_Down_Chk(1)
                           End Sub
                       check.Start()
                       RunMain()
                       Assert.Equal({"全顧客検索です。範囲指定を行ってください。"}, dlg.Messages)
                   End Using
               End Sub)
        Assert.Equal("顧客マスタ出力処理(Ver 1.0.0.0)", title)
        Assert.Equal("F1 終了|F3 中止|F11 検索", keys)
        Assert.Equal("顧客コード|顧客名|カナ", items)
    End Sub

    <Fact>
    Public Sub ADatabaseThatDoesNotOpenEndsTheStart()
        Reset()
        Dim ini As String = IO.Path.Combine(OutDir, "INI", "CommDB.xml")
        ' Points the settings at a database name that is not there.
        IO.File.WriteAllText(ini, IO.File.ReadAllText(ini).Replace("<XmlDBName>kmf_test<", "<XmlDBName>kmf_none<"))
        Dim leftOpen As Boolean
        UI.Run(Sub()
                   ' A 3 s guard: if the screen is still open by then, it is recorded and closed,
                   ' so Main can return.
                   Using dlg As New Dialogs(), check As New Timer With {.Interval = 3000}
                       AddHandler check.Tick, Sub()
                                                  check.Stop()
                                                  leftOpen = True
                                                  Application.OpenForms.OfType(Of mFrmKMF_Out).Single().Close()
                                              End Sub
                       check.Start()
                       RunMain()
                       Assert.Equal({"データベースに接続できませんでした。強制終了いたします。"}, dlg.Messages)
                   End Using
               End Sub)
        ' Main ended on its own, without the guard closing the screen.
        Assert.False(leftOpen)
    End Sub

End Class
