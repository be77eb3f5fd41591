' Builds the list of filter tabs a report or export screen shows, choosing, ordering and enabling
' them by the calling form's name. The function first fills the module-level vFiltros with 18
' fixed tabs in slots 1 to 18. It then marks which tabs are visible and gives each a position for
' the matching form. Next it sorts a copy by that position and keeps only the visible tabs,
' numbered 1 upward. It then calls sMontaFROM with the same form. fgetFROM hands back the
' module-level SqlFrom, which this module keeps between calls.
Imports VBLibrary

Partial Module B_Filtros 'Pessoal

    ''' <summary>
    ''' vFiltros is rebuilt from scratch on every fMontaEstruturaGuias call and stays filled at
    ''' module level afterwards, in slot order rather than display order.
    ''' </summary>
    Private vFiltros() As TEstruturaFiltros, vFolha() As TFolha
    ''' <summary>
    ''' bUsaRestricao is copied into RestricaoPerfil of the Empresa, Filial and Lotação tabs only;
    ''' the other tabs keep the Boolean default False from the ReDim.
    ''' </summary>
    Private SqlFrom As String = "", bUsaRestricao As Boolean

'----------------------------------------------------------------------------
    Public Function fgetFROM() As String

        ' Returns SqlFrom exactly as it stands; nothing is rebuilt here.
        fgetFROM = SqlFrom

    End Function

'----------------------------------------------------------------------------
    Public Function fMontaEstruturaGuias(ByRef pFrm As Object, ByRef pCadastro As Boolean) As TEstruturaFiltros()

        ' Any runtime error jumps to TrataErro, which either resumes at the next statement or
        ' leaves through Fim.
        On Error GoTo TrataErro
        Dim vRet() As TEstruturaFiltros, vRet_Aux() As TEstruturaFiltros
        Dim i As Short, j As Short, iRet As Short, Alt As Boolean, Alt_Aux As Boolean, bTemCCusto As Boolean
        Dim vEmprega_Grupo As String = "", vEmpresa As String = "", vDados As String = "", vGrupo As String = ""
        Dim vHabilitado As String = "", vGuia As String = "", vLabel As String = "", vOrdem As String = "", vVisivel As String = ""

        '********************************************************************************************
        'CONTROLE DE ACESSO POR PERFIL

        bTemCCusto = oFad.CR_fGetOpcaoModulo(6, 13, vEmprega_Grupo)

        ' bTemCCusto is decided only by the option text the call writes into vEmprega_Grupo, and
        ' the Boolean the call returns is replaced here; for example " 2 " trims to "2" and gives
        ' True, while "3" or an empty value gives False.
        If Trim(vEmprega_Grupo) = "1" Or Trim(vEmprega_Grupo) = "2" Then
            bTemCCusto = True
        Else
            bTemCCusto = False
        End If


        '********************************************************************************************

        ReDim vFiltros(i)

        '*****GUIA EMPRESA*****
        '----------------------------------------------------
        i = 18 : ReDim vFiltros(i + 1)
        ' The plain ReDim just before this throws away the previous call's entries, so every field
        ' such as Visivel and Ordem starts at its default; Preserve then trims the array to slots
        ' 0 and 1. Slot 0 is never filled, and every later loop starts at 1.
        ReDim Preserve vFiltros(1)

        ' Dados holds the slot number, so after sorting a tab still carries its original identity.
        ' Label lists the columns shown for the tab, separated by " - ".
        vFiltros(1).Empresa = False
        vFiltros(1).Dados = 1
        vFiltros(1).Grupo = False
        vFiltros(1).Habilitado = False
        vFiltros(1).RestricaoPerfil = bUsaRestricao
        vFiltros(1).Guia = "Empresa"
        vFiltros(1).Label = "Empresa - Denominação"

        '*****GUIA FILIAL*****
        '---------------------------------------------------
        ReDim Preserve vFiltros(2)

        vFiltros(2).Empresa = True
        vFiltros(2).Dados = 2
        vFiltros(2).Grupo = False
        vFiltros(2).Habilitado = False
        vFiltros(2).RestricaoPerfil = bUsaRestricao
        vFiltros(2).Guia = "Filial"
        vFiltros(2).Label = "Empresa - Filial - Denominação"

        '*****GUIA LOTACAO*****
        '----------------------------------------------------
        ReDim Preserve vFiltros(3)

        ' Company code "000" means lotação is not split by company, so the Empresa flag is off and
        ' the label drops its Empresa column; any other code turns both on.
        vFiltros(3).Empresa = P_EmpLotac <> "000"
        vFiltros(3).Dados = 3
        vFiltros(3).Grupo = False
        vFiltros(3).Habilitado = True
        vFiltros(3).RestricaoPerfil = bUsaRestricao
        vFiltros(3).Guia = "Lotação"
        vFiltros(3).Label = If(P_EmpLotac <> "000", "Empresa - Lotação - Denominação", "Lotação - Denominação")

        '*****GUIA CARGO*****
        '----------------------------------------------------
        ReDim Preserve vFiltros(4)

        ' Cargo follows the same "000" rule as Lotação. From here on RestricaoPerfil is not set,
        ' so it stays False.
        vFiltros(4).Empresa = P_EmpCargo <> "000"
        vFiltros(4).Dados = 4
        vFiltros(4).Grupo = False
        vFiltros(4).Habilitado = True
        vFiltros(4).Guia = "Cargo"
        vFiltros(4).Label = If(P_EmpCargo <> "000", "Empresa - Cargo - Denominação", "Cargo - Denominação")

        '*****GUIA GPS*****
        '----------------------------------------------------
        ReDim Preserve vFiltros(5)

        vFiltros(5).Empresa = True
        vFiltros(5).Dados = 5
        vFiltros(5).Grupo = False
        vFiltros(5).Habilitado = True
        vFiltros(5).Guia = "GPS"
        vFiltros(5).Label = "Empresa - GPS - Denominação"

        '*****GUIA TIPO DE PESSOA******************************
        '----------------------------------------------------
        ReDim Preserve vFiltros(6)

        vFiltros(6).Empresa = False
        vFiltros(6).Dados = 6
        vFiltros(6).Grupo = False
        vFiltros(6).Habilitado = False
        vFiltros(6).Guia = "Tipo de Pessoa"
        vFiltros(6).Label = "Tipo de Pessoa - Denominação"

        '*****GUIA SITUACAO******************************
        '----------------------------------------------------
        ReDim Preserve vFiltros(7)

        vFiltros(7).Empresa = False
        vFiltros(7).Dados = 7
        vFiltros(7).Grupo = False
        vFiltros(7).Habilitado = False
        vFiltros(7).Guia = "Situação"
        vFiltros(7).Label = "Situação - Denominação"


        '*****GUIA BANCO******************************
        '*******************************************************
        ReDim Preserve vFiltros(8)

        vFiltros(8).Empresa = False
        vFiltros(8).Dados = 8
        vFiltros(8).Grupo = True
        vFiltros(8).Habilitado = True
        vFiltros(8).Guia = "Banco"
        vFiltros(8).Label = "Banco - Denominação"

        '*****GUIA FOLHA******************************
        '*******************************************************
        ReDim Preserve vFiltros(9)

        vFiltros(9).Empresa = True
        vFiltros(9).Dados = 9
        vFiltros(9).Grupo = False
        vFiltros(9).Habilitado = False
        vFiltros(9).Guia = "Folha"
        vFiltros(9).Label = "Ano/Mês Ref."

        '*****GUIA RUBRICA******************************
        '*******************************************************
        ReDim Preserve vFiltros(10)

        vFiltros(10).Empresa = False
        vFiltros(10).Dados = 10
        vFiltros(10).Grupo = False
        vFiltros(10).Habilitado = True
        vFiltros(10).Guia = "Rubrica"
        vFiltros(10).Label = "Rubrica - Denominação"

        '*****GUIA COLABORADOR******************************
        '*******************************************************
        ReDim Preserve vFiltros(11)

        vFiltros(11).Empresa = False
        vFiltros(11).Dados = 11
        vFiltros(11).Grupo = False
        vFiltros(11).Habilitado = True
        vFiltros(11).Guia = "Colaborador"
        vFiltros(11).Label = "Empresa - Filial - Matrícula - Nome - Situação"

        '*****GUIA CENTRO DE CUSTO******************************
        '*******************************************************
        ReDim Preserve vFiltros(12)

        ' Centro de Custo uses the same "000" rule with P_EmpCCusto.
        vFiltros(12).Empresa = P_EmpCCusto <> "000"
        vFiltros(12).Dados = 12
        vFiltros(12).Grupo = False
        vFiltros(12).Habilitado = True
        vFiltros(12).Guia = "Centro de Custo"
        vFiltros(12).Label = If(P_EmpCCusto <> "000", "Empresa - Centro de Custo - Denominação", "Centro de Custo - Denominação")


        '*****GUIA CODIGO DE RECEBIMENTO******************************
        '*******************************************************
        ReDim Preserve vFiltros(13)

        vFiltros(13).Empresa = False
        vFiltros(13).Dados = 13
        vFiltros(13).Grupo = False
        vFiltros(13).Habilitado = False
        vFiltros(13).Guia = "Código de Recebimento"
        vFiltros(13).Label = "Código - Denominação"

        '*****GUIA MAO DE OBRA******************************
        '*******************************************************
        ReDim Preserve vFiltros(14)

        vFiltros(14).Empresa = False
        vFiltros(14).Dados = 14
        vFiltros(14).Grupo = False
        vFiltros(14).Habilitado = False
        vFiltros(14).Guia = "Mão de Obra"
        vFiltros(14).Label = "Código - Denominação"

        ReDim Preserve vFiltros(15)

        vFiltros(15).Empresa = False
        vFiltros(15).Dados = 15
        vFiltros(15).Grupo = False
        vFiltros(15).Habilitado = False
        vFiltros(15).Guia = "Time"
        vFiltros(15).Label = "Código - Denominação"

        ReDim Preserve vFiltros(16)

        vFiltros(16).Empresa = False
        vFiltros(16).Dados = 16
        vFiltros(16).Grupo = False
        vFiltros(16).Habilitado = False
        vFiltros(16).Guia = "Tipo de Dependente"
        vFiltros(16).Label = "Código - Denominação"

        ReDim Preserve vFiltros(17)

        vFiltros(17).Empresa = False
        vFiltros(17).Dados = 17
        vFiltros(17).Grupo = False
        vFiltros(17).Habilitado = False
        vFiltros(17).Guia = "Tipo de Beneficiário"
        vFiltros(17).Label = "Código - Denominação"

        ReDim Preserve vFiltros(18)

        vFiltros(18).Empresa = False
        vFiltros(18).Dados = 18
        vFiltros(18).Grupo = False
        vFiltros(18).Habilitado = False
        vFiltros(18).Guia = "Tipo de Benefício"
        vFiltros(18).Label = "Código - Denominação"


        '----------------------------------------------------
        '----------------------------------------------------
        '----------------------------------------------------


        vFiltros(1).Visivel = False
        ' Every tab starts hidden, so only the tabs a form's Case turns on are returned; a form
        ' name not listed in the Select leaves every tab hidden and nothing is copied into the
        ' result.
        vFiltros(2).Visivel = False
        vFiltros(3).Visivel = False
        vFiltros(4).Visivel = False
        vFiltros(5).Visivel = False
        vFiltros(6).Visivel = False
        vFiltros(7).Visivel = False
        vFiltros(8).Visivel = False
        vFiltros(9).Visivel = False
        vFiltros(10).Visivel = False
        vFiltros(11).Visivel = False
        vFiltros(12).Visivel = False
        vFiltros(13).Visivel = False
        vFiltros(14).Visivel = False
        vFiltros(15).Visivel = False
        vFiltros(16).Visivel = False
        vFiltros(17).Visivel = False
        vFiltros(18).Visivel = False

        ' pFrm is late-bound, so Name is read at run time. Tabs that get no Ordem in a Case keep
        ' 0, which sorts them to the front, but they are all hidden, so they never reach the
        ' result.
        Select Case pFrm.Name

            Case "f77ExpColaboradores", "f77ExpDependentes"

                vFiltros(1).Visivel = True
                vFiltros(2).Visivel = True
                vFiltros(3).Visivel = True
                vFiltros(4).Visivel = True
                vFiltros(5).Visivel = True
                vFiltros(6).Visivel = True
                vFiltros(7).Visivel = True
                vFiltros(11).Visivel = True
                vFiltros(12).Visivel = True 'Centro de Custo
                vFiltros(13).Visivel = True 'Codigo de Recebimento
                vFiltros(14).Visivel = True 'Mao de Obra
                ' The Time tab is shown only when the module option gave "1" or "2". It still gets
                ' Ordem 7 either way, and the compaction step closes the gap when it is hidden.
                vFiltros(15).Visivel = bTemCCusto  'Time

                If pFrm.Name = "f77ExpDependentes" Then
                    vFiltros(16).Visivel = True 'TipoDep
                    vFiltros(17).Visivel = True 'TipoBen
                End If

                '----------------------------------------------------------------
                '----------------------------------------------------------------
                '----------------------------------------------------------------
                vFiltros(1).Ordem = 1
                vFiltros(2).Ordem = 2
                vFiltros(6).Ordem = 3
                vFiltros(3).Ordem = 4
                vFiltros(12).Ordem = 5
                vFiltros(5).Ordem = 6
                vFiltros(15).Ordem = 7


                ' For dependants, Tipo de Dependente and Tipo de Beneficiário take positions 8 and
                ' 9. Every later tab moves down by two, for example Colaborador from 12 to 14.
                If pFrm.Name = "f77ExpDependentes" Then
                    vFiltros(16).Ordem = 8
                    vFiltros(17).Ordem = 9
                    vFiltros(13).Ordem = 10
                    vFiltros(14).Ordem = 11
                    vFiltros(4).Ordem = 12
                    vFiltros(7).Ordem = 13
                    vFiltros(11).Ordem = 14
                Else
                    vFiltros(13).Ordem = 8
                    vFiltros(14).Ordem = 9
                    vFiltros(4).Ordem = 10
                    vFiltros(7).Ordem = 11
                    vFiltros(11).Ordem = 12
                End If

                '----------------------------------------------------------------
                '----------------------------------------------------------------
                '----------------------------------------------------------------
            Case ("f77BaixadaRelatorio")

                ' The benefits report shows Tipo de Benefício (slot 18) at position 6 instead of
                ' the cost-centre and Time tabs.
                vFiltros(1).Visivel = True
                vFiltros(2).Visivel = True
                vFiltros(3).Visivel = True
                vFiltros(4).Visivel = True
                vFiltros(5).Visivel = True
                vFiltros(6).Visivel = True
                vFiltros(7).Visivel = True
                vFiltros(11).Visivel = True 'Colaboradores
                vFiltros(14).Visivel = True 'Mao de Obra
                vFiltros(18).Visivel = True 'Tipo de Beneficio

                '----------------------------------------------------------------
                '----------------------------------------------------------------
                '----------------------------------------------------------------

                vFiltros(1).Ordem = 1
                vFiltros(2).Ordem = 2
                vFiltros(6).Ordem = 3
                vFiltros(3).Ordem = 4
                vFiltros(5).Ordem = 5
                vFiltros(18).Ordem = 6
                vFiltros(14).Ordem = 7
                vFiltros(4).Ordem = 8
                vFiltros(7).Ordem = 9
                vFiltros(11).Ordem = 10
                '----------------------------------------------------------------
                '----------------------------------------------------------------
                '----------------------------------------------------------------

            Case ("f77RelSalMat")

                ' The salary report shows seven tabs, numbered 1 to 7 with no gaps.
                vFiltros(1).Visivel = True
                vFiltros(2).Visivel = True
                vFiltros(3).Visivel = True
                vFiltros(4).Visivel = True
                vFiltros(6).Visivel = True
                vFiltros(7).Visivel = True
                vFiltros(11).Visivel = True

                '----------------------------------------------------------------
                '----------------------------------------------------------------
                '----------------------------------------------------------------

                vFiltros(1).Ordem = 1
                vFiltros(2).Ordem = 2
                vFiltros(6).Ordem = 3
                vFiltros(3).Ordem = 4
                vFiltros(4).Ordem = 5
                vFiltros(7).Ordem = 6
                vFiltros(11).Ordem = 7
                '----------------------------------------------------------------
                '----------------------------------------------------------------
                '----------------------------------------------------------------

        End Select


        '*************** FINAL DO SELECT ***************************************************************************


        If Not vFiltros(9).Visivel Then

            ' Rubrica is only offered together with Folha. None of the three Cases above makes
            ' Folha visible, so for them this branch always runs.
            vFiltros(10).Visivel = False

            ' When Situação is visible, the Colaborador tab is shown but disabled; all three Cases
            ' above show Situação, so Colaborador ends up disabled for them.
            If vFiltros(7).Visivel Then
                vFiltros(11).Habilitado = False
            End If

        Else

            ' When Folha is visible, Situação is hidden.
            vFiltros(7).Visivel = False

            If vFiltros(10).Visivel Then
                If Alt Then
                    vFiltros(10).Grupo = True
                    vFiltros(10).Habilitado = False
                    vFiltros(10).Label = "Sub Grupo - Denominação"
                End If
            End If

        End If

        ' Without a visible Situação, Colaborador is switched back on, which reverses any disable
        ' made above.
        If Not vFiltros(7).Visivel Then
            vFiltros(11).Habilitado = True
        End If


        ' Sorting runs on a copy, so vFiltros keeps its slot order for later use.
        vRet_Aux = VB6Support.CloneArray6(vFiltros, False)
        Alt_Aux = False

        ' Alt_Aux stays True only after a full pass with no swap. Each i pass leaves the smallest
        ' remaining Ordem at position i, so the first pass already sorts and the second one
        ' confirms it.
        Do While Not Alt_Aux
            Alt_Aux = True
            For i = 1 To VB6ArrayMethods.UBound6(vRet_Aux, 1)
                For j = (i + 1) To VB6ArrayMethods.UBound6(vRet_Aux, 1)
                    ' The comparison is strictly greater-than, so equal positions are never
                    ' swapped; this is why the many zeros do not keep the loop going.
                    If Val(vRet_Aux(i).Ordem) > Val(vRet_Aux(j).Ordem) Then

                        ' The swap moves the listed fields through String temporaries, and they
                        ' are converted back on assignment, with Ordem going back through CShort.
                        vEmpresa = vRet_Aux(i).Empresa
                        vDados = vRet_Aux(i).Dados
                        vGrupo = vRet_Aux(i).Grupo
                        vHabilitado = vRet_Aux(i).Habilitado
                        vGuia = vRet_Aux(i).Guia
                        vLabel = vRet_Aux(i).Label
                        vOrdem = vRet_Aux(i).Ordem
                        vVisivel = vRet_Aux(i).Visivel

                        'passa de "j" para "i"
                        vRet_Aux(i).Empresa = vRet_Aux(j).Empresa
                        vRet_Aux(i).Dados = vRet_Aux(j).Dados
                        vRet_Aux(i).Grupo = vRet_Aux(j).Grupo
                        vRet_Aux(i).Habilitado = vRet_Aux(j).Habilitado
                        vRet_Aux(i).Guia = vRet_Aux(j).Guia
                        vRet_Aux(i).Label = vRet_Aux(j).Label
                        vRet_Aux(i).Ordem = vRet_Aux(j).Ordem
                        vRet_Aux(i).Visivel = vRet_Aux(j).Visivel

                        'passa o valor originalmente guardado em "i" para "j"
                        vRet_Aux(j).Empresa = CBool(vEmpresa)
                        vRet_Aux(j).Dados = vDados
                        vRet_Aux(j).Grupo = vGrupo
                        vRet_Aux(j).Habilitado = vHabilitado
                        vRet_Aux(j).Guia = vGuia
                        vRet_Aux(j).Label = vLabel
                        vRet_Aux(j).Ordem = CShort(vOrdem)
                        vRet_Aux(j).Visivel = vVisivel

                        Alt_Aux = False
                    End If

                Next
            Next
        Loop

        ' Keeps only the visible tabs, growing vRet one slot at a time from index 1; slot 0 stays
        ' empty, as in vFiltros.
        For i = 1 To VB6ArrayMethods.UBound6(vRet_Aux, 1)
            If vRet_Aux(i).Visivel Then
                iRet = iRet + 1
                ReDim Preserve vRet(iRet)
                vRet(iRet).Empresa = vRet_Aux(i).Empresa
                vRet(iRet).Dados = vRet_Aux(i).Dados
                vRet(iRet).Grupo = vRet_Aux(i).Grupo
                vRet(iRet).Habilitado = vRet_Aux(i).Habilitado
                vRet(iRet).Guia = vRet_Aux(i).Guia
                vRet(iRet).Label = vRet_Aux(i).Label
                ' Positions are renumbered without gaps. For f77ExpColaboradores with Time hidden,
                ' Empresa, Filial, Tipo de Pessoa, Lotação, Centro de Custo and GPS get 1 to 6.
                ' Código de Recebimento, sorted at 8, then becomes 7.
                vRet(iRet).Ordem = iRet
                vRet(iRet).Visivel = vRet_Aux(i).Visivel
            End If
        Next

        ' sMontaFROM receives the same form after the tab list is complete.
        Call sMontaFROM(pFrm)

        ' The caller gets a copy of vRet. If an error exits before this line, the function returns
        ' Nothing, the default for its array result.
        fMontaEstruturaGuias = VB6Support.CloneArray6(vRet, False)

Fim:
        Exit Function

TrataErro:

        ' j is reused to hold the handler's answer. vbIgnore resumes at the statement after the
        ' failing one, and any other answer exits through Fim.
        j = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "fMontaEstruturaGuias")
        If j = vbIgnore Then
            Resume Next
        End If
        Resume Fim

    End Function

End Module
