' Loads shared master lookup tables and drives the department From/To combo boxes of the output
' form. Each subGet…NM routine gives an empty global DataTable a code column with a primary key
' plus an NM name column, then has the matching global object fill it for the company code from
' the settings. A table that already has columns is skipped, so each routine queries at most once
' per table. The two department combos read gdtbBumon and share the fields intSaveBumonLeft and
' intSaveBumonSize. They widen while their list is open, and on a choice they write the row's code
' and name beside them.
Partial Public Class mFrmKMF_Out
    Inherits System.Windows.Forms.Form

#Region "メンバー定数"
#End Region

    ''' <summary>
    ''' The To combo is bound through its own DataView rather than the table itself, so the two
    ''' combos get separate currency positions and picking in one does not move the other. Both list
    ''' whatever rows gdtbBumon holds at the time.
    ''' </summary>
    Private Sub subCbo06部門_FT_Set()
        With cbo06部門_F
            .DataSource = gdtbBumon
            .DisplayMember = "NM"
        End With
        With cbo06部門_T
            .DataSource = New DataView(gdtbBumon)
            .DisplayMember = "NM"
        End With
    End Sub
    Private Sub cbo06部門_F_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo06部門_F.DropDown
        With cbo06部門_F
            ' Bounds are kept in form fields so DropDownClosed or SelectionChangeCommitted can put
            ' the combo back; the To combo uses the same two fields.
            intSaveBumonLeft = .Left
            intSaveBumonSize = .Width
            ' Keeps the right edge fixed and stretches the combo leftward to start at the code
            ' box; e.g. combo left 200, width 150 and box left 100 give left 100, width 250, right
            ' edge still 350.
            .SetBounds(txt06部門From.Left, .Top, (intSaveBumonLeft - txt06部門From.Left) + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub
    Private Sub cbo06部門_F_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo06部門_F.DropDownClosed
        With cbo06部門_F
            ' Restores the bounds saved by DropDown; the shared fields hold whichever combo opened
            ' last.
            .SetBounds(intSaveBumonLeft, .Top, intSaveBumonSize, .Height)
            .Refresh()
        End With
        ' Moves focus forward in tab order from txt06部門From, wrapping at the end, so entry
        ' continues past the department From field.
        SelectNextControl(txt06部門From, True, True, True, True)
    End Sub
    Private Sub cbo06部門_F_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo06部門_F.SelectionChangeCommitted
        Dim drwFind As DataRow
        ' SelectedIndex is used as a row number in gdtbBumon.Rows, so position 0 in the list maps
        ' to the table's first row.
        drwFind = gdtbBumon.Rows(cbo06部門_F.SelectedIndex)
        With cbo06部門_F
            ' While the list is open, restores the bounds saved by DropDown before the code and name
            ' fields are filled.
            If .DroppedDown Then .SetBounds(intSaveBumonLeft, .Top, intSaveBumonSize, .Height)
            .Refresh()
        End With
        ' Format "####0" drops leading zeros and separators: code 42 becomes "42", and 0 still
        ' shows as "0".
        txt06部門From.Text = Format(CType(drwFind.Item("CD"), Long), "####0")
        lbl06部門NmFrom.Text = drwFind.Item("NM").ToString
        SelectNextControl(txt06部門From, True, True, True, True)
    End Sub
    ''' <summary>
    ''' Same widening as the From side but measured from txt06部門To, overwriting the shared saved
    ''' bounds.
    ''' </summary>
    Private Sub cbo06部門_T_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo06部門_T.DropDown
        With cbo06部門_T
            intSaveBumonLeft = .Left
            intSaveBumonSize = .Width
            .SetBounds(txt06部門To.Left, .Top, (intSaveBumonLeft - txt06部門To.Left) + .Size.Width, .Height)
            .MaxDropDownItems = 10
        End With
    End Sub
    Private Sub cbo06部門_T_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo06部門_T.DropDownClosed
        With cbo06部門_T
            .SetBounds(intSaveBumonLeft, .Top, intSaveBumonSize, .Height)
            .Refresh()
        End With
        SelectNextControl(txt06部門To, True, True, True, True)
    End Sub
    Private Sub cbo06部門_T_SelectionChangeCommited(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo06部門_T.SelectionChangeCommitted
        Dim drwFind As DataRow
        drwFind = gdtbBumon.Rows(cbo06部門_T.SelectedIndex)
        With cbo06部門_T
            If .DroppedDown Then .SetBounds(intSaveBumonLeft, .Top, intSaveBumonSize, .Height)
            .Refresh()
        End With
        ' Mirrors the From handler but converts CD to Integer instead of Long before formatting.
        txt06部門To.Text = Format((CType(drwFind.Item("CD"), Integer)), "####0")
        lbl06部門NmTo.Text = drwFind.Item("NM").ToString
        SelectNextControl(txt06部門To, True, True, True, True)
    End Sub

    ''' <summary>
    ''' The column count is the loaded-once guard: only an empty table gets its CD key and NM
    ''' columns and is filled; any later call returns before querying, so rows are not refreshed
    ''' during the run. Unlike its siblings this routine is Public.
    ''' </summary>
    Public Sub subGetTenpoNM()

        Dim strKey As String = ""
        Dim dtclmPrimalyKey(0) As DataColumn

        With gdtbTenpo
            If (.Columns.Count) = 0 Then
                dtclmPrimalyKey(0) = .Columns.Add("CD", GetType(Integer))
                ' A primary key on CD makes codes unique and lets callers look names up with
                ' Rows.Find.
                .PrimaryKey = dtclmPrimalyKey
                .Columns.Add("NM", GetType(String))
            Else
                Exit Sub
            End If
        End With

        With gobjTenpo
            ' The company code is set on the loader before the fill call, which receives the table
            ' to populate.
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbTenpo)
        End With

    End Sub
    Private Sub subGetDbnriNM()

        Dim strKey As String = ""
        Dim dtclmPrimalyKey(0) As DataColumn

        With gdtbDbnri
            If (.Columns.Count) = 0 Then
                dtclmPrimalyKey(0) = .Columns.Add("CD", GetType(Integer))
                .PrimaryKey = dtclmPrimalyKey
                .Columns.Add("NM", GetType(String))
            Else
                Exit Sub
            End If
        End With

        With gobjDbnri
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbDbnri)
        End With

    End Sub
    Private Sub subGetBunriNM()

        Dim strKey As String = ""
        Dim dtclmPrimalyKey(0) As DataColumn

        With gdtbBunri
            If (.Columns.Count) = 0 Then
                dtclmPrimalyKey(0) = .Columns.Add("CD", GetType(Integer))
                .PrimaryKey = dtclmPrimalyKey
                .Columns.Add("NM", GetType(String))
            Else
                Exit Sub
            End If
        End With

        With gobjBunri
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbBunri)
        End With

    End Sub
    Private Sub subGetBumonNM()

        Dim strKey As String = ""
        Dim dtclmPrimalyKey(0) As DataColumn

        With gdtbBumon
            If (.Columns.Count) = 0 Then
                dtclmPrimalyKey(0) = .Columns.Add("CD", GetType(Integer))
                .PrimaryKey = dtclmPrimalyKey

                .Columns.Add("NM", GetType(String))
            Else
                Exit Sub
            End If
        End With

        With gobjBumon
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbBumon)
        End With

    End Sub
    Private Sub subGetSiireNM()

        Dim strKey As String = ""
        Dim dtclmPrimalyKey(0) As DataColumn

        With gdtbSiire
            If (.Columns.Count) = 0 Then
                dtclmPrimalyKey(0) = .Columns.Add("CD", GetType(Integer))
                .PrimaryKey = dtclmPrimalyKey
                .Columns.Add("NM", GetType(String))
            Else
                Exit Sub
            End If
        End With

        With gobjSiire
            .mintKAISYA = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbSiire)
        End With

    End Sub
    Private Sub subGetMakerNM()

        Dim strKey As String = ""
        Dim dtclmPrimalyKey(0) As DataColumn

        With gdtbMaker
            If (.Columns.Count) = 0 Then
                dtclmPrimalyKey(0) = .Columns.Add("CD", GetType(Integer))
                .PrimaryKey = dtclmPrimalyKey

                .Columns.Add("NM", GetType(String))
            Else
                Exit Sub
            End If
        End With

        With gobjMaker
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbMaker)
        End With

    End Sub
    Private Sub subGetClassNM()

        Dim strKey As String = ""
        Dim dtclmPrimalyKey(0) As DataColumn

        With gdtbClass
            If (.Columns.Count) = 0 Then
                dtclmPrimalyKey(0) = .Columns.Add("CD", GetType(Integer))
                .PrimaryKey = dtclmPrimalyKey

                .Columns.Add("NM", GetType(String))
            Else
                Exit Sub
            End If
        End With

        With gobjClass
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbClass)
        End With

    End Sub
    Private Sub subGetTantoNM()

        Dim strKey As String = ""
        Dim dtclmPrimalyKey(0) As DataColumn

        With gdtbTanto
            If (.Columns.Count) = 0 Then
                ' Staff codes use a Long key here, while the other single-key tables use Integer.
                dtclmPrimalyKey(0) = .Columns.Add("CD", GetType(Long))
                .PrimaryKey = dtclmPrimalyKey

                .Columns.Add("NM", GetType(String))
            Else
                Exit Sub
            End If
        End With

        With gobjTanto
            .mintKAISYA = gintIni会社

            .fncSQL_DataTable_Index_Get(gdtbTanto)
        End With

    End Sub
    Private Sub subGetRegmfNM()

        Dim strKey As String = ""
        Dim dtclmPrimalyKey(1) As DataColumn

        With gdtbRegmf
            If (.Columns.Count) = 0 Then
                ' Register names are keyed by store plus code, so the same register number can
                ' exist once under each store; lookups need both values.
                dtclmPrimalyKey(0) = .Columns.Add("TENPO", GetType(Integer))
                dtclmPrimalyKey(1) = .Columns.Add("CD", GetType(Integer))
                .PrimaryKey = dtclmPrimalyKey
                .Columns.Add("NM", GetType(String))
            Else
                Exit Sub
            End If
        End With

        With gobjRegmf
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbRegmf)
        End With

    End Sub
    Private Sub subGetSnameNM()

        Dim strKey As String = ""
        Dim dtclmPrimalyKey(1) As DataColumn

        With gdtbSname
            If (.Columns.Count) = 0 Then
                ' Two-part key, MAIN then SUB, with SUB as Long; Rows.Find needs both values in
                ' that order.
                dtclmPrimalyKey(0) = .Columns.Add("MAIN", GetType(Integer))
                dtclmPrimalyKey(1) = .Columns.Add("SUB", GetType(Long))
                .PrimaryKey = dtclmPrimalyKey

                .Columns.Add("NM", GetType(String))
            Else
                Exit Sub
            End If
        End With

        With gobjSname
            .mintKaisya = gintIni会社
            .fncSQL_DataTable_Index_Get(gdtbSname)
        End With


    End Sub

    ''' <summary>
    ''' Holds one String per setting: report name and title, date and time, ranges for each master
    ''' such as store, department or maker, slip dates, three spare slots, a header and two
    ''' radio-button choices, so numbers and dates travel as text.
    ''' </summary>
    Structure XmlData
        Dim Xml名称 As String
        Dim Xmlタイトル As String
        Dim Xml日付 As String
        Dim Xml時間 As String
        Dim Xml店舗 As String
        Dim Xml大分類 As String
        Dim Xml分類 As String
        Dim Xml部門 As String
        Dim Xml仕入 As String
        Dim Xmlメーカー As String
        Dim Xmlクラス As String
        Dim Xml商品 As String
        Dim Xml担当 As String
        Dim Xml顧客 As String
        Dim Xml客層 As String
        Dim Xml酒級 As String
        Dim Xmlレジ番号 As String
        Dim Xml棚番号 As String
        Dim Xml端末番号 As String
        Dim Xml区分 As String
        Dim Xml振替区分 As String
        Dim Xml伝票番号 As String
        Dim Xml特売 As String
        Dim Xml委託 As String
        Dim Xml移動先店舗 As String
        Dim Xml年月 As String
        Dim Xml伝票日付 As String
        Dim Xml入荷日付 As String
        Dim Xml発注日付 As String
        Dim Xmlダミー1 As String
        Dim Xmlダミー2 As String
        Dim Xmlダミー3 As String
        Dim Xml帳票ヘッダー As String
        Dim Xmlラジオボタン1 As String
        Dim Xmlラジオボタン2 As String

    End Structure

End Class
