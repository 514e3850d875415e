' Build step for the SQL Server stand-in: retargets an assembly's System.Data OleDb/SqlClient type references to SqlServer.exe.
Module Rewrite

    Private ReadOnly Namespaces As String() = {"System.Data.OleDb", "System.Data.SqlClient"}

    ''' <summary>
    ''' Usage: SqlServer.Rewrite.exe assembly standIn. Rewrites the assembly in place when it refers to a
    ''' System.Data type of the OleDb or SqlClient namespace, and warns about each member the stand-in lacks.
    ''' </summary>
    Function Main(ByVal args As String()) As Integer
        If args.Length <> 2 Then
            Console.Error.WriteLine("usage: SqlServer.Rewrite.exe <assembly> <SqlServer.exe>")
            Return 2
        End If
        Dim target As String = Path.GetFullPath(args(0))
        Dim standInPath As String = Path.GetFullPath(args(1))
        If Not File.Exists(target) Then Return 0

        Dim resolver As New DefaultAssemblyResolver()
        resolver.AddSearchDirectory(Path.GetDirectoryName(target))
        resolver.AddSearchDirectory(Path.GetDirectoryName(standInPath))
        Dim pdb As String = Path.ChangeExtension(target, ".pdb")
        Dim withSymbols As Boolean = File.Exists(pdb)

        Using standIn As AssemblyDefinition = AssemblyDefinition.ReadAssembly(standInPath, New ReaderParameters With {.AssemblyResolver = resolver})
            Dim asm As AssemblyDefinition
            Try
                asm = AssemblyDefinition.ReadAssembly(target, New ReaderParameters With {.AssemblyResolver = resolver, .InMemory = True, .ReadSymbols = withSymbols})
            Catch ex As Exception
                withSymbols = False
                asm = AssemblyDefinition.ReadAssembly(target, New ReaderParameters With {.AssemblyResolver = resolver, .InMemory = True})
            End Try
            Using asm
                Dim mainModule As ModuleDefinition = asm.MainModule
                Dim moved As List(Of TypeReference) = mainModule.GetTypeReferences().Where(AddressOf IsServerType).ToList()
                If moved.Count = 0 Then Return 0

                Dim standInRef As AssemblyNameReference = mainModule.AssemblyReferences.FirstOrDefault(Function(a) a.Name = standIn.Name.Name)
                If standInRef Is Nothing Then
                    standInRef = New AssemblyNameReference(standIn.Name.Name, standIn.Name.Version)
                    mainModule.AssemblyReferences.Add(standInRef)
                End If
                For Each t As TypeReference In moved
                    t.Scope = standInRef
                Next

                Dim missing As Integer = 0
                For Each t As TypeReference In moved
                    If t.Resolve() Is Nothing Then
                        Console.WriteLine(target & ": warning SQLSRV1: the SQL Server stand-in has no type " & t.FullName)
                        missing += 1
                    End If
                Next
                For Each m As MemberReference In mainModule.GetMemberReferences()
                    If moved.Contains(m.DeclaringType.GetElementType()) AndAlso ResolveMember(m) Is Nothing Then
                        Console.WriteLine(target & ": warning SQLSRV2: the SQL Server stand-in has no member " & m.FullName)
                        missing += 1
                    End If
                Next

                asm.Write(target, New WriterParameters With {.WriteSymbols = withSymbols})
                Console.WriteLine("SqlServer.Rewrite: " & Path.GetFileName(target) & ": " & moved.Count & " type references now point at " & standIn.Name.Name)
            End Using
        End Using
        Return 0
    End Function

    Private Function IsServerType(ByVal t As TypeReference) As Boolean
        Dim scope As AssemblyNameReference = TryCast(t.Scope, AssemblyNameReference)
        Return scope IsNot Nothing AndAlso scope.Name = "System.Data" AndAlso Namespaces.Contains(t.Namespace)
    End Function

    Private Function ResolveMember(ByVal m As MemberReference) As Object
        Try
            Dim method As MethodReference = TryCast(m, MethodReference)
            If method IsNot Nothing Then Return method.Resolve()
            Dim field As FieldReference = TryCast(m, FieldReference)
            If field IsNot Nothing Then Return field.Resolve()
            Return m
        Catch ex As AssemblyResolutionException
            Return Nothing
        End Try
    End Function

End Module
