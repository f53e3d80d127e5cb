Namespace RSTReports

    ''' <summary>
    ''' The header of the table action processing report: a title and the filters used.
    ''' </summary>
    Public Class ReportHeader
    End Class

    ''' <summary>
    ''' The footer of the table action processing report.
    ''' </summary>
    Public Class Footer
    End Class

End Namespace
