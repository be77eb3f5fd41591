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

    ''' <summary>A registry key named by root (CR_HKEY), permanent key and sub-key, as the screens set it up.</summary>
    Public Class CR77Registro
        Public CR_HKEY As Integer = Global.CR77Glob.CR77Tipos.crHKEY_LOCAL_MACHINE
        Public CR_PermanentKey As String = "SOFTWARE"
        Public CR_SubKey As String = ""

        Private Function fRaiz() As RegistryKey
            Return If(CR_HKEY = Global.CR77Glob.CR77Tipos.crHKEY_CURRENT_USER, Registry.CurrentUser, Registry.LocalMachine)
        End Function

        Private ReadOnly Property sChave(ByVal pSecao As String) As String
            Get
                Return CR_PermanentKey & "\" & CR_SubKey & If(pSecao = "", "", "\" & pSecao)
            End Get
        End Property

        ''' <summary>Writes pValor as pNome under the section; True when written.</summary>
        Public Function CR_GravaValor(ByVal pSecao As String, ByVal pNome As String, ByVal pValor As Object) As Boolean
            Using k As RegistryKey = fRaiz().CreateSubKey(sChave(pSecao))
                k.SetValue(pNome, CStr(pValor))
            End Using
            Return True
        End Function

        Public Function CR_LeValor(ByVal pSecao As String, ByVal pNome As String, Optional ByVal pPadrao As String = "") As String
            Using k As RegistryKey = fRaiz().OpenSubKey(sChave(pSecao))
                If k Is Nothing Then Return pPadrao
                Return CStr(k.GetValue(pNome, pPadrao))
            End Using
        End Function
    End Class

End Module
