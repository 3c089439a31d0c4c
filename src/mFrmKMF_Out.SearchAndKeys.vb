' Builds a search query from the selected master and the selection fields, runs it, and binds the
' resulting table to the dgvBody grid, with warnings for empty or very large results. sub検索処理
' drives the search and relies on fcGet_Exec returning True only when at least one row is bound.
' The key handlers move focus around the form: function keys go to CntFP, and Page Up/Down jump
' relative to mTxtBox. Releasing Shift refreshes the function-key display.
Option Explicit On

Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

#Region "定数                                                                                                              "

    Private Const C_振替区分 = 19

#End Region

#Region "コントロール"

#End Region

#Region "メンバー変数                                                                                            "
    ' 入力パラメーター            
    '入力モード(0:新規,1:修正,2:参照,3:削除)
#End Region

#Region "ローカル定数                                                                                            "
#End Region


#Region "関数　データ検索処理"
    Private Sub sub検索処理()

        ' The form's flag is copied into the shared flag before the SQL is built, so the query
        ' builders see this form's setting.
        gbln有効 = mblnIn有効

        ' Both strings are cleared so text from an earlier search cannot leak into this query.
        mstrSQL = ""
        mstrSQL_Where = ""
        Call subNewSQL_Set(mintInMaster)

        ' 選択部分作成処理
        Call subEdit_Selection()

        ' The final statement is the main part, one space, then the where clause and the order
        ' clause in that order.
        mstrSQL = mstrSQL_Main & Space(1) & mstrSQL_Where & mstrSQL_Order


        '単価レジM表示データの取得
        If fcGet_Exec() = True Then
            ' Row 0 always exists here because fcGet_Exec returns False when the table is empty.
            Call subChangeState(1)
            dgvBody.Select()
            dgvBody.Rows(0).Cells(0).Selected = True
        End If


    End Sub
    Private Function fcGet_Exec() As Boolean
        Dim intRowCount As Integer
        Dim blnRowDataread確認 As Boolean
        Dim intRowCount_Disp As Integer = 0
        fcGet_Exec = False
        blnRowDataread確認 = False

        ' If the query fails, the grid and keys are left untouched and the function returns False.
        If gobjKmf.fncSQL_DataTable_EXEC(mstrSQL) = True Then
            gDBTable = gobjKmf.mDBTable


            ' The grid stays hidden while it is reconfigured and rebound, and is shown again only
            ' on success.
            dgvBody.Visible = False
            ' 新規の場合は中止を無効にする
            If mintInMode = 0 Then
                Fkey(F選択) = True
            End If
            intRowCount_Disp = gDBTable.Rows.Count

            ' With no rows, the select key is disabled and focus returns to the first criterion:
            ' the store field when mintInTenpo is 0, otherwise the department field.
            If gDBTable.Rows.Count = 0 Then
                Fkey(F選択) = False
                If gobjCommDB.FncGET_MSG(15, 15) = True Then
                    MsgBox(gobjCommDB.mstrMsg_1)
                End If
                If mintInTenpo = 0 Then
                    Call txt03店舗From.Focus()
                Else
                    Call txt06部門From.Focus()
                End If

                Exit Function
            Else
                ' For 1000 or more rows, the warning is assembled from three message lookups, and
                ' the count is padded to seven digits (1234 becomes "0001234"). If any lookup
                ' fails, no prompt appears and the rows are displayed anyway. Answering No resets
                ' the screen and returns False.
                If gDBTable.Rows.Count >= 1000 Then
                    If gobjCommDB.FncGET_MSG(18, 19) = True Then
                        Dim msgOut_1 As String
                        Dim msgbuf1 As String
                        Dim msgbuf2 As String


                        msgbuf1 = gobjCommDB.mstrMsg_1
                        msgbuf2 = gobjCommDB.mstrMsg_2

                        If gobjCommDB.FncGET_MSG(45, 46) = True Then
                            Dim msgbuf3 As String
                            Dim msgbuf4 As String
                            msgbuf3 = gobjCommDB.mstrMsg_1
                            msgbuf4 = gobjCommDB.mstrMsg_2

                            If gobjCommDB.FncGET_MSG(47, 0) = True Then
                                Dim msgbuf5 As String
                                msgbuf5 = gobjCommDB.mstrMsg_1

                                msgOut_1 = msgbuf1 & vbNewLine &
                                           msgbuf3 & Format(gDBTable.Rows.Count, "0000000") & msgbuf4 &
                                           vbNewLine &
                                           msgbuf2 & vbNewLine &
                                           msgbuf5


                                If vbNo = MsgBox(msgOut_1, MsgBoxStyle.YesNo, "警告") Then
                                    Call sub画面初期化()
                                    Exit Function
                                End If
                            End If
                        End If

                    End If

                End If
            End If
            ' This is how many rows fit on screen. For example, height 420, header 20 and row
            ' height 20 give 20. The division is converted back to Integer by rounding.
            intRowCount = ((dgvBody.Height - dgvBody.ColumnHeadersHeight) / dgvBody.RowTemplate.Height)

            If intRowCount < intRowCount_Disp Then
                blnRowDataread確認 = True
            Else
                blnRowDataread確認 = False
            End If
            ' Column setup runs only while mblnDataGridSet is False, and it is told whether the
            ' result exceeds the visible rows.
            If mblnDataGridSet = False Then
                Call subデータグリッド編集(blnRowDataread確認)
            End If
            dgvBody.DataSource = gDBTable
            dgvBody.Visible = True
            dgvBody.Focus()


            fcGet_Exec = True

        Else
            fcGet_Exec = False
        End If
    End Function


#End Region

#Region "イベント　キー制御　KeyDown"
    Private Sub mFrmKMF_Out_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Index As Integer

        If e.KeyCode = Keys.ShiftKey Then Exit Sub

        'Cntrol_nameから画面項目インデックス番号をセット
        If e.KeyCode >= Keys.F1 And e.KeyCode <= Keys.F24 Then

            ' Keys.F1 to Keys.F24 are 112 to 135, so subtracting 111 gives the function key number 1
            ' to 24 (F12 = 123 gives 12).
            Call CntFP.cntFkey_Down_Chk(e.KeyCode - 111)

        ElseIf e.KeyCode = Keys.Home Then
            ' The active control's Tag must hold a numeric index into gudt項目Data. Home is acted on
            ' only when that item's mintHome is positive.
            Index = CInt(Me.ActiveControl.Tag)
            If gudt項目Data(Index).mintHome > 0 Then
                Call subHome_Key_Down(Index)
                Exit Sub
            End If
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Up Then
            ' Moving up out of mTxtBox sets mblnChk_Cancel before focus moves backward.
            If Me.ActiveControl Is mTxtBox Then
                mblnChk_Cancel = True
            End If
            Call Me.SelectNextControl(Me.ActiveControl, False, True, True, True)

        ElseIf e.KeyCode = System.Windows.Forms.Keys.Down Then

            Call Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        ElseIf e.KeyCode = System.Windows.Forms.Keys.Prior Then
            ' Page Up goes to mTxtBox, or to the control after it when mTxtBox is disabled. Page
            ' Down selects the control before mTxtBox, wrapping around.
            If mTxtBox.Enabled = True Then
                Call mTxtBox.Focus()
            Else
                Call Me.SelectNextControl(mTxtBox, True, True, True, True)
            End If

        ElseIf e.KeyCode = System.Windows.Forms.Keys.Next Then
            Call Me.SelectNextControl(mTxtBox, False, True, True, True)

        End If


    End Sub
    Private Sub mFrmKMF_Out_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        ' Shift presses are ignored on KeyDown, so the function-key display is refreshed only when
        ' Shift is released.
        If e.KeyCode = System.Windows.Forms.Keys.ShiftKey Then
            Call CntFP.cntsubFP_Disp(1)
        End If

        ' Every key release is marked handled.
        e.Handled = True

    End Sub
#End Region


End Class
