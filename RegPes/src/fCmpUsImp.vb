''' <summary>
''' Print dialog of f76ManutCmpExtensao: the values of one extension field (CAMPO_USUARIO of
''' CR_NroSeql) for the company, the branch or the worker handed over, through fImpHistorico.
''' </summary>
Friend Class fCmpUsImp
    Inherits fImpHistorico

    Public Sub New()
        MyBase.New()
        mRelatorio = "racmus"
        mTitulo = "Campos de Extensão do Cadastro"
    End Sub

    Public WriteOnly Property CR_CodAgrupMatricula() As String
        Set(ByVal value As String)
            mCodAgrupMatr = value
        End Set
    End Property

    Public WriteOnly Property CR_Matricula() As Integer
        Set(ByVal value As Integer)
            mNroMatr = value
        End Set
    End Property

    Public WriteOnly Property CR_Candidato() As Short
        Set(ByVal value As Short)
            mCandidato = value
        End Set
    End Property

    ''' <summary>The field printed (0: every field).</summary>
    Public WriteOnly Property CR_NroSeql() As Short
        Set(ByVal value As Short)
            mSeleExtra = If(value > 0, " AND {CAMPO_USUARIO.cusUsuNroSeql} = " & value, "")
        End Set
    End Property

    Public WriteOnly Property CR_NomeParametro() As String
        Set(ByVal value As String)
            mTitulo = "Campos de Extensão do Cadastro" & If(value <> "", " - " & value, "")
        End Set
    End Property

    ''' <summary>Shows the dialog (already loaded by the caller); False when it can't.</summary>
    Public Function CR_Exibe() As Boolean
        On Error GoTo Erro_Exibe
        Frame3.Visible = False
        sAjustaOpcoes()
        Show()
        Return True
Erro_Exibe:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Exibição", 0)
        Return False
    End Function
End Class
