''' <summary>
''' Load treats the designer Version text as a format template; only {0} and {1} appear, so the
''' build number passed is never shown.
''' </summary>
Public NotInheritable Class loader

    '----------------------------------------------------------------------
    ' CARICAMENTO FINESTRA
    '----------------------------------------------------------------------
    Private Sub loader_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Imposta il titolo dell'applicazione
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ' An empty assembly title falls back to the assembly name.
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Formatta la stringa di testo versione in modo da rispecchiare le informazioni sulla versione
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor, My.Application.Info.Version.Build)

        ' Informazioni sul copyright
        Copyright.Text = My.Application.Info.Copyright

    End Sub

End Class
