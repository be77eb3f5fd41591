' Stand-in for the MSFlexGrid ActiveX control's type library (MSFlexGridLib): the setting enums, in every spelling the code uses.
Namespace VBLibrary.MSFlexGridLib
    Public Enum AlignmentSettings
        flexAlignLeftTop = 0
        flexAlignLeftCenter = 1
        flexAlignLeftBottom = 2
        flexAlignCenterCenter = 4
        AlignMiddleCenter = 4
        flexAlignCenterBottom = 5
        flexAlignRightCenter = 7
        ''' <summary>Text to the left, numbers to the right (the default).</summary>
        flexAlignGeneral = 9
    End Enum

    Public Enum GridLineSettings
        flexGridNone = 0
        None = 0
        flexGridFlat = 1
    End Enum

    Public Enum AppearanceSettings
        flexFlat = 0
        Flat = 0
        flex3D = 1
    End Enum

    Public Enum BorderStyleSettings
        flexBorderNone = 0
        None = 0
        flexBorderSingle = 1
    End Enum

    Public Enum FocusRectSettings
        flexFocusNone = 0
        None = 0
        flexFocusLight = 1
    End Enum

    Public Enum HighLightSettings
        flexHighlightNever = 0
        Never = 0
        flexHighlightAlways = 1
        flexHighlightWithFocus = 2
    End Enum

    ''' <summary>
    ''' Only selection by row exists here; MSFlexGrid also has flexSelectionFree (0) and
    ''' flexSelectionByColumn (2).
    ''' </summary>
    Public Enum SelectionModeSettings
        flexSelectionByRow = 1
        ByRow = 1
    End Enum

    Public Enum AllowUserResizeSettings
        flexResizeNone = 0
        flexResizeColumns = 1
        Columns = 1
    End Enum

    Public Enum ScrollBarsSettings
        flexScrollBarHorizontal = 1
        flexScrollBarVertical = 2
        Vertical = 2
        flexScrollBarBoth = 3
    End Enum

    Public Enum MergeCellsSettings
        flexMergeFree = 1
    End Enum
End Namespace
