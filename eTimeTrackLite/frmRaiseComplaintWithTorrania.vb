Imports eTimeTrackLiteLibrary
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary.Data.Common
Imports System.IO
Imports System.Text
Imports System.Net


''' <summary>
''' Form that collects customer and contact details for a complaint, validates them, checks that the
''' complaint server can be reached, adds employee and device counts, device serial numbers,
''' activation code and license, and posts everything as a form to that server.
''' </summary>
Public Class frmRaiseComplaintWithTorrania
    ''' <summary>The vendor's complaint server: appSettings "ComplaintServer" of the program's .config, else this machine.</summary>
    Private ReadOnly ComplaintServer As String = If(System.Configuration.ConfigurationManager.AppSettings("ComplaintServer"), "http://127.0.0.1:8731")
    Private Sub frmRaiseComplaintWithTorrania_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' Toggles the window's close box and both buttons together, so the user cannot submit twice or
    ''' close the form mid-request; DisplayText becomes the Submit button caption, e.g.
    ''' "Processing.." while busy and "Submit" when idle.
    ''' </summary>
    Private Sub enabledisablecontrols(ByVal Isenable As Boolean, ByVal DisplayText As String)
        btn_Submit.Text = DisplayText
        Me.ControlBox = Isenable
        btn_Submit.Enabled = Isenable
        btn_Cancel.Enabled = Isenable
    End Sub

    Private Sub btn_Submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Submit.Click
        ' Controls are locked before validation starts, so each failed check below must unlock
        ' them with the "Submit" caption before exiting.
        enabledisablecontrols(False, "Processing..")
        ' Lets the form repaint so the disabled buttons and the "Processing.." caption show before
        ' the blocking work below.
        Application.DoEvents()
        If txt_CustomerName.Text.Trim() = "" Then
            MessageBox.Show("Enter Customer Name.")
            enabledisablecontrols(True, "Submit")
            Exit Sub
        End If
        If txt_City.Text.Trim() = "" Then
            MessageBox.Show("Enter Customer City.")
            enabledisablecontrols(True, "Submit")
            Exit Sub
        End If
        If txt_Address.Text.Trim() = "" Then
            MessageBox.Show("Enter Customer Address.")
            enabledisablecontrols(True, "Submit")
            Exit Sub
        End If

        If txt_Name.Text.Trim() = "" Then
            MessageBox.Show("Enter Contact Person Name.")
            enabledisablecontrols(True, "Submit")
            Exit Sub
        End If
        If txt_Number.Text.Trim() = "" Then
            MessageBox.Show("Enter Contact Person Number.")
            enabledisablecontrols(True, "Submit")
            Exit Sub
        End If
        If txt_Email.Text.Trim() = "" Then
            MessageBox.Show("Enter Contact Person eMail.")
            enabledisablecontrols(True, "Submit")
            Exit Sub
        End If
        If txt_Description.Text.Trim() = "" Then
            MessageBox.Show("Enter Valid Description.")
            enabledisablecontrols(True, "Submit")
            Exit Sub
        End If

        Try
            ' Needs a local part that starts and ends with a letter or digit, then one or more
            ' domain labels each followed by a dot, then a final part of 2 to 9 letters; if
            ' matching throws, the empty Catch lets submission go on.
            Dim CheckEmail As String = "^([0-9a-zA-Z]([-\.\w]*[0-9a-zA-Z])*@([0-9a-zA-Z][-\w]*[0-9a-zA-Z]\.)+[a-zA-Z]{2,9})$"
            If Not System.Text.RegularExpressions.Regex.IsMatch(txt_Email.Text, CheckEmail) Then
                MessageBox.Show("Email  is not valid")
                enabledisablecontrols(True, "Submit")
                Exit Sub
            End If
        Catch ex As Exception
        End Try

        Try
            ' The pattern is not anchored, so the number passes if any run of ten digits starting
            ' with 7, 8 or 9 appears anywhere in it: "+91 9876543210" passes, "12345" fails.
            Dim telephoneNumber As New System.Text.RegularExpressions.Regex("(0/91)?[7-9][0-9]{9}")
            If Not telephoneNumber.IsMatch(txt_Number.Text) Then
                MessageBox.Show("Phone Number is not valid")
                enabledisablecontrols(True, "Submit")
                Exit Sub
            End If
        Catch ex As Exception
        End Try
        Try
            ' Reachability probe: opens and at once discards a read of the server root, so any
            ' failure is reported as a network error before the database lookups and the post.
            Using testClient = New System.Net.WebClient()
                Using testStream = testClient.OpenRead(ComplaintServer)
                End Using
            End Using
        Catch
            MessageBox.Show("Network error.Try after sometime.")
            enabledisablecontrols(True, "Submit")
            Exit Sub
        End Try

        Dim EmployeesCount, DevicesCount As Integer
        EmployeesCount = 0
        DevicesCount = 0
        Dim ActivationCode As String = ""
        Dim ObjErr As ErrorObj = New ErrorObj()
        Dim License As String
        ' Reloads master settings into the shared Main.ObjMasterSettings, so the activation code
        ' and license read next are current.
        Manage.MasterSettingsManagement.GetMasterSettingsDetails(Main.ObjMasterSettings, ObjErr, True)
        ActivationCode = Main.ObjMasterSettings.ActivationCodeFromFile
        License = Main.ObjMasterSettings.License
        Dim DevicesSerialNumbers As String = ""
        objerr = New ErrorObj
        Try
            Manage.EmployeeManagement.getEmployeeAndDeviceCount(EmployeesCount, DevicesCount, objerr)
            ' An ErrorObj with a non-empty Message counts as failure even when no exception is
            ' thrown.
            If (objerr.Message <> "") Then
                MessageBox.Show(objerr.Message)
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("Error while fetching employee and devices details.")
            enabledisablecontrols(True, "Submit")
            Exit Sub
        End Try

        Try
            objerr = New ErrorObj
            Manage.DeviceManagement.GetAllDeviceSerialNumbers(DevicesSerialNumbers, objerr)
            If (objerr.Message <> "") Then
                MessageBox.Show(objerr.Message)
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show("Error while fetching device serialnumbers.")
            enabledisablecontrols(True, "Submit")
            Exit Sub
        End Try

        Try
            ' The complaint endpoint is a page under the same server address that was probed
            ' above.
            Dim absUrl As String = ComplaintServer & "/ReceiveComplaints.aspx"
            Dim encoding As New ASCIIEncoding()
            ' Twelve key=value pairs joined by '&' as a form body; the values are trimmed but
            ' inserted as typed.
            Dim postData As String = String.Format("CustomerName={0}&CustomerCity={1}&CustomerAddress={2}&ContactPersonName={3}&ContactPersonNumber={4}&ContactPersonEmail={5}&Description={6}&EmployeesCount={7}&DevicesCount={8}&SerialNumbers={9}&ActivationCode={10}&LicenseKey={11}", txt_CustomerName.Text.Trim(), txt_City.Text.Trim(), txt_Address.Text.Trim(), txt_Name.Text.Trim(), txt_Number.Text.Trim(), txt_Email.Text.Trim(), txt_Description.Text.Trim(), EmployeesCount.ToString().Trim(), DevicesCount.ToString().Trim(), DevicesSerialNumbers.ToString().Trim(), ActivationCode.ToString.Trim(), License.ToString.Trim())
            ' ASCII bytes are used, so ContentLength below equals the number of bytes written.
            Dim dataBytes As Byte() = encoding.GetBytes(postData)
            Dim request As HttpWebRequest = WebRequest.Create(absUrl)
            request.Method = "POST"
            request.ContentType = "application/x-www-form-urlencoded"
            ' The length must be set before GetRequestStream, because the request headers are
            ' committed once the stream is opened.
            request.ContentLength = dataBytes.Length
            ' Success is reported once the body is written without an exception; the server's
            ' response is not read here.
            Dim newStream As Stream = request.GetRequestStream()
            newStream.Write(dataBytes, 0, dataBytes.Length)
            newStream.Close()
            enabledisablecontrols(True, "Submit")
            MessageBox.Show("Thank you for raising the request. torraNia will get back to you.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only after a successful post; on any failure it stays open with its
            ' controls unlocked.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show("Error while submitting.Please contact admin.")
            enabledisablecontrols(True, "Submit")
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form without sending anything.
    ''' </summary>
    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub
End Class
