' Imports the user export files a device writes to a USB disk, from a folder the operator picks,
' and saves each user's bio data through the library's management classes. The download handler
' first reads every matching file in the folder tree and decodes it into in-memory DataTables.
' user.dat, template.dat and ssrface.dat are cut into fixed-size records, and template.fp10.1 into
' length-prefixed records. Only after every file has parsed does it walk the user table, join
' fingerprint and face rows to each user by machine number, and save them. A format error in any
' file ends the handler before anything is saved.
Imports System
Imports System.Collections.Generic
Imports System.IO
Imports eTimeTrackLiteLibrary.Manage
Imports eTimeTrackLiteLibrary
Imports System.Data

Public Class frmImportUsersFromUSB

#Region "Form level events"
    Private Sub frmImportUsersFromUSB_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Selecting the first entry means cmVersion.Text holds one of the listed versions when the
        ' import compares it with "9" and "10".
        cmVersion.SelectedIndex = 0
    End Sub
#End Region

#Region "Button Events"
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
#End Region

   
    ''' <summary>
    ''' Works in two passes: it parses all files into the four tables, then imports one user at a
    ''' time. Because of this, records from several matching files in different subfolders end up in
    ''' the same tables, and file order does not affect the result.
    ''' </summary>
    Private Sub btn_Download_Click(sender As Object, e As EventArgs) Handles btn_Download.Click


        Dim sName As String = ""
        Dim sPass As String = ""
        Dim iPrivilege As Integer
        Dim sCardnumber As String = ""
        Dim PIN2 As String = ""
        Dim iCard As Integer
        Dim iGroup As Integer
        Dim iFlag As Integer
        Dim idwFingerIndex As Integer
        Dim sTmpData As String = ""
        Dim sFaceData As String = ""
        Dim iTmpLength As Integer
        Dim iFaceIndex As Integer
        Dim iFaceSize As Integer
        Dim iReserve As Integer
        Dim iActiveTime As Integer
        Dim strTemp As String = ""
        Dim TMachineNumber As Integer
        Dim MachineNO As Integer
        Dim fpData10 As Byte()
        Dim fpSize As Int32
        Dim fpCount As Integer = 0
        Dim faceCount As Integer = 0
        Dim cardCount As Integer = 0
        Dim userCount As Integer = 0
        Dim inputFile As String = ""
        Dim strFingerprints As String = ""
        Dim alfp As New ArrayList
        Dim alfpFingerIds As New ArrayList
        Dim strFace As String = ""
        Dim DeviceNo As String = "0"
        Dim status As Integer = 1

        'Create the temp table
        Dim dtUserInfo As New DataTable
        ' Every column is typed as String, so the later Select filters quote iPIN as text. Here
        ' iPIN holds the machine number decoded from the file, and sPIN2 is later used as the
        ' device code.
        dtUserInfo.Columns.Add("iPIN", GetType(String))
        dtUserInfo.Columns.Add("sPIN2", GetType(String))
        dtUserInfo.Columns.Add("sName", GetType(String))
        dtUserInfo.Columns.Add("sPassword", GetType(String))
        dtUserInfo.Columns.Add("iCard", GetType(String))
        dtUserInfo.Columns.Add("iGroup", GetType(String))
        dtUserInfo.Columns.Add("iPrivilege", GetType(String))

        'Create the temp table
        Dim dtFP9 As New DataTable
        dtFP9.Columns.Add("iPIN", GetType(String))
        dtFP9.Columns.Add("iSize", GetType(String))
        dtFP9.Columns.Add("iFingerID", GetType(String))
        dtFP9.Columns.Add("iValid", GetType(String))
        dtFP9.Columns.Add("sTemplate", GetType(String))

        'Create the temp table
        Dim dtFP10 As New DataTable
        dtFP10.Columns.Add("iPIN", GetType(String))
        dtFP10.Columns.Add("iSize", GetType(String))
        dtFP10.Columns.Add("iFingerID", GetType(String))
        dtFP10.Columns.Add("iValid", GetType(String))
        dtFP10.Columns.Add("sTemplate", GetType(String))

        'Create the temp table
        Dim dtFace As New DataTable
        dtFace.Columns.Add("iPIN", GetType(String))
        dtFace.Columns.Add("iSize", GetType(String))
        dtFace.Columns.Add("iFaceID", GetType(String))
        dtFace.Columns.Add("iValid", GetType(String))
        dtFace.Columns.Add("iReserve", GetType(String))
        dtFace.Columns.Add("iActiveTime", GetType(String))
        dtFace.Columns.Add("iVfCount", GetType(String))
        dtFace.Columns.Add("sFace", GetType(String))

        'Get the files
        Dim openFolder As FolderBrowserDialog = New FolderBrowserDialog()
        openFolder.ShowNewFolderButton = True
        If openFolder.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'Enumerate the file contents
            Dim dataFolder As String = openFolder.SelectedPath
            ' Each pattern is matched in every subfolder of the chosen path, so nested export
            ' folders are picked up too.
            Dim files As String() = getFiles(dataFolder, "user.dat|template.dat|template.fp10.1|ssrface.dat", System.IO.SearchOption.AllDirectories)
            For j As Integer = 0 To files.Length - 1

                ' Pumps pending window messages between files so the form stays responsive during
                ' a long scan.
                Application.DoEvents()
                inputFile = files(j).ToString
                Using fs As New FileStream(inputFile, FileMode.OpenOrCreate, FileAccess.Read)
                ' The whole file is held in memory. fpSize, taken from the stream length, is the
                ' byte count that every record calculation below uses.
                Dim Contents() As Byte = System.IO.File.ReadAllBytes(inputFile)
                fpSize = Convert.ToInt32(fs.Length)

                ' The first case whose name test matches decides how the file is cut into records.
                Select Case True

                    Case inputFile.Contains("user.dat")

                        'dealing with password,user id, and card
                        If ((fpSize Mod 72) <> 0) Then
                            MsgBox("Data Error!Please check whether you have chosen the right file!", MsgBoxStyle.Exclamation, "Error")
                            Exit Sub
                        Else
                            ' Each user is one 72-byte record. For example, a 720-byte file gives
                            ' 10 users, while a 730-byte file leaves a remainder of 10 and ends
                            ' the handler above.
                            TMachineNumber = (fpSize \ 72)
                            Dim ssrTmpData() As Byte = Nothing
                            Dim item As New ListViewItem()
                            For n As Integer = 0 To TMachineNumber - 1
                                ReDim ssrTmpData(71)
                                For k As Integer = 0 To 72 - 1
                                    ' Copies bytes n*72 through n*72+71 into a buffer, which is
                                    ' recreated with ReDim on every pass.
                                    ssrTmpData(k) = Contents(n * 72 + k)
                                Next
                                UDiskManagement.GetSSRUserInfoFromDat(ssrTmpData, MachineNO, iPrivilege, sPass, sName, iCard, iGroup, strTemp,
                                                                                                                PIN2)

                                ' The decoded text fields are padded with null characters, which
                                ' are stripped before storing.
                                sName = Replace(sName, vbNullChar, "")
                                sPass = Replace(sPass, vbNullChar, "")
                                PIN2 = Replace(PIN2, vbNullChar, "")
                                dtUserInfo.Rows.Add(MachineNO, PIN2, sName, sPass, iCard, iGroup, iPrivilege)

                                Erase ssrTmpData
                            Next ' I
                        End If

                    Case inputFile.Contains("template.dat")
                        ' Fingerprint templates in this file are fixed 608-byte records, so a
                        ' 1216-byte file gives 2 templates.
                        If ((fpSize Mod 608) <> 0) Then
                            MsgBox("Data Error!", MsgBoxStyle.Exclamation, "Error")
                            Exit Sub
                        Else
                            TMachineNumber = (fpSize \ 608)
                            Dim ssrTmpData() As Byte
                            For n As Integer = 0 To TMachineNumber - 1
                                ReDim ssrTmpData(607)

                                For k As Integer = 0 To 608 - 1
                                    ssrTmpData(k) = Contents(n * 608 + k)
                                Next
                                UDiskManagement.GetTemplateFromDat(ssrTmpData, iTmpLength, MachineNO, idwFingerIndex, iFlag, sTmpData)
                                sTmpData = Replace(sTmpData, vbNullChar, "")
                                dtFP9.Rows.Add(MachineNO, iTmpLength, idwFingerIndex, iFlag, sTmpData)
                                Erase ssrTmpData
                            Next
                        End If

                    Case inputFile.Contains("template.fp10.1")
                        Dim fpDataIndex As Integer = 0
                        ' The loop variable is used as a read cursor and is moved forward by hand
                        ' inside the body.
                        For m As Integer = 0 To fpSize - 1
                            If m + 1 >= Contents.Length Then
                                MsgBox("Data Error!", MsgBoxStyle.Exclamation, "Error")
                                Exit Sub
                            End If
                            ' Reads the first two bytes of the record as a little-endian length
                            ' that includes those two bytes. For example, bytes 16 and 2 give 16 +
                            ' 2*256 = 528, so bytes 0 through 527 form one record.
                            iTmpLength = (Contents(m) + Contents(m + 1) * 256)
                            ' A zero length would never move the cursor forward, and a length
                            ' running past the end would make the copy fail, so both end the
                            ' handler.
                            If iTmpLength <= 0 OrElse fpDataIndex + iTmpLength > Contents.Length Then
                                MsgBox("Data Error!", MsgBoxStyle.Exclamation, "Error")
                                Exit Sub
                            End If
                            ReDim fpData10(iTmpLength - 1)

                            Array.Copy(Contents, fpDataIndex, fpData10, 0, iTmpLength)
                            fpDataIndex = fpDataIndex + iTmpLength
                            ' Setting the cursor one byte short of the next record lets Next's
                            ' increment land exactly on that record's length field.
                            m = fpDataIndex - 1

                            UDiskManagement.GetTmp10FromFp10(fpData10, iTmpLength, MachineNO, idwFingerIndex, iFlag, sTmpData)
                            sTmpData = Replace(sTmpData, vbNullChar, "")
                            dtFP10.Rows.Add(MachineNO, iTmpLength, idwFingerIndex, iFlag, sTmpData)
                            Erase fpData10
                        Next

                    Case inputFile.Contains("ssrface.dat")
                        ' Face records are fixed at 2576 bytes each, so the file length must be an
                        ' exact multiple of that size.
                        If ((fpSize Mod 2576) <> 0) Then
                            MsgBox("Data Error!", MsgBoxStyle.Exclamation, "Error")
                            Exit Sub
                        Else
                            TMachineNumber = (fpSize \ 2576)
                            Dim ssrTmpData() As Byte
                            For n As Integer = 0 To TMachineNumber - 1
                                ReDim ssrTmpData(2575)
                                For k As Integer = 0 To 2576 - 1
                                    ssrTmpData(k) = Contents(n * 2576 + k)
                                Next
                                UDiskManagement.GetFaceFromDat(ssrTmpData, iTmpLength, MachineNO, iFaceIndex, iFlag, iFaceSize,
                                                                                                                iReserve, iActiveTime, sFaceData)

                                sFaceData = Replace(sFaceData, vbNullChar, "")
                                dtFace.Rows.Add(MachineNO, iTmpLength, iFaceIndex, iFlag, iFaceSize, iReserve, iActiveTime, sFaceData)
                                Erase ssrTmpData
                            Next
                        End If

                End Select
                End Using
            Next j

            'Display the contents and import
            For j As Integer = 0 To dtUserInfo.Rows.Count - 1

                Dim serr As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
                ' The PIN2 value from the file is the code used to look up the employee.
                Dim deviceCode As String = dtUserInfo.Rows(j)("sPIN2").ToString
                sName = dtUserInfo.Rows(j)("sName").ToString()
                sPass = dtUserInfo.Rows(j)("sPassword").ToString()
                sCardnumber = dtUserInfo.Rows(j)("iCard").ToString()
                ' Card values of empty or "0" are treated as no card and are not counted.
                If sCardnumber <> "" And sCardnumber <> "0" Then cardCount += 1

                ' The per-user collections are reset so one user's templates and face never carry
                ' over to the next user.
                alfp = New ArrayList
                alfpFingerIds = New ArrayList
                strFace = ""
                strFingerprints = ""
                Dim enrolled As Boolean = False
                If chk_Fingerprints.Checked Then


                    'Fp 9
                    If cmVersion.Text = "9" Then
                        ' Matches on the machine number, stored as text, from the user row. A user
                        ' with no templates adds nothing and leaves strFingerprints empty.
                        For Each row As DataRow In dtFP9.Select("iPIN='" + dtUserInfo.Rows(j)("iPIN").ToString + "'")
                            enrolled = True
                            strFingerprints = "9"
                            alfp.Add(row("sTemplate"))
                            alfpFingerIds.Add(row("iFingerID"))
                            ' fpCount counts templates, not users, so one user with three fingers
                            ' adds 3.
                            fpCount += 1
                        Next
                    End If

                    ' Only one table is consulted for each version. With any other combo text, no
                    ' fingerprints are imported.
                    If cmVersion.Text = "10" Then
                        'Fp 10
                        For Each row As DataRow In dtFP10.Select("iPIN='" + dtUserInfo.Rows(j)("iPIN").ToString + "'")
                            enrolled = True
                            strFingerprints = "10"
                            alfp.Add(row("sTemplate"))
                            alfpFingerIds.Add(row("iFingerID"))
                            fpCount += 1
                        Next
                    End If

                End If

                'Faces
                If chk_Faces.Checked Then
                    For Each row As DataRow In dtFace.Select("iPIN='" + dtUserInfo.Rows(j)("iPIN").ToString + "'")
                        Dim enc As New eTimeTrackLiteLibrary.Utilities.Encryption64
                        ' Each matching face row overwrites strFace, so only the last face for a
                        ' user is saved, but faceCount still counts every matching row.
                        strFace = eTimeTrackLiteLibrary.Utilities.Encryption64.Encrypt(row("sFace"), "YOUR_ENCRYPTION_KEY")
                        faceCount += 1
                    Next
                End If

                'Save the data
                Dim employeeId As Integer = 0
                iPrivilege = CInt(dtUserInfo.Rows(j)("iPrivilege"))
                Dim currentPrivilege = iPrivilege
                Dim returnValue As Integer = 0
                ' The lookup receives the file's privilege, and the value is then compared against
                ' the copy taken above.
                EmployeeManagement.getEmployeeIdbyDeviceCode(deviceCode, Main.objLoginUser.UserId, employeeId, serr, iPrivilege, sName, returnValue)
                DeviceManagement.SaveEmployeeBio(employeeId, sPass, sCardnumber, status, alfp, strFace,
                                                          strFingerprints, serr, alfpFingerIds, DeviceNo, -1)
                ' If the privilege held after the lookup differs from the file's value, the file's
                ' value is restored and saved with a separate call.
                If currentPrivilege <> iPrivilege Then
                    iPrivilege = currentPrivilege
                    DeviceManagement.SaveEmployeePrivilege(employeeId, iPrivilege.ToString, serr)
                End If

                ' The user is counted once the save calls return, whatever serr holds afterwards.
                userCount += 1
            Next

            'Display the download stats
            Dim strStats As String = "Download Stats: " & vbNewLine & vbNewLine
            strStats += "Users: " & userCount & vbNewLine
            strStats += "Cards: " & cardCount & vbNewLine
            strStats += "Fingerprints: " & fpCount & vbNewLine
            strStats += "Faces: " & faceCount & vbNewLine

            MessageBox.Show(strStats, "Download Stats")
        End If

    End Sub

#Region "Helper Methods"
    ''' <summary>
    ''' Splits the filter on '|' and runs a directory search for each pattern, appending the results
    ''' in pattern order. For example, "user.dat|template.dat" produces two searches.
    ''' </summary>
    Function getFiles(ByVal SourceFolder As String, ByVal Filter As String, _
    ByVal searchOption As System.IO.SearchOption) As String()
        Dim alFiles As New ArrayList
        Dim MultipleFilters() As String = Filter.Split("|"c)

        For Each FileFilter As String In MultipleFilters
            alFiles.AddRange(System.IO.Directory.GetFiles(SourceFolder, FileFilter, searchOption))
        Next
        ' Converts the collected ArrayList into a typed String array for the caller.
        Return DirectCast(alFiles.ToArray(Type.GetType("System.String")), String())
    End Function
#End Region

End Class
