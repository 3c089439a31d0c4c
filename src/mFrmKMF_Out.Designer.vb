Partial Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblMemo1 = New System.Windows.Forms.Label()
        Me.lblTITLE = New System.Windows.Forms.Label()
        Me.CntFP = New cntFkeyPanel86.cntFkeyPanel86()
        Me.dgvBody = New System.Windows.Forms.DataGridView()
        Me.pnlHead = New System.Windows.Forms.Panel()
        Me.gbxMain1 = New System.Windows.Forms.GroupBox()
        Me.gbxMain2 = New System.Windows.Forms.GroupBox()
        Me.rbn4_2 = New System.Windows.Forms.RadioButton()
        Me.rbn3_2 = New System.Windows.Forms.RadioButton()
        Me.rbn2_2 = New System.Windows.Forms.RadioButton()
        Me.rbn1_2 = New System.Windows.Forms.RadioButton()
        Me.lbl07仕入Note = New System.Windows.Forms.Label()
        Me.rbn4_1 = New System.Windows.Forms.RadioButton()
        Me.rbn3_1 = New System.Windows.Forms.RadioButton()
        Me.rbn2_1 = New System.Windows.Forms.RadioButton()
        Me.rbn1_1 = New System.Windows.Forms.RadioButton()
        Me.cbo07仕入_T = New System.Windows.Forms.ComboBox()
        Me.cbo07仕入_F = New System.Windows.Forms.ComboBox()
        Me.txt05分類To = New NnsTextBox.NnsTextBox()
        Me.txt05分類From = New NnsTextBox.NnsTextBox()
        Me.txt04大分類To = New NnsTextBox.NnsTextBox()
        Me.txt04大分類From = New NnsTextBox.NnsTextBox()
        Me.txt09クラスTo = New NnsTextBox.NnsTextBox()
        Me.txt09クラスFrom = New NnsTextBox.NnsTextBox()
        Me.txt08メーカーTo = New NnsTextBox.NnsTextBox()
        Me.txt08メーカーFrom = New NnsTextBox.NnsTextBox()
        Me.txt06部門To = New NnsTextBox.NnsTextBox()
        Me.txt06部門From = New NnsTextBox.NnsTextBox()
        Me.txt03店舗To = New NnsTextBox.NnsTextBox()
        Me.txt03店舗From = New NnsTextBox.NnsTextBox()
        Me.cbo05分類_T = New System.Windows.Forms.ComboBox()
        Me.cbo05分類_F = New System.Windows.Forms.ComboBox()
        Me.cbo04大分類_T = New System.Windows.Forms.ComboBox()
        Me.cbo04大分類_F = New System.Windows.Forms.ComboBox()
        Me.cbo09クラス_T = New System.Windows.Forms.ComboBox()
        Me.cbo09クラス_F = New System.Windows.Forms.ComboBox()
        Me.cbo08メーカー_T = New System.Windows.Forms.ComboBox()
        Me.cbo08メーカー_F = New System.Windows.Forms.ComboBox()
        Me.cbo06部門_T = New System.Windows.Forms.ComboBox()
        Me.cbo06部門_F = New System.Windows.Forms.ComboBox()
        Me.cbo03店舗_T = New System.Windows.Forms.ComboBox()
        Me.cbo03店舗_F = New System.Windows.Forms.ComboBox()
        Me.txt02時間To = New NnsTextBox.NnsTextBox()
        Me.txt02時間From = New NnsTextBox.NnsTextBox()
        Me.txt01日付To = New NnsTextBox.NnsTextBox()
        Me.txt01日付From = New NnsTextBox.NnsTextBox()
        Me.lbl11担当NmTo = New System.Windows.Forms.Label()
        Me.lbl26入荷日付NmTo = New System.Windows.Forms.Label()
        Me.txt26入荷日付To = New NnsTextBox.NnsTextBox()
        Me.lbl19振替区分 = New System.Windows.Forms.Label()
        Me.lbl17端末番号 = New System.Windows.Forms.Label()
        Me.lbl23移動先店舗NmTo = New System.Windows.Forms.Label()
        Me.txt23移動先店舗To = New NnsTextBox.NnsTextBox()
        Me.lbl23移動先店舗から = New System.Windows.Forms.Label()
        Me.lbl23移動先店舗NmFrom = New System.Windows.Forms.Label()
        Me.txt23移動先店舗From = New NnsTextBox.NnsTextBox()
        Me.lbl23移動先店舗 = New System.Windows.Forms.Label()
        Me.lbl21特売NmTo = New System.Windows.Forms.Label()
        Me.txt21特売To = New NnsTextBox.NnsTextBox()
        Me.lbl21特売から = New System.Windows.Forms.Label()
        Me.lbl21特売NmFrom = New System.Windows.Forms.Label()
        Me.lbl19振替区分から = New System.Windows.Forms.Label()
        Me.lbl20伝票番号から = New System.Windows.Forms.Label()
        Me.txt21特売From = New NnsTextBox.NnsTextBox()
        Me.lbl26入荷日付 = New System.Windows.Forms.Label()
        Me.txt19振替区分To = New NnsTextBox.NnsTextBox()
        Me.lbl12顧客NmTo = New System.Windows.Forms.Label()
        Me.lbl13客層NmTo = New System.Windows.Forms.Label()
        Me.lbl14酒級NmTo = New System.Windows.Forms.Label()
        Me.lbl15レジ番号NmTo = New System.Windows.Forms.Label()
        Me.lbl16棚番号NmTo = New System.Windows.Forms.Label()
        Me.lbl15レジ番号 = New System.Windows.Forms.Label()
        Me.lbl17端末番号NmTo = New System.Windows.Forms.Label()
        Me.lbl19振替区分NmFrom = New System.Windows.Forms.Label()
        Me.lbl18区分NmTo = New System.Windows.Forms.Label()
        Me.lbl19振替区分NmTo = New System.Windows.Forms.Label()
        Me.txt11担当To = New NnsTextBox.NnsTextBox()
        Me.txt12顧客To = New NnsTextBox.NnsTextBox()
        Me.txt13客層To = New NnsTextBox.NnsTextBox()
        Me.txt14酒級To = New NnsTextBox.NnsTextBox()
        Me.txt16棚番号To = New NnsTextBox.NnsTextBox()
        Me.lbl14酒級 = New System.Windows.Forms.Label()
        Me.txt17端末番号To = New NnsTextBox.NnsTextBox()
        Me.txt15レジ番号To = New NnsTextBox.NnsTextBox()
        Me.txt18区分To = New NnsTextBox.NnsTextBox()
        Me.lbl18区分 = New System.Windows.Forms.Label()
        Me.lbl22委託NmTo = New System.Windows.Forms.Label()
        Me.txt22委託To = New NnsTextBox.NnsTextBox()
        Me.lbl24年月NmTo = New System.Windows.Forms.Label()
        Me.txt24年月To = New NnsTextBox.NnsTextBox()
        Me.lbl20伝票番号 = New System.Windows.Forms.Label()
        Me.lbl25伝票日付NmTo = New System.Windows.Forms.Label()
        Me.txt25伝票日付To = New NnsTextBox.NnsTextBox()
        Me.lbl11担当から = New System.Windows.Forms.Label()
        Me.lbl12顧客から = New System.Windows.Forms.Label()
        Me.lbl13客層から = New System.Windows.Forms.Label()
        Me.lbl14酒級から = New System.Windows.Forms.Label()
        Me.lbl16棚番号から = New System.Windows.Forms.Label()
        Me.lbl17端末番号から = New System.Windows.Forms.Label()
        Me.lbl15レジ番号から = New System.Windows.Forms.Label()
        Me.lbl18区分から = New System.Windows.Forms.Label()
        Me.lbl24年月から = New System.Windows.Forms.Label()
        Me.lbl22委託から = New System.Windows.Forms.Label()
        Me.lbl25伝票日付から = New System.Windows.Forms.Label()
        Me.lbl26入荷日付から = New System.Windows.Forms.Label()
        Me.lbl27発注日付NmTo = New System.Windows.Forms.Label()
        Me.lbl28ダミー1から = New System.Windows.Forms.Label()
        Me.lbl29ダミー2から = New System.Windows.Forms.Label()
        Me.lbl30ダミー3から = New System.Windows.Forms.Label()
        Me.txt16棚番号From = New NnsTextBox.NnsTextBox()
        Me.txt19振替区分From = New NnsTextBox.NnsTextBox()
        Me.lbl11担当NmFrom = New System.Windows.Forms.Label()
        Me.lbl12顧客NmFrom = New System.Windows.Forms.Label()
        Me.lbl13客層NmFrom = New System.Windows.Forms.Label()
        Me.lbl14酒級NmFrom = New System.Windows.Forms.Label()
        Me.lbl15レジ番号NmFrom = New System.Windows.Forms.Label()
        Me.lbl16棚番号NmFrom = New System.Windows.Forms.Label()
        Me.lbl18区分NmFrom = New System.Windows.Forms.Label()
        Me.lbl22委託NmFrom = New System.Windows.Forms.Label()
        Me.txt22委託From = New NnsTextBox.NnsTextBox()
        Me.lbl11担当 = New System.Windows.Forms.Label()
        Me.lbl12顧客 = New System.Windows.Forms.Label()
        Me.lbl28ダミー1NmTo = New System.Windows.Forms.Label()
        Me.lbl27発注日付から = New System.Windows.Forms.Label()
        Me.lbl29ダミー2NmTo = New System.Windows.Forms.Label()
        Me.lbl30ダミー3NmTo = New System.Windows.Forms.Label()
        Me.lbl13客層 = New System.Windows.Forms.Label()
        Me.txt28ダミー1To = New NnsTextBox.NnsTextBox()
        Me.txt29ダミー2To = New NnsTextBox.NnsTextBox()
        Me.txt30ダミー3To = New NnsTextBox.NnsTextBox()
        Me.lbl30ダミー3NmFrom = New System.Windows.Forms.Label()
        Me.lbl26入荷日付NmFrom = New System.Windows.Forms.Label()
        Me.lbl16棚番号 = New System.Windows.Forms.Label()
        Me.lbl21特売 = New System.Windows.Forms.Label()
        Me.txt28ダミー1From = New NnsTextBox.NnsTextBox()
        Me.lbl28ダミー1NmFrom = New System.Windows.Forms.Label()
        Me.lbl22委託 = New System.Windows.Forms.Label()
        Me.lbl24年月 = New System.Windows.Forms.Label()
        Me.lbl25伝票日付 = New System.Windows.Forms.Label()
        Me.lbl27発注日付 = New System.Windows.Forms.Label()
        Me.lbl29ダミー2NmFrom = New System.Windows.Forms.Label()
        Me.txt29ダミー2From = New NnsTextBox.NnsTextBox()
        Me.txt30ダミー3From = New NnsTextBox.NnsTextBox()
        Me.lbl30ダミー3 = New System.Windows.Forms.Label()
        Me.lbl07仕入NmTo = New System.Windows.Forms.Label()
        Me.lbl07仕入NmFrom = New System.Windows.Forms.Label()
        Me.lbl07仕入から = New System.Windows.Forms.Label()
        Me.txt07仕入To = New NnsTextBox.NnsTextBox()
        Me.txt07仕入From = New NnsTextBox.NnsTextBox()
        Me.lbl07仕入 = New System.Windows.Forms.Label()
        Me.lbl10商品NmTo = New System.Windows.Forms.Label()
        Me.lbl10商品NmFrom = New System.Windows.Forms.Label()
        Me.lbl10商品から = New System.Windows.Forms.Label()
        Me.txt10商品To = New NnsTextBox.NnsTextBox()
        Me.txt10商品From = New NnsTextBox.NnsTextBox()
        Me.lbl10商品 = New System.Windows.Forms.Label()
        Me.lbl02時間NmTo = New System.Windows.Forms.Label()
        Me.lbl02時間NmFrom = New System.Windows.Forms.Label()
        Me.lbl02時間から = New System.Windows.Forms.Label()
        Me.lbl02時間 = New System.Windows.Forms.Label()
        Me.lbl04大分類から = New System.Windows.Forms.Label()
        Me.lbl04大分類 = New System.Windows.Forms.Label()
        Me.lbl05分類NmTo = New System.Windows.Forms.Label()
        Me.lbl05分類NmFrom = New System.Windows.Forms.Label()
        Me.lbl05分類から = New System.Windows.Forms.Label()
        Me.lbl05分類 = New System.Windows.Forms.Label()
        Me.lbl01日付NmFrom = New System.Windows.Forms.Label()
        Me.lbl01日付NmTo = New System.Windows.Forms.Label()
        Me.lbl01日付から = New System.Windows.Forms.Label()
        Me.lbl01日付 = New System.Windows.Forms.Label()
        Me.lbl09クラスNmTo = New System.Windows.Forms.Label()
        Me.lbl09クラスから = New System.Windows.Forms.Label()
        Me.lbl09クラスNmFrom = New System.Windows.Forms.Label()
        Me.lbl09クラス = New System.Windows.Forms.Label()
        Me.lbl08メーカーNmTo = New System.Windows.Forms.Label()
        Me.lbl08メーカーから = New System.Windows.Forms.Label()
        Me.lbl08メーカーNmFrom = New System.Windows.Forms.Label()
        Me.lbl08メーカー = New System.Windows.Forms.Label()
        Me.lbl06部門NmTo = New System.Windows.Forms.Label()
        Me.lbl06部門NmFrom = New System.Windows.Forms.Label()
        Me.lbl06部門から = New System.Windows.Forms.Label()
        Me.lbl03店舗 = New System.Windows.Forms.Label()
        Me.lbl03店舗から = New System.Windows.Forms.Label()
        Me.lbl06部門 = New System.Windows.Forms.Label()
        Me.lbl28ダミー1 = New System.Windows.Forms.Label()
        Me.lbl03店舗NmFrom = New System.Windows.Forms.Label()
        Me.lbl03店舗NmTo = New System.Windows.Forms.Label()
        Me.lbl03店舗Note = New System.Windows.Forms.Label()
        Me.lbl29ダミー2 = New System.Windows.Forms.Label()
        Me.lbl06部門Note = New System.Windows.Forms.Label()
        Me.lbl08メーカーNote = New System.Windows.Forms.Label()
        Me.lbl01日付Note = New System.Windows.Forms.Label()
        Me.lbl05分類Note = New System.Windows.Forms.Label()
        Me.lbl04大分類NmFrom = New System.Windows.Forms.Label()
        Me.lbl04大分類NmTo = New System.Windows.Forms.Label()
        Me.lbl04大分類Note = New System.Windows.Forms.Label()
        Me.lbl02時間Note = New System.Windows.Forms.Label()
        Me.lbl09クラスNote = New System.Windows.Forms.Label()
        Me.lbl10商品Note = New System.Windows.Forms.Label()
        Me.lbl30ダミー3Note = New System.Windows.Forms.Label()
        Me.lbl28ダミー1Note = New System.Windows.Forms.Label()
        Me.lbl29ダミー2Note = New System.Windows.Forms.Label()
        Me.lbl24年月NmFrom = New System.Windows.Forms.Label()
        Me.txt26入荷日付From = New NnsTextBox.NnsTextBox()
        Me.txt24年月From = New NnsTextBox.NnsTextBox()
        Me.lbl20伝票番号NmFrom = New System.Windows.Forms.Label()
        Me.lbl22委託Note = New System.Windows.Forms.Label()
        Me.lbl17端末番号NmFrom = New System.Windows.Forms.Label()
        Me.txt18区分From = New NnsTextBox.NnsTextBox()
        Me.txt15レジ番号From = New NnsTextBox.NnsTextBox()
        Me.txt17端末番号From = New NnsTextBox.NnsTextBox()
        Me.lbl25伝票日付NmFrom = New System.Windows.Forms.Label()
        Me.txt25伝票日付From = New NnsTextBox.NnsTextBox()
        Me.txt14酒級From = New NnsTextBox.NnsTextBox()
        Me.lbl23移動先店舗Note = New System.Windows.Forms.Label()
        Me.txt13客層From = New NnsTextBox.NnsTextBox()
        Me.txt12顧客From = New NnsTextBox.NnsTextBox()
        Me.txt11担当From = New NnsTextBox.NnsTextBox()
        Me.txt27発注日付To = New NnsTextBox.NnsTextBox()
        Me.lbl27発注日付NmFrom = New System.Windows.Forms.Label()
        Me.txt27発注日付From = New NnsTextBox.NnsTextBox()
        Me.lbl11担当Note = New System.Windows.Forms.Label()
        Me.lbl14酒級Note = New System.Windows.Forms.Label()
        Me.lbl15レジ番号Note = New System.Windows.Forms.Label()
        Me.lbl16棚番号Note = New System.Windows.Forms.Label()
        Me.lbl19振替区分Note = New System.Windows.Forms.Label()
        Me.lbl20伝票番号NmTo = New System.Windows.Forms.Label()
        Me.txt20伝票番号From = New NnsTextBox.NnsTextBox()
        Me.lbl25伝票日付Note = New System.Windows.Forms.Label()
        Me.lbl20伝票番号Note = New System.Windows.Forms.Label()
        Me.lbl26入荷日付Note = New System.Windows.Forms.Label()
        Me.lbl21特売Note = New System.Windows.Forms.Label()
        Me.lbl27発注日付Note = New System.Windows.Forms.Label()
        Me.lbl18区分Note = New System.Windows.Forms.Label()
        Me.lbl17端末番号Note = New System.Windows.Forms.Label()
        Me.lbl13客層Note = New System.Windows.Forms.Label()
        Me.lbl24年月Note = New System.Windows.Forms.Label()
        Me.lbl12顧客Note = New System.Windows.Forms.Label()
        Me.txt20伝票番号To = New NnsTextBox.NnsTextBox()
        CType(Me.dgvBody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHead.SuspendLayout()
        Me.gbxMain1.SuspendLayout()
        Me.gbxMain2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMemo1
        '
        Me.lblMemo1.BackColor = System.Drawing.Color.Transparent
        Me.lblMemo1.Font = New System.Drawing.Font("MS UI Gothic", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMemo1.ForeColor = System.Drawing.Color.Blue
        Me.lblMemo1.Location = New System.Drawing.Point(3, 595)
        Me.lblMemo1.Name = "lblMemo1"
        Me.lblMemo1.Size = New System.Drawing.Size(791, 24)
        Me.lblMemo1.TabIndex = 0
        Me.lblMemo1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMemo1.Visible = False
        '
        'lblTITLE
        '
        Me.lblTITLE.BackColor = System.Drawing.Color.Blue
        Me.lblTITLE.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTITLE.ForeColor = System.Drawing.Color.Yellow
        Me.lblTITLE.Location = New System.Drawing.Point(2, 2)
        Me.lblTITLE.Name = "lblTITLE"
        Me.lblTITLE.Size = New System.Drawing.Size(792, 28)
        Me.lblTITLE.TabIndex = 250
        Me.lblTITLE.Text = "検索"
        Me.lblTITLE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CntFP
        '
        Me.CntFP.Location = New System.Drawing.Point(2, 621)
        Me.CntFP.Name = "CntFP"
        Me.CntFP.Size = New System.Drawing.Size(792, 92)
        Me.CntFP.TabIndex = 251
        '
        'dgvBody
        '
        Me.dgvBody.AllowUserToAddRows = False
        Me.dgvBody.AllowUserToDeleteRows = False
        Me.dgvBody.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightCyan
        Me.dgvBody.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBody.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvBody.ColumnHeadersHeight = 30
        Me.dgvBody.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvBody.Location = New System.Drawing.Point(2, 278)
        Me.dgvBody.MultiSelect = False
        Me.dgvBody.Name = "dgvBody"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBody.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvBody.RowHeadersVisible = False
        Me.dgvBody.RowHeadersWidth = 40
        Me.dgvBody.RowTemplate.Height = 21
        Me.dgvBody.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBody.Size = New System.Drawing.Size(792, 350)
        Me.dgvBody.TabIndex = 253
        '
        'pnlHead
        '
        Me.pnlHead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlHead.Controls.Add(Me.gbxMain2)
        Me.pnlHead.Controls.Add(Me.gbxMain1)
        Me.pnlHead.Controls.Add(Me.cbo07仕入_T)
        Me.pnlHead.Controls.Add(Me.cbo07仕入_F)
        Me.pnlHead.Controls.Add(Me.txt05分類To)
        Me.pnlHead.Controls.Add(Me.txt05分類From)
        Me.pnlHead.Controls.Add(Me.txt04大分類To)
        Me.pnlHead.Controls.Add(Me.txt04大分類From)
        Me.pnlHead.Controls.Add(Me.txt09クラスTo)
        Me.pnlHead.Controls.Add(Me.txt09クラスFrom)
        Me.pnlHead.Controls.Add(Me.txt08メーカーTo)
        Me.pnlHead.Controls.Add(Me.txt08メーカーFrom)
        Me.pnlHead.Controls.Add(Me.txt06部門To)
        Me.pnlHead.Controls.Add(Me.txt06部門From)
        Me.pnlHead.Controls.Add(Me.txt03店舗To)
        Me.pnlHead.Controls.Add(Me.txt03店舗From)
        Me.pnlHead.Controls.Add(Me.cbo05分類_T)
        Me.pnlHead.Controls.Add(Me.cbo05分類_F)
        Me.pnlHead.Controls.Add(Me.cbo04大分類_T)
        Me.pnlHead.Controls.Add(Me.cbo04大分類_F)
        Me.pnlHead.Controls.Add(Me.cbo09クラス_T)
        Me.pnlHead.Controls.Add(Me.cbo09クラス_F)
        Me.pnlHead.Controls.Add(Me.cbo08メーカー_T)
        Me.pnlHead.Controls.Add(Me.cbo08メーカー_F)
        Me.pnlHead.Controls.Add(Me.cbo06部門_T)
        Me.pnlHead.Controls.Add(Me.cbo06部門_F)
        Me.pnlHead.Controls.Add(Me.cbo03店舗_T)
        Me.pnlHead.Controls.Add(Me.cbo03店舗_F)
        Me.pnlHead.Controls.Add(Me.txt02時間To)
        Me.pnlHead.Controls.Add(Me.txt02時間From)
        Me.pnlHead.Controls.Add(Me.txt01日付To)
        Me.pnlHead.Controls.Add(Me.txt01日付From)
        Me.pnlHead.Controls.Add(Me.lbl11担当NmTo)
        Me.pnlHead.Controls.Add(Me.lbl26入荷日付NmTo)
        Me.pnlHead.Controls.Add(Me.txt26入荷日付To)
        Me.pnlHead.Controls.Add(Me.lbl19振替区分)
        Me.pnlHead.Controls.Add(Me.lbl17端末番号)
        Me.pnlHead.Controls.Add(Me.lbl23移動先店舗NmTo)
        Me.pnlHead.Controls.Add(Me.txt23移動先店舗To)
        Me.pnlHead.Controls.Add(Me.lbl23移動先店舗から)
        Me.pnlHead.Controls.Add(Me.lbl23移動先店舗NmFrom)
        Me.pnlHead.Controls.Add(Me.txt23移動先店舗From)
        Me.pnlHead.Controls.Add(Me.lbl23移動先店舗)
        Me.pnlHead.Controls.Add(Me.lbl21特売NmTo)
        Me.pnlHead.Controls.Add(Me.txt21特売To)
        Me.pnlHead.Controls.Add(Me.lbl21特売から)
        Me.pnlHead.Controls.Add(Me.lbl21特売NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl19振替区分から)
        Me.pnlHead.Controls.Add(Me.lbl20伝票番号から)
        Me.pnlHead.Controls.Add(Me.txt21特売From)
        Me.pnlHead.Controls.Add(Me.lbl26入荷日付)
        Me.pnlHead.Controls.Add(Me.txt19振替区分To)
        Me.pnlHead.Controls.Add(Me.lbl12顧客NmTo)
        Me.pnlHead.Controls.Add(Me.lbl13客層NmTo)
        Me.pnlHead.Controls.Add(Me.lbl14酒級NmTo)
        Me.pnlHead.Controls.Add(Me.lbl15レジ番号NmTo)
        Me.pnlHead.Controls.Add(Me.lbl16棚番号NmTo)
        Me.pnlHead.Controls.Add(Me.lbl15レジ番号)
        Me.pnlHead.Controls.Add(Me.lbl17端末番号NmTo)
        Me.pnlHead.Controls.Add(Me.lbl19振替区分NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl18区分NmTo)
        Me.pnlHead.Controls.Add(Me.lbl19振替区分NmTo)
        Me.pnlHead.Controls.Add(Me.txt11担当To)
        Me.pnlHead.Controls.Add(Me.txt12顧客To)
        Me.pnlHead.Controls.Add(Me.txt13客層To)
        Me.pnlHead.Controls.Add(Me.txt14酒級To)
        Me.pnlHead.Controls.Add(Me.txt16棚番号To)
        Me.pnlHead.Controls.Add(Me.lbl14酒級)
        Me.pnlHead.Controls.Add(Me.txt17端末番号To)
        Me.pnlHead.Controls.Add(Me.txt15レジ番号To)
        Me.pnlHead.Controls.Add(Me.txt18区分To)
        Me.pnlHead.Controls.Add(Me.lbl18区分)
        Me.pnlHead.Controls.Add(Me.lbl22委託NmTo)
        Me.pnlHead.Controls.Add(Me.txt22委託To)
        Me.pnlHead.Controls.Add(Me.lbl24年月NmTo)
        Me.pnlHead.Controls.Add(Me.txt24年月To)
        Me.pnlHead.Controls.Add(Me.lbl20伝票番号)
        Me.pnlHead.Controls.Add(Me.lbl25伝票日付NmTo)
        Me.pnlHead.Controls.Add(Me.txt25伝票日付To)
        Me.pnlHead.Controls.Add(Me.lbl11担当から)
        Me.pnlHead.Controls.Add(Me.lbl12顧客から)
        Me.pnlHead.Controls.Add(Me.lbl13客層から)
        Me.pnlHead.Controls.Add(Me.lbl14酒級から)
        Me.pnlHead.Controls.Add(Me.lbl16棚番号から)
        Me.pnlHead.Controls.Add(Me.lbl17端末番号から)
        Me.pnlHead.Controls.Add(Me.lbl15レジ番号から)
        Me.pnlHead.Controls.Add(Me.lbl18区分から)
        Me.pnlHead.Controls.Add(Me.lbl24年月から)
        Me.pnlHead.Controls.Add(Me.lbl22委託から)
        Me.pnlHead.Controls.Add(Me.lbl25伝票日付から)
        Me.pnlHead.Controls.Add(Me.lbl26入荷日付から)
        Me.pnlHead.Controls.Add(Me.lbl27発注日付NmTo)
        Me.pnlHead.Controls.Add(Me.lbl28ダミー1から)
        Me.pnlHead.Controls.Add(Me.lbl29ダミー2から)
        Me.pnlHead.Controls.Add(Me.lbl30ダミー3から)
        Me.pnlHead.Controls.Add(Me.txt16棚番号From)
        Me.pnlHead.Controls.Add(Me.txt19振替区分From)
        Me.pnlHead.Controls.Add(Me.lbl11担当NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl12顧客NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl13客層NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl14酒級NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl15レジ番号NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl16棚番号NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl18区分NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl22委託NmFrom)
        Me.pnlHead.Controls.Add(Me.txt22委託From)
        Me.pnlHead.Controls.Add(Me.lbl11担当)
        Me.pnlHead.Controls.Add(Me.lbl12顧客)
        Me.pnlHead.Controls.Add(Me.lbl28ダミー1NmTo)
        Me.pnlHead.Controls.Add(Me.lbl27発注日付から)
        Me.pnlHead.Controls.Add(Me.lbl29ダミー2NmTo)
        Me.pnlHead.Controls.Add(Me.lbl30ダミー3NmTo)
        Me.pnlHead.Controls.Add(Me.lbl13客層)
        Me.pnlHead.Controls.Add(Me.txt28ダミー1To)
        Me.pnlHead.Controls.Add(Me.txt29ダミー2To)
        Me.pnlHead.Controls.Add(Me.txt30ダミー3To)
        Me.pnlHead.Controls.Add(Me.lbl30ダミー3NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl26入荷日付NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl16棚番号)
        Me.pnlHead.Controls.Add(Me.lbl21特売)
        Me.pnlHead.Controls.Add(Me.txt28ダミー1From)
        Me.pnlHead.Controls.Add(Me.lbl28ダミー1NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl22委託)
        Me.pnlHead.Controls.Add(Me.lbl24年月)
        Me.pnlHead.Controls.Add(Me.lbl25伝票日付)
        Me.pnlHead.Controls.Add(Me.lbl27発注日付)
        Me.pnlHead.Controls.Add(Me.lbl29ダミー2NmFrom)
        Me.pnlHead.Controls.Add(Me.txt29ダミー2From)
        Me.pnlHead.Controls.Add(Me.txt30ダミー3From)
        Me.pnlHead.Controls.Add(Me.lbl30ダミー3)
        Me.pnlHead.Controls.Add(Me.lbl07仕入NmTo)
        Me.pnlHead.Controls.Add(Me.lbl07仕入NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl07仕入から)
        Me.pnlHead.Controls.Add(Me.txt07仕入To)
        Me.pnlHead.Controls.Add(Me.txt07仕入From)
        Me.pnlHead.Controls.Add(Me.lbl07仕入)
        Me.pnlHead.Controls.Add(Me.lbl10商品NmTo)
        Me.pnlHead.Controls.Add(Me.lbl10商品NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl10商品から)
        Me.pnlHead.Controls.Add(Me.txt10商品To)
        Me.pnlHead.Controls.Add(Me.txt10商品From)
        Me.pnlHead.Controls.Add(Me.lbl10商品)
        Me.pnlHead.Controls.Add(Me.lbl02時間NmTo)
        Me.pnlHead.Controls.Add(Me.lbl02時間NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl02時間から)
        Me.pnlHead.Controls.Add(Me.lbl02時間)
        Me.pnlHead.Controls.Add(Me.lbl04大分類から)
        Me.pnlHead.Controls.Add(Me.lbl04大分類)
        Me.pnlHead.Controls.Add(Me.lbl05分類NmTo)
        Me.pnlHead.Controls.Add(Me.lbl05分類NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl05分類から)
        Me.pnlHead.Controls.Add(Me.lbl05分類)
        Me.pnlHead.Controls.Add(Me.lbl01日付NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl01日付NmTo)
        Me.pnlHead.Controls.Add(Me.lbl01日付から)
        Me.pnlHead.Controls.Add(Me.lbl01日付)
        Me.pnlHead.Controls.Add(Me.lbl09クラスNmTo)
        Me.pnlHead.Controls.Add(Me.lbl09クラスから)
        Me.pnlHead.Controls.Add(Me.lbl09クラスNmFrom)
        Me.pnlHead.Controls.Add(Me.lbl09クラス)
        Me.pnlHead.Controls.Add(Me.lbl08メーカーNmTo)
        Me.pnlHead.Controls.Add(Me.lbl08メーカーから)
        Me.pnlHead.Controls.Add(Me.lbl08メーカーNmFrom)
        Me.pnlHead.Controls.Add(Me.lbl08メーカー)
        Me.pnlHead.Controls.Add(Me.lbl06部門NmTo)
        Me.pnlHead.Controls.Add(Me.lbl06部門NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl06部門から)
        Me.pnlHead.Controls.Add(Me.lbl03店舗)
        Me.pnlHead.Controls.Add(Me.lbl03店舗から)
        Me.pnlHead.Controls.Add(Me.lbl06部門)
        Me.pnlHead.Controls.Add(Me.lbl28ダミー1)
        Me.pnlHead.Controls.Add(Me.lbl03店舗NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl03店舗NmTo)
        Me.pnlHead.Controls.Add(Me.lbl03店舗Note)
        Me.pnlHead.Controls.Add(Me.lbl29ダミー2)
        Me.pnlHead.Controls.Add(Me.lbl06部門Note)
        Me.pnlHead.Controls.Add(Me.lbl08メーカーNote)
        Me.pnlHead.Controls.Add(Me.lbl01日付Note)
        Me.pnlHead.Controls.Add(Me.lbl05分類Note)
        Me.pnlHead.Controls.Add(Me.lbl04大分類NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl04大分類NmTo)
        Me.pnlHead.Controls.Add(Me.lbl04大分類Note)
        Me.pnlHead.Controls.Add(Me.lbl02時間Note)
        Me.pnlHead.Controls.Add(Me.lbl09クラスNote)
        Me.pnlHead.Controls.Add(Me.lbl10商品Note)
        Me.pnlHead.Controls.Add(Me.lbl30ダミー3Note)
        Me.pnlHead.Controls.Add(Me.lbl28ダミー1Note)
        Me.pnlHead.Controls.Add(Me.lbl29ダミー2Note)
        Me.pnlHead.Controls.Add(Me.lbl24年月NmFrom)
        Me.pnlHead.Controls.Add(Me.txt26入荷日付From)
        Me.pnlHead.Controls.Add(Me.txt24年月From)
        Me.pnlHead.Controls.Add(Me.lbl20伝票番号NmFrom)
        Me.pnlHead.Controls.Add(Me.lbl22委託Note)
        Me.pnlHead.Controls.Add(Me.lbl17端末番号NmFrom)
        Me.pnlHead.Controls.Add(Me.txt18区分From)
        Me.pnlHead.Controls.Add(Me.txt15レジ番号From)
        Me.pnlHead.Controls.Add(Me.txt17端末番号From)
        Me.pnlHead.Controls.Add(Me.lbl25伝票日付NmFrom)
        Me.pnlHead.Controls.Add(Me.txt25伝票日付From)
        Me.pnlHead.Controls.Add(Me.txt14酒級From)
        Me.pnlHead.Controls.Add(Me.lbl23移動先店舗Note)
        Me.pnlHead.Controls.Add(Me.txt13客層From)
        Me.pnlHead.Controls.Add(Me.txt12顧客From)
        Me.pnlHead.Controls.Add(Me.txt11担当From)
        Me.pnlHead.Controls.Add(Me.txt27発注日付To)
        Me.pnlHead.Controls.Add(Me.lbl27発注日付NmFrom)
        Me.pnlHead.Controls.Add(Me.txt27発注日付From)
        Me.pnlHead.Controls.Add(Me.lbl11担当Note)
        Me.pnlHead.Controls.Add(Me.lbl14酒級Note)
        Me.pnlHead.Controls.Add(Me.lbl15レジ番号Note)
        Me.pnlHead.Controls.Add(Me.lbl16棚番号Note)
        Me.pnlHead.Controls.Add(Me.lbl19振替区分Note)
        Me.pnlHead.Controls.Add(Me.lbl20伝票番号NmTo)
        Me.pnlHead.Controls.Add(Me.txt20伝票番号From)
        Me.pnlHead.Controls.Add(Me.lbl25伝票日付Note)
        Me.pnlHead.Controls.Add(Me.lbl20伝票番号Note)
        Me.pnlHead.Controls.Add(Me.lbl26入荷日付Note)
        Me.pnlHead.Controls.Add(Me.lbl21特売Note)
        Me.pnlHead.Controls.Add(Me.lbl27発注日付Note)
        Me.pnlHead.Controls.Add(Me.lbl18区分Note)
        Me.pnlHead.Controls.Add(Me.lbl17端末番号Note)
        Me.pnlHead.Controls.Add(Me.lbl13客層Note)
        Me.pnlHead.Controls.Add(Me.lbl24年月Note)
        Me.pnlHead.Controls.Add(Me.lbl12顧客Note)
        Me.pnlHead.Controls.Add(Me.txt20伝票番号To)
        Me.pnlHead.Location = New System.Drawing.Point(2, 33)
        Me.pnlHead.Name = "pnlHead"
        Me.pnlHead.Size = New System.Drawing.Size(792, 727)
        Me.pnlHead.TabIndex = 254
        '
        'gbxMain1
        '
        Me.gbxMain1.Controls.Add(Me.rbn4_1)
        Me.gbxMain1.Controls.Add(Me.rbn3_1)
        Me.gbxMain1.Controls.Add(Me.rbn2_1)
        Me.gbxMain1.Controls.Add(Me.rbn1_1)
        Me.gbxMain1.Enabled = False
        Me.gbxMain1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxMain1.Location = New System.Drawing.Point(44, 212)
        Me.gbxMain1.Name = "gbxMain1"
        Me.gbxMain1.Size = New System.Drawing.Size(720, 40)
        Me.gbxMain1.TabIndex = 465
        Me.gbxMain1.TabStop = False
        Me.gbxMain1.Text = "GroupBox1"
        Me.gbxMain1.Visible = False
        '
        'gbxMain2
        '
        Me.gbxMain2.Controls.Add(Me.rbn4_2)
        Me.gbxMain2.Controls.Add(Me.rbn3_2)
        Me.gbxMain2.Controls.Add(Me.rbn2_2)
        Me.gbxMain2.Controls.Add(Me.rbn1_2)
        Me.gbxMain2.Controls.Add(Me.lbl07仕入Note)
        Me.gbxMain2.Enabled = False
        Me.gbxMain2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gbxMain2.Location = New System.Drawing.Point(44, 262)
        Me.gbxMain2.Name = "gbxMain2"
        Me.gbxMain2.Size = New System.Drawing.Size(720, 38)
        Me.gbxMain2.TabIndex = 259
        Me.gbxMain2.TabStop = False
        Me.gbxMain2.Text = "GroupBox2"
        Me.gbxMain2.Visible = False
        '
        'rbn4_2
        '
        Me.rbn4_2.AutoSize = True
        Me.rbn4_2.Enabled = False
        Me.rbn4_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn4_2.Location = New System.Drawing.Point(420, 10)
        Me.rbn4_2.Name = "rbn4_2"
        Me.rbn4_2.Size = New System.Drawing.Size(109, 17)
        Me.rbn4_2.TabIndex = 204
        Me.rbn4_2.TabStop = True
        Me.rbn4_2.Text = "RadioButton4"
        Me.rbn4_2.UseVisualStyleBackColor = True
        Me.rbn4_2.Visible = False
        '
        'rbn3_2
        '
        Me.rbn3_2.AutoSize = True
        Me.rbn3_2.Enabled = False
        Me.rbn3_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn3_2.Location = New System.Drawing.Point(308, 10)
        Me.rbn3_2.Name = "rbn3_2"
        Me.rbn3_2.Size = New System.Drawing.Size(109, 17)
        Me.rbn3_2.TabIndex = 203
        Me.rbn3_2.TabStop = True
        Me.rbn3_2.Text = "RadioButton3"
        Me.rbn3_2.UseVisualStyleBackColor = True
        Me.rbn3_2.Visible = False
        '
        'rbn2_2
        '
        Me.rbn2_2.AutoSize = True
        Me.rbn2_2.Enabled = False
        Me.rbn2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn2_2.Location = New System.Drawing.Point(194, 10)
        Me.rbn2_2.Name = "rbn2_2"
        Me.rbn2_2.Size = New System.Drawing.Size(109, 17)
        Me.rbn2_2.TabIndex = 202
        Me.rbn2_2.TabStop = True
        Me.rbn2_2.Text = "RadioButton2"
        Me.rbn2_2.UseVisualStyleBackColor = True
        Me.rbn2_2.Visible = False
        '
        'rbn1_2
        '
        Me.rbn1_2.AutoSize = True
        Me.rbn1_2.Enabled = False
        Me.rbn1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn1_2.Location = New System.Drawing.Point(80, 10)
        Me.rbn1_2.Name = "rbn1_2"
        Me.rbn1_2.Size = New System.Drawing.Size(109, 17)
        Me.rbn1_2.TabIndex = 201
        Me.rbn1_2.TabStop = True
        Me.rbn1_2.Text = "RadioButton1"
        Me.rbn1_2.UseVisualStyleBackColor = True
        Me.rbn1_2.Visible = False
        '
        'lbl07仕入Note
        '
        Me.lbl07仕入Note.BackColor = System.Drawing.Color.Transparent
        Me.lbl07仕入Note.Enabled = False
        Me.lbl07仕入Note.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl07仕入Note.Location = New System.Drawing.Point(0, -6)
        Me.lbl07仕入Note.Name = "lbl07仕入Note"
        Me.lbl07仕入Note.Size = New System.Drawing.Size(730, 15)
        Me.lbl07仕入Note.TabIndex = 174
        Me.lbl07仕入Note.Text = "note"
        Me.lbl07仕入Note.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl07仕入Note.Visible = False
        '
        'rbn4_1
        '
        Me.rbn4_1.AutoSize = True
        Me.rbn4_1.Enabled = False
        Me.rbn4_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn4_1.Location = New System.Drawing.Point(418, 12)
        Me.rbn4_1.Name = "rbn4_1"
        Me.rbn4_1.Size = New System.Drawing.Size(109, 17)
        Me.rbn4_1.TabIndex = 204
        Me.rbn4_1.TabStop = True
        Me.rbn4_1.Text = "RadioButton4"
        Me.rbn4_1.UseVisualStyleBackColor = True
        Me.rbn4_1.Visible = False
        '
        'rbn3_1
        '
        Me.rbn3_1.AutoSize = True
        Me.rbn3_1.Enabled = False
        Me.rbn3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn3_1.Location = New System.Drawing.Point(308, 12)
        Me.rbn3_1.Name = "rbn3_1"
        Me.rbn3_1.Size = New System.Drawing.Size(109, 17)
        Me.rbn3_1.TabIndex = 203
        Me.rbn3_1.TabStop = True
        Me.rbn3_1.Text = "RadioButton3"
        Me.rbn3_1.UseVisualStyleBackColor = True
        Me.rbn3_1.Visible = False
        '
        'rbn2_1
        '
        Me.rbn2_1.AutoSize = True
        Me.rbn2_1.Enabled = False
        Me.rbn2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn2_1.Location = New System.Drawing.Point(192, 12)
        Me.rbn2_1.Name = "rbn2_1"
        Me.rbn2_1.Size = New System.Drawing.Size(109, 17)
        Me.rbn2_1.TabIndex = 202
        Me.rbn2_1.TabStop = True
        Me.rbn2_1.Text = "RadioButton2"
        Me.rbn2_1.UseVisualStyleBackColor = True
        Me.rbn2_1.Visible = False
        '
        'rbn1_1
        '
        Me.rbn1_1.AutoSize = True
        Me.rbn1_1.Enabled = False
        Me.rbn1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rbn1_1.Location = New System.Drawing.Point(80, 12)
        Me.rbn1_1.Name = "rbn1_1"
        Me.rbn1_1.Size = New System.Drawing.Size(109, 17)
        Me.rbn1_1.TabIndex = 201
        Me.rbn1_1.TabStop = True
        Me.rbn1_1.Text = "RadioButton1"
        Me.rbn1_1.UseVisualStyleBackColor = True
        Me.rbn1_1.Visible = False
        '
        'cbo07仕入_T
        '
        Me.cbo07仕入_T.Enabled = False
        Me.cbo07仕入_T.FormattingEnabled = True
        Me.cbo07仕入_T.Location = New System.Drawing.Point(556, 288)
        Me.cbo07仕入_T.Name = "cbo07仕入_T"
        Me.cbo07仕入_T.Size = New System.Drawing.Size(20, 20)
        Me.cbo07仕入_T.TabIndex = 464
        Me.cbo07仕入_T.TabStop = False
        Me.cbo07仕入_T.Visible = False
        '
        'cbo07仕入_F
        '
        Me.cbo07仕入_F.Enabled = False
        Me.cbo07仕入_F.FormattingEnabled = True
        Me.cbo07仕入_F.Location = New System.Drawing.Point(230, 289)
        Me.cbo07仕入_F.Name = "cbo07仕入_F"
        Me.cbo07仕入_F.Size = New System.Drawing.Size(20, 20)
        Me.cbo07仕入_F.TabIndex = 463
        Me.cbo07仕入_F.TabStop = False
        Me.cbo07仕入_F.Visible = False
        '
        'txt05分類To
        '
        Me.txt05分類To.Enabled = False
        Me.txt05分類To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt05分類To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt05分類To.Location = New System.Drawing.Point(455, 203)
        Me.txt05分類To.MaxLength = 8
        Me.txt05分類To.Name = "txt05分類To"
        Me.txt05分類To.NnsCharMode = CType(0, Short)
        Me.txt05分類To.NnsDecimal = CType(0, Short)
        Me.txt05分類To.NnsDefault = ""
        Me.txt05分類To.NnsErrValue = False
        Me.txt05分類To.NnsExitCheck = True
        Me.txt05分類To.NnsFormat = "#######0"
        Me.txt05分類To.NnsMaxByte = CType(8, Short)
        Me.txt05分類To.NnsMaxValue = CType(99999999, Decimal)
        Me.txt05分類To.NnsMinValue = CType(0, Decimal)
        Me.txt05分類To.NnsMode = CType(1, Short)
        Me.txt05分類To.NnsMsg = "入力は 0-99999999 です。"
        Me.txt05分類To.NnsNextFocus = True
        Me.txt05分類To.NnsOnlyChar = ""
        Me.txt05分類To.NnsSelAll = True
        Me.txt05分類To.Nnsﾏｲﾅｽ = False
        Me.txt05分類To.Size = New System.Drawing.Size(100, 20)
        Me.txt05分類To.TabIndex = 462
        Me.txt05分類To.Tag = "31"
        Me.txt05分類To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt05分類To.Visible = False
        '
        'txt05分類From
        '
        Me.txt05分類From.Enabled = False
        Me.txt05分類From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt05分類From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt05分類From.Location = New System.Drawing.Point(129, 203)
        Me.txt05分類From.MaxLength = 8
        Me.txt05分類From.Name = "txt05分類From"
        Me.txt05分類From.NnsCharMode = CType(0, Short)
        Me.txt05分類From.NnsDecimal = CType(0, Short)
        Me.txt05分類From.NnsDefault = ""
        Me.txt05分類From.NnsErrValue = False
        Me.txt05分類From.NnsExitCheck = True
        Me.txt05分類From.NnsFormat = "#######0"
        Me.txt05分類From.NnsMaxByte = CType(8, Short)
        Me.txt05分類From.NnsMaxValue = CType(99999999, Decimal)
        Me.txt05分類From.NnsMinValue = CType(0, Decimal)
        Me.txt05分類From.NnsMode = CType(1, Short)
        Me.txt05分類From.NnsMsg = "入力は 0-99999999 です。"
        Me.txt05分類From.NnsNextFocus = True
        Me.txt05分類From.NnsOnlyChar = ""
        Me.txt05分類From.NnsSelAll = True
        Me.txt05分類From.Nnsﾏｲﾅｽ = False
        Me.txt05分類From.Size = New System.Drawing.Size(100, 20)
        Me.txt05分類From.TabIndex = 461
        Me.txt05分類From.Tag = "31"
        Me.txt05分類From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt05分類From.Visible = False
        '
        'txt04大分類To
        '
        Me.txt04大分類To.Enabled = False
        Me.txt04大分類To.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt04大分類To.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt04大分類To.Location = New System.Drawing.Point(455, 175)
        Me.txt04大分類To.MaxLength = 8
        Me.txt04大分類To.Name = "txt04大分類To"
        Me.txt04大分類To.NnsCharMode = CType(0, Short)
        Me.txt04大分類To.NnsDecimal = CType(0, Short)
        Me.txt04大分類To.NnsDefault = ""
        Me.txt04大分類To.NnsErrValue = False
        Me.txt04大分類To.NnsExitCheck = True
        Me.txt04大分類To.NnsFormat = "#######0"
        Me.txt04大分類To.NnsMaxByte = CType(8, Short)
        Me.txt04大分類To.NnsMaxValue = CType(99999999, Decimal)
        Me.txt04大分類To.NnsMinValue = CType(0, Decimal)
        Me.txt04大分類To.NnsMode = CType(1, Short)
        Me.txt04大分類To.NnsMsg = "入力は 0-99999999 です。"
        Me.txt04大分類To.NnsNextFocus = True
        Me.txt04大分類To.NnsOnlyChar = ""
        Me.txt04大分類To.NnsSelAll = True
        Me.txt04大分類To.Nnsﾏｲﾅｽ = False
        Me.txt04大分類To.Size = New System.Drawing.Size(100, 20)
        Me.txt04大分類To.TabIndex = 460
        Me.txt04大分類To.Tag = "31"
        Me.txt04大分類To.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt04大分類To.Visible = False
        '
        'txt04大分類From
        '
        Me.txt04大分類From.Enabled = False
        Me.txt04大分類From.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt04大分類From.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt04大分類From.Location = New System.Drawing.Point(129, 173)
        Me.txt04大分類From.MaxLength = 8
        Me.txt04大分類From.Name = "txt04大分類From"
        Me.txt04大分類From.NnsCharMode = CType(0, Short)
        Me.txt04大分類From.NnsDecimal = CType(0, Short)
        Me.txt04大分類From.NnsDefault = ""
        Me.txt04大分類From.NnsErrValue = False
        Me.txt04大分類From.NnsExitCheck = True
        Me.txt04大分類From.NnsFormat = "#######0"
        Me.txt04大分類From.NnsMaxByte = CType(8, Short)
        Me.txt04大分類From.NnsMaxValue = CType(99999999, Decimal)
        Me.txt04大分類From.NnsMinValue = CType(0, Decimal)
        Me.txt04大分類From.NnsMode = CType(1, Short)
        Me.txt04大分類From.NnsMsg = "入力は 0-99999999 です。"
        Me.txt04大分類From.NnsNextFocus = True
        Me.txt04大分類From.NnsOnlyChar = ""
        Me.txt04大分類From.NnsSelAll = True
        Me.txt04大分類From.Nnsﾏｲﾅｽ = False
        Me.txt04大分類From.Size = New System.Drawing.Size(100, 20)
        Me.txt04大分類From.TabIndex = 459
        Me.txt04大分類From.Tag = "31"
        Me.txt04大分類From.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt04大分類From.Visible = False
        '
        'txt09クラスTo
        '
        Me.txt09クラスTo.Enabled = False
        Me.txt09クラスTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txt09クラスTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt09クラスTo.Location = New System.Drawing.Point(455, 87)
        Me.txt09クラスTo.MaxLength = 8
        Me.txt09クラスTo.Name = "txt09クラスTo"
        Me.txt09クラスTo.NnsCharMode = CType(0, Short)
        Me.txt09クラスTo.NnsDecimal = CType(0, Short)
        Me.txt09クラスTo.NnsDefault = ""
        Me.txt09クラスTo.NnsErrValue = False
        Me.txt09クラスTo.NnsExitCheck = True
        Me.txt09クラスTo.NnsFormat = "#######0"
        Me.txt09クラスTo.NnsMaxByte = CType(8, Short)
        Me.txt09クラスTo.NnsMaxValue = CType(99999999, Decimal)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
