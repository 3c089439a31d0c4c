Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Export.Pdf
Imports cntFkeyPanel86
Imports cls画面
Imports clsSYSTM
Imports cls共通処理
Imports frmMASTER_GET
Imports Frmモニター明細




Partial Public Class mFrmKMF_Out
	Inherits System.Windows.Forms.Form

	'DataGridViewセット
	Private Sub subデータグリッド編集(ByVal blnOver As Boolean)

		' Rebuilds every column of dgvBody from the column list of gDBTable, so it can run again
		' after a resize or a new query. Only names handled by the cases below get a grid column.
		' Columns appear in gDBTable's order, not in the order of the cases.
		Dim intColIndex As Integer
		Dim intViewIndex As Integer
		' Kept as a Double so the per-percent share keeps its fraction. Rounding happens only when
		' a product is stored in a column's Integer Width.
		Dim dblPer100 As Double
		Dim dgv As New DataGridViewTextBoxColumn
		Dim dbc As DataGridViewButtonColumn

		' dblPer100 is one percent of the width left for data columns, and each case sizes its
		' column as a number of these percents. With Width 1020 and RowHeadersWidth 20 it is 10,
		' so a 13-percent column gets 130 pixels. When blnOver is True, a further 20 pixels
		' are held back before dividing.
		If blnOver Then
			' With Width 1020 and RowHeadersWidth 20 this gives (1020 - 20 - 20) / 100 = 9.8, so a
			' 13-percent column gets 127.4, stored as 127.
			dblPer100 = (dgvBody.Width - dgvBody.RowHeadersWidth - 20) / 100
		Else
			dblPer100 = (dgvBody.Width - dgvBody.RowHeadersWidth) / 100
		End If

		'DataGridViewセット
		For intColIndex = dgvBody.Columns.Count - 1 To 0 Step -1
			' Removing from the last index down keeps the remaining indexes valid. Counting upward
			' would skip every other column and then run past the end.
			dgvBody.Columns.RemoveAt(intColIndex)
		Next

		' intViewIndex counts only the columns actually added, so inserts stay contiguous even
		' when some gDBTable columns are skipped.
		intViewIndex = 0

		dbc = New DataGridViewButtonColumn

		' dgv must start as Nothing so the check after the Select adds a column only when a case
		' matched.
		dgv = Nothing

		'ヘッダセット
		For intColIndex = 0 To gDBTable.Columns.Count - 1
			' The percent shares across all cases add up to far more than 100, so with many
			' columns the grid scrolls sideways. Width is an Integer, so each product is rounded
			' on assignment, e.g. 9.85 * 13 = 128.05 becomes 128. On a very narrow grid a product
			' can fall below the column's minimum width, and the Width setter rejects that with an
			' exception.
			Select Case gDBTable.Columns.Item(intColIndex).ColumnName
				' Names are compared as whole strings. Under Visual Basic's default binary
				' comparison case counts, so a table column named cd would fall to Case Else and
				' not be shown.
				Case = "CD"
					' Each case builds a fresh column, so settings from the previous case never
					' carry over.
					dgv = New DataGridViewTextBoxColumn
					' Name is what code uses to find the column. DataPropertyName is the gDBTable
					' column whose values fill it. The two are the same here but differ for the
					' tax columns.
					dgv.Name = "CD"
					' When the grid is bound, its cell values are read from the gDBTable field
					' with this name.
					dgv.DataPropertyName = "CD"
					' Only CD, CCD and KANA sort when their header is clicked; every other column
					' is NotSortable.
					dgv.SortMode = DataGridViewColumnSortMode.Automatic
					' At dblPer100 10 this is 130 pixels. At 9.8 it is 127.4, stored as 127.
					dgv.Width = dblPer100 * 13
					' "#0" shows the number with no padding or grouping, so 0 prints as 0 and
					' 1234567 as 1234567.
					dgv.DefaultCellStyle.Format = "#0"
					' The heading text is looked up in gstr帳票ヘッダ項目Data by position. Every index
					' used below must exist in that array or the lookup throws.
					dgv.HeaderText = gstr帳票ヘッダ項目Data(2)
					' The header is centred while the code values are right-aligned, so digits of
					' different lengths line up on the right.
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
				' Same width, format, sorting and alignment as CD. Only the source column and
				' header slot 3 differ.
				Case = "CCD"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "CCD"
					dgv.DataPropertyName = "CCD"
					dgv.SortMode = DataGridViewColumnSortMode.Automatic
					dgv.Width = dblPer100 * 13
					dgv.DefaultCellStyle.Format = "#0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(3)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
				' The name column stays in query order, while the kana column beside it can be
				' sorted.
				Case = "NM"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "NM"
					dgv.DataPropertyName = "NM"
					' NotSortable means clicking this header does not reorder the rows.
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 20
					' The columns in this method read header slots 2 to 57 and 60, never 0 or 1.
					dgv.HeaderText = gstr帳票ヘッダ項目Data(4)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				' Sortable like CD and CCD. Clicking its header orders the rows by this column's
				' values.
				Case = "KANA"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "KANA"
					dgv.DataPropertyName = "KANA"
					dgv.SortMode = DataGridViewColumnSortMode.Automatic
					dgv.Width = dblPer100 * 20
					' Slot 5 follows NM's slot 4. Header slots keep following the order of these
					' cases up to NYUKAI.
					dgv.HeaderText = gstr帳票ヘッダ項目Data(5)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				' The three phone-style columns set no Format, so their values are shown as
				' stored, left-aligned, at 12 percent each.
				Case = "TEL"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "TEL"
					dgv.DataPropertyName = "TEL"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 12
					dgv.HeaderText = gstr帳票ヘッダ項目Data(6)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				Case = "KEITAI"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "KEITAI"
					dgv.DataPropertyName = "KEITAI"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 12
					dgv.HeaderText = gstr帳票ヘッダ項目Data(7)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				Case = "FAX"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "FAX"
					dgv.DataPropertyName = "FAX"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 12
					dgv.HeaderText = gstr帳票ヘッダ項目Data(8)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				' Both mail columns take 20 percent and use header slots 9 and 10.
				Case = "MAIL"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "MAIL"
					dgv.DataPropertyName = "MAIL"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 20
					dgv.HeaderText = gstr帳票ヘッダ項目Data(9)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				Case = "MAIL1"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "MAIL1"
					dgv.DataPropertyName = "MAIL1"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 20
					dgv.HeaderText = gstr帳票ヘッダ項目Data(10)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				' No padding format, unlike the code columns further down. The value is shown as
				' stored, left-aligned, in 8 percent of the width.
				Case = "ZIPCD"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "ZIPCD"
					dgv.DataPropertyName = "ZIPCD"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 8
					dgv.HeaderText = gstr帳票ヘッダ項目Data(11)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				' The three address lines use consecutive header slots 12, 13 and 14 and the same
				' 20-percent width.
				Case = "ADDR1"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "ADDR1"
					dgv.DataPropertyName = "ADDR1"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 20
					dgv.HeaderText = gstr帳票ヘッダ項目Data(12)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				Case = "ADDR2"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "ADDR2"
					dgv.DataPropertyName = "ADDR2"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 20
					dgv.HeaderText = gstr帳票ヘッダ項目Data(13)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				Case = "ADDR3"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "ADDR3"
					dgv.DataPropertyName = "ADDR3"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 20
					dgv.HeaderText = gstr帳票ヘッダ項目Data(14)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				' Centred rather than right-aligned, so a padded 14-digit code fills the same
				' space in every row.
				Case = "OYACD"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "OYACD"
					dgv.DataPropertyName = "OYACD"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 13
					' Pads to 14 digits, so 12345 displays as 00000000012345. A string value is
					' shown as it is, because numeric format strings apply only to numbers.
					dgv.DefaultCellStyle.Format = "00000000000000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(15)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' TENPO and TANTO share the five-digit padding and the 8-percent width. Only their
				' header slots, 16 and 17, differ.
				Case = "TENPO"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "TENPO"
					dgv.DataPropertyName = "TENPO"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 8
					' Pads to five digits, so 12 displays as 00012.
					dgv.DefaultCellStyle.Format = "00000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(16)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "TANTO"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "TANTO"
					dgv.DataPropertyName = "TANTO"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 8
					dgv.DefaultCellStyle.Format = "00000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(17)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Uses the same "#0" format as CD, but is centred and not sortable.
				Case = "SYOKAISYA"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SYOKAISYA"
					dgv.DataPropertyName = "SYOKAISYA"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 13
					dgv.DefaultCellStyle.Format = "#0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(18)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' At dblPer100 10 each 10-percent date column gets 100 pixels.
				Case = "NYUKAI"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "NYUKAI"
					dgv.DataPropertyName = "NYUKAI"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					' The date columns mostly take 10 percent. PDATE is the exception at 12.
					dgv.Width = dblPer100 * 10
					' The slashes are literal characters in a numeric format, so the number
					' 20190625 displays as 2019/06/25. A value that is not eight digits lands in
					' the wrong places, e.g. 190625 gives 0019/06/25.
					dgv.DefaultCellStyle.Format = "0000/00/00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(19)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Header slot 55 breaks the running sequence. From here on, header slots do not
				' follow the order of these cases.
				Case = "YUKODATE"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "YUKODATE"
					dgv.DataPropertyName = "YUKODATE"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "0000/00/00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(55)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' "0" shows at least one digit without padding, so 1 shows as 1 and 12 as 12.
				Case = "SEX"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SEX"
					dgv.DataPropertyName = "SEX"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					' A Double stored in the Integer Width rounds half to even. With dblPer100 4.5
					' (Width 470, RowHeadersWidth 20), 4.5 * 5 = 22.5 becomes 22 and 4.5 * 13 =
					' 58.5 becomes 58.
					dgv.Width = dblPer100 * 5
					dgv.DefaultCellStyle.Format = "0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(20)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Same layout as SEX, reading header slot 21.
				Case = "MARR"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "MARR"
					dgv.DataPropertyName = "MARR"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 5
					dgv.DefaultCellStyle.Format = "0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(21)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Uses the same eight-digit date layout as NYUKAI.
				Case = "TYMD"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "TYMD"
					dgv.DataPropertyName = "TYMD"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "0000/00/00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(22)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Four-digit padding in a 5-percent column. At dblPer100 10 that gives 50 pixels
				' for values such as 0005.
				Case = "SYKGYO"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SYKGYO"
					dgv.DataPropertyName = "SYKGYO"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 5
					' Pads to four digits, so 5 displays as 0005.
					dgv.DefaultCellStyle.Format = "0000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(23)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Five-digit padding like TENPO, but in only 5 percent of the width.
				Case = "CHIKU"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "CHIKU"
					dgv.DataPropertyName = "CHIKU"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 5
					dgv.DefaultCellStyle.Format = "00000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(24)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Zero placeholders set a minimum digit count, not a maximum. A value of three or
				' more digits, such as 123, prints in full.
				Case = "RANK"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "RANK"
					dgv.DataPropertyName = "RANK"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 5
					dgv.DefaultCellStyle.Format = "00"
					' Pads to two digits, so 3 displays as 03.
					dgv.HeaderText = gstr帳票ヘッダ項目Data(25)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' SKUBN1 through SKUBN6 share width, format and alignment. Their header slots run
				' 26 to 31 in order.
				Case = "SKUBN1"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SKUBN1"
					dgv.DataPropertyName = "SKUBN1"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 8
					dgv.DefaultCellStyle.Format = "0000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(26)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "SKUBN2"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SKUBN2"
					dgv.DataPropertyName = "SKUBN2"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 8
					dgv.DefaultCellStyle.Format = "0000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(27)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "SKUBN3"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SKUBN3"
					dgv.DataPropertyName = "SKUBN3"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 8
					dgv.DefaultCellStyle.Format = "0000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(28)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "SKUBN4"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SKUBN4"
					dgv.DataPropertyName = "SKUBN4"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 8
					dgv.DefaultCellStyle.Format = "0000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(29)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "SKUBN5"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SKUBN5"
					dgv.DataPropertyName = "SKUBN5"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 8
					dgv.DefaultCellStyle.Format = "0000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(30)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "SKUBN6"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SKUBN6"
					dgv.DataPropertyName = "SKUBN6"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 8
					dgv.DefaultCellStyle.Format = "0000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(31)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Single-digit flag columns: MEIFLG takes 12 percent, DMFLG and MAILFLG 10 each,
				' and BKKUBN and KAKFLG 5 each.
				Case = "MEIFLG"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "MEIFLG"
					dgv.DataPropertyName = "MEIFLG"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 12
					dgv.DefaultCellStyle.Format = "0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(32)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "DMFLG"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "DMFLG"
					dgv.DataPropertyName = "DMFLG"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(33)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "MAILFLG"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "MAILFLG"
					dgv.DataPropertyName = "MAILFLG"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(34)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "BKKUBN"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "BKKUBN"
					dgv.DataPropertyName = "BKKUBN"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 5
					dgv.DefaultCellStyle.Format = "0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(35)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "KAKFLG"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "KAKFLG"
					dgv.DataPropertyName = "KAKFLG"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 5
					dgv.DefaultCellStyle.Format = "0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(36)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Same 14-digit padding as OYACD, with header slot 37.
				Case = "UOYACD"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "UOYACD"
					dgv.DataPropertyName = "UOYACD"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 13
					dgv.DefaultCellStyle.Format = "00000000000000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(37)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

				' The last placeholder is a zero, so 0 displays as \0 rather than a bare
				' backslash.
				Case = "GENDO"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "GENDO"
					dgv.DataPropertyName = "GENDO"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					' In a Visual Basic string the two backslashes are two characters, not an
					' escape. The formatter then reads the first as an escape for the second, so
					' 12000 displays as \12,000.
					dgv.DefaultCellStyle.Format = "\\#,##0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(38)
					' This header is right-aligned, unlike most columns, so it sits over the
					' right-aligned amounts.
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
				' The SIME and SITE columns alternate. Each SIME uses "00" at 6 percent and each
				' SITE uses "000" at 10 percent, with header slots 39 to 46 taken in pairs.
				Case = "SIME1"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SIME1"
					dgv.DataPropertyName = "SIME1"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					' At dblPer100 10 this is 60 pixels. At 9.8 it is 58.8, stored as 59.
					dgv.Width = dblPer100 * 6
					dgv.DefaultCellStyle.Format = "00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(39)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "SITE1"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SITE1"
					dgv.DataPropertyName = "SITE1"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					' At dblPer100 9.8 each SITE column gets 98 pixels.
					dgv.Width = dblPer100 * 10
					' Pads to three digits, so 30 displays as 030.
					dgv.DefaultCellStyle.Format = "000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(40)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "SIME2"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SIME2"
					dgv.DataPropertyName = "SIME2"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 6
					dgv.DefaultCellStyle.Format = "00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(41)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "SITE2"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SITE2"
					dgv.DataPropertyName = "SITE2"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(42)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "SIME3"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SIME3"
					dgv.DataPropertyName = "SIME3"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 6
					dgv.DefaultCellStyle.Format = "00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(43)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "SITE3"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SITE3"
					dgv.DataPropertyName = "SITE3"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(44)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "SIME4"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SIME4"
					dgv.DataPropertyName = "SIME4"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 6
					dgv.DefaultCellStyle.Format = "00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(45)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "SITE4"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SITE4"
					dgv.DataPropertyName = "SITE4"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "000"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(46)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Two-digit padding like RANK, but in a 10-percent column.
				Case = "KYAKUKUBN"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "KYAKUKUBN"
					dgv.DataPropertyName = "KYAKUKUBN"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(47)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' UDATE and PDATE use the slash date layout, with header slots 48 and 49.
				Case = "UDATE"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "UDATE"
					dgv.DataPropertyName = "UDATE"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "0000/00/00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(48)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "PDATE"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "PDATE"
					dgv.DataPropertyName = "PDATE"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 12
					dgv.DefaultCellStyle.Format = "0000/00/00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(49)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' The header and cells are both right-aligned, like GENDO, so grouped amounts line
				' up.
				Case = "POINT"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "POINT"
					dgv.DataPropertyName = "POINT"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					' Groups thousands, so 1234567 displays as 1,234,567.
					dgv.DefaultCellStyle.Format = "#,##0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(50)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
				' No Format, so the memo text is shown as stored, left-aligned, in 20 percent of
				' the width.
				Case = "MEMO"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "MEMO"
					dgv.DataPropertyName = "MEMO"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 20
					dgv.HeaderText = gstr帳票ヘッダ項目Data(51)
					' The header is centred while the memo text is left-aligned, matching the
					' other text columns.
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
				' Header slot 60 lies past the tax slots 56 and 57, so the header array has to
				' reach that far.
				Case = "SETDATE"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "SETDATE"
					dgv.DataPropertyName = "SETDATE"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "0000/00/00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(60)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Gets 13 percent, the same share as the CD and CCD columns.
				Case = "PTIME"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "PTIME"
					dgv.DataPropertyName = "PTIME"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 13
					' The colon is a literal, so 930 displays as 09:30 and 5 as 00:05.
					dgv.DefaultCellStyle.Format = "00:00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(52)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' A DBNull value shows as an empty cell, since the numeric date format applies
				' only to numbers.
				Case = "DELDATE"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "DELDATE"
					dgv.DataPropertyName = "DELDATE"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "0000/00/00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(53)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Two-digit padding like RANK and KYAKUKUBN, with header slot 54.
				Case = "PRANK"
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "PRANK"
					dgv.DataPropertyName = "PRANK"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "00"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(54)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				Case = "TAXKUBN" ' VerUP(2018)税増税対応 20190625
					dgv = New DataGridViewTextBoxColumn
					' For this column and the next, the grid name differs from DataPropertyName.
					' Anything that looks these columns up by name must use 消費税区分 and 消費税計算, not
					' TAXKUBN or TAXCOMP.
					dgv.Name = "消費税区分"
					dgv.DataPropertyName = "TAXKUBN"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(56)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' Same single-digit, centred layout as TAXKUBN, reading header slot 57.
				Case = "TAXCOMP" ' VerUP(2018)税増税対応 20190625
					dgv = New DataGridViewTextBoxColumn
					dgv.Name = "消費税計算"
					dgv.DataPropertyName = "TAXCOMP"
					dgv.SortMode = DataGridViewColumnSortMode.NotSortable
					dgv.Width = dblPer100 * 10
					dgv.DefaultCellStyle.Format = "0"
					dgv.HeaderText = gstr帳票ヘッダ項目Data(57)
					dgv.HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
					dgv.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
				' An unknown column name leaves dgv as Nothing, so that column gets no place in
				' the grid.
				Case Else
			End Select
			' If gDBTable holds every name handled above, the shares add to 609 percent. The
			' columns together then span about six times the data width.
			If Not dgv Is Nothing Then
				' intViewIndex always equals the current column count here, so each insert appends
				' at the end.
				dgvBody.Columns.Insert(intViewIndex, dgv)
				' Resetting dgv keeps a later unmatched name from inserting the same column object
				' a second time, which the grid does not allow.
				dgv = Nothing

				intViewIndex = intViewIndex + 1
			End If
		Next

		' Set only after the whole layout is built. An exception partway through leaves the flag
		' unchanged.
		mblnDataGridSet = True

	End Sub

End Class
