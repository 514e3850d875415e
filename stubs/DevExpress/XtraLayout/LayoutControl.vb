' Stands in for DevExpress.XtraLayout.LayoutControl: a panel that keeps each control where the designer put it and draws the item captions and group frames.
Namespace DevExpress.XtraLayout
    Public Class LayoutControl
        Inherits System.Windows.Forms.Panel
        Implements System.ComponentModel.ISupportInitialize

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
        End Sub

        Public Property Root As LayoutControlGroup
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property HiddenItems As New HiddenItemCollection
        Public Property AllowCustomizationMenu As Boolean = True

        ' The controls keep the places the designer gave them, so there is no layout to hold back.
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
        End Sub

        ' The controls already sit where the designer sized them.
        Public Sub BestFit()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            AddHandler e.Control.VisibleChanged, Sub() Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Root IsNot Nothing Then PaintGroup(e.Graphics, Root)
        End Sub

        ' Draws the captions of a group's items and returns the area they cover, so the group frame can be drawn round it.
        ' A tab page has no frame of its own: the tab strip names it.
        Private Function PaintGroup(ByVal g As Graphics, ByVal group As LayoutControlGroup, Optional ByVal framed As Boolean = True) As Rectangle
            Dim area As Rectangle = Rectangle.Empty
            For Each item As BaseLayoutItem In group.Items
                Dim bounds As Rectangle = Rectangle.Empty
                If TypeOf item Is LayoutControlGroup Then
                    bounds = PaintGroup(g, DirectCast(item, LayoutControlGroup))
                ElseIf TypeOf item Is TabbedControlGroup Then
                    ' Only the shown page's controls are visible, so only its captions are drawn.
                    For Each page As LayoutControlGroup In DirectCast(item, TabbedControlGroup).TabPages.OfType(Of LayoutControlGroup)()
                        Dim pageArea As Rectangle = PaintGroup(g, page, False)
                        If Not pageArea.IsEmpty Then bounds = If(bounds.IsEmpty, pageArea, Rectangle.Union(bounds, pageArea))
                    Next
                    ' The tab strip sits above the pages.
                    If Not bounds.IsEmpty Then bounds = Rectangle.Union(bounds, New Rectangle(bounds.Left, bounds.Top - 28, bounds.Width, 28))
                ElseIf TypeOf item Is LayoutControlItem Then
                    Dim c As Control = DirectCast(item, LayoutControlItem).Control
                    If c IsNot Nothing AndAlso c.Visible Then
                        bounds = c.Bounds
                        bounds.Offset(AutoScrollPosition)
                        If item.TextVisible AndAlso Not String.IsNullOrEmpty(item.Text) Then
                            Dim width As Integer = If(item.TextSize.Width > 0, item.TextSize.Width, CInt(g.MeasureString(item.Text, Font).Width) + 1)
                            Dim caption As New Rectangle(bounds.Left - width - item.TextToControlDistance, bounds.Top, width, bounds.Height)
                            TextRenderer.DrawText(g, item.Text, Font, caption, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
                            bounds = Rectangle.Union(bounds, caption)
                        End If
                    End If
                End If
                If Not bounds.IsEmpty Then area = If(area.IsEmpty, bounds, Rectangle.Union(area, bounds))
            Next
            If Not area.IsEmpty AndAlso framed AndAlso group.GroupBordersVisible Then
                area.Inflate(6, 6)
                If group.TextVisible AndAlso Not String.IsNullOrEmpty(group.Text) Then
                    Dim header As New Rectangle(area.Left, area.Top - 20, area.Width, 20)
                    TextRenderer.DrawText(g, group.Text, New Font(Font, FontStyle.Bold), header, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                    area = Rectangle.Union(area, header)
                End If
                g.DrawRectangle(SystemPens.ControlDark, area)
            End If
            Return area
        End Function
    End Class
End Namespace
