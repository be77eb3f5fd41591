' Builds SQL column type strings for the active database kind, and imports cargo and lotação
' records from semicolon-separated import lines. sAUXCargo and sAUXLotacao read fields from
' B_Importa.Buffer using the class-level position x. On entry, x must point at the separator just
' before the company code. Each field read advances x to the next ";". Each routine then looks up
' the record by company and code, and issues an INSERT when the record is absent or an UPDATE when
' it exists. Errors are reported in a message box rather than passed to the caller.
Imports CR77Lib.oLib

Partial Friend Class fImporta
   Inherits VBLibrary.VB6Form

#Region "fTipoCampo"
''' <summary>
''' pTpCmp selects the type, pTam sizes code 10, and any nonzero pVirg appends a comma. For example,
''' on Oracle, (10, 30, 1) returns " Varchar2(30),".
''' </summary>
Private Function fTipoCampo(pTpCmp As Short, pTam As Short, pVirg As Short) As String
   On Error GoTo L2
   
   Dim sRetorno As String = ""

   ' Each database kind has its own mapping. Any value that is neither Oracle nor Access falls
   ' through to the SQL Server branch.
   If CR77LibLogin.HSIS.BDClasse = BaseDados.IsOracle Then
      
      Select Case pTpCmp
         Case 3
            sRetorno = " Number(5)"
         
         Case 4
            sRetorno = " Number(10)"
         
         Case 6, 7
            sRetorno = " Number(18,6)"
         
         Case 8
            sRetorno = " DATE"
         
         Case 10
            sRetorno = " Varchar2(" & pTam & ")"
         
         ' On Oracle and Access an unknown code yields an empty type. The comma from pVirg is
         ' still appended to it.
         Case Else
            sRetorno = ""
      End Select
   
   ElseIf CR77LibLogin.HSIS.BDClasse = BaseDados.IsAccess Then
      
      Select Case pTpCmp
         Case 3
            sRetorno = " Short"
         
         Case 4
            sRetorno = " Long"
         
         Case 6
            sRetorno = " Single"
         
         Case 7
            sRetorno = " Double"
         
         Case 8
            sRetorno = " DateTime"
         
         Case 10
            sRetorno = " Text(" & pTam & ")"
         
         Case Else
            sRetorno = ""
      End Select
   
   Else   'SQL Server
      
      Select Case pTpCmp
         Case 3
            sRetorno = " Smallint"
         
         Case 4
            sRetorno = " Int"
         
         Case 6, 7
            sRetorno = " Numeric(18,6)"
         
         Case 8
            sRetorno = " DateTime"
         
         Case 10
            sRetorno = " Varchar(" & pTam & ")"
         
         ' Unlike the other two branches, an unknown code on SQL Server becomes a Text column
         ' instead of an empty string.
         Case Else
            sRetorno = " Text"
      End Select
   
   End If

   fTipoCampo = sRetorno & IIf(pVirg = 0, "", ",")
   
   Exit Function
L1: 
   Exit Function
' Any runtime error makes the function return an empty string, with no comma, instead of raising.
L2: 
   
   fTipoCampo = ""
   Resume L1
   
End Function
#End Region
''' <summary>
''' Upserts one CES_CARGO row from the current buffer line. The fields are company, cargo code,
''' denomination, enabled flag, CBO and CBO2002. The cargo code is left in B_Importa.CodCargo.
''' </summary>
Public Sub sAUXCargo()
   Dim rs As ADODB.Recordset = Nothing
   On Error GoTo Erro_Renamed
   Dim rsAux As ADODB.Recordset
   Dim bCodEmpresa, bDenomin, bCBO, bCBO2002, bSql As String
   Dim iHabilitado As String
   
   bDenomin = ""
   bCBO = ""
   bCBO2002 = ""
   iHabilitado = ""
   bSql = ""
   
   ' Each field runs from x+1 up to the next ";". For example, with buffer "C;01;..." and x = 1,
   ' InStr finds 4, so Mid(2, 2) gives "01". If no ";" remains, InStr returns 0 and the length
   ' goes negative, which raises error 5.
   bCodEmpresa = Trim(Mid(B_Importa.Buffer, x + 1, InStr(x + 1, B_Importa.Buffer, ";") - (x + 1)))
   
   x = InStr(x + 1, B_Importa.Buffer, ";")
   B_Importa.CodCargo = Trim(Mid(B_Importa.Buffer, x + 1, InStr(x + 1, B_Importa.Buffer, ";") - (x + 1)))
   
   x = InStr(x + 1, B_Importa.Buffer, ";")
   bDenomin = Trim(Mid(B_Importa.Buffer, x + 1, InStr(x + 1, B_Importa.Buffer, ";") - (x + 1)))
   
   x = InStr(x + 1, B_Importa.Buffer, ";")
   iHabilitado = Trim(Mid(B_Importa.Buffer, x + 1, InStr(x + 1, B_Importa.Buffer, ";") - (x + 1)))
   
   x = InStr(x + 1, B_Importa.Buffer, ";")
   bCBO = Trim(Mid(B_Importa.Buffer, x + 1, InStr(x + 1, B_Importa.Buffer, ";") - (x + 1)))
   
   x = InStr(x + 1, B_Importa.Buffer, ";")
   ' The last field may have no trailing separator. It is therefore read as at most 10 characters,
   ' and any ";" caught in them is removed.
   bCBO2002 = Replace(Trim(Mid(B_Importa.Buffer, x + 1, 10)), ";", "")
   
   ' An empty enabled flag defaults to 0, so CInt below does not fail on blank input.
   If Trim(iHabilitado) = "" Then iHabilitado = "0"
   
   bSql = "SELECT *"
   bSql = bSql & " FROM "
   bSql = bSql & "CES_CARGO"
   bSql = bSql & " WHERE "
   bSql = bSql & "CodEmpresa = '" & Replace(bCodEmpresa, "'", "''") & "'"
   bSql = bSql & " AND "
   bSql = bSql & "CodCargo = '" & Replace(B_Importa.CodCargo, "'", "''") & "'"
   
   ' The existence check uses the same doubled-quote escaping as the write, so both statements
   ' match the same key.
   rsAux = CR77LibLogin.HSIS.BDConexao.Execute(bSql, , 0)
   If rsAux.EOF Then
      bSql = "INSERT INTO CES_CARGO "
      bSql = bSql & "("
      bSql = bSql & "CodEmpresa, "
      bSql = bSql & "CodCargo, "
      bSql = bSql & "Denominacao, "
      bSql = bSql & "CodCBO, "
      bSql = bSql & "CodCBO2002, "
      bSql = bSql & "Habilitado"
      bSql = bSql & ")"
      bSql = bSql & " VALUES "
      bSql = bSql & "("
      bSql = bSql & "'" & Replace(bCodEmpresa, "'", "''") & "', "
      bSql = bSql & "'" & Replace(B_Importa.CodCargo, "'", "''") & "', "
      ' The denomination goes through Trocastring and CR_fCheckTexto instead of the plain quote
      ' doubling used for the other text fields.
      bSql = bSql & "'" & CR_fCheckTexto(B_Importa.Trocastring(Trim(bDenomin))) & "', "
      bSql = bSql & "'" & Replace(Trim(bCBO), "'", "''") & "', "
      bSql = bSql & "'" & Replace(Trim(bCBO2002), "'", "''") & "'"
      bSql = bSql & ", "
      bSql = bSql & CInt(iHabilitado)
      bSql = bSql & ")"
   Else
      bSql = "UPDATE CES_CARGO SET "
      bSql = bSql & "Denominacao = '" & CR_fCheckTexto(B_Importa.Trocastring(Trim(bDenomin))) & "', "
      bSql = bSql & "CodCBO = '" & Replace(Trim(bCBO), "'", "''") & "', "
      bSql = bSql & "CodCBO2002 = '" & Replace(Trim(bCBO2002), "'", "''") & "', "
      bSql = bSql & "Habilitado = " & CInt(iHabilitado)
      bSql = bSql & " WHERE "
      bSql = bSql & "CodEmpresa = '" & Replace(bCodEmpresa, "'", "''") & "'"
      bSql = bSql & " AND "
      bSql = bSql & "CodCargo = '" & Replace(Trim(B_Importa.CodCargo), "'", "''") & "'"
   End If
   
   CR77LibLogin.HSIS.BDConexao.Execute(bSql)
   
Sair_Renamed: 
   ' Reached both on success and after an error. The Nothing check covers errors raised before
   ' rsAux was assigned.
   If Not rsAux Is Nothing Then rsAux.Close()
   rsAux = Nothing
   
   If Not rs Is Nothing Then rs.Close()
   rs = Nothing
   
   Exit Sub
   
Erro_Renamed: 
   ' Error 5 here usually comes from a missing separator in the parse above. The message therefore
   ' points to the line number in B_Importa.iaux and the file HISTAUX.TXT.
   If Err.Number = 5 Then
      VBLibrary.VB6Methods.MsgBox6("Dados para importação incompletos na linha " & B_Importa.iaux & vbCrLf & "Revise o arquivo HISTAUX.TXT" & vbCrLf & vbCrLf & Err.Number & " - " & ErrorToString(), vbCritical, "Cadastro de Cargos (sAUXCargo)")
   Else
      VBLibrary.VB6Methods.MsgBox6(Err.Number & " - " & ErrorToString(), vbCritical, "Cadastro de Cargos (sAUXCargo)")
   End If
   
   Resume Sair_Renamed
End Sub

''' <summary>
''' Upserts one LOTACAO row from the current buffer line. The fields are company, lotação code,
''' denomination, insalubridade, grau, periculosidade and enabled flag.
''' </summary>
Public Sub sAUXLotacao()
   Dim rs As ADODB.Recordset = Nothing
   On Error GoTo Erro_Renamed
   Dim rsAux As ADODB.Recordset
   Dim bCodEmpresa, bDenomin, iInsalubrid As String
   Dim bGrauInsalubridade, bPericulosidade As Object
   Dim bCodLotacao, bSql As String
   Dim iHabilitado As Object
   
   ' The company code is read before x moves, so the caller's position of x decides where parsing
   ' starts.
   bCodEmpresa = Trim(Mid(B_Importa.Buffer, x + 1, InStr(x + 1, B_Importa.Buffer, ";") - (x + 1)))
   
   iInsalubrid = Nothing
   bGrauInsalubridade = Nothing
   bPericulosidade = Nothing
   iHabilitado = Nothing
   bSql = ""
   
   x = InStr(x + 1, B_Importa.Buffer, ";")
   bCodLotacao = Trim(Mid(B_Importa.Buffer, x + 1, InStr(x + 1, B_Importa.Buffer, ";") - (x + 1)))
   
   x = InStr(x + 1, B_Importa.Buffer, ";")
   bDenomin = Trim(Mid(B_Importa.Buffer, x + 1, InStr(x + 1, B_Importa.Buffer, ";") - (x + 1)))
   
   x = InStr(x + 1, B_Importa.Buffer, ";")
   iInsalubrid = Trim(Mid(B_Importa.Buffer, x + 1, InStr(x + 1, B_Importa.Buffer, ";") - (x + 1)))
   
   x = InStr(x + 1, B_Importa.Buffer, ";")
   bGrauInsalubridade = Trim(Mid(B_Importa.Buffer, x + 1, InStr(x + 1, B_Importa.Buffer, ";") - (x + 1)))
   
   x = InStr(x + 1, B_Importa.Buffer, ";")
   bPericulosidade = Trim(Mid(B_Importa.Buffer, x + 1, InStr(x + 1, B_Importa.Buffer, ";") - (x + 1)))
   
   x = InStr(x + 1, B_Importa.Buffer, ";")
   ' The final enabled field is read as up to 3 characters with any ";" removed, because it may
   ' end the line.
   iHabilitado = Replace(Trim(Mid(B_Importa.Buffer, x + 1, 3)), ";", "")
   
   ' Blank numeric fields become 0, so the CInt and Val conversions in the SQL always receive a
   ' value.
   If Trim(iInsalubrid) = "" Then iInsalubrid = 0
   If Trim(bGrauInsalubridade) = "" Then bGrauInsalubridade = 0
   If Trim(bPericulosidade) = "" Then bPericulosidade = 0
   If Trim(iHabilitado) = "" Then iHabilitado = 0
   
   ' The trimmed code is stored on B_Importa and used as the key for both the lookup and the
   ' write.
   B_Importa.CodLotacao = Trim(bCodLotacao)
   
   bSql = "SELECT *"
   bSql = bSql & " FROM "
   bSql = bSql & "LOTACAO"
   bSql = bSql & " WHERE "
   bSql = bSql & "lotCodEmpresa = '" & Replace(bCodEmpresa, "'", "''") & "'"
   bSql = bSql & " AND "
   bSql = bSql & "lotCodLotacao = '" & Replace(B_Importa.CodLotacao, "'", "''") & "'"
   rsAux = CR77LibLogin.HSIS.BDConexao.Execute(bSql, , 0)
   If rsAux.EOF Then
      bSql = "INSERT INTO LOTACAO "
      bSql = bSql & "("
      bSql = bSql & "lotCodEmpresa, "
      bSql = bSql & "lotCodlotacao, "
      bSql = bSql & "lotDenominacao, "
      bSql = bSql & "lotInsalubridade, "
      bSql = bSql & "lotGrauInsalubr, "
      bSql = bSql & "lotPericulosidade, "
      bSql = bSql & "lotTipoLotacao, "
      bSql = bSql & "lotHabilitado"
      bSql = bSql & ")"
      bSql = bSql & " VALUES "
      bSql = bSql & "("
      bSql = bSql & "'" & Replace(bCodEmpresa, "'", "''") & "', "
      bSql = bSql & "'" & Replace(B_Importa.CodLotacao, "'", "''") & "', "
      bSql = bSql & "'" & CR_fCheckTexto(B_Importa.Trocastring(Trim(bDenomin))) & "', "
      bSql = bSql & CInt(iInsalubrid) & ", "
      ' The grau is divided by 100 before CR_DesformatVlr formats it. For example, "20" gives Val
      ' 20, which becomes 0.2.
      bSql = bSql & CR_DesformatVlr(Val(bGrauInsalubridade) / 100) & ", "
      bSql = bSql & CInt(bPericulosidade) & ", "
      ' lotTipoLotacao is written as 0 in both the INSERT and the UPDATE, so an import always
      ' resets it.
      bSql = bSql & "0, "
      bSql = bSql & CInt(iHabilitado)
      bSql = bSql & ")"
   Else
      bSql = "UPDATE LOTACAO SET "
      bSql = bSql & "lotDenominacao = '" & CR_fCheckTexto(B_Importa.Trocastring(Trim(bDenomin))) & "', "
      bSql = bSql & "lotInsalubridade = " & CInt(iInsalubrid) & ", "
      bSql = bSql & "lotGrauInsalubr = " & CR_DesformatVlr(Val(bGrauInsalubridade) / 100) & ", "
      bSql = bSql & "lotPericulosidade = " & CInt(bPericulosidade) & ", "
      bSql = bSql & "lotTipoLotacao = 0 , "
      bSql = bSql & "lotHabilitado = " & CInt(iHabilitado)
      bSql = bSql & " WHERE "
      bSql = bSql & "lotCodEmpresa = '" & Replace(bCodEmpresa, "'", "''") & "'"
      bSql = bSql & " AND "
      bSql = bSql & "lotCodLotacao = '" & Replace(B_Importa.CodLotacao, "'", "''") & "'"
   End If
   CR77LibLogin.HSIS.BDConexao.Execute(bSql)
   
Sair_Renamed: 
   If Not rsAux Is Nothing Then rsAux.Close()
   rsAux = Nothing
   
   If Not rs Is Nothing Then rs.Close()
   rs = Nothing
   
   Exit Sub
   
Erro_Renamed: 
   ' Error 5 is treated as incomplete line data, as in sAUXCargo. Other errors only show their
   ' number and text.
   If Err.Number = 5 Then
      VBLibrary.VB6Methods.MsgBox6("Dados para importação incompletos na linha " & B_Importa.iaux & vbCrLf & "Revise o arquivo HISTAUX.TXT" & vbCrLf & vbCrLf & Err.Number & " - " & ErrorToString(), vbCritical, "Cadastro de Lotações (sAUXLotacao)")
   Else
      VBLibrary.VB6Methods.MsgBox6(Err.Number & " - " & ErrorToString(), vbCritical, "Cadastro de Lotações (sAUXLotacao)")
   End If
   
   Resume Sair_Renamed
End Sub
End Class
