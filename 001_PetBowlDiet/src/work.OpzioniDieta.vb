' Partial form code that works out a dog or cat's energy needs and suggested daily food weight
' from the selected animal's row in tab_animali, then fills the diet-options screen for the
' matching species. Aggiorna_opz is the central entry point: it calls calcolo_valori_dieta, which
' writes into the shared opz_dieta object and the form field peso_calcolato, and then reads those
' values back to set labels, panels and option controls. The form-level value stato selects
' between a fresh diet and one loaded from tab_diete through dieta_id_editor. The radio-button and
' checkbox handlers write the user's choices back into opz_dieta. Inizializza_tabella_dieta
' rebuilds the weekly table.
Partial Public Class work
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every lookup below dereferences the row returned by FindByid_ani directly, so
    ''' animale_id_select must match an existing row in tab_animali before this is called.
    ''' </summary>
    Sub calcolo_valori_dieta()
        ' Counts missing or unrecognised inputs. Any value above zero at the end discards the
        ' computed results and shows the insufficient-data message instead.
        Dim escludi_calcolo As Integer = 0
        Dim rer_m As Single
        Dim peso As Single
        Dim peso_medio As Single
        Dim dieta As Single = 0
        peso = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).peso_ani
        peso_medio = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).peso_medio_a
        ' A zero body weight or zero average weight counts as missing data, but the remaining
        ' steps still run before the final check rejects them.
        If peso = 0 Then escludi_calcolo += 1
        If peso_medio = 0 Then escludi_calcolo += 1
        ' Only "Cane" and "Gatto" get a calculation. Any other species falls through to the final
        ' Else, which zeroes every result.
        If Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).specie_ani = "Cane" Then
            ' Base energy is linear in body weight. For example, peso 10 gives 31.1 * 10 + 70 =
            ' 381.
            opz_dieta.RER_basale = 31.1 * peso + 70
            ' rer_m starts at 1 and is multiplied by one factor each for life stage, breed type
            ' and activity. For example, Cucciolo, Nordiche and Sportivo give 2 * 0.9 * 2 = 3.6.
            rer_m = 1
            Select Case Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).ster_ani
                Case "In svezzamento"
                    opz_dieta.Tab_minimi = 2
                    ' Weaning also adds 3 to the dieta percentage before the weight-band amount is
                    ' added below, so a 2 kg average-weight puppy gets 3 + 5 = 8.
                    rer_m *= 3
                    dieta += 3
                    opz_dieta.note = 1
                    text_dieta_msg_box.Text = "Dieta per un animale in svezzamento: i dati sopra riportati sono puramente indicativi. Essi devono essere modificati in base alle condizioni specifiche dell'animale."
                Case "Cucciolo"
                    rer_m *= 2
                    opz_dieta.Tab_minimi = 3
                Case "Adulto"
                    opz_dieta.Tab_minimi = 1
                    rer_m *= 1
                Case "Seconda metà gestazione"
                    opz_dieta.Tab_minimi = 2
                    rer_m *= 1.5
                    opz_dieta.note = 2
                    text_dieta_msg_box.Text = "Dieta per un animale nella seconda metà della gestazione: i dati sopra riportati sono puramente indicativi. Essi devono essere modificati in base alle condizioni specifiche dell'animale."
                Case "Allattamento"
                    opz_dieta.Tab_minimi = 1
                    rer_m *= 3
                Case "Sterilizzato"
                    opz_dieta.Tab_minimi = 1
                    rer_m *= 0.8
                ' An unrecognised life stage zeroes the multiplier and counts as missing data.
                ' Tab_minimi still gets a value, but the exit check later overwrites it with 0.
                Case Else
                    escludi_calcolo += 1
                    opz_dieta.Tab_minimi = 1
                    rer_m *= 0
            End Select
            ' The same pattern applies to breed type: a text that matches none of the four cases
            ' zeroes rer_m and blocks the result.
            Select Case Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).Tipo_razza_ani
                Case "Nordiche"
                    rer_m *= 0.9
                Case "Razze predisposte ad obesità"
                    rer_m *= 0.9
                Case "Razze predisposte al dimagrimento"
                    rer_m *= 1.1
                Case "Tutte le altre razze"
                    rer_m *= 1
                Case Else
                    escludi_calcolo += 1
                    rer_m *= 0
            End Select
            ' The activity strings must match exactly, including the missing space in "Molto
            ' attivo /vive libero", or the case falls to Else.
            Select Case Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).atfis_ani
                Case "Inattività / vive in appartamento"
                    rer_m *= 0.7
                Case "Attività media / può uscire"
                    rer_m *= 1
                Case "Molto attivo /vive libero"
                    rer_m *= 1.2
                Case "Sportivo"
                    rer_m *= 2
                Case Else
                    escludi_calcolo += 1
                    rer_m *= 0
            End Select
            ' With the example above, 381 * 3.6 = 1371.6 is stored as maintenance energy.
            opz_dieta.RER_mantenimento = opz_dieta.RER_basale * rer_m
            ' The dieta percentage depends on the average adult weight, peso_medio, not the
            ' current weight. The bands are ≤3 → 5, ≤5 → 4, ≤25 → 3 and above 25 → 2.
            If peso_medio <= 3 Then
                dieta += 5
            ElseIf peso_medio <= 5 Then
                dieta += 4
            ElseIf peso_medio <= 25 Then
                dieta += 3
            ElseIf peso_medio > 25 Then
                dieta += 2
            Else
                ' Reached only if peso_medio fails every comparison above, as a NaN value would.
                escludi_calcolo += 1
                dieta = 0
            End If
            ' Converts weight to grams and takes dieta percent of it. For example, peso 10 with
            ' dieta 3 gives 10 * 1000 / 100 * 3 = 300, which Aggiorna_opz shows as grams.
            peso_calcolato = peso * 1000 / 100 * dieta
            ' On a dog with incomplete data, only Tab_minimi, the note and peso_calcolato are
            ' reset. RER_basale and RER_mantenimento keep the values computed above. Setting note
            ' to 1 here replaces an earlier note of 2.
            If escludi_calcolo > 0 Then
                opz_dieta.Tab_minimi = 0
                opz_dieta.note = 1
                text_dieta_msg_box.Text = "Dati insufficienti per il calcolo automatico dei parametri della dieta."
                peso_calcolato = 0
                Exit Sub
            End If
        ElseIf Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).specie_ani = "Gatto" Then
            ' Same linear base formula as for dogs: a 4 kg cat gives 31.1 * 4 + 70 = 194.4.
            opz_dieta.RER_basale = 31.1 * peso + 70
            rer_m = 1
            Select Case Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).ster_ani
                Case "In svezzamento"
                    opz_dieta.Tab_minimi = 6
                    rer_m *= 3
                    dieta += 8
                    opz_dieta.note = 1
                    text_dieta_msg_box.Text = "Dieta per un animale in svezzamento, i parametri visualizzati non sono da considerasi indicativi."
                Case "Cucciolo"
                    opz_dieta.Tab_minimi = 6
                    rer_m *= 2
                Case "Adulto"
                    opz_dieta.Tab_minimi = 4
                    rer_m *= 1
                Case "Seconda metà gestazione"
                    opz_dieta.Tab_minimi = 6
                    rer_m *= 1.5
                    opz_dieta.note = 2
                    text_dieta_msg_box.Text = "Dieta per un animale nella seconda metà della gestazione, i parametri visualizzati non sono da considerasi indicativi."
                Case "Allattamento"
                    opz_dieta.Tab_minimi = 4
                    rer_m *= 3
                Case "Sterilizzato"
                    opz_dieta.Tab_minimi = 4
                    rer_m *= 0.8
                Case Else
                    escludi_calcolo += 1
                    opz_dieta.Tab_minimi = 4
                    rer_m *= 0
            End Select
            Select Case Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).Tipo_razza_ani
                Case "Nordiche"
                    rer_m *= 0.9
                Case "Razze predisposte ad obesità"
                    rer_m *= 0.9
                Case "Razze predisposte al dimagrimento"
                    rer_m *= 1.1
                Case "Tutte le altre razze"
                    rer_m *= 1
                Case Else
                    escludi_calcolo += 1
                    rer_m *= 0
            End Select
            Select Case Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).atfis_ani
                Case "Inattività / vive in appartamento"
                    rer_m *= 0.7
                Case "Attività media / può uscire"
                    rer_m *= 1
                Case "Molto attivo /vive libero"
                    rer_m *= 1.2
                Case "Sportivo"
                    rer_m *= 2
                Case Else
                    escludi_calcolo += 1
                    rer_m *= 0
            End Select
            opz_dieta.RER_mantenimento = opz_dieta.RER_basale * rer_m
            ' Cats always get 3 percent regardless of peso_medio, plus 8 more when weaning. A 4 kg
            ' weaning cat therefore gets 4 * 1000 / 100 * 11 = 440 g.
            dieta += 3
            peso_calcolato = peso * 1000 / 100 * dieta
            ' Unlike the dog branch, an incomplete cat record also zeroes both energy values, so
            ' the labels show 0.
            If escludi_calcolo > 0 Then
                opz_dieta.Tab_minimi = 0
                opz_dieta.RER_basale = 0
                opz_dieta.RER_mantenimento = 0
                opz_dieta.note = 1
                text_dieta_msg_box.Text = "Dati insufficienti per il calcolo automatico dei parametri della dieta."
                peso_calcolato = 0
                Exit Sub
            End If
        Else
            ' Species without a formula get all-zero results and a note, so Aggiorna_opz hides the
            ' suggested weight.
            opz_dieta.Tab_minimi = 0
            opz_dieta.RER_basale = 0
            opz_dieta.RER_mantenimento = 0
            opz_dieta.note = 1
            text_dieta_msg_box.Text = "Per questa specie non è previsto il calcolo automatico dei parametri della dieta."
            peso_calcolato = 0
        End If
    End Sub
    ''' <summary>
    ''' Refreshes the options screen. It must run after animale_id_select, stato and, when stato is
    ''' 31, dieta_id_editor have been set, because it reads all of them.
    ''' </summary>
    Sub Aggiorna_opz()
        Dim nome_animale_opz As String
        Dim nome_dieta_opz As String
        Dim tipo_animale As String
        tipo_animale = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).specie_ani
        nome_animale_opz = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).nome_ani
        ' s_a is set to the real species before calcolo_valori_dieta runs, and may be replaced by
        ' "altro" further down.
        opz_dieta.s_a = tipo_animale
        calcolo_valori_dieta()
        ' Only when stato is 30 does the computed weight become the daily total. In other states,
        ' peso_tot_gg keeps its existing value.
        If stato = 30 Then opz_dieta.peso_tot_gg = peso_calcolato
        If peso_calcolato > 0 Then
            Label_pesosuggerito.Text = "(Peso calcolato: " & peso_calcolato & " g)"

            Label_pesosuggerito.Visible = True
        Else
            Label_pesosuggerito.Visible = False
        End If
        ' The energy panel is updated only for dogs and cats. For other species its visibility and
        ' labels are left as they were.
        If tipo_animale = "Cane" Or tipo_animale = "Gatto" Then
            fab_panel.Visible = True
            rer_bas_LAB.Text = opz_dieta.RER_basale
            rer_mant_LAB.Text = opz_dieta.RER_mantenimento
            If opz_dieta.note > 0 Then
                dieta_msg_box.Visible = True
            Else
                dieta_msg_box.Visible = False
            End If
        End If
        ' When versione_programma is anything other than 3, every animal uses the generic options
        ' group, even after dog or cat energy figures were calculated and shown.
        If versione_programma <> 3 Then opz_dieta.s_a = "altro"
        If stato = 32 Then
            proc_dieta_B.Text = "Torna alla dieta"
        Else
            proc_dieta_B.Text = "Procedi con la dieta"
        End If
        ' Exactly one of the three option group boxes is made visible. The cat and generic boxes
        ' are moved onto the dog box's position so they occupy the same spot.
        Select Case opz_dieta.s_a
            Case "Cane"
                GB_opz_cane.Visible = True
                GB_opz_altro.Visible = False
                GB_opz_gatto.Visible = False
                ' When stato is 30 or 32, the percentage boxes are filled from the current
                ' opz_dieta values. Only stato 30 also resets the diet name to the animal name
                ' plus "_diet".
                If stato = 30 Or stato = 32 Then
                    Text = "Nuova dieta per " & nome_animale_opz & " - Opzioni"
                    TX_p100c_c.Text = opz_dieta.p100_c
                    TX_p100c_p.Text = opz_dieta.p100_a
                    TX_p100c_v.Text = opz_dieta.p100_v
                    If stato = 32 Then
                    Else
                        TX_nome_dieta.Text = nome_animale_opz & "_diet"
                        ' Each branch that writes TX_nome_dieta from code also lowers
                        ' numero_variazioni by one, so keep the two together if either is moved.
                        numero_variazioni -= 1
                    End If
                ElseIf stato = 31 Then
                    ' When stato is 31, the saved options text is read from the diet row and
                    ' handed to Analizza_str_opz before any opz_dieta field is shown.
                    nome_dieta_opz = Db_alimentazione_defDataSet.tab_diete.FindByid_die(dieta_id_editor).nome_die
                    Text = "Dieta per " & nome_animale_opz & ": " & nome_dieta_opz & " - Opzioni"
                    opz_dieta.stringa_opzioni = Db_alimentazione_defDataSet.tab_diete.FindByid_die(dieta_id_editor).opzione_die
                    Analizza_str_opz()
                    TX_nome_dieta.Text = nome_dieta_opz
                    numero_variazioni -= 1
                    opz_dieta.nome_d = nome_dieta_opz
                End If
                TX_peso_tot_gg.Text = opz_dieta.peso_tot_gg
                If opz_dieta.tipo_Suddivisione = 1 Then
                    ' Setting Checked to True raises the radio button's CheckedChanged event if
                    ' the state changes. RB_cane_1 and RB_cane_2 then overwrite p100_a, p100_c and
                    ' p100_v with their fixed splits.
                    RB_cane_1.Checked = True
                End If
                If opz_dieta.tipo_Suddivisione = 2 Then
                    RB_cane_2.Checked = True
                End If
                If opz_dieta.tipo_Suddivisione = 3 Then
                    Rb_cane_3.Checked = True
                    Panel_p100c_manuale.Visible = True
                    TX_p100c_c.Text = opz_dieta.p100_c
                    TX_p100c_p.Text = opz_dieta.p100_a
                    TX_p100c_v.Text = opz_dieta.p100_v
                End If
                ' The extra options show "yes" only when they are set and the complete-diet flag
                ' altre_opz(2) is off. Otherwise "no" is selected.
                If opz_dieta.altre_opz(0) = True And opz_dieta.altre_opz(2) = False Then
                    RB_cane_o1_s.Checked = True
                Else
                    RB_cane_o1_n.Checked = True
                End If
                If opz_dieta.altre_opz(1) = True And opz_dieta.altre_opz(2) = False Then
                    RB_cane_o2_s.Checked = True
                Else
                    RB_cane_o2_n.Checked = True
                End If
                ' With the complete-diet flag on, all six extra-option radio buttons are disabled,
                ' including the cat ones, matching what the checkbox handler does.
                If opz_dieta.altre_opz(2) = True Then
                    Checkbox_liz_dietacompleta_cane.Checked = True
                    RB_cane_o1_s.Enabled = False
                    rb_gatto_o1_s.Enabled = False
                    RB_cane_o2_s.Enabled = False
                    RB_cane_o1_n.Enabled = False
                    rb_gatto_o1_n.Enabled = False
                    RB_cane_o2_n.Enabled = False
                Else
                    Checkbox_liz_dietacompleta_cane.Checked = False
                    RB_cane_o1_s.Enabled = True
                    rb_gatto_o1_s.Enabled = True
                    RB_cane_o2_s.Enabled = True
                    RB_cane_o1_n.Enabled = True
                    rb_gatto_o1_n.Enabled = True
                    RB_cane_o2_n.Enabled = True
                End If
            Case "Gatto"
                GB_opz_cane.Visible = False
                GB_opz_gatto.Visible = True
                GB_opz_altro.Visible = False
                ' Cat option 2 is the manual split, so its panel is revealed and the three boxes
                ' are refilled from opz_dieta.
                GB_opz_gatto.Location = GB_opz_cane.Location
                If stato = 30 Or stato = 32 Then
                    Text = "Nuova dieta per " & nome_animale_opz & " - Opzioni"
                    TX_p100g_c.Text = opz_dieta.p100_c
                    TX_p100g_p.Text = opz_dieta.p100_a
                    TX_p100g_v.Text = opz_dieta.p100_v
                    If stato = 32 Then
                    Else
                        TX_nome_dieta.Text = nome_animale_opz & "_diet"
                        numero_variazioni -= 1
                    End If
                ElseIf stato = 31 Then
                    nome_dieta_opz = Db_alimentazione_defDataSet.tab_diete.FindByid_die(dieta_id_editor).nome_die
                    Text = "Dieta per " & nome_animale_opz & ": " & nome_dieta_opz & " - Opzioni"
                    opz_dieta.stringa_opzioni = Db_alimentazione_defDataSet.tab_diete.FindByid_die(dieta_id_editor).opzione_die
                    Analizza_str_opz()
                    TX_nome_dieta.Text = nome_dieta_opz
                    numero_variazioni -= 1
                    opz_dieta.nome_d = nome_dieta_opz
                End If
                TX_peso_tot_gg.Text = opz_dieta.peso_tot_gg
                If opz_dieta.tipo_Suddivisione = 1 Then
                    RB_gatto_1.Checked = True
                End If
                If opz_dieta.tipo_Suddivisione = 2 Then
                    RB_gatto_2.Checked = True
                    Panel_p100g_manuale.Visible = True
                    TX_p100g_c.Text = opz_dieta.p100_c
                    TX_p100g_p.Text = opz_dieta.p100_a
                    TX_p100g_v.Text = opz_dieta.p100_v
                End If
                If opz_dieta.altre_opz(0) = True And opz_dieta.altre_opz(2) = False Then
                    rb_gatto_o1_s.Checked = True
                Else
                    rb_gatto_o1_n.Checked = True
                End If
                If opz_dieta.altre_opz(2) = True Then
                    Checkbox_liz_dietacompleta_gatto.Checked = True
                Else
                    Checkbox_liz_dietacompleta_gatto.Checked = False
                End If
            ' The generic group always uses split type 1. Its percentage boxes are filled when
            ' stato is 30 or 32, or after parsing when stato is 31.
            Case Else
                GB_opz_cane.Visible = False
                GB_opz_gatto.Visible = False
                GB_opz_altro.Visible = True
                GB_opz_altro.Location = GB_opz_cane.Location
                opz_dieta.tipo_Suddivisione = 1
                If stato = 30 Or stato = 32 Then
                    Text = "Nuova dieta per " & nome_animale_opz & " - Opzioni"
                    opz_dieta.tipo_Suddivisione = 1
                    TX_p100a_c.Text = opz_dieta.p100_c
                    TX_p100a_p.Text = opz_dieta.p100_a
                    TX_p100a_v.Text = opz_dieta.p100_v
                    If stato = 32 Then
                    Else
                        TX_nome_dieta.Text = nome_animale_opz & "_diet"
                        numero_variazioni -= 1
                    End If
                ElseIf stato = 31 Then
                    nome_dieta_opz = Db_alimentazione_defDataSet.tab_diete.FindByid_die(dieta_id_editor).nome_die
                    Text = "Dieta per " & nome_animale_opz & ": " & nome_dieta_opz & " - Opzioni"
                    opz_dieta.stringa_opzioni = Db_alimentazione_defDataSet.tab_diete.FindByid_die(dieta_id_editor).opzione_die
                    Analizza_str_opz()
                    TX_nome_dieta.Text = nome_dieta_opz
                    numero_variazioni -= 1
                    opz_dieta.nome_d = nome_dieta_opz
                    TX_p100a_c.Text = opz_dieta.p100_c
                    TX_p100a_p.Text = opz_dieta.p100_a
                    TX_p100a_v.Text = opz_dieta.p100_v
                End If
                TX_peso_tot_gg.Text = opz_dieta.peso_tot_gg
        End Select
        ' The anamnesis RTF is rebuilt after every refresh, and the rich text box is cleared
        ' before the new RTF is assigned.
        anam_text = Crea_anamnesi()
        RT_anamnesi_animale.Clear()
        RT_anamnesi_animale.Rtf = anam_text
    End Sub
    ''' <summary>
    ''' Sets the diet-table window caption and anamnesis from stato: 40 and 41 get different titles,
    ''' while 42 leaves both the caption and anam_text unchanged.
    ''' </summary>
    Sub Aggiorna_form_dieta()
        Dim nome_animale_form As String
        Dim nome_dieta_form As String
        If stato <> 42 Then
            If stato = 40 Then
                nome_animale_form = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).nome_ani
                Text = "Nuova dieta per " & nome_animale_form
                anam_text = Crea_anamnesi()
            ElseIf stato = 41 Then
                nome_animale_form = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).nome_ani
                nome_dieta_form = Db_alimentazione_defDataSet.tab_diete.FindByid_die(dieta_id_editor).nome_die
                Text = "Carica dieta per " & nome_animale_form & ": " & nome_dieta_form
                anam_text = Crea_anamnesi()
            End If
        End If
        ' When versione_programma is 0, the button caption omits saving; every other value shows
        ' the save-and-export caption.
        If versione_programma = 0 Then
            BT_save_print.Text = "Esporta dieta"
        Else
            BT_save_print.Text = "Salva ed esporta dieta"
        End If
    End Sub
    ''' <summary>
    ''' Split type 3 is the manual dog split. The panel follows the button's checked state, but the
    ''' type is set to 3 on both check and uncheck.
    ''' </summary>
    Private Sub Rb_cane_3_CheckedChanged(sender As Object, e As EventArgs) Handles Rb_cane_3.CheckedChanged
        opz_dieta.tipo_Suddivisione = 3
        Panel_p100c_manuale.Visible = Rb_cane_3.Checked

    End Sub

    ''' <summary>
    ''' Fixed dog split 80/0/20 for p100_a, p100_c and p100_v. The handler does not test Checked, so
    ''' it runs on uncheck as well.
    ''' </summary>
    Private Sub RB_cane_1_CheckedChanged(sender As Object, e As EventArgs) Handles RB_cane_1.CheckedChanged
        opz_dieta.tipo_Suddivisione = 1
        opz_dieta.p100_a = 80
        opz_dieta.p100_c = 0
        opz_dieta.p100_v = 20
    End Sub

    Private Sub RB_cane_2_CheckedChanged(sender As Object, e As EventArgs) Handles RB_cane_2.CheckedChanged
        opz_dieta.tipo_Suddivisione = 2
        opz_dieta.p100_a = 70
        opz_dieta.p100_c = 10
        opz_dieta.p100_v = 20
    End Sub

    ''' <summary>
    ''' Fixed cat split 90/0/10. As with the dog handlers, it runs on any state change.
    ''' </summary>
    Private Sub RB_gatto_1_CheckedChanged(sender As Object, e As EventArgs) Handles RB_gatto_1.CheckedChanged
        opz_dieta.tipo_Suddivisione = 1
        opz_dieta.p100_a = 90
        opz_dieta.p100_c = 0
        opz_dieta.p100_v = 10
    End Sub

    ''' <summary>
    ''' The manual cat split leaves the p100 values as they are and only shows the panel for the
    ''' user to edit them.
    ''' </summary>
    Private Sub RB_gatto_2_CheckedChanged(sender As Object, e As EventArgs) Handles RB_gatto_2.CheckedChanged
        opz_dieta.tipo_Suddivisione = 2
        Panel_p100g_manuale.Visible = RB_gatto_2.Checked
    End Sub
    ''' <summary>
    ''' One handler serves both species' complete-diet checkboxes, reading the state late-bound from
    ''' sender.
    ''' </summary>
    Private Sub Checkbox_liz_dietacompleta_CheckedChanged(sender As Object, e As EventArgs) Handles Checkbox_liz_dietacompleta_cane.CheckedChanged, Checkbox_liz_dietacompleta_gatto.CheckedChanged
        ' Turning the complete diet on forces every extra option to "no" before disabling the
        ' buttons, so altre_opz(0) and (1) are shown as "no" from then on.
        If sender.checked Then
            opz_dieta.altre_opz(2) = True
            rb_gatto_o1_n.Checked = True
            RB_cane_o1_n.Checked = True
            RB_cane_o2_n.Checked = True

            RB_cane_o1_s.Enabled = False
            rb_gatto_o1_s.Enabled = False
            RB_cane_o2_s.Enabled = False
            RB_cane_o1_n.Enabled = False
            rb_gatto_o1_n.Enabled = False
            RB_cane_o2_n.Enabled = False
        Else
            opz_dieta.altre_opz(2) = False
            RB_cane_o1_s.Enabled = True
            rb_gatto_o1_s.Enabled = True
            RB_cane_o2_s.Enabled = True
            RB_cane_o1_n.Enabled = True
            rb_gatto_o1_n.Enabled = True
            RB_cane_o2_n.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Leaving the form requires confirmation. The default button is No, so pressing Enter keeps
    ''' the data. Choosing Yes calls Azzeramento before the form closes.
    ''' </summary>
    Private Sub BT_back_Click(sender As Object, e As EventArgs) Handles BT_back.Click
        Dim messaggio As String = "Proseguendo si perderanno i dati inseriti. Procedere comunque?"
        Dim titolo As String = "Attenzione - Ritorno menu precedente"
        Dim scelta As DialogResult = MessageBox.Show(messaggio, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        If scelta = DialogResult.Yes Then
            Azzeramento()
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the weekly diet table from scratch: it clears the flow panel, calls
    ''' Orecchio.cancella_ali and releases the previous week object.
    ''' </summary>
    Sub Inizializza_tabella_dieta()
        flow_settimana.Controls.Clear()
        Orecchio.cancella_ali()
        ' elimina_settimana is called only when a previous week object exists, so the first call
        ' skips it.
        If Not IsNothing(Sett) Then Sett.elimina_settimana()
        Sett = Nothing
        ' The new week control is added to flow_settimana before crea_settimana builds its
        ' contents.
        Sett = New settimana_cls
        flow_settimana.Controls.Add(Sett)
        Sett.crea_settimana()
    End Sub
End Class
