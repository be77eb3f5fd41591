Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VBLibrary

Friend Class f76AlteraTipoPessoa
	Inherits VBLibrary.VB6Form
	
	Private lfLoading As Short 'Booleano com o status de carga do formulário
	
	Private lCodPessoa As Integer 'Código da Pessoa disponivel apos a pesquisa
	
	Private liNroFilial As Short 'Número da Filial da Pessoa disponivel apos a pesquisa
	
	Private lMatricula As Integer 'Número da Matricula da Pessoa disponivel apos a pesquisa
	
	Private sCodAgrupMatr As String = "" 'Conteudo do campo na Tabela EEM - Cadastro de Matriculas
	
	Private sNomePessoa As String = "" 'Nome da Pessoa disponivel apos a pesquisa
	
	Private sCodTipoPessoa As String = "" 'Conteudo do campo na Tabela EEM - Cadastro de Matriculas
	
	Private iPessoaFisica As Short 'Código da pessoa fisica disponivel apos o CRMATR_PESQUISA
	
	Private iCadastro As Short 'Código do Cadastro (Normal ou Evetual) Disponivel apos o CRMATR_PESQUISA
	
	Private oMovim As New o76Movimento
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		InitializeComponents()
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		Me.ObjectIsInitializing = False
	End Sub
	
	Private Sub chkTransMov_Click() Handles chkTransMov.Click
		
		If chkTransMov.Value = VBRUN.CheckBoxConstants.vbChecked Then
			frTransMov.Enabled = True
		Else
			' Clearing the fields when the box is unchecked keeps an earlier sheet or competence
			' from lingering on screen.
			frTransMov.Enabled = False
			txNomeFol.Text = ""
			txeTpFolha.Text = ""
			txeCompet.Text = ""
		End If
	End Sub
	
	''' <summary>
	''' The hourglass set here is reset in PL1_Change or PL1_TrapError.
	''' </summary>
	Private Sub cmdPList_Click() Handles cmdPlist.Click
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		
		PL1.DBClasse = HSIS.BDClasse
		PL1.DBConexao = HSIS.BDConexao
		
		PL1.Tipo = CRPLST80.crEnumTipoPickList.crListaComCodENome
		PL1.Titulo = "Cadastro de Folhas"
		PL1.TituloCol1 = "Código"
		PL1.Campo1 = "tflCodFolha"
		PL1.TituloCol2 = "Folha"
		PL1.Campo2 = "tflDenominFolha"
		PL1.TituloCol3 = "Rotina"
		PL1.Campo3 = "tflDenominRotina"
		
		' Single quotes are doubled so that the company code stays one SQL string literal.
		PL1.Sql = "TIPOFOLHA WHERE tflCodEmpresa='" & Replace(P_EmpTpFolha, "'", "''") & "'"
		PL1.SqlOrdCod = "ORDER BY tflCodFolha ASC"
		PL1.SqlOrdAlfa = "ORDER BY tflDenominRotina ASC"
		
		PL1.Ativa()
	End Sub
	
	Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
		Call oErr.CR_ExibeErros(CodErro, Descricao, 16, "Seleção de Matrícula", Tipo)
	End Sub
	
	Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
		
		
		If Status Then
			
			VBLibrary.VB6Methods.DoEvents6()
			
			sNomePessoa = CRMATR1.CR_oNomePessoa 'Nome da Pessoa
			liNroFilial = CRMATR1.CR_oNroFilial 'Número Filial da Matricula Selecionada
			lCodPessoa = CRMATR1.CR_oCodPessoa 'Código da Pessoa
			lMatricula = CRMATR1.CR_oMatricula 'Número da Matricula da Pessoa
			iPessoaFisica = CRMATR1.CR_oTpPessoaFisica 'Pessoa Fisica ou Juridica
			iCadastro = CRMATR1.CR_oTpPessoaCadastro
			
			'Mostra o frame de Edicao e ajusta flag para validação
			frEdicao.Enabled = True
			CRTPES1.CR_Habilita = True
			
			'Exibe a situação atual do colaborador
			CRTPES1.CR_Carrega()
			
			CRTBAR1.CR_SetBarra("00021")
		Else
			
			'Esconde o frame de edicao
			frEdicao.Enabled = False
			
			'Desliga o Controle do Tipo de Pessoa
			CRTPES1.CR_Habilita = False
			CRTPES1.CR_ResetTipoPessoa()
			
			'Prepara os botões pra receber selecao
			CRTBAR1.CR_SetBarra("00022")
			
			
			'Prepara o Picklist de matricula
			CRLibMatric.MATRIC.Candidato = 0 'Exibe pessoas cadastradas como funcionario ou candidatos
			Call CR_fStartMATRIC(CRMATR1)
		End If
	End Sub
	
	'Faz o processamento quando um dos botões da ToolBar é clicado
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		
		' Runtime errors are reported with iContErr appended, so the step counters must keep
		' rising in order. Afterwards control resumes at Sair to restore the cursor.
		On Error GoTo Bye
		
		
		Dim iRetorno As Short 'Retorno
		
		Dim lMovAux As Integer 'Variavel auxiliar para recebimento de competencia de inicio de transferência de movimentos
		Dim cMessage As String = ""
		
		Dim iErro As Short 'Indica qual o erro que deve ser tratado
		
		Dim lComp1 As Short 'Utilizado na transferência de movimento por competencia
		Dim lComp2 As Short 'Utilizado na transferência de movimento por competencia
		
		Dim iTipo As String = "" 'Indica se o movimento já foi transferido para a folha escolhida
		Dim iContErr As Short 'Contador para rastrear onde acontece o problema
		iContErr = 0
		
		Dim oTipoPessoa As New o77TipoPessoa
		Dim oCont As Object ''o06Contabiliza
		Dim iTransfCont As Short ''A TABELA DE TRANSFERENCIA DE CONTABILIZACAO NÃO SERÁ CONTEMPLADA
		
		oTipoPessoa.BD = HSIS.BDConexao
		
		Select Case Button.Key
			Case "SAI"
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
			Case "SALVA"
				'Verifica se os dados Digitados são válidos
				With CRTPES1
					' The new type and grouping are read here once and reused both for the
					' sheet-link check and when saving the registration.
					iContErr = 1 : sCodTipoPessoa = .CR_CodTipoPessoa : sCodAgrupMatr = .CR_CodAgrupMatr
					iContErr = 2
					' The new type must match the selected employee's kind. iPessoaFisica 1 means
					' natural person, and any other value counts as a legal entity.
					If .CR_PessoaFisica = True And iPessoaFisica <> 1 Then 'pessoa juridica
						iRetorno = oErr.CR_Msg(274, 16, "Crítica")
						VBLibrary.VB6Methods.MsgBox6("Última Linha: " & iContErr, MsgBoxStyle.Information, "Aviso1")
						Exit Sub
					ElseIf .CR_PessoaFisica = False And iPessoaFisica = 1 Then 'pessoa fisica
						iRetorno = oErr.CR_Msg(274, 16, "Crítica")
						VBLibrary.VB6Methods.MsgBox6("Última Linha: " & iContErr, MsgBoxStyle.Information, "Aviso2")
						Exit Sub
					End If
					iContErr = 3
					' The registration must match in the same way, with iCadastro 1 paired with a
					' normal registration.
					If .CR_CadastroNormal = True And iCadastro <> 1 Then
						iRetorno = oErr.CR_Msg(274, 16, "Crítica")
						VBLibrary.VB6Methods.MsgBox6("Última Linha: " & iContErr, MsgBoxStyle.Information, "Aviso3")
						Exit Sub
					ElseIf .CR_CadastroNormal = False And iCadastro = 1 Then
						iRetorno = oErr.CR_Msg(274, 16, "Crítica")
						VBLibrary.VB6Methods.MsgBox6("Última Linha: " & iContErr, MsgBoxStyle.Information, "Aviso4")
						Exit Sub
					End If
					iContErr = 4
				End With
				iContErr = 5
				If chkTransMov.Value = VBRUN.CheckBoxConstants.vbChecked Then
					'Verificações de parametros para a Inclusão da Folha de Pessoa
					iContErr = 6
					If VB.Trim(CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet)) = "" Then 'Verifica preenchimento
						iRetorno = oErr.CR_Msg(130, 16, "Crítica")
						txeCompet.SetFocus()
						VBLibrary.VB6Methods.MsgBox6("Última Linha: " & iContErr, MsgBoxStyle.Information, "Aviso5")
						Exit Sub
					End If
					iContErr = 7
					If oLib.CR_fValidaCompetencia(txeCompet.FormattedText) <> 0 Then 'Verifica validade
						iRetorno = oErr.CR_Msg(535, 16, "Crítica")
						txeCompet.SetFocus()
						VBLibrary.VB6Methods.MsgBox6("Última Linha: " & iContErr, MsgBoxStyle.Information, "Aviso6")
						Exit Sub
					End If
					iContErr = 8
					If VB.Trim(CRLib80.CRBiblioteca.GetTextBoxValue(txeTpFolha)) = "" Then 'Verifica Se o Tipo de Folha foi preenchido
						iRetorno = oErr.CR_Msg(42, 16, "Crítica") 'Tipo de folha deve ser informado
						txeTpFolha.SetFocus()
						VBLibrary.VB6Methods.MsgBox6("Última Linha: " & iContErr, MsgBoxStyle.Information, "Aviso7")
						Exit Sub
					End If
					
					'Vê se o novo tipo de pessoa está vinculado à nova folha de pessoal?
					iContErr = 9
					' -1 means the new person type is not linked to the chosen sheet of company
					' P_EmpTpFolha.
					iRetorno = oModObj.CR_fVerifFolhaVincTpPessoa(P_EmpTpFolha, CRLib80.CRBiblioteca.GetTextBoxValue(txeTpFolha), sCodTipoPessoa)
					If iRetorno = -1 Then
						VBLibrary.VB6Methods.MsgBox6("O tipo de pessoa do colaborador não está associado a folha selecionada!", MsgBoxStyle.Critical, "Crítica")
						VBLibrary.VB6Methods.MsgBox6("Última Linha: " & iContErr, MsgBoxStyle.Information, "Aviso8")
						Exit Sub
					End If
					iContErr = 10
					' The competence box holds six digits (year then month) once the mask literals
					' are dropped. The start is moved back one month, wrapping January to December
					' of the previous year. For example, 202403 becomes 202402 and 202401 becomes
					' 202312. This moved-back value is what goes into DataCompetencia.
					lComp1 = CShort(VB.Left(CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet), 4))
					lComp2 = CShort(VB.Right(CRLib80.CRBiblioteca.GetTextBoxValue(txeCompet), 2))
					lComp2 = lComp2 - 1
					If lComp2 < 1 Then
						lComp2 = 12
						lComp1 = lComp1 - 1
					End If
					lMovAux = CInt(CStr(lComp1) & VBLibrary.VB6Methods.Format6(lComp2, "0#", 0, 0))
					iContErr = 11
				End If
				
				iContErr = 12
				
				'Processamento da alteração do tipo de pessoa
				Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
				
				With A_ADM.oCadPes
					iContErr = 13
					' This assigns the result of the comparison, a Boolean, and not the number
					' itself. The same applies to the next property.
					.CR_iMatriculasGlobais = P_InsControleMatricula = 2 'Caminho também carregado pela manutenção da data de inicio da relação
					iContErr = 14
					.CR_iMatricPorAgrupamento = P_InsMatriculaPorAgrupamento < 2
					iContErr = 15
					.CR_EEMCodEmpresa = HSIS.CodEmpresa
					iContErr = 16
					' When P_InsNumMatr is 1 the registration is searched with branch 0; otherwise
					' the employee's own branch is used.
					.CR_EEMNroFilialChave = If(P_InsNumMatr = 1, 0, liNroFilial)
					iContErr = 17
					.CR_EEMCandidato = 0
					.CR_EEMCodAgrupMatr = sCodAgrupMatr
					.CR_EEMNroMatricula = lMatricula
					iContErr = 18
					iRetorno = .CR_PesquisaMatricula(False)
					iContErr = 19
					If iRetorno = 1 Then
						iContErr = 20
						' An existing registration is only accepted when both matricula controls
						' equal 2. Otherwise the save is refused if the grouping differs from the
						' selected one or the type is unchanged. A result of -1 stops the save
						' without its own message.
						If (P_InsControleMatricula <> 2 Or P_InsMatriculaPorAgrupamento <> 2) AndAlso (sCodAgrupMatr <> CRMATR1.CR_oCodAgrupMatr Or sCodTipoPessoa = CRMATR1.CR_oTpPessoaCodigo) Then
							iRetorno = oErr.CR_Msg(15, 64, "Espaço de Matrículas")
							GoTo FimErro
						End If
					ElseIf iRetorno = -1 Then
						iContErr = 21
						GoTo FimErro
					End If
					iContErr = 22
					.CR_EEMNroFilial = liNroFilial
					iContErr = 23
					.CR_EEMCodPessoa = lCodPessoa
					iContErr = 24
					.CR_EEMNroMatricula = lMatricula
					iContErr = 25
					.CR_EEMNomeExtenso = sNomePessoa
					iContErr = 26
					.CR_EEMUltimaSituacao = CRMATR1.CR_oUltimaSituacao
					.CR_PESTipoPessoa = sCodTipoPessoa
					iContErr = 27
					' A nonzero CR_oRetorno ends the save before any entries are moved, so a
					' failed type change never moves entries.
					.CR_AlteraTipoPessoa()
					iContErr = 28
					If .CR_oRetorno <> 0 Then
						iContErr = 29
						GoTo FimErro
					End If
				End With
				iContErr = 30
				' The entries are moved only after the person type was saved, and the audit entry
				' below is written after both.
				If chkTransMov.Value = VBRUN.CheckBoxConstants.vbChecked Then
					iContErr = 31
					With oMovim
						iContErr = 32
						.CodEmpresa = HSIS.CodEmpresa
						.CodPessoa = lCodPessoa
						.DataCompetencia = lMovAux 'Competência a partir de onde será transferido o movimento
						
						.LoteSet = False
						.MovFuturo = True
						.BuscaEspecifica = False 'False ==> Considerando o movimento da folha mensal e Fixa
						.TotalSet = True
						.TpFolhaGeral = 9
						iContErr = 33
						.MontaSet()
						iContErr = 34
						If .Retorno = 0 Then
							iContErr = 35
							' Obs.: O Primeiro valor armazenado é do tipo de folha secundária, onde consta o seu movimento.
							iTipo = .TipoFolhaSecund
							iContErr = 36
						End If
						
						iContErr = 37
						iTransfCont = 0
						' Each entry is moved by deleting it and saving it again. After Exclui
						' only the two sheet codes are changed, so the rest of the saved entry
						' comes from the record that MontaSet or LeProximo positioned. The loop
						' ends when Retorno becomes nonzero.
						Do While .Retorno = 0
							'Retorno <> 0 significa todas as ocorrencias percorridas
							
							iContErr = 38
							'Verifica se há movimento de tipo de folha diferente.
							'Movimento de tipos de folhas diferentes irão gerar erro no momento que o segundo tipo
							'for atualizado pois a chave primaria da TAB_VERBASMOV é composta apenas pelo codigo da empresa, matricula
							'competencia e codigo da verba. Para retirar a chave do tipo de folha seria necessário reestruturar a tabela,
							'sendo necessário muitas correções em todo o módulo REGPES.
							'
							If iTipo <> .TipoFolhaSecund Then
								iContErr = 39
								iTransfCont = 1 ''REALIZA TRASFERENCIA COM TIPOS DE FOLHAS DIFERENTES
							End If
							iContErr = 40
							.LoteSet = False
							iContErr = 41
							.Exclui()
							
							iContErr = 42
							'Inclui o novo movimento
							.TipoFolha = CRLib80.CRBiblioteca.GetTextBoxValue(txeTpFolha)
							.TipoFolhaSecund = CRLib80.CRBiblioteca.GetTextBoxValue(txeTpFolha)
							iContErr = 43
							.Salva()
							
							iContErr = 44
							.LeProximo()
							iContErr = 45
						Loop 
						iContErr = 46
						If iTransfCont = 1 Then
							iContErr = 47
							VBLibrary.VB6Methods.MsgBox6("Há movimento percentence à folhas diferentes. Verifique!", MsgBoxStyle.Information, "Aviso9")
						End If
					End With
				End If
				
				iContErr = 48
				Call oAudit.CR_Registra("Manut. Tipo Pessoa/Matr.: " & lMatricula)
				iContErr = 49
				VBLibrary.VB6Methods.MsgBox6("Verifique os seguintes itens, que dependem do Tipo de Pessoa:" & vbCrLf & _
					   "  -Cargo e Nível Salarial" & vbCrLf & _
					   "  -Horário e Distr. do Horário " & vbCrLf & _
					   "  -Extensão do Cadastro", MsgBoxStyle.Information, "Aviso Importante")
				
				iContErr = 50
				' The toolbar is closed first, then the form is unloaded, and nothing runs after
				' the save.
				Call CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.tbFechar)
				iContErr = 51
				VBLibrary.VB6Methods.Unload6(Me)
				Exit Sub
				
			Case "CANCELA"
				frEdicao.Enabled = False
				Call CRMATR1.CR_Reset()
				Call CRTBAR1.CR_SetBarra("00022")
				Exit Sub
		End Select
' This is also reached when the toolbar key matches no case, so the hourglass set for the save is
' always reset.
FimErro: 
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Sair: 
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
Bye: 
		iRetorno = oErr.CR_ExibeErros(Err.Number, Err.Description & " Ln.: " & iContErr, 16, "Operação", 0)
		Resume Sair
	End Sub
	
	Private Sub CRTPES1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short) Handles CRTPES1.Erro
		Dim Retorno As Short
		Retorno = oErr.CR_ExibeErros(CodErro, Descricao, 16, OndeOcorreu, 0)
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	Private Sub CRTPES1_Resposta(ByVal pModo As Boolean) Handles CRTPES1.Resposta
		CRTBAR1.CR_SetBarra("00011")
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		Call CR77Lib.setaHelpContextID(Me)
		Me.Icon = CR77LibView.FMDI.Icon
		Me.Left = 0
		Me.Top = 0
		
		CRTBAR1.CR_SetBarra("00022")
		
		
		With oMovim
			SetaConexao(.BD)
			.TipoBanco = HSIS.BDClasse
		End With
		
		With CRTPES1
			.CR_DBConexao = HSIS.BDConexao
			.CR_DBClasse = HSIS.BDClasse
			.CR_IncluiMsgSelecao = True
			.CR_ModoDeCarga = CRTPes80.crEnumTPESModoCarga.tpesConsulta
			.CR_Habilita = False
		End With
		
		With CRLibMatric.MATRIC
			.Cadastro = 0
			.Pessoa = 0
			.Situacao = 0
			.PermiteSelecao = True
		End With
		
		lfLoading = True 'Todos os procedimentos de LOAD foram OK
		'Prepara as caixas de seleção
		If CR_fStartMATRIC(CRMATR1) = False Then
			VBLibrary.VB6Methods.Unload6(Me)
			Exit Sub
		End If
		lfLoading = 0 'Todos os procedimentos de LOAD foram OK
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		
		Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		Me.Refresh()
		
		' False means nothing was picked, so the sheet fields keep their previous values.
		If Status = False Then
			Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
			Exit Sub
		End If
		
		txeTpFolha.Text = PL1.Retorno1
		txNomeFol.Text = PL1.Retorno2
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		Dim Retorno As Short
		Retorno = oErr.CR_ExibeErros(CodErro, Descricao, 16, "Picklist", Tipo)
		Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub
	

End Class
