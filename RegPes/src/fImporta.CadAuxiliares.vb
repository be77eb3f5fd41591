' Makes sure the cargo and lotação codes held in B_Importa exist in the CES_CARGO and LOTACAO
' tables. This only happens when ChkLotacCargo is checked. Each non-blank code is looked up by
' company and code, and a placeholder row marked "Gerado na Importação" is inserted only when no
' row is found. As it goes, the code copies the raw codes into B_Importa.CodCargo and
' B_Importa.CodLotacao.
Partial Friend Class fImporta
	Inherits VBLibrary.VB6Form
	
	Private Sub sCadAuxiliares()
		
		Dim oRs As ADODB.Recordset
		Dim oRs1 As ADODB.Recordset
		Dim oRs2 As ADODB.Recordset
		Dim L_SQL As String
		
		On Error GoTo L1
		
		'** Cadastro de Cargo
		If (ChkLotacCargo.Value = 1 And Trim(B_Importa.CPS_CARGO) <> "") Then
			' CodCargo is set whether or not the row already exists.
			B_Importa.CodCargo = B_Importa.CPS_CARGO
			L_SQL = ""
			L_SQL = L_SQL & "SELECT *"
			L_SQL = L_SQL & " FROM "
			L_SQL = L_SQL & "CES_CARGO"
			L_SQL = L_SQL & " WHERE "
			' Doubling quotes keeps a code like O'B from ending the literal: it becomes 'O''B'.
			L_SQL = L_SQL & "CodEmpresa = '" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "'"
			L_SQL = L_SQL & " AND "
			L_SQL = L_SQL & "CodCargo = '" & Replace(B_Importa.CodCargo, "'", "''") & "'"
			
			oRs = CR77LibLogin.HSIS.BDConexao.Execute(L_SQL, , 0)
			
			' EOF on the fresh recordset means no matching row, so existing rows are never
			' touched.
			If oRs.EOF Then
				L_SQL = ""
				L_SQL = L_SQL & "INSERT INTO CES_CARGO "
				L_SQL = L_SQL & "("
				L_SQL = L_SQL & "CodEmpresa, "
				L_SQL = L_SQL & "CodCargo, "
				L_SQL = L_SQL & "Denominacao"
				L_SQL = L_SQL & ")"
				L_SQL = L_SQL & " VALUES "
				L_SQL = L_SQL & "("
				L_SQL = L_SQL & "'" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "', "
				L_SQL = L_SQL & "'" & Replace(B_Importa.CodCargo, "'", "''") & "', "
				L_SQL = L_SQL & "'Gerado na Importação'"
				L_SQL = L_SQL & ")"
				
				CR77LibLogin.HSIS.BDConexao.Execute(L_SQL)
				
			End If
			
		End If
		
		'** Cadastro de Lotação
		If (ChkLotacCargo.Value = 1 And Trim(B_Importa.CPS_CCUST) <> "") Then
			B_Importa.CodLotacao = B_Importa.CPS_CCUST
			L_SQL = ""
			L_SQL = L_SQL & "SELECT *"
			L_SQL = L_SQL & " FROM "
			L_SQL = L_SQL & "LOTACAO"
			L_SQL = L_SQL & " WHERE "
			L_SQL = L_SQL & "lotCodEmpresa = '" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "'"
			L_SQL = L_SQL & " AND "
			L_SQL = L_SQL & "lotCodLotacao = '" & Replace(B_Importa.CodLotacao, "'", "''") & "'"
			
			' oRs is still Nothing here if the cargo block was skipped.
			If Not oRs Is Nothing Then
				oRs.Close()
			End If
			oRs = CR77LibLogin.HSIS.BDConexao.Execute(L_SQL, , 0)
			
			If oRs.EOF Then
				L_SQL = ""
				L_SQL = L_SQL & "INSERT INTO LOTACAO "
				L_SQL = L_SQL & "("
				L_SQL = L_SQL & "lotCodEmpresa, "
				L_SQL = L_SQL & "lotCodlotacao, "
				L_SQL = L_SQL & "lotDenominacao, "
				L_SQL = L_SQL & "lotInsalubridade, "
				L_SQL = L_SQL & "lotGrauInsalubr, "
				L_SQL = L_SQL & "lotPericulosidade"
				L_SQL = L_SQL & ")"
				L_SQL = L_SQL & " VALUES "
				L_SQL = L_SQL & "("
				L_SQL = L_SQL & "'" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "', "
				L_SQL = L_SQL & "'" & Replace(B_Importa.CodLotacao, "'", "''") & "', "
				L_SQL = L_SQL & "'Gerado na Importação', "
				' A placeholder lotação starts with insalubrity, grade and periculosity all set to
				' zero.
				L_SQL = L_SQL & "0, "
				L_SQL = L_SQL & "0, "
				L_SQL = L_SQL & "0"
				L_SQL = L_SQL & ")"
				
				CR77LibLogin.HSIS.BDConexao.Execute(L_SQL)
				
			End If
			
		End If
		
L0: 
		If Not oRs Is Nothing Then
			oRs.Close()
		End If
		oRs = Nothing
		If Not oRs1 Is Nothing Then
			oRs1.Close()
		End If
		oRs1 = Nothing
		If Not oRs2 Is Nothing Then
			oRs2.Close()
		End If
		oRs2 = Nothing
		
		Exit Sub
		
		
L1: 
		
		' If the handler returns 5, execution resumes after the failing statement; any other
		' result goes to L0, so recordsets are still closed.
		Select Case CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Sub: sCadAuxiliares")
			Case 5
				Resume Next
		End Select
		
		Resume L0
		
	End Sub
End Class
