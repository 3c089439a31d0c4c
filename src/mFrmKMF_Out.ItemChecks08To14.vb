' Checks the From/To range boxes of sort items 08 to 14 as each loses focus, showing a name beside
' each code and keeping each range in order. Each handler clears mblnERR_On and records
' Me.ActiveControl in mconCONTROL. It does nothing more when mblnChk_Cancel or NnsErrValue is set.
' An empty box gets back its initial bound from gudt項目Data. For items 08 to 12, mintHomeFlag 1
' copies in mstrCd and mstrNm, and any other text is looked up for a name. The To handlers then
' reject a From greater than To through CntFP, and every handler ends by clearing mblnChk_Cancel.
Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

#Region "クラス変数定義"
    '======================================================================================================
    'このクラスで使うデータ変数
    '------------------------------------------------------------------------------------------------------

#End Region

#Region " 定数宣言 "
    ' 振分項目の定数
    Private Const C_商品 As Integer = 10
    ''' <summary>
    ''' These are indexes into gudt項目Data. Each equals the number in the control names.
    ''' </summary>
    Private Const C_酒級 As Integer = 14

#End Region

    ''' <summary>
    ''' Handles the maker upper bound. The code is looked up in gdtbMaker, and then the From/To
    ''' order is checked whichever branch ran, including the cancel branch.
    ''' </summary>
    Private Sub txt08メーカーTo_LostFocus(sender As Object, e As EventArgs) Handles txt08メーカーTo.LostFocus
        Dim wrkVNameCode As Integer
        Dim keys(0) As Object
        ' Cleared on entry so the flag describes only this check; each failing branch below sets
        ' it again.
        mblnERR_On = False
        ' Captured before any Focus call below can change the active control.
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then

            ' mintHomeFlag 1 means a code and its name are already waiting in mstrCd and mstrNm.
            ' They go in without a lookup, and the flag is reset so the next focus change is
            ' checked normally.
            Me.txt08メーカーTo.Text = mstrCd
            Me.lbl08メーカーNmTo.Text = mstrNm
            mintHomeFlag = 0

        ElseIf Me.mblnChk_Cancel = True Or txt08メーカーTo.NnsErrValue = True Then
        ElseIf Me.txt08メーカーTo.Text = vbNullString Then
            '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
            Me.txt08メーカーTo.Text = gudt項目Data(C_メーカー).mlngInitTo
            '↑↑2023/09/12 MOD
            Me.txt08メーカーTo.Focus()
            ' An empty box is refilled with the item's initial upper bound instead of being left
            ' blank. Focus returns here, so the user has to leave the box again to pass the check.
            mblnERR_On = True
        Else
            ' Only the first nine characters form the key; for example "1234567890" gives
            ' 123456789. CInt needs those characters to be numeric.
            wrkVNameCode = CInt(Mid(Me.txt08メーカーTo.Text, 1, 9))
            keys(0) = wrkVNameCode
            ' Rows.Find searches the table's primary key with the one-element keys array. It
            ' returns Nothing when no row has that code.
            Dim row = gdtbMaker.Rows.Find(keys)
            If row Is Nothing Then
                ' An unknown code stays in the box; only its name label is blanked.
                Me.lbl08メーカーNmTo.Text = ""
                If Me.txt08メーカーTo.Text = "999999999" Then
                    Me.lbl08メーカーNmTo.Text = ""

                End If

            Else
                Me.lbl08メーカーNmTo.Text = row.Item("NM").ToString
            End If
        End If
        '画面移動不可の場合の戻り処理
        If Val(Me.txt08メーカーFrom.Text) > Val(Me.txt08メーカーTo.Text) Then
            ' Val compares the boxes as numbers, so "9" and "10" count as 9 < 10, where a string
            ' comparison would reverse them; an empty box counts as 0. The message text is only
            ' replaced when FncGET_MSG returns True, but cntsubFP_Disp(5) runs either way.
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                ' Focus goes back to the To box, so the range cannot be left reversed without
                ' another pass through this handler.
                Me.txt08メーカーTo.Focus()
                mblnERR_On = True
            End With
        Else
            ' A valid range shows an empty message in the same slot, which clears any earlier
            ' range error.
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If
        ' Reset last, so that a cancel request suppresses the checks of one focus change only.
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Handles the class lower bound, with codes looked up in gdtbClass. There is no order check
    ''' here; the To handler compares the pair.
    ''' </summary>
    Private Sub txt09クラスFrom_LostFocus(sender As Object, e As EventArgs) Handles txt09クラスFrom.LostFocus
        Dim wrkVNameCode As Integer
        Dim keys(0) As Object
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then

            Me.txt09クラスFrom.Text = mstrCd
            Me.lbl09クラスNmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf Me.mblnChk_Cancel = True Or txt09クラスFrom.NnsErrValue = True Then
        ElseIf Me.txt09クラスFrom.Text = vbNullString Then
            '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
            Me.txt09クラスFrom.Text = gudt項目Data(C_クラス).mlngInitFrom     '従コードの一番若い値
            '↑↑2023/09/12 MOD
            Me.txt09クラスFrom.Focus()
            mblnERR_On = True
        Else
            ' The key is the first four characters; for example "00125" gives "0012", which is 12.
            wrkVNameCode = CInt(Mid(Me.txt09クラスFrom.Text, 1, 4))
            keys(0) = wrkVNameCode
            Dim row = gdtbClass.Rows.Find(keys)
            If row Is Nothing Then
                Me.lbl09クラスNmFrom.Text = ""
                If Me.txt09クラスFrom.Text = "0" Then
                    Me.lbl09クラスNmFrom.Text = ""
                End If

            Else
                Me.lbl09クラスNmFrom.Text = row.Item("NM").ToString
            End If
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Handles the class upper bound. It works like the maker To handler but uses four-character
    ''' keys from gdtbClass.
    ''' </summary>
    Private Sub txt09クラスTo_LostFocus(sender As Object, e As EventArgs) Handles txt09クラスTo.LostFocus
        Dim wrkVNameCode As Integer
        Dim keys(0) As Object
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then

            Me.txt09クラスTo.Text = mstrCd
            Me.lbl09クラスNmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf Me.mblnChk_Cancel = True Or txt09クラスTo.NnsErrValue = True Then
        ElseIf Me.txt09クラスTo.Text = vbNullString Then
            '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
            Me.txt09クラスTo.Text = gudt項目Data(C_クラス).mlngInitTo
            '↑↑2023/09/12 MOD
            Me.txt09クラスTo.Focus()
            mblnERR_On = True
        Else
            wrkVNameCode = CInt(Mid(Me.txt09クラスTo.Text, 1, 4))
            keys(0) = wrkVNameCode
            Dim row = gdtbClass.Rows.Find(keys)
            If row Is Nothing Then
                Me.lbl09クラスNmTo.Text = ""
                If Me.txt09クラスTo.Text = "9999" Then
                    Me.lbl09クラスNmTo.Text = ""
                End If

            Else
                Me.lbl09クラスNmTo.Text = row.Item("NM").ToString
            End If
        End If
        '画面移動不可の場合の戻り処理
        If Val(Me.txt09クラスFrom.Text) > Val(Me.txt09クラスTo.Text) Then
            ' From greater than To shows the message and sends focus back to the class To box.
            ' Otherwise the message slot is cleared.
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                Me.txt09クラスTo.Focus()
                mblnERR_On = True
            End With
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Handles the product lower bound. A name is only fetched when gudt項目Data(C_商品).mintFlag is 1;
    ''' otherwise a non-empty box leaves the label with whatever text it already had.
    ''' </summary>
    Private Sub txt10商品From_LostFocus(sender As Object, e As EventArgs) Handles txt10商品From.LostFocus
        Dim blnReadFLG As Boolean
        Dim intTEN As Integer
        Dim lngCODE As Int64

        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt10商品From.Text = mstrCd
            lbl10商品NmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel = True Or txt10商品From.NnsErrValue = True Then
        ElseIf txt10商品From.Text = vbNullString Then

            '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
            txt10商品From.Text = gudt項目Data(C_商品).mlngInitFrom
            '↑↑2023/09/12 MOD

            txt10商品From.Focus()
            mblnERR_On = True
        ElseIf gudt項目Data(C_商品).mintFlag = 1 Then
            ' With mintToTxtFlag 1, the lookup runs only when both store boxes hold identical
            ' text, because the lookup takes a single store code. If the two stores differ, the
            ' label is not touched.
            If gudt項目Data(C_商品).mintToTxtFlag = 1 Then      '店舗コードを流用する場合

                If txt03店舗From.Text = txt03店舗To.Text Then   '両方に同じ店舗コード範囲コードが選択された時のみ名称を取得
                    ' The store is the first five characters of the store From box. The product
                    ' code is the first thirteen characters, read as Int64 because a 13-digit
                    ' value such as 9999999999999 exceeds Integer.
                    intTEN = CInt(Mid(txt03店舗From.Text, 1, 5))
                    lngCODE = CLng(Mid(txt10商品From.Text, 1, 13))

                    ' A new one-element array is assigned before each lookup. The keys are set on
                    ' element 0, and on success the name is read back from that same element.
                    gobjSyohn.mudtSYOHN = New clsSYOHN.mclsSYOHN.Data(0) {}
                    With gobjSyohn.mudtSYOHN(0)
                        .mintKAISYA = gintIni会社
                        .mintTENPO = intTEN
                        .mlngCD = lngCODE
                        blnReadFLG = gobjSyohn.fnc商品_get()
                        If blnReadFLG = True Then
                            lbl10商品NmFrom.Text = .mstrNM
                        Else
                            '名称が無い場合
                            lbl10商品NmFrom.Text = ""
                            If txt10商品From.Text = "0" Then
                                lbl10商品NmFrom.Text = ""
                            End If
                        End If
                    End With
                End If
            Else
                ' Without mintToTxtFlag, the store From box is used whatever the store To box
                ' holds.
                intTEN = CInt(Mid(Me.txt03店舗From.Text, 1, 5))
                lngCODE = CLng(Mid(Me.txt10商品From.Text, 1, 13))

                gobjSyohn.mudtSYOHN = New clsSYOHN.mclsSYOHN.Data(0) {}
                With gobjSyohn.mudtSYOHN(0)
                    .mintKAISYA = gintIni会社
                    .mintTENPO = intTEN
                    .mlngCD = lngCODE
                    blnReadFLG = gobjSyohn.fnc商品_get()
                    If blnReadFLG = True Then
                        lbl10商品NmFrom.Text = .mstrNM
                    Else
                        '名称が無い場合
                        lbl10商品NmFrom.Text = ""

                        If txt10商品From.Text = "0" Then
                            lbl10商品NmFrom.Text = ""
                        End If
                    End If
                End With
            End If
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Handles the product upper bound. It uses the same lookup as the From handler, but with the
    ''' store To box, and then checks the order.
    ''' </summary>
    Private Sub txt10商品To_LostFocus(sender As Object, e As EventArgs) Handles txt10商品To.LostFocus
        Dim blnReadFLG As Boolean
        Dim intTEN As Integer
        Dim lngCODE As Int64
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt10商品To.Text = mstrCd
            lbl10商品NmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel = True Or txt10商品To.NnsErrValue = True Then
        ElseIf txt10商品To.Text = vbNullString Then
            '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
            txt10商品To.Text = gudt項目Data(C_商品).mlngInitTo
            '↑↑2023/09/12 MOD
            txt10商品To.Focus()
            mblnERR_On = True
        ElseIf gudt項目Data(C_商品).mintFlag = 1 Then
            If gudt項目Data(C_商品).mintToTxtFlag = 1 Then      '店舗コードを流用する場合

                If txt03店舗From.Text = txt03店舗To.Text Then   '両方に同じ店舗コード範囲コードが選択された時のみ名称を取得
                    ' This branch only runs when both store boxes match, so using the To box gives
                    ' the same store as the From handler would.
                    intTEN = CInt(Mid(txt03店舗To.Text, 1, 5))
                    lngCODE = CLng(Mid(txt10商品To.Text, 1, 13))

                    gobjSyohn.mudtSYOHN = New clsSYOHN.mclsSYOHN.Data(0) {}
                    With gobjSyohn.mudtSYOHN(0)
                        .mintKAISYA = gintIni会社
                        .mintTENPO = intTEN
                        .mlngCD = lngCODE
                        blnReadFLG = gobjSyohn.fnc商品_get()
                        If blnReadFLG = True Then
                            lbl10商品NmTo.Text = .mstrNM
                        Else
                            '名称が無い場合
                            lbl10商品NmTo.Text = ""
                            If txt10商品To.Text = "9999999999999" Then
                                lbl10商品NmTo.Text = ""
                            End If
                        End If
                    End With
                End If
            Else
                ' The store To box supplies the store here, so From and To names can come from
                ' different stores.
                intTEN = CInt(Mid(Me.txt03店舗To.Text, 1, 5))
                lngCODE = CLng(Mid(Me.txt10商品To.Text, 1, 13))

                gobjSyohn.mudtSYOHN = New clsSYOHN.mclsSYOHN.Data(0) {}
                With gobjSyohn.mudtSYOHN(0)
                    .mintKAISYA = gintIni会社
                    .mintTENPO = intTEN
                    .mlngCD = lngCODE
                    blnReadFLG = gobjSyohn.fnc商品_get()
                    If blnReadFLG = True Then
                        lbl10商品NmTo.Text = .mstrNM
                    Else
                        '名称が無い場合
                        lbl10商品NmTo.Text = ""
                        If txt10商品To.Text = "9999999999999" Then
                            lbl10商品NmTo.Text = ""
                        End If
                    End If
                End With
            End If
        End If
        ' 1.終了コードに開始コードより少ない値は設定できない
        '画面移動不可の場合の戻り処理
        If Val(Me.txt10商品From.Text) > Val(Me.txt10商品To.Text) Then

            ' Only this To handler compares the product pair. A reversed range keeps focus here
            ' and sets mblnERR_On.
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If

                CntFP.cntsubFP_Disp(5)
                Me.txt10商品To.Focus()
                mblnERR_On = True
            End With
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Handles the staff lower bound, with five-character codes looked up in gdtbTanto. The order
    ''' is checked by the To handler.
    ''' </summary>
    Private Sub txt11担当From_LostFocus(sender As Object, e As EventArgs) Handles txt11担当From.LostFocus
        Dim wrkVNameCode As Integer
        Dim keys(0) As Object
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then

            Me.txt11担当From.Text = mstrCd
            Me.lbl11担当NmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf Me.mblnChk_Cancel = True Or txt11担当From.NnsErrValue = True Then
        ElseIf Me.txt11担当From.Text = vbNullString Then
            '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
            Me.txt11担当From.Text = gudt項目Data(C_担当).mlngInitFrom     '従コードの一番若い値
            '↑↑2023/09/12 MOD
            Me.txt11担当From.Focus()
            mblnERR_On = True
        Else
            ' For example, "123456" becomes key 12345.
            wrkVNameCode = CInt(Mid(Me.txt11担当From.Text, 1, 5))
            keys(0) = wrkVNameCode
            Dim row = gdtbTanto.Rows.Find(keys)
            If row Is Nothing Then
                Me.lbl11担当NmFrom.Text = ""
                If Me.txt11担当From.Text = "0" Then
                    Me.lbl11担当NmFrom.Text = ""
                End If

            Else
                Me.lbl11担当NmFrom.Text = row.Item("NM").ToString
            End If
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Handles the staff upper bound, using the same five-character lookup in gdtbTanto as the From
    ''' handler.
    ''' </summary>
    Private Sub txt11担当To_LostFocus(sender As Object, e As EventArgs) Handles txt11担当To.LostFocus
        Dim wrkVNameCode As Integer
        Dim keys(0) As Object
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then

            Me.txt11担当To.Text = mstrCd
            Me.lbl11担当NmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf Me.mblnChk_Cancel = True Or txt11担当To.NnsErrValue = True Then
        ElseIf Me.txt11担当To.Text = vbNullString Then
            '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
            Me.txt11担当To.Text = gudt項目Data(C_担当).mlngInitTo
            '↑↑2023/09/12 MOD
            Me.txt11担当To.Focus()
            mblnERR_On = True
        Else
            wrkVNameCode = CInt(Mid(Me.txt11担当To.Text, 1, 5))
            keys(0) = wrkVNameCode
            Dim row = gdtbTanto.Rows.Find(keys)
            If row Is Nothing Then
                Me.lbl11担当NmTo.Text = ""
                If Me.txt11担当To.Text = "99999" Then
                    Me.lbl11担当NmTo.Text = ""
                End If

            Else
                Me.lbl11担当NmTo.Text = row.Item("NM").ToString
            End If
        End If
        ' The staff From and To boxes are compared as numbers. A reversed range keeps focus on the
        ' To box.
        If Val(Me.txt11担当From.Text) > Val(Me.txt11担当To.Text) Then
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If

                CntFP.cntsubFP_Disp(5)
                Me.txt11担当To.Focus()
                mblnERR_On = True
            End With
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Handles the customer lower bound. The name comes from gobjKmf using the company and a
    ''' 13-character code; no store is involved.
    ''' </summary>
    Private Sub txt12顧客From_LostFocus(sender As Object, e As EventArgs) Handles txt12顧客From.LostFocus
        Dim blnReadFLG As Boolean

        Dim lngCODE As Int64
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt12顧客From.Text = mstrCd
            lbl12顧客NmFrom.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel = True Or txt12顧客From.NnsErrValue = True Then
        ElseIf txt12顧客From.Text = vbNullString Then
            '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
            txt12顧客From.Text = gudt項目Data(C_顧客).mlngInitFrom     '従コードの一番若い値
            '↑↑2023/09/12 MOD
            txt12顧客From.Focus()
            mblnERR_On = True
        Else
            lngCODE = CLng(Mid(txt12顧客From.Text, 1, 13))

            ' Like the product lookup, a fresh one-element array carries the keys in and the name
            ' back out through element 0.
            gobjKmf.mudtKMF = New clsKMF.mclsKMF.Data(0) {}
            With gobjKmf.mudtKMF(0)
                .mintKAISYA = gintIni会社
                .mlngCCD = lngCODE
                blnReadFLG = gobjKmf.fnc顧客_get()
                If blnReadFLG = True Then
                    lbl12顧客NmFrom.Text = .mstrNM
                Else
                    '名称が無い場合
                    lbl12顧客NmFrom.Text = ""
                    If txt12顧客From.Text = "0" Then
                        lbl12顧客NmFrom.Text = ""
                    End If
                End If
            End With
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Handles the customer upper bound. It uses the same gobjKmf lookup as the From handler and
    ''' then the order check.
    ''' </summary>
    Private Sub txt12顧客To_LostFocus(sender As Object, e As EventArgs) Handles txt12顧客To.LostFocus

        Dim blnReadFLG As Boolean
        Dim lngCODE As Int64
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If mintHomeFlag = 1 Then
            txt12顧客To.Text = mstrCd
            lbl12顧客NmTo.Text = mstrNm
            mintHomeFlag = 0
        ElseIf mblnChk_Cancel = True Or txt12顧客To.NnsErrValue = True Then
        ElseIf txt12顧客To.Text = vbNullString Then
            '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
            txt12顧客To.Text = gudt項目Data(C_顧客).mlngInitTo
            '↑↑2023/09/12 MOD
            txt12顧客To.Focus()
            mblnERR_On = True
        Else

            lngCODE = CLng(Mid(txt12顧客To.Text, 1, 13))

            gobjKmf.mudtKMF = New clsKMF.mclsKMF.Data(0) {}
            With gobjKmf.mudtKMF(0)
                .mintKAISYA = gintIni会社
                .mlngCCD = lngCODE
                blnReadFLG = gobjKmf.fnc顧客_get()
                If blnReadFLG = True Then
                    lbl12顧客NmTo.Text = .mstrNM
                Else
                    '名称が無い場合
                    lbl12顧客NmTo.Text = ""
                    If txt12顧客To.Text = "9999999999999" Then
                        lbl12顧客NmTo.Text = ""
                    End If
                End If
            End With
        End If
        ' 1.終了コードに開始コードより少ない値は設定できない
        '画面移動不可の場合の戻り処理
        If Val(Me.txt12顧客From.Text) > Val(Me.txt12顧客To.Text) Then

            ' A customer From greater than To keeps focus on the To box. Otherwise the message
            ' slot is cleared.
            With gobjCommDB
                If .FncGET_MSG(16, 16) = True Then
                    CntFP.mcntFPstrMsg = .mstrMsg_1
                End If
                CntFP.cntsubFP_Disp(5)
                Me.txt12顧客To.Focus()
                mblnERR_On = True
            End With
        Else
            CntFP.mcntFPstrMsg = ""
            CntFP.cntsubFP_Disp(5)
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Item 13 has no mintHomeFlag branch and no name lookup. Only an empty box is handled, by
    ''' restoring the initial lower bound.
    ''' </summary>
    Private Sub txt13客層From_LostFocus(sender As Object, e As EventArgs) Handles txt13客層From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If Me.mblnChk_Cancel = True Or txt13客層From.NnsErrValue = True Then
        ElseIf Me.txt13客層From.Text = vbNullString Then
            '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
            Me.txt13客層From.Text = gudt項目Data(C_客層).mlngInitFrom     '従コードの一番若い値
            '↑↑2023/09/12 MOD
            Me.txt13客層From.Focus()
            mblnERR_On = True
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Unlike items 08 to 12, the order check here sits inside the Else, so it is skipped when
    ''' mblnChk_Cancel or NnsErrValue is set. It still runs right after an empty box has been
    ''' refilled.
    ''' </summary>
    Private Sub txt13客層To_LostFocus(sender As Object, e As EventArgs) Handles txt13客層To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If Me.mblnChk_Cancel = True Or txt13客層To.NnsErrValue = True Then
        Else
            If Me.txt13客層To.Text = vbNullString Then
                '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
                Me.txt13客層To.Text = gudt項目Data(C_客層).mlngInitTo
                '↑↑2023/09/12 MOD
                Me.txt13客層To.Focus()
                mblnERR_On = True
            End If
            ' 1.終了コードに開始コードより少ない値は設定できない
            '画面移動不可の場合の戻り処理
            If Val(Me.txt13客層From.Text) > Val(Me.txt13客層To.Text) Then

                ' A reversed range shows the message and returns focus to the item 13 To box.
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    Me.txt13客層To.Focus()
                    mblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If
        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Item 14 lower bound: only an empty box is handled, by restoring
    ''' gudt項目Data(C_酒級).mlngInitFrom and refocusing.
    ''' </summary>
    Private Sub txt14酒級From_LostFocus(sender As Object, e As EventArgs) Handles txt14酒級From.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If Me.mblnChk_Cancel = True Or txt14酒級From.NnsErrValue = True Then
        ElseIf Me.txt14酒級From.Text = vbNullString Then
            '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
            Me.txt14酒級From.Text = gudt項目Data(C_酒級).mlngInitFrom     '従コードの一番若い値
            '↑↑2023/09/12 MOD
            Me.txt14酒級From.Focus()
            mblnERR_On = True
        End If

        mblnChk_Cancel = False
    End Sub

    ''' <summary>
    ''' Item 14 upper bound: the empty check and order check are both skipped on cancel or
    ''' NnsErrValue, as with item 13.
    ''' </summary>
    Private Sub txt14酒級To_LostFocus(sender As Object, e As EventArgs) Handles txt14酒級To.LostFocus
        mblnERR_On = False
        mconCONTROL = Me.ActiveControl

        If Me.mblnChk_Cancel = True Or txt14酒級To.NnsErrValue = True Then
        Else
            If Me.txt14酒級To.Text = vbNullString Then
                '↓↓2023/09/12 MOD 従コード、前に戻る 変更キーが今は機能していないため。
                Me.txt14酒級To.Text = gudt項目Data(C_酒級).mlngInitTo
                '↑↑2023/09/12 MOD
                Me.txt14酒級To.Focus()
                mblnERR_On = True
            End If
            ' 1.終了コードに開始コードより少ない値は設定できない
            '画面移動不可の場合の戻り処理
            If Val(Me.txt14酒級From.Text) > Val(Me.txt14酒級To.Text) Then

                ' From greater than To shows the message and keeps focus on the item 14 To box.
                ' Otherwise the message slot is cleared.
                With gobjCommDB
                    If .FncGET_MSG(16, 16) = True Then
                        CntFP.mcntFPstrMsg = .mstrMsg_1
                    End If
                    CntFP.cntsubFP_Disp(5)
                    Me.txt14酒級To.Focus()
                    mblnERR_On = True
                End With
            Else
                CntFP.mcntFPstrMsg = ""
                CntFP.cntsubFP_Disp(5)
            End If
        End If
        mblnChk_Cancel = False
    End Sub

End Class
