''' <summary>
''' Shows a 57-row nutrient table for the current diet and flags the nutrients that fall below a
''' minimum. On load the form fills its grid with nutrient headers. agg_dati later writes the diet
''' totals from dati into those rows, reduced to a daily figure, and colours and tooltips the
''' matching fields on the work form. The form tracks which row the pointer is over, so a
''' right-click can open nut_consigliati with the ten foods richest in that nutrient.
''' </summary>
Public Class report_nut

    ''' <summary>
    ''' Row under the pointer, set on CellMouseEnter; it is -1 when the pointer is over the header.
    ''' </summary>
    Private cellRow As Integer = 0
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub report_nut_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tabella_nut.AllowUserToOrderColumns = False
        ' Opens the dialog 900 pixels to the right of its default position.
        Me.Location = New Point(Me.Location.X + 900, Me.Location.Y)
        ' Rows 0 to 56 must exist before agg_dati runs, because it writes into them by index.
        For i As Integer = 0 To 56
            tabella_nut.Rows.Add(library.intestazioni_nut(i), 0)
        Next
        AddHandler tabella_nut.CellMouseClick, AddressOf nut_menu_apri

    End Sub

    Public Sub nut_menu_apri(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim conta As Integer = 0
        Dim risultato As String = ""
        ' A right-click on the column header (row -1) names no nutrient.
        If e.Button = System.Windows.Forms.MouseButtons.Right And cellRow >= 0 Then
            ' Sorts on the column of the hovered nutrient, so row 5 gives "n5  DESC , cat DESC":
            ' the largest amounts come first and ties fall back to category.
            dati.vista_tab_nut.Sort = "n" & cellRow & "  DESC , cat DESC"
            nut_consigliati.Show()
            nut_consigliati.Text = "Top10 alimenti che apportano " & library.nomi_nut(cellRow) & ":"
            For Each rowView As DataRowView In dati.vista_tab_nut
                risultato = risultato & rowView("ali") & " [" & rowView("cat") & "]" & vbCrLf
                conta = conta + 1
                ' Stops after ten foods; fewer are listed when the view holds fewer rows.
                If conta >= 10 Then Exit For
            Next
            nut_consigliati.elenco.Text = risultato
        End If
    End Sub


    'Aggiunge i dati nutrizionali totali nel report
    Public Sub agg_dati(divisore As Integer, gg As Integer)
        Dim i, alert As Integer
        Dim ris As Single
        Dim val As Single
        Dim unita As String
        Dim info As String = ""

        ' Dry weight is the total weight minus nutrient 1, and it is the base for every minimum;
        ' when it is zero or less, no alert is raised.
        val = dati.peso_dieta_totale - dati.val_n_dieta(1)
        ' The shared alert count restarts here and grows by one for each nutrient below its
        ' minimum.
        dati.allerta_valore_dieta = 0
        titolo2.Text = "su " & Math.Round(dati.peso_dieta_totale / divisore, 2) & " g (" & Math.Round(val / divisore, 2) & " g anidro)"
        ' A divisore of 1 shows a single day, titled with the weekday gg, and a negative gg leaves
        ' the title unchanged; a divisore of 7 averages a week down to one day.
        If divisore = 1 And gg >= 0 Then titolo1.Text = "Valori giornalieri: " & library.giorni_sett(gg)
        If divisore = 7 Then titolo1.Text = "Valori medi giornalieri"

        alert = 0
        For i = 0 To 56

            ' Energy (row 0) is checked against RER_mantenimento only when that value is set;
            ' otherwise row 0 falls through to the table minimum like the other rows.
            If i = 0 And work.opz_dieta.RER_mantenimento > 0 Then
                info = "Valore minimo: " & Math.Round(work.opz_dieta.RER_mantenimento, 2) & vbCrLf & "Clicca col tasto destro per maggiori informazioni."
                work.tt_info_nut.SetToolTip(work.TX_kal, "Valore minimo: " & Math.Round(work.opz_dieta.RER_mantenimento, 2).ToString & " (kcal)")
                work.tt_info_nut.SetToolTip(work.Label113, "Valore minimo: " & Math.Round(work.opz_dieta.RER_mantenimento, 2).ToString & " (kcal)")

                If dati.val_n_dieta(i) / divisore < work.opz_dieta.RER_mantenimento And val > 0 Then
                    dati.allerta_valore_dieta = dati.allerta_valore_dieta + 1
                    alert = 1
                End If
            Else
                If library.minimi(work.opz_dieta.Tab_minimi, i) > 0 And val > 0 Then
                    ' The table minimum is given per 100 g of dry weight, so a minimum of 25 with
                    ' 700 g dry over 7 days gives 25 * 700 / 100 / 7 = 25 per day.
                    ris = library.minimi(work.opz_dieta.Tab_minimi, i) * val / 100 / divisore
                    ' Takes the header text after its first "(", which keeps the closing
                    ' parenthesis; so any header that has a minimum must contain "(".
                    unita = Split(library.intestazioni_nut(i), "(")(1)
                    info = "Valore minimo consigliato: " & Math.Round(ris, 2) & " (" & unita & "."
                    If i = 2 Then
                        work.tt_info_nut.SetToolTip(work.TX_proteine, info) 'proteine
                        work.tt_info_nut.SetToolTip(work.Label42, info)
                    End If
                    If i = 3 Then
                        work.tt_info_nut.SetToolTip(work.TX_lipidi, info) 'grassi
                        work.tt_info_nut.SetToolTip(work.Label45, info)
                    End If
                    If i = 4 Then
                        work.tt_info_nut.SetToolTip(work.TX_carboidrati, info) 'carboidrati
                        work.tt_info_nut.SetToolTip(work.Label47, info)
                    End If
                    info = info & vbCrLf & "Clicca col tasto destro per maggiori informazioni."
                    If (dati.val_n_dieta(i) / divisore < ris) Or dati.val_n_dieta(i) / divisore = 0 Then
                        dati.allerta_valore_dieta = dati.allerta_valore_dieta + 1
                        alert = 1
                    End If
                Else
                    info = "Nessun valore minimo consigliato" & vbCrLf & "Clicca col tasto destro per maggiori informazioni."
                End If
            End If


            ' Only rows 0, 2, 3 and 4 have matching fields on the work form; every other row is
            ' coloured only in this grid.
            If alert = 1 Then
                If i = 0 Then work.TX_kal.ForeColor = Color.Red 'kal 
                If i = 2 Then work.TX_proteine.ForeColor = Color.Red 'prot 
                If i = 3 Then work.TX_lipidi.ForeColor = Color.Red 'grassi 
                If i = 4 Then work.TX_carboidrati.ForeColor = Color.Red 'carboidrati 
            Else
                If i = 0 Then work.TX_kal.ForeColor = Color.Black
                If i = 2 Then work.TX_proteine.ForeColor = Color.Black 'prot 
                If i = 3 Then work.TX_lipidi.ForeColor = Color.Black 'grassi 
                If i = 4 Then work.TX_carboidrati.ForeColor = Color.Black 'carboidrati 
            End If

            ' While the form is hidden the grid keeps its old values, but the alert count and the
            ' work form are still updated.
            If Me.Visible = True Then
                tabella_nut.Rows(i).Cells(1).Value = dati.val_n_dieta(i) / divisore
                tabella_nut.Rows(i).Cells(1).ToolTipText = info
                If alert = 1 Then
                    tabella_nut.Rows(i).Cells(1).Style.ForeColor = Color.Red

                Else
                    tabella_nut.Rows(i).Cells(1).Style.ForeColor = Color.Black
                End If
            End If
            ' Clears the flag so that one short nutrient does not colour the next row.
            alert = 0
        Next
    End Sub
    Private Sub tabella_nut_CellMouseEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabella_nut.CellMouseEnter
        cellRow = e.RowIndex
    End Sub
End Class
