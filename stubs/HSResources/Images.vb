' Stand-in for the maker's HSResources art: blank placeholder images, a distinct colour for each name.
Imports System.Runtime.CompilerServices

Namespace HSResources

    Public Class Images
        Private Shared ReadOnly gImages As New Dictionary(Of String, Image)

        Private Shared Function Placeholder(<CallerMemberName> Optional ByVal pName As String = "") As Image
            If Not gImages.ContainsKey(pName) Then
                Dim lBitmap As New Bitmap(16, 16)
                Dim lHash As Integer = pName.GetHashCode()
                Using lGraphics As Graphics = Graphics.FromImage(lBitmap), lBrush As New SolidBrush(Color.FromArgb(255, lHash And &HFF, (lHash >> 8) And &HFF, (lHash >> 16) And &HFF))
                    lGraphics.FillRectangle(lBrush, 2, 2, 12, 12)
                End Using
                lBitmap.Tag = pName
                gImages(pName) = lBitmap
            End If
            Return gImages(pName)
        End Function

        Public Shared ReadOnly Property Find As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property GridSettings As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property Page As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property PrintIconSmall As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property Printer As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property Restaurant As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property coSSDERight As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property icoDTTransaction2 As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property icoRECard As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property icoRERealEstate As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property icoRESection As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property icoRETable As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property icoSRActionItem As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property icoSRBuilding As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property icoSRCategory2 As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property icoSSBook As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property icoSSMethod As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property rstTableActionIconFinished As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property rstTableActionIconPlaning As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property rstTableActionIconSmall As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property rstTableActionIconTakenPlace As Image
            Get
                Return Placeholder()
            End Get
        End Property
        Public Shared ReadOnly Property rstTableActionPleaseEnd As Image
            Get
                Return Placeholder()
            End Get
        End Property
    End Class

End Namespace
