Option Strict Off
Option Explicit On

''' <summary>The history of a person's supervisors (HIST_CHEFIAS), one row per CodPessoa and DataAlteracao.</summary>
Friend Class o77HistChefias
    Inherits oTabela

    Public CodPessoa As Integer
    Public DataAlteracao As Object
    Public CodPessoaSuperv As Integer
    Public CodEmpresaSuperv As String
    Public NroFilialSuperv As Short

    Public Sub New()
        MyBase.New("HIST_CHEFIAS", "", "CodPessoa", "DataAlteracao")
    End Sub

    ''' <summary>Inserts the row of pObjeto; on the day of a row already there, updates it.</summary>
    Public Sub Inclui(ByVal pObjeto As o77HistChefias)
        pObjeto.Grava(If(pObjeto.ExisteChave(), 0, 1))
    End Sub

End Class
