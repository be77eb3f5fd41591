Option Strict Off
Option Explicit On

''' <summary>The privileges the module checks by name (levels of CRSegMgr80.crEnumPrivilegios).</summary>
Public Module CR77SegMgr
    Public Const giPRIV_INCLUSAO As Short = CRSegMgr80.crEnumPrivilegios.crPrivInclui
End Module
