Option Strict Off
Option Explicit On

''' <summary>The connection of the agents' integration (module option 9/20): MDIRegPes hands it the register's connection and database class.</summary>
Friend Class o77ADOAgentes

    Public Property BDConexao() As ADODB.Connection
    Public Property BDClasse() As Short

End Class
