Option Explicit On

Imports FrmKMF_Out.ModKMF_Out_Main

Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

#Region "検索後の画面状態"
    '1:検索後　結果が要るキー（表示・即印字・ＰＤＦ・ＣＳＶ、検索モードの選択は fcGet_Exec が設定）を有効にする
    Private Sub subChangeState(ByVal intState As Integer)
        ' Only state 1 is handled; any other value leaves the function keys unchanged.
        Select Case intState
            Case 1
                Fkey(F印刷) = True
                Fkey(F即印刷) = True
                Fkey(FＰＤＦ) = True
                Fkey(FＣＳＶ) = True
                ' The four flags are set first, so this call sees them all enabled together.
                subFkey_Function()
        End Select
    End Sub
#End Region

#Region "選択（検索モード）"
    '選択行の顧客コード・名称を呼出し元へ渡して閉じる
    Private Sub subOutData_Set()
        ' This needs a current row; with none, CurrentRow is Nothing and reading its cells throws.
        ' The code and name stay in fields after Close for the caller to read.
        mlngOutCD = CLng(dgvBody.CurrentRow.Cells("CCD").Value)
        mstrOutNM = dgvBody.CurrentRow.Cells("NM").Value.ToString
        Me.Close()
    End Sub
#End Region

#Region "Homeキー・ラベルクリック　マスタ検索"
    '項目のマスタを gFrmMs_Get で検索し、選ばれたコード・名称をアクティブなボックスの LostFocus に渡す
    Private Sub subHome_Key_Down(ByVal Index As Integer)
        Dim strTable As String
        ' Every master is keyed by "CD" except the customer master, which switches to "CCD" below.
        Dim strCdColumn As String = "CD"
        ' Captured before the search dialog opens, so focus can be returned to the same box
        ' afterwards.
        Dim conActive As Control = Me.ActiveControl

        Select Case Index
            Case C_店舗, C_移動先店舗 : strTable = "TENPO"
            Case C_大分類 : strTable = "DBNRI"
            Case C_分類 : strTable = "BUNRI"
            Case C_部門 : strTable = "BUMON"
            Case C_仕入 : strTable = "SIIRE"
            Case C_メーカー : strTable = "MAKER"
            Case C_クラス : strTable = "CLASS"
            Case C_商品 : strTable = "SYOHN"
            Case C_担当 : strTable = "TANTO"
            Case C_顧客 : strTable = "KMF" : strCdColumn = "CCD"
            Case C_レジ番号 : strTable = "REGMF"
            ' Items with no master do nothing.
            Case Else : Exit Sub
        End Select

        If gFrmMs_Get.pfcMaster_Get(strTable, strCdColumn, gintIni会社) Then
            mstrCd = gFrmMs_Get.mstrCd
            mstrNm = gFrmMs_Get.mstrNm
            ' Focusing the box and then moving to the next control makes the box lose focus, so
            ' its LostFocus check runs with mstrCd, mstrNm and mintHomeFlag already set.
            mintHomeFlag = 1
            conActive.Focus()
            Me.SelectNextControl(conActive, True, True, True, True)
        Else
            ' On cancel the cursor only returns to the box and does not move on.
            conActive.Focus()
        End If
    End Sub

    Private Sub lbl03店舗_Click(sender As Object, e As EventArgs) Handles lbl03店舗.Click, lbl03店舗から.Click,
            lbl04大分類.Click, lbl04大分類から.Click, lbl05分類.Click, lbl05分類から.Click, lbl06部門.Click, lbl06部門から.Click,
            lbl07仕入.Click, lbl07仕入から.Click, lbl08メーカー.Click, lbl08メーカーから.Click, lbl09クラス.Click, lbl09クラスから.Click,
            lbl10商品.Click, lbl10商品から.Click, lbl11担当.Click, lbl11担当から.Click
        'ラベル名の番号が項目、…から は To ボックス
        Dim lblClick As Label = CType(sender, Label)
        ' Characters 4–5 of the label name give the item number, e.g. "lbl05分類から" gives "05",
        ' which becomes 5.
        intTag = CInt(Mid(lblClick.Name, 4, 2))
        ' A "から" label selects the To box 30 places after the From box, e.g. item 5 selects
        ' cntTextBox(35). ActiveControl is set before the search so that it is the box captured
        ' there.
        Me.ActiveControl = cntTextBox(intTag + If(lblClick.Name.EndsWith("から"), 30, 0))
        subHome_Key_Down(intTag)
    End Sub
#End Region

#Region "前に戻るキー"
    'フォームの KeyDown（KeyPreview）が先にカーソルを戻し、このボックスの LostFocus チェックが走る。
    'チェックがカーソルをこのボックスに留めた時は、チェックを飛ばしてもう一度戻る。
    Private Sub txtFrom_KeyDown(sender As Object, e As KeyEventArgs) Handles txt01日付From.KeyDown, txt02時間From.KeyDown,
            txt03店舗From.KeyDown, txt04大分類From.KeyDown, txt05分類From.KeyDown, txt06部門From.KeyDown, txt07仕入From.KeyDown,
            txt08メーカーFrom.KeyDown, txt09クラスFrom.KeyDown, txt10商品From.KeyDown, txt11担当From.KeyDown, txt12顧客From.KeyDown,
            txt13客層From.KeyDown, txt14酒級From.KeyDown, txt15レジ番号From.KeyDown, txt16棚番号From.KeyDown, txt17端末番号From.KeyDown,
            txt18区分From.KeyDown, txt19振替区分From.KeyDown, txt20伝票番号From.KeyDown, txt21特売From.KeyDown, txt22委託From.KeyDown,
            txt23移動先店舗From.KeyDown, txt24年月From.KeyDown, txt24年月To.KeyDown, txt25伝票日付From.KeyDown, txt26入荷日付From.KeyDown,
            txt27発注日付From.KeyDown, txt28ダミー1From.KeyDown, txt29ダミー2From.KeyDown, txt30ダミー3From.KeyDown
        ' This handler acts only if the form's KeyDown left the cursor in this box.
        If e.KeyCode = Keys.Up AndAlso Me.ActiveControl Is sender Then
            ' This flag skips the LostFocus check that the next move would trigger.
            mblnChk_Cancel = True
            ' This moves backwards through tab-stop controls, including nested ones, and wraps
            ' around.
            Me.SelectNextControl(CType(sender, Control), False, True, True, True)
        End If
    End Sub
#End Region

#Region "担当者（Shift+F1）"
    '担当者を表示する。blnSelect が True なら担当者マスタから選び直す。
    Private Sub subTANTO_Get(ByVal blnSelect As Boolean)
        ' Because of short-circuiting, the dialog opens only when blnSelect is True. A cancelled
        ' pick keeps the current staff code.
        If blnSelect AndAlso gFrmMs_Get.pfcMaster_Get("TANTO", "CD", gintIni会社) Then
            glngIni担当者 = CLng(gFrmMs_Get.mstrCd)
        End If
        ' Find searches by gdtbTanto's primary key. An unknown code gives Nothing, and only the
        ' code is shown with a blank name.
        Dim drwTanto As DataRow = gdtbTanto.Rows.Find(glngIni担当者)
        CntFP.mcntFPstrMsg = "担当者：" & glngIni担当者 & " " & If(drwTanto Is Nothing, "", drwTanto.Item("NM").ToString)
        CntFP.cntsubFP_Disp(5)
    End Sub
#End Region

#Region "ＣＳＶ書出し"
    '検索結果を一覧の見出し・列順で Shift_JIS のＣＳＶに書き出す
    Private Sub subＣＳＶ書出処理()
        Dim intMsg As Integer
        ' Full-width spaces are removed from the title before it is used in the dialog title and
        ' file name.
        gobjCommDB.mstrCSV_Write_Title = "" & Replace(gHeaderTitle, "　", "") & "ＣＳＶ書出し"
        gobjCommDB.mstrCSV_Write_Path = "" & gstrIniCSV_WRITE_PATH & ""
        gobjCommDB.mstrCSV_Write_Name = "" & Replace(gHeaderTitle, "　", "") & "_" & gstrPGMID & ".CSV"
        gobjCommDB.mstrCSV_Write_Filter = "CSVファイル(*.csv)|*.CSV"
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".CSV"
        gobjCommDB.pfcCSV_Write_Main()
        ' Only status 0 writes a file. The other statuses only choose a message.
        Select Case gobjCommDB.mintCSV_Write_Status
            Case 0 '確定
                ' False makes the writer overwrite an existing file rather than append to it.
                Using swCSV As New System.IO.StreamWriter(gobjCommDB.mstrCSV_Write_File_Name, False, Shift_JIS)
                    Dim strLine As New List(Of String)
                    ' The header comes from every grid column, hidden or not, so the CSV follows
                    ' the grid's column order.
                    For Each dgcColumn As DataGridViewColumn In dgvBody.Columns
                        strLine.Add(fncCSV項目(dgcColumn.HeaderText))
                    Next
                    swCSV.WriteLine(String.Join(",", strLine))
                    ' Data rows are read from gDBTable in table order. Each column's
                    ' DataPropertyName must name a field of that table, or the lookup throws.
                    For Each drwRow As DataRow In gDBTable.Rows
                        strLine.Clear()
                        For Each dgcColumn As DataGridViewColumn In dgvBody.Columns
                            strLine.Add(fncCSV項目(drwRow(dgcColumn.DataPropertyName).ToString))
                        Next
                        swCSV.WriteLine(String.Join(",", strLine))
                    Next
                End Using
                intMsg = 29
            Case 1 'キャンセル
                intMsg = 21
            Case 2 '再試行
                intMsg = 23
            Case Else
                intMsg = 20
        End Select
        ' If the message lookup fails, the previous panel message is shown again unchanged.
        If gobjCommDB.FncGET_MSG(intMsg, intMsg) Then
            CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
        End If
        CntFP.cntsubFP_Disp(5)
    End Sub

    'カンマ・引用符・改行を含む項目は引用符で囲む
    Private Function fncCSV項目(ByVal strValue As String) As String
        ' Plain values are returned as they are.
        If strValue.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return strValue
        ' Inner quotes are doubled before wrapping, e.g. a"b becomes "a""b".
        Return """" & strValue.Replace("""", """""") & """"
    End Function
#End Region

End Class
