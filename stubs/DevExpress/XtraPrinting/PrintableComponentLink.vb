' Stands in for DevExpress.XtraPrinting.PrintableComponentLink: lays a grid control out in pages (paper, orientation, margins,
' page header and footer; the visible columns' captions, each row's display text, a master row's detail rows when the view prints
' details) and shows the pages in a print preview window that can print them. Sizes are in hundredths of an inch.
Namespace DevExpress.XtraPrinting
    Public Class PrintableComponentLink
        Inherits System.ComponentModel.Component

        ' One printed line of a grid: its cells' texts and widths, how far it is indented, and whether it is a caption line.
        Private Class GridLine
            Public Texts As New List(Of String)
            Public Widths As New List(Of Single)
            Public Indent As Single
            Public Caption As Boolean
        End Class

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property Component As Object
        Public Property Landscape As Boolean
        Public Property Margins As New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Public Property PaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.Letter
        Public Property PageHeaderFooter As Object = New PageHeaderFooter
        Public ReadOnly Property ImageCollection As New DevExpress.Utils.ImageCollection
        Public Property Owner As Object
        Public Property PrintingSystem As PrintingSystem
        Public Property PrintingSystemBase As PrintingSystem

        ' The pages of the document, kept by the printing system (one of the link's own when none is given).
        Private ReadOnly Property Pages As List(Of Page)
            Get
                If PrintingSystem Is Nothing Then PrintingSystem = New PrintingSystem
                Return PrintingSystem.Pages
            End Get
        End Property

        Public Sub ClearDocument()
            Pages.Clear()
        End Sub

        Private Function PageSize() As Size
            Dim size As Size
            Select Case PaperKind
                Case System.Drawing.Printing.PaperKind.A4
                    size = New Size(827, 1169)
                Case System.Drawing.Printing.PaperKind.Legal
                    size = New Size(850, 1400)
                Case Else
                    size = New Size(850, 1100)
            End Select
            Return If(Landscape, New Size(size.Height, size.Width), size)
        End Function

        ' Lays the component out in pages: each page has the header, the column captions, as many lines as fit, and the footer.
        Public Sub CreateDocument()
            Pages.Clear()
            Dim grid As DevExpress.XtraGrid.GridControl = TryCast(Component, DevExpress.XtraGrid.GridControl)
            Dim font As Font = If(grid Is Nothing, Control.DefaultFont, grid.Font)
            Dim captionFont As New Font(font, FontStyle.Bold)
            Dim size As Size = PageSize()
            Dim area As New RectangleF(Margins.Left, Margins.Top, size.Width - Margins.Left - Margins.Right, size.Height - Margins.Top - Margins.Bottom)
            Dim headerFooter As PageHeaderFooter = TryCast(PageHeaderFooter, PageHeaderFooter)
            Dim headerHeight As Single = AreaHeight(If(headerFooter Is Nothing, Nothing, headerFooter.Header))
            Dim footerHeight As Single = AreaHeight(If(headerFooter Is Nothing, Nothing, headerFooter.Footer))
            Dim lineHeight As Single = font.GetHeight(100) + 6
            Dim lines As List(Of GridLine) = GridLines(grid, area.Width)
            Dim page As Page = Nothing
            Dim y As Single
            For Each line As GridLine In lines
                If page Is Nothing OrElse y + lineHeight > area.Bottom - footerHeight Then
                    page = New Page With {.PageSize = size}
                    Pages.Add(page)
                    y = area.Top + headerHeight
                    ' Each page repeats the column captions above its rows.
                    If Not line.Caption Then
                        AddLine(page, lines(0), area.Left, y, lineHeight, captionFont)
                        y += lineHeight
                    End If
                End If
                AddLine(page, line, area.Left, y, lineHeight, If(line.Caption, captionFont, font))
                y += lineHeight
            Next
            If Pages.Count = 0 Then Pages.Add(New Page With {.PageSize = size})
            For i As Integer = 0 To Pages.Count - 1
                If headerFooter Is Nothing Then Exit For
                AddArea(Pages(i), headerFooter.Header, New RectangleF(area.Left, area.Top, area.Width, headerHeight), i, Pages.Count)
                AddArea(Pages(i), headerFooter.Footer, New RectangleF(area.Left, area.Bottom - footerHeight, area.Width, footerHeight), i, Pages.Count)
            Next
        End Sub

        Private Shared Function AreaHeight(ByVal pageArea As PageArea) As Single
            If pageArea Is Nothing OrElse pageArea.Content.Cast(Of String)().All(Function(t) String.IsNullOrEmpty(t)) Then Return 0
            Return pageArea.Font.GetHeight(100) + 20
        End Function

        ' The captions and rows of the grid's main view, each master row followed by its detail rows when the view prints details.
        Private Shared Function GridLines(ByVal grid As DevExpress.XtraGrid.GridControl, ByVal width As Single) As List(Of GridLine)
            Dim lines As New List(Of GridLine)
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = If(grid Is Nothing, Nothing, TryCast(grid.MainView, DevExpress.XtraGrid.Views.Grid.GridView))
            If view Is Nothing Then Return lines
            Dim columns As List(Of DevExpress.XtraGrid.Columns.GridColumn) = PrintedColumns(view)
            lines.Add(CaptionLine(columns, 0, width))
            For rowHandle As Integer = 0 To view.DataRowCount - 1
                lines.Add(RowLine(view, rowHandle, columns, 0, width))
                If Not view.OptionsPrint.PrintDetails Then Continue For
                Dim level As DevExpress.XtraGrid.GridLevelNode = grid.DetailLevel(view.RowObject(rowHandle))
                Dim template As DevExpress.XtraGrid.Views.Grid.GridView = If(level Is Nothing, Nothing, TryCast(level.LevelTemplate, DevExpress.XtraGrid.Views.Grid.GridView))
                If template Is Nothing Then Continue For
                Dim detail As New DevExpress.XtraGrid.Views.Grid.GridView With {.DetailRows = New BindingSource(DirectCast(view.RowObject(rowHandle), DataRowView).CreateChildView(level.RelationName), Nothing)}
                If detail.DataRowCount = 0 Then Continue For
                Dim detailColumns As List(Of DevExpress.XtraGrid.Columns.GridColumn) = PrintedColumns(template)
                Dim captions As GridLine = CaptionLine(detailColumns, 30, width)
                captions.Caption = False
                lines.Add(captions)
                For detailRow As Integer = 0 To detail.DataRowCount - 1
                    lines.Add(RowLine(detail, detailRow, detailColumns, 30, width))
                Next
            Next
            Return lines
        End Function

        Private Shared Function PrintedColumns(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView) As List(Of DevExpress.XtraGrid.Columns.GridColumn)
            Return view.Columns.Cast(Of DevExpress.XtraGrid.Columns.GridColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) If(c.VisibleIndex < 0, Integer.MaxValue, c.VisibleIndex)).ToList()
        End Function

        ' The columns share the page's width in the proportion of their widths in the grid.
        Private Shared Function CaptionLine(ByVal columns As List(Of DevExpress.XtraGrid.Columns.GridColumn), ByVal indent As Single, ByVal width As Single) As GridLine
            Dim line As New GridLine With {.Indent = indent, .Caption = True}
            Dim total As Single = columns.Sum(Function(c) CSng(Math.Max(c.Width, 1)))
            For Each column As DevExpress.XtraGrid.Columns.GridColumn In columns
                line.Texts.Add(If(column.Caption, ""))
                line.Widths.Add(Math.Max(column.Width, 1) / total * (width - indent))
            Next
            Return line
        End Function

        Private Shared Function RowLine(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowHandle As Integer, ByVal columns As List(Of DevExpress.XtraGrid.Columns.GridColumn), ByVal indent As Single, ByVal width As Single) As GridLine
            Dim line As GridLine = CaptionLine(columns, indent, width)
            line.Caption = False
            For i As Integer = 0 To columns.Count - 1
                line.Texts(i) = view.GetRowCellDisplayText(rowHandle, columns(i))
            Next
            Return line
        End Function

        Private Shared Sub AddLine(ByVal page As Page, ByVal line As GridLine, ByVal left As Single, ByVal top As Single, ByVal height As Single, ByVal font As Font)
            Dim x As Single = left + line.Indent
            For i As Integer = 0 To line.Texts.Count - 1
                page.Texts.Add(New PageText With {.Text = line.Texts(i), .Bounds = New RectangleF(x, top, line.Widths(i), height), .Font = font, .Alignment = StringAlignment.Near, .Shaded = line.Caption OrElse line.Indent > 0})
                x += line.Widths(i)
            Next
        End Sub

        ' The left, centre and right texts of a page header or footer, with the page number, page count and date filled in.
        Private Shared Sub AddArea(ByVal page As Page, ByVal pageArea As PageArea, ByVal bounds As RectangleF, ByVal index As Integer, ByVal count As Integer)
            Dim alignments() As StringAlignment = {StringAlignment.Near, StringAlignment.Center, StringAlignment.Far}
            For i As Integer = 0 To Math.Min(pageArea.Content.Count, 3) - 1
                If String.IsNullOrEmpty(pageArea.Content(i)) Then Continue For
                Dim text As String = pageArea.Content(i).Replace("[Page # of Pages #]", (index + 1) & " of " & count).Replace("[Page #]", CStr(index + 1)).Replace("[Pages #]", CStr(count)).Replace("[Date Printed]", Date.Today.ToShortDateString()).Replace("[Time Printed]", Date.Now.ToShortTimeString())
                page.Texts.Add(New PageText With {.Text = text, .Bounds = bounds, .Font = pageArea.Font, .Alignment = alignments(i)})
            Next
        End Sub

        ' A print document of the pages: what the preview's Print button prints.
        Friend Function NewDocument() As System.Drawing.Printing.PrintDocument
            Dim document As New System.Drawing.Printing.PrintDocument
            Dim pageIndex As Integer
            Dim size As Size = PageSize()
            document.DefaultPageSettings.Landscape = Landscape
            document.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize(PaperKind.ToString(), If(Landscape, size.Height, size.Width), If(Landscape, size.Width, size.Height))
            document.DefaultPageSettings.Margins = Margins
            AddHandler document.BeginPrint, Sub(s As Object, e As System.Drawing.Printing.PrintEventArgs) pageIndex = 0
            AddHandler document.PrintPage,
                Sub(s As Object, e As System.Drawing.Printing.PrintPageEventArgs)
                    If pageIndex < Pages.Count Then Pages(pageIndex).Draw(e.Graphics)
                    pageIndex += 1
                    e.HasMorePages = pageIndex < Pages.Count
                End Sub
            Return document
        End Function

        ' Shows the pages in a preview window (not modal) whose tool bar pages through them and prints them.
        Public Sub ShowRibbonPreview(ByVal lookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel)
            If Pages.Count = 0 Then CreateDocument()
            Dim preview As New PrintPreviewForm(Me, Pages.ToList())
            preview.Show()
        End Sub
    End Class
End Namespace
