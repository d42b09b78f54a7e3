' Stand-in for the report viewer Microsoft.Reporting.WinForms (ReportViewer, LocalReport,
' ReportDataSource, ReportParameter, DisplayMode): a renderer is not rebuilt, and no .rdlc file is
' read. The control shows the report's name, its parameters and the rows of each data source in a
' grid (one tab a data source), so that a person can read what the project's code computed.
Imports System.Collections.ObjectModel
Imports System.IO

Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class ReportDataSource
        Public Property Name As String = ""
        ''' <summary>A DataTable, DataView or list of objects.</summary>
        Public Property Value As Object

        Public Sub New()
        End Sub

        Public Sub New(name As String, dataSourceValue As Object)
            Me.Name = name
            Value = dataSourceValue
        End Sub
    End Class

    Public Class ReportParameter
        Public Property Name As String = ""
        Public ReadOnly Property Values As New List(Of String)

        Public Sub New(name As String, value As String)
            Me.Name = name
            Values.Add(value)
        End Sub
    End Class

    Public Class LocalReport
        Friend Owner As ReportViewer
        Friend ReadOnly Parameters As New List(Of ReportParameter)

        Public Property ReportPath As String = ""
        Public Property ReportEmbeddedResource As String = ""
        Public Property DisplayName As String = ""
        Public Property EnableExternalImages As Boolean
        Public ReadOnly Property DataSources As New Collection(Of ReportDataSource)

        ''' <summary>A parameter set again replaces the earlier value.</summary>
        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            For Each p In parameters
                Me.Parameters.RemoveAll(Function(q) q.Name = p.Name)
                Me.Parameters.Add(p)
            Next
        End Sub

        Public Sub Refresh()
            If Owner IsNot Nothing Then Owner.RefreshReport()
        End Sub

        ''' <summary>DisplayName, else the report file's name.</summary>
        Friend ReadOnly Property Title As String
            Get
                If DisplayName <> "" Then Return DisplayName
                Dim source = If(ReportPath <> "", ReportPath, ReportEmbeddedResource)
                Return Path.GetFileNameWithoutExtension(source.Replace("\", "/"))
            End Get
        End Property
    End Class

    Public Class ReportViewer
        Inherits Control

        Public ReadOnly Property LocalReport As New LocalReport()
        Private ReadOnly Header As New Label() With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 48}
        Private ReadOnly Pages As New TabControl() With {.Dock = DockStyle.Fill}

        Public Sub New()
            LocalReport.Owner = Me
            Controls.Add(Pages)
            Controls.Add(Header)
        End Sub

        Public Function SetDisplayMode(mode As DisplayMode) As Integer
            Return 0
        End Function

        ''' <summary>Shows the report's name and parameters, and each data source's rows in a grid.</summary>
        Public Sub RefreshReport()
            Header.Text = LocalReport.Title & vbCrLf & String.Join("   ", LocalReport.Parameters.Select(Function(p) p.Name & " = " & String.Join(", ", p.Values)))
            Pages.TabPages.Clear()
            For Each source In LocalReport.DataSources
                Dim page As New TabPage(source.Name)
                Dim grid As New DataGridView() With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .DataSource = source.Value}
                page.Controls.Add(grid)
                Pages.TabPages.Add(page)
            Next
        End Sub
    End Class

End Namespace
