Option Strict Off
Option Explicit On

Imports Microsoft.Win32

''' <summary>
''' Registry reads and writes of the module: the settings the installer writes under
''' HKLM\SOFTWARE\Mitadex\&lt;version&gt; and what the module keeps there itself (last company, form places).
''' </summary>
Public Module CR77RegMgr

    Public oRegistry As New CR77Registro

    ''' <summary>The application's key, relative to HKLM: SOFTWARE\Mitadex\&lt;version&gt;\Aplicativo.</summary>
    Public ReadOnly Property CR_sChaveAplicativo As String
        Get
            Return "SOFTWARE\Mitadex\" & CR77LibLogin.HSIS.VERSAO & "\Aplicativo"
        End Get
    End Property

    ''' <summary>A value under HKLM\pChave; pPadrao when the key or the value is missing.</summary>
    Public Function CR_LeRegistro(ByVal pChave As String, ByVal pNome As String, ByVal pPadrao As Object) As Object
        Using k As RegistryKey = Registry.LocalMachine.OpenSubKey(pChave)
            If k Is Nothing Then Return pPadrao
            Return k.GetValue(pNome, pPadrao)
        End Using
    End Function

    Public Function CR_GravaRegistro(ByVal pChave As String, ByVal pNome As String, ByVal pValor As Object) As Boolean
        Using k As RegistryKey = Registry.LocalMachine.CreateSubKey(pChave)
            k.SetValue(pNome, pValor)
        End Using
        Return True
    End Function

    ''' <summary>A registry key named by root (CR_HKEY: HKLM, the only root the screens name), permanent key and sub-key, as the screens set it up.</summary>
    Public Class CR77Registro
        Public CR_HKEY As Integer = Global.CR77Glob.CR77Tipos.crHKEY_LOCAL_MACHINE
        Public CR_PermanentKey As String = "SOFTWARE"
        Public CR_SubKey As String = ""

        Private ReadOnly Property sChave(ByVal pSecao As String) As String
            Get
                Return CR_PermanentKey & "\" & CR_SubKey & If(pSecao = "", "", "\" & pSecao)
            End Get
        End Property

        ''' <summary>Writes pValor as pNome under the section; True when written.</summary>
        Public Function CR_GravaValor(ByVal pSecao As String, ByVal pNome As String, ByVal pValor As Object) As Boolean
            Using k As RegistryKey = Registry.LocalMachine.CreateSubKey(sChave(pSecao))
                k.SetValue(pNome, CStr(pValor))
            End Using
            Return True
        End Function
    End Class

End Module
