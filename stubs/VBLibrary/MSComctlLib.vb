' Stand-in for the Windows Common Controls type library (MSComctlLib): the TreeView enums the code uses.
Namespace VBLibrary.MSComctlLib
    Public Enum LabelEditConstants
        ''' <summary>The user may edit a node's text in place.</summary>
        tvwAutomatic = 0
        tvwManual = 1
    End Enum

    ''' <summary>Bits: 1 pictures, 2 plus/minus signs, 4 tree lines.</summary>
    Public Enum TreeStyleConstants
        tvwTreelinesPlusMinusPictureText = 7
    End Enum

    Public Enum TreeRelationshipConstants
        ''' <summary>The new node follows the relative node, under the same parent.</summary>
        tvwNext = 2
        ''' <summary>The new node is the relative node's last child.</summary>
        tvwChild = 4
    End Enum
End Namespace
