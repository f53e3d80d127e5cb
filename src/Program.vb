Imports System.Configuration

''' <summary>
''' The start: reads the connection setting, makes the main window (an MDI container) and shows the
''' menu inside it.
''' </summary>
Public Module Program

    Public Sub Main()
        SharedLibrary.SLSqlServer.ConnectionString = ConfigurationManager.ConnectionStrings("ZendeRio").ConnectionString
        Application.EnableVisualStyles()
        Application.Run(CreateMainWindow())
    End Sub

    ''' <summary>The main window, with the menu shown inside it.</summary>
    Public Function CreateMainWindow() As Form
        Dim lMainForm As New Form With {.IsMdiContainer = True, .Text = "ZendeRio", .Size = New Size(1024, 768), .WindowState = FormWindowState.Maximized}
        SharedLibrary.SLApplication.MainForm = lMainForm
        Dim lMenu As New MnuForm With {.MdiParent = lMainForm}
        lMenu.Show()
        Return lMainForm
    End Function

End Module
