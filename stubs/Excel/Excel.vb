' Stands in for Excel through its interop assembly (Application, Workbooks.Open, Workbook.Worksheets,
' Worksheet.Range(...).Value): there is no Office here. Open reads the workbook file (.xls or .xlsx) through
' ExcelDataReader, each sheet's cells with the values Excel gives (text, numbers as Double, dates as Date);
' a file it can't read throws its reader's error.
Namespace Microsoft.Office.Interop.Excel
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(ByVal fileName As String) As Workbook
            Dim book As New Workbook
            Using file As IO.Stream = IO.File.OpenRead(fileName), reader As ExcelDataReader.IExcelDataReader = ExcelDataReader.ExcelReaderFactory.CreateReader(file)
                Do
                    Dim sheet As New Worksheet
                    While reader.Read()
                        Dim row(reader.FieldCount - 1) As Object
                        For i As Integer = 0 To reader.FieldCount - 1
                            row(i) = reader.GetValue(i)
                        Next
                        sheet.Rows.Add(row)
                    End While
                    book.Sheets.Add(sheet)
                Loop While reader.NextResult()
            End Using
            Return book
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Sheets As New List(Of Worksheet)

        ' The sheets by number, the first is 1.
        Public ReadOnly Property Worksheets(ByVal index As Integer) As Worksheet
            Get
                Return Sheets(index - 1)
            End Get
        End Property

        ' Closes the workbook without saving (the stand-in changes nothing): its sheets are let go.
        Public Sub Close(Optional ByVal saveChanges As Object = Nothing)
            Sheets.Clear()
        End Sub
    End Class

    Public Class Worksheet
        Friend ReadOnly Rows As New List(Of Object())

        ' One cell by its address ("B3": column letters, then the row number from 1); Nothing when it is empty.
        Public Function Range(ByVal address As String) As Range
            Dim letters As String = New String(address.TakeWhile(Function(c) Char.IsLetter(c)).ToArray()).ToUpperInvariant()
            Dim column As Integer = letters.Aggregate(0, Function(n, c) n * 26 + (AscW(c) - AscW("A"c) + 1)) - 1
            Dim row As Integer = CInt(address.Substring(letters.Length)) - 1
            Dim value As Object = Nothing
            If row < Rows.Count AndAlso column < Rows(row).Length Then value = Rows(row)(column)
            Return New Range With {.Value = If(TypeOf value Is DBNull, Nothing, value)}
        End Function
    End Class

    Public Class Range
        Public Property Value As Object
    End Class
End Namespace
