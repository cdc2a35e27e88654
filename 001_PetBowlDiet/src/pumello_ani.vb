Public Class Pumello_ani
    Inherits Button

    'Questa classe mette in relazione i tasti ID degli animali nelle liste con la maschera a destra che contiene i
    'singoli animali, per potergli modificare il contenuto.

    Public id As Integer
    Public nome As String
    Public num As Integer

    Public pumello_menu As ContextMenuStrip
    Public elimina As ToolStripMenuItem
    Public duplica As ToolStripMenuItem

    'Se si pigia il tasto pesca tutti i dati disponibili e regola il contenuto del resto dell'interfaccia
    Protected Overrides Sub OnClick(e As System.EventArgs)
        MyBase.OnClick(e)
        Pigiato()
    End Sub
    Public Sub Pigiato()

        'Prima salva dentro le variabili cosa ha scritto nel form animale selezionato 
        'ATTENZIONE: non salva all'interno del database, lo fa solo dentro la variabile
        'PER SALVARE TUTTI I DATI ALL ANIMALE ORA SELEZIONATO PREMERE DOPO SALVA ANIMALE SU LISTA
        'Salvataggio animale precedente in memorioa
        ' The form's current contents are written to the row of the previously selected animal
        ' before the form is refilled. Reversing these steps would lose the unsaved edits.
        My.Forms.work.Salva_form_animale_singolo(My.Forms.work.tab_dati_temp_animali(My.Forms.work.puntatore_animale))

        'Modifico il puntatore per fargli vedere il nuovo animale selezionato
        My.Forms.work.Compila_form_animale_singolo_n(num)
        My.Forms.work.controllo_dati_ins(False)
    End Sub

    'Serve per aggiungere il menu contestuale in caso di PC con touchscreen. Lo fa solo per gli animali e non gli RX
    Public Sub Add_menu()
        pumello_menu = New ContextMenuStrip()

        'Costruisce oggetti menu
        elimina = New ToolStripMenuItem("Cancella animale")
        duplica = New ToolStripMenuItem("Duplica animale")

        pumello_menu.ShowImageMargin = False

        'Aggiunge le voci del menu al menu
        pumello_menu.Items.Add(elimina)
        pumello_menu.Items.Add(duplica)
        Me.ContextMenuStrip = pumello_menu
        'Dichiara la maniglia dell'evento per le voci del menu
        AddHandler pumello_menu.ItemClicked, AddressOf Menu_cliccato

    End Sub

    'Voce del menu contestuale cliccata
    Public Sub Menu_cliccato(sender As Object, e As ToolStripItemClickedEventArgs)
        ' Actions are matched by caption text, so the strings here must stay identical to those
        ' set in Add_menu.
        Select Case e.ClickedItem.Text
            Case "Cancella animale"
                My.Forms.work.rimuovi_tab_animale(num)
            Case "Duplica animale"
                My.Forms.work.agg_tab_copia_animale(num)
        End Select
    End Sub

End Class
