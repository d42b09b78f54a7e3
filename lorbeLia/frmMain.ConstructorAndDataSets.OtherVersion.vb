' Part of the main form: the constructor builds the designer's controls, Dispose frees the
' component container before the base form, and four empty DataSet fields are created with each
' form instance.
Imports System.Data
Imports lorbeLia.Function_Library

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no designer components exist, and only an explicit Dispose
        ' call (disposing True) releases them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

    Private LogeSSLDataSet As DataSet = New DataSet
    Private LogGalsatroDataSet As DataSet = New DataSet
    Private CentralServerShiftDataSet As DataSet = New DataSet

    Private EmployeeDataSet As DataSet = New DataSet

End Class
