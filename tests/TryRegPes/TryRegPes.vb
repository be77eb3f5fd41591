''' <summary>
''' RegPes's start (A_Main.Main) in the same order and with the same calls, less the licence check:
''' RegPes.exe stops there, as no licence can be had, so tries and tests of the main window and of
''' the jobs behind it start here. Arguments are RegPes's (\DSN\station\user\level).
''' </summary>
Module TryRegPes

    <STAThread>
    Sub Main()

        On Error Resume Next

        VisualBasic6_Support.EnsureVB6LibraryInitialization()
        System.Windows.Forms.Application.EnableVisualStyles()

        HSIS.NroModulo = 4
        HSIS.NroChaveModulo = 0
        HSIS.VERSAO = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        Dim P_Args() As String = New String() {}
        gsCommand = Interaction.Command()
        If InStr(gsCommand, "\") > 0 Then
            P_Args = gsCommand.Split(New Char() {"\"c})
        ElseIf InStr(gsCommand, "/") > 0 Then
            P_Args = gsCommand.Split(New Char() {"/"c})
        End If

        If Not IsNothing(P_Args) AndAlso UBound(P_Args) > 0 Then
            HConexLoginAtivo.FonteDados = P_Args(1) & ""
            HConexLoginAtivo.NroEstacao = "0" & P_Args(2)
            HConexLoginAtivo.UserID = P_Args(3) & ""
            HConexLoginAtivo.UsrNivel = "0" & P_Args(4)
        End If

        HSIS.NomeServidorUnidadeMapeada = ""

        If Not CR_f77BuscaConfiguracao() Then Exit Sub
        If Not CR_f77AbreConexao(0, False, 0, False, "", "") Then Exit Sub

        If Not CR_f77Login(False, False, "") Then Exit Sub
        ' A_Main calls CR_f77VerificaLicenca(0, 0) here; it is left out, and only here.

        If Not CR_f77BootUp() Then Exit Sub

        VBLibrary.VB6Methods.Load6(RegPes.My.MyProject.Forms.MDIRegPes)

    End Sub

End Module
