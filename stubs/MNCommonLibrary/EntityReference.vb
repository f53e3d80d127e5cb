' Stand-in for the entity reference helpers of the maker's MNCommonLibrary: a menu item that puts
' a reference to the navigator's current row on the clipboard.
Imports SharedLibrary

Namespace MNCommonLibrary

    Public Class EntityReferenceCopyMenuItemHelper
        Protected Const cItemName As String = "EntityReferenceCopyMenuItem"

        Public Shared Sub RemoveShortcutMenu(ByVal pItems As Menu.MenuItemCollection)
            If pItems.ContainsKey(cItemName) Then pItems.RemoveByKey(cItemName)
        End Sub
    End Class

    Public Class DataBinderEntityReferenceCopyMenuItemHelper
        Inherits EntityReferenceCopyMenuItemHelper
        Private ReadOnly gTypeName As String
        Private ReadOnly gBinder As SLDataBinder
        Private ReadOnly gItem As New MNMenuItem With {.Name = cItemName, .Caption = New DualStrings("نسخ المرجع", "Copy Reference")}

        Public Sub New(ByVal pTypeName As String, ByVal pCaption As String, ByVal pBinder As SLDataBinder)
            gTypeName = pTypeName
            gBinder = pBinder
            AddHandler gItem.Click, Sub() Clipboard.SetText(Reference())
        End Sub

        ''' <summary>The reference: the card's type name and the row's ID.</summary>
        Public Function Reference() As String
            Return gTypeName & ":" & Convert.ToString(gBinder.CurrentRowID)
        End Function

        Public Sub AddShortcutMenuItemToMenu(ByVal pItems As Menu.MenuItemCollection)
            pItems.Add(gItem)
        End Sub

        Public Sub ShowShortcutMenuItemByDataBinderState()
            gItem.Visible = Not gBinder.IsNewRow AndAlso gBinder.CurrentRow IsNot Nothing
        End Sub
    End Class

End Namespace
