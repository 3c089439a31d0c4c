Partial Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        '
        'txt19振替区分To
        '
        Me.txt19振替区分To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt19振替区分To.Location = New System.Drawing.Point(606, 570)
        Me.txt19振替区分To.MaxLength = 2
        Me.txt19振替区分To.Name = "txt19振替区分To"
        Me.txt19振替区分To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt19振替区分To.NnsDecimal = 0
        Me.txt19振替区分To.NnsDefault = ""
        Me.txt19振替区分To.NnsErrValue = False
        Me.txt19振替区分To.NnsExitCheck = True
        Me.txt19振替区分To.NnsFormat = "#0"
        Me.txt19振替区分To.NnsMaxByte = 2
        Me.txt19振替区分To.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt19振替区分To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt19振替区分To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.txt19振替区分To.NnsMsg = "入力は 0-99 です。"
        Me.txt19振替区分To.NnsNextFocus = True
        Me.txt19振替区分To.NnsOnlyChar = ""
        Me.txt19振替区分To.NnsSelAll = True
        Me.txt19振替区分To.Nnsﾏｲﾅｽ = False
        Me.txt19振替区分To.Size = New System.Drawing.Size(121, 20)
        Me.txt19振替区分To.TabIndex = 394
        Me.txt19振替区分To.Tag = "38"
        Me.txt19振替区分To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt19振替区分To.Visible = False
        '
        'lbl12顧客NmTo
        '
        Me.lbl12顧客NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl12顧客NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12顧客NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl12顧客NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl12顧客NmTo.Location = New System.Drawing.Point(299, 626)
        Me.lbl12顧客NmTo.Name = "lbl12顧客NmTo"
        Me.lbl12顧客NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl12顧客NmTo.TabIndex = 431
        Me.lbl12顧客NmTo.Text = "test1"
        Me.lbl12顧客NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl12顧客NmTo.Visible = False
        '
        'lbl13客層NmTo
        '
        Me.lbl13客層NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl13客層NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl13客層NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl13客層NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl13客層NmTo.Location = New System.Drawing.Point(299, 484)
        Me.lbl13客層NmTo.Name = "lbl13客層NmTo"
        Me.lbl13客層NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl13客層NmTo.TabIndex = 430
        Me.lbl13客層NmTo.Text = "test1"
        Me.lbl13客層NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl13客層NmTo.Visible = False
        '
        'lbl14酒級NmTo
        '
        Me.lbl14酒級NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl14酒級NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl14酒級NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl14酒級NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl14酒級NmTo.Location = New System.Drawing.Point(669, 514)
        Me.lbl14酒級NmTo.Name = "lbl14酒級NmTo"
        Me.lbl14酒級NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl14酒級NmTo.TabIndex = 429
        Me.lbl14酒級NmTo.Text = "test1"
        Me.lbl14酒級NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl14酒級NmTo.Visible = False
        '
        'lbl15レジ番号NmTo
        '
        Me.lbl15レジ番号NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl15レジ番号NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl15レジ番号NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl15レジ番号NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl15レジ番号NmTo.Location = New System.Drawing.Point(669, 599)
        Me.lbl15レジ番号NmTo.Name = "lbl15レジ番号NmTo"
        Me.lbl15レジ番号NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl15レジ番号NmTo.TabIndex = 428
        Me.lbl15レジ番号NmTo.Text = "test1"
        Me.lbl15レジ番号NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl15レジ番号NmTo.Visible = False
        '
        'lbl16棚番号NmTo
        '
        Me.lbl16棚番号NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl16棚番号NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl16棚番号NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl16棚番号NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl16棚番号NmTo.Location = New System.Drawing.Point(577, 149)
        Me.lbl16棚番号NmTo.Name = "lbl16棚番号NmTo"
        Me.lbl16棚番号NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl16棚番号NmTo.TabIndex = 427
        Me.lbl16棚番号NmTo.Text = "test1"
        Me.lbl16棚番号NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl16棚番号NmTo.Visible = False
        '
        'lbl15レジ番号
        '
        Me.lbl15レジ番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl15レジ番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl15レジ番号.Enabled = False
        Me.lbl15レジ番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl15レジ番号.Location = New System.Drawing.Point(377, 600)
        Me.lbl15レジ番号.Name = "lbl15レジ番号"
        Me.lbl15レジ番号.Size = New System.Drawing.Size(120, 20)
        Me.lbl15レジ番号.TabIndex = 292
        Me.lbl15レジ番号.Text = "レジ番号:"
        Me.lbl15レジ番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl15レジ番号.Visible = False
        '
        'lbl17端末番号NmTo
        '
        Me.lbl17端末番号NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl17端末番号NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl17端末番号NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl17端末番号NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl17端末番号NmTo.Location = New System.Drawing.Point(669, 484)
        Me.lbl17端末番号NmTo.Name = "lbl17端末番号NmTo"
        Me.lbl17端末番号NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl17端末番号NmTo.TabIndex = 426
        Me.lbl17端末番号NmTo.Text = "test1"
        Me.lbl17端末番号NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl17端末番号NmTo.Visible = False
        '
        'lbl19振替区分NmFrom
        '
        Me.lbl19振替区分NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl19振替区分NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl19振替区分NmFrom.Enabled = False
        Me.lbl19振替区分NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl19振替区分NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl19振替区分NmFrom.Location = New System.Drawing.Point(537, 571)
        Me.lbl19振替区分NmFrom.Name = "lbl19振替区分NmFrom"
        Me.lbl19振替区分NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl19振替区分NmFrom.TabIndex = 335
        Me.lbl19振替区分NmFrom.Text = "test1"
        Me.lbl19振替区分NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl19振替区分NmFrom.Visible = False
        '
        'lbl18区分NmTo
        '
        Me.lbl18区分NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl18区分NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl18区分NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl18区分NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl18区分NmTo.Location = New System.Drawing.Point(299, 570)
        Me.lbl18区分NmTo.Name = "lbl18区分NmTo"
        Me.lbl18区分NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl18区分NmTo.TabIndex = 425
        Me.lbl18区分NmTo.Text = "test1"
        Me.lbl18区分NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl18区分NmTo.Visible = False
        '
        'lbl19振替区分NmTo
        '
        Me.lbl19振替区分NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl19振替区分NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl19振替区分NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl19振替区分NmTo.Location = New System.Drawing.Point(547, 571)
        Me.lbl19振替区分NmTo.Name = "lbl19振替区分NmTo"
        Me.lbl19振替区分NmTo.Size = New System.Drawing.Size(150, 20)
        Me.lbl19振替区分NmTo.TabIndex = 424
        Me.lbl19振替区分NmTo.Text = "test1"
        Me.lbl19振替区分NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl19振替区分NmTo.Visible = False
        '
        'txt11担当To
        '
        Me.txt11担当To.Enabled = False
        Me.txt11担当To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt11担当To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt11担当To.Location = New System.Drawing.Point(236, 656)
        Me.txt11担当To.MaxLength = 5
        Me.txt11担当To.Name = "txt11担当To"
        Me.txt11担当To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt11担当To.NnsDecimal = 0
        Me.txt11担当To.NnsDefault = ""
        Me.txt11担当To.NnsErrValue = False
        Me.txt11担当To.NnsExitCheck = True
        Me.txt11担当To.NnsFormat = "####0"
        Me.txt11担当To.NnsMaxByte = 5
        Me.txt11担当To.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt11担当To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt11担当To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.txt11担当To.NnsMsg = "入力は 0-99999 です。"
        Me.txt11担当To.NnsNextFocus = True
        Me.txt11担当To.NnsOnlyChar = ""
        Me.txt11担当To.NnsSelAll = True
        Me.txt11担当To.Nnsﾏｲﾅｽ = False
        Me.txt11担当To.Size = New System.Drawing.Size(121, 20)
        Me.txt11担当To.TabIndex = 402
        Me.txt11担当To.Tag = "22"
        Me.txt11担当To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt11担当To.Visible = False
        '
        'txt12顧客To
        '
        Me.txt12顧客To.Enabled = False
        Me.txt12顧客To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt12顧客To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt12顧客To.Location = New System.Drawing.Point(236, 627)
        Me.txt12顧客To.MaxLength = 13
        Me.txt12顧客To.Name = "txt12顧客To"
        Me.txt12顧客To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt12顧客To.NnsDecimal = 0
        Me.txt12顧客To.NnsDefault = ""
        Me.txt12顧客To.NnsErrValue = False
        Me.txt12顧客To.NnsExitCheck = True
        Me.txt12顧客To.NnsFormat = "############0"
        Me.txt12顧客To.NnsMaxByte = 13
        Me.txt12顧客To.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt12顧客To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt12顧客To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.txt12顧客To.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt12顧客To.NnsNextFocus = True
        Me.txt12顧客To.NnsOnlyChar = ""
        Me.txt12顧客To.NnsSelAll = True
        Me.txt12顧客To.Nnsﾏｲﾅｽ = False
        Me.txt12顧客To.Size = New System.Drawing.Size(121, 20)
        Me.txt12顧客To.TabIndex = 401
        Me.txt12顧客To.Tag = "24"
        Me.txt12顧客To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt12顧客To.Visible = False
        '
        'txt13客層To
        '
        Me.txt13客層To.Enabled = False
        Me.txt13客層To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt13客層To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt13客層To.Location = New System.Drawing.Point(236, 485)
        Me.txt13客層To.MaxLength = 3
        Me.txt13客層To.Name = "txt13客層To"
        Me.txt13客層To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt13客層To.NnsDecimal = 0
        Me.txt13客層To.NnsDefault = ""
        Me.txt13客層To.NnsErrValue = False
        Me.txt13客層To.NnsExitCheck = True
        Me.txt13客層To.NnsFormat = "##0"
        Me.txt13客層To.NnsMaxByte = 3
        Me.txt13客層To.NnsMaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txt13客層To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt13客層To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.txt13客層To.NnsMsg = "入力は 0-999 です。"
        Me.txt13客層To.NnsNextFocus = True
        Me.txt13客層To.NnsOnlyChar = ""
        Me.txt13客層To.NnsSelAll = True
        Me.txt13客層To.Nnsﾏｲﾅｽ = False
        Me.txt13客層To.Size = New System.Drawing.Size(121, 20)
        Me.txt13客層To.TabIndex = 400
        Me.txt13客層To.Tag = "26"
        Me.txt13客層To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt13客層To.Visible = False
        '
        'txt14酒級To
        '
        Me.txt14酒級To.Enabled = False
        Me.txt14酒級To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt14酒級To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt14酒級To.Location = New System.Drawing.Point(606, 514)
        Me.txt14酒級To.MaxLength = 2
        Me.txt14酒級To.Name = "txt14酒級To"
        Me.txt14酒級To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt14酒級To.NnsDecimal = 0
        Me.txt14酒級To.NnsDefault = ""
        Me.txt14酒級To.NnsErrValue = False
        Me.txt14酒級To.NnsExitCheck = True
        Me.txt14酒級To.NnsFormat = "#0"
        Me.txt14酒級To.NnsMaxByte = 2
        Me.txt14酒級To.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt14酒級To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt14酒級To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.txt14酒級To.NnsMsg = "入力は 0-99 です。"
        Me.txt14酒級To.NnsNextFocus = True
        Me.txt14酒級To.NnsOnlyChar = ""
        Me.txt14酒級To.NnsSelAll = True
        Me.txt14酒級To.Nnsﾏｲﾅｽ = False
        Me.txt14酒級To.Size = New System.Drawing.Size(121, 20)
        Me.txt14酒級To.TabIndex = 399
        Me.txt14酒級To.Tag = "28"
        Me.txt14酒級To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt14酒級To.Visible = False
        '
        'txt16棚番号To
        '
        Me.txt16棚番号To.Enabled = False
        Me.txt16棚番号To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt16棚番号To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt16棚番号To.Location = New System.Drawing.Point(455, 148)
        Me.txt16棚番号To.MaxLength = 8
        Me.txt16棚番号To.Name = "txt16棚番号To"
        Me.txt16棚番号To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt16棚番号To.NnsDecimal = 0
        Me.txt16棚番号To.NnsDefault = ""
        Me.txt16棚番号To.NnsErrValue = False
        Me.txt16棚番号To.NnsExitCheck = True
        Me.txt16棚番号To.NnsFormat = "#######0"
        Me.txt16棚番号To.NnsMaxByte = 8
        Me.txt16棚番号To.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt16棚番号To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt16棚番号To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.txt16棚番号To.NnsMsg = "入力は 0-99999999 です。"
        Me.txt16棚番号To.NnsNextFocus = True
        Me.txt16棚番号To.NnsOnlyChar = ""
        Me.txt16棚番号To.NnsSelAll = True
        Me.txt16棚番号To.Nnsﾏｲﾅｽ = False
        Me.txt16棚番号To.Size = New System.Drawing.Size(121, 20)
        Me.txt16棚番号To.TabIndex = 398
        Me.txt16棚番号To.Tag = "32"
        Me.txt16棚番号To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt16棚番号To.Visible = False
        '
        'lbl14酒級
        '
        Me.lbl14酒級.BackColor = System.Drawing.Color.Transparent
        Me.lbl14酒級.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl14酒級.Enabled = False
        Me.lbl14酒級.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl14酒級.Location = New System.Drawing.Point(377, 513)
        Me.lbl14酒級.Name = "lbl14酒級"
        Me.lbl14酒級.Size = New System.Drawing.Size(120, 22)
        Me.lbl14酒級.TabIndex = 309
        Me.lbl14酒級.Text = "酒級:"
        Me.lbl14酒級.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl14酒級.Visible = False
        '
        'txt17端末番号To
        '
        Me.txt17端末番号To.Enabled = False
        Me.txt17端末番号To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt17端末番号To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt17端末番号To.Location = New System.Drawing.Point(606, 485)
        Me.txt17端末番号To.MaxLength = 4
        Me.txt17端末番号To.Name = "txt17端末番号To"
        Me.txt17端末番号To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt17端末番号To.NnsDecimal = 0
        Me.txt17端末番号To.NnsDefault = ""
        Me.txt17端末番号To.NnsErrValue = False
        Me.txt17端末番号To.NnsExitCheck = True
        Me.txt17端末番号To.NnsFormat = "###0"
        Me.txt17端末番号To.NnsMaxByte = 4
        Me.txt17端末番号To.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt17端末番号To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt17端末番号To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.txt17端末番号To.NnsMsg = "入力は 0-9999 です。"
        Me.txt17端末番号To.NnsNextFocus = True
        Me.txt17端末番号To.NnsOnlyChar = ""
        Me.txt17端末番号To.NnsSelAll = True
        Me.txt17端末番号To.Nnsﾏｲﾅｽ = False
        Me.txt17端末番号To.Size = New System.Drawing.Size(121, 20)
        Me.txt17端末番号To.TabIndex = 397
        Me.txt17端末番号To.Tag = "34"
        Me.txt17端末番号To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt17端末番号To.Visible = False
        '
        'txt15レジ番号To
        '
        Me.txt15レジ番号To.Enabled = False
        Me.txt15レジ番号To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt15レジ番号To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt15レジ番号To.Location = New System.Drawing.Point(606, 600)
        Me.txt15レジ番号To.MaxLength = 5
        Me.txt15レジ番号To.Name = "txt15レジ番号To"
        Me.txt15レジ番号To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt15レジ番号To.NnsDecimal = 0
        Me.txt15レジ番号To.NnsDefault = ""
        Me.txt15レジ番号To.NnsErrValue = False
        Me.txt15レジ番号To.NnsExitCheck = True
        Me.txt15レジ番号To.NnsFormat = "###0"
        Me.txt15レジ番号To.NnsMaxByte = 4
        Me.txt15レジ番号To.NnsMaxValue = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.txt15レジ番号To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt15レジ番号To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.txt15レジ番号To.NnsMsg = "入力は 0-9999 です。"
        Me.txt15レジ番号To.NnsNextFocus = True
        Me.txt15レジ番号To.NnsOnlyChar = ""
        Me.txt15レジ番号To.NnsSelAll = True
        Me.txt15レジ番号To.Nnsﾏｲﾅｽ = False
        Me.txt15レジ番号To.Size = New System.Drawing.Size(121, 20)
        Me.txt15レジ番号To.TabIndex = 396
        Me.txt15レジ番号To.Tag = "30"
        Me.txt15レジ番号To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt15レジ番号To.Visible = False
        '
        'txt18区分To
        '
        Me.txt18区分To.Enabled = False
        Me.txt18区分To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt18区分To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt18区分To.Location = New System.Drawing.Point(236, 571)
        Me.txt18区分To.MaxLength = 2
        Me.txt18区分To.Name = "txt18区分To"
        Me.txt18区分To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt18区分To.NnsDecimal = 0
        Me.txt18区分To.NnsDefault = ""
        Me.txt18区分To.NnsErrValue = False
        Me.txt18区分To.NnsExitCheck = True
        Me.txt18区分To.NnsFormat = "#0"
        Me.txt18区分To.NnsMaxByte = 2
        Me.txt18区分To.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt18区分To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt18区分To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.txt18区分To.NnsMsg = "入力は 0-99 です。"
        Me.txt18区分To.NnsNextFocus = True
        Me.txt18区分To.NnsOnlyChar = ""
        Me.txt18区分To.NnsSelAll = True
        Me.txt18区分To.Nnsﾏｲﾅｽ = False
        Me.txt18区分To.Size = New System.Drawing.Size(121, 20)
        Me.txt18区分To.TabIndex = 395
        Me.txt18区分To.Tag = "36"
        Me.txt18区分To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt18区分To.Visible = False
        '
        'lbl18区分
        '
        Me.lbl18区分.BackColor = System.Drawing.Color.Transparent
        Me.lbl18区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl18区分.Enabled = False
        Me.lbl18区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl18区分.Location = New System.Drawing.Point(3, 570)
        Me.lbl18区分.Name = "lbl18区分"
        Me.lbl18区分.Size = New System.Drawing.Size(120, 20)
        Me.lbl18区分.TabIndex = 291
        Me.lbl18区分.Text = "区分:"
        Me.lbl18区分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl18区分.Visible = False
        '
        'lbl22委託NmTo
        '
        Me.lbl22委託NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl22委託NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl22委託NmTo.Enabled = False
        Me.lbl22委託NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl22委託NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl22委託NmTo.Location = New System.Drawing.Point(669, 655)
        Me.lbl22委託NmTo.Name = "lbl22委託NmTo"
        Me.lbl22委託NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl22委託NmTo.TabIndex = 386
        Me.lbl22委託NmTo.Text = "test1"
        Me.lbl22委託NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl22委託NmTo.Visible = False
        '
        'txt22委託To
        '
        Me.txt22委託To.Enabled = False
        Me.txt22委託To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt22委託To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt22委託To.Location = New System.Drawing.Point(606, 656)
        Me.txt22委託To.MaxLength = 1
        Me.txt22委託To.Name = "txt22委託To"
        Me.txt22委託To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt22委託To.NnsDecimal = 0
        Me.txt22委託To.NnsDefault = ""
        Me.txt22委託To.NnsErrValue = False
        Me.txt22委託To.NnsExitCheck = True
        Me.txt22委託To.NnsFormat = "0"
        Me.txt22委託To.NnsMaxByte = 1
        Me.txt22委託To.NnsMaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt22委託To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt22委託To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.txt22委託To.NnsMsg = "入力は 0,1 です。"
        Me.txt22委託To.NnsNextFocus = True
        Me.txt22委託To.NnsOnlyChar = "0,1"
        Me.txt22委託To.NnsSelAll = True
        Me.txt22委託To.Nnsﾏｲﾅｽ = False
        Me.txt22委託To.Size = New System.Drawing.Size(121, 20)
        Me.txt22委託To.TabIndex = 391
        Me.txt22委託To.Tag = "44"
        Me.txt22委託To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt22委託To.Visible = False
        '
        'lbl24年月NmTo
        '
        Me.lbl24年月NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl24年月NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl24年月NmTo.Enabled = False
        Me.lbl24年月NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl24年月NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl24年月NmTo.Location = New System.Drawing.Point(299, 599)
        Me.lbl24年月NmTo.Name = "lbl24年月NmTo"
        Me.lbl24年月NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl24年月NmTo.TabIndex = 384
        Me.lbl24年月NmTo.Text = "test1"
        Me.lbl24年月NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl24年月NmTo.Visible = False
        '
        'txt24年月To
        '
        Me.txt24年月To.Enabled = False
        Me.txt24年月To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt24年月To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt24年月To.Location = New System.Drawing.Point(236, 600)
        Me.txt24年月To.MaxLength = 8
        Me.txt24年月To.Name = "txt24年月To"
        Me.txt24年月To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt24年月To.NnsDecimal = 0
        Me.txt24年月To.NnsDefault = ""
        Me.txt24年月To.NnsErrValue = False
        Me.txt24年月To.NnsExitCheck = True
        Me.txt24年月To.NnsFormat = "0000/00"
        Me.txt24年月To.NnsMaxByte = 8
        Me.txt24年月To.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt24年月To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt24年月To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付
        Me.txt24年月To.NnsMsg = "入力は 日付 です。"
        Me.txt24年月To.NnsNextFocus = True
        Me.txt24年月To.NnsOnlyChar = ""
        Me.txt24年月To.NnsSelAll = True
        Me.txt24年月To.Nnsﾏｲﾅｽ = False
        Me.txt24年月To.Size = New System.Drawing.Size(121, 20)
        Me.txt24年月To.TabIndex = 389
        Me.txt24年月To.Tag = "48"
        Me.txt24年月To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt24年月To.Visible = False
        '
        'lbl20伝票番号
        '
        Me.lbl20伝票番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl20伝票番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl20伝票番号.Enabled = False
        Me.lbl20伝票番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl20伝票番号.Location = New System.Drawing.Point(377, 542)
        Me.lbl20伝票番号.Name = "lbl20伝票番号"
        Me.lbl20伝票番号.Size = New System.Drawing.Size(120, 22)
        Me.lbl20伝票番号.TabIndex = 289
        Me.lbl20伝票番号.Text = "伝票番号:"
        Me.lbl20伝票番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl20伝票番号.Visible = False
        '
        'lbl25伝票日付NmTo
        '
        Me.lbl25伝票日付NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl25伝票日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl25伝票日付NmTo.Enabled = False
        Me.lbl25伝票日付NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl25伝票日付NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl25伝票日付NmTo.Location = New System.Drawing.Point(299, 513)
        Me.lbl25伝票日付NmTo.Name = "lbl25伝票日付NmTo"
        Me.lbl25伝票日付NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl25伝票日付NmTo.TabIndex = 383
        Me.lbl25伝票日付NmTo.Text = "test1"
        Me.lbl25伝票日付NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl25伝票日付NmTo.Visible = False
        '
        'txt25伝票日付To
        '
        Me.txt25伝票日付To.Enabled = False
        Me.txt25伝票日付To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt25伝票日付To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt25伝票日付To.Location = New System.Drawing.Point(236, 514)
        Me.txt25伝票日付To.MaxLength = 5
        Me.txt25伝票日付To.Name = "txt25伝票日付To"
        Me.txt25伝票日付To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt25伝票日付To.NnsDecimal = 0
        Me.txt25伝票日付To.NnsDefault = ""
        Me.txt25伝票日付To.NnsErrValue = False
        Me.txt25伝票日付To.NnsExitCheck = True
        Me.txt25伝票日付To.NnsFormat = "0000/00/00"
        Me.txt25伝票日付To.NnsMaxByte = 13
        Me.txt25伝票日付To.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt25伝票日付To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt25伝票日付To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.日付年度付き
        Me.txt25伝票日付To.NnsMsg = "入力は 日付 です。"
        Me.txt25伝票日付To.NnsNextFocus = True
        Me.txt25伝票日付To.NnsOnlyChar = ""
        Me.txt25伝票日付To.NnsSelAll = True
        Me.txt25伝票日付To.Nnsﾏｲﾅｽ = False
        Me.txt25伝票日付To.Size = New System.Drawing.Size(121, 20)
        Me.txt25伝票日付To.TabIndex = 388
        Me.txt25伝票日付To.Tag = "50"
        Me.txt25伝票日付To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt25伝票日付To.Visible = False
        '
        'lbl11担当から
        '
        Me.lbl11担当から.BackColor = System.Drawing.Color.Transparent
        Me.lbl11担当から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl11担当から.Enabled = False
        Me.lbl11担当から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl11担当から.Location = New System.Drawing.Point(215, 655)
        Me.lbl11担当から.Name = "lbl11担当から"
        Me.lbl11担当から.Size = New System.Drawing.Size(20, 20)
        Me.lbl11担当から.TabIndex = 381
        Me.lbl11担当から.Text = "～"
        Me.lbl11担当から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl11担当から.Visible = False
        '
        'lbl12顧客から
        '
        Me.lbl12顧客から.BackColor = System.Drawing.Color.Transparent
        Me.lbl12顧客から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12顧客から.Enabled = False
        Me.lbl12顧客から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl12顧客から.Location = New System.Drawing.Point(215, 626)
        Me.lbl12顧客から.Name = "lbl12顧客から"
        Me.lbl12顧客から.Size = New System.Drawing.Size(20, 20)
        Me.lbl12顧客から.TabIndex = 380
        Me.lbl12顧客から.Text = "～"
        Me.lbl12顧客から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl12顧客から.Visible = False
        '
        'lbl13客層から
        '
        Me.lbl13客層から.BackColor = System.Drawing.Color.Transparent
        Me.lbl13客層から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl13客層から.Enabled = False
        Me.lbl13客層から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl13客層から.Location = New System.Drawing.Point(215, 484)
        Me.lbl13客層から.Name = "lbl13客層から"
        Me.lbl13客層から.Size = New System.Drawing.Size(20, 20)
        Me.lbl13客層から.TabIndex = 379
        Me.lbl13客層から.Text = "～"
        Me.lbl13客層から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl13客層から.Visible = False
        '
        'lbl14酒級から
        '
        Me.lbl14酒級から.BackColor = System.Drawing.Color.Transparent
        Me.lbl14酒級から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl14酒級から.Enabled = False
        Me.lbl14酒級から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl14酒級から.Location = New System.Drawing.Point(583, 514)
        Me.lbl14酒級から.Name = "lbl14酒級から"
        Me.lbl14酒級から.Size = New System.Drawing.Size(20, 20)
        Me.lbl14酒級から.TabIndex = 378
        Me.lbl14酒級から.Text = "～"
        Me.lbl14酒級から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl14酒級から.Visible = False
        '
        'lbl16棚番号から
        '
        Me.lbl16棚番号から.BackColor = System.Drawing.Color.Transparent
        Me.lbl16棚番号から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl16棚番号から.Enabled = False
        Me.lbl16棚番号から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl16棚番号から.Location = New System.Drawing.Point(433, 149)
        Me.lbl16棚番号から.Name = "lbl16棚番号から"
        Me.lbl16棚番号から.Size = New System.Drawing.Size(20, 20)
        Me.lbl16棚番号から.TabIndex = 377
        Me.lbl16棚番号から.Text = "～"
        Me.lbl16棚番号から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl16棚番号から.Visible = False
        '
        'lbl17端末番号から
        '
        Me.lbl17端末番号から.BackColor = System.Drawing.Color.Transparent
        Me.lbl17端末番号から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl17端末番号から.Enabled = False
        Me.lbl17端末番号から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl17端末番号から.Location = New System.Drawing.Point(583, 484)
        Me.lbl17端末番号から.Name = "lbl17端末番号から"
        Me.lbl17端末番号から.Size = New System.Drawing.Size(20, 20)
        Me.lbl17端末番号から.TabIndex = 376
        Me.lbl17端末番号から.Text = "～"
        Me.lbl17端末番号から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl17端末番号から.Visible = False
        '
        'lbl15レジ番号から
        '
        Me.lbl15レジ番号から.BackColor = System.Drawing.Color.Transparent
        Me.lbl15レジ番号から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl15レジ番号から.Enabled = False
        Me.lbl15レジ番号から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl15レジ番号から.Location = New System.Drawing.Point(583, 599)
        Me.lbl15レジ番号から.Name = "lbl15レジ番号から"
        Me.lbl15レジ番号から.Size = New System.Drawing.Size(20, 20)
        Me.lbl15レジ番号から.TabIndex = 375
        Me.lbl15レジ番号から.Text = "～"
        Me.lbl15レジ番号から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl15レジ番号から.Visible = False
        '
        'lbl18区分から
        '
        Me.lbl18区分から.BackColor = System.Drawing.Color.Transparent
        Me.lbl18区分から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl18区分から.Enabled = False
        Me.lbl18区分から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl18区分から.Location = New System.Drawing.Point(215, 570)
        Me.lbl18区分から.Name = "lbl18区分から"
        Me.lbl18区分から.Size = New System.Drawing.Size(20, 20)
        Me.lbl18区分から.TabIndex = 374
        Me.lbl18区分から.Text = "～"
        Me.lbl18区分から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl18区分から.Visible = False
        '
        'lbl24年月から
        '
        Me.lbl24年月から.BackColor = System.Drawing.Color.Transparent
        Me.lbl24年月から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl24年月から.Enabled = False
        Me.lbl24年月から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl24年月から.Location = New System.Drawing.Point(215, 599)
        Me.lbl24年月から.Name = "lbl24年月から"
        Me.lbl24年月から.Size = New System.Drawing.Size(20, 20)
        Me.lbl24年月から.TabIndex = 360
        Me.lbl24年月から.Text = "～"
        Me.lbl24年月から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl24年月から.Visible = False
        '
        'lbl22委託から
        '
        Me.lbl22委託から.BackColor = System.Drawing.Color.Transparent
        Me.lbl22委託から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl22委託から.Enabled = False
        Me.lbl22委託から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl22委託から.Location = New System.Drawing.Point(583, 655)
        Me.lbl22委託から.Name = "lbl22委託から"
        Me.lbl22委託から.Size = New System.Drawing.Size(20, 20)
        Me.lbl22委託から.TabIndex = 359
        Me.lbl22委託から.Text = "～"
        Me.lbl22委託から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl22委託から.Visible = False
        '
        'lbl25伝票日付から
        '
        Me.lbl25伝票日付から.BackColor = System.Drawing.Color.Transparent
        Me.lbl25伝票日付から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl25伝票日付から.Enabled = False
        Me.lbl25伝票日付から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl25伝票日付から.Location = New System.Drawing.Point(215, 513)
        Me.lbl25伝票日付から.Name = "lbl25伝票日付から"
        Me.lbl25伝票日付から.Size = New System.Drawing.Size(20, 20)
        Me.lbl25伝票日付から.TabIndex = 357
        Me.lbl25伝票日付から.Text = "～"
        Me.lbl25伝票日付から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl25伝票日付から.Visible = False
        '
        'lbl26入荷日付から
        '
        Me.lbl26入荷日付から.BackColor = System.Drawing.Color.Transparent
        Me.lbl26入荷日付から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl26入荷日付から.Enabled = False
        Me.lbl26入荷日付から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl26入荷日付から.Location = New System.Drawing.Point(583, 626)
        Me.lbl26入荷日付から.Name = "lbl26入荷日付から"
        Me.lbl26入荷日付から.Size = New System.Drawing.Size(20, 20)
        Me.lbl26入荷日付から.TabIndex = 356
        Me.lbl26入荷日付から.Text = "～"
        Me.lbl26入荷日付から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl26入荷日付から.Visible = False
        '
        'lbl27発注日付NmTo
        '
        Me.lbl27発注日付NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl27発注日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl27発注日付NmTo.Enabled = False
        Me.lbl27発注日付NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl27発注日付NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl27発注日付NmTo.Location = New System.Drawing.Point(299, 542)
        Me.lbl27発注日付NmTo.Name = "lbl27発注日付NmTo"
        Me.lbl27発注日付NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl27発注日付NmTo.TabIndex = 314
        Me.lbl27発注日付NmTo.Text = "test1"
        Me.lbl27発注日付NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl27発注日付NmTo.Visible = False
        '
        'lbl28ダミー1から
        '
        Me.lbl28ダミー1から.BackColor = System.Drawing.Color.Transparent
        Me.lbl28ダミー1から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl28ダミー1から.Enabled = False
        Me.lbl28ダミー1から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl28ダミー1から.Location = New System.Drawing.Point(396, 376)
        Me.lbl28ダミー1から.Name = "lbl28ダミー1から"
        Me.lbl28ダミー1から.Size = New System.Drawing.Size(20, 20)
        Me.lbl28ダミー1から.TabIndex = 355
        Me.lbl28ダミー1から.Text = "～"
        Me.lbl28ダミー1から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl28ダミー1から.Visible = False
        '
        'lbl29ダミー2から
        '
        Me.lbl29ダミー2から.BackColor = System.Drawing.Color.Transparent
        Me.lbl29ダミー2から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl29ダミー2から.Enabled = False
        Me.lbl29ダミー2から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl29ダミー2から.Location = New System.Drawing.Point(396, 401)
        Me.lbl29ダミー2から.Name = "lbl29ダミー2から"
        Me.lbl29ダミー2から.Size = New System.Drawing.Size(20, 20)
        Me.lbl29ダミー2から.TabIndex = 354
        Me.lbl29ダミー2から.Text = "～"
        Me.lbl29ダミー2から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl29ダミー2から.Visible = False
        '
        'lbl30ダミー3から
        '
        Me.lbl30ダミー3から.BackColor = System.Drawing.Color.Transparent
        Me.lbl30ダミー3から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl30ダミー3から.Enabled = False
        Me.lbl30ダミー3から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl30ダミー3から.Location = New System.Drawing.Point(396, 429)
        Me.lbl30ダミー3から.Name = "lbl30ダミー3から"
        Me.lbl30ダミー3から.Size = New System.Drawing.Size(20, 20)
        Me.lbl30ダミー3から.TabIndex = 353
        Me.lbl30ダミー3から.Text = "～"
        Me.lbl30ダミー3から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl30ダミー3から.Visible = False
        '
        'txt16棚番号From
        '
        Me.txt16棚番号From.Enabled = False
        Me.txt16棚番号From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt16棚番号From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt16棚番号From.Location = New System.Drawing.Point(129, 148)
        Me.txt16棚番号From.MaxLength = 8
        Me.txt16棚番号From.Name = "txt16棚番号From"
        Me.txt16棚番号From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.全角のみ
        Me.txt16棚番号From.NnsDecimal = 0
        Me.txt16棚番号From.NnsDefault = ""
        Me.txt16棚番号From.NnsErrValue = False
        Me.txt16棚番号From.NnsExitCheck = True
        Me.txt16棚番号From.NnsFormat = "#######0"
        Me.txt16棚番号From.NnsMaxByte = 8
        Me.txt16棚番号From.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt16棚番号From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt16棚番号From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.半角数字
        Me.txt16棚番号From.NnsMsg = "入力は 0-99999999 です。"
        Me.txt16棚番号From.NnsNextFocus = True
        Me.txt16棚番号From.NnsOnlyChar = ""
        Me.txt16棚番号From.NnsSelAll = True
        Me.txt16棚番号From.Nnsﾏｲﾅｽ = False
        Me.txt16棚番号From.Size = New System.Drawing.Size(121, 20)
        Me.txt16棚番号From.TabIndex = 348
    End Sub
End Class
