Imports System.Diagnostics
Imports System.IO

' Os testes usam o mesmo arquivo de banco de dados, um de cada vez.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Cada teste começa com um banco de dados novo, feito de src/SistemaControleAcesso.sql.
Public MustInherit Class BancoNovo
    Protected Sub New()
        Dim pasta As String = AppDomain.CurrentDomain.BaseDirectory
        File.Delete(Path.Combine(pasta, "SistemaControleAcesso.db"))
        Dim sqlite As New ProcessStartInfo("sqlite3", "SistemaControleAcesso.db "".read SistemaControleAcesso.sql""")
        sqlite.UseShellExecute = False
        sqlite.WorkingDirectory = pasta
        Process.Start(sqlite).WaitForExit()
    End Sub
End Class
