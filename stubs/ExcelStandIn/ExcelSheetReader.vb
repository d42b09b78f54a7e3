' Stand-in for reading Excel sheets through OleDb's Jet/ACE provider (which can't be had here):
' ReadSheet hands on to the ExcelDataReader package (.xls and .xlsx), as the import forms' OleDb
' "select * from [Sheet1$]" fill would: first row = column names, one DataRow a sheet row.
Imports System.IO
Imports ExcelDataReader

Namespace ExcelStandIn

    Public Class ExcelSheetReader

        ''' <summary>Reads the sheet named as the OleDb SQL names it ("Sheet1$") into a table.</summary>
        Public Shared Function ReadSheet(FileName As String, SheetName As String) As DataTable
            Dim wanted = SheetName.Trim("["c, "]"c, "'"c).TrimEnd("$"c)
            Using stream = File.Open(FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Using reader = ExcelReaderFactory.CreateReader(stream)
                    Do
                        If String.Equals(reader.Name, wanted, StringComparison.OrdinalIgnoreCase) Then Return ReadTable(reader, wanted)
                    Loop While reader.NextResult()
                End Using
            End Using
            Throw New ArgumentException("'" & SheetName & "' is not a valid name: the workbook has no such sheet.")
        End Function

        Private Shared Function ReadTable(reader As IExcelDataReader, name As String) As DataTable
            Dim table As New DataTable(name)
            Dim rows As New List(Of Object())
            If reader.Read() Then
                For i = 0 To reader.FieldCount - 1
                    Dim header = Convert.ToString(reader.GetValue(i)).Trim()
                    If header = "" OrElse table.Columns.Contains(header) Then header = "F" & (i + 1)
                    table.Columns.Add(header, GetType(Object))
                Next
            End If
            While reader.Read()
                Dim values(table.Columns.Count - 1) As Object
                For i = 0 To Math.Min(reader.FieldCount, values.Length) - 1
                    values(i) = If(reader.GetValue(i), DBNull.Value)
                Next
                If values.Any(Function(v) Not IsDBNull(v) AndAlso Convert.ToString(v) <> "") Then rows.Add(values)
            End While
            ' A column whose values are all of one type gets that type, else text (as Jet/ACE guesses).
            Dim typed = table.Clone()
            For c = 0 To table.Columns.Count - 1
                Dim types = rows.Select(Function(r) r(c)).Where(Function(v) Not IsDBNull(v)).Select(Function(v) v.GetType()).Distinct().ToList()
                typed.Columns(c).DataType = If(types.Count = 1, types(0), GetType(String))
            Next
            For Each r In rows
                typed.Rows.Add(r.Select(Function(v, c) If(IsDBNull(v) OrElse typed.Columns(c).DataType IsNot GetType(String), v, Convert.ToString(v))).ToArray())
            Next
            Return typed
        End Function

    End Class

End Namespace
