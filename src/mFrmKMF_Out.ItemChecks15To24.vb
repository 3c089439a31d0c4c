' Handles the LostFocus events of the From and To boxes for range items 15 to 24 on this form.
' Each handler first clears the shared error flag mblnERR_On and records the active control in
' mconCONTROL. It then either applies a HOME shortcut value or, unless mblnChk_Cancel or the box's
' NnsErrValue is set, refills an empty box with the item's initial value and keeps focus there.
' The item 15 and item 23 boxes also look up a display name, in gdtbRegmf or gdtbTenpo. Each To
' handler, and no From handler, then compares From with To and either shows message 16 through
' CntFP or clears the message area. Every handler ends by resetting mblnChk_Cancel, so a cancel
' request covers only one lost focus.
Option Strict Off
Option Explicit On
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf.Section

Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

    '----------------- レジ番号ロストフォーカス -----------------
    Private Sub txt15レジ番号From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt15レジ番号From.LostFocus

        ' Each lost focus starts with no error. The flag is set True again below only when a
        ' default was filled in or a range check failed, so after the handler it describes this
        ' box's last check alone.
        mblnERR_On = False
        ' Stores Me.ActiveControl as it stands when this event runs, in the form-level field that
        ' every handler here writes.
        mconCONTROL = Me.ActiveControl

        'HOME短縮用＝20007/04/03
        If mintHomeFlag = 1 Then
            ' When mintHomeFlag is 1, the code and name waiting in mstrCd and mstrNm are copied in
            ' as they stand and the flag is cleared at once. The empty check and the name lookup
            ' are skipped for this lost focus, and the next one takes the normal path.
            Me.txt15レジ番号From.Text = mstrCd
            Me.lbl15レジ番号NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else
            ' When a cancel is pending or the box reports NnsErrValue, nothing is checked or
            ' looked up, and the name label keeps whatever it showed before.
            If Not (mblnChk_Cancel = True Or txt15レジ番号From.NnsErrValue = True) Then
                If Me.txt15レジ番号From.Text = "" Then
                    ' An empty box is not accepted. It gets the item's initial From value from
                    ' gudt項目Data, and Focus() pulls the cursor back here with mblnERR_On set.
                    ' Leaving the box blank therefore leaves the default in place and the user in
                    ' this box.
                    Me.txt15レジ番号From.Text = gudt項目Data(C_レジ番号).mlngInitFrom
                    Me.txt15レジ番号From.Focus()
                    mblnERR_On = True
                Else

                    ' These keys are built only when the store item is on (mintFlag = 1).
                    ' Otherwise the register name label is left as it was.
                    Dim intキー1 As Integer
                    Dim intキー2 As Integer
                    Dim objキーArray(1) As Object
                    Dim objDataRow As DataRow

                    '↓↓↓004↓↓↓
                    If gudt項目Data(C_店舗).mintFlag = 1 Then
                        If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then
                            ' With a store To box in use, the lookup runs only when store From and
                            ' To hold the same text, because key 1 is always taken from the store
                            ' From box. A store range clears the label instead.
                            If Me.txt03店舗From.Text = Me.txt03店舗To.Text Then
                                'RegMF変更 = 2009/07/02
                                '店舗データRead用のキー１と２をセット
                                intキー1 = CInt(Mid(Me.txt03店舗From.Text, 1, 5))
                                ' Key 1 is CInt of the first five characters of the store From
                                ' text and key 2 is CInt of the first four of the register text.
                                ' For example, store "00123" and register "0005" give keys 123 and
                                ' 5. Text that CInt cannot convert raises an exception here.
                                intキー2 = CInt(Mid(Me.txt15レジ番号From.Text, 1, 4))

                                objキーArray(0) = intキー1
                                objキーArray(1) = intキー2

                                ' Rows.Find needs gdtbRegmf to have a two-column primary key in
                                ' the order store then register. It returns Nothing when no row
                                ' matches, and that leaves the label blank.
                                objDataRow = gdtbRegmf.Rows.Find(objキーArray)
                                If objDataRow Is Nothing Then
                                    Me.lbl15レジ番号NmFrom.Text = ""
                                    If Me.txt15レジ番号From.Text = "0" Then
                                        Me.lbl15レジ番号NmFrom.Text = ""
                                    End If
                                Else
                                    ' A matching row supplies its NM column as the name shown
                                    ' beside the box.
                                    Me.lbl15レジ番号NmFrom.Text = objDataRow.Item("NM").ToString
                                End If
                            Else
                                ' Store From and To differ, so no single store can key the lookup,
                                ' and the name is cleared.
                                Me.lbl15レジ番号NmFrom.Text = ""
                            End If
                        Else
                            '店舗データRead用のキー１と２をセット
                            intキー1 = CInt(Mid(Me.txt03店舗From.Text, 1, 5))
                            ' Without a store To box, the store From value alone supplies key 1,
                            ' so the lookup runs for any non-empty register text. The same CInt
                            ' and Find rules apply as in the branch above.
                            intキー2 = CInt(Mid(Me.txt15レジ番号From.Text, 1, 4))

                            objキーArray(0) = intキー1
                            objキーArray(1) = intキー2

                            objDataRow = gdtbRegmf.Rows.Find(objキーArray)
                            If objDataRow Is Nothing Then
                                Me.lbl15レジ番号NmFrom.Text = ""
                                If Me.txt15レジ番号From.Text = "0" Then
                                    Me.lbl15レジ番号NmFrom.Text = ""
                                End If
                            Else
                                Me.lbl15レジ番号NmFrom.Text = objDataRow.Item("NM").ToString
                            End If
                        End If
                    End If
                    '↑↑↑004↑↑↑
                End If
            End If
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Mirrors the From handler using the To box, the initial To value and the To label, then
    ''' compares the two boxes. Only this handler compares them, so raising From above To is
    ''' reported only when this box next loses focus.
    ''' </summary>
    Private Sub txt15レジ番号To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt15レジ番号To.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        'HOME短縮用＝20007/04/03
        If mintHomeFlag = 1 Then
            Me.txt15レジ番号To.Text = mstrCd
            Me.lbl15レジ番号NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else
            If Not (mblnChk_Cancel = True Or txt15レジ番号To.NnsErrValue = True) Then
                If Me.txt15レジ番号To.Text = "" Then
                    ' An empty To box gets the item's initial To value. The handler does not stop
                    ' there, and the range check below still runs against the filled-in value.
                    Me.txt15レジ番号To.Text = gudt項目Data(C_レジ番号).mlngInitTo
                    Me.txt15レジ番号To.Focus()
                    mblnERR_On = True
                Else

                    Dim intキー1 As Integer
                    Dim intキー2 As Integer
                    Dim objキーArray(1) As Object
                    Dim objDataRow As DataRow

                    '↓↓↓004↓↓↓
                    If gudt項目Data(C_店舗).mintFlag = 1 Then
                        If gudt項目Data(C_店舗).mintToTxtFlag = 1 Then
                            If Me.txt03店舗From.Text = Me.txt03店舗To.Text Then
                                'RegMF変更 = 2009/07/02

                                intキー1 = CInt(Mid(Me.txt03店舗From.Text, 1, 5))
                                ' Key 2 comes from the To register text, but key 1 still comes
                                ' from the store From box. That works here because this branch
                                ' requires store From and To to match.
                                intキー2 = CInt(Mid(Me.txt15レジ番号To.Text, 1, 4))

                                objキーArray(0) = intキー1
                                objキーArray(1) = intキー2

                                objDataRow = gdtbRegmf.Rows.Find(objキーArray)
                                If objDataRow Is Nothing Then
                                    Me.lbl15レジ番号NmTo.Text = ""
                                    If Me.txt15レジ番号To.Text = "9999" Then
                                        Me.lbl15レジ番号NmTo.Text = ""
                                    End If
                                Else
                                    Me.lbl15レジ番号NmTo.Text = objDataRow.Item("NM").ToString
                                End If
                            Else
                                Me.lbl15レジ番号NmTo.Text = ""
                            End If
                        Else
                            '店舗データRead用のキー１と２をセット
                            intキー1 = CInt(Mid(Me.txt03店舗From.Text, 1, 5))
                            intキー2 = CInt(Mid(Me.txt15レジ番号To.Text, 1, 4))

                            objキーArray(0) = intキー1
                            objキーArray(1) = intキー2

                            objDataRow = gdtbRegmf.Rows.Find(objキーArray)
                            If objDataRow Is Nothing Then
                                Me.lbl15レジ番号NmTo.Text = ""
                                If Me.txt15レジ番号To.Text = "9999" Then
                                    Me.lbl15レジ番号NmTo.Text = ""
                                End If
                            Else
                                Me.lbl15レジ番号NmTo.Text = objDataRow.Item("NM").ToString
                            End If
                        End If
                    End If
                    '↑↑↑004↑↑↑
                End If
            End If
        End If

        'レジ番号(FROM)と(TO)の大小チェック
        If Val(Me.txt15レジ番号From.Text) > Val(Me.txt15レジ番号To.Text) Then
            ' The range check sits outside the HOME and cancel branches, so it runs on every lost
            ' focus of this box, even after a default was just filled in. It compares numbers, so
            ' "9" is less than "10". If FncGET_MSG returns False, whatever mcntFPstrMsg already
            ' held is shown.
            If gobjCommDB.FncGET_MSG(16, 16) Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            ' cntsubFP_Disp(5) displays whatever mcntFPstrMsg holds. Focus then returns to the To
            ' box, even when the From value is the one out of order. For example, From "12" and To
            ' "3" give Val 12 > 3, an error, while From "3" and To "12" pass.
            CntFP.cntsubFP_Disp(5)
            Me.txt15レジ番号To.Focus()
            mblnERR_On = True
            'メッセージクリア
        Else
            ' When the range is in order, an empty message is displayed. This also clears a range
            ' message left in the shared CntFP area by any other box.
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If

        mblnChk_Cancel = False
    End Sub
    '----------------- レジ番号ロストフォーカスここまで　-----------------

    '----------------- 棚番号ロストフォーカス -----------------
    Private Sub txt16棚番号From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt16棚番号From.LostFocus
        ' The From handlers for items 16 to 22 only refill a blank box. They look up no name and
        ' run no range check, which is left to the matching To handler.
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt16棚番号From.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt16棚番号From.Text = "" Then
                ' Follows the same empty rule as the register boxes: initial From value, focus
                ' kept, error flag set.
                Me.txt16棚番号From.Text = gudt項目Data(C_棚番号).mlngInitFrom
                Me.txt16棚番号From.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
        End If
        mblnChk_Cancel = False
    End Sub

    Private Sub txt16棚番号To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt16棚番号To.LostFocus
        ' Unlike the item 15 and item 23 To handlers, this range check sits inside the cancel and
        ' NnsErrValue guard. A pending cancel therefore skips it entirely and leaves any earlier
        ' message on screen.
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt16棚番号To.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt16棚番号To.Text = "" Then
                ' After the default is filled in, the range check below runs at once against it. A
                ' default To below a typed From is reported straight away, with focus staying on
                ' this box.
                Me.txt16棚番号To.Text = gudt項目Data(C_棚番号).mlngInitTo
                Me.txt16棚番号To.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
            '棚番号(FROM)と(TO)の大小チェック
            If Val(Me.txt16棚番号From.Text) > Val(Me.txt16棚番号To.Text) Then
                ' The same numeric comparison and message rule apply as for the register range.
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                Me.txt16棚番号To.Focus()
                mblnERR_On = True
                'メッセージクリア
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
    End Sub
    '----------------- 棚番号ロストフォーカスここまで　-----------------

    '----------------- 端末番号ロストフォーカス -----------------
    Private Sub txt17端末番号From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt17端末番号From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt17端末番号From.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt17端末番号From.Text = "" Then
                ' Follows the same empty rule, with the initial From value taken from the C_端末番号
                ' entry.
                Me.txt17端末番号From.Text = gudt項目Data(C_端末番号).mlngInitFrom
                Me.txt17端末番号From.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
        End If
        mblnChk_Cancel = False
    End Sub

    Private Sub txt17端末番号To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt17端末番号To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt17端末番号To.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt17端末番号To.Text = "" Then
                ' Refills an empty To box with the C_端末番号 initial To value before the range check
                ' reads it.
                Me.txt17端末番号To.Text = gudt項目Data(C_端末番号).mlngInitTo
                Me.txt17端末番号To.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
            '端末番号(FROM)と(TO)の大小チェック
            If Val(Me.txt17端末番号From.Text) > Val(Me.txt17端末番号To.Text) Then
                ' Same numeric comparison as the other ranges.
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                ' The To box takes focus back whichever side is wrong, so the user corrects the
                ' range from the To end.
                Me.txt17端末番号To.Focus()
                mblnERR_On = True
                'メッセージクリア
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
    End Sub
    '----------------- 端末番号ロストフォーカスここまで　-----------------

    '----------------- 区分ロストフォーカス -----------------
    Private Sub txt18区分From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt18区分From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt18区分From.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt18区分From.Text = "" Then
                ' Follows the same empty rule, with the initial From value from the C_区分 entry.
                Me.txt18区分From.Text = gudt項目Data(C_区分).mlngInitFrom
                Me.txt18区分From.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
        End If
        mblnChk_Cancel = False
    End Sub

    Private Sub txt18区分To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt18区分To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt18区分To.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt18区分To.Text = "" Then
                Me.txt18区分To.Text = gudt項目Data(C_区分).mlngInitTo
                Me.txt18区分To.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
            '区分(FROM)と(TO)の大小チェック
            If Val(Me.txt18区分From.Text) > Val(Me.txt18区分To.Text) Then
                ' Val reads leading digits only, so a From of "12A" compares as 12. An empty text
                ' compares as 0.
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                Me.txt18区分To.Focus()
                mblnERR_On = True
                'メッセージクリア
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
    End Sub
    '----------------- 区分ロストフォーカスここまで　-----------------

    '----------------- 振替区分ロストフォーカス -----------------
    Private Sub txt19振替区分From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt19振替区分From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt19振替区分From.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt19振替区分From.Text = "" Then
                ' Follows the same empty rule, with the initial From value from the C_振替区分 entry.
                Me.txt19振替区分From.Text = gudt項目Data(C_振替区分).mlngInitFrom
                Me.txt19振替区分From.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
        End If
        mblnChk_Cancel = False
    End Sub

    Private Sub txt19振替区分To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt19振替区分To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt19振替区分To.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt19振替区分To.Text = "" Then
                ' Refills an empty To box with the C_振替区分 initial To value before the range check
                ' reads it.
                Me.txt19振替区分To.Text = gudt項目Data(C_振替区分).mlngInitTo
                Me.txt19振替区分To.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
            '振替区分(FROM)と(TO)の大小チェック
            If Val(Me.txt19振替区分From.Text) > Val(Me.txt19振替区分To.Text) Then
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                ' Displays the message from the line above, or the previous contents of
                ' mcntFPstrMsg when FncGET_MSG returned False.
                CntFP.cntsubFP_Disp(5)
                Me.txt19振替区分To.Focus()
                mblnERR_On = True
                'メッセージクリア
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
    End Sub
    '----------------- 振替区分ロストフォーカスここまで　-----------------

    '----------------- 伝票番号ロストフォーカス -----------------
    Private Sub txt20伝票番号From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt20伝票番号From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt20伝票番号From.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt20伝票番号From.Text = "" Then
                ' Follows the same empty rule, with the initial From value from the C_伝票番号 entry.
                Me.txt20伝票番号From.Text = gudt項目Data(C_伝票番号).mlngInitFrom
                Me.txt20伝票番号From.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
        End If
        mblnChk_Cancel = False
    End Sub

    Private Sub txt20伝票番号To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt20伝票番号To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt20伝票番号To.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt20伝票番号To.Text = "" Then
                ' Refills an empty To box with the C_伝票番号 initial To value before the range check
                ' reads it.
                Me.txt20伝票番号To.Text = gudt項目Data(C_伝票番号).mlngInitTo
                Me.txt20伝票番号To.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
            '伝票番号(FROM)と(TO)の大小チェック
            If Val(Me.txt20伝票番号From.Text) > Val(Me.txt20伝票番号To.Text) Then
                ' This is a numeric comparison, so slip numbers of any number of digits order
                ' correctly.
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                Me.txt20伝票番号To.Focus()
                mblnERR_On = True
                'メッセージクリア
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
    End Sub
    '----------------- 伝票番号ロストフォーカスここまで　-----------------

    '----------------- 特売ロストフォーカス -----------------
    Private Sub txt21特売From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt21特売From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt21特売From.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt21特売From.Text = "" Then
                ' Follows the same empty rule, with the initial From value from the C_特売 entry.
                Me.txt21特売From.Text = gudt項目Data(C_特売).mlngInitFrom
                Me.txt21特売From.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
        End If
        mblnChk_Cancel = False
    End Sub

    Private Sub txt21特売To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt21特売To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt21特売To.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt21特売To.Text = "" Then
                ' Refills an empty To box with the C_特売 initial To value, which the text
                ' comparison below then reads.
                Me.txt21特売To.Text = gudt項目Data(C_特売).mlngInitTo
                Me.txt21特売To.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
            '特売(FROM)と(TO)の大小チェック
            If Me.txt21特売From.Text > Me.txt21特売To.Text Then
                ' The comparison above uses the two Text values as strings, not through Val. It
                ' goes character by character, so "5" > "10" is True because "5" sorts after "1".
                ' Equal-length codes such as "05" and "10" order as their numbers do.
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                Me.txt21特売To.Focus()
                mblnERR_On = True
                'メッセージクリア
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
    End Sub
    '----------------- 特売ロストフォーカスここまで　-----------------

    '----------------- 委託ロストフォーカス -----------------
    Private Sub txt22委託From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt22委託From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt22委託From.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt22委託From.Text = "" Then
                ' Follows the same empty rule, with the initial From value from the C_委託 entry.
                Me.txt22委託From.Text = gudt項目Data(C_委託).mlngInitFrom
                Me.txt22委託From.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
        End If
        mblnChk_Cancel = False
    End Sub

    Private Sub txt22委託To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt22委託To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt22委託To.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt22委託To.Text = "" Then
                ' Refills an empty To box with the C_委託 initial To value before the string
                ' comparison below reads it.
                Me.txt22委託To.Text = gudt項目Data(C_委託).mlngInitTo
                Me.txt22委託To.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
            '委託(FROM)と(TO)の大小チェック
            If Me.txt22委託From.Text > Me.txt22委託To.Text Then
                ' Single digits compare as text, with the same message rule as the other ranges.
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                ' The To box takes focus back and mblnERR_On is set, as in the other range checks.
                Me.txt22委託To.Focus()
                mblnERR_On = True
                'メッセージクリア
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
    End Sub
    '----------------- 委託ロストフォーカスここまで　-----------------

    '----------------- 移動先店舗ロストフォーカス -----------------
    Private Sub txt23移動先店舗From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt23移動先店舗From.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        'HOME短縮用＝20007/04/03
        If mintHomeFlag = 1 Then
            ' Uses the same HOME shortcut as the register boxes: code and name come from mstrCd
            ' and mstrNm, and validation and lookup are skipped.
            Me.txt23移動先店舗From.Text = mstrCd
            Me.lbl23移動先店舗NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else
            If Not (mblnChk_Cancel = True Or txt23移動先店舗From.NnsErrValue = True) Then
                If Me.txt23移動先店舗From.Text = "" Then
                    Me.txt23移動先店舗From.Text = gudt項目Data(C_移動先店舗).mlngInitFrom
                    Me.txt23移動先店舗From.Focus()
                    mblnERR_On = True
                Else

                    ' Unlike the register lookup, this one runs whenever the box is non-empty,
                    ' with no store-item flag controlling it.
                    Dim intキー1 As Integer
                    Dim objキーArray(0) As Object
                    Dim objDataRow As DataRow

                    'RegMF変更 = 2009/07/02

                    intキー1 = CInt(Mid(Me.txt23移動先店舗From.Text, 1, 5))
                    ' The key is CInt of the first five characters, so "00042" becomes 42. Text
                    ' that CInt cannot convert raises an exception.
                    objキーArray(0) = intキー1

                    ' Rows.Find matches against gdtbTenpo's single-column primary key and returns
                    ' Nothing when there is no such store, which blanks the label.
                    objDataRow = gdtbTenpo.Rows.Find(objキーArray)
                    If objDataRow Is Nothing Then
                        Me.lbl23移動先店舗NmFrom.Text = ""
                        If Me.txt23移動先店舗From.Text = "0" Then
                            Me.lbl23移動先店舗NmFrom.Text = ""
                        End If
                    Else
                        ' A match shows the row's NM column beside the box.
                        Me.lbl23移動先店舗NmFrom.Text = objDataRow.Item("NM").ToString
                    End If
                End If
            End If
        End If
        mblnChk_Cancel = False
    End Sub

    Private Sub txt23移動先店舗To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt23移動先店舗To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        'HOME短縮用＝20007/04/03
        If mintHomeFlag = 1 Then
            ' Uses the HOME shortcut for the To box. The range check below still runs against the
            ' copied code.
            Me.txt23移動先店舗To.Text = mstrCd
            Me.lbl23移動先店舗NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else
            If Not (mblnChk_Cancel = True Or txt23移動先店舗To.NnsErrValue = True) Then
                If Me.txt23移動先店舗To.Text = "" Then
                    Me.txt23移動先店舗To.Text = gudt項目Data(C_移動先店舗).mlngInitTo
                    Me.txt23移動先店舗To.Focus()
                    mblnERR_On = True
                Else

                    Dim intキー1 As Integer
                    Dim objキーArray(0) As Object
                    Dim objDataRow As DataRow

                    'RegMF変更 = 2009/07/02

                    intキー1 = CInt(Mid(Me.txt23移動先店舗To.Text, 1, 5))
                    objキーArray(0) = intキー1

                    ' Looks up the To store code in gdtbTenpo under the same single-key rule as
                    ' the From box.
                    objDataRow = gdtbTenpo.Rows.Find(objキーArray)
                    If objDataRow Is Nothing Then
                        Me.lbl23移動先店舗NmTo.Text = ""
                        If Me.txt23移動先店舗To.Text = "99999" Then
                            Me.lbl23移動先店舗NmTo.Text = ""
                        End If
                    Else
                        Me.lbl23移動先店舗NmTo.Text = objDataRow.Item("NM").ToString
                    End If
                End If
            End If
        End If

        '移動先店舗(FROM)と(TO)の大小チェック
        If Val(Me.txt23移動先店舗From.Text) > Val(Me.txt23移動先店舗To.Text) Then
            ' The range check runs outside the HOME and cancel branches, so it also runs after
            ' HOME has filled in a code. It compares numbers, so store codes of any width order
            ' correctly.
            If gobjCommDB.FncGET_MSG(16, 16) Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            CntFP.cntsubFP_Disp(5)
            Me.txt23移動先店舗To.Focus()
            mblnERR_On = True
            'メッセージクリア
        Else
            ' An in-order store range clears the shared message area.
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If

        mblnChk_Cancel = False
    End Sub
    '-----------------　移動先店舗ロストフォーカスここまで　-----------------

    '----------------- #11 2009/04/14 ------------------
    '***年月(FROM)の入力制限を外す
    '------------------  年月ロストフォーカス -----------------
    Private Sub txt24年月From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt24年月From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt24年月From.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt24年月From.Text = "" Then
                ' The default here is the start month rather than a gudt項目Data value. The first
                ' six characters of gintSTART_Date go through CInt and Format "0000/00", so a
                ' value of 20090414 gives 200904 and then "2009/04".
                Me.txt24年月From.Text = Format(CInt(Mid(gintSTART_Date, 1, 6)), "0000/00")
                Me.txt24年月From.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
        End If
        mblnChk_Cancel = False
    End Sub
    '------------------  年月(TO)入力制限を外す　-----------------
    Private Sub txt24年月To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt24年月To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If Not (mblnChk_Cancel = True Or txt24年月To.NnsErrValue = True) Then
            '***コントロールから外れるときのFromToの初期チェック 2009/12/01***-----
            If Me.txt24年月To.Text = "" Then
                ' The To box defaults to the same start month as From, so two blank boxes give an
                ' in-order, single-month range.
                Me.txt24年月To.Text = Format(CInt(Mid(gintSTART_Date, 1, 6)), "0000/00")
                Me.txt24年月To.Focus()
                mblnERR_On = True
            End If
            '-----------------------------------------------------------------------
            '年月(FROM)と(TO)の大小チェック
            If Me.txt24年月From.Text > Me.txt24年月To.Text Then
                ' The year-month texts compare as strings, which follows month order while both
                ' keep the "0000/00" shape. For example, "2009/04" < "2009/12" because "0" sorts
                ' before "1" at the sixth character, so no message is shown.
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                ' An out-of-order month range sends focus back to the To box and sets mblnERR_On.
                Me.txt24年月To.Focus()
                mblnERR_On = True
                'メッセージクリア
            Else
                ' An in-order month range clears the shared message area.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
    End Sub
    '------------------ 年月ロストフォーカスここまで　-----------------
    '------------------  #11,12,13,14(2009/04/14)  -----------------
End Class
