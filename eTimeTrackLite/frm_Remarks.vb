''' <summary>
''' Shows the caller-supplied Remarks text for editing; saving trims the text, checks an error
''' object's Message, and either reports an error and stays open or reports success and closes.
''' </summary>
Public Class frm_Remarks


    Public EmployeeId As Integer
    ''' <summary>
    ''' Copied into the text box on load, so the empty default leaves the box blank.
    ''' </summary>
    Public Remarks As String = ""

    Private Sub btn_Save_Click(sender As System.Object, e As System.EventArgs) Handles btn_Save.Click
        Dim obj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        Dim _Remarks As String = Trim(txt_Remarks.Text)
        
        If obj.Message <> "" Then
            MessageBox.Show("Special characters are not allowed.(, ' &  / \ | * % # + = - _ : ; < > ] [ { ) ) ( % ' " & Chr(34) & ")", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Leaves the form open so the text can be edited.
            Exit Sub
        Else
            MessageBox.Show("Employee remarks updated successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        End If
    End Sub

    Private Sub btn_Close_Click(sender As System.Object, e As System.EventArgs) Handles btn_Close.Click
        Me.Close()
    End Sub

    Private Sub frm_Remarks_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        txt_Remarks.Text = Remarks
    End Sub
End Class
