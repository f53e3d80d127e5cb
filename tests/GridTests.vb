Public Class GridTests

    <Fact>
    Public Sub SectionGridShowsAndSavesItsTables()
        Dim lFirst As Guid() = AddRestaurantSectionTable("GR1")
        Dim lSecond As Guid() = AddRestaurantSectionTable("GR2")
        OnUi(Sub()
                 Dim lForm As New RSTSectionForm(RSTCommon.ActionType.NavigateTo, Guid.Empty, lFirst(1))
                 lForm.Show()
                 Pump()
                 Dim lRows As DataTable = lForm.MnDataGrid1.GridBinder.Table
                 Assert.Equal(1, lRows.Rows.Count)
                 Assert.Equal("GR1T", lRows.Rows(0)("rsttCode"))

                 Dim lNew As DataRow = lRows.NewRow()
                 lNew("rsttCode") = "GR1T2"
                 lNew("rsttPersonNo") = 2
                 lNew("rsttStatus") = 3
                 lRows.Rows.Add(lNew)
                 lRows.Rows(0)("rsttRemarks") = "زاوية"
                 Dim lBinder = CType(lForm.Controls.Find("SectionDataBinder", True)(0), SharedLibrary.SLDataBinder)
                 lBinder.SaveButton.PerformClick()
                 Assert.Equal(lFirst(1), Query("SELECT rstSection_ID FROM rstTable WHERE Code = 'GR1T2'").Rows(0)(0))
                 Assert.Equal(3, Query("SELECT Status FROM rstTable WHERE Code = 'GR1T2'").Rows(0)(0))
                 Assert.Equal("زاوية", Query("SELECT Remarks FROM rstTable WHERE ID = @p1", lFirst(2)).Rows(0)(0))
                 Assert.Equal(2, lForm.MnDataGrid1.GridBinder.Table.Rows.Count)
                 ' The handler orders and sizes the columns; the section's own column is hidden.
                 Dim lShown As String() = lForm.MnDataGrid1.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Select(Function(c) c.Name.ToLower()).ToArray()
                 Assert.Equal({"rsttcode", "rsttpersonno", "rsttmaxpersonno", "rsttcurrentpersonno", "rsttstatus_value", "rsttstatustime", "rsttremarks"}, lShown.Take(7))
                 Assert.Equal(30, lForm.MnDataGrid1.Columns("rsttCode").Width)

                 lForm.MnDataGrid1.GridBinder.Table.Select("rsttCode = 'GR1T2'")(0).Delete()
                 lBinder.SaveButton.PerformClick()
                 Assert.Equal(0, Query("SELECT * FROM rstTable WHERE Code = 'GR1T2'").Rows.Count)
                 Assert.Equal(1, lForm.MnDataGrid1.GridBinder.Table.Rows.Count)

                 lBinder.NavigateTo(lSecond(1), SharedLibrary.SLDataBinder.RowNotFoundHandlingType.None)
                 Assert.Equal("GR2T", lForm.MnDataGrid1.GridBinder.Table.Rows(0)("rsttCode"))
                 Assert.Equal(1, lForm.MnDataGrid1.GridBinder.Table.Rows.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub ActionKeepsItsExtraTables()
        Dim lIDs As Guid() = AddRestaurantSectionTable("EX1")
        Dim lExtra As Guid() = AddRestaurantSectionTable("EX2")
        Dim lType As Guid = Guid.NewGuid()
        Execute("INSERT INTO rstTableActionType (ID, Code, NameA, ActionCat) VALUES (@p1, 'EX', 'حجز', 0)", lType)
        OnUi(Sub()
                 Dim lForm As New RSTTableActionForm(RSTCommon.ActionType.CreateNew, Guid.Empty, lIDs(2))
                 lForm.Show()
                 Pump()
                 lForm.ComboBox1.Value = lType
                 Dim lRows As DataTable = lForm.ExtraTableDataGrid.GridBinder.Table
                 Dim lNew As DataRow = lRows.NewRow()
                 lNew("TAETrstTable_ID") = lExtra(2)
                 lNew("TAETStartTime") = New DateTime(2026, 12, 14, 20, 0, 0)
                 lNew("TAETEndTime") = New DateTime(2026, 12, 14, 22, 0, 0)
                 lRows.Rows.Add(lNew)
                 lForm.DataBinder.SaveButton.PerformClick()
                 Dim lSaved As DataRow = Query("SELECT E.* FROM rstTableActionExtraTable E JOIN rstTableAction A ON A.ID = E.rstTableAction_ID WHERE A.rstTable_ID = @p1", lIDs(2)).Rows(0)
                 Assert.Equal(lExtra(2), lSaved("rsttable_id"))
                 Assert.Equal(New DateTime(2026, 12, 14, 22, 0, 0), lSaved("enddatetime"))
                 lForm.DataBinder.RefreshButton.PerformClick()
                 Assert.Equal(lExtra(2), lForm.ExtraTableDataGrid.GridBinder.Table.Rows(0)("TAETrstTable_ID"))
                 ' Only the columns its PreparingGeneratedColumnStyles handler names are shown.
                 Dim lShown As String() = lForm.ExtraTableDataGrid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).Select(Function(c) c.Name.ToLower()).ToArray()
                 Assert.Equal({"taetrsttable_id_value", "taetstartdate", "taetstarttime", "taetenddate", "taetendtime"}, lShown)
             End Sub)
    End Sub

End Class
