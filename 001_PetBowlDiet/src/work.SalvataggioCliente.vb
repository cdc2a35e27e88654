Partial Public Class work
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the entered data first and, only if it passes, writes the client and all their pets
    ''' to the dataset, saves everything to the database and returns True. If the check fails,
    ''' nothing is written and False is returned.
    ''' </summary>
    Function salva_db_cl() As Boolean
        Dim i As Integer
        Dim row_cl As DataRow
        Dim last_row As Integer
        If controllo_dati_ins(True) = True Then
            If cliente_id_editor = 0 Then
                row_cl = Db_alimentazione_defDataSet.tab_clienti.NewRow
                row_cl.Item("crono_cli") = Date.Today
                row_cl.Item("mail_cli") = mail_cl_tbx.Text
                row_cl.Item("tel_cli") = tel_cl_tbx.Text
                row_cl.Item("nome_cli") = nome_cl_tbx.Text
                row_cl.Item("cognome_cli") = cognome_cl_tbx.Text
                row_cl.Item("indi_cli") = ind_cl_tbx.Text
                ' The extra p fields are stored only when versione_programma is 3. Otherwise they
                ' are saved as empty strings, so an existing client loses any values held there.
                If versione_programma = 3 Then
                    row_cl.Item("nome_p_cli") = nome_cl_p_tbx.Text
                    row_cl.Item("cognome_p_cli") = cognome_cl_p_tbx.Text
                    row_cl.Item("indi_p_cli") = ind_cl_p_tbx.Text
                    row_cl.Item("cfisc_p_cli") = fisc_cl_tbx.Text
                Else
                    row_cl.Item("nome_p_cli") = ""
                    row_cl.Item("cognome_p_cli") = ""
                    row_cl.Item("indi_p_cli") = ""
                    row_cl.Item("cfisc_p_cli") = ""
                End If
                ' Consent is kept as a fixed sentence. An empty string means the yes option was
                ' not selected.
                If si_cl_rb.Checked = True Then
                    row_cl.Item("privacy_cli") = "presta il suo consenso per il trattamento dei dati necessari allo svolgimento delle operazioni indicate nell'informativa"
                Else
                    row_cl.Item("privacy_cli") = ""
                End If
                row_cl.Item("consi_cli") = cons_cl_tbx.Text
                Db_alimentazione_defDataSet.tab_clienti.Rows.Add(row_cl)
                last_row = Db_alimentazione_defDataSet.tab_clienti.Rows.Count - 1
                ' The new client's id is read from the row just added. This lets the pets below be
                ' linked to it before anything is written to the database.
                cliente_id_editor = Db_alimentazione_defDataSet.tab_clienti.Rows(last_row).Item("id_cli")
            Else
                Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).nome_cli = nome_cl_tbx.Text
                Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).cognome_cli = cognome_cl_tbx.Text
                Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).indi_cli = ind_cl_tbx.Text
                Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).mail_cli = mail_cl_tbx.Text
                Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).tel_cli = tel_cl_tbx.Text
                Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).consi_cli = cons_cl_tbx.Text
                If si_cl_rb.Checked = True Then
                    Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).privacy_cli = "presta il suo consenso per il trattamento dei dati necessari allo svolgimento delle operazioni indicate nell'informativa"
                Else
                    Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).privacy_cli = ""
                End If
                If versione_programma = 3 Then
                    Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).nome_p_cli = nome_cl_p_tbx.Text
                    Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).cognome_p_cli = cognome_cl_p_tbx.Text
                    Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).indi_p_cli = ind_cl_p_tbx.Text
                    Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).cfisc_p_cli = fisc_cl_tbx.Text
                Else
                    Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).nome_p_cli = ""
                    Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).cognome_p_cli = ""
                    Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).indi_p_cli = ""
                    Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).cfisc_p_cli = ""
                End If
            End If
            ' The pet shown in the form is copied into its temp row first, so the loop below also
            ' saves the latest edits.
            Salva_form_animale_singolo(tab_dati_temp_animali(puntatore_animale))

            For i = 1 To numero_ani
                ' A negative id marks a pet not yet in the database. Added pets get -100 minus
                ' their slot and copies get -1000 minus the count.
                If tab_dati_temp_animali(i - 1).Item("id_ani") < 0 Then
                    tab_dati_temp_animali(i - 1).Item("id_cli") = cliente_id_editor
                    tab_dati_temp_animali(i - 1).Item("id_ani") = 0
                    Salva_animale_singolo_nuovo(tab_dati_temp_animali(i - 1))
                    ' The row added by Salva_animale_singolo_nuovo is taken to be the last one.
                    ' Its id replaces the negative marker, so a later save updates this pet
                    ' instead of adding it again.
                    last_row = Db_alimentazione_defDataSet.tab_animali.Rows.Count - 1
                    tab_dati_temp_animali(i - 1).Item("id_ani") = Db_alimentazione_defDataSet.tab_animali.Rows(last_row).Item("id_ani")
                Else
                    Salva_animale_singolo_vecchio(tab_dati_temp_animali(i - 1))
                End If
            Next
            ' This must be read after the loop, because the loop may have replaced the selected
            ' pet's negative id.
            animale_id_select = tab_dati_temp_animali(puntatore_animale).Item("id_ani")
            TableAdapterManager.UpdateAll(Db_alimentazione_defDataSet)
            ' The dataset is reloaded only after UpdateAll has written the changes.
            Aggiorna_dataset()
            modifiche_ins = 0
            save = 1
            Return True
        Else
            save = 0
            Return False
        End If
    End Function
    Sub Salva_animale_singolo_nuovo(ByVal row As PetBowlDiet.db_alimentazione_defDataSet.tab_animaliRow)
        Dim i As Integer
        Dim newrow As DataRow
        newrow = Db_alimentazione_defDataSet.tab_animali.NewRow
        ' Copying starts at column 1. Column 0 of the new row keeps the value NewRow gives it.
        For i = 1 To row.ItemArray.Length - 1
            newrow.Item(i) = row.Item(i)
        Next
        Db_alimentazione_defDataSet.tab_animali.Rows.Add(newrow)
    End Sub
    Sub Salva_animale_singolo_vecchio(ByVal row As PetBowlDiet.db_alimentazione_defDataSet.tab_animaliRow)
        Dim i As Integer
        Dim id As Integer
        id = row.id_ani
        For i = 1 To row.ItemArray.Length - 1
            ' The pet must already be in tab_animali under this id, and it is looked up again for
            ' every column.
            Db_alimentazione_defDataSet.tab_animali.FindByid_ani(id).Item(i) = row.Item(i)
        Next
    End Sub
    Private Sub Salva_cl_b_Click(sender As Object, e As EventArgs) Handles salva_cl_b.Click
        If salva_db_cl() = True Then
            MessageBox.Show("I dati sono stati salvati correttamente.", "Informazione - Salvataggio dati", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Sub rimuovi_tab()
        Dim k As Integer
        ' pum has six slots, 0 to 5, matching the limit of six pets. Empty slots are skipped.
        For k = 0 To 5
            If Not IsNothing(pum(k)) Then
                tb_ani1.Controls.Remove(pum(k))
            End If
        Next
    End Sub
    Function Aggiungi_tab_nuovo_animale() As Boolean
        Dim n As Integer
        If numero_ani < 6 Then
            numero_ani = numero_ani + 1
            n = numero_ani - 1
            ' A negative id marks the pet as unsaved, e.g. the third pet (n = 2) gets -102.
            tab_dati_temp_animali(n).Item("id_ani") = -100 - n
            pum(n) = New Pumello_ani
            tb_ani1.Controls.Add(pum(n))
            ' Buttons are 100 wide and placed 110 apart, leaving a 10 pixel gap. The sixth pet (n
            ' = 5) starts at x = 602.
            pum(n).Location = New System.Drawing.Point(52 + (n * 110), 6)
            pum(n).id = -1
            pum(n).num = n
            pum(n).nome = "<nuovo animale>"
            pum(n).Text = pum(n).nome
            pum(n).Width = 100
            pum(n).Height = 25
            pum(n).Select()
            pum(n).BackColor = Color.ForestGreen
            pum(n).Add_menu()
            P_con_ani.Enabled = True
            ' This runs before puntatore_animale moves to the new slot. The pet shown until now is
            ' saved into its own temp row before the form is cleared, and its button loses the
            ' highlight.
            If numero_ani > 1 Then
                Salva_form_animale_singolo(tab_dati_temp_animali(puntatore_animale))
                pum(puntatore_animale).BackColor = SystemColors.Control
            End If
            puntatore_animale = n
            BT_salva_cl_e_dieta.Text = "Salva e procedi con la dieta per " & pum(n).nome
            Cancella_form_animale()
            Return True
        Else
            MessageBox.Show("E' stato raggiunto il numero massimo di animali inseribili.", "Errore - Inserimento dati", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
    End Function
    Private Sub BT_agg_tab_animale_Click(sender As Object, e As EventArgs) Handles BT_agg_tab_animale.Click
        Aggiungi_tab_nuovo_animale()
    End Sub
    Private Sub BT_salva_cl_e_dieta_Click(sender As Object, e As EventArgs) Handles BT_salva_cl_e_dieta.Click
        If salva_db_cl() = True Then
            MessageBox.Show("I dati sono stati salvati correttamente.", "Informazione - Salvataggio dati", MessageBoxButtons.OK, MessageBoxIcon.Information)
            stato = 30
            save = 0
            Mostra_form_opzioneDieta()
        End If
    End Sub
    Sub agg_tab_copia_animale(ByVal n As Integer)
        Dim row As DataRow
        ' Adding the tab saves the current form first, so copying the shown pet includes its
        ' unsaved edits.
        If Aggiungi_tab_nuovo_animale() = True Then
            row = Db_alimentazione_defDataSet.tab_animali.NewRow
            row.ItemArray = (tab_dati_temp_animali(n)).ItemArray
            ' The id stays negative, so the next save adds the copy as a new pet, e.g. a copy that
            ' becomes the third pet gets -1003.
            row.Item("id_ani") = -1000 - numero_ani
            row.Item("nome_ani") = "copia " & row.Item("nome_ani")
            Aggiungi_dati_animali_temp(row, puntatore_animale)
            Compila_form_animale_singolo_row(row)
            pum(puntatore_animale).nome = row.Item("nome_ani")
            pum(puntatore_animale).Text = pum(puntatore_animale).nome
        End If
    End Sub
    Sub rimuovi_tab_animale(n As Integer)
        Dim animale_in_db As Boolean
        Dim domanda As String
        Dim titolo As String
        Dim j As Integer

        ' A client must always keep at least one pet.
        If numero_ani > 1 Then

            'salvataggio dati del animale corrente nelle variabili temp.
            Salva_form_animale_singolo(tab_dati_temp_animali(puntatore_animale))

            'CONTROLLO condizionale per l'eliminazione di un animale in seduta di editing di un cliente già registrato nel db

            'se realID>=0 allora l'animale da cancellare è già nel db e il pulsante di rimozione elimina tutti i dati dell'animale nel database e rimuove il tabpage animale impostato per la cancellazione.
            'se realID<0 significa che l'animale che si vuole cancellare non è già registrato nel formDB; il pulsante d rimuovi tabpage animale in questo caso, provvede solo ad eliminare tutti i dati 
            'già inseriti ma non ancora salvati riguardanti l'animale corrente e imposta il relativo tabpage animale per la cancellazione.


            'scelta condizionale per stampare il giusto messaggio di avviso
            If tab_dati_temp_animali(n).Item("id_ani") >= 0 Then

                'scrittura condizionale dei dati da visualizzare
                domanda = "Verranno cancellati dall'archivo tutti i dati (i dati dell'animale e le sue diete collegate) riguardanti -> " & tab_dati_temp_animali(n).Item("nome_ani") & "." & Environment.NewLine & "Procedere comunque?"
                titolo = "Attenzione - Cancellazione dati"

                animale_in_db = True

            Else

                'scrittura condizionale dei dati da visualizzare
                domanda = "Verranno cancellati dall'archivio tutti i dati inseriti e non salvati riguardanti -> " & tab_dati_temp_animali(n).Item("nome_ani") & "." & Environment.NewLine & "Procedere comunque?"
                titolo = "Attenzione - Cancellazione dati"

                animale_in_db = False

            End If

            ' No is the default button, so pressing Enter does not delete.
            If MessageBox.Show(domanda, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                ' A pet already in the database is deleted together with its diets and written at
                ' once, not on the next save. A pet not yet saved lives only in the temp rows.
                If animale_in_db = True Then

                    'caso in cui il tabpage animale è per un animale persistente nel database

                    'cancella i dati dell'animale e delle sue diete dai dataset
                    Cancella_animale(tab_dati_temp_animali(n).Item("id_ani"))

                    'aggiorna il db da dataset
                    TableAdapterManager.UpdateAll(Db_alimentazione_defDataSet)

                    'aggiorna db
                    Aggiorna_dataset()

                Else

                    'caso in cui la tabpage animali appartiene a un animale non persistente in db
                    'non c'è bisogno di accedere al database in undating poichè i dati  dell'animale da cancellare sono solo
                    'all'interno duna riga della datarow temporanea. Quindi il tabpage animale sarà caricato ma non salvato!

                End If

            Else

                'se nno viene stampato il messaggio di avviso il tabpage animale non viene cancellato o caricato

                Exit Sub

            End If

            'cancella i dati attualmente visualizzati nelle textbox del form relativi al animale corrente
            Cancella_form_animale()

            'cancella nella datatemp la riga riguardante l'animale da eliminare
            tab_dati_temp_animali.Rows(n).Delete()

            'accetta le modifiche nella datatemp
            tab_dati_temp_animali.AcceptChanges()

            'modifica gli id dei dati in datatemp a seguito della cancellazione della riga riguardante l'animale da eliminare 
            For j = n To numero_ani - 2
                ' After the row is deleted, the following rows move down one index. Unsaved rows
                ' carry -100 minus their index, so adding 1 keeps that pairing, e.g. -103 at index
                ' 3 becomes -102 at index 2. Button names move down one slot too, and the last
                ' button is removed below. Saved rows keep their database id.
                If tab_dati_temp_animali(j).Item("id_ani") < 0 Then tab_dati_temp_animali(j).Item("id_ani") = tab_dati_temp_animali(j).Item("id_ani") + 1
                'trasferisce il nome animale dal pulsante animale successivo a quello corrente
                pum(j).nome = pum(j + 1).nome
                'trasferisce il testo da visualizzare sul pulsante animale successivo a quello corrente
                pum(j).Text = pum(j + 1).Text
            Next

            'creazione una nuova row vuota nella datatemp
            dati_temp_animali = tab_dati_temp_animali.NewRow
            'aggiunta della riga vuota nel data temp
            tab_dati_temp_animali.Rows.Add(dati_temp_animali)

            'rimozione del tabpage animale indicato dal datatemp
            tb_ani1.Controls.Remove(pum(numero_ani - 1))

            'diminuzione della variabile numero animali
            If puntatore_animale > n Then
                ' A pet after the removed one moves down a slot, so the pointer follows it. If the
                ' removed pet was the one shown, the first pet is shown instead.
                puntatore_animale = puntatore_animale - 1
            ElseIf puntatore_animale = n Then
                puntatore_animale = 0
            End If
            ' The count is lowered only here, because the loop and the button removal above use
            ' the old count.
            numero_ani = numero_ani - 1

            'carica nel form i dati dell'animale selezionato
            Compila_form_animale_singolo_n(puntatore_animale)

        Else
            MessageBox.Show("Definire almeno un animale per il cliente selezionato.", "Errore - Inserimento dati", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

    End Sub

End Class
