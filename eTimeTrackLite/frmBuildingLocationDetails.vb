''' <summary>
''' A dialog for adding or editing one building location record held in objBuildingLocation, which
''' callers can preset before the form loads, since Load reads its parent and id. Load fills the
''' type dropdown with fixed levels and copies any parent from the record. When the record's
''' BuildingLocationId is nonzero, it reads the stored details through BuildingLocationManagement.
''' The parent is chosen through a frmBuildingLocationList lookup. Saving copies the inputs back
''' into the record, then adds or updates it; on success it sets IsDirty and Main.LastAddedId before
''' closing.
''' </summary>
Public Class frmBuildingLocationDetails


    Private ObjError As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
    ''' <summary>
    ''' Becomes True only after a successful add or update, so a caller can check it after the
    ''' dialog closes to decide whether to refresh.
    ''' </summary>
    Public IsDirty As Boolean = False
    Private flag As Boolean = False
    Public objBuildingLocation As New eTimeTrackLiteLibrary.Data.Master.BuildingLocation
    Dim objdataview As New DataView
    Dim mCurrentId As Integer = 0
    ''' <summary>
    ''' Holds the parent id chosen in the lookup or copied from the record on load; save writes it
    ''' into the record only when the parent textbox is not empty.
    ''' </summary>
    Private mParentBuildingLocationId As Integer
    Property ParentBuildingLocationId() As Integer
        Get
            Return mParentBuildingLocationId
        End Get
        Set(ByVal value As Integer)
            mParentBuildingLocationId = value
        End Set
    End Property
    Private mParentBuildingLocationName As String
    Property ParentBuildingLocationName() As String
        Get
            Return mParentBuildingLocationName
        End Get
        Set(ByVal value As String)
            mParentBuildingLocationName = value
        End Set
    End Property
    Private Sub frmBuildingLocationDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadBuildingLocationType()
        ' The default is set before LoadDetails, so an existing record's stored type replaces it.
        drp_BuildingLocationType.Text = "Zone"

        If objBuildingLocation.ParentBuildingLocationId <> 0 Then
            txt_ParentBuildingLocation.Text = objBuildingLocation.ParentBuildingLocationName
            ParentBuildingLocationId = objBuildingLocation.ParentBuildingLocationId
        End If
        If objBuildingLocation.BuildingLocationId <> 0 Then
            LoadDetails()
        End If
    End Sub

    Private Sub btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_save.Click
        ObjError = New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        objBuildingLocation.BuildingLocationName = Trim(txt_BuildingLocationName.Text)
        ' An empty parent textbox leaves the record's current parent id as it is; the inner branch
        ' only ever assigns 0 to an id that is already 0.
        If txt_ParentBuildingLocation.Text <> "" Then
            objBuildingLocation.ParentBuildingLocationId = ParentBuildingLocationId
        Else
            If objBuildingLocation.ParentBuildingLocationId = 0 Then
                objBuildingLocation.ParentBuildingLocationId = 0
            End If
        End If
        objBuildingLocation.BuildingLocationType = drp_BuildingLocationType.Text
        objBuildingLocation.Description = txt_Description.Text
        ' A zero id marks a record not yet stored, so it is added; any other id is updated.
        If objBuildingLocation.BuildingLocationId = 0 Then
            eTimeTrackLiteLibrary.Manage.BuildingLocationManagement.AddBuildingLocation(objBuildingLocation, ObjError)
            ' A non-empty error message means the call failed; the form stays open with the
            ' entered values so the user can retry.
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Building Location Added Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = objBuildingLocation.BuildingLocationId
                Me.Close()
            End If
        Else
            eTimeTrackLiteLibrary.Manage.BuildingLocationManagement.UpdateBuildingLocation(objBuildingLocation, ObjError)
            If ObjError.Message <> "" Then
                MessageBox.Show(ObjError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("Building Location Updated Successfully. ", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IsDirty = True
                Main.LastAddedId = objBuildingLocation.BuildingLocationId
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btn_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Cancel.Click
        Me.Close()
    End Sub


    Private Sub btn_ParentBuildingLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ParentBuildingLocation.Click
        Using loclookup As New frmBuildingLocationList
            loclookup.Location = MousePosition
            loclookup.ShowDialog()
            ' The lookup's name and id are copied however that dialog was closed, replacing the
            ' current parent selection.
            txt_ParentBuildingLocation.Text = loclookup.mPassParentName
            ParentBuildingLocationId = loclookup.mPassParentId
        End Using
    End Sub

    Private Sub LoadBuildingLocationType()
        ' The array order is the order the levels appear in the dropdown.
        Dim ref As String() = {"Zone", "Sector", "Area", "Building", "Floor", "Room"}
        Dim ref_list As String = ""
        For i As Integer = 0 To ref.Length - 1
            drp_BuildingLocationType.Items.Add(ref.GetValue(i))
            drp_BuildingLocationType.DisplayMember = ref.GetValue(i)
            drp_BuildingLocationType.ValueMember = ref.GetValue(i)
        Next
    End Sub

    Private Sub LoadDetails()
        Dim objErrorObj As New eTimeTrackLiteLibrary.Data.Common.ErrorObj
        ' Fills objBuildingLocation by its id; on error the input controls are left as they are.
        eTimeTrackLiteLibrary.Manage.BuildingLocationManagement.GetBuildingLocationDetailsById(objBuildingLocation, objErrorObj)
        If objErrorObj.Message = "" Then
            txt_BuildingLocationName.Text = objBuildingLocation.BuildingLocationName
            drp_BuildingLocationType.Text = objBuildingLocation.BuildingLocationType
            txt_Description.Text = objBuildingLocation.Description
            ' The parent text comes from this form's ParentBuildingLocationName property, not from
            ' the loaded record, and overwrites the name Load copied from the record.
            txt_ParentBuildingLocation.Text = ParentBuildingLocationName
        Else
            MessageBox.Show(objErrorObj.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
