Partial Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        '
        'txt16棚番号From
        '
        Me.txt16棚番号From.Tag = "31"
        Me.txt16棚番号From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt16棚番号From.Visible = False
        '
        'txt19振替区分From
        '
        Me.txt19振替区分From.Enabled = False
        Me.txt19振替区分From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt19振替区分From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt19振替区分From.Location = New System.Drawing.Point(474, 570)
        Me.txt19振替区分From.MaxLength = 2
        Me.txt19振替区分From.Name = "txt19振替区分From"
        Me.txt19振替区分From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NORMAL
        Me.txt19振替区分From.NnsDecimal = 0
        Me.txt19振替区分From.NnsDefault = ""
        Me.txt19振替区分From.NnsErrValue = False
        Me.txt19振替区分From.NnsExitCheck = True
        Me.txt19振替区分From.NnsFormat = "#0"
        Me.txt19振替区分From.NnsMaxByte = 2
        Me.txt19振替区分From.NnsMaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txt19振替区分From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt19振替区分From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt19振替区分From.NnsMsg = "入力は 0-99 です。"
        Me.txt19振替区分From.NnsNextFocus = True
        Me.txt19振替区分From.NnsOnlyChar = ""
        Me.txt19振替区分From.NnsSelAll = True
        Me.txt19振替区分From.Nnsﾏｲﾅｽ = False
        Me.txt19振替区分From.Size = New System.Drawing.Size(121, 20)
        Me.txt19振替区分From.TabIndex = 344
        Me.txt19振替区分From.Tag = "37"
        Me.txt19振替区分From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt19振替区分From.Visible = False
        '
        'lbl11担当NmFrom
        '
        Me.lbl11担当NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl11担当NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl11担当NmFrom.Enabled = False
        Me.lbl11担当NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl11担当NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl11担当NmFrom.Location = New System.Drawing.Point(168, 655)
        Me.lbl11担当NmFrom.Name = "lbl11担当NmFrom"
        Me.lbl11担当NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl11担当NmFrom.TabIndex = 343
        Me.lbl11担当NmFrom.Text = "test1"
        Me.lbl11担当NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl11担当NmFrom.Visible = False
        '
        'lbl12顧客NmFrom
        '
        Me.lbl12顧客NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl12顧客NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12顧客NmFrom.Enabled = False
        Me.lbl12顧客NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl12顧客NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl12顧客NmFrom.Location = New System.Drawing.Point(168, 626)
        Me.lbl12顧客NmFrom.Name = "lbl12顧客NmFrom"
        Me.lbl12顧客NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl12顧客NmFrom.TabIndex = 342
        Me.lbl12顧客NmFrom.Text = "test1"
        Me.lbl12顧客NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl12顧客NmFrom.Visible = False
        '
        'lbl13客層NmFrom
        '
        Me.lbl13客層NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl13客層NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl13客層NmFrom.Enabled = False
        Me.lbl13客層NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl13客層NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl13客層NmFrom.Location = New System.Drawing.Point(168, 484)
        Me.lbl13客層NmFrom.Name = "lbl13客層NmFrom"
        Me.lbl13客層NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl13客層NmFrom.TabIndex = 341
        Me.lbl13客層NmFrom.Text = "test1"
        Me.lbl13客層NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl13客層NmFrom.Visible = False
        '
        'lbl14酒級NmFrom
        '
        Me.lbl14酒級NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl14酒級NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl14酒級NmFrom.Enabled = False
        Me.lbl14酒級NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl14酒級NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl14酒級NmFrom.Location = New System.Drawing.Point(537, 514)
        Me.lbl14酒級NmFrom.Name = "lbl14酒級NmFrom"
        Me.lbl14酒級NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl14酒級NmFrom.TabIndex = 340
        Me.lbl14酒級NmFrom.Text = "test1"
        Me.lbl14酒級NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl14酒級NmFrom.Visible = False
        '
        'lbl15レジ番号NmFrom
        '
        Me.lbl15レジ番号NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl15レジ番号NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl15レジ番号NmFrom.Enabled = False
        Me.lbl15レジ番号NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl15レジ番号NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl15レジ番号NmFrom.Location = New System.Drawing.Point(537, 599)
        Me.lbl15レジ番号NmFrom.Name = "lbl15レジ番号NmFrom"
        Me.lbl15レジ番号NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl15レジ番号NmFrom.TabIndex = 339
        Me.lbl15レジ番号NmFrom.Text = "test1"
        Me.lbl15レジ番号NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl15レジ番号NmFrom.Visible = False
        '
        'lbl16棚番号NmFrom
        '
        Me.lbl16棚番号NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl16棚番号NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl16棚番号NmFrom.Enabled = False
        Me.lbl16棚番号NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl16棚番号NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl16棚番号NmFrom.Location = New System.Drawing.Point(251, 149)
        Me.lbl16棚番号NmFrom.Name = "lbl16棚番号NmFrom"
        Me.lbl16棚番号NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl16棚番号NmFrom.TabIndex = 338
        Me.lbl16棚番号NmFrom.Text = "test1"
        Me.lbl16棚番号NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl16棚番号NmFrom.Visible = False
        '
        'lbl18区分NmFrom
        '
        Me.lbl18区分NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl18区分NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl18区分NmFrom.Enabled = False
        Me.lbl18区分NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl18区分NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl18区分NmFrom.Location = New System.Drawing.Point(168, 570)
        Me.lbl18区分NmFrom.Name = "lbl18区分NmFrom"
        Me.lbl18区分NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl18区分NmFrom.TabIndex = 336
        Me.lbl18区分NmFrom.Text = "test1"
        Me.lbl18区分NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl18区分NmFrom.Visible = False
        '
        'lbl22委託NmFrom
        '
        Me.lbl22委託NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl22委託NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl22委託NmFrom.Enabled = False
        Me.lbl22委託NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl22委託NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl22委託NmFrom.Location = New System.Drawing.Point(537, 655)
        Me.lbl22委託NmFrom.Name = "lbl22委託NmFrom"
        Me.lbl22委託NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl22委託NmFrom.TabIndex = 330
        Me.lbl22委託NmFrom.Text = "test1"
        Me.lbl22委託NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl22委託NmFrom.Visible = False
        '
        'txt22委託From
        '
        Me.txt22委託From.Enabled = False
        Me.txt22委託From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt22委託From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt22委託From.Location = New System.Drawing.Point(473, 655)
        Me.txt22委託From.MaxLength = 1
        Me.txt22委託From.Name = "txt22委託From"
        Me.txt22委託From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NORMAL
        Me.txt22委託From.NnsDecimal = 0
        Me.txt22委託From.NnsDefault = ""
        Me.txt22委託From.NnsErrValue = False
        Me.txt22委託From.NnsExitCheck = True
        Me.txt22委託From.NnsFormat = "0"
        Me.txt22委託From.NnsMaxByte = 1
        Me.txt22委託From.NnsMaxValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txt22委託From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt22委託From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt22委託From.NnsMsg = "入力は 0,1 です。"
        Me.txt22委託From.NnsNextFocus = True
        Me.txt22委託From.NnsOnlyChar = "0,1"
        Me.txt22委託From.NnsSelAll = True
        Me.txt22委託From.Nnsﾏｲﾅｽ = False
        Me.txt22委託From.Size = New System.Drawing.Size(121, 20)
        Me.txt22委託From.TabIndex = 329
        Me.txt22委託From.Tag = "43"
        Me.txt22委託From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt22委託From.Visible = False
        '
        'lbl11担当
        '
        Me.lbl11担当.BackColor = System.Drawing.Color.Transparent
        Me.lbl11担当.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl11担当.Enabled = False
        Me.lbl11担当.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl11担当.Location = New System.Drawing.Point(3, 655)
        Me.lbl11担当.Name = "lbl11担当"
        Me.lbl11担当.Size = New System.Drawing.Size(120, 20)
        Me.lbl11担当.TabIndex = 317
        Me.lbl11担当.Text = "担当:"
        Me.lbl11担当.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl11担当.Visible = False
        '
        'lbl12顧客
        '
        Me.lbl12顧客.BackColor = System.Drawing.Color.Transparent
        Me.lbl12顧客.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl12顧客.Enabled = False
        Me.lbl12顧客.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl12顧客.Location = New System.Drawing.Point(3, 626)
        Me.lbl12顧客.Name = "lbl12顧客"
        Me.lbl12顧客.Size = New System.Drawing.Size(120, 20)
        Me.lbl12顧客.TabIndex = 316
        Me.lbl12顧客.Text = "顧客:"
        Me.lbl12顧客.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl12顧客.Visible = False
        '
        'lbl28ダミー1NmTo
        '
        Me.lbl28ダミー1NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl28ダミー1NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl28ダミー1NmTo.Enabled = False
        Me.lbl28ダミー1NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl28ダミー1NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl28ダミー1NmTo.Location = New System.Drawing.Point(526, 377)
        Me.lbl28ダミー1NmTo.Name = "lbl28ダミー1NmTo"
        Me.lbl28ダミー1NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl28ダミー1NmTo.TabIndex = 313
        Me.lbl28ダミー1NmTo.Text = "test1"
        Me.lbl28ダミー1NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl28ダミー1NmTo.Visible = False
        '
        'lbl27発注日付から
        '
        Me.lbl27発注日付から.BackColor = System.Drawing.Color.Transparent
        Me.lbl27発注日付から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl27発注日付から.Enabled = False
        Me.lbl27発注日付から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl27発注日付から.Location = New System.Drawing.Point(215, 542)
        Me.lbl27発注日付から.Name = "lbl27発注日付から"
        Me.lbl27発注日付から.Size = New System.Drawing.Size(20, 20)
        Me.lbl27発注日付から.TabIndex = 222
        Me.lbl27発注日付から.Text = "～"
        Me.lbl27発注日付から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl27発注日付から.Visible = False
        '
        'lbl29ダミー2NmTo
        '
        Me.lbl29ダミー2NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl29ダミー2NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl29ダミー2NmTo.Enabled = False
        Me.lbl29ダミー2NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl29ダミー2NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl29ダミー2NmTo.Location = New System.Drawing.Point(526, 401)
        Me.lbl29ダミー2NmTo.Name = "lbl29ダミー2NmTo"
        Me.lbl29ダミー2NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl29ダミー2NmTo.TabIndex = 312
        Me.lbl29ダミー2NmTo.Text = "test1"
        Me.lbl29ダミー2NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl29ダミー2NmTo.Visible = False
        '
        'lbl30ダミー3NmTo
        '
        Me.lbl30ダミー3NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl30ダミー3NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl30ダミー3NmTo.Enabled = False
        Me.lbl30ダミー3NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl30ダミー3NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl30ダミー3NmTo.Location = New System.Drawing.Point(526, 427)
        Me.lbl30ダミー3NmTo.Name = "lbl30ダミー3NmTo"
        Me.lbl30ダミー3NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl30ダミー3NmTo.TabIndex = 311
        Me.lbl30ダミー3NmTo.Text = "test1"
        Me.lbl30ダミー3NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl30ダミー3NmTo.Visible = False
        '
        'lbl13客層
        '
        Me.lbl13客層.BackColor = System.Drawing.Color.Transparent
        Me.lbl13客層.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl13客層.Enabled = False
        Me.lbl13客層.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl13客層.Location = New System.Drawing.Point(3, 484)
        Me.lbl13客層.Name = "lbl13客層"
        Me.lbl13客層.Size = New System.Drawing.Size(120, 20)
        Me.lbl13客層.TabIndex = 310
        Me.lbl13客層.Text = "客層:"
        Me.lbl13客層.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl13客層.Visible = False
        '
        'txt28ダミー1To
        '
        Me.txt28ダミー1To.Enabled = False
        Me.txt28ダミー1To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt28ダミー1To.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt28ダミー1To.Location = New System.Drawing.Point(417, 377)
        Me.txt28ダミー1To.MaxLength = 40
        Me.txt28ダミー1To.Name = "txt28ダミー1To"
        Me.txt28ダミー1To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NORMAL
        Me.txt28ダミー1To.NnsDecimal = 0
        Me.txt28ダミー1To.NnsDefault = ""
        Me.txt28ダミー1To.NnsErrValue = False
        Me.txt28ダミー1To.NnsExitCheck = False
        Me.txt28ダミー1To.NnsFormat = ""
        Me.txt28ダミー1To.NnsMaxByte = 40
        Me.txt28ダミー1To.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt28ダミー1To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt28ダミー1To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.ZENKAKU_WITH_HIRAKANA
        Me.txt28ダミー1To.NnsMsg = "入力は 日付 です。"
        Me.txt28ダミー1To.NnsNextFocus = True
        Me.txt28ダミー1To.NnsOnlyChar = ""
        Me.txt28ダミー1To.NnsSelAll = True
        Me.txt28ダミー1To.Nnsﾏｲﾅｽ = False
        Me.txt28ダミー1To.Size = New System.Drawing.Size(121, 20)
        Me.txt28ダミー1To.TabIndex = 307
        Me.txt28ダミー1To.Tag = "56"
        Me.txt28ダミー1To.Visible = False
        '
        'txt29ダミー2To
        '
        Me.txt29ダミー2To.Enabled = False
        Me.txt29ダミー2To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt29ダミー2To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt29ダミー2To.Location = New System.Drawing.Point(417, 400)
        Me.txt29ダミー2To.MaxLength = 5
        Me.txt29ダミー2To.Name = "txt29ダミー2To"
        Me.txt29ダミー2To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NORMAL
        Me.txt29ダミー2To.NnsDecimal = 0
        Me.txt29ダミー2To.NnsDefault = ""
        Me.txt29ダミー2To.NnsErrValue = False
        Me.txt29ダミー2To.NnsExitCheck = True
        Me.txt29ダミー2To.NnsFormat = "############0"
        Me.txt29ダミー2To.NnsMaxByte = 13
        Me.txt29ダミー2To.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt29ダミー2To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt29ダミー2To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt29ダミー2To.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt29ダミー2To.NnsNextFocus = True
        Me.txt29ダミー2To.NnsOnlyChar = ""
        Me.txt29ダミー2To.NnsSelAll = True
        Me.txt29ダミー2To.Nnsﾏｲﾅｽ = False
        Me.txt29ダミー2To.Size = New System.Drawing.Size(121, 20)
        Me.txt29ダミー2To.TabIndex = 306
        Me.txt29ダミー2To.Tag = "58"
        Me.txt29ダミー2To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt29ダミー2To.Visible = False
        '
        'txt30ダミー3To
        '
        Me.txt30ダミー3To.Enabled = False
        Me.txt30ダミー3To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt30ダミー3To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt30ダミー3To.Location = New System.Drawing.Point(417, 428)
        Me.txt30ダミー3To.MaxLength = 5
        Me.txt30ダミー3To.Name = "txt30ダミー3To"
        Me.txt30ダミー3To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NORMAL
        Me.txt30ダミー3To.NnsDecimal = 0
        Me.txt30ダミー3To.NnsDefault = ""
        Me.txt30ダミー3To.NnsErrValue = False
        Me.txt30ダミー3To.NnsExitCheck = True
        Me.txt30ダミー3To.NnsFormat = "############0"
        Me.txt30ダミー3To.NnsMaxByte = 13
        Me.txt30ダミー3To.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt30ダミー3To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt30ダミー3To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt30ダミー3To.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt30ダミー3To.NnsNextFocus = True
        Me.txt30ダミー3To.NnsOnlyChar = ""
        Me.txt30ダミー3To.NnsSelAll = True
        Me.txt30ダミー3To.Nnsﾏｲﾅｽ = False
        Me.txt30ダミー3To.Size = New System.Drawing.Size(121, 20)
        Me.txt30ダミー3To.TabIndex = 305
        Me.txt30ダミー3To.Tag = "60"
        Me.txt30ダミー3To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt30ダミー3To.Visible = False
        '
        'lbl30ダミー3NmFrom
        '
        Me.lbl30ダミー3NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl30ダミー3NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl30ダミー3NmFrom.Enabled = False
        Me.lbl30ダミー3NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl30ダミー3NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl30ダミー3NmFrom.Location = New System.Drawing.Point(236, 427)
        Me.lbl30ダミー3NmFrom.Name = "lbl30ダミー3NmFrom"
        Me.lbl30ダミー3NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl30ダミー3NmFrom.TabIndex = 304
        Me.lbl30ダミー3NmFrom.Text = "test1"
        Me.lbl30ダミー3NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl30ダミー3NmFrom.Visible = False
        '
        'lbl26入荷日付NmFrom
        '
        Me.lbl26入荷日付NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl26入荷日付NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl26入荷日付NmFrom.Enabled = False
        Me.lbl26入荷日付NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl26入荷日付NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl26入荷日付NmFrom.Location = New System.Drawing.Point(537, 626)
        Me.lbl26入荷日付NmFrom.Name = "lbl26入荷日付NmFrom"
        Me.lbl26入荷日付NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl26入荷日付NmFrom.TabIndex = 295
        Me.lbl26入荷日付NmFrom.Text = "test1"
        Me.lbl26入荷日付NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl26入荷日付NmFrom.Visible = False
        '
        'lbl16棚番号
        '
        Me.lbl16棚番号.BackColor = System.Drawing.Color.Transparent
        Me.lbl16棚番号.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl16棚番号.Enabled = False
        Me.lbl16棚番号.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl16棚番号.Location = New System.Drawing.Point(8, 148)
        Me.lbl16棚番号.Name = "lbl16棚番号"
        Me.lbl16棚番号.Size = New System.Drawing.Size(120, 20)
        Me.lbl16棚番号.TabIndex = 294
        Me.lbl16棚番号.Text = "棚番号:"
        Me.lbl16棚番号.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl16棚番号.Visible = False
        '
        'lbl21特売
        '
        Me.lbl21特売.BackColor = System.Drawing.Color.Transparent
        Me.lbl21特売.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21特売.Enabled = False
        Me.lbl21特売.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl21特売.Location = New System.Drawing.Point(3, 455)
        Me.lbl21特売.Name = "lbl21特売"
        Me.lbl21特売.Size = New System.Drawing.Size(120, 20)
        Me.lbl21特売.TabIndex = 288
        Me.lbl21特売.Text = "特売:"
        Me.lbl21特売.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl21特売.Visible = False
        '
        'txt28ダミー1From
        '
        Me.txt28ダミー1From.Enabled = False
        Me.txt28ダミー1From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt28ダミー1From.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txt28ダミー1From.Location = New System.Drawing.Point(129, 376)
        Me.txt28ダミー1From.MaxLength = 40
        Me.txt28ダミー1From.Name = "txt28ダミー1From"
        Me.txt28ダミー1From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NORMAL
        Me.txt28ダミー1From.NnsDecimal = 0
        Me.txt28ダミー1From.NnsDefault = ""
        Me.txt28ダミー1From.NnsErrValue = False
        Me.txt28ダミー1From.NnsExitCheck = False
        Me.txt28ダミー1From.NnsFormat = "0000/00/00"
        Me.txt28ダミー1From.NnsMaxByte = 40
        Me.txt28ダミー1From.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt28ダミー1From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt28ダミー1From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.ZENKAKU_WITH_HIRAKANA
        Me.txt28ダミー1From.NnsMsg = "入力は 日付 です。"
        Me.txt28ダミー1From.NnsNextFocus = True
        Me.txt28ダミー1From.NnsOnlyChar = ""
        Me.txt28ダミー1From.NnsSelAll = True
        Me.txt28ダミー1From.Nnsﾏｲﾅｽ = False
        Me.txt28ダミー1From.Size = New System.Drawing.Size(121, 20)
        Me.txt28ダミー1From.TabIndex = 286
        Me.txt28ダミー1From.Tag = "55"
        Me.txt28ダミー1From.Visible = False
        '
        'lbl28ダミー1NmFrom
        '
        Me.lbl28ダミー1NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl28ダミー1NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl28ダミー1NmFrom.Enabled = False
        Me.lbl28ダミー1NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl28ダミー1NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl28ダミー1NmFrom.Location = New System.Drawing.Point(236, 377)
        Me.lbl28ダミー1NmFrom.Name = "lbl28ダミー1NmFrom"
        Me.lbl28ダミー1NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl28ダミー1NmFrom.TabIndex = 285
        Me.lbl28ダミー1NmFrom.Text = "test1"
        Me.lbl28ダミー1NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl28ダミー1NmFrom.Visible = False
        '
        'lbl22委託
        '
        Me.lbl22委託.BackColor = System.Drawing.Color.Transparent
        Me.lbl22委託.Enabled = False
        Me.lbl22委託.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl22委託.Location = New System.Drawing.Point(3, 456)
        Me.lbl22委託.Name = "lbl22委託"
        Me.lbl22委託.Size = New System.Drawing.Size(100, 22)
        Me.lbl22委託.TabIndex = 282
        Me.lbl22委託.Text = "委託:"
        Me.lbl22委託.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl22委託.Visible = False
        '
        'lbl24年月
        '
        Me.lbl24年月.BackColor = System.Drawing.Color.Transparent
        Me.lbl24年月.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl24年月.Enabled = False
        Me.lbl24年月.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl24年月.Location = New System.Drawing.Point(3, 599)
        Me.lbl24年月.Name = "lbl24年月"
        Me.lbl24年月.Size = New System.Drawing.Size(120, 20)
        Me.lbl24年月.TabIndex = 280
        Me.lbl24年月.Text = "年月:"
        Me.lbl24年月.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl24年月.Visible = False
        '
        'lbl25伝票日付
        '
        Me.lbl25伝票日付.BackColor = System.Drawing.Color.Transparent
        Me.lbl25伝票日付.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl25伝票日付.Enabled = False
        Me.lbl25伝票日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl25伝票日付.Location = New System.Drawing.Point(3, 513)
        Me.lbl25伝票日付.Name = "lbl25伝票日付"
        Me.lbl25伝票日付.Size = New System.Drawing.Size(120, 20)
        Me.lbl25伝票日付.TabIndex = 279
        Me.lbl25伝票日付.Text = "伝票日付:"
        Me.lbl25伝票日付.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl25伝票日付.Visible = False
        '
        'lbl27発注日付
        '
        Me.lbl27発注日付.BackColor = System.Drawing.Color.Transparent
        Me.lbl27発注日付.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl27発注日付.Enabled = False
        Me.lbl27発注日付.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl27発注日付.Location = New System.Drawing.Point(3, 542)
        Me.lbl27発注日付.Name = "lbl27発注日付"
        Me.lbl27発注日付.Size = New System.Drawing.Size(120, 20)
        Me.lbl27発注日付.TabIndex = 278
        Me.lbl27発注日付.Text = "発注日付:"
        Me.lbl27発注日付.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl27発注日付.Visible = False
        '
        'lbl29ダミー2NmFrom
        '
        Me.lbl29ダミー2NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl29ダミー2NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl29ダミー2NmFrom.Enabled = False
        Me.lbl29ダミー2NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl29ダミー2NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl29ダミー2NmFrom.Location = New System.Drawing.Point(236, 401)
        Me.lbl29ダミー2NmFrom.Name = "lbl29ダミー2NmFrom"
        Me.lbl29ダミー2NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl29ダミー2NmFrom.TabIndex = 277
        Me.lbl29ダミー2NmFrom.Text = "test1"
        Me.lbl29ダミー2NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl29ダミー2NmFrom.Visible = False
        '
        'txt29ダミー2From
        '
        Me.txt29ダミー2From.Enabled = False
        Me.txt29ダミー2From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt29ダミー2From.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt29ダミー2From.Location = New System.Drawing.Point(129, 401)
        Me.txt29ダミー2From.MaxLength = 40
        Me.txt29ダミー2From.Name = "txt29ダミー2From"
        Me.txt29ダミー2From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NORMAL
        Me.txt29ダミー2From.NnsDecimal = 0
        Me.txt29ダミー2From.NnsDefault = ""
        Me.txt29ダミー2From.NnsErrValue = False
        Me.txt29ダミー2From.NnsExitCheck = True
        Me.txt29ダミー2From.NnsFormat = "0000/00/00"
        Me.txt29ダミー2From.NnsMaxByte = 40
        Me.txt29ダミー2From.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt29ダミー2From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt29ダミー2From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NORMAL
        Me.txt29ダミー2From.NnsMsg = ""
        Me.txt29ダミー2From.NnsNextFocus = True
        Me.txt29ダミー2From.NnsOnlyChar = ""
        Me.txt29ダミー2From.NnsSelAll = True
        Me.txt29ダミー2From.Nnsﾏｲﾅｽ = False
        Me.txt29ダミー2From.Size = New System.Drawing.Size(121, 20)
        Me.txt29ダミー2From.TabIndex = 276
        Me.txt29ダミー2From.Tag = "57"
        Me.txt29ダミー2From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt29ダミー2From.Visible = False
        '
        'txt30ダミー3From
        '
        Me.txt30ダミー3From.Enabled = False
        Me.txt30ダミー3From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt30ダミー3From.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txt30ダミー3From.Location = New System.Drawing.Point(129, 429)
        Me.txt30ダミー3From.MaxLength = 40
        Me.txt30ダミー3From.Name = "txt30ダミー3From"
        Me.txt30ダミー3From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NORMAL
        Me.txt30ダミー3From.NnsDecimal = 0
        Me.txt30ダミー3From.NnsDefault = ""
        Me.txt30ダミー3From.NnsErrValue = False
        Me.txt30ダミー3From.NnsExitCheck = True
        Me.txt30ダミー3From.NnsFormat = "0000/00/00"
        Me.txt30ダミー3From.NnsMaxByte = 40
        Me.txt30ダミー3From.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt30ダミー3From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt30ダミー3From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NORMAL
        Me.txt30ダミー3From.NnsMsg = ""
        Me.txt30ダミー3From.NnsNextFocus = True
        Me.txt30ダミー3From.NnsOnlyChar = ""
        Me.txt30ダミー3From.NnsSelAll = True
        Me.txt30ダミー3From.Nnsﾏｲﾅｽ = False
        Me.txt30ダミー3From.Size = New System.Drawing.Size(121, 20)
        Me.txt30ダミー3From.TabIndex = 275
        Me.txt30ダミー3From.Tag = "59"
        Me.txt30ダミー3From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt30ダミー3From.Visible = False
        '
        'lbl30ダミー3
        '
        Me.lbl30ダミー3.BackColor = System.Drawing.Color.Transparent
        Me.lbl30ダミー3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl30ダミー3.Enabled = False
        Me.lbl30ダミー3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl30ダミー3.Location = New System.Drawing.Point(8, 428)
        Me.lbl30ダミー3.Name = "lbl30ダミー3"
        Me.lbl30ダミー3.Size = New System.Drawing.Size(120, 20)
        Me.lbl30ダミー3.TabIndex = 274
        Me.lbl30ダミー3.Text = "ダミー2:"
        Me.lbl30ダミー3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl30ダミー3.Visible = False
        '
        'lbl07仕入NmTo
        '
        Me.lbl07仕入NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl07仕入NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl07仕入NmTo.Enabled = False
        Me.lbl07仕入NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl07仕入NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl07仕入NmTo.Location = New System.Drawing.Point(577, 288)
        Me.lbl07仕入NmTo.Name = "lbl07仕入NmTo"
        Me.lbl07仕入NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl07仕入NmTo.TabIndex = 273
        Me.lbl07仕入NmTo.Text = "test1"
        Me.lbl07仕入NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl07仕入NmTo.Visible = False
        '
        'lbl07仕入NmFrom
        '
        Me.lbl07仕入NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl07仕入NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl07仕入NmFrom.Enabled = False
        Me.lbl07仕入NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl07仕入NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl07仕入NmFrom.Location = New System.Drawing.Point(251, 288)
        Me.lbl07仕入NmFrom.Name = "lbl07仕入NmFrom"
        Me.lbl07仕入NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl07仕入NmFrom.TabIndex = 272
        Me.lbl07仕入NmFrom.Text = "test1"
        Me.lbl07仕入NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl07仕入NmFrom.Visible = False
        '
        'lbl07仕入から
        '
        Me.lbl07仕入から.BackColor = System.Drawing.Color.Transparent
        Me.lbl07仕入から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl07仕入から.Enabled = False
        Me.lbl07仕入から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl07仕入から.Location = New System.Drawing.Point(433, 287)
        Me.lbl07仕入から.Name = "lbl07仕入から"
        Me.lbl07仕入から.Size = New System.Drawing.Size(20, 20)
        Me.lbl07仕入から.TabIndex = 270
        Me.lbl07仕入から.Text = "～"
        Me.lbl07仕入から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl07仕入から.Visible = False
        '
        'txt07仕入To
        '
        Me.txt07仕入To.Enabled = False
        Me.txt07仕入To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt07仕入To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt07仕入To.Location = New System.Drawing.Point(455, 287)
        Me.txt07仕入To.MaxLength = 6
        Me.txt07仕入To.Name = "txt07仕入To"
        Me.txt07仕入To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NORMAL
        Me.txt07仕入To.NnsDecimal = 0
        Me.txt07仕入To.NnsDefault = ""
        Me.txt07仕入To.NnsErrValue = False
        Me.txt07仕入To.NnsExitCheck = True
        Me.txt07仕入To.NnsFormat = "#####0"
        Me.txt07仕入To.NnsMaxByte = 6
        Me.txt07仕入To.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt07仕入To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt07仕入To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt07仕入To.NnsMsg = "入力は 0-999999 です。"
        Me.txt07仕入To.NnsNextFocus = True
        Me.txt07仕入To.NnsOnlyChar = ""
        Me.txt07仕入To.NnsSelAll = True
        Me.txt07仕入To.Nnsﾏｲﾅｽ = False
        Me.txt07仕入To.Size = New System.Drawing.Size(100, 20)
        Me.txt07仕入To.TabIndex = 269
        Me.txt07仕入To.Tag = "14"
        Me.txt07仕入To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt07仕入To.Visible = False
        '
        'txt07仕入From
        '
        Me.txt07仕入From.Enabled = False
        Me.txt07仕入From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt07仕入From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt07仕入From.Location = New System.Drawing.Point(129, 289)
        Me.txt07仕入From.MaxLength = 6
        Me.txt07仕入From.Name = "txt07仕入From"
        Me.txt07仕入From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NORMAL
        Me.txt07仕入From.NnsDecimal = 0
        Me.txt07仕入From.NnsDefault = ""
        Me.txt07仕入From.NnsErrValue = False
        Me.txt07仕入From.NnsExitCheck = True
        Me.txt07仕入From.NnsFormat = "#####0"
        Me.txt07仕入From.NnsMaxByte = 6
        Me.txt07仕入From.NnsMaxValue = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.txt07仕入From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt07仕入From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.NUMBER
        Me.txt07仕入From.NnsMsg = "入力は 0-999999 です。"
        Me.txt07仕入From.NnsNextFocus = True
        Me.txt07仕入From.NnsOnlyChar = ""
        Me.txt07仕入From.NnsSelAll = True
        Me.txt07仕入From.Nnsﾏｲﾅｽ = False
        Me.txt07仕入From.Size = New System.Drawing.Size(100, 20)
        Me.txt07仕入From.TabIndex = 268
        Me.txt07仕入From.Tag = "13"
        Me.txt07仕入From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt07仕入From.Visible = False
        '
        'lbl07仕入
        '
        Me.lbl07仕入.BackColor = System.Drawing.Color.Transparent
        Me.lbl07仕入.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl07仕入.Enabled = False
        Me.lbl07仕入.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl07仕入.Location = New System.Drawing.Point(8, 290)
        Me.lbl07仕入.Name = "lbl07仕入"
        Me.lbl07仕入.Size = New System.Drawing.Size(120, 20)
        Me.lbl07仕入.TabIndex = 267
        Me.lbl07仕入.Text = "仕入:"
        Me.lbl07仕入.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl07仕入.Visible = False
        '
        'lbl10商品NmTo
        '
        Me.lbl10商品NmTo.BackColor = System.Drawing.Color.Transparent
        Me.lbl10商品NmTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl10商品NmTo.Enabled = False
        Me.lbl10商品NmTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl10商品NmTo.ForeColor = System.Drawing.Color.Blue
        Me.lbl10商品NmTo.Location = New System.Drawing.Point(577, 262)
        Me.lbl10商品NmTo.Name = "lbl10商品NmTo"
        Me.lbl10商品NmTo.Size = New System.Drawing.Size(180, 20)
        Me.lbl10商品NmTo.TabIndex = 255
        Me.lbl10商品NmTo.Text = "test1"
        Me.lbl10商品NmTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl10商品NmTo.Visible = False
        '
        'lbl10商品NmFrom
        '
        Me.lbl10商品NmFrom.BackColor = System.Drawing.Color.Transparent
        Me.lbl10商品NmFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl10商品NmFrom.Enabled = False
        Me.lbl10商品NmFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl10商品NmFrom.ForeColor = System.Drawing.Color.Blue
        Me.lbl10商品NmFrom.Location = New System.Drawing.Point(251, 262)
        Me.lbl10商品NmFrom.Name = "lbl10商品NmFrom"
        Me.lbl10商品NmFrom.Size = New System.Drawing.Size(180, 20)
        Me.lbl10商品NmFrom.TabIndex = 254
        Me.lbl10商品NmFrom.Text = "test1"
        Me.lbl10商品NmFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl10商品NmFrom.Visible = False
        '
        'lbl10商品から
        '
        Me.lbl10商品から.BackColor = System.Drawing.Color.Transparent
        Me.lbl10商品から.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl10商品から.Enabled = False
        Me.lbl10商品から.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl10商品から.Location = New System.Drawing.Point(433, 262)
        Me.lbl10商品から.Name = "lbl10商品から"
        Me.lbl10商品から.Size = New System.Drawing.Size(20, 20)
        Me.lbl10商品から.TabIndex = 253
        Me.lbl10商品から.Text = "～"
        Me.lbl10商品から.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl10商品から.Visible = False
        '
        'txt10商品To
        '
        Me.txt10商品To.Enabled = False
        Me.txt10商品To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt10商品To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt10商品To.Location = New System.Drawing.Point(455, 262)
        Me.txt10商品To.MaxLength = 60
        Me.txt10商品To.Name = "txt10商品To"
        Me.txt10商品To.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NORMAL
        Me.txt10商品To.NnsDecimal = 0
        Me.txt10商品To.NnsDefault = ""
        Me.txt10商品To.NnsErrValue = False
        Me.txt10商品To.NnsExitCheck = True
        Me.txt10商品To.NnsFormat = "############0"
        Me.txt10商品To.NnsMaxByte = 60
        Me.txt10商品To.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt10商品To.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt10商品To.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.ZENKAKU_WITH_HIRAKANA
        Me.txt10商品To.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt10商品To.NnsNextFocus = True
        Me.txt10商品To.NnsOnlyChar = ""
        Me.txt10商品To.NnsSelAll = True
        Me.txt10商品To.Nnsﾏｲﾅｽ = False
        Me.txt10商品To.Size = New System.Drawing.Size(121, 20)
        Me.txt10商品To.TabIndex = 252
        Me.txt10商品To.Tag = "20"
        Me.txt10商品To.Visible = False
        '
        'txt10商品From
        '
        Me.txt10商品From.Enabled = False
        Me.txt10商品From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt10商品From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt10商品From.Location = New System.Drawing.Point(129, 262)
        Me.txt10商品From.MaxLength = 60
        Me.txt10商品From.Name = "txt10商品From"
        Me.txt10商品From.NnsCharMode = NnsTextBox.NnsTextBox.CHAR_MODE.NORMAL
        Me.txt10商品From.NnsDecimal = 0
        Me.txt10商品From.NnsDefault = ""
        Me.txt10商品From.NnsErrValue = False
        Me.txt10商品From.NnsExitCheck = True
        Me.txt10商品From.NnsFormat = ""
        Me.txt10商品From.NnsMaxByte = 60
        Me.txt10商品From.NnsMaxValue = New Decimal(New Integer() {1316134911, 2328, 0, 0})
        Me.txt10商品From.NnsMinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txt10商品From.NnsMode = NnsTextBox.NnsTextBox.USE_MODE.ZENKAKU_WITH_HIRAKANA
        Me.txt10商品From.NnsMsg = "入力は 0-9999999999999 です。"
        Me.txt10商品From.NnsNextFocus = True
        Me.txt10商品From.NnsOnlyChar = ""
        Me.txt10商品From.NnsSelAll = True

    End Sub

End Class
