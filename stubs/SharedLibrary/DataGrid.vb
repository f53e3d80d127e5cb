' Stand-in for the data grid of the maker's SharedLibrary: the rows of its GridBinder (a detail
' binder matched to its master's current row and saved with it), the hosted controls as its
' columns and the other columns generated and prepared by PreparingGeneratedColumnStyles.
Imports System.ComponentModel
Imports Npgsql

Namespace SharedLibrary

    Public Class SLDataGrid
        Inherits DataGridView

        Public Class DefaultColumnSettings
            Public ReadOnly MappingName As String
            Public Order As Integer
            Public Width As Integer = 100
            Public Visible As Boolean = True

            Public Sub New(ByVal pMappingName As String, ByVal pOrder As Integer)
                MappingName = pMappingName
                Order = pOrder
            End Sub
        End Class

        Public Class DefaultColumnSettingsCollection
            Inherits List(Of DefaultColumnSettings)
        End Class

        Public Event PreparingGeneratedColumnStyles(ByVal sender As Object, ByVal e As DefaultColumnSettingsCollection)

        Public ReadOnly GridBinder As New SLGridBinder
        Public ReadOnly HostedControls As New List(Of SLIBoundControl)
        Public Property HiddenColumnNames As String() = New String() {}
        Public Property HostedControlsVisible As Boolean = True
        Public Property BufferedRowsCount As Integer
        Public Property RowContextMenu As ContextMenu
        Private gTable As DataTable

        Public Sub New()
            GridBinder.Grid = Me
            AutoGenerateColumns = False
            AllowUserToAddRows = True
            RowHeadersWidth = 24
        End Sub

        ''' <summary>
        ''' Shows the binder's rows: a column for each hosted control (a hosted list's column is named
        ''' by its GridValueColumnName, or else after its column with "_Value", shows the item's text and
        ''' offers the list's items) and for each other column, all in the order, width and visibility that
        ''' PreparingGeneratedColumnStyles gives them. Each grid row holds its DataRow in its Tag.
        ''' </summary>
        Public Sub Bind(ByVal pTable As DataTable)
            gTable = pTable
            AllowUserToAddRows = False
            Rows.Clear()
            Columns.Clear()
            Dim lHosted As New Dictionary(Of String, SLIBoundControl)(StringComparer.OrdinalIgnoreCase)
            Dim lSettings As New DefaultColumnSettingsCollection
            For Each lControl As SLIBoundControl In HostedControls
                Dim lName As String = lControl.Binding.ReadColumnName
                If Not pTable.Columns.Contains(lName) Then Continue For
                Dim lList As SLIListControl = TryCast(lControl, SLIListControl)
                If lList IsNot Nothing Then lName = If(String.IsNullOrEmpty(lList.GridValueColumnName), lName & "_Value", lList.GridValueColumnName)
                lHosted(lName) = lControl
                lSettings.Add(New DefaultColumnSettings(lName, lSettings.Count))
            Next
            For Each lDataColumn As DataColumn In pTable.Columns
                If Not lHosted.Values.Any(Function(c) String.Equals(c.Binding.ReadColumnName, lDataColumn.ColumnName, StringComparison.OrdinalIgnoreCase)) Then
                    lSettings.Add(New DefaultColumnSettings(lDataColumn.ColumnName, lSettings.Count))
                End If
            Next
            RaiseEvent PreparingGeneratedColumnStyles(Me, lSettings)
            For Each lSetting As DefaultColumnSettings In lSettings.OrderBy(Function(s) s.Order).ToList()
                Dim lHidden As Boolean = Array.Exists(HiddenColumnNames, Function(n) String.Equals(n, lSetting.MappingName, StringComparison.OrdinalIgnoreCase))
                Dim lColumn As New DataGridViewTextBoxColumn With {.Name = lSetting.MappingName, .DataPropertyName = lSetting.MappingName,
                    .HeaderText = lSetting.MappingName, .Width = lSetting.Width, .Visible = lSetting.Visible AndAlso Not lHidden AndAlso Not IsIDColumn(pTable, lSetting.MappingName)}
                Dim lControl As SLIBoundControl = Nothing
                If lHosted.TryGetValue(lSetting.MappingName, lControl) Then
                    Dim lCaption As Object = CallByName(lControl, "Caption", CallType.Get)
                    lColumn.Tag = lControl
                    lColumn.DataPropertyName = lControl.Binding.ReadColumnName
                    If lCaption IsNot Nothing Then lColumn.HeaderText = lCaption.ToString()
                    ' A column whose control writes nothing shows what is saved and takes no typing.
                    lColumn.ReadOnly = CBool(CallByName(lControl, "ReadOnly", CallType.Get)) OrElse String.IsNullOrEmpty(lControl.Binding.WriteColumnName)
                    lColumn.CellTemplate = New SLHostedCell
                End If
                lColumn.ValueType = pTable.Columns(lColumn.DataPropertyName).DataType
                Columns.Add(lColumn)
            Next
            For Each lRow As DataRow In pTable.Rows
                Dim lGridRow As DataGridViewRow = Rows(Rows.Add())
                lGridRow.Tag = lRow
                For Each lColumn As DataGridViewColumn In Columns
                    lGridRow.Cells(lColumn.Index).Value = lRow(lColumn.DataPropertyName)
                Next
            Next
            AllowUserToAddRows = GridBinder.IsAdditionAllowed
            AllowUserToDeleteRows = GridBinder.IsDeleteAllowed
            [ReadOnly] = Not GridBinder.IsUpdateAllowed AndAlso Not GridBinder.IsAdditionAllowed
        End Sub

        ''' <summary>The first column is the row's ID; it and the other generated columns holding IDs are not shown.</summary>
        Private Shared Function IsIDColumn(ByVal pTable As DataTable, ByVal pName As String) As Boolean
            Return pTable.Columns.Contains(pName) AndAlso (pTable.Columns(pName).Ordinal = 0 OrElse pTable.Columns(pName).DataType Is GetType(Guid))
        End Function

        ''' <summary>
        ''' Ends the edit and writes the grid's rows to the binder's table: a row the user typed in the new
        ''' row gets a new DataRow with a new ID (one left empty gets none), a changed cell changes its
        ''' DataRow, and a DataRow whose grid row the user deleted is deleted.
        ''' </summary>
        Friend Sub WriteRowsToTable()
            EndEdit()
            Dim lShown As New HashSet(Of DataRow)
            For Each lGridRow As DataGridViewRow In Rows
                If lGridRow.IsNewRow Then Continue For
                Dim lRow As DataRow = TryCast(lGridRow.Tag, DataRow)
                If lRow Is Nothing Then
                    If lGridRow.Cells.Cast(Of DataGridViewCell)().All(Function(c) SLData.IsVoid(c.Value)) Then Continue For
                    lRow = gTable.NewRow()
                    gTable.Rows.Add(lRow)
                    lGridRow.Tag = lRow
                End If
                lShown.Add(lRow)
                For Each lColumn As DataGridViewColumn In Columns
                    Dim lValue As Object = If(lGridRow.Cells(lColumn.Index).Value, DBNull.Value)
                    If lColumn.DataPropertyName <> gTable.Columns(0).ColumnName AndAlso Not Equals(lRow(lColumn.DataPropertyName), lValue) Then lRow(lColumn.DataPropertyName) = lValue
                Next
            Next
            For Each lRow As DataRow In gTable.Rows.Cast(Of DataRow)().ToList()
                If lRow.RowState <> DataRowState.Deleted AndAlso Not lShown.Contains(lRow) Then lRow.Delete()
            Next
        End Sub

        ''' <summary>A hosted list shows its item's text rather than the stored value.</summary>
        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            Dim lControl As SLIBoundControl = TryCast(Columns(e.ColumnIndex).Tag, SLIBoundControl)
            If lControl IsNot Nothing AndAlso e.Value IsNot Nothing Then
                e.Value = lControl.DisplayText(e.Value)
                e.FormattingApplied = True
            End If
            MyBase.OnCellFormatting(e)
        End Sub

        Protected Overrides Sub OnCellDoubleClick(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellDoubleClick(e)
            If e.RowIndex < 0 OrElse RowContextMenu Is Nothing Then Return
            For Each lItem As MenuItem In RowContextMenu.MenuItems
                If lItem.DefaultItem AndAlso lItem.Visible Then lItem.PerformClick()
            Next
        End Sub

        Protected Overrides Sub OnCellMouseDown(ByVal e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseDown(e)
            If e.Button = MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso RowContextMenu IsNot Nothing Then
                CurrentCell = Rows(e.RowIndex).Cells(Math.Max(0, FirstDisplayedColumnIndex()))
                RowContextMenu.Show(Me, PointToClient(Cursor.Position))
            End If
        End Sub

        Private Function FirstDisplayedColumnIndex() As Integer
            For Each lColumn As DataGridViewColumn In Columns
                If lColumn.Visible Then Return lColumn.Index
            Next
            Return 0
        End Function

        ''' <summary>The row of the binder's table under the current cell.</summary>
        Public ReadOnly Property CurrentDataRow As DataRow
            Get
                If CurrentRow Is Nothing Then Return Nothing
                Return TryCast(CurrentRow.Tag, DataRow)
            End Get
        End Property

        ''' <summary>A dialog that lists the columns; the checked ones are shown.</summary>
        Public Sub ShowColumnChooser()
            Using lForm As New Form With {.Text = SLLocalization.SwitchStrings("الأعمدة", "Columns"), .ClientSize = New Size(260, 320), .StartPosition = FormStartPosition.CenterParent, .Name = "ColumnChooser"}
                Dim lList As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True, .Name = "ColumnList"}
                For Each lColumn As DataGridViewColumn In Columns
                    lList.Items.Add(lColumn.Name, lColumn.Visible)
                Next
                Dim lOK As New Button With {.Text = SLLocalization.SwitchStrings("موافق", "OK"), .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK, .Name = "OKButton"}
                lForm.Controls.Add(lList)
                lForm.Controls.Add(lOK)
                If lForm.ShowDialog(FindForm()) <> DialogResult.OK Then Return
                For i As Integer = 0 To lList.Items.Count - 1
                    Columns(i).Visible = lList.GetItemChecked(i)
                Next
            End Using
        End Sub
    End Class

    ''' <summary>The detail binder of a grid: its rows follow the master's current row and are saved with it.</summary>
    Public Class SLGridBinder
        Inherits SLDataBinder

        Private gMaster As SLDataBinder
        Public Grid As SLDataGrid
        Public Property ForiegnKeyName As DualColumns
        Public Property IsAdditionAllowed As Boolean = True
        Public Property IsDeleteAllowed As Boolean = True
        Public Property IsUpdateAllowed As Boolean = True

        Public Property MasterDataBinder As SLDataBinder
            Get
                Return gMaster
            End Get
            Set(ByVal value As SLDataBinder)
                gMaster = value
                If value IsNot Nothing Then value.DetailBinders.Add(Me)
            End Set
        End Property

        Protected Overrides Function LoadQuery() As DataTable
            Dim lTable As DataTable
            If gMaster Is Nothing OrElse ForiegnKeyName Is Nothing Then
                lTable = MyBase.LoadQuery()
            Else
                lTable = SLDb.Fill("SELECT * FROM (" & QueryStatment & ") q WHERE " & ForiegnKeyName.Arabic & " = ?", SLData.nzGUID(gMaster.CurrentRowID)).Tables(0)
            End If
            AddHandler lTable.TableNewRow, AddressOf NewGridRow
            If Grid IsNot Nothing Then Grid.Bind(lTable)
            Return lTable
        End Function

        Private Sub NewGridRow(ByVal sender As Object, ByVal e As DataTableNewRowEventArgs)
            If e.Row.Table.Columns(0).DataType Is GetType(Guid) Then e.Row(0) = Guid.NewGuid()
        End Sub

        ''' <summary>The table the rows are written to: UniqueTableName, or else the temporary table's name less "tempdb".</summary>
        Private ReadOnly Property TargetTable As String
            Get
                If Not String.IsNullOrEmpty(UniqueTableName) Then Return UniqueTableName
                Return DatabaseSideCommitter.TempTableName.Replace("tempdb", "")
            End Get
        End Property

        Protected Overrides Sub WriteDetails(ByVal pConnection As NpgsqlConnection, ByVal pMasterID As Object)
            If gTable Is Nothing OrElse Grid Is Nothing Then Return
            Grid.WriteRowsToTable()
            Dim lTable As String = TargetTable
            For Each lRow As DataRow In gTable.Rows
                Select Case lRow.RowState
                    Case DataRowState.Deleted
                        SLDb.Command(pConnection, "DELETE FROM " & lTable & " WHERE ID = ?", New Object() {lRow(0, DataRowVersion.Original)}).ExecuteNonQuery()
                    Case DataRowState.Added, DataRowState.Modified
                        Dim lValues As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                        For Each lControl As SLIBoundControl In Grid.HostedControls
                            If Not String.IsNullOrEmpty(lControl.Binding.WriteColumnName) AndAlso gTable.Columns.Contains(lControl.Binding.ReadColumnName) Then
                                lValues(lControl.Binding.WriteColumnName) = lRow(lControl.Binding.ReadColumnName)
                            End If
                        Next
                        lValues(ForiegnKeyName.English) = pMasterID
                        WriteRow(pConnection, lTable, "", lRow(0), lValues, lRow.RowState = DataRowState.Added)
                End Select
            Next
        End Sub
    End Class

    ''' <summary>
    ''' The cell of a hosted control's column: the control reads what is typed as if typed into it, over
    ''' the cell's value (a time keeps its date); a list's cell is edited in a drop-down of its items,
    ''' and its text picks no item, the item of that text, or the row a lookup finds by a typed code or name.
    ''' </summary>
    Public Class SLHostedCell
        Inherits DataGridViewTextBoxCell

        Private ReadOnly Property Control As SLIBoundControl
            Get
                Return CType(OwningColumn.Tag, SLIBoundControl)
            End Get
        End Property

        Public Overrides ReadOnly Property EditType As Type
            Get
                If TypeOf Control Is SLIListControl Then Return GetType(SLListEditingControl)
                Return MyBase.EditType
            End Get
        End Property

        Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
            Dim lEditor As SLListEditingControl = TryCast(DataGridView.EditingControl, SLListEditingControl)
            If lEditor Is Nothing Then
                MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
                Return
            End If
            lEditor.Items.Clear()
            lEditor.Items.AddRange(CType(Control, SLIListControl).ItemTexts())
            lEditor.ShowText(CStr(initialFormattedValue))
        End Sub

        Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As TypeConverter, ByVal valueTypeConverter As TypeConverter) As Object
            Dim lControl As SLIBoundControl = Control
            lControl.ShowValue(If(TypeOf lControl Is SLIListControl, Nothing, Value))
            CType(lControl, Control).Text = CStr(formattedValue)
            Return If(SLData.IsVoid(lControl.Value), CObj(DBNull.Value), lControl.Value)
        End Function
    End Class

    ''' <summary>The editor of a hosted list's cell: the user picks an item or types a text that the list reads.</summary>
    Public Class SLListEditingControl
        Inherits ComboBox
        Implements IDataGridViewEditingControl

        Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Private gShowing As Boolean

        Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                ShowText(CStr(value))
            End Set
        End Property

        ''' <summary>Shows the cell's text without counting as the user's change.</summary>
        Friend Sub ShowText(ByVal pText As String)
            gShowing = True
            Try
                Text = pText
            Finally
                gShowing = False
            End Try
        End Sub

        Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
            Get
                Return Cursors.Default
            End Get
        End Property

        Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
            Get
                Return False
            End Get
        End Property

        Public Function GetEditingControlFormattedValue(ByVal context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
            Return Text
        End Function

        Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
            Font = dataGridViewCellStyle.Font
        End Sub

        Public Function EditingControlWantsInputKey(ByVal keyData As Keys, ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Home, Keys.End, Keys.Left, Keys.Right
                    Return True
            End Select
            Return Not dataGridViewWantsInputKey
        End Function

        Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If gShowing OrElse EditingControlDataGridView Is Nothing Then Return
            EditingControlValueChanged = True
            EditingControlDataGridView.NotifyCurrentCellDirty(True)
        End Sub
    End Class

End Namespace
