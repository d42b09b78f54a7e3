<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategoryDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_MarkEarlyGoingMins = New System.Windows.Forms.TextBox()
        Me.txt_MarkHalfDayLateMins = New System.Windows.Forms.TextBox()
        Me.btn_close = New System.Windows.Forms.Button()
        Me.btn_Save = New System.Windows.Forms.Button()
        Me.chk_MarkEarlyGoing = New System.Windows.Forms.CheckBox()
        Me.chk_MarkHalfDayLate = New System.Windows.Forms.CheckBox()
        Me.chk_Is5WeeklyOff2 = New System.Windows.Forms.CheckBox()
        Me.chk_Is4WeeklyOff2 = New System.Windows.Forms.CheckBox()
        Me.chk_Is3WeeklyOff2 = New System.Windows.Forms.CheckBox()
        Me.chk_Is2WeeklyOff2 = New System.Windows.Forms.CheckBox()
        Me.chk_Is1WeeklyOff2 = New System.Windows.Forms.CheckBox()
        Me.chk_MarkBothdayAbsent = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txt_EarlyGoingGraceTime = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_graceTime = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.drp_weeklyOff2 = New System.Windows.Forms.ComboBox()
        Me.drp_weeklyOff1 = New System.Windows.Forms.ComboBox()
        Me.chk_SaturdayWeeklyOff = New System.Windows.Forms.CheckBox()
        Me.chk_SundayweeklyOff = New System.Windows.Forms.CheckBox()
        Me.txt_MaxOTMin = New System.Windows.Forms.TextBox()
        Me.chk_MaxOT = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.chk_MarkPredayAbsent = New System.Windows.Forms.CheckBox()
        Me.drp_continousDayCount = New System.Windows.Forms.ComboBox()
        Me.drp_DayType = New System.Windows.Forms.ComboBox()
        Me.chk_markAsabsentForContinousLate = New System.Windows.Forms.CheckBox()
        Me.chk_MarkAbsent = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txt_PAbsentDayMins = New System.Windows.Forms.TextBox()
        Me.chk_PCalculateHalfDayifWorkDurationislessthan = New System.Windows.Forms.CheckBox()
        Me.chk_PCalculateAbsentDayifWorkDurationislessthan = New System.Windows.Forms.CheckBox()
        Me.txt_PhalfDayMins = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chk_TransferWOPintoCompOff = New System.Windows.Forms.CheckBox()
        Me.chk_TransFerHPintoCompOff = New System.Windows.Forms.CheckBox()
        Me.chk_NeglectLastInPunch = New System.Windows.Forms.CheckBox()
        Me.chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions = New System.Windows.Forms.CheckBox()
        Me.chk_DeductBreakHoursfromWorkDuration = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txt_AbsentDayMins = New System.Windows.Forms.TextBox()
        Me.chk_DonotconsiderLateGoingpunch = New System.Windows.Forms.CheckBox()
        Me.chk_CalculateHalfDayifWorkDurationislessthan = New System.Windows.Forms.CheckBox()
        Me.chk_DonotconsiderEarlycomingpunch = New System.Windows.Forms.CheckBox()
        Me.chk_CalculateAbsentDayifWorkDurationislessthan = New System.Windows.Forms.CheckBox()
        Me.txt_CategorySName = New System.Windows.Forms.TextBox()
        Me.txt_halfDayMins = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txt_MinOT = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.drp_OTFormula = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_CategoryFName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.drp_SaturdayWeeklyOff = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.txt_MarkEarlyGoingMins)
        Me.GroupBox1.Controls.Add(Me.txt_MarkHalfDayLateMins)
        Me.GroupBox1.Controls.Add(Me.btn_close)
        Me.GroupBox1.Controls.Add(Me.btn_Save)
        Me.GroupBox1.Controls.Add(Me.chk_MarkEarlyGoing)
        Me.GroupBox1.Controls.Add(Me.chk_MarkHalfDayLate)
        Me.GroupBox1.Controls.Add(Me.chk_Is5WeeklyOff2)
        Me.GroupBox1.Controls.Add(Me.chk_Is4WeeklyOff2)
        Me.GroupBox1.Controls.Add(Me.chk_Is3WeeklyOff2)
        Me.GroupBox1.Controls.Add(Me.chk_Is2WeeklyOff2)
        Me.GroupBox1.Controls.Add(Me.chk_Is1WeeklyOff2)
        Me.GroupBox1.Controls.Add(Me.chk_MarkBothdayAbsent)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txt_EarlyGoingGraceTime)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txt_graceTime)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.drp_weeklyOff2)
        Me.GroupBox1.Controls.Add(Me.drp_weeklyOff1)
        Me.GroupBox1.Controls.Add(Me.chk_SaturdayWeeklyOff)
        Me.GroupBox1.Controls.Add(Me.chk_SundayweeklyOff)
        Me.GroupBox1.Controls.Add(Me.txt_MaxOTMin)
        Me.GroupBox1.Controls.Add(Me.chk_MaxOT)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.chk_MarkPredayAbsent)
        Me.GroupBox1.Controls.Add(Me.drp_continousDayCount)
        Me.GroupBox1.Controls.Add(Me.drp_DayType)
        Me.GroupBox1.Controls.Add(Me.chk_markAsabsentForContinousLate)
        Me.GroupBox1.Controls.Add(Me.chk_MarkAbsent)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txt_PAbsentDayMins)
        Me.GroupBox1.Controls.Add(Me.chk_PCalculateHalfDayifWorkDurationislessthan)
        Me.GroupBox1.Controls.Add(Me.chk_PCalculateAbsentDayifWorkDurationislessthan)
        Me.GroupBox1.Controls.Add(Me.txt_PhalfDayMins)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.chk_TransferWOPintoCompOff)
        Me.GroupBox1.Controls.Add(Me.chk_TransFerHPintoCompOff)
        Me.GroupBox1.Controls.Add(Me.chk_NeglectLastInPunch)
        Me.GroupBox1.Controls.Add(Me.chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions)
        Me.GroupBox1.Controls.Add(Me.chk_DeductBreakHoursfromWorkDuration)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txt_AbsentDayMins)
        Me.GroupBox1.Controls.Add(Me.chk_DonotconsiderLateGoingpunch)
        Me.GroupBox1.Controls.Add(Me.chk_CalculateHalfDayifWorkDurationislessthan)
        Me.GroupBox1.Controls.Add(Me.chk_DonotconsiderEarlycomingpunch)
        Me.GroupBox1.Controls.Add(Me.chk_CalculateAbsentDayifWorkDurationislessthan)
        Me.GroupBox1.Controls.Add(Me.txt_CategorySName)
        Me.GroupBox1.Controls.Add(Me.txt_halfDayMins)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txt_MinOT)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.drp_OTFormula)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txt_CategoryFName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(4, -3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(606, 499)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txt_MarkEarlyGoingMins
        '
        Me.txt_MarkEarlyGoingMins.Enabled = False
        Me.txt_MarkEarlyGoingMins.Location = New System.Drawing.Point(185, 413)
        Me.txt_MarkEarlyGoingMins.Name = "txt_MarkEarlyGoingMins"
        Me.txt_MarkEarlyGoingMins.Size = New System.Drawing.Size(53, 20)
        Me.txt_MarkEarlyGoingMins.TabIndex = 89
        '
        'txt_MarkHalfDayLateMins
        '
        Me.txt_MarkHalfDayLateMins.Enabled = False
        Me.txt_MarkHalfDayLateMins.Location = New System.Drawing.Point(157, 388)
        Me.txt_MarkHalfDayLateMins.Name = "txt_MarkHalfDayLateMins"
        Me.txt_MarkHalfDayLateMins.Size = New System.Drawing.Size(53, 20)
        Me.txt_MarkHalfDayLateMins.TabIndex = 88
        '
        'btn_close
        '
        Me.btn_close.Location = New System.Drawing.Point(507, 468)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(75, 23)
        Me.btn_close.TabIndex = 21
        Me.btn_close.Text = "Close"
        Me.btn_close.UseVisualStyleBackColor = True
        '
        'btn_Save
        '
        Me.btn_Save.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Save.Location = New System.Drawing.Point(414, 468)
        Me.btn_Save.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.btn_Save.Name = "btn_Save"
        Me.btn_Save.Size = New System.Drawing.Size(73, 23)
        Me.btn_Save.TabIndex = 20
        Me.btn_Save.Text = "Add"
        Me.btn_Save.UseVisualStyleBackColor = True
        '
        'chk_MarkEarlyGoing
        '
        Me.chk_MarkEarlyGoing.AutoSize = True
        Me.chk_MarkEarlyGoing.Location = New System.Drawing.Point(10, 416)
        Me.chk_MarkEarlyGoing.Name = "chk_MarkEarlyGoing"
        Me.chk_MarkEarlyGoing.Size = New System.Drawing.Size(262, 17)
        Me.chk_MarkEarlyGoing.TabIndex = 87
        Me.chk_MarkEarlyGoing.Text = "Mark Half Day If Early Going by                     Mins."
        Me.chk_MarkEarlyGoing.UseVisualStyleBackColor = True
        '
        'chk_MarkHalfDayLate
        '
        Me.chk_MarkHalfDayLate.AutoSize = True
        Me.chk_MarkHalfDayLate.Location = New System.Drawing.Point(10, 391)
        Me.chk_MarkHalfDayLate.Name = "chk_MarkHalfDayLate"
        Me.chk_MarkHalfDayLate.Size = New System.Drawing.Size(237, 17)
        Me.chk_MarkHalfDayLate.TabIndex = 85
        Me.chk_MarkHalfDayLate.Text = "Mark Half Day If late by                         Mins."
        Me.chk_MarkHalfDayLate.UseVisualStyleBackColor = True
        '
        'chk_Is5WeeklyOff2
        '
        Me.chk_Is5WeeklyOff2.AutoSize = True
        Me.chk_Is5WeeklyOff2.Location = New System.Drawing.Point(507, 151)
        Me.chk_Is5WeeklyOff2.Name = "chk_Is5WeeklyOff2"
        Me.chk_Is5WeeklyOff2.Size = New System.Drawing.Size(41, 17)
        Me.chk_Is5WeeklyOff2.TabIndex = 84
        Me.chk_Is5WeeklyOff2.Text = "5th"
        Me.chk_Is5WeeklyOff2.UseVisualStyleBackColor = True
        '
        'chk_Is4WeeklyOff2
        '
        Me.chk_Is4WeeklyOff2.AutoSize = True
        Me.chk_Is4WeeklyOff2.Location = New System.Drawing.Point(460, 150)
        Me.chk_Is4WeeklyOff2.Name = "chk_Is4WeeklyOff2"
        Me.chk_Is4WeeklyOff2.Size = New System.Drawing.Size(41, 17)
        Me.chk_Is4WeeklyOff2.TabIndex = 83
        Me.chk_Is4WeeklyOff2.Text = "4th"
        Me.chk_Is4WeeklyOff2.UseVisualStyleBackColor = True
        '
        'chk_Is3WeeklyOff2
        '
        Me.chk_Is3WeeklyOff2.AutoSize = True
        Me.chk_Is3WeeklyOff2.Location = New System.Drawing.Point(414, 150)
        Me.chk_Is3WeeklyOff2.Name = "chk_Is3WeeklyOff2"
        Me.chk_Is3WeeklyOff2.Size = New System.Drawing.Size(41, 17)
        Me.chk_Is3WeeklyOff2.TabIndex = 82
        Me.chk_Is3WeeklyOff2.Text = "3rd"
        Me.chk_Is3WeeklyOff2.UseVisualStyleBackColor = True
        '
        'chk_Is2WeeklyOff2
        '
        Me.chk_Is2WeeklyOff2.AutoSize = True
        Me.chk_Is2WeeklyOff2.Location = New System.Drawing.Point(366, 150)
        Me.chk_Is2WeeklyOff2.Name = "chk_Is2WeeklyOff2"
        Me.chk_Is2WeeklyOff2.Size = New System.Drawing.Size(44, 17)
        Me.chk_Is2WeeklyOff2.TabIndex = 81
        Me.chk_Is2WeeklyOff2.Text = "2nd"
        Me.chk_Is2WeeklyOff2.UseVisualStyleBackColor = True
        '
        'chk_Is1WeeklyOff2
        '
        Me.chk_Is1WeeklyOff2.AutoSize = True
        Me.chk_Is1WeeklyOff2.Location = New System.Drawing.Point(320, 150)
        Me.chk_Is1WeeklyOff2.Name = "chk_Is1WeeklyOff2"
        Me.chk_Is1WeeklyOff2.Size = New System.Drawing.Size(40, 17)
        Me.chk_Is1WeeklyOff2.TabIndex = 80
        Me.chk_Is1WeeklyOff2.Text = "1st"
        Me.chk_Is1WeeklyOff2.UseVisualStyleBackColor = True
        '
        'chk_MarkBothdayAbsent
        '
        Me.chk_MarkBothdayAbsent.AutoSize = True
        Me.chk_MarkBothdayAbsent.Location = New System.Drawing.Point(11, 341)
        Me.chk_MarkBothdayAbsent.Name = "chk_MarkBothdayAbsent"
        Me.chk_MarkBothdayAbsent.Size = New System.Drawing.Size(396, 17)
        Me.chk_MarkBothdayAbsent.TabIndex = 79
        Me.chk_MarkBothdayAbsent.Text = "Mark Weekly Off and Holiday as Absent If Both Prefix and Suffix Day is Absent"
        Me.chk_MarkBothdayAbsent.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(538, 98)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 78
        Me.Label13.Text = "Mins"
        '
        'txt_EarlyGoingGraceTime
        '
        Me.txt_EarlyGoingGraceTime.Location = New System.Drawing.Point(470, 95)
        Me.txt_EarlyGoingGraceTime.Name = "txt_EarlyGoingGraceTime"
        Me.txt_EarlyGoingGraceTime.Size = New System.Drawing.Size(59, 20)
        Me.txt_EarlyGoingGraceTime.TabIndex = 76
        Me.txt_EarlyGoingGraceTime.Text = "15"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(317, 98)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(134, 13)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "Grace Time for Early Going"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(538, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "Mins"
        '
        'txt_graceTime
        '
        Me.txt_graceTime.Location = New System.Drawing.Point(470, 71)
        Me.txt_graceTime.Name = "txt_graceTime"
        Me.txt_graceTime.Size = New System.Drawing.Size(59, 20)
        Me.txt_graceTime.TabIndex = 73
        Me.txt_graceTime.Text = "15"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(317, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 13)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "Grace Time for Late Coming"
        '
        'drp_weeklyOff2
        '
        Me.drp_weeklyOff2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_weeklyOff2.FormattingEnabled = True
        Me.drp_weeklyOff2.Location = New System.Drawing.Point(412, 121)
        Me.drp_weeklyOff2.Name = "drp_weeklyOff2"
        Me.drp_weeklyOff2.Size = New System.Drawing.Size(117, 21)
        Me.drp_weeklyOff2.TabIndex = 71
        '
        'drp_weeklyOff1
        '
        Me.drp_weeklyOff1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_weeklyOff1.FormattingEnabled = True
        Me.drp_weeklyOff1.Location = New System.Drawing.Point(104, 119)
        Me.drp_weeklyOff1.Name = "drp_weeklyOff1"
        Me.drp_weeklyOff1.Size = New System.Drawing.Size(96, 21)
        Me.drp_weeklyOff1.TabIndex = 69
        '
        'chk_SaturdayWeeklyOff
        '
        Me.chk_SaturdayWeeklyOff.AutoSize = True
        Me.chk_SaturdayWeeklyOff.Checked = True
        Me.chk_SaturdayWeeklyOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_SaturdayWeeklyOff.Location = New System.Drawing.Point(318, 124)
        Me.chk_SaturdayWeeklyOff.Name = "chk_SaturdayWeeklyOff"
        Me.chk_SaturdayWeeklyOff.Size = New System.Drawing.Size(88, 17)
        Me.chk_SaturdayWeeklyOff.TabIndex = 70
        Me.chk_SaturdayWeeklyOff.Text = "Weekly Off 2"
        Me.chk_SaturdayWeeklyOff.UseVisualStyleBackColor = True
        '
        'chk_SundayweeklyOff
        '
        Me.chk_SundayweeklyOff.AutoSize = True
        Me.chk_SundayweeklyOff.Checked = True
        Me.chk_SundayweeklyOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_SundayweeklyOff.Location = New System.Drawing.Point(11, 121)
        Me.chk_SundayweeklyOff.Name = "chk_SundayweeklyOff"
        Me.chk_SundayweeklyOff.Size = New System.Drawing.Size(88, 17)
        Me.chk_SundayweeklyOff.TabIndex = 68
        Me.chk_SundayweeklyOff.Text = "Weekly Off 1"
        Me.chk_SundayweeklyOff.UseVisualStyleBackColor = True
        '
        'txt_MaxOTMin
        '
        Me.txt_MaxOTMin.Location = New System.Drawing.Point(497, 42)
        Me.txt_MaxOTMin.Name = "txt_MaxOTMin"
        Me.txt_MaxOTMin.Size = New System.Drawing.Size(33, 20)
        Me.txt_MaxOTMin.TabIndex = 64
        Me.txt_MaxOTMin.Text = "30"
        '
        'chk_MaxOT
        '
        Me.chk_MaxOT.AutoSize = True
        Me.chk_MaxOT.Checked = True
        Me.chk_MaxOT.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_MaxOT.Location = New System.Drawing.Point(435, 45)
        Me.chk_MaxOT.Name = "chk_MaxOT"
        Me.chk_MaxOT.Size = New System.Drawing.Size(64, 17)
        Me.chk_MaxOT.TabIndex = 61
        Me.chk_MaxOT.Text = "Max OT"
        Me.chk_MaxOT.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(537, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 13)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = "Mins"
        '
        'chk_MarkPredayAbsent
        '
        Me.chk_MarkPredayAbsent.AutoSize = True
        Me.chk_MarkPredayAbsent.Location = New System.Drawing.Point(11, 318)
        Me.chk_MarkPredayAbsent.Name = "chk_MarkPredayAbsent"
        Me.chk_MarkPredayAbsent.Size = New System.Drawing.Size(321, 17)
        Me.chk_MarkPredayAbsent.TabIndex = 55
        Me.chk_MarkPredayAbsent.Text = "Mark Weekly Off and Holiday as Absent If Suffix Day is Absent"
        Me.chk_MarkPredayAbsent.UseVisualStyleBackColor = True
        '
        'drp_continousDayCount
        '
        Me.drp_continousDayCount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_continousDayCount.Enabled = False
        Me.drp_continousDayCount.FormattingEnabled = True
        Me.drp_continousDayCount.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.drp_continousDayCount.Location = New System.Drawing.Point(254, 364)
        Me.drp_continousDayCount.Name = "drp_continousDayCount"
        Me.drp_continousDayCount.Size = New System.Drawing.Size(50, 21)
        Me.drp_continousDayCount.TabIndex = 54
        '
        'drp_DayType
        '
        Me.drp_DayType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_DayType.Enabled = False
        Me.drp_DayType.FormattingEnabled = True
        Me.drp_DayType.Items.AddRange(New Object() {"Half Day", "Full Day"})
        Me.drp_DayType.Location = New System.Drawing.Point(57, 364)
        Me.drp_DayType.Name = "drp_DayType"
        Me.drp_DayType.Size = New System.Drawing.Size(82, 21)
        Me.drp_DayType.TabIndex = 53
        '
        'chk_markAsabsentForContinousLate
        '
        Me.chk_markAsabsentForContinousLate.AutoSize = True
        Me.chk_markAsabsentForContinousLate.Location = New System.Drawing.Point(11, 365)
        Me.chk_markAsabsentForContinousLate.Name = "chk_markAsabsentForContinousLate"
        Me.chk_markAsabsentForContinousLate.Size = New System.Drawing.Size(335, 17)
        Me.chk_markAsabsentForContinousLate.TabIndex = 52
        Me.chk_markAsabsentForContinousLate.Text = "Mark                              Absent when Late For                      days."
        Me.chk_markAsabsentForContinousLate.UseVisualStyleBackColor = True
        '
        'chk_MarkAbsent
        '
        Me.chk_MarkAbsent.AutoSize = True
        Me.chk_MarkAbsent.Location = New System.Drawing.Point(11, 294)
        Me.chk_MarkAbsent.Name = "chk_MarkAbsent"
        Me.chk_MarkAbsent.Size = New System.Drawing.Size(321, 17)
        Me.chk_MarkAbsent.TabIndex = 51
        Me.chk_MarkAbsent.Text = "Mark Weekly Off and Holiday as Absent If Prefix Day is Absent"
        Me.chk_MarkAbsent.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(403, 271)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 50
        Me.Label10.Text = "Mins"
        '
        'txt_PAbsentDayMins
        '
        Me.txt_PAbsentDayMins.AccessibleDescription = "txt_CalculateHalfDayifWorkDurationislessthan"
        Me.txt_PAbsentDayMins.Location = New System.Drawing.Point(337, 269)
        Me.txt_PAbsentDayMins.Name = "txt_PAbsentDayMins"
        Me.txt_PAbsentDayMins.Size = New System.Drawing.Size(59, 20)
        Me.txt_PAbsentDayMins.TabIndex = 48
        Me.txt_PAbsentDayMins.Text = "120"
        '
        'chk_PCalculateHalfDayifWorkDurationislessthan
        '
        Me.chk_PCalculateHalfDayifWorkDurationislessthan.AutoSize = True
        Me.chk_PCalculateHalfDayifWorkDurationislessthan.Checked = True
        Me.chk_PCalculateHalfDayifWorkDurationislessthan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_PCalculateHalfDayifWorkDurationislessthan.Location = New System.Drawing.Point(11, 246)
        Me.chk_PCalculateHalfDayifWorkDurationislessthan.Name = "chk_PCalculateHalfDayifWorkDurationislessthan"
        Me.chk_PCalculateHalfDayifWorkDurationislessthan.Size = New System.Drawing.Size(323, 17)
        Me.chk_PCalculateHalfDayifWorkDurationislessthan.TabIndex = 45
        Me.chk_PCalculateHalfDayifWorkDurationislessthan.Text = "On Partial Day Calculate Half Day if Work Duration is less than "
        Me.chk_PCalculateHalfDayifWorkDurationislessthan.UseVisualStyleBackColor = True
        '
        'chk_PCalculateAbsentDayifWorkDurationislessthan
        '
        Me.chk_PCalculateAbsentDayifWorkDurationislessthan.AutoSize = True
        Me.chk_PCalculateAbsentDayifWorkDurationislessthan.Checked = True
        Me.chk_PCalculateAbsentDayifWorkDurationislessthan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_PCalculateAbsentDayifWorkDurationislessthan.Location = New System.Drawing.Point(11, 270)
        Me.chk_PCalculateAbsentDayifWorkDurationislessthan.Name = "chk_PCalculateAbsentDayifWorkDurationislessthan"
        Me.chk_PCalculateAbsentDayifWorkDurationislessthan.Size = New System.Drawing.Size(318, 17)
        Me.chk_PCalculateAbsentDayifWorkDurationislessthan.TabIndex = 47
        Me.chk_PCalculateAbsentDayifWorkDurationislessthan.Text = "On Partial Day Calculate Absent  if Work Duration is less than "
        Me.chk_PCalculateAbsentDayifWorkDurationislessthan.UseVisualStyleBackColor = True
        '
        'txt_PhalfDayMins
        '
        Me.txt_PhalfDayMins.AccessibleDescription = "txt_CalculateHalfDayifWorkDurationislessthan"
        Me.txt_PhalfDayMins.Location = New System.Drawing.Point(337, 246)
        Me.txt_PhalfDayMins.Name = "txt_PhalfDayMins"
        Me.txt_PhalfDayMins.Size = New System.Drawing.Size(59, 20)
        Me.txt_PhalfDayMins.TabIndex = 46
        Me.txt_PhalfDayMins.Text = "240"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(403, 248)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 49
        Me.Label11.Text = "Mins"
        '
        'chk_TransferWOPintoCompOff
        '
        Me.chk_TransferWOPintoCompOff.AutoSize = True
        Me.chk_TransferWOPintoCompOff.Checked = True
        Me.chk_TransferWOPintoCompOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TransferWOPintoCompOff.Location = New System.Drawing.Point(10, 439)
        Me.chk_TransferWOPintoCompOff.Name = "chk_TransferWOPintoCompOff"
        Me.chk_TransferWOPintoCompOff.Size = New System.Drawing.Size(259, 17)
        Me.chk_TransferWOPintoCompOff.TabIndex = 38
        Me.chk_TransferWOPintoCompOff.Text = "Transfer WeeklyOff Present (WOP) into Comp Off"
        Me.chk_TransferWOPintoCompOff.UseVisualStyleBackColor = True
        Me.chk_TransferWOPintoCompOff.Visible = False
        '
        'chk_TransFerHPintoCompOff
        '
        Me.chk_TransFerHPintoCompOff.AutoSize = True
        Me.chk_TransFerHPintoCompOff.Checked = True
        Me.chk_TransFerHPintoCompOff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_TransFerHPintoCompOff.Location = New System.Drawing.Point(297, 439)
        Me.chk_TransFerHPintoCompOff.Name = "chk_TransFerHPintoCompOff"
        Me.chk_TransFerHPintoCompOff.Size = New System.Drawing.Size(233, 17)
        Me.chk_TransFerHPintoCompOff.TabIndex = 39
        Me.chk_TransFerHPintoCompOff.Text = "Transfer Holiday Present (HP) into Comp Off"
        Me.chk_TransFerHPintoCompOff.UseVisualStyleBackColor = True
        Me.chk_TransFerHPintoCompOff.Visible = False
        '
        'chk_NeglectLastInPunch
        '
        Me.chk_NeglectLastInPunch.AutoSize = True
        Me.chk_NeglectLastInPunch.Location = New System.Drawing.Point(11, 93)
        Me.chk_NeglectLastInPunch.Name = "chk_NeglectLastInPunch"
        Me.chk_NeglectLastInPunch.Size = New System.Drawing.Size(239, 17)
        Me.chk_NeglectLastInPunch.TabIndex = 5
        Me.chk_NeglectLastInPunch.Text = "Neglect Last In Punch(For missed out punch)"
        Me.chk_NeglectLastInPunch.UseVisualStyleBackColor = True
        '
        'chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions
        '
        Me.chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions.AutoSize = True
        Me.chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions.Checked = True
        Me.chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions.Location = New System.Drawing.Point(11, 69)
        Me.chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions.Name = "chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions"
        Me.chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions.Size = New System.Drawing.Size(278, 17)
        Me.chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions.TabIndex = 13
        Me.chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions.Text = "Consider Only First and Last Punch in Att Calculations"
        Me.chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions.UseVisualStyleBackColor = True
        '
        'chk_DeductBreakHoursfromWorkDuration
        '
        Me.chk_DeductBreakHoursfromWorkDuration.AutoSize = True
        Me.chk_DeductBreakHoursfromWorkDuration.Location = New System.Drawing.Point(335, 174)
        Me.chk_DeductBreakHoursfromWorkDuration.Name = "chk_DeductBreakHoursfromWorkDuration"
        Me.chk_DeductBreakHoursfromWorkDuration.Size = New System.Drawing.Size(218, 17)
        Me.chk_DeductBreakHoursfromWorkDuration.TabIndex = 14
        Me.chk_DeductBreakHoursfromWorkDuration.Text = "Deduct Break Hours from Work Duration"
        Me.chk_DeductBreakHoursfromWorkDuration.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(332, 223)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 13)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Mins"
        '
        'txt_AbsentDayMins
        '
        Me.txt_AbsentDayMins.AccessibleDescription = "txt_CalculateHalfDayifWorkDurationislessthan"
        Me.txt_AbsentDayMins.Location = New System.Drawing.Point(267, 219)
        Me.txt_AbsentDayMins.Name = "txt_AbsentDayMins"
        Me.txt_AbsentDayMins.Size = New System.Drawing.Size(59, 20)
        Me.txt_AbsentDayMins.TabIndex = 19
        Me.txt_AbsentDayMins.Text = "120"
        '
        'chk_DonotconsiderLateGoingpunch
        '
        Me.chk_DonotconsiderLateGoingpunch.AutoSize = True
        Me.chk_DonotconsiderLateGoingpunch.Checked = True
        Me.chk_DonotconsiderLateGoingpunch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_DonotconsiderLateGoingpunch.Location = New System.Drawing.Point(176, 174)
        Me.chk_DonotconsiderLateGoingpunch.Name = "chk_DonotconsiderLateGoingpunch"
        Me.chk_DonotconsiderLateGoingpunch.Size = New System.Drawing.Size(155, 17)
        Me.chk_DonotconsiderLateGoingpunch.TabIndex = 12
        Me.chk_DonotconsiderLateGoingpunch.Text = "Consider Late Going punch"
        Me.chk_DonotconsiderLateGoingpunch.UseVisualStyleBackColor = True
        '
        'chk_CalculateHalfDayifWorkDurationislessthan
        '
        Me.chk_CalculateHalfDayifWorkDurationislessthan.AutoSize = True
        Me.chk_CalculateHalfDayifWorkDurationislessthan.Checked = True
        Me.chk_CalculateHalfDayifWorkDurationislessthan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_CalculateHalfDayifWorkDurationislessthan.Location = New System.Drawing.Point(11, 198)
        Me.chk_CalculateHalfDayifWorkDurationislessthan.Name = "chk_CalculateHalfDayifWorkDurationislessthan"
        Me.chk_CalculateHalfDayifWorkDurationislessthan.Size = New System.Drawing.Size(252, 17)
        Me.chk_CalculateHalfDayifWorkDurationislessthan.TabIndex = 15
        Me.chk_CalculateHalfDayifWorkDurationislessthan.Text = "Calculate Half Day if Work Duration is less than "
        Me.chk_CalculateHalfDayifWorkDurationislessthan.UseVisualStyleBackColor = True
        '
        'chk_DonotconsiderEarlycomingpunch
        '
        Me.chk_DonotconsiderEarlycomingpunch.AutoSize = True
        Me.chk_DonotconsiderEarlycomingpunch.Location = New System.Drawing.Point(10, 173)
        Me.chk_DonotconsiderEarlycomingpunch.Name = "chk_DonotconsiderEarlycomingpunch"
        Me.chk_DonotconsiderEarlycomingpunch.Size = New System.Drawing.Size(163, 17)
        Me.chk_DonotconsiderEarlycomingpunch.TabIndex = 11
        Me.chk_DonotconsiderEarlycomingpunch.Text = "Consider Early coming punch"
        Me.chk_DonotconsiderEarlycomingpunch.UseVisualStyleBackColor = True
        '
        'chk_CalculateAbsentDayifWorkDurationislessthan
        '
        Me.chk_CalculateAbsentDayifWorkDurationislessthan.AutoSize = True
        Me.chk_CalculateAbsentDayifWorkDurationislessthan.Checked = True
        Me.chk_CalculateAbsentDayifWorkDurationislessthan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_CalculateAbsentDayifWorkDurationislessthan.Location = New System.Drawing.Point(11, 222)
        Me.chk_CalculateAbsentDayifWorkDurationislessthan.Name = "chk_CalculateAbsentDayifWorkDurationislessthan"
        Me.chk_CalculateAbsentDayifWorkDurationislessthan.Size = New System.Drawing.Size(247, 17)
        Me.chk_CalculateAbsentDayifWorkDurationislessthan.TabIndex = 18
        Me.chk_CalculateAbsentDayifWorkDurationislessthan.Text = "Calculate Absent  if Work Duration is less than "
        Me.chk_CalculateAbsentDayifWorkDurationislessthan.UseVisualStyleBackColor = True
        '
        'txt_CategorySName
        '
        Me.txt_CategorySName.Location = New System.Drawing.Point(392, 15)
        Me.txt_CategorySName.Name = "txt_CategorySName"
        Me.txt_CategorySName.Size = New System.Drawing.Size(178, 20)
        Me.txt_CategorySName.TabIndex = 2
        '
        'txt_halfDayMins
        '
        Me.txt_halfDayMins.AccessibleDescription = "txt_CalculateHalfDayifWorkDurationislessthan"
        Me.txt_halfDayMins.Location = New System.Drawing.Point(267, 195)
        Me.txt_halfDayMins.Name = "txt_halfDayMins"
        Me.txt_halfDayMins.Size = New System.Drawing.Size(59, 20)
        Me.txt_halfDayMins.TabIndex = 16
        Me.txt_halfDayMins.Text = "240"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(332, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Mins"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(315, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(73, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Short Name"
        '
        'txt_MinOT
        '
        Me.txt_MinOT.Location = New System.Drawing.Point(392, 42)
        Me.txt_MinOT.Name = "txt_MinOT"
        Me.txt_MinOT.Size = New System.Drawing.Size(33, 20)
        Me.txt_MinOT.TabIndex = 4
        Me.txt_MinOT.Text = "30"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(344, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Min OT"
        '
        'drp_OTFormula
        '
        Me.drp_OTFormula.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_OTFormula.FormattingEnabled = True
        Me.drp_OTFormula.Location = New System.Drawing.Point(107, 41)
        Me.drp_OTFormula.Name = "drp_OTFormula"
        Me.drp_OTFormula.Size = New System.Drawing.Size(197, 21)
        Me.drp_OTFormula.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "OT Formula"
        '
        'txt_CategoryFName
        '
        Me.txt_CategoryFName.Location = New System.Drawing.Point(107, 15)
        Me.txt_CategoryFName.Name = "txt_CategoryFName"
        Me.txt_CategoryFName.Size = New System.Drawing.Size(197, 20)
        Me.txt_CategoryFName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(11, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Category Name"
        '
        'drp_SaturdayWeeklyOff
        '
        Me.drp_SaturdayWeeklyOff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.drp_SaturdayWeeklyOff.FormattingEnabled = True
        Me.drp_SaturdayWeeklyOff.ItemHeight = 13
        Me.drp_SaturdayWeeklyOff.Location = New System.Drawing.Point(322, 459)
        Me.drp_SaturdayWeeklyOff.Name = "drp_SaturdayWeeklyOff"
        Me.drp_SaturdayWeeklyOff.Size = New System.Drawing.Size(64, 21)
        Me.drp_SaturdayWeeklyOff.TabIndex = 72
        Me.drp_SaturdayWeeklyOff.Visible = False
        '
        'frmCategoryDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(622, 508)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.drp_SaturdayWeeklyOff)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCategoryDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Category Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt_AbsentDayMins As System.Windows.Forms.TextBox
    Friend WithEvents chk_CalculateAbsentDayifWorkDurationislessthan As System.Windows.Forms.CheckBox
    Friend WithEvents chk_DonotconsiderLateGoingpunch As System.Windows.Forms.CheckBox
    Friend WithEvents chk_DonotconsiderEarlycomingpunch As System.Windows.Forms.CheckBox
    Friend WithEvents txt_CategorySName As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_halfDayMins As System.Windows.Forms.TextBox
    Friend WithEvents chk_CalculateHalfDayifWorkDurationislessthan As System.Windows.Forms.CheckBox
    Friend WithEvents chk_ConsiderOnlyFirstandLastPunchinAttCalculatuions As System.Windows.Forms.CheckBox
    Friend WithEvents txt_MinOT As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents drp_OTFormula As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_CategoryFName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn_close As System.Windows.Forms.Button
    Friend WithEvents btn_Save As System.Windows.Forms.Button
    Friend WithEvents chk_DeductBreakHoursfromWorkDuration As System.Windows.Forms.CheckBox
    Friend WithEvents chk_NeglectLastInPunch As System.Windows.Forms.CheckBox
    Friend WithEvents chk_TransferWOPintoCompOff As System.Windows.Forms.CheckBox
    Friend WithEvents chk_TransFerHPintoCompOff As System.Windows.Forms.CheckBox
    Friend WithEvents chk_MarkPredayAbsent As System.Windows.Forms.CheckBox
    Friend WithEvents drp_continousDayCount As System.Windows.Forms.ComboBox
    Friend WithEvents drp_DayType As System.Windows.Forms.ComboBox
    Friend WithEvents chk_markAsabsentForContinousLate As System.Windows.Forms.CheckBox
    Friend WithEvents chk_MarkAbsent As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txt_PAbsentDayMins As System.Windows.Forms.TextBox
    Friend WithEvents chk_PCalculateHalfDayifWorkDurationislessthan As System.Windows.Forms.CheckBox
    Friend WithEvents chk_PCalculateAbsentDayifWorkDurationislessthan As System.Windows.Forms.CheckBox
    Friend WithEvents txt_PhalfDayMins As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_MaxOTMin As System.Windows.Forms.TextBox
    Friend WithEvents chk_MaxOT As System.Windows.Forms.CheckBox
    Friend WithEvents drp_weeklyOff2 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_weeklyOff1 As System.Windows.Forms.ComboBox
    Friend WithEvents drp_SaturdayWeeklyOff As System.Windows.Forms.ComboBox
    Friend WithEvents chk_SaturdayWeeklyOff As System.Windows.Forms.CheckBox
    Friend WithEvents chk_SundayweeklyOff As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txt_EarlyGoingGraceTime As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_graceTime As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chk_MarkBothdayAbsent As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Is4WeeklyOff2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Is3WeeklyOff2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Is2WeeklyOff2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Is1WeeklyOff2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Is5WeeklyOff2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk_MarkHalfDayLate As System.Windows.Forms.CheckBox
    Friend WithEvents chk_MarkEarlyGoing As System.Windows.Forms.CheckBox
    Friend WithEvents txt_MarkEarlyGoingMins As System.Windows.Forms.TextBox
    Friend WithEvents txt_MarkHalfDayLateMins As System.Windows.Forms.TextBox
End Class
