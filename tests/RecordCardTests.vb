Imports SharedLibrary

Public Class RecordCardTests

    ''' <summary>
    ''' Takes the first SLDataBinder that SLForm.FindAll finds on the form; First throws
    ''' InvalidOperationException when there is none.
    ''' </summary>
    Private Shared Function BinderOf(ByVal pForm As Form) As SLDataBinder
        Return SLForm.FindAll(Of SLDataBinder)(pForm).First()
    End Function

    ''' <summary>
    ''' Generic so the caller keeps the concrete form type and its controls; the form is shown and
    ''' Pump is called before it is returned.
    ''' </summary>
    Private Shared Function Show(Of T As Form)(ByVal pForm As T) As T
        pForm.Show()
        Pump()
        Return pForm
    End Function

    <Fact>
    Public Sub RestaurantCardAddsChangesCancelsAndDeletes()
        ' The branch and cost center are seeded so the card has rows to select for those fields.
        Dim lBranch As Guid = Guid.NewGuid(), lCostCenter As Guid = Guid.NewGuid()
        Execute("INSERT INTO acBranch (ID, Code, NameA) VALUES (@p1, 'B1', 'الفرع')", lBranch)
        Execute("INSERT INTO acCostCenter (ID, Code, NameA) VALUES (@p1, 'CC1', 'المركز')", lCostCenter)
        OnUi(Sub()
                 Dim lForm = Show(New RSTRestaurantForm)
                 Dim lBinder = BinderOf(lForm)
                 ' NewButton starts a new record; the fields are then filled and SaveButton writes
                 ' it.
                 lBinder.NewButton.PerformClick()
                 lForm.txtCodeTextBox.Text = "R100"
                 lForm.txtNameTextBox.Text = "مطعم النخيل"
                 lForm.txtLatinNameTextBox.Text = "Palm"
                 lForm.CboBranch_ID.Value = lBranch
                 lForm.lkpCostCenter1.Value = lCostCenter
                 lForm.txtRemarksTextBox.Text = "ملاحظة"
                 lBinder.SaveButton.PerformClick()
                 Dim lRow As DataRow = Query("SELECT * FROM rstRestaurant WHERE Code = 'R100'").Rows(0)
                 ' Lower-case names such as namea and branch_id work because DataRow column lookup
                 ' ignores case when no two names differ only by case.
                 Assert.Equal("مطعم النخيل", lRow("namea"))
                 ' The Latin name field is stored as NameE.
                 Assert.Equal("Palm", lRow("namee"))
                 Assert.Equal(lBranch, lRow("branch_id"))
                 Assert.Equal(lCostCenter, lRow("costcenter_id"))

                 ' A second save on the same record changes its NameA, read back by code.
                 lForm.txtNameTextBox.Text = "مطعم الواحة"
                 lBinder.SaveButton.PerformClick()
                 Assert.Equal("مطعم الواحة", Query("SELECT NameA FROM rstRestaurant WHERE Code = 'R100'").Rows(0)(0))

                 lForm.txtNameTextBox.Text = "غير محفوظ"
                 ' Cancel drops the unsaved name and puts the last saved one back in the field.
                 lBinder.CancelButton.PerformClick()
                 Assert.Equal("مطعم الواحة", lForm.txtNameTextBox.Text)

                 ' The delete raises a message, which is answered with Yes; afterwards no R100 row
                 ' remains.
                 AnswerMessage(DialogResult.Yes, Sub() lBinder.DeleteButton.PerformClick())
                 Assert.Equal(0, Query("SELECT * FROM rstRestaurant WHERE Code = 'R100'").Rows.Count)
                 lForm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub NavigatorMovesThroughTheRecords()
        ' Two chiefs are inserted so the binder has at least two records to move between.
        Execute("INSERT INTO rstChief (ID, Code, NameA) VALUES (@p1, 'C901', 'الأول'), (@p2, 'C902', 'الثاني')", Guid.NewGuid(), Guid.NewGuid())
        OnUi(Sub()
                 Dim lForm = Show(New RSTChiefForm)
                 Dim lBinder = BinderOf(lForm)
                 lBinder.LastButton.PerformClick()
                 Dim lLast As String = lForm.NameTextBox.Text
                 lBinder.PreviousButton.PerformClick()
                 ' Previous from the last record must show a different name, and Next must return
                 ' to the last.
                 Assert.NotEqual(lLast, lForm.NameTextBox.Text)
                 lBinder.NextButton.PerformClick()
                 Assert.Equal(lLast, lForm.NameTextBox.Text)
                 lBinder.FirstButton.PerformClick()
                 ' First must show the name in row 0 of the binder's table, column rstcNameA.
                 Assert.Equal(lBinder.Table.Rows(0)("rstcNameA"), lForm.NameTextBox.Text)
                 lForm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub ChiefIsSavedInTheChiefTable()
        OnUi(Sub()
                 Dim lForm = Show(New RSTChiefForm)
                 Dim lBinder = BinderOf(lForm)
                 lBinder.NewButton.PerformClick()
                 lForm.NameTextBox.Text = "شيف جديد"
                 lForm.RemarksTextBox.Text = "Chef"
                 lBinder.SaveButton.PerformClick()
                 Assert.Equal(1, Query("SELECT * FROM rstChief WHERE NameA = 'شيف جديد' AND Remarks = 'Chef'").Rows.Count)
                 ' The chief card must write to rstChief and not to rstRestaurant.
                 Assert.Equal(0, Query("SELECT * FROM rstRestaurant WHERE NameA = 'شيف جديد'").Rows.Count)
                 lForm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub KeyAndUniqueCodesAreRefused()
        ' The seeded set holds restaurant code K1 and section code K1S, which the new records
        ' below reuse.
        AddRestaurantSectionTable("K1")
        OnUi(Sub()
                 Dim lForm = Show(New RSTRestaurantForm)
                 Dim lBinder = BinderOf(lForm)
                 lBinder.NewButton.PerformClick()
                 lForm.txtCodeTextBox.Text = "K1"
                 ' Saving a used code shows a message, answered with OK, that must contain the
                 ' given word, and the table still holds a single K1 row.
                 Dim lMessage As String = AnswerMessage(DialogResult.OK, Sub() lBinder.SaveButton.PerformClick())
                 Assert.Contains("مستخدم", lMessage)
                 Assert.Equal(1, Query("SELECT * FROM rstRestaurant WHERE Code = 'K1'").Rows.Count)
                 lForm.Close()

                 Dim lSection = Show(New RSTSectionForm)
                 lBinder = BinderOf(lSection)
                 lBinder.NewButton.PerformClick()
                 lSection.CodeTextBox.Text = "K1S"
                 ' The section card refuses its used code the same way, leaving a single K1S row.
                 lMessage = AnswerMessage(DialogResult.OK, Sub() lBinder.SaveButton.PerformClick())
                 Assert.Contains("مستخدم", lMessage)
                 Assert.Equal(1, Query("SELECT * FROM rstSection WHERE Code = 'K1S'").Rows.Count)
                 lSection.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub ActionTypeNeedsItsArabicNameAndCategory()
        OnUi(Sub()
                 Dim lForm = Show(New RSTTableActionTypeForm)
                 Dim lBinder = BinderOf(lForm)
                 lBinder.NewButton.PerformClick()
                 lForm.CodeTextBox.Text = "77"
                 lForm.ActionCatComboBox.Value = 1
                 ' A code and category without an Arabic name is refused with a message, and
                 ' nothing is written.
                 Dim lMessage As String = AnswerMessage(DialogResult.OK, Sub() lBinder.SaveButton.PerformClick())
                 Assert.Equal("الرجاء إدخال الاسم", lMessage)
                 Assert.Equal(0, Query("SELECT * FROM rstTableActionType WHERE Code = '77'").Rows.Count)

                 ' The same new record is saved once the name is filled in.
                 lForm.NameATextBox.Text = "حجز"
                 ' The color is stored as its ARGB integer, which the saved row is compared
                 ' against.
                 lForm.ActionColorComboBox.Value = Color.Red.ToArgb()
                 lBinder.SaveButton.PerformClick()
                 Dim lRow As DataRow = Query("SELECT * FROM rstTableActionType WHERE Code = '77'").Rows(0)
                 Assert.Equal(1, lRow("actioncat"))
                 Assert.Equal(Color.Red.ToArgb(), lRow("actioncolor"))
                 lForm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub TableCardSavesItsFields()
        Dim lIDs As Guid() = AddRestaurantSectionTable("TC")
        OnUi(Sub()
                 ' CreateNew with the restaurant and section IDs preselects both on the new
                 ' table's card.
                 Dim lForm = Show(New RSTTableForm(RSTCommon.ActionType.CreateNew, lIDs(0), lIDs(1), Guid.Empty))
                 Assert.Equal(lIDs(0), lForm.RstRestaurantLookup1.Value)
                 Assert.Equal(lIDs(1), lForm.RstSectionsAccordingRestaurantComboBox1.Value)
                 lForm.CodeTextBox.Text = "TC2"
                 lForm.PersonsNoNumberBox.Text = "6"
                 lForm.MaxPersonNoNumberBox1.Text = "8"
                 lForm.CurrentPersonsNumberBox.Text = "2"
                 lForm.tblStatusComboBox1.Value = 1
                 ' The text is read day first, as the saved DateTime assert shows.
                 lForm.StatusDateBox.Text = "15/12/2026 18:30"
                 lForm.RemarksTextBox.Text = "نافذة"
                 lForm.DataBinder.SaveButton.PerformClick()
                 Dim lRow As DataRow = Query("SELECT * FROM rstTable WHERE Code = 'TC2'").Rows(0)
                 ' The section chosen on the card becomes the table's rstSection_ID.
                 Assert.Equal(lIDs(1), lRow("rstsection_id"))
                 Assert.Equal(6, lRow("personno"))
                 Assert.Equal(8, lRow("maxpersonno"))
                 Assert.Equal(2, lRow("currentpersonno"))
                 Assert.Equal(1, lRow("status"))
                 Assert.Equal(New DateTime(2026, 12, 15, 18, 30, 0), lRow("statustime"))
                 lForm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub EntryModesOpenANewRowOrTheGivenRecord()
        Dim lIDs As Guid() = AddRestaurantSectionTable("EM")
        OnUi(Sub()
                 ' CreateNew on a section card opens a new row with the given restaurant already
                 ' chosen.
                 Dim lSection = Show(New RSTSectionForm(RSTCommon.ActionType.CreateNew, lIDs(0), Guid.Empty))
                 Assert.True(BinderOf(lSection).IsNewRow)
                 Assert.Equal(lIDs(0), lSection.RstRestaurantLookup1.Value)
                 lSection.Close()

                 ' NavigateTo with the section and table IDs loads the seeded table, whose code is
                 ' the prefix EM followed by T.
                 Dim lTable = Show(New RSTTableForm(RSTCommon.ActionType.NavigateTo, Guid.Empty, lIDs(1), lIDs(2)))
                 Assert.Equal("EMT", lTable.CodeTextBox.Text)
                 lTable.Close()

                 ' A missing restaurant is told to the user; a missing section leaves the card as it loaded.
                 Dim lMessage As String = AnswerMessage(DialogResult.OK, Sub() Show(New RSTRestaurantForm(RSTCommon.ActionType.NavigateTo, Guid.NewGuid())).Close())
                 Assert.NotEqual("", lMessage)
                 lMessage = AnswerMessage(DialogResult.OK, Sub() Show(New RSTSectionForm(RSTCommon.ActionType.NavigateTo, Guid.Empty, Guid.NewGuid())).Close())
                 Assert.Equal("", lMessage)
             End Sub)
    End Sub

End Class
