' Runs the search screen for clients, animals and diets, plus the handlers of the client and
' animal data-entry fields on the same form. Search text, the species radio buttons and the
' no-diet checkbox each write one slot of stringa_cerca (0, 1 and 2) and then call Applica_filtro,
' so the three conditions can be changed separately. Clicking or entering grid rows stores the
' chosen ids in the shared fields cliente_id_editor, animale_id_select and dieta_id_editor, which
' later drive the diet, load and delete buttons. The integer stato gates the handlers: CellEnter
' reacts only at 10 or 12, and search text only below 30. Data-entry handlers count edits in
' modifiche_ins and then call controllo_dati_ins(False).
Partial Public Class work
    Inherits System.Windows.Forms.Form

    'funzione per l'identificazione dell'animale selezionato nella tabella

    Private Sub DG_Animali_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Animali.CellClick
        ' Column 0 of the current row holds the animal id and column 1 the client id. Val turns
        ' the cell text into a number and gives 0 for blank text, so 0 means that nothing is
        ' selected.
        Dim cliente_id_temporaneo As String
        Dim animale_id_temporaneo As String
        cliente_id_temporaneo = DG_Animali.CurrentRow.Cells(1).Value
        animale_id_temporaneo = DG_Animali.CurrentRow.Cells(0).Value
        cliente_id_editor = Val(cliente_id_temporaneo)
        animale_id_select = Val(animale_id_temporaneo)

        Dim anteprima As String
        ' Opens an RTF group that the closing brace added below completes. Whatever
        ' Riassumi_animale returns is inserted as raw RTF, so any backslashes or braces in it are
        ' read as RTF control text.
        anteprima = "{\rtf1\ansi\pard Animale selezionato: \par\par Nome: "

        anteprima &= Riassumi_animale() + "}"
        RichText_riassunto_animale.Rtf = anteprima
    End Sub

    ''' <summary>
    ''' The client grid has one row per animal, so one click selects both the client and the animal
    ''' (column 0 is the animal, column 1 the client).
    ''' </summary>
    Private Sub DG_clienti_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_clienti.CellClick
        Dim cliente_id_temporaneo As String
        Dim animale_id_temporaneo As String
        cliente_id_temporaneo = DG_clienti.CurrentRow.Cells(1).Value
        animale_id_temporaneo = DG_clienti.CurrentRow.Cells(0).Value
        cliente_id_editor = Val(cliente_id_temporaneo)
        animale_id_select = Val(animale_id_temporaneo)
        ' Limits the diet grid to the clicked animal's diets, then clears the diet choice and sets
        ' dieta_id_editor to 0. Load and delete stay off until a diet row is picked.
        die_dv.RowFilter = "id_ani = " & animale_id_temporaneo
        DG_diete.ClearSelection()
        dieta_id_editor = 0
        BT_cancelladieta.Enabled = False
        BT_carica_dieta.Enabled = False
        BT_nuovadieta_per.Enabled = True
        ' Column 10 acts as the entry point to data management. Clicking any other column only
        ' selects the row.
        If e.ColumnIndex = 10 Then
            Entra_gestione_dati()
        End If
    End Sub

    'funzione per l'apertura della schermata gestione dati
    Sub Entra_gestione_dati()
        ' Stato 11 marks data management. The CellEnter handlers react only at 10 or 12, so moving
        ' through the grids here does not change the stored selection.
        stato = 11
        gb_dieta.Visible = False
        gb_dieta.Enabled = False
        gb_dati.Visible = True
        gb_dati.Enabled = True
        gb_ante_dieta.Visible = False
        gb_ante_dati.Visible = True
        ' Both preview group boxes use the same point, because only one of them is visible at a
        ' time.
        gb_ante_dati.Location = New Point(9, 336)
        ' Locks every search control so the filter and the selected client cannot change while
        ' that client is being managed.
        TB_cerca.Enabled = False
        RB_cane.Enabled = False
        RB_gatti.Enabled = False
        chk_nn_diete.Enabled = False
        RB_altri.Enabled = False
        DG_clienti.Enabled = False
        no_filter_bt.Enabled = False

        ' Fills the preview with the RTF text built by Riassumi_cliente.
        rtxt_riassunto.Rtf = Riassumi_cliente()
    End Sub

    'funzione per uscire dalla schermata gestione dati
    Sub Esci_gestione_dati()
        ' Undoes Entra_gestione_dati and re-enables the same seven search controls. It leaves
        ' stato alone, so each caller sets the next state itself.
        gb_dieta.Visible = True
        gb_dieta.Enabled = True
        gb_dati.Visible = False
        gb_dati.Enabled = False
        gb_ante_dieta.Visible = True
        gb_ante_dati.Visible = False
        gb_ante_dieta.Location = New Point(9, 336)
        TB_cerca.Enabled = True
        RB_cane.Enabled = True
        RB_gatti.Enabled = True
        no_filter_bt.Enabled = True
        chk_nn_diete.Enabled = True
        RB_altri.Enabled = True
        DG_clienti.Enabled = True
    End Sub

    'funzione per l'apertura della schermata di ricerca animali
    Sub Entra_ricerca_animale()
        ' Shows the animal panel in place of the client panel and clears the preview, so no
        ' summary from an earlier pick stays on screen.
        Panel_cerca_animale.Visible = True
        Panel_cerca_animale.Enabled = True
        Panello_cerca_cliente.Visible = False
        Panello_cerca_cliente.Enabled = False
        ' Sets the form's title bar.
        Text = "selezione animale"
        RichText_riassunto_animale.Text = ""
        DG_Animali.ClearSelection()
        Azzeramento()

    End Sub

    'funzione per l'uscita dalla schermata ricerca animali
    Sub Esci_ricerca_animale()
        ' Returns to the client panel and resets the filters, the selections and the diet buttons.
        Panello_cerca_cliente.Visible = True
        Panello_cerca_cliente.Enabled = True
        Panel_cerca_animale.Visible = False
        Panel_cerca_animale.Enabled = False
        tot_dv.RowFilter = ""
        stringa_cerca.Initialize()
        ' Clearing the box raises TB_cerca_TextChanged, which rebuilds slot 0 only when stato is
        ' below 30. Callers that first set stato to 30 therefore skip that rebuild.
        TB_cerca.Text = ""
        DG_clienti.ClearSelection()
        DG_Animali.ClearSelection()
        DG_diete.ClearSelection()
        ' The diet selection was just cleared, so no diet action may stay enabled.
        BT_cancelladieta.Enabled = False
        BT_carica_dieta.Enabled = False
        BT_nuovadieta_per.Enabled = False
        RichText_riassunto_animale.Text = ""
        ' An empty filter shows every diet again.
        die_dv.RowFilter = ""
    End Sub


    Private Sub BT_nuova_dieta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_nuova_dieta.Click
        ' 0 means that no animal is chosen. That happens when Val read a blank cell, or after a
        ' sort reset the value.
        If animale_id_select > 0 Then
            ' Stato is set to 30 before Esci_ricerca_animale, so clearing TB_cerca there does not
            ' reapply the search filter. Save 0 marks a new diet, while the load handler sets 1.
            stato = 30
            save = 0
            Mostra_form_opzioneDieta()
            Esci_ricerca_animale()
        Else
            MessageBox.Show("Selezionare un animale prima di continuare.", "Errore - Dati mancanti", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub BT_passaggio_gestione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_passaggio_gestione.Click
        ' Goes back to client search in state 10 and clears the search selections.
        stato = 10
        Esci_ricerca_animale()
        svuotaselezioni_cerca()
    End Sub

    Private Sub modificadati_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles modificadati_BT.Click
        ' A versione_programma of 0 blocks editing with a message. Any other value allows it.
        If versione_programma = 0 Then
            MessageBox.Show("Questa funzionalità non è attiva nella versione Demo di Pet Bowl Diet." & vbCrLf & "E' necessario acquistare Pet Bowl Diet per sbloccare tutte le funzionalità del software." & vbCrLf & "Per maggiori informazioni si prega di visitare il sito www.software-veterinario.example", "Pet Bowl Diet - Demo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' Stato 21 is set before leaving management and opening the entry form.
            stato = 21
            Esci_gestione_dati()
            Mostra_form_inserimento()

        End If
    End Sub

    Private Sub TB_cerca_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_cerca.TextChanged
        ' Search text is applied only in the search states, which all have values below 30.
        If stato < 30 Then
            ' An empty box empties slot 0, so the text condition drops out of the combined filter.
            If TB_cerca.Text = "" Then
                stringa_cerca(0) = ""
            Else
                ' Doubling each single quote keeps the typed text inside its quoted literal in the
                ' RowFilter expression. For example, O'Neil becomes O''Neil. Brackets, * and % are
                ' put in brackets, so LIKE takes them as plain characters.
                Dim testo_cerca As String = System.Text.RegularExpressions.Regex.Replace(TB_cerca.Text.Replace("'", "''"), "[\[\]*%]", "[$0]")
                ' Matches the text anywhere in the animal name, the client name and surname, and
                ' the nome_p_cli and cognome_p_cli fields. For example, typing ros gives nome_ani
                ' LIKE '%ros%' OR … cognome_cli LIKE '%ros%', which keeps a client surnamed Rossi.
                stringa_cerca(0) = "((nome_ani LIKE '%" & testo_cerca & "%') OR (nome_cli LIKE '%" & testo_cerca & "%')OR(cognome_cli LIKE '%" & testo_cerca & "%') OR (nome_p_cli LIKE '%" & testo_cerca & "%') OR (cognome_p_cli LIKE '%" & testo_cerca & "%')) "
            End If

            ' Runs after every change to a slot, so the grid always reflects all three slots.
            Applica_filtro()
        End If

    End Sub


    Private Sub Back_elenco_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles back_elenco_BT.Click
        ' Closes management and goes back to the client list in state 10.
        Esci_gestione_dati()
        stato = 10
        svuotaselezioni_cerca()
    End Sub

    Private Sub DG_diete_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_diete.CellClick

        ' Skips the click when the diet grid has no rows, because there is then no current row to
        ' read.
        If DG_diete.Rows.Count > 0 Then
            Dim dieta_id_temporaneo As String
            dieta_id_temporaneo = DG_diete.CurrentRow.Cells(0).Value

            ' Shows only the menu rows of the clicked diet. dieta_id_editor then drives the load
            ' and delete buttons and the preview.
            menu_dv.RowFilter = "id_die =" & dieta_id_temporaneo
            dieta_id_editor = Val(dieta_id_temporaneo)
            BT_carica_dieta.Enabled = True
            BT_cancelladieta.Enabled = True
            Riassunto_dieta(dieta_id_editor)

        End If
    End Sub
    ''' <summary>
    ''' All three species radio buttons share slot 1, so choosing one replaces the previous
    ''' condition. Only the Checked branch acts, because the button being unchecked also raises this
    ''' event, and the filter would otherwise run twice.
    ''' </summary>
    Private Sub RB_gatti_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_gatti.CheckedChanged
        If RB_gatti.Checked = True Then
            stringa_cerca(1) = "specie_ani = '" & "gatto" & "'"
            Applica_filtro()
        End If
    End Sub

    Private Sub RB_cane_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_cane.CheckedChanged
        If RB_cane.Checked = True Then
            stringa_cerca(1) = "specie_ani = '" & "cane" & "'"
            Applica_filtro()
        End If
    End Sub

    Private Sub RB_altri_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_altri.CheckedChanged
        If RB_altri.Checked = True Then
            ' "Other species" means every value other than cane or gatto.
            stringa_cerca(1) = "specie_ani <> '" & "cane" & "' AND specie_ani <> '" & "gatto" & "'"
            Applica_filtro()
        End If
    End Sub

    Private Sub no_filter_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles no_filter_bt.Click
        ' Empties slot 1 before unchecking the buttons. Their CheckedChanged handlers do nothing
        ' while unchecked, so the slot stays empty.
        stringa_cerca(1) = ""
        Applica_filtro()
        If RB_gatti.Checked = True Then
            RB_gatti.Checked = False
        End If
        If RB_cane.Checked = True Then
            RB_cane.Checked = False
        End If
        If RB_altri.Checked = True Then
            RB_altri.Checked = False
        End If
    End Sub

    Private Sub chk_nn_diete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_nn_diete.CheckedChanged
        ' Slot 2 keeps only rows whose n_diete is '0'. The caption then names what unchecking the
        ' box will show.
        If chk_nn_diete.Checked = True Then
            stringa_cerca(2) = "n_diete='0'"
            Applica_filtro()
            chk_nn_diete.Text = "Tutti i Clienti"
        Else
            stringa_cerca(2) = ""
            Applica_filtro()
            chk_nn_diete.Text = "Clienti senza diete"
        End If
    End Sub

    Private Sub Eliminadati_animale_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eliminadati_animale_BT.Click
        ' The demo version (0) cannot delete anything.
        If versione_programma = 0 Then
            MessageBox.Show("Questa funzionalità non è attiva nella versione Demo di Pet Bowl Diet." & vbCrLf & "E' necessario acquistare Pet Bowl Diet per sbloccare tutte le funzionalità del software." & vbCrLf & "Per maggiori informazioni si prega di visitare il sito www.software-veterinario.example", "Pet Bowl Diet - Demo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim nome As String
            ' Reads the animal's name from the in-memory table so the confirmation names it.
            nome = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).nome_ani
            Dim domanda As String
            domanda = "Verranno cancellati dall'archivio tutti i dati (i dati dell'animale e le sue diete collegate) riguardanti -> " & nome & "." & Environment.NewLine & "Procedere comunque?"
            Dim titolo As String
            titolo = "Attenzione - Cancellazione dati"
            ' Button2 (No) is the default, so pressing Enter does not delete.
            If MessageBox.Show(domanda, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Removes the data in the dataset first, then UpdateAll writes the deletions to
                ' the database before Aggiorna_dataset runs. After that the screen returns to the
                ' client list in state 10.
                Cancella_animale(animale_id_select)
                TableAdapterManager.UpdateAll(Db_alimentazione_defDataSet)
                Aggiorna_dataset()
                Esci_gestione_dati()
                stato = 10
                svuotaselezioni_cerca()
            End If

        End If
    End Sub

    Private Sub Eliminadati_cliente_BT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles eliminadati_cliente_BT.Click
        If versione_programma = 0 Then
            MessageBox.Show("Questa funzionalità non è attiva nella versione Demo di Pet Bowl Diet." & vbCrLf & "E' necessario acquistare Pet Bowl Diet per sbloccare tutte le funzionalità del software." & vbCrLf & "Per maggiori informazioni si prega di visitare il sito www.software-veterinario.example", "Pet Bowl Diet - Demo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Dim nome As String
            ' Uses the client id stored by the last row click to find the name shown in the
            ' warning.
            nome = Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).nome_cli
            Dim domanda As String
            domanda = "Verranno cancellati dall'archivio tutti i dati (i dati del cliente, tutti i suoi animali e le diete ad essi collegate) riguardanti -> " & nome & "." & Environment.NewLine & "Procedere comunque?"
            Dim titolo As String
            titolo = "Attenzione - Cancellazione dati"
            If MessageBox.Show(domanda, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' Same sequence as the animal deletion, but it starts from the client id.
                Cancella_cliente(cliente_id_editor)
                TableAdapterManager.UpdateAll(Db_alimentazione_defDataSet)
                Aggiorna_dataset()
                Esci_gestione_dati()
                stato = 10
                svuotaselezioni_cerca()
            End If


        End If
    End Sub

    Private Sub BT_torna_home_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_torna_home.Click
        ' Resets the shared state before the form closes.
        Azzeramento()
        Close()
    End Sub

    Private Sub BT_cancelladieta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_cancelladieta.Click
        If versione_programma = 0 Then
            MessageBox.Show("Questa funzionalità non è attiva nella versione Demo di Pet Bowl Diet." & vbCrLf & "E' necessario acquistare Pet Bowl Diet per sbloccare tutte le funzionalità del software." & vbCrLf & "Per maggiori informazioni si prega di visitare il sito www.software-veterinario.example", "Pet Bowl Diet - Demo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            ' dieta_id_editor is 0 until a diet row is clicked or entered. Selecting a client row
            ' resets it to 0.
            If dieta_id_editor > 0 Then
                Dim nome As String
                nome = Db_alimentazione_defDataSet.tab_diete.FindByid_die(dieta_id_editor).nome_die
                Dim domanda As String
                domanda = "Verranno cancellati dall'archivio tutti i dati riguardanti la dieta -> " & nome & "." & Environment.NewLine & "Procedere comunque?"
                Dim titolo As String
                titolo = "Attenzione - Cancellazione dati"
                If MessageBox.Show(domanda, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                    Cancella_dieta(dieta_id_editor)
                    TableAdapterManager.UpdateAll(Db_alimentazione_defDataSet)
                    Aggiorna_dataset()
                    Esci_gestione_dati()
                    stato = 10
                    svuotaselezioni_cerca()
                End If
            Else
                MessageBox.Show("Selezionare una dieta prima di proseguire.", "Errore - Dati mancanti", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same flow as BT_nuova_dieta_Click, for the button that a client row click or enter enables.
    ''' </summary>
    Private Sub BT_nuovadieta_per_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_nuovadieta_per.Click
        If animale_id_select > 0 Then
            stato = 30
            save = 0
            Mostra_form_opzioneDieta()
            Esci_ricerca_animale()
        Else
            MessageBox.Show("Selezionare un animale prima di continuare.", "Errore - Dati mancanti", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the diet grid does the same as the button.
    ''' </summary>
    Private Sub BT_carica_dieta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BT_carica_dieta.Click, DG_diete.DoubleClick
        If dieta_id_editor > 0 Then
            ' Stato 31 covers loading an existing diet (save 1). The options, the stored diet and
            ' the diet table are prepared in this order before the diet form opens in state 41.
            stato = 31
            Cursor.Current = Cursors.WaitCursor
            save = 1
            Aggiorna_opz()
            caricaDB_vecchia_dieta()
            Inizializza_tabella_dieta()
            stato = 41
            BT_back2.Text = "Torna alle opzioni"
            BT_esci.Visible = True
            Mostra_form_dieta()
        Else
            MessageBox.Show("Selezionare una dieta prima di proseguire.", "Errore - Dati mancanti", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    Private Sub DG_Animali_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG_Animali.Sorted
        ' Sorting moves rows away from the old highlight, so the selection and animale_id_select
        ' are reset. This keeps later actions from using a row that is no longer highlighted.
        DG_Animali.ClearSelection()
        RichText_riassunto_animale.Text = ""
        animale_id_select = 0
    End Sub

    Private Sub DG_clienti_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG_clienti.Sorted
        ' Also resets the client id and removes the diet filter, so all diets show until a client
        ' row is chosen again.
        DG_clienti.ClearSelection()

        animale_id_select = 0
        cliente_id_editor = 0
        die_dv.RowFilter = ""
        DG_diete.ClearSelection()
        BT_cancelladieta.Enabled = False
        BT_carica_dieta.Enabled = False
        BT_nuovadieta_per.Enabled = False

    End Sub

    Private Sub DG_clienti_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_clienti.CellEnter
        ' CellEnter also fires when the arrow keys move between rows, so the selection follows the
        ' keyboard. It reacts only in state 10 while the client panel is visible.
        If stato = 10 AndAlso Panello_cerca_cliente.Visible = True Then
            ' Highlights the whole row of the current cell.
            DG_clienti.CurrentRow.Selected = True

            BT_nuovadieta_per.Enabled = True
            Dim cliente_id_temporaneo As String
            Dim animale_id_temporaneo As String
            cliente_id_temporaneo = DG_clienti.CurrentRow.Cells(1).Value
            animale_id_temporaneo = DG_clienti.CurrentRow.Cells(0).Value
            cliente_id_editor = Val(cliente_id_temporaneo)
            animale_id_select = Val(animale_id_temporaneo)
            ' Builds the diet filter only from a numeric id. For a blank animal cell,
            ' animale_id_select becomes 0 and the diet filter stays unchanged.
            If IsNumeric(animale_id_temporaneo) = True Then
                die_dv.RowFilter = "id_ani = " & animale_id_temporaneo
                DG_diete.ClearSelection()
                dieta_id_editor = 0
                Svuota_anteprima_dieta()
                BT_cancelladieta.Enabled = False
                BT_carica_dieta.Enabled = False
            End If


        End If
    End Sub
    Private Sub DG_diete_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_diete.CellEnter
        ' Reacts only in state 10 with the client panel shown, as the client grid handler does.
        If stato = 10 AndAlso Panello_cerca_cliente.Visible = True Then
            DG_diete.CurrentRow.Selected = True
            Dim id_dieta_temp As String
            Dim id_animale_temp As String
            ' In the diet grid, column 0 is the diet id and column 1 its animal id.
            id_animale_temp = DG_diete.CurrentRow.Cells(1).Value
            id_dieta_temp = DG_diete.CurrentRow.Cells(0).Value

            menu_dv.RowFilter = "id_die =" & id_dieta_temp
            dieta_id_editor = Val(id_dieta_temp)

            ' When no animal is chosen, for example after a sort removed the diet filter and every
            ' diet is listed, the animal comes from the diet row. The client then comes from that
            ' animal's id_cli.
            If animale_id_select = 0 Then
                animale_id_select = Val(id_animale_temp)
                cliente_id_editor = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(id_animale_temp).id_cli
            End If

            BT_carica_dieta.Enabled = True
            BT_cancelladieta.Enabled = True
        End If
    End Sub

    Private Sub DG_Animali_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_Animali.CellEnter
        ' The animal grid reacts only in state 12 while the animal panel is visible. It builds the
        ' same preview as a click does.
        If stato = 12 AndAlso Panel_cerca_animale.Visible Then
            DG_Animali.CurrentRow.Selected = True
            Dim cliente_id_temporaneo As String
            Dim animale_id_temporaneo As String
            cliente_id_temporaneo = DG_Animali.CurrentRow.Cells(1).Value
            animale_id_temporaneo = DG_Animali.CurrentRow.Cells(0).Value
            cliente_id_editor = Val(cliente_id_temporaneo)
            animale_id_select = Val(animale_id_temporaneo)

            Dim anteprima As String
            anteprima = "{\rtf1\ansi\pard Animale selezionato: \par\par Nome: "

            anteprima &= Riassumi_animale() + "}"
            RichText_riassunto_animale.Rtf = anteprima
        End If
    End Sub

    Private Sub nome_cl_tbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nome_cl_tbx.TextChanged
        ' Each edit raises modifiche_ins. tornanosave_cl_b_Click asks for confirmation when the
        ' count is above 0.
        modifiche_ins += 1
        controllo_dati_ins(False)
    End Sub

    Private Sub cognome_cl_tbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cognome_cl_tbx.TextChanged
        modifiche_ins += 1
        controllo_dati_ins(False)
    End Sub


    Private Sub ind_cl_tbx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ind_cl_tbx.TextChanged
        modifiche_ins += 1
        controllo_dati_ins(False)
    End Sub

    Private Sub CB_att_fis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_att_fis.SelectedIndexChanged
        modifiche_ins += 1
        controllo_dati_ins(False)
    End Sub

    Private Sub CB_cibo_fresco_tipo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_cibo_fresco_tipo.SelectedIndexChanged
        ' The free-text fresh-food field is usable only for "Altro". For any other choice it is
        ' cleared, so no hidden text stays behind.
        If CB_cibo_fresco_tipo.Text = "Altro" Then

            Text_cibo_fresco.Enabled = True
        Else
            Text_cibo_fresco.Enabled = False
            Text_cibo_fresco.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Counts the edit and rechecks the input, then adapts the animal fields to the chosen species.
    ''' </summary>
    Private Sub specie_ani_CB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles specie_ani_CB.SelectedIndexChanged
        modifiche_ins += 1
        controllo_dati_ins(False)
        Select Case specie_ani_CB.Text
            ' "Altro" enables free species text, removes the markers from the labels and disables
            ' the breed-type list.
            Case "Altro"
                specie_ani_tb.Enabled = True
                Label46.Text = "Tipologia di razza"
                Label15.Text = "Peso adulto medio (Kg)"
                Label11.Text = "Età (mesi)"
                Label12.Text = "Peso (Kg)"
                Label5.Text = "Stato fisiologico"
                Label16.Text = "Attività fisica"
                tip_razza_ani_CB.Enabled = False
            Case Else
                ' versione_programma 3 marks these labels with (#), and every other version marks
                ' them with (*). Both branches clear the free species text and enable the
                ' breed-type list.
                If versione_programma = 3 Then


                    specie_ani_tb.Enabled = False
                    specie_ani_tb.Text = ""

                    Label46.Text = "Tipologia di razza (#)"
                    Label15.Text = "Peso adulto medio (Kg) (#)"
                    Label11.Text = "Età (mesi) (#)"
                    Label12.Text = "Peso (Kg) (#)"
                    Label5.Text = "Stato fisiologico (#)"
                    Label16.Text = "Attività fisica (#)"
                    tip_razza_ani_CB.Enabled = True
                Else
                    specie_ani_tb.Enabled = False
                    specie_ani_tb.Text = ""

                    Label46.Text = "Tipologia di razza (*)"
                    Label15.Text = "Peso adulto medio (Kg) (*)"
                    Label11.Text = "Età (mesi) (*)"
                    Label12.Text = "Peso (Kg) (*)"
                    Label5.Text = "Stato fisiologico (*)"
                    Label16.Text = "Attività fisica (*)"
                    tip_razza_ani_CB.Enabled = True
                End If


        End Select
    End Sub

    ''' <summary>
    ''' The extra diet text box is shown only for "Altro". Otherwise it is hidden and emptied.
    ''' </summary>
    Private Sub dieto_ani_cbx_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dieto_ani_cbx.SelectedIndexChanged
        If dieto_ani_cbx.Text = "Altro" Then
            dieto_ani_tbx.Visible = True
        Else
            dieto_ani_tbx.Visible = False
            dieto_ani_tbx.Text = ""

        End If

    End Sub


    ''' <summary>
    ''' Shows only the input groups that fit the chosen food type and clears the text of the groups
    ''' it hides.
    ''' </summary>
    Private Sub CB_cibo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_cibo.SelectedIndexChanged
        Dim scelta_cibo As String
        modifiche_ins += 1
        controllo_dati_ins(False)
        scelta_cibo = CB_cibo.Text

        Select Case scelta_cibo
            Case "Commerciale secco"
                GB_cibo_umido_marca.Visible = False
                GB_cibo_secco_marca.Visible = True
                GB_cibo_fresco.Visible = False
                Text_cibo.Visible = False
                GB_cibo_secco_marca.Location = New Point(400, 127)
                Text_cibo.Text = ""
                Text_cibo_fresco.Text = ""
                Text_cibo_umido_marca.Text = ""
                ' Setting SelectedIndex to -1 raises CB_cibo_fresco_tipo_SelectedIndexChanged,
                ' whose Else branch disables and clears Text_cibo_fresco.
                CB_cibo_fresco_tipo.SelectedIndex = -1
            Case "Commerciale umido"
                GB_cibo_umido_marca.Visible = True
                GB_cibo_secco_marca.Visible = False
                GB_cibo_fresco.Visible = False
                Text_cibo.Visible = False
                GB_cibo_umido_marca.Location = New Point(400, 127)
                Text_cibo.Text = ""
                Text_cibo_fresco.Text = ""
                Text_cibo_secco_marca.Text = ""
                CB_cibo_fresco_tipo.SelectedIndex = -1
            ' Both brand groups are shown, one above the other at y 127 and y 160, so neither
            ' brand text is cleared.
            Case "Commerciale secco e umido"
                GB_cibo_umido_marca.Visible = True
                GB_cibo_secco_marca.Visible = True
                GB_cibo_fresco.Visible = False
                Text_cibo.Visible = False
                GB_cibo_secco_marca.Location = New Point(400, 127)
                GB_cibo_umido_marca.Location = New Point(400, 160)
                Text_cibo.Text = ""
                Text_cibo_fresco.Text = ""
                CB_cibo_fresco_tipo.SelectedIndex = -1
            ' The fresh-food type list keeps its selection here. Only the free texts are cleared.
            Case "Cibo fresco"
                GB_cibo_umido_marca.Visible = False
                GB_cibo_secco_marca.Visible = False
                GB_cibo_fresco.Visible = True
                Text_cibo.Visible = False
                GB_cibo_fresco.Location = New Point(42, 159)
                Text_cibo.Text = ""
                Text_cibo_fresco.Text = ""
                Text_cibo_umido_marca.Text = ""
                Text_cibo_secco_marca.Text = ""
            Case "Altro"
                GB_cibo_umido_marca.Visible = False
                GB_cibo_secco_marca.Visible = False
                GB_cibo_fresco.Visible = False
                Text_cibo.Visible = True
                Text_cibo.Location = New Point(414, 135)
                Text_cibo_fresco.Text = ""
                Text_cibo_umido_marca.Text = ""
                Text_cibo_secco_marca.Text = ""
                CB_cibo_fresco_tipo.SelectedIndex = -1
        End Select
    End Sub

    ''' <summary>
    ''' Unlocks the second name and address fields. It counts as an edit but does not call
    ''' controllo_dati_ins.
    ''' </summary>
    Private Sub cli_intestatario_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cli_intestatario_bt.Click
        nome_cl_p_tbx.Enabled = True
        cognome_cl_p_tbx.Enabled = True
        ind_cl_p_tbx.Enabled = True
        modifiche_ins += 1
    End Sub

    Private Sub note_ani_vis_bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles note_ani_vis_bt.Click
        ' Opens the editor on note_ani with agg_note as the callback. This form stays disabled
        ' until the callback returns with code 0 or 2.
        EditForm.Start_Edit(note_ani, True, AddressOf agg_note)
        Me.Enabled = False
        modifiche_ins += 1
        controllo_dati_ins(False)

    End Sub

    ''' <summary>
    ''' Code 0 keeps the text and re-enables the form, 1 only updates the text, and 2 re-enables
    ''' without keeping it. Other codes are ignored.
    ''' </summary>
    Sub agg_note(t As String, i As Integer)
        Select Case i
            Case 0
                Me.Enabled = True
                note_ani = t
            Case 1
                note_ani = t
            Case 2
                Me.Enabled = True
        End Select
    End Sub

    Private Sub nome_ani_tbx_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nome_ani_tbx.LostFocus
        ' Copies the name to the pum entry at puntatore_animale (both Text and nome) and to the
        ' save button's caption.
        pum(puntatore_animale).Text = nome_ani_tbx.Text
        pum(puntatore_animale).nome = nome_ani_tbx.Text
        BT_salva_cl_e_dieta.Text = "Salva e procedi con la dieta per " & nome_ani_tbx.Text
        modifiche_ins += 1
        controllo_dati_ins(False)
    End Sub

    Private Sub esci_cl_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles esci_cl_b.Click
        Close()
    End Sub

    Private Sub tornanosave_cl_b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tornanosave_cl_b.Click
        ' Asks for confirmation only when the data is unsaved (save 0) and at least one edit was
        ' counted. Both paths run the same reset: state 10, Azzeramento, clearing the temporary
        ' animals table, leaving management and showing the search form.
        If save = 0 And modifiche_ins > 0 Then
            Dim domanda As String
            domanda = "Proseguendo si perderanno i dati inseriti." & Environment.NewLine & "Procedere comunque?"
            Dim titolo As String
            titolo = "Attenzione - Ritorno menu precedente"

            If MessageBox.Show(domanda, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                stato = 10
                Azzeramento()
                tab_dati_temp_animali.Clear()
                Esci_gestione_dati()
                Mostra_form_cerca()
            End If
        Else
            stato = 10
            Azzeramento()
            tab_dati_temp_animali.Clear()
            Esci_gestione_dati()
            Mostra_form_cerca()
        End If

    End Sub

End Class
