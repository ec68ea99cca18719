' Stand-in for the DevComponents DotNetBar controls, which no registry here serves: the form, its
' ribbon, style manager, combo boxes and image, built on plain Windows Forms.
Namespace DotNetBar
    Public Class Office2007RibbonForm
        Inherits Form

        Public Property EnableGlass As Boolean
    End Class

    Public Class StyleManager
        Inherits System.ComponentModel.Component

        Public Sub New(container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property ManagerColorTint As Color
        Public Property ManagerStyle As eStyle
    End Class

    ''' <summary>
    ''' Shows the quick toolbar items as a menu bar: a ButtonItem with sub items opens them as its
    ''' menu, and the items inside an ItemContainer stand in the menu in its place.
    ''' </summary>
    Public Class RibbonControl
        Inherits Control

        Private ReadOnly Bar As New MenuStrip

        Public Sub New()
            Controls.Add(Bar)
        End Sub

        Public ReadOnly Property BackgroundStyle As ElementStyle = New ElementStyle
        Public Property CaptionVisible As Boolean
        Public Property KeyTipsFont As Font
        Public Property Office2007ColorTable As Rendering.eOffice2007ColorScheme
        Public ReadOnly Property QuickToolbarItems As List(Of BaseItem) = New List(Of BaseItem)
        Public Property Style As eDotNetBarStyle
        Public Property TabGroupHeight As Integer

        ' Items are filled after they are added to the toolbar, so the menu is made when the
        ' control is first shown.
        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            AddMenuItems(QuickToolbarItems, Bar.Items)
        End Sub

        Private Shared Sub AddMenuItems(items As List(Of BaseItem), target As ToolStripItemCollection)
            For Each item In items
                If TypeOf item Is ButtonItem Then
                    Dim button As ButtonItem = item
                    Dim entry As New ToolStripMenuItem(button.Text, button.Image, Sub() button.RaiseClick())
                    AddMenuItems(button.SubItems, entry.DropDownItems)
                    target.Add(entry)
                Else
                    AddMenuItems(item.SubItems, target)
                End If
            Next
        End Sub
    End Class

    Namespace Controls
        Public Class ReflectionImage
            Inherits PictureBox

            Public ReadOnly Property BackgroundStyle As ElementStyle = New ElementStyle
            Public Property ReflectionEnabled As Boolean
        End Class

        ''' <summary>
        ''' An editable combo box that draws each item by its DisplayMember.
        ''' </summary>
        Public Class ComboBoxEx
            Inherits ComboBox

            Public Property Style As eDotNetBarStyle

            Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
                e.DrawBackground()
                If e.Index >= 0 Then
                    TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds, e.ForeColor, TextFormatFlags.Left)
                End If
                e.DrawFocusRectangle()
                MyBase.OnDrawItem(e)
            End Sub
        End Class
    End Namespace
End Namespace

Namespace Editors
    Public Class ComboItem
        Public Property Text As String
        Public Property ImagePosition As HorizontalAlignment
    End Class
End Namespace
