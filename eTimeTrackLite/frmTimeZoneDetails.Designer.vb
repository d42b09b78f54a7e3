<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimeZoneDetails
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txt_Description = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txt_TimeZoneName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.msktxt_HolidayType2End3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType3Start1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType3End1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType3Start2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType3End2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType3Start3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType1End3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType2Start1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType2End1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType2Start2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType2End2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType2Start3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_SatEnd3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType1Start1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType1End1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType1Start2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType1End2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_HolidayType1Start3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_SatStart1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_SatEnd1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_SatStart2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_SatEnd2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_SatStart3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_FriStart1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_FriEnd1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_FriStart2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_FriEnd2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_FriStart3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_FriEnd3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_ThursStart1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_ThursEnd1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_ThursStart2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_ThursEnd2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_ThursStart3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_ThursEnd3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_WedStart1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_WedEnd1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_WedStart2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_WedEnd2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_WedStart3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_WedEnd3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_TuesStart1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_TuesEnd1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_TuesStart2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_TuesEnd2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_TuesStart3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_MonStart1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_MonEnd1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_MonStart2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_MonEnd2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_MonStart3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.msktxt_SunStart1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_SunEnd1 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_SunStart2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_SunEnd2 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_SunStart3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_SunEnd3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_MonEnd3 = New System.Windows.Forms.MaskedTextBox()
        Me.msktxt_TuesEnd3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.msktxt_HolidayType3End3 = New System.Windows.Forms.MaskedTextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btn_save = New System.Windows.Forms.Button()
        Me.btn_Cancel = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txt_Description)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txt_TimeZoneName)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(471, 98)
        Me.Panel1.TabIndex = 0
        '
        'txt_Description
        '
        Me.txt_Description.Location = New System.Drawing.Point(130, 40)
        Me.txt_Description.Multiline = True
        Me.txt_Description.Name = "txt_Description"
        Me.txt_Description.Size = New System.Drawing.Size(316, 46)
        Me.txt_Description.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Description"
        '
        'txt_TimeZoneName
        '
        Me.txt_TimeZoneName.Location = New System.Drawing.Point(130, 14)
        Me.txt_TimeZoneName.Name = "txt_TimeZoneName"
        Me.txt_TimeZoneName.Size = New System.Drawing.Size(316, 20)
        Me.txt_TimeZoneName.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Time Zone Name"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 98)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(471, 412)
        Me.Panel2.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.47088!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.25867!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.25409!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.25409!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.25409!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.25409!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 13.25409!))
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType2End3, 6, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType3Start1, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType3End1, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType3Start2, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType3End2, 4, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType3Start3, 5, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType1End3, 6, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType2Start1, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType2End1, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType2Start2, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType2End2, 4, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType2Start3, 5, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_SatEnd3, 6, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType1Start1, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType1End1, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType1Start2, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType1End2, 4, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType1Start3, 5, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_SatStart1, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_SatEnd1, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_SatStart2, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_SatEnd2, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_SatStart3, 5, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_FriStart1, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_FriEnd1, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_FriStart2, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_FriEnd2, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_FriStart3, 5, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_FriEnd3, 6, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_ThursStart1, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_ThursEnd1, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_ThursStart2, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_ThursEnd2, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_ThursStart3, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_ThursEnd3, 6, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_WedStart1, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_WedEnd1, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_WedStart2, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_WedEnd2, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_WedStart3, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_WedEnd3, 6, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_TuesStart1, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_TuesEnd1, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_TuesStart2, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_TuesEnd2, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_TuesStart3, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_MonStart1, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_MonEnd1, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_MonStart2, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_MonEnd2, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_MonStart3, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_SunStart1, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_SunEnd1, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_SunStart2, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_SunEnd2, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_SunStart3, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_SunEnd3, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_MonEnd3, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_TuesEnd3, 6, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.msktxt_HolidayType3End3, 6, 10)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 28)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 11
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.235106!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.275776!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.275776!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.275776!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.275776!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.275776!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.275776!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.275776!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.275776!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.279339!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.279339!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(471, 336)
        Me.TableLayoutPanel1.TabIndex = 16
        '
        'msktxt_HolidayType2End3
        '
        Me.msktxt_HolidayType2End3.Location = New System.Drawing.Point(409, 276)
        Me.msktxt_HolidayType2End3.Mask = "    00:00"
        Me.msktxt_HolidayType2End3.Name = "msktxt_HolidayType2End3"
        Me.msktxt_HolidayType2End3.Size = New System.Drawing.Size(58, 20)
        Me.msktxt_HolidayType2End3.TabIndex = 79
        Me.msktxt_HolidayType2End3.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType3Start1
        '
        Me.msktxt_HolidayType3Start1.Location = New System.Drawing.Point(99, 307)
        Me.msktxt_HolidayType3Start1.Mask = "    00:00"
        Me.msktxt_HolidayType3Start1.Name = "msktxt_HolidayType3Start1"
        Me.msktxt_HolidayType3Start1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType3Start1.TabIndex = 80
        Me.msktxt_HolidayType3Start1.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType3End1
        '
        Me.msktxt_HolidayType3End1.Location = New System.Drawing.Point(161, 307)
        Me.msktxt_HolidayType3End1.Mask = "    00:00"
        Me.msktxt_HolidayType3End1.Name = "msktxt_HolidayType3End1"
        Me.msktxt_HolidayType3End1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType3End1.TabIndex = 81
        Me.msktxt_HolidayType3End1.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType3Start2
        '
        Me.msktxt_HolidayType3Start2.Location = New System.Drawing.Point(223, 307)
        Me.msktxt_HolidayType3Start2.Mask = "    00:00"
        Me.msktxt_HolidayType3Start2.Name = "msktxt_HolidayType3Start2"
        Me.msktxt_HolidayType3Start2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType3Start2.TabIndex = 82
        Me.msktxt_HolidayType3Start2.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType3End2
        '
        Me.msktxt_HolidayType3End2.Location = New System.Drawing.Point(285, 307)
        Me.msktxt_HolidayType3End2.Mask = "    00:00"
        Me.msktxt_HolidayType3End2.Name = "msktxt_HolidayType3End2"
        Me.msktxt_HolidayType3End2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType3End2.TabIndex = 83
        Me.msktxt_HolidayType3End2.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType3Start3
        '
        Me.msktxt_HolidayType3Start3.Location = New System.Drawing.Point(347, 307)
        Me.msktxt_HolidayType3Start3.Mask = "    00:00"
        Me.msktxt_HolidayType3Start3.Name = "msktxt_HolidayType3Start3"
        Me.msktxt_HolidayType3Start3.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType3Start3.TabIndex = 84
        Me.msktxt_HolidayType3Start3.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType1End3
        '
        Me.msktxt_HolidayType1End3.Location = New System.Drawing.Point(409, 245)
        Me.msktxt_HolidayType1End3.Mask = "    00:00"
        Me.msktxt_HolidayType1End3.Name = "msktxt_HolidayType1End3"
        Me.msktxt_HolidayType1End3.Size = New System.Drawing.Size(58, 20)
        Me.msktxt_HolidayType1End3.TabIndex = 73
        Me.msktxt_HolidayType1End3.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType2Start1
        '
        Me.msktxt_HolidayType2Start1.Location = New System.Drawing.Point(99, 276)
        Me.msktxt_HolidayType2Start1.Mask = "    00:00"
        Me.msktxt_HolidayType2Start1.Name = "msktxt_HolidayType2Start1"
        Me.msktxt_HolidayType2Start1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType2Start1.TabIndex = 74
        Me.msktxt_HolidayType2Start1.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType2End1
        '
        Me.msktxt_HolidayType2End1.Location = New System.Drawing.Point(161, 276)
        Me.msktxt_HolidayType2End1.Mask = "    00:00"
        Me.msktxt_HolidayType2End1.Name = "msktxt_HolidayType2End1"
        Me.msktxt_HolidayType2End1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType2End1.TabIndex = 75
        Me.msktxt_HolidayType2End1.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType2Start2
        '
        Me.msktxt_HolidayType2Start2.Location = New System.Drawing.Point(223, 276)
        Me.msktxt_HolidayType2Start2.Mask = "    00:00"
        Me.msktxt_HolidayType2Start2.Name = "msktxt_HolidayType2Start2"
        Me.msktxt_HolidayType2Start2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType2Start2.TabIndex = 76
        Me.msktxt_HolidayType2Start2.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType2End2
        '
        Me.msktxt_HolidayType2End2.Location = New System.Drawing.Point(285, 276)
        Me.msktxt_HolidayType2End2.Mask = "    00:00"
        Me.msktxt_HolidayType2End2.Name = "msktxt_HolidayType2End2"
        Me.msktxt_HolidayType2End2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType2End2.TabIndex = 77
        Me.msktxt_HolidayType2End2.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType2Start3
        '
        Me.msktxt_HolidayType2Start3.Location = New System.Drawing.Point(347, 276)
        Me.msktxt_HolidayType2Start3.Mask = "    00:00"
        Me.msktxt_HolidayType2Start3.Name = "msktxt_HolidayType2Start3"
        Me.msktxt_HolidayType2Start3.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType2Start3.TabIndex = 78
        Me.msktxt_HolidayType2Start3.ValidatingType = GetType(Date)
        '
        'msktxt_SatEnd3
        '
        Me.msktxt_SatEnd3.Location = New System.Drawing.Point(409, 214)
        Me.msktxt_SatEnd3.Mask = "    00:00"
        Me.msktxt_SatEnd3.Name = "msktxt_SatEnd3"
        Me.msktxt_SatEnd3.Size = New System.Drawing.Size(58, 20)
        Me.msktxt_SatEnd3.TabIndex = 67
        Me.msktxt_SatEnd3.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType1Start1
        '
        Me.msktxt_HolidayType1Start1.Location = New System.Drawing.Point(99, 245)
        Me.msktxt_HolidayType1Start1.Mask = "    00:00"
        Me.msktxt_HolidayType1Start1.Name = "msktxt_HolidayType1Start1"
        Me.msktxt_HolidayType1Start1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType1Start1.TabIndex = 68
        Me.msktxt_HolidayType1Start1.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType1End1
        '
        Me.msktxt_HolidayType1End1.Location = New System.Drawing.Point(161, 245)
        Me.msktxt_HolidayType1End1.Mask = "    00:00"
        Me.msktxt_HolidayType1End1.Name = "msktxt_HolidayType1End1"
        Me.msktxt_HolidayType1End1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType1End1.TabIndex = 69
        Me.msktxt_HolidayType1End1.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType1Start2
        '
        Me.msktxt_HolidayType1Start2.Location = New System.Drawing.Point(223, 245)
        Me.msktxt_HolidayType1Start2.Mask = "    00:00"
        Me.msktxt_HolidayType1Start2.Name = "msktxt_HolidayType1Start2"
        Me.msktxt_HolidayType1Start2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType1Start2.TabIndex = 70
        Me.msktxt_HolidayType1Start2.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType1End2
        '
        Me.msktxt_HolidayType1End2.Location = New System.Drawing.Point(285, 245)
        Me.msktxt_HolidayType1End2.Mask = "    00:00"
        Me.msktxt_HolidayType1End2.Name = "msktxt_HolidayType1End2"
        Me.msktxt_HolidayType1End2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType1End2.TabIndex = 71
        Me.msktxt_HolidayType1End2.ValidatingType = GetType(Date)
        '
        'msktxt_HolidayType1Start3
        '
        Me.msktxt_HolidayType1Start3.Location = New System.Drawing.Point(347, 245)
        Me.msktxt_HolidayType1Start3.Mask = "    00:00"
        Me.msktxt_HolidayType1Start3.Name = "msktxt_HolidayType1Start3"
        Me.msktxt_HolidayType1Start3.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_HolidayType1Start3.TabIndex = 72
        Me.msktxt_HolidayType1Start3.ValidatingType = GetType(Date)
        '
        'msktxt_SatStart1
        '
        Me.msktxt_SatStart1.Location = New System.Drawing.Point(99, 214)
        Me.msktxt_SatStart1.Mask = "    00:00"
        Me.msktxt_SatStart1.Name = "msktxt_SatStart1"
        Me.msktxt_SatStart1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_SatStart1.TabIndex = 62
        Me.msktxt_SatStart1.ValidatingType = GetType(Date)
        '
        'msktxt_SatEnd1
        '
        Me.msktxt_SatEnd1.Location = New System.Drawing.Point(161, 214)
        Me.msktxt_SatEnd1.Mask = "    00:00"
        Me.msktxt_SatEnd1.Name = "msktxt_SatEnd1"
        Me.msktxt_SatEnd1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_SatEnd1.TabIndex = 63
        Me.msktxt_SatEnd1.ValidatingType = GetType(Date)
        '
        'msktxt_SatStart2
        '
        Me.msktxt_SatStart2.Location = New System.Drawing.Point(223, 214)
        Me.msktxt_SatStart2.Mask = "    00:00"
        Me.msktxt_SatStart2.Name = "msktxt_SatStart2"
        Me.msktxt_SatStart2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_SatStart2.TabIndex = 64
        Me.msktxt_SatStart2.ValidatingType = GetType(Date)
        '
        'msktxt_SatEnd2
        '
        Me.msktxt_SatEnd2.Location = New System.Drawing.Point(285, 214)
        Me.msktxt_SatEnd2.Mask = "    00:00"
        Me.msktxt_SatEnd2.Name = "msktxt_SatEnd2"
        Me.msktxt_SatEnd2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_SatEnd2.TabIndex = 65
        Me.msktxt_SatEnd2.ValidatingType = GetType(Date)
        '
        'msktxt_SatStart3
        '
        Me.msktxt_SatStart3.Location = New System.Drawing.Point(347, 214)
        Me.msktxt_SatStart3.Mask = "    00:00"
        Me.msktxt_SatStart3.Name = "msktxt_SatStart3"
        Me.msktxt_SatStart3.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_SatStart3.TabIndex = 66
        Me.msktxt_SatStart3.ValidatingType = GetType(Date)
        '
        'msktxt_FriStart1
        '
        Me.msktxt_FriStart1.Location = New System.Drawing.Point(99, 183)
        Me.msktxt_FriStart1.Mask = "    00:00"
        Me.msktxt_FriStart1.Name = "msktxt_FriStart1"
        Me.msktxt_FriStart1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_FriStart1.TabIndex = 55
        Me.msktxt_FriStart1.ValidatingType = GetType(Date)
        '
        'msktxt_FriEnd1
        '
        Me.msktxt_FriEnd1.Location = New System.Drawing.Point(161, 183)
        Me.msktxt_FriEnd1.Mask = "    00:00"
        Me.msktxt_FriEnd1.Name = "msktxt_FriEnd1"
        Me.msktxt_FriEnd1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_FriEnd1.TabIndex = 56
        Me.msktxt_FriEnd1.ValidatingType = GetType(Date)
        '
        'msktxt_FriStart2
        '
        Me.msktxt_FriStart2.Location = New System.Drawing.Point(223, 183)
        Me.msktxt_FriStart2.Mask = "    00:00"
        Me.msktxt_FriStart2.Name = "msktxt_FriStart2"
        Me.msktxt_FriStart2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_FriStart2.TabIndex = 57
        Me.msktxt_FriStart2.ValidatingType = GetType(Date)
        '
        'msktxt_FriEnd2
        '
        Me.msktxt_FriEnd2.Location = New System.Drawing.Point(285, 183)
        Me.msktxt_FriEnd2.Mask = "    00:00"
        Me.msktxt_FriEnd2.Name = "msktxt_FriEnd2"
        Me.msktxt_FriEnd2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_FriEnd2.TabIndex = 58
        Me.msktxt_FriEnd2.ValidatingType = GetType(Date)
        '
        'msktxt_FriStart3
        '
        Me.msktxt_FriStart3.Location = New System.Drawing.Point(347, 183)
        Me.msktxt_FriStart3.Mask = "    00:00"
        Me.msktxt_FriStart3.Name = "msktxt_FriStart3"
        Me.msktxt_FriStart3.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_FriStart3.TabIndex = 59
        Me.msktxt_FriStart3.ValidatingType = GetType(Date)
        '
        'msktxt_FriEnd3
        '
        Me.msktxt_FriEnd3.Location = New System.Drawing.Point(409, 183)
        Me.msktxt_FriEnd3.Mask = "    00:00"
        Me.msktxt_FriEnd3.Name = "msktxt_FriEnd3"
        Me.msktxt_FriEnd3.Size = New System.Drawing.Size(58, 20)
        Me.msktxt_FriEnd3.TabIndex = 60
        Me.msktxt_FriEnd3.ValidatingType = GetType(Date)
        '
        'msktxt_ThursStart1
        '
        Me.msktxt_ThursStart1.Location = New System.Drawing.Point(99, 152)
        Me.msktxt_ThursStart1.Mask = "    00:00"
        Me.msktxt_ThursStart1.Name = "msktxt_ThursStart1"
        Me.msktxt_ThursStart1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_ThursStart1.TabIndex = 49
        Me.msktxt_ThursStart1.ValidatingType = GetType(Date)
        '
        'msktxt_ThursEnd1
        '
        Me.msktxt_ThursEnd1.Location = New System.Drawing.Point(161, 152)
        Me.msktxt_ThursEnd1.Mask = "    00:00"
        Me.msktxt_ThursEnd1.Name = "msktxt_ThursEnd1"
        Me.msktxt_ThursEnd1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_ThursEnd1.TabIndex = 50
        Me.msktxt_ThursEnd1.ValidatingType = GetType(Date)
        '
        'msktxt_ThursStart2
        '
        Me.msktxt_ThursStart2.Location = New System.Drawing.Point(223, 152)
        Me.msktxt_ThursStart2.Mask = "    00:00"
        Me.msktxt_ThursStart2.Name = "msktxt_ThursStart2"
        Me.msktxt_ThursStart2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_ThursStart2.TabIndex = 51
        Me.msktxt_ThursStart2.ValidatingType = GetType(Date)
        '
        'msktxt_ThursEnd2
        '
        Me.msktxt_ThursEnd2.Location = New System.Drawing.Point(285, 152)
        Me.msktxt_ThursEnd2.Mask = "    00:00"
        Me.msktxt_ThursEnd2.Name = "msktxt_ThursEnd2"
        Me.msktxt_ThursEnd2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_ThursEnd2.TabIndex = 52
        Me.msktxt_ThursEnd2.ValidatingType = GetType(Date)
        '
        'msktxt_ThursStart3
        '
        Me.msktxt_ThursStart3.Location = New System.Drawing.Point(347, 152)
        Me.msktxt_ThursStart3.Mask = "    00:00"
        Me.msktxt_ThursStart3.Name = "msktxt_ThursStart3"
        Me.msktxt_ThursStart3.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_ThursStart3.TabIndex = 53
        Me.msktxt_ThursStart3.ValidatingType = GetType(Date)
        '
        'msktxt_ThursEnd3
        '
        Me.msktxt_ThursEnd3.Location = New System.Drawing.Point(409, 152)
        Me.msktxt_ThursEnd3.Mask = "    00:00"
        Me.msktxt_ThursEnd3.Name = "msktxt_ThursEnd3"
        Me.msktxt_ThursEnd3.Size = New System.Drawing.Size(58, 20)
        Me.msktxt_ThursEnd3.TabIndex = 54
        Me.msktxt_ThursEnd3.ValidatingType = GetType(Date)
        '
        'msktxt_WedStart1
        '
        Me.msktxt_WedStart1.Location = New System.Drawing.Point(99, 121)
        Me.msktxt_WedStart1.Mask = "    00:00"
        Me.msktxt_WedStart1.Name = "msktxt_WedStart1"
        Me.msktxt_WedStart1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_WedStart1.TabIndex = 43
        Me.msktxt_WedStart1.ValidatingType = GetType(Date)
        '
        'msktxt_WedEnd1
        '
        Me.msktxt_WedEnd1.Location = New System.Drawing.Point(161, 121)
        Me.msktxt_WedEnd1.Mask = "    00:00"
        Me.msktxt_WedEnd1.Name = "msktxt_WedEnd1"
        Me.msktxt_WedEnd1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_WedEnd1.TabIndex = 44
        Me.msktxt_WedEnd1.ValidatingType = GetType(Date)
        '
        'msktxt_WedStart2
        '
        Me.msktxt_WedStart2.Location = New System.Drawing.Point(223, 121)
        Me.msktxt_WedStart2.Mask = "    00:00"
        Me.msktxt_WedStart2.Name = "msktxt_WedStart2"
        Me.msktxt_WedStart2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_WedStart2.TabIndex = 45
        Me.msktxt_WedStart2.ValidatingType = GetType(Date)
        '
        'msktxt_WedEnd2
        '
        Me.msktxt_WedEnd2.Location = New System.Drawing.Point(285, 121)
        Me.msktxt_WedEnd2.Mask = "    00:00"
        Me.msktxt_WedEnd2.Name = "msktxt_WedEnd2"
        Me.msktxt_WedEnd2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_WedEnd2.TabIndex = 46
        Me.msktxt_WedEnd2.ValidatingType = GetType(Date)
        '
        'msktxt_WedStart3
        '
        Me.msktxt_WedStart3.Location = New System.Drawing.Point(347, 121)
        Me.msktxt_WedStart3.Mask = "    00:00"
        Me.msktxt_WedStart3.Name = "msktxt_WedStart3"
        Me.msktxt_WedStart3.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_WedStart3.TabIndex = 47
        Me.msktxt_WedStart3.ValidatingType = GetType(Date)
        '
        'msktxt_WedEnd3
        '
        Me.msktxt_WedEnd3.Location = New System.Drawing.Point(409, 121)
        Me.msktxt_WedEnd3.Mask = "    00:00"
        Me.msktxt_WedEnd3.Name = "msktxt_WedEnd3"
        Me.msktxt_WedEnd3.Size = New System.Drawing.Size(58, 20)
        Me.msktxt_WedEnd3.TabIndex = 48
        Me.msktxt_WedEnd3.ValidatingType = GetType(Date)
        '
        'msktxt_TuesStart1
        '
        Me.msktxt_TuesStart1.Location = New System.Drawing.Point(99, 90)
        Me.msktxt_TuesStart1.Mask = "    00:00"
        Me.msktxt_TuesStart1.Name = "msktxt_TuesStart1"
        Me.msktxt_TuesStart1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_TuesStart1.TabIndex = 37
        Me.msktxt_TuesStart1.ValidatingType = GetType(Date)
        '
        'msktxt_TuesEnd1
        '
        Me.msktxt_TuesEnd1.Location = New System.Drawing.Point(161, 90)
        Me.msktxt_TuesEnd1.Mask = "    00:00"
        Me.msktxt_TuesEnd1.Name = "msktxt_TuesEnd1"
        Me.msktxt_TuesEnd1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_TuesEnd1.TabIndex = 38
        Me.msktxt_TuesEnd1.ValidatingType = GetType(Date)
        '
        'msktxt_TuesStart2
        '
        Me.msktxt_TuesStart2.Location = New System.Drawing.Point(223, 90)
        Me.msktxt_TuesStart2.Mask = "    00:00"
        Me.msktxt_TuesStart2.Name = "msktxt_TuesStart2"
        Me.msktxt_TuesStart2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_TuesStart2.TabIndex = 39
        Me.msktxt_TuesStart2.ValidatingType = GetType(Date)
        '
        'msktxt_TuesEnd2
        '
        Me.msktxt_TuesEnd2.Location = New System.Drawing.Point(285, 90)
        Me.msktxt_TuesEnd2.Mask = "    00:00"
        Me.msktxt_TuesEnd2.Name = "msktxt_TuesEnd2"
        Me.msktxt_TuesEnd2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_TuesEnd2.TabIndex = 40
        Me.msktxt_TuesEnd2.ValidatingType = GetType(Date)
        '
        'msktxt_TuesStart3
        '
        Me.msktxt_TuesStart3.Location = New System.Drawing.Point(347, 90)
        Me.msktxt_TuesStart3.Mask = "    00:00"
        Me.msktxt_TuesStart3.Name = "msktxt_TuesStart3"
        Me.msktxt_TuesStart3.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_TuesStart3.TabIndex = 41
        Me.msktxt_TuesStart3.ValidatingType = GetType(Date)
        '
        'msktxt_MonStart1
        '
        Me.msktxt_MonStart1.Location = New System.Drawing.Point(99, 59)
        Me.msktxt_MonStart1.Mask = "    00:00"
        Me.msktxt_MonStart1.Name = "msktxt_MonStart1"
        Me.msktxt_MonStart1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_MonStart1.TabIndex = 31
        Me.msktxt_MonStart1.ValidatingType = GetType(Date)
        '
        'msktxt_MonEnd1
        '
        Me.msktxt_MonEnd1.Location = New System.Drawing.Point(161, 59)
        Me.msktxt_MonEnd1.Mask = "    00:00"
        Me.msktxt_MonEnd1.Name = "msktxt_MonEnd1"
        Me.msktxt_MonEnd1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_MonEnd1.TabIndex = 32
        Me.msktxt_MonEnd1.ValidatingType = GetType(Date)
        '
        'msktxt_MonStart2
        '
        Me.msktxt_MonStart2.Location = New System.Drawing.Point(223, 59)
        Me.msktxt_MonStart2.Mask = "    00:00"
        Me.msktxt_MonStart2.Name = "msktxt_MonStart2"
        Me.msktxt_MonStart2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_MonStart2.TabIndex = 33
        Me.msktxt_MonStart2.ValidatingType = GetType(Date)
        '
        'msktxt_MonEnd2
        '
        Me.msktxt_MonEnd2.Location = New System.Drawing.Point(285, 59)
        Me.msktxt_MonEnd2.Mask = "    00:00"
        Me.msktxt_MonEnd2.Name = "msktxt_MonEnd2"
        Me.msktxt_MonEnd2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_MonEnd2.TabIndex = 34
        Me.msktxt_MonEnd2.ValidatingType = GetType(Date)
        '
        'msktxt_MonStart3
        '
        Me.msktxt_MonStart3.Location = New System.Drawing.Point(347, 59)
        Me.msktxt_MonStart3.Mask = "    00:00"
        Me.msktxt_MonStart3.Name = "msktxt_MonStart3"
        Me.msktxt_MonStart3.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_MonStart3.TabIndex = 35
        Me.msktxt_MonStart3.ValidatingType = GetType(Date)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(223, 1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "Start Time"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(285, 1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 13)
        Me.Label16.TabIndex = 18
        Me.Label16.Text = "End Time"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(347, 1)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(55, 13)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Start Time"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(409, 1)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(52, 13)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "End Time"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(99, 1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 13)
        Me.Label13.TabIndex = 15
        Me.Label13.Text = "Start Time"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(4, 304)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 13)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Holiday Type3"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(4, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(49, 13)
        Me.Label19.TabIndex = 21
        Me.Label19.Text = "Sunday"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(4, 273)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Holiday Type2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Monday"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(4, 242)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Holiday Type1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Tuesday"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(4, 211)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Satday"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(4, 118)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Wednesday"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(4, 180)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Friday"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 149)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Thursday"
        '
        'msktxt_SunStart1
        '
        Me.msktxt_SunStart1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.msktxt_SunStart1.Location = New System.Drawing.Point(99, 28)
        Me.msktxt_SunStart1.Mask = "    00:00"
        Me.msktxt_SunStart1.Name = "msktxt_SunStart1"
        Me.msktxt_SunStart1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_SunStart1.TabIndex = 24
        Me.msktxt_SunStart1.ValidatingType = GetType(Date)
        '
        'msktxt_SunEnd1
        '
        Me.msktxt_SunEnd1.Location = New System.Drawing.Point(161, 28)
        Me.msktxt_SunEnd1.Mask = "    00:00"
        Me.msktxt_SunEnd1.Name = "msktxt_SunEnd1"
        Me.msktxt_SunEnd1.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_SunEnd1.TabIndex = 25
        Me.msktxt_SunEnd1.ValidatingType = GetType(Date)
        '
        'msktxt_SunStart2
        '
        Me.msktxt_SunStart2.Location = New System.Drawing.Point(223, 28)
        Me.msktxt_SunStart2.Mask = "    00:00"
        Me.msktxt_SunStart2.Name = "msktxt_SunStart2"
        Me.msktxt_SunStart2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_SunStart2.TabIndex = 26
        Me.msktxt_SunStart2.ValidatingType = GetType(Date)
        '
        'msktxt_SunEnd2
        '
        Me.msktxt_SunEnd2.Location = New System.Drawing.Point(285, 28)
        Me.msktxt_SunEnd2.Mask = "    00:00"
        Me.msktxt_SunEnd2.Name = "msktxt_SunEnd2"
        Me.msktxt_SunEnd2.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_SunEnd2.TabIndex = 27
        Me.msktxt_SunEnd2.ValidatingType = GetType(Date)
        '
        'msktxt_SunStart3
        '
        Me.msktxt_SunStart3.Location = New System.Drawing.Point(347, 28)
        Me.msktxt_SunStart3.Mask = "    00:00"
        Me.msktxt_SunStart3.Name = "msktxt_SunStart3"
        Me.msktxt_SunStart3.Size = New System.Drawing.Size(55, 20)
        Me.msktxt_SunStart3.TabIndex = 28
        Me.msktxt_SunStart3.ValidatingType = GetType(Date)
        '
        'msktxt_SunEnd3
        '
        Me.msktxt_SunEnd3.Location = New System.Drawing.Point(409, 28)
        Me.msktxt_SunEnd3.Mask = "    00:00"
        Me.msktxt_SunEnd3.Name = "msktxt_SunEnd3"
        Me.msktxt_SunEnd3.Size = New System.Drawing.Size(58, 20)
        Me.msktxt_SunEnd3.TabIndex = 29
        Me.msktxt_SunEnd3.ValidatingType = GetType(Date)
        '
        'msktxt_MonEnd3
        '
        Me.msktxt_MonEnd3.Location = New System.Drawing.Point(409, 59)
        Me.msktxt_MonEnd3.Mask = "    00:00"
        Me.msktxt_MonEnd3.Name = "msktxt_MonEnd3"
        Me.msktxt_MonEnd3.Size = New System.Drawing.Size(58, 20)
        Me.msktxt_MonEnd3.TabIndex = 30
        Me.msktxt_MonEnd3.ValidatingType = GetType(Date)
        '
        'msktxt_TuesEnd3
        '
        Me.msktxt_TuesEnd3.Location = New System.Drawing.Point(409, 90)
        Me.msktxt_TuesEnd3.Mask = "    00:00"
        Me.msktxt_TuesEnd3.Name = "msktxt_TuesEnd3"
        Me.msktxt_TuesEnd3.Size = New System.Drawing.Size(58, 20)
        Me.msktxt_TuesEnd3.TabIndex = 36
        Me.msktxt_TuesEnd3.ValidatingType = GetType(Date)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(161, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 13)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "End Time"
        '
        'msktxt_HolidayType3End3
        '
        Me.msktxt_HolidayType3End3.Location = New System.Drawing.Point(409, 307)
        Me.msktxt_HolidayType3End3.Mask = "    00:00"
        Me.msktxt_HolidayType3End3.Name = "msktxt_HolidayType3End3"
        Me.msktxt_HolidayType3End3.Size = New System.Drawing.Size(58, 20)
        Me.msktxt_HolidayType3End3.TabIndex = 61
        Me.msktxt_HolidayType3End3.ValidatingType = GetType(Date)
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.btn_save)
        Me.Panel4.Controls.Add(Me.btn_Cancel)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 364)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(471, 48)
        Me.Panel4.TabIndex = 17
        '
        'btn_save
        '
        Me.btn_save.Location = New System.Drawing.Point(294, 13)
        Me.btn_save.Name = "btn_save"
        Me.btn_save.Size = New System.Drawing.Size(75, 23)
        Me.btn_save.TabIndex = 18
        Me.btn_save.Text = "Add"
        Me.btn_save.UseVisualStyleBackColor = True
        '
        'btn_Cancel
        '
        Me.btn_Cancel.Location = New System.Drawing.Point(380, 13)
        Me.btn_Cancel.Name = "btn_Cancel"
        Me.btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_Cancel.TabIndex = 19
        Me.btn_Cancel.Text = "Cancel"
        Me.btn_Cancel.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(471, 28)
        Me.Panel3.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(377, 7)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 13)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Interval 3"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(250, 7)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 13)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Interval 2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(126, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Interval 1"
        '
        'frmTimeZoneDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(471, 510)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTimeZoneDetails"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TimeZone Details"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents msktxt_HolidayType2End3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType3Start1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType3End1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType3Start2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType3End2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType3Start3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType1End3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType2Start1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType2End1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType2Start2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType2End2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType2Start3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_SatEnd3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType1Start1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType1End1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType1Start2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType1End2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_HolidayType1Start3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_SatStart1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_SatEnd1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_SatStart2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_SatEnd2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_SatStart3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_FriStart1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_FriEnd1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_FriStart2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_FriEnd2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_FriStart3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_FriEnd3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_ThursStart1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_ThursEnd1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_ThursStart2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_ThursEnd2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_ThursStart3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_ThursEnd3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_WedStart1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_WedEnd1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_WedStart2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_WedEnd2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_WedStart3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_WedEnd3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_TuesStart1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_TuesEnd1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_TuesStart2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_TuesEnd2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_TuesStart3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_MonStart1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_MonEnd1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_MonStart2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_MonEnd2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_MonStart3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents msktxt_SunEnd1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_SunStart2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_SunEnd2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_SunStart3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_SunEnd3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_MonEnd3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents msktxt_TuesEnd3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents msktxt_HolidayType3End3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btn_save As System.Windows.Forms.Button
    Friend WithEvents btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents txt_Description As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_TimeZoneName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents msktxt_SunStart1 As System.Windows.Forms.MaskedTextBox
End Class
