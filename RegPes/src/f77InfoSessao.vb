''' <summary>
''' Ajuda > Sobre: the session's facts (module version and licence, company, user, station, database
''' and directories), read from HSIS and the connection settings. Shown modally by MDIRegPes.
''' </summary>
Partial Friend Class f77InfoSessao
    Inherits VBLibrary.VB6Form

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        With lstInfo
            .Clear()
            ' Two versions are shown: HSIS.VERSAO first, then the running assembly's own version
            ' in parentheses, which has four dot-separated parts such as 1.0.0.0.
            .AddItem("Versão do módulo: " & CR77LibLogin.HSIS.VERSAO & "   (" & Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString() & ")")
            .AddItem("Versão da licença: " & Replace(gVersaoLicenca, "777", "800"))
            .AddItem("Empresa: " & CR77LibLogin.HSIS.CodEmpresa & " - " & CR77LibLogin.HSIS.NomeEmpresa)
            .AddItem("Usuário: " & CR77LibLogin.HSIS.UsrNome & "   Nível: " & CR77LibLogin.HSIS.UsrNivel & " " & CR77LibLogin.HSIS.UsrNomeNivel)
            .AddItem("Estação: " & CR77LibLogin.HSIS.NroEstacao & " " & CR77LibLogin.HSIS.NomeEstacao)
            ' The data source is read from the connection settings, not from HSIS.
            .AddItem("Fonte de dados: " & CR77Lib.CR_oRegConexao.FonteDados)
            ' Joined as server:port/name, so server "db1", port 5432 and name "rh" read
            ' "db1:5432/rh", followed by the database class.
            .AddItem("Banco de dados: " & CR77LibLogin.HSIS.BDServidor & ":" & CR77LibLogin.HSIS.BDPorta & "/" & CR77LibLogin.HSIS.BDNome & "   Classe: " & CR77LibLogin.HSIS.BDClasse)
            .AddItem("Diretório do sistema: " & CR77LibLogin.HSIS.DirSistema)
            .AddItem("Diretório temporário: " & CR77LibLogin.HSIS.DiretorioTemp)
            .AddItem("Customização: " & CR77LibLogin.HSIS.CustomID)
        End With
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        ' Closing goes through the VB6 unload helper; the list is filled again in Form_Load on the
        ' next load.
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub
End Class
