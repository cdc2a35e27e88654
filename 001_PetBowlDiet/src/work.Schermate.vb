' Swaps one form among four group boxes (search, new diet, diet options, client and animal entry),
' each placed at the same corner, and fills the client and animal controls from a typed dataset.
' On load it refreshes data, builds the nutrient tables and the search panel, and prepares a
' scratch table cloned from the animals table. Editing a client reads that client's animal IDs
' from a filtered, name-sorted view and creates one button per animal. It also copies each animal
' row into the scratch table at the same index and displays the selected animal. The shared
' counter modifiche_ins tracks unsaved edits and is checked with stato and numero_variazioni
' before the form closes.
Partial Public Class work
    Inherits System.Windows.Forms.Form

    Friend WithEvents Checkbox_liz_dietacompleta_cane As CheckBox
    Friend WithEvents Checkbox_liz_dietacompleta_gatto As CheckBox

    ''' <summary>
    ''' The food database is loaded before the nutrient table is generated and the search panel is
    ''' built. The scratch table is cloned from tab_animali so it has the same columns, which lets
    ''' Aggiungi_dati_animali_temp copy an ItemArray straight across.
    ''' </summary>
    Private Sub Work_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Aggiorna_dataset()
        dati.Carica_db_ali()
        If dati.versione_programma = 2 Then
            edit_nut.carica_db_ali_database()
        End If
        dati.genera_tab_nut()
        genera_form_cerca()
        tab_dati_temp_animali = New DataTable
        tab_dati_temp_animali = db_alimentazione_defDataSet.tab_animali.Clone
        Crea_dati_animali_temp()
    End Sub

    Private Sub Work_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing asks for confirmation when stato is above 21 or either edit counter is positive;
        ' No is the default button and cancels the close. Otherwise the species radio buttons and
        ' the no-diet filter are reset and stato returns to 0.
        If stato > 21 Or numero_variazioni > 0 Or modifiche_ins > 0 Then
            Dim messaggio As String = "La finestra attuale verrà chiusa causando la perdita dei dati non salvati." & Environment.NewLine & "Procedere comunque?"
            Dim titolo As String = "Attenzione - Chiusura finestra"
            Dim risposta As DialogResult = MessageBox.Show(messaggio, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If risposta = System.Windows.Forms.DialogResult.No Then
                e.Cancel = True
            End If
        Else
            If RB_gatti.Checked Then
                RB_gatti.Checked = False
            End If
            If RB_cane.Checked Then
                RB_cane.Checked = False
            End If
            If RB_altri.Checked Then
                RB_altri.Checked = False
            End If
            If chk_nn_diete.Checked Then
                chk_nn_diete.Checked = False
                chk_nn_diete.Text = "Clienti senza diete"
            End If
            stato = 0
        End If
    End Sub

    ''' <summary>
    ''' Each Mostra_ procedure shows one group box at point (3,3) and hides the others, so only one
    ''' panel is in use at a time. Here the search panel also clears earlier values and selections,
    ''' and the delete and load diet buttons start disabled.
    ''' </summary>
    Public Sub Mostra_form_cerca()
        Gb_cEc.Location = New Point(3, 3)
        Gb_cEc.Visible = True
        Gb_cEc.Enabled = True
        GB_nuova_dieta_opzioni.Visible = False
        GB_nuova_dieta_opzioni.Enabled = False
        GB_nuova_dieta.Visible = False
        GB_nuova_dieta.Enabled = False
        gb_nuovo.Visible = False
        gb_nuovo.Enabled = False
        Azzeramento()
        svuotaselezioni_cerca()
        BT_cancelladieta.Enabled = False
        BT_carica_dieta.Enabled = False

        Me.Text = "Cerca e Carica"
    End Sub

    Public Sub Mostra_form_dieta()
        Gb_cEc.Visible = False
        Gb_cEc.Enabled = False
        GB_nuova_dieta_opzioni.Visible = False
        GB_nuova_dieta_opzioni.Enabled = False
        gb_nuovo.Visible = False
        gb_nuovo.Enabled = False
        ' The diet panel is refreshed before it is made visible, and Aggiorna_val_dieta runs with
        ' 0 only after it is shown.
        Aggiorna_form_dieta()
        GB_nuova_dieta.Location = New Point(3, 3)

        GB_nuova_dieta.Visible = True
        GB_nuova_dieta.Enabled = True
        Aggiorna_val_dieta(0)
        Cursor.Current = Cursors.Default
        ' When versione_programma is 0, an information notice about the limited set of food
        ' categories appears each time this panel opens.
        If dati.versione_programma = 0 Then
            MessageBox.Show("Nella versione Demo di Pet Bowl Diet sono presenti solamente tre categorie di alimenti." & Chr(13) & Chr(10) & "E' necessario acquistare Pet Bowl Diet per poter utilizzare tutte le categorie disponibili." & Chr(13) & Chr(10) & "Per maggiori informazioni si prega di visitare il sito www.sito-prodotto.example", "Pet Bowl Diet - Demo", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    Public Sub Mostra_form_inserimento()
        gb_nuovo.Location = New Point(3, 3)
        gb_nuovo.Visible = True
        gb_nuovo.Enabled = True
        Gb_cEc.Visible = False
        Gb_cEc.Enabled = False
        GB_nuova_dieta_opzioni.Visible = False
        GB_nuova_dieta_opzioni.Enabled = False
        GB_nuova_dieta.Visible = False
        GB_nuova_dieta.Enabled = False
        ' With versione_programma 3 the billing group is shown, and the animal labels change from
        ' (*) mandatory to (#), which marks fields needed only for the automatic diet parameters.
        ' "Altro" is added to the activity list behind a Contains check, so reopening the panel
        ' never adds it twice. Its free-text box is also shown.
        If dati.versione_programma = 3 Then
            GB_dati_fattura.Visible = True
            Label11.Text = "Età (mesi) (#)"
            Label46.Text = "Tipologia di razza (#)"
            Label5.Text = "Stato fisiologico (#)"
            Label16.Text = "Attività fisica (#)"
            Label12.Text = "Peso (Kg) (#)"
            Label15.Text = "Peso adulto medio (Kg) (#)"
            Label41.Text = "(*) Campo obbligatorio  (#) Campo necessario per calcolo automatico dei parametri della dieta."
            If Not CB_att_fis.Items.Contains("Altro") Then CB_att_fis.Items.Add("Altro")
            CB_att_fis_txt.Visible = True
        Else
            GB_dati_fattura.Visible = False
            Label11.Text = "Età (mesi) (*)"
            Label46.Text = "Tipologia di razza (*)"
            Label5.Text = "Stato fisiologico (*)"
            Label16.Text = "Attività fisica (*)"
            Label12.Text = "Peso (Kg) (*)"
            Label15.Text = "Peso adulto medio (Kg) (*)"
            Label41.Text = "(*) Campo obbligatorio "
            CB_att_fis_txt.Visible = False
        End If
        ' modifiche_ins is zeroed before the mode branch. When stato is 20 the form is cleared and
        ' a new animal tab is added on the animal page. When stato is 21 the edited client is
        ' loaded on the client page. Any other stato fills nothing.
        rimuovi_tab()
        modifiche_ins = 0
        If stato = 20 Then
            Azzeramento()
            Aggiungi_tab_nuovo_animale()
            tb_insert.SelectedTab = tb_ani1
        ElseIf stato = 21 Then
            Compila_form_cliente()
            tb_insert.SelectedTab = tb_cl1
        End If
    End Sub

    ''' <summary>
    ''' Shows the diet options panel, hides the others, then refreshes its contents through
    ''' Aggiorna_opz.
    ''' </summary>
    Public Sub Mostra_form_opzioneDieta()
        GB_nuova_dieta_opzioni.Location = New Point(3, 3)
        GB_nuova_dieta_opzioni.Visible = True
        GB_nuova_dieta_opzioni.Enabled = True
        Gb_cEc.Visible = False
        Gb_cEc.Visible = False
        GB_nuova_dieta.Visible = False
        GB_nuova_dieta.Enabled = False
        gb_nuovo.Visible = False
        gb_nuovo.Enabled = False
        Aggiorna_opz()
    End Sub

    ''' <summary>
    ''' Every field looks up the tab_clienti row again with FindByid_cli(cliente_id_editor), so that
    ''' key must exist, or the lookup returns Nothing and the property access fails. The import,
    ''' save-and-diet and exit buttons are hidden, leaving the return-without-saving button.
    ''' </summary>
    Public Sub Compila_form_cliente()
        If dati.versione_programma = 3 Then
            GB_dati_fattura.Visible = True
        Else
            GB_dati_fattura.Visible = False
        End If
        gb_nuovo.Text = "Modifica dati cliente"
        importa_cl_b.Visible = False
        BT_salva_cl_e_dieta.Visible = False
        esci_cl_b.Visible = False
        tornanosave_cl_b.Visible = True
        nome_cl_tbx.Text = db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).nome_cli
        cognome_cl_tbx.Text = db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).cognome_cli
        ind_cl_tbx.Text = db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).indi_cli
        mail_cl_tbx.Text = db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).mail_cli
        tel_cl_tbx.Text = db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).tel_cli
        cons_cl_tbx.Text = db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).consi_cli
        ' Consent is stored as the full sentence. Only an exact match checks Yes; any other text,
        ' including an empty one, checks No.
        If db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).privacy_cli = "presta il suo consenso per il trattamento dei dati necessari allo svolgimento delle operazioni indicate nell'informativa" Then
            si_cl_rb.Checked = True
        Else
            no_cl_rb.Checked = True
        End If
        If dati.versione_programma = 3 Then
            nome_cl_p_tbx.Text = db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).nome_p_cli
            cognome_cl_p_tbx.Text = db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).cognome_p_cli
            ind_cl_p_tbx.Text = db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).indi_p_cli
            fisc_cl_tbx.Text = db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).cfisc_p_cli
        End If
        ' The view keeps only this client's animals sorted by name, so animale_id_editor follows
        ' alphabetical order, and column 0 of each view row is read as the animal ID. For example,
        ' three animals give n = 3, numero_ani = 3 and IDs at indices 0 to 2.
        ani_dv.Sort = "nome_ani ASC"
        ani_dv.RowFilter = "id_cli =" & cliente_id_editor
        Dim n As Integer
        n = ani_dv.Count
        Dim h As Integer
        If n > 0 Then
            numero_ani = n
            ReDim animale_id_editor(n - 1)
            For h = 0 To n - 1 'siccome tab_animali è selezionata per cliente, il loro numero è compreso da 0 a numero clienti _tabelle.
                animale_id_editor(h) = ani_dv.Item(h).Item(0)
            Next
            Compila_form_animali_tot(n - 1)
            P_con_ani.Enabled = True
        Else
            numero_ani = 0
            P_con_ani.Enabled = True
            Aggiungi_tab_nuovo_animale()
        End If
        ' Zeroed after filling, so changes made to the controls while loading do not count as
        ' unsaved edits.
        modifiche_ins = 0
    End Sub

    ''' <summary>
    ''' n is the last index, not the count; the caller passes count minus 1. Each Pumello_ani button
    ''' is placed 110 pixels apart starting at x = 52, so j = 2 sits at x = 272. If no id matches
    ''' animale_id_select, puntatore_animale keeps its previous value.
    ''' </summary>
    Public Sub Compila_form_animali_tot(ByVal n As Integer)
        ' Appends six empty rows to the scratch table before the copies, so that index j refers to
        ' an existing row.
        Crea_dati_animali_temp()
        Dim j As Integer
        For j = 0 To n
            ' The copy lands on the row at position j; ElementAtOrDefault returns Nothing past the
            ' last row, so j has to stay within the rows already created.
            Aggiungi_dati_animali_temp(db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_editor(j)), j)
            pum(j) = New Pumello_ani
            tb_ani1.Controls.Add(pum(j))
            pum(j).Location = New Point(52 + 110 * j, 6)
            pum(j).id = animale_id_editor(j)
            If pum(j).id = animale_id_select Then
                puntatore_animale = j
                pum(j).Select()
            End If
            pum(j).num = j
            pum(j).nome = db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_editor(j)).nome_ani
            pum(j).Text = pum(j).nome
            pum(j).Width = 100
            pum(j).Height = 25
            pum(j).Add_menu()
        Next
        Compila_form_animale_singolo_n(puntatore_animale)
    End Sub

    ''' <summary>
    ''' The button currently highlighted goes back to the system control colour before
    ''' puntatore_animale moves to n. The scratch row at index n then fills the form, which turns
    ''' the new button green.
    ''' </summary>
    Public Sub Compila_form_animale_singolo_n(ByVal n As Integer)

        pum(puntatore_animale).BackColor = System.Drawing.SystemColors.Control
        puntatore_animale = n
        Compila_form_animale_singolo_row(tab_dati_temp_animali.AsEnumerable.ElementAtOrDefault(puntatore_animale))
    End Sub

    ''' <summary>
    ''' Six rows give slots 0 to 5, one per animal button, so later code can overwrite a row by its
    ''' position.
    ''' </summary>
    Public Sub Crea_dati_animali_temp()
        Dim j As Integer 'j conta i pumelli 
        For j = 0 To 5
            dati_temp_animali = tab_dati_temp_animali.NewRow
            tab_dati_temp_animali.Rows.Add(dati_temp_animali)
        Next
    End Sub

    Public Sub Aggiungi_dati_animali_temp(ByVal row As db_alimentazione_defDataSet.tab_animaliRow, ByVal i As Integer)
        ' Copies every column value by position, which works because the scratch table has the
        ' same column order as tab_animali.
        tab_dati_temp_animali.AsEnumerable.ElementAtOrDefault(i).ItemArray = row.ItemArray
    End Sub

    ''' <summary>
    ''' Combo boxes go to index -1 (no selection), and paired checkbox and text controls are cleared
    ''' through dati.Clear_ckbox. modifiche_ins is zeroed so that clearing is not counted as an
    ''' edit.
    ''' </summary>
    Public Sub Cancella_form_animale()
        nome_ani_tbx.Text = ""
        razza_ani_tbx.Text = ""
        eta_ani_tbx.Text = ""
        stato_fisio_CB.SelectedIndex = -1
        Ff_ani_cbx.SelectedIndex = -1
        peso_ani_tb.Text = ""
        peso_medio_ad_tb.Text = ""
        specie_ani_CB.SelectedIndex = -1
        tip_razza_ani_CB.SelectedIndex = -1
        femmina_ani_rb.Checked = False
        maschio_ani_rb.Checked = False
        CB_att_fis.SelectedIndex = -1
        CB_cibo.SelectedIndex = -1
        CB_cibo_fresco_tipo.SelectedIndex = -1

        Text_cibo_secco_marca.Text = ""
        Text_cibo_umido_marca.Text = ""
        dieto_ani_cbx.SelectedIndex = -1
        dati.Clear_ckbox(CK_12mesi, ck_12mesi_tbx)
        gastro_old_tbx.Text = ""
        para_tbx.Text = ""
        dati.Clear_ckbox(ck_dermo12, tbx_dermo12)
        dermo_old_tbx.Text = ""
        dati.Clear_ckbox(CK_t_all, Nothing)
        t_all_tbx.Text = ""
        dati.Clear_ckbox(CK_a_d12, a_d12_tbx)
        a_d_old_tbx.Text = ""
        note_ani = ""
        modifiche_ins = 0
    End Sub

    Public Sub Compila_form_animale_singolo_row(ByVal row As db_alimentazione_defDataSet.tab_animaliRow)
        ' The edit count is saved here and restored at the end because Cancella_form_animale
        ' zeroes it. This way a pending edit count survives switching between animals.
        Dim modifiche_salvate As Integer = modifiche_ins
        pum(puntatore_animale).BackColor = System.Drawing.Color.ForestGreen
        BT_salva_cl_e_dieta.Text = "salva e procedi con la dieta per " & row.nome_ani
        Cancella_form_animale()
        nome_ani_tbx.Text = row.nome_ani
        razza_ani_tbx.Text = row.razza_ani
        eta_ani_tbx.Text = row.eta_ani
        ' A stored value of 0 is shown as an empty box; the Text-to-0 comparison relies on VB
        ' converting the string to a number. For example, a weight of 0 becomes "0", compares
        ' equal and is blanked.
        If eta_ani_tbx.Text = 0 Then
            eta_ani_tbx.Text = ""
        End If

        dati.String_to_cmbox(stato_fisio_CB, row.ster_ani, Nothing)
        dati.String_to_cmbox(Ff_ani_cbx, row.ff_ani, Nothing)

        peso_ani_tb.Text = row.peso_ani
        If peso_ani_tb.Text = 0 Then
            peso_ani_tb.Text = ""
        End If
        peso_medio_ad_tb.Text = row.peso_medio_a
        If peso_medio_ad_tb.Text = 0 Then
            peso_medio_ad_tb.Text = ""
        End If
        dati.String_to_cmbox(specie_ani_CB, row.specie_ani, specie_ani_tb)
        dati.String_to_cmbox(tip_razza_ani_CB, row.Tipo_razza_ani, Nothing)
        ' Sex is stored as "f" or "m". Any other value leaves both radio buttons unchecked.
        If row.ses_ani = "f" Then
            femmina_ani_rb.Checked = True
        ElseIf row.ses_ani = "m" Then
            maschio_ani_rb.Checked = True
        Else
            femmina_ani_rb.Checked = False
            maschio_ani_rb.Checked = False
        End If
        dati.String_to_cmbox(CB_att_fis, row.atfis_ani, CB_att_fis_txt)
        dati.String_to_cmbox(CB_cibo, row.cibo_ani, Text_cibo)
        dati.String_to_cmbox(CB_cibo_fresco_tipo, row.dieta_ani, Text_cibo_fresco)

        Text_cibo_secco_marca.Text = row.cibo_secco_ani
        Text_cibo_umido_marca.Text = row.cibo_umido_ani
        dati.String_to_cmbox(dieto_ani_cbx, row.dieto_ani, dieto_ani_tbx)
        dati.String_to_ckbox(CK_12mesi, row.ck_12_ani, ck_12mesi_tbx)
        gastro_old_tbx.Text = row.ck_old_ani
        para_tbx.Text = row.para_ani
        dati.String_to_ckbox(ck_dermo12, row.dermo_12_ani, tbx_dermo12)
        dermo_old_tbx.Text = row.dermo_old_ani
        dati.String_to_ckbox(CK_t_all, row.t_all_ani, Nothing)
        t_all_tbx.Text = row.all_ani
        dati.String_to_ckbox(CK_a_d12, row.a_d_12_ani, a_d12_tbx)
        a_d_old_tbx.Text = row.a_d_old_ani
        note_ani = row.Note_ani
        modifiche_ins = modifiche_salvate
    End Sub

End Class
