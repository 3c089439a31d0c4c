' Handles focus-leave events for the date, time, shop, major class, class, department, supplier
' and maker From/To boxes, and label clicks for the customer, register and destination shop boxes.
' Each LostFocus handler clears mblnERR_On and stores Me.ActiveControl in mconCONTROL. It then
' does one of three things: takes a Home-key pick from mstrCd and mstrNm when mintHomeFlag is 1,
' skips checking, or fills an empty box with a default (setting mblnERR_On) or looks the code up
' in a keyed DataTable to show its name. The To handlers then compare the pair and show message 16
' through CntFP when From is above To. Every LostFocus handler clears mblnChk_Cancel on exit, so
' one cancel request suppresses only one check.
Option Strict Off
Option Explicit On
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports

Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets intTag to C_顧客, focuses the From box and passes the tag to subHome_Key_Down. Focus
    ''' moves before the call, so txt12顧客From is the ActiveControl while the call runs.
    ''' </summary>
    Private Sub lbl12顧客_Click(sender As Object, e As EventArgs) Handles lbl12顧客.Click '顧客From　コントロールのラベルがクリックされたら
        intTag = C_顧客
        Me.ActiveControl = Me.txt12顧客From
        subHome_Key_Down(intTag)
    End Sub

    ''' <summary>
    ''' Shares C_顧客 with the From label; only the box that receives focus differs.
    ''' </summary>
    Private Sub lbl12顧客から_Click(sender As Object, e As EventArgs) Handles lbl12顧客から.Click    '顧客To　コントロールのラベルがクリックされたら
        intTag = C_顧客
        Me.ActiveControl = Me.txt12顧客To
        subHome_Key_Down(intTag)
    End Sub

    ''' <summary>
    ''' Same sequence as the customer labels, using C_レジ番号 and the register From box.
    ''' </summary>
    Private Sub lbl15レジ番号_Click(sender As Object, e As EventArgs) Handles lbl15レジ番号.Click   'レジ番号From　コントロールのラベルがクリックされたら
        intTag = C_レジ番号
        Me.ActiveControl = Me.txt15レジ番号From
        subHome_Key_Down(intTag)
    End Sub

    ''' <summary>
    ''' Uses the same C_レジ番号 tag as the From label, but focuses the register To box.
    ''' </summary>
    Private Sub lbl15レジ番号から_Click(sender As Object, e As EventArgs) Handles lbl15レジ番号から.Click 'レジ番号To　コントロールのラベルがクリックされたら
        intTag = C_レジ番号
        Me.ActiveControl = Me.txt15レジ番号To
        subHome_Key_Down(intTag)
    End Sub

    ''' <summary>
    ''' Same sequence for the destination shop, tagged C_移動先店舗, focusing the From box.
    ''' </summary>
    Private Sub lbl23移動先店舗_Click(sender As Object, e As EventArgs) Handles lbl23移動先店舗.Click '移動先店舗From　コントロールのラベルがクリックされたら
        intTag = C_移動先店舗
        Me.ActiveControl = Me.txt23移動先店舗From
        subHome_Key_Down(intTag)
    End Sub

    ''' <summary>
    ''' Same tag as the destination shop From label; only the focused box differs.
    ''' </summary>
    Private Sub lbl23移動先店舗から_Click(sender As Object, e As EventArgs) Handles lbl23移動先店舗から.Click   '移動先店舗To　コントロールのラベルがクリックされたら
        intTag = C_移動先店舗
        Me.ActiveControl = Me.txt23移動先店舗To
        subHome_Key_Down(intTag)
    End Sub

    ''' <summary>
    ''' An empty date From box gets gintSTART_Date laid out as "0000/00/00", so 12345678 shows
    ''' "1234/56/78". Focus returns to the box, and mblnERR_On is set even though the box now holds
    ''' a value. The range check is left to the To handler.
    ''' </summary>
    Private Sub txt01日付From_LostFocus(sender As Object, e As EventArgs) Handles txt01日付From.LostFocus    '日付

        ' Reset on every leave, so mblnERR_On reflects only the outcome of this handler.
        ' mconCONTROL records whichever control is active at this moment.
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        '終了キーが押されていたらチェックしない
        'Nnsタグでチェックされてエラーの場合はチェックしない
        If (mblnChk_Cancel = True) Or (txt01日付From.NnsErrValue = True) Then
        ElseIf Me.txt01日付From.Text = Nothing Then
            Me.txt01日付From.Text = Format(gintSTART_Date, "0000/00/00")
            Me.txt01日付From.Focus()
            mblnERR_On = True
        End If

        ' Cleared whichever branch ran, so a cancel request skips only this one check.
        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' Defaults an empty date To box like the From box, then compares the pair. The comparison is
    ''' skipped only when cancelled or when the box's own check has flagged an error.
    ''' </summary>
    Private Sub txt01日付To_LostFocus(sender As Object, e As EventArgs) Handles txt01日付To.LostFocus    '日付To

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        '終了キーが押されていたらチェックしない
        'Nnsタグでチェックされてエラーの場合はチェックしない
        If (mblnChk_Cancel = True) Or (txt01日付To.NnsErrValue = True) Then
        Else
            If Me.txt01日付To.Text = Nothing Then
                Me.txt01日付To.Text = Format(gintSTART_Date, "0000/00/00")
                Me.txt01日付To.Focus()
                mblnERR_On = True
            End If

            '差分があるかチェック
            If Me.txt01日付From.Text > Me.txt01日付To.Text Then
                ' FncGET_MSG(16, 16) fills mstrMsg_1 only when it returns True. Otherwise
                ' mcntFPstrMsg keeps its earlier text, and that earlier text is what
                ' cntsubFP_Disp(5) shows.
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                ' Focus goes back to the To box, so the pair is corrected there.
                Me.txt01日付To.Focus()
                mblnERR_On = True
            Else
                ' An in-order pair clears the message area, so an earlier range message disappears
                ' once the user fixes it.
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False

    End Sub

    ''' <summary>
    ''' An empty time From box is filled from gintSTART_Time, focus returns and mblnERR_On is set.
    ''' There is no range check here.
    ''' </summary>
    Private Sub txt02時間From_LostFocus(sender As Object, e As EventArgs) Handles txt02時間From.LostFocus    '時間From

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        '終了キーが押されていたらチェックしない
        'Nnsタグでチェックされてエラーの場合はチェックしない
        If (mblnChk_Cancel = True) Or (txt02時間From.NnsErrValue = True) Then
        ElseIf Me.txt02時間From.Text = Nothing Then
            ' Only the first four of the six start-time digits are used, e.g. 93045 gives 0930
            ' and shows "09:30".
            Me.txt02時間From.Text = Format(CInt(Mid(Format(gintSTART_Time, "000000"), 1, 4)), "00:00")
            Me.txt02時間From.Focus()
            mblnERR_On = True
        End If

        mblnChk_Cancel = False

    End Sub


    ''' <summary>
    ''' Defaults an empty time To box the same way, then checks that From is not later than To.
    ''' </summary>
    Private Sub txt02時間To_LostFocus(sender As Object, e As EventArgs) Handles txt02時間To.LostFocus    '時間To

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        '終了キーが押されていたらチェックしない
        'Nnsタグでチェックされてエラーの場合はチェックしない
        If (mblnChk_Cancel = True) Or (txt02時間To.NnsErrValue = True) Then
        Else
            If Me.txt02時間To.Text = Nothing Then
                Me.txt02時間To.Text = Format(CInt(Mid(Format(gintSTART_Time, "000000"), 1, 4)), "00:00")
                Me.txt02時間To.Focus()
                mblnERR_On = True
            End If

            '差分があるかチェック
            If Me.txt02時間From.Text > Me.txt02時間To.Text Then
                ' Shares message 16,16 and display area 5 with every other range error in this
                ' form.
                If gobjCommDB.FncGET_MSG(16, 16) Then
                    CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                Me.txt02時間To.Focus()
                mblnERR_On = True
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If

        mblnChk_Cancel = False

    End Sub


    ''' <summary>
    ''' Shop From box. It takes a Home-key pick, defaults an empty box, or looks up the shop name.
    ''' It also stores the shop in gintTenpo and gstrTenpoNm.
    ''' </summary>
    Private Sub txt03店舗From_LostFocus(sender As Object, e As EventArgs) Handles txt03店舗From.LostFocus
        'コードチェック
        Dim strKey(0) As Object
        Dim dtrFIND As DataRow
        Dim intCode As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        ' mintHomeFlag = 1 means a selection has already put the code and name into mstrCd and
        ' mstrNm. They are copied without a lookup, and the flag is reset so the next leave runs
        ' the normal check.
        If mintHomeFlag = 1 Then
            'ホームキーで選ばれたフィールドに選択されたデータをセット
            Me.txt03店舗From.Text = mstrCd
            Me.lbl03店舗NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else
            '終了キーが押されていたらチェックしない
            'Nnsタグでチェックされてエラーの場合はチェックしない
            If (mblnChk_Cancel = True) Or (txt03店舗From.NnsErrValue = True) Then
            ElseIf Me.txt03店舗From.Text = Nothing Then
                ' Takes the default from mlngInitFrom of the C_店舗 entry. Under Option Strict Off,
                ' that number is converted to text implicitly.
                Me.txt03店舗From.Text = gudt項目Data(C_店舗).mlngInitFrom
                Me.txt03店舗From.Focus()
                mblnERR_On = True
            Else
                'キーセット()
                intCode = CInt(Mid(Me.txt03店舗From.Text, 1, 5))
                strKey(0) = intCode
                ' gintTenpo is set on every lookup, even when no row matches. gstrTenpoNm is set
                ' only on a match, so it can still hold the name of an earlier shop.
                gintTenpo = intCode
                ' Rows.Find searches the table's primary key with the single Integer in strKey.
                dtrFIND = gdtbTenpo.Rows.Find(strKey)
                ' An unknown code only blanks the name label. The code stays in the box and
                ' mblnERR_On is not set.
                If dtrFIND Is Nothing Then
                    Me.lbl03店舗NmFrom.Text = ""
                    If Me.txt03店舗From.Text = "0" Then
                        Me.lbl03店舗NmFrom.Text = ""
                    End If
                Else
                    Me.lbl03店舗NmFrom.Text = dtrFIND.Item("NM").ToString
                    gstrTenpoNm = dtrFIND.Item("NM").ToString
                End If
            End If
        End If

        mblnChk_Cancel = False

    End Sub


    ''' <summary>
    ''' Shop To box. It uses the same three-way check as the From box, then always compares the
    ''' pair. It does not update gintTenpo or gstrTenpoNm.
    ''' </summary>
    Private Sub txt03店舗To_LostFocus(sender As Object, e As EventArgs) Handles txt03店舗To.LostFocus
        'コードチェック
        Dim strKey(0) As Object
        Dim dtrFIND As DataRow
        Dim intCode As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mintHomeFlag = 1 Then
            'ホームキーで選ばれたフィールドに選択されたデータをセット
            Me.txt03店舗To.Text = mstrCd
            Me.lbl03店舗NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else
            '終了キーが押されていたらチェックしない
            'Nnsタグでチェックされてエラーの場合はチェックしない
            If (mblnChk_Cancel = True) Or (txt03店舗To.NnsErrValue = True) Then
            ElseIf Me.txt03店舗To.Text = Nothing Then
                ' Takes the default from mlngInitTo of the C_店舗 entry.
                Me.txt03店舗To.Text = gudt項目Data(C_店舗).mlngInitTo
                Me.txt03店舗To.Focus()
                mblnERR_On = True
            Else
                'キーセット()
                intCode = CInt(Mid(Me.txt03店舗To.Text, 1, 5))
                strKey(0) = intCode
                dtrFIND = gdtbTenpo.Rows.Find(strKey)
                If dtrFIND Is Nothing Then
                    Me.lbl03店舗NmTo.Text = ""
                    If Me.txt03店舗To.Text = "99999" Then
                        Me.lbl03店舗NmTo.Text = ""
                    End If
                Else
                    Me.lbl03店舗NmTo.Text = dtrFIND.Item("NM").ToString
                End If
            End If
        End If

        ' Codes compare as numbers, so From 9 with To 10 is in order whatever their widths.
        If Val(Me.txt03店舗From.Text) > Val(Me.txt03店舗To.Text) Then
            ' This comparison sits outside the earlier If, so it also runs after a Home-key pick
            ' or a cancelled check. Val reads leading digits, so "12a" counts as 12 and "abc" as
            ' 0.
            If gobjCommDB.FncGET_MSG(16, 16) Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            CntFP.cntsubFP_Disp(5)
            Me.txt03店舗To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If

        mblnChk_Cancel = False
    End Sub


    ''' <summary>
    ''' Major class From box. It works like the shop From box, but uses a four-character key in
    ''' gdtbDbnri and touches no global shop values.
    ''' </summary>
    Private Sub txt04大分類From_LostFocus(sender As Object, e As EventArgs) Handles txt04大分類From.LostFocus
        '大分類コードチェック
        Dim strKey(0) As Object
        Dim dtrFIND As DataRow
        Dim intCode As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            'ホームキーで選ばれたフィールドに選択されたデータをセット
            Me.txt04大分類From.Text = mstrCd
            Me.lbl04大分類NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else
            '終了キーが押されていたらチェックしない
            'Nnsタグでチェックされてエラーの場合はチェックしない
            If (mblnChk_Cancel = True) Or (txt04大分類From.NnsErrValue = True) Then
            ElseIf Me.txt04大分類From.Text = Nothing Then
                Me.txt04大分類From.Text = gudt項目Data(C_大分類).mlngInitFrom
                Me.txt04大分類From.Focus()
                mblnERR_On = True
            Else
                'キーセット()
                intCode = CInt(Mid(Me.txt04大分類From.Text, 1, 4))
                strKey(0) = intCode
                dtrFIND = gdtbDbnri.Rows.Find(strKey)
                If dtrFIND Is Nothing Then
                    Me.lbl04大分類NmFrom.Text = ""
                    If Me.txt04大分類From.Text = "0" Then
                        Me.lbl04大分類NmFrom.Text = ""
                    End If
                Else
                    Me.lbl04大分類NmFrom.Text = dtrFIND.Item("NM").ToString
                End If
            End If
        End If

        mblnChk_Cancel = False
    End Sub


    ''' <summary>
    ''' Major class To box. It uses the four-character key in gdtbDbnri, then compares the pair
    ''' regardless of how the box was filled.
    ''' </summary>
    Private Sub txt04大分類To_LostFocus(sender As Object, e As EventArgs) Handles txt04大分類To.LostFocus
        '大分類コードチェック
        Dim strKey(0) As Object
        Dim dtrFIND As DataRow
        Dim intCode As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mintHomeFlag = 1 Then
            'ホームキーで選ばれたフィールドに選択されたデータをセット
            Me.txt04大分類To.Text = mstrCd
            Me.lbl04大分類NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else
            '終了キーが押されていたらチェックしない
            'Nnsタグでチェックされてエラーの場合はチェックしない
            If (mblnChk_Cancel = True) Or (txt04大分類To.NnsErrValue = True) Then
            ElseIf Me.txt04大分類To.Text = Nothing Then
                ' Takes the default from mlngInitTo of the C_大分類 entry.
                Me.txt04大分類To.Text = gudt項目Data(C_大分類).mlngInitTo
                Me.txt04大分類To.Focus()
                mblnERR_On = True
            Else
                'キーセット()
                intCode = CInt(Mid(Me.txt04大分類To.Text, 1, 4))
                strKey(0) = intCode
                dtrFIND = gdtbDbnri.Rows.Find(strKey)
                If dtrFIND Is Nothing Then
                    Me.lbl04大分類NmTo.Text = ""
                    If Me.txt04大分類To.Text = "9999" Then
                        Me.lbl04大分類NmTo.Text = ""
                    End If
                Else
                    Me.lbl04大分類NmTo.Text = dtrFIND.Item("NM").ToString
                End If
            End If
        End If

        ' Numeric comparison, so codes of different widths keep the order of their numbers.
        If Val(Me.txt04大分類From.Text) > Val(Me.txt04大分類To.Text) Then
            ' Shows the shared range message and returns focus to the To box.
            If gobjCommDB.FncGET_MSG(16, 16) Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            CntFP.cntsubFP_Disp(5)
            Me.txt04大分類To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If

        mblnChk_Cancel = False
    End Sub


    ''' <summary>
    ''' Class From box, checked against gdtbBunri with a four-character key.
    ''' </summary>
    Private Sub txt05分類From_LostFocus(sender As Object, e As EventArgs) Handles txt05分類From.LostFocus    '分類コードチェック
        'コードチェック
        Dim strKey(0) As Object
        Dim dtrFIND As DataRow
        Dim intCode As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            'ホームキーで選ばれたフィールドに選択されたデータをセット
            Me.txt05分類From.Text = mstrCd
            Me.lbl05分類NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else

            '終了キーが押されていたらチェックしない
            'Nnsタグでチェックされてエラーの場合はチェックしない
            If (mblnChk_Cancel = True) Or (txt05分類From.NnsErrValue = True) Then
            ElseIf Me.txt05分類From.Text = Nothing Then
                ' An empty box gets mlngInitFrom of the C_分類 entry, and mblnERR_On is set.
                Me.txt05分類From.Text = gudt項目Data(C_分類).mlngInitFrom
                Me.txt05分類From.Focus()
                mblnERR_On = True
            Else
                'キーセット()
                intCode = CInt(Mid(Me.txt05分類From.Text, 1, 4))
                strKey(0) = intCode
                dtrFIND = gdtbBunri.Rows.Find(strKey)
                If dtrFIND Is Nothing Then
                    Me.lbl05分類NmFrom.Text = ""
                    If Me.txt05分類From.Text = "0" Then
                        Me.lbl05分類NmFrom.Text = ""
                    End If
                Else
                    Me.lbl05分類NmFrom.Text = dtrFIND.Item("NM").ToString
                End If
            End If

        End If

        mblnChk_Cancel = False

    End Sub


    ''' <summary>
    ''' Class To box. It runs the same lookup in gdtbBunri, then compares the pair.
    ''' </summary>
    Private Sub txt05分類To_LostFocus(sender As Object, e As EventArgs) Handles txt05分類To.LostFocus    '分類コードから
        'コードチェック
        Dim strKey(0) As Object
        Dim dtrFIND As DataRow
        Dim intCode As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mintHomeFlag = 1 Then
            'ホームキーで選ばれたフィールドに選択されたデータをセット
            Me.txt05分類To.Text = mstrCd
            Me.lbl05分類NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else
            '終了キーが押されていたらチェックしない
            'Nnsタグでチェックされてエラーの場合はチェックしない
            If (mblnChk_Cancel = True) Or (txt05分類To.NnsErrValue = True) Then
            ElseIf Me.txt05分類To.Text = Nothing Then
                ' Takes the default from mlngInitTo of the C_分類 entry.
                Me.txt05分類To.Text = gudt項目Data(C_分類).mlngInitTo
                Me.txt05分類To.Focus()
                mblnERR_On = True
            Else
                'キーセット()
                intCode = CInt(Mid(Me.txt05分類To.Text, 1, 4))
                strKey(0) = intCode
                dtrFIND = gdtbBunri.Rows.Find(strKey)
                If dtrFIND Is Nothing Then
                    Me.lbl05分類NmTo.Text = ""
                    If Me.txt05分類To.Text = "9999" Then
                        Me.lbl05分類NmTo.Text = ""
                    End If
                Else
                    Me.lbl05分類NmTo.Text = dtrFIND.Item("NM").ToString
                End If
            End If
        End If

        ' Numeric comparison, so codes of different widths keep the order of their numbers.
        If Val(Me.txt05分類From.Text) > Val(Me.txt05分類To.Text) Then
            ' Shows the shared range message and returns focus to the To box.
            If gobjCommDB.FncGET_MSG(16, 16) Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            CntFP.cntsubFP_Disp(5)
            Me.txt05分類To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Department From box, looked up in gdtbBumon with a four-character key.
    ''' </summary>
    Private Sub txt06部門From_LostFocus(sender As Object, e As EventArgs) Handles txt06部門From.LostFocus    '部門コードチェック
        'コードチェック
        Dim strKey(0) As Object
        Dim dtrFIND As DataRow
        Dim intCode As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            'ホームキーで選ばれたフィールドに選択されたデータをセット
            Me.txt06部門From.Text = mstrCd
            Me.lbl06部門NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else
            '終了キーが押されていたらチェックしない
            'Nnsタグでチェックされてエラーの場合はチェックしない
            If (mblnChk_Cancel = True) Or (txt06部門From.NnsErrValue = True) Then
            ElseIf Me.txt06部門From.Text = Nothing Then
                ' An empty box gets mlngInitFrom of the C_部門 entry, and mblnERR_On is set.
                Me.txt06部門From.Text = gudt項目Data(C_部門).mlngInitFrom
                Me.txt06部門From.Focus()
                mblnERR_On = True
            Else
                'キーセット()
                intCode = CInt(Mid(Me.txt06部門From.Text, 1, 4))
                strKey(0) = intCode
                dtrFIND = gdtbBumon.Rows.Find(strKey)
                If dtrFIND Is Nothing Then
                    Me.lbl06部門NmFrom.Text = ""
                    If Me.txt06部門From.Text = "0" Then
                        Me.lbl06部門NmFrom.Text = ""
                    End If
                Else
                    Me.lbl06部門NmFrom.Text = dtrFIND.Item("NM").ToString
                End If
            End If
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Department To box. It runs the gdtbBumon lookup, then compares From and To numerically.
    ''' </summary>
    Private Sub txt06部門To_LostFocus(sender As Object, e As EventArgs) Handles txt06部門To.LostFocus   '部門から
        'コードチェック
        Dim strKey(0) As Object
        Dim dtrFIND As DataRow
        Dim intCode As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            'ホームキーで選ばれたフィールドに選択されたデータをセット
            Me.txt06部門To.Text = mstrCd
            Me.lbl06部門NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else
            '終了キーが押されていたらチェックしない
            'Nnsタグでチェックされてエラーの場合はチェックしない
            If (mblnChk_Cancel = True) Or (txt06部門To.NnsErrValue = True) Then
            ElseIf Me.txt06部門To.Text = Nothing Then
                ' Takes the default from mlngInitTo of the C_部門 entry.
                Me.txt06部門To.Text = gudt項目Data(C_部門).mlngInitTo
                Me.txt06部門To.Focus()
                mblnERR_On = True
            Else
                'キーセット()
                intCode = CInt(Mid(Me.txt06部門To.Text, 1, 4))
                strKey(0) = intCode
                dtrFIND = gdtbBumon.Rows.Find(strKey)
                If dtrFIND Is Nothing Then
                    Me.lbl06部門NmTo.Text = ""
                    If Me.txt06部門To.Text = "9999" Then
                        Me.lbl06部門NmTo.Text = ""
                    End If
                Else
                    Me.lbl06部門NmTo.Text = dtrFIND.Item("NM").ToString
                End If
            End If
        End If

        ' Numeric comparison, so codes of different widths keep the order of their numbers.
        If Val(Me.txt06部門From.Text) > Val(Me.txt06部門To.Text) Then
            ' Shows the shared range message and returns focus to the To box.
            If gobjCommDB.FncGET_MSG(16, 16) Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            CntFP.cntsubFP_Disp(5)
            Me.txt06部門To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If

        mblnChk_Cancel = False
    End Sub


    ''' <summary>
    ''' Supplier From box. Its key is six characters wide, so "1234567" is read as 123456, looked up
    ''' in gdtbSiire.
    ''' </summary>
    Private Sub txt07仕入From_LostFocus(sender As Object, e As EventArgs) Handles txt07仕入From.LostFocus    '仕入先コードチェック
        'コードチェック
        Dim strKey(0) As Object
        Dim dtrFIND As DataRow
        Dim intCode As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            'ホームキーで選ばれたフィールドに選択されたデータをセット
            Me.txt07仕入From.Text = mstrCd
            Me.lbl07仕入NmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else
            '終了キーが押されていたらチェックしない
            'Nnsタグでチェックされてエラーの場合はチェックしない
            If (mblnChk_Cancel = True) Or (txt07仕入From.NnsErrValue = True) Then
            ElseIf Me.txt07仕入From.Text = Nothing Then
                ' An empty box gets mlngInitFrom of the C_仕入 entry, and mblnERR_On is set.
                Me.txt07仕入From.Text = gudt項目Data(C_仕入).mlngInitFrom
                Me.txt07仕入From.Focus()
                mblnERR_On = True
            Else
                'キーセット()
                intCode = CInt(Mid(Me.txt07仕入From.Text, 1, 6))
                strKey(0) = intCode
                dtrFIND = gdtbSiire.Rows.Find(strKey)
                If dtrFIND Is Nothing Then
                    Me.lbl07仕入NmFrom.Text = ""
                    If Me.txt07仕入From.Text = "0" Then
                        Me.lbl07仕入NmFrom.Text = ""
                    End If
                Else
                    Me.lbl07仕入NmFrom.Text = dtrFIND.Item("NM").ToString
                End If
            End If
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Supplier To box. It uses the six-character gdtbSiire lookup, followed by the pair
    ''' comparison.
    ''' </summary>
    Private Sub txt07仕入To_LostFocus(sender As Object, e As EventArgs) Handles txt07仕入To.LostFocus    '仕入先コードチェック
        'コードチェック
        Dim strKey(0) As Object
        Dim dtrFIND As DataRow
        Dim intCode As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl
        If mintHomeFlag = 1 Then
            'ホームキーで選ばれたフィールドに選択されたデータをセット
            Me.txt07仕入To.Text = mstrCd
            Me.lbl07仕入NmTo.Text = mstrNm
            mintHomeFlag = 0
        Else

            '終了キーが押されていたらチェックしない
            'Nnsタグでチェックされてエラーの場合はチェックしない
            If (mblnChk_Cancel = True) Or (txt07仕入To.NnsErrValue = True) Then
            ElseIf Me.txt07仕入To.Text = Nothing Then
                ' Takes the default from mlngInitTo of the C_仕入 entry.
                Me.txt07仕入To.Text = gudt項目Data(C_仕入).mlngInitTo
                Me.txt07仕入To.Focus()
                mblnERR_On = True
            Else
                'キーセット()
                intCode = CInt(Mid(Me.txt07仕入To.Text, 1, 6))
                strKey(0) = intCode
                dtrFIND = gdtbSiire.Rows.Find(strKey)
                If dtrFIND Is Nothing Then
                    Me.lbl07仕入NmTo.Text = ""
                    If Me.txt07仕入To.Text = "999999" Then
                        Me.lbl07仕入NmTo.Text = ""
                    End If
                Else
                    Me.lbl07仕入NmTo.Text = dtrFIND.Item("NM").ToString
                End If
            End If
        End If


        ' Numeric comparison, so codes of different widths keep the order of their numbers.
        If Val(Me.txt07仕入From.Text) > Val(Me.txt07仕入To.Text) Then
            ' Shows the shared range message and returns focus to the To box.
            If gobjCommDB.FncGET_MSG(16, 16) Then
                CntFP.mcntFPstrMsg = gobjCommDB.mstrMsg_1
            End If
            CntFP.cntsubFP_Disp(5)
            Me.txt07仕入To.Focus()
            mblnERR_On = True
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Maker From box, checked against gdtbMaker. Like the other From boxes, it does not compare
    ''' the pair itself.
    ''' </summary>
    Private Sub txt08メーカーFrom_LostFocus(sender As Object, e As EventArgs) Handles txt08メーカーFrom.LostFocus    'メーカーコードチェック
        'コードチェック
        Dim strKey(0) As Object
        Dim dtrFIND As DataRow
        Dim intCode As Integer

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            'ホームキーで選ばれたフィールドに選択されたデータをセット
            Me.txt08メーカーFrom.Text = mstrCd
            Me.lbl08メーカーNmFrom.Text = mstrNm
            mintHomeFlag = 0
        Else

            '終了キーが押されていたらチェックしない
            'Nnsタグでチェックされてエラーの場合はチェックしない
            If (mblnChk_Cancel = True) Or (txt08メーカーFrom.NnsErrValue = True) Then
            ElseIf Me.txt08メーカーFrom.Text = Nothing Then
                ' An empty box gets mlngInitFrom of the C_メーカー entry, and mblnERR_On is set.
                Me.txt08メーカーFrom.Text = gudt項目Data(C_メーカー).mlngInitFrom
                Me.txt08メーカーFrom.Focus()
                mblnERR_On = True
            Else
                'キーセット()
                intCode = CInt(Mid(Me.txt08メーカーFrom.Text, 1, 9))
                strKey(0) = intCode
                dtrFIND = gdtbMaker.Rows.Find(strKey)
                If dtrFIND Is Nothing Then
                    Me.lbl08メーカーNmFrom.Text = ""
                    If Me.txt08メーカーFrom.Text = "0" Then
                        Me.lbl08メーカーNmFrom.Text = ""
                    End If
                Else
                    Me.lbl08メーカーNmFrom.Text = dtrFIND.Item("NM").ToString
                End If
            End If
        End If

        ' Cleared on exit, as in every other LostFocus handler, so a pending cancel does not carry
        ' over to the next box.
        mblnChk_Cancel = False
    End Sub

End Class
