' Stand-in for DevComponents.DotNetBar (a commercial library no registry serves): only the enum
' values that this project's forms name.
Namespace DevComponents.DotNetBar
    Public Enum eStyle
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2007VistaGlass
        Office2010Silver
        Office2010Blue
        Office2010Black
        Windows7Blue
        VisualStudio2010Blue
        Office2016
    End Enum
    Public Enum eDotNetBarStyle
        OfficeXP
        Office2000
        Office2007
        Office2010
        Metro
        OfficeMobile2014
        StyleManagerControlled
    End Enum
    Public Enum eButtonColor
        BlueWithBackground
        MagentaWithBackground
        OrangeWithBackground
        Office2007WithBackground
    End Enum
    Public Enum eItemAlignment
        Near
        Far
    End Enum
    ''' <summary>
    ''' Only Square is defined in this stub; DotNetBar's eCornerType also has rounded and diagonal
    ''' corners.
    ''' </summary>
    Public Enum eCornerType
        Square
    End Enum
    Public Enum eAmbientSettings
        None
    End Enum
    Public Enum eSuperTabStyle
        Office2010BackstageBlue
    End Enum
    Public Enum eSuperTabLayoutType
        SingleLineFit
    End Enum
    Public Enum eTabStripAlignment
        Top
        Left
    End Enum
    Public Enum eStyleBorderType
        Solid
    End Enum
    Public Enum eStyleTextAlignment
        Center
    End Enum
    Public Enum eColorSchemePart
        PanelBorder
    End Enum
    Public Enum eOrientation
        Vertical
    End Enum
    Public Enum eButtonStyle
        ImageAndText
    End Enum
    Public Enum eProgressItemType
        Standard
        Marquee
    End Enum
End Namespace
