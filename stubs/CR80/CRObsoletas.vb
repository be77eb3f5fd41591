' Stand-in for the maker's module of older shared routines (CRObsoletas): company lists, grid clearing, MATRICULA_EXTERNA rows.
Imports CRSql80.CRBanco

Public Module CRObsoletas
    ''' <summary>System parameter 500 of the company (CST0024 only), read at start and on a change of company.</summary>
    Public P_sParEmp500 As String = ""
    ''' <summary>False when the user may not see salary fields (resource CMPSAL).</summary>
    Public I_fCampoSalario As Boolean = True

    ''' <summary>Empties the grid's cells below its fixed rows; it keeps at least one row to write in.</summary>
    Public Sub CR_sLimpaGrid(ByVal pGrid As Object)
        If pGrid.Rows <= pGrid.FixedRows Then pGrid.Rows = pGrid.FixedRows + 1
        For r As Integer = pGrid.FixedRows To pGrid.Rows - 1
            For c As Integer = 0 To pGrid.Cols - 1
                pGrid.TextMatrix(r, c) = ""
            Next
        Next
    End Sub

    ''' <summary>Lists "code - name" of the companies pUsuario may use in the list box, with pCodEmpresa selected.</summary>
    Public Sub CR_sCarregaEmpresasLstBox(ByVal pLista As Object, ByVal pUsuario As String, ByVal pNivel As Short, ByVal pCodEmpresa As String)
        Dim i = Carrega(pLista, pUsuario, pNivel, pCodEmpresa)
        If i >= 0 Then pLista.Selected(i) = True
    End Sub

    ''' <summary>As CR_sCarregaEmpresasLstBox, for a combo box: pCodEmpresa becomes the chosen item.</summary>
    Public Sub CR_sCarregaEmpresas(ByVal pCombo As Object, ByVal pUsuario As String, ByVal pNivel As Short, ByVal pCodEmpresa As String)
        Dim i = Carrega(pCombo, pUsuario, pNivel, pCodEmpresa)
        If i >= 0 Then pCombo.ListIndex = i
    End Sub

    ' Level 0 and users without restriction see every company; the others the companies of their profiles' branches.
    Private Function Carrega(ByVal pLista As Object, ByVal pUsuario As String, ByVal pNivel As Short, ByVal pCodEmpresa As String) As Integer
        Dim sql As String = "SELECT empCodEmpresa, empRazaoSocial FROM EMPRESA"
        If pNivel > 0 Then sql &= " WHERE EXISTS (SELECT 1 FROM SIS_USUARIO WHERE CodUsuario = ? AND Restricao = 0)" &
            " OR empCodEmpresa IN (SELECT PF.CodEmpresa FROM SIS_PERFIL_FILIAL PF, SIS_USUARIO_PERFIL UP WHERE PF.CodPerfil = UP.CodPerfil AND UP.CodUsuario = ?)"
        Dim rs = If(pNivel > 0, Abre(CRLib80.Conexao(Nothing), sql & " ORDER BY empCodEmpresa", UCase(pUsuario), UCase(pUsuario)),
                               Abre(CRLib80.Conexao(Nothing), sql & " ORDER BY empCodEmpresa"))
        Dim achou As Integer = -1, n As Integer = 0
        Do While Not rs.EOF
            Dim cod As String = Texto(rs.Fields("empCodEmpresa").Value)
            pLista.AddItem(cod & " - " & Texto(rs.Fields("empRazaoSocial").Value))
            If cod = pCodEmpresa Then achou = n
            n += 1
            rs.MoveNext()
        Loop
        rs.Close()
        Return achou
    End Function

    ''' <summary>Adds the MATRICULA_EXTERNA row of pMT (CodEmp, FilChave, Filial, Agrup, Cand, NroMatr, CodPessoa, Nome, UltSituacao). 0 when added, else the error number.</summary>
    Public Function CR_fIncluiMatricExt_UltSit(ByRef pMT As Object) As Integer
        Try
            Abre(CRLib80.Conexao(Nothing), "INSERT INTO MATRICULA_EXTERNA (mteCodEmpresa, mteNroFilialChave, mteNroFilial, mteCodAgrupMatr, mteCandidato," &
                 " mteNroMatrExterno, mteCodPessoa, mteNomeExtenso, mteUltSituacao) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)",
                 pMT.CodEmp, Val(pMT.FilChave), Val(pMT.Filial), pMT.Agrup, Val(pMT.Cand), Val(pMT.NroMatr), pMT.CodPessoa, pMT.Nome, Val(pMT.UltSituacao))
            Return 0
        Catch ex As Exception
            Return If(Err.Number <> 0, Err.Number, 1)
        End Try
    End Function
End Module
