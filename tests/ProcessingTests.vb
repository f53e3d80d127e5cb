''' <summary>
''' Tests the action processing form. It filters one table's actions by code, color, dates, times,
''' duration, level, type and remarks, opens an action from the result grid, hides a column, prints
''' and closes. AddTwoActions seeds a table with two types and two ended actions that differ in
''' every filtered field, so each filter keeps just the first action. OpenAndView sets the table,
''' applies the caller's filters and presses View. View returns the shown action IDs from the grid's
''' bound table and closes the form.
''' </summary>
Public Class ProcessingTests

    ''' <summary>Two ended actions on a new table: answers the table, the types and the actions.</summary>
    Private Shared Function AddTwoActions(ByVal pCode As String) As Guid()
        ' Index 0 is the table (index 2 of the seeded set), 1 and 2 are the action types, and 3
        ' and 4 are the actions; callers read them by these positions.
        Dim lIDs As Guid() = {AddRestaurantSectionTable(pCode)(2), Guid.NewGuid(), Guid.NewGuid(), Guid.NewGuid(), Guid.NewGuid()}
        ' The first type gets code pCode and the Tomato color; the second gets pCode followed by B
        ' (|| concatenates in SQL) and no color.
        Execute("INSERT INTO rstTableActionType (ID, Code, NameA, ActionCat, ActionColor) VALUES (@p1, @p3, 'حجز', 0, @p4), (@p2, @p3 || 'B', 'طلب', 1, NULL)",
                lIDs(1), lIDs(2), pCode, Color.Tomato.ToArgb())
        ' First action: 19:00 to 19:30 on one day, SeLevel 1, first type. Second: 13:00 to 15:00
        ' the next day, SeLevel 3, second type. That makes the durations 30 minutes and two hours.
        Execute("INSERT INTO rstTableAction (ID, rstTable_ID, rstTableActionType_ID, StartDate, StartTime, EndDate, EndTime, Remarks, SeLevel) VALUES " &
                "(@p1, @p3, @p4, '2026-12-14 19:00', '2026-12-14 19:00', '2026-12-14 19:30', '2026-12-14 19:30', 'شاي', 1), " &
                "(@p2, @p3, @p5, '2026-12-15 13:00', '2026-12-15 13:00', '2026-12-15 15:00', '2026-12-15 15:00', 'قهوة', 3)",
                lIDs(3), lIDs(4), lIDs(0), lIDs(1), lIDs(2))
        Return lIDs
    End Function

    ''' <summary>Opens the form on the table, sets the other filters and presses View.</summary>
    Private Shared Function OpenAndView(ByVal pTable As Guid, ByVal pFilters As Action(Of RSTTableActionProccessForm)) As RSTTableActionProccessForm
        Dim lForm As New RSTTableActionProccessForm
        lForm.Show()
        lForm.TableLookup.Value = pTable
        pFilters(lForm)
        lForm.btnView.PerformClick()
        Return lForm
    End Function

    ''' <summary>The actions that View shows with these filters.</summary>
    Private Shared Function View(ByVal pTable As Guid, ByVal pFilters As Action(Of RSTTableActionProccessForm)) As Guid()
        Dim lForm As RSTTableActionProccessForm = OpenAndView(pTable, pFilters)
        ' IDs come from the binder's DataTable rather than the grid rows, so there is no new row
        ' to skip.
        Dim lShown As Guid() = lForm.MnDataGrid1.GridBinder.Table.Rows.Cast(Of DataRow)().Select(Function(r) CType(r("TAID"), Guid)).ToArray()
        lForm.Close()
        Return lShown
    End Function

    <Fact>
    Public Sub ViewShowsTheActionsThatPassEachFilter()
        Dim lIDs As Guid() = AddTwoActions("PR1")
        Dim lTable As Guid = lIDs(0), lFirst As Guid = lIDs(3)
        ' The insert sets no Code, so the first action's code is read back to filter on.
        Dim lCode As String = Query("SELECT Code FROM rstTableAction WHERE ID = @p1", lFirst).Rows(0)(0).ToString()
        OnUi(Sub()
                 ' With only the table set, both actions show, first then second.
                 Assert.Equal({lFirst, lIDs(4)}, View(lTable, Sub(f) Return))
                 Assert.Equal({lFirst}, View(lTable, Sub(f)
                                                         f.FromCodeTextBox.Text = lCode
                                                         ' The same code as both From and To makes a one-code
                                                         ' range.
                                                         f.ToCodeTextBox.Text = lCode
                                                     End Sub))
                 ' Only the first type has a color, and it is Tomato.
                 Assert.Equal({lFirst}, View(lTable, Sub(f) f.ColorComboBox.Color = Color.Tomato))
                 ' The end-date bound is the first action's day, so the next day's action is
                 ' dropped.
                 Assert.Equal({lFirst}, View(lTable, Sub(f) f.ToActionDateDateBox.Text = "14/12/2026"))
                 ' A start of 18:00 keeps the 19:00 action and drops the 13:00 one.
                 Assert.Equal({lFirst}, View(lTable, Sub(f) f.FromActionTimeTimeBox.Text = "18:00"))
                 ' An upper bound of one hour keeps the 30-minute action and drops the two-hour
                 ' one.
                 Assert.Equal({lFirst}, View(lTable, Sub(f) f.ToDurationTimeBox.Text = "01:00"))
                 ' The first level item matches the first action's SeLevel 1 and not the second's
                 ' 3.
                 Assert.Equal({lFirst}, View(lTable, Sub(f) f.clSeLevels.SetItemChecked(0, True)))
                 ' The item is found by value, the first type's ID, rather than by position in the
                 ' list.
                 Assert.Equal({lFirst}, View(lTable, Sub(f) f.ActionTypeCheckedListBox.SetItemChecked(
                     f.ActionTypeCheckedListBox.Items.Cast(Of SharedLibrary.SLListBoxBase.ValueItem)().ToList().FindIndex(Function(i) lIDs(1).Equals(i.Value)), True)))
                 Assert.Equal({lFirst}, View(lTable, Sub(f) f.txtRemarks.Text = "شاي"))
                 ' Filters that match nothing show an empty grid.
                 Assert.Empty(View(lTable, Sub(f) f.FromEditDateDateBox.Text = DateTime.Today.AddDays(1).ToString("dd/MM/yyyy")))
             End Sub)
    End Sub

    <Fact>
    Public Sub OpenShowsTheChosenActionInItsCard()
        Dim lIDs As Guid() = AddTwoActions("PR2")
        OnUi(Sub()
                 Dim lForm As RSTTableActionProccessForm = OpenAndView(lIDs(0), Sub(f) Return)
                 ' Rows(1) is the second action, lIDs(4), in the order the first test shows.
                 lForm.MnDataGrid1.CurrentCell = lForm.MnDataGrid1.Rows(1).Cells("TACode")
                 lForm.mnuOpenAction.PerformClick()
                 Pump()
                 ' The card opened by the menu item must be positioned on that action's ID.
                 Assert.Equal(lIDs(4), OpenForm(Of RSTTableActionForm)().DataBinder.CurrentRowID)
             End Sub)
    End Sub

    <Fact>
    Public Sub ColumnsPrintAndCloseWorkOnTheShownRows()
        Dim lIDs As Guid() = AddTwoActions("PR3")
        OnUi(Sub()
                 ' The remarks filter leaves only the second action, so the print below has one
                 ' row.
                 Dim lForm As RSTTableActionProccessForm = OpenAndView(lIDs(0), Sub(f) f.txtRemarks.Text = "قهوة")
                 ' Unlike the grid tests' ShownColumns, this keeps collection order rather than
                 ' DisplayIndex.
                 Dim lShown As String() = lForm.MnDataGrid1.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Select(Function(c) c.Name.ToLower()).ToArray()
                 Assert.Equal({"tacode", "tarsttable_id_valuev", "taactiontype_id_valuev", "tamr", "taactiontime", "taduration", "taedittime", "selevel", "taremarks"}, lShown)

                 ' The chooser lists the lower-case names; unchecking tamr and answering OK hides
                 ' that column.
                 AnswerDialog("ColumnChooser", Sub(f)
                                                   Dim lList As CheckedListBox = CType(f.Controls("ColumnList"), CheckedListBox)
                                                   lList.SetItemChecked(lList.Items.IndexOf("tamr"), False)
                                                   f.DialogResult = DialogResult.OK
                                               End Sub, Sub() lForm.btnColumns.PerformClick())
                 Assert.False(lForm.MnDataGrid1.Columns("tamr").Visible)

                 ' The empty and -1 defaults make the asserts fail if the preview never appears.
                 Dim lHeader As String = "", lFooter As String = "", lRows As Integer = -1, lColumns As Integer = -1
                 AnswerDialog("ReportPreviewForm", Sub(f)
                                                       Dim lPreview As HSReport.ReportPreviewForm = CType(f, HSReport.ReportPreviewForm)
                                                       lHeader = lPreview.HeaderLabel.Text
                                                       lFooter = lPreview.FooterLabel.Text
                                                       lRows = lPreview.RowsGrid.Rows.Count
                                                       lColumns = lPreview.RowsGrid.Columns.Count
                                                       f.Close()
                                                   End Sub, Sub() lForm.btnPrint.PerformClick())
                 ' The header starts with the form's title and names the remarks filter; the
                 ' footer carries today's date.
                 Assert.StartsWith(lForm.Text, lHeader)
                 Assert.Contains("قهوة", lHeader)
                 Assert.Contains(DateTime.Today.ToString("dd/MM/yyyy"), lFooter)
                 Assert.Equal(1, lRows)
                 ' 8 columns are the 9 shown less tamr, so the print follows the column choice.
                 Assert.Equal(8, lColumns)

                 lForm.btnClose.PerformClick()
                 Assert.False(lForm.Visible)
             End Sub)
    End Sub

End Class
