' Dialog that registers an RFID card number for one employee. The caller sets EmployeeId and
' CardNo before showing it, and Load copies CardNo into the text box. Save checks the number,
' stores it through UpdateEmployeeRFIDById and closes, leaving the saved trimmed value in CardNo.
' Close clears CardNo first.
Imports eTimeTrackLiteLibrary

Public Class frmEmployeeCardRegistration
    Public CardNo As String
    Public EmployeeId As Integer

    Private Sub btn_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Save.Click
        If ValidateCardNo() Then
            ' CardNo takes the trimmed text before the update runs, so it keeps that value even if
            ' the update reports an error.
            CardNo = txt_CardNo.Text.Trim

            Dim err As New Data.Common.ErrorObj

            Manage.DeviceManagement.UpdateEmployeeRFIDById(EmployeeId, CardNo, err)

            ' Failure comes back only through err.Message. Exit Sub leaves the dialog open so the
            ' number can be corrected.
            If err.Message <> "" Then
                MessageBox.Show(err.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            MessageBox.Show("RFID Card Number Registered Successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Close()
        End If
    End Sub

    Public Function ValidateCardNo() As Boolean
        Try
            ' Accepted only if the trimmed text is plain digits that fit Int64; empty,
            ' non-numeric, signed, fractional or out-of-range text throws here.
            Dim c As Int64
            If Not Int64.TryParse(txt_CardNo.Text.Trim, Globalization.NumberStyles.None, Globalization.CultureInfo.InvariantCulture, c) Then Throw New FormatException()
            Return True
        Catch ex As Exception
            MessageBox.Show("Please Enter Valid Card Number. It Should be a Number only", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Cleared so a caller reading CardNo after a cancel gets an empty string rather than the
        ' value it passed in.
        CardNo = ""
        Close()
    End Sub

    Private Sub frmEmpCardRegistration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txt_CardNo.Text = CardNo
    End Sub
End Class
