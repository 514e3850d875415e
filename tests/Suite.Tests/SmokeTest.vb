Imports Xunit
Public Class SmokeTest
    <Fact>
    Public Sub FormOpens()
        Dim f As New DevExpress.XtraEditors.XtraForm
        f.Show()
        Assert.True(f.Visible)
        f.Close()
    End Sub
End Class
