' The graphic map's definition tab, on the devices of GraphicMapTests (one
' controller with a door, a door lock, a siren and a window contact, all in Lobby 1F).
<Collection("ZalmeVio")>
Public Class MapDefinitionTests
    Implements IDisposable

    Private form As Global.ZalmeVio.ZalmeVio

    Public Sub New()
        Map.NewDatabase(GraphicMapTests.Devices)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If form IsNot Nothing Then Map.Close(form)
    End Sub

    <Fact>
    Public Sub AnIconDraggedPastTheMapsEdgeStaysOnTheDefinitionMap()
        form = Map.Open("admin", "admin")
        form.TabbedControlGroup2.SelectedTabPage = form.tabMapDefinition
        form.cbeMapDefArea.Text = "Lobby"
        form.cbeMapDefFloor.Text = "1F"
        Map.DoubleClickRow(form.grdMapDefDoor, 0)
        Dim door As DevExpress.XtraEditors.PictureEdit = form.peMapDef.Controls.OfType(Of DevExpress.XtraEditors.PictureEdit).Single()

        For i As Integer = 1 To 4
            Map.PressAndRelease(door, New Point(0, 0), New Point(600, 400))
        Next

        Assert.Equal(New Point(form.peMapDef.Width - door.Width, form.peMapDef.Height - door.Height), door.Location)
    End Sub

End Class
