''' <summary>
''' Drives the two editable grids in the restaurant forms by typing into cells as a user would,
''' saving through the form's binder and reading the database back. The section test opens a section
''' card on the first of two seeded restaurant/section/table sets. It adds two rows, edits one row
''' and deletes another, saves, then moves to the other section and back to see each section's
''' tables reload. The action test fills an action's extra-table grid twice: once with the lookup's
''' full display text and once with a bare table code. It then saves and reopens the stored action
''' to check the grid shows the same rows. ShownColumns gives the visible columns as the user sees
''' them.
''' </summary>
Public Class GridTests

    ''' <summary>
    ''' Keeps only visible columns and sorts them by DisplayIndex rather than collection order, so
    ''' the asserts check the left-to-right order on screen. Names are lower-cased because the
    ''' expected arrays are all lower case while the grid's names mix cases.
    ''' </summary>
    Private Shared Function ShownColumns(ByVal pGrid As DataGridView) As String()
        Return pGrid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) c.Name.ToLower()).ToArray()
    End Function

    <Fact>
    Public Sub SectionGridSavesWhatIsTypedInIt()
        ' The returned IDs run restaurant, section, table; index 1, the section, is passed to the
        ' form and matched against rstSection_ID in the query below.
        Dim lFirst As Guid() = AddRestaurantSectionTable("GR1")
        ' lSecond is used only at the navigation step, as a different section to switch to.
        Dim lSecond As Guid() = AddRestaurantSectionTable("GR2")
        OnUi(Sub()
                 ' NavigateTo on the section opens the card on existing data; its one seeded table
                 ' has code GR1T, which is why row 0 shows it.
                 Dim lForm As New RSTSectionForm(RSTCommon.ActionType.NavigateTo, Guid.Empty, lFirst(1))
                 lForm.Show()
                 Pump()
                 Dim lGrid As MNCommonLibrary.MNDataGrid = lForm.MnDataGrid1
                 ' The handler orders and sizes the columns; the section's column and the ID columns are hidden.
                 Assert.Equal({"rsttcode", "rsttpersonno", "rsttmaxpersonno", "rsttcurrentpersonno", "rsttstatus_value", "rsttstatustime", "rsttremarks"}, ShownColumns(lGrid))
                 Assert.Equal(30, lGrid.Columns("rsttCode").Width)
                 Assert.Equal("GR1T", lGrid.Rows(0).Cells("rsttCode").FormattedValue)

                 ' Empty strings are skipped rather than typed, so the second row never enters
                 ' StatusTime or Remarks, and both save as NULL, as the GR1B row asserts.
                 For Each lTyped As String() In {New String() {"GR1A", "2", "4", "1", "محجوزة", "14/12/2026 20:30", "نافذة"}, New String() {"GR1B", "6", "8", "0", "متوفرة", "", ""}}
                     ' NewRowIndex moves down once a row is typed into, so it is read again for
                     ' each typed row.
                     Dim lRow As Integer = lGrid.NewRowIndex
                     For i As Integer = 0 To 6
                         ' The names array is indexed by i in step with lTyped, so each typed
                         ' array must follow this column order.
                         If lTyped(i) <> "" Then TypeCell(lGrid, lRow, {"rsttCode", "rsttPersonNo", "rsttMaxPersonNo", "rsttCurrentPersonNo", "rsttStatus_Value", "rsttStatusTime", "rsttRemarks"}(i), lTyped(i))
                     Next
                 Next
                 ' A cell the user enters and leaves empty in the new row makes no row.
                 lGrid.CurrentCell = lGrid.Rows(lGrid.NewRowIndex).Cells("rsttRemarks")
                 lGrid.BeginEdit(True)
                 lGrid.EndEdit()
                 ' Row 0 is the seeded GR1T; it gets a remark and a new status label.
                 TypeCell(lGrid, 0, "rsttRemarks", "زاوية")
                 TypeCell(lGrid, 0, "rsttStatus_Value", "منع")
                 ' The cell still shows the label text, while the saved row below holds a number
                 ' for it (3 for GR1T).
                 Assert.Equal("منع", lGrid.Rows(0).Cells("rsttStatus_Value").FormattedValue)
                 ' Row 1 is the first typed row, GR1A. Selecting it whole and pressing Delete
                 ' removes it, which is why only GR1B and GR1T are saved.
                 lGrid.CurrentCell = lGrid.Rows(1).Cells("rsttCode")
                 lGrid.Rows(1).Selected = True
                 PressKey(lGrid, Keys.Delete)
                 ' Find with True also searches nested containers; (0) takes the first match and
                 ' throws if none is found.
                 Dim lBinder = CType(lForm.Controls.Find("SectionDataBinder", True)(0), SharedLibrary.SLDataBinder)
                 lBinder.SaveButton.PerformClick()

                 ' Ordering by Code puts GR1B before GR1T, which fixes the row order the next two
                 ' asserts rely on.
                 Dim lSaved As DataTable = Query("SELECT Code, PersonNo, MaxPersonNo, CurrentPersonNo, Status, StatusTime, Remarks FROM rstTable WHERE rstSection_ID = @p1 ORDER BY Code", lFirst(1))
                 Assert.Equal(2, lSaved.Rows.Count)
                 Assert.Equal({"GR1B", 6, 8, 0, 0, DBNull.Value, DBNull.Value}, lSaved.Rows(0).ItemArray)
                 ' PersonNo 4 and the NULL Max and Current counts were never typed, so they come
                 ' from the seeded row; the remark and the status number come from the edits.
                 Assert.Equal({"GR1T", 4, DBNull.Value, DBNull.Value, 3, DBNull.Value, "زاوية"}, lSaved.Rows(1).ItemArray)

                 ' The grid must reload with the other section's tables only: one GR2T row plus
                 ' the new row gives a count of 2.
                 lBinder.NavigateTo(lSecond(1), SharedLibrary.SLDataBinder.RowNotFoundHandlingType.None)
                 Assert.Equal("GR2T", lGrid.Rows(0).Cells("rsttCode").FormattedValue)
                 Assert.Equal(2, lGrid.Rows.Count)
                 lBinder.NavigateTo(lFirst(1), SharedLibrary.SLDataBinder.RowNotFoundHandlingType.None)
                 ' Back on the first section, with the new row excluded and the codes sorted, the
                 ' grid holds exactly the two saved tables.
                 Assert.Equal({"GR1B", "GR1T"}, lGrid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("rsttCode").FormattedValue)).OrderBy(Function(c) c).ToArray())
             End Sub)
    End Sub

    <Fact>
    Public Sub ActionKeepsTheExtraTablesChosenInItsGrid()
        ' lIDs(2) is the table the action is for; lFirst(2) and lSecond(2) are the extra tables
        ' chosen in its grid.
        Dim lIDs As Guid() = AddRestaurantSectionTable("EX1")
        Dim lFirst As Guid() = AddRestaurantSectionTable("EX2")
        Dim lSecond As Guid() = AddRestaurantSectionTable("EX3")
        Dim lType As Guid = Guid.NewGuid()
        ' The type is picked in ComboBox1 before saving.
        Execute("INSERT INTO rstTableActionType (ID, Code, NameA, ActionCat) VALUES (@p1, 'EX', 'حجز', 0)", lType)
        OnUi(Sub()
                 ' The later query finds the saved action through rstTable_ID = lIDs(2), the table
                 ' passed here.
                 Dim lForm As New RSTTableActionForm(RSTCommon.ActionType.CreateNew, Guid.Empty, lIDs(2))
                 lForm.Show()
                 Pump()
                 lForm.ComboBox1.Value = lType
                 Dim lGrid As MNCommonLibrary.MNDataGrid = lForm.ExtraTableDataGrid
                 ' Only the columns its PreparingGeneratedColumnStyles handler names are shown; the dates write nothing and take no typing.
                 Assert.Equal({"taetrsttable_id_value", "taetstartdate", "taetstarttime", "taetenddate", "taetendtime"}, ShownColumns(lGrid))
                 lGrid.CurrentCell = lGrid.Rows(lGrid.NewRowIndex).Cells("TAETStartDate")
                 ' BeginEdit returns False when editing cannot start in the cell.
                 Assert.False(lGrid.BeginEdit(True))
                 ' The first table is chosen from the lookup's drop-down, the second by typing its code.
                 TypeCell(lGrid, 0, "TAETrstTable_ID_Value", "مطعم EX2 - صالة EX2 - EX2T")
                 TypeCell(lGrid, 0, "TAETStartTime", "20:00")
                 TypeCell(lGrid, 0, "TAETEndTime", "22:00")
                 ' Only the code is typed here; the lookup resolves it, and on reopening the row
                 ' shows the full display text.
                 TypeCell(lGrid, 1, "TAETrstTable_ID_Value", "EX3T")
                 ' No end time is typed for this row, so its EndDateTime is saved as NULL.
                 TypeCell(lGrid, 1, "TAETStartTime", "21:15")
                 lForm.DataBinder.SaveButton.PerformClick()

                 ' The join limits the rows to the action made for lIDs(2); ordering by start puts
                 ' 20:00 before 21:15.
                 Dim lSaved As DataTable = Query("SELECT E.rstTable_ID, E.StartDateTime, E.EndDateTime FROM rstTableActionExtraTable E JOIN rstTableAction A ON A.ID = E.rstTableAction_ID WHERE A.rstTable_ID = @p1 ORDER BY E.StartDateTime", lIDs(2))
                 Assert.Equal(2, lSaved.Rows.Count)
                 ' No date was typed, yet each time is stored on today's date: 20:00 becomes Today
                 ' plus 20 hours, and 21:15 becomes Today plus 21.25 hours.
                 Assert.Equal({lFirst(2), Date.Today.AddHours(20), Date.Today.AddHours(22)}, lSaved.Rows(0).ItemArray)
                 Assert.Equal({lSecond(2), Date.Today.AddHours(21.25), DBNull.Value}, lSaved.Rows(1).ItemArray)

                 lForm.Close()
                 ' The saved action's ID is read back and the form reopened on it, so the grid
                 ' shows what was stored rather than what was typed.
                 lForm = New RSTTableActionForm(RSTCommon.ActionType.NavigateTo, CType(Query("SELECT ID FROM rstTableAction WHERE rstTable_ID = @p1", lIDs(2)).Rows(0)(0), Guid), Guid.Empty)
                 lForm.Show()
                 Pump()
                 lGrid = lForm.ExtraTableDataGrid
                 ' Each row is rendered as lookup text, start time, a dash and end time; the
                 ' missing end time leaves the text ending in the dash.
                 Dim lShown As String() = lGrid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("TAETrstTable_ID_Value").FormattedValue & " " & r.Cells("TAETStartTime").FormattedValue & "-" & r.Cells("TAETEndTime").FormattedValue)).OrderBy(Function(t) t).ToArray()
                 Assert.Equal({"مطعم EX2 - صالة EX2 - EX2T 20:00-22:00", "مطعم EX3 - صالة EX3 - EX3T 21:15-"}, lShown)
             End Sub)
    End Sub

End Class
