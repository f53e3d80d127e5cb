Public Class TableActionTests

    Private Shared Function AddActionType() As Guid
        Dim lID As Guid = Guid.NewGuid()
        Execute("INSERT INTO rstTableActionType (ID, Code, NameA, ActionCat) VALUES (@p1, @p2, 'حجز', 0)", lID, lID.ToString().Substring(0, 6))
        Return lID
    End Function

    <Fact>
    Public Sub ActionIsRecordedEndedAndPrinted()
        Dim lIDs As Guid() = AddRestaurantSectionTable("AC1")
        Dim lType As Guid = AddActionType()
        OnUi(Sub()
                 Dim lForm As New RSTTableActionForm(RSTCommon.ActionType.CreateNew, Guid.Empty, lIDs(2))
                 lForm.Show()
                 Pump()
                 lForm.ComboBox1.Value = lType
                 ' Each time is typed before its date, which then carries the typed time to that day.
                 lForm.RequestTimeTimeBox.Text = "18:00"
                 lForm.RequestDateDateBox.Text = "14/12/2026"
                 lForm.StartTimeTimeBox.Text = "19:00"
                 lForm.StartDateDateBox.Text = "14/12/2026"
                 lForm.txtAddress.Text = "عشاء"
                 lForm.DataBinder.SaveButton.PerformClick()
                 Dim lRow As DataRow = Query("SELECT * FROM rstTableAction WHERE rstTable_ID = @p1", lIDs(2)).Rows(0)
                 Assert.Equal(lType, lRow("rsttableactiontype_id"))
                 Assert.Equal(New DateTime(2026, 12, 14, 19, 0, 0), lRow("starttime"))
                 Assert.Equal("عشاء", lRow("remarks"))

                 lForm.DataBinder.PrepareActionMenu()
                 Assert.True(lForm.mnuEndAction.Visible)
                 lForm.mnuEndAction.PerformClick()
                 Assert.False(IsDBNull(Query("SELECT EndTime FROM rstTableAction WHERE ID = @p1", lRow("id")).Rows(0)(0)))
                 Assert.NotEqual("", lForm.EndTimeTimeBox.Text)
                 Assert.Equal(Color.Red, lForm.TimerLabel.ForeColor)

                 lForm.DataBinder.PrepareActionMenu()
                 Assert.False(lForm.mnuEndAction.Visible)
                 Dim lTimer As New System.Windows.Forms.Timer With {.Interval = 100}
                 Dim lPrinted As Integer = -1
                 AddHandler lTimer.Tick, Sub()
                                             Dim lLabel = OpenForm(Of LabelPrinter.LPMainForm)()
                                             If lLabel Is Nothing Then Return
                                             lTimer.Stop()
                                             lPrinted = CType(lLabel.LabelGrid.DataSource, DataTable).Rows.Count
                                             lLabel.Close()
                                         End Sub
                 lTimer.Start()
                 lForm.mnuPrint.PerformClick()
                 Assert.Equal(1, lPrinted)
                 lForm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub ValidateEntryRefusesADateWithoutTimeAndTimesOutOfOrder()
        Dim lIDs As Guid() = AddRestaurantSectionTable("AC2")
        OnUi(Sub()
                 Dim lForm As New RSTTableActionForm(RSTCommon.ActionType.CreateNew, Guid.Empty, lIDs(2))
                 lForm.Show()
                 Pump()
                 lForm.ComboBox1.Value = AddActionType()
                 lForm.RequestDateDateBox.Text = "14/12/2026"
                 lForm.RequestTimeTimeBox.Text = ""
                 Dim lMessage As String = AnswerMessage(DialogResult.OK, Sub() lForm.DataBinder.SaveButton.PerformClick())
                 Assert.Contains("وقت طلب العملية", lMessage)

                 lForm.RequestTimeTimeBox.Text = "20:00"
                 lForm.RequestDateDateBox.Text = "14/12/2026"
                 lForm.StartTimeTimeBox.Text = "19:00"
                 lForm.StartDateDateBox.Text = "14/12/2026"
                 lMessage = AnswerMessage(DialogResult.OK, Sub() lForm.DataBinder.SaveButton.PerformClick())
                 Assert.Contains("طلب العملية أكبر من بداية العملية", lMessage)
                 Assert.Equal(0, Query("SELECT * FROM rstTableAction WHERE rstTable_ID = @p1", lIDs(2)).Rows.Count)
                 lForm.Close()
             End Sub)
    End Sub

End Class
