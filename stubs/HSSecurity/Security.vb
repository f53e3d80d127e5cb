' Stand-in for the maker's HSSecurity, a sign-in service: one signed-in user who holds every
' permission. The verifiers keep their permission lists; SetOwnerState has nothing to refuse.
Namespace HSSecurity

    Public Class SeTypes
        Public Enum SeAction
            Read
            Write
            ReadWrite
            Add
            Insert
            Delete
            View
            Print
        End Enum

        Public Enum SeLogicalOperator
            [And]
            [Or]
        End Enum
    End Class

    Public Class SePermissionsVerifier
        Public Class PermissionListItem
            Public ReadOnly PermissionName As String
            Public ReadOnly Action As SeTypes.SeAction

            Public Sub New(ByVal pPermissionName As String, ByVal pAction As SeTypes.SeAction, Optional ByVal pFieldName As String = Nothing, Optional ByVal pFieldValue As Object = Nothing, Optional ByVal pSecurityLevel As Object = Nothing)
                PermissionName = pPermissionName
                Action = pAction
            End Sub
        End Class

        Public ReadOnly Property Permissions As New List(Of PermissionListItem)
        Public Property PermissionsRelation As SeTypes.SeLogicalOperator

        ''' <summary>The signed-in user holds every permission, so the owner's state stays as it is.</summary>
        Public Sub SetOwnerState()
        End Sub
    End Class

    Public Class SeDataBinderPermissionsVerifier
        Public Class AddPermissionListItem
            Inherits SePermissionsVerifier.PermissionListItem

            Public Sub New(ByVal pPermissionName As String, ByVal pAction As SeTypes.SeAction, ByVal pFieldName As String, ByVal pFieldValue As Object, ByVal pCheckSecurityLevel As Boolean, Optional ByVal pSecurityLevel As Object = Nothing)
                MyBase.New(pPermissionName, pAction, pFieldName)
            End Sub
        End Class

        Public ReadOnly Property AddPermissions As New List(Of AddPermissionListItem)
        Public ReadOnly Property DeletePermissions As New List(Of SePermissionsVerifier.PermissionListItem)
        Public ReadOnly Property ReadPermissions As New List(Of SePermissionsVerifier.PermissionListItem)
        Public ReadOnly Property WritePermissions As New List(Of SePermissionsVerifier.PermissionListItem)
        Public Property SecurityLevelFieldName As String = ""
    End Class

End Namespace
