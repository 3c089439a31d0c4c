Option Strict Off
Option Explicit On

Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form
#Region "画面項目セット処理"
    '''=========================================================================
    ''' <summary>画面項目セット処理</summary>
    '''=========================================================================
    Private Sub sub画面項目セット処理()
        ' Lays out the filter header from gudt項目Data and gudtラジオボタン項目Data. Each item whose flag is
        ' 1 gets its position, tab order, caption, visibility, defaults and length limits. Its row
        ' is then folded into intStartLine and intEndLine, which finally size pnlHead and place
        ' dgvBody below it. Apart from the note, store-lock and item 29 cases, this routine only
        ' switches controls on. So items and options whose flag is not 1 keep whatever state they
        ' had before it runs.
        Dim s As Integer

        ' Entry 0 of gudt項目Data holds only the window title; the filter items start at index 1.
        ' RTrim strips only trailing spaces.
        gHeaderTitle = RTrim(gudt項目Data(C_タイトル).mstrMemo1) 'View画面のタイトルバー

        ' The start value is set high and the end value low, so the first shown control replaces
        ' both. Both must be reset here because the same fields also collect the option group
        ' bounds further down.
        intStartLine = 780 : intEndLine = 0
        'ヘッダー情報セット
        For s = 1 To mintMax_項目 / 2
            ' The loop bound mintMax_項目 / 2 is a floating division. With Option Strict Off it is
            ' rounded to Integer for the loop, and halves round to even. For example, 61 / 2 =
            ' 30.5 runs s to 30, while 63 / 2 = 31.5 runs it to 32. Only cases 1 to 30 exist, so
            ' any s above 30 matches no Case and does nothing.
            With gudt項目Data(s)
                ' Each Case owns a fixed set of controls. The record decides where they go and
                ' whether they show, but the Case number alone decides which controls are touched.
                Select Case s

                    ' Items 1, 2 and 10 to 30 have text boxes only. Items 3 to 9 also carry a
                    ' combo box on each side, placed at C_Left_FrCm and C_Left_ToCm on the same
                    ' row.
                    Case C_日付
                        '日付--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Every control on the row is placed as an offset from the record's
                        ' mintPosX and mintPosY. Moving an item only needs its record changed, and
                        ' the offsets keep the controls lined up with the other items.
                        lbl01日付.Left = .mintPosX
                        ' The From box's Left is the record's mintPosX plus C_Left_FrTx, and every
                        ' other control on the row is offset from the same X. For example,
                        ' mintPosX 10 puts lbl01日付 at Left 10 and this box at 10 + C_Left_FrTx.
                        ' Changing mintPosX to 30 moves the whole row 20 to the right and leaves
                        ' every gap between its controls as it was.
                        txt01日付From.Left = .mintPosX + C_Left_FrTx
                        lbl01日付NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl01日付から.Left = .mintPosX + C_Left_Kara
                        ' The To box and To name label are placed even when mintToTxtFlag is not
                        ' 1. Their position is therefore always up to date, and if the To side is
                        ' made visible elsewhere, no separate layout step is needed.
                        txt01日付To.Left = .mintPosX + C_Left_ToTx
                        lbl01日付NmTo.Left = .mintPosX + C_Left_ToNm
                        ' The note label takes the From box's offset rather than the caption's. A
                        ' note therefore starts under the input column of the row, not under the
                        ' item name.
                        lbl01日付Note.Left = .mintPosX + C_Left_FrTx
                        ' All of the row's controls except the note take their Top from the same
                        ' mintPosY. With mintPosY 40, the caption, both boxes, both name labels
                        ' and the から label sit at Top 40.
                        lbl01日付.Top = .mintPosY
                        txt01日付From.Top = .mintPosY
                        lbl01日付NmFrom.Top = .mintPosY
                        lbl01日付から.Top = .mintPosY
                        txt01日付To.Top = .mintPosY
                        lbl01日付NmTo.Top = .mintPosY
                        ' The note label is the only control placed off the row. It shares the
                        ' From box's Left and sits 22 below the row.
                        lbl01日付Note.Top = .mintPosY + 22
                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            ' mTxtBox is last-wins across the loop. A later item that meets its
                            ' own test replaces this choice, so when several items qualify, the
                            ' one with the highest s gets first focus. If no item qualifies,
                            ' mTxtBox keeps whatever it held before this routine ran.
                            mTxtBox = txt01日付From '最初のフォーカス
                        ' The ElseIf is reached only when mintIndex is not 1. Index 1 claims first
                        ' focus unconditionally, and index 3 claims it only under the store-lock
                        ' test inside this branch. Any other index never touches mTxtBox.
                        ElseIf .mintIndex = 3 Then
                            ' With a specific store set (neither 0 nor 99999), the store item
                            ' never claims focus and its boxes are disabled. In that case the item
                            ' whose mintIndex is 3 takes first focus instead. This test and its
                            ' twins in the other items must stay the exact opposite of the store
                            ' item's own test.
                            If gintIni店舗 <> 0 And gintIni店舗 <> 99999 Then
                                mTxtBox = txt01日付From '最初のフォーカス
                            End If
                        End If
                        ' TabIndex is copied from the record without checks. A negative mintIndex
                        ' makes the setter throw ArgumentOutOfRangeException, and that ends the
                        ' routine before pnlHead and dgvBody are resized.
                        txt01日付From.TabIndex = .mintIndex
                        ' Any non-zero mintTabStop turns the tab stop on, so 2 or -1 behave like
                        ' 1.
                        txt01日付From.TabStop = IIf(.mintTabStop = 0, False, True)
                        ' The To box always takes the index right after From, so each item uses
                        ' two tab indexes. Items whose mintIndex values differ by less than 2 end
                        ' up with duplicate tab indexes.
                        txt01日付To.TabIndex = .mintIndex + 1
                        ' The To box follows the same tab-stop rule as the From box. One
                        ' mintTabStop value therefore puts both boxes in or out of the tab order
                        ' together, and the rule is applied even while the To box stays hidden.
                        txt01日付To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl01日付.Text = Trim(.mstrName)
                        '可視性をセット
                        lbl01日付.Visible = True
                        ' The From side is always switched on for a shown item. The To side (the
                        ' から label, the To box and the To name label) is switched on only when
                        ' mintToTxtFlag is 1; otherwise it keeps its earlier state.
                        lbl01日付NmFrom.Visible = True
                        ' Visible and Enabled are set as separate properties. A control left with
                        ' Enabled = False before this routine would otherwise be shown but refuse
                        ' input. The note and store-lock blocks further down also depend on
                        ' switching the two separately.
                        txt01日付From.Visible = True
                        lbl01日付.Enabled = True
                        lbl01日付NmFrom.Enabled = True
                        txt01日付From.Enabled = True
                        ' Only the value 1 opens the To side; 0, 2 or -1 leave the To controls
                        ' untouched. Whether a flag of 0 gives a single-value row therefore
                        ' depends on the state those controls already had when this routine ran.
                        If .mintToTxtFlag = 1 Then
                            lbl01日付NmTo.Visible = True
                            lbl01日付から.Visible = True
                            txt01日付To.Visible = True
                            lbl01日付NmTo.Enabled = True
                            lbl01日付から.Enabled = True
                            txt01日付To.Enabled = True
                        End If
                        ' This block must follow the visibility block, because it hides name
                        ' labels that block has just shown. For this item the note replaces only
                        ' the two name labels; the text boxes stay usable.
                        If .mintNoteFlag = 1 Then
                            lbl01日付Note.Visible = True
                            lbl01日付Note.Enabled = True
                            ' The note text is copied exactly as stored. This item's caption goes
                            ' through Trim, but the note keeps any leading or trailing spaces from
                            ' the record.
                            lbl01日付Note.Text = .mstrNoteContents
                            lbl01日付NmFrom.Visible = False
                            lbl01日付NmFrom.Enabled = False
                            lbl01日付NmTo.Visible = False
                            lbl01日付NmTo.Enabled = False
                        End If
                        ' From and To always get the same byte limit, so a range cannot allow a
                        ' longer value on one side.
                        txt01日付From.NnsMaxByte = .mintNnsMaxByte
                        txt01日付To.NnsMaxByte = .mintNnsMaxByte
                        ' A negative mintNnsMaxByte makes the MaxLength assignment throw
                        ' ArgumentOutOfRangeException. A value of 0 removes the explicit character
                        ' limit of the text box.
                        txt01日付From.MaxLength = .mintNnsMaxByte
                        txt01日付To.MaxLength = .mintNnsMaxByte

                        ' From and To carry the same Tag, so either box identifies the same item.
                        ' In this item the Tag equals the Case number.
                        txt01日付From.Tag = C_日付 'テキストボックスの種別を保存
                        txt01日付To.Tag = C_日付 'テキストボックスの種別を保存

                        ' Only the From box is measured, since every other control on the row
                        ' shares its Top; the note label below the row is not counted. For
                        ' example, rows at Top 12 and 44, each 20 high, leave intStartLine at 12
                        ' and intEndLine at 64. Fields and option groups share these two values,
                        ' so the panel covers both.
                        If intStartLine > txt01日付From.Top Then
                            ' For example, if this is the first shown item and its row has Top 40,
                            ' intStartLine drops from 780 to 40 here. A later item with a smaller
                            ' Top lowers it further.
                            intStartLine = txt01日付From.Top
                        End If
                        If intEndLine < (txt01日付From.Top + txt01日付From.Height) Then
                            ' The bottom edge is the From box's Top plus its Height. A row at Top
                            ' 40 with a box 22 high lifts intEndLine from 0 to 62 when it is the
                            ' first shown item.
                            intEndLine = txt01日付From.Top + txt01日付From.Height
                        End If
                        '--------------------------------------------------
                    Case C_時間
                        '時間--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 2 uses the same offset constants as item 1. Two records with equal
                        ' mintPosX therefore give rows whose captions, boxes and labels start at
                        ' identical Left values.
                        lbl02時間.Left = .mintPosX
                        txt02時間From.Left = .mintPosX + C_Left_FrTx
                        lbl02時間NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl02時間から.Left = .mintPosX + C_Left_Kara
                        txt02時間To.Left = .mintPosX + C_Left_ToTx
                        lbl02時間NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl02時間Note.Left = .mintPosX + C_Left_FrTx
                        lbl02時間.Top = .mintPosY
                        txt02時間From.Top = .mintPosY
                        lbl02時間NmFrom.Top = .mintPosY
                        lbl02時間から.Top = .mintPosY
                        txt02時間To.Top = .mintPosY
                        lbl02時間NmTo.Top = .mintPosY
                        ' The note sits 22 below the row. With mintPosY 40 its Top is 62, so a
                        ' following item placed at Top 50 would lie over it. Neither the note nor
                        ' that overlap is seen by the extent checks.
                        lbl02時間Note.Top = .mintPosY + 22
                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt02時間From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            ' This store test lists 99999 before 0, the reverse of item 1. And
                            ' evaluates both comparisons either way, so the order changes nothing:
                            ' only a value that is neither 0 nor 99999 lets index 3 claim focus.
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt02時間From '最初のフォーカス
                            End If
                        End If
                        ' For example, mintIndex 7 gives the From box TabIndex 7 and the To box 8.
                        ' An item meant to follow in tab order needs mintIndex 9 or above, or it
                        ' shares index 8.
                        txt02時間From.TabIndex = .mintIndex
                        txt02時間From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt02時間To.TabIndex = .mintIndex + 1
                        txt02時間To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl02時間.Text = .mstrName
                        '可視性をセット
                        lbl02時間.Visible = True
                        ' The caption of this item is taken from mstrName without Trim, unlike
                        ' item 1. So trailing spaces in the record reach lbl02時間; the same holds
                        ' for every item after this one.
                        lbl02時間NmFrom.Visible = True
                        txt02時間From.Visible = True
                        lbl02時間.Enabled = True
                        lbl02時間NmFrom.Enabled = True
                        txt02時間From.Enabled = True
                        If .mintToTxtFlag = 1 Then
                            lbl02時間NmTo.Visible = True
                            txt02時間To.Visible = True
                            lbl02時間から.Visible = True
                            lbl02時間NmTo.Enabled = True
                            lbl02時間から.Enabled = True
                            txt02時間To.Enabled = True
                        End If
                        ' When a note is present, this block switches off the two name labels that
                        ' were switched on just above. The row then shows the caption, the From
                        ' and To boxes and the note, with no name labels.
                        If .mintNoteFlag = 1 Then
                            lbl02時間Note.Visible = True
                            lbl02時間Note.Enabled = True
                            lbl02時間Note.Text = .mstrNoteContents
                            lbl02時間NmFrom.Visible = False
                            lbl02時間NmFrom.Enabled = False
                            lbl02時間NmTo.Visible = False
                            lbl02時間NmTo.Enabled = False
                        End If
                        ' NnsMaxByte and MaxLength always receive the same record value here, so
                        ' the two limits on each box never differ.
                        txt02時間From.NnsMaxByte = .mintNnsMaxByte
                        txt02時間To.NnsMaxByte = .mintNnsMaxByte
                        txt02時間From.MaxLength = .mintNnsMaxByte
                        txt02時間To.MaxLength = .mintNnsMaxByte
                        ' Both boxes carry C_時間, so reading the Tag of either box gives the same
                        ' item key.
                        txt02時間From.Tag = C_時間 'テキストボックスの種別を保存
                        txt02時間To.Tag = C_時間 'テキストボックスの種別を保存

                        ' Each Case compares against the value left by earlier items. If item 1
                        ' sat at Top 40 and this row at Top 12, intStartLine drops from 40 to 12
                        ' here. If this row sat lower, the earlier value would stay.
                        If intStartLine > txt02時間From.Top Then
                            intStartLine = txt02時間From.Top
                        End If
                        ' With this row's box at Top 12 and Height 22, intEndLine becomes 34 only
                        ' if every earlier shown row ended above 34. Otherwise the earlier bottom
                        ' edge is kept.
                        If intEndLine < (txt02時間From.Top + txt02時間From.Height) Then
                            intEndLine = txt02時間From.Top + txt02時間From.Height
                        End If
                        '--------------------------------------------------
                    Case C_店舗
                        '店舗--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' The store row carries two extra controls, one combo on each side. They
                        ' are placed with C_Left_FrCm and C_Left_ToCm from the same mintPosX as
                        ' the rest of the row.
                        lbl03店舗.Left = .mintPosX
                        txt03店舗From.Left = .mintPosX + C_Left_FrTx
                        ' The store combos share the row with the store text boxes, and both are
                        ' shown when the item is shown.
                        cbo03店舗_F.Left = .mintPosX + C_Left_FrCm
                        lbl03店舗NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl03店舗から.Left = .mintPosX + C_Left_Kara
                        txt03店舗To.Left = .mintPosX + C_Left_ToTx
                        ' The To combo is positioned whatever mintToTxtFlag says, so its place is
                        ' set even when the To side stays hidden.
                        cbo03店舗_T.Left = .mintPosX + C_Left_ToCm
                        lbl03店舗NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl03店舗Note.Left = .mintPosX + C_Left_FrTx
                        lbl03店舗.Top = .mintPosY
                        ' The combos share the row's Top with the text boxes. A record with
                        ' mintPosY 40 therefore places both store combos at Top 40, next to the
                        ' boxes.
                        cbo03店舗_F.Top = .mintPosY
                        txt03店舗From.Top = .mintPosY
                        lbl03店舗NmFrom.Top = .mintPosY
                        lbl03店舗から.Top = .mintPosY
                        cbo03店舗_T.Top = .mintPosY
                        txt03店舗To.Top = .mintPosY
                        lbl03店舗NmTo.Top = .mintPosY
                        ' The note offset of 22 is the same for every item, so a store note
                        ' appears under the From box column just as the other items' notes do.
                        lbl03店舗Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If gintIni店舗 = 99999 Or gintIni店舗 = 0 Then
                            ' The store item claims first focus only when no specific store is
                            ' set, that is when gintIni店舗 is 0 or 99999. Otherwise its boxes are
                            ' disabled further down, and a disabled control cannot take focus.
                            If .mintIndex = 1 Then
                                ' Item 3 has no branch for mintIndex 3. Its From box claims first
                                ' focus only through index 1, and only when the store is open. It
                                ' never takes focus through the store-lock route that the other
                                ' items use.
                                mTxtBox = txt03店舗From '最初のフォーカス
                            End If
                        End If
                        ' Tab indexes are assigned even when the lock further down disables these
                        ' boxes. A disabled control is passed over when the user tabs, so the
                        ' indexes take effect only when gintIni店舗 is 0 or 99999.
                        txt03店舗From.TabIndex = .mintIndex
                        txt03店舗From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt03店舗To.TabIndex = .mintIndex + 1
                        txt03店舗To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl03店舗.Text = .mstrName
                        '可視性をセット
                        lbl03店舗.Visible = True
                        ' The From combo is shown together with the From box, so both ways of
                        ' giving a store appear on the From side. The To combo waits for
                        ' mintToTxtFlag, as the To box does.
                        cbo03店舗_F.Visible = True
                        txt03店舗From.Visible = True
                        lbl03店舗NmFrom.Visible = True
                        lbl03店舗.Enabled = True
                        cbo03店舗_F.Enabled = True
                        txt03店舗From.Enabled = True
                        lbl03店舗NmFrom.Enabled = True
                        ' With mintToTxtFlag 1, the To side of the store row appears, combo
                        ' included. Any other value leaves all four To-side controls as they were.
                        If .mintToTxtFlag = 1 Then
                            lbl03店舗から.Visible = True
                            cbo03店舗_T.Visible = True
                            txt03店舗To.Visible = True
                            lbl03店舗NmTo.Visible = True
                            lbl03店舗から.Enabled = True
                            cbo03店舗_T.Enabled = True
                            txt03店舗To.Enabled = True
                            lbl03店舗NmTo.Enabled = True
                        End If
                        ' With a note, this item hides the name labels and both combos, while the
                        ' text boxes stay. The lock below still applies on top of this.
                        If .mintNoteFlag = 1 Then
                            ' The note hides and disables both name labels and both combos. If
                            ' mintToTxtFlag was not 1, the To combo is hidden here even though
                            ' this routine never showed it.
                            lbl03店舗NmFrom.Visible = False
                            lbl03店舗NmFrom.Enabled = False
                            cbo03店舗_F.Visible = False
                            cbo03店舗_F.Enabled = False
                            lbl03店舗NmTo.Visible = False
                            lbl03店舗NmTo.Enabled = False
                            cbo03店舗_T.Visible = False
                            cbo03店舗_T.Enabled = False
                            ' The store row's note label is shown and filled only when
                            ' mintNoteFlag is 1. Without a note it keeps the state it already had.
                            lbl03店舗Note.Visible = True
                            lbl03店舗Note.Enabled = True
                            lbl03店舗Note.Text = .mstrNoteContents
                        End If
                        '<<店舗指定あり＝使用不可>>
                        If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                            ' This lock must stay after the visibility block above, which has just
                            ' set Enabled to True on these boxes. Moved earlier, it would be
                            ' undone. The boxes keep the store written into them below; they only
                            ' refuse input.
                            txt03店舗From.Enabled = False
                            ' The To box is disabled even when mintToTxtFlag is not 1 and the box
                            ' is hidden. If it is made visible afterwards, it is still locked.
                            txt03店舗To.Enabled = False
                            ' The combos are locked together with the text boxes, so neither input
                            ' path can change the store while a specific one is set. With
                            ' gintIni店舗 5, all four controls end up disabled.
                            cbo03店舗_F.Enabled = False
                            cbo03店舗_T.Enabled = False
                        End If
                        'デフォルト値を設定
                        If gintIni店舗 = 99999 Then
                            ' Defaults and the lock split the values of gintIni店舗 differently.
                            ' Only 99999 takes the record defaults, for both the text boxes and
                            ' the combos. Any other value, 0 included, puts gintIni処理店舗 in both
                            ' text boxes and leaves the combos untouched. So with 0 the store
                            ' boxes stay editable but start on that store.
                            txt03店舗From.Text = .mlngInitFrom
                            ' Under Option Strict Off the Long default converts to text
                            ' implicitly. A record with mlngInitTo 999 puts "999" in the To box;
                            ' the From box was filled the same way from mlngInitFrom.
                            txt03店舗To.Text = .mlngInitTo
                            ' The From combo receives the same default as the From box. With
                            ' mlngInitFrom 1, both show "1" when gintIni店舗 is 99999.
                            cbo03店舗_F.Text = .mlngInitFrom
                            cbo03店舗_T.Text = .mlngInitTo
                        Else
                            ' Every value of gintIni店舗 other than 99999 reaches this branch. With
                            ' gintIni処理店舗 12 the From box reads "12", and the next statement gives
                            ' the To box the same "12".
                            txt03店舗From.Text = gintIni処理店舗
                            txt03店舗To.Text = gintIni処理店舗
                        End If
                        ' The store boxes get the record's byte limit whichever default branch
                        ' ran, so a locked box and an open box end up with the same limit.
                        txt03店舗From.NnsMaxByte = .mintNnsMaxByte
                        txt03店舗To.NnsMaxByte = .mintNnsMaxByte
                        txt03店舗From.MaxLength = .mintNnsMaxByte
                        txt03店舗To.MaxLength = .mintNnsMaxByte

                        ' The combos get the same limit as the text boxes. A negative value throws
                        ' here just as it does for a text box.
                        cbo03店舗_F.MaxLength = .mintNnsMaxByte
                        cbo03店舗_T.MaxLength = .mintNnsMaxByte

                        ' The Tag is set on the text boxes only; the combos carry none.
                        txt03店舗From.Tag = C_店舗 'テキストボックスの種別を保存
                        txt03店舗To.Tag = C_店舗 'テキストボックスの種別を保存
                        If intStartLine > txt03店舗From.Top Then
                            ' The store row is measured by its From box, like the other rows. With
                            ' this row at Top 12 and intStartLine already 40 from item 1, the
                            ' start moves up to 12.
                            intStartLine = txt03店舗From.Top
                        End If
                        If intEndLine < txt03店舗From.Top + txt03店舗From.Height Then
                            ' Only the text box is measured, not the combos. If a combo were
                            ' taller than the From box, its extra height would fall outside the
                            ' computed extent.
                            intEndLine = txt03店舗From.Top + txt03店舗From.Height
                        End If
                        '--------------------------------------------------
                    Case C_大分類
                        '大分類--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 4 follows the store row's layout: caption, From box, From combo,
                        ' From name label, から label, To box, To combo, To name label and note. All
                        ' of them are offset from mintPosX.
                        lbl04大分類.Left = .mintPosX
                        txt04大分類From.Left = .mintPosX + C_Left_FrTx
                        cbo04大分類_F.Left = .mintPosX + C_Left_FrCm
                        lbl04大分類NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl04大分類から.Left = .mintPosX + C_Left_Kara
                        txt04大分類To.Left = .mintPosX + C_Left_ToTx
                        cbo04大分類_T.Left = .mintPosX + C_Left_ToCm
                        lbl04大分類NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl04大分類Note.Left = .mintPosX + C_Left_FrTx
                        lbl04大分類.Top = .mintPosY
                        txt04大分類From.Top = .mintPosY
                        cbo04大分類_F.Top = .mintPosY
                        lbl04大分類NmFrom.Top = .mintPosY
                        lbl04大分類から.Top = .mintPosY
                        txt04大分類To.Top = .mintPosY
                        cbo04大分類_T.Top = .mintPosY
                        lbl04大分類NmTo.Top = .mintPosY
                        ' For a record with mintPosY 100, the eight row controls sit at Top 100
                        ' and the note at 122.
                        lbl04大分類Note.Top = .mintPosY + 22
                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt04大分類From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt04大分類From '最初のフォーカス
                            End If
                        End If
                        ' A record with mintIndex 11 gives the From box TabIndex 11 and the To box
                        ' 12. The combos get no TabIndex here and keep the ones they already had.
                        txt04大分類From.TabIndex = .mintIndex
                        txt04大分類From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt04大分類To.TabIndex = .mintIndex + 1
                        txt04大分類To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl04大分類.Text = .mstrName
                        '可視性をセット
                        lbl04大分類.Visible = True
                        ' The From box and From combo are switched on together. The default text
                        ' written below is the same for both, so they start on the same value.
                        txt04大分類From.Visible = True
                        cbo04大分類_F.Visible = True
                        lbl04大分類NmFrom.Visible = True
                        lbl04大分類.Enabled = True
                        txt04大分類From.Enabled = True
                        cbo04大分類_F.Enabled = True
                        lbl04大分類NmFrom.Enabled = True
                        ' The To box and To combo switch on as a pair, together with the から label
                        ' and the To name label, and only when mintToTxtFlag is 1.
                        If .mintToTxtFlag = 1 Then
                            lbl04大分類から.Visible = True
                            lbl04大分類NmTo.Visible = True
                            txt04大分類To.Visible = True
                            cbo04大分類_T.Visible = True
                            lbl04大分類から.Enabled = True
                            txt04大分類To.Enabled = True
                            cbo04大分類_T.Enabled = True
                            lbl04大分類NmTo.Enabled = True
                        End If
                        ' With a note, this item hides both text boxes, both combos and both name
                        ' labels. Defaults, limits and the Tag are still written below, so the
                        ' hidden boxes keep values.
                        If .mintNoteFlag = 1 Then
                            lbl04大分類Note.Visible = True
                            lbl04大分類Note.Enabled = True
                            lbl04大分類Note.Text = .mstrNoteContents
                            ' This block runs after the visibility block, so a note overrides
                            ' mintToTxtFlag. With both flags at 1, the To controls are first shown
                            ' and then hidden again.
                            txt04大分類From.Visible = False
                            txt04大分類From.Enabled = False
                            cbo04大分類_F.Visible = False
                            cbo04大分類_F.Enabled = False
                            lbl04大分類NmFrom.Visible = False
                            lbl04大分類NmFrom.Enabled = False
                            txt04大分類To.Visible = False
                            txt04大分類To.Enabled = False
                            cbo04大分類_T.Visible = False
                            cbo04大分類_T.Enabled = False
                            lbl04大分類NmTo.Visible = False
                            lbl04大分類NmTo.Enabled = False


                        End If
                        'デフォルト値を設定
                        txt04大分類From.Text = .mlngInitFrom
                        ' On each side the text box and the combo start from the same default.
                        cbo04大分類_F.Text = .mlngInitFrom
                        ' The To default is written even when the To side is hidden, so a hidden
                        ' box still holds mlngInitTo. A record with mlngInitTo 99 leaves "99" in
                        ' it.
                        txt04大分類To.Text = .mlngInitTo
                        cbo04大分類_T.Text = .mlngInitTo
                        txt04大分類From.NnsMaxByte = .mintNnsMaxByte
                        txt04大分類To.NnsMaxByte = .mintNnsMaxByte
                        txt04大分類From.MaxLength = .mintNnsMaxByte
                        ' The combo limits use the same record value as the text boxes. A value of
                        ' 3 caps the typed text of all four inputs on this row at three
                        ' characters.
                        cbo04大分類_F.MaxLength = .mintNnsMaxByte
                        txt04大分類To.MaxLength = .mintNnsMaxByte
                        cbo04大分類_T.MaxLength = .mintNnsMaxByte
                        txt04大分類From.Tag = C_大分類 'テキストボックスの種別を保存
                        txt04大分類To.Tag = C_大分類 'テキストボックスの種別を保存
                        ' With this row at Top 70 and intStartLine already 40, the test fails and
                        ' the start stays at 40.
                        If intStartLine > txt04大分類From.Top Then
                            intStartLine = txt04大分類From.Top
                        End If
                        ' With this row at Top 70 and a box 22 high, intEndLine rises to 92 if the
                        ' earlier maximum was below that.
                        If intEndLine < txt04大分類From.Top + txt04大分類From.Height Then
                            intEndLine = txt04大分類From.Top + txt04大分類From.Height
                        End If
                        '--------------------------------------------------
                    Case C_分類
                        '分類--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 5 repeats the combo layout of items 3 and 4 with its own controls.
                        ' Only C_分類 in the Tag ties its text boxes to this item.
                        lbl05分類.Left = .mintPosX
                        txt05分類From.Left = .mintPosX + C_Left_FrTx
                        cbo05分類_F.Left = .mintPosX + C_Left_FrCm
                        lbl05分類NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl05分類から.Left = .mintPosX + C_Left_Kara
                        txt05分類To.Left = .mintPosX + C_Left_ToTx
                        cbo05分類_T.Left = .mintPosX + C_Left_ToCm
                        lbl05分類NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl05分類Note.Left = .mintPosX + C_Left_FrTx
                        lbl05分類.Top = .mintPosY
                        txt05分類From.Top = .mintPosY
                        cbo05分類_F.Top = .mintPosY
                        lbl05分類NmFrom.Top = .mintPosY
                        lbl05分類から.Top = .mintPosY
                        txt05分類To.Top = .mintPosY
                        cbo05分類_T.Top = .mintPosY
                        lbl05分類NmTo.Top = .mintPosY
                        ' With mintPosY 60 the note for this row lands at Top 82, still at the
                        ' From box's Left.
                        lbl05分類Note.Top = .mintPosY + 22


                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt05分類From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt05分類From '最初のフォーカス
                            End If
                        End If
                        ' mintIndex 0 is accepted here. The From box gets TabIndex 0 and the To
                        ' box 1, which puts them ahead of every sibling control with a higher
                        ' index.
                        txt05分類From.TabIndex = .mintIndex
                        txt05分類From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt05分類To.TabIndex = .mintIndex + 1
                        txt05分類To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl05分類.Text = .mstrName
                        '可視性をセット
                        lbl05分類.Visible = True
                        lbl05分類NmFrom.Visible = True
                        cbo05分類_F.Visible = True
                        txt05分類From.Visible = True
                        lbl05分類.Enabled = True
                        txt05分類From.Enabled = True
                        cbo05分類_F.Enabled = True
                        lbl05分類NmFrom.Enabled = True
                        ' Without mintToTxtFlag 1, the To combo of this item is not shown here.
                        ' The defaults written to it further down still land in it.
                        If .mintToTxtFlag = 1 Then
                            lbl05分類から.Visible = True
                            txt05分類To.Visible = True
                            cbo05分類_T.Visible = True
                            lbl05分類NmTo.Visible = True
                            lbl05分類から.Enabled = True
                            txt05分類To.Enabled = True
                            cbo05分類_T.Enabled = True
                            lbl05分類NmTo.Enabled = True
                        End If
                        ' With a note, this item hides the From text box, the From combo, the To
                        ' text box and both name labels.
                        If .mintNoteFlag = 1 Then
                            lbl05分類Note.Visible = True
                            lbl05分類Note.Enabled = True
                            lbl05分類Note.Text = .mstrNoteContents
                            ' With a note, the From text box of this item is hidden and disabled.
                            ' The row then offers no From input at all, and the note text shows in
                            ' its place.
                            txt05分類From.Visible = False
                            txt05分類From.Enabled = False
                            cbo05分類_F.Visible = False
                            cbo05分類_F.Enabled = False
                            lbl05分類NmFrom.Visible = False
                            lbl05分類NmFrom.Enabled = False
                            txt05分類To.Visible = False
                            txt05分類To.Enabled = False
                            lbl05分類NmTo.Visible = False
                            lbl05分類NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt05分類From.Text = .mlngInitFrom
                        ' The From combo mirrors the From box's default; for example, mlngInitFrom
                        ' 0 writes "0" to both.
                        cbo05分類_F.Text = .mlngInitFrom
                        txt05分類To.Text = .mlngInitTo
                        cbo05分類_T.Text = .mlngInitTo
                        txt05分類From.NnsMaxByte = .mintNnsMaxByte
                        txt05分類To.NnsMaxByte = .mintNnsMaxByte
                        txt05分類From.MaxLength = .mintNnsMaxByte
                        ' The From combo gets the same limit as the From box, so typing into
                        ' either one stops at the same length.
                        cbo05分類_F.MaxLength = .mintNnsMaxByte
                        txt05分類To.MaxLength = .mintNnsMaxByte
                        cbo05分類_T.MaxLength = .mintNnsMaxByte
                        txt05分類From.Tag = C_分類 'テキストボックスの種別を保存
                        txt05分類To.Tag = C_分類 'テキストボックスの種別を保存
                        ' A record with mintPosY 5 gives this box Top 5. That lowers intStartLine
                        ' to 5, and through the final adjustment it also leaves a gap of 5 below
                        ' the lowest control.
                        If intStartLine > txt05分類From.Top Then
                            intStartLine = txt05分類From.Top
                        End If
                        If intEndLine < txt05分類From.Top + txt05分類From.Height Then
                            intEndLine = txt05分類From.Top + txt05分類From.Height
                        End If
                        '--------------------------------------------------
                    Case C_部門
                        '部門--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 6 uses the same combo layout as items 4 and 5, placed from its own
                        ' record's mintPosX.
                        lbl06部門.Left = .mintPosX
                        txt06部門From.Left = .mintPosX + C_Left_FrTx
                        cbo06部門_F.Left = .mintPosX + C_Left_FrCm
                        lbl06部門NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl06部門から.Left = .mintPosX + C_Left_Kara
                        txt06部門To.Left = .mintPosX + C_Left_ToTx
                        cbo06部門_T.Left = .mintPosX + C_Left_ToCm
                        lbl06部門NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl06部門Note.Left = .mintPosX + C_Left_FrTx
                        lbl06部門.Top = .mintPosY
                        txt06部門From.Top = .mintPosY
                        cbo06部門_F.Top = .mintPosY
                        lbl06部門NmFrom.Top = .mintPosY
                        lbl06部門から.Top = .mintPosY
                        txt06部門To.Top = .mintPosY
                        cbo06部門_T.Top = .mintPosY
                        lbl06部門NmTo.Top = .mintPosY
                        ' As for every row, the note's Top is derived from the row, so moving the
                        ' record moves the note with it.
                        lbl06部門Note.Top = .mintPosY + 22


                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt06部門From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt06部門From '最初のフォーカス
                            End If
                        End If
                        ' TabIndex comes from the record even when the note hides everything but
                        ' the From box. The hidden To box still receives mintIndex + 1.
                        txt06部門From.TabIndex = .mintIndex
                        txt06部門From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt06部門To.TabIndex = .mintIndex + 1
                        txt06部門To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl06部門.Text = .mstrName
                        '可視性をセット
                        lbl06部門.Visible = True
                        txt06部門From.Visible = True
                        cbo06部門_F.Visible = True
                        lbl06部門NmFrom.Visible = True
                        lbl06部門.Enabled = True
                        txt06部門From.Enabled = True
                        cbo06部門_F.Enabled = True
                        lbl06部門NmFrom.Enabled = True
                        ' The To side of this item, combo included, shows only for mintToTxtFlag
                        ' 1. The note block below can then hide all of it again.
                        If .mintToTxtFlag = 1 Then
                            lbl06部門から.Visible = True
                            txt06部門To.Visible = True
                            cbo06部門_T.Visible = True
                            lbl06部門NmTo.Visible = True
                            lbl06部門から.Enabled = True
                            txt06部門To.Enabled = True
                            cbo06部門_T.Enabled = True
                            lbl06部門NmTo.Enabled = True
                        End If
                        ' With a note, this item hides the From combo, the From name label and the
                        ' whole To side, leaving the From text box as the only input.
                        If .mintNoteFlag = 1 Then
                            lbl06部門Note.Visible = True
                            lbl06部門Note.Enabled = True
                            lbl06部門Note.Text = .mstrNoteContents
                            ' The From combo is hidden and disabled with a note, which leaves the
                            ' text box as the only way to enter the From value.
                            cbo06部門_F.Visible = False
                            cbo06部門_F.Enabled = False
                            lbl06部門NmFrom.Visible = False
                            lbl06部門NmFrom.Enabled = False
                            ' The から label is hidden here, but its Enabled value is left as it was
                            ' set above. A hidden label is not drawn, so only Visible has an
                            ' effect.
                            lbl06部門から.Visible = False
                            txt06部門To.Visible = False
                            txt06部門To.Enabled = False
                            cbo06部門_T.Visible = False
                            cbo06部門_T.Enabled = False
                            lbl06部門NmTo.Visible = False
                            lbl06部門NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt06部門From.Text = .mlngInitFrom
                        ' Defaults reach both combos even when the note has hidden them, so the
                        ' hidden combos still hold the record values.
                        cbo06部門_F.Text = .mlngInitFrom
                        txt06部門To.Text = .mlngInitTo
                        cbo06部門_T.Text = .mlngInitTo
                        ' Both text boxes get the limit whether or not the note has hidden the To
                        ' box.
                        txt06部門From.NnsMaxByte = .mintNnsMaxByte
                        txt06部門To.NnsMaxByte = .mintNnsMaxByte
                        txt06部門From.MaxLength = .mintNnsMaxByte
                        cbo06部門_F.MaxLength = .mintNnsMaxByte
                        txt06部門To.MaxLength = .mintNnsMaxByte
                        cbo06部門_T.MaxLength = .mintNnsMaxByte
                        txt06部門From.Tag = C_部門 'テキストボックスの種別を保存
                        txt06部門To.Tag = C_部門 'テキストボックスの種別を保存
                        ' For example, item 6 at Top 130 leaves intStartLine unchanged when an
                        ' earlier row already lowered it to 12.
                        If intStartLine > txt06部門From.Top Then
                            intStartLine = txt06部門From.Top
                        End If
                        ' Item 6 at Top 130 with Height 22 raises intEndLine to 152 when no
                        ' earlier row ended lower.
                        If intEndLine < txt06部門From.Top + txt06部門From.Height Then
                            intEndLine = txt06部門From.Top + txt06部門From.Height
                        End If
                        '--------------------------------------------------
                    Case C_仕入
                        '仕入先--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 7 has combos on both sides like items 3 to 6, placed with
                        ' C_Left_FrCm and C_Left_ToCm.
                        lbl07仕入.Left = .mintPosX
                        txt07仕入From.Left = .mintPosX + C_Left_FrTx
                        cbo07仕入_F.Left = .mintPosX + C_Left_FrCm
                        lbl07仕入NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl07仕入から.Left = .mintPosX + C_Left_Kara
                        txt07仕入To.Left = .mintPosX + C_Left_ToTx
                        cbo07仕入_T.Left = .mintPosX + C_Left_ToCm
                        lbl07仕入NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl07仕入Note.Left = .mintPosX + C_Left_FrTx

                        lbl07仕入.Top = .mintPosY
                        txt07仕入From.Top = .mintPosY
                        cbo07仕入_F.Top = .mintPosY
                        lbl07仕入NmFrom.Top = .mintPosY
                        lbl07仕入から.Top = .mintPosY
                        txt07仕入To.Top = .mintPosY
                        cbo07仕入_T.Top = .mintPosY
                        lbl07仕入NmTo.Top = .mintPosY
                        ' With mintPosY 160 the row controls sit at Top 160 and the note at 182.
                        lbl07仕入Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt07仕入From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt07仕入From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 13, the From box takes 13 and the To box 14, so the next
                        ' item should start at 15 to keep the pairs apart.
                        txt07仕入From.TabIndex = .mintIndex
                        txt07仕入From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt07仕入To.TabIndex = .mintIndex + 1
                        txt07仕入To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl07仕入.Text = .mstrName
                        '可視性をセット
                        lbl07仕入.Visible = True
                        ' The From combo appears with the From box. Unlike items 4, 5, 6, 8 and 9,
                        ' it gets no default text further down.
                        txt07仕入From.Visible = True
                        cbo07仕入_F.Visible = True
                        lbl07仕入NmFrom.Visible = True
                        lbl07仕入.Enabled = True
                        txt07仕入From.Enabled = True
                        cbo07仕入_F.Enabled = True
                        lbl07仕入NmFrom.Enabled = True
                        ' The To box and To combo open only when mintToTxtFlag is 1; other values
                        ' leave them as they were.
                        If .mintToTxtFlag = 1 Then
                            lbl07仕入から.Visible = True
                            txt07仕入To.Visible = True
                            cbo07仕入_T.Visible = True
                            lbl07仕入NmTo.Visible = True
                            lbl07仕入から.Enabled = True
                            txt07仕入To.Enabled = True
                            cbo07仕入_T.Enabled = True
                            lbl07仕入NmTo.Enabled = True
                        End If
                        ' With a note, this item hides the combos, the から label and the name
                        ' labels, while both text boxes stay visible.
                        If .mintNoteFlag = 1 Then
                            ' The note shows only for mintNoteFlag 1; with 0 the note label keeps
                            ' its earlier state.
                            lbl07仕入Note.Visible = True
                            lbl07仕入Note.Enabled = True
                            lbl07仕入Note.Text = .mstrNoteContents
                            lbl07仕入NmFrom.Visible = False
                            lbl07仕入NmFrom.Enabled = False
                            ' The From combo is hidden but not disabled, while the name labels are
                            ' both hidden and disabled.
                            cbo07仕入_F.Visible = False
                            ' The から label is hidden only in this branch. For a row without a
                            ' note, it depends on mintToTxtFlag as usual.
                            lbl07仕入から.Visible = False
                            lbl07仕入NmTo.Visible = False
                            lbl07仕入NmTo.Enabled = False
                            ' The To combo is hidden without being disabled. It keeps the Enabled
                            ' value set above, or its earlier value when mintToTxtFlag was not 1.
                            cbo07仕入_T.Visible = False
                        End If
                        'デフォルト値を設定
                        txt07仕入From.Text = .mlngInitFrom
                        ' Only the text boxes receive defaults here. The item 7 combos keep
                        ' whatever text they had, unlike items 4, 5, 6, 8 and 9, where each combo
                        ' mirrors its text box.
                        txt07仕入To.Text = .mlngInitTo
                        txt07仕入From.NnsMaxByte = .mintNnsMaxByte
                        txt07仕入To.NnsMaxByte = .mintNnsMaxByte
                        txt07仕入From.MaxLength = .mintNnsMaxByte
                        ' The item 7 combos still get the byte limit, so their limit is set even
                        ' though their text is not.
                        cbo07仕入_F.MaxLength = .mintNnsMaxByte
                        txt07仕入To.MaxLength = .mintNnsMaxByte
                        cbo07仕入_T.MaxLength = .mintNnsMaxByte
                        ' The Tag key is C_仕入; the combos have no key of their own.
                        txt07仕入From.Tag = C_仕入 'テキストボックスの種別を保存
                        txt07仕入To.Tag = C_仕入 'テキストボックスの種別を保存
                        ' Item 7 at Top 160 lowers intStartLine only if no earlier shown row sat
                        ' higher.
                        If intStartLine > txt07仕入From.Top Then
                            intStartLine = txt07仕入From.Top
                        End If
                        ' A row at Top 160 with Height 22 gives a bottom edge of 182, which
                        ' replaces intEndLine only when larger.
                        If intEndLine < txt07仕入From.Top + txt07仕入From.Height Then
                            intEndLine = txt07仕入From.Top + txt07仕入From.Height
                        End If
                        '--------------------------------------------------
                    Case C_メーカー
                        'メーカー--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 8 uses the same nine-control layout as items 4 to 7, placed from
                        ' mintPosX.
                        lbl08メーカー.Left = .mintPosX
                        txt08メーカーFrom.Left = .mintPosX + C_Left_FrTx
                        cbo08メーカー_F.Left = .mintPosX + C_Left_FrCm
                        lbl08メーカーNmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl08メーカーから.Left = .mintPosX + C_Left_Kara
                        txt08メーカーTo.Left = .mintPosX + C_Left_ToTx
                        cbo08メーカー_T.Left = .mintPosX + C_Left_ToCm
                        lbl08メーカーNmTo.Left = .mintPosX + C_Left_ToNm
                        lbl08メーカーNote.Left = .mintPosX + C_Left_FrTx

                        lbl08メーカー.Top = .mintPosY
                        txt08メーカーFrom.Top = .mintPosY
                        cbo08メーカー_F.Top = .mintPosY
                        lbl08メーカーNmFrom.Top = .mintPosY
                        lbl08メーカーから.Top = .mintPosY
                        txt08メーカーTo.Top = .mintPosY
                        cbo08メーカー_T.Top = .mintPosY
                        lbl08メーカーNmTo.Top = .mintPosY
                        ' With mintPosY 190 the row controls sit at Top 190 and the note at 212.
                        lbl08メーカーNote.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt08メーカーFrom '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt08メーカーFrom '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 15, the From box takes 15 and the To box 16.
                        txt08メーカーFrom.TabIndex = .mintIndex
                        txt08メーカーFrom.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt08メーカーTo.TabIndex = .mintIndex + 1
                        txt08メーカーTo.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl08メーカー.Text = .mstrName
                        '可視性をセット
                        lbl08メーカー.Visible = True
                        ' The From box and From combo are shown together; the combo receives the
                        ' same default as the box below.
                        txt08メーカーFrom.Visible = True
                        cbo08メーカー_F.Visible = True
                        lbl08メーカーNmFrom.Visible = True
                        lbl08メーカー.Enabled = True
                        txt08メーカーFrom.Enabled = True
                        cbo08メーカー_F.Enabled = True
                        lbl08メーカーNmFrom.Enabled = True
                        ' Only mintToTxtFlag 1 shows the To box and To combo; other values leave
                        ' them untouched.
                        If .mintToTxtFlag = 1 Then
                            lbl08メーカーから.Visible = True
                            txt08メーカーTo.Visible = True
                            cbo08メーカー_T.Visible = True
                            lbl08メーカーNmTo.Visible = True
                            lbl08メーカーから.Enabled = True
                            txt08メーカーTo.Enabled = True
                            cbo08メーカー_T.Enabled = True
                            lbl08メーカーNmTo.Enabled = True
                        End If
                        ' With a note, this item hides both text boxes, the From combo, the から
                        ' label and the name labels. The text boxes are only hidden, not disabled,
                        ' but a control that is not visible cannot take focus.
                        If .mintNoteFlag = 1 Then
                            ' With a note, the note text is filled here, and the From and To
                            ' inputs are hidden just below.
                            lbl08メーカーNote.Visible = True
                            lbl08メーカーNote.Enabled = True
                            lbl08メーカーNote.Text = .mstrNoteContents
                            txt08メーカーFrom.Visible = False
                            cbo08メーカー_F.Visible = False
                            lbl08メーカーNmFrom.Visible = False
                            lbl08メーカーNmFrom.Enabled = False
                            ' The から label is hidden but keeps the Enabled value set above.
                            lbl08メーカーから.Visible = False
                            txt08メーカーTo.Visible = False
                            lbl08メーカーNmTo.Visible = False
                            lbl08メーカーNmTo.Enabled = False

                        End If
                        'デフォルト値を設定
                        txt08メーカーFrom.Text = .mlngInitFrom
                        ' Defaults go into the hidden boxes and combos too. With mlngInitFrom 10,
                        ' both the From box and the From combo hold "10" while the note is shown.
                        cbo08メーカー_F.Text = .mlngInitFrom
                        txt08メーカーTo.Text = .mlngInitTo
                        cbo08メーカー_T.Text = .mlngInitTo
                        txt08メーカーFrom.NnsMaxByte = .mintNnsMaxByte
                        txt08メーカーTo.NnsMaxByte = .mintNnsMaxByte
                        txt08メーカーFrom.MaxLength = .mintNnsMaxByte
                        ' The From combo's limit equals the From box's limit.
                        cbo08メーカー_F.MaxLength = .mintNnsMaxByte
                        txt08メーカーTo.MaxLength = .mintNnsMaxByte
                        cbo08メーカー_T.MaxLength = .mintNnsMaxByte
                        txt08メーカーFrom.Tag = C_メーカー 'テキストボックスの種別を保存
                        txt08メーカーTo.Tag = C_メーカー 'テキストボックスの種別を保存
                        ' Item 8 at Top 190 changes intStartLine only if it is the highest shown
                        ' row so far.
                        If intStartLine > txt08メーカーFrom.Top Then
                            intStartLine = txt08メーカーFrom.Top
                        End If
                        ' A bottom edge of 212, from Top 190 and Height 22, becomes intEndLine
                        ' when no shown row ended lower.
                        If intEndLine < txt08メーカーFrom.Top + txt08メーカーFrom.Height Then
                            intEndLine = txt08メーカーFrom.Top + txt08メーカーFrom.Height
                        End If
                        '--------------------------------------------------
                    Case C_クラス
                        'クラス--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 9 is the last item with combos; from item 10 onward a row has text
                        ' boxes and labels only.
                        lbl09クラス.Left = .mintPosX
                        txt09クラスFrom.Left = .mintPosX + C_Left_FrTx
                        cbo09クラス_F.Left = .mintPosX + C_Left_FrCm
                        lbl09クラスNmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl09クラスから.Left = .mintPosX + C_Left_Kara
                        txt09クラスTo.Left = .mintPosX + C_Left_ToTx
                        cbo09クラス_T.Left = .mintPosX + C_Left_ToCm
                        lbl09クラスNmTo.Left = .mintPosX + C_Left_ToNm
                        lbl09クラスNote.Left = .mintPosX + C_Left_FrTx

                        lbl09クラス.Top = .mintPosY
                        txt09クラスFrom.Top = .mintPosY
                        cbo09クラス_F.Top = .mintPosY
                        lbl09クラスNmFrom.Top = .mintPosY
                        lbl09クラスから.Top = .mintPosY
                        txt09クラスTo.Top = .mintPosY
                        cbo09クラス_T.Top = .mintPosY
                        lbl09クラスNmTo.Top = .mintPosY
                        ' With mintPosY 220 the note for this row is at Top 242.
                        lbl09クラスNote.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt09クラスFrom '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt09クラスFrom '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 17, the From box takes 17 and the To box 18.
                        txt09クラスFrom.TabIndex = .mintIndex
                        txt09クラスFrom.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt09クラスTo.TabIndex = .mintIndex + 1
                        txt09クラスTo.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl09クラス.Text = .mstrName
                        '可視性をセット
                        lbl09クラス.Visible = True
                        ' The From box and From combo appear together; the combo takes the same
                        ' default below.
                        txt09クラスFrom.Visible = True
                        cbo09クラス_F.Visible = True
                        lbl09クラスNmFrom.Visible = True
                        lbl09クラス.Enabled = True
                        txt09クラスFrom.Enabled = True
                        cbo09クラス_F.Enabled = True
                        lbl09クラスNmFrom.Enabled = True
                        ' The To side of item 9 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl09クラスから.Visible = True
                            txt09クラスTo.Visible = True
                            cbo09クラス_T.Visible = True
                            lbl09クラスNmTo.Visible = True
                            lbl09クラスから.Enabled = True
                            txt09クラスTo.Enabled = True
                            cbo09クラス_T.Enabled = True
                            lbl09クラスNmTo.Enabled = True
                        End If
                        ' With a note, this item hides both text boxes, both combos, the から label
                        ' and the name labels. Defaults are still written below.
                        If .mintNoteFlag = 1 Then
                            ' The note fills in here. Just below, this item hides both text boxes
                            ' and both combos but disables only the name labels.
                            lbl09クラスNote.Visible = True
                            lbl09クラスNote.Enabled = True
                            lbl09クラスNote.Text = .mstrNoteContents
                            ' The From box is hidden but stays enabled after the visibility block,
                            ' so its Enabled value is True while it is out of view.
                            txt09クラスFrom.Visible = False
                            cbo09クラス_F.Visible = False
                            lbl09クラスNmFrom.Visible = False
                            lbl09クラスNmFrom.Enabled = False
                            lbl09クラスから.Visible = False
                            txt09クラスTo.Visible = False
                            cbo09クラス_T.Visible = False
                            lbl09クラスNmTo.Visible = False
                            lbl09クラスNmTo.Enabled = False


                        End If

                        'デフォルト値を設定
                        txt09クラスFrom.Text = .mlngInitFrom
                        ' Each combo mirrors its box's default: mlngInitFrom 1 and mlngInitTo 9
                        ' give "1" on the From side and "9" on the To side.
                        cbo09クラス_F.Text = .mlngInitFrom
                        txt09クラスTo.Text = .mlngInitTo
                        cbo09クラス_T.Text = .mlngInitTo
                        txt09クラスFrom.NnsMaxByte = .mintNnsMaxByte
                        txt09クラスTo.NnsMaxByte = .mintNnsMaxByte
                        txt09クラスFrom.MaxLength = .mintNnsMaxByte
                        ' The From combo shares the box's limit; a record value of 0 passes the
                        ' same 0 to both.
                        cbo09クラス_F.MaxLength = .mintNnsMaxByte
                        txt09クラスTo.MaxLength = .mintNnsMaxByte
                        cbo09クラス_T.MaxLength = .mintNnsMaxByte
                        ' Both boxes carry C_クラス, so either one identifies item 9.
                        txt09クラスFrom.Tag = C_クラス 'テキストボックスの種別を保存
                        txt09クラスTo.Tag = C_クラス 'テキストボックスの種別を保存
                        ' Item 9 at Top 220 leaves intStartLine alone unless no shown row sat
                        ' higher.
                        If intStartLine > txt09クラスFrom.Top Then
                            intStartLine = txt09クラスFrom.Top
                        End If
                        ' Top 220 plus Height 22 gives 242, which becomes intEndLine only if it
                        ' exceeds the current maximum.
                        If intEndLine < txt09クラスFrom.Top + txt09クラスFrom.Height Then
                            intEndLine = txt09クラスFrom.Top + txt09クラスFrom.Height
                        End If
                        '--------------------------------------------------
                    Case C_商品
                        '商品--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' From item 10 onward a row holds the caption, two boxes, two name labels,
                        ' the から label and the note, all placed from mintPosX.
                        lbl10商品.Left = .mintPosX
                        txt10商品From.Left = .mintPosX + C_Left_FrTx
                        lbl10商品NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl10商品から.Left = .mintPosX + C_Left_Kara
                        txt10商品To.Left = .mintPosX + C_Left_ToTx
                        lbl10商品NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl10商品Note.Left = .mintPosX + C_Left_FrTx

                        lbl10商品.Top = .mintPosY
                        txt10商品From.Top = .mintPosY
                        lbl10商品NmFrom.Top = .mintPosY
                        lbl10商品から.Top = .mintPosY
                        txt10商品To.Top = .mintPosY
                        lbl10商品NmTo.Top = .mintPosY
                        ' With mintPosY 250 the note for this row is at Top 272.
                        lbl10商品Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            ' Index 1 makes this box the first-focus candidate, and a later
                            ' qualifying item can still replace it.
                            mTxtBox = txt10商品From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt10商品From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 19, the From box takes 19 and the To box 20.
                        txt10商品From.TabIndex = .mintIndex
                        txt10商品From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt10商品To.TabIndex = .mintIndex + 1
                        txt10商品To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl10商品.Text = .mstrName
                        '可視性をセット
                        lbl10商品.Visible = True
                        ' The From name label shows here, and the note block below may hide it
                        ' again.
                        lbl10商品NmFrom.Visible = True
                        txt10商品From.Visible = True
                        lbl10商品.Enabled = True
                        lbl10商品NmFrom.Enabled = True
                        txt10商品From.Enabled = True
                        ' The To side opens only for mintToTxtFlag 1; 0 keeps whatever state the
                        ' To controls had.
                        If .mintToTxtFlag = 1 Then
                            lbl10商品NmTo.Visible = True
                            lbl10商品から.Visible = True
                            txt10商品To.Visible = True
                            lbl10商品NmTo.Enabled = True
                            lbl10商品から.Enabled = True
                            txt10商品To.Enabled = True
                        End If
                        ' The note block runs only for mintNoteFlag 1. A row without a note leaves
                        ' its note label in the state it already had.
                        If .mintNoteFlag = 1 Then
                            lbl10商品Note.Visible = True
                            lbl10商品Note.Enabled = True
                            lbl10商品Note.Text = .mstrNoteContents
                            lbl10商品NmFrom.Visible = False
                            lbl10商品NmFrom.Enabled = False
                            lbl10商品NmTo.Visible = False
                            lbl10商品NmTo.Enabled = False

                        End If
                        'デフォルト値を設定
                        txt10商品From.Text = .mlngInitFrom
                        ' The To box holds mlngInitTo as text even when the To side is hidden. A
                        ' value of 0 gives "0".
                        txt10商品To.Text = .mlngInitTo
                        ' Both boxes get the same limit, whatever the default written just above.
                        txt10商品From.NnsMaxByte = .mintNnsMaxByte
                        txt10商品To.NnsMaxByte = .mintNnsMaxByte
                        txt10商品From.MaxLength = .mintNnsMaxByte
                        txt10商品To.MaxLength = .mintNnsMaxByte
                        ' Item 10's boxes carry C_商品 as their key.
                        txt10商品From.Tag = C_商品 'テキストボックスの種別を保存
                        txt10商品To.Tag = C_商品 'テキストボックスの種別を保存
                        ' Item 10 at Top 250 lowers intStartLine only if it sits above every
                        ' earlier shown row.
                        If intStartLine > txt10商品From.Top Then
                            intStartLine = txt10商品From.Top
                        End If
                        ' Top 250 plus Height 22 gives 272, which becomes intEndLine if no earlier
                        ' row ended lower.
                        If intEndLine < txt10商品From.Top + txt10商品From.Height Then
                            intEndLine = txt10商品From.Top + txt10商品From.Height
                        End If
                        '--------------------------------------------------
                    Case C_担当
                        '担当者--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 11 places the caption, boxes and から label first, then the name and
                        ' note labels. Because these are plain property writes, the order does not
                        ' change the final layout.
                        lbl11担当.Left = .mintPosX
                        txt11担当From.Left = .mintPosX + C_Left_FrTx
                        lbl11担当から.Left = .mintPosX + C_Left_Kara
                        txt11担当To.Left = .mintPosX + C_Left_ToTx
                        lbl11担当.Top = .mintPosY
                        txt11担当From.Top = .mintPosY
                        lbl11担当から.Top = .mintPosY
                        txt11担当To.Top = .mintPosY
                        lbl11担当NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl11担当NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl11担当Note.Left = .mintPosX + C_Left_FrTx
                        lbl11担当NmFrom.Top = .mintPosY
                        lbl11担当NmTo.Top = .mintPosY
                        ' With mintPosY 280 the note is at Top 302, under the From box.
                        lbl11担当Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            ' Index 1 here replaces any earlier first-focus choice, because
                            ' mTxtBox keeps only the last assignment.
                            mTxtBox = txt11担当From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt11担当From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 21, the From box takes 21 and the To box 22.
                        txt11担当From.TabIndex = .mintIndex
                        txt11担当From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt11担当To.TabIndex = .mintIndex + 1
                        txt11担当To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl11担当.Text = .mstrName
                        '可視性をセット
                        lbl11担当.Visible = True
                        ' The name label on the From side is shown for every displayed item and is
                        ' hidden again only by the note block.
                        lbl11担当NmFrom.Visible = True
                        txt11担当From.Visible = True
                        lbl11担当.Enabled = True
                        lbl11担当NmFrom.Enabled = True
                        txt11担当From.Enabled = True
                        ' For a single-value item, a mintToTxtFlag other than 1 keeps the To box
                        ' out of this routine's hands.
                        If .mintToTxtFlag = 1 Then
                            lbl11担当NmTo.Visible = True
                            lbl11担当から.Visible = True
                            txt11担当To.Visible = True
                            lbl11担当NmTo.Enabled = True
                            lbl11担当から.Enabled = True
                            txt11担当To.Enabled = True
                        End If
                        ' For items 10 to 30 a note hides only the two name labels; the text boxes
                        ' stay visible and usable.
                        If .mintNoteFlag = 1 Then
                            lbl11担当Note.Visible = True
                            lbl11担当Note.Enabled = True
                            lbl11担当Note.Text = .mstrNoteContents
                            lbl11担当NmFrom.Visible = False
                            lbl11担当NmFrom.Enabled = False
                            lbl11担当NmTo.Visible = False
                            lbl11担当NmTo.Enabled = False

                        End If
                        'デフォルト値を設定
                        txt11担当From.Text = .mlngInitFrom
                        ' The To default is written whatever mintToTxtFlag says, so a hidden To
                        ' box still holds it.
                        txt11担当To.Text = .mlngInitTo
                        ' The byte limit applies to both boxes even if one of them is hidden.
                        txt11担当From.NnsMaxByte = .mintNnsMaxByte
                        txt11担当To.NnsMaxByte = .mintNnsMaxByte
                        txt11担当From.MaxLength = .mintNnsMaxByte
                        txt11担当To.MaxLength = .mintNnsMaxByte
                        ' Item 11's key is C_担当 on both boxes.
                        txt11担当From.Tag = C_担当 'テキストボックスの種別を保存
                        txt11担当To.Tag = C_担当 'テキストボックスの種別を保存
                        ' Item 11 at Top 280 changes intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt11担当From.Top Then
                            intStartLine = txt11担当From.Top
                        End If
                        ' Top 280 plus Height 22 gives 302, which replaces intEndLine when larger.
                        If intEndLine < txt11担当From.Top + txt11担当From.Height Then
                            intEndLine = txt11担当From.Top + txt11担当From.Height
                        End If
                        '--------------------------------------------------
                    Case C_顧客
                        '顧客--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 12 uses the same offsets as item 11, so equal mintPosX values align
                        ' the two rows.
                        lbl12顧客.Left = .mintPosX
                        txt12顧客From.Left = .mintPosX + C_Left_FrTx
                        lbl12顧客から.Left = .mintPosX + C_Left_Kara
                        txt12顧客To.Left = .mintPosX + C_Left_ToTx
                        lbl12顧客.Top = .mintPosY
                        txt12顧客From.Top = .mintPosY
                        lbl12顧客から.Top = .mintPosY
                        txt12顧客To.Top = .mintPosY
                        lbl12顧客NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl12顧客NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl12顧客Note.Left = .mintPosX + C_Left_FrTx
                        lbl12顧客NmFrom.Top = .mintPosY
                        lbl12顧客NmTo.Top = .mintPosY
                        ' With mintPosY 310 the note is at Top 332.
                        lbl12顧客Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            ' Under a specific store, an index-3 item claims focus in place of the
                            ' locked store item; this is that path for item 12.
                            mTxtBox = txt12顧客From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt12顧客From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 23, the From box takes 23 and the To box 24.
                        txt12顧客From.TabIndex = .mintIndex
                        txt12顧客From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt12顧客To.TabIndex = .mintIndex + 1
                        txt12顧客To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl12顧客.Text = .mstrName
                        '可視性をセット
                        lbl12顧客.Visible = True
                        ' The From side of item 12 shows whenever the item is shown.
                        lbl12顧客NmFrom.Visible = True
                        txt12顧客From.Visible = True
                        lbl12顧客.Enabled = True
                        lbl12顧客NmFrom.Enabled = True
                        txt12顧客From.Enabled = True
                        ' The To side opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl12顧客NmTo.Visible = True
                            lbl12顧客から.Visible = True
                            txt12顧客To.Visible = True
                            lbl12顧客NmTo.Enabled = True
                            lbl12顧客から.Enabled = True
                            txt12顧客To.Enabled = True
                        End If
                        ' A note here hides only the name labels, so both boxes still take input.
                        If .mintNoteFlag = 1 Then
                            lbl12顧客Note.Visible = True
                            lbl12顧客Note.Enabled = True
                            lbl12顧客Note.Text = .mstrNoteContents
                            lbl12顧客NmFrom.Visible = False
                            lbl12顧客NmFrom.Enabled = False
                            lbl12顧客NmTo.Visible = False
                            lbl12顧客NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt12顧客From.Text = .mlngInitFrom
                        ' mlngInitTo is written as text, for example "100" for 100.
                        txt12顧客To.Text = .mlngInitTo
                        ' Both boxes share one limit from the record.
                        txt12顧客From.NnsMaxByte = .mintNnsMaxByte
                        txt12顧客To.NnsMaxByte = .mintNnsMaxByte
                        txt12顧客From.MaxLength = .mintNnsMaxByte
                        txt12顧客To.MaxLength = .mintNnsMaxByte
                        ' Item 12's key is C_顧客 on both boxes.
                        txt12顧客From.Tag = C_顧客 'テキストボックスの種別を保存
                        txt12顧客To.Tag = C_顧客 'テキストボックスの種別を保存
                        ' Item 12 at Top 310 lowers intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt12顧客From.Top Then
                            intStartLine = txt12顧客From.Top
                        End If
                        ' Top 310 plus Height 22 gives 332 as a candidate for intEndLine.
                        If intEndLine < txt12顧客From.Top + txt12顧客From.Height Then
                            intEndLine = txt12顧客From.Top + txt12顧客From.Height
                        End If
                        '--------------------------------------------------
                    Case C_客層
                        '客層--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 13 places its controls from mintPosX like the other single-input
                        ' rows.
                        lbl13客層.Left = .mintPosX
                        txt13客層From.Left = .mintPosX + C_Left_FrTx
                        lbl13客層から.Left = .mintPosX + C_Left_Kara
                        txt13客層To.Left = .mintPosX + C_Left_ToTx
                        lbl13客層.Top = .mintPosY
                        txt13客層From.Top = .mintPosY
                        lbl13客層から.Top = .mintPosY
                        txt13客層To.Top = .mintPosY
                        lbl13客層NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl13客層NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl13客層Note.Left = .mintPosX + C_Left_FrTx
                        lbl13客層NmFrom.Top = .mintPosY
                        lbl13客層NmTo.Top = .mintPosY
                        ' With mintPosY 340 the note is at Top 362.
                        lbl13客層Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            ' Index 1 here makes item 13 the first-focus candidate until a later
                            ' item replaces it.
                            mTxtBox = txt13客層From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt13客層From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 25, the From box takes 25 and the To box 26.
                        txt13客層From.TabIndex = .mintIndex
                        txt13客層From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt13客層To.TabIndex = .mintIndex + 1
                        txt13客層To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl13客層.Text = .mstrName
                        '可視性をセット
                        lbl13客層.Visible = True
                        ' The From name label shows here and can be hidden by the note block
                        ' below.
                        lbl13客層NmFrom.Visible = True
                        txt13客層From.Visible = True
                        lbl13客層.Enabled = True
                        lbl13客層NmFrom.Enabled = True
                        txt13客層From.Enabled = True
                        ' The To side of item 13 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl13客層NmTo.Visible = True
                            lbl13客層から.Visible = True
                            txt13客層To.Visible = True
                            lbl13客層NmTo.Enabled = True
                            lbl13客層から.Enabled = True
                            txt13客層To.Enabled = True
                        End If
                        ' With a note, the name labels give way to the note while both boxes stay
                        ' usable.
                        If .mintNoteFlag = 1 Then
                            lbl13客層Note.Visible = True
                            lbl13客層Note.Enabled = True
                            lbl13客層Note.Text = .mstrNoteContents
                            lbl13客層NmFrom.Visible = False
                            lbl13客層NmFrom.Enabled = False
                            lbl13客層NmTo.Visible = False
                            lbl13客層NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt13客層From.Text = .mlngInitFrom
                        ' The To box gets mlngInitTo as text even if it is hidden.
                        txt13客層To.Text = .mlngInitTo
                        ' Both boxes get the record's limit.
                        txt13客層From.NnsMaxByte = .mintNnsMaxByte
                        txt13客層To.NnsMaxByte = .mintNnsMaxByte
                        txt13客層From.MaxLength = .mintNnsMaxByte
                        txt13客層To.MaxLength = .mintNnsMaxByte
                        ' Item 13's key is C_客層.
                        txt13客層From.Tag = C_客層 'テキストボックスの種別を保存
                        txt13客層To.Tag = C_客層 'テキストボックスの種別を保存
                        ' Item 13 at Top 340 changes intStartLine only if no shown row sat higher.
                        If intStartLine > txt13客層From.Top Then
                            intStartLine = txt13客層From.Top
                        End If
                        ' Top 340 plus Height 22 gives 362 as a candidate bottom edge.
                        If intEndLine < txt13客層From.Top + txt13客層From.Height Then
                            intEndLine = txt13客層From.Top + txt13客層From.Height
                        End If
                        '--------------------------------------------------
                    Case C_酒級
                        '酒級--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 14 follows the same placement rule from mintPosX.
                        lbl14酒級.Left = .mintPosX
                        txt14酒級From.Left = .mintPosX + C_Left_FrTx
                        lbl14酒級から.Left = .mintPosX + C_Left_Kara
                        txt14酒級To.Left = .mintPosX + C_Left_ToTx
                        lbl14酒級.Top = .mintPosY
                        txt14酒級From.Top = .mintPosY
                        lbl14酒級から.Top = .mintPosY
                        txt14酒級To.Top = .mintPosY
                        lbl14酒級NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl14酒級NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl14酒級Note.Left = .mintPosX + C_Left_FrTx
                        lbl14酒級NmFrom.Top = .mintPosY
                        lbl14酒級NmTo.Top = .mintPosY
                        ' With mintPosY 370 the note is at Top 392.
                        lbl14酒級Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            ' Index 1 makes item 14 the focus candidate; later items can still
                            ' override it.
                            mTxtBox = txt14酒級From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt14酒級From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 27, the From box takes 27 and the To box 28.
                        txt14酒級From.TabIndex = .mintIndex
                        txt14酒級From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt14酒級To.TabIndex = .mintIndex + 1
                        txt14酒級To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl14酒級.Text = .mstrName
                        '可視性をセット
                        lbl14酒級.Visible = True
                        ' The From side shows for every displayed item 14.
                        lbl14酒級NmFrom.Visible = True
                        txt14酒級From.Visible = True
                        lbl14酒級.Enabled = True
                        lbl14酒級NmFrom.Enabled = True
                        txt14酒級From.Enabled = True
                        ' The To side of item 14 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl14酒級NmTo.Visible = True
                            lbl14酒級から.Visible = True
                            txt14酒級To.Visible = True
                            lbl14酒級NmTo.Enabled = True
                            lbl14酒級から.Enabled = True
                            txt14酒級To.Enabled = True
                        End If
                        ' A note on item 14 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl14酒級Note.Visible = True
                            lbl14酒級Note.Enabled = True
                            lbl14酒級Note.Text = .mstrNoteContents
                            lbl14酒級NmFrom.Visible = False
                            lbl14酒級NmFrom.Enabled = False
                            lbl14酒級NmTo.Visible = False
                            lbl14酒級NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt14酒級From.Text = .mlngInitFrom
                        ' mlngInitTo lands in the To box as text, for example "5" for 5.
                        txt14酒級To.Text = .mlngInitTo
                        txt14酒級From.NnsMaxByte = .mintNnsMaxByte
                        txt14酒級To.NnsMaxByte = .mintNnsMaxByte
                        txt14酒級From.MaxLength = .mintNnsMaxByte
                        txt14酒級To.MaxLength = .mintNnsMaxByte
                        ' Item 14's key is C_酒級.
                        txt14酒級From.Tag = C_酒級 'テキストボックスの種別を保存
                        txt14酒級To.Tag = C_酒級 'テキストボックスの種別を保存
                        ' Item 14 at Top 370 lowers intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt14酒級From.Top Then
                            intStartLine = txt14酒級From.Top
                        End If
                        ' Top 370 plus Height 22 gives 392 as a candidate for intEndLine.
                        If intEndLine < txt14酒級From.Top + txt14酒級From.Height Then
                            intEndLine = txt14酒級From.Top + txt14酒級From.Height
                        End If
                        '--------------------------------------------------
                    Case C_レジ番号
                        'レジ番号--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' C_レジ番号 is declared in this class as 15, matching the 15 in the control
                        ' names, so this Case runs when s is 15.
                        lbl15レジ番号.Left = .mintPosX
                        txt15レジ番号From.Left = .mintPosX + C_Left_FrTx
                        lbl15レジ番号から.Left = .mintPosX + C_Left_Kara
                        txt15レジ番号To.Left = .mintPosX + C_Left_ToTx
                        lbl15レジ番号.Top = .mintPosY
                        txt15レジ番号From.Top = .mintPosY
                        lbl15レジ番号から.Top = .mintPosY
                        txt15レジ番号To.Top = .mintPosY
                        lbl15レジ番号NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl15レジ番号NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl15レジ番号Note.Left = .mintPosX + C_Left_FrTx
                        lbl15レジ番号NmFrom.Top = .mintPosY
                        lbl15レジ番号NmTo.Top = .mintPosY
                        ' With mintPosY 400 the note is at Top 422.
                        lbl15レジ番号Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            ' Index 1 makes item 15 the focus candidate until a later item
                            ' replaces it.
                            mTxtBox = txt15レジ番号From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt15レジ番号From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 29, the From box takes 29 and the To box 30.
                        txt15レジ番号From.TabIndex = .mintIndex
                        txt15レジ番号From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt15レジ番号To.TabIndex = .mintIndex + 1
                        txt15レジ番号To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl15レジ番号.Text = .mstrName
                        '可視性をセット
                        lbl15レジ番号.Visible = True
                        lbl15レジ番号NmFrom.Visible = True
                        txt15レジ番号From.Visible = True
                        lbl15レジ番号.Enabled = True
                        lbl15レジ番号NmFrom.Enabled = True
                        txt15レジ番号From.Enabled = True
                        ' The To side of item 15 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl15レジ番号NmTo.Visible = True
                            lbl15レジ番号から.Visible = True
                            txt15レジ番号To.Visible = True
                            lbl15レジ番号NmTo.Enabled = True
                            lbl15レジ番号から.Enabled = True
                            txt15レジ番号To.Enabled = True
                        End If
                        ' The note replaces only the name labels of item 15.
                        If .mintNoteFlag = 1 Then
                            lbl15レジ番号Note.Visible = True
                            lbl15レジ番号Note.Enabled = True
                            lbl15レジ番号Note.Text = .mstrNoteContents
                            lbl15レジ番号NmFrom.Visible = False
                            lbl15レジ番号NmFrom.Enabled = False
                            lbl15レジ番号NmTo.Visible = False
                            lbl15レジ番号NmTo.Enabled = False

                        End If
                        'デフォルト値を設定
                        txt15レジ番号From.Text = .mlngInitFrom
                        ' The To default is stored even when the To side is hidden.
                        txt15レジ番号To.Text = .mlngInitTo
                        txt15レジ番号From.NnsMaxByte = .mintNnsMaxByte
                        txt15レジ番号To.NnsMaxByte = .mintNnsMaxByte
                        txt15レジ番号From.MaxLength = .mintNnsMaxByte
                        txt15レジ番号To.MaxLength = .mintNnsMaxByte
                        ' The Tag holds 15, the value of C_レジ番号, on both boxes.
                        txt15レジ番号From.Tag = C_レジ番号 'テキストボックスの種別を保存
                        txt15レジ番号To.Tag = C_レジ番号 'テキストボックスの種別を保存
                        ' Item 15 at Top 400 changes intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt15レジ番号From.Top Then
                            intStartLine = txt15レジ番号From.Top
                        End If
                        ' Top 400 plus Height 22 gives 422 as a candidate bottom edge.
                        If intEndLine < txt15レジ番号From.Top + txt15レジ番号From.Height Then
                            intEndLine = txt15レジ番号From.Top + txt15レジ番号From.Height
                        End If
                        '--------------------------------------------------
                    Case C_棚番号
                        '棚番号--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 16 places its name and note labels alongside its boxes, from the
                        ' same mintPosX.
                        lbl16棚番号.Left = .mintPosX
                        txt16棚番号From.Left = .mintPosX + C_Left_FrTx
                        lbl16棚番号NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl16棚番号から.Left = .mintPosX + C_Left_Kara
                        txt16棚番号To.Left = .mintPosX + C_Left_ToTx
                        lbl16棚番号NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl16棚番号Note.Left = .mintPosX + C_Left_FrTx
                        lbl16棚番号.Top = .mintPosY
                        txt16棚番号From.Top = .mintPosY
                        lbl16棚番号NmFrom.Top = .mintPosY
                        lbl16棚番号から.Top = .mintPosY
                        txt16棚番号To.Top = .mintPosY
                        lbl16棚番号NmTo.Top = .mintPosY
                        ' With mintPosY 430 the note is at Top 452.
                        lbl16棚番号Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt16棚番号From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt16棚番号From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 31, the From box takes 31 and the To box 32.
                        txt16棚番号From.TabIndex = .mintIndex
                        txt16棚番号From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt16棚番号To.TabIndex = .mintIndex + 1
                        txt16棚番号To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl16棚番号.Text = .mstrName
                        '可視性をセット
                        lbl16棚番号.Visible = True
                        lbl16棚番号NmFrom.Visible = True
                        txt16棚番号From.Visible = True
                        lbl16棚番号.Enabled = True
                        lbl16棚番号NmFrom.Enabled = True
                        txt16棚番号From.Enabled = True
                        ' The To side of item 16 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl16棚番号NmTo.Visible = True
                            lbl16棚番号から.Visible = True
                            txt16棚番号To.Visible = True
                            lbl16棚番号NmTo.Enabled = True
                            lbl16棚番号から.Enabled = True
                            txt16棚番号To.Enabled = True
                        End If
                        ' A note on item 16 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl16棚番号Note.Visible = True
                            lbl16棚番号Note.Enabled = True
                            lbl16棚番号Note.Text = .mstrNoteContents
                            lbl16棚番号NmFrom.Visible = False
                            lbl16棚番号NmFrom.Enabled = False
                            lbl16棚番号NmTo.Visible = False
                            lbl16棚番号NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt16棚番号From.Text = .mlngInitFrom
                        ' mlngInitTo is written as text into the To box.
                        txt16棚番号To.Text = .mlngInitTo
                        txt16棚番号From.NnsMaxByte = .mintNnsMaxByte
                        txt16棚番号To.NnsMaxByte = .mintNnsMaxByte
                        txt16棚番号From.MaxLength = .mintNnsMaxByte
                        txt16棚番号To.MaxLength = .mintNnsMaxByte
                        ' Item 16's key is C_棚番号.
                        txt16棚番号From.Tag = C_棚番号 'テキストボックスの種別を保存
                        txt16棚番号To.Tag = C_棚番号 'テキストボックスの種別を保存
                        ' Item 16 at Top 430 lowers intStartLine only if it sits above every shown
                        ' row.
                        If intStartLine > txt16棚番号From.Top Then
                            intStartLine = txt16棚番号From.Top
                        End If
                        ' Top 430 plus Height 22 gives 452 as a candidate for intEndLine.
                        If intEndLine < txt16棚番号From.Top + txt16棚番号From.Height Then
                            intEndLine = txt16棚番号From.Top + txt16棚番号From.Height
                        End If
                        '--------------------------------------------------
                    Case C_端末番号
                        '端末番号--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 17 follows the same offsets as items 11 to 16.
                        lbl17端末番号.Left = .mintPosX
                        txt17端末番号From.Left = .mintPosX + C_Left_FrTx
                        lbl17端末番号から.Left = .mintPosX + C_Left_Kara
                        txt17端末番号To.Left = .mintPosX + C_Left_ToTx
                        lbl17端末番号.Top = .mintPosY
                        txt17端末番号From.Top = .mintPosY
                        lbl17端末番号から.Top = .mintPosY
                        txt17端末番号To.Top = .mintPosY
                        lbl17端末番号NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl17端末番号NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl17端末番号Note.Left = .mintPosX + C_Left_FrTx
                        lbl17端末番号NmFrom.Top = .mintPosY
                        lbl17端末番号NmTo.Top = .mintPosY
                        ' With mintPosY 460 the note is at Top 482.
                        lbl17端末番号Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt17端末番号From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt17端末番号From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 33, the From box takes 33 and the To box 34.
                        txt17端末番号From.TabIndex = .mintIndex
                        txt17端末番号From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt17端末番号To.TabIndex = .mintIndex + 1
                        txt17端末番号To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl17端末番号.Text = .mstrName
                        '可視性をセット
                        lbl17端末番号.Visible = True
                        lbl17端末番号NmFrom.Visible = True
                        txt17端末番号From.Visible = True
                        lbl17端末番号.Enabled = True
                        lbl17端末番号NmFrom.Enabled = True
                        txt17端末番号From.Enabled = True
                        ' The To side of item 17 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl17端末番号NmTo.Visible = True
                            lbl17端末番号から.Visible = True
                            txt17端末番号To.Visible = True
                            lbl17端末番号NmTo.Enabled = True
                            lbl17端末番号から.Enabled = True
                            txt17端末番号To.Enabled = True
                        End If
                        ' A note on item 17 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl17端末番号Note.Visible = True
                            lbl17端末番号Note.Enabled = True
                            lbl17端末番号Note.Text = .mstrNoteContents
                            lbl17端末番号NmFrom.Visible = False
                            lbl17端末番号NmFrom.Enabled = False
                            lbl17端末番号NmTo.Visible = False
                            lbl17端末番号NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt17端末番号From.Text = .mlngInitFrom
                        ' The To default is kept in the box even when it is hidden.
                        txt17端末番号To.Text = .mlngInitTo
                        txt17端末番号From.NnsMaxByte = .mintNnsMaxByte
                        txt17端末番号To.NnsMaxByte = .mintNnsMaxByte
                        txt17端末番号From.MaxLength = .mintNnsMaxByte
                        txt17端末番号To.MaxLength = .mintNnsMaxByte
                        txt17端末番号From.Tag = C_端末番号 'テキストボックスの種別を保存
                        txt17端末番号To.Tag = C_端末番号 'テキストボックスの種別を保存
                        ' Item 17 at Top 460 changes intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt17端末番号From.Top Then
                            intStartLine = txt17端末番号From.Top
                        End If
                        ' Top 460 plus Height 22 gives 482 as a candidate bottom edge.
                        If intEndLine < txt17端末番号From.Top + txt17端末番号From.Height Then
                            intEndLine = txt17端末番号From.Top + txt17端末番号From.Height
                        End If
                        '--------------------------------------------------
                    Case C_区分
                        '区分--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' C_区分 is declared in this class as 18, matching the 18 in the control
                        ' names, so this Case runs when s is 18.
                        lbl18区分.Left = .mintPosX
                        txt18区分From.Left = .mintPosX + C_Left_FrTx
                        lbl18区分から.Left = .mintPosX + C_Left_Kara
                        txt18区分To.Left = .mintPosX + C_Left_ToTx
                        lbl18区分.Top = .mintPosY
                        txt18区分From.Top = .mintPosY
                        lbl18区分から.Top = .mintPosY
                        txt18区分To.Top = .mintPosY
                        lbl18区分NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl18区分NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl18区分Note.Left = .mintPosX + C_Left_FrTx
                        lbl18区分NmFrom.Top = .mintPosY
                        lbl18区分NmTo.Top = .mintPosY
                        ' With mintPosY 490 the note is at Top 512.
                        lbl18区分Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt18区分From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt18区分From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 35, the From box takes 35 and the To box 36.
                        txt18区分From.TabIndex = .mintIndex
                        txt18区分From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt18区分To.TabIndex = .mintIndex + 1
                        txt18区分To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl18区分.Text = .mstrName
                        '可視性をセット
                        lbl18区分.Visible = True
                        lbl18区分NmFrom.Visible = True
                        txt18区分From.Visible = True
                        lbl18区分.Enabled = True
                        lbl18区分NmFrom.Enabled = True
                        txt18区分From.Enabled = True
                        ' The To side of item 18 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl18区分NmTo.Visible = True
                            lbl18区分から.Visible = True
                            txt18区分To.Visible = True
                            lbl18区分NmTo.Enabled = True
                            lbl18区分から.Enabled = True
                            txt18区分To.Enabled = True
                        End If
                        ' A note on item 18 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl18区分Note.Visible = True
                            lbl18区分Note.Enabled = True
                            lbl18区分Note.Text = .mstrNoteContents
                            lbl18区分NmFrom.Visible = False
                            lbl18区分NmFrom.Enabled = False
                            lbl18区分NmTo.Visible = False
                            lbl18区分NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt18区分From.Text = .mlngInitFrom
                        ' The To default is stored as text, for example "-1" for -1.
                        txt18区分To.Text = .mlngInitTo
                        txt18区分From.NnsMaxByte = .mintNnsMaxByte
                        txt18区分To.NnsMaxByte = .mintNnsMaxByte
                        txt18区分From.MaxLength = .mintNnsMaxByte
                        txt18区分To.MaxLength = .mintNnsMaxByte
                        ' The Tag holds 18, the value of C_区分, on both boxes.
                        txt18区分From.Tag = C_区分 'テキストボックスの種別を保存
                        txt18区分To.Tag = C_区分 'テキストボックスの種別を保存
                        ' Item 18 at Top 490 lowers intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt18区分From.Top Then
                            intStartLine = txt18区分From.Top
                        End If
                        ' Top 490 plus Height 22 gives 512 as a candidate for intEndLine.
                        If intEndLine < txt18区分From.Top + txt18区分From.Height Then
                            intEndLine = txt18区分From.Top + txt18区分From.Height
                        End If
                        '--------------------------------------------------
                    Case C_振替区分
                        '振替区分--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 19 is placed from mintPosX like the other rows.
                        lbl19振替区分.Left = .mintPosX
                        txt19振替区分From.Left = .mintPosX + C_Left_FrTx
                        lbl19振替区分から.Left = .mintPosX + C_Left_Kara
                        txt19振替区分To.Left = .mintPosX + C_Left_ToTx
                        lbl19振替区分.Top = .mintPosY
                        txt19振替区分From.Top = .mintPosY
                        lbl19振替区分から.Top = .mintPosY
                        txt19振替区分To.Top = .mintPosY
                        lbl19振替区分NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl19振替区分NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl19振替区分Note.Left = .mintPosX + C_Left_FrTx
                        lbl19振替区分NmFrom.Top = .mintPosY
                        lbl19振替区分NmTo.Top = .mintPosY
                        ' With mintPosY 520 the note is at Top 542.
                        lbl19振替区分Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt19振替区分From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt19振替区分From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 37, the From box takes 37 and the To box 38.
                        txt19振替区分From.TabIndex = .mintIndex
                        txt19振替区分From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt19振替区分To.TabIndex = .mintIndex + 1
                        txt19振替区分To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl19振替区分.Text = .mstrName
                        '可視性をセット
                        lbl19振替区分.Visible = True
                        lbl19振替区分NmFrom.Visible = True
                        txt19振替区分From.Visible = True
                        lbl19振替区分.Enabled = True
                        lbl19振替区分NmFrom.Enabled = True
                        txt19振替区分From.Enabled = True
                        ' The To side of item 19 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl19振替区分NmTo.Visible = True
                            lbl19振替区分から.Visible = True
                            txt19振替区分To.Visible = True
                            lbl19振替区分NmTo.Enabled = True
                            lbl19振替区分から.Enabled = True
                            txt19振替区分To.Enabled = True
                        End If
                        ' A note on item 19 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl19振替区分Note.Visible = True
                            lbl19振替区分Note.Enabled = True
                            lbl19振替区分Note.Text = .mstrNoteContents
                            lbl19振替区分NmFrom.Visible = False
                            lbl19振替区分NmFrom.Enabled = False
                            lbl19振替区分NmTo.Visible = False
                            lbl19振替区分NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt19振替区分From.Text = .mlngInitFrom
                        ' The To default is written into the box even when it is hidden.
                        txt19振替区分To.Text = .mlngInitTo
                        txt19振替区分From.NnsMaxByte = .mintNnsMaxByte
                        txt19振替区分To.NnsMaxByte = .mintNnsMaxByte
                        txt19振替区分From.MaxLength = .mintNnsMaxByte
                        txt19振替区分To.MaxLength = .mintNnsMaxByte
                        txt19振替区分From.Tag = C_振替区分 'テキストボックスの種別を保存
                        txt19振替区分To.Tag = C_振替区分 'テキストボックスの種別を保存
                        ' Item 19 at Top 520 changes intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt19振替区分From.Top Then
                            intStartLine = txt19振替区分From.Top
                        End If
                        ' Top 520 plus Height 22 gives 542 as a candidate bottom edge.
                        If intEndLine < txt19振替区分From.Top + txt19振替区分From.Height Then
                            intEndLine = txt19振替区分From.Top + txt19振替区分From.Height
                        End If
                        '--------------------------------------------------
                    Case C_伝票番号
                        '伝票番号--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 20 uses the same placement rule from mintPosX.
                        lbl20伝票番号.Left = .mintPosX
                        txt20伝票番号From.Left = .mintPosX + C_Left_FrTx
                        lbl20伝票番号から.Left = .mintPosX + C_Left_Kara
                        txt20伝票番号To.Left = .mintPosX + C_Left_ToTx
                        lbl20伝票番号.Top = .mintPosY
                        txt20伝票番号From.Top = .mintPosY
                        lbl20伝票番号から.Top = .mintPosY
                        txt20伝票番号To.Top = .mintPosY
                        lbl20伝票番号NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl20伝票番号NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl20伝票番号Note.Left = .mintPosX + C_Left_FrTx
                        lbl20伝票番号NmFrom.Top = .mintPosY
                        lbl20伝票番号NmTo.Top = .mintPosY
                        ' With mintPosY 550 the note is at Top 572.
                        lbl20伝票番号Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt20伝票番号From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt20伝票番号From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 39, the From box takes 39 and the To box 40.
                        txt20伝票番号From.TabIndex = .mintIndex
                        txt20伝票番号From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt20伝票番号To.TabIndex = .mintIndex + 1
                        txt20伝票番号To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl20伝票番号.Text = .mstrName
                        '可視性をセット
                        lbl20伝票番号.Visible = True
                        lbl20伝票番号NmFrom.Visible = True
                        txt20伝票番号From.Visible = True
                        lbl20伝票番号.Enabled = True
                        lbl20伝票番号NmFrom.Enabled = True
                        txt20伝票番号From.Enabled = True
                        ' The To side of item 20 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl20伝票番号NmTo.Visible = True
                            lbl20伝票番号から.Visible = True
                            txt20伝票番号To.Visible = True
                            lbl20伝票番号NmTo.Enabled = True
                            lbl20伝票番号から.Enabled = True
                            txt20伝票番号To.Enabled = True
                        End If
                        ' A note on item 20 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl20伝票番号Note.Visible = True
                            lbl20伝票番号Note.Enabled = True
                            lbl20伝票番号Note.Text = .mstrNoteContents
                            lbl20伝票番号NmFrom.Visible = False
                            lbl20伝票番号NmFrom.Enabled = False
                            lbl20伝票番号NmTo.Visible = False
                            lbl20伝票番号NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt20伝票番号From.Text = .mlngInitFrom
                        ' The To default is stored as text.
                        txt20伝票番号To.Text = .mlngInitTo
                        txt20伝票番号From.NnsMaxByte = .mintNnsMaxByte
                        txt20伝票番号To.NnsMaxByte = .mintNnsMaxByte
                        txt20伝票番号From.MaxLength = .mintNnsMaxByte
                        txt20伝票番号To.MaxLength = .mintNnsMaxByte
                        txt20伝票番号From.Tag = C_伝票番号 'テキストボックスの種別を保存
                        txt20伝票番号To.Tag = C_伝票番号 'テキストボックスの種別を保存
                        ' Item 20 at Top 550 lowers intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt20伝票番号From.Top Then
                            intStartLine = txt20伝票番号From.Top
                        End If
                        ' Top 550 plus Height 22 gives 572 as a candidate for intEndLine.
                        If intEndLine < txt20伝票番号From.Top + txt20伝票番号From.Height Then
                            intEndLine = txt20伝票番号From.Top + txt20伝票番号From.Height
                        End If
                        '--------------------------------------------------
                    Case C_特売
                        '特売表示--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 21 is placed from mintPosX like the rows above.
                        lbl21特売.Left = .mintPosX
                        txt21特売From.Left = .mintPosX + C_Left_FrTx
                        lbl21特売から.Left = .mintPosX + C_Left_Kara
                        txt21特売To.Left = .mintPosX + C_Left_ToTx
                        lbl21特売.Top = .mintPosY
                        txt21特売From.Top = .mintPosY
                        lbl21特売から.Top = .mintPosY
                        txt21特売To.Top = .mintPosY
                        lbl21特売NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl21特売NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl21特売Note.Left = .mintPosX + C_Left_FrTx
                        lbl21特売NmFrom.Top = .mintPosY
                        lbl21特売NmTo.Top = .mintPosY
                        ' With mintPosY 580 the note is at Top 602.
                        lbl21特売Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt21特売From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt21特売From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 41, the From box takes 41 and the To box 42.
                        txt21特売From.TabIndex = .mintIndex
                        txt21特売From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt21特売To.TabIndex = .mintIndex + 1
                        txt21特売To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl21特売.Text = .mstrName
                        '可視性をセット
                        lbl21特売.Visible = True
                        lbl21特売NmFrom.Visible = True
                        txt21特売From.Visible = True
                        lbl21特売.Enabled = True
                        lbl21特売NmFrom.Enabled = True
                        txt21特売From.Enabled = True
                        ' The To side of item 21 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl21特売NmTo.Visible = True
                            lbl21特売から.Visible = True
                            txt21特売To.Visible = True
                            lbl21特売NmTo.Enabled = True
                            lbl21特売から.Enabled = True
                            txt21特売To.Enabled = True
                        End If
                        ' A note on item 21 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl21特売Note.Visible = True
                            lbl21特売Note.Enabled = True
                            lbl21特売Note.Text = .mstrNoteContents
                            lbl21特売NmFrom.Visible = False
                            lbl21特売NmFrom.Enabled = False
                            lbl21特売NmTo.Visible = False
                            lbl21特売NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt21特売From.Text = .mlngInitFrom
                        ' The To default is written whatever the To side's visibility.
                        txt21特売To.Text = .mlngInitTo
                        txt21特売From.NnsMaxByte = .mintNnsMaxByte
                        txt21特売To.NnsMaxByte = .mintNnsMaxByte
                        txt21特売From.MaxLength = .mintNnsMaxByte
                        txt21特売To.MaxLength = .mintNnsMaxByte
                        txt21特売From.Tag = C_特売 'テキストボックスの種別を保存
                        txt21特売To.Tag = C_特売 'テキストボックスの種別を保存
                        ' Item 21 at Top 580 changes intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt21特売From.Top Then
                            intStartLine = txt21特売From.Top
                        End If
                        ' Top 580 plus Height 22 gives 602 as a candidate bottom edge.
                        If intEndLine < txt21特売From.Top + txt21特売From.Height Then
                            intEndLine = txt21特売From.Top + txt21特売From.Height
                        End If
                        '--------------------------------------------------
                    Case C_委託
                        '委託--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 22 follows the same offsets as the other single-input rows.
                        lbl22委託.Left = .mintPosX
                        txt22委託From.Left = .mintPosX + C_Left_FrTx
                        lbl22委託から.Left = .mintPosX + C_Left_Kara
                        txt22委託To.Left = .mintPosX + C_Left_ToTx
                        lbl22委託.Top = .mintPosY
                        txt22委託From.Top = .mintPosY
                        lbl22委託から.Top = .mintPosY
                        txt22委託To.Top = .mintPosY
                        lbl22委託NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl22委託NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl22委託Note.Left = .mintPosX + C_Left_FrTx
                        lbl22委託NmFrom.Top = .mintPosY
                        lbl22委託NmTo.Top = .mintPosY
                        ' With mintPosY 610 the note is at Top 632.
                        lbl22委託Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt22委託From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt22委託From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 43, the From box takes 43 and the To box 44.
                        txt22委託From.TabIndex = .mintIndex
                        txt22委託From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt22委託To.TabIndex = .mintIndex + 1
                        txt22委託To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl22委託.Text = .mstrName
                        '可視性をセット
                        lbl22委託.Visible = True
                        lbl22委託NmFrom.Visible = True
                        txt22委託From.Visible = True
                        lbl22委託.Enabled = True
                        lbl22委託NmFrom.Enabled = True
                        txt22委託From.Enabled = True
                        ' The To side of item 22 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl22委託NmTo.Visible = True
                            lbl22委託から.Visible = True
                            txt22委託To.Visible = True
                            lbl22委託NmTo.Enabled = True
                            lbl22委託から.Enabled = True
                            txt22委託To.Enabled = True
                        End If
                        ' A note on item 22 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl22委託Note.Visible = True
                            lbl22委託Note.Enabled = True
                            lbl22委託Note.Text = .mstrNoteContents
                            lbl22委託NmFrom.Visible = False
                            lbl22委託NmFrom.Enabled = False
                            lbl22委託NmTo.Visible = False
                            lbl22委託NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt22委託From.Text = .mlngInitFrom
                        ' The To default is stored as text in the To box.
                        txt22委託To.Text = .mlngInitTo
                        txt22委託From.NnsMaxByte = .mintNnsMaxByte
                        txt22委託To.NnsMaxByte = .mintNnsMaxByte
                        txt22委託From.MaxLength = .mintNnsMaxByte
                        txt22委託To.MaxLength = .mintNnsMaxByte
                        txt22委託From.Tag = C_委託 'テキストボックスの種別を保存
                        txt22委託To.Tag = C_委託 'テキストボックスの種別を保存
                        ' Item 22 at Top 610 lowers intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt22委託From.Top Then
                            intStartLine = txt22委託From.Top
                        End If
                        ' Top 610 plus Height 22 gives 632 as a candidate for intEndLine.
                        If intEndLine < txt22委託From.Top + txt22委託From.Height Then
                            intEndLine = txt22委託From.Top + txt22委託From.Height
                        End If
                        '--------------------------------------------------
                    Case C_移動先店舗
                        '移動先店舗--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 23 is placed from mintPosX like the other rows.
                        lbl23移動先店舗.Left = .mintPosX
                        txt23移動先店舗From.Left = .mintPosX + C_Left_FrTx
                        lbl23移動先店舗から.Left = .mintPosX + C_Left_Kara
                        txt23移動先店舗To.Left = .mintPosX + C_Left_ToTx
                        lbl23移動先店舗.Top = .mintPosY
                        txt23移動先店舗From.Top = .mintPosY
                        lbl23移動先店舗から.Top = .mintPosY
                        txt23移動先店舗To.Top = .mintPosY
                        lbl23移動先店舗NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl23移動先店舗NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl23移動先店舗Note.Left = .mintPosX + C_Left_FrTx
                        lbl23移動先店舗NmFrom.Top = .mintPosY
                        lbl23移動先店舗NmTo.Top = .mintPosY
                        ' With mintPosY 640 the note is at Top 662.
                        lbl23移動先店舗Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt23移動先店舗From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt23移動先店舗From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 45, the From box takes 45 and the To box 46.
                        txt23移動先店舗From.TabIndex = .mintIndex
                        txt23移動先店舗From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt23移動先店舗To.TabIndex = .mintIndex + 1
                        txt23移動先店舗To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl23移動先店舗.Text = .mstrName
                        '可視性をセット
                        lbl23移動先店舗.Visible = True
                        lbl23移動先店舗NmFrom.Visible = True
                        txt23移動先店舗From.Visible = True
                        lbl23移動先店舗.Enabled = True
                        lbl23移動先店舗NmFrom.Enabled = True
                        txt23移動先店舗From.Enabled = True
                        ' The To side of item 23 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl23移動先店舗NmTo.Visible = True
                            lbl23移動先店舗から.Visible = True
                            txt23移動先店舗To.Visible = True
                            lbl23移動先店舗NmTo.Enabled = True
                            lbl23移動先店舗から.Enabled = True
                            txt23移動先店舗To.Enabled = True
                        End If
                        ' A note on item 23 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl23移動先店舗Note.Visible = True
                            lbl23移動先店舗Note.Enabled = True
                            lbl23移動先店舗Note.Text = .mstrNoteContents
                            lbl23移動先店舗NmFrom.Visible = False
                            lbl23移動先店舗NmFrom.Enabled = False
                            lbl23移動先店舗NmTo.Visible = False
                            lbl23移動先店舗NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt23移動先店舗From.Text = .mlngInitFrom
                        ' The To default is kept even when the To box is hidden.
                        txt23移動先店舗To.Text = .mlngInitTo
                        txt23移動先店舗From.NnsMaxByte = .mintNnsMaxByte
                        txt23移動先店舗To.NnsMaxByte = .mintNnsMaxByte
                        txt23移動先店舗From.MaxLength = .mintNnsMaxByte
                        txt23移動先店舗To.MaxLength = .mintNnsMaxByte
                        txt23移動先店舗From.Tag = C_移動先店舗 'テキストボックスの種別を保存
                        txt23移動先店舗To.Tag = C_移動先店舗 'テキストボックスの種別を保存
                        ' Item 23 at Top 640 changes intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt23移動先店舗From.Top Then
                            intStartLine = txt23移動先店舗From.Top
                        End If
                        ' Top 640 plus Height 22 gives 662 as a candidate bottom edge.
                        If intEndLine < txt23移動先店舗From.Top + txt23移動先店舗From.Height Then
                            intEndLine = txt23移動先店舗From.Top + txt23移動先店舗From.Height
                        End If
                        '--------------------------------------------------
                    Case C_年月
                        '年月--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 24 follows the shared placement rule.
                        lbl24年月.Left = .mintPosX
                        txt24年月From.Left = .mintPosX + C_Left_FrTx
                        lbl24年月から.Left = .mintPosX + C_Left_Kara
                        txt24年月To.Left = .mintPosX + C_Left_ToTx
                        lbl24年月.Top = .mintPosY
                        txt24年月From.Top = .mintPosY
                        lbl24年月から.Top = .mintPosY
                        txt24年月To.Top = .mintPosY
                        lbl24年月NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl24年月NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl24年月Note.Left = .mintPosX + C_Left_FrTx
                        lbl24年月NmFrom.Top = .mintPosY
                        lbl24年月NmTo.Top = .mintPosY
                        ' With mintPosY 670 the note is at Top 692.
                        lbl24年月Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt24年月From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt24年月From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 47, the From box takes 47 and the To box 48.
                        txt24年月From.TabIndex = .mintIndex
                        txt24年月From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt24年月To.TabIndex = .mintIndex + 1
                        txt24年月To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl24年月.Text = .mstrName
                        '可視性をセット
                        lbl24年月.Visible = True
                        lbl24年月NmFrom.Visible = True
                        txt24年月From.Visible = True
                        lbl24年月.Enabled = True
                        lbl24年月NmFrom.Enabled = True
                        txt24年月From.Enabled = True
                        ' The To side of item 24 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl24年月NmTo.Visible = True
                            lbl24年月から.Visible = True
                            txt24年月To.Visible = True
                            lbl24年月NmTo.Enabled = True
                            lbl24年月から.Enabled = True
                            txt24年月To.Enabled = True
                        End If
                        ' A note on item 24 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl24年月Note.Visible = True
                            lbl24年月Note.Enabled = True
                            lbl24年月Note.Text = .mstrNoteContents
                            lbl24年月NmFrom.Visible = False
                            lbl24年月NmFrom.Enabled = False
                            lbl24年月NmTo.Visible = False
                            lbl24年月NmTo.Enabled = False
                        End If
                        'デフォルト値を設定
                        txt24年月From.Text = .mlngInitFrom
                        ' Item 24 is the last row whose boxes receive the record defaults; items
                        ' 25 to 30 write none.
                        txt24年月To.Text = .mlngInitTo
                        txt24年月From.NnsMaxByte = .mintNnsMaxByte
                        txt24年月To.NnsMaxByte = .mintNnsMaxByte
                        txt24年月From.MaxLength = .mintNnsMaxByte
                        txt24年月To.MaxLength = .mintNnsMaxByte
                        txt24年月From.Tag = C_年月 'テキストボックスの種別を保存
                        txt24年月To.Tag = C_年月 'テキストボックスの種別を保存
                        ' Item 24 at Top 670 lowers intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt24年月From.Top Then
                            intStartLine = txt24年月From.Top
                        End If
                        ' Top 670 plus Height 22 gives 692 as a candidate for intEndLine.
                        If intEndLine < txt24年月From.Top + txt24年月From.Height Then
                            intEndLine = txt24年月From.Top + txt24年月From.Height

                        End If
                        '--------------------------------------------------
                    Case C_伝票日付
                        '伝票日付--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 25 is placed from mintPosX like the rows above.
                        lbl25伝票日付.Left = .mintPosX
                        txt25伝票日付From.Left = .mintPosX + C_Left_FrTx
                        lbl25伝票日付から.Left = .mintPosX + C_Left_Kara
                        txt25伝票日付To.Left = .mintPosX + C_Left_ToTx
                        lbl25伝票日付.Top = .mintPosY
                        txt25伝票日付From.Top = .mintPosY
                        lbl25伝票日付から.Top = .mintPosY
                        txt25伝票日付To.Top = .mintPosY
                        lbl25伝票日付NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl25伝票日付NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl25伝票日付Note.Left = .mintPosX + C_Left_FrTx
                        lbl25伝票日付NmFrom.Top = .mintPosY
                        lbl25伝票日付NmTo.Top = .mintPosY
                        ' With mintPosY 700 the note is at Top 722.
                        lbl25伝票日付Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt25伝票日付From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt25伝票日付From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 49, the From box takes 49 and the To box 50.
                        txt25伝票日付From.TabIndex = .mintIndex
                        txt25伝票日付From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt25伝票日付To.TabIndex = .mintIndex + 1
                        txt25伝票日付To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl25伝票日付.Text = .mstrName
                        '可視性をセット
                        lbl25伝票日付.Visible = True
                        lbl25伝票日付NmFrom.Visible = True
                        txt25伝票日付From.Visible = True
                        lbl25伝票日付.Enabled = True
                        lbl25伝票日付NmFrom.Enabled = True
                        txt25伝票日付From.Enabled = True
                        ' The To side of item 25 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl25伝票日付NmTo.Visible = True
                            lbl25伝票日付から.Visible = True
                            txt25伝票日付To.Visible = True
                            lbl25伝票日付NmTo.Enabled = True
                            lbl25伝票日付から.Enabled = True
                            txt25伝票日付To.Enabled = True
                        End If
                        ' A note on item 25 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl25伝票日付Note.Visible = True
                            lbl25伝票日付Note.Enabled = True
                            lbl25伝票日付Note.Text = .mstrNoteContents
                            lbl25伝票日付NmFrom.Visible = False
                            lbl25伝票日付NmFrom.Enabled = False
                            lbl25伝票日付NmTo.Visible = False
                            lbl25伝票日付NmTo.Enabled = False


                        End If
                        'デフォルト値を設定
                        txt25伝票日付From.Text = .mlngInitFrom
                        ' Item 25 is the last row that receives record defaults.
                        txt25伝票日付To.Text = .mlngInitTo
                        txt25伝票日付From.NnsMaxByte = .mintNnsMaxByte
                        txt25伝票日付To.NnsMaxByte = .mintNnsMaxByte
                        txt25伝票日付From.MaxLength = .mintNnsMaxByte
                        txt25伝票日付To.MaxLength = .mintNnsMaxByte
                        txt25伝票日付From.Tag = C_伝票日付 'テキストボックスの種別を保存
                        txt25伝票日付To.Tag = C_伝票日付 'テキストボックスの種別を保存
                        ' Item 25 at Top 700 changes intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt25伝票日付From.Top Then
                            intStartLine = txt25伝票日付From.Top
                        End If
                        ' Top 700 plus Height 22 gives 722 as a candidate bottom edge.
                        If intEndLine < txt25伝票日付From.Top + txt25伝票日付From.Height Then
                            intEndLine = txt25伝票日付From.Top + txt25伝票日付From.Height

                        End If
                        '--------------------------------------------------
                    Case C_入荷日付
                        '入荷日付--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 26 uses the shared placement rule from mintPosX.
                        lbl26入荷日付.Left = .mintPosX
                        txt26入荷日付From.Left = .mintPosX + C_Left_FrTx
                        lbl26入荷日付から.Left = .mintPosX + C_Left_Kara
                        txt26入荷日付To.Left = .mintPosX + C_Left_ToTx
                        lbl26入荷日付.Top = .mintPosY
                        txt26入荷日付From.Top = .mintPosY
                        lbl26入荷日付から.Top = .mintPosY
                        txt26入荷日付To.Top = .mintPosY
                        lbl26入荷日付NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl26入荷日付NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl26入荷日付Note.Left = .mintPosX + C_Left_FrTx
                        lbl26入荷日付NmFrom.Top = .mintPosY
                        lbl26入荷日付NmTo.Top = .mintPosY
                        ' With mintPosY 730 the note is at Top 752.
                        lbl26入荷日付Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt26入荷日付From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt26入荷日付From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 51, the From box takes 51 and the To box 52.
                        txt26入荷日付From.TabIndex = .mintIndex
                        txt26入荷日付From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt26入荷日付To.TabIndex = .mintIndex + 1
                        txt26入荷日付To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl26入荷日付.Text = .mstrName
                        '可視性をセット
                        lbl26入荷日付.Visible = True
                        lbl26入荷日付NmFrom.Visible = True
                        txt26入荷日付From.Visible = True
                        lbl26入荷日付.Enabled = True
                        lbl26入荷日付NmFrom.Enabled = True
                        txt26入荷日付From.Enabled = True
                        ' The To side of item 26 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl26入荷日付NmTo.Visible = True
                            lbl26入荷日付から.Visible = True
                            txt26入荷日付To.Visible = True
                            lbl26入荷日付NmTo.Enabled = True
                            lbl26入荷日付から.Enabled = True
                            txt26入荷日付To.Enabled = True
                        End If
                        ' A note on item 26 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl26入荷日付Note.Visible = True
                            lbl26入荷日付Note.Enabled = True
                            lbl26入荷日付Note.Text = .mstrNoteContents
                            lbl26入荷日付NmFrom.Visible = False
                            lbl26入荷日付NmFrom.Enabled = False
                            lbl26入荷日付NmTo.Visible = False
                            lbl26入荷日付NmTo.Enabled = False


                        End If
                        'デフォルト値を設定
                        txt26入荷日付From.NnsMaxByte = .mintNnsMaxByte
                        ' Despite the heading above, items 26 to 30 write no default text. Their
                        ' boxes keep whatever Text they held before, and the record's mlngInitFrom
                        ' and mlngInitTo go unused for these items.
                        txt26入荷日付To.NnsMaxByte = .mintNnsMaxByte
                        txt26入荷日付From.MaxLength = .mintNnsMaxByte
                        txt26入荷日付To.MaxLength = .mintNnsMaxByte
                        txt26入荷日付From.Tag = C_入荷日付 'テキストボックスの種別を保存
                        txt26入荷日付To.Tag = C_入荷日付 'テキストボックスの種別を保存
                        ' Item 26 at Top 730 lowers intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt26入荷日付From.Top Then
                            intStartLine = txt26入荷日付From.Top
                        End If
                        ' Top 730 plus Height 22 gives 752, which is within the starting value of
                        ' 780 for intStartLine.
                        If intEndLine < txt26入荷日付From.Top + txt26入荷日付From.Height Then
                            intEndLine = txt26入荷日付From.Top + txt26入荷日付From.Height

                        End If
                        '--------------------------------------------------
                    Case C_発注日付
                        '発注日付--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 27 follows the same offsets as items 11 to 26.
                        lbl27発注日付.Left = .mintPosX
                        txt27発注日付From.Left = .mintPosX + C_Left_FrTx
                        lbl27発注日付から.Left = .mintPosX + C_Left_Kara
                        txt27発注日付To.Left = .mintPosX + C_Left_ToTx
                        lbl27発注日付.Top = .mintPosY
                        txt27発注日付From.Top = .mintPosY
                        lbl27発注日付から.Top = .mintPosY
                        txt27発注日付To.Top = .mintPosY
                        lbl27発注日付NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl27発注日付NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl27発注日付Note.Left = .mintPosX + C_Left_FrTx
                        lbl27発注日付NmFrom.Top = .mintPosY
                        lbl27発注日付NmTo.Top = .mintPosY
                        ' With mintPosY 760 the note is at Top 782, just past the 780 starting
                        ' value of intStartLine.
                        lbl27発注日付Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            mTxtBox = txt27発注日付From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt27発注日付From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 53, the From box takes 53 and the To box 54.
                        txt27発注日付From.TabIndex = .mintIndex
                        txt27発注日付From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt27発注日付To.TabIndex = .mintIndex + 1
                        txt27発注日付To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl27発注日付.Text = .mstrName
                        '可視性をセット
                        lbl27発注日付.Visible = True
                        lbl27発注日付NmFrom.Visible = True
                        txt27発注日付From.Visible = True
                        lbl27発注日付.Enabled = True
                        lbl27発注日付NmFrom.Enabled = True
                        txt27発注日付From.Enabled = True
                        ' The To side of item 27 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl27発注日付NmTo.Visible = True
                            lbl27発注日付から.Visible = True
                            txt27発注日付To.Visible = True
                            lbl27発注日付NmTo.Enabled = True
                            lbl27発注日付から.Enabled = True
                            txt27発注日付To.Enabled = True
                        End If
                        ' A note on item 27 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl27発注日付Note.Visible = True
                            lbl27発注日付Note.Enabled = True
                            lbl27発注日付Note.Text = .mstrNoteContents
                            lbl27発注日付NmFrom.Visible = False
                            lbl27発注日付NmFrom.Enabled = False
                            lbl27発注日付NmTo.Visible = False
                            lbl27発注日付NmTo.Enabled = False


                        End If
                        'デフォルト値を設定
                        txt27発注日付From.NnsMaxByte = .mintNnsMaxByte
                        ' The boxes get only limits and keys here; their text is whatever was
                        ' there before.
                        txt27発注日付To.NnsMaxByte = .mintNnsMaxByte
                        txt27発注日付From.MaxLength = .mintNnsMaxByte
                        txt27発注日付To.MaxLength = .mintNnsMaxByte
                        txt27発注日付From.Tag = C_発注日付 'テキストボックスの種別を保存
                        txt27発注日付To.Tag = C_発注日付 'テキストボックスの種別を保存
                        ' Item 27 at Top 760 changes intStartLine only if it is the highest shown
                        ' row.
                        If intStartLine > txt27発注日付From.Top Then
                            intStartLine = txt27発注日付From.Top
                        End If
                        ' Top 760 plus Height 22 gives 782 as a candidate bottom edge.
                        If intEndLine < txt27発注日付From.Top + txt27発注日付From.Height Then
                            intEndLine = txt27発注日付From.Top + txt27発注日付From.Height

                        End If
                        '--------------------------------------------------
                    Case C_ダミー1 'ダミー1--------------------------------------------------
                        ' Any mintFlag other than 1 skips the whole item, 0 and negative values
                        ' included, and leaves its controls as they were.
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 28 is placed like the others, but its From box is also widened just
                        ' below.
                        lbl28ダミー1.Left = .mintPosX
                        txt28ダミー1From.Left = .mintPosX + C_Left_FrTx
                        lbl28ダミー1NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl28ダミー1から.Left = .mintPosX + C_Left_Kara
                        txt28ダミー1To.Left = .mintPosX + C_Left_ToTx
                        lbl28ダミー1NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl28ダミー1Note.Left = .mintPosX + C_Left_FrTx
                        ' The From box is widened by the から label's width on top of 305. For
                        ' example, a から label 20 wide gives a From box 325 wide. Width does not
                        ' enter the extent checks below, which use only Top and Height.
                        txt28ダミー1From.Width = 305 + lbl28ダミー1から.Width

                        ' The width is set before the Top values. Neither order matters to the
                        ' extent checks, which read Top and Height only.
                        lbl28ダミー1.Top = .mintPosY
                        txt28ダミー1From.Top = .mintPosY
                        lbl28ダミー1NmFrom.Top = .mintPosY
                        lbl28ダミー1から.Top = .mintPosY
                        txt28ダミー1To.Top = .mintPosY
                        lbl28ダミー1NmTo.Top = .mintPosY
                        lbl28ダミー1Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            ' Index 1 makes item 28 the focus candidate until a later item
                            ' replaces it.
                            mTxtBox = txt28ダミー1From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt28ダミー1From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 55, the From box takes 55 and the To box 56.
                        txt28ダミー1From.TabIndex = .mintIndex
                        txt28ダミー1From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt28ダミー1To.TabIndex = .mintIndex + 1
                        txt28ダミー1To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl28ダミー1.Text = .mstrName
                        '可視性をセット
                        lbl28ダミー1.Visible = True
                        ' The widened From box is shown here like any other From box.
                        txt28ダミー1From.Visible = True
                        lbl28ダミー1NmFrom.Visible = True
                        lbl28ダミー1.Enabled = True
                        txt28ダミー1From.Enabled = True
                        lbl28ダミー1NmFrom.Enabled = True
                        ' The To side of item 28 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl28ダミー1から.Visible = True
                            txt28ダミー1To.Visible = True
                            lbl28ダミー1NmTo.Visible = True
                            lbl28ダミー1から.Enabled = True
                            txt28ダミー1To.Enabled = True
                            lbl28ダミー1NmTo.Enabled = True
                        End If
                        ' A note on item 28 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl28ダミー1Note.Visible = True
                            lbl28ダミー1Note.Enabled = True
                            lbl28ダミー1Note.Text = .mstrNoteContents
                            lbl28ダミー1NmFrom.Visible = False
                            lbl28ダミー1NmFrom.Enabled = False
                            lbl28ダミー1NmTo.Visible = False
                            lbl28ダミー1NmTo.Enabled = False


                        End If
                        'デフォルト値を設定
                        txt28ダミー1From.NnsMaxByte = .mintNnsMaxByte
                        ' Item 28 receives limits but no default text.
                        txt28ダミー1To.NnsMaxByte = .mintNnsMaxByte
                        txt28ダミー1From.MaxLength = .mintNnsMaxByte
                        txt28ダミー1To.MaxLength = .mintNnsMaxByte
                        ' Item 28's key is C_ダミー1.
                        txt28ダミー1From.Tag = C_ダミー1 'テキストボックスの種別を保存
                        txt28ダミー1To.Tag = C_ダミー1 'テキストボックスの種別を保存
                        ' Item 28 lowers intStartLine only if it is the highest shown row.
                        If intStartLine > txt28ダミー1From.Top Then
                            intStartLine = txt28ダミー1From.Top
                        End If
                        ' Its bottom edge is Top plus Height; the extra width has no part in it.
                        If intEndLine < txt28ダミー1From.Top + txt28ダミー1From.Height Then
                            intEndLine = txt28ダミー1From.Top + txt28ダミー1From.Height

                        End If
                        '--------------------------------------------------
                    Case C_ダミー2 'ダミー2
                        '--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' The From name label of item 29 is placed further down with the To
                        ' labels, even though it is always hidden at the end of this Case.
                        lbl29ダミー2.Left = .mintPosX
                        txt29ダミー2From.Left = .mintPosX + C_Left_FrTx

                        lbl29ダミー2から.Left = .mintPosX + C_Left_Kara
                        txt29ダミー2To.Left = .mintPosX + C_Left_ToTx
                        lbl29ダミー2.Top = .mintPosY
                        txt29ダミー2From.Top = .mintPosY
                        lbl29ダミー2から.Top = .mintPosY
                        txt29ダミー2To.Top = .mintPosY
                        lbl29ダミー2NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl29ダミー2NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl29ダミー2Note.Left = .mintPosX + C_Left_FrTx
                        lbl29ダミー2NmFrom.Top = .mintPosY
                        lbl29ダミー2NmTo.Top = .mintPosY
                        ' The note sits 22 below the row, as for every other item.
                        lbl29ダミー2Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            ' Index 1 makes item 29 the focus candidate until a later item
                            ' replaces it.
                            mTxtBox = txt29ダミー2From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt29ダミー2From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 57, the From box takes 57 and the To box 58.
                        txt29ダミー2From.TabIndex = .mintIndex
                        txt29ダミー2From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt29ダミー2To.TabIndex = .mintIndex + 1
                        txt29ダミー2To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl29ダミー2.Text = .mstrName
                        '可視性をセット
                        lbl29ダミー2.Visible = True
                        lbl29ダミー2NmFrom.Visible = True
                        ' The From name label is switched on here and switched off again at the
                        ' end of this Case.
                        txt29ダミー2From.Visible = True
                        lbl29ダミー2.Enabled = True
                        lbl29ダミー2NmFrom.Enabled = True
                        txt29ダミー2From.Enabled = True
                        ' The To side of item 29 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl29ダミー2NmTo.Visible = True
                            lbl29ダミー2から.Visible = True
                            txt29ダミー2To.Visible = True
                            lbl29ダミー2NmTo.Enabled = True
                            lbl29ダミー2から.Enabled = True
                            txt29ダミー2To.Enabled = True
                        End If
                        ' With a note, the name labels are hidden here, and the From label is
                        ' hidden once more at the end.
                        If .mintNoteFlag = 1 Then
                            lbl29ダミー2Note.Visible = True
                            lbl29ダミー2Note.Enabled = True
                            lbl29ダミー2Note.Text = .mstrNoteContents
                            lbl29ダミー2NmFrom.Visible = False
                            lbl29ダミー2NmFrom.Enabled = False
                            lbl29ダミー2NmTo.Visible = False
                            lbl29ダミー2NmTo.Enabled = False


                        End If
                        'デフォルト値を設定
                        txt29ダミー2From.NnsMaxByte = .mintNnsMaxByte
                        ' Item 29 receives limits but no default text.
                        txt29ダミー2To.NnsMaxByte = .mintNnsMaxByte
                        txt29ダミー2From.MaxLength = .mintNnsMaxByte
                        txt29ダミー2To.MaxLength = .mintNnsMaxByte
                        ' Item 29's key is C_ダミー2.
                        txt29ダミー2From.Tag = C_ダミー2 'テキストボックスの種別を保存
                        txt29ダミー2To.Tag = C_ダミー2 'テキストボックスの種別を保存
                        ' Item 29 lowers intStartLine only if it is the highest shown row.
                        If intStartLine > txt29ダミー2From.Top Then
                            intStartLine = txt29ダミー2From.Top
                        End If
                        ' Item 29's bottom edge is read before its box is widened below.
                        If intEndLine < txt29ダミー2From.Top + txt29ダミー2From.Height Then
                            intEndLine = txt29ダミー2From.Top + txt29ダミー2From.Height

                        End If
                        '--------------------------------------------------
                        txt29ダミー2From.Width = 305 + lbl29ダミー2から.Width
                        ' These run after the extent update, which reads only Top and Height. So
                        ' the wider box does not change the panel size.
                        txt29ダミー2From.TextAlign = HorizontalAlignment.Left
                        ' This overrides the Visible = True set above, whatever mintNoteFlag is,
                        ' so the From name label of this item never shows.
                        lbl29ダミー2NmFrom.Visible = False
                        '--------------------------------------------------
                    Case C_ダミー3
                        'ダミー3--------------------------------------------------
                        If .mintFlag <> 1 Then Continue For '項目を表示しない
                        ' Item 30 is the last Case. Any s above 30 from the loop bound finds no
                        ' matching Case.
                        lbl30ダミー3.Left = .mintPosX
                        txt30ダミー3From.Left = .mintPosX + C_Left_FrTx
                        lbl30ダミー3から.Left = .mintPosX + C_Left_Kara
                        txt30ダミー3To.Left = .mintPosX + C_Left_ToTx
                        lbl30ダミー3.Top = .mintPosY
                        txt30ダミー3From.Top = .mintPosY
                        lbl30ダミー3から.Top = .mintPosY
                        txt30ダミー3To.Top = .mintPosY
                        lbl30ダミー3NmFrom.Left = .mintPosX + C_Left_FrNm
                        lbl30ダミー3NmTo.Left = .mintPosX + C_Left_ToNm
                        lbl30ダミー3Note.Left = .mintPosX + C_Left_FrTx
                        lbl30ダミー3NmFrom.Top = .mintPosY
                        lbl30ダミー3NmTo.Top = .mintPosY
                        ' The note sits 22 below the row, as for every other item.
                        lbl30ダミー3Note.Top = .mintPosY + 22

                        'Tabインデックスをセット
                        If .mintIndex = 1 Then
                            ' Because item 30 is handled last in the loop, an index-1 choice made
                            ' here replaces every earlier first-focus choice.
                            mTxtBox = txt30ダミー3From '最初のフォーカス
                        ElseIf .mintIndex = 3 Then
                            If gintIni店舗 <> 99999 And gintIni店舗 <> 0 Then
                                mTxtBox = txt30ダミー3From '最初のフォーカス
                            End If
                        End If
                        ' With mintIndex 59, the From box takes 59 and the To box 60.
                        txt30ダミー3From.TabIndex = .mintIndex
                        txt30ダミー3From.TabStop = IIf(.mintTabStop = 0, False, True)
                        txt30ダミー3To.TabIndex = .mintIndex + 1
                        txt30ダミー3To.TabStop = IIf(.mintTabStop = 0, False, True)
                        '項目名称
                        lbl30ダミー3.Text = .mstrName
                        '可視性をセット
                        lbl30ダミー3.Visible = True
                        lbl30ダミー3NmFrom.Visible = True
                        txt30ダミー3From.Visible = True
                        lbl30ダミー3.Enabled = True
                        lbl30ダミー3NmFrom.Enabled = True
                        txt30ダミー3From.Enabled = True
                        ' The To side of item 30 opens only for mintToTxtFlag 1.
                        If .mintToTxtFlag = 1 Then
                            lbl30ダミー3NmTo.Visible = True
                            lbl30ダミー3から.Visible = True
                            txt30ダミー3To.Visible = True
                            lbl30ダミー3NmTo.Enabled = True
                            lbl30ダミー3から.Enabled = True
                            txt30ダミー3To.Enabled = True
                        End If
                        ' A note on item 30 hides only the name labels.
                        If .mintNoteFlag = 1 Then
                            lbl30ダミー3Note.Visible = True
                            lbl30ダミー3Note.Enabled = True
                            lbl30ダミー3Note.Text = .mstrNoteContents
                            lbl30ダミー3NmFrom.Visible = False
                            lbl30ダミー3NmFrom.Enabled = False
                            lbl30ダミー3NmTo.Visible = False
                            lbl30ダミー3NmTo.Enabled = False


                        End If
                        'デフォルト値を設定
                        txt30ダミー3From.NnsMaxByte = .mintNnsMaxByte
                        ' Item 30 receives limits but no default text.
                        txt30ダミー3To.NnsMaxByte = .mintNnsMaxByte
                        txt30ダミー3From.MaxLength = .mintNnsMaxByte
                        txt30ダミー3To.MaxLength = .mintNnsMaxByte
                        txt30ダミー3From.Tag = C_ダミー3 'テキストボックスの種別を保存
                        txt30ダミー3To.Tag = C_ダミー3 'テキストボックスの種別を保存
                        ' Item 30 is the last field row measured before the option groups.
                        If intStartLine > txt30ダミー3From.Top Then
                            intStartLine = txt30ダミー3From.Top
                        End If
                        ' After this row, intStartLine and intEndLine hold the extent of every
                        ' shown field row, and the group boxes can still widen it.
                        If intEndLine < txt30ダミー3From.Top + txt30ダミー3From.Height Then
                            intEndLine = txt30ダミー3From.Top + txt30ダミー3From.Height

                        End If


                End Select
            End With
        Next s

        'ボディー情報セット
        For s = 1 To 2
            ' Only two option groups exist. Entries of gudtラジオボタン項目Data beyond index 2 are not
            ' read here.
            With gudtラジオボタン項目Data(s)
                ' Only a Case whose constant equals the current s runs. If C_ラジオボタン1 and C_ラジオボタン2
                ' are not 1 and 2, a group is skipped.
                Select Case s
                    ' The first group is handled when s matches C_ラジオボタン1.
                    Case C_ラジオボタン1
                        ' A group whose flag is not 1 keeps its earlier state, and its area is not
                        ' counted in the panel size.
                        If .mintFlag = 1 Then
                            ' Group 1 sets Enabled before Visible, while group 2 sets Visible
                            ' first; both end in the same state.
                            gbxMain1.Enabled = True

                            gbxMain1.Visible = True
                            ' The group caption comes from mstrGbxNm as stored.
                            gbxMain1.Text = .mstrGbxNm
                            ' The first option starts selected whenever the group is shown, even
                            ' when mintRbnFlag1 is not 1 and that option stays hidden.
                            rbn1_1.Checked = True
                            ' Options 1 to 4 each appear only if their own flag is 1. Options not
                            ' flagged keep their earlier state.
                            If .mintRbnFlag1 = 1 Then
                                ' Each option takes its label from the matching record field: the
                                ' first name field goes to rbn1_1, and so on up to the fourth.
                                rbn1_1.Text = .mstrRbnNm1
                                rbn1_1.Enabled = True
                                rbn1_1.Visible = True

                            End If
                            ' Option 2 of group 1 appears only for mintRbnFlag2 1.
                            If .mintRbnFlag2 = 1 Then
                                rbn2_1.Text = .mstrRbnNm2
                                rbn2_1.Enabled = True
                                rbn2_1.Visible = True

                            End If
                            ' Option 3 of group 1 appears only for mintRbnFlag3 1.
                            If .mintRbnFlag3 = 1 Then
                                rbn3_1.Text = .mstrRbnNm3
                                rbn3_1.Enabled = True
                                rbn3_1.Visible = True

                            End If
                            ' Option 4 of group 1 appears only for mintRbnFlag4 1.
                            If .mintRbnFlag4 = 1 Then
                                rbn4_1.Text = .mstrRbnNm4
                                rbn4_1.Enabled = True
                                rbn4_1.Visible = True
                            End If

                            ' Position and size both come from the record in one call. The extent
                            ' checks below read Top and Height, so they must stay after this call,
                            ' or they would measure the bounds the group had before.
                            gbxMain1.SetBounds(.mintLocationX, .mintLocationY, .mintSizeWidth, .mintSizeHeight)

                            ' The group box counts towards the panel like a field row, using its
                            ' full height.
                            If intStartLine > gbxMain1.Top Then
                                ' For example, a group at Top 200 lowers intStartLine only if no
                                ' field row sat above 200.
                                intStartLine = gbxMain1.Top
                            End If
                            ' A group at Top 200 with Height 100 ends at 300. That becomes
                            ' intEndLine if the field rows ended at 150, so the panel grows to
                            ' contain the group.
                            If intEndLine < gbxMain1.Top + gbxMain1.Height Then
                                intEndLine = gbxMain1.Top + gbxMain1.Height
                            End If
                        End If
                    ' The second group uses the same rules as the first, with its own controls and
                    ' record.
                    Case C_ラジオボタン2
                        If .mintFlag = 1 Then
                            ' Group 2 receives its caption before it is made visible.
                            gbxMain2.Text = .mstrGbxNm
                            gbxMain2.Visible = True
                            gbxMain2.Enabled = True
                            ' Same rule as group 1: the first option starts selected whenever this
                            ' group is shown, whatever mintRbnFlag1 says.
                            rbn1_2.Checked = True
                            ' Option 1 of group 2 is labelled and shown only for mintRbnFlag1 1.
                            If .mintRbnFlag1 = 1 Then
                                rbn1_2.Text = .mstrRbnNm1
                                rbn1_2.Enabled = True
                                rbn1_2.Visible = True

                            End If
                            ' Option 2 of group 2 appears only for mintRbnFlag2 1.
                            If .mintRbnFlag2 = 1 Then
                                rbn2_2.Text = .mstrRbnNm2
                                rbn2_2.Enabled = True
                                rbn2_2.Visible = True

                            End If
                            ' Option 3 of group 2 appears only for mintRbnFlag3 1.
                            If .mintRbnFlag3 = 1 Then
                                rbn3_2.Text = .mstrRbnNm3
                                rbn3_2.Enabled = True
                                rbn3_2.Visible = True

                            End If
                            ' Option 4 of group 2 appears only for mintRbnFlag4 1.
                            If .mintRbnFlag4 = 1 Then
                                rbn4_2.Text = .mstrRbnNm4
                                rbn4_2.Enabled = True
                                rbn4_2.Visible = True
                            End If
                            ' Same order rule as group 1: the bounds are set before the extent
                            ' checks read Top and Height.
                            gbxMain2.SetBounds(.mintLocationX, .mintLocationY, .mintSizeWidth, .mintSizeHeight)
                            ' Group 2 at Top 320 lowers intStartLine only if nothing shown sat
                            ' higher.
                            If intStartLine > gbxMain2.Top Then
                                intStartLine = gbxMain2.Top
                            End If
                            ' Group 2 at Top 320 with Height 80 ends at 400, and that becomes the
                            ' panel's bottom extent when nothing shown ends lower.
                            If intEndLine < gbxMain2.Top + gbxMain2.Height Then
                                intEndLine = gbxMain2.Top + gbxMain2.Height
                            End If
                        End If
                End Select

            End With

        Next s
        ' Adding intStartLine gives the panel a gap below the lowest control equal to the gap
        ' above the highest one. For example, with intStartLine 12 and intEndLine 64, intEndLine
        ' becomes 76 and the panel height becomes 78. If no item and no group is shown,
        ' intStartLine stays 780 and intEndLine stays 0, so intEndLine becomes 780 and the panel
        ' height 782.
        intEndLine = intEndLine + intStartLine
        ' The panel height is the adjusted intEndLine plus 2.
        pnlHead.Height = intEndLine + 2
        ' The grid sits 5 below the panel's bottom edge, so it has to be placed after the panel
        ' height is final. For example, a pnlHead.Top of 0 and a height of 78 put the grid's top
        ' at 83.
        dgvBody.Top = pnlHead.Top + pnlHead.Height + 5
        ' The grid height is fixed whatever the header height, so a taller header moves the grid's
        ' bottom edge down by the same amount.
        dgvBody.Height = 490

    End Sub
#End Region
End Class 'mFrmKMF_Out
