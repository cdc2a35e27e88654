' Computes the diet's nutrient totals, saves the diet and prepares its export for the work form.
' Food picks arrive through Ricezione_dato_sett into the shared dieta_tab_* arrays, which hold 7
' days of 11 food slots each. Aggiorna_val_dieta sums each slot's nutrient vector into val_n_dieta
' and shows either one day or a seven-day daily average, as chosen by giorno_settimana. The save,
' exit, back and export handlers switch to week mode and recompute first, so Salva_db_dieta sees
' whole-week values when it validates, blanks empty slots and writes or updates the diet and its
' seven menu rows. The fields save, numero_variazioni and versione_programma decide between a new
' save, an overwrite, an export and the demo message. genera_form_cerca separately lays out the
' client, animal, diet and summary grids.
Imports PetBowlDiet.Orecchio
Partial Public Class work
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens the nutrient report; when versione_programma is 0 only the demo message box is shown
    ''' and nothing else happens.
    ''' </summary>
    Private Sub B_nutrienti_Click(sender As Object, e As EventArgs) Handles b_nutrienti.Click


        If versione_programma = 0 Then
            MessageBox.Show("Questa funzionalità non è attiva nella versione Demo di Pet Bowl Diet." & vbNewLine &
                           "E' necessario acquistare Pet Bowl Diet per sbloccare tutte le funzionalità del software." & vbNewLine &
                           "Per maggiori informazioni si prega di visitare il sito www.softwarenutrizione.example", "Pet Bowl Diet - Demo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            report_nut.Show()
            ' This call passes -1 as the day, whereas Aggiorna_val_dieta passes the day it has
            ' just computed.
            report_nut.agg_dati(giorno_settimana, -1)
            report_nut.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Raised by Sett with one pick: it stores the weight and name in day gg, slot tipo_n, then
    ''' recomputes. Which days are shown still depends on giorno_settimana, not on gg.
    ''' </summary>
    Public Sub Ricezione_dato_sett(peso As Single, nome As String, tipo_n As Integer, gg As Integer) Handles Sett.invio_dato_set
        dieta_tab_quantita(gg, tipo_n) = peso
        dieta_tab_nomi(gg, tipo_n) = nome
        Aggiorna_val_dieta(gg)
    End Sub
    ''' <summary>
    ''' Rebuilds val_n_dieta and peso_dieta_totale from scratch and divides every shown figure by
    ''' giorno_settimana. In week mode (7) the fields therefore show daily averages. For example,
    ''' 1400 g over the week is shown as 200.
    ''' </summary>
    Public Sub Aggiorna_val_dieta(ggg As Integer)
        Dim val_n_pasto(56) As Single
        ' ReDim clears the totals from the previous call; without it, each recompute would add
        ' onto the old sums.
        ReDim val_n_dieta(56)
        peso_dieta_totale = 0
        Dim g_inizio, g_fine As Integer

        ' A value of 1 limits the loop to day ggg and shows the whole-week button. Any other value
        ' covers days 0 to 6, and ggg then only labels nothing and is passed on to the report.
        If giorno_settimana = 1 Then
            info_dieta_gb.Text = "Valori nutrizionali giornalieri: " & giorni_sett(ggg)
            g_inizio = ggg
            g_fine = ggg
            Me.BT_dieta_tot.Visible = True
        Else
            info_dieta_gb.Text = "Valori nutrizionali medi giornalieri"
            g_inizio = 0
            g_fine = 6
            Me.BT_dieta_tot.Visible = False
        End If

        For ag = g_inizio To g_fine
            For b = 0 To 10
                ' A slot counts only if it has a positive quantity, a non-empty name and a
                ' category of at least 0. Half-filled slots add nothing to the totals.
                If dieta_tab_quantita(ag, b) > 0 And dieta_tab_nomi(ag, b) <> "" And dieta_tab_categoria(ag, b) > -1 Then
                    Select Case dieta_tab_categoria(ag, b)
                        ' Categories 4 and 5 scale the quantity by p_cuc before use. With quantity
                        ' 2 and p_cuc 150, Molti_nut gets a factor of 3 and the weight grows by
                        ' 300.
                        Case 4 'carne e pesce
                            ' The food entry is found in two steps: the category is turned into a
                            ' table key through indice_t_a, and the food name then selects the
                            ' entry from that HT_alimenti table.
                            val_n_pasto = Molti_nut(HT_alimenti(indice_t_a(dieta_tab_categoria(ag, b)))(dieta_tab_nomi(ag, b)), dieta_tab_quantita(ag, b) * p_cuc / 100)
                            peso_dieta_totale = peso_dieta_totale + dieta_tab_quantita(ag, b) * p_cuc
                        Case 5 'carne e pesce speciali
                            val_n_pasto = Molti_nut(HT_alimenti(indice_t_a(dieta_tab_categoria(ag, b)))(dieta_tab_nomi(ag, b)), dieta_tab_quantita(ag, b) * p_cuc / 100)
                            peso_dieta_totale = peso_dieta_totale + dieta_tab_quantita(ag, b) * p_cuc
                        Case 9 'prodotti animali
                            ' These three items are matched by their exact name and counted as
                            ' pieces, with a fixed factor per name. Two whole eggs give Molti_nut
                            ' a factor of 2*52/100 = 1.04 and add 104 to the total weight.
                            If dieta_tab_nomi(ag, b) = "Uovo intero di gallina" Then
                                val_n_pasto = Molti_nut(HT_alimenti(indice_t_a(dieta_tab_categoria(ag, b)))(dieta_tab_nomi(ag, b)), dieta_tab_quantita(ag, b) * 52 / 100)
                                peso_dieta_totale = peso_dieta_totale + dieta_tab_quantita(ag, b) * 52
                            ElseIf dieta_tab_nomi(ag, b) = "Uovo, tuorlo" Then
                                val_n_pasto = Molti_nut(HT_alimenti(indice_t_a(dieta_tab_categoria(ag, b)))(dieta_tab_nomi(ag, b)), dieta_tab_quantita(ag, b) * 17 / 100)
                                peso_dieta_totale = peso_dieta_totale + dieta_tab_quantita(ag, b) * 17
                            ElseIf dieta_tab_nomi(ag, b) = "Uovo, albume" Then
                                val_n_pasto = Molti_nut(HT_alimenti(indice_t_a(dieta_tab_categoria(ag, b)))(dieta_tab_nomi(ag, b)), dieta_tab_quantita(ag, b) * 35 / 100)
                                peso_dieta_totale = peso_dieta_totale + dieta_tab_quantita(ag, b) * 35
                            Else
                                ' Any other animal product is counted in grams, as in Case Else.
                                val_n_pasto = Molti_nut(HT_alimenti(indice_t_a(dieta_tab_categoria(ag, b)))(dieta_tab_nomi(ag, b)), dieta_tab_quantita(ag, b) / 100)
                                peso_dieta_totale = peso_dieta_totale + dieta_tab_quantita(ag, b)
                            End If
                        Case Else
                            ' Every other category counts the quantity as grams. 150 gives a
                            ' factor of 1.5 and adds 150 to the weight.
                            val_n_pasto = Molti_nut(HT_alimenti(indice_t_a(dieta_tab_categoria(ag, b)))(dieta_tab_nomi(ag, b)), dieta_tab_quantita(ag, b) / 100)
                            peso_dieta_totale = peso_dieta_totale + dieta_tab_quantita(ag, b)
                    End Select
                    ' Each slot's vector is added into the running sum. Index 0 is shown as kcal,
                    ' 1 is subtracted from the weight as water, and 2, 3 and 4 are proteins,
                    ' lipids and carbohydrates.
                    val_n_dieta = Somma_nut(val_n_dieta, val_n_pasto)
                End If
            Next
        Next
        'peso pasto
        Me.TX_peso.Text = Math.Round(peso_dieta_totale / (giorno_settimana), 2)
        'kal
        Me.TX_kal.Text = Math.Round(val_n_dieta(0) / giorno_settimana, 2)
        'proteine
        Me.TX_proteine.Text = Math.Round(val_n_dieta(2) / giorno_settimana, 2)
        'lipidi
        Me.TX_lipidi.Text = Math.Round(val_n_dieta(3) / giorno_settimana, 2)
        'carboidrati
        Me.TX_carboidrati.Text = Math.Round(val_n_dieta(4) / giorno_settimana, 2)
        'peso esclusa lacqua
        Me.TX_pesoanidro.Text = Math.Round((peso_dieta_totale - val_n_dieta(1)) / giorno_settimana, 2)
        'percentuale / 100 g
        'proteine
        If peso_dieta_totale > 0 Then
            ' The percentages are taken against dry weight, which is total weight minus index 1.
            ' Because both terms cover the same days, no division by giorno_settimana is needed.
            ' Protein 50 with weight 400 and water 300 gives 50/100*100 = 50.
            Me.TX_p100proteine.Text = Math.Round(val_n_dieta(2) / (peso_dieta_totale - val_n_dieta(1)) * (100), 2)
        Else
            Me.TX_p100proteine.Text = 0
        End If
        'lipidi
        If peso_dieta_totale > 0 Then
            Me.TX_p100lipidi.Text = Math.Round(val_n_dieta(3) / (peso_dieta_totale - val_n_dieta(1)) * (100), 2)
        Else
            Me.TX_p100lipidi.Text = 0
        End If
        'carboidrati
        If peso_dieta_totale > 0 Then
            Me.TX_p100carboidrati.Text = Math.Round(val_n_dieta(4) / (peso_dieta_totale - val_n_dieta(1)) * (100), 2)
        Else
            Me.TX_p100carboidrati.Text = 0
        End If
        ' The report is refreshed with the same mode and day after the totals are set.
        report_nut.agg_dati(giorno_settimana, ggg)
        ' allerta_valore_dieta is read after the report refresh. The icon and tooltip show how
        ' many values are below the minimum, with singular wording for exactly one.
        If allerta_valore_dieta > 0 Then
            Me.ic_allerta_dieta.Visible = True
            If allerta_valore_dieta = 1 Then
                tt_icon_allert.SetToolTip(Me.ic_allerta_dieta, "Un valore risulta inferiore al minimo consigliato.")
            Else
                tt_icon_allert.SetToolTip(Me.ic_allerta_dieta, allerta_valore_dieta & " valori risultano inferiori ai minimi consigliati.")
            End If
        Else
            Me.ic_allerta_dieta.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Switches to single-day mode for day gg and recomputes.
    ''' </summary>
    Public Sub info_giorno(gg As Integer)
        giorno_settimana = 1
        Aggiorna_val_dieta(gg)
    End Sub
    ''' <summary>
    ''' Returns to the seven-day average. The 0 passed only reaches the report, since week mode
    ''' ignores ggg when choosing days.
    ''' </summary>
    Private Sub BT_dieta_tot_Click(sender As Object, e As EventArgs) Handles BT_dieta_tot.Click
        giorno_settimana = 7
        Aggiorna_val_dieta(0)
    End Sub

    ''' <summary>
    ''' Outside the demo, the handler recomputes in week mode before saving so that the save checks
    ''' use whole-week totals and alert count.
    ''' </summary>
    Private Sub BT_save_dieta_Click(sender As Object, e As EventArgs) Handles BT_save_dieta.Click
        If versione_programma = 0 Then
            MessageBox.Show("Questa funzionalità non è attiva nella versione Demo di Pet Bowl Diet." & vbNewLine &
                           "E' necessario acquistare Pet Bowl Diet per sbloccare tutte le funzionalità del software." & vbNewLine &
                           "Per maggiori informazioni si prega di visitare il sito www.softwarenutrizione.example", "Pet Bowl Diet - Demo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim ris As Boolean
            giorno_settimana = 7
            Aggiorna_val_dieta(0)
            ' save = 0 means nothing has been stored in this session, so a new diet is always
            ' created. The change counter is cleared whatever Salva_db_dieta returns.
            If save = 0 Then
                ris = Salva_db_dieta(0)
                numero_variazioni = 0
            Else
                ' Once saved, a new save is tried only after changes, for example edits to the
                ' name that TX_nome_dieta_TextChanged counts.
                If numero_variazioni > 0 Then
                    ' An unchanged name means the stored diet is overwritten (ts 1), after a
                    ' confirmation that defaults to No. A changed name saves a separate new diet
                    ' (ts 0).
                    If Me.TX_nome_dieta.Text = opz_dieta.nome_d Then

                        Dim messaggio As String = "La dieta verrà sovrascritta. Procedere comunque?"
                        Dim titolo As String = "Attenzione - Salvataggio"
                        Dim risposta As DialogResult = MessageBox.Show(messaggio, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                        ' If the user answers No, ris stays False and the change count is kept.
                        If risposta = DialogResult.Yes Then ris = Salva_db_dieta(1)
                    Else
                        ris = Salva_db_dieta(0)
                    End If
                    ' The change count is cleared only when the diet was written.
                    If ris Then numero_variazioni = 0
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' The user is asked first, but the week recompute below runs whatever the answer is.
    ''' </summary>
    Private Sub BT_back2_Click(sender As Object, e As EventArgs) Handles BT_back2.Click
        Dim messaggio As String = "Proseguendo verranno ricalcolate le quantità in base alle opzioni scelte. Procedere comunque?"
        Dim titolo As String = "Attenzione - Ritorno menu precedente"
        Dim risposta As DialogResult = MessageBox.Show(messaggio, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        giorno_settimana = 7
        Aggiorna_val_dieta(0)
        ' Only on Yes does stato become 32 and the options form open.
        If risposta = DialogResult.Yes Then
            stato = 32
            Mostra_form_opzioneDieta()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes in week mode, then closes the form. It asks first when nothing was ever saved or
    ''' changes are pending.
    ''' </summary>
    Private Sub BT_esci_Click(sender As Object, e As EventArgs) Handles BT_esci.Click
        Dim messaggio As String
        Dim titolo As String
        giorno_settimana = 7
        Aggiorna_val_dieta(0)

        ' Or evaluates both sides. Either condition alone is enough to ask, and a refusal leaves
        ' the form open and the counters unchanged.
        If save = 0 Or numero_variazioni > 0 Then
            messaggio = "La finestra attuale verrà chiusa causando la perdita dei dati non salvati." & Environment.NewLine & "Procedere comunque?"
            titolo = "Attenzione - Chiusura finestra"
            Dim risposta As DialogResult = MessageBox.Show(messaggio, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If risposta = DialogResult.Yes Then
                stato = 0
                numero_variazioni = 0
                Me.Close()
                ' Azzeramento runs after Me.Close in both branches, and stato and
                ' numero_variazioni are reset to 0 before the close.
                Azzeramento()
            End If
        Else
            stato = 0
            numero_variazioni = 0
            Me.Close()
            Azzeramento()
        End If
    End Sub

    ''' <summary>
    ''' Saves, then fills ht with client, animal and diet data for ExportForm, which opens only if
    ''' the save step succeeded.
    ''' </summary>
    Private Sub BT_save_print_Click(sender As Object, e As EventArgs) Handles BT_save_print.Click
        Dim a_nome As String
        Dim risultato As Boolean
        giorno_settimana = 7
        Aggiorna_val_dieta(0)
        ' In the demo, ts 2 runs all of Salva_db_dieta's checks and slot cleanup but writes
        ' nothing, and still returns 1 when the checks pass. The export therefore works without a
        ' database write.
        If versione_programma = 0 Then
            risultato = Salva_db_dieta(2)
        Else
            ' As with Salva, a new name saves a new diet.
            If save = 0 Or TX_nome_dieta.Text <> opz_dieta.nome_d Then
                ' Here no change count is needed: an unsaved session or a different name writes a
                ' new diet, and otherwise the stored one is updated without the overwrite prompt.
                risultato = Salva_db_dieta(0)
            Else
                risultato = Salva_db_dieta(1)
            End If
        End If
        'Esportazione
        'Cliente
        a_nome = String.Empty
        ' Each lookup is wrapped on its own, so a missing client or animal row, or a failing
        ' field, leaves only that entry as an empty string.
        Try
            a_nome = Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).nome_cli
        Catch ex As Exception
        End Try
        ht("anome") = a_nome
        a_nome = String.Empty
        Try
            a_nome = Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).cognome_cli
        Catch ex As Exception
        End Try
        ht("acognome") = a_nome
        'Animale
        a_nome = String.Empty
        Try
            a_nome = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).nome_ani
        Catch ex As Exception
        End Try
        ht("apetname") = a_nome
        a_nome = String.Empty
        Try
            a_nome = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).specie_ani
            Dim a_razza As String = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).razza_ani
            ' The breed is appended after " - " only when it is not empty. A species "Cane" with
            ' breed "Beagle" becomes "Cane - Beagle".
            If a_razza.Length > 0 Then a_nome = a_nome & " - " & a_razza
        Catch ex As Exception
        End Try
        ht("arazza") = a_nome
        a_nome = String.Empty
        Try
            a_nome = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).ster_ani
        Catch ex As Exception
        End Try
        ht("afisio") = a_nome
        a_nome = String.Empty
        Try
            a_nome = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).eta_ani.ToString()
        Catch ex As Exception
        End Try
        ht("aeta") = a_nome
        a_nome = String.Empty
        Try
            a_nome = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).peso_ani.ToString()
        Catch ex As Exception
        End Try
        ht("apeso") = a_nome
        ' The diet arrays and nutrient sums go to ht as they stand after the week recompute and
        ' the cleanup in Salva_db_dieta.
        ht("dieta_nome") = dieta_tab_nomi
        ht("dieta_quantita") = dieta_tab_quantita
        ht("dieta_tab_categoria") = dieta_tab_categoria
        ht("valori_nut") = val_n_dieta
        ht("intestazioni_nut") = intestazioni_nut
        ht("titolo_tab_a") = titolo_tab_a
        ht("umis_tab_a") = umis_tab_a
        ht("giorni_sett") = giorni_sett
        ' pesotot and pesoanidro are whole-week totals, not the daily averages shown in the text
        ' boxes.
        ht("pesotot") = peso_dieta_totale
        ht("pesoanidro") = peso_dieta_totale - val_n_dieta(1)
        If risultato Then
            ExportForm.Location = Me.Location
            ExportForm.Show()
        End If

    End Sub

    ''' <summary>
    ''' Returns 1 when the checks pass and 0 when they fail or the user declines. Callers treat the
    ''' result as a Boolean. ts 0 inserts a new diet, ts 1 updates dieta_id_editor, and any other
    ''' value only validates and cleans.
    ''' </summary>
    Public Function Salva_db_dieta(ts As Integer)
        Dim data_versione As DateTime = DateTime.Today
        Dim messaggio As String
        Dim titolo As String
        ' Both counters are cleared before Verifica_dati and read after it, so counts from an
        ' earlier call cannot leak in.
        dieta_err = 0
        dieta_inc = 0
        Verifica_dati()
        If dieta_err > 0 Then 'ci sono errori
            If dieta_err = 1 Then
                messaggio = "E' presente un errore nella dieta."
            Else
                messaggio = "Sono presenti " & dieta_err & " errori nella dieta."
            End If
            titolo = "Errore - Dieta"
            MessageBox.Show(messaggio, titolo, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
            ' Errors stop the save outright. An empty name also stops it, while low values and
            ' incomplete slots only ask for confirmation, in that order.
            Return 0
        Else
            If TX_nome_dieta.Text = "" Then
                messaggio = "Inserire il nome della dieta prima di continuare."
                titolo = "Errore - Dati mancanti"
                MessageBox.Show(messaggio, titolo, MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
                Return 0
            End If
            If allerta_valore_dieta > 0 Then
                If allerta_valore_dieta = 1 Then
                    messaggio = "Un valore nutrizionale risulta inferiore al minimo consigliato. Procedere comunque?"
                Else
                    messaggio = allerta_valore_dieta & " valori nutrizionali risultano inferiori ai minimi consigliati. Procedere comunque?"
                End If
                titolo = "Attenzione - Inserimento dati"
                Dim risposta As DialogResult = MessageBox.Show(messaggio, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If risposta = DialogResult.No Then Return 0
            End If

            If dieta_inc > 0 Then 'ci sono incompleti
                If dieta_inc = 1 Then
                    messaggio = "Un campo risulta incompleto e verrà eliminato. Procedere comunque?"
                Else
                    messaggio = dieta_inc & " campi risultano incompleti e verranno eliminati. Procedere comunque?"
                End If
                titolo = "Attenzione - Campi incompleti"
                Dim risposta As DialogResult = MessageBox.Show(messaggio, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
                If risposta = DialogResult.No Then Return 0
                'Azzero gli eventuali incompleti
            End If
            Dim con, coq, nc As Integer
            nc = 0
            'Correzione eventuali valori zero
            For ag = 0 To 6
                For b = 0 To 10
                    ' A slot with a zero quantity or an empty name is blanked in both arrays. Its
                    ' category is set back to -1 only when dieta_tab_iSpecial marks it.
                    If dieta_tab_quantita(ag, b) = 0 Or dieta_tab_nomi(ag, b) = "" Then
                        dieta_tab_quantita(ag, b) = 0
                        dieta_tab_nomi(ag, b) = ""
                        If dieta_tab_iSpecial(ag, b) Then dieta_tab_categoria(ag, b) = -1
                    End If
                Next
            Next
            'Aggiornamento automatico
            Aggiorna_dati()

            ' Aggiorna_dati runs just before this, after the cleanup and before any write.
            con = 0
            If ts = 0 Then 'Nuova dieta
                Dim Db_menu As DataRow
                'riga tab_diete
                Dim Db_dieta As DataRow = Db_alimentazione_defDataSet.tab_diete.NewRow
                opz_dieta.nome_d = TX_nome_dieta.Text
                Dim Note_die As String = "---"
                ' The options are stored as one comma-joined string: the five fixed values, then
                ' each entry of altre_opz. Values 500, 30, 20, 50, 1 and an extra "x" give
                ' "500,30,20,50,1,x".
                Dim Opzione_die As String = opz_dieta.peso_tot_gg.ToString & "," &
                                            opz_dieta.p100_a.ToString & "," &
                                            opz_dieta.p100_v.ToString & "," &
                                            opz_dieta.p100_c.ToString & "," &
                                            opz_dieta.tipo_Suddivisione.ToString
                For con = 0 To opz_dieta.altre_opz.Count - 1
                    Opzione_die = Opzione_die & "," & opz_dieta.altre_opz(con)
                Next
                Dim Opzioni_doc_die As String = ""
                Db_dieta("id_ani") = animale_id_select
                Db_dieta("nome_die") = opz_dieta.nome_d
                Db_dieta("note_die") = Note_die
                Db_dieta("data_die") = data_versione
                Db_dieta("opzione_die") = Opzione_die
                Db_dieta("opzioni_doc_die") = Opzioni_doc_die
                Db_alimentazione_defDataSet.tab_diete.Rows.Add(Db_dieta)
                nc = Db_alimentazione_defDataSet.tab_diete.Rows.Count - 1
                ' The new id is read back from the table's last row, which is the row just added.
                ' It is kept in dieta_id_editor so that later ts 1 saves find this diet.
                Dim id_die As Integer = Db_alimentazione_defDataSet.tab_diete.Rows(nc).Item("id_die")
                dieta_id_editor = id_die
                ' One tab_menu row is added per day, with gio_menu set to 0 through 6.
                For con = 0 To 6
                    Db_menu = Db_alimentazione_defDataSet.tab_menu.NewRow
                    Db_menu("id_die") = id_die
                    Db_menu("gio_menu") = con
                    For coq = 3 To 13
                        ' Slot coq-3 is stored in two columns: the name in column coq (3 to 13)
                        ' and the quantity in coq+11 (14 to 24). Slot 0 uses columns 3 and 14.
                        ' Unused slots keep their column defaults.
                        If dieta_tab_quantita(con, coq - 3) > 0 And dieta_tab_categoria(con, coq - 3) > -1 Then
                            Db_menu(coq + 11) = dieta_tab_quantita(con, coq - 3)
                            If dieta_tab_iSpecial(con, coq - 3) Then
                                ' Slots marked in dieta_tab_iSpecial store "category###name", so
                                ' the category goes with the name. Other slots store the bare
                                ' name.
                                Db_menu(coq) = dieta_tab_categoria(con, coq - 3) & "###" & dieta_tab_nomi(con, coq - 3)
                            Else
                                Db_menu(coq) = dieta_tab_nomi(con, coq - 3)
                            End If
                        End If
                    Next
                    Db_alimentazione_defDataSet.tab_menu.Rows.Add(Db_menu)
                    nc = Db_alimentazione_defDataSet.tab_menu.Rows.Count - 1
                    ' The menu row id of each day goes into ind_menu(con), which the ts 1 branch
                    ' uses to find the seven rows again.
                    ind_menu(con) = Db_alimentazione_defDataSet.tab_menu.Rows(nc).Item("id_menu")
                Next
                ' All pending dataset changes are written to the database, and the dataset is then
                ' reloaded.
                TableAdapterManager.UpdateAll(Db_alimentazione_defDataSet)
                Aggiorna_dataset()
                ' A non-zero save sends later saves from BT_save_dieta down the update path.
                save = save + 1
                Me.BT_esci.Visible = True
                MessageBox.Show("I dati sono stati salvati correttamente.", "Informazione - Salvataggio dati", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ElseIf ts = 1 Then 'aggiornamento
                Dim Note_die As String = "---"
                Dim Opzione_die As String = opz_dieta.peso_tot_gg.ToString & "," &
                                            opz_dieta.p100_a.ToString & "," &
                                            opz_dieta.p100_v.ToString & "," &
                                            opz_dieta.p100_c.ToString & "," &
                                            opz_dieta.tipo_Suddivisione.ToString
                For con = 0 To opz_dieta.altre_opz.Count - 1
                    Opzione_die = Opzione_die & "," & opz_dieta.altre_opz(con)
                Next
                Dim Opzioni_doc_die As String = ""

                Db_alimentazione_defDataSet.tab_diete.FindByid_die(dieta_id_editor).note_die = Note_die
                Db_alimentazione_defDataSet.tab_diete.FindByid_die(dieta_id_editor).data_die = data_versione
                Db_alimentazione_defDataSet.tab_diete.FindByid_die(dieta_id_editor).opzione_die = Opzione_die
                Db_alimentazione_defDataSet.tab_diete.FindByid_die(dieta_id_editor).opzioni_doc_die = Opzioni_doc_die
                For con = 0 To 6
                    For coq = 3 To 13
                        If dieta_tab_quantita(con, coq - 3) > 0 And dieta_tab_categoria(con, coq - 3) > -1 Then
                            ' Slots that pass the same test as in a new save are written to their
                            ' name and quantity columns, including the "###" form for special
                            ' slots.
                            Db_alimentazione_defDataSet.tab_menu.FindByid_menu(ind_menu(con))(coq + 11) = dieta_tab_quantita(con, coq - 3)
                            If dieta_tab_iSpecial(con, coq - 3) Then
                                Db_alimentazione_defDataSet.tab_menu.FindByid_menu(ind_menu(con))(coq) = dieta_tab_categoria(con, coq - 3) & "###" & dieta_tab_nomi(con, coq - 3)
                            Else
                                Db_alimentazione_defDataSet.tab_menu.FindByid_menu(ind_menu(con))(coq) = dieta_tab_nomi(con, coq - 3)
                            End If
                        Else
                            ' An emptied slot is stored as a new save leaves it: both columns at their default.
                            Db_alimentazione_defDataSet.tab_menu.FindByid_menu(ind_menu(con))(coq) = Db_alimentazione_defDataSet.tab_menu.Columns(coq).DefaultValue
                            Db_alimentazione_defDataSet.tab_menu.FindByid_menu(ind_menu(con))(coq + 11) = Db_alimentazione_defDataSet.tab_menu.Columns(coq + 11).DefaultValue
                        End If
                    Next
                Next
                TableAdapterManager.UpdateAll(Db_alimentazione_defDataSet)
                Aggiorna_dataset()
                save = save + 1
                Me.BT_esci.Visible = True
                MessageBox.Show("I dati sono stati salvati correttamente.", "Informazione - Salvataggio dati", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
            End If

            ' Reached after a successful write, and also for ts values other than 0 and 1, which
            ' write nothing.
            Return 1
        End If
    End Function

    ''' <summary>
    ''' Each text change adds one to the change count. Typing a five-letter name therefore adds
    ''' five.
    ''' </summary>
    Private Sub TX_nome_dieta_TextChanged(sender As Object, e As EventArgs) Handles TX_nome_dieta.TextChanged
        numero_variazioni = numero_variazioni + 1
    End Sub

    ''' <summary>
    ''' Sets up the search grids' columns, headers, visibility and sort, and fills the summary grid
    ''' with rows.
    ''' </summary>
    Private Sub genera_form_cerca()
        Dim con As Integer
        'Gestione clienti
        Dim VButtonCol As New DataGridViewButtonColumn()
        ' The button column is added before its properties are set and shows the same "Gestione
        ' dati" label in every row.
        DG_clienti.Columns.Add(VButtonCol)
        VButtonCol.HeaderText = ""
        VButtonCol.Text = "Gestione dati"
        VButtonCol.Name = "btn"
        VButtonCol.UseColumnTextForButtonValue = True
        Me.DG_clienti.Columns("nome_ani").HeaderText = "Nome animale"
        Me.DG_clienti.Columns("nome_cli").HeaderText = "Nome"
        Me.DG_clienti.Columns("cognome_cli").HeaderText = "Cognome"
        ' With versione_programma 3, both name pairs are shown with "pr." and "cl." headers.
        ' Otherwise the second pair is hidden.
        If versione_programma = 3 Then
            Me.DG_clienti.Columns("nome_cli").HeaderText = "Nome pr."
            Me.DG_clienti.Columns("cognome_cli").HeaderText = "Cognome pr."
            Me.DG_clienti.Columns("nome_p_cli").HeaderText = "Nome cl."
            Me.DG_clienti.Columns("cognome_p_cli").HeaderText = "Cognome cl."
            Me.DG_clienti.Columns("nome_p_cli").Visible = True
            Me.DG_clienti.Columns("cognome_p_cli").Visible = True
        Else
            Me.DG_clienti.Columns("nome_p_cli").Visible = False
            Me.DG_clienti.Columns("cognome_p_cli").Visible = False
        End If
        Me.DG_clienti.Columns("id_cli").Visible = False
        Me.DG_clienti.Columns("id_ani").Visible = False
        Me.DG_clienti.Columns("specie_ani").HeaderText = "Specie animale"
        Me.DG_clienti.Columns("razza_ani").Visible = False
        Me.DG_clienti.Columns("n_diete").Visible = False
        Me.DG_clienti.Sort(Me.DG_clienti.Columns("nome_ani"), System.ComponentModel.ListSortDirection.Ascending)
        Me.DG_clienti.ClearSelection()
        ' Selection is cleared and the new-diet button is disabled, so the grid starts with
        ' nothing chosen.
        Me.BT_nuovadieta_per.Enabled = False
        'fine gestione clienti/animali

        'gestione animali
        Me.DG_Animali.Columns("nome_ani").HeaderText = "Nome animale"
        Me.DG_Animali.Columns("nome_cli").HeaderText = "Nome"
        Me.DG_Animali.Columns("cognome_cli").HeaderText = "Cognome"
        Me.DG_Animali.Columns("nome_p_cli").Visible = False
        Me.DG_Animali.Columns("cognome_p_cli").Visible = False
        Me.DG_Animali.Columns("id_cli").Visible = False
        Me.DG_Animali.Columns("id_ani").Visible = False
        Me.DG_Animali.Columns("specie_ani").HeaderText = "Specie"
        Me.DG_Animali.Columns("razza_ani").HeaderText = "Razza"
        Me.DG_Animali.Columns("n_diete").HeaderText = "N°diete archiviate"
        Me.DG_Animali.Sort(Me.DG_Animali.Columns("nome_ani"), System.ComponentModel.ListSortDirection.Ascending)
        Me.DG_Animali.ClearSelection()
        Me.RichText_riassunto_animale.Text = ""
        'Fine gestione animali

        'gestione dieta

        Me.DG_diete.Columns("nome_die").HeaderText = "Nome dieta"
        Me.DG_diete.Columns("data_die").HeaderText = "Data ultimo salvataggio"
        Me.DG_diete.Columns("note_die").Visible = False
        Me.DG_diete.Columns("opzione_die").Visible = False
        Me.DG_diete.Columns("opzioni_doc_die").Visible = False
        Me.DG_diete.Columns("id_die").Visible = False
        Me.DG_diete.Columns("id_ani").Visible = False
        ' The diet view filter is cleared, so all diets are listed. They are sorted newest first
        ' by their last save date.
        die_dv.RowFilter = ""
        Me.DG_diete.ClearSelection()
        Me.DG_diete.Sort(Me.DG_diete.Columns("data_die"), System.ComponentModel.ListSortDirection.Descending)

        'fine gestione dieta

        'Riassunto dieta


        For con = 1 To 11
            ' Adds 11 empty rows, the same count as the food slots per day.
            Me.riassunto_dieta_dgv.Rows.Add()
        Next

    End Sub

End Class
