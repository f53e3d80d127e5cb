' Declares the controls of a form that filters table actions by from/to bounds and other criteria,
' shows the matches in a grid and prints them. It also holds the report header and footer and the
' stored procedure call that the filters feed. When View is clicked, each filter control supplies
' one argument to that call. Dispose releases the designer container and then the base form.
Imports ZendeRio.RSTReports

Partial Public Class RSTTableActionProccessForm
    Inherits MNCommonLibrary.MNForm

    Friend WithEvents cmActions As MNCommonLibrary.MNContextMenu
    Friend WithEvents Label1 As MNCommonLibrary.MNControlLabel
    Friend WithEvents lblSeLevels As MNCommonLibrary.MNControlLabel
    Friend WithEvents pbxSeLevel As MNCommonLibrary.MNDataGridPictureBox
    Friend WithEvents lblTimeEnd As MNCommonLibrary.MNControlLabel
    Friend WithEvents lblTimeStart As MNCommonLibrary.MNControlLabel
    Friend WithEvents btnView As MNCommonLibrary.MNButton
    Friend WithEvents MnControlLabel9 As MNCommonLibrary.MNControlLabel
    Friend WithEvents MnControlLabel8 As MNCommonLibrary.MNControlLabel
    Friend WithEvents MnControlLabel5 As MNCommonLibrary.MNControlLabel
    Friend WithEvents btnColumns As MNCommonLibrary.MNButton
    Friend WithEvents MnControlLabel7 As MNCommonLibrary.MNControlLabel
    Friend WithEvents CodeControlLabel As MNCommonLibrary.MNControlLabel
    Friend WithEvents MnControlLabel6 As MNCommonLibrary.MNControlLabel
    Friend WithEvents btnPrint As MNCommonLibrary.MNButton
    Friend WithEvents FromEditDateDateBox As MNCommonLibrary.MNDateBox
    Friend WithEvents ToEditDateDateBox As MNCommonLibrary.MNDateBox
    Friend WithEvents FromEditTimeTimeBox As MNCommonLibrary.MNTimeBox
    Friend WithEvents ToEditTimeTimeBox As MNCommonLibrary.MNTimeBox
    Friend WithEvents imcSeLevels As MNCommonLibrary.MNImageContainer
    Friend WithEvents ColorComboBox As MNCommonLibrary.MNColorComboBox
    Friend WithEvents FromActionDateDateBox As MNCommonLibrary.MNDateBox
    Friend WithEvents FromActionTimeTimeBox As MNCommonLibrary.MNTimeBox
    Friend WithEvents txtRemarks As MNCommonLibrary.MNTextBox
    Friend WithEvents FromDurationTimeBox As MNCommonLibrary.MNTimeBox
    Friend WithEvents GroupBox1 As MNCommonLibrary.MNGroupBox
    Friend WithEvents lblRemarks As MNCommonLibrary.MNControlLabel
    Friend WithEvents FromCodeTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents ToActionDateDateBox As MNCommonLibrary.MNDateBox
    Friend WithEvents ToCodeTextBox As MNCommonLibrary.MNTextBox
    Friend WithEvents ToActionTimeTimeBox As MNCommonLibrary.MNTimeBox
    Friend WithEvents ToDurationTimeBox As MNCommonLibrary.MNTimeBox
    Friend WithEvents GroupBox3 As MNCommonLibrary.MNGroupBox
    Friend WithEvents GroupBox4 As MNCommonLibrary.MNGroupBox
    Friend WithEvents MnControlLabel1 As MNCommonLibrary.MNControlLabel
    ''' <summary>
    ''' Its checked values are joined with commas into a single action-type argument, so an empty
    ''' check list sends an empty string.
    ''' </summary>
    Friend WithEvents ActionTypeCheckedListBox As RSTTableActionTypeCheckListBox
    ''' <summary>
    ''' Printing treats this label specially: it shows the colour's name instead of control text, or
    ''' nothing when ColorComboBox holds no value.
    ''' </summary>
    Friend WithEvents Label2 As MNCommonLibrary.MNControlLabel
    Friend WithEvents btnClose As MNCommonLibrary.MNActionButton
    Friend WithEvents TableLookup As ZendeRio.RSTAllTablesLookup
    Friend WithEvents MnControlLabel2 As MNCommonLibrary.MNControlLabel
    Friend WithEvents MnControlLabel11 As MNCommonLibrary.MNControlLabel
    Friend WithEvents MnControlLabel4 As MNCommonLibrary.MNControlLabel
    ''' <summary>
    ''' View sets and refreshes this grid's query, column styling hides every column except nine
    ''' named ones, and the grid is handed whole to the print preview.
    ''' </summary>
    Friend WithEvents MnDataGrid1 As MNCommonLibrary.MNDataGrid
    Friend WithEvents MnControlLabel3 As MNCommonLibrary.MNControlLabel
    Friend WithEvents dgActionTypeComboBox As RSTTableActionTypeComboBox
    Friend WithEvents MnTimeBox2 As MNCommonLibrary.MNTimeBox
    Friend WithEvents GroupBox2 As MNCommonLibrary.MNGroupBox
    Friend WithEvents RstAllTablesLookup1 As ZendeRio.RSTAllTablesLookup
    Friend WithEvents DGDuration As MNCommonLibrary.MNTimeBox
    Friend WithEvents MnTimeBox1 As MNCommonLibrary.MNTimeBox
    ''' <summary>
    ''' Checked levels are joined with commas into one argument, the fifteenth of the seventeen.
    ''' </summary>
    Friend WithEvents clSeLevels As MNCommonLibrary.MNSecurityLevelCheckedListBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared without WithEvents, so the constructor attaches its Click handler with AddHandler;
    ''' it opens the current row's action by its TAID.
    ''' </summary>
    Friend mnuOpenAction As MNCommonLibrary.MNMenuItem

    ''' <summary>
    ''' Rebuilt on each print from the form caption and the non-empty filter texts.
    ''' </summary>
    Private gReportHeader As ReportHeader
    Private gReportFooter As Footer

    ''' <summary>
    ''' The seventeen placeholders are filled in order by the View handler: codes, edit dates and
    ''' times, table, colour, action dates and times, durations, levels, types, remarks.
    ''' </summary>
    Private Const cQueryStatment As String = "EXEC sprHandleTableAction ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?"

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The null check is needed because no container may have been created, and disposal
        ' happens only on an explicit Dispose, not finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
