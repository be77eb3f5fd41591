' The types of A_ADM's variables S_Priv, A_FilhaCad, A_QH, A_IC, CtAltCmp, P_IA and PtoMovel.
' Nothing in the program reads or writes any member of them, so they declare none.
Public Class TD_PrivilegioRes
End Class

Public Class TD_TelaAberta
End Class

Public Class TD_CargaHoraria
End Class

Public Class TD_InfoCargo
End Class

Public Class TD_CtrlAltCampos
End Class

Public Class TD_TipoAfast
End Class

Public Class TD_PontoMovel
End Class
