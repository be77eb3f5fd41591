' Stand-in for the enums of the VB6 Masked Edit control (MSMask), as the VBLibrary compatibility library names them.
Namespace VBLibrary.MSMask
    ''' <summary>ClipMode: 0 copies the literals of the mask with the text, 1 leaves them out.</summary>
    Public Enum ClipModeConstants As Short
        IncludeLiterals = 0
        ClipLiteralsAndPrompts = 0
        mskExcludeLiterals = 1
        mskExcludePromptAndLiterals = 1
        ExcludeLiterals = 1
    End Enum
End Namespace
