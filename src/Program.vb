Imports System.Configuration

''' <summary>
''' The start: reads the connection setting, makes the main window (an MDI container) and shows the
''' menu inside it.
''' </summary>
Public Module Program

    Public Sub Main()
        SharedLibrary.SLSqlServer.ConnectionString = ConfigurationManager.ConnectionStrings("ZendeRio").ConnectionString
        Application.EnableVisualStyles()
        Dim lMainForm As New Form With {.IsMdiContainer = True, .Text = "ZendeRio", .WindowState = FormWindowState.Maximized}
        SharedLibrary.SLApplication.MainForm = lMainForm
        Dim lMenu As New MnuForm With {.MdiParent = lMainForm}
        lMenu.Show()
        Application.Run(lMainForm)
    End Sub

End Module
