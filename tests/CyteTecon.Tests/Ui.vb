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

Public Module MessageBoxes

    ''' <summary>
    ''' Collects the text of each message box shown from now on (Mono's MessageBoxForm) and answers it with OK.
    ''' </summary>
    Public Function Watch() As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                       Dim fld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       texts.Add(CStr(fld.GetValue(f)))
                                       f.DialogResult = DialogResult.OK
                                   End If
                               Next
                           End Sub
        t.Start()
        Return texts
    End Function

End Module
