Imports System.Reflection
Imports System.Runtime.InteropServices

' Test helpers that the programs' test projects share (each compiles this file in): the tests' output folder, a
' click as the user gives it, the rows of a query, the message boxes shown and the Login dialog filled in.
Friend Module Programs
    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>The command line a program reads (Environment.GetCommandLineArgs), set as Mono's own.</summary>
    <DllImport("__Internal")>
    Friend Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    Friend Function OutputFolder() As String
        Return IO.Path.GetDirectoryName(New Uri(GetType(Programs).Assembly.CodeBase).LocalPath)
    End Function

    ''' <summary>A file of bin/, named relative to Application.StartupPath, as the programs name their files.</summary>
    Friend Function FromStartupPath(ByVal strFile As String) As String
        Dim depth As Integer = Application.StartupPath.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries).Length
        Return String.Concat(Enumerable.Repeat("../", depth)) & OutputFolder().TrimStart("/"c) & "/" & strFile
    End Function

    ''' <summary>A click on a control, as the user gives it (or another of its On* handlers, named).</summary>
    Friend Sub Click(ByVal control As Control, Optional ByVal handler As String = "OnClick")
        GetType(Control).GetMethod(handler, Hidden).Invoke(control, New Object() {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    Friend Function Scalar(ByVal strSQL As String) As String
        Return Convert.ToString(DatabaseHelper.cmdExcuteScalar(strSQL))
    End Function

    Friend Function Rows(ByVal strSQL As String) As String()
        Return DatabaseHelper.cmdGetDataTable(strSQL).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    ''' <summary>
    ''' The arguments of each running comm module of bin/ (CyteTec.exe), whichever program started it: under Mono
    ''' every program runs as "mono", so they are told apart by their command lines.
    ''' </summary>
    Friend Function CommModules() As String()
        Dim found As New List(Of String)
        For Each dir As String In IO.Directory.GetDirectories("/proc")
            Try
                Dim argv As String() = IO.File.ReadAllText(dir & "/cmdline").Split(ChrW(0))
                Dim i As Integer = Array.IndexOf(argv, OutputFolder() & "/CyteTec.exe")
                If i >= 0 Then found.Add(String.Join(" ", argv.Skip(i + 1).Where(Function(a) a <> "")))
            Catch ex As Exception
            End Try
        Next
        Return found.ToArray()
    End Function

    ''' <summary>
    ''' Makes the desktop folder: Mono's file dialog opens on the last folder it used, or on the desktop folder once
    ''' that is gone, and a new machine may lack it (the dialog then waits behind an error box).
    ''' </summary>
    Friend Sub MakeTheFileDialogsFolder()
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop, Environment.SpecialFolderOption.DoNotVerify))
    End Sub

    ''' <summary>
    ''' Collects the text of each message box shown from now on (Mono's MessageBoxForm) and answers it: a question
    ''' with the next of Answers, else Answer (Yes unless told otherwise), a message with OK. Stop it with Dispose.
    ''' </summary>
    Friend Class MessageBoxes
        Inherits List(Of String)
        Implements IDisposable

        Private ReadOnly timer As New Timer With {.Interval = 50}
        Public Property Answer As DialogResult = DialogResult.Yes
        Public ReadOnly Property Answers As New Queue(Of DialogResult)
        ''' <summary>Runs with a box's text once it is answered, before the box's own loop ends.</summary>
        Public Property Answered As Action(Of String)

        Public Sub New()
            AddHandler timer.Tick, AddressOf Tick
            timer.Start()
        End Sub

        Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                    Dim text As String = CStr(f.GetType().GetField("msgbox_text", Hidden).GetValue(f))
                    Add(text)
                    Dim isQuestion As Boolean = (CType(f.GetType().GetField("msgbox_buttons", Hidden).GetValue(f), MessageBoxButtons) = MessageBoxButtons.YesNo)
                    f.DialogResult = If(Not isQuestion, DialogResult.OK, If(Answers.Count > 0, Answers.Dequeue(), Answer))
                    If Answered IsNot Nothing Then Answered.Invoke(text)
                End If
            Next
        End Sub

        ''' <summary>The texts shown so far, and from now on none.</summary>
        Public Function Take() As String()
            Dim texts As String() = ToArray()
            Clear()
            Return texts
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            timer.Stop()
        End Sub
    End Class

    ''' <summary>Does what is given with a dialog of the type when it opens modally; True once it has.</summary>
    Friend Function WhenOpen(Of T As Form)(ByVal action As Action(Of T)) As Func(Of Boolean)
        Dim done As Boolean = False
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As T = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible AndAlso f.Modal)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   action(dialog)
                                   done = True
                               End Sub
        timer.Start()
        Return Function() done
    End Function

    ''' <summary>Fills in the Login dialog when it opens and presses OK; True once it has.</summary>
    Friend Function LogInWhenAsked(ByVal id As String, ByVal password As String) As Func(Of Boolean)
        Return WhenOpen(Of Login)(Sub(frmLogin)
                                      frmLogin.Controls.Find("teUserID", True)(0).Text = id
                                      frmLogin.Controls.Find("tePassword", True)(0).Text = password
                                      CType(frmLogin.Controls.Find("btOK", True)(0), Button).PerformClick()
                                  End Sub)
    End Function

End Module
