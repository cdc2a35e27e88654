Imports System.Reflection
Imports Mono.Data.Sqlite
Imports PetBowlDiet.My

''' <summary>
''' New diet: options page and automatic parameters, the weekly grid and its day menu, the nutrient
''' report; the nutrient totals and alerts, the food file.
''' </summary>
Public Class Test_Dieta

    Private Const Privato As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Adds a client and one animal to the database copy; returns the animal id.</summary>
    Private Function Aggiungi_animale(nome As String, specie As String, ster As String, razza As String, atfis As String,
                                      peso As Single, peso_medio As Single) As Integer
        ' The relative file name resolves against the current directory, so the rows land in
        ' whatever copy of the database sits there when the test runs; every test calls
        ' Prepara_cartella before adding animals.
        Using c As New SqliteConnection("Data Source=db_alimentazione_def.db")
            c.Open()
            ' The batch runs in order: the client insert comes first so the first
            ' last_insert_rowid() gives the new client's id for id_cli, and the final SELECT
            ' returns the animal's id. Age 24, sex, breed, weight class and food type are fixed;
            ' only the fields the diet calculation reads are parameters, and every call adds one
            ' more identical client.
            Dim cmd As New SqliteCommand("INSERT INTO tab_clienti (nome_cli, cognome_cli) VALUES ('Anna', 'Rossi');" &
                "INSERT INTO tab_animali (id_cli, nome_ani, eta_ani, specie_ani, ses_ani, razza_ani, peso_ani, ff_ani, ster_ani, " &
                "atfis_ani, cibo_ani, Tipo_razza_ani, peso_medio_a) VALUES (last_insert_rowid(), @n, 24, @s, 'f', 'Meticcio', @p, " &
                "'Normopeso', @st, @a, 'Cibo fresco', @r, @pm); SELECT last_insert_rowid();", c)
            cmd.Parameters.AddWithValue("@n", nome)
            cmd.Parameters.AddWithValue("@s", specie)
            cmd.Parameters.AddWithValue("@p", peso)
            cmd.Parameters.AddWithValue("@st", ster)
            cmd.Parameters.AddWithValue("@a", atfis)
            cmd.Parameters.AddWithValue("@r", razza)
            cmd.Parameters.AddWithValue("@pm", peso_medio)
            ' ExecuteScalar returns the first column of the only row that the final SELECT
            ' produces; SQLite returns it as a 64-bit integer, so CInt narrows it.
            Return CInt(cmd.ExecuteScalar())
        End Using
    End Function

    ''' <summary>From Home at the given tier: Nuova dieta, click the animal in the grid, then "Nuova dieta".</summary>
    Private Function Apri_opzioni(id_ani As Integer, tier As Integer) As work
        ' Home is shown and the message queue pumped before the tier is set, so the form has
        ' loaded; the tests use tier 0 for the demo behaviour and 3 for the dog and cat option
        ' boxes.
        MyProject.Forms.Home.Show()
        Application.DoEvents()
        dati.versione_programma = tier
        MyProject.Forms.Home.nuova_dieta_b.PerformClick()
        Application.DoEvents()
        Dim w As work = MyProject.Forms.work
        ' First throws if no grid row carries the id in its first cell, which would mean the
        ' animal inserted above was not loaded into the grid.
        Dim r As Integer = (From x As DataGridViewRow In w.DG_Animali.Rows Where CInt(x.Cells(0).Value) = id_ani).First().Index
        ' The current cell is set before the protected OnCellClick is invoked, so the grid is in
        ' the same state a real mouse click would leave before raising CellClick.
        w.DG_Animali.CurrentCell = w.DG_Animali.Rows(r).Cells(2)
        GetType(DataGridView).GetMethod("OnCellClick", Privato).Invoke(w.DG_Animali, {New DataGridViewCellEventArgs(2, r)})
        w.BT_nuova_dieta.PerformClick()
        Application.DoEvents()
        Return w
    End Function

    ''' <summary>
    ''' The first control of flow_settimana holds the seven day controls in week order: index 0 is
    ''' Monday and 1 is Tuesday, as the paste label "Incolla menu di Lunedì" confirms.
    ''' </summary>
    Private Function Giorno(w As work, gg As Integer) As giorno_cls
        Return CType(w.flow_settimana.Controls(0).Controls(gg), giorno_cls)
    End Function

    ''' <summary>
    ''' Raises LostFocus through the protected method; the tests rely on it to commit a typed
    ''' quantity, and only after it do the totals reflect the new weight.
    ''' </summary>
    Private Sub Perde_fuoco(c As Control)
        GetType(Control).GetMethod("OnLostFocus", Privato).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Risposta is switched to Yes only for the closing so any question asked on close is answered
    ''' yes, and then goes back to OK for the next steps.
    ''' </summary>
    Private Sub Chiudi_tutto()
        Risposta = DialogResult.Yes
        ' OpenForms is copied with ToList because each Close removes a form from the collection
        ' being enumerated.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Application.DoEvents()
        Risposta = DialogResult.OK
        ' Assigning Nothing to the My.Forms default instance disposes it, so the next access to
        ' MyProject.Forms.work builds a fresh form with no state from this test.
        MyProject.Forms.work = Nothing
    End Sub

    <Fact>
    Public Sub Nuova_dieta_opzioni_del_cane_e_anamnesi()
        Prepara_cartella()
        Dim id = Aggiungi_animale("Fido", "Cane", "Adulto", "Tutte le altre razze", "Molto attivo /vive libero", 10, 10)
        Try
            Dim w = Apri_opzioni(id, 0)
            Assert.True(w.GB_nuova_dieta_opzioni.Visible)
            Assert.Equal("Nuova dieta per Fido - Opzioni", w.Text)
            ' 31.1 * 10 + 70 = 381; active: x 1.2; 10 kg at 3 % = 300 g; adult dog minimums.
            Assert.Equal("381", w.rer_bas_LAB.Text)
            ' 381 kcal times 1.2 for the very active dog gives 457.2; the expected strings use a
            ' comma decimal separator, so these checks hold only under a culture that formats
            ' numbers that way.
            Assert.Equal("457,2", w.rer_mant_LAB.Text)
            Assert.Equal("(Peso calcolato: 300 g)", w.Label_pesosuggerito.Text)
            Assert.Equal("300", w.TX_peso_tot_gg.Text)
            Assert.Equal(1, w.opz_dieta.Tab_minimi)
            Assert.Contains("Attività fisica: Molto attivo /vive libero", w.RT_anamnesi_animale.Text)

            ' The diet has to be built with proc_dieta_B before the animal report button is used;
            ' the report then shows the animal's data in report_anam.
            w.proc_dieta_B.PerformClick()
            Application.DoEvents()
            w.BT_report_ani.PerformClick()
            Application.DoEvents()
            Assert.Contains("Nome: Fido", MyProject.Forms.report_anam.RCT_anam.Text)
            Assert.Contains("Stato fisiologico: Adulto", MyProject.Forms.report_anam.RCT_anam.Text)
        Finally
            ' Closing in Finally resets the forms even when an assertion fails, so the next test
            ' does not inherit open windows.
            Chiudi_tutto()
        End Try
    End Sub

    <Fact>
    Public Sub Griglia_settimanale_menu_del_giorno_e_ricalcolo()
        Prepara_cartella()
        Dim id = Aggiungi_animale("Fido", "Cane", "Adulto", "Tutte le altre razze", "Molto attivo /vive libero", 10, 10)
        Try
            Dim w = Apri_opzioni(id, 0)
            w.proc_dieta_B.PerformClick()
            Application.DoEvents()
            ' 40 is the state after a first build; the rebuild after going back to the options
            ' reports 42 instead.
            Assert.Equal(40, w.stato)
            ' Messaggi collects the messages shown; at tier 0 the build announces that only three
            ' categories are available.
            Assert.Contains(Messaggi, Function(m) m.Contains("solamente tre categorie"))
            Assert.Equal(7, w.flow_settimana.Controls(0).Controls.Count)
            Dim lun = Giorno(w, 0), mar = Giorno(w, 1)
            ' Demo layout: animal proteins (the whole daily weight), vegetables, carbohydrates.
            Assert.Equal(3, lun.Controls.Count)
            ' The animal protein slot receives the whole 300 g daily weight and is locked until
            ' the day menu unlocks it.
            Assert.Equal("300", lun.A0.peso.Text)
            Assert.False(lun.A0.peso.Enabled)

            lun.A0.lista_a.SelectedItem = "Pollo, petto senza pelle"
            Assert.Equal("42,86", w.TX_peso.Text)     ' 300 g / 7 days
            Assert.Equal("72,13", w.TX_kal.Text)      ' 168.3 kcal x 3 / 7
            Assert.True(w.ic_allerta_dieta.Visible)   ' far below 457.2 kcal and the minimums
            ' A typed weight counts only after Perde_fuoco commits it; the food is selected
            ' afterwards, and the totals then include the 50 g of carrots.
            lun.A1.peso.Text = "50"
            Perde_fuoco(lun.A1.peso)
            lun.A1.lista_a.SelectedItem = "Carote"
            ' (300 + 50) g / 7 = 50, because only Monday holds food so far.
            Assert.Equal("50", w.TX_peso.Text)
            ' The day's 521.51 kcal (the single-day view below shows it) divided by 7 gives 74.5.
            Assert.Equal("74,5", w.TX_kal.Text)
            ' Proteins per 100 g of dry weight: (65.43 + 0.475) / (350 - 245.295) x 100.
            Assert.Equal("62,94", w.TX_p100proteine.Text)

            ' Day menu: copy Monday, paste on Tuesday.
            lun.menu_cliccato(lun.giorno_menu, New ToolStripItemClickedEventArgs(lun.copia_g))
            ' Showing Tuesday's menu runs its opening code, which labels the paste entry with the
            ' copied day, as checked on the next line.
            mar.giorno_menu.Show(mar, New Point(5, 5))
            Application.DoEvents()
            Assert.Equal("Incolla menu di Lunedì", mar.incolla_g.Text)
            mar.menu_cliccato(mar.giorno_menu, New ToolStripItemClickedEventArgs(mar.incolla_g))
            mar.giorno_menu.Close()
            Assert.Equal("Carote", mar.A1.lista_a.SelectedItem)
            Assert.Equal("50", mar.A1.peso.Text)
            ' Monday and Tuesday now weigh 350 g each: 700 / 7 = 100.
            Assert.Equal("100", w.TX_peso.Text)

            ' The info entry switches the panel to that single day, so weight and energy are no
            ' longer divided by 7.
            mar.menu_cliccato(mar.giorno_menu, New ToolStripItemClickedEventArgs(mar.informa_g))
            Assert.Equal("Valori nutrizionali giornalieri: Martedì", w.info_dieta_gb.Text)
            Assert.Equal("350", w.TX_peso.Text)
            Assert.Equal("521,51", w.TX_kal.Text)
            ' BT_dieta_tot brings the panel back to the weekly averages.
            w.BT_dieta_tot.PerformClick()
            Assert.Equal("Valori nutrizionali medi giornalieri", w.info_dieta_gb.Text)

            ' Unlock and lock again Monday's preset weight; Tuesday's stays locked.
            lun.menu_cliccato(lun.giorno_menu, New ToolStripItemClickedEventArgs(lun.sblocco_g))
            Assert.True(lun.A0.peso.Enabled)
            Assert.False(mar.A0.peso.Enabled)
            ' The same menu entry toggles: once the weight is unlocked its text becomes "Blocca",
            ' and the second click locks it again.
            Assert.Equal("Blocca", lun.sblocco_g.Text)
            lun.menu_cliccato(lun.giorno_menu, New ToolStripItemClickedEventArgs(lun.sblocco_g))
            Assert.False(lun.A0.peso.Enabled)

            ' At tier 0 the nutrient report does not open; only the demo message is recorded.
            w.b_nutrienti.PerformClick()
            Assert.Contains(Messaggi, Function(m) m.StartsWith("Pet Bowl Diet - Demo: Questa funzionalità non è attiva"))

            ' Back to the options, a new daily weight: the quantities are recomputed, the foods stay.
            Risposta = DialogResult.Yes
            w.BT_back2.PerformClick()
            Risposta = DialogResult.OK
            Assert.True(w.GB_nuova_dieta_opzioni.Visible)
            Assert.Equal("Torna alla dieta", w.proc_dieta_B.Text)
            w.TX_peso_tot_gg.Text = "400"
            w.proc_dieta_B.PerformClick()
            Application.DoEvents()
            ' 42 marks a rebuild of a diet that already has foods.
            Assert.Equal(42, w.stato)
            ' The Monday control is fetched again instead of reusing the earlier reference, since
            ' the week is rebuilt.
            lun = Giorno(w, 0)
            Assert.Equal("Pollo, petto senza pelle", lun.A0.lista_a.SelectedItem)
            ' The locked protein slot follows the new 400 g daily weight while the chosen food is
            ' kept.
            Assert.Equal("400", lun.A0.peso.Text)
            Assert.Equal("Carote", Giorno(w, 1).A1.lista_a.SelectedItem)
        Finally
            Chiudi_tutto()
        End Try
    End Sub

    <Fact>
    Public Sub Report_nutrienti_del_gatto_e_top10()
        Prepara_cartella()
        Dim id = Aggiungi_animale("Micia", "Gatto", "Adulto", "Tutte le altre razze", "Attività media / può uscire", 4, 4)
        Try
            Dim w = Apri_opzioni(id, 3)
            Assert.True(w.GB_opz_gatto.Visible)
            ' At tier 3 the cat options box is visible, and the maintenance energy for this 4 kg
            ' cat is 194.4 kcal.
            Assert.Equal("194,4", w.rer_mant_LAB.Text)
            w.RB_gatto_1.Checked = True              ' 90 % animal part, 10 % vegetables
            w.proc_dieta_B.PerformClick()
            Application.DoEvents()
            Dim lun = Giorno(w, 0)
            ' Special cat: the animal part is shared by animal proteins and offal.
            Assert.Equal("54", lun.A0.peso.Text)
            Assert.Equal("54", lun.A3.peso.Text)
            Assert.Equal("12", lun.A1.peso.Text)
            lun.A0.lista_a.SelectedItem = "Pollo, petto senza pelle"
            ' The free slot: a category, then one of its foods, in its unit (spoons of 15 g).
            Assert.True(lun.A10.is_special)
            lun.A10.lista_c.SelectedItem = "Olio omega-6"
            lun.A10.lista_a.SelectedItem = "Olio di girasole"
            lun.A10.peso.Text = "1"
            Perde_fuoco(lun.A10.peso)
            ' The slot records the chosen category index (4) in dieta_tab_categoria, indexed by
            ' day and slot.
            Assert.Equal(4, dati.dieta_tab_categoria(0, 10))
            ' Slots with a preset weight but no food do not count: only the 54 g of chicken and
            ' the 15 g spoon of oil make up the total.
            Assert.Equal("9,86", w.TX_peso.Text)      ' (54 + 15) g / 7

            w.b_nutrienti.PerformClick()
            Application.DoEvents()
            Dim r = MyProject.Forms.report_nut
            Assert.True(r.Visible)
            ' 57 rows, one for each nutrient index 0 to 56 that val_n_dieta holds.
            Assert.Equal(57, r.tabella_nut.Rows.Count)
            Assert.Equal("Valori medi giornalieri", r.titolo1.Text)
            ' Row 2 is proteins: 21.81 g per 100 g of chicken times 0.54 for the 54 g, divided by
            ' 7, compared to three decimals.
            Assert.Equal(21.81! * 0.54! / 7, CSng(r.tabella_nut.Rows(2).Cells(1).Value), 3)
            ' Row 0 is energy; its minimum is the 194.4 kcal maintenance value, and the row is red
            ' because one chicken day averaged over the week falls far short.
            Assert.StartsWith("Valore minimo: 194,4", r.tabella_nut.Rows(0).Cells(1).ToolTipText)
            Assert.StartsWith("Valore minimo consigliato: ", r.tabella_nut.Rows(2).Cells(1).ToolTipText)
            Assert.StartsWith("Nessun valore minimo consigliato", r.tabella_nut.Rows(1).Cells(1).ToolTipText)
            Assert.Equal(Color.Red, r.tabella_nut.Rows(0).Cells(1).Style.ForeColor)

            ' A right-click on the column header (the grid reports row -1 there) lists nothing.
            GetType(report_nut).GetMethod("tabella_nut_CellMouseEnter", Privato).Invoke(r, {r.tabella_nut, New DataGridViewCellEventArgs(1, -1)})
            ' With row -1 the menu handler opens nothing, so nut_consigliati stays hidden.
            r.nut_menu_apri(r.tabella_nut, New DataGridViewCellMouseEventArgs(1, -1, 5, 5, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)))
            Assert.False(MyProject.Forms.nut_consigliati.Visible)
            ' Right-click on the proteins row.
            GetType(DataGridView).GetMethod("OnCellMouseEnter", Privato).Invoke(r.tabella_nut, {New DataGridViewCellEventArgs(1, 2)})
            GetType(DataGridView).GetMethod("OnCellMouseClick", Privato).Invoke(r.tabella_nut,
                {New DataGridViewCellMouseEventArgs(1, 2, 5, 5, New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))})
            Dim n = MyProject.Forms.nut_consigliati
            Assert.Equal("Top10 alimenti che apportano Proteine:", n.Text)
            ' The list has one food per line, as "name [category]", with the best source first.
            Dim righe = n.elenco.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
            Assert.Equal(10, righe.Length)
            Assert.Equal("Tonno [Pesce]", righe(0))
            Assert.Equal("Manzo, coscia [Fonti di proteine animali]", righe(1))
        Finally
            Chiudi_tutto()
        End Try
    End Sub

    <Fact>
    Public Sub Quantita_con_la_virgola_o_con_il_punto()
        Prepara_cartella()
        Dim id = Aggiungi_animale("Micia", "Gatto", "Adulto", "Tutte le altre razze", "Attività media / può uscire", 4, 4)
        Try
            Dim w = Apri_opzioni(id, 3)
            w.RB_gatto_1.Checked = True
            w.proc_dieta_B.PerformClick()
            Application.DoEvents()
            Dim a = Giorno(w, 0).A10
            a.lista_c.SelectedItem = "Olio omega-6"
            a.lista_a.SelectedItem = "Olio di girasole"
            ' One and a half spoons of 15 g, however the decimal separator is typed.
            For Each testo In {"1,5", "1.5"}
                a.peso.Text = testo
                Perde_fuoco(a.peso)
                ' Both separators parse to the same 1.5 spoons.
                Assert.Equal(1.5!, dati.dieta_tab_quantita(0, 10))
                ' The oil alone makes up the total, 1.5 × 15 g = 22.5 g, because the preset slots
                ' have no food yet.
                Assert.Equal(22.5!, dati.peso_dieta_totale, 3)
            Next
        Finally
            Chiudi_tutto()
        End Try
    End Sub

    <Fact>
    Public Sub Anamnesi_con_le_note_dell_animale()
        Prepara_cartella()
        Dim id = Aggiungi_animale("Fido", "Cane", "Adulto", "Tutte le altre razze", "Sportivo", 10, 10)
        ' The notes as EditForm stores them, in RTF.
        Using rtb As New RichTextBox With {.Text = "Allergico al pollo."}, c As New SqliteConnection("Data Source=db_alimentazione_def.db")
            c.Open()
            Dim cmd As New SqliteCommand("UPDATE tab_animali SET Note_ani = @n WHERE id_ani = @id", c)
            cmd.Parameters.AddWithValue("@n", rtb.Rtf)
            cmd.Parameters.AddWithValue("@id", id)
            cmd.ExecuteNonQuery()
        End Using
        Try
            Dim w = Apri_opzioni(id, 0)
            ' The anamnesis shows the notes as plain text after the "Note:" label; the split keeps
            ' only the part after the last label.
            Assert.Equal("Allergico al pollo.", w.RT_anamnesi_animale.Text.Split({"Note:"}, StringSplitOptions.None).Last().Trim())
        Finally
            Chiudi_tutto()
        End Try
    End Sub

    <Fact>
    Public Sub Special_cane_con_ossa_polpose_ogni_giorno_il_peso_giornaliero()
        Prepara_cartella()
        Dim id = Aggiungi_animale("Fido", "Cane", "Adulto", "Tutte le altre razze", "Attività media / può uscire", 10, 10)
        Try
            Dim w = Apri_opzioni(id, 3)
            ' At tier 3 the dog options box is shown instead of the cat one.
            Assert.True(w.GB_opz_cane.Visible)
            w.RB_cane_1.Checked = True               ' 80 % animal part, 20 % vegetables
            w.RB_cane_o1_s.Checked = True            ' meaty bones
            w.proc_dieta_B.PerformClick()
            Application.DoEvents()
            ' The animal part is 40 % proteins, 50 % offal, 10 % meaty bones, on every day.
            For d = 0 To 6
                ' 10 kg at 3 % gives 300 g: 80 % is 240 g of animal part, of which 40 % is 96 g,
                ' 50 % is 120 g and 10 % is 24 g; 20 % is 60 g of vegetables.
                Assert.Equal(96.0!, dati.dieta_tab_quantita(d, 0))
                Assert.Equal(120.0!, dati.dieta_tab_quantita(d, 3))
                Assert.Equal(24.0!, dati.dieta_tab_quantita(d, 7))
                Assert.Equal(60.0!, dati.dieta_tab_quantita(d, 1))
                ' The meaty bone slot is enabled on each day, not just on some.
                Assert.True(Giorno(w, d).A7.stato_tab)
            Next
        Finally
            Chiudi_tutto()
        End Try
    End Sub

    <Fact>
    Public Sub Parametri_automatici_cane_e_gatto()
        Prepara_cartella()
        Dim cucciolo = Aggiungi_animale("A", "Cane", "Cucciolo", "Nordiche", "Sportivo", 4, 20)
        Dim svezzamento = Aggiungi_animale("B", "Cane", "In svezzamento", "Tutte le altre razze", "Molto attivo /vive libero", 1, 2)
        Dim senza_peso_adulto = Aggiungi_animale("C", "Cane", "Adulto", "Tutte le altre razze", "Sportivo", 10, 0)
        Dim gatto = Aggiungi_animale("D", "Gatto", "Sterilizzato", "Razze predisposte al dimagrimento", "Molto attivo /vive libero", 5, 5)
        Dim gattino = Aggiungi_animale("E", "Gatto", "In svezzamento", "Tutte le altre razze", "Attività media / può uscire", 0.5, 4)
        Dim gatto_altro = Aggiungi_animale("F", "Gatto", "Adulto", "Tutte le altre razze", "Altro", 4, 4)
        Try
            Dim w As work = MyProject.Forms.work
            ' The work form is shown on its own here, without Home, because only
            ' calcolo_valori_dieta is exercised.
            w.Show()
            Application.DoEvents()
            ' note is reset before each calculation because the weaning case sets it to 1, and a
            ' leftover value would carry over to the next animal.
            Dim calcola = Sub(id As Integer)
                              w.animale_id_select = id
                              w.opz_dieta.note = 0
                              w.calcolo_valori_dieta()
                          End Sub
            ' Dog puppy: 194.4 x 2 (puppy) x 0.9 (northern) x 2 (sport); adult weight 20 kg -> 3 %.
            calcola(cucciolo)
            Assert.Equal(194.4!, w.opz_dieta.RER_basale, 3)
            ' 194.4 × 2 × 0.9 × 2 = 699.84; the 120 g is 4 kg × 3 %, chosen because the adult
            ' weight is 20 kg.
            Assert.Equal(699.84!, w.opz_dieta.RER_mantenimento, 2)
            Assert.Equal(120, w.peso_calcolato)
            Assert.Equal(3, w.opz_dieta.Tab_minimi)
            ' Weaning dog: x 3 x 1.2; 3 % more and up to 3 kg adult weight 5 % more: 1 kg x 8 % = 80 g.
            calcola(svezzamento)
            ' 3 × 1.2 = 3.6 times the 101.1 kcal of a 1 kg dog; 1000 g × 8 % = 80 g.
            Assert.Equal(101.1! * 3.6!, w.opz_dieta.RER_mantenimento, 2)
            Assert.Equal(80, w.peso_calcolato)
            Assert.Equal(2, w.opz_dieta.Tab_minimi)
            Assert.Equal(1, w.opz_dieta.note)
            Assert.StartsWith("Dieta per un animale in svezzamento", w.text_dieta_msg_box.Text)
            ' A missing adult weight cancels the automatic values (the dog keeps its RER).
            calcola(senza_peso_adulto)
            ' A zero adult weight clears the weight and minimums table, but the basal RER of 381
            ' kcal for 10 kg is still computed.
            Assert.Equal(0, w.peso_calcolato)
            Assert.Equal(0, w.opz_dieta.Tab_minimi)
            Assert.Equal(381.0!, w.opz_dieta.RER_basale, 3)
            Assert.Equal("Dati insufficienti per il calcolo automatico dei parametri della dieta.", w.text_dieta_msg_box.Text)
            ' Cat: 225.5 x 0.8 (neutered) x 1.1 x 1.2; 5 kg x 3 % = 150 g; adult cat minimums.
            calcola(gatto)
            Assert.Equal(225.5!, w.opz_dieta.RER_basale, 3)
            ' 0.8 × 1.1 × 1.2 = 1.056.
            Assert.Equal(225.5! * 1.056!, w.opz_dieta.RER_mantenimento, 2)
            Assert.Equal(150, w.peso_calcolato)
            Assert.Equal(4, w.opz_dieta.Tab_minimi)
            ' Weaning kitten: x 3, 11 % of 0.5 kg = 55 g, kitten minimums.
            calcola(gattino)
            ' 0.5 kg × 11 % = 55 g, and 85.55 kcal basal × 3.
            Assert.Equal(85.55! * 3, w.opz_dieta.RER_mantenimento, 2)
            Assert.Equal(55, w.peso_calcolato)
            Assert.Equal(6, w.opz_dieta.Tab_minimi)
            ' An activity the calculation does not know: no values at all for a cat.
            calcola(gatto_altro)
            ' For a cat with the unknown activity even the basal energy stays at zero.
            Assert.Equal(0, w.opz_dieta.RER_basale)
            Assert.Equal(0, w.opz_dieta.RER_mantenimento)
            Assert.Equal(0, w.peso_calcolato)
        Finally
            Chiudi_tutto()
        End Try
    End Sub

    ''' <summary>Empty diet tables, as work.inizializza_dati_tab_dieta leaves them.</summary>
    Private Function Dieta_vuota() As work
        Prepara_cartella()
        ' The food tables must be loaded into HT_alimenti before the diet tables are reset and
        ' initialised.
        dati.Main()
        dati.Carica_db_ali()
        Dim w As work = MyProject.Forms.work
        w.Azzeramento()
        w.inizializza_dati_tab_dieta()
        Return w
    End Function

    Private Sub Metti(gg As Integer, cat As Integer, nome As String, quantita As Single)
        ' The slot index doubles as the category, so these tests always put a food in the slot of
        ' its own category.
        dati.dieta_tab_categoria(gg, cat) = cat
        dati.dieta_tab_nomi(gg, cat) = nome
        dati.dieta_tab_quantita(gg, cat) = quantita
    End Sub

    <Fact>
    Public Sub Totali_della_settimana_in_grammi_cucchiai_e_uova()
        Dim w = Dieta_vuota()
        Try
            ' (day, category, food, quantity in the category's unit, grams it stands for)
            Dim voci = {
                Tuple.Create(0, 0, "Manzo, coscia", 200.0!, 200.0!),
                Tuple.Create(0, 4, "Olio di girasole", 2.0!, 30.0!),
                Tuple.Create(0, 9, "Uovo intero di gallina", 1.0!, 52.0!),
                Tuple.Create(1, 5, "Olio di salmone", 1.0!, 15.0!),
                Tuple.Create(1, 9, "Uovo, tuorlo", 2.0!, 34.0!),
                Tuple.Create(2, 9, "Uovo, albume", 3.0!, 105.0!),
                Tuple.Create(3, 9, "Uovo di quaglia", 20.0!, 20.0!),
                Tuple.Create(6, 1, "Carote", 100.0!, 100.0!)}
            ' 57 expected values, indices 0 to 56, built from the same per-100 g tables the code
            ' under test reads.
            Dim atteso(56) As Single
            ' Another egg food added in the editor is counted in grams.
            dati.HT_alimenti("U")("Uovo di quaglia") = dati.HT_alimenti("U")("Uovo intero di gallina")
            For Each v In voci
                Metti(v.Item1, v.Item2, v.Item3, v.Item4)
                ' library.indice_t_a turns the category into the key of its table in HT_alimenti.
                Dim val_n As Single() = dati.HT_alimenti(library.indice_t_a(v.Item2))(v.Item3)
                For i = 0 To 56
                    ' Each value is per 100 g, so it is scaled by the grams the quantity stands
                    ' for.
                    atteso(i) += val_n(i) * v.Item5 / 100
                Next
            Next
            ' With giorno_settimana at 7 the displayed fields are the week's totals divided by 7,
            ' as the checks below confirm.
            w.giorno_settimana = 7
            w.Aggiorna_val_dieta(0)
            ' 200 + 30 + 52 + 15 + 34 + 105 + 20 + 100 = 556 g.
            Assert.Equal(556.0!, dati.peso_dieta_totale, 3)
            For i = 0 To 56
                Assert.Equal(atteso(i), dati.val_n_dieta(i), 2)
            Next
            Assert.Equal(Math.Round(556 / 7, 2).ToString, w.TX_peso.Text)
            Assert.Equal(Math.Round(atteso(0) / 7, 2).ToString, w.TX_kal.Text)
            ' Proteins per 100 g of dry matter: index 2 divided by the weight minus index 1, times
            ' 100.
            Assert.Equal(Math.Round(atteso(2) / (556 - atteso(1)) * 100, 2).ToString, w.TX_p100proteine.Text)
        Finally
            Chiudi_tutto()
        End Try
    End Sub

    <Fact>
    Public Sub Giorno_sotto_i_minimi_conta_gli_allarmi()
        Dim w = Dieta_vuota()
        Try
            Metti(0, 0, "Pollo, petto senza pelle", 100)
            ' With Tab_minimi at 0 no minimums apply, so no alarm is counted and the icon stays
            ' hidden.
            w.opz_dieta.Tab_minimi = 0
            w.giorno_settimana = 1
            w.Aggiorna_val_dieta(0)
            Assert.Equal(0, dati.allerta_valore_dieta)
            Assert.False(w.ic_allerta_dieta.Visible)

            ' Adult dog minimums per 100 g of dry matter: 100 g of chicken lacks calcium and more.
            w.opz_dieta.Tab_minimi = 1
            w.opz_dieta.RER_mantenimento = 150        ' 168.3 kcal is enough
            w.Aggiorna_val_dieta(0)
            ' The count is read once here; the checks below step it up and back down from this
            ' value.
            Dim allarmi = dati.allerta_valore_dieta
            Assert.True(allarmi > 1)
            ' Energy and proteins are not among the alarms, so both stay black.
            Assert.Equal(Color.Black, w.TX_kal.ForeColor)
            Assert.Equal(Color.Black, w.TX_proteine.ForeColor)
            Assert.Equal(allarmi & " valori risultano inferiori ai minimi consigliati.", w.tt_icon_allert.GetToolTip(w.ic_allerta_dieta))

            w.opz_dieta.RER_mantenimento = 200        ' now the energy is short too
            w.Aggiorna_val_dieta(0)
            ' The energy shortfall adds exactly one alarm and turns TX_kal red.
            Assert.Equal(allarmi + 1, dati.allerta_valore_dieta)
            Assert.Equal(Color.Red, w.TX_kal.ForeColor)

            ' One gram of calcium carbonate covers calcium (500 mg per 100 g of dry matter).
            Metti(0, 6, "Carbonato di calcio", 1)
            w.Aggiorna_val_dieta(0)
            ' The count drops back by one: calcium was one of the alarms and is now covered, while
            ' the energy alarm remains.
            Assert.Equal(allarmi, dati.allerta_valore_dieta)
        Finally
            Chiudi_tutto()
        End Try
    End Sub

End Class
