' Sets up and handles the range-selection combo boxes on this form. subコンボボックスデータ設定 binds each
' From/To pair of lists to a shared master table, but only for items whose flag in gudt項目Data is
' 1. When the class To list opens, it widens leftward over txt09クラスTo. Closing it or committing a
' choice restores the saved bounds, and a committed choice also copies that row's code and name
' into the To text box and label. The two saved bound fields link DropDown to the two restoring
' handlers, so DropDown has to run first.
Option Strict On

Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

    '商品サイズ

    '商品クラス保存用

    Private Sub cbo09クラス_T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo09クラス_T.DropDown

        '商品-クラスコンボボックス
        With Me.cbo09クラス_T

            'クラス保存
            intSaveClassLeft = .Left
            ' Left and width are saved before resizing so both restoring handlers can put the box
            ' back exactly. The resize keeps the right edge fixed: with the text box at 100 and
            ' the list at left 200, width 150, the list becomes left 100, width 250, still ending
            ' at 350.
            intSaveClassSize = .Width

            '商品-クラスコンボボックス
            .SetBounds(Me.txt09クラスTo.Left, .Top, intSaveClassLeft - Me.txt09クラスTo.Left + .Size.Width, .Height)

            '商品-クラスコンボボックス
            .MaxDropDownItems = 10

        End With

    End Sub

    ''' <summary>
    ''' Undoes the widening from DropDown, then moves focus forward from txt09クラスTo, wrapping round
    ''' the tab order.
    ''' </summary>
    Private Sub cbo09クラス_T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo09クラス_T.DropDownClosed

        With Me.cbo09クラス_T

            '商品-クラスコンボボックス
            .SetBounds(Me.intSaveClassLeft, .Top, Me.intSaveClassSize, .Height)

            '描画
            .Refresh()

        End With

        '次へ
        Me.SelectNextControl(Me.txt09クラスTo, True, True, True, True)

    End Sub

    ''' <summary>
    ''' Fills the To code box and name label from the chosen class row, then moves focus on as
    ''' DropDownClosed does.
    ''' </summary>
    Private Sub cbo09クラス_T_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo09クラス_T.SelectionChangeCommitted

        ' The selected position is used directly as a row index into gdtbClass itself, not into
        ' the list's own DataView.
        With gdtbClass.Rows(Me.cbo09クラス_T.SelectedIndex)

            With Me.cbo09クラス_T

                ' While the list is open, the saved bounds are restored here as well as in
                ' DropDownClosed.
                If .DroppedDown Then .SetBounds(Me.intSaveClassLeft, .Top, Me.intSaveClassSize, .Height)

                '描画
                .Refresh()

            End With

            ' CD must convert to an integer. The format drops leading zeros but keeps at least one
            ' digit, so 7 shows as "7" and 0 as "0".
            Me.txt09クラスTo.Text = Format(CInt(.Item("CD")), "####0")
            Me.lbl09クラスNmTo.Text = .Item("NM").ToString

        End With

        '次へ
        Me.SelectNextControl(Me.txt09クラスTo, True, True, True, True)

    End Sub

    '------------------------------------------------------------------------------------------------------------------------------------------
    'コンボボックスデータ設定
    '------------------------------------------------------------------------------------------------------------------------------------------
    Public Sub subコンボボックスデータ設定()

        ' Each block below follows one pattern: nothing is bound unless that item's mintFlag is 1,
        ' and both lists show the NM column.
        With gudt項目Data(C_店舗)

            '店舗
            If .mintFlag = 1 Then

                '店舗-FROMコンボボックス
                Me.cbo03店舗_F.DataSource = gdtbTenpo
                ' The To list is bound to its own view of the table, so From and To each keep
                ' their own current position.
                Me.cbo03店舗_F.DisplayMember = "NM"
                '店舗-TOコンボボックス
                Me.cbo03店舗_T.DataSource = New DataView(gdtbTenpo)
                Me.cbo03店舗_T.DisplayMember = "NM"

            End If

        End With

        With gudt項目Data(C_大分類)

            '大分類
            If .mintFlag = 1 Then

                '大分類-FROMコンボボックス
                Me.cbo04大分類_F.DataSource = gdtbDbnri
                Me.cbo04大分類_F.DisplayMember = "NM"
                '大分類-TOコンボボックス
                Me.cbo04大分類_T.DataSource = New DataView(gdtbDbnri)
                Me.cbo04大分類_T.DisplayMember = "NM"

            End If

        End With

        With gudt項目Data(C_分類)

            '分類
            If .mintFlag = 1 Then

                '分類-FROMコンボボックス
                Me.cbo05分類_F.DataSource = gdtbBunri
                Me.cbo05分類_F.DisplayMember = "NM"
                '分類-TOコンボボックス
                Me.cbo05分類_T.DataSource = New DataView(gdtbBunri)
                Me.cbo05分類_T.DisplayMember = "NM"

            End If

        End With

        With gudt項目Data(C_部門)

            '部門
            If .mintFlag = 1 Then

                '部門-FROMコンボボックス
                Me.cbo06部門_F.DataSource = gdtbBumon
                Me.cbo06部門_F.DisplayMember = "NM"
                '部門-TOコンボボックス
                Me.cbo06部門_T.DataSource = New DataView(gdtbBumon)
                Me.cbo06部門_T.DisplayMember = "NM"

            End If

        End With

        With gudt項目Data(C_仕入)

            '仕入
            If .mintFlag = 1 Then

                '仕入-FROMコンボボックス
                Me.cbo07仕入_F.DataSource = gdtbSiire
                Me.cbo07仕入_F.DisplayMember = "NM"
                '仕入-TOコンボボックス
                Me.cbo07仕入_T.DataSource = New DataView(gdtbSiire)
                Me.cbo07仕入_T.DisplayMember = "NM"

            End If

        End With

        With gudt項目Data(C_メーカー)

            'メーカー
            If .mintFlag = 1 Then

                'メーカー-FROMコンボボックス
                Me.cbo08メーカー_F.DataSource = gdtbMaker
                Me.cbo08メーカー_F.DisplayMember = "NM"
                'メーカー-TOコンボボックス
                Me.cbo08メーカー_T.DataSource = New DataView(gdtbMaker)
                Me.cbo08メーカー_T.DisplayMember = "NM"

            End If

        End With

        ' These class lists also feed SelectionChangeCommitted above, which reads CD and NM from
        ' gdtbClass.
        With gudt項目Data(C_クラス)

            '商品-クラス
            If .mintFlag = 1 Then

                'コンボボックス設定
                Me.cbo09クラス_F.DataSource = gdtbClass
                Me.cbo09クラス_F.DisplayMember = "NM"

                ' The class To list has its own view of gdtbClass in the same way.
                Me.cbo09クラス_T.DataSource = New DataView(gdtbClass)
                Me.cbo09クラス_T.DisplayMember = "NM"

            End If

        End With

    End Sub

End Class
