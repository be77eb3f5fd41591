' Stand-in for the VB6 run-time library's constants (VBRUN), as the migrated code names them.
Namespace VBLibrary
    Public Module VBRUN
        ''' <summary>
        ''' Only three of VB6's mouse pointers are defined in this stub; VB6 also has others, such
        ''' as vbCrosshair = 2.
        ''' </summary>
        Public Enum MousePointerConstants As Short
            vbDefault = 0
            vbArrow = 1
            vbHourglass = 11
        End Enum

        ''' <summary>
        ''' VB6 also has vbGrayed = 2, which this stub leaves out.
        ''' </summary>
        Public Enum CheckBoxConstants As Short
            vbUnchecked = 0
            vbChecked = 1
        End Enum

        Public Enum ComboBoxConstants As Short
            vbComboDropdownList = 2
        End Enum

        Public Enum AlignmentConstants As Short
            vbCenter = 2
        End Enum

        Public Enum FormBorderStyleConstants As Short
            vbFixedSingle = 1
            FixedSingle = 1
            VB6FixedSingle = 1
            [Single] = 1
            sbSizeable = 2
            vbFixedDouble = 3
        End Enum

        Public Enum AlignConstants As Short
            vbAlignNone = 0
            vbAlignTop = 1
            VB6Top = 1
        End Enum

        Public Enum ScaleModeConstants As Short
            vbUser = 0
            vbTwips = 1
            vbPoints = 2
            vbPixels = 3
            VB6Pixels = 3
        End Enum

        Public Enum ScrollBarConstants As Short
            vbVertical = 2
        End Enum

        Public Enum ButtonConstants As Short
            vbButtonGraphical = 1
        End Enum

        Public Enum FormShowConstants As Short
            vbModeless = 0
            vbModal = 1
        End Enum

        ' The constants the files use without their enum's name.
        Public Const vbDefault As MousePointerConstants = MousePointerConstants.vbDefault
        Public Const vbHourglass As MousePointerConstants = MousePointerConstants.vbHourglass
        Public Const vbUnchecked As CheckBoxConstants = CheckBoxConstants.vbUnchecked
        Public Const vbChecked As CheckBoxConstants = CheckBoxConstants.vbChecked
    End Module
End Namespace
