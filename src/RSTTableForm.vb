' An edit form for a restaurant table record, opened with an action type and restaurant, section
' and table IDs. The constructor stores the IDs and presets non-void restaurant and section IDs as
' binding defaults on their lookups. OnLoad then either adds a new row or moves the data binder to
' the given table.
Imports MNCommonLibrary
Imports System.ComponentModel
Imports HSDatabaseManagement
Imports SharedLibrary

Public Class RSTTableForm
    Implements SharedLibrary.SLITypeEditForm

    Private gActionType As RSTCommon.ActionType
    Private gRestaurant_ID As Guid
    Private gSection_ID As Guid
    Private gTable_ID As Guid
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal pActionType As RSTCommon.ActionType, ByVal pRestaurant_ID As Guid, _
                   ByVal pSection_ID As Guid, ByVal pTable_ID As Guid)
        Me.New()
        gActionType = pActionType
        gRestaurant_ID = pRestaurant_ID
        gSection_ID = pSection_ID
        gTable_ID = pTable_ID


        ' Only a non-void ID becomes the lookup's binding default; a void one leaves that default
        ' untouched.
        If Not SharedLibrary.SLData.IsVoid(gRestaurant_ID) Then
            Me.RstRestaurantLookup1.Binding.DefaultValue = gRestaurant_ID
        End If

        If Not SharedLibrary.SLData.IsVoid(pSection_ID) Then
            Me.RstSectionsAccordingRestaurantComboBox1.Binding.DefaultValue = pSection_ID
        End If
        
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' Any other action type, or NavigateTo with a void table ID, leaves the binder's current
        ' row as it is.
        If gActionType = RSTCommon.ActionType.CreateNew Then
            Me.gDataBinder.AddNewRow()

        ElseIf gActionType = RSTCommon.ActionType.NavigateTo AndAlso Not SharedLibrary.SLData.IsVoid(gTable_ID) Then
            gDataBinder.NavigateTo(gTable_ID, SharedLibrary.SLDataBinder.RowNotFoundHandlingType.None)
        End If
    End Sub

    Public ReadOnly Property AddActionButtons() As Boolean Implements SharedLibrary.SLITypeEditForm.AddActionButtons
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property MasterDataBinder() As SharedLibrary.SLDataBinder Implements SharedLibrary.SLITypeEditForm.MasterDataBinder
        Get
            Return Me.gDataBinder
        End Get
    End Property

    Public ReadOnly Property NameTextBox() As SharedLibrary.SLTextBox Implements SharedLibrary.SLITypeEditForm.NameTextBox
        Get
            ' The interface's name field is served by the code text box.
            Return Me.CodeTextBox
        End Get
    End Property

End Class
