' Edit form for table action records, where each row has request, start, request-end and end
' date/time pairs. The constructors set up permission checks and the opening mode. OnLoad then
' adds or finds a row. Each change of row or commit runs ManegeTimer and ChangeIconStatus, so the
' elapsed-time labels, the running timers and the status icon match the shown row. Commits pass
' through ValidateEntry, which can cancel them. The End Action menu item stamps the end fields in
' the database and reloads the data before the timers and icon are worked out again.
Imports HSDatabaseManagement.SLResults
Imports CSLibrary
Imports HSResources
Imports HSDatabaseManagement
Imports HSReportManagement
Imports HSSecurity
Imports SharedLibrary
Imports MNCommonLibrary
Imports MNAccounting
Imports LabelPrinter

Partial Public Class RSTTableActionForm
  Implements SLITypeEditForm

#Region " Windows Form Designer generated code "

  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call
    If SLDesign.IsDesignTime Then Exit Sub

    ' Every permission list is keyed by PermissionName and paired with FieldName, and the row's
    ' security level is read from the SeLevel column of rstTableAction. FieldName and
    ' SecurityLevelFieldName are Overridable and are read here in the constructor, so a derived
    ' class's overrides take effect before that class's own constructor runs.
    With SecurityDataBinder
      .PermissionsVerifier.SecurityLevelFieldName = "SeLevel"
      .SecurityLevelColumnName = New DualColumns("SeLevel", "SeLevel")
      .SecurityLevelPermissions.AddRange(New SePermissionsVerifier.PermissionListItem() {New SePermissionsVerifier.PermissionListItem(PermissionName, SeTypes.SeAction.ReadWrite, FieldName)})
      .PermissionsVerifier.AddPermissions.AddRange(New SeDataBinderPermissionsVerifier.AddPermissionListItem() {New SeDataBinderPermissionsVerifier.AddPermissionListItem(PermissionName, SeTypes.SeAction.Write, FieldName, Nothing, False)})
      .PermissionsVerifier.DeletePermissions.AddRange(New SePermissionsVerifier.PermissionListItem() {New SePermissionsVerifier.PermissionListItem(PermissionName, SeTypes.SeAction.Delete, FieldName)})
      .PermissionsVerifier.ReadPermissions.AddRange(New SePermissionsVerifier.PermissionListItem() {New SePermissionsVerifier.PermissionListItem(PermissionName, SeTypes.SeAction.Read, FieldName)})
      .PermissionsVerifier.WritePermissions.AddRange(New SePermissionsVerifier.PermissionListItem() {New SePermissionsVerifier.PermissionListItem(PermissionName, SeTypes.SeAction.ReadWrite, FieldName)})
      .PermissionsVerifier.SecurityLevelFieldName = SecurityLevelFieldName
      .SecurityLevelTableName = "rstTableAction"
      .ShowSecurityLevelButton = True
    End With
  End Sub

  ''' <summary>
  ''' Chains to the parameterless constructor so the security setup always runs first, then stores
  ''' the opening mode and keys for OnLoad. The table default is set only when a table ID is given
  ''' and applies to rows added later.
  ''' </summary>
  Public Sub New(ByVal actionType As RSTCommon.ActionType, ByVal pActionTableID As Guid, ByVal pTable_ID As Guid)
    Me.New()
    If SLDesign.IsDesignTime Then Exit Sub
    mActionType = actionType
    mTableActionID = pActionTableID
    mTableID = pTable_ID
    If Not SLData.IsVoid(mTableID) Then Me.TableLookup.Binding.DefaultValue = mTableID
  End Sub

#End Region


  ''' <summary>
  ''' Permission name shared by the read, write, add, delete and security-level entries built in the
  ''' constructor.
  ''' </summary>
  Public Const PermissionName As String = "RSTTableAction"

  Protected Overridable ReadOnly Property FieldName() As String
    Get
      Return "TAActionType_ID"
    End Get
  End Property

  Protected Overridable ReadOnly Property SecurityLevelFieldName() As String
    Get
      Return "SeLevel"
    End Get
  End Property

#Region " Overridden Methods "
  ''' <summary>
  ''' With the parameterless constructor the mode stays None, so OnLoad neither adds nor navigates
  ''' and shows whichever row the binder starts on.
  ''' </summary>
  Protected mActionType As RSTCommon.ActionType = RSTCommon.ActionType.None
  Protected mTableActionID As Guid
  Protected mTableID As Guid

  ''' <summary>
  ''' Base loading runs first so the binder has data before a row is added or sought. CreateNew adds
  ''' a row and presets its rstID when a key was supplied. NavigateTo falls back to the last row if
  ''' the key is not found. Timers and icon are then set for the row that ended up current.
  ''' </summary>
  Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
    MyBase.OnLoad(e)
    If mActionType = RSTCommon.ActionType.CreateNew Then
      gDataBinder.AddNewRow()
      If Not SLData.IsVoid(mTableActionID) Then gDataBinder.CurrentRow("rstID") = mTableActionID
    ElseIf mActionType = RSTCommon.ActionType.NavigateTo Then
      If Not SLData.IsVoid(mTableActionID) Then gDataBinder.NavigateTo(mTableActionID, SLDataBinder.RowNotFoundHandlingType.NavigateToLast)
    End If
    ManegeTimer()
    ChangeIconStatus()
  End Sub

  ''' <summary>
  ''' The first three checks reject a filled date whose time is empty, and mark the time box with
  ''' the error. The remaining checks compare the time box values in pairs and need request ≤ start
  ''' ≤ request-end ≤ end. A pair is skipped when either side is empty, and equal values pass
  ''' because the test is a strict greater-than. For example, a request at 10:00 with a start at
  ''' 09:30 fails the request/start check. The first failure shows its message and returns False.
  ''' </summary>
  Private Function ValidateEntry() As Boolean
    If Not SLData.IsVoid(RequestDateDateBox.Value) And SLData.IsVoid(RequestTimeTimeBox.Value) Then
      Dim dualstring As New DualStrings("الرجاء تحديد وقت طلب العملية", "Please Set Request Action Time")
      SLCommon.SLMsgBox(dualstring, MsgBoxStyle.Exclamation)
      RequestTimeTimeBox.SetErrorText(dualstring.ToString)
      Return False
    End If
    If Not SLData.IsVoid(RequestEndDateDateBox.Value) And SLData.IsVoid(RequestEndTimeTimeBox.Value) Then
      Dim dualstring As New DualStrings("الرجاء تحديد وقت نهاية طلب العملية", "Please Set Request Action End Time")
      SLCommon.SLMsgBox(dualstring, MsgBoxStyle.Exclamation)
      RequestEndTimeTimeBox.SetErrorText(dualstring.ToString)
      Return False
    End If
    If Not SLData.IsVoid(EndDateDateBox.Value) And SLData.IsVoid(EndTimeTimeBox.Value) Then
      Dim dualstring As New DualStrings("الرجاء تحديد وقت نهايةالعملية", "Please Set Action End Time")
      SLCommon.SLMsgBox(dualstring, MsgBoxStyle.Exclamation)
      EndTimeTimeBox.SetErrorText(dualstring.ToString)
      Return False
    End If
    If Not SLData.IsVoid(RequestTimeTimeBox.Value) And Not SLData.IsVoid(StartTimeTimeBox.Value) Then
      If RequestTimeTimeBox.Value > StartTimeTimeBox.Value Then
        Dim dualstring As New DualStrings("طلب العملية أكبر من بداية العملية", "Please Set Action End Time")
        SLCommon.SLMsgBox(dualstring, MsgBoxStyle.Exclamation)
        Return False
      End If
    End If
    If Not SLData.IsVoid(RequestTimeTimeBox.Value) And Not SLData.IsVoid(RequestEndTimeTimeBox.Value) Then
      If RequestTimeTimeBox.Value > RequestEndTimeTimeBox.Value Then
        Dim dualstring As New DualStrings("طلب العملية أكبر من نهاية طلب العملية", "Please Set Action End Time")
        SLCommon.SLMsgBox(dualstring, MsgBoxStyle.Exclamation)
        Return False
      End If
    End If
    If Not SLData.IsVoid(RequestTimeTimeBox.Value) And Not SLData.IsVoid(EndTimeTimeBox.Value) Then
      If RequestTimeTimeBox.Value > EndTimeTimeBox.Value Then
        Dim dualstring As New DualStrings("طلب العملية أكبر من نهاية العملية", "Please Set Action End Time")
        SLCommon.SLMsgBox(dualstring, MsgBoxStyle.Exclamation)
        Return False
      End If
    End If
    If Not SLData.IsVoid(StartTimeTimeBox.Value) And Not SLData.IsVoid(RequestEndTimeTimeBox.Value) Then
      If StartTimeTimeBox.Value > RequestEndTimeTimeBox.Value Then
        Dim dualstring As New DualStrings("بداية العملية أكبر من نهاية طلب العملية", "Please Set Action End Time")
        SLCommon.SLMsgBox(dualstring, MsgBoxStyle.Exclamation)
        Return False
      End If
    End If
    If Not SLData.IsVoid(StartTimeTimeBox.Value) And Not SLData.IsVoid(EndTimeTimeBox.Value) Then
      If StartTimeTimeBox.Value > EndTimeTimeBox.Value Then
        Dim dualstring As New DualStrings("بداية العملية أكبر من نهاية العملية", "Please Set Action End Time")
        SLCommon.SLMsgBox(dualstring, MsgBoxStyle.Exclamation)
        Return False
      End If
    End If
    If Not SLData.IsVoid(RequestEndTimeTimeBox.Value) And Not SLData.IsVoid(EndTimeTimeBox.Value) Then
      If RequestEndTimeTimeBox.Value > EndTimeTimeBox.Value Then
        Dim dualstring As New DualStrings("نهاية طلب العملية أكبر من نهاية العملية", "Please Set Action End Time")
        SLCommon.SLMsgBox(dualstring, MsgBoxStyle.Exclamation)
        Return False
      End If
    End If
    Return True
  End Function

  ''' <summary>
  ''' Picks which counters run and shows only the shown row's own counters. Once the end time is set,
  ''' both timers stop and the labels show fixed red spans. When a request-end time exists, TimerLabel
  ''' covers start to request-end and MnLabel1 covers request-end to end. Otherwise TimerLabel covers
  ''' start to end.
  ''' </summary>
  Private Sub ManegeTimer()
    ' Both labels are reset to green and hidden first, so nothing from the previously shown row
    ' stays visible in the branches that do not set them.
    TimerLabel.ForeColor = Color.Green
    MnLabel1.ForeColor = Color.Green
    TimerLabel.Visible = False
    MnLabel1.Visible = False
    If Not SLData.IsVoid(EndTimeTimeBox.Value) Then
      Timer1.Stop()
      Timer2.Stop()
      If Not SLData.IsVoid(StartTimeTimeBox.Value) Then
        TimerLabel.Visible = True
        If Not SLData.IsVoid(RequestEndTimeTimeBox.Value) Then
          MnLabel1.Visible = True
          TimerLabel.Text = SetTimer(RequestEndTimeTimeBox.Value, StartTimeTimeBox.Value)
          MnLabel1.Text = SetTimer(EndTimeTimeBox.Value, RequestEndTimeTimeBox.Value)
          TimerLabel.ForeColor = Color.Red
          MnLabel1.ForeColor = Color.Red
        Else
          TimerLabel.Text = SetTimer(EndTimeTimeBox.Value, StartTimeTimeBox.Value)
          TimerLabel.ForeColor = Color.Red
        End If
      End If
    Else
      ' Still open with an end requested: TimerLabel freezes at start to request-end where the row
      ' has a start, and Timer2 counts live from request-end in MnLabel1.
      If Not SLData.IsVoid(RequestEndTimeTimeBox.Value) Then
        Timer1.Stop()
        If Not SLData.IsVoid(StartTimeTimeBox.Value) Then
          TimerLabel.Visible = True
          TimerLabel.Text = SetTimer(RequestEndTimeTimeBox.Value, StartTimeTimeBox.Value)
          TimerLabel.ForeColor = Color.Red
        End If
        MnLabel1.Visible = True
        Timer2.Start()
      Else
        ' Still open with no end requested: only Timer1 runs, counting from start in TimerLabel,
        ' which shows once the row has a start.
        Timer1.Start()
        Timer2.Stop()
        TimerLabel.Visible = Not SLData.IsVoid(StartTimeTimeBox.Value)
      End If
    End If
  End Sub

  ''' <summary>
  ''' The tests run from most to least advanced, so a row with both an end date and a request-end
  ''' date shows the finished icon. Only a row with none of the end, request-end or start dates
  ''' shows the planning icon.
  ''' </summary>
  Private Sub ChangeIconStatus()
    If Not SLData.IsVoid(EndDateDateBox.Value) Then
      pbxIcon.HSImage = Images.rstTableActionIconFinished
    ElseIf Not SLData.IsVoid(RequestEndDateDateBox.Value) Then
      pbxIcon.HSImage = Images.rstTableActionPleaseEnd
    ElseIf Not SLData.IsVoid(StartDateDateBox.Value) Then
      pbxIcon.HSImage = Images.rstTableActionIconTakenPlace
    Else
      pbxIcon.HSImage = Images.rstTableActionIconPlaning
    End If
  End Sub


  ''' <summary>
  ''' Returns without querying when no account is given. Otherwise it joins the account to vAgent on
  ''' agnAcc_ID, fills the ? placeholder through SLSql.AssignParameters from the lookup's current
  ''' value, and copies agnNameAE into cboMr.
  ''' </summary>
  Private Sub GetMrName(ByVal pAgentAcc_ID As Object)
    If SLData.IsVoid(pAgentAcc_ID) Then Exit Sub
    Dim s As String = _
    "Select A.*, B.agnNameAE From dbo.Acc A inner join vAgent B On A.ID = B.agnAcc_ID " & _
    "Where A.ID = ?"
    Dim dtr As DataRow = SLLookup.GetRow(SLSql.AssignParameters(s, AgentAccLookupBox.Value))
    cboMr.Value = dtr("agnNameAE")
  End Sub

#End Region

#Region " Private Windows Event Handlers "

  ''' <summary>
  ''' Builds a stored-procedure call with the action ID inserted as quoted text and wraps it in a
  ''' single-record label printer form. The form is returned without being shown, and the caller
  ''' decides how to display it.
  ''' </summary>
  Private Function OpenCustomTableActionPrintForm(ByVal pTableAction_ID As Guid) As LabelPrinter.LPMainForm
    Dim cmdText As String = "sprrstTableActionForLabelDesigner '" & pTableAction_ID.ToString & "' "
    Return New LabelPrinter.LPMainForm(cmdText, New LPCommon.TableColumnInfo, -1, LabelType.rstTableActionSingle, Nothing, New DualStrings("طباعة عمليات الطاولة", "Print Table Action"))
  End Function


  ''' <summary>
  ''' The time box value is first replaced by the date, then its earlier text is put back, so the
  ''' typed time lands on the new date. The text must be read before the value is overwritten. An
  ''' empty time becomes the current time of day on that date, and clearing the date clears the time.
  ''' The three handlers below follow the same rule.
  ''' </summary>
  Private Sub RequestDateDateBox_ValueUpdated(ByVal sender As Object) Handles RequestDateDateBox.ValueUpdated
    ' With time text 09:15 and a newly picked date D, the box ends up holding D at 09:15.
    Dim vTime As String = RequestTimeTimeBox.Text
    RequestTimeTimeBox.Value = RequestDateDateBox.Value
    RequestTimeTimeBox.Text = vTime
    ' The HH:mm pattern gives a 24-hour time, so a blank time filled at 2:05 PM becomes 14:05.
    If SLData.IsVoid(RequestTimeTimeBox.Text) Then RequestTimeTimeBox.Text = DateTime.Now.ToString("HH:mm")
    ' This runs after the fill-in above, so clearing the date also wipes the current time that was
    ' just inserted.
    If SLData.IsVoid(RequestDateDateBox.Text) Then RequestTimeTimeBox.Value = ""
  End Sub

  Private Sub StartDateDateBox_ValueUpdated(ByVal sender As Object) Handles StartDateDateBox.ValueUpdated
    Dim vTime As String = StartTimeTimeBox.Text
    StartTimeTimeBox.Value = StartDateDateBox.Value
    StartTimeTimeBox.Text = vTime
    If SLData.IsVoid(StartTimeTimeBox.Text) Then StartTimeTimeBox.Text = DateTime.Now.ToString("HH:mm")
    If SLData.IsVoid(StartDateDateBox.Text) Then StartTimeTimeBox.Value = ""
  End Sub

  Private Sub RequestEndDateDateBox_ValueUpdated(ByVal sender As Object) Handles RequestEndDateDateBox.ValueUpdated
    Dim vTime As String = RequestEndTimeTimeBox.Text
    RequestEndTimeTimeBox.Value = RequestEndDateDateBox.Value
    RequestEndTimeTimeBox.Text = vTime
    If SLData.IsVoid(RequestEndTimeTimeBox.Text) Then RequestEndTimeTimeBox.Text = DateTime.Now.ToString("HH:mm")
    If SLData.IsVoid(RequestEndDateDateBox.Text) Then RequestEndTimeTimeBox.Value = ""
  End Sub

  Private Sub EndDateDateBox_ValueUpdated(ByVal sender As Object) Handles EndDateDateBox.ValueUpdated
    Dim vTime As String = EndTimeTimeBox.Text
    EndTimeTimeBox.Value = EndDateDateBox.Value
    EndTimeTimeBox.Text = vTime
    If SLData.IsVoid(EndTimeTimeBox.Text) Then EndTimeTimeBox.Text = DateTime.Now.ToString("HH:mm")
    If SLData.IsVoid(EndDateDateBox.Text) Then EndTimeTimeBox.Value = ""
  End Sub

  ''' <summary>
  ''' Picking an account refreshes the name shown in cboMr.
  ''' </summary>
  Private Sub AgentAccLookupBox_ValueUpdated(ByVal sender As Object) Handles AgentAccLookupBox.ValueUpdated
    GetMrName(AgentAccLookupBox.Value)
  End Sub

  ''' <summary>
  ''' Each tick rewrites TimerLabel with the live span from start to now. The guard leaves the label
  ''' unchanged while the row has no start.
  ''' </summary>
  Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    If Not SLData.IsVoid(StartTimeTimeBox.Value) Then
      TimerLabel.Text = SetTimer(Date.Now, StartTimeTimeBox.Value)
    End If
  End Sub

  ''' <summary>
  ''' Each tick rewrites MnLabel1 with the live span from request-end to now, and only while a
  ''' request-end exists.
  ''' </summary>
  Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
    If Not SLData.IsVoid(RequestEndTimeTimeBox.Value) Then
      MnLabel1.Text = SetTimer(Date.Now, RequestEndTimeTimeBox.Value)
    End If
  End Sub

  ''' <summary>
  ''' Does nothing when there is no current row ID. Otherwise it prints the saved current row in a
  ''' modal dialog owned by this form.
  ''' </summary>
  Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
    If SLData.IsVoid(gDataBinder.CurrentRowID) Then Exit Sub
    Dim vForm As LabelPrinter.LPMainForm = OpenCustomTableActionPrintForm(CType(gDataBinder.CurrentRowID, Guid))
    vForm.ShowDialog(Me)
  End Sub

  ''' <summary>
  ''' Tells the host edit framework to add its action buttons.
  ''' </summary>
  Public ReadOnly Property AddActionButtons() As Boolean Implements SLITypeEditForm.AddActionButtons
    Get
      Return True
    End Get
  End Property

  ''' <summary>
  ''' Exposes gDataBinder as the binder the host framework drives.
  ''' </summary>
  Public ReadOnly Property MasterDataBinder() As SharedLibrary.SLDataBinder Implements SLITypeEditForm.MasterDataBinder
    Get
      Return gDataBinder
    End Get
  End Property

  ''' <summary>
  ''' CodeTextBox serves as the record's name field for the host framework.
  ''' </summary>
  Public ReadOnly Property NameTextBox() As SharedLibrary.SLTextBox Implements SLITypeEditForm.NameTextBox
    Get
      Return CodeTextBox
    End Get
  End Property

#End Region

#Region " Setting Master Binding Class "
  ''' <summary>
  ''' Attaches or detaches the same five handlers in matching pairs, so a False call undoes a True
  ''' call. AddHandler does not remove duplicates, so two True calls in a row would make each
  ''' handler run twice.
  ''' </summary>
  Protected Overrides Sub EnableEventHandlersOnMasterDataBinder(ByVal pEnable As Boolean)
    With Me.DataBinder
      If pEnable Then
        AddHandler .ActionMenuRequested, AddressOf DataBinderActionMenuRequestedEventHandler
        AddHandler .Committing, AddressOf DataBinderCommittingEventHandler
        AddHandler .ShowParentMenuItemClicked, AddressOf DataBinderShowParentMenuItemEventHandler
        AddHandler .AddingNewRow, AddressOf DataBinderAddingNewRowEventHandler
        AddHandler .PositionChanged, AddressOf DataBinderPositionChangedEventHandler
      Else
        RemoveHandler .ActionMenuRequested, AddressOf DataBinderActionMenuRequestedEventHandler
        RemoveHandler .Committing, AddressOf DataBinderCommittingEventHandler
        RemoveHandler .ShowParentMenuItemClicked, AddressOf DataBinderShowParentMenuItemEventHandler
        RemoveHandler .AddingNewRow, AddressOf DataBinderAddingNewRowEventHandler
        RemoveHandler .PositionChanged, AddressOf DataBinderPositionChangedEventHandler
      End If
    End With
  End Sub

  ''' <summary>
  ''' Every move to another row works out the timers and icon again from that row's values.
  ''' </summary>
  Private Sub DataBinderPositionChangedEventHandler(ByVal sender As Object)
    ManegeTimer()
    ChangeIconStatus()
  End Sub

  ''' <summary>
  ''' Hides both elapsed-time labels so the counters of the row being left do not show on the blank
  ''' new row.
  ''' </summary>
  Private Sub DataBinderAddingNewRowEventHandler(ByVal sender As Object, ByVal e As SharedLibrary.SLDataBinder.CancelRowEventArgs)
    TimerLabel.Visible = False
    MnLabel1.Visible = False

  End Sub

  ''' <summary>
  ''' An invalid entry sets e.Cancel so the commit is refused. A valid one works out the timers
  ''' again from the values being saved. The icon is refreshed in both cases.
  ''' </summary>
  Private Sub DataBinderCommittingEventHandler(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs)
    If ValidateEntry() Then
      ManegeTimer()
    Else
      e.Cancel = True
    End If
    ChangeIconStatus()
  End Sub

  ''' <summary>
  ''' Opens the action type form for the type chosen in ComboBox1, passed through SLData.nzGUID, as
  ''' a child of the same MDI parent.
  ''' </summary>
  Private Sub DataBinderShowParentMenuItemEventHandler(ByVal sender As Object)
    Dim vForm As New RSTTableActionTypeForm(SLData.nzGUID(ComboBox1.Value))
    vForm.MdiParent = Me.MdiParent
    vForm.Show()
  End Sub

  ''' <summary>
  ''' All child items are hidden first. Old shortcut copy items are removed before new ones are
  ''' added, so repeated menu requests do not pile them up.
  ''' </summary>
  Private Sub DataBinderActionMenuRequestedEventHandler(ByVal sender As Object, ByVal e As SharedLibrary.SLContextMenu.MenuRequestedEventArgs)
    SLMenu.SetChildMenuItemsVisible(cmnuActionMenus, False)

    With New DataBinderEntityReferenceCopyMenuItemHelper(GetType(RSTTableActionForm).Name, "", DataBinder)
      EntityReferenceCopyMenuItemHelper.RemoveShortcutMenu(cmnuActionMenus.MenuItems)
      .AddShortcutMenuItemToMenu(cmnuActionMenus.MenuItems)
      .ShowShortcutMenuItemByDataBinderState()
    End With
    ' Printing needs a saved row, so it is hidden while the row is new or has unsaved changes.
    If gDataBinder.IsDirtyOrNewRow Then
      mnuPrint.Visible = False
    Else
      mnuPrint.Visible = True
    End If
    ' End Action is offered only for a saved, unchanged row that has no end date yet.
    If gDataBinder.IsDirtyOrNewRow Or Not SLData.IsVoid(EndDateDateBox.Value) Then
      mnuEndAction.Visible = False
      mnuEndActionSep.Visible = False
    Else
      mnuEndAction.Visible = True
      mnuEndActionSep.Visible = True
    End If
  End Sub

  ''' <summary>
  ''' Runs EndAction through the database-side committer, then reloads the auto-refresh fields and
  ''' data so the server-stamped end date and time are in the boxes. ManegeTimer and
  ''' ChangeIconStatus must run after this reload so the timers stop and the finished icon appears.
  ''' </summary>
  Private Sub mnuEndAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEndAction.Click
    If SLData.IsVoid(DataBinder.CurrentRowID) Then Exit Sub
    SLDatabaseSideCommitter.HandleDatabaseSideCommit(AddressOf EndAction)
    gDataBinder.RefreshAutoRefreshFields()
    gDataBinder.RefreshData()
    ManegeTimer()
    ChangeIconStatus()
  End Sub

  ''' <summary>
  ''' Fills the update's placeholder with the current row ID and returns the ResultInfo to the
  ''' committer.
  ''' </summary>
  Private Function EndAction() As SharedLibrary.ResultInfo
    Return SLDML.RunEx(SLSql.AssignParameters(gEndActionSqlCmd, SLData.nzGUID(gDataBinder.CurrentRowID)))
  End Function

#End Region

#Region "Special variables "

  ''' <summary>
  ''' Event argument that carries the data binder reference given to its constructor.
  ''' </summary>
  Class TableActionParentMenuEventArgs
    Inherits EventArgs

    Public Databinder As SharedLibrary.SLDataBinder

    Public Sub New(ByVal pDatabinder As SharedLibrary.SLDataBinder)
      Databinder = pDatabinder
    End Sub
  End Class

#End Region

#Region " Public Handeling Class for ComboBox "

  ''' <summary>
  ''' Gives pDate1 minus pDate2 in the largest unit present, with two-digit fields. For example, 1
  ''' day 2 h 3 min 4 s gives "01 | 02:03:04", 2 h 5 min 0 s gives "02:05:00", and 45 min 7 s gives
  ''' "45:07".
  ''' </summary>
  Private Function SetTimer(ByVal pDate1 As System.DateTime, ByVal pDate2 As System.DateTime) As String

    Dim nSpane As TimeSpan

    nSpane = pDate1.Subtract(pDate2)
    If nSpane.Days > 0 Then
      Return nSpane.Days.ToString("00") & " | " & nSpane.Hours.ToString("00") & ":" & nSpane.Minutes.ToString("00") & ":" & nSpane.Seconds.ToString("00")
    ElseIf nSpane.Hours > 0 Then
      Return nSpane.Hours.ToString("00") & ":" & nSpane.Minutes.ToString("00") & ":" & nSpane.Seconds.ToString("00")
    Else
      Return nSpane.Minutes.ToString("00") & ":" & nSpane.Seconds.ToString("00")
    End If
  End Function

  ''' <summary>
  ''' Mapping names are lower-cased before being compared with lower-cased literals, so letter case
  ''' does not matter. The table column and the start and end date/time columns get orders 0 to 4
  ''' and fixed widths, and every other column is hidden.
  ''' </summary>
  Private Sub ExtraTableDataGrid_PreparingGeneratedColumnStyles(ByVal sender As Object, ByVal e As SharedLibrary.SLDataGrid.DefaultColumnSettingsCollection) Handles ExtraTableDataGrid.PreparingGeneratedColumnStyles
    Dim info As SharedLibrary.SLDataGrid.DefaultColumnSettings
    Dim lSLDataGridColumnStyleName As String
    For Each info In e
      lSLDataGridColumnStyleName = info.MappingName.ToLower
      If lSLDataGridColumnStyleName = "TAETrstTable_ID_Value".ToLower Then
        info.Order = 0
        info.Width = 150
      ElseIf lSLDataGridColumnStyleName = "taetstartdate".ToLower Then
        info.Order = 1
        info.Width = 50
      ElseIf lSLDataGridColumnStyleName = "taetstarttime".ToLower Then
        info.Order = 2
        info.Width = 50
      ElseIf lSLDataGridColumnStyleName = "taetenddate".ToLower Then
        info.Order = 3
        info.Width = 50
      ElseIf lSLDataGridColumnStyleName = "taetendtime".ToLower Then
        info.Order = 4
        info.Width = 50
      Else
        info.Visible = False
      End If
    Next
  End Sub

#End Region

#Region "EndAction"
  ''' <summary>
  ''' Stamps both EndDate and EndTime with the database server's clock rather than the client's,
  ''' only for the row whose ID fills the placeholder.
  ''' </summary>
  Private Const gEndActionSqlCmd As String = "UPDATE rstTableAction SET EndDate = GetDate(),EndTime = GetDate() WHERE  ID = ? "
#End Region

End Class
