Imports MNCommonLibrary

''' <summary>
''' Tests the restaurant tree form, opened as a child window of the main window, against rows added
''' straight to the test database.
''' </summary>
Public Class TreeTests

    ''' <summary>
    ''' The main window is created and shown first so that the tree can be its child. Pump lets the
    ''' tree's loading run before the tests read its nodes, and both windows stay open until
    ''' CloseAll.
    ''' </summary>
    Private Shared Function OpenTree() As RSTRestaurantTreeForm
        Dim lMain As Form = ZendeRio.Program.CreateMainWindow()
        lMain.Show()
        Dim lTree As New RSTRestaurantTreeForm With {.MdiParent = lMain}
        lTree.Show()
        Pump()
        Return lTree
    End Function

    ''' <summary>
    ''' Searches depth first and returns the first node whose ID matches, or Nothing. It goes into
    ''' the children of every node, but only nodes of the form-node type are compared. Only loaded
    ''' nodes are searched, which is why the tests expand a parent before looking for its children.
    ''' </summary>
    Private Shared Function FindNode(ByVal pNodes As TreeNodeCollection, ByVal pID As Guid) As TreeFormNode
        For Each lNode As TreeNode In pNodes
            Dim lFormNode As TreeFormNode = TryCast(lNode, TreeFormNode)
            If lFormNode IsNot Nothing AndAlso lFormNode.ID = pID Then Return lFormNode
            Dim lFound As TreeFormNode = FindNode(lNode.Nodes, pID)
            If lFound IsNot Nothing Then Return lFound
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub TreeLoadsRestaurantsSectionsAndTablesOnExpand()
        Dim lIDs As Guid() = AddRestaurantSectionTable("TR1")
        OnUi(Sub()
                 Dim lTree = OpenTree()
                 Dim lRoot As TreeNode = lTree.tvwMain.Nodes(0)
                 Assert.Equal("شجرة المطاعم", lRoot.Text)
                 Dim lRestaurant = FindNode(lRoot.Nodes, lIDs(0))
                 ' The image indices separate the levels: 1 for a restaurant, 2 for a section and
                 ' 4 for a table.
                 Assert.Equal(1, lRestaurant.ImageIndex)
                 ' A section can only be found after its restaurant is expanded, because expanding
                 ' loads a node's children.
                 lRestaurant.Expand()
                 Dim lSection = FindNode(lRestaurant.Nodes, lIDs(1))
                 Assert.Equal(2, lSection.ImageIndex)
                 lSection.Expand()
                 Dim lTable = FindNode(lSection.Nodes, lIDs(2))
                 Assert.Equal(4, lTable.ImageIndex)
                 Assert.Equal(RSTCommon.ItemType.Table, CType(lTable, RSTRestaurantTreeForm.RestaurantTreeNode).ItemType)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub SearchSelectsTheNextMatchAndLocateFindsById()
        Dim lFirst As Guid() = AddRestaurantSectionTable("SRCH1")
        Dim lSecond As Guid() = AddRestaurantSectionTable("SRCH2")
        OnUi(Sub()
                 Dim lTree = OpenTree()
                 ' The table's code is the restaurant's code with "T" added, as the support code
                 ' builds it.
                 lTree.txtSearch.Text = "SRCH1T"
                 lTree.btnSearch.PerformClick()
                 Assert.Equal(lFirst(2), lTree.SelectedTreeNode.ID)
                 ' Both sections' names start with this text, because each name is the same prefix
                 ' followed by its restaurant's code, so there are two matches.
                 lTree.txtSearch.Text = "صالة SRCH"
                 lTree.btnSearch.PerformClick()
                 Dim lFound As Guid = lTree.SelectedTreeNode.ID
                 ' A second search with the same text has to move to the other match rather than
                 ' stay on the first.
                 lTree.btnSearch.PerformClick()
                 Assert.NotEqual(lFound, lTree.SelectedTreeNode.ID)
                 lTree.Locate(lSecond(1))
                 Assert.Equal(lSecond(1), lTree.SelectedTreeNode.ID)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub MenusFollowTheSelectedLevelAndOpenTheirCards()
        Dim lIDs As Guid() = AddRestaurantSectionTable("MN1")
        OnUi(Sub()
                 Dim lTree = OpenTree()
                 ' At the root, only adding a restaurant is offered, and there are no properties
                 ' to open.
                 Assert.True(lTree.mnuNew.Visible)
                 Assert.False(lTree.mnuProperties.Visible)
                 ' Add restaurant opens a new row, which saves as a new restaurant.
                 lTree.mnuNew.PerformClick()
                 Dim lRestaurant = OpenForm(Of RSTRestaurantForm)()
                 lRestaurant.txtCodeTextBox.Text = "MN2"
                 lRestaurant.txtNameTextBox.Text = "مطعم جديد"
                 lRestaurant.MasterDataBinder.SaveButton.PerformClick()
                 ' MN1 comes from the setup, so two rows mean the card saved exactly one new
                 ' restaurant.
                 Assert.Equal(2, Query("SELECT * FROM rstRestaurant WHERE Code IN ('MN1', 'MN2')").Rows.Count)
                 ' This card is closed so that OpenForm, which returns the first open card of a
                 ' type, later finds the properties card.
                 lRestaurant.Close()
                 lTree.Locate(lIDs(0))
                 Assert.True(lTree.mnuNewSection.Visible)
                 Assert.True(lTree.mnuProperties.Visible)
                 lTree.mnuNewSection.PerformClick()
                 Dim lSection = OpenForm(Of RSTSectionForm)()
                 ' A new section card opens with the selected restaurant already filled in, and a
                 ' new table card opens with the selected section.
                 Assert.Equal(lIDs(0), lSection.RstRestaurantLookup1.Value)
                 lTree.Locate(lIDs(1))
                 Assert.True(lTree.mnuNewTable.Visible)
                 lTree.mnuNewTable.PerformClick()
                 Dim lTable = OpenForm(Of RSTTableForm)()
                 Assert.Equal(lIDs(1), lTable.RstSectionsAccordingRestaurantComboBox1.Value)
                 lTree.Locate(lIDs(2))
                 Assert.True(lTree.mnuActionTable.Visible)
                 lTree.mnuActionTable.PerformClick()
                 Assert.Equal(lIDs(2), OpenForm(Of RSTTableActionForm)().TableLookup.Value)
                 lTree.Locate(lIDs(0))
                 lTree.btnProperties.PerformClick()
                 Assert.Equal("MN1", OpenForm(Of RSTRestaurantForm)().txtCodeTextBox.Text)

                 ' The node menu's Properties opens the section's and the table's cards (the table's with its section).
                 lSection.Close()
                 lTable.Close()
                 lTree.Locate(lIDs(1))
                 Assert.True(lTree.mnuProperties.Enabled)
                 lTree.mnuProperties.PerformClick()
                 Assert.Equal("MN1S", OpenForm(Of RSTSectionForm)().CodeTextBox.Text)
                 lTree.Locate(lIDs(2))
                 Assert.True(lTree.mnuProperties.Enabled)
                 lTree.mnuProperties.PerformClick()
                 Assert.Equal("MN1T", OpenForm(Of RSTTableForm)().CodeTextBox.Text)
                 ' The table's card opens with its section selected.
                 Assert.Equal(lIDs(1), OpenForm(Of RSTTableForm)().RstSectionsAccordingRestaurantComboBox1.Value)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedItemFromItsTable()
        Dim lIDs As Guid() = AddRestaurantSectionTable("DL1")
        OnUi(Sub()
                 Dim lTree = OpenTree()
                 lTree.Locate(lIDs(2))
                 ' The delete is confirmed with Yes in the message box. The table row goes, but
                 ' its section stays.
                 AnswerMessage(DialogResult.Yes, Sub() lTree.btnDelete.PerformClick())
                 Assert.Equal(0, Query("SELECT * FROM rstTable WHERE ID = @p1", lIDs(2)).Rows.Count)
                 Assert.Equal(1, Query("SELECT * FROM rstSection WHERE ID = @p1", lIDs(1)).Rows.Count)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub UpRefreshListAndViewActOnTheSelectedNode()
        Dim lIDs As Guid() = AddRestaurantSectionTable("UP1")
        OnUi(Sub()
                 Dim lTree = OpenTree()
                 lTree.Locate(lIDs(2))
                 lTree.btnUp.PerformClick()
                 Assert.Equal(lIDs(1), lTree.SelectedTreeNode.ID)
                 ' The section is renamed behind the tree's back, so only the refresh can bring in
                 ' the new name.
                 Execute("UPDATE rstSection SET NameA = 'صالة محدثة' WHERE ID = @p1", lIDs(1))
                 lTree.btnRefresh.PerformClick()
                 Assert.Equal(lIDs(1), lTree.SelectedTreeNode.ID)
                 Assert.Contains("صالة محدثة", lTree.SelectedTreeNode.Text)
                 lTree.btnList.PerformClick()
                 Assert.True(lTree.lvwMain.Visible)
                 ' The list shows the selected section's children, and its only table is UP1T.
                 Assert.Equal("UP1T", lTree.lvwMain.Items(0).Text)
                 Dim lView As View = lTree.lvwMain.View
                 lTree.btnView.PerformClick()
                 Assert.NotEqual(lView, lTree.lvwMain.View)
             End Sub)
    End Sub

    <Fact>
    Public Sub LevelExpandsTheTreeToTheChosenDepth()
        Dim lIDs As Guid() = AddRestaurantSectionTable("LV1")
        OnUi(Sub()
                 Dim lTree = OpenTree()
                 ' Expanding to depth 2 opens the restaurants but leaves the sections under them
                 ' closed.
                 lTree.ExpandToLevel(2)
                 Dim lRestaurant = FindNode(lTree.tvwMain.Nodes, lIDs(0))
                 Assert.True(lRestaurant.IsExpanded)
                 Assert.False(FindNode(lTree.tvwMain.Nodes, lIDs(1)).IsExpanded)
                 CloseAll()
             End Sub)
    End Sub

End Class
