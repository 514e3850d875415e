' Stands in for the DevExpress print preview window: shows a document's pages one at a time, with buttons to page through them and to print them.
Namespace DevExpress.XtraPrinting
    Friend Class PrintPreviewForm
        Inherits System.Windows.Forms.Form

        Private ReadOnly link As PrintableComponentLink
        Private ReadOnly pages As List(Of Page)
        ''' <summary>
        ''' The page shows at its bitmap's own size in a scrolling panel, with none of the zoom the
        ''' DevExpress preview offers.
        ''' </summary>
        Private ReadOnly picture As New PictureBox With {.SizeMode = PictureBoxSizeMode.AutoSize, .Location = New Point(10, 10)}
        Private ReadOnly pageLabel As New ToolStripLabel
        Private pageIndex As Integer

        Friend Sub New(ByVal link As PrintableComponentLink, ByVal pages As List(Of Page))
            Me.link = link
            Me.pages = pages
            Text = "Print Preview"
            Size = New Size(900, 700)
            StartPosition = FormStartPosition.CenterScreen
            Dim view As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.DimGray}
            view.Controls.Add(picture)
            Dim tools As New ToolStrip
            tools.Items.Add("Print", Nothing, AddressOf PrintPages)
            tools.Items.Add("<", Nothing, Sub(s As Object, e As EventArgs) ShowPage(pageIndex - 1))
            tools.Items.Add(pageLabel)
            tools.Items.Add(">", Nothing, Sub(s As Object, e As EventArgs) ShowPage(pageIndex + 1))
            Controls.Add(view)
            Controls.Add(tools)
            ShowPage(0)
        End Sub

        ' Page n of the document, with its number and the page count on the tool bar.
        Friend Sub ShowPage(ByVal index As Integer)
            If index < 0 OrElse index >= pages.Count Then Return
            pageIndex = index
            If picture.Image IsNot Nothing Then picture.Image.Dispose()
            picture.Image = pages(index).ToBitmap()
            pageLabel.Text = (index + 1) & " / " & pages.Count
        End Sub

        Private Sub PrintPages(ByVal sender As Object, ByVal e As EventArgs)
            ' Print sends the link's pages through the standard Windows print dialog, not the
            ' DevExpress printing system.
            Using dialog As New PrintDialog With {.Document = link.NewDocument(), .UseEXDialog = True}
                Try
                    If dialog.ShowDialog(Me) = DialogResult.OK Then dialog.Document.Print()
                Catch ex As Exception
                    MessageBox.Show(Me, ex.Message, Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End Try
            End Using
        End Sub
    End Class
End Namespace
