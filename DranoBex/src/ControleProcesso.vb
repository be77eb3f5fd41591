''' <summary>
''' Takes no arguments and returns nothing, so any parameterless Sub fits.
''' </summary>
Public Delegate Sub Completedelegate()

'Evento para atualizar os controles do form de controle
Public Delegate Sub ProgressChangeDelegate(ByVal Persentage As Double, ByRef Cancel As Boolean)

''' <summary>
''' State shared by the installer's steps, from the first screen to the last.
''' </summary>
Public Module ControleProcesso

    ' cr1Componentes shares cr0Completa's value: fEtapa2 tests it to take the repository branch (unpack the rar) that only a complete install needs.
    Public Enum td_TipoInstalacao
        cr0Completa = 0
        cr1Componentes = 0
        cr1Estacao = 1
        cr2atualizacao = 2
    End Enum

    Public Enum td_ResulInstalacao
        cr0Sucesso = 0
        cr1Falha = 1
        cr2Cancelado = 2
        cr3SucessoDesinstalacao = 3
        cr4FalhaDesinstalacao = 4
    End Enum

    ' True when the user chose to update the registered installation.
    Public bAtualizacao As Boolean
    Public bTipoInstalacao As td_TipoInstalacao
    ' Folders of the registered installation; fEtapa1's designer reads them before anything is registered.
    Public versaoInstaladaDirRep As String = ""
    Public versaoInstaladaDirComp As String = ""
    ' Folders chosen in fEtapa1.
    Public mDirRepositorio As String
    Public mDirRoot As String
    Public resultInstalacao As td_ResulInstalacao

End Module
