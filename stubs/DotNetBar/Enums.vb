' Stand-in for the DevComponents DotNetBar controls, which no registry here serves: the style
' settings that the editor's form sets. The stand-in stores them and draws with plain Windows Forms.
Namespace DotNetBar
    Public Enum eStyle
        Office2007VistaGlass
    End Enum

    Public Enum eDotNetBarStyle
        StyleManagerControlled
    End Enum

    Public Enum eCornerType
        Square
    End Enum

    Public Enum eStyleTextAlignment
        Center
    End Enum

    Public Enum eOrientation
        Vertical
    End Enum

    Public Enum eHorizontalItemsAlignment
        Right
    End Enum

    Public Enum eButtonStyle
        ImageAndText
    End Enum

    Public Enum eButtonColor
        OrangeWithBackground
    End Enum

    Public Enum eHotTrackingStyle
        Image
    End Enum

    Public Class ElementStyle
        Public Property CornerType As eCornerType
        Public Property [Class] As String
        Public Property TextAlignment As eStyleTextAlignment
    End Class

    Namespace Rendering
        Public Enum eOffice2007ColorScheme
            VistaGlass
        End Enum
    End Namespace
End Namespace
