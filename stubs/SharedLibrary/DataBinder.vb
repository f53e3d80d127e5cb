' Stand-in for the record navigator of the maker's SharedLibrary. It loads QueryStatment (its
' first column is the row's ID), shows the current row in the bound controls and saves their
' WriteColumnName values into UniqueTableName by its ID column, or hands the row to
' SaveStoredProcedureName where one is set. Detail (grid) binders are saved with it.
Imports System.ComponentModel
Imports Npgsql

Namespace SharedLibrary

    Public Class SLDataBinder
        Inherits UserControl
        Implements ISupportInitialize

        Public Enum RowNotFoundHandlingType
            None
            UseDefault
            NavigateToLast
        End Enum

        Public Class CancelRowEventArgs
            Inherits CancelEventArgs
        End Class

        Public Event AddingNewRow(ByVal sender As Object, ByVal e As CancelRowEventArgs)
        Public Event PositionChanged(ByVal sender As Object)
        Public Event Committing(ByVal sender As Object, ByVal e As CancelEventArgs)
        Public Event ActionMenuRequested(ByVal sender As Object, ByVal e As SLContextMenu.MenuRequestedEventArgs)
        Public Event ShowParentMenuItemClicked(ByVal sender As Object)

        Public Property QueryStatment As String = ""
        Public Property UniqueTableName As String = ""
        Public ReadOnly Property DatabaseSideCommitter As New SLDatabaseSideCommitter
        Public Property DisplayName As DualStrings
        Public Property ParentMenuAlternativeCaption As DualStrings
        Public Property ParentMenuItemPermission As String = ""
        Public Property TimeStampColumnName As DualColumns
        Public Property ShowParentMenu As Boolean
        Public Property ActionMenu As ContextMenu

        Public ReadOnly Bindings As New List(Of SLDataBindingBase)
        Public ReadOnly DetailBinders As New List(Of SLDataBinder)
        Protected gTable As DataTable
        Protected gPosition As Integer = -1
        Private gNewRow As DataRow
        Private gDirty As Boolean
        Private gShowing As Boolean
        ''' <summary>The ID of the row this binder saved last.</summary>
        Public LastSavedID As Object

        Public ReadOnly FirstButton As Button = NavButton("|<", AddressOf MoveFirst)
        Public ReadOnly PreviousButton As Button = NavButton("<", AddressOf MovePrevious)
        Public ReadOnly NextButton As Button = NavButton(">", AddressOf MoveNext)
        Public ReadOnly LastButton As Button = NavButton(">|", AddressOf MoveLast)
        Public ReadOnly NewButton As Button = NavButton(SLLocalization.SwitchStrings("جديد", "New"), Sub() AddNewRow())
        Public ReadOnly SaveButton As Button = NavButton(SLLocalization.SwitchStrings("حفظ", "Save"), Sub() Save())
        Public ReadOnly DeleteButton As Button = NavButton(SLLocalization.SwitchStrings("حذف", "Delete"), Sub() Delete())
        Public ReadOnly CancelButton As Button = NavButton(SLLocalization.SwitchStrings("تراجع", "Cancel"), AddressOf CancelEdit)
        Public ReadOnly RefreshButton As Button = NavButton(SLLocalization.SwitchStrings("تحديث", "Refresh"), Sub() RefreshData())
        Public ReadOnly ActionButton As Button = NavButton(SLLocalization.SwitchStrings("إجراءات", "Actions"), AddressOf ShowActionMenu)
        Public ReadOnly PositionLabel As New Label With {.AutoSize = True, .Padding = New Padding(4, 6, 4, 0)}
        Protected ReadOnly ButtonPanel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}

        Public Sub New()
            Height = 30
            ActionButton.Visible = False
            ButtonPanel.Controls.AddRange(New Control() {FirstButton, PreviousButton, PositionLabel, NextButton, LastButton, NewButton, SaveButton, DeleteButton, CancelButton, RefreshButton, ActionButton})
            Controls.Add(ButtonPanel)
        End Sub

        Private Function NavButton(ByVal pText As String, ByVal pClick As Action) As Button
            Dim lButton As New Button With {.Text = pText, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink}
            AddHandler lButton.Click, Sub() pClick()
            Return lButton
        End Function

        Public Property ShowActionButton As Boolean
            Get
                Return ActionButton.Visible
            End Get
            Set(ByVal value As Boolean)
                ActionButton.Visible = value
            End Set
        End Property

        Public Sub AddBinding(ByVal pBinding As SLDataBindingBase)
            Bindings.Add(pBinding)
            AddHandler pBinding.Owner.ValueUpdated, AddressOf BoundValueUpdated
        End Sub

        Private Sub BoundValueUpdated(ByVal sender As Object)
            If Not gShowing Then gDirty = True
        End Sub

#Region "Loading and moving"
        Public Sub EnsureLoaded()
            If gTable Is Nothing Then LoadTable(Nothing)
        End Sub

        Protected Overridable Function LoadQuery() As DataTable
            Return SLDb.Fill(QueryStatment).Tables(0)
        End Function

        Protected Sub LoadTable(ByVal pKeepID As Object)
            gTable = LoadQuery()
            gNewRow = Nothing
            gPosition = If(gTable.Rows.Count > 0, 0, -1)
            If pKeepID IsNot Nothing Then
                Dim lIndex As Integer = IndexOf(pKeepID)
                If lIndex >= 0 Then gPosition = lIndex
            End If
            ShowCurrent()
        End Sub

        Private Function IndexOf(ByVal pID As Object) As Integer
            For i As Integer = 0 To gTable.Rows.Count - 1
                If gTable.Rows(i)(0).ToString() = pID.ToString() Then Return i
            Next
            Return -1
        End Function

        Public ReadOnly Property Table As DataTable
            Get
                EnsureLoaded()
                Return gTable
            End Get
        End Property

        Public ReadOnly Property CurrentRow As DataRow
            Get
                EnsureLoaded()
                If gNewRow IsNot Nothing Then Return gNewRow
                If gPosition < 0 Then Return Nothing
                Return gTable.Rows(gPosition)
            End Get
        End Property

        Public ReadOnly Property CurrentRowID As Object
            Get
                Dim lRow As DataRow = CurrentRow
                If lRow Is Nothing Then Return Nothing
                Return lRow(0)
            End Get
        End Property

        Public ReadOnly Property IsNewRow As Boolean
            Get
                Return gNewRow IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property IsDirtyOrNewRow As Boolean
            Get
                Return gDirty OrElse gNewRow IsNot Nothing
            End Get
        End Property

        ''' <summary>Shows the current row in every bound control, then tells the details and listeners.</summary>
        Protected Sub ShowCurrent()
            Dim lRow As DataRow = CurrentRow
            gShowing = True
            Try
                For Each lBinding As SLDataBindingBase In Bindings
                    If lRow Is Nothing Then
                        lBinding.Owner.ShowValue(Nothing)
                    ElseIf lRow.Table.Columns.Contains(lBinding.ReadColumnName) Then
                        lBinding.Owner.ShowValue(lRow(lBinding.ReadColumnName))
                    End If
                Next
            Finally
                gShowing = False
            End Try
            gDirty = False
            PositionLabel.Text = If(gNewRow IsNot Nothing, "*", (gPosition + 1) & " / " & gTable.Rows.Count)
            For Each lDetail As SLDataBinder In DetailBinders
                lDetail.LoadTable(Nothing)
            Next
            RaiseEvent PositionChanged(Me)
        End Sub

        Private Sub MoveTo(ByVal pIndex As Integer)
            EnsureLoaded()
            If gTable.Rows.Count = 0 Then Return
            gNewRow = Nothing
            gPosition = Math.Max(0, Math.Min(gTable.Rows.Count - 1, pIndex))
            ShowCurrent()
        End Sub

        Public Sub MoveFirst()
            MoveTo(0)
        End Sub

        Public Sub MovePrevious()
            MoveTo(gPosition - 1)
        End Sub

        Public Sub MoveNext()
            MoveTo(gPosition + 1)
        End Sub

        Public Sub MoveLast()
            MoveTo(Integer.MaxValue)
        End Sub

        Public Sub NavigateTo(ByVal pID As Object, ByVal pHandling As RowNotFoundHandlingType)
            EnsureLoaded()
            Dim lIndex As Integer = IndexOf(pID)
            If lIndex >= 0 Then
                MoveTo(lIndex)
            ElseIf pHandling = RowNotFoundHandlingType.NavigateToLast Then
                MoveLast()
            ElseIf pHandling = RowNotFoundHandlingType.UseDefault Then
                SLCommon.SLMsgBox(New DualStrings("السجل غير موجود", "The record was not found"), MsgBoxStyle.Exclamation)
            End If
        End Sub

        Public Sub RefreshData()
            LoadTable(CurrentRowID)
        End Sub

        ''' <summary>The stand-in reads every field again in RefreshData.</summary>
        Public Sub RefreshAutoRefreshFields()
        End Sub
#End Region

#Region "Editing"
        Public Sub AddNewRow()
            EnsureLoaded()
            Dim e As New CancelRowEventArgs
            RaiseEvent AddingNewRow(Me, e)
            If e.Cancel Then Return
            gNewRow = gTable.NewRow()
            If gTable.Columns(0).DataType Is GetType(Guid) Then gNewRow(0) = Guid.NewGuid()
            For Each lBinding As SLDataBindingBase In Bindings
                If lBinding.DefaultValue IsNot Nothing AndAlso gTable.Columns.Contains(lBinding.ReadColumnName) Then
                    gNewRow(lBinding.ReadColumnName) = lBinding.DefaultValue
                End If
            Next
            ShowCurrent()
        End Sub

        Public Sub CancelEdit()
            gNewRow = Nothing
            If gPosition >= gTable.Rows.Count Then gPosition = gTable.Rows.Count - 1
            ShowCurrent()
        End Sub

        Private Function Caption(ByVal pBinding As SLDataBindingBase) As String
            Dim lControl As Control = TryCast(pBinding.Owner, Control)
            If lControl IsNot Nothing AndAlso lControl.Parent IsNot Nothing Then
                For Each lLabel As Control In lControl.Parent.Controls
                    Dim lProperty = lLabel.GetType().GetProperty("Control")
                    If lProperty IsNot Nothing AndAlso lProperty.GetValue(lLabel, Nothing) Is lControl Then Return lLabel.Text.TrimEnd(":"c)
                Next
            End If
            Return pBinding.WriteColumnName
        End Function

        ''' <summary>Checks the Required, Unique and Key rules; a broken one is told to the user.</summary>
        Protected Function ValidateRow() As Boolean
            Dim lID As Object = CurrentRowID
            For Each lBinding As SLDataBindingBase In Bindings
                Dim lValue As Object = lBinding.Owner.Value
                If lBinding.HasAttribute(SLDataBindingBase.BindingAttributeEnum.Required) AndAlso SLData.IsVoid(lValue) Then
                    SLCommon.SLMsgBox(New DualStrings("الرجاء إدخال " & Caption(lBinding), "Please enter " & Caption(lBinding)), MsgBoxStyle.Exclamation)
                    Return False
                End If
                If (lBinding.HasAttribute(SLDataBindingBase.BindingAttributeEnum.Unique) OrElse lBinding.HasAttribute(SLDataBindingBase.BindingAttributeEnum.Key)) _
                    AndAlso Not SLData.IsVoid(lValue) AndAlso gTable.Columns.Contains(lBinding.ReadColumnName) Then
                    For Each lRow As DataRow In gTable.Rows
                        If lRow(0).ToString() <> lID.ToString() AndAlso String.Equals(lRow(lBinding.ReadColumnName).ToString().Trim(), lValue.ToString().Trim(), StringComparison.OrdinalIgnoreCase) Then
                            SLCommon.SLMsgBox(New DualStrings(Caption(lBinding) & " مستخدم من قبل", Caption(lBinding) & " is already used"), MsgBoxStyle.Exclamation)
                            Return False
                        End If
                    Next
                End If
            Next
            Return True
        End Function

        ''' <summary>The values this binder writes: each WriteColumnName with its control's value.</summary>
        Protected Overridable Function WriteValues(ByVal pIsNew As Boolean) As Dictionary(Of String, Object)
            Dim lValues As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each lBinding As SLDataBindingBase In Bindings
                If String.IsNullOrEmpty(lBinding.WriteColumnName) OrElse lBinding.HasAttribute(SLDataBindingBase.BindingAttributeEnum.ReadOnly) Then Continue For
                If lBinding.HasAttribute(SLDataBindingBase.BindingAttributeEnum.NoUpdating) AndAlso Not pIsNew Then Continue For
                lValues(lBinding.WriteColumnName) = lBinding.Owner.Value
            Next
            Return lValues
        End Function

        Public Function Save() As Boolean
            EnsureLoaded()
            If CurrentRow Is Nothing Then Return False
            Dim e As New CancelEventArgs
            RaiseEvent Committing(Me, e)
            If e.Cancel OrElse Not ValidateRow() Then Return False
            Dim lID As Object = CurrentRowID
            Try
                Using lConnection As NpgsqlConnection = SLDb.Open(), lTransaction As NpgsqlTransaction = lConnection.BeginTransaction()
                    WriteRow(lConnection, UniqueTableName, DatabaseSideCommitter.SaveStoredProcedureName, lID, WriteValues(IsNewRow), IsNewRow)
                    For Each lDetail As SLDataBinder In DetailBinders
                        lDetail.WriteDetails(lConnection, lID)
                    Next
                    lTransaction.Commit()
                End Using
            Catch ex As Exception
                SLCommon.SLMsgBox(New DualStrings(ex.Message, ex.Message), MsgBoxStyle.Critical)
                Return False
            End Try
            LastSavedID = lID
            LoadTable(lID)
            Return True
        End Function

        ''' <summary>Inserts or updates one row of the table by its ID, or hands it as JSON to the save procedure where one is given.</summary>
        Protected Shared Sub WriteRow(ByVal pConnection As NpgsqlConnection, ByVal pTable As String, ByVal pProcedure As String, ByVal pID As Object, ByVal pValues As Dictionary(Of String, Object), ByVal pIsNew As Boolean)
            Dim lTypes As DataTable = SLDb.Fill(pConnection, "SELECT * FROM " & pTable & " WHERE 1 = 0", Nothing).Tables(0)
            Dim lColumns As New List(Of String), lArguments As New List(Of Object)
            For Each lPair As KeyValuePair(Of String, Object) In pValues
                If Not lTypes.Columns.Contains(lPair.Key) Then Continue For
                lColumns.Add(lTypes.Columns(lPair.Key).ColumnName)
                lArguments.Add(ToColumnType(lPair.Value, lTypes.Columns(lPair.Key).DataType))
            Next
            If Not String.IsNullOrEmpty(pProcedure) Then
                Dim lJson As New System.Text.StringBuilder("{""id"":" & Json(pID))
                For i As Integer = 0 To lColumns.Count - 1
                    lJson.Append(",""" & lColumns(i).ToLowerInvariant() & """:" & Json(lArguments(i)))
                Next
                SLDb.Fill(pConnection, "SELECT * FROM " & pProcedure & "(?)", New Object() {lJson.Append("}").ToString()})
                Return
            End If
            Dim lSql As String
            If pIsNew Then
                lSql = "INSERT INTO " & pTable & " (ID" & String.Concat(lColumns.ConvertAll(Function(c) ", " & c)) & ") VALUES (?" & String.Concat(lColumns.ConvertAll(Function(c) ", ?")) & ")"
                lArguments.Insert(0, pID)
            Else
                If lColumns.Count = 0 Then Return
                lSql = "UPDATE " & pTable & " SET " & String.Join(", ", lColumns.ConvertAll(Function(c) c & " = ?")) & " WHERE ID = ?"
                lArguments.Add(pID)
            End If
            Using lCommand As NpgsqlCommand = SLDb.Command(pConnection, lSql, lArguments)
                lCommand.ExecuteNonQuery()
            End Using
        End Sub

        Private Shared Function Json(ByVal pValue As Object) As String
            If pValue Is Nothing OrElse IsDBNull(pValue) Then Return "null"
            If TypeOf pValue Is DateTime Then Return """" & CDate(pValue).ToString("yyyy-MM-ddTHH:mm:ss", Globalization.CultureInfo.InvariantCulture) & """"
            If TypeOf pValue Is String OrElse TypeOf pValue Is Guid Then Return """" & pValue.ToString().Replace("\", "\\").Replace("""", "\""") & """"
            Return Convert.ToString(pValue, Globalization.CultureInfo.InvariantCulture)
        End Function

        Protected Shared Function ToColumnType(ByVal pValue As Object, ByVal pType As Type) As Object
            If SLData.IsVoid(pValue) Then Return DBNull.Value
            If pType Is GetType(Guid) Then Return SLData.nzGUID(pValue)
            If pType Is GetType(DateTime) AndAlso TypeOf pValue Is DateTime Then Return pValue
            Return Convert.ChangeType(pValue, pType, Globalization.CultureInfo.CurrentCulture)
        End Function

        ''' <summary>A detail binder writes its changed rows under the master's ID.</summary>
        Protected Overridable Sub WriteDetails(ByVal pConnection As NpgsqlConnection, ByVal pMasterID As Object)
        End Sub

        Public Function Delete() As Boolean
            EnsureLoaded()
            If IsNewRow Then
                CancelEdit()
                Return False
            End If
            If CurrentRow Is Nothing Then Return False
            If SLCommon.SLMsgBox(New DualStrings("هل تريد حذف السجل؟", "Delete this record?"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Return False
            Try
                SLDb.Execute("DELETE FROM " & UniqueTableName & " WHERE ID = ?", CurrentRowID)
            Catch ex As Exception
                SLCommon.SLMsgBox(New DualStrings(ex.Message, ex.Message), MsgBoxStyle.Critical)
                Return False
            End Try
            Dim lPosition As Integer = gPosition
            LoadTable(Nothing)
            MoveTo(lPosition)
            Return True
        End Function
#End Region

#Region "Action menu"
        Private Sub ShowActionMenu()
            PrepareActionMenu()
            If IsHandleCreated Then ActionMenu.Show(ActionButton, New Point(0, ActionButton.Height))
        End Sub

        ''' <summary>Asks the form for its action menu and adds the parent item; the action button shows it.</summary>
        Public Function PrepareActionMenu() As ContextMenu
            If ActionMenu Is Nothing Then ActionMenu = New ContextMenu
            Dim e As New SLContextMenu.MenuRequestedEventArgs With {.Menu = ActionMenu}
            RaiseEvent ActionMenuRequested(Me, e)
            If Not ShowParentMenu Then Return ActionMenu
            If Not ActionMenu.MenuItems.ContainsKey("ParentMenuItem") Then
                Dim lItem As New MenuItem(If(ParentMenuAlternativeCaption Is Nothing, "...", ParentMenuAlternativeCaption.ToString())) With {.Name = "ParentMenuItem"}
                AddHandler lItem.Click, Sub() RaiseEvent ShowParentMenuItemClicked(Me)
                ActionMenu.MenuItems.Add(0, lItem)
            End If
            ' The form's handler may have hidden every item; the parent item shows on each opening.
            ActionMenu.MenuItems("ParentMenuItem").Visible = True
            Return ActionMenu
        End Function
#End Region

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
