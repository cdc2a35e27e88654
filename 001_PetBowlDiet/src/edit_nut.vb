' Edits the food nutrient table in a grid bound to a dataset table, colours invalid cells, and
' writes changes back to the database before reloading the program's in-memory food data. A row
' can be edited only while its flag in column 1 is checked, and compila_campo_cat derives that
' flag from the bound row's state after each fill, sort or save. Adding a row sets scrivo, which
' blocks the category sort and turns off column sorting until a save clears it. Saving checks only
' flagged rows, updates the database, then calls dati.Carica_db_ali, optionally
' carica_db_ali_database, and dati.genera_tab_nut in that order.
Imports System.ComponentModel

Partial Public Class edit_nut
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' True from adding a row until a successful save; Verifica_scrivo_db exposes it to the
    ''' category header sort.
    ''' </summary>
    Dim scrivo As Boolean

    Private Sub BindingNavigatorDeleteItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorDeleteItem.Click
        If BindingNavigator1.BindingSource.Count > 0 Then
            Dim messaggio As String = "Verranno cancellati dall'archivio i dati relativi all'alimento " & nut_DG.CurrentRow.Cells(2).Value & "." & vbNewLine &
            "L'alimento non potrà più essere visualizzato nelle diete già create." & vbNewLine & "Procedere comunque?"
            Dim titolo As String = "Attenzione - Cancellazione dati"
            ' Button2 is the default, so pressing Enter answers No and keeps the row.
            Dim risposta As DialogResult = MessageBox.Show(messaggio, titolo, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If risposta = DialogResult.Yes Then
                BindingNavigator1.BindingSource.RemoveCurrent()
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets up a new row ready for typing: it is flagged as editable, its cells are unlocked, and
    ''' sorting is turned off so the row stays at the bottom until it is saved.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorAddNewItem.Click
        Try
            BindingNavigator1.BindingSource.AddNew()
            ' The new row is the grid's last; Mono leaves the current row where it was.
            nut_DG.CurrentCell = nut_DG.Rows(nut_DG.Rows.Count - 1).Cells(2)
            nut_DG.CurrentRow.Cells(1).Value = True
            nut_DG.CurrentCell = nut_DG.CurrentRow.Cells(2)
            For i = 2 To nut_DG.Columns.Count - 1
                nut_DG.CurrentRow.Cells(i).ReadOnly = False
                nut_DG.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            scrivo = True
            ' Runs the check at once, so the empty name and missing category show red before the
            ' user types anything.
            Verifica_errori_cella(nut_DG.CurrentRow.Index)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub nut_DG_Sorted(sender As Object, e As EventArgs) Handles nut_DG.Sorted
        compila_campo_cat()
    End Sub

    ''' <summary>
    ''' Column 3 shows the category name but sorts by the letter in column 4; only the glyph goes on
    ''' column 3. It is skipped while an unsaved row exists, so a new row is not moved away.
    ''' </summary>
    Private Sub nut_DG_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles nut_DG.ColumnHeaderMouseClick
        If e.ColumnIndex = 3 And Verifica_scrivo_db() = False Then
            Dim direction As ListSortDirection
            ' If NOT ascending, sort ascending
            If nut_DG.SortOrder = SortOrder.Ascending Then
                direction = ListSortDirection.Descending
            Else
                direction = ListSortDirection.Ascending
            End If
            nut_DG.Sort(nut_DG.Columns(4), direction)
            If direction = ListSortDirection.Ascending Then
                nut_DG.Columns(3).HeaderCell.SortGlyphDirection = SortOrder.Ascending
            Else
                nut_DG.Columns(3).HeaderCell.SortGlyphDirection = SortOrder.Descending
            End If
        End If
    End Sub

    ''' <summary>
    ''' Adds each database food to dati.HT_alimenti, grouped by its uppercased category letter and
    ''' keyed by name, with 57 nutrient values taken from columns 3 to 59 and nulls read as 0. A
    ''' name that is already in its category keeps its existing values.
    ''' </summary>
    Public Sub carica_db_ali_database()
        Dim key As String
        Dim key_c As String
        Dim value(56) As Single
        Tab_alimentiTableAdapter.Fill(Db_alimentazione_defDataSet.tab_alimenti)
        For j = 0 To Db_alimentazione_defDataSet.tab_alimenti.Rows.Count - 1
            key = Db_alimentazione_defDataSet.tab_alimenti.Rows(j).Item(1).ToString
            key_c = UCase(Db_alimentazione_defDataSet.tab_alimenti.Rows(j).Item(2))
            value.Initialize()
            For k = 0 To 56
                If IsDBNull(Db_alimentazione_defDataSet.tab_alimenti.Rows(j).Item(3 + k)) Then
                    value(k) = 0
                Else
                    value(k) = CType(Db_alimentazione_defDataSet.tab_alimenti.Rows(j).Item(3 + k), Single)
                End If
            Next
            ' value is reused on every row, so Clone gives each entry its own array.
            If Not dati.HT_alimenti(key_c).ContainsKey(key) Then dati.HT_alimenti(key_c).add(key, value.Clone)
        Next
    End Sub

    Private Sub edit_nut_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Tab_alimentiTableAdapter.Fill(Db_alimentazione_defDataSet.tab_alimenti)
        compila_campo_cat()
    End Sub

    Public Sub compila_campo_cat()
        'Categoria di ogni riga dalla sua lettera; editabili (spunta "Dato editabile") solo le righe con modifiche non salvate
        If cat.Items.Count = 0 Then cat.Items.AddRange(tipologie_A)
        For Each riga As DataGridViewRow In nut_DG.Rows
            Dim j As Integer = Array.IndexOf(indice_t_a, UCase(riga.Cells(4).Value & ""))
            If j > -1 Then riga.Cells(3).Value = tipologie_A(j)
            ' Added or Modified rows come out checked; Unchanged rows, and grid rows with no
            ' DataRowView behind them, come out unchecked. After a save accepts the changes, every
            ' row is locked again.
            riga.Cells(1).Value = TypeOf riga.DataBoundItem Is DataRowView AndAlso riga.DataBoundItem.Row.RowState <> DataRowState.Unchanged
            For i = 2 To nut_DG.Columns.Count - 1
                riga.Cells(i).ReadOnly = Not riga.Cells(1).Value
            Next
        Next
    End Sub

    ''' <summary>
    ''' Without this commit, CellValueChanged would fire only when the user leaves the cell.
    ''' </summary>
    Private Sub nut_DG_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles nut_DG.CurrentCellDirtyStateChanged
        'Spunta e categoria valgono subito, senza lasciare la cella
        If nut_DG.CurrentCell.ColumnIndex = 1 Or nut_DG.CurrentCell.ColumnIndex = 3 Then nut_DG.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub

    Private Sub nut_DG_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles nut_DG.CellValueChanged
        If e.RowIndex < 0 Then Exit Sub
        Dim riga As DataGridViewRow = nut_DG.Rows(e.RowIndex)
        If e.ColumnIndex = 1 Then
            For i = 2 To nut_DG.Columns.Count - 1
                riga.Cells(i).ReadOnly = Not riga.Cells(1).Value
            Next
        ElseIf e.ColumnIndex = 3 Then
            ' tipologie_A and indice_t_a are matched by position: picking tipologie_A(2) writes
            ' indice_t_a(2) into column 4. Writing only when the letter differs stops the column 4
            ' change from looping back here.
            Dim j As Integer = Array.IndexOf(tipologie_A, riga.Cells(3).Value)
            If j > -1 AndAlso UCase(riga.Cells(4).Value & "") <> indice_t_a(j) Then riga.Cells(4).Value = indice_t_a(j)
        End If
        ' Unflagged rows are not checked, so their colours stay as they were.
        If riga.Cells(1).Value = True Then Verifica_errori_cella(e.RowIndex)
    End Sub

    ''' <summary>
    ''' Returns True when the row has no error. Names are compared trimmed and case-sensitive, while
    ''' letters are compared without case: "Riso" with letter c and "Riso" with letter C are
    ''' duplicates, but "riso" and "Riso" are not. Nutrients start at column 5; "" passes, "-1" and
    ''' "abc" fail.
    ''' </summary>
    Public Function Verifica_errori_cella(ByVal r As Integer) As Boolean
        'Colora le celle errate della riga: nome vuoto o doppio nella categoria, categoria mancante, nutriente non numerico o negativo (vuoto = 0)
        Dim riga As DataGridViewRow = nut_DG.Rows(r)
        Dim errori As Integer = 0
        Dim nome As String = Trim(riga.Cells(2).Value & "")
        Dim doppio As Boolean = False
        For Each altra As DataGridViewRow In nut_DG.Rows
            If altra.Index <> r And Trim(altra.Cells(2).Value & "") = nome And UCase(altra.Cells(4).Value & "") = UCase(riga.Cells(4).Value & "") Then doppio = True
        Next
        If nome = "" Or doppio Then riga.Cells(2).Style.BackColor = Color.Tomato : errori += 1 Else riga.Cells(2).Style.BackColor = Color.Empty
        If Array.IndexOf(indice_t_a, UCase(riga.Cells(4).Value & "")) = -1 Then riga.Cells(3).Style.BackColor = Color.Tomato : errori += 1 Else riga.Cells(3).Style.BackColor = Color.Empty
        For i = 5 To nut_DG.Columns.Count - 1
            Dim v As String = riga.Cells(i).Value & ""
            If v <> "" AndAlso Not (IsNumeric(v) AndAlso CSng(v) >= 0) Then riga.Cells(i).Style.BackColor = Color.Tomato : errori += 1 Else riga.Cells(i).Style.BackColor = Color.Empty
        Next
        Return errori = 0
    End Function

    Public Function Verifica_scrivo_db() As Boolean
        Return scrivo
    End Function

    Private Sub SalvaToolStripButton_Click(sender As Object, e As EventArgs) Handles SalvaToolStripButton.Click
        'Un testo che non è un numero resta nella cella in modifica: la riga non si può salvare
        If Not nut_DG.EndEdit() Then
            MessageBox.Show("Correggere i valori errati prima di continuare.", "Errore - Dati errati", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        TabalimentiBindingSource.EndEdit()
        'Ricrea le righe della griglia: confermata la riga nuova, Mono ne aggiunge una vuota
        TabalimentiBindingSource.ResetBindings(False)
        compila_campo_cat()
        Dim errori As Integer = 0
        For Each riga As DataGridViewRow In nut_DG.Rows
            ' Only rows that have pending changes are checked, so old data that would fail the
            ' rules does not block a save.
            If riga.Cells(1).Value = True AndAlso Not Verifica_errori_cella(riga.Index) Then errori += 1
        Next
        If errori > 0 Then
            MessageBox.Show("Correggere i valori errati prima di continuare.", "Errore - Dati errati", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Tab_alimentiTableAdapter.Update(Db_alimentazione_defDataSet.tab_alimenti)
        scrivo = False
        For i = 2 To nut_DG.Columns.Count - 1
            ' Column 3 stays Programmatic because its sorting is done by the header click handler
            ' above.
            nut_DG.Columns(i).SortMode = If(i = 3, DataGridViewColumnSortMode.Programmatic, DataGridViewColumnSortMode.Automatic)
        Next
        'Ricarica gli alimenti del programma come fa work all'apertura
        dati.Carica_db_ali()
        If dati.versione_programma = 2 Then carica_db_ali_database()
        dati.genera_tab_nut()
        compila_campo_cat()
    End Sub

    ''' <summary>
    ''' Each record is a 4-byte id, 35 name bytes, a 2-byte UTF-16 category char and 57 four-byte
    ''' Singles, 269 bytes in all, after a header of the version and the row count.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Scrive n_dati.dat dalla tabella alimenti nel formato letto da dati.Carica_db_ali, poi lo ricarica
        Dim righe() As DataRow = Db_alimentazione_defDataSet.tab_alimenti.Select()
        Dim u As New System.Text.UTF8Encoding
        Dim bw As New System.IO.BinaryWriter(System.IO.File.Create(path_f))
        bw.Write(nut_dati.versione)
        bw.Write(righe.Length)
        For Each riga As DataRow In righe
            bw.Write(CInt(riga.Item(0)))
            ' The padding makes sure at least 35 bytes exist: "Riso" becomes 39 bytes and the
            ' first 35 are written. Letters that take several UTF-8 bytes use up more of the 35.
            bw.Write(u.GetBytes(riga.Item(1) & Space(35)), 0, 35)
            bw.Write(BitConverter.GetBytes(CChar(riga.Item(2))))
            For k = 0 To 56
                ' 0! is a Single, so a null still takes the same 4 bytes as a value.
                If IsDBNull(riga.Item(3 + k)) Then bw.Write(0!) Else bw.Write(CSng(riga.Item(3 + k)))
            Next
        Next
        bw.Close()
        dati.Carica_db_ali()
        dati.genera_tab_nut()
    End Sub

    Private Sub esci_BT_Click(sender As Object, e As EventArgs) Handles esci_BT.Click
        Me.Close()
    End Sub

    Private Sub edit_nut_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Commits the edit in progress so that HasChanges also sees it.
        nut_DG.EndEdit()
        TabalimentiBindingSource.EndEdit()
        If Db_alimentazione_defDataSet.HasChanges() Then
            Dim x As String = "La finestra attuale verrà chiusa causando la perdita dei dati non salvati." & Environment.NewLine & "Procedere comunque?"
            Dim y As String = "Attenzione - Chiusura finestra"
            ' No is the default button; answering No cancels the close and keeps the unsaved data.
            If MessageBox.Show(x, y, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.No Then e.Cancel = True
        End If
    End Sub

    Private Sub edit_nut_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' The home form is shown again whether the window was closed by the exit button or in any
        ' other way.
        Home.Visible = True
    End Sub
End Class
