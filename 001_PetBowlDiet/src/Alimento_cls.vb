' A panel that lets the user pick one food of a category and type its quantity for one day of a
' diet, keeping that choice in step with the shared dati tables. Nuovo_alimento must run first,
' after gg and n_alimento are set: it builds the combo box and text box, loads the stored name and
' quantity, and subscribes to three Orecchio events. Edits in either control go through the two
' handlers, which recolour the controls, update peso_cor and al_completo, and raise Invio_dato_a
' with quantity, name and category. Verifica later turns those two flags into counts in dati, and
' chiudi detaches the panel from Orecchio.
Option Explicit On
Public Class Alimento_cls
    Inherits System.Windows.Forms.Panel
    Public titolo, tipo_a As String
    'stato_tab determina se la categoria di prodotti è selezionata in base all'ora
    Public stato_tab As Boolean = False
    ''' <summary>
    ''' Row of the dieta tables this panel reads and writes; Peso_edit also compares against it.
    ''' </summary>
    Public gg As Integer 'n. giorno
    Public categoria_v As Integer 'indicatore numerico della categoria
    Public ub As String 'unita di misura della categoria
    ''' <summary>
    ''' peso_cor is False after the last quantity entry was rejected; al_completo is False when
    ''' exactly one of name and quantity is filled, e.g. a food chosen with quantity 0.
    ''' </summary>
    Public peso_cor As Boolean = True, al_completo As Boolean = True
    Public peso_v As Single
    Public nome_v As String
    ''' <summary>
    ''' Set only when a nonzero quantity was already stored at creation; only then can Peso_edit
    ''' unlock the text box.
    ''' </summary>
    Private protezione As Boolean
    Public n_alimento As Integer

    Public WithEvents lista_a As New ComboBox
    Public WithEvents peso As New TextBox
    'lista_a lista con tutti gli elementi correlati alla categoria 

    'aggiornamento del parametro alimento in precedenza visualizzato  
    Public Sub aggiorna_alimento(ByVal puntatore_GG As Integer)
        ' Panels marked special for that day are left alone, as are panels closed by chiudi.
        If stato_tab = True And dati.dieta_tab_iSpecial(puntatore_GG, n_alimento) = False Then
            peso_v = dati.dieta_tab_quantita(puntatore_GG, n_alimento)
            peso.Text = peso_v
            nome_v = dati.dieta_tab_nomi(puntatore_GG, n_alimento)
            If nome_v = "" Then nome_v = "---"
            dati.String_to_cmbox(lista_a, nome_v)
            ' Re-running both handlers recomputes the colours and flags and raises Invio_dato_a;
            ' because nome_v is assigned before the combo is set, the selection handler does
            ' nothing unless the combo ended up on a different item.
            peso_lostfocus()
            lista_aSelectedIndexChanged()
        End If
    End Sub


    Public Sub Nuovo_alimento(ByVal x As Integer, ByVal y As Integer)

        Dim nome_a As New Label
        Me.Size = New System.Drawing.Size(176, 41)
        Me.Location = New System.Drawing.Point(x, y)

        ' n_alimento serves both as the category index into library and as the column of the dieta
        ' tables.
        categoria_v = n_alimento
        titolo = library.titolo_tab_a(categoria_v)
        tipo_a = library.indice_t_a(categoria_v)
        ub = library.umis_tab_a(categoria_v)
        stato_tab = True

        'inserimento degli alimenti della lista dell'hashtable in base ad indice tipo_a
        lista_a.Items.AddRange(dati.Lista_keys_HT(dati.HT_alimenti.Item(tipo_a)))

        AddHandler Orecchio.Invio_protezione, AddressOf Me.Peso_edit
        AddHandler Orecchio.Controllo_dati, AddressOf Me.Verifica
        AddHandler Orecchio.elimina_ali, AddressOf Me.chiudi
        ' Stored values for day gg; a nonzero quantity means the day was already filled, so the
        ' text box starts locked.
        peso_v = dati.dieta_tab_quantita(gg, n_alimento)
        nome_v = dati.dieta_tab_nomi(gg, n_alimento)

        'fin quando nome_v="" nome_v non è inserito dati.dieta_tab_nomi
        dati.dieta_tab_categoria(gg, n_alimento) = categoria_v
        dati.dieta_tab_iSpecial(gg, n_alimento) = False

        If peso_v <> 0 Then
            peso.Enabled = False
            protezione = True
        End If

        Controls.Add(lista_a)
        lista_a.DropDownStyle = ComboBoxStyle.DropDownList
        lista_a.FlatStyle = FlatStyle.Popup
        lista_a.Location = New Point(5, 18)
        lista_a.Size = New Size(124, 21)
        'lista contiene nomi lunghi quindi dropdownwidth allarga i nomi nella lista 

        lista_a.DropDownWidth = 150


        If nome_v = "" Then nome_v = "---"
        ' From here on a selected item is expected, since SelectedItem.ToString is dereferenced in
        ' the checks below.
        dati.String_to_cmbox(lista_a, nome_v)


        ' titolo del cibo con indicazione dell'unità di misura 
        Controls.Add(nome_a)
        nome_a.AutoSize = True
        nome_a.Location = New Point(8, 2)
        nome_a.Text = titolo & " (" & ub & ")"

        Controls.Add(peso)
        peso.Location = New Point(134, 18)
        peso.Size = New System.Drawing.Size(37, 20)
        peso.Text = peso_v
        peso.TextAlign = HorizontalAlignment.Left
        peso_cor = True

        ' The string-to-number comparisons rely on implicit conversion; a quantity without a food,
        ' or a food without a quantity, is flagged NavajoWhite and marked incomplete.
        If peso.Text <> 0 And lista_a.SelectedItem.ToString = "---" Then
            lista_a.BackColor = Drawing.Color.NavajoWhite
            al_completo = False
        End If
        If peso.Text = 0 And lista_a.SelectedItem.ToString <> "---" Then
            peso.BackColor = Drawing.Color.NavajoWhite
            al_completo = False
        End If

    End Sub


    Private Sub lista_aSelectedIndexChanged() Handles lista_a.SelectedIndexChanged

        ' Runs only on a real change of food, so each change adds one to the form's variation
        ' counter.
        If lista_a.SelectedItem.ToString <> nome_v Then
            nome_v = lista_a.SelectedItem.ToString
            My.Forms.work.numero_variazioni += 1

            ' Same four-way rule as in peso_lostfocus: "---" with 0, or a food with a quantity
            ' above 0, is complete; otherwise the empty side is flagged NavajoWhite.
            If lista_a.SelectedItem.ToString <> "---" And peso_v > 0 Then
                lista_a.BackColor = SystemColors.Window
                peso.BackColor = SystemColors.Window
                al_completo = True
            End If
            If lista_a.SelectedItem.ToString <> "---" And peso_v = 0 Then
                peso.BackColor = Drawing.Color.NavajoWhite
                lista_a.BackColor = SystemColors.Window
                al_completo = False
            End If
            If nome_v = "---" And peso_v > 0 Then
                peso.BackColor = SystemColors.Window
                lista_a.BackColor = Drawing.Color.NavajoWhite
                al_completo = False
            End If

            If nome_v = "---" And peso_v = 0 Then
                peso.BackColor = SystemColors.Window
                lista_a.BackColor = SystemColors.Window
                al_completo = True
            End If
            
            ' An earlier rejected quantity stays rejected: it is sent as 0 and the box turns
            ' Tomato, overriding the colour set above.
            If peso_cor = False Then
                peso_v = 0
                peso.BackColor = Drawing.Color.Tomato
            End If
            RaiseEvent Invio_dato_a(peso_v, nome_v, categoria_v)
        End If
    End Sub


    Private Sub peso_lostfocus() Handles peso.LostFocus

            ' Only non-negative numbers are accepted. For example "-3" passes IsNumeric but fails
            ' the next test, and "abc" fails both; either way peso_cor becomes False and the block
            ' at the end sends quantity 0.
            If IsNumeric(peso.Text) = True Then
                If peso.Text >= 0 Then
                ' Counts a variation only when the typed value differs from the stored quantity,
                ' so leaving the box unchanged adds nothing.
                If peso.Text <> peso_v Then
                    My.Forms.work.numero_variazioni += 1
                End If
                peso_v = peso.Text

            If lista_a.SelectedItem.ToString = "---" And peso_v = 0 Then
                peso.BackColor = SystemColors.Window
                lista_a.BackColor = SystemColors.Window
                al_completo = True
            End If
            If lista_a.SelectedItem.ToString = "---" And peso_v > 0 Then
                lista_a.BackColor = Drawing.Color.NavajoWhite
                peso.BackColor = SystemColors.Window
                al_completo = False
            End If
            If lista_a.SelectedItem.ToString <> "---" And peso_v = 0 Then
                peso.BackColor = Drawing.Color.NavajoWhite
                lista_a.BackColor = SystemColors.Window
                al_completo = False
            End If
            If lista_a.SelectedItem.ToString <> "---" And peso_v > 0 Then
                peso.BackColor = SystemColors.Window
                lista_a.BackColor = SystemColors.Window
                al_completo = True
            End If

            peso_cor = True

            RaiseEvent Invio_dato_a(peso_v, nome_v, categoria_v)
                Else
                    peso_cor = False
                End If
            Else
                peso_cor = False
            End If
            

        If peso_cor = False Then
            peso_v = 0
            peso.BackColor = Drawing.Color.Tomato
            RaiseEvent Invio_dato_a(peso_v, nome_v, categoria_v)
        End If

    End Sub


    ''' <summary>
    ''' Answers an Orecchio broadcast; only locked panels of the matching day flip their enabled
    ''' state.
    ''' </summary>
    Public Sub Peso_edit(ByVal giorno As Integer)
        If protezione = True And giorno = gg Then
            peso.Enabled = Not peso.Enabled
        End If
    End Sub
    ''' <summary>
    ''' Adds to the shared counters, so they must be reset before Orecchio raises Controllo_dati for
    ''' all panels.
    ''' </summary>
    Public Sub Verifica()
        If stato_tab = True Then
            If peso_cor = False Then
                dati.dieta_err += 1
            End If

            If al_completo = False Then
                dati.dieta_inc += 1
            End If

        End If

    End Sub

    ''' <summary>
    ''' Unsubscribing prevents later broadcasts from reaching this panel; stato_tab False also makes
    ''' Verifica and aggiorna_alimento skip it.
    ''' </summary>
    Public Sub chiudi()
        stato_tab = False
        RemoveHandler Orecchio.Invio_protezione, AddressOf Me.Peso_edit
        RemoveHandler Orecchio.Controllo_dati, AddressOf Me.Verifica
        RemoveHandler Orecchio.elimina_ali, AddressOf Me.chiudi
        Me.Finalize()
    End Sub

    Private Sub Controllo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles lista_a.KeyPress, peso.KeyPress
        'la e.KeyChar rappresenta il tasto premuto E’ una variabile che permette di accedere al carattere associato al tasto premuto.
        'Quando viene premuto il tasto Enter (corrispondente al codice 13)
        If e.KeyChar = ChrW(Keys.Enter) Then
            ' Marking the key handled keeps Enter from reaching the control; focus then moves to
            ' the next tab stop searched from the grandparent container, so it can leave this
            ' panel.
            e.Handled = True
            Dim classe As Control = sender
            'con SelectNextControl si posiziona nel controllo successivo a quello attivo 
            'classe corrisponde a sender
            'sender è chi ha attivato nel caso l'oggetto dell'operazione di controllo
            Parent.Parent.SelectNextControl(classe, True, True, True, True)
        End If

    End Sub

    'l'eventargs mi torna il valore del campo alla chiusura del campo 
    'campo di trasporto che porta il dato nella classe principale
    Public Event Invio_dato_a(ByVal peso As Single, ByVal nome As String, ByVal tipo_n As Integer)

End Class
