' Plain stand-in of the report engine GrapeCity.ActiveReports, which no registry serves: only
' what mFrmRptPrint calls. A SectionReport lays its page header, detail (one per row of its
' DataTable) and page footer out on pages of positioned texts; the pages are drawn with
' System.Drawing in the Viewer control and on the printer, and handed on to PDFsharp for PDF.
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace GrapeCity.ActiveReports

    ''' <summary>A report of three sections; units are inches.</summary>
    Public Class SectionReport
        Public ReadOnly PageHeader As New PageHeader
        Public ReadOnly Detail As New Detail
        Public ReadOnly PageFooter As New PageFooter
        Public Property DataSource As DataTable
        ''' <summary>
        ''' Landscape and a single Margin for all four sides belong to the report itself in this
        ''' stub. ActiveReports keeps them in PageSettings, as Orientation and Margins.
        ''' </summary>
        Public Property Landscape As Boolean
        Public Property Margin As Single = 0.5F
        Public ReadOnly Property Document As New SectionDocument
        Public ReadOnly Property PageNumber As Integer
            Get
                Return Document.Pages.Count
            End Get
        End Property

        ''' <summary>Lays the rows of DataSource out on pages.</summary>
        Public Sub Run()
            ' Pages here are always A4 (8.27 by 11.69 inches), whatever the printer's paper.
            ' ActiveReports takes the paper size from PageSettings.
            Dim sngWidth As Single = If(Landscape, 11.69F, 8.27F)
            Dim sngHeight As Single = If(Landscape, 8.27F, 11.69F)
            Document.Pages.Clear()
            Document.Landscape = Landscape
            Dim pgeCurrent As Page = Nothing
            Dim sngY As Single
            Dim sngBottom As Single = sngHeight - Margin - PageFooter.Height
            For Each drwRow As DataRow In DataSource.Rows
                If pgeCurrent Is Nothing OrElse sngY + Detail.Height > sngBottom Then
                    If pgeCurrent IsNot Nothing Then PageFooter.subPrint(pgeCurrent, Margin, sngBottom, Nothing)
                    pgeCurrent = New Page With {.Width = sngWidth, .Height = sngHeight}
                    Document.Pages.Add(pgeCurrent)
                    sngY = PageHeader.subPrint(pgeCurrent, Margin, Margin, Nothing)
                End If
                sngY = Detail.subPrint(pgeCurrent, Margin, sngY, drwRow)
            Next
            If pgeCurrent IsNot Nothing Then PageFooter.subPrint(pgeCurrent, Margin, sngBottom, Nothing)
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.SectionReportModel

    Public MustInherit Class ARControl
        Public Left, Top, Width As Single
        Public Height As Single = 0.2F
        Public Text As String = ""
        Public Font As New Font("IPAGothic", 9)
        Public Alignment As TextAlignment = TextAlignment.Left
    End Class

    Public Class Label
        Inherits ARControl
    End Class

    ''' <summary>Takes the value of DataField from the row, formatted with OutputFormat.</summary>
    Public Class TextBox
        Inherits ARControl
        Public DataField As String = ""
        Public OutputFormat As String = ""
    End Class

    Public MustInherit Class Section
        Public ReadOnly Controls As New List(Of ARControl)
        Public Height As Single = 0.25F
        ''' <summary>Raised before the section is printed, so that its controls can be set.</summary>
        Public Event Format As EventHandler

        Friend Function subPrint(ByVal pgePage As Page, ByVal sngX As Single, ByVal sngY As Single, ByVal drwRow As DataRow) As Single
            RaiseEvent Format(Me, EventArgs.Empty)
            For Each ctlItem As ARControl In Controls
                Dim strText As String = ctlItem.Text
                Dim txtItem As TextBox = TryCast(ctlItem, TextBox)
                If txtItem IsNot Nothing AndAlso drwRow IsNot Nothing AndAlso txtItem.DataField <> "" Then
                    Dim objValue As Object = drwRow(txtItem.DataField)
                    strText = If(TypeOf objValue Is IFormattable AndAlso txtItem.OutputFormat <> "",
                                 CType(objValue, IFormattable).ToString(txtItem.OutputFormat, Nothing), objValue.ToString())
                End If
                pgePage.Items.Add(New PageItem With {.Text = strText, .Font = ctlItem.Font, .Alignment = ctlItem.Alignment,
                                  .Bounds = New RectangleF(sngX + ctlItem.Left, sngY + ctlItem.Top, ctlItem.Width, ctlItem.Height)})
            Next
            Return sngY + Height
        End Function
    End Class

    Public Class PageHeader
        Inherits Section
    End Class

    Public Class Detail
        Inherits Section
    End Class

    Public Class PageFooter
        Inherits Section
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Document.Section

    Public Enum TextAlignment
        Left
        Center
        Right
    End Enum

    Public Class PageItem
        Public Text As String
        Public Font As Font
        Public Alignment As TextAlignment
        Public Bounds As RectangleF
    End Class

    ''' <summary>One page: its size and its texts, in inches.</summary>
    Public Class Page
        Public Width, Height As Single
        Public ReadOnly Items As New List(Of PageItem)

        ''' <summary>Draws the page on g, whose world unit is the point, from its origin.</summary>
        Public Sub Draw(ByVal g As Graphics)
            For Each itmText As PageItem In Items
                Using sfmAlign As New StringFormat With {.LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.Character,
                                                         .FormatFlags = StringFormatFlags.NoWrap,
                                                         .Alignment = CType(itmText.Alignment, StringAlignment)},
                      fntWorld As New Font(itmText.Font.FontFamily, itmText.Font.SizeInPoints, itmText.Font.Style, GraphicsUnit.World)
                    g.DrawString(itmText.Text, fntWorld, Brushes.Black,
                                 New RectangleF(itmText.Bounds.X * 72, itmText.Bounds.Y * 72,
                                                itmText.Bounds.Width * 72, itmText.Bounds.Height * 72), sfmAlign)
                End Using
            Next
        End Sub
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Document

    Public Class SectionDocument
        Public ReadOnly Pages As New List(Of Page)
        Public ReadOnly Printer As New Extensibility.Printing.Printer
        Public Landscape As Boolean

        ''' <summary>Prints every page on Printer.PrinterName; the dialogs are not offered here.</summary>
        Public Function Print(ByVal blnShowPrintDialog As Boolean, ByVal blnShowStatusDialog As Boolean) As Boolean
            Dim intPage As Integer = 0
            Using pdcDocument As New PrintDocument
                pdcDocument.PrinterSettings.PrinterName = Printer.PrinterName
                If Not pdcDocument.PrinterSettings.IsValid Then Return False
                pdcDocument.DefaultPageSettings.Landscape = Landscape
                AddHandler pdcDocument.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        e.Graphics.PageUnit = GraphicsUnit.Point
                        e.Graphics.TranslateTransform(-e.PageSettings.HardMarginX * 0.72F, -e.PageSettings.HardMarginY * 0.72F)
                        Pages(intPage).Draw(e.Graphics)
                        intPage += 1
                        e.HasMorePages = intPage < Pages.Count
                    End Sub
                pdcDocument.Print()
            End Using
            Return True
        End Function
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Extensibility.Printing
    Public Class Printer
        Public PrinterName As String = ""
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.Export.Pdf.Section

    ''' <summary>Writes the pages as a PDF through PDFsharp, with the IPA Gothic font of fonts-ipafont-gothic.</summary>
    Public Class PdfExport

        Private Class IPAFontResolver
            Implements IFontResolver
            Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
                Return New FontResolverInfo("IPAGothic")
            End Function
            Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
                Return System.IO.File.ReadAllBytes("/usr/share/fonts/opentype/ipafont-gothic/ipag.ttf")
            End Function
        End Class

        Shared Sub New()
            GlobalFontSettings.FontResolver = New IPAFontResolver
        End Sub

        Public Sub Export(ByVal docDocument As SectionDocument, ByVal strFilePath As String)
            Using pdfDocument As New PdfDocument
                For Each pgeSource As Page In docDocument.Pages
                    Dim pdfPage As PdfPage = pdfDocument.AddPage()
                    pdfPage.Width = XUnit.FromInch(pgeSource.Width)
                    pdfPage.Height = XUnit.FromInch(pgeSource.Height)
                    Using gfx As XGraphics = XGraphics.FromPdfPage(pdfPage)
                        For Each itmText As PageItem In pgeSource.Items
                            Dim rctBounds As New XRect(itmText.Bounds.X * 72, itmText.Bounds.Y * 72, itmText.Bounds.Width * 72, itmText.Bounds.Height * 72)
                            Dim xfmAlign As XStringFormat = {XStringFormats.CenterLeft, XStringFormats.Center, XStringFormats.CenterRight}(itmText.Alignment)
                            ' Every text is drawn in IPAGothic at its point size, ignoring the
                            ' control's font family, bold and italic. ActiveReports' PdfExport
                            ' uses each control's own font.
                            gfx.DrawString(itmText.Text, New XFont("IPAGothic", itmText.Font.SizeInPoints), XBrushes.Black, rctBounds, xfmAlign)
                        Next
                    End Using
                Next
                pdfDocument.Save(strFilePath)
            End Using
        End Sub

    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Viewer.Win

    ''' <summary>Shows the pages of a document one under another, scrolled as needed.</summary>
    Public Class Viewer
        Inherits ScrollableControl

        Private mdocDocument As SectionDocument
        Private Const C_DPI As Single = 96
        Private Const C_GAP As Integer = 10

        ''' <summary>
        ''' This viewer only draws the pages. It has none of the toolbar, zoom or page navigation of
        ''' the ActiveReports Viewer.
        ''' </summary>
        Public Sub New()
            AutoScroll = True
            BackColor = Color.DimGray
            DoubleBuffered = True
        End Sub

        Public Property Document As SectionDocument
            Get
                Return mdocDocument
            End Get
            Set(value As SectionDocument)
                mdocDocument = value
                Dim intHeight As Integer = C_GAP
                Dim intWidth As Integer = 0
                For Each pgeItem As Page In value.Pages
                    intHeight += CInt(pgeItem.Height * C_DPI) + C_GAP
                    intWidth = Math.Max(intWidth, CInt(pgeItem.Width * C_DPI) + 2 * C_GAP)
                Next
                AutoScrollMinSize = New Size(intWidth, intHeight)
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mdocDocument Is Nothing Then Exit Sub
            Dim intTop As Integer = C_GAP + AutoScrollPosition.Y
            For Each pgeItem As Page In mdocDocument.Pages
                Dim rctPage As New Rectangle(C_GAP + AutoScrollPosition.X, intTop, CInt(pgeItem.Width * C_DPI), CInt(pgeItem.Height * C_DPI))
                If rctPage.IntersectsWith(e.ClipRectangle) Then
                    e.Graphics.FillRectangle(Brushes.White, rctPage)
                    Dim stsSaved As Drawing2D.GraphicsState = e.Graphics.Save()
                    e.Graphics.TranslateTransform(rctPage.X, rctPage.Y)
                    e.Graphics.ScaleTransform(e.Graphics.DpiX / 72, e.Graphics.DpiY / 72)
                    pgeItem.Draw(e.Graphics)
                    e.Graphics.Restore(stsSaved)
                End If
                intTop += rctPage.Height + C_GAP
            Next
        End Sub
    End Class

End Namespace
