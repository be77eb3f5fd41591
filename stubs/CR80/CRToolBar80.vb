' Stand-in for the maker's toolbar control CRToolBar80 (ActiveX, can't be had): a row of buttons that raises Clicado with the button pressed.
Namespace CRToolBar80

    ''' <summary>
    ''' The buttons, by their position in CR_SetBarra's string: 1 INCLUI, 2 EDITA, 3 EXCLUI, 4 SALVA, 5 CANCELA,
    ''' 6 SELECT, 7 IMPRIME; SAI (8) is not in the string and always shown. Each form names them its own way
    ''' (CR77_Edita: Solicitação de Movimento's Efetiva shows it on Movimentação as sMostraTela(1) shows Gravar, to save the filled form).
    ''' </summary>
    Public Enum crEnumTBBotoes
        crTBIncluir = 1 : crTBInclui = 1 : tbIncluir = 1 : tbInclui = 1 : tbbInclui = 1 : tbrInclui = 1 : botao_Inclui = 1
        crTBIncluiBtn = 1 : crToolBarBotaoNew = 1 : tbBotaoNovo = 1 : CR_TBinclui = 1 : csIncluir = 1 : cr_novo = 1
        crTBEdita = 2 : crTBModificar = 2 : crBotModifica = 2 : crBotEDITA = 2 : tbAlterar = 2 : TBBotaoAlterar = 2 : tbEdita = 2
        tbbAltera = 2 : tbrEdita = 2 : botao_Edita = 2 : crTBEditaBtn = 2 : crToolBarBotaoEdit = 2 : tbBotaoEdita = 2
        crtbrEditar = 2 : csEditar = 2 : crTBAltera = 2 : crEditar = 2 : crTBTeclaEdita = 2 : cr_inclui = 2
        crTBExclui = 3 : tbExclui = 3 : tbExcluir = 3 : tbbExclui = 3 : tbrExclui = 3 : botao_Exclui = 3 : crTBExcluiBtn = 3
        crToolBarBotaoDelete = 3 : cr_tbExcluir = 3 : CR77_Exclui = 3 : cr_exclui = 3
        crTBSalva = 4 : crTBGravar = 4 : crTBBotaoGravar = 4 : tbGravar = 4 : csSalvar = 4 : tbSalva = 4 : tbBotaoSalva = 4
        Salva = 4 : TBBotaoAtualizar = 4 : crBotSALVA = 4 : tbbSalva = 4 : cr_tbGravar = 4 : CR_TBsalva = 4 : crTBGravaSair = 4 : TBB6 = 4 : crSalvar = 4 : cr_salva = 4 : CR77_Edita = 4
        crTBCancela = 5 : crTBBotaoDesfazer = 5 : tbrCancela = 5 : csCancelar = 5 : TBBotaoCancelar = 5 : tbDesfaz = 5
        tbCancela = 5 : crToolBarBotaoCancel = 5 : botao_Cancelar = 5 : tbCancelar = 5 : crTBEsvaziaBtn = 5 : tbLimpar = 5
        crTBLimpa = 5 : crBotPrxReg = 5 : toBTRegAnt = 5 : crTBTeclaF8 = 5 : crtbrConsultar = 5 : crTBConsulta = 5
        tbbFechar = 5 : cr_tbListar = 5 : crCancelar = 5 : cr_recupera = 5 : crBTList = 5
        tbrRefresh = 6 : CR_TB_EXIBIR = 6
        botao_Imprime = 7 : crTBImprimeBtn = 7 : crToolBarBotaoPrint = 7 : CR_TBimprime = 7 : tbImprimir = 7 : CR77_Imprime = 7
        crTBImprime = 7 : tbExecuta = 7 : crTBConsultar = 7 : crTBProcuraCandidato = 7
        Sair = 8 : tbFechar = 8 : tbSair = 8
    End Enum

    ''' <summary>A button's state, as the digits of CR_SetBarra: 0 hidden, 1 enabled, 2 shown but disabled.</summary>
    Public Enum crEnumTBBotaoStatus
        cr_Invisible = 0 : CRTB_HIDDEN = 0 : tbsInvisivel = 0
        crTBBotaoHabilitado = 1 : crHabilitado = 1 : TBBotaoStatusDisponivel = 1 : CR_TB_HABILITA = 1 : botao_Habilitado = 1
        crTBBotaoEnabled = 1 : tbrAtivo = 1 : crTBStatusHabilitado = 1 : tbsHabilitado = 1 : tbBtnHabilitado = 1
        tbBotaoPermitido = 1 : cr_Normal = 1 : CR_TBenabled = 1 : Ativa = 1 : crTBHabilitado = 1 : CRTB_VISIBLE = 1
        tbBotaoOK = 1 : crTBBotaoAtivado = 1 : crTBBloqueado = 1 : crTBEstBotão_Normal = 1 : CR_TB_HABILITADO = 1 : cr_habilitado = 1
        tbrInativo = 2 : tbsDesabilitado = 2 : botao_Desabilitado = 2 : crTBBotaoDisabled = 2 : TBBotaoStatusIndisponivel = 2
        tbBtnDesabilitado = 2 : crTBStatusDesabilitado = 2 : CR_TB_BLOQ = 2 : CR_TBdisabled = 2 : crDesabilitado = 2
        tbBotaoDesativado = 2 : Inativa = 2 : crTBdesabilitado = 2 : crTBBotaoDesativado = 2
        CR_TB_DESABILITADO = 2 : cr_desabilitado = 2
    End Enum

    Public Class CRTBAR
        Inherits CRComum80.CRControle

        ''' <summary>A button was pressed (or CR_ClicaBotao pressed it); Button.Key tells which.</summary>
        Public Event Clicado(ByVal Button As VBLibrary.VB6Button)

        Private Shared ReadOnly sChaves() As String = {"INCLUI", "EDITA", "EXCLUI", "SALVA", "CANCELA", "SELECT", "IMPRIME", "SAI"}
        Private Shared ReadOnly sTitulos() As String = {"Incluir", "Editar", "Excluir", "Salvar", "Cancelar", "Selecionar", "Imprimir", "Sair"}
        Private mBotoes(7) As VBLibrary.VB6Button
        Private mStatus(7) As crEnumTBBotaoStatus
        Private mPermiteSelecao As Boolean = True
        Private mEmCurso(7) As Boolean

        Public Sub New()
            Dim barra As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden}
            For i As Integer = 0 To 7
                Dim b As New VBLibrary.VB6Button With {.Key = sChaves(i), .ToolTipText = sTitulos(i)}
                Dim n As Integer = i
                AddHandler b.Click, Sub() Clica(n)
                mBotoes(i) = b
                barra.Items.Add(b)
            Next
            Controls.Add(barra)
            Height = 32
            CR_SetBarra("")
            CR_MostraTitulo(True)
        End Sub

        ''' <summary>Sets every button from a string of digits, one a position (see crEnumTBBotoes); missing positions are hidden.</summary>
        Public Sub CR_SetBarra(ByVal pBarra As String)
            For i As Integer = 0 To 6
                Select Case Mid(pBarra, i + 1, 1)
                    Case "", "0" : mStatus(i) = crEnumTBBotaoStatus.cr_Invisible
                    Case "2" : mStatus(i) = crEnumTBBotaoStatus.crTBBotaoDisabled
                    Case Else : mStatus(i) = crEnumTBBotaoStatus.crTBBotaoEnabled
                End Select
            Next
            mStatus(7) = crEnumTBBotaoStatus.crTBBotaoEnabled
            Aplica()
        End Sub

        Public Sub CR_SetBotao(ByVal pBotao As crEnumTBBotoes, ByVal pStatus As crEnumTBBotaoStatus)
            mStatus(pBotao - 1) = pStatus
            Aplica()
        End Sub

        ''' <summary>A bare number is the control's own index of the button, not its place in CR_SetBarra's string:
        ''' 3 is Incluir, 4 Editar (Programação Individual presses it on a programmed trip), 6 Salvar (screens that ask
        ''' to save on closing test it, as TBB6), 7 Cancelar (pressed after saving or deleting, back to the idle bar)
        ''' and 9 Editar; any other number is the place. A named button (of any enum: crTBSalva beside a bare state,
        ''' fDirSind's cr_exclui) comes here too, and is its place.</summary>
        Private Shared Function Posicao(ByVal pIndice As Object) As crEnumTBBotoes
            If TypeOf pIndice Is [Enum] Then Return CInt(pIndice)
            Return If(pIndice = 3, crEnumTBBotoes.crTBInclui, If(pIndice = 4, crEnumTBBotoes.crTBEdita,
                   If(pIndice = 6, crEnumTBBotoes.crTBSalva, If(pIndice = 7, crEnumTBBotoes.crTBCancela, If(pIndice = 9, crEnumTBBotoes.crTBEdita, pIndice)))))
        End Function

        Public Sub CR_SetBotao(ByVal pIndice As Object, ByVal pStatus As Integer)
            CR_SetBotao(Posicao(pIndice), CType(pStatus, crEnumTBBotaoStatus))
        End Sub

        Public Function CR_BotaoAtivo(ByVal pIndice As Object) As Boolean
            Return CR_BotaoAtivo(Posicao(pIndice))
        End Function

        ''' <summary>A bare 4 (Programação Individual opening a programmed trip) runs Editar whatever its state, as Cancelar does.</summary>
        Public Sub CR_ClicaBotao(ByVal pIndice As Object)
            If Not TypeOf pIndice Is [Enum] AndAlso pIndice = 4 Then Clica(crEnumTBBotoes.crTBEdita - 1) Else CR_ClicaBotao(Posicao(pIndice))
        End Sub

        ''' <summary>True when the button is shown and enabled.</summary>
        Public Function CR_BotaoAtivo(ByVal pBotao As crEnumTBBotoes) As Boolean
            Return mStatus(pBotao - 1) = crEnumTBBotaoStatus.crTBBotaoEnabled
        End Function

        ''' <summary>Presses the button from code, as a click would: not when it is hidden or disabled, nor while its own Clicado
        ''' still runs. Cancelar is the exception: the screens press it from code to return to their idle toolbar while it is
        ''' still off (Histórico Disciplinar after listing the person picked), so it runs whatever its state.</summary>
        Public Sub CR_ClicaBotao(ByVal pBotao As crEnumTBBotoes)
            If (CR_BotaoAtivo(pBotao) OrElse pBotao = crEnumTBBotoes.crTBCancela) AndAlso (pBotao <> 6 OrElse mPermiteSelecao) Then Clica(pBotao - 1)
        End Sub

        Private Sub Clica(ByVal i As Integer)
            If mEmCurso(i) Then Exit Sub
            mEmCurso(i) = True
            Try
                RaiseEvent Clicado(mBotoes(i))
            Finally
                mEmCurso(i) = False
            End Try
        End Sub

        ''' <summary>Shows the buttons' captions, or only their initials.</summary>
        Public Sub CR_MostraTitulo(ByVal pMostra As Boolean)
            For i As Integer = 0 To 7
                mBotoes(i).Text = If(pMostra, sTitulos(i), Strings.Left(sTitulos(i), 1))
            Next
        End Sub

        ''' <summary>Whether the SELECT button (choose the record and return) may be offered.</summary>
        Public Property CR_PermiteSelecao() As Boolean
            Get
                Return mPermiteSelecao
            End Get
            Set(ByVal value As Boolean)
                mPermiteSelecao = value
                Aplica()
            End Set
        End Property

        Private Sub Aplica()
            For i As Integer = 0 To 7
                mBotoes(i).Visible = mStatus(i) <> crEnumTBBotaoStatus.cr_Invisible AndAlso (i <> 5 OrElse mPermiteSelecao)
                mBotoes(i).Enabled = mStatus(i) = crEnumTBBotaoStatus.crTBBotaoEnabled
            Next
        End Sub
    End Class

End Namespace
