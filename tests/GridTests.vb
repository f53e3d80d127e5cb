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

                 lBinder.NavigateTo(lSecond(1), SharedLibrary.SLDataBinder.RowNotFoundHandlingType.None)
                 Assert.Equal("GR2T", lForm.MnDataGrid1.GridBinder.Table.Rows(0)("rsttCode"))
                 Assert.Equal(1, lForm.MnDataGrid1.GridBinder.Table.Rows.Count)
             End Sub)
    End Sub

End Class
