''' <summary>
''' Checks the lists and lookups on the cards. A section combo narrows to the restaurant chosen in a
''' lookup. An agent lookup leaves out accounts that have no agent and fills the person field. A
''' list's "New..." entry opens the item's own card, saves it and selects the new item.
''' ChooseNewItem drives that last flow for both a lookup and a plain combo. Each test seeds rows
''' through SQL before running the form inside OnUi.
''' </summary>
Public Class ListTests

    <Fact>
    Public Sub SectionsNarrowToTheChosenRestaurant()
        ' Two restaurants, each with one section; NR2 is the one chosen below.
        Dim lFirst As Guid() = AddRestaurantSectionTable("NR1")
        Dim lSecond As Guid() = AddRestaurantSectionTable("NR2")
        OnUi(Sub()
                 Dim lForm As New RSTTableForm
                 lForm.Show()
                 Pump()
                 ' The lookups are set on a new record opened by NewButton.
                 lForm.DataBinder.NewButton.PerformClick()
                 ' lAll counts the sections before any restaurant is chosen, for comparison once
                 ' the choice is cleared.
                 Dim lAll As Integer = lForm.RstSectionsAccordingRestaurantComboBox1.Items.Count
                 ' Setting Text to the restaurant code resolves Value to that restaurant's ID, and
                 ' the section combo then holds only that restaurant's single section.
                 lForm.RstRestaurantLookup1.Text = "NR2"
                 Assert.Equal(lSecond(0), lForm.RstRestaurantLookup1.Value)
                 ' OfType skips anything that is not a ValueItem, so only section entries are
                 ' counted.
                 Dim lSections = lForm.RstSectionsAccordingRestaurantComboBox1.Items.OfType(Of SharedLibrary.SLListBoxBase.ValueItem)().ToList()
                 Assert.Equal(1, lSections.Count)
                 Assert.Equal(lSecond(1), lSections(0).Value)
                 ' Clearing the lookup's text empties its value, and the sections all show again.
                 lForm.RstRestaurantLookup1.Text = ""
                 Assert.Null(lForm.RstRestaurantLookup1.Value)
                 Assert.Equal(lAll, lForm.RstSectionsAccordingRestaurantComboBox1.Items.Count)
                 lForm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub ChoosingAnAgentFillsMr()
        Dim lAccount As Guid = Guid.NewGuid()
        ' AG1 has an agent row and NA1 has none; the lookup must list AG1 and leave out NA1.
        Execute("INSERT INTO dbo.Acc (ID, Code, NameA) VALUES (@p1, 'AG1', 'حساب')", lAccount)
        Execute("INSERT INTO acAgent (ID, Acc_ID, NameA) VALUES (@p1, @p2, 'أحمد')", Guid.NewGuid(), lAccount)
        Execute("INSERT INTO dbo.Acc (ID, Code, NameA) VALUES (@p1, 'NA1', 'ليس عميلا')", Guid.NewGuid())
        OnUi(Sub()
                 Dim lForm As New RSTTableActionForm
                 lForm.Show()
                 Pump()
                 ' Rows.Select with a filter expression returns an empty array when no loaded row
                 ' has code NA1.
                 Assert.Equal(0, lForm.AgentAccLookupBox.Rows.Select("Code = 'NA1'").Length)
                 lForm.AgentAccLookupBox.Text = "AG1"
                 ' Typing the account code fills cboMr with the name from the matching acAgent
                 ' row.
                 Assert.Equal("أحمد", lForm.cboMr.Text)
                 lForm.Close()
             End Sub)
    End Sub

    ''' <summary>Chooses "New..." (the list's last item); the card it opens is filled by pFill, saved and closed.</summary>
    Private Shared Sub ChooseNewItem(ByVal pList As ComboBox, ByVal pCardName As String, ByVal pFill As Action(Of Form))
        ' The cast to SLITypeEditForm means pCardName must name a form of that type, or the
        ' handler throws InvalidCastException. The save comes before Close, and the tests then
        ' find the new row in the database by its code.
        AnswerDialog(pCardName, Sub(f)
                                    pFill(f)
                                    CType(f, SharedLibrary.SLITypeEditForm).MasterDataBinder.SaveButton.PerformClick()
                                    f.Close()
                                End Sub, Sub() pList.SelectedIndex = pList.Items.Count - 1)
    End Sub

    <Fact>
    Public Sub NewItemOnALookupSavesAndSelectsIt()
        OnUi(Sub()
                 Dim lForm As New RSTSectionForm
                 lForm.Show()
                 Pump()
                 ' Only the code is filled in the card, yet the new restaurant's NameA is this
                 ' text, as the assert shows.
                 lForm.RstRestaurantLookup1.Text = "مطعم جديد"
                 ChooseNewItem(lForm.RstRestaurantLookup1, "RSTRestaurantForm", Sub(f) CType(f, RSTRestaurantForm).txtCodeTextBox.Text = "NEW1")
                 Dim lRow As DataRow = Query("SELECT ID, NameA FROM rstRestaurant WHERE Code = 'NEW1'").Rows(0)
                 Assert.Equal("مطعم جديد", lRow("namea"))
                 ' After the card closes, the lookup's value is the new row's ID.
                 Assert.Equal(lRow("id"), lForm.RstRestaurantLookup1.Value)
                 lForm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub NewItemOnAComboSavesAndSelectsIt()
        OnUi(Sub()
                 Dim lForm As New RSTTableActionForm
                 lForm.Show()
                 Pump()
                 ChooseNewItem(lForm.ComboBox1, "RSTTableActionTypeForm", Sub(f)
                                                                           Dim lCard = CType(f, RSTTableActionTypeForm)
                                                                           lCard.CodeTextBox.Text = "902"
                                                                           lCard.NameATextBox.Text = "طلب"
                                                                           lCard.ActionCatComboBox.Value = 1
                                                                       End Sub)
                 ' Code 902 finds the type saved through the card, and the combo must already hold
                 ' that ID.
                 Dim lID As Object = Query("SELECT ID FROM rstTableActionType WHERE Code = '902'").Rows(0)(0)
                 Assert.Equal(lID, lForm.ComboBox1.Value)
                 lForm.Close()
             End Sub)
    End Sub

End Class
