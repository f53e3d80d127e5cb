''' <summary>
''' Groups two enums: entity levels restaurant, section, table, and action kinds.
''' </summary>
Public Class RSTCommon
    Public Enum ItemType As Byte
        Restaurant = 0
        Section = 1
        Table = 2
    End Enum
    Public Enum ActionType As Integer
        None = 0
        NavigateTo = 1
        CreateNew = 2
    End Enum

End Class
