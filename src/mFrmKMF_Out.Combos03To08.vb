' Gives five pairs of From/To combo boxes (groups 03, 04, 05, 07 and 08) a shared way to show a
' wide drop-down list and copy a picked row into the matching From/To text box and name label.
' Each group's Set method binds its pair to a global DataTable through the NM column. While a list
' is open, the DropDown handler widens the combo leftward and stores its old Left and Width in a
' pair of fields shared by that group's two combos. DropDownClosed, and SelectionChangeCommitted
' if the list is still open, restore those bounds. The commit handler then writes the row's CD and
' NM and moves focus past the text box.
Partial Public Class mFrmKMF_Out         '### 20060124障害票№1526の対応
    Inherits System.Windows.Forms.Form

    '### 20060406 コンボを随時表示にする手順を変更に対応するコードの追加 ここから

    Private Sub subCbo08メーカー_FT_Set()
        ' The From combo binds to the table itself, so it uses the form's binding position for
        ' gdtbMaker.
        With cbo08メーカー_F
            .DataSource = gdtbMaker
            .DisplayMember = "NM"

        End With
        With cbo08メーカー_T
            ' A separate DataView gives the To combo its own binding position. Picking a maker in
            ' one combo then does not move the other, even though both show the same rows in the
            ' same order.
            .DataSource = New DataView(gdtbMaker)
            .DisplayMember = "NM"
        End With
    End Sub

    Private Sub cbo08メーカー_F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo08メーカー_F.DropDown
        With cbo08メーカー_F
            ' These two fields are shared with the To combo, so they hold the bounds of whichever
            ' maker combo opened last. DropDownClosed relies on DropDown having run first for the
            ' same combo.
            intSaveMakerLeft = .Left
            intSaveMakerSize = .Width
            ' The left edge moves to the text box's Left while the right edge stays put. For
            ' example, with the text box at Left 20 and the combo at Left 120, Width 100, the new
            ' width is 120 - 20 + 100 = 200 and the right edge stays at 220.
            .SetBounds(Me.txt08メーカーFrom.Left, .Top, intSaveMakerLeft - Me.txt08メーカーFrom.Left + .Size.Width, .Height)
            ' At most 10 rows show before the list scrolls.
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo08メーカー_F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo08メーカー_F.DropDownClosed
        With cbo08メーカー_F
            .SetBounds(intSaveMakerLeft, .Top, intSaveMakerSize, .Height)
            .Refresh()
        End With
        ' Focus goes to the next tab-stop control after the text box, wrapping around the form, so
        ' the user does not stay on the combo.
        Me.SelectNextControl(Me.txt08メーカーFrom, True, True, True, True)
    End Sub

    Private Sub cbo08メーカー_F_SelectionChangeCommited(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo08メーカー_F.SelectionChangeCommitted
        ' The row is taken by position, so combo item order must match gdtbMaker.Rows order. A
        ' SelectedIndex of -1 would make Rows(-1) throw.
        Dim drv As System.Data.DataRow = gdtbMaker.Rows(Me.cbo08メーカー_F.SelectedIndex) '行を取得

        With cbo08メーカー_F
            ' While the list is open, bounds are restored here as well as in DropDownClosed. Both
            ' read the same saved pair, so running both still leaves the list at its original size.
            If .DroppedDown Then .SetBounds(intSaveMakerLeft, .Top, intSaveMakerSize, .Height)
            .Refresh()
        End With

        ' CD must be non-null and numeric for CLng. The trailing 0 in the pattern makes a code of
        ' 0 show as "0" rather than an empty string, and 123 shows as "123".
        Me.txt08メーカーFrom.Text = Format(CLng(drv("CD")), "####0")
        ' The label shows the same NM text the combo displays, so the chosen name stays visible
        ' after the combo shrinks back.
        Me.lbl08メーカーNmFrom.Text = drv("NM").ToString

        Me.SelectNextControl(Me.txt08メーカーFrom, True, True, True, True)
    End Sub

    Private Sub cbo08メーカー_T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo08メーカー_T.DropDown
        With cbo08メーカー_T
            intSaveMakerLeft = .Left
            intSaveMakerSize = .Width
            ' This uses the same widening arithmetic, anchored on the To text box. It overwrites
            ' the saved pair that the From combo may also use.
            .SetBounds(Me.txt08メーカーTo.Left, .Top, intSaveMakerLeft - Me.txt08メーカーTo.Left + .Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo08メーカー_T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo08メーカー_T.DropDownClosed
        With cbo08メーカー_T
            .SetBounds(intSaveMakerLeft, .Top, intSaveMakerSize, .Height)
            .Refresh()
        End With
        ' Focus moves past the To text box, as it does on the From side.
        Me.SelectNextControl(Me.txt08メーカーTo, True, True, True, True)
    End Sub

    Private Sub cbo08メーカー_T_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo08メーカー_T.SelectionChangeCommitted
        ' The DataView behind this combo has no sort or filter, so its row order is the table's
        ' order and the table can be indexed directly.
        Dim drv As System.Data.DataRow = gdtbMaker.Rows(Me.cbo08メーカー_T.SelectedIndex) '行を取得

        With cbo08メーカー_T
            If .DroppedDown Then .SetBounds(intSaveMakerLeft, .Top, intSaveMakerSize, .Height)
            .Refresh()
        End With
        ' CInt needs CD to fit in the Integer range; a larger value raises OverflowException here,
        ' while the From side uses CLng.
        Me.txt08メーカーTo.Text = Format(CInt(drv("CD")), "####0")
        Me.lbl08メーカーNmTo.Text = drv("NM").ToString
        Me.SelectNextControl(Me.txt08メーカーTo, True, True, True, True)
    End Sub

    Private Sub subCbo07仕入_FT_Set()
        With cbo07仕入_F
            ' Suppliers follow the same From/To binding: the table for From and a fresh DataView
            ' for To.
            .DataSource = gdtbSiire
            .DisplayMember = "NM"
        End With

        With cbo07仕入_T
            .DataSource = New DataView(gdtbSiire)
            .DisplayMember = "NM"
        End With
    End Sub

    Private Sub cbo07仕入_F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo07仕入_F.DropDown
        With cbo07仕入_F
            intSaveSiireLeft = .Left
            intSaveSiireSize = .Width
            ' The supplier pair saves into its own intSaveSiire fields, so it never disturbs the
            ' bounds of another group's combos.
            .SetBounds(Me.txt07仕入From.Left, .Top, intSaveSiireLeft - Me.txt07仕入From.Left + .Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo07仕入_F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo07仕入_F.DropDownClosed
        With cbo07仕入_F
            .SetBounds(intSaveSiireLeft, .Top, intSaveSiireSize, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(Me.txt07仕入From, True, True, True, True)
    End Sub

    Private Sub cbo07仕入_F_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo07仕入_F.SelectionChangeCommitted
        ' This relies on the same rule: item order in cbo07仕入_F must equal gdtbSiire row order.
        Dim drv As System.Data.DataRow = gdtbSiire.Rows(Me.cbo07仕入_F.SelectedIndex) '行を取得

        With cbo07仕入_F
            If .DroppedDown Then .SetBounds(intSaveSiireLeft, .Top, intSaveSiireSize, .Height)
            .Refresh()
        End With


        ' The supplier pattern has one more placeholder than the other groups, but output is the
        ' same for any value: 0 becomes "0" and 4567 becomes "4567".
        Me.txt07仕入From.Text = Format(CLng(drv("CD")), "#####0")
        Me.lbl07仕入NmFrom.Text = drv("NM").ToString
        Me.SelectNextControl(Me.txt07仕入From, True, True, True, True)
    End Sub

    Private Sub cbo07仕入_T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo07仕入_T.DropDown
        With cbo07仕入_T
            ' The To combo reuses intSaveSiireLeft/Size, so closing it restores the bounds saved
            ' when this combo opened.
            intSaveSiireLeft = .Left
            intSaveSiireSize = .Width
            .SetBounds(Me.txt07仕入To.Left, .Top, intSaveSiireLeft - Me.txt07仕入To.Left + .Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo07仕入_T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo07仕入_T.DropDownClosed
        With cbo07仕入_T
            .SetBounds(intSaveSiireLeft, .Top, intSaveSiireSize, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(Me.txt07仕入To, True, True, True, True)
    End Sub

    Private Sub cbo07仕入_T_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo07仕入_T.SelectionChangeCommitted
        Dim drv As System.Data.DataRow = gdtbSiire.Rows(Me.cbo07仕入_T.SelectedIndex) '行を取得

        With cbo07仕入_T
            If .DroppedDown Then .SetBounds(intSaveSiireLeft, .Top, intSaveSiireSize, .Height)
            .Refresh()
        End With

        ' Converting with CInt means CD must fit in Integer, as on the other To handlers.
        Me.txt07仕入To.Text = Format(CInt(drv("CD")), "#####0")
        Me.lbl07仕入NmTo.Text = drv("NM").ToString
        Me.SelectNextControl(Me.txt07仕入To, True, True, True, True)
    End Sub

    Private Sub subCbo05分類_FT_Set()
        With cbo05分類_F
            ' Categories bind the same way: direct table for From, a new DataView for To so the
            ' two selections are independent.
            .DataSource = gdtbBunri
            .DisplayMember = "NM"
        End With

        With cbo05分類_T
            .DataSource = New DataView(gdtbBunri)
            .DisplayMember = "NM"
        End With
    End Sub

    Private Sub cbo05分類_F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo05分類_F.DropDown
        With cbo05分類_F
            intSaveBunriLeft = .Left
            intSaveBunriSize = .Width
            ' .Size.Width and .Width give the same value, so the result matches the other groups'
            ' arithmetic.
            .SetBounds(Me.txt05分類From.Left, .Top, intSaveBunriLeft - Me.txt05分類From.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo05分類_F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo05分類_F.DropDownClosed
        With cbo05分類_F
            .SetBounds(intSaveBunriLeft, .Top, intSaveBunriSize, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(Me.txt05分類From, True, True, True, True)
    End Sub

    Private Sub cbo05分類_F_SelectionChangeCommited(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbo05分類_F.SelectionChangeCommitted
        ' This throws if SelectedIndex is outside gdtbBunri.Rows, for example when the table has
        ' no rows.
        Dim drv As System.Data.DataRow = gdtbBunri.Rows(Me.cbo05分類_F.SelectedIndex) '行を取得

        With cbo05分類_F
            If .DroppedDown Then .SetBounds(intSaveBunriLeft, .Top, intSaveBunriSize, .Height)
            .Refresh()
        End With

        ' A null CD in the chosen row would fail in CLng before the text box or label changes.
        Me.txt05分類From.Text = Format(CLng(drv("CD")), "####0")
        Me.lbl05分類NmFrom.Text = drv("NM").ToString
        Me.SelectNextControl(Me.txt05分類From, True, True, True, True)
    End Sub

    Private Sub cbo05分類_T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo05分類_T.DropDown
        With cbo05分類_T
            intSaveBunriLeft = .Left
            intSaveBunriSize = .Width
            ' Opening the To list replaces the saved category bounds, which the From combo's close
            ' also reads.
            .SetBounds(Me.txt05分類To.Left, .Top, intSaveBunriLeft - Me.txt05分類To.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo05分類_T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo05分類_T.DropDownClosed
        With cbo05分類_T
            .SetBounds(intSaveBunriLeft, .Top, intSaveBunriSize, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(Me.txt05分類To, True, True, True, True)
    End Sub

    Private Sub cbo05分類_T_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo05分類_T.SelectionChangeCommitted
        ' Row order in the DataView matches gdtbBunri because neither a sort nor a filter is set
        ' on it.
        Dim drv As System.Data.DataRow = gdtbBunri.Rows(Me.cbo05分類_T.SelectedIndex) '行を取得

        With cbo05分類_T
            If .DroppedDown Then .SetBounds(intSaveBunriLeft, .Top, intSaveBunriSize, .Height)
            .Refresh()
        End With
        ' The text box and label are updated only after the bounds are restored, and focus moves
        ' on last.
        Me.txt05分類To.Text = Format(CInt(drv("CD")), "####0")
        Me.lbl05分類NmTo.Text = drv("NM").ToString
        Me.SelectNextControl(Me.txt05分類To, True, True, True, True)
    End Sub
    Private Sub subCbo04大分類_FT_Set()
        With cbo04大分類_F
            ' Major categories use gdtbDbnri with the same split: the shared table for From, its
            ' own DataView for To.
            .DataSource = gdtbDbnri
            .DisplayMember = "NM"
        End With

        With cbo04大分類_T
            .DataSource = New DataView(gdtbDbnri)
            .DisplayMember = "NM"
        End With
    End Sub

    Private Sub cbo04大分類_F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo04大分類_F.DropDown
        With cbo04大分類_F
            intSaveDbnriLeft = .Left
            intSaveDbnriSize = .Width
            ' For example, with the text box at Left 30 and the combo at Left 150, Width 80, the
            ' list opens at Left 30 with Width 200.
            .SetBounds(Me.txt04大分類From.Left, .Top, intSaveDbnriLeft - Me.txt04大分類From.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo04大分類_F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo04大分類_F.DropDownClosed
        With cbo04大分類_F
            .SetBounds(intSaveDbnriLeft, .Top, intSaveDbnriSize, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(Me.txt04大分類From, True, True, True, True)
    End Sub

    Private Sub cbo04大分類_F_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo04大分類_F.SelectionChangeCommitted
        ' The combo index doubles as the gdtbDbnri row index, so any reordering of the combo items
        ' breaks the lookup.
        Dim drv As System.Data.DataRow = gdtbDbnri.Rows(Me.cbo04大分類_F.SelectedIndex) '行を取得


        With cbo04大分類_F
            If .DroppedDown Then .SetBounds(intSaveDbnriLeft, .Top, intSaveDbnriSize, .Height)
            .Refresh()
        End With
        ' CD is converted with CLng and formatted without leading zeros, except that 0 itself
        ' shows as "0".
        Me.txt04大分類From.Text = Format(CLng(drv("CD")), "####0")
        Me.lbl04大分類NmFrom.Text = drv("NM").ToString
        Me.SelectNextControl(Me.txt04大分類From, True, True, True, True)
    End Sub

    Private Sub cbo04大分類_T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo04大分類_T.DropDown
        With cbo04大分類_T
            intSaveDbnriLeft = .Left
            intSaveDbnriSize = .Width
            ' The saved fields are shared with cbo04大分類_F, so only one of the pair should be open
            ' at a time for restores to be exact.
            .SetBounds(Me.txt04大分類To.Left, .Top, intSaveDbnriLeft - Me.txt04大分類To.Left + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo04大分類_T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo04大分類_T.DropDownClosed
        With cbo04大分類_T
            .SetBounds(intSaveDbnriLeft, .Top, intSaveDbnriSize, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(Me.txt04大分類To, True, True, True, True)
    End Sub

    Private Sub cbo04大分類_T_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo04大分類_T.SelectionChangeCommitted
        ' SelectedIndex must lie within gdtbDbnri.Rows.Count; otherwise the indexer throws before
        ' anything is written.
        Dim drv As System.Data.DataRow = gdtbDbnri.Rows(Me.cbo04大分類_T.SelectedIndex) '行を取得

        With cbo04大分類_T
            If .DroppedDown Then .SetBounds(intSaveDbnriLeft, .Top, intSaveDbnriSize, .Height)
            .Refresh()
        End With
        ' CInt here limits CD to the Integer range on the To side.
        Me.txt04大分類To.Text = Format(CInt(drv("CD")), "####0")
        Me.lbl04大分類NmTo.Text = drv("NM").ToString
        Me.SelectNextControl(Me.txt04大分類To, True, True, True, True)
    End Sub
    Private Sub subCbo03店舗_FT_Set()
        With cbo03店舗_F
            ' Stores bind the same way: the gdtbTenpo table for From and a separate DataView for
            ' To, so each combo keeps its own position.
            .DataSource = gdtbTenpo
            .DisplayMember = "NM"
        End With

        With cbo03店舗_T
            .DataSource = New DataView(gdtbTenpo)
            .DisplayMember = "NM"
        End With
    End Sub

    Private Sub cbo03店舗_F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo03店舗_F.DropDown
        With cbo03店舗_F
            intSaveTenpoLeft = .Left
            intSaveTenpoSize = .Width
            ' Widening keeps the right edge fixed: the new width equals the old Left minus the
            ' text box Left, plus the old Width.
            .SetBounds(Me.txt03店舗From.Left, .Top, intSaveTenpoLeft - Me.txt03店舗From.Left + .Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo03店舗_F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo03店舗_F.DropDownClosed
        With cbo03店舗_F
            .SetBounds(intSaveTenpoLeft, .Top, intSaveTenpoSize, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(Me.txt03店舗From, True, True, True, True)
    End Sub

    Private Sub cbo03店舗_F_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo03店舗_F.SelectionChangeCommitted
        ' This indexes gdtbTenpo by position, which is valid only while the combo's item order
        ' mirrors the table's row order.
        Dim drv As System.Data.DataRow = gdtbTenpo.Rows(Me.cbo03店舗_F.SelectedIndex) '行を取得


        With cbo03店舗_F
            If .DroppedDown Then .SetBounds(intSaveTenpoLeft, .Top, intSaveTenpoSize, .Height)
            .Refresh()
        End With


        ' A zero CD shows as "0", and CD must be numeric and non-null for CLng to succeed.
        Me.txt03店舗From.Text = Format(CLng(drv("CD")), "####0")
        Me.lbl03店舗NmFrom.Text = drv("NM").ToString
        Me.SelectNextControl(Me.txt03店舗From, True, True, True, True)
    End Sub

    Private Sub cbo03店舗_T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo03店舗_T.DropDown
        With cbo03店舗_T
            intSaveTenpoLeft = .Left
            intSaveTenpoSize = .Width
            ' This overwrites the shared store bounds with this combo's own Left and Width before
            ' it widens.
            .SetBounds(Me.txt03店舗To.Left, .Top, intSaveTenpoLeft - Me.txt03店舗To.Left + .Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub

    Private Sub cbo03店舗_T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo03店舗_T.DropDownClosed
        With cbo03店舗_T
            .SetBounds(intSaveTenpoLeft, .Top, intSaveTenpoSize, .Height)
            .Refresh()
        End With
        Me.SelectNextControl(Me.txt03店舗To, True, True, True, True)
    End Sub

    Private Sub cbo03店舗_T_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo03店舗_T.SelectionChangeCommitted
        ' The unsorted DataView keeps the table's order, so the combo index maps straight to the
        ' same row in gdtbTenpo.
        Dim drv As System.Data.DataRow = gdtbTenpo.Rows(Me.cbo03店舗_T.SelectedIndex) '行を取得

        With cbo03店舗_T
            If .DroppedDown Then .SetBounds(intSaveTenpoLeft, .Top, intSaveTenpoSize, .Height)
            .Refresh()
        End With

        ' CInt restricts CD to the Integer range; a value beyond it raises OverflowException.
        Me.txt03店舗To.Text = Format(CInt(drv("CD")), "####0")
        Me.lbl03店舗NmTo.Text = drv("NM").ToString
        ' As in every commit handler, focus moves on last, after the text box and label already
        ' hold the new values.
        Me.SelectNextControl(Me.txt03店舗To, True, True, True, True)
    End Sub
    '### 20060124障害票№1526の対応
End Class
