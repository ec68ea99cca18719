' Stand-in for the DevComponents DotNetBar controls, which no registry here serves: the items of
' the ribbon's quick toolbar and File menu. A ButtonItem raises Click when its menu entry is
' clicked; an ItemContainer only groups the items inside it.
Namespace DotNetBar
    Public Class BaseItem
        Public Property Name As String
        Public ReadOnly Property SubItems As List(Of BaseItem) = New List(Of BaseItem)
    End Class

    Public Class ItemContainer
        Inherits BaseItem

        Public ReadOnly Property BackgroundStyle As ElementStyle = New ElementStyle
        Public Property LayoutOrientation As eOrientation
        Public Property ItemSpacing As Integer
        Public Property MinimumSize As Size
        Public Property HorizontalItemAlignment As eHorizontalItemsAlignment
    End Class

    Public Class ButtonItem
        Inherits BaseItem

        Public Event Click As EventHandler

        Public Property Text As String
        Public Property Image As Image
        Public Property ButtonStyle As eButtonStyle
        Public Property ColorTable As eButtonColor
        Public Property ImagePaddingHorizontal As Integer
        Public Property SubItemsExpandWidth As Integer

        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class Office2007StartButton
        Inherits ButtonItem

        Public Property AutoExpandOnClick As Boolean
        Public Property CanCustomize As Boolean
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property ImagePaddingVertical As Integer
        Public Property ShowSubItems As Boolean
    End Class
End Namespace
