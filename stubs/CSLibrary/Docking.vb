' Stand-in for the docking manager of the maker's CSLibrary: the constructor only.
Namespace CSLibrary.Magic.Common
    Public Enum VisualStyle
        IDE
        Plain
        Office2007
    End Enum
End Namespace

Namespace CSLibrary.Magic.Docking
    Public Class DockingManager
        Public Sub New(ByVal pHost As Control, ByVal pStyle As CSLibrary.Magic.Common.VisualStyle)
        End Sub
    End Class
End Namespace
