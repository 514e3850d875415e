' The graphic map's definition tab and the map pictures it loads, on the devices of GraphicMapTests (one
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

    ''' <summary>
    ''' How many files of this process are the test database's own file (a connection holds it open).
    ''' </summary>
    Private Shared Function OpenDatabaseFiles() As Integer
        Dim links As New Process With {.StartInfo = New ProcessStartInfo("find", "/proc/" & Process.GetCurrentProcess().Id & "/fd -lname *" & Map.DatabaseName & ".db") With {.UseShellExecute = False, .RedirectStandardOutput = True}}
        links.Start()
        Dim found As String = links.StandardOutput.ReadToEnd()
        links.WaitForExit()
        Return found.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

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

    <Fact>
    Public Sub AMapSavedWithoutAPictureLeavesNoConnectionOpenEachTimeItIsShown()
        Map.Execute("INSERT INTO System_Map_Master (MapLocationArea, MapLocationFloor, MapImageWidth, MapImageHeight, MapIconSize, MapSizeMode, MapEnable)" &
                    " VALUES (N'Lobby', N'1F', 400, 300, 2, N'0', N'0')")
        form = Map.Open("admin", "admin")
        form.cbeMapMoArea.Text = "Lobby"
        Dim before As Integer = OpenDatabaseFiles()

        For i As Integer = 1 To 3
            form.cbeMapMoFloor.Text = "1F"
            Assert.Null(form.peMapMo.Image)
            form.cbeMapMoFloor.Text = "2F"
        Next

        Assert.InRange(OpenDatabaseFiles(), 0, before)
    End Sub

End Class
