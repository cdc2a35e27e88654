Imports PetBowlDiet.My
Imports System.Reflection
Imports T = PetBowlDiet.db_alimentazione_defDataSetTableAdapters

''' <summary>
''' Clients, animals and diets: Nuovo cliente, Cerca e Carica, saving and reloading a diet, on a copy
''' of the database, through Home's buttons and the work form's own handlers.
''' </summary>
Public Class Test_Dati
    Implements IDisposable

    ''' <summary>
    ''' The one Home form from MyProject.Forms, kept so every test in this class drives the same
    ''' main window; Dispose closes it together with any other form left open.
    ''' </summary>
    Private home As Home

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts from fresh copies of the
    ''' data files. Home is shown and its load is run by DoEvents before the flags below are set,
    ''' because an unregistered start leaves versione_programma at 0 (see Test_Avvio); set
    ''' afterwards, the value holds for the test.
    ''' </summary>
    Public Sub New()
        Prepara_cartella()
        home = MyProject.Forms.Home
        home.Show()
        Application.DoEvents()
        ' Behind the licence check, as Home's hidden Basic button sets it.
        dati.versione_programma = 1
        ' Mandatory fields are enforced by default; one test turns this off to show that a client
        ' can then be saved with fields left empty.
        dati.d_obbligatori = True
        ' Emptied last, so message asserts see only what the test's own actions raise and nothing
        ' left from Home's start.
        Messaggi.Clear()
    End Sub

    ''' <summary>
    ''' Runs after each test. Risposta becomes Yes first so that any confirmation raised while a
    ''' form closes, such as the unsaved-diet warning, is accepted by the timer and the close goes
    ''' through.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Risposta = DialogResult.Yes
        ' ToList takes a snapshot, because closing a form removes it from Application.OpenForms
        ' while the loop is still running.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        ' Lets the pending closes finish before the next test's constructor shows Home again.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Builds a row in two passes. First, every column that is not AutoIncrement gets a default: ""
    ''' for strings, today for dates, 0 for any other type. CObj gives the inner If a common Object
    ''' type for Date and Integer. Second, the named values are written over those defaults.
    ''' Example: Riga(tab_clienti, "nome_cli", "Luca", "cognome_cli", "Verdi") has 4 values, so k
    ''' takes 0 and 2. An odd count of values makes v(k + 1) fail. AutoIncrement ids are left to the
    ''' table, and the returned row lets callers read them at once.
    ''' </summary>
    Private Function Riga(t As DataTable, ParamArray v() As Object) As DataRow
        Dim r = t.NewRow
        For Each c As DataColumn In t.Columns
            If Not c.AutoIncrement Then r(c) = If(c.DataType Is GetType(String), "", If(c.DataType Is GetType(Date), CObj(Today), 0))
        Next
        For k = 0 To v.Length - 1 Step 2
            r(CStr(v(k))) = v(k + 1)
        Next
        t.Rows.Add(r)
        Return r
    End Function

    ' Luca Verdi (rabbit Bun id 1, cat Tom id 2) and Anna Bianchi (dogs Rex id 3 and Max id 4, each
    ' with a diet of seven menus), as the program writes them.
    Private Sub Semina()
        Dim ds As New db_alimentazione_defDataSet
        Dim luca = Riga(ds.tab_clienti, "nome_cli", "Luca", "cognome_cli", "Verdi", "mail_cli", "luca@esempio.it", "tel_cli", "062")
        Dim anna = Riga(ds.tab_clienti, "nome_cli", "Anna", "cognome_cli", "Bianchi", "mail_cli", "anna@esempio.it", "tel_cli", "061")
        Riga(ds.tab_animali, "id_cli", luca("id_cli"), "nome_ani", "Bun", "specie_ani", "Coniglio", "peso_ani", 2)
        ' Each array holds owner row, name, species and weight, and the weight fills both peso_ani
        ' and peso_medio_a. Only "Cane" rows get a diet, so the seed holds 4 animals, 2 diets and
        ' 14 menus. Later tests count from these totals.
        For Each a In {New Object() {luca, "Tom", "Gatto", 4}, New Object() {anna, "Rex", "Cane", 10}, New Object() {anna, "Max", "Cane", 20}}
            Dim r = Riga(ds.tab_animali, "id_cli", a(0)("id_cli"), "nome_ani", a(1), "specie_ani", a(2), "peso_ani", a(3), "peso_medio_a", a(3), "eta_ani", 36,
                         "ster_ani", "Adulto", "Tipo_razza_ani", "Tutte le altre razze", "atfis_ani", "Sportivo")
            If a(2) = "Cane" Then
                ' Diets are named after the dog plus "_base", so Rex_base and Max_base are the
                ' names the grids are checked against.
                Dim d = Riga(ds.tab_diete, "id_ani", r("id_ani"), "nome_die", a(1) & "_base", "opzione_die", "300,100,0,0,1,False,False,False")
                ' One menu row per day, gio_menu 0 to 6, each with the same protein and weight.
                For g = 0 To 6
                    Riga(ds.tab_menu, "id_die", d("id_die"), "gio_menu", g, "t_prot", "Coniglio, coscia", "p_prot", 300)
                Next
            End If
        Next
        ' One adapter per table. UpdateAll saves the four tables in a single call, ordering the
        ' writes by the dataset's relations.
        Dim m As New T.TableAdapterManager With {.tab_clientiTableAdapter = New T.tab_clientiTableAdapter, .tab_animaliTableAdapter = New T.tab_animaliTableAdapter,
            .tab_dieteTableAdapter = New T.tab_dieteTableAdapter, .tab_menuTableAdapter = New T.tab_menuTableAdapter}
        m.UpdateAll(ds)
    End Sub

    ' The file read again with fresh adapters.
    Private Function Rileggi() As db_alimentazione_defDataSet
        ' New dataset and new adapters on every call, so asserts read what is in the file rather
        ' than rows held by the form's own dataset. Tests call it again after each action they
        ' check.
        Dim ds As New db_alimentazione_defDataSet
        Call New T.tab_clientiTableAdapter().Fill(ds.tab_clienti)
        Call New T.tab_animaliTableAdapter().Fill(ds.tab_animali)
        Call New T.tab_dieteTableAdapter().Fill(ds.tab_diete)
        Call New T.tab_menuTableAdapter().Fill(ds.tab_menu)
        Return ds
    End Function

    ' A mouse click on a grid cell: the cell becomes current, then CellClick runs.
    Private Sub Clic(g As DataGridView, r As Integer, c As Integer)
        ' Clearing first makes the assignment below a real change even when the target cell is
        ' already current, so the grid's current-cell handling runs every time.
        g.CurrentCell = Nothing
        g.CurrentCell = g.Rows(r).Cells(c)
        ' OnCellClick is protected, so it is reached by reflection. The event args take the column
        ' first, then the row.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(c, r)})
    End Sub

    ' Typing a weight in a diet slot and leaving the box.
    Private Sub Peso(a As Alimento_SP_cls, testo As String)
        a.peso.Text = testo
        ' Focus cannot really move here, so OnLostFocus is raised by reflection. The slot's own
        ' handler then checks the typed weight, as it would when the user leaves the box.
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(a.peso, {EventArgs.Empty})
    End Sub

    Private Function Fila(g As DataGridView, nome As String) As Integer
        ' Single throws when no row, or more than one row, has that name, so the seeded animal
        ' names must stay unique in the grid.
        Return g.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("nome_ani").Value = nome).Index
    End Function

    Private Function Giorno(w As work, g As Integer) As giorno_cls
        ' The first control of flow_settimana holds the days in order, index 0 to 6. The tests
        ' treat index 0 as Monday.
        Return CType(w.flow_settimana.Controls(0).Controls(g), giorno_cls)
    End Function

    ''' <summary>
    ''' Valid values for every field the mandatory check looks at. Tests overwrite single fields
    ''' afterwards to cause errors or to test formatting.
    ''' </summary>
    Private Sub Compila_animale(w As work, nome As String, specie As String)
        w.nome_ani_tbx.Text = nome
        w.specie_ani_CB.Text = specie
        w.tip_razza_ani_CB.Text = "Tutte le altre razze"
        w.stato_fisio_CB.Text = "Adulto"
        w.CB_att_fis.Text = "Sportivo"
        w.peso_ani_tb.Text = "10"
        w.peso_medio_ad_tb.Text = "12"
        w.eta_ani_tbx.Text = "36"
    End Sub

    ' Home > Nuova dieta, the cat Tom, options, proceed: the weekly grid of a new diet.
    Private Function Apri_griglia() As work
        ' Path through the UI: new diet from Home, a click on Tom's row in column 2, new diet,
        ' proceed. Asserting stato 40 stops a test early if the weekly grid did not open.
        home.nuova_dieta_b.PerformClick()
        Application.DoEvents()
        Dim w = MyProject.Forms.work
        Clic(w.DG_Animali, Fila(w.DG_Animali, "Tom"), 2)
        w.BT_nuova_dieta.PerformClick()
        w.proc_dieta_B.PerformClick()
        Application.DoEvents()
        Assert.Equal(40, w.stato)
        Return w
    End Function

    <Fact>
    Public Sub Nuovo_cliente_con_due_animali_salvato_e_poi_la_dieta()
        home.nuovo_cliente_b.PerformClick()
        Application.DoEvents()
        Dim w = MyProject.Forms.work
        Assert.Equal("Nuovo Cliente", w.Text)
        Assert.True(w.gb_nuovo.Visible)
        w.mail_cl_tbx.Text = "mario@esempio"
        w.nome_cl_tbx.Text = "Mario"
        ' "mario@esempio" has no dot after the @, so the box is coloured as soon as it is typed,
        ' and it stays coloured while another field is edited.
        Assert.Equal(Color.Tomato, w.mail_cl_tbx.BackColor)
        w.mail_cl_tbx.Text = "mario@esempio.it"
        w.cognome_cl_tbx.Text = "Rossi"
        w.tel_cl_tbx.Text = "0612345"
        Assert.Equal(SystemColors.Window, w.mail_cl_tbx.BackColor)
        Compila_animale(w, "Fido", "Cane")
        ' Weights with a decimal comma or a dot: the dot is shown as a comma.
        w.peso_ani_tb.Text = "7,5"
        w.peso_medio_ad_tb.Text = "12.5"
        Assert.Equal("12,5", w.peso_medio_ad_tb.Text)
        ' Notes of the animal shown, in EditForm; the form waits disabled meanwhile.
        w.note_ani_vis_bt.PerformClick()
        ' EditForm is shown, and the work form stays disabled until EditForm's exit button gives
        ' control back.
        Assert.False(w.Enabled)
        MyProject.Forms.EditForm.RichTextBox1.Text = "Allergico al pollo"
        MyProject.Forms.EditForm.BtnExit.PerformClick()
        Assert.True(w.Enabled)
        ' Adding a tab stores the current animal and clears the fields for the next one.
        w.BT_agg_tab_animale.PerformClick()
        Assert.Equal("", w.nome_ani_tbx.Text)
        Compila_animale(w, "Micio", "Gatto")
        ' The context menu handler is called directly with the item that would be clicked.
        ' Duplicating tab 1 adds a third animal named from the copied one.
        w.pum(1).Menu_cliccato(Nothing, New ToolStripItemClickedEventArgs(w.pum(1).duplica))
        Assert.Equal(3, w.numero_ani)
        Assert.Equal("copia Micio", w.nome_ani_tbx.Text)
        Risposta = DialogResult.Yes
        ' Removing tab 2 needs the Yes preset; afterwards 2 animals remain and the first tab is
        ' shown again.
        w.pum(2).Menu_cliccato(Nothing, New ToolStripItemClickedEventArgs(w.pum(2).elimina))
        Assert.Equal(2, w.numero_ani)
        Assert.Equal("Fido", w.nome_ani_tbx.Text)

        Messaggi.Clear()
        ' One save writes the client and both animals, then moves to the options of a new diet for
        ' the first animal.
        w.BT_salva_cl_e_dieta.PerformClick()
        Application.DoEvents()
        Assert.Equal({"Informazione - Salvataggio dati: I dati sono stati salvati correttamente."}, Messaggi)
        Assert.True(w.GB_nuova_dieta_opzioni.Visible)
        Assert.Equal("Nuova dieta per Fido - Opzioni", w.Text)
        ' 7.5 kg × 1000 × 0.03 = 225, the daily total in grams.
        Assert.Equal("225", w.TX_peso_tot_gg.Text)     ' 3 % of 7.5 kg

        Dim ds = Rileggi()
        Dim cl = ds.tab_clienti.Single()
        Assert.Equal({"Mario", "Rossi", "mario@esempio.it", "0612345"}, {cl.nome_cli, cl.cognome_cli, cl.mail_cli, cl.tel_cli})
        ' Sorted by name so Fido is first, whatever order the ids gave.
        Dim ani = ds.tab_animali.OrderBy(Function(a) a.nome_ani).ToList()
        Assert.Equal({"Fido", "Micio"}, ani.Select(Function(a) a.nome_ani))
        Assert.Equal({"Cane", "Gatto"}, ani.Select(Function(a) a.specie_ani))
        ' Both animals carry the id of the single saved client.
        Assert.All(ani, Sub(a) Assert.Equal(cl("id_cli"), a("id_cli")))
        Assert.Contains("Allergico al pollo", ani(0).Note_ani)
        ' The ! suffix makes Single literals. "7,5" typed with a comma and "12.5" typed with a dot
        ' both come back as numbers.
        Assert.Equal({7.5!, 12.5!}, {ani(0).peso_ani, ani(0).peso_medio_a})
        ' Micio keeps the weight 10 from Compila_animale.
        Assert.Equal(10, ani(1).peso_ani)
    End Sub

    <Fact>
    Public Sub Il_cliente_si_salva_solo_con_i_dati_obbligatori_corretti()
        home.nuovo_cliente_b.PerformClick()
        Dim w = MyProject.Forms.work
        ' With nothing entered, only the missing-data error is raised.
        w.salva_cl_b.PerformClick()
        Assert.Equal({"Errore - Dati mancanti: Inserire le informazioni mancanti prima di continuare."}, Messaggi)

        ' Wrong e-mail and phone are coloured, and errors are reported before missing data.
        Messaggi.Clear()
        w.mail_cl_tbx.Text = "mario.it"
        w.tel_cl_tbx.Text = "06-abc"
        w.salva_cl_b.PerformClick()
        ' Both wrong and missing fields are present at this point, yet only the wrong-data error
        ' is shown.
        Assert.Equal({"Errore - Dati errati: Correggere i valori errati prima di continuare."}, Messaggi)
        Assert.Equal(Color.Tomato, w.mail_cl_tbx.BackColor)
        Assert.Equal(Color.Tomato, w.tel_cl_tbx.BackColor)

        ' The animal not on screen is checked from its stored row: the first tab is left empty.
        Messaggi.Clear()
        w.mail_cl_tbx.Text = "mario@esempio.it"
        w.tel_cl_tbx.Text = "0612345"
        w.nome_cl_tbx.Text = "Mario"
        w.cognome_cl_tbx.Text = "Rossi"
        ' A second tab is added and the first tab is left empty. The check reads that stored empty
        ' row, so the save fails although the fields on screen are complete.
        w.BT_agg_tab_animale.PerformClick()
        Compila_animale(w, "Micio", "Gatto")
        w.salva_cl_b.PerformClick()
        Assert.Equal({"Errore - Dati mancanti: Inserire le informazioni mancanti prima di continuare."}, Messaggi)
        ' A refused save writes nothing, not even the client.
        Assert.Equal(0, Rileggi().tab_clienti.Count)

        ' Without d_obbligatori weight, age, e-mail and phone may stay empty.
        dati.d_obbligatori = False
        w.mail_cl_tbx.Text = ""
        w.tel_cl_tbx.Text = ""
        Risposta = DialogResult.Yes
        ' Removing the empty first tab, confirmed by the Yes preset, brings Micio into view.
        w.rimuovi_tab_animale(0)
        Assert.Equal("Micio", w.nome_ani_tbx.Text)
        w.peso_ani_tb.Text = ""
        w.eta_ani_tbx.Text = ""
        Messaggi.Clear()
        w.salva_cl_b.PerformClick()
        Assert.Equal({"Informazione - Salvataggio dati: I dati sono stati salvati correttamente."}, Messaggi)
        Assert.Equal("Micio", Rileggi().tab_animali.Single().nome_ani)
        ' An empty phone is stored as "", not as null.
        Assert.Equal("", Rileggi().tab_clienti.Single().tel_cli)
    End Sub

    <Fact>
    Public Sub Cerca_e_carica_filtra_gestisce_e_cancella()
        Semina()
        home.carica_cEc_b.PerformClick()
        Application.DoEvents()
        Dim w = MyProject.Forms.work
        Assert.Equal("Cerca e Carica", w.Text)
        Dim nomi = Function() w.DG_clienti.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("nome_ani").Value)).ToArray()
        ' One row per animal, in the order Bun, Max, Rex, Tom.
        Assert.Equal({"Bun", "Max", "Rex", "Tom"}, nomi())
        ' "verd" matches the first client's surname regardless of case, so only that client's two
        ' animals remain.
        w.TB_cerca.Text = "verd"
        Assert.Equal({"Bun", "Tom"}, nomi())
        ' Wildcards and brackets typed in the search are looked for as they are.
        w.TB_cerca.Text = "ver*di"
        Assert.Empty(nomi())
        w.TB_cerca.Text = "[Tom"
        Assert.Empty(nomi())
        w.TB_cerca.Text = ""
        ' The species buttons each filter on their own: dogs, cats, and all other species.
        w.RB_cane.Checked = True
        Assert.Equal({"Max", "Rex"}, nomi())
        w.RB_gatti.Checked = True
        Assert.Equal({"Tom"}, nomi())
        w.RB_altri.Checked = True
        Assert.Equal({"Bun"}, nomi())
        w.no_filter_bt.PerformClick()
        ' Only animals without a diet remain, and the check box caption changes while it is
        ' checked.
        w.chk_nn_diete.Checked = True
        Assert.Equal({"Bun", "Tom"}, nomi())
        Assert.Equal("Tutti i Clienti", w.chk_nn_diete.Text)
        w.chk_nn_diete.Checked = False
        Assert.Equal(4, nomi().Length)

        ' Rex's diet is listed and deleted.
        Clic(w.DG_clienti, 2, 2)
        Assert.Equal("Rex_base", w.DG_diete.Rows.Cast(Of DataGridViewRow).Single().Cells("nome_die").Value)
        Clic(w.DG_diete, 0, 2)
        Risposta = DialogResult.Yes
        w.BT_cancelladieta.PerformClick()
        Application.DoEvents()
        ' From 2 diets and 14 menus, the deleted diet takes its 7 menus with it.
        Assert.Equal(1, Rileggi().tab_diete.Count)
        Assert.Equal(7, Rileggi().tab_menu.Count)
        ' The animals grid is refreshed too, so Rex's diet count drops to 0.
        Assert.Equal(0, w.DG_Animali.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("nome_ani").Value = "Rex").Cells("n_diete").Value)

        ' Data management of Luca (button column), modify the phone, back to the lists.
        Clic(w.DG_clienti, 0, 10)
        Assert.True(w.gb_dati.Visible)
        Assert.Contains("Luca Verdi", w.rtxt_riassunto.Text)
        w.modificadati_BT.PerformClick()
        Assert.Equal("Modifica dati cliente", w.gb_nuovo.Text)
        Assert.Equal({"Luca", "Bun"}, {w.nome_cl_tbx.Text, w.nome_ani_tbx.Text})
        w.tel_cl_tbx.Text = "0699"
        w.salva_cl_b.PerformClick()
        ' Leaves the edit screen without another save. The phone was already written by the save
        ' button.
        w.tornanosave_cl_b.PerformClick()
        Assert.True(w.Gb_cEc.Visible)
        Assert.Equal("0699", Rileggi().tab_clienti.Single(Function(c) c.nome_cli = "Luca").tel_cli)

        ' Delete the animal Tom, then the client Anna with her dogs, Max's diet and its menus.
        Clic(w.DG_clienti, 3, 10)
        w.eliminadati_animale_BT.PerformClick()
        Application.DoEvents()
        Assert.Equal({"Bun", "Max", "Rex"}, nomi())
        Clic(w.DG_clienti, 1, 10)
        Messaggi.Clear()
        ' Deleting Max's owner also removes the other dog, Max's diet and its menus, with a single
        ' message that names the client.
        w.eliminadati_cliente_BT.PerformClick()
        Application.DoEvents()
        Assert.Contains("riguardanti -> Anna.", Messaggi.Single())
        Assert.Equal({"Bun"}, nomi())
        Dim ds = Rileggi()
        Assert.Equal("Luca", ds.tab_clienti.Single().nome_cli)
        Assert.Equal("Bun", ds.tab_animali.Single().nome_ani)
        Assert.Equal(0, ds.tab_diete.Count)
        Assert.Equal(0, ds.tab_menu.Count)
    End Sub

    <Fact>
    Public Sub Rimuovere_un_animale_salvato_lascia_gli_id_degli_altri()
        Semina()
        home.carica_cEc_b.PerformClick()
        Dim w = MyProject.Forms.work
        Clic(w.DG_clienti, 0, 10)
        w.modificadati_BT.PerformClick()
        Risposta = DialogResult.Yes
        ' Bun (id 1) is removed from the file at once; Tom (id 2) must not take id 3, Anna's Rex.
        w.rimuovi_tab_animale(0)
        Assert.Equal("Tom", w.nome_ani_tbx.Text)
        w.salva_cl_b.PerformClick()
        Dim ds = Rileggi()
        ' In the file's order the rows are Tom, Rex, Max. Tom is updated in place under id 2
        ' rather than re-inserted.
        Assert.Equal({"Tom", "Rex", "Max"}, ds.tab_animali.Select(Function(a) a.nome_ani))
        Assert.Equal(2, ds.tab_animali.Single(Function(a) a.nome_ani = "Tom").id_ani)
    End Sub

    <Fact>
    Public Sub Dieta_salvata_sovrascritta_e_ricaricata()
        Semina()
        Dim w = Apri_griglia()
        Dim g0 = Giorno(w, 0), g1 = Giorno(w, 1)
        ' Index 0 is "---", the empty choice. Food texts are read back, not hard-coded, because
        ' the lists come from the database.
        g0.A0.lista_a.SelectedIndex = 1
        g1.A0.lista_a.SelectedIndex = 2
        g1.A1.lista_a.SelectedIndex = 1
        Peso(g1.A1, "50")
        Dim cibi = {g0.A0.lista_a.Text, g1.A0.lista_a.Text, g1.A1.lista_a.Text}
        ' The Yes preset answers any confirmation the save may raise.
        Risposta = DialogResult.Yes
        w.BT_save_dieta.PerformClick()
        Application.DoEvents()
        Assert.Equal("Informazione - Salvataggio dati: I dati sono stati salvati correttamente.", Messaggi.Last())
        ' After the save, dieta_id_editor holds the id of the saved diet.
        Dim id = w.dieta_id_editor
        Assert.Equal("Tom_diet", Rileggi().tab_diete.FindByid_die(id).nome_die)

        ' Same name again: overwritten after confirmation.
        Peso(g1.A1, "70")
        Messaggi.Clear()
        w.BT_save_dieta.PerformClick()
        Application.DoEvents()
        ' Saving again under the same name asks first. With Yes the rows are replaced, not added.
        Assert.Equal("Attenzione - Salvataggio: La dieta verrà sovrascritta. Procedere comunque?", Messaggi.First())
        Dim ds = Rileggi()
        ' Still 3 diets: the 2 seeded ones plus Tom's one, overwritten.
        Assert.Equal(3, ds.tab_diete.Count)
        Dim menu = ds.tab_menu.Where(Function(m) m("id_die") = id).OrderBy(Function(m) m("gio_menu")).ToList()
        ' All seven day rows are stored even for empty days, where the food column is null.
        Assert.Equal({0, 1, 2, 3, 4, 5, 6}, menu.Select(Function(m) CInt(m("gio_menu"))))
        ' A weight that was not typed is saved as 120. The typed one keeps its last value, 70.
        Assert.Equal({cibi(0), "120"}, {menu(0)("t_prot"), CStr(menu(0)("p_prot"))})
        Assert.Equal({cibi(1), "120", cibi(2), "70"}, {menu(1)("t_prot"), CStr(menu(1)("p_prot")), menu(1)("t_veg"), CStr(menu(1)("p_veg"))})
        Assert.True(menu(2).IsNull("t_prot"))

        ' Closed, then loaded again from Cerca e Carica with the same foods and quantities.
        w = Ricarica(w)
        g0 = Giorno(w, 0) : g1 = Giorno(w, 1)
        Assert.Equal({cibi(0), "120", cibi(1), "120", cibi(2), "70"}, {g0.A0.lista_a.Text, g0.A0.peso.Text, g1.A0.lista_a.Text, g1.A0.peso.Text, g1.A1.lista_a.Text, g1.A1.peso.Text})
    End Sub

    ' The diet grid closed, then Tom's diet loaded again from Cerca e Carica.
    Private Function Ricarica(w As work) As work
        w.BT_esci.PerformClick()
        Application.DoEvents()
        home.carica_cEc_b.PerformClick()
        Application.DoEvents()
        w = MyProject.Forms.work
        Clic(w.DG_clienti, Fila(w.DG_clienti, "Tom"), 2)
        Clic(w.DG_diete, 0, 2)
        w.BT_carica_dieta.PerformClick()
        Application.DoEvents()
        Assert.Equal("Carica dieta per Tom: Tom_diet", w.Text)
        Return w
    End Function

    <Fact>
    Public Sub Sovrascrivere_la_dieta_svuota_lo_spazio_tolto()
        Semina()
        Dim w = Apri_griglia()
        Giorno(w, 0).A0.lista_a.SelectedIndex = 1
        Giorno(w, 1).A0.lista_a.SelectedIndex = 2
        Dim cibo = Giorno(w, 1).A0.lista_a.Text
        Risposta = DialogResult.Yes
        w.BT_save_dieta.PerformClick()
        ' Monday's food removed ("---"): the incomplete slot is dropped and the diet overwritten.
        Giorno(w, 0).A0.lista_a.SelectedIndex = 0
        Messaggi.Clear()
        w.BT_save_dieta.PerformClick()
        Assert.Contains("Attenzione - Salvataggio: La dieta verrà sovrascritta. Procedere comunque?", Messaggi)
        w = Ricarica(w)
        ' After reload the emptied slot shows "---" and weight 0, and day 1 is unchanged.
        Assert.Equal({"---", "0", cibo, "120"}, {Giorno(w, 0).A0.lista_a.Text, Giorno(w, 0).A0.peso.Text, Giorno(w, 1).A0.lista_a.Text, Giorno(w, 1).A0.peso.Text})
    End Sub

    <Fact>
    Public Sub Dopo_la_gestione_dati_le_liste_tornano_alla_selezione()
        Semina()
        home.carica_cEc_b.PerformClick()
        Application.DoEvents()
        Dim w = MyProject.Forms.work
        ' Rex deleted from the data screen: nothing of his stays selected.
        Clic(w.DG_clienti, Fila(w.DG_clienti, "Rex"), 10)
        Risposta = DialogResult.Yes
        w.eliminadati_animale_BT.PerformClick()
        Application.DoEvents()
        ' The form returns to stato 10 with the diet buttons off and all three ids at 0, so
        ' nothing of the deleted animal is left selected.
        Assert.Equal(10, w.stato)
        Assert.False(w.BT_nuovadieta_per.Enabled Or w.BT_carica_dieta.Enabled Or w.BT_cancelladieta.Enabled)
        Assert.Equal({0, 0, 0}, {w.animale_id_select, w.dieta_id_editor, w.cliente_id_editor})
        ' Max's diet, the one left in the list, is selected and loaded.
        Clic(w.DG_diete, 0, 2)
        Assert.True(w.BT_carica_dieta.Enabled)
        w.BT_carica_dieta.PerformClick()
        Application.DoEvents()
        Assert.Equal("Carica dieta per Max: Max_base", w.Text)
    End Sub

    <Fact>
    Public Sub Il_salvataggio_della_dieta_rifiuta_errori_e_nome_vuoto_e_chiede_se_sovrascrivere()
        Semina()
        Dim w = Apri_griglia()
        Dim a = Giorno(w, 0).A1
        a.lista_a.SelectedIndex = 1
        Peso(a, "30")
        ' An empty name is refused before the slots are checked.
        w.TX_nome_dieta.Text = ""
        w.BT_save_dieta.PerformClick()
        Assert.Equal({"Errore - Dati mancanti: Inserire il nome della dieta prima di continuare."}, Messaggi)
        w.TX_nome_dieta.Text = "Tom_diet"
        Peso(a, "trenta")
        Messaggi.Clear()
        w.BT_save_dieta.PerformClick()
        ' A weight that is not a number is an error in the diet, and nothing is written: the file
        ' still has the 2 seeded diets.
        Assert.Equal({"Errore - Dieta: E' presente un errore nella dieta."}, Messaggi)
        Assert.Equal(2, Rileggi().tab_diete.Count)

        Peso(a, "30")
        Risposta = DialogResult.Yes
        w.BT_save_dieta.PerformClick()
        Assert.Equal(3, Rileggi().tab_diete.Count)
        ' Overwrite declined: the file keeps 30.
        Peso(a, "40")
        ' With No the overwrite is declined and the file keeps the earlier weight.
        Risposta = DialogResult.No
        Messaggi.Clear()
        w.BT_save_dieta.PerformClick()
        Assert.Equal({"Attenzione - Salvataggio: La dieta verrà sovrascritta. Procedere comunque?"}, Messaggi)
        Assert.Equal(30, Rileggi().tab_menu.Single(Function(m) m("id_die") = w.dieta_id_editor AndAlso m("gio_menu") = 0)("p_veg"))
        ' The unsaved change still asks before the grid is closed.
        Risposta = DialogResult.No
        Messaggi.Clear()
        ' The unsaved 40 triggers the close warning. With No the form stays open.
        w.BT_esci.PerformClick()
        Assert.Equal({"Attenzione - Chiusura finestra: La finestra attuale verrà chiusa causando la perdita dei dati non salvati." & Environment.NewLine & "Procedere comunque?"}, Messaggi)
        Assert.True(w.Visible)
        ' Another name saves a second diet beside the first.
        w.TX_nome_dieta.Text = "Tom_bis"
        Risposta = DialogResult.Yes
        w.BT_save_dieta.PerformClick()
        Dim ds = Rileggi()
        Assert.Equal({"Max_base", "Rex_base", "Tom_bis", "Tom_diet"}, ds.tab_diete.Select(Function(d) d.nome_die).OrderBy(Function(n) n))
        Assert.Equal(40, ds.tab_menu.Single(Function(m) m("id_die") = w.dieta_id_editor AndAlso m("gio_menu") = 0)("p_veg"))
        ' Renamed again, then "Salva e stampa": a third diet, the others unchanged.
        w.TX_nome_dieta.Text = "Tom_ter"
        Peso(a, "50")
        ' The print button saves under the current name too, creating Tom_ter and leaving Tom_bis
        ' at 40.
        w.BT_save_print.PerformClick()
        Application.DoEvents()
        ds = Rileggi()
        Assert.Equal({"Max_base", "Rex_base", "Tom_bis", "Tom_diet", "Tom_ter"}, ds.tab_diete.Select(Function(d) d.nome_die).OrderBy(Function(n) n))
        Assert.Equal(40, ds.tab_menu.Single(Function(m) m("id_die") = ds.tab_diete.Single(Function(d) d.nome_die = "Tom_bis")("id_die") AndAlso m("gio_menu") = 0)("p_veg"))
    End Sub

    <Fact>
    Public Sub Spazio_libero_di_una_dieta_Special_ricaricata()
        Semina()
        ' Max's Monday with a food in the free slot, as a Special diet stores it.
        Dim ds = Rileggi()
        ' Max's diet is the second one seeded, so its id_die is 2.
        Dim lunedi = ds.tab_menu.Single(Function(m) m("id_die") = 2 AndAlso m("gio_menu") = 0)
        lunedi("t_croc") = "4###Olio di girasole"
        lunedi("p_croc") = 2
        ' Update with an array writes just this modified row.
        Call New T.tab_menuTableAdapter().Update({lunedi})
        dati.versione_programma = 3
        home.carica_cEc_b.PerformClick()
        Application.DoEvents()
        Dim w = MyProject.Forms.work
        Clic(w.DG_clienti, Fila(w.DG_clienti, "Max"), 2)
        Clic(w.DG_diete, 0, 2)
        w.BT_carica_dieta.PerformClick()
        Application.DoEvents()
        Dim g = Giorno(w, 0), a = g.A10
        Assert.True(a.is_special)
        Assert.Equal({"Olio omega-6", "Olio di girasole", "2"}, {a.lista_c.Text, a.lista_a.Text, a.peso.Text})
        ' The saved weight is locked, and the day's menu unlocks it.
        Assert.False(a.peso.Enabled)
        ' The day's menu handler is called directly with the unlock item as the clicked one.
        g.menu_cliccato(g.giorno_menu, New ToolStripItemClickedEventArgs(g.sblocco_g))
        Assert.True(a.peso.Enabled)
        ' A wrong weight, then another category: the emptied slot is no error and the diet saves.
        Peso(a, "due")
        ' Choosing another category empties the slot, so the invalid "due" no longer counts as an
        ' error.
        a.lista_c.SelectedItem = "Olio omega-3"
        Risposta = DialogResult.Yes
        Messaggi.Clear()
        w.BT_save_dieta.PerformClick()
        Assert.Equal("Informazione - Salvataggio dati: I dati sono stati salvati correttamente.", Messaggi.Last())
        ' The emptied free slot is saved as null.
        Assert.True(Rileggi().tab_menu.Single(Function(m) m("id_die") = 2 AndAlso m("gio_menu") = 0).IsNull("t_croc"))
    End Sub

End Class
