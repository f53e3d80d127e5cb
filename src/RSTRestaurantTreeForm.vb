' Shows restaurants, their sections and their tables as a three-level tree inside an MNTreeForm,
' and opens the matching edit forms from it. Each node fetches its children from
' sprRestaurantTreeLoad with its own ID, the root passing Nothing, and GetNodeFromDataRow with
' FillNodeData turns each returned row into a node whose class and image depend on the row's item
' type. The form adds the search and locate queries, the image list, and the context menu that
' these nodes use. ManageButtonsState shows only the add command that fits the selected level. The
' click handlers read the selected node, and sometimes its parent, to pass restaurant, section and
' table IDs to the edit forms.
Imports System.ComponentModel
Imports HSSecurity
Imports SharedLibrary
Imports CSLibrary
Imports MNCommonLibrary
Imports MNCommonLibrary.MNTreeView
Imports MNCommonLibrary.MNTreeForm
Imports HSDatabaseManagement.IEDataTypes
Imports System.Data.SqlDbType
Imports HSResources

Partial Public Class RSTRestaurantTreeForm
    Inherits MNTreeForm

#Region "Form Members"

    ''' <summary>
    ''' Holds one step ID. It is set once in the constructor and exposed only through a read-only
    ''' property, so it cannot change after construction.
    ''' </summary>
    Public Class LRStepDragData

        Private gStepID As Guid

        Public Sub New(ByVal pStepID As Guid)

            gStepID = pStepID
        End Sub


        Public ReadOnly Property StepID() As Guid
            Get
                Return gStepID
            End Get
        End Property

    End Class 'LRStepDragData

    ''' <summary>
    ''' Top node of the tree. It has a fixed bilingual caption, image 0 and dragging disabled.
    ''' Because it inherits RestaurantTreeNode, its rows go through the same item-type dispatch as
    ''' every other level.
    ''' </summary>
    Public Class RestaurantRootNode

        Inherits RestaurantTreeNode

#Region "Constructors"

        Public Sub New()
            MyBase.New()

            Name = SLLocalization.SwitchStrings("شجرة المطاعم", "Restaurants Tree")
            Text = Name
            Me.IsNotDraggable = True

            ImageIndex = 0
            SelectedImageIndex = 0

            ' The root always starts with this child, whether or not restaurants exist, because
            ' its own row is never read and so there is no HasChild value to check.
            AddEmptyFalseNode()
        End Sub

#End Region


#Region "Methods"

        ''' <summary>
        ''' Returns no nodes in the designer. At run time it defers to
        ''' RestaurantTreeNode.GetNodeFromDataRow, so restaurant rows under the root become
        ''' RestaurantTypeTreeNode instances.
        ''' </summary>
        Protected Overrides Function GetNodeFromDataRow(ByVal pRow As System.Data.DataRow) As TreeFormNode

            If SLDesign.IsDesignTime Then

                Return Nothing

            End If

            Return MyBase.GetNodeFromDataRow(pRow)

        End Function

        ''' <summary>
        ''' Passing Nothing as the ID asks the procedure for the top level. The child nodes pass
        ''' their own ID in the same slot to load the level below.
        ''' </summary>
        Protected Overrides Function GetLoadResult(ByVal pID As System.Guid) As System.Data.DataSet

            Return SLSqlServer.RunStoredProcedureEx("sprRestaurantTreeLoad", False, Nothing, SLLocalization.IsEnglish).DataSet

        End Function

#End Region

    End Class 'RestaurantRootNode


    ''' <summary>
    ''' Node type built for restaurant rows. It fills the same values as its base class, but through
    ''' the public properties rather than the private fields.
    ''' </summary>
    Public Class RestaurantTypeTreeNode

        Inherits RestaurantTreeNode

#Region "Methods"

        Public Sub New()
            MyBase.New()
        End Sub


        Protected Overrides Sub FillNodeData(ByVal pRow As System.Data.DataRow)

            ID = CType(pRow(DataColumns.ID), Guid)
            Name = pRow(DataColumns.Name).ToString
            HasChild = SLData.nzInteger(pRow(DataColumns.HasChild)) <> 0
            ItemType = CType(SLData.nzInteger(pRow(DataColumns.ItemType)), RSTCommon.ItemType)
            ' Restaurant rows sit at the top level, so Parent_ID is read only for sections and
            ' tables. For a restaurant it stays at Guid.Empty.
            If ItemType <> RSTCommon.ItemType.Restaurant Then
                Parent_ID = CType(pRow(DataColumns.Parent_ID), Guid)
            End If

            If ItemType = RSTCommon.ItemType.Restaurant Then
                ImageIndex = 1
                SelectedImageIndex = 1
            ElseIf ItemType = RSTCommon.ItemType.Section Then
                ImageIndex = 2
                SelectedImageIndex = 2
            ElseIf ItemType = RSTCommon.ItemType.Table Then
                ImageIndex = 4
                SelectedImageIndex = 4
            End If

            Text = FormatText()

        End Sub

#End Region

    End Class 'RestaurantTypeTreeNode

#End Region

#Region " Collections "

    Public Class RestaurantTreeNode

        Inherits TreeFormNode

        ''' <summary>
        ''' The members are used as column positions in the row, so every result set must return its
        ''' columns in exactly this order: 0 ID, 1 Name, 2 HasChild, 3 ItemType, 4 Parent_ID.
        ''' </summary>
        Protected Enum DataColumns
            ID
            Name
            HasChild
            ItemType
            Parent_ID
        End Enum

#Region "Constructors"

        Public Sub New()

            MyBase.New()

        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Copies one result row into the node and picks its image. Any non-zero HasChild value
        ''' counts as having children. The image indexes refer to positions in the list built by
        ''' BeginFillingTreeImageContinare: 1 for a restaurant, 2 for a section, 4 for a table.
        ''' </summary>
        Protected Overridable Sub FillNodeData(ByVal pRow As System.Data.DataRow)


            ID = CType(pRow(DataColumns.ID), Guid)
            Name = pRow(DataColumns.Name).ToString
            mHasChild = SLData.nzInteger(pRow(DataColumns.HasChild)) <> 0
            mItemType = CType(SLData.nzInteger(pRow(DataColumns.ItemType)), RSTCommon.ItemType)
            ' A row whose Parent_ID column is read must hold a Guid there, since CType to Guid is
            ' applied directly.
            If mItemType <> RSTCommon.ItemType.Restaurant Then
                mParent_ID = CType(pRow(DataColumns.Parent_ID), Guid)
            End If


            ' An item type outside these three keeps whatever image the base node already had.
            If mItemType = RSTCommon.ItemType.Restaurant Then
                ImageIndex = 1
                SelectedImageIndex = 1

            ElseIf mItemType = RSTCommon.ItemType.Section Then

                ImageIndex = 2
                SelectedImageIndex = 2
            ElseIf mItemType = RSTCommon.ItemType.Table Then

                ImageIndex = 4
                SelectedImageIndex = 4
            End If

            Text = FormatText()

        End Sub

        ''' <summary>
        ''' Runs once for each row returned by GetLoadResult, under the node being expanded.
        ''' </summary>
        Protected Overrides Function GetNodeFromDataRow(ByVal pRow As System.Data.DataRow) As TreeFormNode

            Dim lNode As RestaurantTreeNode


            ' A restaurant row builds a RestaurantTypeTreeNode and any other row builds a plain
            ' RestaurantTreeNode. Both fill the same fields.
            If pRow(DataColumns.ItemType) = RSTCommon.ItemType.Restaurant Then
                lNode = New RestaurantTypeTreeNode

            Else
                lNode = New RestaurantTreeNode

            End If

            ' Filling runs before the child check, so the node's ID and type are set even if the
            ' cast below throws.
            lNode.FillNodeData(pRow)

            ' Here the HasChild value must be a boxed Integer for DirectCast to succeed. A row
            ' with 2 children gets the placeholder, and a row with 0 does not.
            If DirectCast(pRow(DataColumns.HasChild), Integer) > 0 Then

                lNode.AddEmptyFalseNode()

            End If

            Return lNode

        End Function

        ''' <summary>
        ''' The node's own ID selects which children are returned: a restaurant's ID returns its
        ''' sections, and a section's ID returns its tables.
        ''' </summary>
        Protected Overrides Function GetLoadResult(ByVal pID As System.Guid) As System.Data.DataSet

            Return SLSqlServer.RunStoredProcedureEx("sprRestaurantTreeLoad", False, pID, SLLocalization.IsEnglish).DataSet

        End Function

        Protected Overrides Function GetContextInfo() As MNCommonLibrary.ContextInfo

            Return New ContextInfo("None avilable right now")

        End Function

#End Region

#Region "Properties"

        Private mHasChild As Boolean = False
        Private mItemType As RSTCommon.ItemType

        Public Property HasChild() As Boolean
            Get
                Return mHasChild
            End Get
            Set(ByVal HasChildArg As Boolean)
                mHasChild = HasChildArg
            End Set
        End Property

        Public Property ItemType() As RSTCommon.ItemType
            Get
                Return mItemType
            End Get
            Set(ByVal ItemTypeArg As RSTCommon.ItemType)
                mItemType = ItemTypeArg
            End Set
        End Property

        Private mParent_ID As Guid
        Public Property Parent_ID() As Guid
            Get
                Return mParent_ID
            End Get

            Set(ByVal Parent_IDArg As Guid)

                mParent_ID = Parent_IDArg
            End Set
        End Property


#End Region

    End Class 'RestaurantTreeNode

#End Region

#Region " Windows Form Designer generated code "

    Private gBranchDeletePermissionItem As New SePermissionsVerifier.PermissionListItem("Branch", SeTypes.SeAction.Delete)
    Private gBranchViewPermissionItem As New SePermissionsVerifier.PermissionListItem("Branch", SeTypes.SeAction.View)
    ''' <summary>
    ''' Kept per form and re-added to the delete and properties buttons each time a restaurant,
    ''' section or table node is selected.
    ''' </summary>
    Private gEmployeeDeletePermissionItem As New SePermissionsVerifier.PermissionListItem("EmployeeCard", SeTypes.SeAction.Delete)
    Private gEmployeeViewPermissionItem As New SePermissionsVerifier.PermissionListItem("EmployeeCard", SeTypes.SeAction.View)

    ''' <summary>
    ''' BeginFillingTreeImageContinare calls InitializeComponent under the same imcIcons check, so
    ''' whichever runs first initializes the components and the other skips the call.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        If imcIcons Is Nothing Then InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' The final False marks this as a text search. The previous match and the direction let
    ''' repeated searches step on from the last hit.
    ''' </summary>
    Protected Overrides Function GetSearchResult(ByVal pText As String, ByVal pPreviousMatch As Object, ByVal pSearchUp As Boolean, ByVal pIsEnglish As Boolean) As DataSet

        Return SLSqlServer.RunStoredProcedureEx("sprRestaurantTreeFind", False, pText, pPreviousMatch, pSearchUp, pIsEnglish, False).DataSet

    End Function

    ''' <summary>
    ''' Uses the same procedure in locate mode: there is no text, the ID goes in the previous-match
    ''' slot, and the final flag is True.
    ''' </summary>
    Protected Overrides Function GetLocateResult(ByVal pID As System.Guid, ByVal pIsEnglish As Boolean) As DataSet

        Return SLSqlServer.RunStoredProcedureEx("sprRestaurantTreeFind", False, "", pID, False, pIsEnglish, True).DataSet

    End Function


    Protected Overrides Function GetTreeDeepestLevel() As Integer

        Return CInt(SLLookup.GetValue("SELECT dbo.fnrBuildingTreeLevelCount()"))

    End Function


    ''' <summary>
    ''' The base form builds the tree from this node. Everything below it comes through the node
    ''' classes' load and row methods.
    ''' </summary>
    Protected Overrides Function CreateRootNode() As TreeFormNode

        Return New RestaurantRootNode

    End Function


    ''' <summary>
    ''' Backed by a Shared field, so every instance of this form reads and writes the same image key
    ''' array.
    ''' </summary>
    Protected Overrides Property ImageKeyArray() As System.Guid()

        Get
            Return RSTRestaurantTreeForm.gImageKeyArray
        End Get
        Set(ByVal Value As Guid())
            RSTRestaurantTreeForm.gImageKeyArray = Value
        End Set
    End Property

    Protected Overrides Function GetImagesTypeFilter() As String

        Return "Review"
    End Function

    Protected Overrides Function GetTablesNames() As String()

        ' One table a level, in RSTCommon.ItemType order: restaurant, section, table.
        Return New String() {"rstRestaurant", "rstSection", "rstTable"}

    End Function


    Private Shared gImageKeyArray As Guid()
    ''' <summary>
    ''' The base load runs first, so the controls it sets up exist before they are changed here. The
    ''' designer gets no changes.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)

        MyBase.OnLoad(e)

        If SLDesign.IsDesignTime Then
            Exit Sub

        End If

        OKButton.Visible = False
        CloseButton1.Visible = False
        txtSearch.Visible = True
        btnSearch.Visible = True
        tbMain.Visible = True

        btnNew.Enabled = True
        btnNew.ToolTip.Tip = New DualStrings("إضافة مطعم", "Add Restaurant")
        btnNew.HSImage = Images.icoRECard
        btnNew.PermissionsVerifier.Permissions.AddRange(New SePermissionsVerifier.PermissionListItem() {New SePermissionsVerifier.PermissionListItem("EmployeeCard", SeTypes.SeAction.Insert, Nothing, Nothing, Nothing)})

        mnuNew.Caption = New DualStrings("إضافة مطعم", "Add Restaurant")
        mnuNew.HSImage = Images.icoRECard
        mnuNew.PermissionsVerifier.Permissions.AddRange(New SePermissionsVerifier.PermissionListItem() {New SePermissionsVerifier.PermissionListItem("EmployeeCard", SeTypes.SeAction.Insert)})

        mnuNewSection.Caption = New DualStrings("إضافة صالة", "Add Section")
        mnuNewSection.HSImage = Images.icoRESection
        mnuNewSection.PermissionsVerifier.Permissions.AddRange(New SePermissionsVerifier.PermissionListItem() {New SePermissionsVerifier.PermissionListItem("EmployeeCard", SeTypes.SeAction.Insert)})

        mnuNewTable.Caption = New DualStrings("إضافة طاولة", "Add Table")
        mnuNewTable.HSImage = Images.icoRETable
        mnuNewTable.PermissionsVerifier.Permissions.AddRange(New SePermissionsVerifier.PermissionListItem() {New SePermissionsVerifier.PermissionListItem("EmployeeCard", SeTypes.SeAction.Insert)})

        mnuActionTable.Caption = New DualStrings("إضافة عملية", "Add Action")
        mnuActionTable.HSImage = Images.icoDTTransaction2
        mnuActionTable.PermissionsVerifier.Permissions.AddRange(New SePermissionsVerifier.PermissionListItem() {New SePermissionsVerifier.PermissionListItem("EmployeeCard", SeTypes.SeAction.Insert)})

        ' Rebuilds the context menu in a fixed order. ManageButtonsState later hides the commands
        ' that do not fit the selected level but does not reorder them.
        cmTree.MenuItems.Clear()
        cmTree.MenuItems.Add(mnuProperties)
        cmTree.MenuItems.Add(mnuSepProperties)
        cmTree.MenuItems.Add(mnuNew)
        cmTree.MenuItems.Add(Me.mnuNewSection)
        cmTree.MenuItems.Add(Me.mnuNewTable)
        cmTree.MenuItems.Add(Me.mnuActionTable)
        cmTree.MenuItems.Add(mnuDelete)

    End Sub

    ''' <summary>
    ''' The two buttons' permissions are cleared on every call, so re-adding the employee items
    ''' below never piles up duplicates across selections.
    ''' </summary>
    Protected Overrides Sub ManageButtonsState()

        ' clear permissions on the toolbar buttons
        btnDelete.PermissionsVerifier.Permissions.Clear()
        btnProperties.PermissionsVerifier.Permissions.Clear()

        ' With nothing selected, the toolbar is disabled and the menu items keep their last state.
        ' SetOwnerState is not called in this case.
        If tvwMain.SelectedNode Is Nothing Then

            btnDelete.Enabled = False
            btnProperties.Enabled = False
            btnNew.Enabled = False

            Return

        Else
            btnDelete.Enabled = True
            btnProperties.Enabled = True
            btnNew.Enabled = True

            Dim lSelectedNode As Object = tvwMain.SelectedNode

            ' This test must come before the RestaurantTreeNode test, because the root node also
            ' inherits RestaurantTreeNode and would otherwise be treated as a restaurant.
            If TypeOf lSelectedNode Is RSTRestaurantTreeForm.RestaurantRootNode Then
                btnNew.Enabled = True
                btnProperties.Enabled = False
                btnDelete.Enabled = False
                mnuNew.Caption = New DualStrings("إضافة مطعم", "Add Restaurant")
                mnuNew.Visible = True
                mnuNew.Enabled = True
                mnuProperties.Visible = False
                mnuProperties.Enabled = False
                mnuNewSection.Visible = False
                mnuNewSection.Enabled = False
                mnuNewTable.Visible = False
                mnuNewTable.Enabled = False
                mnuActionTable.Visible = False
                mnuActionTable.Enabled = False

            ElseIf TypeOf lSelectedNode Is RSTRestaurantTreeForm.RestaurantTreeNode Then
                ' The permissions are added before SetOwnerState runs below, so that call sees
                ' them.
                btnDelete.PermissionsVerifier.Permissions.Add(gEmployeeDeletePermissionItem)
                btnProperties.PermissionsVerifier.Permissions.Add(gEmployeeViewPermissionItem)
                btnProperties.Enabled = True
                mnuProperties.Visible = True
                mnuProperties.Enabled = True


                Dim lNode As RSTRestaurantTreeForm.RestaurantTreeNode

                lNode = CType(lSelectedNode, RSTRestaurantTreeForm.RestaurantTreeNode)
                ' Each level offers the one add command for the level beneath it: restaurant to
                ' section, section to table, and table to action.
                If lNode.ItemType = RSTCommon.ItemType.Restaurant Then
                    mnuNewSection.Caption = New DualStrings("إضافة صالة", "Add Section")
                    mnuNewSection.Visible = True
                    mnuNewSection.Enabled = True
                    mnuNew.Visible = False
                    mnuNew.Enabled = False
                    mnuNewTable.Visible = False
                    mnuNewTable.Enabled = False
                    mnuActionTable.Visible = False
                    mnuActionTable.Enabled = False
                ElseIf lNode.ItemType = RSTCommon.ItemType.Section Then
                    mnuNew.Visible = False
                    mnuNew.Enabled = False
                    mnuNewSection.Visible = False
                    mnuNewSection.Enabled = False
                    mnuNewTable.Caption = New DualStrings("إضافة طاولة", "Add Table")
                    mnuNewTable.Visible = True
                    mnuNewTable.Enabled = True
                    mnuActionTable.Visible = False
                    mnuActionTable.Enabled = False
                Else
                    ' Tables, and any other item type, reach this branch and are offered only Add
                    ' Action.
                    mnuNew.Visible = False
                    mnuNew.Enabled = False
                    mnuNewSection.Visible = False
                    mnuNewSection.Enabled = False
                    mnuNewTable.Visible = False
                    mnuNewTable.Enabled = False
                    mnuActionTable.Visible = True
                    mnuActionTable.Enabled = True
                End If
            End If

            ' Runs for the root as well, where the lists were just cleared and nothing was added.
            btnDelete.PermissionsVerifier.SetOwnerState()
            btnProperties.PermissionsVerifier.SetOwnerState()

        End If

    End Sub

    ''' <summary>
    ''' Always starts a new restaurant with an empty ID, whatever node is selected.
    ''' </summary>
    Protected Overrides Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lForm As SLForm


        lForm = New RSTRestaurantForm(RSTCommon.ActionType.CreateNew, Guid.Empty)
        lForm.MdiParent = SLApplication.MainForm
        lForm.Show()


    End Sub
    ''' <summary>
    ''' Reachable only when a restaurant is selected, so the selected ID is the new section's
    ''' restaurant. The empty Guid makes it a new section.
    ''' </summary>
    Protected Sub mnuNewSection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNewSection.Click

        Dim lForm As SLForm
        Dim lSelectedNode As RestaurantTreeNode = CType(tvwMain.SelectedNode, RestaurantTreeNode)


        Dim lID As Guid = lSelectedNode.ID

        lForm = New RSTSectionForm(RSTCommon.ActionType.CreateNew, lID, Guid.Empty)
        lForm.MdiParent = SLApplication.MainForm
        lForm.Show()


    End Sub

    ''' <summary>
    ''' The menu shows only for sections, so the parent node is the restaurant. Both IDs go to the
    ''' table form, with an empty Guid for the new table.
    ''' </summary>
    Protected Sub mnuNewTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNewTable.Click

        Dim lForm As SLForm
        Dim lSelectedNode As RestaurantTreeNode = CType(tvwMain.SelectedNode, RestaurantTreeNode)
        Dim lParentNode As RestaurantTreeNode = CType(tvwMain.SelectedNode.Parent, RestaurantTreeNode)

        Dim lSectionID As Guid = lSelectedNode.ID
        Dim lRestaurantID As Guid = lParentNode.ID


        lForm = New RSTTableForm(RSTCommon.ActionType.CreateNew, lRestaurantID, lSectionID, Guid.Empty)
        lForm.MdiParent = SLApplication.MainForm
        lForm.Show()


    End Sub

    Protected Sub mnuActionTable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuActionTable.Click

        Dim lForm As SLForm
        ' The menu shows only for tables, so the selected ID is a table ID.
        Dim lSelectedNode As RestaurantTreeNode = CType(tvwMain.SelectedNode, RestaurantTreeNode)

        Dim lTableID As Guid = lSelectedNode.ID

        ' Only the selected table's ID is passed.
        lForm = New RSTTableActionForm(RSTCommon.ActionType.CreateNew, Guid.Empty, lTableID)
        lForm.MdiParent = SLApplication.MainForm
        lForm.Show()


    End Sub

    ''' <summary>
    ''' Opens the node in NavigateTo mode with the form that matches its item type. For a table, the
    ''' section ID comes from the parent node.
    ''' </summary>
    Protected Overrides Sub btnProperties_Click(ByVal sender As Object, ByVal e As System.EventArgs)


        Dim lForm As SLForm

        Dim lSelectedNode As RestaurantTreeNode = CType(tvwMain.SelectedNode, RestaurantTreeNode)
        Dim lParentNode As RestaurantTreeNode = CType(tvwMain.SelectedNode.Parent, RestaurantTreeNode)

        Dim lID As Guid = lSelectedNode.ID


        ' Returns without opening a form when the selected node has no ID.
        If lID = Guid.Empty Then

            Exit Sub

        End If
        If lSelectedNode.ItemType = RSTCommon.ItemType.Restaurant Then

            lForm = New RSTRestaurantForm(RSTCommon.ActionType.NavigateTo, lID)

        ElseIf lSelectedNode.ItemType = RSTCommon.ItemType.Section Then

            lForm = New RSTSectionForm(RSTCommon.ActionType.NavigateTo, Guid.Empty, lID)

        ElseIf lSelectedNode.ItemType = RSTCommon.ItemType.Table Then

            ' The restaurant slot gets Guid.Empty here. Only the section, taken from the parent
            ' node, and the table ID are passed.
            lForm = New RSTTableForm(RSTCommon.ActionType.NavigateTo, Guid.Empty, lParentNode.ID, lID)

        Else
            ' Any other item type returns before lForm is used, since no form was created for it.
            Exit Sub

        End If
        lForm.MdiParent = SLApplication.MainForm
        lForm.Show()

    End Sub


    ''' <summary>
    ''' Does nothing in the designer. At run time it makes sure the components exist before loading
    ''' the images.
    ''' </summary>
    Protected Overrides Sub BeginFillingTreeImageContinare(ByVal pImageContainer As SLImageContainer)

        If SLDesign.IsDesignTime Then

            Exit Sub

        End If

        If imcIcons Is Nothing Then InitializeComponent()
        ' The order of these adds is the index order the nodes rely on: 0 book (root), 1
        ' restaurant, 2 section, 3 unused by these nodes, 4 table. Inserting or reordering items
        ' here shifts every node's image.
        pImageContainer.Items.Add(New SLImageContainer.Item(Images.icoSSBook))

        pImageContainer.Items.Add(New SLImageContainer.Item(Images.icoRERealEstate))
        pImageContainer.Items.Add(New SLImageContainer.Item(Images.icoRESection))
        pImageContainer.Items.Add(New SLImageContainer.Item(Images.icoSSMethod))
        pImageContainer.Items.Add(New SLImageContainer.Item(Images.icoRETable))
        pImageContainer.Items.Add(New SLImageContainer.Item(Images.icoSRActionItem))

        pImageContainer.Items.Add(New SLImageContainer.Item(Images.icoSRCategory2))
    End Sub

    ''' <summary>
    ''' Adds nothing to the base popup. Menu visibility is already set by ManageButtonsState.
    ''' </summary>
    Protected Overrides Sub cmTree_Popup(ByVal sender As Object, ByVal e As System.EventArgs)

        MyBase.cmTree_Popup(sender, e)


    End Sub
#End Region


End Class 'RSTRestaurantTreeForm
