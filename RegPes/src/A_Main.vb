''' <summary>
''' Starts the application by setting module identity and version, then copying command-line
''' arguments into the login connection. It then runs the configuration, connection, login, license
''' and boot-up checks in that order, stopping at the first failure, and finally loads the main MDI
''' form.
''' </summary>
Module A_Main

    <STAThread>
    Sub Main()

        ' Any runtime error, including indexing a missing argument below, is skipped and execution
        ' continues at the next statement.
        On Error Resume Next

        VisualBasic6_Support.EnsureVB6LibraryInitialization()
        System.Windows.Forms.Application.EnableVisualStyles()

        HSIS.NroModulo = 4
        HSIS.NroChaveModulo = 0
        HSIS.VERSAO = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        Dim P_Args() As String = New String() {}
        gsCommand = Command()
        ' Backslash wins over slash; "\SRV\3\ana\2" splits into "", "SRV", "3", "ana", "2", so the
        ' station becomes "03" and the level "02".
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
        If Not CR_f77VerificaLicenca(0, 0) Then Exit Sub

        If Not CR_f77BootUp() Then Exit Sub

        VBLibrary.VB6Methods.Load6(MDIRegPes)

    End Sub


End Module
