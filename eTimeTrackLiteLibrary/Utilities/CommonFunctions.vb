Imports System.Net

Namespace Utilities
    ''' <summary>Small helpers the forms share.</summary>
    Public Class CommonFunctions

        ''' <summary>The first IPv4 address of this machine, for the audit trail.</summary>
        Public Shared Function GetIpAddress() As String
            Try
                For Each Address As IPAddress In Dns.GetHostAddresses(Dns.GetHostName())
                    If Address.AddressFamily = Sockets.AddressFamily.InterNetwork Then Return Address.ToString()
                Next
            Catch ex As Exception
            End Try
            Return "127.0.0.1"
        End Function

        ''' <summary>Selects (and scrolls to) the grid row whose "Id" column holds Id.</summary>
        Public Shared Sub SelectItemRowInDatagrid(ByVal Grid As DataGridView, ByVal Id As Object)
            Try
                Dim Column As String = If(Grid.Columns.Contains("Id"), "Id", Grid.Columns(0).Name)
                For Each Row As DataGridViewRow In Grid.Rows
                    If Row.Cells(Column).Value IsNot Nothing AndAlso CStr(Row.Cells(Column).Value) = CStr(Id) Then
                        Grid.ClearSelection()
                        Row.Selected = True
                        Grid.CurrentCell = Row.Cells(Grid.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Visible).Index)
                        Exit Sub
                    End If
                Next
            Catch ex As Exception
            End Try
        End Sub

        Public Shared Function ValidateInteger(ByVal Value As String) As Boolean
            Dim Result As Integer
            Return Integer.TryParse(Trim(Value), Result)
        End Function

        ''' <summary>True when the text is digits only.</summary>
        Public Shared Function ValidateNumeric(ByVal Value As String) As Boolean
            Return Value <> "" AndAlso Value.All(Function(c) Char.IsDigit(c))
        End Function

        ''' <summary>True for a time of day written HH:mm (00:00 to 23:59), or a date and time as Date.ToString
        ''' writes it (frmSMSSettings checks its last-run picker's value).</summary>
        Public Shared Function ValidateTime(ByVal Value As String) As Boolean
            Dim Result As Date
            Return Date.TryParseExact(Trim(Value), {"HH:mm", "H:mm"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Result) OrElse Date.TryParseExact(Trim(Value), "G", Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, Result)
        End Function

        Public Shared Function IsValidEMailAddress(ByVal Address As String) As Boolean
            Return Text.RegularExpressions.Regex.IsMatch(Trim(Address), "^[^@\s;,]+@[^@\s;,]+\.[^@\s;,]+$")
        End Function

        ''' <summary>A password of at least 8 characters with an upper-case and a lower-case letter, a
        ''' digit and another sign; Message says what is missing, "" when the password is strong.</summary>
        Public Shared Sub ValidateStrongPassword(ByVal Password As String, ByRef Message As String)
            Message = ""
            If Password.Length < 8 OrElse Not Password.Any(AddressOf Char.IsUpper) OrElse Not Password.Any(AddressOf Char.IsLower) OrElse Not Password.Any(AddressOf Char.IsDigit) OrElse Password.All(AddressOf Char.IsLetterOrDigit) Then
                Message = "Password must have at least 8 characters, with an upper-case letter, a lower-case letter, a digit and a special character."
            End If
        End Sub

        Public Shared Function LastDayOfMonth(ByVal Value As Date) As Date
            Return New Date(Value.Year, Value.Month, Date.DaysInMonth(Value.Year, Value.Month))
        End Function

        ''' <summary>The provider name under which SQL Server databases are recorded ("sqloledb" becomes "SQLOLEDB").</summary>
        Public Shared Sub GetSQLProviderType(ByRef ProviderName As Object)
            If LCase(CStr(ProviderName)) = "sqloledb" Then ProviderName = "SQLOLEDB"
        End Sub

        ''' <summary>Fills a drop-down with the months: value 1 to 12, shown by name.</summary>
        Public Shared Sub LoadMonthsDropDown(ByVal DropDown As ComboBox)
            Dim Months As New ArrayList
            For Month As Integer = 1 To 12
                Months.Add(New Data.Common.RecordList With {.Id = Month, .Name = Globalization.CultureInfo.InvariantCulture.DateTimeFormat.GetMonthName(Month)})
            Next
            DropDown.DataSource = Months
            DropDown.ValueMember = "Id"
            DropDown.DisplayMember = "Name"
            DropDown.SelectedValue = Now.Month
        End Sub

        ''' <summary>Fills a drop-down with the years from 2000 to next year, this year selected: value the year (the callers read SelectedValue), shown as text.</summary>
        Public Shared Sub LoadYearsDropDown(ByVal DropDown As ComboBox)
            Dim Years As New ArrayList
            For Year As Integer = 2000 To Now.Year + 1
                Years.Add(New Data.Common.RecordList With {.Id = Year, .Name = Year.ToString()})
            Next
            DropDown.ValueMember = "Id"
            DropDown.DisplayMember = "Name"
            DropDown.DataSource = Years
            DropDown.SelectedValue = Now.Year
        End Sub

        ''' <summary>Fills a drop-down with the days of the week: value 0 (Sunday) to 6 (Saturday), shown by name.</summary>
        Public Shared Sub LoadDayofWeekDropDown(ByVal DropDown As ComboBox)
            Dim Days As New ArrayList
            For Day As Integer = 0 To 6
                Days.Add(New Data.Common.RecordList With {.Id = Day, .Name = CType(Day, DayOfWeek).ToString()})
            Next
            DropDown.DataSource = Days
            DropDown.ValueMember = "Id"
            DropDown.DisplayMember = "Name"
        End Sub

        Private Shared ReadOnly Ones() As String = {"", "One", "Two", "Three", "Four", "Five", "Six", "Seven", "Eight", "Nine", "Ten", "Eleven", "Twelve", "Thirteen", "Fourteen", "Fifteen", "Sixteen", "Seventeen", "Eighteen", "Nineteen"}
        Private Shared ReadOnly Tens() As String = {"", "", "Twenty", "Thirty", "Forty", "Fifty", "Sixty", "Seventy", "Eighty", "Ninety"}

        Private Shared Function Words(ByVal Number As Long) As String
            If Number < 20 Then Return Ones(CInt(Number))
            If Number < 100 Then Return Trim(Tens(CInt(Number \ 10)) & " " & Ones(CInt(Number Mod 10)))
            If Number < 1000 Then Return Trim(Ones(CInt(Number \ 100)) & " Hundred " & Words(Number Mod 100))
            For Each Unit As KeyValuePair(Of Long, String) In {New KeyValuePair(Of Long, String)(1000000000L, "Billion"), New KeyValuePair(Of Long, String)(1000000L, "Million"), New KeyValuePair(Of Long, String)(1000L, "Thousand")}
                If Number >= Unit.Key Then Return Trim(Words(Number \ Unit.Key) & " " & Unit.Value & " " & Words(Number Mod Unit.Key))
            Next
            Return ""
        End Function

        ''' <summary>An amount in words, e.g. 1234.5 is "One Thousand Two Hundred Thirty Four and 50/100 Only".</summary>
        Public Shared Function ConvertNumberInWords(ByVal Amount As Double) As String
            Dim Whole As Long = CLng(Math.Floor(Amount))
            Dim Cents As Integer = CInt(Math.Round((Amount - Whole) * 100))
            Dim Text As String = If(Whole = 0, "Zero", Words(Whole))
            If Cents > 0 Then Text &= " and " & Cents.ToString("00") & "/100"
            Return Text & " Only"
        End Function

        ''' <summary>Pads Value on the left with zeros to Digits characters.</summary>
        Public Shared Sub PrefixZeroInString(ByRef Value As String, ByVal Digits As Integer)
            Value = Value.PadLeft(Digits, "0"c)
        End Sub

        ''' <summary>The week of the month a date falls in: "1st" .. "5th".</summary>
        Public Shared Function CalculateWeekNumber(ByVal Day As Date) As String
            Return New String() {"1st", "2nd", "3rd", "4th", "5th"}((Day.Day - 1) \ 7)
        End Function

        ''' <summary>Makes the program's next ConfigurationManager.AppSettings reads see its own config file as
        ''' it is now. RefreshSection does that on .NET; Mono keeps a cached copy, and once a web-service client
        ''' has been made, Mono reads the web configuration instead: both are undone here.</summary>
        Public Shared Sub RefreshAppSettings()
            System.Configuration.ConfigurationManager.RefreshSection("appSettings")
            Dim Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance
            Dim Field As Reflection.FieldInfo = GetType(System.Configuration.ConfigurationManager).GetField("configSystem", Flags)
            Dim Client As Type = GetType(System.Configuration.ConfigurationManager).Assembly.GetType("System.Configuration.ClientConfigurationSystem")
            If Field Is Nothing OrElse Client Is Nothing Then Exit Sub
            If Field.GetValue(Nothing) Is Nothing OrElse Field.GetValue(Nothing).GetType() IsNot Client Then Field.SetValue(Nothing, Activator.CreateInstance(Client, True))
            Client.GetField("cfg", Flags)?.SetValue(Field.GetValue(Nothing), Nothing)
        End Sub

    End Class
End Namespace
