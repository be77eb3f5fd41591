Option Strict Off
Option Explicit On

<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("RegPes.Tests")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("TryRegPes")>

''' <summary>The module's global variables, and the input-idle clock the lock timer reads.</summary>
Public Module CR77Glob

    ''' <summary>The command line the module was started with (A_Main).</summary>
    Public gsCommand As String = ""
    ''' <summary>The version the licence grants; stays empty while no licence is granted.</summary>
    Public gVersaoLicenca As String = ""
    ''' <summary>Days ahead of the last warning list (contracts or leave returns) shown at company selection.</summary>
    Public DiasPrazoVenctoContrato As Short
    Public oFator As CRFatorMgr80.CRGerenciadorFatores
    ''' <summary>The toolbar's calendar.</summary>
    Public oCalend As New CR77Calendario

    Public Structure LASTINPUTINFO
        Public cbSize As Integer
        Public dwTime As Integer
    End Structure

    Private miUltimaEntrada As Integer = Environment.TickCount
    Private mbFiltro As Boolean

    ''' <summary>Milliseconds since the system started (the clock the idle time is measured with).</summary>
    Public Function GetTickCount() As Integer
        Return Environment.TickCount
    End Function

    ''' <summary>The time of the user's last key or mouse input in the module, on the GetTickCount clock.</summary>
    Public Function GetLastInputInfo(ByRef plii As LASTINPUTINFO) As Boolean
        If Not mbFiltro Then
            System.Windows.Forms.Application.AddMessageFilter(New CR77FiltroEntrada)
            mbFiltro = True
        End If
        plii.dwTime = miUltimaEntrada
        Return True
    End Function

    ''' <summary>Notes the time of every keyboard and mouse message the module receives.</summary>
    Private Class CR77FiltroEntrada
        Implements System.Windows.Forms.IMessageFilter
        Public Function PreFilterMessage(ByRef m As System.Windows.Forms.Message) As Boolean Implements System.Windows.Forms.IMessageFilter.PreFilterMessage
            ' WM_KEYFIRST..WM_KEYLAST (&H100-&H109) and WM_MOUSEFIRST..WM_MOUSELAST (&H200-&H20E)
            If (m.Msg >= &H100 And m.Msg <= &H109) Or (m.Msg >= &H200 And m.Msg <= &H20E) Then miUltimaEntrada = Environment.TickCount
            Return False
        End Function
    End Class

End Module

Namespace Global.CR77Glob
    ''' <summary>Constants the screens use by name (a file that imports CR77Glob.CR77Tipos).</summary>
    Public Module CR77Tipos
        Public Const crHKEY_LOCAL_MACHINE As Integer = &H80000002
        ''' <summary>Parameter kind of the company's parameters (the GEF parameters of a company).</summary>
        Public Const crFAD_GEF077 As Short = 1
    End Module
End Namespace
