' Stand-in for the lists of the maker's MNAccounting, over the small accounting tables of
' stubs/Database: branches, cost centres and accounts (dbo.Acc, agents in vAgent).
Imports SharedLibrary
Imports MNCommonLibrary

Namespace MNAccounting

    Public Class ACBranchComboBox
        Inherits MNCustomizedComboBox

        Public Sub New()
            QueryStatment = "SELECT ID, NameA FROM acBranch ORDER BY Code"
        End Sub
    End Class

    Public Class ACCostCenterLookupBox
        Inherits MNSpecializedLookupBox

        Public Sub New()
            QueryStatment = "SELECT ID, Code, NameA FROM acCostCenter ORDER BY Code"
            ColumnWidths = New Integer() {0, 30, 70}
        End Sub
    End Class

    Public Class ACAccountLookupBox
        Inherits MNSpecializedLookupBox
        Private Const cQuery As String = "SELECT ID, Code, NameA FROM dbo.Acc"
        Private gShowAgentOnly As Boolean

        Public Sub New()
            QueryStatment = cQuery & " ORDER BY Code"
            ColumnWidths = New Integer() {0, 30, 70}
        End Sub

        ''' <summary>Lists only the accounts of agents.</summary>
        Public Property ShowAgentOnly As Boolean
            Get
                Return gShowAgentOnly
            End Get
            Set(ByVal value As Boolean)
                gShowAgentOnly = value
                QueryStatment = cQuery & If(value, " WHERE ID IN (SELECT agnAcc_ID FROM vAgent)", "") & " ORDER BY Code"
            End Set
        End Property
    End Class

End Namespace
