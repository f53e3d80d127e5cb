' Stand-in for the lists of the maker's MNCommonLibrary: colour, customised and specialised combo
' boxes, the lookup box, the auto-text combo, the checked lists and the grid picture box.
' "New..." on a list opens its CreateForm card as a dialog on a new row with the typed text.
Imports System.ComponentModel
Imports SharedLibrary

Namespace MNCommonLibrary

    Friend Module MNNewItem
        Public ReadOnly Caption As New DualStrings("جديد...", "New...")

        ''' <summary>Opens the card on a new row with the typed name; answers the saved row's ID, or Nothing.</summary>
        Public Function Open(ByVal pForm As SLITypeEditForm, ByVal pText As String) As Object
            Dim lForm As Form = CType(pForm, Form)
            AddHandler lForm.Load, Sub()
                                       pForm.MasterDataBinder.AddNewRow()
                                       If pForm.NameTextBox IsNot Nothing Then pForm.NameTextBox.Text = pText
                                   End Sub
            lForm.ShowDialog()
            Dim lID As Object = pForm.MasterDataBinder.LastSavedID
            lForm.Dispose()
            Return lID
        End Function
    End Module

    Public Class MNColorComboBox
        Inherits SLColorComboBox
        Implements SLIBoundControl

        Public Event ValueUpdated(ByVal sender As Object) Implements SLIBoundControl.ValueUpdated
        Public ReadOnly Property Binding As SLDataBindingBase Implements SLIBoundControl.Binding
        Public ReadOnly Property GridHosting As SLGridHosting Implements SLIBoundControl.GridHosting
        Private gShowing As Boolean
        Public Property Caption As DualStrings

        Public Sub New()
            Binding = New SLDataBindingBase(Me)
            GridHosting = New SLGridHosting(Me)
        End Sub

        ''' <summary>The colour's ARGB number.</summary>
        Public Property Value As Object Implements SLIBoundControl.Value
            Get
                If SelectedIndex < 0 Then Return Nothing
                Return Color.ToArgb()
            End Get
            Set(ByVal value As Object)
                If SLData.IsVoid(value) Then
                    SelectedIndex = -1
                Else
                    Color = Color.FromArgb(BitConverter.ToInt32(BitConverter.GetBytes(CLng(value)), 0))
                End If
            End Set
        End Property

        Public Sub ShowValue(ByVal pValue As Object) Implements SLIBoundControl.ShowValue
            gShowing = True
            Try
                Value = pValue
            Finally
                gShowing = False
            End Try
        End Sub

        Public Function DisplayText(ByVal pValue As Object) As String Implements SLIBoundControl.DisplayText
            If SLData.IsVoid(pValue) Then Return ""
            Return Color.FromArgb(CInt(pValue)).Name
        End Function

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not gShowing Then RaiseEvent ValueUpdated(Me)
        End Sub
    End Class

    ''' <summary>
    ''' The common part of the bound lists: Value is the chosen item's value, and choosing "New..."
    ''' creates a new item.
    ''' </summary>
    Public MustInherit Class MNBoundListBase
        Inherits ComboBox
        Implements SLIBoundControl, SLIDataRetrieverControl2, SLIListControl

        Public Event ValueUpdated(ByVal sender As Object) Implements SLIBoundControl.ValueUpdated
        Public Event ValueChanged(ByVal sender As Object) Implements SLIDataRetrieverControl2.ValueChanged
        Public ReadOnly Property Binding As SLDataBindingBase Implements SLIBoundControl.Binding
        Public ReadOnly Property GridHosting As SLGridHosting Implements SLIBoundControl.GridHosting
        Protected gShowing As Boolean
        Public Property Caption As DualStrings
        Public Property GridValueColumnName As String = "" Implements SLIListControl.GridValueColumnName
        Public Property [ReadOnly] As Boolean

        Public Sub New()
            Binding = New SLDataBindingBase(Me)
            GridHosting = New SLGridHosting(Me)
        End Sub

        ''' <summary>The value an item of the list stands for; Nothing for "New..." or no item.</summary>
        Protected MustOverride Function ItemValue(ByVal pItem As Object) As Object

        Protected MustOverride Sub CreateNewItem()

        Public Property Value As Object Implements SLIBoundControl.Value
            Get
                Return ItemValue(SelectedItem)
            End Get
            Set(ByVal value As Object)
                Dim lIndex As Integer = IndexOfValue(value)
                SelectedIndex = lIndex
                If lIndex < 0 AndAlso DropDownStyle <> ComboBoxStyle.DropDownList Then Text = ""
            End Set
        End Property

        Public ReadOnly Property MasterValue As Object Implements SLIDataRetrieverControl2.MasterValue
            Get
                Return Value
            End Get
        End Property

        Protected Function IndexOfValue(ByVal pValue As Object) As Integer
            If SLData.IsVoid(pValue) Then Return -1
            For i As Integer = 0 To Items.Count - 1
                Dim lValue As Object = ItemValue(Items(i))
                If lValue IsNot Nothing AndAlso lValue.ToString() = pValue.ToString() Then Return i
            Next
            Return -1
        End Function

        ''' <summary>Lists the items, "New..." last where wanted, keeping the value and without counting as the user's choice.</summary>
        Protected Sub ShowItems(ByVal pItems As IEnumerable(Of Object), ByVal pWithNewItem As Boolean)
            Dim lValue As Object = Value
            gShowing = True
            Try
                BeginUpdate()
                Items.Clear()
                For Each lItem As Object In pItems
                    Items.Add(lItem)
                Next
                If pWithNewItem Then Items.Add(MNNewItem.Caption)
                EndUpdate()
                Value = lValue
            Finally
                gShowing = False
            End Try
        End Sub

        Public Sub ShowValue(ByVal pValue As Object) Implements SLIBoundControl.ShowValue
            gShowing = True
            Try
                Value = pValue
            Finally
                gShowing = False
            End Try
            RaiseEvent ValueChanged(Me)
        End Sub

        ''' <summary>The texts of the items, less "New...".</summary>
        Public Function ItemTexts() As String() Implements SLIListControl.ItemTexts
            Return Items.Cast(Of Object)().Where(Function(i) ItemValue(i) IsNot Nothing).Select(Function(i) i.ToString()).ToArray()
        End Function

        Public Overridable Function DisplayText(ByVal pValue As Object) As String Implements SLIBoundControl.DisplayText
            Dim lIndex As Integer = IndexOfValue(pValue)
            If lIndex >= 0 Then Return Items(lIndex).ToString()
            Return If(SLData.IsVoid(pValue), "", pValue.ToString())
        End Function

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If SelectedItem Is MNNewItem.Caption Then
                CreateNewItem()
                Return
            End If
            If gShowing Then Return
            RaiseEvent ValueUpdated(Me)
            RaiseEvent ValueChanged(Me)
        End Sub
    End Class

    ''' <summary>A combo box of fixed ValueItems or of its query's rows (value, caption[, relation column]).</summary>
    Public Class MNCustomizedComboBox
        Inherits MNBoundListBase
        Implements ISupportInitialize

        Private gQuery As String = ""
        Private gRows As DataTable
        Private gMaster As Control
        Public ReadOnly Relation As New SLControlRelation

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Public Property QueryStatment As String
            Get
                Return gQuery
            End Get
            Set(ByVal value As String)
                gQuery = value
                gRows = SLDb.Fill(value).Tables(0)
                RebuildItems()
            End Set
        End Property

        ''' <summary>The control whose value narrows this list by Relation.ForeignColumnName.</summary>
        Public Property MasterControl As Control
            Get
                Return gMaster
            End Get
            Set(ByVal value As Control)
                If TypeOf gMaster Is SLIDataRetrieverControl2 Then RemoveHandler CType(gMaster, SLIDataRetrieverControl2).ValueChanged, AddressOf MasterValueChanged
                gMaster = value
                If TypeOf value Is SLIDataRetrieverControl2 Then AddHandler CType(value, SLIDataRetrieverControl2).ValueChanged, AddressOf MasterValueChanged
                RebuildItems()
            End Set
        End Property

        Private Sub MasterValueChanged(ByVal sender As Object)
            RebuildItems()
        End Sub

        Protected Overridable Function GetMasterValueForRelatedControl(ByVal pRelatedControl As SLIDataRetrieverControl2) As Object
            Return pRelatedControl.MasterValue
        End Function

        Protected Overridable ReadOnly Property CanCreateItems As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Lists the query's rows that match the master's value (all of them when it is empty and the relation is ignored).</summary>
        Protected Sub RebuildItems()
            If gRows Is Nothing Then Return
            Dim lFilter As Object = Nothing, lFiltered As Boolean = False
            If gMaster IsNot Nothing AndAlso Not String.IsNullOrEmpty(Relation.ForeignColumnName) Then
                lFilter = GetMasterValueForRelatedControl(CType(gMaster, SLIDataRetrieverControl2))
                lFiltered = Not SLData.IsVoid(lFilter) OrElse Relation.EmptyMasterValueAction = SLControlRelation.EmptyMasterValueActionEnum.ShowNothing
            End If
            Dim lItems As New List(Of Object)
            For Each lRow As DataRow In gRows.Rows
                If lFiltered AndAlso (SLData.IsVoid(lFilter) OrElse lRow(Relation.ForeignColumnName).ToString() <> lFilter.ToString()) Then Continue For
                lItems.Add(New SLListBoxBase.ValueItem(lRow(0), New DualStrings(lRow(1).ToString())))
            Next
            ShowItems(lItems, CanCreateItems)
        End Sub

        Protected Overrides Function ItemValue(ByVal pItem As Object) As Object
            Dim lItem As SLListBoxBase.ValueItem = TryCast(pItem, SLListBoxBase.ValueItem)
            If lItem Is Nothing Then Return Nothing
            Return lItem.Value
        End Function

        ''' <summary>A value that the relation leaves out of the list still shows its name.</summary>
        Public Overrides Function DisplayText(ByVal pValue As Object) As String
            If IndexOfValue(pValue) < 0 AndAlso gRows IsNot Nothing AndAlso Not SLData.IsVoid(pValue) Then
                For Each lRow As DataRow In gRows.Rows
                    If lRow(0).ToString() = pValue.ToString() Then Return lRow(1).ToString()
                Next
            End If
            Return MyBase.DisplayText(pValue)
        End Function

        Protected Overridable Function OpenNewItemForm() As SLITypeEditForm
            Return Nothing
        End Function

        Protected Overrides Sub CreateNewItem()
            Dim lForm As SLITypeEditForm = OpenNewItemForm()
            Dim lID As Object = If(lForm Is Nothing, Nothing, MNNewItem.Open(lForm, ""))
            If lID IsNot Nothing Then gRows = SLDb.Fill(gQuery).Tables(0)
            RebuildItems()
            Value = lID
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class MNSpecializedComboBox
        Inherits MNCustomizedComboBox

        Protected Overridable Function CreateForm() As SLITypeEditForm
            Return Nothing
        End Function

        Public Overridable ReadOnly Property PermissionName As String
            Get
                Return ""
            End Get
        End Property

        Protected Overrides ReadOnly Property CanCreateItems As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overrides Function OpenNewItemForm() As SLITypeEditForm
            Return CreateForm()
        End Function
    End Class

    ''' <summary>A box with a drop-down of its query's rows; Value is the first column; a typed code or name picks the row.</summary>
    Public Class MNSpecializedLookupBox
        Inherits MNBoundListBase

        Public Class ColumnInfo
            Public ReadOnly Name As String
            Public ReadOnly Caption As DualStrings

            Public Sub New(ByVal pName As String, ByVal pArabic As String, ByVal pEnglish As String)
                Name = pName
                Caption = New DualStrings(pArabic, pEnglish)
            End Sub
        End Class

        Private Class RowItem
            Public ReadOnly Row As DataRow
            Public ReadOnly Text As String

            Public Sub New(ByVal pRow As DataRow, ByVal pText As String)
                Row = pRow
                Text = pText
            End Sub

            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Private gQuery As String = ""
        Private gRows As DataTable
        Public ReadOnly Captions As New List(Of ColumnInfo)
        Private gColumnWidths As Integer()

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDown
        End Sub

        ''' <summary>The width of each column of the query; a width of 0 hides the column.</summary>
        Public Property ColumnWidths As Integer()
            Get
                Return gColumnWidths
            End Get
            Set(ByVal value As Integer())
                gColumnWidths = value
                If gRows IsNot Nothing Then ReloadRows()
            End Set
        End Property

        Public Property QueryStatment As String
            Get
                Return gQuery
            End Get
            Set(ByVal value As String)
                gQuery = value
                ReloadRows()
            End Set
        End Property

        Protected Overridable Function CreateForm(ByVal pAction As SLSpecializeHelper.ActionEnum, ByVal pInitialName As String) As SLITypeEditForm
            Return Nothing
        End Function

        Public Overridable ReadOnly Property EntityReferenceTypeName As String
            Get
                Return ""
            End Get
        End Property

        Public Overridable ReadOnly Property PermissionName As String
            Get
                Return ""
            End Get
        End Property

        Public ReadOnly Property Rows As DataTable
            Get
                Return gRows
            End Get
        End Property

        ''' <summary>A column is shown when its width is above 0 (all are when no widths are given).</summary>
        Private Function IsShownColumn(ByVal pIndex As Integer) As Boolean
            Return ColumnWidths Is Nothing OrElse (pIndex < ColumnWidths.Length AndAlso ColumnWidths(pIndex) > 0)
        End Function

        ''' <summary>The texts of the shown columns.</summary>
        Private Function RowText(ByVal pRow As DataRow) As String
            Dim lParts As New List(Of String)
            For i As Integer = 0 To pRow.Table.Columns.Count - 1
                If IsShownColumn(i) Then lParts.Add(pRow(i).ToString())
            Next
            Return String.Join(" - ", lParts)
        End Function

        Private Sub ReloadRows()
            gRows = SLDb.Fill(gQuery).Tables(0)
            ShowItems(gRows.Rows.Cast(Of DataRow)().Select(Function(r) CObj(New RowItem(r, RowText(r)))), True)
        End Sub

        Protected Overrides Function ItemValue(ByVal pItem As Object) As Object
            Dim lItem As RowItem = TryCast(pItem, RowItem)
            If lItem Is Nothing Then Return Nothing
            Return lItem.Row(0)
        End Function

        Private gTypedText As String = ""

        ''' <summary>A typed code or name that a row holds in a shown column picks that row; cleared text picks none.</summary>
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If gShowing OrElse gRows Is Nothing OrElse SelectedItem IsNot Nothing AndAlso SelectedItem.ToString() = Text Then Return
            gTypedText = Text.Trim()
            If gTypedText.Length = 0 Then
                SelectedIndex = -1
                Return
            End If
            For i As Integer = 0 To Items.Count - 1
                Dim lItem As RowItem = TryCast(Items(i), RowItem)
                If lItem Is Nothing Then Continue For
                For c As Integer = 0 To lItem.Row.Table.Columns.Count - 1
                    If IsShownColumn(c) AndAlso String.Equals(lItem.Row(c).ToString().Trim(), gTypedText, StringComparison.OrdinalIgnoreCase) Then
                        SelectedIndex = i
                        Return
                    End If
                Next
            Next
        End Sub

        ''' <summary>"New..." opens the card with the typed text.</summary>
        Protected Overrides Sub CreateNewItem()
            Dim lForm As SLITypeEditForm = CreateForm(SLSpecializeHelper.ActionEnum.AddNew, gTypedText)
            Dim lID As Object = If(lForm Is Nothing, Nothing, MNNewItem.Open(lForm, gTypedText))
            If lID IsNot Nothing Then ReloadRows()
            Value = lID
        End Sub
    End Class

    Public Class MNAutoTextComboBox
        Inherits ComboBox
        Implements SLIBoundControl, ISupportInitialize

        Public Event ValueUpdated(ByVal sender As Object) Implements SLIBoundControl.ValueUpdated
        Public ReadOnly Property Binding As SLDataBindingBase Implements SLIBoundControl.Binding
        Public ReadOnly Property GridHosting As SLGridHosting Implements SLIBoundControl.GridHosting
        Private gShowing As Boolean
        Public Property AutoTextKey As AutoTextKeyEnum

        Public Sub New()
            Binding = New SLDataBindingBase(Me)
            GridHosting = New SLGridHosting(Me)
        End Sub

        Public Property Value As Object Implements SLIBoundControl.Value
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = DisplayText(value)
            End Set
        End Property

        Public Sub ShowValue(ByVal pValue As Object) Implements SLIBoundControl.ShowValue
            gShowing = True
            Try
                Value = pValue
            Finally
                gShowing = False
            End Try
        End Sub

        Public Function DisplayText(ByVal pValue As Object) As String Implements SLIBoundControl.DisplayText
            Return If(SLData.IsVoid(pValue), "", pValue.ToString())
        End Function

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Not gShowing Then RaiseEvent ValueUpdated(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A checked list of its query's rows (value, caption).</summary>
    Public Class MNCustomizedCheckedListBoxBase
        Inherits CheckedListBox
        Implements ISupportInitialize

        Private gQuery As String = ""
        Public Property Label As Control

        Public Property QueryStatment As String
            Get
                Return gQuery
            End Get
            Set(ByVal value As String)
                gQuery = value
                Items.Clear()
                For Each lRow As DataRow In SLDb.Fill(value).Tables(0).Rows
                    Items.Add(New SLListBoxBase.ValueItem(lRow(0), New DualStrings(lRow(1).ToString())))
                Next
            End Set
        End Property

        Public Function CheckedValues() As List(Of Object)
            Dim lValues As New List(Of Object)
            For Each lItem As Object In CheckedItems
                lValues.Add(CType(lItem, SLListBoxBase.ValueItem).Value)
            Next
            Return lValues
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The security levels, from the security stand-in's table.</summary>
    Public Class MNSecurityLevelCheckedListBox
        Inherits MNCustomizedCheckedListBoxBase

        Public Sub New()
            QueryStatment = "SELECT Level, Name FROM seSecurityLevel ORDER BY Level"
        End Sub
    End Class

    Public Class MNDataGridPictureBox
        Inherits PictureBox
        Implements SLIBoundControl

        Public Event ValueUpdated(ByVal sender As Object) Implements SLIBoundControl.ValueUpdated
        Public ReadOnly Property Binding As SLDataBindingBase Implements SLIBoundControl.Binding
        Public ReadOnly Property GridHosting As SLGridHosting Implements SLIBoundControl.GridHosting
        Public Property ImageContainer As SLImageContainer
        Public Property ImageIndexOffset As Integer
        Public Property Value As Object Implements SLIBoundControl.Value
        Public Property Caption As DualStrings
        Public Property [ReadOnly] As Boolean = True

        Public Sub New()
            Binding = New SLDataBindingBase(Me)
            GridHosting = New SLGridHosting(Me)
        End Sub

        Public Sub ShowValue(ByVal pValue As Object) Implements SLIBoundControl.ShowValue
            Value = pValue
        End Sub

        Public Function DisplayText(ByVal pValue As Object) As String Implements SLIBoundControl.DisplayText
            Return If(SLData.IsVoid(pValue), "", pValue.ToString())
        End Function
    End Class

End Namespace
