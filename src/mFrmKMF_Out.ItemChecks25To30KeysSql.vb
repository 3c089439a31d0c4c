' These LostFocus handlers check the From/To criterion boxes for items 25 to 30, filling some
' empty boxes with defaults and flagging a From that sorts after its To. The function-key handler
' turns the criteria into print, PDF, CSV, search, selection and settings actions. Two routines
' assemble the KMF query text in form fields: subEdit_Selection only appends to mstrSQL_Where,
' which subNewSQL_Set clears, so they run in that order for each fresh query. All handlers share
' mblnChk_Cancel, mblnERR_On and mconCONTROL: a set mblnChk_Cancel skips one check, and mblnERR_On
' records whether the last check pulled focus back. The class combo boxes widen while their list
' is open and copy the chosen row's CD and NM into the text box and label.
Option Strict Off
Option Explicit On

Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills an empty From box with gintSTART_Date and keeps focus there. It does no range test;
    ''' for this pair that test happens only in the To handler.
    ''' </summary>
    Private Sub txt25伝票日付From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt25伝票日付From.LostFocus

        ' Cleared first so that afterwards mblnERR_On reflects only this check; it is set again
        ' below only when focus is pulled back.
        mblnERR_On = False
        ' Records whatever Me.ActiveControl reports while this event runs, in the shared
        ' mconCONTROL field.
        mconCONTROL = Me.ActiveControl

        ' The empty Then branch means no check at all when a cancel is pending or when the box
        ' already reports an input error through NnsErrValue.
        If mblnChk_Cancel = True Or txt25伝票日付From.NnsErrValue = True Then
        ElseIf txt25伝票日付From.Text = Nothing Then
            ' The custom pattern "0000/00/00" places literal slashes between the zero-padded
            ' digits of the number, so 12345678 would show as 1234/56/78, the fixed-width layout
            ' the To handler compares against.
            txt25伝票日付From.Text = Format(gintSTART_Date, "0000/00/00")
            txt25伝票日付From.Focus()
            ' Marks that this check returned focus to its own box.
            mblnERR_On = True
        End If

        ' Reset on every exit, so a cancel request suppresses exactly one LostFocus check.
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' An empty To box gets the same default as its From box. The two texts are then compared, and
    ''' a From that sorts after the To shows message 16 and keeps focus on To.
    ''' </summary>
    Private Sub txt25伝票日付To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt25伝票日付To.LostFocus

        Dim obj As clsCommDB.mclsCommDB

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt25伝票日付To.NnsErrValue = True Then
        Else
            ' Filling and the range test are independent: after a fill, the test below still runs
            ' against the new text.
            If txt25伝票日付To.Text = Nothing Then
                txt25伝票日付To.Text = Format(gintSTART_Date, "0000/00/00")
                txt25伝票日付To.Focus()
                mblnERR_On = True
            End If
            ' The comparison is on text, not on parsed dates. With both boxes in the same
            ' fixed-width 0000/00/00 layout, text order follows numeric order; for example,
            ' "1234/56/78" > "1234/56/09" because '7' > '0' at the first differing character.
            If txt25伝票日付From.Text > txt25伝票日付To.Text Then
                obj = gobjCommDB
                ' Message 16 is fetched through gobjCommDB; if the lookup returns False,
                ' mcntFPstrMsg keeps its earlier text and cntsubFP_Disp(5) still runs.
                If obj.FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = obj.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                txt25伝票日付To.Focus()
                mblnERR_On = True
                obj = Nothing
            Else
                ' A valid range empties the message text before the same cntsubFP_Disp(5) call, so
                ' an earlier range message does not linger.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Same steps as the item 25 From handler, applied to txt26入荷日付From.
    ''' </summary>
    Private Sub txt26入荷日付From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt26入荷日付From.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt26入荷日付From.NnsErrValue = True Then
        ElseIf txt26入荷日付From.Text = Nothing Then
            txt26入荷日付From.Text = Format(gintSTART_Date, "0000/00/00")
            txt26入荷日付From.Focus()
            mblnERR_On = True
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Same steps as the item 25 To handler for the item 26 pair, with the same default and message
    ''' 16.
    ''' </summary>
    Private Sub txt26入荷日付To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt26入荷日付To.LostFocus
        Dim obj As clsCommDB.mclsCommDB

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt26入荷日付To.NnsErrValue = True Then
        Else
            If txt26入荷日付To.Text = Nothing Then
                txt26入荷日付To.Text = Format(gintSTART_Date, "0000/00/00")
                txt26入荷日付To.Focus()
                mblnERR_On = True
            End If
            If txt26入荷日付From.Text > txt26入荷日付To.Text Then
                obj = gobjCommDB
                If obj.FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = obj.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                txt26入荷日付To.Focus()
                mblnERR_On = True
                obj = Nothing
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Same steps as the item 25 From handler, applied to txt27発注日付From.
    ''' </summary>
    Private Sub txt27発注日付From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt27発注日付From.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt27発注日付From.NnsErrValue = True Then
        ElseIf txt27発注日付From.Text = Nothing Then
            txt27発注日付From.Text = Format(gintSTART_Date, "0000/00/00")
            txt27発注日付From.Focus()
            mblnERR_On = True
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Same steps as the item 25 To handler for the item 27 pair.
    ''' </summary>
    Private Sub txt27発注日付To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt27発注日付To.LostFocus
        Dim obj As clsCommDB.mclsCommDB

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt27発注日付To.NnsErrValue = True Then
        Else
            If txt27発注日付To.Text = Nothing Then
                txt27発注日付To.Text = Format(gintSTART_Date, "0000/00/00")
                txt27発注日付To.Focus()
                mblnERR_On = True
            End If
            If txt27発注日付From.Text > txt27発注日付To.Text Then
                obj = gobjCommDB
                If obj.FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = obj.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                txt27発注日付To.Focus()
                mblnERR_On = True
                obj = Nothing
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Only resets the shared flags: the If has no body, so box 28 From is never filled or tested
    ''' here.
    ''' </summary>
    Private Sub txt28ダミー1From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt28ダミー1From.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt28ダミー1From.NnsErrValue = True Then
        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Unlike the date pairs, an empty To box is not filled before the comparison. Since "" sorts
    ''' before any non-empty text, a non-empty From with an empty To reaches the message branch,
    ''' while "ABC" against "ABD" passes.
    ''' </summary>
    Private Sub txt28ダミー1To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt28ダミー1To.LostFocus
        Dim obj As clsCommDB.mclsCommDB

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt28ダミー1To.NnsErrValue = True Then
        ElseIf txt28ダミー1From.Text > txt28ダミー1To.Text Then
            obj = gobjCommDB
            If obj.FncGET_MSG(16, 16) = True Then
                CntFP.mcntFPstrMsg = obj.mstrMsg_1
            End If
            CntFP.cntsubFP_Disp(5)
            txt28ダミー1To.Focus()
            mblnERR_On = True
            obj = Nothing
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Item 29 has only this From handler, and it only resets the shared flags; the box's text is
    ''' read directly by the KANA filter in subEdit_Selection.
    ''' </summary>
    Private Sub txt29ダミー2From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt29ダミー2From.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt29ダミー2From.NnsErrValue = True Then
        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' The default comes from gudt項目Data(C_ダミー3).mlngInitFrom instead of gintSTART_Date; under
    ''' Option Strict Off the Long is converted implicitly to text.
    ''' </summary>
    Private Sub txt30ダミー3From_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt30ダミー3From.LostFocus

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt30ダミー3From.NnsErrValue = True Then
        ElseIf txt30ダミー3From.Text = Nothing Then
            txt30ダミー3From.Text = gudt項目Data(C_ダミー3).mlngInitFrom
            txt30ダミー3From.Focus()
            mblnERR_On = True
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Same shape as the date To handlers, but an empty To takes gudt項目Data(C_ダミー3).mlngInitTo.
    ''' </summary>
    Private Sub txt30ダミー3To_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt30ダミー3To.LostFocus

        Dim obj As clsCommDB.mclsCommDB

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mblnChk_Cancel = True Or txt30ダミー3To.NnsErrValue = True Then
        Else
            If txt30ダミー3To.Text = Nothing Then
                txt30ダミー3To.Text = gudt項目Data(C_ダミー3).mlngInitTo
                txt30ダミー3To.Focus()
                mblnERR_On = True
            End If
            ' Compared as text like the other pairs, so the outcome follows the character order of
            ' the two strings.
            If txt30ダミー3From.Text > txt30ダミー3To.Text Then
                obj = gobjCommDB
                If obj.FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = obj.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                txt30ダミー3To.Focus()
                mblnERR_On = True
                obj = Nothing
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Sets gobjCommDB's write properties for a PDF file, runs pfcCSV_Write_Main, shows a message
    ''' chosen by the returned status and returns that status. The F-key handler continues to the
    ''' report only when the status is 0.
    ''' </summary>
    Private Function subPDFFile_Out() As Integer
        Dim strPDFFileName As String
        Dim intPDFstatus As Integer
        'プロパティ設定
        gobjCommDB.mstrCSV_Write_Title = "" & Replace(gHeaderTitle, "　", "") & "ＰＤＦ書出し"
        gobjCommDB.mstrCSV_Write_Path = "" & gstrIniPDF_PATH & ""
        gobjCommDB.mstrCSV_Write_Name = "" & Replace(gHeaderTitle, "　", "") & "_" & gstrPGMID & ".PDF"
        gobjCommDB.mstrCSV_Write_Filter = "PDFファイル(*.pdf)|*.PDF"
        gobjCommDB.mstrCSV_Write_Filter_Chk = ".PDF"
        gobjCommDB.pfcCSV_Write_Main()
        strPDFFileName = gobjCommDB.mstrCSV_Write_File_Name
        intPDFstatus = gobjCommDB.mintCSV_Write_Status
        ' Each status maps to one message number: 0 gives 29, 1 gives 21, 2 gives 23 and any other
        ' value gives 20.
        Select Case intPDFstatus
            Case 0 '確定
                Dim obj As clsCommDB.mclsCommDB = gobjCommDB '共通クラス（メッセージファンクション）
                If obj.FncGET_MSG(29, 29) Then
                    CntFP.mcntFPstrMsg = obj.mstrMsg_1
                End If
                obj = Nothing
                CntFP.cntsubFP_Disp(5)
            Case 1 'キャンセル
                Dim obj As clsCommDB.mclsCommDB = gobjCommDB '共通クラス（メッセージファンクション）
                If obj.FncGET_MSG(21, 21) Then
                    CntFP.mcntFPstrMsg = obj.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                obj = Nothing
            Case 2 '再試行
                Dim obj As clsCommDB.mclsCommDB = gobjCommDB '共通クラス（メッセージファンクション）
                If obj.FncGET_MSG(23, 23) Then
                    CntFP.mcntFPstrMsg = obj.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                obj = Nothing
            Case Else
                Dim obj As clsCommDB.mclsCommDB = gobjCommDB '共通クラス（メッセージファンクション）
                If obj.FncGET_MSG(20, 20) Then
                    CntFP.mcntFPstrMsg = obj.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                obj = Nothing
        End Select
        subPDFFile_Out = intPDFstatus
    End Function

    ''' <summary>
    ''' Handles the function key that CntFP raises; e is matched against the F-key constants, and
    ''' any unmatched value only runs the common steps at the top.
    ''' </summary>
    Private Sub CntFP_cntFkey_Down(ByVal e As Integer) Handles CntFP.cntFkey_Down
        ' The report form is created for every key, but only the three print branches show and
        ' dispose it.
        Dim obj As New mFrmRptPrint

        ' For every key, gcntFP is first pointed at this form's CntFP, the first progress value is
        ' reset to 0 and cntsubFP_Disp(6) is called.
        gcntFP = CntFP
        gcntFP.mcntFPintPbar(1) = 0

        gcntFP.cntsubFP_Disp(6)

        Select Case e
            Case F終了
                ' The shared connection is closed only when gblnDBOpen is True; then the form
                ' closes.
                If gblnDBOpen = True Then gobjCommDB.mcnnMate.Close()
                Me.Close()
            Case F中止
                sub画面初期化()
            Case F印刷
                ' gintPrintType is 1 here, 2 for F即印刷 and 3 for PDF. Each branch sets it before
                ' sub検索条件設定, and only then shows the report form modally.
                gintPrintType = 1
                sub検索条件設定()
                obj.ShowDialog()
                obj.Dispose()
                obj = Nothing
            Case F即印刷
                gintPrintType = 2
                sub検索条件設定()
                obj.ShowDialog()
                obj.Dispose()
                obj = Nothing
            Case FＰＤＦ 'PDF出力
                Dim intPDFstatus As Integer
                intPDFstatus = subPDFFile_Out()
                ' Any status other than 0 ends the PDF key with only the message subPDFFile_Out
                ' already showed.
                If intPDFstatus <> 0 Then

                Else
                    gintPrintType = 3
                    sub検索条件設定()
                    obj.ShowDialog()
                    obj.Dispose()
                    obj = Nothing
                End If
            Case FＣＳＶ
                subＣＳＶ書出処理()
            Case F検索
                sub検索処理()
            Case F選択
                subOutData_Set()
                ' mblnOutFlag is raised only after subOutData_Set returns.
                mblnOutFlag = True
            Case F担当
                subTANTO_Get(True)
            Case F設定
                Dim frm設定 As New FrmKMF_Out_設定
                ' The settings form is shown modeless, so this handler returns while that form
                ' stays open.
                frm設定.Show()
        End Select
        e = Nothing
    End Sub

    ''' <summary>
    ''' Builds the SELECT only for master 22. Any other intMaster leaves mstrSQL, mstrSQL_Main and
    ''' mstrSQL_Where empty and mstrSQL_Order unchanged.
    ''' </summary>
    Private Sub subNewSQL_Set(ByVal intMaster As Integer)

        mstrSQL = ""
        mstrSQL_Main = ""
        mstrSQL_Where = ""

        Select Case intMaster
            Case 22
                ' Each column is added only when its gbln有効 entry is True. NVL replaces NULL with
                ' 0 for numeric-looking columns and with ' ' for text ones.
                mstrSQL_Main = mstrSQL_Main & "SELECT" & vbNewLine & Space(7)
                If gbln有効(2) = True Then
                    ' CD is the only entry without a leading comma; every later entry supplies its
                    ' own comma.
                    mstrSQL_Main = mstrSQL_Main & "  NVL(K.CD,        0) AS CD     "
                End If
                If gbln有効(3) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.CCD,       0) AS CCD    "
                End If
                If gbln有効(4) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.NM,      ' ') AS NM     "
                End If
                If gbln有効(5) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.KANA,    ' ') AS KANA   "
                End If
                If gbln有効(6) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.TEL,     ' ') AS TEL    "
                End If
                If gbln有効(7) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.KEITAI,  ' ') AS KEITAI "
                End If
                If gbln有効(8) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.FAX,     ' ') AS FAX    "
                End If
                If gbln有効(9) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.MAIL,    ' ') AS MAIL   "
                End If
                If gbln有効(10) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.MAIL1,   ' ') AS MAIL1  "
                End If
                If gbln有効(11) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.ZIPCD,   ' ') AS ZIPCD  "
                End If
                If gbln有効(12) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.ADDR1,   ' ') AS ADDR1  "
                End If
                If gbln有効(13) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.ADDR2,   ' ') AS ADDR2  "
                End If
                If gbln有効(14) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.ADDR3,   ' ') AS ADDR3  "
                End If
                If gbln有効(15) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.OYACD,     0) AS OYACD  "
                End If
                If gbln有効(16) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.TENPO,     0) AS TENPO  "
                End If
                If gbln有効(17) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.TANTO,     0) AS TANTO  "
                End If
                If gbln有効(18) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SYOKAISYA, 0) AS SYOKAISYA"
                End If
                If gbln有効(19) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.NYUKAI,    0) AS NYUKAI "
                End If
                ' Column order follows this code, not the index: YUKODATE (55) follows NYUKAI
                ' (19), PRANK (54) follows RANK, PTIME (53) follows PDATE, and 60, 74 and 75 come
                ' last.
                If gbln有効(55) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.YUKODATE,  0) AS YUKODATE "
                End If
                If gbln有効(20) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SEX,       0) AS SEX    "
                End If
                If gbln有効(21) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.MARR,      0) AS MARR   "
                End If
                If gbln有効(22) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.TYMD,      0) AS TYMD   "
                End If
                If gbln有効(23) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SYKGYO,    0) AS SYKGYO "
                End If
                If gbln有効(24) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.CHIKU,     0) AS CHIKU  "
                End If
                If gbln有効(25) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.RANK,      0) AS RANK   "
                End If
                If gbln有効(54) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.PRANK,     0) AS PRANK "
                End If
                If gbln有効(26) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SKUBN1,    0) AS SKUBN1 "
                End If
                If gbln有効(27) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SKUBN2,    0) AS SKUBN2 "
                End If
                If gbln有効(28) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SKUBN3,    0) AS SKUBN3 "
                End If
                If gbln有効(29) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SKUBN4,    0) AS SKUBN4 "
                End If
                If gbln有効(30) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SKUBN5,    0) AS SKUBN5 "
                End If
                If gbln有効(31) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SKUBN6,    0) AS SKUBN6 "
                End If
                If gbln有効(32) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.MEIFLG,    0) AS MEIFLG "
                End If
                If gbln有効(33) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.DMFLG,     0) AS DMFLG  "
                End If
                If gbln有効(34) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.MAILFLG,   0) AS MAILFLG"
                End If
                If gbln有効(35) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.BKKUBN,    0) AS BKKUBN "
                End If
                If gbln有効(36) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.KAKFLG,    0) AS KAKFLG "
                End If
                If gbln有効(37) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.UOYACD,    0) AS UOYACD "
                End If
                If gbln有効(38) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.GENDO,     0) AS GENDO  "
                End If
                If gbln有効(39) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SIME1,     0) AS SIME1  "
                End If
                If gbln有効(40) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SITE1,     0) AS SITE1  "
                End If
                If gbln有効(41) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SIME2,     0) AS SIME2  "
                End If
                If gbln有効(42) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SITE2,     0) AS SITE2  "
                End If
                If gbln有効(43) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SIME3,     0) AS SIME3  "
                End If
                If gbln有効(44) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SITE3,     0) AS SITE3  "
                End If
                If gbln有効(45) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SIME4,     0) AS SIME4  "
                End If
                If gbln有効(46) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SITE4,     0) AS SITE4  "
                End If
                If gbln有効(47) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.KYAKUKUBN, 0) AS KYAKUKUBN"
                End If
                If gbln有効(48) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.UDATE,     0) AS UDATE  "
                End If
                If gbln有効(49) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.PDATE,     0) AS PDATE  "
                End If
                If gbln有効(53) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.PTIME,     0) AS PTIME "
                End If
                If gbln有効(50) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.POINT,     0) AS POINT  "
                End If
                If gbln有効(51) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.MEMO,    ' ') AS MEMO   "
                End If
                If gbln有効(52) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.SETDATE,   0) AS SETDATE"
                End If
                If gbln有効(60) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.DELDATE,   0) AS DELDATE "
                End If
                If gbln有効(74) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.TAXKUBN,   0) AS TAXKUBN "
                End If
                If gbln有効(75) = True Then
                    mstrSQL_Main = mstrSQL_Main & " ,NVL(K.TAXCOMP,   0) AS TAXCOMP "
                End If
                ' The main text ends with a bare WHERE and a newline, so mstrSQL_Where fits
                ' between mstrSQL_Main and mstrSQL_Order. mstrSQL as assigned here joins the two
                ' parts without any condition.
                mstrSQL_Main = mstrSQL_Main & "  FROM KMF K " & vbNewLine
                mstrSQL_Main = mstrSQL_Main & "  WHERE " & vbNewLine
                mstrSQL_Order = "  ORDER BY K.CCD "
                mstrSQL = mstrSQL_Main & mstrSQL_Order
        End Select
    End Sub

    ''' <summary>
    ''' Appends the master 22 conditions to mstrSQL_Where. The first condition has no AND and every
    ''' later one starts with AND, matching the bare WHERE that subNewSQL_Set leaves.
    ''' </summary>
    Private Sub subEdit_Selection()
        ' The search mode and both search strings are reset on each call, whatever the master.
        mintSearchMode = 0
        mstrSearch1 = ""
        mstrSearch2 = ""
        ' From here on, a runtime error does not stop the method; execution carries on with the
        ' following statement.
        On Error Resume Next
        Select Case mintInMaster
            Case 22
                ' The company condition comes first and opens the clause without AND.
                mstrSQL_Where = mstrSQL_Where & "        K.KAISYA = " & gintIni会社 & vbNewLine

                ' Range mode needs both mintToTxtFlag = 1 and different From and To values. For
                ' example, From 100 and To 200 add BETWEEN 100 AND 200, while From 0 and To
                ' 999999999999 is the full default range and adds nothing.
                If gudt項目Data(C_顧客).mintToTxtFlag = 1 And Val(txt12顧客From.Text) <> Val(txt12顧客To.Text) Then
                    If Val(txt12顧客From.Text) <> 0 Or Val(txt12顧客To.Text) <> 999999999999.0# Then
                        mstrSQL_Where = mstrSQL_Where & "    AND K.CCD BETWEEN " & Val(txt12顧客From.Text) & " AND " & Val(txt12顧客To.Text) & vbNewLine
                    End If
                Else
                    ' Otherwise only From is used: with the flag not 1, or with From and To both
                    ' 5, the result is K.CCD = 5; an empty From gives Val("") = 0, so K.CCD = 0.
                    mstrSQL_Where = mstrSQL_Where & "    AND K.CCD = " & Val(txt12顧客From.Text) & vbNewLine
                End If

                ' With the radio group flag set, a checked rbn1_1 gives a prefix match ('abc%')
                ' and an unchecked one gives a contains match ('%abc%'); without the radio group
                ' it is a prefix match. Single quotes are doubled, so a'b becomes a''b inside the
                ' literal.
                If gudt項目Data(C_ダミー1).mintFlag = 1 Then
                    If gudtラジオボタン項目Data(C_ラジオボタン1).mintFlag = 1 Then
                        If rbn1_1.Checked = True Then
                            ' This condition is added even for an empty box, in which case it
                            ' becomes LIKE '%'.
                            mstrSQL_Where = mstrSQL_Where & "    AND K.NM LIKE '" & Replace(Trim(txt28ダミー1From.Text), "'", "''") & "%'" & vbNewLine
                        Else
                            mstrSQL_Where = mstrSQL_Where & "    AND K.NM LIKE '%" & Replace(Trim(txt28ダミー1From.Text), "'", "''") & "%'" & vbNewLine
                        End If
                    Else
                        mstrSQL_Where = mstrSQL_Where & "    AND K.NM LIKE '" & Replace(Trim(txt28ダミー1From.Text), "'", "''") & "%'" & vbNewLine
                    End If
                End If

                ' The KANA filter is added only for non-blank text; a checked rbn1_2 gives a
                ' prefix match, otherwise a contains match.
                If Trim(txt29ダミー2From.Text) <> "" Then
                    If rbn1_2.Checked = True Then
                        mstrSQL_Where = mstrSQL_Where & "    AND K.KANA LIKE '" & Replace(Trim(txt29ダミー2From.Text), "'", "''") & "%'" & vbNewLine
                    Else
                        mstrSQL_Where = mstrSQL_Where & "    AND K.KANA LIKE '%" & Replace(Trim(txt29ダミー2From.Text), "'", "''") & "%'" & vbNewLine
                    End If
                End If
        End Select
    End Sub

    Private Sub subCbo09クラス_FT_Set()
        ' Both lists show the class table; the To list has its own view of it, so each keeps its
        ' own current position.
        With cbo09クラス_F
            ' SelectionChangeCommitted reads gdtbClass.Rows by this list's SelectedIndex, which
            ' lines up with this binding while the table's default view is neither sorted nor
            ' filtered.
            .DataSource = gdtbClass
            .DisplayMember = "NM"
        End With

        With cbo09クラス_T
            .DataSource = New DataView(gdtbClass)
            .DisplayMember = "NM"
        End With
    End Sub

    Private Sub cbo09クラス_F_DropDown(sender As Object, e As EventArgs) Handles cbo09クラス_F.DropDown

        With cbo09クラス_F
            ' Position and width are saved here because DropDownClosed restores them, and so
            ' does SelectionChangeCommitted while the list is open.
            intSaveClassLeft = .Left
            intSaveClassSize = .Width
            ' The box is widened leftwards to start at txt09クラスFrom while keeping its right edge.
            ' For example, with the text box at Left 100 and the combo at Left 160 with Width 80,
            ' the result is Left 100 and Width 140, right edge still 240.
            .SetBounds(txt09クラスFrom.Left, .Top, intSaveClassLeft - txt09クラスFrom.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo09クラス_F_DropDownClosed(sender As Object, e As EventArgs) Handles cbo09クラス_F.DropDownClosed
        With cbo09クラス_F
            .SetBounds(intSaveClassLeft, .Top, intSaveClassSize, .Height)
            .Refresh()
        End With
        ' Moves focus forward in tab order from txt09クラスFrom, counting tab stops only, including
        ' nested controls and wrapping at the end.
        Me.SelectNextControl(txt09クラスFrom, True, True, True, True)
    End Sub

    Private Sub cbo09クラス_F_SelectionChangeCommited(sender As Object, e As EventArgs) Handles cbo09クラス_F.SelectionChangeCommitted
        ' The row is taken by index from gdtbClass itself, not from the combo's bound item.
        With gdtbClass.Rows(cbo09クラス_F.SelectedIndex)
            With cbo09クラス_F
                ' Bounds are restored here only if the list is still open.
                If .DroppedDown Then .SetBounds(intSaveClassLeft, .Top, intSaveClassSize, .Height)
                .Refresh()
            End With
            ' CLng needs CD to convert to a whole number. The "####0" pattern keeps at least one
            ' digit, so CD 0 shows "0" and 1234 shows "1234".
            txt09クラスFrom.Text = Format(CLng(.Item("CD")), "####0")
            lbl09クラスNmFrom.Text = .Item("NM").ToString
        End With
        Me.SelectNextControl(txt09クラスFrom, True, True, True, True)
    End Sub

End Class
