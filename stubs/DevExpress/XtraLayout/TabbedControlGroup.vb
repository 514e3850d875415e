' Stands in for DevExpress.XtraLayout.TabbedControlGroup: pages of layout items under a tab strip; only the selected page's controls show.
Namespace DevExpress.XtraLayout
    ''' <summary>
    ''' DevExpress has the layout control paint the tab header itself. This stub instead leaves
    ''' every control where the designer put it. At EndInit it adds a separate TabStrip child
    ''' control above the pages' controls. It then switches the Visible property of those controls
    ''' whenever the selected page or the group's shown state changes.
    ''' </summary>
    Public Class TabbedControlGroup
        Inherits TabbedGroup
        Implements System.ComponentModel.ISupportInitialize

        Private _selectedTabPage As LayoutControlGroup
        Private shown As Boolean = True
        Private header As TabStrip

        Public Event Click As EventHandler

        Public Sub New()
            TabPages = New LayoutGroupItemCollection(Me)
        End Sub

        Public ReadOnly Property TabPages As LayoutGroupItemCollection
        Public ReadOnly Property AppearanceTabPage As New DevExpress.XtraTab.PageAppearance
        Public Property HeaderAutoFill As DevExpress.Utils.DefaultBoolean

        Public ReadOnly Property SelectedTabPageName As String
            Get
                Return If(_selectedTabPage Is Nothing, "", _selectedTabPage.Name)
            End Get
        End Property

        ' The controls keep the places the designer gave them, so there is no layout to hold back.
        Public Sub BeginUpdate()
        End Sub

        Public Sub EndUpdate()
        End Sub

        ''' <summary>
        ''' Selecting a page here raises no page-change event, unlike DevExpress, which raises
        ''' SelectedPageChanged; only the strip's Click and the page's Shown follow.
        ''' </summary>
        Public Property SelectedTabPage As LayoutControlGroup
            Get
                Return _selectedTabPage
            End Get
            Set(ByVal value As LayoutControlGroup)
                _selectedTabPage = value
                SetShown(shown)
                RaiseShown()
            End Set
        End Property

        ' The index among the pages that have a tab (hidden pages have none).
        Public Overrides Property SelectedTabPageIndex As Integer
            Get
                Return VisibleTabPages().IndexOf(_selectedTabPage)
            End Get
            Set(ByVal value As Integer)
                ' The designer may set the index before it adds the pages; the page it sets first stays.
                Dim pages As List(Of BaseLayoutItem) = VisibleTabPages()
                If value >= 0 AndAlso value < pages.Count Then SelectedTabPage = TryCast(pages(value), LayoutControlGroup)
            End Set
        End Property

        Private Function VisibleTabPages() As List(Of BaseLayoutItem)
            Return TabPages.Where(Function(p) p.Visibility <> DevExpress.XtraLayout.Utils.LayoutVisibility.Never).ToList()
        End Function

        Public Shadows Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        ' Puts the tab strip above the pages' controls, in the layout control that holds them.
        Public Shadows Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
            Dim area As Rectangle = Rectangle.Empty
            Dim host As Control = Nothing
            For Each c As Control In ControlsOf(TabPages)
                area = If(area.IsEmpty, c.Bounds, Rectangle.Union(area, c.Bounds))
                host = c.Parent
            Next
            If header Is Nothing AndAlso host IsNot Nothing Then
                header = New TabStrip(Me)
                ' The strip is 24 pixels high and ends 2 pixels above the topmost page control.
                ' For example, page controls spanning x 10 to 310 from y 50 down give a strip at
                ' (10, 24, 300, 24). DevExpress reserves the header inside the group's own bounds
                ' instead.
                header.Bounds = New Rectangle(area.Left, area.Top - 26, area.Width, 24)
                host.Controls.Add(header)
                AddHandler header.VisibleChanged, Sub(s As Object, e As EventArgs) RaiseShown()
            End If
            SetShown(shown)
        End Sub

        ' Shows the tab strip and the selected page (or hides them all); nested tab groups follow.
        Friend Sub SetShown(ByVal visible As Boolean)
            shown = visible
            If header IsNot Nothing Then
                header.Visible = visible
                header.Invalidate()
            End If
            For Each page As BaseLayoutItem In TabPages
                ShowItem(page, visible AndAlso page Is _selectedTabPage)
            Next
        End Sub

        Friend Sub RaiseClick(ByVal e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        ' The selected page is shown once the tab strip is on screen.
        Private Sub RaiseShown()
            If _selectedTabPage IsNot Nothing AndAlso header IsNot Nothing AndAlso header.Visible AndAlso shown Then
                Dim form As Form = header.FindForm()
                If form IsNot Nothing AndAlso form.Visible Then _selectedTabPage.OnShown()
            End If
        End Sub

        Private Shared Sub ShowItem(ByVal item As BaseLayoutItem, ByVal visible As Boolean)
            If TypeOf item Is TabbedControlGroup Then
                DirectCast(item, TabbedControlGroup).SetShown(visible)
            ElseIf TypeOf item Is LayoutControlGroup Then
                For Each child As BaseLayoutItem In DirectCast(item, LayoutControlGroup).Items
                    ShowItem(child, visible AndAlso item.Visibility <> DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
                Next
            ElseIf TypeOf item Is LayoutControlItem AndAlso DirectCast(item, LayoutControlItem).Control IsNot Nothing Then
                DirectCast(item, LayoutControlItem).Control.Visible = visible AndAlso (item.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always OrElse item.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInRuntime)
            End If
        End Sub

        Private Shared Iterator Function ControlsOf(ByVal items As IEnumerable(Of BaseLayoutItem)) As IEnumerable(Of Control)
            For Each item As BaseLayoutItem In items
                If TypeOf item Is TabbedControlGroup Then
                    For Each c As Control In ControlsOf(DirectCast(item, TabbedControlGroup).TabPages) : Yield c : Next
                ElseIf TypeOf item Is LayoutControlGroup Then
                    For Each c As Control In ControlsOf(DirectCast(item, LayoutControlGroup).Items) : Yield c : Next
                ElseIf TypeOf item Is LayoutControlItem AndAlso DirectCast(item, LayoutControlItem).Control IsNot Nothing Then
                    Yield DirectCast(item, LayoutControlItem).Control
                End If
            Next
        End Function

        ' The tab strip: one tab a page, captioned with the page's text; a click selects the page.
        Private Class TabStrip
            Inherits Control

            Private ReadOnly group As TabbedControlGroup

            Public Sub New(ByVal group As TabbedControlGroup)
                Me.group = group
                DoubleBuffered = True
            End Sub

            Private Function TabBounds(ByVal g As Graphics) As List(Of Rectangle)
                Dim tabs As New List(Of Rectangle)
                Dim x As Integer = 0
                For Each page As BaseLayoutItem In group.TabPages
                    ' A page that is never shown has no tab.
                    If page.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never Then
                        tabs.Add(Rectangle.Empty)
                        Continue For
                    End If
                    Dim w As Integer = TextRenderer.MeasureText(g, If(page.Text, ""), Font).Width + 24
                    tabs.Add(New Rectangle(x, 0, w, Height - 1))
                    x += w + 2
                Next
                Return tabs
            End Function

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                MyBase.OnPaint(e)
                Dim tabs As List(Of Rectangle) = TabBounds(e.Graphics)
                For i As Integer = 0 To tabs.Count - 1
                    If tabs(i).IsEmpty Then Continue For
                    Dim page As BaseLayoutItem = group.TabPages(i)
                    Dim selected As Boolean = page Is group.SelectedTabPage
                    e.Graphics.FillRectangle(If(selected, SystemBrushes.Window, SystemBrushes.Control), tabs(i))
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, tabs(i))
                    TextRenderer.DrawText(e.Graphics, If(page.Text, ""), If(selected, New Font(Font, FontStyle.Bold), Font), tabs(i), ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                Next
                e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height - 1, Width, Height - 1)
            End Sub

            Protected Overrides Sub OnMouseClick(ByVal e As MouseEventArgs)
                MyBase.OnMouseClick(e)
                Using g As Graphics = CreateGraphics()
                    Dim tabs As List(Of Rectangle) = TabBounds(g)
                    For i As Integer = 0 To tabs.Count - 1
                        If tabs(i).Contains(e.Location) AndAlso TypeOf group.TabPages(i) Is LayoutControlGroup Then
                            group.SelectedTabPage = DirectCast(group.TabPages(i), LayoutControlGroup)
                            group.SelectedTabPage.RaiseClick(e)
                        End If
                    Next
                End Using
                group.RaiseClick(e)
            End Sub
        End Class
    End Class
End Namespace
