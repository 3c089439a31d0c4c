Option Explicit On

Imports FrmKMF_Out.ModKMF_Out_Main
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.SectionReportModel

''' <summary>
''' 顧客マスタ一覧の帳票：検索結果 gDBTable を gintPrintType に従い 1:プレビュー 2:即印字 3:ＰＤＦ 出力する。
''' </summary>
Public Class mFrmRptPrint
    Inherits System.Windows.Forms.Form

    '印字する列：列名, 帳票ヘッダ項目の番号, 幅（インチ）, 書式
    Private Shared ReadOnly mobj印字列(,) As Object = {
        {"CCD", 3, 1.3F, "#0"}, {"NM", 4, 2.2F, ""}, {"KANA", 5, 2.2F, ""},
        {"TEL", 6, 1.3F, ""}, {"ZIPCD", 11, 0.9F, ""}, {"ADDR1", 12, 2.7F, ""}}

    ''' <summary>
    ''' Landscape because the six columns together are 10.6 inches wide (1.3 + 2.2 + 2.2 + 1.3 + 0.9
    ''' + 2.7), to match the 10.7-inch header labels.
    ''' </summary>
    Private ReadOnly mrptReport As New SectionReport With {.Landscape = True}
    Private ReadOnly vwrReport As New GrapeCity.ActiveReports.Viewer.Win.Viewer With {.Dock = DockStyle.Fill}

    ''' <summary>
    ''' The form is built in code. The viewer fills the client area and shows the preview for any
    ''' gintPrintType other than 2 or 3.
    ''' </summary>
    Public Sub New()
        Me.Text = gHeaderTitle
        Me.ClientSize = New Size(1000, 680)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Controls.Add(vwrReport)
    End Sub

    ''' <summary>
    ''' The report is built and run before the output is chosen, so all three outputs use the same
    ''' laid-out Document. Cases 2 and 3 close the form straight after, so only the preview keeps it
    ''' open.
    ''' </summary>
    Private Sub mFrmRptPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        subReport作成()
        mrptReport.Run()
        vwrReport.Document = mrptReport.Document
        Select Case gintPrintType
            Case 2 '即印字
                ' The two False arguments print to gstriniプリンター without a print dialog or a status
                ' dialog.
                mrptReport.Document.Printer.PrinterName = gstriniプリンター
                mrptReport.Document.Print(False, False)
                Me.Close()
            Case 3 'ＰＤＦ
                Dim pdfExport As New PdfExport
                ' The PDF is written to the path held in gobjCommDB.mstrCSV_Write_File_Name.
                pdfExport.Export(mrptReport.Document, gobjCommDB.mstrCSV_Write_File_Name)
                Me.Close()
        End Select
    End Sub

    '帳票レイアウト：ページヘッダ（タイトル・作成日時・検索条件・列見出し）、明細、ページフッタ（頁）
    Private Sub subReport作成()
        ' sngLeft moves right column by column. sngTop starts at 0.7 inch, below the title (0 to
        ' 0.35) and the creation-time line, which starts at 0.35.
        Dim sngLeft As Single = 0
        Dim sngTop As Single = 0.7F

        With mrptReport
            .DataSource = gDBTable
            .PageHeader.Controls.Add(New Label With {.Text = gHeaderTitle, .Width = 10.7F, .Height = 0.35F,
                                     .Font = New Font("IPAGothic", 16), .Alignment = TextAlignment.Center})
            ' gintSTART_Time \ 100 drops the last two digits, so 134502 gives 1345, shown as
            ' "13:45".
            .PageHeader.Controls.Add(New Label With {.Left = 7.7F, .Top = 0.35F, .Width = 3.0F, .Alignment = TextAlignment.Right,
                                     .Text = "作成日時：" & Format(gintSTART_Date, "0000/00/00") & " " & Format(gintSTART_Time \ 100, "00:00")})
            ' Index 0 is skipped. Each flagged item with a where condition adds one line
            ' "name：from ～ to", and each line moves the column headings down 0.2 inch.
            For i As Integer = 1 To gudt項目Data.Length - 1
                If gudt項目Data(i).mintFlag = 1 AndAlso gPara基本(i).blnWhereFlag Then
                    .PageHeader.Controls.Add(New Label With {.Top = sngTop, .Width = 10.7F,
                                             .Text = Trim(gudt項目Data(i).mstrName) & "：" & gPara基本(i).lngFrom & " ～ " & gPara基本(i).lngTo})
                    sngTop += 0.2F
                End If
            Next
            sngTop += 0.1F
            ' A column missing from gDBTable takes no width, so the columns after it shift left.
            ' Each label is 0.1 inch narrower than its column, which leaves a gap; e.g. CCD spans
            ' 0 to 1.2 and NM starts at 1.3.
            For i As Integer = 0 To mobj印字列.GetUpperBound(0)
                If gDBTable.Columns.Contains(CStr(mobj印字列(i, 0))) Then
                    ' Only formatted columns (here CCD with "#0") are right-aligned, in both the
                    ' heading and the detail.
                    Dim enmAlign As TextAlignment = If(CStr(mobj印字列(i, 3)) = "", TextAlignment.Left, TextAlignment.Right)
                    .PageHeader.Controls.Add(New Label With {.Left = sngLeft, .Top = sngTop, .Width = CSng(mobj印字列(i, 2)) - 0.1F,
                                             .Text = gstr帳票ヘッダ項目Data(CInt(mobj印字列(i, 1))), .Alignment = enmAlign})
                    .Detail.Controls.Add(New TextBox With {.Left = sngLeft, .Width = CSng(mobj印字列(i, 2)) - 0.1F, .Alignment = enmAlign,
                                         .DataField = CStr(mobj印字列(i, 0)), .OutputFormat = CStr(mobj印字列(i, 3))})
                    sngLeft += CSng(mobj印字列(i, 2))
                End If
            Next
            ' sngTop is now the top of the heading row, so the 0.3 added makes room for that row.
            .PageHeader.Height = sngTop + 0.3F
            Dim lblPage As New Label With {.Width = 10.7F, .Alignment = TextAlignment.Center}
            .PageFooter.Controls.Add(lblPage)
            ' The footer's Format runs before each page footer is printed, so the label shows that
            ' page's number, e.g. "- 3 -".
            AddHandler .PageFooter.Format, Sub() lblPage.Text = "- " & mrptReport.PageNumber & " -"
        End With
    End Sub

End Class
