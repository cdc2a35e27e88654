Imports System.Reflection
Imports Mono.Data.Sqlite
Imports PetBowlDiet.My

''' <summary>
''' The food editor edit_nut, opened from Home's Editor button behind the licence check (tier 2),
''' on a copy of the database.
''' </summary>
Public Class Test_Editor

    ''' <summary>
    ''' Folder holding this test's copy of the database; Apri_editor sets it, and Conta reads from
    ''' it, so Conta only works after Apri_editor.
    ''' </summary>
    Private cartella As String

    Private Function Apri_editor() As edit_nut
        cartella = Prepara_cartella()
        MyProject.Forms.Home.Show()
        Application.DoEvents()
        ' Home's start leaves the program Demo: the Pro tier is set here, as the admin buttons do.
        dati.versione_programma = 2
        dati.d_obbligatori = True
        ' The button is clicked only after the tier is raised to 2, because the licence check runs
        ' on the click.
        MyProject.Forms.Home.editor_BT.PerformClick()
        Application.DoEvents()
        ' Clears messages from startup so each test sees only those raised by its own actions.
        Messaggi.Clear()
        Return MyProject.Forms.edit_nut
    End Function

    Private Sub Chiudi(ed As edit_nut)
        ' Yes answers in advance any question the editor asks while closing, so the close never
        ' stops on a dialog.
        Risposta = DialogResult.Yes
        ed.Close()
        Application.DoEvents()
        Assert.True(MyProject.Forms.Home.Visible)
        MyProject.Forms.Home.Close()
        Application.DoEvents()
        ' Puts the tier and the flag back to their start values so the next test begins from Demo.
        dati.versione_programma = 0
        dati.d_obbligatori = False
    End Sub

    Private Function Conta(sql As String) As Integer
        ' A separate connection to the copy's file, so the count shows what Salva wrote, not what
        ' the grid holds.
        Using cn As New SqliteConnection("Data Source=" & IO.Path.Combine(cartella, "db_alimentazione_def.db"))
            cn.Open()
            ' The count comes back as a 64-bit value, so CInt converts it.
            Return CInt(New SqliteCommand(sql, cn).ExecuteScalar())
        End Using
    End Function

    ' Adds a row with the navigator's button and types the name into the current cell (Mono loses
    ' a value set in code on the cell being edited).
    Private Function Nuova_riga(ed As edit_nut, nome As String) As DataGridViewRow
        ed.BindingNavigatorAddNewItem.PerformClick()
        Application.DoEvents()
        ed.nut_DG.BeginEdit(False)
        ed.nut_DG.EditingControl.Text = nome
        ed.nut_DG.NotifyCurrentCellDirty(True)
        ' After the add, the current row is the new one.
        Return ed.nut_DG.CurrentRow
    End Function

    <Fact>
    Public Sub Alimento_aggiunto_e_salvato_va_nel_db_e_in_HT_alimenti()
        Dim ed = Apri_editor()
        Assert.True(ed.Visible)
        Assert.False(MyProject.Forms.Home.Visible)
        Dim prima = Conta("select count(*) from tab_alimenti")
        ' The grid shows one row per table row, once the placeholder row for new entries is left
        ' out.
        Assert.Equal(prima, ed.nut_DG.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))

        Dim riga = Nuova_riga(ed, "Merluzzo")
        ' A new row starts with column 1 set to True.
        Assert.True(riga.Cells(1).Value)
        riga.Cells(3).Value = "Pesce"
        ' Choosing "Pesce" in column 3 fills column 4 with "H", the key later used in the table
        ' and in HT_alimenti.
        Assert.Equal("H", riga.Cells(4).Value)
        riga.Cells(5).Value = 71.7
        ed.SalvaToolStripButton.PerformClick()

        Assert.Empty(Messaggi)
        Assert.Equal(prima + 1, Conta("select count(*) from tab_alimenti"))
        ' A tolerance of 0.01 is used because the stored real need not equal 71.7 exactly.
        Assert.Equal(1, Conta("select count(*) from tab_alimenti where nome = 'Merluzzo' and categoria = 'H' and abs([Valore energetico (kcal)] - 71.7) < 0.01"))
        Assert.True(dati.HT_alimenti("H").ContainsKey("Merluzzo"))
        ' Element 0 of the food's array matches column 5 of the grid, the first nutrient after the
        ' category.
        Assert.Equal(71.7!, dati.HT_alimenti("H")("Merluzzo")(0))
        Chiudi(ed)
    End Sub

    <Fact>
    Public Sub Riga_non_valida_rifiutata_da_Salva()
        Dim ed = Apri_editor()
        Dim prima = Conta("select count(*) from tab_alimenti")
        ' A name already used in its category, and a nutrient below zero.
        Dim riga = Nuova_riga(ed, "Sardina")
        riga.Cells(3).Value = "Pesce"
        riga.Cells(6).Value = -1
        ed.SalvaToolStripButton.PerformClick()

        ' Both faults are marked in tomato on their own cells, name and nutrient, and nothing is
        ' written.
        Assert.Contains(Messaggi, Function(m) m.StartsWith("Errore - Dati errati"))
        Assert.Equal(Color.Tomato, riga.Cells(2).Style.BackColor)
        Assert.Equal(Color.Tomato, riga.Cells(6).Style.BackColor)
        Assert.Equal(prima, Conta("select count(*) from tab_alimenti"))
        ' After the refused save, Verifica_scrivo_db still answers True.
        Assert.True(ed.Verifica_scrivo_db())
        Chiudi(ed)
        ' Closing with Yes does not write the invalid row either.
        Assert.Equal(prima, Conta("select count(*) from tab_alimenti"))
    End Sub

    <Fact>
    Public Sub Testo_in_un_nutriente_rifiutato_da_Salva()
        Dim ed = Apri_editor()
        Dim prima = Conta("select count(*) from tab_alimenti")
        Dim riga = Nuova_riga(ed, "Nasello")
        riga.Cells(3).Value = "Pesce"
        ' Text is typed into the numeric cell through its editing control, the same way as in
        ' Nuova_riga.
        ed.nut_DG.CurrentCell = riga.Cells(5)
        ed.nut_DG.BeginEdit(False)
        ed.nut_DG.EditingControl.Text = "x"
        ed.nut_DG.NotifyCurrentCellDirty(True)
        ed.SalvaToolStripButton.PerformClick()

        Assert.Contains(Messaggi, Function(m) m.StartsWith("Errore - Dati errati"))
        Assert.Equal(prima, Conta("select count(*) from tab_alimenti"))
        Chiudi(ed)
    End Sub

    <Fact>
    Public Sub Alimento_cancellato_e_salvato_sparisce()
        Dim ed = Apri_editor()
        Dim prima = Conta("select count(*) from tab_alimenti")
        ' Appending "" turns an empty cell into "", so the placeholder row compares without error.
        Dim riga = ed.nut_DG.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(2).Value & "" = "Sardina")
        ed.nut_DG.CurrentCell = riga.Cells(2)
        ' Yes confirms the deletion question. That message names the food.
        Risposta = DialogResult.Yes
        ed.BindingNavigatorDeleteItem.PerformClick()
        Assert.Contains(Messaggi, Function(m) m.StartsWith("Attenzione - Cancellazione dati") AndAlso m.Contains("Sardina"))
        ed.SalvaToolStripButton.PerformClick()

        Assert.Equal(prima - 1, Conta("select count(*) from tab_alimenti"))
        Assert.Equal(0, Conta("select count(*) from tab_alimenti where nome = 'Sardina'"))
        Chiudi(ed)
    End Sub

    <Fact>
    Public Sub Button1_scrive_il_file_che_Carica_db_ali_rilegge()
        Dim ed = Apri_editor()
        ' Button1 is hidden by the designer: its handler is called directly.
        ed.GetType().GetMethod("Button1_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ed, {Nothing, EventArgs.Empty})
        dati.svuota_alimenti()
        dati.Carica_db_ali()

        Dim tab = ed.Db_alimentazione_defDataSet.tab_alimenti
        Assert.Equal(tab.Rows.Count, dati.nut_dati.dimensione)
        For Each r As DataRow In tab.Rows
            ' The outer key is the upper-case category, column 2, and the inner key is the name,
            ' column 1. Values 0 to 56 match table columns 3 to 59, with an empty cell read as 0.
            Dim v As Single() = dati.HT_alimenti(UCase(r(2)))(r(1))
            For k = 0 To 56
                Assert.Equal(If(IsDBNull(r(3 + k)), 0!, CSng(r(3 + k))), v(k))
            Next
        Next
        Chiudi(ed)
    End Sub

End Class
