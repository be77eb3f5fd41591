' Builds one semicolon-separated export line per collaborator from an ADODB recordset row.
' fGeraReg walks the row's fields by position and reads a field-type code for each position from
' lstCampos(1).ItemData. It uses that code to choose how to turn the value into text: dependent
' counts, code-to-description lookups, fixed labels, customer-specific values, user fields or the
' raw value. Errors are passed to CR77Lib.oErr.CR_TrataErros, whose answer decides whether the
' function carries on or returns an empty line.
Partial Friend Class f77ExpColaboradores
    Inherits VBLibrary.VB6Form

    Private Function fGeraReg(ByRef pRs As ADODB.Recordset) As String
        ' The numbered labels on the statements are what Erl reports to the error handler as the
        ' failing line.
        On Error GoTo Err_fGeraReg
        Dim Dependente As New o76Dependente, nQuantIRRF As Short, nQuantSF As Short, sDtLim As Object, vCtlTab As Short, sLinhaNeg As String = ""
        Dim iTamIrRF As Short, I As Short, iTipoCmp As Short, sTexto As String = "", sCmp As String = ""
        Dim iUltSituacao As Short

        iTamIrRF = 10

1000:   For I = 0 To pRs.Fields.Count - iTamIrRF
3000:       iTipoCmp = lstCampos(1).ItemData(I)
4000:       sTexto = ""

5000:       Dependente = New o76Dependente

6000:       Select Case iTipoCmp
                ' A fresh o76Dependente is opened for the person on the current row: connection
                ' and database type from the login session, CodPessoa from mteCodPessoa, then
                ' MontaSet. The loops below read records until Retorno is nonzero.
                Case 4, 5
9000:               With Dependente
10000:                  CR77LibLogin.SetaConexao(.BD)
11000:                  .TipoBanco = CR77LibLogin.HSIS.BDClasse
12000:                  .CodPessoa = pRs.Fields("mteCodPessoa").Value
13000:                  .MontaSet()
14000:
                    End With

15000:              Select Case iTipoCmp
                        ' Counts dependents flagged as valid for IRRF. When IdadeLimiteIRRF is
                        ' positive, only dependents born on or after the same day that many years
                        ' ago are counted. Both dates are formatted as yyyy/mm/dd, so the string
                        ' comparison follows date order. For example, with a limit of 21, a
                        ' dependent born one day after the cutoff counts and one born a day before
                        ' does not. A limit of zero or less counts every valid dependent.
                        Case 4
17000:                      With Dependente
18000:                          Do While .Retorno = 0
19000:                              If Dependente.ValidoIRRF Then
20000:                                  If Dependente.IdadeLimiteIRRF > 0 Then
21000:                                      sDtLim = VBLibrary.VB6VariantMethods.DateAdd6("yyyy", Dependente.IdadeLimiteIRRF * -1, Today)
22000:                                      If VBLibrary.VB6Methods.Format6(Dependente.DataNascDep, "yyyy/mm/dd", 0, 0) >= VBLibrary.VB6Methods.Format6(sDtLim, "yyyy/mm/dd", 0, 0) Then
23000:                                          nQuantIRRF = nQuantIRRF + 1
24000:
                                            End If
25000:
                                        Else
26000:                                      nQuantIRRF = nQuantIRRF + 1
27000:
                                        End If
28000:
                                    End If

29000:                              .LeProximo()
30000:
                                Loop
31000:
                            End With

32000:                      sTexto = nQuantIRRF
33000:
                        ' Same counting rule as case 4, but using ValidoSalFam and IdadeLimiteSF.
                        Case 5
34000:                      With Dependente
35000:                          Do While .Retorno = 0
36000:                              If Dependente.ValidoSalFam Then
37000:                                  If Dependente.IdadeLimiteSF > 0 Then
38000:                                      sDtLim = VBLibrary.VB6VariantMethods.DateAdd6("yyyy", Dependente.IdadeLimiteSF * -1, Today)
39000:                                      If VBLibrary.VB6Methods.Format6(Dependente.DataNascDep, "yyyy/mm/dd", 0, 0) >= VBLibrary.VB6Methods.Format6(sDtLim, "yyyy/mm/dd", 0, 0) Then
40000:                                          nQuantSF = nQuantSF + 1
41000:
                                            End If
42000:
                                        Else
43000:                                      nQuantSF = nQuantSF + 1
44000:
                                        End If
45000:
                                    End If

46000:                              .LeProximo()
47000:
                                Loop
48000:
                            End With

49000:                      sTexto = nQuantSF
50000:
                    End Select

51000:              Dependente = Nothing
53000:
                ' Column text comes from B_Funcoes.fParticipaCipa for the person's code.
                Case 6
54000:              sTexto = B_Funcoes.fParticipaCipa(VBLibrary.VB6SpecialMethods.ByVal6(pRs.Fields("mteCodPessoa").Value))
56000:
                ' A null or empty mteUltSituacao becomes 0 through Val, and a 0 is then raised to
                ' 1, so these columns never show situation 0.
                Case 9, 10
57000:              iUltSituacao = Val("" & pRs.Fields("mteUltSituacao").Value)
58000:              If iUltSituacao = 0 Then iUltSituacao = iUltSituacao + 1

60000:              Select Case iTipoCmp
                        ' The situation is padded to two digits: 3 gives "03", and 12 gives "012"
                        ' then "12".
                        Case 9
62000:                      sTexto = Strings.Right("0" & iUltSituacao, 2)
63000:
                        ' The same two-digit code is used as the key into the SITUACAO description
                        ' table.
                        Case 10
64000:                      sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("SITUACAO", Strings.Right("0" & iUltSituacao, 2))
65000:
                    End Select
67000:
                ' Absence history is fetched only when the last situation is above 3. Otherwise
                ' sTexto keeps the empty value set at the start of the iteration, and the column
                ' is empty.
                Case 11, 12, 13
68000:              iUltSituacao = Val("" & pRs.Fields("mteUltSituacao").Value)
69000:              If iUltSituacao = 0 Then iUltSituacao = iUltSituacao + 1

70000:              If iUltSituacao > 3 Then
71000:                  Select Case iTipoCmp
                            ' Selector 1, 2 or 3 is passed along with the person code, and sTexto
                            ' is handed over as the last argument for the text.
                            Case 11
73000:                          B_Funcoes.sBuscaDadosHistoricoAfastamento(1, VBLibrary.VB6SpecialMethods.ByVal6(pRs.Fields("mteCodPessoa").Value), sTexto)
74000:
                            Case 12
75000:                          B_Funcoes.sBuscaDadosHistoricoAfastamento(2, VBLibrary.VB6SpecialMethods.ByVal6(pRs.Fields("mteCodPessoa").Value), sTexto)
76000:
                            Case 13
77000:                          B_Funcoes.sBuscaDadosHistoricoAfastamento(3, VBLibrary.VB6SpecialMethods.ByVal6(pRs.Fields("mteCodPessoa").Value), sTexto)
78000:
                        End Select
79000:
                    End If
81000:
                ' Selector 1 or 2 is sent with company, role, salary table and union. Null table
                ' or union values become "" through the concatenation.
                Case 16, 17
82000:              Select Case iTipoCmp
                        Case 16
84000:                      B_Funcoes.sBuscaDadosTabelaSalarial(1, VBLibrary.VB6SpecialMethods.ByVal6(pRs.Fields("mteCodEmpresa").Value), VBLibrary.VB6SpecialMethods.ByVal6(pRs.Fields("pffCodCargo").Value), VBLibrary.VB6SpecialMethods.ByVal6("" & pRs.Fields("pffCodTabSalarial").Value), VBLibrary.VB6SpecialMethods.ByVal6("" & pRs.Fields("pffCodSindicato").Value), sTexto)
85000:
                        Case 17
86000:                      B_Funcoes.sBuscaDadosTabelaSalarial(2, VBLibrary.VB6SpecialMethods.ByVal6(pRs.Fields("mteCodEmpresa").Value), VBLibrary.VB6SpecialMethods.ByVal6(pRs.Fields("pffCodCargo").Value), VBLibrary.VB6SpecialMethods.ByVal6("" & pRs.Fields("pffCodTabSalarial").Value), VBLibrary.VB6SpecialMethods.ByVal6("" & pRs.Fields("pffCodSindicato").Value), sTexto)
87000:
                    End Select
89000:
                ' The salary column is written as "0" unless CRObsoletas.I_fCampoSalario allows
                ' the real value at this position.
                Case 22
90000:              If Not CRObsoletas.I_fCampoSalario Then
91000:                  sTexto = "0"
92000:
                    Else
93000:                  sTexto = "" & pRs.Fields(I).Value
94000:
                    End If
95000:
                ' Description lookups like this one take their code from a separate, named column
                ' of the row rather than from pRs.Fields(I). The first argument names the
                ' description table.
                Case 34
96000:              sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("CAUSARES", "" & pRs.Fields("CR1").Value)
98000:
                Case 36
99000:              sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("MOTVOSAI", "" & pRs.Fields("MS1").Value)
101000:
                Case 38
102000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("TIPBENEF", "" & pRs.Fields("TB1").Value)
104000:
                ' 0, 1 and 2 map to fixed labels. Any other value leaves the column empty.
                Case 39
105000:             Select Case CR77Lib.IsDBNullToDouble(pRs.Fields(I).Value)
                        Case 0
107000:                     sTexto = "Puro"
108000:
                        Case 1
109000:                     sTexto = "Misto"
110000:
                        Case 2
111000:                     sTexto = "Não é comissionado"
112000:
                    End Select
114000:
                Case 41
115000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("VINCRAIS", "" & pRs.Fields("RTV1").Value)
117000:
                Case 43
118000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("TPADRAIS", "" & pRs.Fields("RTA1").Value)
120000:
                Case 45
121000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("RACAURES", "" & pRs.Fields("RCR1").Value)
123000:
                ' Uses the same RACAURES table as case 45, but with the code from RTS1.
                Case 47
124000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("RACAURES", "" & pRs.Fields("RTS1").Value)
126000:
                ' A value of 1 gives "Sim" and anything else gives "Não".
                Case 50, 115, 119, 121, 131
127000:             sTexto = If(CR77Lib.IsDBNullToDouble(pRs.Fields(I).Value) = 1, "Sim", "Não")
129000:
                Case 52
130000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("TPADFGTS", "" & pRs.Fields("FTA1").Value)
132000:
                Case 54
133000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("FGCAURES", "" & pRs.Fields("FCR1").Value)
135000:
                Case 59
136000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("TPADCAGE", "" & pRs.Fields("CTA1").Value)
138000:
                Case 61
139000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("CAGEDRES", "" & pRs.Fields("CCR1").Value)
141000:
                Case 63
142000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("RACACOR", "" & pRs.Fields("RC1").Value)
144000:
                Case 67
145000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("NACIONAL", "" & pRs.Fields("NAC1").Value)
147000:
                Case 71
148000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("NACIONAL", "" & pRs.Fields("NAC2").Value)
150000:
                ' A value of 1 gives "Masculino" and anything else gives "Feminino".
                Case 75
151000:             sTexto = If(CR77Lib.IsDBNullToDouble(pRs.Fields(I).Value) = 1, "Masculino", "Feminino")
153000:
                Case 77
154000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("ESTCIVIL", "" & pRs.Fields("EC1").Value)
156000:
                Case 79
157000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("NACIONAL", "" & pRs.Fields("NAC3").Value)
159000:
                Case 110
160000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("GRAUINST", "" & pRs.Fields("GI1").Value)
162000:
                Case 129, 130
164000:             Select Case iTipoCmp
                        ' Deficiency codes 1, 5, 6 and 7 count as "Sim". Every other value gives
                        ' "Não".
                        Case 129
166000:                     Select Case CR77Lib.IsDBNullToDouble(pRs.Fields("pfiDeficFisico").Value)
                                Case 1, 5, 6, 7
168000:                             sTexto = "Sim"
169000:
                                Case Else
170000:                             sTexto = "Não"
171000:
                            End Select
172000:
                        ' Codes come in pairs with the same label: 2 and 5 give "BR", 3 and 6 give
                        ' "PDH", 4 and 7 give "NA". Anything else gives "Não".
                        Case 130
173000:                     Select Case CR77Lib.IsDBNullToDouble(pRs.Fields("DF1").Value)
                                Case 2
175000:                             sTexto = "BR"
176000:
                                Case 3
177000:                             sTexto = "PDH"
178000:
                                Case 4
179000:                             sTexto = "NA"
180000:
                                Case 5
181000:                             sTexto = "BR"
182000:
                                Case 6
183000:                             sTexto = "PDH"
184000:
                                Case 7
185000:                             sTexto = "NA"
186000:
                                Case Else
187000:                             sTexto = "Não"
188000:
                            End Select
190000:
                    End Select
192000:
                Case 133
193000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("TPDEFIC", "" & pRs.Fields("TD1").Value)
195000:
                Case 137
196000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("TIPOSAL", "" & pRs.Fields("TP1").Value)
198000:
                Case 139
199000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("CODRECEB", "" & pRs.Fields("CodRec1").Value)
201000:
                Case 145
202000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("MAOOBRA", "" & pRs.Fields("CMO1").Value)
204000:
                Case 148
205000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("TIPCONTR", "" & pRs.Fields("TC1").Value)
207000:
                Case 150
208000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("MOTCONTR", "" & pRs.Fields("MC1").Value)
210000:
                ' Prefixing 0 turns a null GRPS1 into "0" and, for example, "12" into "012" before
                ' the lookup.
                Case 153
211000:             sTexto = CR77Lib.oModObj.CR_fGetNomeGPS(pRs.Fields("mteCodEmpresa").Value, 0 & pRs.Fields("GRPS1").Value)
213000:
                Case 155
214000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("CATEGTRA", "" & pRs.Fields("CatTra1").Value)
216000:
                Case 158
217000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("TABOCOR", "" & pRs.Fields("Oco1").Value)
219000:
                ' The street-type description is put in front of the field's own value with a
                ' space between them. For example, "Rua" and "Flores" give "Rua Flores". If the
                ' lookup returns nothing, only the value is written.
                Case 164 'Tipo de logradouro
220000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("TPLOGRAD", "" & pRs.Fields("pesESEndTpLogradouro").Value)
221000:             If sTexto = "" Then
222000:                 sTexto = "" & pRs.Fields(I).Value
223000:
                    Else
224000:                 sTexto = sTexto & " " & pRs.Fields(I).Value
225000:
                    End If
227000:
228000:
                ' The superior's code goes through Val, so a null or non-numeric code is looked up
                ' as 0.
                Case 179 'Matricula externa do superior 1
229000:
230000:             sTexto = CR77Lib.oModObj.CR_fGetMatrExterna(Val("" & pRs.Fields("CodPesSup1").Value))
231000:
232000:
                Case 180 'Desc matrícula superior 2
233000:             sTexto = CR77Lib.oModObj.CR_fGetNomePessoa(Val("" & pRs.Fields("CodPesSup2").Value))
235000:
236000:
                ' The union name is looked up by codSindCategProf, with null treated as "".
                Case 189 'Nome Sindicato Categoria
237000:             sTexto = CR77Lib.oModObj.CR_fGetNomeSindicato("" & pRs.Fields("codSindCategProf").Value)
238000:
                Case 195 ' Categoria TRAE
239000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("CATTRAES", VBLibrary.VB6SpecialMethods.ByVal6("" & pRs.Fields("pfuESCodCateg").Value))
240000:
                Case 197 ' Grau exp TRAE
241000:             sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("TABOCESO", VBLibrary.VB6SpecialMethods.ByVal6("" & pRs.Fields("pfuESGrauExp").Value))
242000:
                ' A non-empty value gets the "CNPJ: " prefix, and a null or empty value stays
                ' empty.
                Case 204 ' CNPJ
                    If "" & pRs.Fields(I).Value <> "" Then sTexto = "CNPJ: " & pRs.Fields(I).Value Else sTexto = ""
                Case 209
                    sTexto = CR77Lib.oModObj.CR_fGetDescrCarac("ESPECIAL", VBLibrary.VB6SpecialMethods.ByVal6("" & pRs.Fields("PJUESPEC").Value))
                ' Select Case tests the cases in order, so a code at or above iCtlCmpUsuario that
                ' also appears in an earlier case is handled there. The user-field definition is
                ' found by indexing vEstruturaCampos with the type code, and sTexto is passed for
                ' the value. The return value goes into vCtlTab.
                Case Is >= iCtlCmpUsuario
243000:             vCtlTab = CR77Lib.oModObj.CR_fGetCampoUsuario(VBLibrary.VB6SpecialMethods.ByVal6(pRs.Fields("mteCodPessoa").Value), vEstruturaCampos(iTipoCmp).CampoUsuario, sTexto)
245000:
                ' Codes without their own case depend on the session's CustomID. Two custom IDs
                ' reinterpret codes 183 and 184, and everything else falls through to the raw
                ' field text.
                Case Else
247000:
248000:
249000:             Select Case CR77LibLogin.HSIS.CustomID
                        Case "CST0004"
253000:                     Select Case iTipoCmp
                                Case 183
256000:                             sTexto = CR77Lib.oModObj.CR_f77GetCodLinhaNeg(pRs.Fields("mteCodEmpresa").Value, pRs.Fields("pfuCodLotacao").Value)
258000:
                                ' First finds the business-line code for the company and lotação,
                                ' then uses it with the cost centre to look up the project.
                                Case 184
259000:                             sLinhaNeg = CR77Lib.oModObj.CR_f77GetCodLinhaNeg(pRs.Fields("mteCodEmpresa").Value, pRs.Fields("pfuCodLotacao").Value)
260000:                             sTexto = CR77Lib.oModObj.CR_f77GetCodProjetoLinhaNeg(pRs.Fields("mteCodEmpresa").Value, "" & pRs.Fields("CentroCusto").Value, sLinhaNeg)
262000:
                                Case Else
263000:                             sTexto = "" & pRs.Fields(I).Value
265000:
                            End Select
267000:
                        Case "CST0003"
268000:                     Select Case iTipoCmp
                                ' pfiMobilityId 1 gives "Outbound" and 2 gives "Inbound". A null
                                ' or any other value gives an empty column.
                                Case 184
270000:                             If Not IsDBNull(pRs.Fields("pfiMobilityId").Value) Then
271000:                                 If CR77Lib.IsDBNullToDouble(pRs.Fields("pfiMobilityId").Value) = 1 Then
272000:                                     sTexto = "Outbound"
273000:
                                        ElseIf CR77Lib.IsDBNullToDouble(pRs.Fields("pfiMobilityId").Value) = 2 Then
274000:                                     sTexto = "Inbound"
275000:
                                        Else
276000:                                     sTexto = ""
277000:
                                        End If
278000:
                                    Else
279000:                                 sTexto = ""
280000:
                                    End If
281000:
                                Case Else
282000:                             sTexto = "" & pRs.Fields(I).Value
283000:
                            End Select
284000:
                        ' Concatenating with "" turns a null field into an empty column instead of
                        ' raising an error.
                        Case Else
285000:                     sTexto = "" & pRs.Fields(I).Value
287000:
                    End Select
288000:
            End Select

292000:     sCmp = sCmp & sTexto & ";"
294000:
        Next
296000: sCmp = Strings.Left(sCmp, VBLibrary.VB6Methods.Len6(sCmp) - 1)
298000: fGeraReg = sCmp
' The normal exit leaves fGeraReg holding the assembled line.
Fim_fGeraReg:
        Exit Function

Err_fGeraReg:
        ' The report holds the error number and message, plus the numbered label from Erl as the
        ' line. The result decides how execution goes on.
        vCtlTab = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Func: fGeraReg - Linha: " & Erl())
        ' A return of 5 resumes at the statement after the failing one. The current column may
        ' then be written with whatever sTexto held at that point, and the loop carries on.
        If vCtlTab = 5 Then Resume Next

        ' With any other answer the whole line is dropped, and the caller receives an empty
        ' string.
        fGeraReg = ""
        Resume Fim_fGeraReg
        Resume
    End Function
End Class
