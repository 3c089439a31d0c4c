Partial Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

    'メモ:以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Me.lbl25伝票日付NmFrom.Location = New System.Drawing.Point(168, 513)
        Me.lbl25伝票日付NmFrom.Name = "lbl25伝票日付NmFrom"
        Me.lbl25伝票日付NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl25伝票日付NmFrom.TabIndex = 297
        Me.lbl25伝票日付NmFrom.Text = "test1"
        Me.lbl25伝票日付NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl25伝票日付NmFrom.Visible = False
        '
        'txt25伝票日付From
        '
        Me.txt25伝票日付From.Enabled = False
        Me.txt25伝票日付From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt25伝票日付From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt25伝票日付From.Location = New System.Drawing.Point(105, 514)
        Me.txt25伝票日付From.MaxLength = 5
        Me.txt25伝票日付From.Name = "txt25伝票日付From"
        Me.txt25伝票日付From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.KANJI
        Me.txt25伝票日付From.NnsDecimal = 0
        Me.txt25伝票日付From.NnsDefault = ""
        Me.txt25伝票日付From.NnsErrValue = False
        Me.txt25伝票日付From.NnsExitCheck = True
        Me.txt25伝票日付From.NnsFormat = "0000/00/00"
        Me.txt25伝票日付From.NnsMaxByte = 13
        Me.txt25伝票日付From.NnsMaxValue = System.Decimal.Parse("9999999999999")
        Me.txt25伝票日付From.NnsMinValue = System.Decimal.Parse("0")
        Me.txt25伝票日付From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_SLA
        Me.txt25伝票日付From.NnsMsg = "入力は 日付 です。"
        Me.txt25伝票日付From.NnsNextFocus = True
        Me.txt25伝票日付From.NnsOnlyChar = ""
        Me.txt25伝票日付From.NnsSelAll = True
        Me.txt25伝票日付From.Nnsﾏｲﾅｽ = False
        Me.txt25伝票日付From.Size = New System.Drawing.Size(121, 20)
        Me.txt25伝票日付From.TabIndex = 326
        Me.txt25伝票日付From.Tag = "49"
        Me.txt25伝票日付From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt25伝票日付From.Visible = False
        '
        'txt14酒級From
        '
        Me.txt14酒級From.Enabled = False
        Me.txt14酒級From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt14酒級From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt14酒級From.Location = New System.Drawing.Point(474, 514)
        Me.txt14酒級From.MaxLength = 2
        Me.txt14酒級From.Name = "txt14酒級From"
        Me.txt14酒級From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.KANJI
        Me.txt14酒級From.NnsDecimal = 0
        Me.txt14酒級From.NnsDefault = ""
        Me.txt14酒級From.NnsErrValue = False
        Me.txt14酒級From.NnsExitCheck = True
        Me.txt14酒級From.NnsFormat = "#0"
        Me.txt14酒級From.NnsMaxByte = 2
        Me.txt14酒級From.NnsMaxValue = System.Decimal.Parse("99")
        Me.txt14酒級From.NnsMinValue = System.Decimal.Parse("0")
        Me.txt14酒級From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_ONLY
        Me.txt14酒級From.NnsMsg = "入力は 0-99 です。"
        Me.txt14酒級From.NnsNextFocus = True
        Me.txt14酒級From.NnsOnlyChar = ""
        Me.txt14酒級From.NnsSelAll = True
        Me.txt14酒級From.Nnsﾏｲﾅｽ = False
        Me.txt14酒級From.Size = New System.Drawing.Size(121, 20)
        Me.txt14酒級From.TabIndex = 349
        Me.txt14酒級From.Tag = "27"
        Me.txt14酒級From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt14酒級From.Visible = False
        '
        'lbl23移動先店舗Note
        '
        Me.lbl23移動先店舗Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl23移動先店舗Note.Enabled = False
        Me.lbl23移動先店舗Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl23移動先店舗Note.Location = New System.Drawing.Point(410, 469)
        Me.lbl23移動先店舗Note.Name = "lbl23移動先店舗Note"
        Me.lbl23移動先店舗Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl23移動先店舗Note.TabIndex = 296
        Me.lbl23移動先店舗Note.Text = "note"
        Me.lbl23移動先店舗Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl23移動先店舗Note.Visible = False
        '
        'txt13客層From
        '
        Me.txt13客層From.Enabled = False
        Me.txt13客層From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt13客層From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt13客層From.Location = New System.Drawing.Point(105, 485)
        Me.txt13客層From.MaxLength = 3
        Me.txt13客層From.Name = "txt13客層From"
        Me.txt13客層From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.KANJI
        Me.txt13客層From.NnsDecimal = 0
        Me.txt13客層From.NnsDefault = ""
        Me.txt13客層From.NnsErrValue = False
        Me.txt13客層From.NnsExitCheck = True
        Me.txt13客層From.NnsFormat = "##0"
        Me.txt13客層From.NnsMaxByte = 3
        Me.txt13客層From.NnsMaxValue = System.Decimal.Parse("999")
        Me.txt13客層From.NnsMinValue = System.Decimal.Parse("0")
        Me.txt13客層From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_ONLY
        Me.txt13客層From.NnsMsg = "入力は 0-999 です。"
        Me.txt13客層From.NnsNextFocus = True
        Me.txt13客層From.NnsOnlyChar = ""
        Me.txt13客層From.NnsSelAll = True
        Me.txt13客層From.Nnsﾏｲﾅｽ = False
        Me.txt13客層From.Size = New System.Drawing.Size(121, 20)
        Me.txt13客層From.TabIndex = 350
        Me.txt13客層From.Tag = "25"
        Me.txt13客層From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt13客層From.Visible = False
        '
        'txt12顧客From
        '
        Me.txt12顧客From.Enabled = False
        Me.txt12顧客From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt12顧客From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt12顧客From.Location = New System.Drawing.Point(109, 627)
        Me.txt12顧客From.MaxLength = 13
        Me.txt12顧客From.Name = "txt12顧客From"
        Me.txt12顧客From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.KANJI
        Me.txt12顧客From.NnsDecimal = 0
        Me.txt12顧客From.NnsDefault = ""
        Me.txt12顧客From.NnsErrValue = False
        Me.txt12顧客From.NnsExitCheck = True
        Me.txt12顧客From.NnsFormat = "############0"
        Me.txt12顧客From.NnsMaxByte = 13
        Me.txt12顧客From.NnsMaxValue = System.Decimal.Parse("9999999999999")
        Me.txt12顧客From.NnsMinValue = System.Decimal.Parse("0")
        Me.txt12顧客From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_ONLY
        Me.txt12顧客From.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt12顧客From.NnsNextFocus = True
        Me.txt12顧客From.NnsOnlyChar = ""
        Me.txt12顧客From.NnsSelAll = True
        Me.txt12顧客From.Nnsﾏｲﾅｽ = False
        Me.txt12顧客From.Size = New System.Drawing.Size(121, 20)
        Me.txt12顧客From.TabIndex = 351
        Me.txt12顧客From.Tag = "23"
        Me.txt12顧客From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt12顧客From.Visible = False
        '
        'txt11担当From
        '
        Me.txt11担当From.Enabled = False
        Me.txt11担当From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt11担当From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt11担当From.Location = New System.Drawing.Point(109, 656)
        Me.txt11担当From.MaxLength = 5
        Me.txt11担当From.Name = "txt11担当From"
        Me.txt11担当From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.KANJI
        Me.txt11担当From.NnsDecimal = 0
        Me.txt11担当From.NnsDefault = ""
        Me.txt11担当From.NnsErrValue = False
        Me.txt11担当From.NnsExitCheck = True
        Me.txt11担当From.NnsFormat = "####0"
        Me.txt11担当From.NnsMaxByte = 5
        Me.txt11担当From.NnsMaxValue = System.Decimal.Parse("99999")
        Me.txt11担当From.NnsMinValue = System.Decimal.Parse("0")
        Me.txt11担当From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_ONLY
        Me.txt11担当From.NnsMsg = "入力は 0-99999 です。"
        Me.txt11担当From.NnsNextFocus = True
        Me.txt11担当From.NnsOnlyChar = ""
        Me.txt11担当From.NnsSelAll = True
        Me.txt11担当From.Nnsﾏｲﾅｽ = False
        Me.txt11担当From.Size = New System.Drawing.Size(121, 20)
        Me.txt11担当From.TabIndex = 352
        Me.txt11担当From.Tag = "21"
        Me.txt11担当From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt11担当From.Visible = False
        '
        'txt27発注日付To
        '
        Me.txt27発注日付To.Enabled = False
        Me.txt27発注日付To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt27発注日付To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt27発注日付To.Location = New System.Drawing.Point(236, 543)
        Me.txt27発注日付To.MaxLength = 5
        Me.txt27発注日付To.Name = "txt27発注日付To"
        Me.txt27発注日付To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.KANJI
        Me.txt27発注日付To.NnsDecimal = 0
        Me.txt27発注日付To.NnsDefault = ""
        Me.txt27発注日付To.NnsErrValue = False
        Me.txt27発注日付To.NnsExitCheck = True
        Me.txt27発注日付To.NnsFormat = "0000/00/00"
        Me.txt27発注日付To.NnsMaxByte = 13
        Me.txt27発注日付To.NnsMaxValue = System.Decimal.Parse("9999999999999")
        Me.txt27発注日付To.NnsMinValue = System.Decimal.Parse("0")
        Me.txt27発注日付To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_SLA
        Me.txt27発注日付To.NnsMsg = "入力は 日付 です。"
        Me.txt27発注日付To.NnsNextFocus = True
        Me.txt27発注日付To.NnsOnlyChar = ""
        Me.txt27発注日付To.NnsSelAll = True
        Me.txt27発注日付To.Nnsﾏｲﾅｽ = False
        Me.txt27発注日付To.Size = New System.Drawing.Size(121, 20)
        Me.txt27発注日付To.TabIndex = 308
        Me.txt27発注日付To.Tag = "54"
        Me.txt27発注日付To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt27発注日付To.Visible = False
        '
        'lbl27発注日付NmFrom
        '
        Me.lbl27発注日付NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl27発注日付NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl27発注日付NmFrom.Enabled = False
        Me.lbl27発注日付NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl27発注日付NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl27発注日付NmFrom.Location = New System.Drawing.Point(168, 542)
        Me.lbl27発注日付NmFrom.Name = "lbl27発注日付NmFrom"
        Me.lbl27発注日付NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl27発注日付NmFrom.TabIndex = 322
        Me.lbl27発注日付NmFrom.Text = "test1"
        Me.lbl27発注日付NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl27発注日付NmFrom.Visible = False
        '
        'txt27発注日付From
        '
        Me.txt27発注日付From.Enabled = False
        Me.txt27発注日付From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt27発注日付From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt27発注日付From.Location = New System.Drawing.Point(105, 543)
        Me.txt27発注日付From.MaxLength = 5
        Me.txt27発注日付From.Name = "txt27発注日付From"
        Me.txt27発注日付From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.KANJI
        Me.txt27発注日付From.NnsDecimal = 0
        Me.txt27発注日付From.NnsDefault = ""
        Me.txt27発注日付From.NnsErrValue = False
        Me.txt27発注日付From.NnsExitCheck = True
        Me.txt27発注日付From.NnsFormat = "0000/00/00"
        Me.txt27発注日付From.NnsMaxByte = 13
        Me.txt27発注日付From.NnsMaxValue = System.Decimal.Parse("9999999999999")
        Me.txt27発注日付From.NnsMinValue = System.Decimal.Parse("0")
        Me.txt27発注日付From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.DATE_SLA
        Me.txt27発注日付From.NnsMsg = "入力は 日付 です。"
        Me.txt27発注日付From.NnsNextFocus = True
        Me.txt27発注日付From.NnsOnlyChar = ""
        Me.txt27発注日付From.NnsSelAll = True
        Me.txt27発注日付From.Nnsﾏｲﾅｽ = False
        Me.txt27発注日付From.Size = New System.Drawing.Size(121, 20)
        Me.txt27発注日付From.TabIndex = 324
        Me.txt27発注日付From.Tag = "53"
        Me.txt27発注日付From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt27発注日付From.Visible = False
        '
        'lbl11担当Note
        '
        Me.lbl11担当Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl11担当Note.Enabled = False
        Me.lbl11担当Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl11担当Note.Location = New System.Drawing.Point(28, 669)
        Me.lbl11担当Note.Name = "lbl11担当Note"
        Me.lbl11担当Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl11担当Note.TabIndex = 362
        Me.lbl11担当Note.Text = "note"
        Me.lbl11担当Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl11担当Note.Visible = False
        '
        'lbl14酒級Note
        '
        Me.lbl14酒級Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl14酒級Note.Enabled = False
        Me.lbl14酒級Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl14酒級Note.Location = New System.Drawing.Point(409, 527)
        Me.lbl14酒級Note.Name = "lbl14酒級Note"
        Me.lbl14酒級Note.Size = New System.Drawing.Size(730, 13)
        Me.lbl14酒級Note.TabIndex = 365
        Me.lbl14酒級Note.Text = "note"
        Me.lbl14酒級Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl14酒級Note.Visible = False
        '
        'lbl15レジ番号Note
        '
        Me.lbl15レジ番号Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl15レジ番号Note.Enabled = False
        Me.lbl15レジ番号Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl15レジ番号Note.Location = New System.Drawing.Point(409, 613)
        Me.lbl15レジ番号Note.Name = "lbl15レジ番号Note"
        Me.lbl15レジ番号Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl15レジ番号Note.TabIndex = 366
        Me.lbl15レジ番号Note.Text = "note"
        Me.lbl15レジ番号Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl15レジ番号Note.Visible = False
        '
        'lbl16棚番号Note
        '
        Me.lbl16棚番号Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl16棚番号Note.Enabled = False
        Me.lbl16棚番号Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl16棚番号Note.Location = New System.Drawing.Point(31, 162)
        Me.lbl16棚番号Note.Name = "lbl16棚番号Note"
        Me.lbl16棚番号Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl16棚番号Note.TabIndex = 367
        Me.lbl16棚番号Note.Text = "note"
        Me.lbl16棚番号Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl16棚番号Note.Visible = False
        '
        'lbl19振替区分Note
        '
        Me.lbl19振替区分Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl19振替区分Note.Enabled = False
        Me.lbl19振替区分Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl19振替区分Note.Location = New System.Drawing.Point(409, 584)
        Me.lbl19振替区分Note.Name = "lbl19振替区分Note"
        Me.lbl19振替区分Note.Size = New System.Drawing.Size(730, 13)
        Me.lbl19振替区分Note.TabIndex = 370
        Me.lbl19振替区分Note.Text = "note"
        Me.lbl19振替区分Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl19振替区分Note.Visible = False
        '
        'lbl20伝票番号NmTo
        '
        Me.lbl20伝票番号NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl20伝票番号NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl20伝票番号NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl20伝票番号NmTo.Location = New System.Drawing.Point(546, 543)
        Me.lbl20伝票番号NmTo.Name = "lbl20伝票番号NmTo"
        Me.lbl20伝票番号NmTo.Size = New System.Drawing.Size(150, 22)
        Me.lbl20伝票番号NmTo.TabIndex = 423
        Me.lbl20伝票番号NmTo.Text = "test1"
        Me.lbl20伝票番号NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt20伝票番号From
        '
        Me.txt20伝票番号From.Enabled = False
        Me.txt20伝票番号From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt20伝票番号From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt20伝票番号From.Location = New System.Drawing.Point(474, 542)
        Me.txt20伝票番号From.MaxLength = 8
        Me.txt20伝票番号From.Name = "txt20伝票番号From"
        Me.txt20伝票番号From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.KANJI
        Me.txt20伝票番号From.NnsDecimal = 0
        Me.txt20伝票番号From.NnsDefault = ""
        Me.txt20伝票番号From.NnsErrValue = False
        Me.txt20伝票番号From.NnsExitCheck = True
        Me.txt20伝票番号From.NnsFormat = "#######0"
        Me.txt20伝票番号From.NnsMaxByte = 8
        Me.txt20伝票番号From.NnsMaxValue = System.Decimal.Parse("99999999")
        Me.txt20伝票番号From.NnsMinValue = System.Decimal.Parse("0")
        Me.txt20伝票番号From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_ONLY
        Me.txt20伝票番号From.NnsMsg = "入力は 0-99999999 です。"
        Me.txt20伝票番号From.NnsNextFocus = True
        Me.txt20伝票番号From.NnsOnlyChar = ""
        Me.txt20伝票番号From.NnsSelAll = True
        Me.txt20伝票番号From.Nnsﾏｲﾅｽ = False
        Me.txt20伝票番号From.Size = New System.Drawing.Size(121, 20)
        Me.txt20伝票番号From.TabIndex = 144
        Me.txt20伝票番号From.Tag = "39"
        Me.txt20伝票番号From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt20伝票番号From.Visible = False
        '
        'lbl25伝票日付Note
        '
        Me.lbl25伝票日付Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl25伝票日付Note.Enabled = False
        Me.lbl25伝票日付Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl25伝票日付Note.Location = New System.Drawing.Point(28, 527)
        Me.lbl25伝票日付Note.Name = "lbl25伝票日付Note"
        Me.lbl25伝票日付Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl25伝票日付Note.TabIndex = 301
        Me.lbl25伝票日付Note.Text = "note"
        Me.lbl25伝票日付Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl25伝票日付Note.Visible = False
        '
        'lbl20伝票番号Note
        '
        Me.lbl20伝票番号Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl20伝票番号Note.Enabled = False
        Me.lbl20伝票番号Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl20伝票番号Note.Location = New System.Drawing.Point(409, 556)
        Me.lbl20伝票番号Note.Name = "lbl20伝票番号Note"
        Me.lbl20伝票番号Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl20伝票番号Note.TabIndex = 371
        Me.lbl20伝票番号Note.Text = "note"
        Me.lbl20伝票番号Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl20伝票番号Note.Visible = False
        '
        'lbl26入荷日付Note
        '
        Me.lbl26入荷日付Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl26入荷日付Note.Enabled = False
        Me.lbl26入荷日付Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl26入荷日付Note.Location = New System.Drawing.Point(409, 640)
        Me.lbl26入荷日付Note.Name = "lbl26入荷日付Note"
        Me.lbl26入荷日付Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl26入荷日付Note.TabIndex = 300
        Me.lbl26入荷日付Note.Text = "note"
        Me.lbl26入荷日付Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl26入荷日付Note.Visible = False
        '
        'lbl21特売Note
        '
        Me.lbl21特売Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl21特売Note.Enabled = False
        Me.lbl21特売Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl21特売Note.Location = New System.Drawing.Point(28, 469)
        Me.lbl21特売Note.Name = "lbl21特売Note"
        Me.lbl21特売Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl21特売Note.TabIndex = 298
        Me.lbl21特売Note.Text = "note"
        Me.lbl21特売Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl21特売Note.Visible = False
        '
        'lbl27発注日付Note
        '
        Me.lbl27発注日付Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl27発注日付Note.Enabled = False
        Me.lbl27発注日付Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl27発注日付Note.Location = New System.Drawing.Point(28, 556)
        Me.lbl27発注日付Note.Name = "lbl27発注日付Note"
        Me.lbl27発注日付Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl27発注日付Note.TabIndex = 323
        Me.lbl27発注日付Note.Text = "note"
        Me.lbl27発注日付Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl27発注日付Note.Visible = False
        '
        'lbl18区分Note
        '
        Me.lbl18区分Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl18区分Note.Enabled = False
        Me.lbl18区分Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl18区分Note.Location = New System.Drawing.Point(28, 584)
        Me.lbl18区分Note.Name = "lbl18区分Note"
        Me.lbl18区分Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl18区分Note.TabIndex = 369
        Me.lbl18区分Note.Text = "note"
        Me.lbl18区分Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl18区分Note.Visible = False
        '
        'lbl17端末番号Note
        '
        Me.lbl17端末番号Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl17端末番号Note.Enabled = False
        Me.lbl17端末番号Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl17端末番号Note.Location = New System.Drawing.Point(409, 498)
        Me.lbl17端末番号Note.Name = "lbl17端末番号Note"
        Me.lbl17端末番号Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl17端末番号Note.TabIndex = 368
        Me.lbl17端末番号Note.Text = "note"
        Me.lbl17端末番号Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl17端末番号Note.Visible = False
        '
        'lbl13客層Note
        '
        Me.lbl13客層Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl13客層Note.Enabled = False
        Me.lbl13客層Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl13客層Note.Location = New System.Drawing.Point(28, 498)
        Me.lbl13客層Note.Name = "lbl13客層Note"
        Me.lbl13客層Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl13客層Note.TabIndex = 364
        Me.lbl13客層Note.Text = "note"
        Me.lbl13客層Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl13客層Note.Visible = False
        '
        'lbl24年月Note
        '
        Me.lbl24年月Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl24年月Note.Enabled = False
        Me.lbl24年月Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl24年月Note.Location = New System.Drawing.Point(28, 613)
        Me.lbl24年月Note.Name = "lbl24年月Note"
        Me.lbl24年月Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl24年月Note.TabIndex = 302
        Me.lbl24年月Note.Text = "note"
        Me.lbl24年月Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl24年月Note.Visible = False
        '
        'lbl12顧客Note
        '
        Me.lbl12顧客Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl12顧客Note.Enabled = False
        Me.lbl12顧客Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl12顧客Note.Location = New System.Drawing.Point(28, 640)
        Me.lbl12顧客Note.Name = "lbl12顧客Note"
        Me.lbl12顧客Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl12顧客Note.TabIndex = 363
        Me.lbl12顧客Note.Text = "note"
        Me.lbl12顧客Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl12顧客Note.Visible = False
        '
        'txt20伝票番号To
        '
        Me.txt20伝票番号To.Enabled = False
        Me.txt20伝票番号To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt20伝票番号To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt20伝票番号To.Location = New System.Drawing.Point(606, 543)
        Me.txt20伝票番号To.MaxLength = 8
        Me.txt20伝票番号To.Name = "txt20伝票番号To"
        Me.txt20伝票番号To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.KANJI
        Me.txt20伝票番号To.NnsDecimal = 0
        Me.txt20伝票番号To.NnsDefault = ""
        Me.txt20伝票番号To.NnsErrValue = False
        Me.txt20伝票番号To.NnsExitCheck = True
        Me.txt20伝票番号To.NnsFormat = "#######0"
        Me.txt20伝票番号To.NnsMaxByte = 8
        Me.txt20伝票番号To.NnsMaxValue = System.Decimal.Parse("99999999")
        Me.txt20伝票番号To.NnsMinValue = System.Decimal.Parse("0")
        Me.txt20伝票番号To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUM_ONLY
        Me.txt20伝票番号To.NnsMsg = "入力は 0-99999999 です。"
        Me.txt20伝票番号To.NnsNextFocus = True
        Me.txt20伝票番号To.NnsOnlyChar = ""
        Me.txt20伝票番号To.NnsSelAll = True
        Me.txt20伝票番号To.Nnsﾏｲﾅｽ = False
        Me.txt20伝票番号To.Size = New System.Drawing.Size(121, 20)
        Me.txt20伝票番号To.TabIndex = 393
        Me.txt20伝票番号To.Tag = "40"
        Me.txt20伝票番号To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt20伝票番号To.Visible = False
        '
        'mFrmKMF_Out
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(797, 717)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlHead)
        Me.Controls.Add(Me.dgvBody)
        Me.Controls.Add(Me.lblTITLE)
        Me.Controls.Add(Me.CntFP)
        Me.Controls.Add(Me.lblMemo1)
        Me.KeyPreview = True
        Me.Name = "mFrmKMF_Out"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        CType(Me.dgvBody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHead.ResumeLayout(False)
        Me.pnlHead.PerformLayout()
        Me.gbxMain1.ResumeLayout(False)
        Me.gbxMain1.PerformLayout()
        Me.gbxMain2.ResumeLayout(False)
        Me.gbxMain2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
