Imports PetBowlDiet.My
Imports System.Reflection
Imports PetBowlDiet.db_alimentazione_defDataSetTableAdapters

''' <summary>
''' Job 10, save and print: ExportForm from the diet grid, its RTF sections through EditForm, the
''' options form ExportOptionForm and the PDF written by BelbeRia where the user chose.
''' </summary>
Public Class Test_Stampa

    <Fact>
    Public Sub Salva_e_stampa_esporta_la_dieta_nel_PDF_scelto()
        Dim d = Prepara_cartella()
        Impostazioni_di_partenza()
        ' Notes chosen in an earlier session: ExportForm reloads them from their file.
        Dim note = IO.Path.Combine(d, "note.rtf")
        Using rtb As New RichTextBox With {.Text = "Somministrare a temperatura ambiente."}
            rtb.SaveFile(note)
        End Using
        MySettingsProperty.Settings.onotecheck = True
        MySettingsProperty.Settings.onotepath = note
        dati.versione_programma = 0
        Dim home As New Home
        home.Show()
        Application.DoEvents()
        Dim w = Alla_griglia(home)
        Dim cibo As String = dati.dieta_tab_nomi(0, 0)
        Assert.NotEqual("", cibo)

        w.BT_save_print.PerformClick()
        Application.DoEvents()
        Dim ef = MyProject.Forms.ExportForm
        Assert.True(ef.Visible)
        Assert.False(ef.ChBView.Checked)
        Assert.Contains("temperatura ambiente", MySettingsProperty.Settings.onotertf)
        Dim pdf = IO.Path.Combine(d, "dieta.pdf")
        Rispondi(ef.SaveFileDialog1, pdf)
        ef.BtnExportPDF.PerformClick()
        Application.DoEvents()

        ' IsOK closes the form; the file is a PDF: cover, week, summary, notes.
        Assert.True(ef.IsDisposed)
        Assert.DoesNotContain(Messaggi, Function(m) m.StartsWith("Errore"))
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(pdf), 0, 4))
        Using letto = PdfSharp.Pdf.IO.PdfReader.Open(pdf, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Import)
            Assert.Equal(4, letto.PageCount)
        End Using
        Dim giorno As String = CInt(dati.dieta_tab_quantita(0, 0)) & " g di " & cibo.ToLower() & "."
        Assert.Equal(7, BelbeRia.Diets.dieta.Split({"###"}, StringSplitOptions.None).Count(Function(g) g.Contains(giorno)))

        Risposta = DialogResult.Yes
        w.Close()
        home.Close()
    End Sub

    <Fact>
    Public Sub Demo_non_stampa_la_tabella_dei_nutrienti()
        Dim d = Prepara_cartella()
        Impostazioni_di_partenza()
        dati.versione_programma = 0
        Dim home As New Home
        home.Show()
        Application.DoEvents()
        Dim w = Alla_griglia(home)
        Try
            w.BT_save_print.PerformClick()
            Application.DoEvents()
            Dim ef = MyProject.Forms.ExportForm
            Assert.False(ef.ChBNut.Checked)
            Assert.False(ef.ChBNote.Checked)
            Dim pdf = IO.Path.Combine(d, "dieta.pdf")
            Rispondi(ef.SaveFileDialog1, pdf)
            ef.BtnExportPDF.PerformClick()
            Application.DoEvents()
            Assert.True(ef.IsDisposed)
            Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(pdf), 0, 4))
            ' The document that BelbeRia renders from the same table holds no nutrient table.
            Dim doc = BelbeRia.Diets.CreateDiet(dati.ht)
            Dim tabelle = doc.Sections.Cast(Of MigraDoc.DocumentObjectModel.Section).SelectMany(Function(s) s.Elements.OfType(Of MigraDoc.DocumentObjectModel.Tables.Table))
            Assert.DoesNotContain(tabelle, Function(t) t.Style = "tablenut")
        Finally
            Risposta = DialogResult.Yes
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                f.Close()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub Sezione_RTF_da_file_e_da_EditForm_nel_testo_salvato()
        Dim d = Prepara_cartella()
        Impostazioni_di_partenza()
        dati.versione_programma = 3
        Dim rtf = IO.Path.Combine(d, "info.rtf")
        Using rtb As New RichTextBox
            rtb.Text = "Dieta casalinga" & vbLf & "acqua fresca"
            rtb.SaveFile(rtf)
        End Using
        Dim ef = MyProject.Forms.ExportForm
        ef.Show()
        Application.DoEvents()
        ef.ChBInfoGen.Checked = True
        Rispondi(ef.OpenFileDialog1, rtf)
        ef.BtnInfoGenSfoglia.PerformClick()
        Assert.Equal(rtf, ef.TxBInfoGen.Text)
        Assert.Equal(rtf, MySettingsProperty.Settings.oinfogenpath)
        Assert.Contains("acqua fresca", MySettingsProperty.Settings.oinfogenrtf)

        ' Visualizza/Edita: bold and italic words go back to the section. (Mono's RichTextBox keeps
        ' no bullets: SelectionBullet stays False, so BtnItemize leaves no trace in the RTF here.)
        ef.BtnInfoGenEdit.PerformClick()
        Dim ed = MyProject.Forms.EditForm
        Assert.True(ed.Visible)
        Assert.False(ef.Enabled)
        ed.RichTextBox1.Select(0, 5)
        ed.BtnBold.PerformClick()
        ed.RichTextBox1.Select(16, 5)
        ed.BtnItalic.PerformClick()
        ed.BtnExit.PerformClick()
        Application.DoEvents()
        Assert.True(ed.IsDisposed)
        Assert.True(ef.Enabled)
        Dim testo = BelbeRia.RichTextParser.StripRichTextFormat(MySettingsProperty.Settings.oinfogenrtf)
        Assert.Equal("Dieta casalinga" & vbLf & "acqua fresca", String.Concat(testo.Item1).TrimEnd(vbLf(0)))
        Assert.Equal(1, testo.Item2(testo.Item1.IndexOf("Dieta")))
        Assert.Equal(2, testo.Item2(testo.Item1.IndexOf("acqua")))
        ' Opened again and closed with its close box, unchanged: no question of lost data.
        ef.BtnInfoGenEdit.PerformClick()
        ed = MyProject.Forms.EditForm
        Messaggi.Clear()
        ed.Close()
        Application.DoEvents()
        Assert.Empty(Messaggi)
        Assert.True(ef.Enabled)

        ' A checked section without text stops the export before the file dialog.
        Clicca(ef.ChBNote)
        ef.BtnExportPDF.PerformClick()
        Assert.Contains("Errore - Dati mancanti: Inserire le informazioni mancanti prima di continuare.", Messaggi)
        Assert.Equal(Color.Tomato, ef.TxBNote.BackColor)
        ef.Close()
        ' Opened again: the edited section stays as edited, not read again from its file.
        MyProject.Forms.ExportForm.Show()
        Application.DoEvents()
        testo = BelbeRia.RichTextParser.StripRichTextFormat(MySettingsProperty.Settings.oinfogenrtf)
        Assert.Equal(1, testo.Item2(testo.Item1.IndexOf("Dieta")))
        MyProject.Forms.ExportForm.Close()
    End Sub

    <Fact>
    Public Sub Opzioni_di_stampa_da_tier_1_salvate_nelle_impostazioni()
        Dim d = Prepara_cartella()
        Impostazioni_di_partenza()
        Dim s = MySettingsProperty.Settings

        ' Demo: refused.
        dati.versione_programma = 0
        Dim ef = MyProject.Forms.ExportForm
        ef.Show()
        Application.DoEvents()
        ef.BtnOption.PerformClick()
        Assert.StartsWith("Pet Bowl Diet - Demo: Questa funzionalità non è attiva", Messaggi.Last())
        Assert.False(Application.OpenForms.OfType(Of ExportOptionForm).Any())

        ' Basic: header lines, logo, date and signature text; no PRO panel.
        dati.versione_programma = 1
        ef.BtnOption.PerformClick()
        Dim op = MyProject.Forms.ExportOptionForm
        Application.DoEvents()
        Assert.False(op.PanelPRO.Visible)
        op.TxBLine1.Text = "Studio Verdi"
        op.TxBLine3.Text = "Tel. 0123"
        op.ChBDate.Checked = True
        op.ChBSign.Checked = True
        op.RBnSignText.Checked = True
        op.TxBSignText.Text = "Dott.ssa Verdi"
        op.ChBLogo.Checked = True
        op.BtnExit.PerformClick()
        Assert.Equal("Errore - Dati mancanti: Inserire le informazioni mancanti prima di continuare.", Messaggi.Last())
        Assert.Equal(Color.Tomato, op.TxBLogo.BackColor)
        Dim logo = IO.Path.Combine(d, "logo.png")
        Using bmp As New Bitmap(40, 20)
            bmp.Save(logo, Imaging.ImageFormat.Png)
        End Using
        Rispondi(op.OpenFileDialog1, logo)
        op.BtnLogo.PerformClick()
        Assert.NotNull(op.PictureBox1.Image)
        op.BtnExit.PerformClick()
        Assert.True(op.IsDisposed)

        ' Pro: colours and alignment.
        dati.versione_programma = 2
        ef.BtnOption.PerformClick()
        op = MyProject.Forms.ExportOptionForm
        Application.DoEvents()
        Assert.True(op.PanelPRO.Visible)
        Assert.Equal("Studio Verdi", op.TxBLine1.Text)
        op.CmBColor1.SelectedItem = "DarkGreen"
        op.CmBAlign.SelectedIndex = 1
        op.TxBLogoW.Text = "3"
        op.BtnExit.PerformClick()
        ef.Close()

        s.Reload()
        Assert.Equal({"Studio Verdi", "", "Tel. 0123", logo, "Dott.ssa Verdi", "DarkGreen", "C", "3"},
                     {s.hline1, s.hline2, s.hline3, s.hlogopath, s.bsigntext, s.pcolor1, s.palign, s.plogow})
        Assert.True(s.hlogocheck And s.bdate And s.bsign And Not s.bsigntype)
        ' A setting never stored yet (as at the first start) is saved with its default, not empty.
        s.PropertyValues.Remove("pcolor2")
        s.PropertyValues.Add(New Configuration.SettingsPropertyValue(s.Properties("pcolor2")))
        s.Save()
        s.Reload()
        Assert.Equal("SteelBlue", s.pcolor2)
    End Sub

    <Fact>
    Public Sub Forma_compatta_sotto_tier_3_e_sezioni_bloccate_in_Demo()
        Prepara_cartella()
        Impostazioni_di_partenza()
        For tier = 0 To 3
            dati.versione_programma = tier
            Dim ef = MyProject.Forms.ExportForm
            ef.Show()
            Application.DoEvents()
            Dim completa = tier = 3
            Assert.Equal(Not completa, ef.ClientSize = New Size(550, 266))
            Assert.Equal(completa, ef.ChBMerenda.Visible)
            Assert.Equal(completa, ef.ChBInfoGen.Visible)
            Assert.Equal(completa, ef.ChBInfoNut.Visible)
            Assert.True(ef.ChBNote.Visible)
            ' Nutrients and notes are refused only in the Demo.
            Messaggi.Clear()
            ef.ChBNut.Checked = False
            Clicca(ef.ChBNut)
            Clicca(ef.ChBNote)
            Assert.Equal(tier > 0, ef.ChBNut.Checked)
            Assert.Equal(tier > 0, ef.ChBNote.Checked)
            Assert.Equal(tier > 0, MySettingsProperty.Settings.onotecheck)
            Assert.Equal(If(tier = 0, 2, 0), Messaggi.Count)
            ef.ChBNote.Checked = False
            ef.Close()
        Next
    End Sub

    ''' <summary>
    ''' Every setting at its default (the export choices: no viewer, no optional sections, no logo or
    ''' signature). Values set one by one: under Mono, Reset keeps what an earlier save left.
    ''' </summary>
    Private Sub Impostazioni_di_partenza()
        Dim s = MySettingsProperty.Settings
        For Each p As Configuration.SettingsProperty In s.Properties
            If p.Attributes.ContainsKey(GetType(Configuration.UserScopedSettingAttribute)) Then s(p.Name) = Convert.ChangeType(p.DefaultValue, p.PropertyType)
        Next
        s.FirstRun = False
        s.MustUpgrade = False
        s.oview = False
        s.Save()
    End Sub

    ''' <summary>
    ''' A client with a dog in the database copy, then Home → Nuova dieta → the dog → options →
    ''' proceed, and the first food of each slot picked in the grid.
    ''' </summary>
    Private Function Alla_griglia(home As Home) As work
        Dim ds As New db_alimentazione_defDataSet
        Dim cli = ds.tab_clienti.NewRow
        cli("nome_cli") = "Mario" : cli("cognome_cli") = "Rossi"
        ds.tab_clienti.Rows.Add(cli)
        Dim ani = ds.tab_animali.NewRow
        ani("id_cli") = cli("id_cli") : ani("nome_ani") = "Fido" : ani("specie_ani") = "Cane" : ani("razza_ani") = "Meticcio"
        ani("eta_ani") = 48 : ani("peso_ani") = 10 : ani("peso_medio_a") = 10 : ani("ster_ani") = "Adulto"
        ani("Tipo_razza_ani") = "Tutte le altre razze" : ani("atfis_ani") = "Attività media / può uscire"
        ds.tab_animali.Rows.Add(ani)
        Dim tam As New TableAdapterManager With {.tab_clientiTableAdapter = New tab_clientiTableAdapter, .tab_animaliTableAdapter = New tab_animaliTableAdapter}
        tam.UpdateAll(ds)

        home.nuova_dieta_b.PerformClick()
        Application.DoEvents()
        Dim w = MyProject.Forms.work
        w.DG_Animali.CurrentCell = w.DG_Animali.Rows(0).Cells(2)
        w.BT_nuova_dieta.PerformClick()
        w.proc_dieta_B.PerformClick()
        Application.DoEvents()
        Assert.True(w.GB_nuova_dieta.Visible)
        For Each a In Alimenti(w.flow_settimana)
            If a.lista_a.Items.Count > 1 Then a.lista_a.SelectedIndex = 1
        Next
        Return w
    End Function

    Private Function Alimenti(c As Control) As List(Of Alimento_SP_cls)
        Dim l As New List(Of Alimento_SP_cls)
        For Each x As Control In c.Controls
            If TypeOf x Is Alimento_SP_cls Then l.Add(x) Else l.AddRange(Alimenti(x))
        Next
        Return l
    End Function

    ''' <summary>A user's click on a check box: it toggles, then Click runs.</summary>
    Private Sub Clicca(c As CheckBox)
        GetType(CheckBox).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Answers the next Open/Save dialog (under Mono a managed form) with the given path, as a user
    ''' types it and presses the dialog's button.
    ''' </summary>
    Private Sub Rispondi(dlg As FileDialog, percorso As String)
        Dim campo = Function(t As Type, n As String) t.GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg)
        Dim orologio As New Timer With {.Interval = 50}
        AddHandler orologio.Tick,
            Sub()
                Dim f As Form = campo(GetType(CommonDialog), "form")
                If f Is Nothing OrElse Not f.Visible Then Return
                orologio.Stop()
                CType(campo(GetType(FileDialog), "fileNameComboBox"), ComboBox).Text = percorso
                CType(campo(GetType(FileDialog), "openSaveButton"), Button).PerformClick()
            End Sub
        orologio.Start()
    End Sub
End Class
