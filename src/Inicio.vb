''' <summary>
''' Opens frmAplicacoes when the first command-line argument is exactly "aplicacoes", otherwise
''' frmUsuarios.
''' </summary>
Module Inicio
    Sub Main(ByVal args() As String)
        If args.Length > 0 AndAlso args(0) = "aplicacoes" Then
            Application.Run(New frmAplicacoes)
        Else
            Application.Run(New frmUsuarios)
        End If
    End Sub
End Module
