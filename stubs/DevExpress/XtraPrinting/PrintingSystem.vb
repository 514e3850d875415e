' Stands in for DevExpress.XtraPrinting.PrintingSystem: holds its links and the pages the last document was laid out in.
Namespace DevExpress.XtraPrinting
    Public Class PrintingSystem
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Links As New LinkCollection
        Public ReadOnly Property Pages As New List(Of Page)

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LinkCollection
        Inherits List(Of Object)

        Public Overloads Sub AddRange(ByVal links() As Object)
            MyBase.AddRange(links)
        End Sub
    End Class

    ' One laid-out page: the texts it prints, each in its box (hundredths of an inch).
    Public Class Page
        Friend ReadOnly Texts As New List(Of PageText)
        Friend Property PageSize As Size

        ' The page's texts in print order, one a line: a test or a reader sees what is printed.
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Texts.Select(Function(t) t.Text))
        End Function

        ' Draws the page in hundredths of an inch (a printer's unit; a bitmap of 100 dots an inch for the preview).
        Friend Sub Draw(ByVal graphics As Graphics)
            graphics.PageUnit = GraphicsUnit.Display
            For Each text As PageText In Texts
                If text.Shaded Then
                    graphics.FillRectangle(Brushes.Gainsboro, text.Bounds)
                    graphics.DrawRectangle(Pens.Gray, text.Bounds.X, text.Bounds.Y, text.Bounds.Width, text.Bounds.Height)
                End If
                Using format As New StringFormat With {.Alignment = text.Alignment, .LineAlignment = StringAlignment.Center, .Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                    graphics.DrawString(text.Text, text.Font, Brushes.Black, RectangleF.Inflate(text.Bounds, -2, 0), format)
                End Using
            Next
        End Sub

        Friend Function ToBitmap() As Bitmap
            Dim image As New Bitmap(PageSize.Width, PageSize.Height)
            image.SetResolution(100, 100)
            Using graphics As Graphics = Graphics.FromImage(image)
                graphics.Clear(Color.White)
                Draw(graphics)
            End Using
            Return image
        End Function
    End Class

    Friend Class PageText
        Public Text As String
        Public Bounds As RectangleF
        Public Font As Font
        Public Alignment As StringAlignment
        Public Shaded As Boolean
    End Class
End Namespace
