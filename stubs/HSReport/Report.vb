' Stand-in for the maker's report renderer (HSReport): the renderer is not rebuilt. A report is a
' header, the rows that a grid shows and a footer; the preview is a plain dialog that shows what
' would be printed.
Imports SharedLibrary

Namespace HSReport

    ''' <summary>A band of a report: its lines of text.</summary>
    Public Class ReportSection
        Public ReadOnly Lines As New List(Of String)
    End Class

    Public Class ReportPreviewForm
        Inherits SLForm
        Public ReadOnly HeaderLabel As New Label With {.Name = "HeaderLabel", .Dock = DockStyle.Top, .AutoSize = True}
        Public ReadOnly RowsGrid As New DataGridView With {.Name = "RowsGrid", .Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Public ReadOnly FooterLabel As New Label With {.Name = "FooterLabel", .Dock = DockStyle.Bottom, .AutoSize = True}

        ''' <summary>The report of the grid's shown columns and rows, as their cells show them.</summary>
        Public Sub New(ByVal pHeader As ReportSection, ByVal pGrid As DataGridView, ByVal pFooter As ReportSection)
            Name = "ReportPreviewForm"
            Text = SLLocalization.SwitchStrings("معاينة الطباعة", "Print Preview")
            ClientSize = New Size(800, 500)
            HeaderLabel.Text = String.Join(Environment.NewLine, pHeader.Lines)
            FooterLabel.Text = String.Join(Environment.NewLine, pFooter.Lines)
            Controls.Add(RowsGrid)
            Controls.Add(HeaderLabel)
            Controls.Add(FooterLabel)
            Dim lColumns As List(Of DataGridViewColumn) = pGrid.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            For Each lColumn As DataGridViewColumn In lColumns
                RowsGrid.Columns.Add(lColumn.Name, lColumn.HeaderText)
            Next
            For Each lRow As DataGridViewRow In pGrid.Rows
                If Not lRow.IsNewRow Then RowsGrid.Rows.Add(lColumns.Select(Function(c) lRow.Cells(c.Index).FormattedValue).ToArray())
            Next
        End Sub
    End Class

End Namespace
