''' <summary>
''' Home is the start screen: loading runs Main, and showing it migrates settings, checks
''' registration (except on the first run), writes the title and clears FirstRun. A shared tier
''' value, versione_programma (0 demo, 1 basic, 2 pro, 3 special), picks the title and gates the
''' buttons. The launch buttons show the work form with a stato code, or open the editor,
''' registration or info forms. Four further buttons set the tier directly.
''' </summary>
Public Class Home
    Private Sub Home_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Main()


    End Sub

    Private Sub Home_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        Call UpgradeMySettings()

        ' On the first run the registration check is skipped, so versione_programma keeps its
        ' prior value and no demo message appears; the title is still written below.
        If My.Settings.FirstRun = False Then
            Call CheckVersion()
        End If

        Call WriteFormTitle()

        ' FirstRun is cleared and saved only after the check, so every later launch runs
        ' CheckVersion.
        My.Settings.FirstRun = False
        My.Settings.Save()
        My.Settings.Reload()

    End Sub

    Private Sub UpgradeMySettings()
        ' Upgrade pulls in previously stored user settings; clearing and saving the flag makes
        ' this happen once.
        If My.Settings.MustUpgrade Then
            ' Update the settings to reflect an upgrade.
            My.Settings.Upgrade()
            My.Settings.MustUpgrade = False
            My.Settings.Save()
        End If
    End Sub


    Public Sub CheckVersion()

        Dim objRegistration As New Registration
        ' Unregistered gives tier 0. Otherwise the tier is 1, raised to 2 by IsPro, then 3 by
        ' IsSpecial; since IsSpecial is tested last, both true ends at 3 with d_obbligatori False.
        ' Tiers 0 and 1 leave d_obbligatori unchanged.
        If Not (objRegistration.IsReallyRegistered()) Then

            MessageBox.Show("E' necessario acquistare Pet Bowl Diet per sbloccare tutte le funzionalità del software." & vbCrLf & "Per maggiori informazioni si prega di visitare il sito www.sito-prodotto.example", "Pet Bowl Diet - Demo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            versione_programma = 0

        Else
            versione_programma = 1

            If objRegistration.IsPro() Then
                versione_programma = 2
                d_obbligatori = True
            End If
            If objRegistration.IsSpecial() Then
                versione_programma = 3
                d_obbligatori = False
            End If

        End If

        ' The title is refreshed here as well, since this public method can be called apart from
        ' Home_Shown.
        Call WriteFormTitle()

    End Sub

    Public Sub WriteFormTitle()


        ' Case Else covers any value outside 0 to 3.
        Select Case versione_programma
            Case 0
                Me.Text = ("Pet Bowl Diet - Demo")
            Case 1
                Me.Text = ("Pet Bowl Diet - Basic")
            Case 2
                Me.Text = ("Pet Bowl Diet - Pro")
            Case 3
                Me.Text = ("Pet Bowl Diet - Special")
            Case Else
                Me.Text = ("Pet Bowl Diet")
        End Select

    End Sub

    Private Sub Nuovo_cliente_b_Click(sender As Object, e As EventArgs) Handles nuovo_cliente_b.Click

        If versione_programma = 0 Then
            MessageBox.Show("Questa funzionalità non è attiva nella versione Demo di Pet Bowl Diet." & vbCrLf & "E' necessario acquistare Pet Bowl Diet per sbloccare tutte le funzionalità del software." & vbCrLf & "Per maggiori informazioni si prega di visitare il sito www.sito-prodotto.example", "Pet Bowl Diet - Demo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Each launcher shows work, sets its stato code (20 here, 12 for a new diet, 10 for search
        ' and load), then calls work's setup routines and hides Home rather than closing it.
        work.Show()
        work.stato = 20

        Call work.Mostra_form_inserimento()

        work.Text = "Nuovo Cliente"
        Me.Visible = False
    End Sub

    Private Sub Nuova_dieta_b_Click(sender As Object, e As EventArgs) Handles nuova_dieta_b.Click

        ' This launcher has no tier check, so it runs in the demo too.
        work.Show()
        work.stato = 12

        Call work.Entra_ricerca_animale()
        Call work.Mostra_form_cerca()

        work.Text = "Nuova Dieta"
        Me.Visible = False


    End Sub

    Private Sub Carica_cEc_b_Click(sender As Object, e As EventArgs) Handles carica_cEc_b.Click

        work.Show()
        work.stato = 10

        Call work.Mostra_form_cerca()

        work.Text = "Cerca e Carica"
        Me.Visible = False
    End Sub

    Private Sub Editor_BT_Click(sender As Object, e As EventArgs) Handles editor_BT.Click
        ' The editor needs tier 2 or higher: tier 0 gets the demo message, and tier 1 fails the
        ' next test and gets the upgrade message.
        If versione_programma = 0 Then
            MessageBox.Show("Questa funzionalità non è attiva nella versione Demo di Pet Bowl Diet." & vbCrLf & "E' necessario acquistare Pet Bowl Diet Versione PRO per sbloccare questa funzionalità del software." & vbCrLf & "Per maggiori informazioni si prega di visitare il sito www.sito-prodotto.example", "Pet Bowl Diet - Demo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            Exit Sub
        End If
        If versione_programma <= 1 Then

            MessageBox.Show("Per attivare l'editor degli alimenti è necessario effettuare l'upgrade alla versione PRO di Pet Bowl Diet." & Environment.NewLine & "Per maggiori informazioni si prega di consultare il manuale del software.", "Attenzione - Upgrade necessario", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        edit_nut.Show()

        Me.Visible = False
    End Sub

    Private Sub Btn_Help_Click(sender As Object, e As EventArgs) Handles Btn_Help.Click
        Try
            System.Diagnostics.Process.Start("manuale_PBD.pdf")
        Catch ex As System.ComponentModel.Win32Exception
            ' Mono 6.8 prova solo ad eseguire il documento: lo apre xdg-open
            System.Diagnostics.Process.Start("xdg-open", "manuale_PBD.pdf")
        End Try
    End Sub

    Private Sub Btn_registrazione_Click(sender As Object, e As EventArgs) Handles Btn_registrazione.Click

        Dim objRegistration As New Registration
        ' This uses IsRegistered, not IsReallyRegistered as CheckVersion does; a registered
        ' install still at tier 0 opens neither form.
        If Not objRegistration.IsRegistered() Then
            RegistrationForm.Show()
            Exit Sub
        End If

        If versione_programma > 0 Then
            RegisteredForm.Show()

        End If

    End Sub

    Private Sub Aggi_b_Click(sender As Object, e As EventArgs) Handles aggi_b.Click
        infoBox.Show()

    End Sub


    Private Sub Esc_BT_Click(sender As Object, e As EventArgs) Handles Esc_BT.Click
        Me.Close()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        ' Buttons 1 to 4 set the tier and d_obbligatori without consulting Registration, then
        ' refresh the title and call svuota_alimenti.
        versione_programma = 1
        d_obbligatori = True
        WriteFormTitle()
        svuota_alimenti()


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Tier 2 (pro), with d_obbligatori True.
        versione_programma = 2
        d_obbligatori = True
        WriteFormTitle()
        svuota_alimenti()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Tier 3 (special), with d_obbligatori False.
        versione_programma = 3
        d_obbligatori = False
        WriteFormTitle()
        svuota_alimenti()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' Tier 0 (demo), with d_obbligatori False.
        versione_programma = 0
        d_obbligatori = False
        WriteFormTitle()
        svuota_alimenti()
    End Sub


End Class
