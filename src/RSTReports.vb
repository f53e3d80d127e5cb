Namespace RSTReports

    ''' <summary>
    ''' The header of the table action processing report: a title and the filters used.
    ''' </summary>
    Public Class ReportHeader
        Inherits HSReport.ReportSection

        Public Sub New(ByVal pTitle As String, ByVal pFilters As IEnumerable(Of String))
            Lines.Add(pTitle)
            Lines.AddRange(pFilters)
        End Sub
    End Class

    ''' <summary>
    ''' The footer of the table action processing report.
    ''' </summary>
    Public Class Footer
        Inherits HSReport.ReportSection

        Public Sub New()
            Lines.Add(SharedLibrary.SLLocalization.SwitchStrings("تاريخ الطباعة: ", "Printing date: ") & DateTime.Now.ToString("dd/MM/yyyy HH:mm"))
        End Sub
    End Class

End Namespace
