''' <summary>
''' Shows the stored registration key and the installed edition, and lets a Basic installation
''' upgrade to Pro. On load, the key comes from Registration and the edition from
''' dati.versione_programma. The Pro button runs this sequence: confirm, enter a code, pass the
''' local CheckCode, then OnlineRegistration. On success it refreshes the Home title, and the form
''' closes once the handler ends.
''' </summary>
Public Class RegisteredForm
    Private Sub RegisteredForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim reg As New Registration()

        TxtKey.Text = reg.GetRegistrationKey()


        ' Any value above 1 hides the upgrade button, but only 2 and 3 set a label, so a value of
        ' 4 hides the button and leaves LblVersion as designed.
        If dati.versione_programma > 1 Then
            BtnPro.Visible = False 'Nasconde il pulsante se il software è già correttamente registrato con la versione PRO o SPECIAL

            If dati.versione_programma = 2 Then
                LblVersion.Text = "Versione installata: Pro"
            End If
            If dati.versione_programma = 3 Then
                LblVersion.Text = "Versione installata: Special"
            End If
        Else
            BtnPro.Visible = True    'Mostra il pulsante per modificare la versione da Basic a Pro
        End If

    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnNewReg_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BtnPro_Click(sender As Object, e As EventArgs) Handles BtnPro.Click
        If MessageBox.Show("Per attivare la versione PRO di Pet Bowl Diet, è necessario cancellare la precedente registrazione." & System.Environment.NewLine &
                    "Questa operazione non può essere annullata." & System.Environment.NewLine &
                    "Proseguire con la nuova registrazione?", "Attenzione - Nuova registrazione", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then

            'Crea un nuovo modulo input per l'inserimento del codice di acquisto da validare
            Dim x = InputBox("Si prega di inserire il codice di acquisto della versione PRO di Pet Bowl Diet.", "Attenzione - Nuova registrazione")
            Dim reg As New Registration()

            ' The code must pass the local CheckCode test before the online step is tried;
            ' cancelling the input box yields an empty string that goes through the same check.
            If reg.CheckCode(x) Then
                ' When the online step returns False, no message is shown here and the form still
                ' closes.
                If reg.OnlineRegistration(x) Then
                    MessageBox.Show("Operazione conclusa con successo!" & System.Environment.NewLine &
                                "Grazie per aver acquistato Pet Bowl Diet Pro.", "Informazione - Nuova registrazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Home.WriteFormTitle()

                End If

            Else
                MessageBox.Show("Si è verificato un errore nella fase di registrazione. Si prega di controllare i dati inseriti e riprovare." & System.Environment.NewLine &
            "Se il problema persiste, si prega di contattare il fornitore del software." & System.Environment.NewLine &
            "Messaggio di errore: " & System.Environment.NewLine & "Codice non valido", "Errore - Registrazione Software", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ' Reached whether the user confirmed or answered No, so the form closes after every Pro
        ' attempt.
        Me.Close()

    End Sub


End Class
