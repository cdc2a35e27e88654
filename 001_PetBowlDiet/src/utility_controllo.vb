Public Class utility_controllo

    Public Function mail_valida(ByVal mail As String) As Boolean
        'Indirizzo ben formato: nome@dominio.estensione, senza spazi
        Return System.Text.RegularExpressions.Regex.IsMatch(mail, "^[A-Za-z0-9._%+-]+@[A-Za-z0-9-]+(\.[A-Za-z0-9-]+)*\.[A-Za-z]{2,}$")
    End Function

End Class
