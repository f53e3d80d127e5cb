' Stand-in for the maker's LabelPrinter: the label printer is a device and is not rebuilt. A plain
' dialog runs the label's query and shows the rows that would be printed.
Imports SharedLibrary

Namespace LPCommon
    Public Class TableColumnInfo
    End Class
End Namespace

Namespace LabelPrinter

    Public Enum LabelType
        rstTableActionSingle
    End Enum

    Public Class LPMainForm
        Inherits SLForm
        Public ReadOnly LabelGrid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .Name = "LabelGrid"}

        Public Sub New(ByVal pQuery As String, ByVal pColumns As LPCommon.TableColumnInfo, ByVal pLabelID As Integer, ByVal pType As LabelType, ByVal pPrinter As Object, ByVal pCaption As DualStrings)
            Name = "LPMainForm"
            Caption = pCaption
            ClientSize = New Size(600, 200)
            Controls.Add(LabelGrid)
            LabelGrid.DataSource = SLDb.Fill(pQuery).Tables(0)
        End Sub
    End Class

End Namespace
