' Stand-in for Microsoft.Office.Interop.Excel (Excel itself can't be had here): the types and
' members the project calls (Application, Workbooks, Workbook, Worksheet, Range, XlFileFormat,
' XlSaveAsAccessMode). Cells are kept in memory and Workbook.SaveAs writes a real workbook file
' through the NPOI package (.xls for xlExcel8 or a .xls name, .xlsx otherwise).
Imports System.IO
Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel
Imports NPOI.XSSF.UserModel

Namespace Microsoft.Office.Interop.Excel

    Public Enum XlFileFormat
        xlExcel8 = 56
    End Enum

    Public Enum XlSaveAsAccessMode
        xlNoChange = 1
    End Enum

    Public Class Application
        Public Property SheetsInNewWorkbook As Integer = 1
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Workbooks As New Workbooks(Me)
        Friend ActiveWorkbook As Workbook

        ''' <summary>The cells of the active sheet of the active workbook.</summary>
        Public ReadOnly Property Cells As Range
            Get
                Return ActiveWorkbook.ActiveSheet.Cells
            End Get
        End Property

        ''' <summary>
        ''' Quit here only clears the active workbook, so a later Cells call fails, while Excel ends
        ''' the whole application.
        ''' </summary>
        Public Sub Quit()
            ActiveWorkbook = Nothing
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly App As Application

        Friend Sub New(app As Application)
            Me.App = app
        End Sub

        Public Function Add(Optional Template As Object = Nothing) As Workbook
            ' The Template argument is ignored, so every new workbook here is blank, while Excel
            ' would base it on the template.
            App.ActiveWorkbook = New Workbook(Math.Max(1, App.SheetsInNewWorkbook))
            Return App.ActiveWorkbook
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Sheets As New List(Of Worksheet)

        Friend Sub New(sheetCount As Integer)
            For i = 1 To sheetCount
                Sheets.Add(New Worksheet("Sheet" & i))
            Next
        End Sub

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                ' ActiveSheet is always the first sheet in this stub, while in Excel it is
                ' whichever sheet is active in the workbook.
                Return Sheets(0)
            End Get
        End Property

        ''' <summary>
        ''' Only Filename and FileFormat are used; Password, AccessMode and the rest are ignored. An
        ''' existing file is overwritten without asking, whatever DisplayAlerts says, where Excel
        ''' would prompt.
        ''' </summary>
        Public Sub SaveAs(Optional Filename As Object = Nothing, Optional FileFormat As Object = Nothing, Optional Password As Object = Nothing, Optional WriteResPassword As Object = Nothing, Optional ReadOnlyRecommended As Object = Nothing, Optional CreateBackup As Object = Nothing, Optional AccessMode As XlSaveAsAccessMode = XlSaveAsAccessMode.xlNoChange, Optional ConflictResolution As Object = Nothing, Optional AddToMru As Object = Nothing, Optional TextCodepage As Object = Nothing, Optional TextVisualLayout As Object = Nothing, Optional Local As Object = Nothing)
            Dim name = CStr(Filename)
            Dim legacy = (TypeOf FileFormat Is XlFileFormat AndAlso CType(FileFormat, XlFileFormat) = XlFileFormat.xlExcel8) OrElse name.EndsWith(".xls", StringComparison.OrdinalIgnoreCase)
            Dim book As IWorkbook = If(legacy, CType(New HSSFWorkbook(), IWorkbook), New XSSFWorkbook())
            For Each sheet In Sheets
                sheet.WriteTo(book.CreateSheet(sheet.Name))
            Next
            Using stream As New FileStream(name, FileMode.Create, FileAccess.Write)
                book.Write(stream)
            End Using
        End Sub

        ''' <summary>
        ''' Close does nothing in this stub, while Excel closes the workbook and, when SaveChanges
        ''' is omitted, may prompt to save.
        ''' </summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing, Optional Filename As Object = Nothing, Optional RouteWorkbook As Object = Nothing)
        End Sub
    End Class

    Public Class Worksheet
        Public Property Name As String
        Friend ReadOnly Values As New Dictionary(Of Tuple(Of Integer, Integer), Object)
        Friend FitColumns As Boolean

        Friend Sub New(name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 0, 0)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, 0, 0)
            End Get
        End Property

        Friend Sub WriteTo(target As ISheet)
            For Each kv In Values
                Dim row = If(target.GetRow(kv.Key.Item1 - 1), target.CreateRow(kv.Key.Item1 - 1))
                Dim cell = row.CreateCell(kv.Key.Item2 - 1)
                Dim v = kv.Value
                If v Is Nothing OrElse IsDBNull(v) Then
                    Continue For
                ElseIf TypeOf v Is Boolean Then
                    cell.SetCellValue(CBool(v))
                ElseIf TypeOf v Is DateTime Then
                    ' Dates are written as text here, while Excel stores them as date values.
                    cell.SetCellValue(CDate(v).ToString("yyyy-MM-dd HH:mm:ss"))
                ElseIf TypeOf v Is String OrElse Not IsNumeric(v) Then
                    cell.SetCellValue(v.ToString())
                Else
                    cell.SetCellValue(CDbl(v))
                End If
            Next
            If FitColumns Then
                For Each column In Values.GroupBy(Function(kv) kv.Key.Item2)
                    Dim widest = column.Max(Function(kv) If(kv.Value Is Nothing, 0, kv.Value.ToString().Length))
                    target.SetColumnWidth(column.Key - 1, Math.Min(255, widest + 2) * 256)
                Next
            End If
        End Sub
    End Class

    ''' <summary>All cells of a sheet (row 0) or one cell; cells(row, column) = value writes it.</summary>
    Public Class Range
        Private ReadOnly Sheet As Worksheet
        Private ReadOnly Row, Column As Integer

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer)
            Me.Sheet = sheet
            Me.Row = row
            Me.Column = column
        End Sub

        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return New Range(Sheet, CInt(RowIndex), CInt(ColumnIndex))
            End Get
            Set(value As Object)
                Sheet.Values(Tuple.Create(CInt(RowIndex), CInt(ColumnIndex))) = If(TypeOf value Is Range, CType(value, Range).Value, value)
            End Set
        End Property

        Public Property Value As Object
            Get
                Dim v As Object = Nothing
                Sheet.Values.TryGetValue(Tuple.Create(Row, Column), v)
                Return v
            End Get
            Set(v As Object)
                Sheet.Values(Tuple.Create(Row, Column)) = v
            End Set
        End Property

        ''' <summary>Widens the sheet's columns to their contents when it is written.</summary>
        Public Function AutoFit() As Object
            ' AutoFit here only marks the whole sheet, whatever range it is called on. At SaveAs,
            ' the widths come from the character count of each value plus two, not from rendered
            ' widths as in Excel.
            Sheet.FitColumns = True
            Return True
        End Function
    End Class

End Namespace
