' Defines the selection controls for restaurants, sections, tables, table action types, table
' statuses and action categories. Data-driven controls assign QueryStatment in their constructors,
' but only at run time. Fixed-list controls add numbered ValueItems with Arabic and English text.
' CreateForm overrides return the edit form for each entity. The section and table combo boxes
' filter against a master control through Relation.
Imports MNCommonLibrary
Imports SharedLibrary

Public Class RSTTableActionTypeComboBox
    Inherits MNSpecializedComboBox
    Public Sub New()
        MyBase.new()
        ' At design time the constructor stops here, so the designer never receives a data query.
        If SLDesign.IsDesignTime Then
            Exit Sub
        End If
        ' Ordering by length first and then by code sorts numeric text codes naturally. For
        ' example, "2" (length 1) comes before "10" (length 2), while a plain text sort would put
        ' "10" first.
        QueryStatment = "Select TATID, TATNameAE  From vrstTableActionType order by len(TATCode),TATCode"

    End Sub
    Protected Overrides Function CreateForm() As SLITypeEditForm
        Return New RSTTableActionTypeForm
    End Function
    Public Overrides ReadOnly Property PermissionName() As String
        Get
        End Get
    End Property
End Class

Public Class RSTTableActionTypeCheckListBox
    Inherits MNCustomizedCheckedListBoxBase
    Public Sub New()
        MyBase.new()
        If SLDesign.IsDesignTime Then
            Exit Sub
        End If
        ' Built by the SLQuery helper from the view, the two columns and TATCode as the order
        ' column. Unlike the combo box above, it sorts by code alone.
        QueryStatment = SLQuery.BuildSELECTStatment(
            "vrstTableActionType", New String() {"TATID", "TATNameAE"} _
            , Nothing, "TATCode")
    End Sub
End Class

Public Class RSTStatusComboBox
    Inherits MNCustomizedComboBox
    Public Sub New()
        MyBase.new()
        ' The stored values are 0 to 3, and each is paired with Arabic and English display text.
        Items.AddRange(New Object() {New SLListBoxBase.ValueItem(0, New DualStrings("متوفرة", "Available")), _
                        New SLListBoxBase.ValueItem(1, New DualStrings("محجوزة", "Reserved")), _
                        New SLListBoxBase.ValueItem(2, New DualStrings("مفتوحة", "Open")), _
                        New SLListBoxBase.ValueItem(3, New DualStrings("منع", "Block"))})
    End Sub
End Class

Public Class RSTSectionsAccordingRestaurantComboBox
    Inherits MNCustomizedComboBox
    Public Sub New()
        MyBase.new()
        If SLDesign.IsDesignTime Then
            Exit Sub
        End If
        ' The third column, the restaurant ID, is what Relation filters on.
        QueryStatment = "Select rstsID, rstsNameAE, rstsrstRestaurant_ID From vrstSection order by rstsCode"
        Relation.ForeignColumnName = "rstsrstRestaurant_ID"
        ' When the master has no value, the relation is set to be ignored rather than applied.
        Relation.EmptyMasterValueAction = SLControlRelation.EmptyMasterValueActionEnum.IgnoreRelation
    End Sub

    ''' <summary>
    ''' An RSTRestaurantLookup master supplies its Value as the filter value. Any other related
    ''' control falls back to the base behaviour.
    ''' </summary>
    Protected Overrides Function GetMasterValueForRelatedControl( _
                ByVal pRelatedControl As SLIDataRetrieverControl2) As Object

        If TypeOf pRelatedControl Is RSTRestaurantLookup Then
            Return CType(pRelatedControl, RSTRestaurantLookup).Value
        Else
            Return MyBase.GetMasterValueForRelatedControl(pRelatedControl)
        End If

    End Function
End Class
Public Class RSTRestaurantLookup
    Inherits MNSpecializedLookupBox
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub
    Private ReadOnly DefaultQueryStatment As String = "select rstrID, rstrCode, rstrNameAE from vrstRestaurant order by len(rstrCode),rstrCode"
    Sub New()
        MyBase.New()
        If Not SLDesign.IsDesignTime Then
            QueryStatment = DefaultQueryStatment
            ' The three widths follow the three query columns. A width of 0 hides rstrID, and code
            ' and name split 30 to 70.
            Captions.AddRange(New ColumnInfo() { _
                New ColumnInfo("rstrCode", "الرقم", "Code"), New ColumnInfo("rstrNameAE", "المطعم", "Restaurant")})
            ColumnWidths = New Integer() {0, 30, 70}
        End If
    End Sub
    Dim _PermissionName As String
    ''' <summary>
    ''' Raises a global event with an empty argument and keeps whatever PermissionName a handler
    ''' wrote into it.
    ''' </summary>
    Private Sub GetAssetPermissionName()
        Dim _GetPermissionNameArg As New MNCommonLibrary.MNCommon.MNGetAssetPermissionNameEventArg
        SharedLibrary.SLGlobalEventRaiser.RaiseGlobalEvent(_GetPermissionNameArg)
        _PermissionName = _GetPermissionNameArg.PermissionName
    End Sub

    Protected Overrides Function CreateForm(ByVal pAction As SLSpecializeHelper.ActionEnum, ByVal pInitialName As String) As SLITypeEditForm
        Return New RSTRestaurantForm
    End Function

    Public Overrides ReadOnly Property EntityReferenceTypeName() As String
        Get

        End Get
    End Property

    Public Overrides ReadOnly Property PermissionName() As String
        Get

        End Get
    End Property
End Class

Public Class RSTAllTablesLookup
    Inherits MNSpecializedLookupBox
    ''' <summary>
    ''' Selects every column of the view, so the width array below depends on that view's column
    ''' order.
    ''' </summary>
    Private ReadOnly DefaultQueryStatment As String = "select * from  vrstTableInfo"

    Sub New()
        MyBase.New()
        If SLDesign.IsDesignTime Then
            Exit Sub
        End If
        QueryStatment = DefaultQueryStatment
        Captions.AddRange(New ColumnInfo() { _
            New ColumnInfo("rstrNameAE", "المطعم", "Restaurant"), _
            New ColumnInfo("rstsNameAE", "الصالة", "Section"), _
            New ColumnInfo("rsttCode", "الطاولة", "Table")})
        ' The eight widths are positional over the view's columns. Positions 1, 4 and 7 get 35 and
        ' all others are hidden, so reordering the view changes which columns appear.
        ColumnWidths = New Integer() {0, 35, 0, 0, 35, 0, 0, 35}
    End Sub
    Protected Overrides Function CreateForm(ByVal pAction As SLSpecializeHelper.ActionEnum, ByVal pInitialName As String) As SLITypeEditForm
        Return New RSTTableForm
    End Function


    Public Overrides ReadOnly Property EntityReferenceTypeName() As String
        Get
            ' Resolves to the type name "RSTTableForm".
            Return GetType(RSTTableForm).Name
        End Get
    End Property

    Public Overrides ReadOnly Property PermissionName() As String
        Get

        End Get
    End Property
End Class

Public Class RSTAllTablesComboBox
    Inherits MNSpecializedComboBox
    Sub New()
        MyBase.New()
        If SLDesign.IsDesignTime Then
            Exit Sub
        End If
        ' The tab between From and the view name serves as whitespace in the SQL text.
        QueryStatment = "Select rsttID, rsttCode, rsttrstSection_ID From" & vbTab & "vrrstTable order by len(rsttCode),rsttCode"

        ' The table list is filtered by the section ID taken from a master control.
        Relation.ForeignColumnName = "rsttrstSection_ID"
        Relation.EmptyMasterValueAction = SLControlRelation.EmptyMasterValueActionEnum.IgnoreRelation
    End Sub
    Protected Overrides Function CreateForm() As SLITypeEditForm
        Return New RSTTableForm
    End Function

    Public Overrides ReadOnly Property PermissionName() As String
        Get

        End Get
    End Property
End Class

Public Class RSTActionCategoryComboBox
    Inherits MNCustomizedComboBox
    Public Sub New()
        MyBase.new()
        ' Items appear in array order, so Block (2) shows first and Lock (0) shows last, even
        ' though the values descend.
        Items.AddRange( _
            New Object() {New SLListBoxBase.ValueItem(2, New DualStrings("إيقاف", "Block")), _
                          New SLListBoxBase.ValueItem(1, New DualStrings("الطلب", "Order")), _
                          New SLListBoxBase.ValueItem(0, New DualStrings("حجز", "Lock"))})
    End Sub
End Class
