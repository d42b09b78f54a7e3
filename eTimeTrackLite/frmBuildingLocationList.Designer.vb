<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuildingLocationList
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuildingLocationList))
        Me.TV_BuildingAreaList = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.SuspendLayout()
        '
        'TV_BuildingAreaList
        '
        Me.TV_BuildingAreaList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TV_BuildingAreaList.ImageIndex = 0
        Me.TV_BuildingAreaList.ImageList = Me.ImageList1
        Me.TV_BuildingAreaList.Location = New System.Drawing.Point(0, 0)
        Me.TV_BuildingAreaList.Name = "TV_BuildingAreaList"
        Me.TV_BuildingAreaList.SelectedImageIndex = 0
        Me.TV_BuildingAreaList.Size = New System.Drawing.Size(225, 258)
        Me.TV_BuildingAreaList.TabIndex = 1
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Zone.ico")
        Me.ImageList1.Images.SetKeyName(1, "sector.ico")
        Me.ImageList1.Images.SetKeyName(2, "area.ico")
        Me.ImageList1.Images.SetKeyName(3, "building.ico")
        Me.ImageList1.Images.SetKeyName(4, "floor.ico")
        Me.ImageList1.Images.SetKeyName(5, "room.ico")
        '
        'frmBuildingLocationList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(225, 258)
        Me.Controls.Add(Me.TV_BuildingAreaList)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBuildingLocationList"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Building Location List"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TV_BuildingAreaList As System.Windows.Forms.TreeView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
