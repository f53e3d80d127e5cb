''' <summary>
''' Drives the table action card through its whole life against the test database: entering and
''' checking times, ending, printing, timers and icons, the action menu, security level and
''' attachments. Each test adds its own restaurant, section and table through the shared support
''' code, then does all form work inside OnUi, where the forms open on one user-interface thread and
''' are all closed at the end. AddActionType and OpenAction write rows straight to the database, so
''' a card can be opened on an action in any stage without clicking through the earlier ones.
''' Dialogs that the card raises are answered by AnswerDialog and AnswerMessage, which find them by
''' form name while the click that raised them is still running.
''' </summary>
Public Class TableActionTests

    ''' <summary>
    ''' Each call adds a new action type and returns its ID. Its code is the first six characters of
    ''' the GUID's text, such as "3f2a9c" from "3f2a9c1e-…", so types added by different tests get
    ''' different codes.
    ''' </summary>
    Private Shared Function AddActionType() As Guid
        Dim lID As Guid = Guid.NewGuid()
        Execute("INSERT INTO rstTableActionType (ID, Code, NameA, ActionCat) VALUES (@p1, @p2, 'حجز', 0)", lID, lID.ToString().Substring(0, 6))
        Return lID
    End Function

    ''' <summary>Types the text into the box key by key, over what it held.</summary>
    Private Shared Sub TypeInto(ByVal pBox As TextBox, ByVal pText As String)
        ' Clearing first means the old content never stays in front of the new text. Each later
        ' step sets a prefix one character longer, so "23:30" arrives as "2", "23", "23:", "23:3"
        ' and "23:30", and every change handler on the box sees the partial values a keyboard
        ' would produce.
        pBox.Text = ""
        For i As Integer = 1 To pText.Length
            pBox.Text = pText.Substring(0, i)
        Next
    End Sub

    <Fact>
    Public Sub ActionIsRecordedEndedAndPrinted()
        Dim lIDs As Guid() = AddRestaurantSectionTable("AC1")
        Dim lType As Guid = AddActionType()
        OnUi(Sub()
                 ' The card opens as a new entry for the third ID, which is the table, with no
                 ' action row to show yet.
                 Dim lForm As New RSTTableActionForm(RSTCommon.ActionType.CreateNew, Guid.Empty, lIDs(2))
                 lForm.Show()
                 Pump()
                 ' The type has to be set before saving, and each type added here is new.
                 lForm.ComboBox1.Value = lType
                 ' The request's date is typed before its time, the start's time before its date: each time lands on its date.
                 TypeInto(lForm.RequestDateDateBox, "13/12/2026")
                 TypeInto(lForm.RequestTimeTimeBox, "23:30")
                 TypeInto(lForm.StartTimeTimeBox, "00:10")
                 TypeInto(lForm.StartDateDateBox, "14/12/2026")
                 lForm.txtRemarks.Text = "عشاء"
                 lForm.DataBinder.SaveButton.PerformClick()
                 ' Only one action exists for this table, so the first row is the one the save
                 ' wrote.
                 Dim lRow As DataRow = Query("SELECT * FROM rstTableAction WHERE rstTable_ID = @p1", lIDs(2)).Rows(0)
                 Assert.Equal(lType, lRow("rsttableactiontype_id"))
                 Assert.Equal(New DateTime(2026, 12, 13, 23, 30, 0), lRow("requesttime"))
                 ' The start lands forty minutes after the request, on the next day, so the saved
                 ' dates show that each time was joined to its own date across midnight.
                 Assert.Equal(New DateTime(2026, 12, 14, 0, 10, 0), lRow("starttime"))
                 Assert.Equal("عشاء", lRow("remarks"))

                 ' The menu has to be prepared before its items show their state; the end item
                 ' appears only while the action has no end.
                 lForm.DataBinder.PrepareActionMenu()
                 Assert.True(lForm.mnuEndAction.Visible)
                 lForm.mnuEndAction.PerformClick()
                 Assert.False(IsDBNull(Query("SELECT EndTime FROM rstTableAction WHERE ID = @p1", lRow("id")).Rows(0)(0)))
                 Assert.NotEqual("", lForm.EndTimeTimeBox.Text)
                 Assert.Equal(Color.Red, lForm.TimerLabel.ForeColor)

                 ' The menu is prepared again after the end, and the end item is now hidden.
                 lForm.DataBinder.PrepareActionMenu()
                 Assert.False(lForm.mnuEndAction.Visible)
                 Dim lPrinted As Integer = -1
                 ' The label printer window is found by its name while the print click is still
                 ' running. Its grid's row count is read and the window closed, which lets the
                 ' click return.
                 AnswerDialog("LPMainForm", Sub(f)
                                                lPrinted = CType(CType(f, LabelPrinter.LPMainForm).LabelGrid.DataSource, DataTable).Rows.Count
                                                f.Close()
                                            End Sub, Sub() lForm.mnuPrint.PerformClick())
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
                 ' A request date with an empty time is the first case that must be refused.
                 lForm.RequestDateDateBox.Text = "14/12/2026"
                 lForm.RequestTimeTimeBox.Text = ""
                 Dim lMessage As String = AnswerMessage(DialogResult.OK, Sub() lForm.DataBinder.SaveButton.PerformClick())
                 Assert.Contains("وقت طلب العملية", lMessage)

                 ' In the second case, a request at 20:00 comes after a start at 19:00 on the same
                 ' day, and that order must be refused.
                 lForm.RequestTimeTimeBox.Text = "20:00"
                 lForm.RequestDateDateBox.Text = "14/12/2026"
                 lForm.StartTimeTimeBox.Text = "19:00"
                 lForm.StartDateDateBox.Text = "14/12/2026"
                 lMessage = AnswerMessage(DialogResult.OK, Sub() lForm.DataBinder.SaveButton.PerformClick())
                 Assert.Contains("طلب العملية أكبر من بداية العملية", lMessage)
                 ' No row is found afterwards, so neither refused save wrote anything.
                 Assert.Equal(0, Query("SELECT * FROM rstTableAction WHERE rstTable_ID = @p1", lIDs(2)).Rows.Count)
                 lForm.Close()
             End Sub)
    End Sub

    ''' <summary>Adds an action on the table with the given times and opens it in the card.</summary>
    Private Shared Function OpenAction(ByVal pTable As Guid, ByVal pStart As Object, ByVal pRequestEnd As Object, ByVal pEnd As Object) As RSTTableActionForm
        ' Parameters bind by position, so @p4 to @p7 are the request, start, request-end and end
        ' values, and each date and time column pair gets the same value. DBNull leaves both
        ' columns of a pair empty, and the request is always 18:00 on the same day.
        Dim lID As Guid = Guid.NewGuid()
        Execute("INSERT INTO rstTableAction (ID, rstTable_ID, rstTableActionType_ID, RequestDate, RequestTime, StartDate, StartTime, RequestEndDate, RequestEndTime, EndDate, EndTime) " &
                "VALUES (@p1, @p2, @p3, @p4, @p4, @p5, @p5, @p6, @p6, @p7, @p7)", lID, pTable, AddActionType(), New DateTime(2026, 12, 14, 18, 0, 0), pStart, pRequestEnd, pEnd)
        ' NavigateTo opens the card on the inserted row, and the table ID is empty because the row
        ' already names its table.
        Dim lForm As New RSTTableActionForm(RSTCommon.ActionType.NavigateTo, lID, Guid.Empty)
        lForm.Show()
        Pump()
        Return lForm
    End Function

    <Fact>
    Public Sub TimersAndIconFollowTheLatestStage()
        Dim lTable As Guid = AddRestaurantSectionTable("AC3")(2)
        Dim lStart As New DateTime(2026, 12, 14, 19, 0, 0)
        Dim lRequestEnd As DateTime = lStart.Add(New TimeSpan(2, 5, 7))
        OnUi(Sub()
                 ' With no start, request-end or end, the card is in planning, so no counter
                 ' shows.
                 Dim lForm As RSTTableActionForm = OpenAction(lTable, DBNull.Value, DBNull.Value, DBNull.Value)
                 Assert.Equal("rstTableActionIconPlaning", lForm.pbxIcon.HSImage.Tag)
                 Assert.False(lForm.TimerLabel.Visible OrElse lForm.MnLabel1.Visible)

                 ' Open: Timer1 counts from the start.
                 lForm = OpenAction(lTable, DateTime.Now.Subtract(New TimeSpan(2, 5, 7)), DBNull.Value, DBNull.Value)
                 ' The open row's ID is kept so that the finished card can move to it later.
                 Dim lOpen As Object = lForm.DataBinder.CurrentRowID
                 Assert.True(lForm.TimerLabel.Visible)
                 Assert.Equal("rstTableActionIconTakenPlace", lForm.pbxIcon.HSImage.Tag)
                 Assert.True(lForm.Timer1.Enabled)
                 Assert.False(lForm.MnLabel1.Visible)
                 Threading.Thread.Sleep(300)
                 Pump()
                 ' The start is two hours, five minutes and seven seconds before the clock is
                 ' read, so the running counter shows 02:05. The seconds are left free because
                 ' time passes between the two readings.
                 Assert.Matches("^02:05:\d\d$", lForm.TimerLabel.Text)

                 ' End requested: start to end request is fixed and Timer2 counts from the end request.
                 lForm = OpenAction(lTable, lStart, lRequestEnd, DBNull.Value)
                 Assert.Equal("rstTableActionPleaseEnd", lForm.pbxIcon.HSImage.Tag)
                 ' With the end requested, the counter stops at the fixed span from 19:00 to
                 ' 21:05:07.
                 Assert.Equal("02:05:07", lForm.TimerLabel.Text)
                 Assert.Equal(Color.Red, lForm.TimerLabel.ForeColor)
                 Assert.False(lForm.Timer1.Enabled)
                 Assert.True(lForm.Timer2.Enabled)

                 ' End requested with no start: no start to request-end span is shown.
                 lForm = OpenAction(lTable, DBNull.Value, lRequestEnd, DBNull.Value)
                 Assert.Equal("rstTableActionPleaseEnd", lForm.pbxIcon.HSImage.Tag)
                 Assert.False(lForm.TimerLabel.Visible)
                 Assert.True(lForm.MnLabel1.Visible AndAlso lForm.Timer2.Enabled)

                 ' Finished: both spans are fixed and red.
                 lForm = OpenAction(lTable, lStart, lRequestEnd, lRequestEnd.Add(New TimeSpan(1, 2, 3, 4)))
                 Assert.Equal("rstTableActionIconFinished", lForm.pbxIcon.HSImage.Tag)
                 Assert.Equal("02:05:07", lForm.TimerLabel.Text)
                 ' The end comes one day, two hours, three minutes and four seconds after the
                 ' request to end, so the second label shows the days before the bar and the clock
                 ' time after it.
                 Assert.Equal("01 | 02:03:04", lForm.MnLabel1.Text)
                 Assert.Equal(Color.Red, lForm.MnLabel1.ForeColor)
                 Assert.False(lForm.Timer1.Enabled OrElse lForm.Timer2.Enabled)

                 ' Moving to the open row shows its icon and its own counter only; New shows none.
                 lForm.DataBinder.NavigateTo(lOpen, SharedLibrary.SLDataBinder.RowNotFoundHandlingType.None)
                 Assert.Equal("rstTableActionIconTakenPlace", lForm.pbxIcon.HSImage.Tag)
                 Assert.True(lForm.TimerLabel.Visible)
                 Assert.False(lForm.MnLabel1.Visible)
                 Assert.True(lForm.Timer1.Enabled)
                 lForm.DataBinder.NewButton.PerformClick()
                 Assert.Equal("rstTableActionIconPlaning", lForm.pbxIcon.HSImage.Tag)
                 Assert.False(lForm.TimerLabel.Visible OrElse lForm.MnLabel1.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub ActionMenuCopiesTheReferenceAndOpensTheType()
        Dim lTable As Guid = AddRestaurantSectionTable("AC4")(2)
        OnUi(Sub()
                 Dim lForm As RSTTableActionForm = OpenAction(lTable, DBNull.Value, DBNull.Value, DBNull.Value)
                 Dim lMenu As ContextMenu = lForm.DataBinder.PrepareActionMenu()
                 lMenu.MenuItems("EntityReferenceCopyMenuItem").PerformClick()
                 ' The copied reference only has to contain the row's ID, so any text around it is
                 ' allowed.
                 Assert.Contains(lForm.DataBinder.CurrentRowID.ToString(), Clipboard.GetText())

                 ' The parent item shows on every opening of the menu.
                 lMenu = lForm.DataBinder.PrepareActionMenu()
                 Assert.True(lMenu.MenuItems("ParentMenuItem").Visible)
                 lMenu.MenuItems("ParentMenuItem").PerformClick()
                 Pump()
                 ' The type card that the parent item opens must be on the same type that the
                 ' action's combo box holds.
                 Assert.Equal(lForm.ComboBox1.Value, OpenForm(Of RSTTableActionTypeForm)().MasterDataBinder.CurrentRowID)
             End Sub)
    End Sub

    <Fact>
    Public Sub SecurityLevelAndAttachmentsAreKeptWithTheAction()
        Dim lTable As Guid = AddRestaurantSectionTable("AC5")(2)
        ' The file has a fixed name in the temp folder, so a later run overwrites it.
        Dim lFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "AC5.txt")
        IO.File.WriteAllText(lFile, "AC5")
        OnUi(Sub()
                 Dim lForm As RSTTableActionForm = OpenAction(lTable, DBNull.Value, DBNull.Value, DBNull.Value)
                 AnswerDialog("SecurityLevelForm", Sub(f)
                                                       ' Level 3 is chosen in the dialog, and the OK result
                                                       ' closes it so that the button click can return.
                                                       CType(f.Controls("LevelComboBox"), ComboBox).SelectedValue = 3
                                                       f.DialogResult = DialogResult.OK
                                                   End Sub, Sub() lForm.DataBinder.SecurityLevelButton.PerformClick())
                 ' The level is only written to the database by the save.
                 lForm.DataBinder.SaveButton.PerformClick()
                 Assert.Equal(3, Query("SELECT SeLevel FROM rstTableAction WHERE ID = @p1", lForm.DataBinder.CurrentRowID).Rows(0)(0))

                 Dim lListed As String = ""
                 AnswerDialog("AttachmentForm", Sub(f)
                                                    CType(f, MNCommonLibrary.AttachmentForm).AddFile(lFile)
                                                    lListed = CType(f, MNCommonLibrary.AttachmentForm).FileList.Items(0).ToString()
                                                    f.Close()
                                                End Sub, Sub() lForm.DataBinder.AttachmentButton.PerformClick())
                 ' The attachment list shows only the file name, not the temp folder path.
                 Assert.Equal("AC5.txt", lListed)
                 ' The attachment row is keyed by the action table's name and the row's ID.
                 Assert.Equal(1, Query("SELECT * FROM seAttachment WHERE TableName = 'rstTableAction' AND Row_ID = @p1", lForm.DataBinder.CurrentRowID).Rows.Count)
             End Sub)
    End Sub

End Class
