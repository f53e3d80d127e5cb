Imports MNCommonLibrary
Imports MNAccounting
Imports HSDatabaseManagement
Imports ZendeRio.RSTReports
Imports MNCommonLibrary.MNCommonGeneralLibrary

Partial Public Class RSTTableActionProccessForm
    Inherits MNForm

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        AddHandler mnuOpenAction.Click, AddressOf mnuOpenAction_Click
    End Sub

    ''' <summary>
    ''' Shows the actions that pass the filters. The values go to sprHandleTableAction in the order
    ''' of its arguments: codes, edit dates and times, table, colour, action dates and times,
    ''' durations, security levels, action types and remarks. An empty filter matches every action.
    ''' </summary>
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        MnDataGrid1.GridBinder.QueryStatment = SharedLibrary.SLSql.AssignParameters(cQueryStatment, _
            FromCodeTextBox.Value, ToCodeTextBox.Value, _
            FromEditDateDateBox.Value, ToEditDateDateBox.Value, FromEditTimeTimeBox.Value, ToEditTimeTimeBox.Value, _
            TableLookup.Value, ColorComboBox.Value, _
            FromActionDateDateBox.Value, ToActionDateDateBox.Value, FromActionTimeTimeBox.Value, ToActionTimeTimeBox.Value, _
            FromDurationTimeBox.Value, ToDurationTimeBox.Value, _
            String.Join(",", clSeLevels.CheckedValues()), String.Join(",", ActionTypeCheckedListBox.CheckedValues()), txtRemarks.Value)
        MnDataGrid1.GridBinder.RefreshData()
    End Sub

    Private Sub MnDataGrid1_PreparingGeneratedColumnStyles(ByVal sender As Object, ByVal e As SharedLibrary.SLDataGrid.DefaultColumnSettingsCollection) Handles MnDataGrid1.PreparingGeneratedColumnStyles
        Dim Column As SharedLibrary.SLDataGrid.DefaultColumnSettings
        For Each Column In e
            ' Mapping names are compared in lower case. The columns not listed are hidden; the
            ' Columns button shows them again.
            Select Case Column.MappingName.ToLower
                Case "TACode".ToLower
                    Column.Order = 0
                    Column.Width = 60
                Case "TArstTable_ID_Valuev".ToLower
                    Column.Order = 1
                    Column.Width = 150
                Case "TAActionType_ID_Valuev".ToLower
                    Column.Order = 2
                    Column.Width = 100
                Case "TAMr".ToLower
                    Column.Order = 3
                    Column.Width = 120
                Case "TAActionTime".ToLower
                    Column.Order = 4
                    Column.Width = 70
                Case "TADuration".ToLower
                    Column.Order = 5
                    Column.Width = 70
                Case "TAEditTime".ToLower
                    Column.Order = 6
                    Column.Width = 70
                Case "SeLevel".ToLower
                    Column.Order = 7
                    Column.Width = 40
                Case "TARemarks".ToLower
                    Column.Order = 8
                    Column.Width = 150
                Case Else
                    Column.Visible = False
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Opens the chosen action in its card. It is the grid's default item, so a double click on a
    ''' row opens it too.
    ''' </summary>
    Private Sub mnuOpenAction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lRow As DataRow = MnDataGrid1.CurrentDataRow
        If lRow Is Nothing Then Exit Sub
        Dim lForm As New RSTTableActionForm(RSTCommon.ActionType.NavigateTo, CType(lRow("TAID"), Guid), Guid.Empty)
        lForm.MdiParent = Me.MdiParent
        lForm.Show()
    End Sub

    Private Sub btnColumns_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColumns.Click
        MnDataGrid1.ShowColumnChooser()
    End Sub

    ''' <summary>
    ''' Prints the shown rows: the header holds the form's caption and each filter used, with its
    ''' group and label; the footer holds the printing date.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim lFilters As New List(Of String)
        For Each lLabel As MNControlLabel In FindAll(Of MNControlLabel)(Me)
            Dim lList As CheckedListBox = TryCast(lLabel.Control, CheckedListBox)
            Dim lValue As String
            If lList IsNot Nothing Then
                lValue = String.Join(", ", lList.CheckedItems.Cast(Of Object)().Select(Function(i) lList.GetItemText(i)))
            ElseIf lLabel Is Label2 Then
                lValue = If(SharedLibrary.SLData.IsVoid(ColorComboBox.Value), "", ColorComboBox.Color.Name)
            ElseIf lLabel.Control IsNot Nothing Then
                lValue = lLabel.Control.Text
            Else
                Continue For
            End If
            If lValue.Trim() <> "" Then lFilters.Add(CType(lLabel.Parent, MNGroupBox).Caption.ToString() & " - " & lLabel.Text & " " & lValue)
        Next
        gReportHeader = New ReportHeader(Me.Text, lFilters)
        gReportFooter = New Footer
        Using lPreview As New HSReport.ReportPreviewForm(gReportHeader, MnDataGrid1, gReportFooter)
            lPreview.ShowDialog(Me)
        End Using
    End Sub

End Class
