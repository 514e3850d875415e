' Test helpers: act on a form once its dialog runs, and read and close the message boxes it shows.
Public Module Ui

    ''' <summary>
    ''' The shared output folder (bin/), where the tests are built beside the programs.
    ''' </summary>
    Public Function OutputFolder() As String
        Return IO.Path.GetDirectoryName(New Uri(GetType(Ui).Assembly.CodeBase).LocalPath)
    End Function

    ''' <summary>
    ''' A file of the output folder, named relative to Application.StartupPath (the test host's folder,
    ''' not bin/), as the programs name their files.
    ''' </summary>
    Public Function FromStartupPath(ByVal strFile As String) As String
        Dim depth As Integer = Application.StartupPath.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries).Length
        Return String.Concat(Enumerable.Repeat("../", depth)) & OutputFolder().TrimStart("/"c) & "/" & strFile
    End Function

    Public Sub WhenShown(ByVal frm As Form, ByVal act As Action)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               act()
                           End Sub
        AddHandler frm.Shown, Sub() t.Start()
    End Sub

End Module

''' <summary>
''' Collects the text of each message box shown while it lives (Mono's MessageBoxForm) and answers it with OK.
''' </summary>
Public Class MessageBoxes
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private WithEvents tmrWatch As New Timer With {.Interval = 100, .Enabled = True}

    Private Sub tmrWatch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrWatch.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim fld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Texts.Add(CStr(fld.GetValue(f)))
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmrWatch.Dispose()
    End Sub

End Class
