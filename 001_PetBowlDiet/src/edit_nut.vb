Imports System.ComponentModel

Partial Public Class edit_nut
    Inherits System.Windows.Forms.Form

    Dim scrivo As Boolean

    Private Sub BindingNavigatorDeleteItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorDeleteItem.Click
        ' With no rows, CurrentRow would be Nothing.
        If BindingNavigator1.BindingSource.Count > 0 Then
            Dim s As String = "Verranno cancellati dall'archivio i dati relativi all'alimento " & nut_DG.CurrentRow.Cells(2).Value & "." & vbNewLine &
            "L'alimento non potrà più essere visualizzato nelle diete già create." & vbNewLine & "Procedere comunque?"
            Dim t As String = "Attenzione - Cancellazione dati"
            ' No is the default button, so pressing Enter keeps the food.
            Dim x As DialogResult = MessageBox.Show(s, t, MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
            If x = DialogResult.Yes Then
                BindingNavigator1.BindingSource.RemoveCurrent()
            Else
                Exit Sub
            End If
        End If
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorAddNewItem.Click
        Try
            BindingNavigator1.BindingSource.AddNew()
            nut_DG.CurrentRow.Cells(1).Value = True
            nut_DG.CurrentCell = nut_DG.CurrentRow.Cells(2)
            For i = 2 To nut_DG.Columns.Count - 1
                nut_DG.CurrentRow.Cells(i).ReadOnly = False
                ' Sorting stays off while the new row is entered, so the grid cannot reorder it.
                nut_DG.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            scrivo = True
            Verifica_errori_cella(nut_DG.CurrentRow.Index)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub nut_DG_Sorted(sender As Object, e As EventArgs) Handles nut_DG.Sorted
        compila_campo_cat()
    End Sub

    Private Sub nut_DG_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles nut_DG.ColumnHeaderMouseClick
        If e.ColumnIndex = 3 And Verifica_scrivo_db() = False Then
            Dim direction As ListSortDirection
            ' If NOT ascending, sort ascending
            If nut_DG.SortOrder = SortOrder.Ascending Then
                direction = ListSortDirection.Descending
            Else
                direction = ListSortDirection.Ascending
            End If
            ' Clicking column 3 sorts by column 4, so the glyph has to be set on column 3 by hand.
            nut_DG.Sort(nut_DG.Columns(4), direction)
            If direction = ListSortDirection.Ascending Then
                nut_DG.Columns(3).HeaderCell.SortGlyphDirection = SortOrder.Ascending
            Else
                nut_DG.Columns(3).HeaderCell.SortGlyphDirection = SortOrder.Descending
            End If
        End If
    End Sub

    Public Sub carica_db_ali_database()
        Dim key As String
        Dim key_c As String
        Dim value(56) As Single
        Tab_alimentiTableAdapter.Fill(Db_alimentazione_defDataSet.tab_alimenti)
        Tab_alimentiTableAdapter.Fill(Db_alimentazione_defDataSet.tab_alimenti)
        For j = 0 To Db_alimentazione_defDataSet.tab_alimenti.Rows.Count - 1
            key = Db_alimentazione_defDataSet.tab_alimenti.Rows(j).Item(1).ToString
            ' Categories are looked up in upper case, so HT_alimenti needs an entry for each
            ' upper-case category name.
            key_c = UCase(Db_alimentazione_defDataSet.tab_alimenti.Rows(j).Item(2))
            value.Initialize()
            ' Nutrient k comes from column 3 + k, giving 57 values from columns 3 to 59; a DBNull
            ' value is stored as 0.
            For k = 0 To 56
                If IsDBNull(Db_alimentazione_defDataSet.tab_alimenti.Rows(j).Item(3 + k)) Then
                    value(k) = 0
                Else
                    value(k) = CType(Db_alimentazione_defDataSet.tab_alimenti.Rows(j).Item(3 + k), Single)
                End If
            Next
            ' Clone is required because the same value array is reused for every row; without it
            ' all foods would share one array. A key already present in its category is skipped,
            ' so the first row wins.
            If Not dati.HT_alimenti(key_c).ContainsKey(key) Then dati.HT_alimenti(key_c).add(key, value.Clone)
        Next
    End Sub
End Class
