''' <summary>
''' Sets up a Windows form for section records that opens on either a new row or an existing
''' section, depending on the action it is given. The parameterized constructor stores the action,
''' restaurant and section IDs and presets the restaurant lookup's default value. OnLoad later reads
''' those stored values, so they must be set before the form loads. A grid event handler orders and
''' sizes the generated columns.
''' </summary>
Public Class RSTSectionForm
    Private gActionType As RSTCommon.ActionType
    Private gRestaurant_id As System.Guid
    Private gSection_ID As System.Guid

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        If SharedLibrary.SLDesign.IsDesignTime Then
            Return
        End If
    End Sub

    Public Sub New(ByVal pActionType As RSTCommon.ActionType, ByVal pRestaurant_id As System.Guid, ByVal pSection_ID As System.Guid)
        ' Runs InitializeComponent first, so RstRestaurantLookup1 exists before its default value
        ' is assigned below.
        Me.New()
        gActionType = pActionType
        gRestaurant_id = pRestaurant_id
        gSection_ID = pSection_ID
        ' A void restaurant ID leaves the lookup's default untouched.
        If Not SharedLibrary.SLData.IsVoid(gRestaurant_id) Then
            Me.RstRestaurantLookup1.Binding.DefaultValue = gRestaurant_id
        End If
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' Action types other than CreateNew and NavigateTo leave the binder as loaded.
        If gActionType = RSTCommon.ActionType.CreateNew Then
            Me.SectionDataBinder.AddNewRow()
        ElseIf gActionType = RSTCommon.ActionType.NavigateTo AndAlso (Not SharedLibrary.SLData.IsVoid(gSection_ID)) Then
            Me.SectionDataBinder.NavigateTo(gSection_ID, SharedLibrary.SLDataBinder.RowNotFoundHandlingType.None)
        End If
    End Sub

    Private Sub MnDataGrid1_PreparingGeneratedColumnStyles(ByVal sender As Object, ByVal e As SharedLibrary.SLDataGrid.DefaultColumnSettingsCollection) Handles MnDataGrid1.PreparingGeneratedColumnStyles
        Dim Column As SharedLibrary.SLDataGrid.DefaultColumnSettings
        Dim ColumnName As String
        For Each Column In e
            ' Lowercasing both sides makes the match case-insensitive, so "RSTTCODE" gets order 0
            ' and width 30. Columns not listed keep their generated settings.
            ColumnName = Column.MappingName.ToLower
            Select Case ColumnName
            Case "rsttCode".ToLower
                Column.Order = 0
                Column.Width = 30
            Case "rsttPersonNo".ToLower
                Column.Order = 1
                Column.Width = 100
            Case "rsttMaxPersonNo".ToLower
                Column.Order = 2
                Column.Width = 130
            Case "rsttCurrentPersonNo".ToLower
                Column.Order = 3
                Column.Width = 130
            Case "rsttrstSection_ID_Value".ToLower
                Column.Order = 4
                Column.Width = 100
            Case "rsttStatus_Value".ToLower
                Column.Order = 5
                Column.Width = 100
            Case "rsttStatusTime".ToLower
                Column.Order = 6
                Column.Width = 100
            Case "rsttRemarks".ToLower
                Column.Order = 7
                Column.Width = 150
            End Select
        Next
    End Sub

End Class
