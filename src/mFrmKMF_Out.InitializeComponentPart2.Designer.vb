Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'txt09クラスTo
        '
        Me.txt09クラスTo.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt09クラスTo.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt09クラスTo.NnsMsg = "入力は 0-99999999 です。"
        Me.txt09クラスTo.NnsNextFocus = True
        Me.txt09クラスTo.NnsOnlyChar = ""
        Me.txt09クラスTo.NnsSelAll = True
        Me.txt09クラスTo.Nnsﾏｲﾅｽ = False
        Me.txt09クラスTo.Size = New System.Drawing.Size(100, 22)
        Me.txt09クラスTo.TabIndex = 458
        Me.txt09クラスTo.Tag = "31"
        Me.txt09クラスTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt09クラスTo.Visible = False
        '
        'txt09クラスFrom
        '
        Me.txt09クラスFrom.Enabled = False
        Me.txt09クラスFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt09クラスFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt09クラスFrom.Location = New System.Drawing.Point(129, 88)
        Me.txt09クラスFrom.MaxLength = 8
        Me.txt09クラスFrom.Name = "txt09クラスFrom"
        Me.txt09クラスFrom.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt09クラスFrom.NnsDecimal = 0
        Me.txt09クラスFrom.NnsDefault = ""
        Me.txt09クラスFrom.NnsErrValue = False
        Me.txt09クラスFrom.NnsExitCheck = True
        Me.txt09クラスFrom.NnsFormat = "#######0"
        Me.txt09クラスFrom.NnsMaxByte = 8
        Me.txt09クラスFrom.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt09クラスFrom.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt09クラスFrom.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt09クラスFrom.NnsMsg = "入力は 0-99999999 です。"
        Me.txt09クラスFrom.NnsNextFocus = True
        Me.txt09クラスFrom.NnsOnlyChar = ""
        Me.txt09クラスFrom.NnsSelAll = True
        Me.txt09クラスFrom.Nnsﾏｲﾅｽ = False
        Me.txt09クラスFrom.Size = New System.Drawing.Size(100, 22)
        Me.txt09クラスFrom.TabIndex = 457
        Me.txt09クラスFrom.Tag = "31"
        Me.txt09クラスFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt09クラスFrom.Visible = False
        '
        'txt08メーカーTo
        '
        Me.txt08メーカーTo.Enabled = False
        Me.txt08メーカーTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt08メーカーTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt08メーカーTo.Location = New System.Drawing.Point(455, 60)
        Me.txt08メーカーTo.MaxLength = 9
        Me.txt08メーカーTo.Name = "txt08メーカーTo"
        Me.txt08メーカーTo.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt08メーカーTo.NnsDecimal = 0
        Me.txt08メーカーTo.NnsDefault = ""
        Me.txt08メーカーTo.NnsErrValue = False
        Me.txt08メーカーTo.NnsExitCheck = True
        Me.txt08メーカーTo.NnsFormat = "#######0"
        Me.txt08メーカーTo.NnsMaxByte = 9
        Me.txt08メーカーTo.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt08メーカーTo.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt08メーカーTo.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt08メーカーTo.NnsMsg = "入力は 0-999999999 です。"
        Me.txt08メーカーTo.NnsNextFocus = True
        Me.txt08メーカーTo.NnsOnlyChar = ""
        Me.txt08メーカーTo.NnsSelAll = True
        Me.txt08メーカーTo.Nnsﾏｲﾅｽ = False
        Me.txt08メーカーTo.Size = New System.Drawing.Size(100, 22)
        Me.txt08メーカーTo.TabIndex = 456
        Me.txt08メーカーTo.Tag = "31"
        Me.txt08メーカーTo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt08メーカーTo.Visible = False
        '
        'txt08メーカーFrom
        '
        Me.txt08メーカーFrom.Enabled = False
        Me.txt08メーカーFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt08メーカーFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt08メーカーFrom.Location = New System.Drawing.Point(129, 60)
        Me.txt08メーカーFrom.MaxLength = 9
        Me.txt08メーカーFrom.Name = "txt08メーカーFrom"
        Me.txt08メーカーFrom.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt08メーカーFrom.NnsDecimal = 0
        Me.txt08メーカーFrom.NnsDefault = ""
        Me.txt08メーカーFrom.NnsErrValue = False
        Me.txt08メーカーFrom.NnsExitCheck = True
        Me.txt08メーカーFrom.NnsFormat = "#######0"
        Me.txt08メーカーFrom.NnsMaxByte = 9
        Me.txt08メーカーFrom.NnsMaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txt08メーカーFrom.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt08メーカーFrom.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt08メーカーFrom.NnsMsg = "入力は 0-999999999 です。"
        Me.txt08メーカーFrom.NnsNextFocus = True
        Me.txt08メーカーFrom.NnsOnlyChar = ""
        Me.txt08メーカーFrom.NnsSelAll = True
        Me.txt08メーカーFrom.Nnsﾏｲﾅｽ = False
        Me.txt08メーカーFrom.Size = New System.Drawing.Size(100, 22)
        Me.txt08メーカーFrom.TabIndex = 455
        Me.txt08メーカーFrom.Tag = "31"
        Me.txt08メーカーFrom.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt08メーカーFrom.Visible = False
        '
        'txt06部門To
        '
        Me.txt06部門To.Enabled = False
        Me.txt06部門To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt06部門To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt06部門To.Location = New System.Drawing.Point(455, 32)
        Me.txt06部門To.MaxLength = 8
        Me.txt06部門To.Name = "txt06部門To"
        Me.txt06部門To.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt06部門To.NnsDecimal = 0
        Me.txt06部門To.NnsDefault = ""
        Me.txt06部門To.NnsErrValue = False
        Me.txt06部門To.NnsExitCheck = True
        Me.txt06部門To.NnsFormat = "#######0"
        Me.txt06部門To.NnsMaxByte = 8
        Me.txt06部門To.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt06部門To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt06部門To.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt06部門To.NnsMsg = "入力は 0-99999999 です。"
        Me.txt06部門To.NnsNextFocus = True
        Me.txt06部門To.NnsOnlyChar = ""
        Me.txt06部門To.NnsSelAll = True
        Me.txt06部門To.Nnsﾏｲﾅｽ = False
        Me.txt06部門To.Size = New System.Drawing.Size(100, 22)
        Me.txt06部門To.TabIndex = 454
        Me.txt06部門To.Tag = "31"
        Me.txt06部門To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt06部門To.Visible = False
        '
        'txt06部門From
        '
        Me.txt06部門From.Enabled = False
        Me.txt06部門From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt06部門From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt06部門From.Location = New System.Drawing.Point(129, 32)
        Me.txt06部門From.MaxLength = 8
        Me.txt06部門From.Name = "txt06部門From"
        Me.txt06部門From.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt06部門From.NnsDecimal = 0
        Me.txt06部門From.NnsDefault = ""
        Me.txt06部門From.NnsErrValue = False
        Me.txt06部門From.NnsExitCheck = True
        Me.txt06部門From.NnsFormat = "#######0"
        Me.txt06部門From.NnsMaxByte = 8
        Me.txt06部門From.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt06部門From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt06部門From.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt06部門From.NnsMsg = "入力は 0-99999999 です。"
        Me.txt06部門From.NnsNextFocus = True
        Me.txt06部門From.NnsOnlyChar = ""
        Me.txt06部門From.NnsSelAll = True
        Me.txt06部門From.Nnsﾏｲﾅｽ = False
        Me.txt06部門From.Size = New System.Drawing.Size(100, 22)
        Me.txt06部門From.TabIndex = 453
        Me.txt06部門From.Tag = "31"
        Me.txt06部門From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt06部門From.Visible = False
        '
        'txt03店舗To
        '
        Me.txt03店舗To.Enabled = False
        Me.txt03店舗To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt03店舗To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt03店舗To.Location = New System.Drawing.Point(455, 4)
        Me.txt03店舗To.MaxLength = 8
        Me.txt03店舗To.Name = "txt03店舗To"
        Me.txt03店舗To.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt03店舗To.NnsDecimal = 0
        Me.txt03店舗To.NnsDefault = ""
        Me.txt03店舗To.NnsErrValue = False
        Me.txt03店舗To.NnsExitCheck = True
        Me.txt03店舗To.NnsFormat = "#######0"
        Me.txt03店舗To.NnsMaxByte = 8
        Me.txt03店舗To.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt03店舗To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt03店舗To.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt03店舗To.NnsMsg = "入力は 0-99999999 です。"
        Me.txt03店舗To.NnsNextFocus = True
        Me.txt03店舗To.NnsOnlyChar = ""
        Me.txt03店舗To.NnsSelAll = True
        Me.txt03店舗To.Nnsﾏｲﾅｽ = False
        Me.txt03店舗To.Size = New System.Drawing.Size(100, 22)
        Me.txt03店舗To.TabIndex = 452
        Me.txt03店舗To.Tag = "31"
        Me.txt03店舗To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt03店舗To.Visible = False
        '
        'txt03店舗From
        '
        Me.txt03店舗From.Enabled = False
        Me.txt03店舗From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt03店舗From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt03店舗From.Location = New System.Drawing.Point(129, 4)
        Me.txt03店舗From.MaxLength = 8
        Me.txt03店舗From.Name = "txt03店舗From"
        Me.txt03店舗From.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt03店舗From.NnsDecimal = 0
        Me.txt03店舗From.NnsDefault = ""
        Me.txt03店舗From.NnsErrValue = False
        Me.txt03店舗From.NnsExitCheck = True
        Me.txt03店舗From.NnsFormat = "#######0"
        Me.txt03店舗From.NnsMaxByte = 8
        Me.txt03店舗From.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt03店舗From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt03店舗From.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt03店舗From.NnsMsg = "入力は 0-99999999 です。"
        Me.txt03店舗From.NnsNextFocus = True
        Me.txt03店舗From.NnsOnlyChar = ""
        Me.txt03店舗From.NnsSelAll = True
        Me.txt03店舗From.Nnsﾏｲﾅｽ = False
        Me.txt03店舗From.Size = New System.Drawing.Size(100, 22)
        Me.txt03店舗From.TabIndex = 451
        Me.txt03店舗From.Tag = "31"
        Me.txt03店舗From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt03店舗From.Visible = False
        '
        'cbo05分類_T
        '
        Me.cbo05分類_T.Enabled = False
        Me.cbo05分類_T.FormattingEnabled = True
        Me.cbo05分類_T.Location = New System.Drawing.Point(556, 204)
        Me.cbo05分類_T.Name = "cbo05分類_T"
        Me.cbo05分類_T.Size = New System.Drawing.Size(22, 22)
        Me.cbo05分類_T.TabIndex = 450
        Me.cbo05分類_T.TabStop = False
        Me.cbo05分類_T.Visible = False
        '
        'cbo05分類_F
        '
        Me.cbo05分類_F.Enabled = False
        Me.cbo05分類_F.FormattingEnabled = True
        Me.cbo05分類_F.Location = New System.Drawing.Point(230, 203)
        Me.cbo05分類_F.Name = "cbo05分類_F"
        Me.cbo05分類_F.Size = New System.Drawing.Size(22, 22)
        Me.cbo05分類_F.TabIndex = 449
        Me.cbo05分類_F.TabStop = False
        Me.cbo05分類_F.Visible = False
        '
        'cbo04大分類_T
        '
        Me.cbo04大分類_T.Enabled = False
        Me.cbo04大分類_T.FormattingEnabled = True
        Me.cbo04大分類_T.Location = New System.Drawing.Point(556, 175)
        Me.cbo04大分類_T.Name = "cbo04大分類_T"
        Me.cbo04大分類_T.Size = New System.Drawing.Size(22, 22)
        Me.cbo04大分類_T.TabIndex = 448
        Me.cbo04大分類_T.TabStop = False
        Me.cbo04大分類_T.Visible = False
        '
        'cbo04大分類_F
        '
        Me.cbo04大分類_F.Enabled = False
        Me.cbo04大分類_F.FormattingEnabled = True
        Me.cbo04大分類_F.Location = New System.Drawing.Point(230, 174)
        Me.cbo04大分類_F.Name = "cbo04大分類_F"
        Me.cbo04大分類_F.Size = New System.Drawing.Size(22, 22)
        Me.cbo04大分類_F.TabIndex = 447
        Me.cbo04大分類_F.TabStop = False
        Me.cbo04大分類_F.Visible = False
        '
        'cbo09クラス_T
        '
        Me.cbo09クラス_T.Enabled = False
        Me.cbo09クラス_T.FormattingEnabled = True
        Me.cbo09クラス_T.Location = New System.Drawing.Point(556, 88)
        Me.cbo09クラス_T.Name = "cbo09クラス_T"
        Me.cbo09クラス_T.Size = New System.Drawing.Size(22, 22)
        Me.cbo09クラス_T.TabIndex = 446
        Me.cbo09クラス_T.TabStop = False
        Me.cbo09クラス_T.Visible = False
        '
        'cbo09クラス_F
        '
        Me.cbo09クラス_F.Enabled = False
        Me.cbo09クラス_F.FormattingEnabled = True
        Me.cbo09クラス_F.Location = New System.Drawing.Point(230, 87)
        Me.cbo09クラス_F.Name = "cbo09クラス_F"
        Me.cbo09クラス_F.Size = New System.Drawing.Size(22, 22)
        Me.cbo09クラス_F.TabIndex = 445
        Me.cbo09クラス_F.TabStop = False
        Me.cbo09クラス_F.Visible = False
        '
        'cbo08メーカー_T
        '
        Me.cbo08メーカー_T.Enabled = False
        Me.cbo08メーカー_T.FormattingEnabled = True
        Me.cbo08メーカー_T.Location = New System.Drawing.Point(556, 60)
        Me.cbo08メーカー_T.Name = "cbo08メーカー_T"
        Me.cbo08メーカー_T.Size = New System.Drawing.Size(22, 22)
        Me.cbo08メーカー_T.TabIndex = 444
        Me.cbo08メーカー_T.TabStop = False
        Me.cbo08メーカー_T.Visible = False
        '
        'cbo08メーカー_F
        '
        Me.cbo08メーカー_F.Enabled = False
        Me.cbo08メーカー_F.FormattingEnabled = True
        Me.cbo08メーカー_F.Location = New System.Drawing.Point(230, 60)
        Me.cbo08メーカー_F.Name = "cbo08メーカー_F"
        Me.cbo08メーカー_F.Size = New System.Drawing.Size(22, 22)
        Me.cbo08メーカー_F.TabIndex = 443
        Me.cbo08メーカー_F.TabStop = False
        Me.cbo08メーカー_F.Visible = False
        '
        'cbo06部門_T
        '
        Me.cbo06部門_T.Enabled = False
        Me.cbo06部門_T.FormattingEnabled = True
        Me.cbo06部門_T.Location = New System.Drawing.Point(556, 32)
        Me.cbo06部門_T.Name = "cbo06部門_T"
        Me.cbo06部門_T.Size = New System.Drawing.Size(22, 22)
        Me.cbo06部門_T.TabIndex = 442
        Me.cbo06部門_T.TabStop = False
        Me.cbo06部門_T.Visible = False
        '
        'cbo06部門_F
        '
        Me.cbo06部門_F.Enabled = False
        Me.cbo06部門_F.FormattingEnabled = True
        Me.cbo06部門_F.Location = New System.Drawing.Point(230, 32)
        Me.cbo06部門_F.Name = "cbo06部門_F"
        Me.cbo06部門_F.Size = New System.Drawing.Size(22, 22)
        Me.cbo06部門_F.TabIndex = 441
        Me.cbo06部門_F.TabStop = False
        Me.cbo06部門_F.Visible = False
        '
        'cbo03店舗_T
        '
        Me.cbo03店舗_T.Enabled = False
        Me.cbo03店舗_T.FormattingEnabled = True
        Me.cbo03店舗_T.Location = New System.Drawing.Point(556, 4)
        Me.cbo03店舗_T.Name = "cbo03店舗_T"
        Me.cbo03店舗_T.Size = New System.Drawing.Size(22, 22)
        Me.cbo03店舗_T.TabIndex = 440
        Me.cbo03店舗_T.TabStop = False
        Me.cbo03店舗_T.Visible = False
        '
        'cbo03店舗_F
        '
        Me.cbo03店舗_F.Enabled = False
        Me.cbo03店舗_F.FormattingEnabled = True
        Me.cbo03店舗_F.Location = New System.Drawing.Point(230, 4)
        Me.cbo03店舗_F.Name = "cbo03店舗_F"
        Me.cbo03店舗_F.Size = New System.Drawing.Size(22, 22)
        Me.cbo03店舗_F.TabIndex = 439
        Me.cbo03店舗_F.TabStop = False
        Me.cbo03店舗_F.Visible = False
        '
        'txt02時間To
        '
        Me.txt02時間To.Enabled = False
        Me.txt02時間To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt02時間To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt02時間To.Location = New System.Drawing.Point(455, 234)
        Me.txt02時間To.MaxLength = 4
        Me.txt02時間To.Name = "txt02時間To"
        Me.txt02時間To.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt02時間To.NnsDecimal = 0
        Me.txt02時間To.NnsDefault = ""
        Me.txt02時間To.NnsErrValue = False
        Me.txt02時間To.NnsExitCheck = True
        Me.txt02時間To.NnsFormat = "00:00"
        Me.txt02時間To.NnsMaxByte = 4
        Me.txt02時間To.NnsMaxValue = New Decimal(New Integer() {2359, 0, 0, 0})
        Me.txt02時間To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt02時間To.NnsMode = CType(7, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt02時間To.NnsMsg = "入力は 時分　です。"
        Me.txt02時間To.NnsNextFocus = True
        Me.txt02時間To.NnsOnlyChar = ""
        Me.txt02時間To.NnsSelAll = True
        Me.txt02時間To.Nnsﾏｲﾅｽ = False
        Me.txt02時間To.Size = New System.Drawing.Size(128, 22)
        Me.txt02時間To.TabIndex = 438
        Me.txt02時間To.Tag = "4"
        Me.txt02時間To.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt02時間To.Visible = False
        '
        'txt02時間From
        '
        Me.txt02時間From.Enabled = False
        Me.txt02時間From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt02時間From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt02時間From.Location = New System.Drawing.Point(129, 234)
        Me.txt02時間From.MaxLength = 4
        Me.txt02時間From.Name = "txt02時間From"
        Me.txt02時間From.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt02時間From.NnsDecimal = 0
        Me.txt02時間From.NnsDefault = ""
        Me.txt02時間From.NnsErrValue = False
        Me.txt02時間From.NnsExitCheck = True
        Me.txt02時間From.NnsFormat = "00:00"
        Me.txt02時間From.NnsMaxByte = 4
        Me.txt02時間From.NnsMaxValue = New Decimal(New Integer() {2359, 0, 0, 0})
        Me.txt02時間From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt02時間From.NnsMode = CType(7, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt02時間From.NnsMsg = "入力は 時分　です。"
        Me.txt02時間From.NnsNextFocus = True
        Me.txt02時間From.NnsOnlyChar = ""
        Me.txt02時間From.NnsSelAll = True
        Me.txt02時間From.Nnsﾏｲﾅｽ = False
        Me.txt02時間From.Size = New System.Drawing.Size(128, 22)
        Me.txt02時間From.TabIndex = 437
        Me.txt02時間From.Tag = "3"
        Me.txt02時間From.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txt02時間From.Visible = False
        '
        'txt01日付To
        '
        Me.txt01日付To.Enabled = False
        Me.txt01日付To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt01日付To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt01日付To.Location = New System.Drawing.Point(455, 118)
        Me.txt01日付To.MaxLength = 8
        Me.txt01日付To.Name = "txt01日付To"
        Me.txt01日付To.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt01日付To.NnsDecimal = 0
        Me.txt01日付To.NnsDefault = ""
        Me.txt01日付To.NnsErrValue = False
        Me.txt01日付To.NnsExitCheck = True
        Me.txt01日付To.NnsFormat = "0000/00/00"
        Me.txt01日付To.NnsMaxByte = 8
        Me.txt01日付To.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt01日付To.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt01日付To.NnsMode = CType(2, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt01日付To.NnsMsg = "入力は 日付 です。"
        Me.txt01日付To.NnsNextFocus = True
        Me.txt01日付To.NnsOnlyChar = ""
        Me.txt01日付To.NnsSelAll = True
        Me.txt01日付To.Nnsﾏｲﾅｽ = False
        Me.txt01日付To.Size = New System.Drawing.Size(128, 22)
        Me.txt01日付To.TabIndex = 434
        Me.txt01日付To.Tag = "2"
        Me.txt01日付To.Text = "1234/56/78"
        Me.txt01日付To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt01日付To.Visible = False
        '
        'txt01日付From
        '
        Me.txt01日付From.Enabled = False
        Me.txt01日付From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt01日付From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt01日付From.Location = New System.Drawing.Point(129, 118)
        Me.txt01日付From.MaxLength = 8
        Me.txt01日付From.Name = "txt01日付From"
        Me.txt01日付From.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt01日付From.NnsDecimal = 0
        Me.txt01日付From.NnsDefault = ""
        Me.txt01日付From.NnsErrValue = False
        Me.txt01日付From.NnsExitCheck = True
        Me.txt01日付From.NnsFormat = "0000/00/00"
        Me.txt01日付From.NnsMaxByte = 8
        Me.txt01日付From.NnsMaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txt01日付From.NnsMinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt01日付From.NnsMode = CType(2, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt01日付From.NnsMsg = "入力は 日付 です。"
        Me.txt01日付From.NnsNextFocus = True
        Me.txt01日付From.NnsOnlyChar = ""
        Me.txt01日付From.NnsSelAll = True
        Me.txt01日付From.Nnsﾏｲﾅｽ = False
        Me.txt01日付From.Size = New System.Drawing.Size(128, 22)
        Me.txt01日付From.TabIndex = 433
        Me.txt01日付From.Tag = "1"
        Me.txt01日付From.Text = "1234/56/78"
        Me.txt01日付From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt01日付From.Visible = False
        '
        'lbl11担当NmTo
        '
        Me.lbl11担当NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl11担当NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl11担当NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl11担当NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl11担当NmTo.Location = New System.Drawing.Point(299, 655)
        Me.lbl11担当NmTo.Name = "lbl11担当NmTo"
        Me.lbl11担当NmTo.Size = New System.Drawing.Size(180, 22)
        Me.lbl11担当NmTo.TabIndex = 432
        Me.lbl11担当NmTo.Text = "test1"
        Me.lbl11担当NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl11担当NmTo.Visible = False
        '
        'lbl26入荷日付NmTo
        '
        Me.lbl26入荷日付NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl26入荷日付NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl26入荷日付NmTo.Enabled = False
        Me.lbl26入荷日付NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl26入荷日付NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl26入荷日付NmTo.Location = New System.Drawing.Point(669, 625)
        Me.lbl26入荷日付NmTo.Name = "lbl26入荷日付NmTo"
        Me.lbl26入荷日付NmTo.Size = New System.Drawing.Size(180, 22)
        Me.lbl26入荷日付NmTo.TabIndex = 382
        Me.lbl26入荷日付NmTo.Text = "test1"
        Me.lbl26入荷日付NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl26入荷日付NmTo.Visible = False
        '
        'txt26入荷日付To
        '
        Me.txt26入荷日付To.Enabled = False
        Me.txt26入荷日付To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt26入荷日付To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt26入荷日付To.Location = New System.Drawing.Point(606, 627)
        Me.txt26入荷日付To.MaxLength = 5
        Me.txt26入荷日付To.Name = "txt26入荷日付To"
        Me.txt26入荷日付To.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt26入荷日付To.NnsDecimal = 0
        Me.txt26入荷日付To.NnsDefault = ""
        Me.txt26入荷日付To.NnsErrValue = False
        Me.txt26入荷日付To.NnsExitCheck = True
        Me.txt26入荷日付To.NnsFormat = "0000/00/00"
        Me.txt26入荷日付To.NnsMaxByte = 13
        Me.txt26入荷日付To.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt26入荷日付To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt26入荷日付To.NnsMode = CType(2, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt26入荷日付To.NnsMsg = "入力は 日付 です。"
        Me.txt26入荷日付To.NnsNextFocus = True
        Me.txt26入荷日付To.NnsOnlyChar = ""
        Me.txt26入荷日付To.NnsSelAll = True
        Me.txt26入荷日付To.Nnsﾏｲﾅｽ = False
        Me.txt26入荷日付To.Size = New System.Drawing.Size(128, 22)
        Me.txt26入荷日付To.TabIndex = 315
        Me.txt26入荷日付To.Tag = "52"
        Me.txt26入荷日付To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt26入荷日付To.Visible = False
        '
        'lbl19振替区分
        '
        Me.lbl19振替区分.BackColor = System.Drawing.Color.Transparent
        Me.lbl19振替区分.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl19振替区分.Enabled = False
        Me.lbl19振替区分.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl19振替区分.Location = New System.Drawing.Point(377, 571)
        Me.lbl19振替区分.Name = "lbl19振替区分"
        Me.lbl19振替区分.Size = New System.Drawing.Size(120, 22)
        Me.lbl19振替区分.TabIndex = 290
        Me.lbl19振替区分.Text = "振替区分:"
        Me.lbl19振替区分.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl19振替区分.Visible = False
        '
        'lbl17端末番号
        '
        Me.lbl17端末番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl17端末番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl17端末番号.Enabled = False
        Me.lbl17端末番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl17端末番号.Location = New System.Drawing.Point(377, 484)
        Me.lbl17端末番号.Name = "lbl17端末番号"
        Me.lbl17端末番号.Size = New System.Drawing.Size(120, 22)
        Me.lbl17端末番号.TabIndex = 293
        Me.lbl17端末番号.Text = "端末番号:"
        Me.lbl17端末番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl17端末番号.Visible = False
        '
        'lbl23移動先店舗NmTo
        '
        Me.lbl23移動先店舗NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl23移動先店舗NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl23移動先店舗NmTo.Enabled = False
        Me.lbl23移動先店舗NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl23移動先店舗NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl23移動先店舗NmTo.Location = New System.Drawing.Point(669, 455)
        Me.lbl23移動先店舗NmTo.Name = "lbl23移動先店舗NmTo"
        Me.lbl23移動先店舗NmTo.Size = New System.Drawing.Size(180, 22)
        Me.lbl23移動先店舗NmTo.TabIndex = 385
        Me.lbl23移動先店舗NmTo.Text = "test1"
        Me.lbl23移動先店舗NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl23移動先店舗NmTo.Visible = False
        '
        'txt23移動先店舗To
        '
        Me.txt23移動先店舗To.Enabled = False
        Me.txt23移動先店舗To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt23移動先店舗To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt23移動先店舗To.Location = New System.Drawing.Point(606, 456)
        Me.txt23移動先店舗To.MaxLength = 5
        Me.txt23移動先店舗To.Name = "txt23移動先店舗To"
        Me.txt23移動先店舗To.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt23移動先店舗To.NnsDecimal = 0
        Me.txt23移動先店舗To.NnsDefault = ""
        Me.txt23移動先店舗To.NnsErrValue = False
        Me.txt23移動先店舗To.NnsExitCheck = True
        Me.txt23移動先店舗To.NnsFormat = "####0"
        Me.txt23移動先店舗To.NnsMaxByte = 5
        Me.txt23移動先店舗To.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt23移動先店舗To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt23移動先店舗To.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt23移動先店舗To.NnsMsg = "入力は 0-99999 です。"
        Me.txt23移動先店舗To.NnsNextFocus = True
        Me.txt23移動先店舗To.NnsOnlyChar = ""
        Me.txt23移動先店舗To.NnsSelAll = True
        Me.txt23移動先店舗To.Nnsﾏｲﾅｽ = False
        Me.txt23移動先店舗To.Size = New System.Drawing.Size(128, 22)
        Me.txt23移動先店舗To.TabIndex = 390
        Me.txt23移動先店舗To.Tag = "46"
        Me.txt23移動先店舗To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt23移動先店舗To.Visible = False
        '
        'lbl23移動先店舗から
        '
        Me.lbl23移動先店舗から.BackColor = System.Drawing.Color.Transparent
        Me.lbl23移動先店舗から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl23移動先店舗から.Enabled = False
        Me.lbl23移動先店舗から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl23移動先店舗から.Location = New System.Drawing.Point(583, 456)
        Me.lbl23移動先店舗から.Name = "lbl23移動先店舗から"
        Me.lbl23移動先店舗から.Size = New System.Drawing.Size(22, 22)
        Me.lbl23移動先店舗から.TabIndex = 358
        Me.lbl23移動先店舗から.Text = "～"
        Me.lbl23移動先店舗から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl23移動先店舗から.Visible = False
        '
        'lbl23移動先店舗NmFrom
        '
        Me.lbl23移動先店舗NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl23移動先店舗NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl23移動先店舗NmFrom.Enabled = False
        Me.lbl23移動先店舗NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl23移動先店舗NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl23移動先店舗NmFrom.Location = New System.Drawing.Point(537, 455)
        Me.lbl23移動先店舗NmFrom.Name = "lbl23移動先店舗NmFrom"
        Me.lbl23移動先店舗NmFrom.Size = New System.Drawing.Size(180, 22)
        Me.lbl23移動先店舗NmFrom.TabIndex = 331
        Me.lbl23移動先店舗NmFrom.Text = "test1"
        Me.lbl23移動先店舗NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl23移動先店舗NmFrom.Visible = False
        '
        'txt23移動先店舗From
        '
        Me.txt23移動先店舗From.Enabled = False
        Me.txt23移動先店舗From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt23移動先店舗From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt23移動先店舗From.Location = New System.Drawing.Point(474, 457)
        Me.txt23移動先店舗From.MaxLength = 5
        Me.txt23移動先店舗From.Name = "txt23移動先店舗From"
        Me.txt23移動先店舗From.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt23移動先店舗From.NnsDecimal = 0
        Me.txt23移動先店舗From.NnsDefault = ""
        Me.txt23移動先店舗From.NnsErrValue = False
        Me.txt23移動先店舗From.NnsExitCheck = True
        Me.txt23移動先店舗From.NnsFormat = "####0"
        Me.txt23移動先店舗From.NnsMaxByte = 5
        Me.txt23移動先店舗From.NnsMaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txt23移動先店舗From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt23移動先店舗From.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt23移動先店舗From.NnsMsg = "入力は 0-99999 です。"
        Me.txt23移動先店舗From.NnsNextFocus = True
        Me.txt23移動先店舗From.NnsOnlyChar = ""
        Me.txt23移動先店舗From.NnsSelAll = True
        Me.txt23移動先店舗From.Nnsﾏｲﾅｽ = False
        Me.txt23移動先店舗From.Size = New System.Drawing.Size(128, 22)
        Me.txt23移動先店舗From.TabIndex = 328
        Me.txt23移動先店舗From.Tag = "45"
        Me.txt23移動先店舗From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt23移動先店舗From.Visible = False
        '
        'lbl23移動先店舗
        '
        Me.lbl23移動先店舗.BackColor = System.Drawing.Color.Transparent
        Me.lbl23移動先店舗.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl23移動先店舗.Enabled = False
        Me.lbl23移動先店舗.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl23移動先店舗.Location = New System.Drawing.Point(377, 455)
        Me.lbl23移動先店舗.Name = "lbl23移動先店舗"
        Me.lbl23移動先店舗.Size = New System.Drawing.Size(120, 22)
        Me.lbl23移動先店舗.TabIndex = 281
        Me.lbl23移動先店舗.Text = "移動先店舗:"
        Me.lbl23移動先店舗.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl23移動先店舗.Visible = False
        '
        'lbl21特売NmTo
        '
        Me.lbl21特売NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl21特売NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21特売NmTo.Enabled = False
        Me.lbl21特売NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl21特売NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl21特売NmTo.Location = New System.Drawing.Point(299, 455)
        Me.lbl21特売NmTo.Name = "lbl21特売NmTo"
        Me.lbl21特売NmTo.Size = New System.Drawing.Size(180, 22)
        Me.lbl21特売NmTo.TabIndex = 387
        Me.lbl21特売NmTo.Text = "test1"
        Me.lbl21特売NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl21特売NmTo.Visible = False
        '
        'txt21特売To
        '
        Me.txt21特売To.Enabled = False
        Me.txt21特売To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt21特売To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt21特売To.Location = New System.Drawing.Point(236, 456)
        Me.txt21特売To.MaxLength = 1
        Me.txt21特売To.Name = "txt21特売To"
        Me.txt21特売To.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt21特売To.NnsDecimal = 0
        Me.txt21特売To.NnsDefault = ""
        Me.txt21特売To.NnsErrValue = False
        Me.txt21特売To.NnsExitCheck = True
        Me.txt21特売To.NnsFormat = "0"
        Me.txt21特売To.NnsMaxByte = 1
        Me.txt21特売To.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt21特売To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt21特売To.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt21特売To.NnsMsg = "入力は 0-9 です。"
        Me.txt21特売To.NnsNextFocus = True
        Me.txt21特売To.NnsOnlyChar = ""
        Me.txt21特売To.NnsSelAll = True
        Me.txt21特売To.Nnsﾏｲﾅｽ = False
        Me.txt21特売To.Size = New System.Drawing.Size(128, 22)
        Me.txt21特売To.TabIndex = 392
        Me.txt21特売To.Tag = "42"
        Me.txt21特売To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt21特売To.Visible = False
        '
        'lbl21特売から
        '
        Me.lbl21特売から.BackColor = System.Drawing.Color.Transparent
        Me.lbl21特売から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21特売から.Enabled = False
        Me.lbl21特売から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl21特売から.Location = New System.Drawing.Point(215, 456)
        Me.lbl21特売から.Name = "lbl21特売から"
        Me.lbl21特売から.Size = New System.Drawing.Size(22, 22)
        Me.lbl21特売から.TabIndex = 361
        Me.lbl21特売から.Text = "～"
        Me.lbl21特売から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl21特売から.Visible = False
        '
        'lbl21特売NmFrom
        '
        Me.lbl21特売NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl21特売NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21特売NmFrom.Enabled = False
        Me.lbl21特売NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl21特売NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl21特売NmFrom.Location = New System.Drawing.Point(168, 455)
        Me.lbl21特売NmFrom.Name = "lbl21特売NmFrom"
        Me.lbl21特売NmFrom.Size = New System.Drawing.Size(180, 22)
        Me.lbl21特売NmFrom.TabIndex = 332
        Me.lbl21特売NmFrom.Text = "test1"
        Me.lbl21特売NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl21特売NmFrom.Visible = False
        '
        'lbl19振替区分から
        '
        Me.lbl19振替区分から.BackColor = System.Drawing.Color.Transparent
        Me.lbl19振替区分から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl19振替区分から.Enabled = False
        Me.lbl19振替区分から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl19振替区分から.Location = New System.Drawing.Point(583, 571)
        Me.lbl19振替区分から.Name = "lbl19振替区分から"
        Me.lbl19振替区分から.Size = New System.Drawing.Size(22, 22)
        Me.lbl19振替区分から.TabIndex = 373
        Me.lbl19振替区分から.Text = "～"
        Me.lbl19振替区分から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl19振替区分から.Visible = False
        '
        'lbl20伝票番号から
        '
        Me.lbl20伝票番号から.BackColor = System.Drawing.Color.Transparent
        Me.lbl20伝票番号から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl20伝票番号から.Enabled = False
        Me.lbl20伝票番号から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl20伝票番号から.Location = New System.Drawing.Point(583, 542)
        Me.lbl20伝票番号から.Name = "lbl20伝票番号から"
        Me.lbl20伝票番号から.Size = New System.Drawing.Size(22, 22)
        Me.lbl20伝票番号から.TabIndex = 372
        Me.lbl20伝票番号から.Text = "～"
        Me.lbl20伝票番号から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl20伝票番号から.Visible = False
        '
        'txt21特売From
        '
        Me.txt21特売From.Enabled = False
        Me.txt21特売From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt21特売From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt21特売From.Location = New System.Drawing.Point(105, 457)
        Me.txt21特売From.MaxLength = 1
        Me.txt21特売From.Name = "txt21特売From"
        Me.txt21特売From.NnsCharMode = CType(0, NnsTextBox.NnsTextBox.CHAR_MODE)
        Me.txt21特売From.NnsDecimal = 0
        Me.txt21特売From.NnsDefault = ""
        Me.txt21特売From.NnsErrValue = False
        Me.txt21特売From.NnsExitCheck = True
        Me.txt21特売From.NnsFormat = "0"
        Me.txt21特売From.NnsMaxByte = 1
        Me.txt21特売From.NnsMaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txt21特売From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt21特売From.NnsMode = CType(1, NnsTextBox.NnsTextBox.USE_MODE)
        Me.txt21特売From.NnsMsg = "入力は 0-9 です。"
        Me.txt21特売From.NnsNextFocus = True
        Me.txt21特売From.NnsOnlyChar = ""
        Me.txt21特売From.NnsSelAll = True
        Me.txt21特売From.Nnsﾏｲﾅｽ = False
        Me.txt21特売From.Size = New System.Drawing.Size(128, 22)
        Me.txt21特売From.TabIndex = 333
        Me.txt21特売From.Tag = "41"
        Me.txt21特売From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt21特売From.Visible = False
        '
        'lbl26入荷日付
        '
        Me.lbl26入荷日付.BackColor = System.Drawing.Color.Transparent
        Me.lbl26入荷日付.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl26入荷日付.Enabled = False
        Me.lbl26入荷日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl26入荷日付.Location = New System.Drawing.Point(377, 626)
        Me.lbl26入荷日付.Name = "lbl26入荷日付"
        Me.lbl26入荷日付.Size = New System.Drawing.Size(120, 22)
        Me.lbl26入荷日付.TabIndex = 318
        Me.lbl26入荷日付.Text = "入荷日付:"
        Me.lbl26入荷日付.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl26入荷日付.Visible = False
        '
        'txt19振替区分To
        '
        Me.txt19振替区分To.Enabled = False
        Me.txt19振替区分To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    End Sub

#End Region

End Class
