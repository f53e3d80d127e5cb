' Edit form for a single action type record, driven by ActionTypeDataBinder. The ID constructor
' stores the record ID and, when it is not void, switches the mode from None to NavigateTo. OnLoad
' then acts on that mode: it moves the binder to the matching row, or in CreateNew mode adds a row
' and stamps it with the ID. The binder and name box are exposed through SLITypeEditForm.
Imports CSLibrary
Imports SharedLibrary
Imports MNAccounting
Imports MNCommonLibrary
Imports HSDatabaseManagement
Imports HSReport
Imports HSResources
Imports HSSecurity

''' -----------------------------------------------------------------------------
''' <summary>
''' Summary of RSTTableActionTypeForm.
''' </summary>
''' -----------------------------------------------------------------------------
Partial Public Class RSTTableActionTypeForm
    Inherits MNForm
    Implements SLITypeEditForm

#Region "Permission"
    Public Const PermissionName As String = "RSTTableActionType"
#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region "Properties"
    Private gDisableValuesChanging As Boolean
#End Region

#Region "Members"
    ''' <summary>
    ''' Variable hold a reference to the action
    ''' </summary>
    ''' <remarks></remarks>
    Protected mActionType As RSTCommon.ActionType = RSTCommon.ActionType.None
    ''' <summary>
    ''' Key of the record to show, or to put on a new row; it stays unset when only the
    ''' parameterless constructor runs.
    ''' </summary>
    Protected mActionType_ID As Guid
#End Region

    Public Sub New(ByVal pActionType_ID As Guid)
        Me.New()
        ' In the designer the ID and mode are left untouched, so OnLoad does nothing.
        If SLDesign.IsDesignTime Then Return

        mActionType_ID = pActionType_ID
        ' A void ID keeps the mode at None, so OnLoad neither adds nor navigates.
        If Not SLData.IsVoid(mActionType_ID) Then
            mActionType = RSTCommon.ActionType.NavigateTo
        End If
    End Sub
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        If mActionType = RSTCommon.ActionType.CreateNew Then
            ActionTypeDataBinder.AddNewRow()
            ' A supplied ID overrides the key of the new row, so a caller can fix rstID in
            ' advance.
            If Not SLData.IsVoid(mActionType_ID) Then ActionTypeDataBinder.CurrentRow.Item("rstID") = mActionType_ID
        ElseIf mActionType = RSTCommon.ActionType.NavigateTo Then
            If Not SLData.IsVoid(mActionType_ID) Then
                ' If no row matches, the None handling option is passed on to the binder.
                ActionTypeDataBinder.NavigateTo(mActionType_ID, SLDataBinder.RowNotFoundHandlingType.None)
            End If
        End If
    End Sub

    Private Sub ActionTypeDataBinder_AddingNewRow(ByVal sender As Object, ByVal e As SLDataBinder.CancelRowEventArgs) Handles ActionTypeDataBinder.AddingNewRow

    End Sub


    Private Sub ActionTypeDataBinder_PositionChanged(ByVal sender As Object) Handles ActionTypeDataBinder.PositionChanged

    End Sub


    Public ReadOnly Property AddActionButtons() As Boolean Implements SLITypeEditForm.AddActionButtons
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property MasterDataBinder() As SLDataBinder Implements SLITypeEditForm.MasterDataBinder
        Get
            ' This is the binder OnLoad positions, so callers see the row chosen there.
            Return ActionTypeDataBinder
        End Get
    End Property

    Public ReadOnly Property NameTextBox() As SLTextBox Implements SLITypeEditForm.NameTextBox
        Get
            Return NameATextBox
        End Get
    End Property

    ''' <summary>
    ''' Carries a data binder so event handlers receive it with the event.
    ''' </summary>
    Public Class RSTTableActionTypeParentMenuEventArgs : Inherits System.EventArgs
        Public Databinder As SLDataBinder
        Public Sub New(ByVal pDatabinder As SLDataBinder)
            Databinder = pDatabinder
        End Sub
    End Class
End Class
