''' <summary>
''' An edit form for one restaurant record: on load it either adds a new row or moves its data
''' binder to a given restaurant, as chosen by the action and ID passed to its constructor, and it
''' gives the binder and name box to callers through SLITypeEditForm.
''' </summary>
Public Class RSTRestaurantForm
    Inherits MNCommonLibrary.MNForm
    Implements SharedLibrary.SLITypeEditForm

    Private gActionType As RSTCommon.ActionType
    Private gRestaurant_ID As Guid

    Public Sub New()
        MyBase.new()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public Sub New(ByVal pActionType As RSTCommon.ActionType, ByVal pRestaurant_ID As Guid)
        ' Runs InitializeComponent first, so the designer-built controls and binder exist before
        ' the action and ID are stored.
        Me.new()
        gActionType = pActionType
        gRestaurant_ID = pRestaurant_ID
    End Sub


    Protected Overrides Sub Onload(ByVal e As System.EventArgs)
        ' The base load runs before any row is added or navigated to.
        MyBase.OnLoad(e)
        If gActionType = RSTCommon.ActionType.CreateNew Then
            '---- Arrive here only when AddNew Process Started -----
            RestaurantDataBinder.AddNewRow()
        ElseIf gActionType = RSTCommon.ActionType.NavigateTo AndAlso (Not SharedLibrary.SLData.IsVoid(gRestaurant_ID)) Then
            '---- Arrive here only when Call from search Form -----
            RestaurantDataBinder.NavigateTo(gRestaurant_ID, SharedLibrary.SLDataBinder.RowNotFoundHandlingType.UseDefault)
        End If
    End Sub

    Public ReadOnly Property AddActionButtons() As Boolean Implements SharedLibrary.SLITypeEditForm.AddActionButtons
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property MasterDataBinder() As SharedLibrary.SLDataBinder Implements SharedLibrary.SLITypeEditForm.MasterDataBinder
        Get
            Return RestaurantDataBinder
        End Get
    End Property

    Public ReadOnly Property NameTextBox() As SharedLibrary.SLTextBox Implements SharedLibrary.SLITypeEditForm.NameTextBox
        Get
            Return txtNameTextBox
        End Get
    End Property
End Class
