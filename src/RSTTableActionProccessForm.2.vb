Imports MNCommonLibrary
Imports MNAccounting
Imports HSDatabaseManagement
Imports ZendeRio.RSTReports
Imports MNCommonLibrary.MNCommonGeneralLibrary

Partial Public Class RSTTableActionProccessForm
    Inherits MNForm


End Class
