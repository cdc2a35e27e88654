' Partial form class that connects the pet-diet editing screens to a typed dataset of clients,
' animals, diets and menus. It copies the animal form into dataset rows and builds RTF summaries
' of the selected client and animal. It also keeps a flattened search table, deletes records in
' cascade, fills a weekly diet preview grid, resets the editing state and checks the diet options
' before the diet editor opens. The methods share the selection ids and several DataViews, and
' their RowFilter is changed by many methods, so each one sets its own filter before reading.
' Aggiorna_dataset must fill the tables before the search table is rebuilt.
Partial Public Class work
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every field of the animal form into the given row. Nothing is saved to the database
    ''' here, so the caller must still push the change through a table adapter.
    ''' </summary>
    Public Sub Salva_form_animale_singolo(ByRef row As db_alimentazione_defDataSet.tab_animaliRow)
        row.nome_ani = nome_ani_tbx.Text
        row.razza_ani = razza_ani_tbx.Text
        ' Val reads only leading digits. For example, "12 mesi" gives 12 and "abc" gives 0. Val
        ' reads a dot as the decimal point, so the weights' decimal comma is turned into one.
        row.eta_ani = Val(eta_ani_tbx.Text)
        row.ster_ani = dati.Cmbox_to_string(stato_fisio_CB)
        row.ff_ani = dati.Cmbox_to_string(Ff_ani_cbx)
        row.peso_ani = Val(peso_ani_tb.Text.Replace(",", "."))
        row.specie_ani = dati.Cmbox_to_string(specie_ani_CB, specie_ani_tb)
        row.Tipo_razza_ani = dati.Cmbox_to_string(tip_razza_ani_CB)
        ' Sex is stored as "f" or "m", and as an empty string when neither radio button is
        ' checked.
        If femmina_ani_rb.Checked = True Then
            row.ses_ani = "f"
        ElseIf maschio_ani_rb.Checked = True Then
            row.ses_ani = "m"
        Else
            row.ses_ani = ""
        End If
        row.atfis_ani = dati.Cmbox_to_string(CB_att_fis, CB_att_fis_txt)
        row.cibo_ani = dati.Cmbox_to_string(CB_cibo, Text_cibo)
        row.dieta_ani = dati.Cmbox_to_string(CB_cibo_fresco_tipo, Text_cibo_fresco)
        row.cibo_secco_ani = Text_cibo_secco_marca.Text
        row.cibo_umido_ani = Text_cibo_umido_marca.Text
        row.dieto_ani = dati.Cmbox_to_string(dieto_ani_cbx, dieto_ani_tbx)
        row.ck_12_ani = dati.Ckbox_to_string(CK_12mesi, ck_12mesi_tbx)
        row.ck_old_ani = gastro_old_tbx.Text
        row.para_ani = para_tbx.Text
        row.dermo_12_ani = dati.Ckbox_to_string(ck_dermo12, tbx_dermo12)
        row.dermo_old_ani = dermo_old_tbx.Text
        row.t_all_ani = dati.Ckbox_to_string(CK_t_all)
        row.all_ani = t_all_tbx.Text
        row.a_d_12_ani = dati.Ckbox_to_string(CK_a_d12, a_d12_tbx)
        row.a_d_old_ani = a_d_old_tbx.Text
        row.Note_ani = note_ani
        ' The average adult weight gets the same comma-to-dot step as the weight above, so "4,5"
        ' is stored as 4.5.
        row.peso_medio_a = Val(peso_medio_ad_tb.Text.Replace(",", "."))
    End Sub

    ''' <summary>
    ''' Returns an RTF document with the client's name, phone and email in bold, followed by the
    ''' animal summary. It returns an empty string when no client is selected (id 0). Because
    ''' Riassumi_animale is called, animale_id_select must also point to an existing animal row.
    ''' </summary>
    Public Function Riassumi_cliente()
        If cliente_id_editor > 0 Then
            Dim nome_c As String = Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).nome_cli
            Dim cognome_c As String = Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).cognome_cli
            Dim indirizzo_c As String = Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).indi_cli
            Dim mail_c As String = Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).mail_cli
            Dim tel_c As String = Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(cliente_id_editor).tel_cli
            ' The outer "{\rtf1 ... }" group is closed only after the animal fragment, which
            ' contains \par breaks and no group of its own.
            Return "{\rtf1\ansi\pard " +
                   "Cliente: {\b " +
                   nome_c + " " +
                   cognome_c +
                   " } \par " +
                   "Recapito telefonico: {\b " +
                   tel_c +
                   " } \par " +
                   "Email: {\b " +
                   mail_c +
                   " }  \par " +
                   "Indirizzo: " +
                   indirizzo_c +
                   "\par\par " +
                   "Animale: " +
                   Riassumi_animale() + "}"
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Builds an RTF fragment with no braces, meant to sit inside Riassumi_cliente's document. The
    ''' age field is read into a String through implicit conversion and is shown followed by "mesi".
    ''' </summary>
    Public Function Riassumi_animale()
        Dim nome_a As String = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).nome_ani
        Dim razza_a As String = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).razza_ani
        Dim specie_a As String = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).specie_ani
        Dim eta_a As String = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).eta_ani
        Dim forma_a As String = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).ff_ani
        Return nome_a + " \par " +
               "Specie: " +
               specie_a + "\par " +
               "Razza: " +
               razza_a + "\par " +
               "Età: " +
               eta_a + " mesi \par " +
               "Forma fisica: " +
               forma_a + "\par"
    End Function


#Region "GESTIONE DEL DATAGRID RICERCA"

    ''' <summary>
    ''' Rebuilds tab_ricerca with one row per animal, holding the animal's fields, its owner's names
    ''' and its number of diets. It relies on the animal's id_cli matching a loaded client row. It
    ''' also leaves die_dv filtered on the last animal, so later readers must reset that filter.
    ''' </summary>
    Public Sub Aggiorna_tabella_ricerca()
        'Riempio la tabella di ricerca
        Db_alimentazione_defDataSet.tab_ricerca.Clear()
        Dim check_row As DataRow
        For Each row As Object In Db_alimentazione_defDataSet.tab_animali.Rows
            check_row = Db_alimentazione_defDataSet.tab_ricerca.NewRow
            check_row.Item("id_ani") = row.Item("id_ani")
            check_row.Item("id_cli") = row.Item("id_cli")
            check_row.Item("nome_ani") = row.Item("nome_ani")
            check_row.Item("razza_ani") = row.Item("razza_ani")
            check_row.Item("nome_cli") = Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(row.Item("id_cli")).nome_cli
            check_row.Item("cognome_cli") = Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(row.Item("id_cli")).cognome_cli
            check_row.Item("nome_p_cli") = Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(row.Item("id_cli")).nome_p_cli
            check_row.Item("cognome_p_cli") = Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(row.Item("id_cli")).cognome_p_cli
            check_row.Item("specie_ani") = row.Item("specie_ani")
            ' The diet count comes from filtering die_dv on this animal, so die_dv must already be
            ' assigned, as Aggiorna_dataset does before calling here.
            die_dv.RowFilter = "id_ani =" & row.Item("id_ani")
            check_row.Item("n_diete") = die_dv.Count
            Db_alimentazione_defDataSet.tab_ricerca.Rows.Add(check_row)
        Next
    End Sub
    ''' <summary>
    ''' Joins the non-empty search clauses from index 2 down to 0 with " AND ". For example, with
    ''' stringa_cerca(0)="a" and (2)="b", the filter is "b AND a". When all three are empty, the
    ''' filter is empty and every row shows.
    ''' </summary>
    Public Sub Applica_filtro()
        Dim sep As String = ""
        Dim stringa As String = ""
        For i = 2 To 0 Step -1
            If stringa_cerca(i) <> "" Then
                stringa += sep + stringa_cerca(i)
                sep = " AND "
            End If
        Next
        ' The filter is cleared before the new one is set, so the view is rebuilt even when the
        ' string is the same.
        tot_dv.RowFilter = ""
        tot_dv.RowFilter = stringa
        ' Any earlier selection may no longer be visible under the new filter, so all selections
        ' and dependent buttons are reset.
        svuotaselezioni_cerca()
    End Sub

    ''' <summary>
    ''' Clears the summary box, the diet filter and the three selection ids, and disables the
    ''' buttons that need a selected diet or animal.
    ''' </summary>
    Public Sub svuotaselezioni_cerca()
        RichText_riassunto_animale.Text = ""
        die_dv.RowFilter = ""
        animale_id_select = 0
        dieta_id_editor = 0
        cliente_id_editor = 0
        DG_clienti.ClearSelection()
        DG_Animali.ClearSelection()
        DG_diete.ClearSelection()
        BT_cancelladieta.Enabled = False
        BT_carica_dieta.Enabled = False
        BT_nuovadieta_per.Enabled = False
    End Sub

    ''' <summary>
    ''' The order matters. Clients and diets must be filled and die_dv assigned before
    ''' Aggiorna_tabella_ricerca runs, because it looks up clients and counts diets.
    ''' </summary>
    Private Sub Aggiorna_dataset()
        Tab_menuTableAdapter.Fill(Db_alimentazione_defDataSet.tab_menu)
        Tab_dieteTableAdapter.Fill(Db_alimentazione_defDataSet.tab_diete)
        Tab_clientiTableAdapter.Fill(Db_alimentazione_defDataSet.tab_clienti)
        Tab_animaliTableAdapter.Fill(Db_alimentazione_defDataSet.tab_animali)

        menu_dv = Db_alimentazione_defDataSet.tab_menu.DefaultView
        ani_dv = Db_alimentazione_defDataSet.tab_animali.DefaultView
        cli_dv = Db_alimentazione_defDataSet.tab_clienti.DefaultView
        die_dv = Db_alimentazione_defDataSet.tab_diete.DefaultView
        Aggiorna_tabella_ricerca()
        tot_dv = Db_alimentazione_defDataSet.tab_ricerca.DefaultView

        ' Both grids share tot_dv, so a filter set by Applica_filtro applies to the client grid
        ' and the animal grid at once.
        DG_clienti.DataSource = tot_dv
        DG_Animali.DataSource = tot_dv
        DG_diete.DataSource = die_dv
    End Sub
    ''' <summary>
    ''' Deletes the animal and saves, then deletes each diet whose id_ani matches, and each of those
    ''' deletes cascades to its menus.
    ''' </summary>
    Public Sub Cancella_animale(ByVal id_a As Integer)
        Db_alimentazione_defDataSet.tab_animali.FindByid_ani(id_a).Delete()
        TableAdapterManager.UpdateAll(Db_alimentazione_defDataSet)
        die_dv.RowFilter = "id_ani = " & id_a
        For Each d_x As DataRowView In die_dv
            Cancella_dieta(d_x.Item("id_die"))
        Next
    End Sub
    ''' <summary>
    ''' Deletes the diet and saves, then deletes every menu row linked to it, saving after each menu
    ''' row.
    ''' </summary>
    Public Sub Cancella_dieta(ByVal id_d As Integer)
        Db_alimentazione_defDataSet.tab_diete.FindByid_die(id_d).Delete()
        TableAdapterManager.UpdateAll(Db_alimentazione_defDataSet)
        menu_dv.RowFilter = "id_die = " & id_d
        For Each m_x As DataRowView In menu_dv
            Db_alimentazione_defDataSet.tab_menu.FindByid_menu(m_x.Item("id_menu")).Delete()
            TableAdapterManager.UpdateAll(Db_alimentazione_defDataSet)
        Next
    End Sub
    ''' <summary>
    ''' Marks the client deleted and then deletes each of its animals. Saving happens inside
    ''' Cancella_animale, so a client with no animals is only marked deleted in the dataset by this
    ''' method.
    ''' </summary>
    Public Sub Cancella_cliente(ByVal id_c As Integer)
        Db_alimentazione_defDataSet.tab_clienti.FindByid_cli(id_c).Delete()
        ani_dv.RowFilter = "id_cli = " & id_c
        For Each a_x As DataRowView In ani_dv
            Cancella_animale(a_x.Item("id_ani"))
        Next
    End Sub
#End Region

#Region "RIEPILOGO"
    ''' <summary>
    ''' Fills the weekly preview for one diet. Each menu row gives the column from its item 2 (a day
    ''' index from 0 to 6). Its food names are in columns 3 to 13 and the matching quantities in
    ''' columns 14 to 24.
    ''' </summary>
    Public Sub Riassunto_dieta(ByVal id_d As Integer)
        Dim n_p, n_a, n_g As Integer
        Dim valore As String
        menu_dv.RowFilter = "id_die = " & id_d
        Svuota_anteprima_dieta()

        For Each d_x As DataRowView In menu_dv
            Dim d_row As DataRow
            d_row = Db_alimentazione_defDataSet.tab_menu.FindByid_menu(d_x.Item("id_menu"))
            n_p = d_row.Item(2)
            n_g = 0
            For n_a = 3 To 13
                ' Names containing "###" are supplements. Only the part after the first "###" is
                ' shown, paired with the quantity.
                If InStr(d_row.Item(n_a).ToString, "###") <> 0 Then 'SE è UN INTEGRATORE
                    Dim strRichieste() As String = Split(d_row.Item(n_a).ToString, "###")
                    valore = d_row.Item(n_a + 11) & " - " & strRichieste(1)
                ElseIf d_row.Item(n_a + 11) > 0 Then 'SE QUALCOSA è stato inserito
                    valore = d_row.Item(n_a + 11) & " - " & d_row.Item(n_a)
                Else
                    valore = ""
                End If
                ' n_g counts only non-empty entries, so the listed items fill the top rows of the
                ' day column without gaps.
                If valore <> "" Then
                    riassunto_dieta_dgv.Rows(n_g).Cells(n_p).Value = valore
                    n_g = n_g + 1
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Blanks a 7-column by 11-row area, so the grid must have at least that many rows and columns.
    ''' </summary>
    Public Sub Svuota_anteprima_dieta()
        'Svuota tabella riepilogo
        Dim n_p, n_g As Integer
        For n_p = 0 To 6
            For n_g = 0 To 10
                riassunto_dieta_dgv.Rows(n_g).Cells(n_p).Value = ""
            Next
        Next
    End Sub

#End Region


    ''' <summary>
    ''' Brings the Home form back into view when this form closes.
    ''' </summary>
    Private Sub Work_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Home.Visible = True
    End Sub

    ''' <summary>
    ''' Draws a 2-pixel rectangle in the given colour over the control's bounds on its parent's
    ''' surface. The drawing is done once through CreateGraphics, so the parent's own painting does
    ''' not keep it.
    ''' </summary>
    Public Sub BorderColor(ByRef _Control As Control, ByVal _Color As Color)
        Dim g As Graphics = _Control.Parent.CreateGraphics
        Dim p As Pen = New Pen(_Color, 2)
        g.DrawRectangle(p, New Rectangle(_Control.Location, _Control.Size))
        p.Dispose()
        g.Dispose()
    End Sub


    ''' <summary>
    ''' Resets the selections, counters, diet options and print data to their starting values before
    ''' new work begins.
    ''' </summary>
    Public Sub Azzeramento()

        '---init input form sx---
        giorno_settimana = 7
        copia_in_corso = -1
        puntatore_animale = 0
        cliente_id_editor = 0
        animale_id_select = 0
        dieta_id_editor = 0
        numero_ani = 0

        stringa_cerca.Initialize()

        anam_text = ""
        note_ani = ""
        '---init parametri dieta form dx---
        opz_dieta.p100_c = 0
        ' With no split chosen, the default percentages are 0, 100 and 0, which already sum to the
        ' 100 that Proc_dieta_B_Click checks for.
        opz_dieta.p100_a = 100
        opz_dieta.p100_v = 0
        opz_dieta.peso_tot_gg = 0
        opz_dieta.RER_basale = 0
        opz_dieta.RER_mantenimento = 0
        opz_dieta.tipo_Suddivisione = 0
        opz_dieta.stringa_opzioni = ""
        opz_dieta.nome_d = ""
        opz_dieta.altre_opz = New Boolean(2) {}
        opz_dieta.s_a = ""

        ReDim dati.ind_menu(6)
        numero_variazioni = 0
        numero_err = 0
        ' The hashtable is cleared first because Hashtable.Add throws on a key that already
        ' exists, and Prepara_HT_stampa adds every key again.
        dati.ht.Clear()
        Prepara_HT_stampa()

        ' ReDim with upper bound 56 gives 57 slots, each set to its default value of 0.
        ReDim dati.val_n_dieta(56)
        ReDim dati.val_n_dieta_max(56)
        ReDim dati.val_n_dieta_min(56)

    End Sub


    ''' <summary>
    ''' Allocates the diet tables as 7 by 11 (days by slots), the same shape as the preview grid.
    ''' </summary>
    Public Sub inizializza_dati_tab_dieta()
        dati.dieta_tab_nomi = New String(6, 10) {}
        dati.dieta_tab_quantita = New Single(6, 10) {}
        dati.dieta_tab_categoria = New Integer(6, 10) {}
        dati.dieta_tab_iSpecial = New Boolean(6, 10) {}

        For i = 0 To 6
            For k = 0 To 10
                ' Every category starts at -1 so that an empty slot can be told apart from
                ' category 0, which is the array's default value.
                dati.dieta_tab_categoria(i, k) = -1
            Next
        Next

        dati.formazione_tab = New Integer(6, 10) {}
    End Sub

    ''' <summary>
    ''' Adds every print key, with empty or 0 placeholders for the data fields. Settings are copied
    ''' when this runs, so a later change to a setting needs a new Azzeramento to take effect. It
    ''' must run on an empty table, or Add throws.
    ''' </summary>
    Public Sub Prepara_HT_stampa()
        dati.ht.Add("versione_programma", dati.versione_programma)
        dati.ht.Add("anome", "")
        dati.ht.Add("acognome", "")
        dati.ht.Add("apetname", "")
        dati.ht.Add("arazza", "")
        dati.ht.Add("afisio", "")
        dati.ht.Add("aeta", "")
        dati.ht.Add("apeso", "")
        dati.ht.Add("dieta_nome", 0)
        dati.ht.Add("dieta_quantita", 0)
        dati.ht.Add("dieta_tab_categoria", 0)
        dati.ht.Add("titolo_tab_a", 0)
        dati.ht.Add("umis_tab_a", 0)
        dati.ht.Add("giorni_sett", 0)
        dati.ht.Add("valori_nut", 0)
        dati.ht.Add("intestazioni_nut", 0)
        dati.ht.Add("pesotot", 0)
        dati.ht.Add("pesoanidro", 0)
        'opzioni pdf
        dati.ht.Add("hline1", My.Settings.hline1)
        dati.ht.Add("hline2", My.Settings.hline2)
        dati.ht.Add("hline3", My.Settings.hline3)
        dati.ht.Add("hlogocheck", My.Settings.hlogocheck)
        dati.ht.Add("hlogopath", My.Settings.hlogopath)
        dati.ht.Add("pdfpath", "")
        dati.ht.Add("oanagr", My.Settings.oanagr)
        dati.ht.Add("odiet", My.Settings.odiet)
        dati.ht.Add("omerenda", My.Settings.omerenda)
        dati.ht.Add("omerenda1", My.Settings.omerenda1)
        dati.ht.Add("omerenda2", My.Settings.omerenda2)
        dati.ht.Add("omerenda3", My.Settings.omerenda3)
        dati.ht.Add("onut", My.Settings.onut)
        dati.ht.Add("osett", My.Settings.osett)
        dati.ht.Add("oinfogencheck", My.Settings.oinfogencheck)
        dati.ht.Add("oinfogenrtf", My.Settings.oinfogenrtf)
        dati.ht.Add("oinfonutcheck", My.Settings.oinfonutcheck)
        dati.ht.Add("oinfonutrtf", My.Settings.oinfonutrtf)
        dati.ht.Add("onotecheck", My.Settings.onotecheck)
        dati.ht.Add("onotertf", My.Settings.onotertf)
        dati.ht.Add("bdate", My.Settings.bdate)
        dati.ht.Add("bsign", My.Settings.bsign)
        dati.ht.Add("bsigntype", My.Settings.bsigntype)
        dati.ht.Add("bsigntext", My.Settings.bsigntext)
        dati.ht.Add("bsignpath", My.Settings.bsignpath)
        dati.ht.Add("pcolor1", My.Settings.pcolor1)
        dati.ht.Add("pcolor2", My.Settings.pcolor2)
        dati.ht.Add("pcolor3", My.Settings.pcolor3)
        dati.ht.Add("plogop", My.Settings.plogop)
        dati.ht.Add("plogow", My.Settings.plogow)
        dati.ht.Add("plogoh", My.Settings.plogoh)
        dati.ht.Add("palign", My.Settings.palign)

    End Sub


#Region "Procedi a cliente"

    Private WithEvents Sett As settimana_cls

    ''' <summary>
    ''' Checks the inputs in order: no flagged errors, daily weight above 0, a split type chosen,
    ''' and percentages summing to exactly 100. Only then does it move stato from 30, 31 or 32 to
    ''' 40, 41 or 42, load or fill the diet, and open the diet form.
    ''' </summary>
    Private Sub Proc_dieta_B_Click(sender As Object, ev As EventArgs) Handles proc_dieta_B.Click

        If numero_err = 0 Then 'se tutti i dati sono corretti
            If ConvertToSingle(TX_peso_tot_gg.Text) > 0 Then

                opz_dieta.peso_tot_gg = ConvertToSingle(TX_peso_tot_gg.Text)

                If opz_dieta.tipo_Suddivisione > 0 Then

                    ' The percentage boxes are read only for the option picked for each species.
                    ' Otherwise the earlier values of p100_c, p100_a and p100_v stay in place.
                    ' Species other than Cane and Gatto always read the generic boxes.
                    Select Case opz_dieta.s_a
                        Case "Cane"
                            If Rb_cane_3.Checked = True Then
                                opz_dieta.p100_c = ConvertToSingle(TX_p100c_c.Text)
                                opz_dieta.p100_a = ConvertToSingle(TX_p100c_p.Text)
                                opz_dieta.p100_v = ConvertToSingle(TX_p100c_v.Text)
                            End If
                            If RB_cane_o1_s.Checked = True Then
                                opz_dieta.altre_opz(0) = True
                            Else
                                opz_dieta.altre_opz(0) = False
                            End If
                            If RB_cane_o2_s.Checked = True Then
                                opz_dieta.altre_opz(1) = True
                            Else
                                opz_dieta.altre_opz(1) = False
                            End If

                        Case "Gatto"
                            If RB_gatto_2.Checked = True Then
                                opz_dieta.p100_c = ConvertToSingle(TX_p100g_c.Text)
                                opz_dieta.p100_a = ConvertToSingle(TX_p100g_p.Text)
                                opz_dieta.p100_v = ConvertToSingle(TX_p100g_v.Text)
                            End If
                            If rb_gatto_o1_s.Checked = True Then
                                opz_dieta.altre_opz(0) = True
                            Else
                                opz_dieta.altre_opz(0) = False
                            End If
                        Case Else
                            opz_dieta.p100_c = ConvertToSingle(TX_p100a_c.Text)
                            opz_dieta.p100_a = ConvertToSingle(TX_p100a_p.Text)
                            opz_dieta.p100_v = ConvertToSingle(TX_p100a_v.Text)
                    End Select

                    ' The Single values must add up exactly. For example, 30 + 50 + 20 passes, but
                    ' 30 + 50 + 19 shows the error.
                    If opz_dieta.p100_c + opz_dieta.p100_a + opz_dieta.p100_v = 100 Then


                        ' When stato is none of 30, 31 or 32, it is left as it is, yet the diet
                        ' table is still initialized and shown.
                        If stato = 30 Then
                            'NUOVA DIETA A NUOVO CLIENTE
                            stato = 40
                            Popola_nuova_dieta()
                        ElseIf stato = 31 Then
                            'NUOVA DIETA A VECCHIO CLIENTE
                            stato = 41
                            caricaDB_vecchia_dieta()
                        ElseIf stato = 32 Then
                            Popola_nuova_dieta()
                            stato = 42
                        End If

                        Cursor.Current = Cursors.WaitCursor
                        Inizializza_tabella_dieta()
                        Mostra_form_dieta()
                    Else
                        MessageBox.Show("La somma delle percentuali alimenti deve essere pari a 100%.", "Errore - Dati errati", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If


                Else

                    MessageBox.Show("Selezionare almeno un'opzione in Percentuale alimenti.", "Errore - Dati mancanti", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If


            Else
                MessageBox.Show("Inserire il peso giornaliero prima di continuare.", "Errore - Dati mancanti", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Correggere i valori errati prima di continuare.", "Errore - Dati errati", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub


    ''' <summary>
    ''' Returns 0 for empty, non-numeric, zero or negative text, so "-3" and "abc" both give 0.
    ''' Otherwise it converts with Convert.ToSingle, which follows the current culture's decimal
    ''' separator.
    ''' </summary>
    Private Function ConvertToSingle(ByVal text As String) As Single
        ConvertToSingle = 0
        If IsNumeric(text) And text <> "" Then 'se è un valore numerico con un valore maggiore di 0
            If text > 0 Then
                ConvertToSingle = Convert.ToSingle(text)
            End If
        End If

    End Function

#End Region

End Class
