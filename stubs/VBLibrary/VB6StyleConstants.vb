' Stand-in for the VB6 compatibility library's style constants of its controls (VBLibrary can't be had).
Namespace VBLibrary
    ''' <summary>VB6 BackStyle: 0 transparent (the parent shows through), 1 opaque.</summary>
    Public Enum VB6BackStyleConstants As Short
        vbTransparent = 0
        vb6Transparent = 0
        Transparent = 0
        ddTransparent = 0
        vb6_0_Transparent = 0
        vb0Transparente = 0
        vb6BSTransparent = 0
        VB6_Transparent = 0
    End Enum

    ''' <summary>VB6 Appearance: 0 flat, 1 3D.</summary>
    Public Enum VB6AppearanceConstants As Short
        vb6Flat = 0
        vbFlat = 0
        vbAppearFlat = 0
        VB6FlatM = 0
        VB6FlatAppearance = 0
        Flat = 0
        vb6InFlat = 0
        vb6FlatLook = 0
        [vb6] = 0
        ddFlat = 0
        vb2D = 0
        vb6AppearFlat = 0
        ccFlat = 0
        vb6_0_Flat = 0
    End Enum

    ''' <summary>VB6 BorderStyle of labels and picture boxes: 0 none, 1 fixed single (the values of WinForms' BorderStyle).</summary>
    Public Enum VB6BorderStyleConstants As Short
        vbFixedSingle = 1
        FixedSingle = 1
        vb6FixedSingle = 1
        vbBSSingle = 1
        vb6Fixed = 1
        Fixed_Single = 1
        vbBSSolid = 1
        vbBSLine = 1
        vbBSThin = 1
        Solid = 1
        ddFixedSingle = 1
        vb6BSFixedSingle = 1
        vb6_3D_Thickness1 = 1
        VB6_Fixed_Single = 1
    End Enum
End Namespace
