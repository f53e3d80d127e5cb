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

        Public Sub New()
            GridBinder.Grid = Me
            AutoGenerateColumns = False
            AllowUserToAddRows = True
            RowHeadersWidth = 24
        End Sub

        ''' <summary>
        ''' Shows the binder's rows: a column for each hosted control (a hosted list's column is named
        ''' by its GridValueColumnName, or else after its column with "_Value", and shows the item's text) and for each other column, all in
        ''' the order, width and visibility that PreparingGeneratedColumnStyles gives them.
        ''' </summary>
        Public Sub Bind(ByVal pTable As DataTable)
            DataSource = Nothing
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
                    .HeaderText = lSetting.MappingName, .Width = lSetting.Width, .Visible = lSetting.Visible AndAlso Not lHidden AndAlso Not IsIDColumn(pTable, lSetting)}
                Dim lControl As SLIBoundControl = Nothing
                If lHosted.TryGetValue(lSetting.MappingName, lControl) Then
                    Dim lCaption As Object = CallByName(lControl, "Caption", CallType.Get)
                    lColumn.Tag = lControl
                    lColumn.DataPropertyName = lControl.Binding.ReadColumnName
                    If lCaption IsNot Nothing Then lColumn.HeaderText = lCaption.ToString()
                    lColumn.ReadOnly = CBool(CallByName(lControl, "ReadOnly", CallType.Get))
                End If
                Columns.Add(lColumn)
            Next
            DataSource = pTable
            AllowUserToAddRows = GridBinder.IsAdditionAllowed
            AllowUserToDeleteRows = GridBinder.IsDeleteAllowed
            [ReadOnly] = Not GridBinder.IsUpdateAllowed AndAlso Not GridBinder.IsAdditionAllowed
        End Sub

        ''' <summary>The first column is the row's ID and is not shown.</summary>
        Private Shared Function IsIDColumn(ByVal pTable As DataTable, ByVal pSetting As DefaultColumnSettings) As Boolean
            Return pTable.Columns.Count > 0 AndAlso pTable.Columns(0).ColumnName = pSetting.MappingName
        End Function

        ''' <summary>A hosted list shows its item's text rather than the stored value.</summary>
        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            Dim lControl As SLIBoundControl = TryCast(Columns(e.ColumnIndex).Tag, SLIBoundControl)
            If lControl IsNot Nothing AndAlso e.Value IsNot Nothing Then
                e.Value = lControl.DisplayText(e.Value)
                e.FormattingApplied = True
            End If
            MyBase.OnCellFormatting(e)
        End Sub

        ''' <summary>A typed text in a hosted column is read by its control into the stored value.</summary>
        Protected Overrides Sub OnCellParsing(ByVal e As DataGridViewCellParsingEventArgs)
            Dim lControl As SLIBoundControl = TryCast(Columns(e.ColumnIndex).Tag, SLIBoundControl)
            If lControl IsNot Nothing Then
                lControl.Value = e.Value
                e.Value = If(SLData.IsVoid(lControl.Value), CObj(DBNull.Value), lControl.Value)
                e.ParsingApplied = True
            End If
            MyBase.OnCellParsing(e)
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
                If CurrentRow Is Nothing OrElse CurrentRow.IsNewRow Then Return Nothing
                Return CType(CurrentRow.DataBoundItem, DataRowView).Row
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
            Grid.EndEdit()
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

End Namespace
