' Stand-in for the tree form of the maker's MNCommonLibrary: a tree with a toolbar and a bottom
' search box. Nodes load their children on expand; search and locate follow the rows (IDs from
' the top down to the match) of GetSearchResult and GetLocateResult.
Imports System.ComponentModel
Imports SharedLibrary

Namespace MNCommonLibrary

    Public Class MNTreeView
        Inherits TreeView
        Implements ISupportInitialize

        Protected Overrides Sub OnBeforeExpand(ByVal e As TreeViewCancelEventArgs)
            If TypeOf e.Node Is TreeFormNode Then CType(e.Node, TreeFormNode).EnsureChildren()
            MyBase.OnBeforeExpand(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class MNListView
        Inherits ListView
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class MNToolBar
        Inherits Panel
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TreeFormNode
        Inherits TreeNode
        Private Const cEmptyFalseNode As String = "EmptyFalseNode"
        Public Property ID As Guid
        Public Property IsNotDraggable As Boolean

        ''' <summary>A placeholder child, so the node shows that it can expand before its children are loaded.</summary>
        Public Sub AddEmptyFalseNode()
            Nodes.Add(New TreeNode("...") With {.Name = cEmptyFalseNode})
        End Sub

        ''' <summary>Loads the children in place of the placeholder.</summary>
        Public Sub EnsureChildren()
            If Nodes.Count = 1 AndAlso Nodes(0).Name = cEmptyFalseNode Then LoadChildren()
        End Sub

        Public Sub LoadChildren()
            Nodes.Clear()
            For Each lRow As DataRow In GetLoadResult(ID).Tables(0).Rows
                Dim lNode As TreeFormNode = GetNodeFromDataRow(lRow)
                If lNode IsNot Nothing Then Nodes.Add(lNode)
            Next
        End Sub

        Protected Overridable Function GetNodeFromDataRow(ByVal pRow As DataRow) As TreeFormNode
            Return Nothing
        End Function

        Protected Overridable Function GetLoadResult(ByVal pID As Guid) As DataSet
            Return New DataSet
        End Function

        Protected Overridable Function GetContextInfo() As ContextInfo
            Return New ContextInfo("")
        End Function

        Protected Function FormatText() As String
            Return Name
        End Function
    End Class

    Public Class MNTreeForm
        Inherits MNForm

        Public tvwMain As MNTreeView
        Public lvwMain As MNListView
        Public tbMain As MNToolBar
        Public pnlBottom As Panel
        Public pnlClient As Panel
        Public sptMain As Splitter
        Public txtSearch As TextBox
        Public btnSearch, btnUp, btnProperties, btnNew, btnList, btnRefresh, btnDelete, btnView, btnLevel As MNButton
        Public tbs1, tbs2, tbs3, tbs4 As Label
        Public cmTree As ContextMenu
        Public mnuProperties, mnuSepProperties, mnuNew, mnuDelete As MNMenuItem
        Public ReadOnly cmLevel As New ContextMenu
        Private ReadOnly gImages As New SLImageContainer
        Private gLastMatch As Object

        Public Sub New()
            tvwMain = New MNTreeView With {.Name = "tvwMain", .HideSelection = False}
            lvwMain = New MNListView With {.Name = "lvwMain", .Dock = DockStyle.Right, .Width = 200, .Visible = False}
            tbMain = New MNToolBar With {.Name = "tbMain", .Dock = DockStyle.Top, .Height = 40}
            pnlBottom = New Panel With {.Name = "pnlBottom", .Dock = DockStyle.Bottom, .Height = 32}
            pnlClient = New Panel With {.Name = "pnlClient", .Dock = DockStyle.Fill}
            sptMain = New Splitter With {.Name = "sptMain", .Dock = DockStyle.Right}
            txtSearch = New TextBox With {.Name = "txtSearch"}
            btnSearch = ToolButton("btnSearch", New DualStrings("بحث", "Find"), AddressOf btnSearch_Click)
            btnSearch.Size = New Size(22, 22)
            btnUp = ToolButton("btnUp", New DualStrings("أعلى", "Up"), AddressOf btnUp_Click)
            btnProperties = ToolButton("btnProperties", New DualStrings("بطاقة", "Card"), AddressOf btnProperties_Click)
            btnNew = ToolButton("btnNew", New DualStrings("إضافة", "Add"), AddressOf btnNew_Click)
            btnList = ToolButton("btnList", New DualStrings("قائمة", "List"), AddressOf btnList_Click)
            btnRefresh = ToolButton("btnRefresh", New DualStrings("تحديث", "Refresh"), AddressOf btnRefresh_Click)
            btnDelete = ToolButton("btnDelete", New DualStrings("حذف", "Delete"), AddressOf btnDelete_Click)
            btnView = ToolButton("btnView", New DualStrings("عرض", "View"), AddressOf btnView_Click)
            btnLevel = ToolButton("btnLevel", New DualStrings("مستوى", "Level"), AddressOf btnLevel_Click)
            tbs1 = New Label With {.Name = "tbs1", .Width = 3, .BorderStyle = BorderStyle.Fixed3D}
            tbs2 = New Label With {.Name = "tbs2", .Width = 3, .BorderStyle = BorderStyle.Fixed3D}
            tbs3 = New Label With {.Name = "tbs3", .Width = 3, .BorderStyle = BorderStyle.Fixed3D}
            tbs4 = New Label With {.Name = "tbs4", .Width = 3, .BorderStyle = BorderStyle.Fixed3D}
            mnuProperties = MenuItem(New DualStrings("خصائص", "Properties"), AddressOf btnProperties_Click)
            mnuSepProperties = MenuItem(New DualStrings("-", "-"), Nothing)
            mnuNew = MenuItem(New DualStrings("إضافة", "Add"), AddressOf btnNew_Click)
            mnuDelete = MenuItem(New DualStrings("حذف", "Delete"), AddressOf btnDelete_Click)
            cmTree = New ContextMenu(New MenuItem() {mnuProperties, mnuSepProperties, mnuNew, mnuDelete})
            AddHandler cmTree.Popup, AddressOf cmTree_Popup
            tvwMain.ContextMenu = cmTree
            AddHandler tvwMain.AfterSelect, Sub() ManageButtonsState()
            tbMain.Controls.AddRange(New Control() {btnLevel, tbs1, btnRefresh, btnList, btnNew, tbs2, btnProperties, btnDelete, tbs3, btnView, btnUp, tbs4})
            pnlBottom.Controls.AddRange(New Control() {txtSearch, btnSearch})
            pnlClient.Controls.Add(tvwMain)
            Controls.AddRange(New Control() {pnlClient, sptMain, lvwMain, pnlBottom, tbMain})
            BeginFillingTreeImageContinare(gImages)
            tvwMain.ImageList = gImages.GetImageList()
        End Sub

        Private Function ToolButton(ByVal pName As String, ByVal pCaption As DualStrings, ByVal pClick As EventHandler) As MNButton
            Dim lButton As New MNButton With {.Name = pName, .Caption = pCaption, .Size = New Size(50, 36)}
            AddHandler lButton.Click, pClick
            Return lButton
        End Function

        Private Function MenuItem(ByVal pCaption As DualStrings, ByVal pClick As EventHandler) As MNMenuItem
            Dim lItem As New MNMenuItem With {.Caption = pCaption}
            If pClick IsNot Nothing Then AddHandler lItem.Click, pClick
            Return lItem
        End Function

#Region "Overridables"
        Protected Overridable Function GetSearchResult(ByVal pText As String, ByVal pPreviousMatch As Object, ByVal pSearchUp As Boolean, ByVal pIsEnglish As Boolean) As DataSet
            Return New DataSet
        End Function

        Protected Overridable Function GetLocateResult(ByVal pID As Guid, ByVal pIsEnglish As Boolean) As DataSet
            Return New DataSet
        End Function

        Protected Overridable Function GetTreeDeepestLevel() As Integer
            Return 1
        End Function

        Protected Overridable Function CreateRootNode() As TreeFormNode
            Return New TreeFormNode
        End Function

        Protected Overridable Property ImageKeyArray As Guid()

        Protected Overridable Function GetImagesTypeFilter() As String
            Return ""
        End Function

        ''' <summary>The table of each level below the root, top first; delete removes the row from the selected node's level.</summary>
        Protected Overridable Function GetTablesNames() As String()
            Return New String() {}
        End Function

        Protected Overridable Sub ManageButtonsState()
        End Sub

        Protected Overridable Sub BeginFillingTreeImageContinare(ByVal pImageContainer As SLImageContainer)
        End Sub

        Protected Overridable Sub cmTree_Popup(ByVal sender As Object, ByVal e As EventArgs)
            ManageButtonsState()
        End Sub

        Protected Overridable Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs)
        End Sub

        Protected Overridable Sub btnProperties_Click(ByVal sender As Object, ByVal e As EventArgs)
        End Sub
#End Region

        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            MyBase.OnLoad(e)
            Dim lRoot As TreeFormNode = CreateRootNode()
            tvwMain.Nodes.Add(lRoot)
            lRoot.Expand()
            tvwMain.SelectedNode = lRoot
        End Sub

        Public ReadOnly Property SelectedTreeNode As TreeFormNode
            Get
                Return TryCast(tvwMain.SelectedNode, TreeFormNode)
            End Get
        End Property

        ''' <summary>Expands the path of the result's rows (IDs from the top) and selects its last node.</summary>
        Private Function SelectPath(ByVal pResult As DataSet) As Boolean
            If pResult.Tables.Count = 0 OrElse pResult.Tables(0).Rows.Count = 0 Then Return False
            Dim lNodes As TreeNodeCollection = tvwMain.Nodes(0).Nodes
            CType(tvwMain.Nodes(0), TreeFormNode).EnsureChildren()
            Dim lFound As TreeFormNode = Nothing
            For Each lRow As DataRow In pResult.Tables(0).Rows
                lFound = Nothing
                For Each lNode As TreeNode In lNodes
                    If TypeOf lNode Is TreeFormNode AndAlso CType(lNode, TreeFormNode).ID.ToString() = lRow(0).ToString() Then lFound = CType(lNode, TreeFormNode)
                Next
                If lFound Is Nothing Then Return False
                lFound.EnsureChildren()
                lNodes = lFound.Nodes
            Next
            If lFound.Parent IsNot Nothing Then lFound.Parent.Expand()
            tvwMain.SelectedNode = lFound
            Return True
        End Function

        Public Sub Locate(ByVal pID As Guid)
            SelectPath(GetLocateResult(pID, SLLocalization.IsEnglish))
        End Sub

        Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As EventArgs)
            If txtSearch.Text.Trim().Length = 0 Then Return
            Dim lResult As DataSet = GetSearchResult(txtSearch.Text.Trim(), gLastMatch, False, SLLocalization.IsEnglish)
            If Not SelectPath(lResult) AndAlso gLastMatch IsNot Nothing Then
                gLastMatch = Nothing
                lResult = GetSearchResult(txtSearch.Text.Trim(), Nothing, False, SLLocalization.IsEnglish)
                SelectPath(lResult)
            End If
            If SelectedTreeNode IsNot Nothing Then gLastMatch = SelectedTreeNode.ID
        End Sub

        Private Sub btnUp_Click(ByVal sender As Object, ByVal e As EventArgs)
            If tvwMain.SelectedNode IsNot Nothing AndAlso tvwMain.SelectedNode.Parent IsNot Nothing Then tvwMain.SelectedNode = tvwMain.SelectedNode.Parent
        End Sub

        ''' <summary>Reloads the tree and keeps the selected item.</summary>
        Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim lSelected As TreeFormNode = SelectedTreeNode
            Dim lRoot As TreeFormNode = CType(tvwMain.Nodes(0), TreeFormNode)
            lRoot.LoadChildren()
            tvwMain.SelectedNode = lRoot
            If lSelected IsNot Nothing AndAlso lSelected IsNot lRoot Then Locate(lSelected.ID)
        End Sub

        ''' <summary>Shows or hides the list of the selected node's children.</summary>
        Private Sub btnList_Click(ByVal sender As Object, ByVal e As EventArgs)
            lvwMain.Visible = Not lvwMain.Visible
            lvwMain.Items.Clear()
            If SelectedTreeNode Is Nothing Then Return
            SelectedTreeNode.EnsureChildren()
            lvwMain.SmallImageList = tvwMain.ImageList
            For Each lNode As TreeNode In SelectedTreeNode.Nodes
                lvwMain.Items.Add(lNode.Text, lNode.ImageIndex)
            Next
        End Sub

        ''' <summary>Steps the list through its views.</summary>
        Private Sub btnView_Click(ByVal sender As Object, ByVal e As EventArgs)
            lvwMain.View = If(lvwMain.View = View.Details, View.LargeIcon, CType(CInt(lvwMain.View) + 1, View))
        End Sub

        Private Sub btnLevel_Click(ByVal sender As Object, ByVal e As EventArgs)
            cmLevel.MenuItems.Clear()
            For i As Integer = 1 To GetTreeDeepestLevel()
                Dim lLevel As Integer = i
                cmLevel.MenuItems.Add(i.ToString(), Sub() ExpandToLevel(lLevel))
            Next
            If btnLevel.IsHandleCreated Then cmLevel.Show(btnLevel, New Point(0, btnLevel.Height))
        End Sub

        ''' <summary>Expands every node above the given depth below the root.</summary>
        Public Sub ExpandToLevel(ByVal pLevel As Integer)
            Dim lLevel As Integer = Math.Min(pLevel, GetTreeDeepestLevel())
            ExpandNodes(tvwMain.Nodes, lLevel)
        End Sub

        Private Sub ExpandNodes(ByVal pNodes As TreeNodeCollection, ByVal pDepth As Integer)
            For Each lNode As TreeNode In pNodes
                If pDepth > 0 Then
                    lNode.Expand()
                    ExpandNodes(lNode.Nodes, pDepth - 1)
                Else
                    lNode.Collapse()
                End If
            Next
        End Sub

        ''' <summary>After a confirmation, deletes the selected item from the table of its level.</summary>
        Protected Overridable Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim lNode As TreeFormNode = SelectedTreeNode
            Dim lTables As String() = GetTablesNames()
            If lNode Is Nothing OrElse lNode.Level = 0 OrElse lNode.Level > lTables.Length Then Return
            If SLCommon.SLMsgBox(New DualStrings("هل تريد حذف " & lNode.Text & "؟", "Delete " & lNode.Text & "?"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return
            Try
                SLDb.Execute("DELETE FROM " & lTables(lNode.Level - 1) & " WHERE ID = ?", lNode.ID)
            Catch ex As Exception
                SLCommon.SLMsgBox(New DualStrings(ex.Message, ex.Message), MsgBoxStyle.Critical)
                Return
            End Try
            lNode.Remove()
        End Sub
    End Class

End Namespace
