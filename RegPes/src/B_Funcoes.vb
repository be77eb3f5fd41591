''' <summary>
''' Builds the field lists of the employee and dependant export forms and runs single-value lookups
''' against the personnel database.
''' </summary>
Module B_Funcoes
''' <summary>
''' Set to 189 on every call of fMontaEstruturaCampos, whichever form is built.
''' </summary>
Public iCtlCmpNormal As Integer

''' <summary>
''' First index after the fixed fields, where the customer-specific fields begin. It is 211 after an
''' employee build and 62 after a dependant build.
''' </summary>
Public iCtlCmpCustom As Integer
''' <summary>
''' First index of the user-defined fields. Only the employee build sets it, so after a dependant
''' build it keeps its previous value.
''' </summary>
Public iCtlCmpUsuario As Integer

''' <summary>
''' Rebuilt from scratch by each fMontaEstruturaCampos call. Entries live at index 1 and up; element
''' 0 is never filled.
''' </summary>
Private vEstruturaCampos() As TEstruturaCampos

''' <summary>
''' Turns a stored payroll characteristic code into its label. For pTipo 1, 3, 4 and 5, code 0 is
''' "Normal" and any other value is "Compl.". For pTipo 2, code 3 is "Normal" and any other value is
''' "Colet.". For any other pTipo the result is never assigned, so Nothing comes back.
''' F_fCaracFolhaNum is the reverse and must change with it.
''' </summary>
Public Function F_fCaracFolhaLit(ByRef pCarac As Object, ByRef pTipo As Short) As String
   ' Neither parameter is assigned in this function, so passing them ByRef leaves the caller's
   ' variables as they were. Trace for type 4 with code 2: it falls in the first Case, 2 is not 0,
   ' and the label comes back as "Compl.". Types 1, 3, 4 and 5 share one coding here, so adding a
   ' type to that Case list gives it the same 0-is-normal rule.
   Select Case pTipo
      Case 1, 3, 4, 5
         ' pCarac is late-bound, so the numeric string "0" also counts as 0.
         If pCarac = 0 Then
            F_fCaracFolhaLit = "Normal"
         Else
            F_fCaracFolhaLit = "Compl."
         End If
      Case 2
         ' Only code 3 is normal for type 2. Code 0, the normal code for every other type, reads
         ' here as "Colet.". Because pCarac is late-bound, a numeric string such as "3" also
         ' matches.
         If pCarac = 3 Then
            F_fCaracFolhaLit = "Normal"
         Else
            F_fCaracFolhaLit = "Colet."
         End If
   End Select
End Function

''' <summary>
''' Reverse of F_fCaracFolhaLit. Only the exact text "Normal" gives the normal code, 0 or 3 for
''' pTipo 2. Every other text, including "", gives 1, or 4 for pTipo 2. A pTipo 2 code such as 5
''' therefore reads as "Colet." and converts back to 4. Any other pTipo returns 0.
''' </summary>
Public Function F_fCaracFolhaNum(ByRef pCarac As Object, ByRef pTipo As Short) As Short
   ' The Case grouping matches F_fCaracFolhaLit, so a label produced there for a given pTipo reads
   ' back here under that same pTipo. A label read back under another pTipo can give a different
   ' code: "Normal" is 0 under type 1 but 3 under type 2.
   Select Case pTipo
      Case 1, 3, 4, 5
         ' The comparison with "Normal" is exact, so a label with a surrounding space, such as
         ' "Normal ", does not match and gives 1. Round trip for type 1: code 0 becomes "Normal"
         ' and then 0 again, while code 2 becomes "Compl." and then 1. Any nonzero code therefore
         ' comes back as 1, not as the value it started from.
         If pCarac = "Normal" Then
            F_fCaracFolhaNum = 0
         Else
            F_fCaracFolhaNum = 1
         End If
      Case 2
         If pCarac = "Normal" Then
            ' Round trip for type 2: code 3 becomes "Normal" and then 3, and code 4 becomes
            ' "Colet." and then 4. Those are the only two type 2 codes that return unchanged.
            F_fCaracFolhaNum = 3
         Else
            F_fCaracFolhaNum = 4
         End If
   End Select
End Function

''' <summary>
''' Builds the list of fields an export form offers, chosen by the form's Name: f77ExpColaboradores
''' or f77ExpDependentes. Each entry holds a display label (NomeColuna), a SELECT expression
''' (CampoSql) and an order key (OrdemReal); entries start at index 1. The function also sets
''' iCtlCmpNormal and iCtlCmpCustom, plus iCtlCmpUsuario for the employee list, which is the only
''' list that reads ESTRUT_CAMPO_USUARIO.
''' </summary>
Public Function fMontaEstruturaCampos(ByRef pFrm As VBLibrary.VB6Form, Optional ByRef pOrdem As Short = 0) As TEstruturaCampos()
' Any runtime error below jumps to L_Err, including one raised by the module option call, by
' reading a form property or by the query on ESTRUT_CAMPO_USUARIO. CR_TrataErros then decides
' whether to resume or to leave.
On Error GoTo L_Err
' Opened only by the user-field query in the employee branch. L_Exit tests it for Nothing before
' closing it, so the other branches can skip it.
Dim vRs As ADODB.Recordset
' Holds the code CR_TrataErros returns. Only the value 5 changes the flow, by resuming after the
' failing statement.
Dim vErro As Short
' Serves first as the entry counter while the lists are built. After that it is the outer loop
' index of both ordering Cases, so its final build value is not kept.
Dim vIndice As Short
' Inner index of the exchange sort. It is unrelated to the pOrdem parameter, despite the similar
' name.
Dim vOrdem As Short
' Becomes True once a full pass of the sort makes no swap, and that ends the Do loop.
Dim vContinua As Boolean
' Holds the array that the ordering step rearranges. A second CloneArray6 call hands it back as
' the result.
Dim vCampos() As TEstruturaCampos

' Used only to build the user-field query in the employee branch.
Dim vSql As String
Dim vTrocaIndice As String
Dim vTrocaCampoUsuario As String
Dim vTrocaColuna As String
Dim vTrocaOrdemReal As String

   vSql = ""
   vTrocaIndice = ""
   vTrocaCampoUsuario = ""
   vTrocaColuna = ""
   vTrocaOrdemReal = ""

   ' Assigned before the form name is checked, so even a call for an unrecognised form sets it,
   ' always to 189.
   iCtlCmpNormal = 189
   Dim vModuloGC As Boolean
   Dim vOpcao As String = ""
   ' Reads option 6/13 of the module. The test below uses only the text this call places in
   ' vOpcao, passed by reference.
   vModuloGC = CR77Lib.oFAD.CR_fGetOpcaoModulo(6, 13, vOpcao)

   ' Team columns are on only when this module option's text, trimmed, is "1" or "2". An empty or
   ' any other value turns them off.
   If Trim(vOpcao) = "1" Or Trim(vOpcao) = "2" Then
       vModuloGC = True
   Else
       vModuloGC = False
   End If

   ' vIndice is still 0 here, so this drops whatever a previous call left in the module array and
   ' keeps only the unused element 0. A form name not listed below therefore yields just that
   ' element.
   ReDim vEstruturaCampos(vIndice)

   ' Matched on the form's Name string. Renaming either export form makes it fall through to the
   ' empty result.
   Select Case pFrm.Name
      ' The employee list has 210 fixed entries at indexes 1 to 210. Entries for the logged-in
      ' customer follow, and after them one entry per row of ESTRUT_CAMPO_USUARIO. Indexes from
      ' 162 onward do not depend on the team option, because both team entries are always present.
      Case "f77ExpColaboradores"

         ' From here on, each entry grows the array by one with ReDim Preserve and is filled in
         ' place. Indice equals the entry's array index. OrdemReal is the entry's place when the
         ' caller asks for pOrdem = 1.
         vIndice = 1
         ' ReDim Preserve reallocates the array one element larger and keeps the earlier entries.
         ' The upper bound therefore always equals the last vIndice assigned, and the ordering
         ' step relies on that when it loops to UBound.
         ReDim Preserve vEstruturaCampos(vIndice)
         ' Indice is kept equal to the array position throughout the build. Case 0 of the ordering
         ' step depends on that when it copies Indice into OrdemReal, which gives positions 1, 2,
         ' 3 and so on.
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Empresa"
         vEstruturaCampos(vIndice).CampoSql = "empCodEmpresa"
         ' 1 is the smallest OrdemReal in the employee list, so with pOrdem = 1 this entry comes
         ' first.
         vEstruturaCampos(vIndice).OrdemReal = 1

         vIndice = 2
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome Empresa"
         vEstruturaCampos(vIndice).CampoSql = "empRazaoSocial"
         vEstruturaCampos(vIndice).OrdemReal = 2

         vIndice = 3
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Matricula"
         vEstruturaCampos(vIndice).CampoSql = "mteNroMatrExterno"
         ' Built third but ordered fifth. Sorted by OrdemReal, the list opens with Cód. Empresa
         ' (1), Nome Empresa (2), Cód. Filial (3), Nome Filial (4) and then Matricula (5). The two
         ' branch entries are built at indexes 7 and 8 but carry 3 and 4.
         vEstruturaCampos(vIndice).OrdemReal = 5

         vIndice = 4
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Dep. IRRF"
         ' mteCodPessoa is selected several times in this list, as CodPes1 to CodPes4 and in the
         ' user fields. The alias is what tells these result columns apart, so each alias must
         ' stay unique within the list.
         vEstruturaCampos(vIndice).CampoSql = "mteCodPessoa AS CodPes1"
         ' 177 and 178 place the two dependant-count columns after Horas Semanais (176) in sorted
         ' order. Entries built fourth and fifth therefore land near the end of the fixed fields
         ' when pOrdem = 1.
         vEstruturaCampos(vIndice).OrdemReal = 177

         vIndice = 5
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Dep.Sal.Fam."
         vEstruturaCampos(vIndice).CampoSql = "mteCodPessoa AS CodPes2"
         vEstruturaCampos(vIndice).OrdemReal = 178

         vIndice = 6
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Integrante da CIPA?"
         vEstruturaCampos(vIndice).CampoSql = "mteCodPessoa AS CodPes3"
         ' 153 places the CIPA column between the race description (152) and the first leave
         ' column (154) in sorted order.
         vEstruturaCampos(vIndice).OrdemReal = 153

         vIndice = 7
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Filial"
         vEstruturaCampos(vIndice).CampoSql = "filNroFilial"
         ' OrdemReal 3 moves the branch code ahead of Matricula when sorted, even though it is
         ' built after it.
         vEstruturaCampos(vIndice).OrdemReal = 3

         vIndice = 8
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome Filial"
         vEstruturaCampos(vIndice).CampoSql = "filNomeFilial"
         vEstruturaCampos(vIndice).OrdemReal = 4

         vIndice = 9
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Situação"
         ' Five entries read mteUltSituacao, each under its own alias UltSit1 to UltSit5; the same
         ' uniqueness rule applies.
         vEstruturaCampos(vIndice).CampoSql = "mteUltSituacao AS UltSit1"
         ' 12 and 13 put the situation code and description right after Data Admissão (11) and
         ' before Cód. Lotação (14) when sorted.
         vEstruturaCampos(vIndice).OrdemReal = 12

         vIndice = 10
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Situação"
         vEstruturaCampos(vIndice).CampoSql = "mteUltSituacao AS UltSit2"
         vEstruturaCampos(vIndice).OrdemReal = 13

         vIndice = 11
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Início Afastamento"
         vEstruturaCampos(vIndice).CampoSql = "mteUltSituacao AS UltSit3"
         ' The three leave entries carry 154, 155 and 156. Sorted, they form one block between the
         ' CIPA entry (153) and Cód. Tipo de Beneficiário (157).
         vEstruturaCampos(vIndice).OrdemReal = 154

         vIndice = 12
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Tipo do Afastamento"
         vEstruturaCampos(vIndice).CampoSql = "mteUltSituacao AS UltSit4"
         vEstruturaCampos(vIndice).OrdemReal = 155

         vIndice = 13
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Tipo do Afastamento"
         vEstruturaCampos(vIndice).CampoSql = "mteUltSituacao AS UltSit5"
         vEstruturaCampos(vIndice).OrdemReal = 156

         vIndice = 14
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód.  Sindicato"
         vEstruturaCampos(vIndice).CampoSql = "pffCodSindicato"
         ' 18 and 19 put the union pair between the cost-centre description (17) and Cód. Cargo
         ' (20) in sorted order.
         vEstruturaCampos(vIndice).OrdemReal = 18

         vIndice = 15
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Sindicato"
         vEstruturaCampos(vIndice).CampoSql = "sinNomeSindicato"
         vEstruturaCampos(vIndice).OrdemReal = 19

         vIndice = 16
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Tabela Salarial"
         ' Three entries read pffCodCargo, told apart only by the aliases Crg1 to Crg3.
         vEstruturaCampos(vIndice).CampoSql = "pffCodCargo AS Crg1"
         ' In sorted order the position and salary group runs Cód. Cargo 20, Denominação 21, CBO
         ' 22, Valor Salário 23, Cód. Tabela 24, Cód. Classe 25 and Nível Salarial 26. In build
         ' order the same entries sit at indexes 16 to 22 in a different sequence.
         vEstruturaCampos(vIndice).OrdemReal = 24

         vIndice = 17
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Classe Salarial"
         vEstruturaCampos(vIndice).CampoSql = "pffCodCargo AS Crg2"
         vEstruturaCampos(vIndice).OrdemReal = 25

         vIndice = 18
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Cargo"
         vEstruturaCampos(vIndice).CampoSql = "pffCodCargo AS Crg3"
         vEstruturaCampos(vIndice).OrdemReal = 20

         vIndice = 19
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Denominação do Cargo"
         ' A table-qualified name resolves only when the SQL statement it is placed in has
         ' CES_CARGO in its FROM clause. The same holds for the RGL_HORARIO, PROJETO_TIME and
         ' UNIDADE_NEGOCIO expressions further down.
         vEstruturaCampos(vIndice).CampoSql = "CES_CARGO.Denominacao"
         vEstruturaCampos(vIndice).OrdemReal = 21

         vIndice = 20
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "CBO"
         vEstruturaCampos(vIndice).CampoSql = "CodCBO"
         vEstruturaCampos(vIndice).OrdemReal = 22

         vIndice = 21
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nível Salarial"
         vEstruturaCampos(vIndice).CampoSql = "pffNivelSalarial"
         vEstruturaCampos(vIndice).OrdemReal = 26

         vIndice = 22
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Valor Salário"
         vEstruturaCampos(vIndice).CampoSql = "pffValorSalario"
         vEstruturaCampos(vIndice).OrdemReal = 23

         vIndice = 23
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Horas Mensais"
         vEstruturaCampos(vIndice).CampoSql = "CHMensal"
         ' 175 and 176 place the two hour columns after the last FGTS entry (174) and before the
         ' dependant-count columns (177 and 178).
         vEstruturaCampos(vIndice).OrdemReal = 175

         vIndice = 24
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Horas Semanais"
         vEstruturaCampos(vIndice).CampoSql = "CHSemanal"
         vEstruturaCampos(vIndice).OrdemReal = 176

         vIndice = 25
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Horário"
         vEstruturaCampos(vIndice).CampoSql = "pffCodHorario"
         ' 27 and 28 put the working-hours pair after Nível Salarial (26) and before the payment
         ' bank entry (29).
         vEstruturaCampos(vIndice).OrdemReal = 27

         vIndice = 26
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Horário"
         vEstruturaCampos(vIndice).CampoSql = "RGL_HORARIO.Descricao"
         vEstruturaCampos(vIndice).OrdemReal = 28

         vIndice = 27
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Número Registro"
         vEstruturaCampos(vIndice).CampoSql = "pffNroRegistro"
         ' 6 puts Número Registro straight after Matricula (5) and before the full name (7) in
         ' sorted order.
         vEstruturaCampos(vIndice).OrdemReal = 6

         vIndice = 28
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Início Período Aquisitivo"
         vEstruturaCampos(vIndice).CampoSql = "pffPerAquisitivo"
         ' Indexes 28 to 36 carry OrdemReal 50 to 58 in the same sequence. This termination block
         ' therefore stays together when sorted, and Sexo (59) follows it.
         vEstruturaCampos(vIndice).OrdemReal = 50

         vIndice = 29
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data ATS"
         vEstruturaCampos(vIndice).CampoSql = "pffDataInicioATS"
         vEstruturaCampos(vIndice).OrdemReal = 51

         vIndice = 30
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data de Rescisão"
         vEstruturaCampos(vIndice).CampoSql = "pffDtRescisao"
         vEstruturaCampos(vIndice).OrdemReal = 52

         vIndice = 31
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Aviso Indenizado?"
         vEstruturaCampos(vIndice).CampoSql = "pffAvisoIndenizado"
         vEstruturaCampos(vIndice).OrdemReal = 53

         vIndice = 32
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data de Aviso Prévio"
         vEstruturaCampos(vIndice).CampoSql = "pffDtAvisoPrevio"
         vEstruturaCampos(vIndice).OrdemReal = 54

         vIndice = 33
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Causa de Rescisão"
         vEstruturaCampos(vIndice).CampoSql = "pffCausaResc"
         vEstruturaCampos(vIndice).OrdemReal = 55

         vIndice = 34
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Causa de Rescisão"
         ' A code and its description select the same column. The description entry carries the
         ' alias so that both can appear in one result.
         vEstruturaCampos(vIndice).CampoSql = "pffCausaResc AS CR1"
         vEstruturaCampos(vIndice).OrdemReal = 56

         vIndice = 35
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Motivo da Saída"
         vEstruturaCampos(vIndice).CampoSql = "pffCodMotivoSaida"
         vEstruturaCampos(vIndice).OrdemReal = 57

         vIndice = 36
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Motivo da Saída"
         vEstruturaCampos(vIndice).CampoSql = "pffCodMotivoSaida AS MS1"
         vEstruturaCampos(vIndice).OrdemReal = 58

         vIndice = 37
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Tipo de Beneficiário"
         vEstruturaCampos(vIndice).CampoSql = "pffTipoBeneficiario"
         ' From here to index 54, OrdemReal runs from 157 to 174, one per entry. The beneficiary,
         ' RAIS and FGTS fields thus keep their build order when sorted.
         vEstruturaCampos(vIndice).OrdemReal = 157

         vIndice = 38
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Tipo de Beneficiário"
         ' TB1 is also the alias of the dependant list's beneficiary description. The two lists
         ' come from different Cases, so a single returned list holds only one of them.
         vEstruturaCampos(vIndice).CampoSql = "pffTipoBeneficiario AS TB1"
         vEstruturaCampos(vIndice).OrdemReal = 158

         vIndice = 39
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Comissionado RAIS?"
         vEstruturaCampos(vIndice).CampoSql = "pffRAISComissao"
         vEstruturaCampos(vIndice).OrdemReal = 159

         vIndice = 40
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Vínculo Empregatício (RAIS)"
         vEstruturaCampos(vIndice).CampoSql = "pffRAISTpVinculo"
         vEstruturaCampos(vIndice).OrdemReal = 160

         vIndice = 41
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Vínculo Empregatício (RAIS)"
         vEstruturaCampos(vIndice).CampoSql = "pffRAISTpVinculo AS RTV1"
         vEstruturaCampos(vIndice).OrdemReal = 161

         vIndice = 42
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Tipo de Admissão (RAIS)"
         vEstruturaCampos(vIndice).CampoSql = "pffRAISTpAdmissao"
         vEstruturaCampos(vIndice).OrdemReal = 162

         vIndice = 43
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Tipo de Admissão (RAIS)"
         vEstruturaCampos(vIndice).CampoSql = "pffRAISTpAdmissao AS RTA1"
         vEstruturaCampos(vIndice).OrdemReal = 163

         vIndice = 44
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Causa de Rescisão (RAIS)"
         vEstruturaCampos(vIndice).CampoSql = "pffRAISCausaResc"
         vEstruturaCampos(vIndice).OrdemReal = 164

         vIndice = 45
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Causa de Rescisão (RAIS)"
         vEstruturaCampos(vIndice).CampoSql = "pffRAISCausaResc AS RCR1"
         vEstruturaCampos(vIndice).OrdemReal = 165

         vIndice = 46
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Tipo de Salário (RAIS)"
         vEstruturaCampos(vIndice).CampoSql = "pffRAISTpSalario"
         vEstruturaCampos(vIndice).OrdemReal = 166

         vIndice = 47
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Tipo de Salário (RAIS)"
         vEstruturaCampos(vIndice).CampoSql = "pffRAISTpSalario AS RTS1"
         vEstruturaCampos(vIndice).OrdemReal = 167

         vIndice = 48
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Mês 13.Salário"
         vEstruturaCampos(vIndice).CampoSql = "pffRAISMes13Sal"
         vEstruturaCampos(vIndice).OrdemReal = 168

         vIndice = 49
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Mês Adto 13.Salário"
         vEstruturaCampos(vIndice).CampoSql = "pffRAISMesAdt13Sal"
         vEstruturaCampos(vIndice).OrdemReal = 169

         vIndice = 50
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Participa da RAIS?"
         vEstruturaCampos(vIndice).CampoSql = "pffRAISPartcipa"
         vEstruturaCampos(vIndice).OrdemReal = 170

         vIndice = 51
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Tipo Admissão FGTS"
         vEstruturaCampos(vIndice).CampoSql = "pffFGTSTpAdmissao"
         vEstruturaCampos(vIndice).OrdemReal = 171

         vIndice = 52
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Tipo Admissão FGTS"
         vEstruturaCampos(vIndice).CampoSql = "pffFGTSTpAdmissao AS FTA1"
         vEstruturaCampos(vIndice).OrdemReal = 172

         vIndice = 53
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Causa de Rescisão (FGTS)"
         vEstruturaCampos(vIndice).CampoSql = "pffFGTSCausaResc"
         vEstruturaCampos(vIndice).OrdemReal = 173

         vIndice = 54
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Causa de Rescisão (FGTS)"
         vEstruturaCampos(vIndice).CampoSql = "pffFGTSCausaResc AS FCR1"
         vEstruturaCampos(vIndice).OrdemReal = 174

         vIndice = 55
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Banco/Agencia FGTS"
         vEstruturaCampos(vIndice).CampoSql = "pffFGTSCodBanco"
         ' 144 to 152 cover FGTS banking (144 to 146), CAGED (147 to 150) and race (151 and 152),
         ' each in build order.
         vEstruturaCampos(vIndice).OrdemReal = 144

         vIndice = 56
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Conta FGTS"
         vEstruturaCampos(vIndice).CampoSql = "pffFGTSContaVinc"
         vEstruturaCampos(vIndice).OrdemReal = 145

         vIndice = 57
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Opção FGTS"
         vEstruturaCampos(vIndice).CampoSql = "pffFGTSDtOpcao"
         vEstruturaCampos(vIndice).OrdemReal = 146

         vIndice = 58
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Tipo de Admissão (CAGED)"
         vEstruturaCampos(vIndice).CampoSql = "pffCAGEDTpAdmissao"
         vEstruturaCampos(vIndice).OrdemReal = 147

         vIndice = 59
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Tipo de Admissão (CAGED)"
         vEstruturaCampos(vIndice).CampoSql = "pffCAGEDTpAdmissao AS CTA1"
         vEstruturaCampos(vIndice).OrdemReal = 148

         vIndice = 60
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Causa de Rescisão (CAGED)"
         vEstruturaCampos(vIndice).CampoSql = "pffCAGEDCausaResc"
         vEstruturaCampos(vIndice).OrdemReal = 149

         vIndice = 61
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Causa de Rescisão (CAGED)"
         vEstruturaCampos(vIndice).CampoSql = "pffCAGEDCausaResc AS CCR1"
         vEstruturaCampos(vIndice).OrdemReal = 150

         vIndice = 62
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Raça/Cor"
         vEstruturaCampos(vIndice).CampoSql = "pffRacaCor"
         vEstruturaCampos(vIndice).OrdemReal = 151

         vIndice = 63
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desrição Raça/Cor"
         vEstruturaCampos(vIndice).CampoSql = "pffRacaCor AS RC1"
         vEstruturaCampos(vIndice).OrdemReal = 152

         vIndice = 64
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome Mãe"
         vEstruturaCampos(vIndice).CampoSql = "pfiNomeMae"
         ' The parents' entries carry 69 to 76. Sorted, they come right after the nationality pair
         ' (67 and 68) and before the address block, which starts at 77.
         vEstruturaCampos(vIndice).OrdemReal = 69

         vIndice = 65
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Profissão da Mãe"
         vEstruturaCampos(vIndice).CampoSql = "pfiProfissaoMae"
         vEstruturaCampos(vIndice).OrdemReal = 70

         vIndice = 66
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nacionalidade da Mãe"
         vEstruturaCampos(vIndice).CampoSql = "pfiNacionalMae"
         vEstruturaCampos(vIndice).OrdemReal = 71

         vIndice = 67
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Nacionalidade Mãe"
         vEstruturaCampos(vIndice).CampoSql = "pfiNacionalMae AS NAC1"
         vEstruturaCampos(vIndice).OrdemReal = 72

         vIndice = 68
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome Pai"
         vEstruturaCampos(vIndice).CampoSql = "pfiNomePai"
         vEstruturaCampos(vIndice).OrdemReal = 73

         vIndice = 69
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Profissão do Pai"
         vEstruturaCampos(vIndice).CampoSql = "pfiProfissaoPai"
         vEstruturaCampos(vIndice).OrdemReal = 74

         vIndice = 70
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nacionalidade do Pai"
         vEstruturaCampos(vIndice).CampoSql = "pfiNacionalPai"
         vEstruturaCampos(vIndice).OrdemReal = 75

         vIndice = 71
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc.  Nacionalidade Pai"
         vEstruturaCampos(vIndice).CampoSql = "pfiNacionalPai AS NAC2"
         vEstruturaCampos(vIndice).OrdemReal = 76

         vIndice = 72
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Nascimento"
         vEstruturaCampos(vIndice).CampoSql = "pfiDataNascim"
         ' Sorted, the personal data run Sexo 59, Data Nascimento 60, Local 61 and UF 62.
         ' Instruction (63, 64), marital status (65, 66) and nationality (67, 68) follow, although
         ' several of these are built much later.
         vEstruturaCampos(vIndice).OrdemReal = 60

         vIndice = 73
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Local de Nascimento"
         vEstruturaCampos(vIndice).CampoSql = "pfiLocalNascim"
         vEstruturaCampos(vIndice).OrdemReal = 61

         vIndice = 74
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "UF do Nascimento"
         vEstruturaCampos(vIndice).CampoSql = "pfiEstadoNascim"
         vEstruturaCampos(vIndice).OrdemReal = 62

         vIndice = 75
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Sexo"
         vEstruturaCampos(vIndice).CampoSql = "pfiSexo"
         vEstruturaCampos(vIndice).OrdemReal = 59

         vIndice = 76
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Estado Civil"
         vEstruturaCampos(vIndice).CampoSql = "pfiEstadoCivil"
         vEstruturaCampos(vIndice).OrdemReal = 65

         vIndice = 77
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Estado Civil"
         vEstruturaCampos(vIndice).CampoSql = "pfiEstadoCivil AS EC1"
         vEstruturaCampos(vIndice).OrdemReal = 66

         vIndice = 78
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Nacionalidade"
         vEstruturaCampos(vIndice).CampoSql = "pfiNacionalidade"
         vEstruturaCampos(vIndice).OrdemReal = 67

         vIndice = 79
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc.  Nacionalidade"
         vEstruturaCampos(vIndice).CampoSql = "pfiNacionalidade AS NAC3"
         vEstruturaCampos(vIndice).OrdemReal = 68

         vIndice = 80
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "RG - Número"
         vEstruturaCampos(vIndice).CampoSql = "pfiDINumero"
         ' OrdemReal groups the document fields as RG 92 to 95, CPF 96, PIS 97 to 100, CTPS 101 to
         ' 104, CNH 105 to 107, voter card 108 to 112, military certificate 113 to 118 and
         ' profession 119 to 123. That grouping holds whatever the build order.
         vEstruturaCampos(vIndice).OrdemReal = 92

         vIndice = 81
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "RG - Data Emissão"
         vEstruturaCampos(vIndice).CampoSql = "pfiDIDtEmissao"
         vEstruturaCampos(vIndice).OrdemReal = 93

         vIndice = 82
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "RG - Órgão Emissor"
         vEstruturaCampos(vIndice).CampoSql = "pfiDIOrgaoEmissor"
         vEstruturaCampos(vIndice).OrdemReal = 94

         vIndice = 83
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "RG - UF"
         vEstruturaCampos(vIndice).CampoSql = "pfiDIEstado"
         vEstruturaCampos(vIndice).OrdemReal = 95

         vIndice = 84
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "CPF - Número"
         vEstruturaCampos(vIndice).CampoSql = "pfiCPFNumeroDigito"
         vEstruturaCampos(vIndice).OrdemReal = 96

         vIndice = 85
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Tit.Eleitor - Numero"
         vEstruturaCampos(vIndice).CampoSql = "pfiTENumero"
         vEstruturaCampos(vIndice).OrdemReal = 108

         vIndice = 86
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Tit.Eleitor - Zona"
         vEstruturaCampos(vIndice).CampoSql = "pfiTEZona"
         vEstruturaCampos(vIndice).OrdemReal = 109

         vIndice = 87
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Tit.Eleitor - Seção"
         vEstruturaCampos(vIndice).CampoSql = "pfiTESecao"
         vEstruturaCampos(vIndice).OrdemReal = 110

         vIndice = 88
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Tit.Eleitor - Data Emissão"
         vEstruturaCampos(vIndice).CampoSql = "pfiTEDtEmissao"
         vEstruturaCampos(vIndice).OrdemReal = 111

         vIndice = 89
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Tit.Eleitor - UF"
         vEstruturaCampos(vIndice).CampoSql = "pfiTEEstado"
         vEstruturaCampos(vIndice).OrdemReal = 112

         vIndice = 90
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Certificado Militar - Número"
         vEstruturaCampos(vIndice).CampoSql = "pfiCMNumero"
         vEstruturaCampos(vIndice).OrdemReal = 113

         vIndice = 91
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Certificado Militar - Espécie"
         vEstruturaCampos(vIndice).CampoSql = "pfiCMEspecie"
         vEstruturaCampos(vIndice).OrdemReal = 114

         vIndice = 92
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Certificado Militar - Categoria"
         vEstruturaCampos(vIndice).CampoSql = "pfiCMCategoria"
         vEstruturaCampos(vIndice).OrdemReal = 115

         vIndice = 93
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Certificado Militar - Tipo de Dispensa"
         vEstruturaCampos(vIndice).CampoSql = "pfiCMTpDispensa"
         vEstruturaCampos(vIndice).OrdemReal = 116

         vIndice = 94
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Certificado Militar - Data de Emissão"
         vEstruturaCampos(vIndice).CampoSql = "pfiCMDtEmissao"
         vEstruturaCampos(vIndice).OrdemReal = 117

         vIndice = 95
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Certificado Militar - Estado Emissor"
         vEstruturaCampos(vIndice).CampoSql = "pfiCMEstado"
         vEstruturaCampos(vIndice).OrdemReal = 118

         vIndice = 96
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Profissão"
         vEstruturaCampos(vIndice).CampoSql = "pfiProfissao"
         vEstruturaCampos(vIndice).OrdemReal = 119

         vIndice = 97
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Conselho Profissional"
         vEstruturaCampos(vIndice).CampoSql = "pfiProfisNomeConselho"
         vEstruturaCampos(vIndice).OrdemReal = 120

         vIndice = 98
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Região do Conselho"
         vEstruturaCampos(vIndice).CampoSql = "pfiProfisRegiaoConselho"
         vEstruturaCampos(vIndice).OrdemReal = 121

         vIndice = 99
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Sigla do Conselho"
         vEstruturaCampos(vIndice).CampoSql = "pfiProfisSiglaConselho"
         vEstruturaCampos(vIndice).OrdemReal = 122

         vIndice = 100
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Número do Registro Profissional"
         vEstruturaCampos(vIndice).CampoSql = "pfiNroRegProfis"
         vEstruturaCampos(vIndice).OrdemReal = 123

         vIndice = 101
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "PIS - Número"
         vEstruturaCampos(vIndice).CampoSql = "pfiPISNumeroDigito"
         vEstruturaCampos(vIndice).OrdemReal = 97

         vIndice = 102
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "PIS - Data do Cadastro"
         vEstruturaCampos(vIndice).CampoSql = "pfiPISDtCadastram"
         vEstruturaCampos(vIndice).OrdemReal = 98

         vIndice = 103
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "PIS - Código do Banco"
         vEstruturaCampos(vIndice).CampoSql = "pfiPISCodBanco"
         vEstruturaCampos(vIndice).OrdemReal = 99

         vIndice = 104
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "PIS - Descrição do Banco"
         vEstruturaCampos(vIndice).CampoSql = "pfiPISDescrBanco"
         vEstruturaCampos(vIndice).OrdemReal = 100

         vIndice = 105
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "CTPS - Número"
         vEstruturaCampos(vIndice).CampoSql = "pfiCTPSNumero"
         vEstruturaCampos(vIndice).OrdemReal = 101

         vIndice = 106
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "CTPS - Serie"
         vEstruturaCampos(vIndice).CampoSql = "pfiCTPSSerie"
         vEstruturaCampos(vIndice).OrdemReal = 102

         vIndice = 107
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "CTPS - Data Emissão"
         vEstruturaCampos(vIndice).CampoSql = "pfiCTPSDtEmissao"
         vEstruturaCampos(vIndice).OrdemReal = 103

         vIndice = 108
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "CTPS - UF"
         vEstruturaCampos(vIndice).CampoSql = "pfiCTPSEstado"
         vEstruturaCampos(vIndice).OrdemReal = 104

         vIndice = 109
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Grau de Instrução"
         vEstruturaCampos(vIndice).CampoSql = "pfiGrauInstrucao"
         ' Built at indexes 109 and 110 but ordered 63 and 64. Sorted, the instruction pair comes
         ' just after the birthplace UF (62).
         vEstruturaCampos(vIndice).OrdemReal = 63

         vIndice = 110
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Grau de Instrução"
         vEstruturaCampos(vIndice).CampoSql = "pfiGrauInstrucao AS GI1"
         vEstruturaCampos(vIndice).OrdemReal = 64

         vIndice = 111
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Habilitação - Número"
         vEstruturaCampos(vIndice).CampoSql = "pfiCNHNumero"
         vEstruturaCampos(vIndice).OrdemReal = 105

         vIndice = 112
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Habilitação - Categoria"
         vEstruturaCampos(vIndice).CampoSql = "pfiCNHCategoria"
         vEstruturaCampos(vIndice).OrdemReal = 106

         vIndice = 113
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Habilitação - Vencimento"
         vEstruturaCampos(vIndice).CampoSql = "pfiCNHDtVencimento"
         vEstruturaCampos(vIndice).OrdemReal = 107

         vIndice = 114
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Tipo Sangue e Fator RH"
         vEstruturaCampos(vIndice).CampoSql = "pfiTpFtrSangue"
         ' 135 to 143 follow Fumante (134) in sorted order and come before the FGTS bank entry
         ' (144).
         vEstruturaCampos(vIndice).OrdemReal = 135

         vIndice = 115
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Doador?"
         vEstruturaCampos(vIndice).CampoSql = "pfiDoador"
         vEstruturaCampos(vIndice).OrdemReal = 136

         vIndice = 116
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Última Doação"
         vEstruturaCampos(vIndice).CampoSql = "pfiDataUltimaDoacao"
         vEstruturaCampos(vIndice).OrdemReal = 137

         vIndice = 117
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Carteira Estrangeiro - Número"
         vEstruturaCampos(vIndice).CampoSql = "pfiEstrangCartNro"
         vEstruturaCampos(vIndice).OrdemReal = 138

         vIndice = 118
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Registro de Entrada - Número"
         vEstruturaCampos(vIndice).CampoSql = "pfiEstrangRENro"
         vEstruturaCampos(vIndice).OrdemReal = 139

         vIndice = 119
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Naturalizado?"
         vEstruturaCampos(vIndice).CampoSql = "pfiNaturalizado"
         vEstruturaCampos(vIndice).OrdemReal = 140

         vIndice = 120
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Decreto Naturalização - Número"
         vEstruturaCampos(vIndice).CampoSql = "pfiDecreto"
         vEstruturaCampos(vIndice).OrdemReal = 141

         vIndice = 121
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Casado(a) com brasileiro(a)?"
         vEstruturaCampos(vIndice).CampoSql = "pfiCasadoBras"
         vEstruturaCampos(vIndice).OrdemReal = 142

         vIndice = 122
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data de Chegada"
         vEstruturaCampos(vIndice).CampoSql = "pfiDtChegada"
         vEstruturaCampos(vIndice).OrdemReal = 143

         vIndice = 123
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Altura"
         vEstruturaCampos(vIndice).CampoSql = "pfiFisAltura"
         ' The physical data use 124 to 134. Fumante is built at index 131 with 134, so when
         ' sorted it moves after the two deficiency-type entries, built at 132 and 133 with the
         ' same numbers.
         vEstruturaCampos(vIndice).OrdemReal = 124

         vIndice = 124
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Peso"
         vEstruturaCampos(vIndice).CampoSql = "pfiFisPeso"
         vEstruturaCampos(vIndice).OrdemReal = 125

         vIndice = 125
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cor do Cabelo"
         vEstruturaCampos(vIndice).CampoSql = "pfiFisCorCabelo"
         vEstruturaCampos(vIndice).OrdemReal = 126

         vIndice = 126
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cor dos Olhos"
         vEstruturaCampos(vIndice).CampoSql = "pfiFisCorOlhos"
         vEstruturaCampos(vIndice).OrdemReal = 127

         vIndice = 127
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Manequim"
         vEstruturaCampos(vIndice).CampoSql = "pfiManequim"
         vEstruturaCampos(vIndice).OrdemReal = 128

         vIndice = 128
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Número Calçado"
         vEstruturaCampos(vIndice).CampoSql = "pfiNumeroCalcado"
         vEstruturaCampos(vIndice).OrdemReal = 129

         vIndice = 129
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Deficiente Físico?"
         vEstruturaCampos(vIndice).CampoSql = "pfiDeficFisico"
         vEstruturaCampos(vIndice).OrdemReal = 130

         vIndice = 130
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Deficiente Físico PPP"
         vEstruturaCampos(vIndice).CampoSql = "pfiDeficFisico AS DF1"
         vEstruturaCampos(vIndice).OrdemReal = 131

         vIndice = 131
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Fumante?"
         vEstruturaCampos(vIndice).CampoSql = "pfiFumante"
         vEstruturaCampos(vIndice).OrdemReal = 134

         vIndice = 132
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Tipo Deficiência"
         vEstruturaCampos(vIndice).CampoSql = "pfiTipoDeficiencia"
         vEstruturaCampos(vIndice).OrdemReal = 132

         vIndice = 133
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Tipo Deficiência Descrição"
         vEstruturaCampos(vIndice).CampoSql = "pfiTipoDeficiencia AS TD1"
         vEstruturaCampos(vIndice).OrdemReal = 133

         vIndice = 134
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Banco/Agencia Pgto"
         vEstruturaCampos(vIndice).CampoSql = "pfuCodBancoPgto"
         ' Indexes 134 to 139, 144, 145 and 147 to 159 carry OrdemReal 29 to 49. That payment and
         ' contract block sorts between Desc. Horário (28) and Data Início Período Aquisitivo
         ' (50).
         vEstruturaCampos(vIndice).OrdemReal = 29

         vIndice = 135
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Conta Corrente Pgto"
         vEstruturaCampos(vIndice).CampoSql = "pfuNroDigCCorrente"
         vEstruturaCampos(vIndice).OrdemReal = 30

         vIndice = 136
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Tipo de Salário"
         vEstruturaCampos(vIndice).CampoSql = "pfuTipoSalario"
         vEstruturaCampos(vIndice).OrdemReal = 31


         vIndice = 137
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Tipo Salário"
         vEstruturaCampos(vIndice).CampoSql = "pfuTipoSalario AS TP1"
         vEstruturaCampos(vIndice).OrdemReal = 32

         vIndice = 138
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Recebimento"
         vEstruturaCampos(vIndice).CampoSql = "pfuCodRecebimento"
         vEstruturaCampos(vIndice).OrdemReal = 33

         vIndice = 139
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Recebimento"
         vEstruturaCampos(vIndice).CampoSql = "pfuCodRecebimento AS CodRec1"
         vEstruturaCampos(vIndice).OrdemReal = 34

         vIndice = 140
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Lotação"
         vEstruturaCampos(vIndice).CampoSql = "lotCodlotacao"
         ' The lotação and cost-centre entries are built at 140 to 143 but carry 14 to 17. Sorted,
         ' they follow the situation pair (12 and 13) and precede the union pair (18 and 19).
         vEstruturaCampos(vIndice).OrdemReal = 14

         vIndice = 141
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Denominação da Lotação"
         vEstruturaCampos(vIndice).CampoSql = "lotDenominacao"
         vEstruturaCampos(vIndice).OrdemReal = 15

         vIndice = 142
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Centro Custo"
         vEstruturaCampos(vIndice).CampoSql = "ccuCodCentroCusto"
         vEstruturaCampos(vIndice).OrdemReal = 16

         vIndice = 143
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Denominação do Centro de Custo"
         vEstruturaCampos(vIndice).CampoSql = "ccuDenominacao"
         vEstruturaCampos(vIndice).OrdemReal = 17

         vIndice = 144
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Mão de Obra"
         vEstruturaCampos(vIndice).CampoSql = "pfuCodMaoObra"
         vEstruturaCampos(vIndice).OrdemReal = 35

         vIndice = 145
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Mão de Obra"
         vEstruturaCampos(vIndice).CampoSql = "pfuCodMaoObra AS CMO1"
         vEstruturaCampos(vIndice).OrdemReal = 36

         vIndice = 146
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Admissão"
         vEstruturaCampos(vIndice).CampoSql = "pfuDtInicioContrato"
         ' Data Admissão is built at index 146 with OrdemReal 11, which places it just before the
         ' situation code (12) when sorted.
         vEstruturaCampos(vIndice).OrdemReal = 11

         vIndice = 147
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Tipo de Contrato"
         vEstruturaCampos(vIndice).CampoSql = "pfuTipoContrato"
         vEstruturaCampos(vIndice).OrdemReal = 37

         vIndice = 148
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Dec. Tipo de Contrato"
         vEstruturaCampos(vIndice).CampoSql = "pfuTipoContrato AS TC1"
         vEstruturaCampos(vIndice).OrdemReal = 38

         vIndice = 149
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Motivo do Contrato"
         vEstruturaCampos(vIndice).CampoSql = "pfuMotivoContrato"
         vEstruturaCampos(vIndice).OrdemReal = 39

         vIndice = 150
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Motivo do Contrato"
         vEstruturaCampos(vIndice).CampoSql = "pfuMotivoContrato AS MC1"
         vEstruturaCampos(vIndice).OrdemReal = 40

         vIndice = 151
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Término Contrato"
         vEstruturaCampos(vIndice).CampoSql = "pfuDtTerminoContrato"
         vEstruturaCampos(vIndice).OrdemReal = 41

         vIndice = 152
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. GRPS"
         vEstruturaCampos(vIndice).CampoSql = "pfuCodGRPS"
         vEstruturaCampos(vIndice).OrdemReal = 42

         vIndice = 153
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. GRPS"
         vEstruturaCampos(vIndice).CampoSql = "pfuCodGRPS AS GRPS1"
         vEstruturaCampos(vIndice).OrdemReal = 43

         vIndice = 154
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Categoria Trabalhista"
         vEstruturaCampos(vIndice).CampoSql = "pfuCategTrab"
         vEstruturaCampos(vIndice).OrdemReal = 44

         vIndice = 155
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Categoria Trabalhista"
         vEstruturaCampos(vIndice).CampoSql = "pfuCategTrab AS CatTra1"
         vEstruturaCampos(vIndice).OrdemReal = 45

         vIndice = 156
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Classe Contribuição"
         vEstruturaCampos(vIndice).CampoSql = "pfuClasseContrib"
         vEstruturaCampos(vIndice).OrdemReal = 46

         vIndice = 157
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Ocorrência"
         vEstruturaCampos(vIndice).CampoSql = "pfuOcorrencia"
         vEstruturaCampos(vIndice).OrdemReal = 47

         vIndice = 158
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Ocorrência"
         vEstruturaCampos(vIndice).CampoSql = "pfuOcorrencia AS Oco1"
         vEstruturaCampos(vIndice).OrdemReal = 48

         vIndice = 159
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Término Prorrogação Cont."
         vEstruturaCampos(vIndice).CampoSql = "pfuDtTermProrrogContr"
         vEstruturaCampos(vIndice).OrdemReal = 49

         vIndice = 160
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Time"
         ' When vModuloGC is False both team entries are still added, with CampoSql left empty.
         ' Every later index, from 162 onward, therefore stays the same whether the option is on
         ' or off.
         If vModuloGC Then
             vEstruturaCampos(vIndice).CampoSql = "pfuCodTime"
         End If
         ' 179 and 180 put the team pair after Dep.Sal.Fam. (178) when sorted. That happens
         ' whether CampoSql was filled or left empty.
         vEstruturaCampos(vIndice).OrdemReal = 179

         vIndice = 161
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Time"
         If vModuloGC Then
             vEstruturaCampos(vIndice).CampoSql = "PROJETO_TIME.Denominacao"
         End If
         vEstruturaCampos(vIndice).OrdemReal = 180

         vIndice = 162
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome Completo do Colaborador"
         vEstruturaCampos(vIndice).CampoSql = "pesNomeExtenso"
         ' The names carry 7 and 8 and the person type carries 9 and 10. Sorted, they come right
         ' after Número Registro (6) and before Data Admissão (11).
         vEstruturaCampos(vIndice).OrdemReal = 7

         vIndice = 163
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome Reduzido do Colaborador"
         vEstruturaCampos(vIndice).CampoSql = "pesNomeReduzido"
         vEstruturaCampos(vIndice).OrdemReal = 8

         vIndice = 164
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Endereço"
         vEstruturaCampos(vIndice).CampoSql = "pesEndRua"
         ' The address and contact fields use 77 to 91, skipping the person-type pair built at 173
         ' and 174. Sorted, they fall between the father's nationality description (76) and RG -
         ' Número (92).
         vEstruturaCampos(vIndice).OrdemReal = 77

         vIndice = 165
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Numero"
         vEstruturaCampos(vIndice).CampoSql = "pesEndNumero"
         vEstruturaCampos(vIndice).OrdemReal = 78

         vIndice = 166
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Complemento Endereço"
         vEstruturaCampos(vIndice).CampoSql = "pesEndComplem"
         vEstruturaCampos(vIndice).OrdemReal = 79

         vIndice = 167
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Bairro"
         vEstruturaCampos(vIndice).CampoSql = "pesEndBairro"
         vEstruturaCampos(vIndice).OrdemReal = 80

         vIndice = 168
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Município"
         vEstruturaCampos(vIndice).CampoSql = "pesEndCidade"
         vEstruturaCampos(vIndice).OrdemReal = 81

         vIndice = 169
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "UF"
         vEstruturaCampos(vIndice).CampoSql = "pesEndEstado"
         vEstruturaCampos(vIndice).OrdemReal = 82

         vIndice = 170
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "CEP"
         vEstruturaCampos(vIndice).CampoSql = "pesEndCEP"
         vEstruturaCampos(vIndice).OrdemReal = 83

         vIndice = 171
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Telefone Residência"
         vEstruturaCampos(vIndice).CampoSql = "pesTelefone"
         vEstruturaCampos(vIndice).OrdemReal = 84

         vIndice = 172
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Telefone FAX"
         vEstruturaCampos(vIndice).CampoSql = "pesFax"
         vEstruturaCampos(vIndice).OrdemReal = 85

         vIndice = 173
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Tipo Pessoa"
         ' 9 and 10 keep the person type next to the names (7 and 8) in sorted order, although it
         ' is built far from them.
         vEstruturaCampos(vIndice).CampoSql = "pesTipoPessoa"
         vEstruturaCampos(vIndice).OrdemReal = 9

         vIndice = 174
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Denominação Tipo Pessoa"
         vEstruturaCampos(vIndice).CampoSql = "tppDenominacao"
         vEstruturaCampos(vIndice).OrdemReal = 10

         vIndice = 175
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Email"
         vEstruturaCampos(vIndice).CampoSql = "pesEmail"
         vEstruturaCampos(vIndice).OrdemReal = 86

         vIndice = 176
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Telefone Comercial"
         vEstruturaCampos(vIndice).CampoSql = "pesTelComercial"
         vEstruturaCampos(vIndice).OrdemReal = 87

         vIndice = 177
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Telefone Celular"
         vEstruturaCampos(vIndice).CampoSql = "pesTelCelular"
         vEstruturaCampos(vIndice).OrdemReal = 88

         vIndice = 178
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Código Interno Colaborador"
         vEstruturaCampos(vIndice).CampoSql = "mteCodPessoa AS CodPes4"
         vEstruturaCampos(vIndice).OrdemReal = 89

         vIndice = 179
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Matrícula Supervisor"
         ' Two entries read pfuCodPessoaSuperv. CodPesSup1 and CodPesSup2 keep their result
         ' columns apart, as with the other repeated columns.
         vEstruturaCampos(vIndice).CampoSql = "pfuCodPessoaSuperv AS CodPesSup1"
         vEstruturaCampos(vIndice).OrdemReal = 90

         vIndice = 180
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome do Supervisor"
         vEstruturaCampos(vIndice).CampoSql = "pfuCodPessoaSuperv AS CodPesSup2"
         vEstruturaCampos(vIndice).OrdemReal = 91

         vIndice = 181
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nro.Cart.Nac.Saúde"
         vEstruturaCampos(vIndice).CampoSql = "pfiNroCartNacSaude"
         vEstruturaCampos(vIndice).OrdemReal = 92

         vIndice = 182
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nro.Reg.Ident.Civil"
         vEstruturaCampos(vIndice).CampoSql = "pfiNroRegIdentCivil"
         vEstruturaCampos(vIndice).OrdemReal = 93

         ' From this entry to index 210, OrdemReal equals the index. Every OrdemReal set earlier
         ' is at most 180, so with pOrdem = 1 these entries keep their build order and follow all
         ' the earlier fixed fields.
         vIndice = 183
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Identificação de Usuário"
         vEstruturaCampos(vIndice).CampoSql = "pesUserID"
         vEstruturaCampos(vIndice).OrdemReal = 183

         vIndice = 184
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Número Camisa"
         vEstruturaCampos(vIndice).CampoSql = "pfiNroCamisa"
         vEstruturaCampos(vIndice).OrdemReal = 184

         vIndice = 185
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Número Multicontrato"
         vEstruturaCampos(vIndice).CampoSql = "pffNroMltContr"
         vEstruturaCampos(vIndice).OrdemReal = 185

         vIndice = 186
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Conselho Profissional Data Emissão"
         vEstruturaCampos(vIndice).CampoSql = "pfiESOCDtExpedicao"
         vEstruturaCampos(vIndice).OrdemReal = 186

         vIndice = 187
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Conselho Profissional Data Validade"
         vEstruturaCampos(vIndice).CampoSql = "pfiESOCDtValidade"
         vEstruturaCampos(vIndice).OrdemReal = 187

         vIndice = 188
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Código Sindicato Categoria Prof."
         vEstruturaCampos(vIndice).CampoSql = "pfiCodSindCategProf"
         vEstruturaCampos(vIndice).OrdemReal = 188

         vIndice = 189
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome Sindicato Categoria Prof."
         vEstruturaCampos(vIndice).CampoSql = "pfiCodSindCategProf AS codSindCategProf"
         vEstruturaCampos(vIndice).OrdemReal = 189

         vIndice = 190
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Habilitação Orgão Emissor"
         vEstruturaCampos(vIndice).CampoSql = "pfiESCNHOrgaoEmissor"
         vEstruturaCampos(vIndice).OrdemReal = 190

         vIndice = 191
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Habilitação Data Emissão"
         vEstruturaCampos(vIndice).CampoSql = "pfiESCNHDtExpedicao"
         vEstruturaCampos(vIndice).OrdemReal = 191

         vIndice = 192
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Habilitação Estado Emissão"
         vEstruturaCampos(vIndice).CampoSql = "pfiESCNHEstadoEmissor"
         vEstruturaCampos(vIndice).OrdemReal = 192

         vIndice = 193
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Primeira Habilitação"
         vEstruturaCampos(vIndice).CampoSql = "pfiESCNHDtPrimHabilitacao"
         vEstruturaCampos(vIndice).OrdemReal = 193

         vIndice = 194
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Categoria Trabalhista ESocial"
         vEstruturaCampos(vIndice).CampoSql = "pfuESCodCateg"
         vEstruturaCampos(vIndice).OrdemReal = 194

         vIndice = 195
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Categoria Trabalhista ESocial"
         vEstruturaCampos(vIndice).CampoSql = "pfuESCodCateg"
         vEstruturaCampos(vIndice).OrdemReal = 195

         vIndice = 196
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Grau de Experiência ESocial"
         vEstruturaCampos(vIndice).CampoSql = "pfuESGrauExp"
         vEstruturaCampos(vIndice).OrdemReal = 196

         vIndice = 197
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Grau de Experiência ESocial"
         vEstruturaCampos(vIndice).CampoSql = "pfuESGrauExp"
         vEstruturaCampos(vIndice).OrdemReal = 197

         vIndice = 198
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Indicador De Multiplos Vinculos"
         vEstruturaCampos(vIndice).CampoSql = "pfuESIndMV"
         vEstruturaCampos(vIndice).OrdemReal = 198

         vIndice = 199
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Simples - Ind. de Contribuição Subst."
         vEstruturaCampos(vIndice).CampoSql = "pfuESIndSimples"
         vEstruturaCampos(vIndice).OrdemReal = 199

         vIndice = 200
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Matricula eSocial"
         ' The label is the same either way; only the column read changes. pffESMatrESocial is
         ' read when I_TpMatrESocial is 1, and the Tx column for any other value.
         If CR77Lib.I_TpMatrESocial = 1 Then
             vEstruturaCampos(vIndice).CampoSql = "pffESMatrESocial"
         Else
             vEstruturaCampos(vIndice).CampoSql = "pffESMatrESocialTx"
         End If
         vEstruturaCampos(vIndice).OrdemReal = 200

         vIndice = 201
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "E-mail Pessoal"
         vEstruturaCampos(vIndice).CampoSql = "pesEmailPessoal"
         vEstruturaCampos(vIndice).OrdemReal = 201

         vIndice = 202
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome Empresa"
         ' Entries 162 and 163 already select pesNomeExtenso and pesNomeReduzido without an alias,
         ' so these two need PJURAZSOC and PJUNMFANT to be distinct.
         vEstruturaCampos(vIndice).CampoSql = "pesNomeExtenso  AS PJURAZSOC"
         vEstruturaCampos(vIndice).OrdemReal = 202

         vIndice = 203
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome Fantasia"
         vEstruturaCampos(vIndice).CampoSql = "pesNomeReduzido   AS PJUNMFANT"
         vEstruturaCampos(vIndice).OrdemReal = 203

         vIndice = 204
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "PJ - CNPJ"
         vEstruturaCampos(vIndice).CampoSql = "pjuCGCCompleto"
         vEstruturaCampos(vIndice).OrdemReal = 204

         vIndice = 205
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "PJ - CEI/CNO"
         vEstruturaCampos(vIndice).CampoSql = "pjuCEINumero"
         vEstruturaCampos(vIndice).OrdemReal = 205

         vIndice = 206
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "PJ - CPF"
         vEstruturaCampos(vIndice).CampoSql = "pjuCPFNumeroDigito"
         vEstruturaCampos(vIndice).OrdemReal = 206

         vIndice = 207
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "PJ - Inscr.Estatual"
         vEstruturaCampos(vIndice).CampoSql = "pjuInscrEstadual"
         vEstruturaCampos(vIndice).OrdemReal = 207

         vIndice = 208
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "PJ - Inscr.Municipal"
         vEstruturaCampos(vIndice).CampoSql = "pjuInscrMunicipal"
         vEstruturaCampos(vIndice).OrdemReal = 208

         vIndice = 209
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "PJ - Especialidade"
         vEstruturaCampos(vIndice).CampoSql = "pjuEspecialidade AS PJUESPEC"
         vEstruturaCampos(vIndice).OrdemReal = 209

         vIndice = 210
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "PJ - Contato"
         vEstruturaCampos(vIndice).CampoSql = "pjuNomeContato"
         vEstruturaCampos(vIndice).OrdemReal = 210


         ' First index after the fixed fields, 211 for this list. Customer fields below use their
         ' own index as OrdemReal, which is at least 211. With pOrdem = 1 they therefore sort
         ' after every fixed field, whose highest OrdemReal is 210.
         iCtlCmpCustom = vIndice + 1

         ' Only an exact CustomID match adds fields. Any other ID adds none, and iCtlCmpUsuario
         ' then equals iCtlCmpCustom.
         Select Case CR77LibLogin.HSIS.CustomID
            ' CST0003 adds 11 entries at indexes 211 to 221. iCtlCmpUsuario then becomes 222, and
            ' the first user field sits there.
            Case "CST0003"
               ' vIndice continues from the last fixed index, 210, so the first customer entry in
               ' each Case is 211.
               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Tipo Mobility"
               vEstruturaCampos(vIndice).CampoSql = "pfiMobilityId"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Mobility Incio"
               vEstruturaCampos(vIndice).CampoSql = "pfiMobilityInicio"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Mobility Final"
               vEstruturaCampos(vIndice).CampoSql = "pfiMobilityFinal"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Mobility Job"
               vEstruturaCampos(vIndice).CampoSql = "pfiMobilityJob"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Mobility Programa"
               vEstruturaCampos(vIndice).CampoSql = "pfiMobilityPrograma"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Mobility Home"
               vEstruturaCampos(vIndice).CampoSql = "pfiMobilityHome"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Mobility Prorrog.1"
               vEstruturaCampos(vIndice).CampoSql = "pfiMobilityProgr1"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Mobility Prorrog.2"
               vEstruturaCampos(vIndice).CampoSql = "pfiMobilityProgr2"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "GPID"
               vEstruturaCampos(vIndice).CampoSql = "pesGpid"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "SAP Id"
               vEstruturaCampos(vIndice).CampoSql = "pesSapid"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Escaninho"
               vEstruturaCampos(vIndice).CampoSql = "pfiEscaninho"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

            ' CST0004 adds two entries, at 211 and 212. The increment for the second entry sits
            ' after the first entry's OrdemReal, but it still runs before the second ReDim, so the
            ' indexes match the pattern of the other Cases.
            Case "CST0004"
               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Linha de Negócio"
               ' pfuCodLotacao appears in the result under the alias CodLotacao.
               vEstruturaCampos(vIndice).CampoSql = "pfuCodLotacao AS CodLotacao"
               vEstruturaCampos(vIndice).OrdemReal = vIndice
               vIndice += 1

               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Projeto"
               ' ccuCodCentroCusto is already selected by the fixed "Cód. Centro Custo" entry, so
               ' this one needs its alias.
               vEstruturaCampos(vIndice).CampoSql = "ccuCodCentroCusto AS CentroCusto"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

            ' CST0021 adds two entries at 211 and 212, both qualified with UNIDADE_NEGOCIO.
            Case "CST0021"
               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Unidade de Negócio"
               vEstruturaCampos(vIndice).CampoSql = "UNIDADE_NEGOCIO.CodUnidade"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Denominação Unidade de Negócio"
               vEstruturaCampos(vIndice).CampoSql = "UNIDADE_NEGOCIO.Denominacao"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

            ' CST0097 adds one entry at 211 here. The dependant list has a matching Case that adds
            ' the same field at 62.
            Case "CST0097"
               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Estabilidade PCD"
               vEstruturaCampos(vIndice).CampoSql = "pfiEstabilidadePCD"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

            ' CST0139 adds one entry at 211, so iCtlCmpUsuario becomes 212.
            Case "CST0139"
               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Per.Aquisitivo Lic.Prêmio"
               vEstruturaCampos(vIndice).CampoSql = "pffPerAquisitivoLP"
               vEstruturaCampos(vIndice).OrdemReal = vIndice

         End Select

         ' User-defined fields follow the customer fields, in ecuUsuNroSeql order. An empty
         ' ESTRUT_CAMPO_USUARIO adds nothing, which leaves iCtlCmpUsuario one past the last entry.
         iCtlCmpUsuario = vIndice + 1
         ' The statement has no WHERE clause, so every row of ESTRUT_CAMPO_USUARIO becomes an
         ' entry, and the ORDER BY fixes their sequence.
         vSql = "SELECT ecuUsuNroSeql, ecuUsuNomeCampo"
         vSql = vSql & " FROM "
         vSql = vSql & "ESTRUT_CAMPO_USUARIO"
         vSql = vSql & " ORDER BY "
         vSql = vSql & "ecuUsuNroSeql ASC"

         ' Runs on the login's shared connection. vRs stays open until L_Exit closes it.
         vRs = CR77LibLogin.HSIS.BDConexao.Execute(vSql)
         ' One entry per row, in ecuUsuNroSeql order. For example, with no customer fields and
         ' three rows, the entries land at 211, 212 and 213 and iCtlCmpUsuario is 211.
         Do While Not vRs.EOF
            vIndice = vIndice + 1
            ReDim Preserve vEstruturaCampos(vIndice)
            vEstruturaCampos(vIndice).Indice = vIndice
            ' CampoUsuario keeps the table's sequence number. Fixed and customer entries leave it
            ' unset.
            vEstruturaCampos(vIndice).CampoUsuario = vRs.Fields("ecuUsuNroSeql").Value
            ' The label is the sequence number padded to four digits plus the field name. For
            ' example, sequence 7 named "Turno" gives "0007 - Turno"; a five-digit sequence prints
            ' unpadded.
            vEstruturaCampos(vIndice).NomeColuna = VBLibrary.VB6Methods.Format6(vRs.Fields("ecuUsuNroSeql").Value, "0000", 0, 0) & " - " & vRs.Fields("ecuUsuNomeCampo").Value
            ' The alias uses the array index, which is at least 211 in this loop, so it cannot
            ' clash with CodPes1 to CodPes4 above.
            vEstruturaCampos(vIndice).CampoSql = "mteCodPessoa AS CodPes" & CStr(vIndice)
            ' OrdemReal equals the index, so with pOrdem = 1 the user fields keep table order and
            ' stay after the customer fields, whose indexes are lower.
            vEstruturaCampos(vIndice).OrdemReal = vIndice

            ' Without this step the loop would never reach EOF.
            vRs.MoveNext()
         Loop

      ' Dependant list of 61 fixed entries. Its OrdemReal values are independent of the employee
      ' list.
      Case "f77ExpDependentes"

         ' The dependant list starts again at index 1, in the module array that was cleared before
         ' the Select.
         vIndice = 1
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Seq.Dep."
         ' NroDep1 names the result column for the dependant sequence.
         vEstruturaCampos(vIndice).CampoSql = "depNroDepend AS NroDep1"
         ' Sorted, the dependant list opens with Empresa (1), Nome Empresa (2), Matricula (3),
         ' Cód. Filial (4), Nome Filial (5), Nome do Colaborador (6), Tipo Pessoa (7, 8), CPF (9)
         ' and Lotação (10, 11). All of these are built after index 33, and only then does
         ' Seq.Dep. (12) follow.
         vEstruturaCampos(vIndice).OrdemReal = 12

         vIndice = 2
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cod. Tipo de Dependente"
         vEstruturaCampos(vIndice).CampoSql = "depTipoDepend"
         vEstruturaCampos(vIndice).OrdemReal = 13

         vIndice = 3
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome Dependente"
         vEstruturaCampos(vIndice).CampoSql = "depNomeDepend"
         vEstruturaCampos(vIndice).OrdemReal = 15

         vIndice = 4
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Nascimento"
         vEstruturaCampos(vIndice).CampoSql = "depDataNascDep AS DatNac1"
         vEstruturaCampos(vIndice).OrdemReal = 16

         vIndice = 5
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Sexo"
         vEstruturaCampos(vIndice).CampoSql = "depSexoDepend"
         vEstruturaCampos(vIndice).OrdemReal = 17

         vIndice = 6
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cod. Tipo Beneficiário"
         vEstruturaCampos(vIndice).CampoSql = "depTipoBeneficiario"
         vEstruturaCampos(vIndice).OrdemReal = 21

         vIndice = 7
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Tipo de Beneficiário"
         vEstruturaCampos(vIndice).CampoSql = "depTipoBeneficiario AS TB1"
         vEstruturaCampos(vIndice).OrdemReal = 22

         vIndice = 8
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Beneficiário - Pensão Judicial"
         vEstruturaCampos(vIndice).CampoSql = "depBenefPenJudic"
         vEstruturaCampos(vIndice).OrdemReal = 23

         vIndice = 9
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Beneficiário - Ficha de Registro"
         vEstruturaCampos(vIndice).CampoSql = "depBeneficiario"
         vEstruturaCampos(vIndice).OrdemReal = 24

         vIndice = 10
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "CPF do Dependente"
         vEstruturaCampos(vIndice).CampoSql = "depCPFNumeroDigito"
         vEstruturaCampos(vIndice).OrdemReal = 25

         vIndice = 11
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Estado Civil"
         vEstruturaCampos(vIndice).CampoSql = "depEstadoCivil"
         vEstruturaCampos(vIndice).OrdemReal = 26

         vIndice = 12
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Estado Civil"
         vEstruturaCampos(vIndice).CampoSql = "depEstadoCivil AS EstCiv1"
         vEstruturaCampos(vIndice).OrdemReal = 27

         vIndice = 13
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Beneficiário - Estudante"
         vEstruturaCampos(vIndice).CampoSql = "depEstudante"
         vEstruturaCampos(vIndice).OrdemReal = 32

         vIndice = 14
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Beneficiário - Assist. Med."
         vEstruturaCampos(vIndice).CampoSql = "depBenefAssMedica"
         vEstruturaCampos(vIndice).OrdemReal = 33

         vIndice = 15
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome da Mãe"
         vEstruturaCampos(vIndice).CampoSql = "depNomeMae"
         vEstruturaCampos(vIndice).OrdemReal = 34

         vIndice = 16
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Beneficiário - Seguro de Vida"
         vEstruturaCampos(vIndice).CampoSql = "depIdSegVida"
         vEstruturaCampos(vIndice).OrdemReal = 35

         vIndice = 17
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Beneficiário - % Seguro de Vida"
         vEstruturaCampos(vIndice).CampoSql = "depPercSegVida"
         vEstruturaCampos(vIndice).OrdemReal = 36

         vIndice = 18
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Nasc. da Mãe"
         vEstruturaCampos(vIndice).CampoSql = "depDataNascMae"
         vEstruturaCampos(vIndice).OrdemReal = 37

         vIndice = 19
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Beneficiário - Numero de Inscrição Assist. Medica"
         vEstruturaCampos(vIndice).CampoSql = "depCartAssistMedica"
         vEstruturaCampos(vIndice).OrdemReal = 38

         vIndice = 20
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Beneficiário – Número de Inscrição Assist. Odont."
         vEstruturaCampos(vIndice).CampoSql = "depCartAssistOdonto"
         vEstruturaCampos(vIndice).OrdemReal = 39

         vIndice = 21
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Beneficiário - Assist. Odont."
         vEstruturaCampos(vIndice).CampoSql = "depIdDep2"
         vEstruturaCampos(vIndice).OrdemReal = 40

         vIndice = 22
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Nacionalidade"
         vEstruturaCampos(vIndice).CampoSql = "dsfNacionalidade"
         ' Indexes 22 to 25 carry 28 to 31. Sorted, nationality and birthplace sit between marital
         ' status (26, 27) and Beneficiário - Estudante (32).
         vEstruturaCampos(vIndice).OrdemReal = 28

         vIndice = 23
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc.  Nacionalidade"
         vEstruturaCampos(vIndice).CampoSql = "dsfNacionalidade AS Nac1"
         vEstruturaCampos(vIndice).OrdemReal = 29

         vIndice = 24
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Local de Nascimento"
         vEstruturaCampos(vIndice).CampoSql = "dsfLocalNascim"
         vEstruturaCampos(vIndice).OrdemReal = 30

         vIndice = 25
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "UF do Nascimento"
         vEstruturaCampos(vIndice).CampoSql = "dsfEstadoNascim"
         vEstruturaCampos(vIndice).OrdemReal = 31

         vIndice = 26
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cartório"
         vEstruturaCampos(vIndice).CampoSql = "dsfCartorio"
         ' Indexes 26 to 33 carry 41 to 48, so the civil-registry and family-allowance dates keep
         ' their build order when sorted.
         vEstruturaCampos(vIndice).OrdemReal = 41

         vIndice = 27
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Numero de Registro"
         vEstruturaCampos(vIndice).CampoSql = "dsfNroRegistroDep"
         vEstruturaCampos(vIndice).OrdemReal = 42

         vIndice = 28
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Numero Livro Registro"
         vEstruturaCampos(vIndice).CampoSql = "dsfNroLivroRegistro"
         vEstruturaCampos(vIndice).OrdemReal = 43

         vIndice = 29
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Numero Folha Registro"
         vEstruturaCampos(vIndice).CampoSql = "dsfNroFolhaRegistro"
         vEstruturaCampos(vIndice).OrdemReal = 44

         vIndice = 30
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Entrada Certidão"
         vEstruturaCampos(vIndice).CampoSql = "dsfDtEntrCertidao"
         vEstruturaCampos(vIndice).OrdemReal = 45

         vIndice = 31
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Baixa"
         vEstruturaCampos(vIndice).CampoSql = "dsfDtBaixa"
         vEstruturaCampos(vIndice).OrdemReal = 46

         vIndice = 32
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Suspensão Sal. Fam."
         vEstruturaCampos(vIndice).CampoSql = "dsfDtSuspSF"
         vEstruturaCampos(vIndice).OrdemReal = 47

         vIndice = 33
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Data Reinicio Pgto Sal.Fam."
         vEstruturaCampos(vIndice).CampoSql = "dsfDtReinSF"
         vEstruturaCampos(vIndice).OrdemReal = 48

         vIndice = 34
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Empresa"
         vEstruturaCampos(vIndice).CampoSql = "empCodEmpresa"
         ' Built at index 34 but carrying 1, so with pOrdem = 1 it heads the dependant list.
         vEstruturaCampos(vIndice).OrdemReal = 1

         vIndice = 35
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome Empresa"
         vEstruturaCampos(vIndice).CampoSql = "empRazaoSocial"
         vEstruturaCampos(vIndice).OrdemReal = 2

         vIndice = 36
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Matricula"
         ' Mat1 names the registration column in the dependant result.
         vEstruturaCampos(vIndice).CampoSql = "mteNroMatrExterno AS Mat1"
         vEstruturaCampos(vIndice).OrdemReal = 3

         vIndice = 37
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Filial"
         vEstruturaCampos(vIndice).CampoSql = "filNroFilial"
         vEstruturaCampos(vIndice).OrdemReal = 4

         vIndice = 38
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome Filial"
         vEstruturaCampos(vIndice).CampoSql = "filNomeFilial"
         vEstruturaCampos(vIndice).OrdemReal = 5

         vIndice = 39
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "CPF Colaborador"
         vEstruturaCampos(vIndice).CampoSql = "pfiCPFNumeroDigito"
         ' OrdemReal 9 places the employee CPF right after the person-type pair (7, 8) and before
         ' Cód. Lotação (10).
         vEstruturaCampos(vIndice).OrdemReal = 9

         vIndice = 40
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Cód. Lotação"
         vEstruturaCampos(vIndice).CampoSql = "lotCodlotacao"
         vEstruturaCampos(vIndice).OrdemReal = 10

         vIndice = 41
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Lotação"
         vEstruturaCampos(vIndice).CampoSql = "lotDenominacao"
         vEstruturaCampos(vIndice).OrdemReal = 11

         vIndice = 42
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nome do Colaborador"
         vEstruturaCampos(vIndice).CampoSql = "pesNomeExtenso"
         vEstruturaCampos(vIndice).OrdemReal = 6

         vIndice = 43
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Tipo Pessoa"
         vEstruturaCampos(vIndice).CampoSql = "pesTipoPessoa"
         vEstruturaCampos(vIndice).OrdemReal = 7

         vIndice = 44
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Denominação Tipo Pessoa"
         vEstruturaCampos(vIndice).CampoSql = "tppDenominacao"
         vEstruturaCampos(vIndice).OrdemReal = 8

         vIndice = 45
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Desc. Tipo de Dependente"
         vEstruturaCampos(vIndice).CampoSql = "tdpDescTpDepend"
         ' 14 puts the dependant-type description between its code (13) and the dependant name
         ' (15).
         vEstruturaCampos(vIndice).OrdemReal = 14

         vIndice = 46
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Dep. IRRF?"
         vEstruturaCampos(vIndice).CampoSql = "tdpValidoIRRF"
         vEstruturaCampos(vIndice).OrdemReal = 18

         vIndice = 47
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "DEP. Sal.Fam.?"
         vEstruturaCampos(vIndice).CampoSql = "tdpValidoSF"
         vEstruturaCampos(vIndice).OrdemReal = 19

         vIndice = 48
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Código Interno"
         ' The employee list uses CodPes1 to CodPes4 for this column; the dependant list uses
         ' CodPes01.
         vEstruturaCampos(vIndice).CampoSql = "mteCodPessoa AS CodPes01"
         vEstruturaCampos(vIndice).OrdemReal = 20

         vIndice = 49
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nro.Cart.Nac.Saúde"
         vEstruturaCampos(vIndice).CampoSql = "depNroCartNacSaude"
         vEstruturaCampos(vIndice).OrdemReal = 21

         vIndice = 50
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nro.Decl.Nasc.Vivo"
         vEstruturaCampos(vIndice).CampoSql = "depNroDeclNascVivo"
         vEstruturaCampos(vIndice).OrdemReal = 22

         vIndice = 51
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Nro.Reg.Ident.Civil"
         vEstruturaCampos(vIndice).CampoSql = "depNroRegIdentCivil"
         vEstruturaCampos(vIndice).OrdemReal = 23

         vIndice = 52
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Número Multicontrato"
         vEstruturaCampos(vIndice).CampoSql = "pffNroMltContr"
         ' From here to the last fixed dependant entry, OrdemReal equals the index, 52 to 61.
         vEstruturaCampos(vIndice).OrdemReal = 52

         vIndice = 53
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "RG Número"
         vEstruturaCampos(vIndice).CampoSql = "depDINumero"
         vEstruturaCampos(vIndice).OrdemReal = 53

         vIndice = 54
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "RG Data Emissão"
         vEstruturaCampos(vIndice).CampoSql = "depDIDtEmissao"
         vEstruturaCampos(vIndice).OrdemReal = 54

         vIndice = 55
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "RG Orgão Emissor"
         vEstruturaCampos(vIndice).CampoSql = "depDIOrgaoEmissor"
         vEstruturaCampos(vIndice).OrdemReal = 55

         vIndice = 56
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "RG Estado"
         vEstruturaCampos(vIndice).CampoSql = "depDIEstado"
         vEstruturaCampos(vIndice).OrdemReal = 56

         vIndice = 57
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "RIC Número"
         vEstruturaCampos(vIndice).CampoSql = "depNroRegIdentCivil"
         vEstruturaCampos(vIndice).OrdemReal = 57

         vIndice = 58
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "RIC Orgão emissor"
         vEstruturaCampos(vIndice).CampoSql = "depESRICOrgaoEmissor"
         vEstruturaCampos(vIndice).OrdemReal = 58

         vIndice = 59
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "RIC Data Expedição"
         vEstruturaCampos(vIndice).CampoSql = "depESRICDtExpedicao"
         vEstruturaCampos(vIndice).OrdemReal = 59

         vIndice = 60
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Tipo Dep E-Social Código"
         vEstruturaCampos(vIndice).CampoSql = "depESTpDepESocial"
         vEstruturaCampos(vIndice).OrdemReal = 60

         vIndice = 61
         ReDim Preserve vEstruturaCampos(vIndice)
         vEstruturaCampos(vIndice).Indice = vIndice
         vEstruturaCampos(vIndice).NomeColuna = "Tipo Dep E-Social Descrição"
         ' TBTPESOC keeps this description apart from the code entry just above, which reads the
         ' same column.
         vEstruturaCampos(vIndice).CampoSql = "depESTpDepESocial AS TBTPESOC"
         vEstruturaCampos(vIndice).OrdemReal = 61

         ' This is 62 for the dependant list. iCtlCmpUsuario is not set here; it keeps whatever
         ' the last employee build left, or 0 if none has run.
         iCtlCmpCustom = vIndice + 1
         ' Only CST0097 adds a dependant field. Any other CustomID leaves the list at 61 entries.
         Select Case CR77LibLogin.HSIS.CustomID
            Case "CST0097"
               vIndice += 1
               ReDim Preserve vEstruturaCampos(vIndice)
               vEstruturaCampos(vIndice).Indice = vIndice
               vEstruturaCampos(vIndice).NomeColuna = "Estabilidade PCD"
               vEstruturaCampos(vIndice).CampoSql = "pfiEstabilidadePCD"
               ' An OrdemReal of 62 or more sorts after every fixed dependant field.
               vEstruturaCampos(vIndice).OrdemReal = vIndice

         End Select


   End Select

   ' The ordering step and the return both work on vCampos, which starts from the array the build
   ' has just produced.
   vCampos = VBLibrary.VB6Support.CloneArray6(Of TEstruturaCampos)(vEstruturaCampos, False)

   ' pOrdem 0 resets OrdemReal to build order and 1 sorts by OrdemReal. Any other value returns
   ' the entries in build order, with OrdemReal as set above.
   Select Case pOrdem

      ' Also the path taken when pOrdem is omitted, because its default is 0.
      Case 0

         ' Starts at 1, because element 0 is an unused placeholder in every list built here.
         For vIndice = 1 To VBLibrary.VB6ArrayMethods.UBound6(vCampos, 1)
            ' Indice equals the position of every entry built here, so OrdemReal becomes 1, 2, 3
            ' and so on. For example, Matricula in the employee list goes from 5 to 3. When the
            ' array holds only element 0, the upper bound is 0 and this loop body never runs.
            vCampos(vIndice).OrdemReal = vCampos(vIndice).Indice
         Next vIndice

      Case 1

         ' Starting False makes the Do loop run at least once.
         vContinua = False
         ' Exchange sort by OrdemReal, ascending. One full pass of the two For loops already
         ' leaves the list in order. The Do loop stops after a pass with no swap, so it runs at
         ' most two passes.
         Do While Not vContinua
            ' The list is taken as sorted until a swap in this pass clears the flag.
            vContinua = True
            ' Equal OrdemReal values are never swapped with each other directly. A swap with a
            ' smaller value further down can still carry one past the other, so ties come out in
            ' no fixed order. Example: 2a, 2b, 1 becomes 1, 2b, 2a.
            For vIndice = 1 To VBLibrary.VB6ArrayMethods.UBound6(vCampos, 1)
               ' Compares the entry at vIndice with every later entry. After each outer step, the
               ' smallest remaining OrdemReal therefore sits at vIndice.
               For vOrdem = (vIndice + 1) To VBLibrary.VB6ArrayMethods.UBound6(vCampos, 1)
                  ' Val compares OrdemReal as a number whatever its stored type, so "10" sorts
                  ' after "9". Text with no leading digits counts as 0 and moves to the front.
                  If Val(vCampos(vIndice).OrdemReal) > Val(vCampos(vOrdem).OrdemReal) Then

                     ' Indice moves with the swapped entry, so after sorting it still holds the
                     ' number the entry was built with, not its new position. The temporaries are
                     ' Strings, so each value passes through a String on its way across.
                     vTrocaIndice = vCampos(vIndice).Indice
                     vTrocaCampoUsuario = vCampos(vIndice).CampoUsuario
                     vTrocaColuna = vCampos(vIndice).NomeColuna
                     vTrocaOrdemReal = vCampos(vIndice).OrdemReal

                     vCampos(vIndice).Indice = vCampos(vOrdem).Indice
                     vCampos(vIndice).CampoUsuario = vCampos(vOrdem).CampoUsuario
                     vCampos(vIndice).NomeColuna = vCampos(vOrdem).NomeColuna
                     vCampos(vIndice).OrdemReal = vCampos(vOrdem).OrdemReal

                     vCampos(vOrdem).Indice = vTrocaIndice
                     vCampos(vOrdem).CampoUsuario = vTrocaCampoUsuario
                     vCampos(vOrdem).NomeColuna = vTrocaColuna
                     vCampos(vOrdem).OrdemReal = vTrocaOrdemReal
                     ' A swap forces one more full pass, and that confirming pass is what ends the
                     ' loop.
                     vContinua = False

                  End If
               Next vOrdem
            Next vIndice
         Loop

   End Select
   ' A second CloneArray6 call produces the returned array from vCampos, in the order the Select
   ' above left it.
   fMontaEstruturaCampos = VBLibrary.VB6Support.CloneArray6(Of TEstruturaCampos)(vCampos, False)

' Reached both on a normal run, by falling through, and from L_Err through Resume L_Exit.
L_Exit:
   ' vRs is opened only for the employee list. For dependants and unknown forms it stays Nothing,
   ' and nothing is closed.
   If Not vRs Is Nothing Then vRs.Close()
   ' Releases the reference on every path out of the function.
   vRs = Nothing

   ' Keeps the normal path from running into the error handler.
   Exit Function

L_Err:

   ' The value from CR_TrataErros decides what happens. 5 resumes at the statement after the
   ' failing one. Any other value leaves through L_Exit; if that happens before the result is
   ' assigned, the function returns Nothing.
   vErro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "fMontaEstruturaCampos - Linha: " & Erl())
   If (vErro = 5) Then
      Resume Next
   End If
   Resume L_Exit

End Function

''' <summary>
''' Returns "Sim" when at least one SAU_CIPA_MEMBRO row for the person has an end-of-mandate date on
''' or after today, and "Não" otherwise. An error that is not resumed gives "".
''' </summary>
Public Function fParticipaCipa(ByRef pCodPessoa As Integer) As String
' Errors go to L_Err, where CR_TrataErros chooses between resuming and leaving.
On Error GoTo L_Err
Dim vSql As String
Dim vRs As ADODB.Recordset
Dim vErro As Short

   vSql = "SELECT "
   ' Only whether a row exists matters, so one key column is enough.
   vSql = vSql & "cipCodPessoa"
   vSql = vSql & " FROM "
   vSql = vSql & "SAU_CIPA_MEMBRO"
   vSql = vSql & " WHERE "
   ' pCodPessoa is an Integer, so CStr yields only digits and needs no quoting.
   vSql = vSql & "SAU_CIPA_MEMBRO.cipCodPessoa = " & CStr(pCodPessoa)
   vSql = vSql & " AND "
   ' A row whose cipDataFimMandato is Null fails this comparison in SQL and never counts.
   vSql = vSql & "SAU_CIPA_MEMBRO.cipDataFimMandato >= " & CR77Lib.oLib.CR_fFormatData(Today, CR77LibLogin.HSIS.BDClasse)
   vSql = vSql & " ORDER BY "
   vSql = vSql & "SAU_CIPA_MEMBRO.cipDataFimMandato DESC"

   vRs = CR77LibLogin.HSIS.BDConexao.Execute(vSql)
   ' Any matching row gives "Sim". For example, a mandate ending tomorrow matches, while one that
   ' ended yesterday does not.
   If Not vRs.EOF Then
      fParticipaCipa = "Sim"
   Else
      fParticipaCipa = "Não"
   End If

L_Exit:
   ' Closes the recordset on every exit, including after an error, but only if it was opened.
   If Not vRs Is Nothing Then vRs.Close()
   vRs = Nothing

   ' Keeps the normal path from running into the error handler.
   Exit Function

L_Err:
   vErro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Func: fParticipaCipa")
   If (vErro = 5) Then
      Resume Next
   End If
   ' After an error that is not resumed, the result is "", which is neither "Sim" nor "Não".
   fParticipaCipa = ""
   ' Resume also clears the pending error before the cleanup in L_Exit runs.
   Resume L_Exit

End Function

''' <summary>
''' Reads the person's latest leave, the one with the latest hafDataInicioAfast, and puts one value
''' in rRetorno: 1 gives the start date, 2 the leave type code, 3 the type description. A person
''' with no leave rows gets "". Any other pTipo leaves rRetorno as the caller passed it.
''' </summary>
Public Sub sBuscaDadosHistoricoAfastamento(ByRef pTipo As Short, ByRef pCodPessoa As Integer, ByRef rRetorno As String)
' Errors go to L_Err, which sets rRetorno to "" unless CR_TrataErros asks to resume.
On Error GoTo L_Err
Dim vSql As String
Dim vRs As ADODB.Recordset
Dim vErro As Short

   ' All three values come from one query. pTipo only picks which of them is returned.
   vSql = "SELECT hafDataInicioAfast, hafTipoAfastamento, tafDenominacao"
   vSql = vSql & " FROM "
   ' The LEFT JOIN keeps leaves whose type has no TIPO_AFASTAMENTO row. tafDenominacao is then
   ' Null, and pTipo 3 returns "".
   vSql = vSql & "HIST_AFASTAMENTO LEFT JOIN TIPO_AFASTAMENTO ON HIST_AFASTAMENTO.hafTipoAfastamento = TIPO_AFASTAMENTO.tafTipoAfastamento"
   vSql = vSql & " WHERE "
   ' The person code is numeric, so CStr places a bare number in the SQL text.
   vSql = vSql & "HIST_AFASTAMENTO.hafCodPessoa = " & CStr(pCodPessoa)
   vSql = vSql & " ORDER BY "
   ' Two leaves starting on the same date come back in whatever order the database chooses.
   vSql = vSql & "HIST_AFASTAMENTO.hafDataInicioAfast DESC"

   vRs = CR77LibLogin.HSIS.BDConexao.Execute(vSql)

   ' Only the first row is read. With the descending order, it is the leave with the latest start
   ' date.
   If Not vRs.EOF Then
      Select Case pTipo
         Case 1
            ' Concatenating with "" turns a Null field into an empty string. A date becomes text
            ' through CStr, so its format follows the current culture.
            rRetorno = "" & vRs.Fields("hafDataInicioAfast").Value
         Case 2
            ' The type code comes back as text: a code of 12 gives "12".
            rRetorno = "" & vRs.Fields("hafTipoAfastamento").Value
         Case 3
            rRetorno = "" & vRs.Fields("tafDenominacao").Value
      End Select
   Else
      rRetorno = ""
   End If

L_Exit:
   If Not vRs Is Nothing Then vRs.Close()
   vRs = Nothing

   ' Keeps the normal path from running into the error handler.
   Exit Sub

L_Err:
   vErro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: sBuscaDadosHistoricoAfastamento")
   If (vErro = 5) Then
      Resume Next
   End If
   ' Set whatever pTipo was, so after an error that is not resumed the caller always gets "".
   rRetorno = ""
   ' Resume also clears the pending error before the cleanup in L_Exit runs.
   Resume L_Exit

End Sub

''' <summary>
''' Finds the active salary table for a company and position and puts CodTabela (pTipo 1) or
''' CodClasse (pTipo 2) in rRetorno. There is no ORDER BY, so when several rows match, the first one
''' the database returns is used. No match, or an error that is not resumed, gives "".
''' </summary>
Public Sub sBuscaDadosTabelaSalarial(ByRef pTipo As Short, ByRef pCodEmpresa As String, ByRef pCodCargo As String, ByRef pCodGupo As String, ByRef pCodSindicato As String, ByRef rRetorno As String)
' Errors go to L_Err, which sets rRetorno to "" unless CR_TrataErros asks to resume.
On Error GoTo L_Err
Dim vSql As String
Dim vSqlWhere As String
Dim vRs As ADODB.Recordset
Dim vTabelaSalarial As String
' Receives the system parameter that turns the union filter on.
Dim vGEF_Sindicato As String
Dim vErro As Short

   vSql = ""
   ' vSqlWhere carries the FROM clause as well as the WHERE and is appended after the SELECT list
   ' at the end.
   vSqlWhere = " FROM "
   vTabelaSalarial = ""
   ' One opening parenthesis per join keeps the statement in the nested form that Access/Jet SQL
   ' requires for several joins. These three must stay matched with the three ") " added below.
   vSqlWhere = vSqlWhere & "("
   vSqlWhere = vSqlWhere & "("
   vSqlWhere = vSqlWhere & "("
   ' The innermost join links the company descriptor to position classes through dcrCodEmpCargo.
   ' The WHERE clause filters on dcrCodEmpresa, so positions are looked up under the company that
   ' the descriptor names for positions, not directly under pCodEmpresa.
   vSqlWhere = vSqlWhere & "EMPRESA_DESCRITOR INNER JOIN CES_CLASSE_CARGO ON "
   vSqlWhere = vSqlWhere & "EMPRESA_DESCRITOR.dcrCodEmpCargo = CES_CLASSE_CARGO.CodEmpresa"
   vSqlWhere = vSqlWhere & ") "
   ' The second join reaches the salary-table validity rows through the class's group and company
   ' together.
   vSqlWhere = vSqlWhere & "INNER JOIN CES_TABSAL_VIGENCIA ON "
   vSqlWhere = vSqlWhere & "CES_CLASSE_CARGO.CodGrupo = CES_TABSAL_VIGENCIA.CodGrupo"
   vSqlWhere = vSqlWhere & " AND "
   vSqlWhere = vSqlWhere & "CES_CLASSE_CARGO.CodEmpresa = CES_TABSAL_VIGENCIA.CodEmpresa"
   vSqlWhere = vSqlWhere & ") "
   ' The third join reaches the table header through table, group and company together.
   vSqlWhere = vSqlWhere & "INNER JOIN CES_TABSAL_HEADER ON "
   vSqlWhere = vSqlWhere & "CES_TABSAL_VIGENCIA.CodTabela = CES_TABSAL_HEADER.CodTabela"
   vSqlWhere = vSqlWhere & " AND "
   vSqlWhere = vSqlWhere & "CES_TABSAL_VIGENCIA.CodGrupo = CES_TABSAL_HEADER.CodGrupo"
   vSqlWhere = vSqlWhere & " AND "
   vSqlWhere = vSqlWhere & "CES_TABSAL_VIGENCIA.CodEmpresa = CES_TABSAL_HEADER.CodEmpresa"
   vSqlWhere = vSqlWhere & ") "
   vSqlWhere = vSqlWhere & " WHERE "
   ' Quotes are doubled so a code containing ' stays inside the literal: O'B becomes 'O''B'.
   vSqlWhere = vSqlWhere & "EMPRESA_DESCRITOR.dcrCodEmpresa = '" & Replace(pCodEmpresa, "'", "''") & "'"
   vSqlWhere = vSqlWhere & " AND "
   ' The position code is escaped the same way as the company code, by doubling each quote.
   vSqlWhere = vSqlWhere & "CES_CLASSE_CARGO.CodCargo = '" & Replace(pCodCargo, "'", "''") & "'"
   ' Each optional condition ends with " AND ", so the fixed Ativa = 1 test must stay last to
   ' close the chain.
   vSqlWhere = vSqlWhere & " AND "
   ' The group filter applies only when module option 3/3, trimmed, is "1". Otherwise the table is
   ' matched on company and position alone, and pCodGupo is ignored.
   CR77Lib.oFAD.CR_fGetOpcaoModulo(3, 3, vTabelaSalarial)
   If Trim(vTabelaSalarial) = "1" Then
      ' pCodGupo is escaped like the other codes before it goes into the literal.
      vSqlWhere = vSqlWhere & "CES_CLASSE_CARGO.CodGrupo = '" & Replace(pCodGupo, "'", "''") & "'"
      vSqlWhere = vSqlWhere & " AND "
   End If
   vGEF_Sindicato = ""
   ' The union filter applies only when this system parameter, trimmed, is "1". Otherwise
   ' pCodSindicato is ignored.
   CR77Lib.oFAD.CR_fGetParametrosSistema(CRLibFAD80.crEnumFAD_TipoGEF.crGEF_Nenhum, "", 0, 4, vGEF_Sindicato)
   If Trim(vGEF_Sindicato) = "1" Then
      vSqlWhere = vSqlWhere & "CES_TABSAL_HEADER.CodSindicato = '" & Replace(pCodSindicato, "'", "''") & "'"
      vSqlWhere = vSqlWhere & " AND "
   End If
   ' Only validity rows marked Ativa = 1 qualify. This fixed test also closes the " AND " chain
   ' left by the optional filters.
   vSqlWhere = vSqlWhere & "CES_TABSAL_VIGENCIA.Ativa = 1"
   ' With both options off, company 01 and position 10, the statement reads SELECT
   ' CES_CLASSE_CARGO.CodClasse, CES_TABSAL_VIGENCIA.CodTabela FROM (((EMPRESA_DESCRITOR INNER
   ' JOIN ...) INNER JOIN ...) INNER JOIN ...)  WHERE EMPRESA_DESCRITOR.dcrCodEmpresa = '01' AND
   ' CES_CLASSE_CARGO.CodCargo = '10' AND CES_TABSAL_VIGENCIA.Ativa = 1.
   vSql = "SELECT CES_CLASSE_CARGO.CodClasse, CES_TABSAL_VIGENCIA.CodTabela" & vSqlWhere

   vRs = CR77LibLogin.HSIS.BDConexao.Execute(vSql)

   If Not vRs.EOF Then
      ' Any other pTipo leaves rRetorno as the caller passed it.
      Select Case pTipo
         Case 1
            rRetorno = "" & vRs.Fields("CodTabela").Value
         Case 2
            rRetorno = "" & vRs.Fields("CodClasse").Value
      End Select
   Else
      rRetorno = ""
   End If

L_Exit:
   If Not vRs Is Nothing Then vRs.Close()
   vRs = Nothing

   ' Keeps the normal path from running into the error handler.
   Exit Sub

L_Err:
   vErro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: sBuscaDadosTabelaSalarial")
   If (vErro = 5) Then
      Resume Next
   End If
   ' Overwrites any value the caller passed in or that was set before the error.
   rRetorno = ""
   ' Resume also clears the pending error before the cleanup in L_Exit runs.
   Resume L_Exit

End Sub

''' <summary>
''' Selects or clears every item of a multi-select list, then moves the current item to the first
''' one. pObj is late-bound and must expose Visible, ListCount, Selected and ListIndex.
''' </summary>
Public Sub sMarcaDesmarcaTodos(ByRef pObj As Object, ByRef pSel As Boolean)
Dim i As Short

   ' Hidden while the items change, so the control is not redrawn once per item.
   pObj.Visible = False
   ' i is a Short, so a list with more than 32,768 items overflows the loop bound.
   For i = 0 To pObj.ListCount - 1
      ' pSel goes to every item, so True selects all of them and False clears all of them.
      pObj.Selected(i) = pSel
   Next i
   ' Shown again after the loop, so a control that was hidden before the call ends up visible.
   pObj.Visible = True
   ' An empty list has no index 0, so ListIndex is left as it is.
   If pObj.ListCount > 0 Then
      pObj.ListIndex = 0
   End If

End Sub

End Module
