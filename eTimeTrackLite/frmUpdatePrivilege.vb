' A dialog that lets the user pick one of four fixed privilege levels and returns the choice
' through PrivilegeName and PrivilegId. LoadPrivilege binds the combo box on load; Save copies the
' selection, while Close leaves PrivilegId at -1.
Imports eTimeTrackLiteLibrary
Public Class frmUpdatePrivilege
    Public PrivilegeName As String
    Public PrivilegId As Integer = -1
    Private Sub UpdatePrivilege_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadPrivilege()
    End Sub
    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        PrivilegeName = drp_Privilege.Text
        PrivilegId = CType(drp_Privilege.SelectedValue, Integer)
        Me.Close()
    End Sub

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Sub LoadPrivilege()
        Dim Count As Integer
        Dim arrList As ArrayList
        Dim obj As Data.Common.RecordList
        Dim Name() As String = {"Normal User", "Registant", "Administrator", "Super Administrator"}
        ' Each Id pairs with Name by position, so both arrays must keep the same length and order.
        Dim Id() As Integer = {0, 1, 2, 3}

        arrList = New ArrayList
        For Count = 0 To Name.Length - 1
            obj = New Data.Common.RecordList
            obj.Id = Id(Count)
            obj.Name = Name(Count)
            arrList.Add(obj)
        Next

        drp_Privilege.DataSource = arrList
        drp_Privilege.ValueMember = "Id"
        drp_Privilege.DisplayMember = "Name"
    End Sub
End Class
