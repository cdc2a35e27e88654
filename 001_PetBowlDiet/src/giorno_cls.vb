' Builds one day's panel as a GroupBox. It holds up to eleven food slots and a context menu for
' copying, pasting, nutrition info and locking. nuovo_giorno reads dati.formazione_tab for this
' day and adds only the rows that hold a value, stacking them down the panel. Each slot's
' Invio_dato_a event is forwarded through invio_dato_gg with the day number attached. titolo and
' gg_n must be set before nuovo_giorno is called. Copy and paste between days share state through
' work.copia_in_corso.
Option Strict On

Public Class giorno_cls : Inherits GroupBox
    ''' <summary>
    ''' Becomes the box's Text and Name and the menu header, so it must be assigned before
    ''' nuovo_giorno.
    ''' </summary>
    Public titolo As String
    ''' <summary>
    ''' Day index. It is the first index into dati.formazione_tab and goes to each slot's gg. It
    ''' tags every forwarded event and is stored as the copy source.
    ''' </summary>
    Public gg_n As Integer
    ''' <summary>
    ''' Declared WithEvents so the Handles clause on a_selezione can attach to all eleven slots.
    ''' </summary>
    Public WithEvents A0 As Alimento_SP_cls
    Public WithEvents A1 As Alimento_SP_cls
    Public WithEvents A2 As Alimento_SP_cls
    Public WithEvents A3 As Alimento_SP_cls
    Public WithEvents A4 As Alimento_SP_cls
    Public WithEvents A5 As Alimento_SP_cls
    Public WithEvents A6 As Alimento_SP_cls
    Public WithEvents A7 As Alimento_SP_cls
    Public WithEvents A8 As Alimento_SP_cls
    Public WithEvents A9 As Alimento_SP_cls
    Public WithEvents A10 As Alimento_SP_cls
    Public WithEvents BT As Button
    Public giorno_menu As ContextMenuStrip
    Public copia_g, incolla_g, informa_g, sblocco_g As ToolStripMenuItem
    ''' <summary>
    ''' Carries a slot's weight, name and category, plus gg_n, so a listener can tell which day
    ''' raised it.
    ''' </summary>
    Public Event invio_dato_gg(ByVal peso As Single, ByVal nome As String, ByVal tipo_n As Integer, ByVal gg As Integer)

    ''' <summary>
    ''' x and y place the box in its parent. Each slot row is decoded from the table and, when used,
    ''' added at the next free vertical offset.
    ''' </summary>
    Public Sub nuovo_giorno(ByVal x As Integer, ByVal y As Integer)
        Dim riga, colonna, riga_inc As Integer
        ' riga_inc is the running top of the next visible slot and starts at 15. colonna is the
        ' 40-pixel step between slots.
        riga_inc = 15
        colonna = 40
        Me.Size = New Size(179, 490)
        Me.Text = titolo
        Me.Name = titolo
        Me.Location = New Point(x, y)
        Me.A0 = New Alimento_SP_cls
        riga = 0
        Me.A0.n_tab = riga
        ' Encoding of a table cell: a negative value means an empty row, 100 or more means a
        ' special food numbered valore - 100, and anything else is a plain food number. For
        ' example, 103 gives is_special True and n_alimento 3, while 7 gives n_alimento 7.
        Dim valore As Integer = dati.formazione_tab(gg_n, riga)
        ' An empty row keeps its slot object but does not add it to Controls or advance the
        ' offset.
        If valore < 0 Then
            Me.A0.stato_tab = False
        Else
            If valore >= 100 Then
                Me.A0.is_special = True
                Me.A0.n_alimento = valore - 100
            Else
                Me.A0.is_special = False
                Me.A0.n_alimento = valore
            End If
            Me.A0.stato_tab = True
            Me.Controls.Add(Me.A0)
            Me.A0.gg = gg_n
            Me.A0.Nuovo_alimento_SP(1, riga_inc)
            ' The offset advances only for rows that are shown, so skipped rows leave no gaps. If
            ' rows 0 and 2 are used and row 1 is empty, they sit at y 15 and 55.
            riga_inc = riga_inc + colonna
        End If
        ' The same decode-and-place block repeats for rows 1 to 10, each with its own field and
        ' row index.
        Me.A1 = New Alimento_SP_cls
        riga = 1
        Me.A1.n_tab = riga
        valore = dati.formazione_tab(gg_n, riga)
        If valore < 0 Then
            Me.A1.stato_tab = False
        Else
            If valore >= 100 Then
                Me.A1.is_special = True
                Me.A1.n_alimento = valore - 100
            Else
                Me.A1.is_special = False
                Me.A1.n_alimento = valore
            End If
            Me.A1.stato_tab = True
            Me.Controls.Add(Me.A1)
            Me.A1.gg = gg_n
            Me.A1.Nuovo_alimento_SP(1, riga_inc)
            riga_inc = riga_inc + colonna
        End If
        Me.A2 = New Alimento_SP_cls
        riga = 2
        Me.A2.n_tab = riga
        valore = dati.formazione_tab(gg_n, riga)
        If valore < 0 Then
            Me.A2.stato_tab = False
        Else
            If valore >= 100 Then
                Me.A2.is_special = True
                Me.A2.n_alimento = valore - 100
            Else
                Me.A2.is_special = False
                Me.A2.n_alimento = valore
            End If
            Me.A2.stato_tab = True
            Me.Controls.Add(Me.A2)
            Me.A2.gg = gg_n
            Me.A2.Nuovo_alimento_SP(1, riga_inc)
            riga_inc = riga_inc + colonna
        End If
        Me.A3 = New Alimento_SP_cls
        riga = 3
        Me.A3.n_tab = riga
        valore = dati.formazione_tab(gg_n, riga)
        If valore < 0 Then
            Me.A3.stato_tab = False
        Else
            If valore >= 100 Then
                Me.A3.is_special = True
                Me.A3.n_alimento = valore - 100
            Else
                Me.A3.is_special = False
                Me.A3.n_alimento = valore
            End If
            Me.A3.stato_tab = True
            Me.Controls.Add(Me.A3)
            Me.A3.gg = gg_n
            Me.A3.Nuovo_alimento_SP(1, riga_inc)
            riga_inc = riga_inc + colonna
        End If
        Me.A4 = New Alimento_SP_cls
        riga = 4
        Me.A4.n_tab = riga
        valore = dati.formazione_tab(gg_n, riga)
        If valore < 0 Then
            Me.A4.stato_tab = False
        Else
            If valore >= 100 Then
                Me.A4.is_special = True
                Me.A4.n_alimento = valore - 100
            Else
                Me.A4.is_special = False
                Me.A4.n_alimento = valore
            End If
            Me.A4.stato_tab = True
            Me.Controls.Add(Me.A4)
            Me.A4.gg = gg_n
            Me.A4.Nuovo_alimento_SP(1, riga_inc)
            riga_inc = riga_inc + colonna
        End If
        Me.A5 = New Alimento_SP_cls
        riga = 5
        Me.A5.n_tab = riga
        valore = dati.formazione_tab(gg_n, riga)
        If valore < 0 Then
            Me.A5.stato_tab = False
        Else
            If valore >= 100 Then
                Me.A5.is_special = True
                Me.A5.n_alimento = valore - 100
            Else
                Me.A5.is_special = False
                Me.A5.n_alimento = valore
            End If
            Me.A5.stato_tab = True
            Me.Controls.Add(Me.A5)
            Me.A5.gg = gg_n
            Me.A5.Nuovo_alimento_SP(1, riga_inc)
            riga_inc = riga_inc + colonna
        End If
        Me.A6 = New Alimento_SP_cls
        riga = 6
        Me.A6.n_tab = riga
        valore = dati.formazione_tab(gg_n, riga)
        If valore < 0 Then
            Me.A6.stato_tab = False
        Else
            If valore >= 100 Then
                Me.A6.is_special = True
                Me.A6.n_alimento = valore - 100
            Else
                Me.A6.is_special = False
                Me.A6.n_alimento = valore
            End If
            Me.A6.stato_tab = True
            Me.Controls.Add(Me.A6)
            Me.A6.gg = gg_n
            Me.A6.Nuovo_alimento_SP(1, riga_inc)
            riga_inc = riga_inc + colonna
        End If
        Me.A7 = New Alimento_SP_cls
        riga = 7
        Me.A7.n_tab = riga
        valore = dati.formazione_tab(gg_n, riga)
        If valore < 0 Then
            Me.A7.stato_tab = False
        Else
            If valore >= 100 Then
                Me.A7.is_special = True
                Me.A7.n_alimento = valore - 100
            Else
                Me.A7.is_special = False
                Me.A7.n_alimento = valore
            End If
            Me.A7.stato_tab = True
            Me.Controls.Add(Me.A7)
            Me.A7.gg = gg_n
            Me.A7.Nuovo_alimento_SP(1, riga_inc)
            riga_inc = riga_inc + colonna
        End If
        Me.A8 = New Alimento_SP_cls
        riga = 8
        Me.A8.n_tab = riga
        valore = dati.formazione_tab(gg_n, riga)
        If valore < 0 Then
            Me.A8.stato_tab = False
        Else
            If valore >= 100 Then
                Me.A8.is_special = True
                Me.A8.n_alimento = valore - 100
            Else
                Me.A8.is_special = False
                Me.A8.n_alimento = valore
            End If
            Me.A8.stato_tab = True
            Me.Controls.Add(Me.A8)
            Me.A8.gg = gg_n
            Me.A8.Nuovo_alimento_SP(1, riga_inc)
            riga_inc = riga_inc + colonna
        End If
        Me.A9 = New Alimento_SP_cls
        riga = 9
        Me.A9.n_tab = riga
        valore = dati.formazione_tab(gg_n, riga)
        If valore < 0 Then
            Me.A9.stato_tab = False
        Else
            If valore >= 100 Then
                Me.A9.is_special = True
                Me.A9.n_alimento = valore - 100
            Else
                Me.A9.is_special = False
                Me.A9.n_alimento = valore
            End If
            Me.A9.stato_tab = True
            Me.Controls.Add(Me.A9)
            Me.A9.gg = gg_n
            Me.A9.Nuovo_alimento_SP(1, riga_inc)
            riga_inc = riga_inc + colonna
        End If
        ' Row 10 is the last one. With all eleven rows used, the slots sit from y 15 to 415,
        ' inside the box height of 490.
        Me.A10 = New Alimento_SP_cls
        riga = 10
        Me.A10.n_tab = riga
        valore = dati.formazione_tab(gg_n, riga)
        If valore < 0 Then
            Me.A10.stato_tab = False
        Else
            If valore >= 100 Then
                Me.A10.is_special = True
                Me.A10.n_alimento = valore - 100
            Else
                Me.A10.is_special = False
                Me.A10.n_alimento = valore
            End If
            Me.A10.stato_tab = True
            Me.Controls.Add(Me.A10)
            Me.A10.gg = gg_n
            Me.A10.Nuovo_alimento_SP(1, riga_inc)
            riga_inc = riga_inc + colonna
        End If

        'menù contestuale
        Me.giorno_menu = New ContextMenuStrip
        ' A read-only, disabled text box serves as a header naming the day. Its text starts with
        ' none of the prefixes that menu_cliccato checks, so clicking it does nothing.
        Dim titolo_box As New ToolStripTextBox
        titolo_box.ReadOnly = True
        titolo_box.Enabled = False
        titolo_box.AutoSize = True
        titolo_box.BorderStyle = BorderStyle.None
        titolo_box.Size = New Size(160, 10)
        titolo_box.Text = "Giorno selezionato: " & Me.titolo
        Me.giorno_menu.Items.Add(titolo_box)
        Me.copia_g = New ToolStripMenuItem("Copia menu giornaliero")
        Me.incolla_g = New ToolStripMenuItem("Incolla menu giornaliero")
        Me.informa_g = New ToolStripMenuItem("Valori nutrizionali giornalieri")
        Me.sblocco_g = New ToolStripMenuItem("Sblocca")
        ' The items have no icons, so the image margin is hidden.
        Me.giorno_menu.ShowImageMargin = False
        ' Paste is added before Copy, so it appears first in the menu.
        Me.giorno_menu.Items.Add(Me.incolla_g)
        Me.giorno_menu.Items.Add(Me.copia_g)
        Me.giorno_menu.Items.Add(Me.informa_g)
        Me.giorno_menu.Items.Add(Me.sblocco_g)
        Me.ContextMenuStrip = Me.giorno_menu
        ' Clicks are routed by item text in menu_cliccato. Opening the menu refreshes the paste
        ' item in menu_apri.
        AddHandler Me.giorno_menu.ItemClicked, AddressOf menu_cliccato
        AddHandler Me.giorno_menu.Opened, AddressOf menu_apri
    End Sub

    ''' <summary>
    ''' Receives every slot's selection and passes it upward.
    ''' </summary>
    Public Sub a_selezione(ByVal peso_ins As Single, ByVal nome_ins As String, ByVal categoria_ins As Integer) Handles A0.Invio_dato_a, A1.Invio_dato_a, A2.Invio_dato_a, A3.Invio_dato_a, A4.Invio_dato_a, A5.Invio_dato_a, A6.Invio_dato_a, A7.Invio_dato_a, A8.Invio_dato_a, A9.Invio_dato_a, A10.Invio_dato_a
        ' The "---" placeholder name is sent on as an empty string.
        If nome_ins = "---" Then nome_ins = ""
        ' Negative categories are dropped, so only selections with a category of 0 or more reach
        ' invio_dato_gg.
        If categoria_ins > -1 Then
            RaiseEvent invio_dato_gg(peso_ins, nome_ins, categoria_ins, Me.gg_n)
        End If
    End Sub

    ''' <summary>
    ''' Only used slots are in Controls, so only their menus are disposed here. Controls.Clear
    ''' removes controls without disposing them, so each menu is disposed before the clear and all
    ''' eleven slots, used or not, after it.
    ''' </summary>
    Public Sub Elimina_giorno()
        For Each item As Object In Me.Controls
            If TypeOf item Is Alimento_SP_cls Then
                CType(item, Alimento_SP_cls).alimento_menu.Dispose()
            End If
        Next
        Me.Controls.Clear()
        For Each slot As Alimento_SP_cls In {A0, A1, A2, A3, A4, A5, A6, A7, A8, A9, A10}
            slot.Dispose()
        Next
        Me.Finalize()
    End Sub

    ''' <summary>
    ''' A negative work.copia_in_corso means no day has been copied, so Paste is hidden. Otherwise
    ''' the paste label names the source day through library.giorni_sett, indexed by that same
    ''' value.
    ''' </summary>
    Public Sub menu_apri(ByVal sender As Object, ByVal e As EventArgs)
        If work.copia_in_corso < 0 Then Me.incolla_g.Visible = False Else Me.incolla_g.Visible = True
        If Me.incolla_g.Visible = True Then
            Me.incolla_g.Text = "Incolla menu di " & library.giorni_sett(work.copia_in_corso)
        End If
        ' The day box is selected as the menu opens.
        Me.Select()
    End Sub

    ''' <summary>
    ''' Dispatch goes by the clicked item's text prefix, not by which item it is. Changing any menu
    ''' label can therefore silently disable its action.
    ''' </summary>
    Public Sub menu_cliccato(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs)
        Dim menu_str As String = e.ClickedItem.Text
        If menu_str.StartsWith("Copia") Then
            ' Copy records only the source day's number. Nothing else is stored until a paste
            ' hands that number to each slot.
            work.copia_in_corso = Me.gg_n
        ElseIf menu_str.StartsWith("Incolla") Then
            ' nuovo_giorno creates all eleven slots, including unused ones that are not in
            ' Controls. After it has run, every slot receives the paste call.
            If IsNothing(Me.A0) = False Then Me.A0.aggiorna_alimento_SP(work.copia_in_corso)
            If IsNothing(Me.A1) = False Then Me.A1.aggiorna_alimento_SP(work.copia_in_corso)
            If IsNothing(Me.A2) = False Then Me.A2.aggiorna_alimento_SP(work.copia_in_corso)
            If IsNothing(Me.A3) = False Then Me.A3.aggiorna_alimento_SP(work.copia_in_corso)
            If IsNothing(Me.A6) = False Then Me.A6.aggiorna_alimento_SP(work.copia_in_corso)
            If IsNothing(Me.A7) = False Then Me.A7.aggiorna_alimento_SP(work.copia_in_corso)
            If IsNothing(Me.A4) = False Then Me.A4.aggiorna_alimento_SP(work.copia_in_corso)
            If IsNothing(Me.A5) = False Then Me.A5.aggiorna_alimento_SP(work.copia_in_corso)
            If IsNothing(Me.A8) = False Then Me.A8.aggiorna_alimento_SP(work.copia_in_corso)
            If IsNothing(Me.A9) = False Then Me.A9.aggiorna_alimento_SP(work.copia_in_corso)
            If IsNothing(Me.A10) = False Then Me.A10.aggiorna_alimento_SP(work.copia_in_corso)
        ElseIf menu_str.StartsWith("Valori") Then
            ' Passes this day's number to work.info_giorno.
            work.info_giorno(Me.gg_n)
        ElseIf menu_str.StartsWith("Sblocca") Then
            ' Both lock branches send the same call with this day's number. The only thing that
            ' changes is the label, so the menu text itself is what records whether the next click
            ' will lock or unlock.
            Orecchio.Manda_protezione(Me.gg_n)
            Me.sblocco_g.Text = "Blocca"
        ElseIf menu_str.StartsWith("Blocca") Then
            Orecchio.Manda_protezione(Me.gg_n)
            Me.sblocco_g.Text = "Sblocca"
        End If
    End Sub

End Class
