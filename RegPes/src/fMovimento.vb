' Handles a personnel movement form. It clears its entry fields between movements and, after a
' movement, brings the employee's entry in the vacancy table into line with the destination.
' sTratamentoVagas reads module options through the shared CR77Lib.I_sArgRet and finds the vacancy
' the employee holds. When that vacancy no longer fits the destination company, branch, lotação,
' cargo and person type, it releases it and occupies a fitting one, either automatically or
' through the PL1 pick list. The company code comes in through SetaEmpresa into vrCodEmpresa, so
' set it before sTratamentoVagas runs, because both the checks and the query filter read it.
Imports CR77Lib.oPesPes
Imports VB = Microsoft.VisualBasic
Imports CR77Lib
Imports System.Security.Principal
Imports CR77LibLogin
Imports VBLibrary.VB6Methods

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class fMovimento
    Inherits VBLibrary.VB6Form

    Private vrNroRegistroAnt As Integer
    Private ExibeHorario As Boolean
    Private oVincTransf As o77CstVincTrasnf
    Private bExisteTabEstrChefia As Boolean
    Private idAltSuperv As Short
    Private lCodPessoaSup, lCodPessoaSupAux As Integer
    Private iRet As Short
    Private lRet As Integer
    Private idESMatrESocial4 As Boolean

#Region "Código gerado pelo Windows Form Designer"
    'Além disso, solicitado pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public cmdPList As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    ''' <summary>
    ''' Control arrays are addressed by index; sLimpaCampos resets the option groups by selecting
    ''' index 1.
    ''' </summary>
    Public opAltNroReg As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opAltMatr As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdOper As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
#End Region

    ''' <summary>
    ''' Write-only entry point for the movement's company code, which the vacancy checks and the
    ''' pick-list filter compare against.
    ''' </summary>
    Public WriteOnly Property SetaEmpresa() As String
        Set(ByVal Value As String)
            vrCodEmpresa = Value
        End Set
    End Property

    Private Sub sTratamentoVagas()

        Dim iRet, lRet As Integer
        Dim sConsu, sCodCargo As String
        Dim lHasModPortal, lTemReq As Short

        ' The function's return value is overwritten at once. The option's real value is read from
        ' CR77Lib.I_sArgRet, which the next option call overwrites, so it must be tested straight
        ' after this call.
        lHasModPortal = oFAD.CR_fGetOpcaoModulo((4), 6, CR77Lib.I_sArgRet)
        If Trim(CR77Lib.I_sArgRet) = "1" Then
            lHasModPortal = 1
        Else
            lHasModPortal = 0
        End If
        lTemReq = oFAD.CR_fGetOpcaoModulo((4), 7, CR77Lib.I_sArgRet)
        lTemReq = (Trim(CR77Lib.I_sArgRet) = "1")

        ' All vacancy handling is skipped unless module option 6 is "1".
        If lHasModPortal = 1 Then
            sCodCargo = oModObj.CR_f76GetCodCargo(P_movCodPessoa)
            ' The current vacancy is looked up under the session company HSIS.CodEmpresa, and the
            ' code then reads iRet as that vacancy's number, with 0 meaning the employee holds
            ' none.
            oModObj.CR_f77VagaQuadroVagasBuscaVagaOcupante(HSIS.CodEmpresa, P_movCodPessoa, iRet, 0)
            If iRet = 0 Then
                MsgBox6("Colaborador sem atribuição de vaga! Ajuste a situação diretamente no Quadro de Vagas.", MsgBoxStyle.Critical, "Aviso")
            Else
                ' Only when the held vacancy does not fit the destination (vrCodEmpresa, branch,
                ' lotação, person type, cargo) is it swapped. A fitting one is left as it is.
                If Not oModObj.CR_f77VagaQuadroVagasVerifVagaEspecifica(vrCodEmpresa, txFilial.Text, txCodLotacao.Text, P_movTipoPessoa, sCodCargo, iRet) Then

                    ' The old vacancy is released before the search below and whatever its
                    ' outcome, so if no vacancy is found the employee ends up with none, which the
                    ' message on the next failure branch tells the user.
                    oModObj.CR_f77VagaQuadroVagasMarcaDesocupada(HSIS.CodEmpresa, iRet)

                    If Not oModObj.CR_f77VagaQuadroVagasVerifVaga(vrCodEmpresa, txFilial.Text, txCodLotacao.Text, P_movTipoPessoa, sCodCargo, iRet, lRet) Then
                        MsgBox6("Não há vaga disponível no Quadro de Vagas (Empresa/Filial/Lotação/Cargo/TipoPessoa! Ajuste a situação diretamente no Quadro de Vagas.", MsgBoxStyle.Critical, "Aviso")
                    Else
                        ' An lRet of 1 takes the single-vacancy path and occupies iRet directly.
                        ' Any other value makes the user choose from the pick list.
                        If lRet = 1 Then
                            MsgBox6("Há uma vaga disponível no Quadro de Vagas (Empresa/Filial/Lotação/Cargo/TipoPessoa! Colaborador ocupará a vaga disponível. Nro.: " & CStr(iRet), MsgBoxStyle.Critical, "Aviso")
                            oModObj.CR_f77VagaQuadroVagasMarcaOcupada(vrCodEmpresa, iRet)
                            ' Occupancy is dated with the movement's destination date.
                            oModObj.CR_f77VagaQuadroVagasSetaOcupante(vrCodEmpresa, iRet, P_movCodPessoa, txeDtMovDestino.Text, 0)
                        Else
                            MsgBox6("Selecione a seguir a nova vaga.", MsgBoxStyle.Critical, "Aviso")
                            PL1.DBClasse = HSIS.BDClasse
                            PL1.DBConexao = HSIS.BDConexao
                            PL1.Indice = 14
                            PL1.Tipo = CRPLst80.crEnumTipoPickList.crTablePL
                            PL1.Titulo = "Vagas"
                            PL1.TituloCol1 = "Vaga"
                            PL1.TituloCol2 = "Data Criação"
                            PL1.Campo1 = "NroVaga"
                            PL1.Campo2 = "DataCriacao"
                            sConsu = "CES_QL_VAGA"
                            ' Text values are embedded as SQL literals with each single quote
                            ' doubled, so a code such as O'X becomes 'O''X'. The branch goes
                            ' through Val and is compared as a number.
                            sConsu = sConsu & " WHERE CodEmpresa='" & Replace(vrCodEmpresa, "'", "''") & "'"
                            sConsu = sConsu & " AND NroFilial=" & Val(txFilial.Text)
                            ' When P_EmpLotac is "000" the filter uses "000" itself as
                            ' CodEmpLotacao. Otherwise it uses the movement's company code. The
                            ' cargo filter below follows the same rule.
                            If P_EmpLotac = "000" Then
                                sConsu = sConsu & " AND CodEmpLotacao='" & Replace(P_EmpLotac, "'", "''") & "'"
                            Else
                                sConsu = sConsu & " AND CodEmpLotacao='" & Replace(vrCodEmpresa, "'", "''") & "'"
                            End If
                            sConsu = sConsu & " AND CodLotacao='" & Replace(txCodLotacao.Text, "'", "''") & "'"
                            sConsu = sConsu & " AND TipoPessoa='" & Replace(P_movTipoPessoa, "'", "''") & "'"
                            If P_EmpCargo = "000" Then
                                sConsu = sConsu & " AND CodEmpCargo='" & Replace(P_EmpCargo, "'", "''") & "'"
                            Else
                                sConsu = sConsu & " AND CodEmpCargo='" & Replace(vrCodEmpresa, "'", "''") & "'"
                            End If
                            sConsu = sConsu & " AND CodCargo='" & Replace(sCodCargo, "'", "''") & "'"
                            ' Only enabled vacancies that are not occupied are offered.
                            sConsu = sConsu & " AND Desabilitada = 0"
                            sConsu = sConsu & " AND Ocupada = 0"
                            PL1.Sql = sConsu
                            PL1.SqlOrdCod = "ORDER BY NroVaga ASC"
                            PL1.SqlOrdAlfa = ""
                            PL1.Ativa()
                            ' Val turns an empty or non-numeric return into 0, so cancelling the
                            ' pick list falls through to the no-vacancy message.
                            iRet = Val(PL1.Retorno1)
                            If iRet > 0 Then
                                MsgBox6("Colaborador ocupará a vaga informada. Nro.: " & CStr(iRet), MsgBoxStyle.Critical, "Aviso")
                                oModObj.CR_f77VagaQuadroVagasMarcaOcupada(vrCodEmpresa, iRet)
                                oModObj.CR_f77VagaQuadroVagasSetaOcupante(vrCodEmpresa, iRet, P_movCodPessoa, txeDtMovDestino.Text, 0)
                            Else
                                MsgBox6("Colaborador admitido sem atribuição de vaga! Ajuste a situação diretamente no Quadro de Vagas.", MsgBoxStyle.Critical, "Aviso")
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub sLimpaCampos()

        txNroMatricCol.Text = ""
        txNvNroRegistro.Text = ""

        ' Registration and matricula fields are always cleared. Everything else is cleared only
        ' while chkPresCont is unchecked, so checking it keeps company, dates, codes and document
        ' data for the next movement.
        If Me.chkPresCont.Value = 0 Then
            txEmpresa.Text = ""
            txFilial.Text = ""
            txMovOrigem.Text = ""
            txMovDestino.Text = ""
            ' Each mask is removed before its text is emptied, so the empty text is not held to
            ' the old mask.
            txeDtMovOrigem.Mask = ""
            txeDtMovOrigem.Text = ""
            txeDtMovDestino.Mask = ""
            txeDtMovDestino.Text = ""
            opAltNroReg(1).Value = True
            opAltMatr(1).Value = True
            txCAGED.Text = ""
            txRAIS.Text = ""
            txREMAG.Text = ""
            txCAGED1.Text = ""
            txRAIS1.Text = ""
            txREMAG1.Text = ""
            txESocial.Text = ""
            txESocial1.Text = ""
            txCodLotacao.Text = ""
            txCodHorar.Text = ""
            txCodGRPS.Text = ""
            txCodSind.Text = ""
            txeCampo.Mask = ""
            txeCampo.Text = ""
            txNumeroDocumento.Text = ""
            txTipoDocumento.Text = ""
            lblTipoDocumento.Caption = ""
            txeDataDocumento.Text = ""
            txtObservacaoDoc.Text = ""
        End If

    End Sub
End Class
