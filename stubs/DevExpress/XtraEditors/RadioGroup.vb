' Stands in for DevExpress.XtraEditors.RadioGroup: a panel of radio buttons, one for each of Properties.Items, laid out in Properties.Columns columns.
Namespace DevExpress.XtraEditors
    Public Class RadioGroup
        Inherits System.Windows.Forms.Panel

        Private ReadOnly buttons As New List(Of RadioButton)
        Private _selectedIndex As Integer = -1

        ''' <summary>
        ''' Only this event is raised here; DevExpress's RadioGroup also raises EditValueChanged
        ''' when the value changes.
        ''' </summary>
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            Properties = New Repository.RepositoryItemRadioGroup(Me)
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemRadioGroup
        Public Property StyleController As Object
        Public Property MenuManager As Object

        ' The index of the checked item; with no item checked yet, the first item whose value is the (empty) edit value.
        Public Property SelectedIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(ByVal value As Integer)
                If value < -1 OrElse value >= Properties.Items.Count Then value = -1
                If value = _selectedIndex Then Return
                _selectedIndex = value
                For i As Integer = 0 To buttons.Count - 1
                    buttons(i).Checked = (i = value)
                Next
                RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return If(_selectedIndex < 0, Nothing, Properties.Items(_selectedIndex).Value)
            End Get
            Set(ByVal value As Object)
                SelectedIndex = Properties.Items.IndexOfValue(value)
            End Set
        End Property

        ' Makes one radio button for each item, in rows of Properties.Columns (all in one row when it is 0).
        Friend Sub ShowItems()
            For Each button As RadioButton In buttons
                Controls.Remove(button)
                button.Dispose()
            Next
            buttons.Clear()
            Dim count As Integer = Properties.Items.Count
            If _selectedIndex >= count Then _selectedIndex = -1
            If _selectedIndex < 0 AndAlso count > 0 Then _selectedIndex = Math.Max(Properties.Items.IndexOfValue(Nothing), 0)
            If count = 0 Then Return
            Dim columns As Integer = If(Properties.Columns > 0, Math.Min(Properties.Columns, count), count)
            Dim rows As Integer = (count + columns - 1) \ columns
            For i As Integer = 0 To count - 1
                Dim index As Integer = i
                Dim button As New RadioButton With {.Text = Properties.Items(i).Description, .AutoCheck = False, .Checked = (i = _selectedIndex)}
                button.SetBounds((i Mod columns) * ClientSize.Width \ columns + 2, (i \ columns) * ClientSize.Height \ rows, ClientSize.Width \ columns - 2, ClientSize.Height \ rows)
                AddHandler button.Click, Sub(s As Object, e As EventArgs) SelectedIndex = index
                buttons.Add(button)
                Controls.Add(button)
            Next
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            ShowItems()
        End Sub
    End Class
End Namespace
