''' <summary>
''' A Panel that edits one food slot of the diet table, picked by day gg and slot n_alimento, and
''' reads and writes the shared arrays dieta_tab_quantita, dieta_tab_nomi and dieta_tab_categoria.
''' The caller sets gg, n_alimento, is_special (and ub for the special layout) and then calls
''' Nuovo_alimento_SP. That call builds one of two layouts: a fixed-category one with a food list
''' and a weight box, or a special one where a category list fills the food list. Edits recolour the
''' controls, bump work.numero_variazioni and raise Invio_dato_a with the weight, the food name and
''' the slot number. Broadcasts from Orecchio are wired in Nuovo_alimento_SP and unwired in chiudi;
''' they toggle the weight lock, count bad slots, reload values or close the slot.
''' </summary>
Public Class Alimento_SP_cls : Inherits Panel

    ''' <summary>
    ''' True once the slot is built and False after chiudi; Verifica and aggiorna_alimento_SP do
    ''' nothing while it is False.
    ''' </summary>
    Public stato_tab As Boolean = False
    Public is_special As Boolean = False
    Public n_tab As Integer
    Public titolo As String
    Public gg As Integer
    Public n_alimento As Integer
    Public ub As String

    Private tit As New Label
    Private u As New Label

    Public WithEvents lista_c As New ComboBox
    Public WithEvents lista_a As New ComboBox
    Public WithEvents peso As New TextBox
    Public alimento_menu As New ContextMenuStrip

    ''' <summary>
    ''' False when the last weight text was not a number or was negative; Verifica counts such slots
    ''' in dieta_err.
    ''' </summary>
    Public peso_cor As Boolean = True
    ''' <summary>
    ''' False when only one of the pair is given, either a food with weight 0 or a weight with food
    ''' "---"; Verifica counts these in dieta_inc.
    ''' </summary>
    Public al_completo As Boolean = True
    ''' <summary>
    ''' Set when the slot loads with a nonzero weight; the weight box then starts disabled, and only
    ''' Peso_SP_edit toggles it.
    ''' </summary>
    Private protezione As Boolean

    Public peso_v As Single
    Public nome_v As String
    ''' <summary>
    ''' Index into titolo_tab_a, umis_tab_a and indice_t_a; in the special layout a negative value
    ''' means no category is chosen.
    ''' </summary>
    Public categoria_v As Integer
    Public categoria_nome As String
    Public categoria_S As String

    ''' <summary>
    ''' Every stored change raises this with peso_v, nome_v and n_alimento, so listeners get the
    ''' slot number as the third argument.
    ''' </summary>
    Public Event Invio_dato_a(peso_ins As Single, nome_ins As String, categoria_ins As Integer)

    ''' <summary>
    ''' Must run after gg, n_alimento and is_special are set, because it reads this slot from the
    ''' tables; the handlers added here stay registered until chiudi removes them.
    ''' </summary>
    Public Sub Nuovo_alimento_SP(x As Integer, y As Integer)
        AddHandler Orecchio.Invio_protezione, AddressOf Peso_SP_edit
        AddHandler Orecchio.Controllo_dati, AddressOf Verifica
        AddHandler Orecchio.elimina_ali, AddressOf chiudi
        AddHandler Orecchio.aggiorna_valori, AddressOf aggiorna_dd
        Me.Location = New Point(x, y)
        peso_v = dieta_tab_quantita(gg, n_alimento)
        nome_v = dieta_tab_nomi(gg, n_alimento)
        stato_tab = True
        ' A slot that already holds a weight opens locked: a stored 150 disables the box, while a
        ' stored 0 leaves it editable.
        If peso_v <> 0 Then
            peso.Enabled = False
            protezione = True
        End If
        If is_special Then ' ---> SIAMO ALIMENTI PERSONALIZZATI
            Me.Size = New Size(176, 62)
            categoria_v = dieta_tab_categoria(gg, n_alimento)
            ' --- categoria_v è il valore assoluto della categoria
            Me.Controls.Add(lista_a)
            lista_a.DropDownStyle = ComboBoxStyle.DropDownList
            lista_a.FlatStyle = FlatStyle.Popup
            lista_a.Location = New Point(5, 40)
            lista_a.Size = New Size(62 * 2, 21)
            lista_a.DropDownWidth = 150
            lista_a.TabIndex = 2
            Me.Controls.Add(lista_c)
            lista_c.DropDownStyle = ComboBoxStyle.DropDownList
            lista_c.FlatStyle = FlatStyle.Popup
            lista_c.Location = New Point(5, 18)
            lista_c.Size = New Size(62 * 2, 21)
            lista_c.DropDownWidth = 150
            lista_c.TabIndex = 1
            ' The category list differs by versione_programma: categ_lib_completa from 2 upward,
            ' categ_lib_parziale below.
            If versione_programma >= 2 Then
                lista_c.Items.AddRange(categ_lib_completa) ' --- Categorie + alimenti personalizzati lungo tutto l'asse
            Else
                lista_c.Items.AddRange(categ_lib_parziale) ' --- Categorie + alimenti personalizzati lungo tutto l'asse
            End If
            Me.Controls.Add(tit)
            tit.AutoSize = True
            tit.Location = New Point(8, 2)
            tit.Text = "Categoria:"
            Me.Controls.Add(u)
            u.AutoSize = True
            u.Location = New Point(62 * 2 + 10, 18)
            u.Text = "(" & ub & ")"
            ' A negative stored category means none: the food list and the weight are both
            ' disabled, and the unit shows (--).
            If categoria_v < 0 Then
                lista_a.Enabled = False
                peso.Enabled = False
                categoria_nome = "---"
                String_to_cmbox(lista_c, categoria_nome)
                nome_v = "---"
                u.Text = "(--)"
            Else
                categoria_nome = titolo_tab_a(categoria_v)
                String_to_cmbox(lista_c, categoria_nome) ' ----> Memorizzata la variabile locale delle categorie
                ' The foods offered are the keys of the HT_alimenti entry selected by indice_t_a
                ' for this category.
                lista_a.Items.AddRange(Lista_keys_HT(HT_alimenti(indice_t_a(categoria_v))))
                ' An empty stored name is shown as "---", the placeholder this class uses for no
                ' food.
                If nome_v = "" Then
                    nome_v = "---"
                End If
                lista_a.Enabled = True
                peso.Enabled = Not protezione
                String_to_cmbox(lista_a, nome_v)
                u.Text = "(" & umis_tab_a(categoria_v) & ")"
            End If
            Me.Controls.Add(peso)
            peso.Location = New Point(62 * 2 + 10, 40)
            peso.Size = New Size(6 * 6.2, 20)
            peso.Text = peso_v
            peso.TextAlign = HorizontalAlignment.Left
            peso.TabIndex = 3
            peso_cor = True
            ' Completeness colours apply only when a category is chosen: a weight without a food
            ' marks the food list, a food with weight 0 marks the weight box, and both present
            ' clears the marks.
            If categoria_nome <> "---" Then
                If CDbl(peso.Text) <> 0 And nome_v = "---" Then
                    lista_a.BackColor = Color.NavajoWhite
                    al_completo = False
                End If
                If CDbl(peso.Text) = 0 And nome_v <> "---" Then
                    peso.BackColor = Color.NavajoWhite
                    al_completo = False
                End If
                If CDbl(peso.Text) > 0 And nome_v <> "---" Then
                    lista_a.BackColor = SystemColors.Window
                    peso.BackColor = SystemColors.Window
                    al_completo = True
                End If
            End If
        Else ' ---> SIAMO ALIMENTI CLASSICI 
            Me.Size = New Size(176, 41)
            ' ----> Ricavate le variabili locali
            categoria_v = dieta_tab_categoria(gg, n_alimento)
            ' In the fixed layout the category comes from the table, and the label shows its title
            ' with the unit, as "title (ub)".
            titolo = titolo_tab_a(categoria_v)
            ub = umis_tab_a(categoria_v)
            categoria_S = indice_t_a(categoria_v)
            If peso_v <> 0 Then
                peso.Enabled = False
                protezione = True
            End If
            Me.Controls.Add(lista_a)
            lista_a.DropDownStyle = ComboBoxStyle.DropDownList
            lista_a.FlatStyle = FlatStyle.Popup
            lista_a.Location = New Point(5, 18)
            lista_a.Size = New Size(62 * 2, 21)
            lista_a.DropDownWidth = 150
            lista_a.TabIndex = 1
            lista_a.Items.AddRange(Lista_keys_HT(HT_alimenti(categoria_S)))
            If nome_v = "" Then
                nome_v = "---"
            End If
            String_to_cmbox(lista_a, nome_v) ' ---> Definito il testo
            Me.Controls.Add(tit)
            tit.AutoSize = True
            tit.Location = New Point(8, 2)
            tit.Text = titolo & " (" & ub & ")"
            Me.Controls.Add(peso)
            peso.Location = New Point(62 * 2 + 10, 18)
            peso.Size = New Size(6 * 6.2, 20)
            peso.Text = peso_v
            peso.TabIndex = 2
            peso.TextAlign = HorizontalAlignment.Left
            peso_cor = True
            ' Same pair rules as the special layout; no clearing branch is needed because the
            ' controls start with their default colours.
            If CDbl(peso.Text) <> 0 And nome_v = "---" Then
                lista_a.BackColor = Color.NavajoWhite
                al_completo = False
            End If
            If CDbl(peso.Text) = 0 And nome_v <> "---" Then
                peso.BackColor = Color.NavajoWhite
                al_completo = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the chosen food differs from nome_v, so selecting the same entry again stores
    ''' nothing and raises no event.
    ''' </summary>
    Private Sub lista_a_SP_SelectedIndexChanged() Handles lista_a.SelectedIndexChanged
        If lista_a.SelectedItem.ToString <> nome_v Then
            nome_v = lista_a.SelectedItem.ToString
            ' ***** evento cambiamento==================
            work.numero_variazioni = work.numero_variazioni + 1
            ' Four cases of food set or "---" against weight above or equal to 0; "---" with
            ' weight 0 counts as an empty slot, which is complete.
            If lista_a.SelectedItem.ToString <> "---" And peso_v > 0 Then
                lista_a.BackColor = SystemColors.Window
                peso.BackColor = SystemColors.Window
                al_completo = True
            End If
            If lista_a.SelectedItem.ToString <> "---" And peso_v = 0 Then
                peso.BackColor = Color.NavajoWhite
                lista_a.BackColor = SystemColors.Window
                al_completo = False
            End If
            If nome_v = "---" And peso_v > 0 Then
                peso.BackColor = SystemColors.Window
                lista_a.BackColor = Color.NavajoWhite
                al_completo = False
            End If
            If nome_v = "---" And peso_v = 0 Then
                peso.BackColor = SystemColors.Window
                lista_a.BackColor = SystemColors.Window
                al_completo = True
            End If
            ' An earlier invalid weight stays invalid here: peso_v is forced to 0 and the box
            ' stays red, so the event carries 0.
            If peso_cor = False Then
                peso_v = 0
                peso.BackColor = Color.Tomato
            End If
            ' The category is written back before the event so dieta_tab_categoria matches what
            ' the listener is told.
            dieta_tab_categoria(gg, n_alimento) = categoria_v
            RaiseEvent Invio_dato_a(peso_v, nome_v, n_alimento)
        End If
    End Sub

    ''' <summary>
    ''' Acts only when the shown category text differs from categoria_nome, which is the same guard
    ''' aggiorna_alimento_SP relies on when it calls this directly.
    ''' </summary>
    Private Sub lista_c_SP_SelectedIndexChanged() Handles lista_c.SelectedIndexChanged
        If lista_c.SelectedItem.ToString <> categoria_nome Then
            ' Item 0 of the category list is the no-category entry, so index minus one gives the
            ' category: index 3 gives 2, and index 0 gives -1.
            categoria_v = lista_c.SelectedIndex - 1
            categoria_nome = lista_c.SelectedItem.ToString
            ' ****** Evento cambiamento
            work.numero_variazioni = work.numero_variazioni + 1
            If categoria_v > -1 Then
                categoria_S = indice_t_a(categoria_v)
                lista_a.Items.Clear()
                lista_a.Items.AddRange(Lista_keys_HT(HT_alimenti(categoria_S)))
                ' categoria_nome is taken again from titolo_tab_a so later comparisons with the
                ' list text use the table's spelling.
                categoria_nome = titolo_tab_a(categoria_v)
                u.Text = "(" & umis_tab_a(categoria_v) & ")"
                nome_v = "---"
                String_to_cmbox(lista_a, nome_v)
                lista_a.Enabled = True
                peso.Enabled = True
                ' The old amount belonged to a food of the previous category, so the weight
                ' restarts at 0 and the box is enabled: an empty slot, complete and without error.
                peso_v = 0
                peso.Text = 0
                peso.BackColor = SystemColors.Window
                lista_a.BackColor = SystemColors.Window
                al_completo = True
                peso_cor = True
                dieta_tab_categoria(gg, n_alimento) = categoria_v
                RaiseEvent Invio_dato_a(peso_v, nome_v, n_alimento)
            Else
                ' No category: the food list shrinks to the single "---" entry, both controls are
                ' disabled and the weight is cleared to 0, which leaves the slot complete and
                ' without error.
                categoria_S = ""
                lista_a.Items.Clear()
                lista_a.Items.Add("---")
                nome_v = "---"
                categoria_nome = "---"
                u.Text = "(--)"
                peso_v = 0
                peso.Text = 0
                lista_a.SelectedIndex = 0
                lista_a.Enabled = False
                peso.Enabled = False
                peso.BackColor = SystemColors.Window
                lista_a.BackColor = SystemColors.Window
                al_completo = True
                peso_cor = True
                dieta_tab_categoria(gg, n_alimento) = categoria_v
                RaiseEvent Invio_dato_a(peso_v, nome_v, n_alimento)
            End If
        End If
    End Sub

    Private Sub peso_SP_lostfocus() Handles peso.LostFocus
        ' A dot is turned into a comma before the numeric check, so "12.5" is tested as "12,5".
        peso.Text = peso.Text.Replace(".", ",")
        If IsNumeric(peso.Text) = True Then
            If CDbl(peso.Text) >= 0 Then
                ' The change counter grows only when the parsed value differs from peso_v; a
                ' refocus without an edit leaves it alone.
                If CDbl(peso.Text) <> peso_v Then
                    ' ****** Evento cambiamento avvenuto
                    work.numero_variazioni = work.numero_variazioni + 1
                End If
                peso_v = CSng(peso.Text)
                ' Same four-case pair table as the food handler, recomputed from the newly parsed
                ' weight.
                If nome_v = "---" And peso_v = 0 Then
                    peso.BackColor = SystemColors.Window
                    lista_a.BackColor = SystemColors.Window
                    al_completo = True
                End If
                If nome_v = "---" And peso_v > 0 Then
                    lista_a.BackColor = Color.NavajoWhite
                    peso.BackColor = SystemColors.Window
                    al_completo = False
                End If
                If nome_v <> "---" And peso_v = 0 Then
                    peso.BackColor = Color.NavajoWhite
                    lista_a.BackColor = SystemColors.Window
                    al_completo = False
                End If
                If nome_v <> "---" And peso_v > 0 Then
                    peso.BackColor = SystemColors.Window
                    lista_a.BackColor = SystemColors.Window
                    al_completo = True
                End If
                peso_cor = True
                ' ---- Memorizzazione
                dieta_tab_categoria(gg, n_alimento) = categoria_v
                RaiseEvent Invio_dato_a(peso_v, nome_v, n_alimento)
            Else
                ' A negative number is treated like non-numeric text.
                peso_cor = False
            End If
        Else
            peso_cor = False
        End If
        ' Invalid text is stored as weight 0 with a red box, and the event is still raised, so the
        ' listener sees the weight emptied.
        If peso_cor = False Then
            peso_v = 0
            peso.BackColor = Color.Tomato
            dieta_tab_categoria(gg, n_alimento) = categoria_v
            RaiseEvent Invio_dato_a(peso_v, nome_v, n_alimento)
        End If
    End Sub

    ''' <summary>
    ''' Reached through Orecchio.Invio_protezione for one day; only slots of that day that loaded
    ''' with a weight flip between locked and unlocked, and each call inverts the state again.
    ''' </summary>
    Public Sub Peso_SP_edit(giorno As Integer)
        If protezione = True And giorno = gg Then
            peso.Enabled = Not peso.Enabled
        End If
    End Sub

    ''' <summary>
    ''' Adds this open slot to the shared totals: one to dieta_err for an invalid weight and one to
    ''' dieta_inc for an incomplete pair, and a slot can add to both.
    ''' </summary>
    Public Sub Verifica()
        If stato_tab = True Then
            If peso_cor = False Then
                dieta_err = dieta_err + 1
            End If
            If al_completo = False Then
                dieta_inc = dieta_inc + 1
            End If
        End If
    End Sub

    Public Sub aggiorna_dd()
        aggiorna_alimento_SP()
    End Sub

    Public Sub chiudi()
        ' Clearing stato_tab first makes Verifica and aggiorna_alimento_SP ignore the slot; the
        ' RemoveHandler lines undo the four registrations made in Nuovo_alimento_SP.
        stato_tab = False
        RemoveHandler Orecchio.Invio_protezione, AddressOf Peso_SP_edit
        RemoveHandler Orecchio.Controllo_dati, AddressOf Verifica
        RemoveHandler Orecchio.elimina_ali, AddressOf chiudi
        RemoveHandler Orecchio.aggiorna_valori, AddressOf aggiorna_dd
        Me.Finalize()
    End Sub

    Private Sub Controllo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles peso.KeyPress, lista_a.KeyPress, lista_c.KeyPress
        'Gestione della pressione del tasto invio
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Return) Then
            ' Marking Enter as handled keeps the control from processing it; focus then moves
            ' forward through tab stops of the panel's grandparent, wrapping at the end, so Enter
            ' acts like Tab across slots.
            e.Handled = True
            Me.Parent.Parent.SelectNextControl(CType(sender, Control), True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' Reloads the slot from day puntatore_GG, or from gg when it is omitted. This happens only
    ''' when the table's special flag for the slot matches this panel's layout; otherwise nothing
    ''' changes.
    ''' </summary>
    Public Sub aggiorna_alimento_SP(Optional ByVal puntatore_GG As Integer = -1)
        If puntatore_GG = -1 Then puntatore_GG = gg
        If stato_tab = True Then
            Dim st As String
            If is_special = False And dieta_tab_iSpecial(puntatore_GG, n_alimento) = False Then
                peso_v = dieta_tab_quantita(puntatore_GG, n_alimento)
                peso.Text = dieta_tab_quantita(puntatore_GG, n_alimento)
                st = dieta_tab_nomi(puntatore_GG, n_alimento)
                If st = "" Then st = "---"
                String_to_cmbox(lista_a, st)
                ' The handlers are called directly after the controls are filled, so colours,
                ' stored category and Invio_dato_a follow the reloaded values; peso_SP_lostfocus
                ' also parses the weight text again.
                lista_a_SP_SelectedIndexChanged()
                peso_SP_lostfocus()
                ' The lock is recomputed from the reloaded weight, so unlike Nuovo_alimento_SP a
                ' zero weight also unlocks the box.
                If peso_v <> 0 Then
                    peso.Enabled = False
                    protezione = True
                Else
                    peso.Enabled = True
                    protezione = False
                End If
                Exit Sub
            End If
            If is_special = True And dieta_tab_iSpecial(puntatore_GG, n_alimento) = True Then
                peso.Text = dieta_tab_quantita(puntatore_GG, n_alimento)
                ' categoria_v is read from the table before the category list is set, so the lists
                ' are built from the stored category.
                categoria_v = dieta_tab_categoria(puntatore_GG, n_alimento)
                If categoria_v < 0 Then
                    lista_a.Enabled = False
                    peso.Enabled = False
                    String_to_cmbox(lista_c, "---")
                    lista_a.Items.Clear()
                    lista_a.Items.Add("---")
                    lista_a.SelectedIndex = 0
                    u.Text = "(--)"
                Else
                    String_to_cmbox(lista_c, titolo_tab_a(categoria_v))
                    lista_a.Items.Clear()
                    lista_a.Items.AddRange(Lista_keys_HT(HT_alimenti(indice_t_a(categoria_v))))
                    st = dieta_tab_nomi(puntatore_GG, n_alimento)
                    If st = "" Then st = "---"
                    lista_a.Enabled = True
                    peso.Enabled = True
                    String_to_cmbox(lista_a, st)
                    u.Text = "(" & umis_tab_a(categoria_v) & ")"
                    peso.Text = dieta_tab_quantita(puntatore_GG, n_alimento)
                End If
                ' The category handler runs first, then the food and weight handlers, which read
                ' whatever values the controls hold at that point.
                lista_c_SP_SelectedIndexChanged()
                lista_a_SP_SelectedIndexChanged()
                peso_SP_lostfocus()
            End If
        End If
    End Sub

End Class
