' Stand-in for the DevComponents DotNetBar suite (a commercial control library that no registry
' here serves): the enumerations the project's forms set, with the values they use.
Namespace DevComponents.DotNetBar

    Public Enum eButtonColor
        Flat
        BlueOrb
        Magenta
        OrangeWithBackground
    End Enum

    ''' <summary>
    ''' Only three styles are here; DotNetBar's enumeration has more, such as Office2007, so numeric
    ''' values need not match the library's.
    ''' </summary>
    Public Enum eDotNetBarStyle
        VS2010
        Metro
        StyleManagerControlled
    End Enum

    Public Enum eCornerType
        Square
        Rounded
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum

    Public Enum eHotTrackingStyle
        [Default]
        Image
    End Enum

    Public Enum eSuperTabLayoutType
        SingleLine
        MultiLine
    End Enum

    Public Enum eSuperTabStyle
        Office
        Office2010BackstageBlue
    End Enum

    Public Enum eCollapseDirection
        TopToBottom
        BottomToTop
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelBorder
        ItemText
        BarDockedBorder
    End Enum

    Public Enum eSymbolSet
        Awesome
        Material
    End Enum

    Public Enum eButtonTextAlignment
        Center
        Left
        Right
    End Enum

    Public Enum eItemAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eToastPosition
        TopCenter
        MiddleCenter
        BottomCenter
    End Enum

End Namespace
