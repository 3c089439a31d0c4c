''' <summary>
''' Sets up a function-key panel offering F1 to exit, F3 to cancel and F12 to run when the form
''' first appears, then puts the form behind a password check. Key presses F1 to F12 are passed to
''' CntFP as function numbers 1 to 12.
''' </summary>
Public Class FrmKMF_Out_設定
    ''' <summary>
    ''' Copy of which function keys 1 to 24 are enabled, taken from the panel after setup; slot 0 is
    ''' not filled.
    ''' </summary>
    Private Fkey(24) As Boolean
    ''' <summary>
    ''' Each constant is both the function-key number and the slot in CntFP's arrays, so F1 is slot
    ''' 1 and F12 is slot 12.
    ''' </summary>
    Private Const F終了 As Integer = 1
    Private Const F中止 As Integer = 3
    Private Const F実行 As Integer = 12

    Private Sub FrmKMF_Out_設定_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'Fkeyの初期化とFkeyパネル表示
        CntFP.mcntFP_Init()

        CntFP.mcntFPintF_FUNC(0) = True

        CntFP.mcntFPintF_FUNC(F終了) = True
        CntFP.mcntFPstrL_NAME(F終了) = "F1"
        CntFP.mcntFPstrB_NAME(F終了) = "終了"
        CntFP.mcntFPcolBColor(F終了) = Color.LightCoral
        CntFP.mcntFPcolFColor(F終了) = Color.Black

        CntFP.mcntFPintF_FUNC(F中止) = True
        CntFP.mcntFPstrL_NAME(F中止) = "F3"
        CntFP.mcntFPstrB_NAME(F中止) = "中止"
        CntFP.mcntFPcolBColor(F中止) = Color.LightPink
        CntFP.mcntFPcolFColor(F中止) = Color.Red

        CntFP.mcntFPintF_FUNC(F実行) = True
        CntFP.mcntFPstrL_NAME(F実行) = "F12"
        CntFP.mcntFPstrB_NAME(F実行) = "実行"
        CntFP.mcntFPcolBColor(F実行) = Color.WhiteSmoke
        CntFP.mcntFPcolFColor(F実行) = Color.DarkGreen

        For i As Integer = 1 To 24
            Fkey(i) = CntFP.mcntFPintF_FUNC(i)
        Next
        CntFP.cntsubFP_Disp(1)
        Call sub処理開始()
    End Sub
    Private Sub FrmKMF_Out_設定_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keys.F1 is 112 and Keys.F12 is 123, so subtracting 111 gives 1 to 12, the same numbering
        ' as the slot constants.
        If (e.KeyCode >= System.Windows.Forms.Keys.F1) And (e.KeyCode <= System.Windows.Forms.Keys.F12) Then
            CntFP.cntFkey_Down_Chk(e.KeyCode - 111)            'KeyDownイベントの引数eのKeyCodeプロパティからファンクション番号を求めてます。
        End If
    End Sub

    Private Sub sub処理開始()

        ' The password dialog opens after the key panel is drawn. The form, disabled in the
        ' designer, is enabled for use; a mismatch with the supervisor password closes it.
        gobjPassWord.ShowDialog()
        Me.Enabled = True
        If gobjPassWord.mintPassWord <> gintIniSuperPassWord Then
            MsgBox("パスワードが違います。処理を終了します。")
            Me.Close()
        End If

    End Sub

End Class
