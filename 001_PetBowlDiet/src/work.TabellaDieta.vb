' Builds the text and tables behind the form's diet page: an RTF anamnesis from the selected
' animal's record, the diet options parsed from a comma-separated string, a validation bitmask for
' the diet inputs, and the 7×11 diet tables in dati. crea_formatazione_tabella_dieta fills
' dati.formazione_tab with the slot layout for each row. Popola_nuova_dieta and
' caricaDB_vecchia_dieta both call it first, then fill the parallel arrays dieta_tab_categoria,
' dieta_tab_quantita, dieta_tab_nomi and dieta_tab_iSpecial by following that layout, and both end
' with Aggiorna_val_dieta(0). Quantities are computed from the opz_dieta fields, which
' Analizza_str_opz fills from opz_dieta.stringa_opzioni.
Partial Public Class work
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns one RTF document with bold section headings (\b … \b0) and \par line breaks, filled
    ''' with the text of the tab_animali row for animale_id_select.
    ''' </summary>
    Public Function Crea_anamnesi() As String
        Dim peso_a, nome, razza, specie, eta, sesso, ff, peso, atfis, ster, cibo, altro, stringa_cibo, dieto As String
        Dim ck_12, dermo_12, para, a_d_12, ck_old, dermo_old, a_d_old, t_all, all, note, ster_s As String
        ' Each field is read again from the same row found by its key animale_id_select, and each
        ' value is held as text.
        peso_a = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).peso_medio_a
        nome = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).nome_ani
        razza = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).razza_ani
        specie = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).specie_ani
        ster_s = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).ster_ani
        ' Only the exact value "f" gives "femmina". Any other value, including an empty one, gives
        ' "maschio".
        If Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).ses_ani = "f" Then
            sesso = "femmina"
        Else
            sesso = "maschio"
        End If
        eta = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).eta_ani
        ff = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).ff_ani
        peso = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).peso_ani
        atfis = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).atfis_ani
        ster = (Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).ster_ani = "si")
        cibo = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).cibo_ani
        ' Only the four listed feeding types add a detail in brackets. For example, "Commerciale
        ' secco e umido" with dry food A and wet food B gives "(A / B)", and any other type adds
        ' nothing.
        Select Case cibo
            Case "Commerciale secco"
                altro = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).cibo_secco_ani
                altro = "(" & altro & ")"
            Case "Commerciale umido"
                altro = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).cibo_umido_ani
                altro = "(" & altro & ")"
            Case "Commerciale secco e umido"
                altro = (Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).cibo_secco_ani) & " / " &
                     (Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).cibo_umido_ani)
                altro = "(" & altro & ")"
            Case "Cibo fresco"
                ' For fresh food the detail comes from dieta_ani, not from the commercial food
                ' columns.
                altro = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).dieta_ani
                altro = "(" & altro & ")"
            Case Else
                altro = ""
        End Select
        dieto = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).dieto_ani
        ck_12 = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).ck_12_ani
        dermo_12 = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).dermo_12_ani
        para = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).para_ani
        ' The brackets are added only when there is a value, so an empty field prints nothing
        ' instead of "()".
        If para <> "" Then para = "(" & para & ")"
        a_d_12 = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).a_d_12_ani
        ck_old = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).ck_old_ani
        dermo_old = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).dermo_old_ani
        a_d_old = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).a_d_old_ani
        t_all = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).t_all_ani
        all = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).all_ani
        note = Db_alimentazione_defDataSet.tab_animali.FindByid_ani(animale_id_select).Note_ani
        ' EditForm stores the notes as RTF: their plain text goes into the anamnesis, and notes that
        ' are not RTF stay as they are.
        Using rtb As New RichTextBox
            Try
                rtb.Rtf = note
                note = rtb.Text
            Catch ex As Exception
            End Try
        End Using
        ' The accented vowel is written twice: once as a Unicode character through ChrW and once
        ' as the RTF hex escape \'e0. Field values are inserted as they are, between fixed RTF
        ' labels.
        Return "{\rtf1\ansi\pard {\b Soggetto:\b0 }" & vbNewLine &
            "\par Nome: " & nome &
            " \par Sesso: " & sesso &
            " \par Specie: " & specie &
            " \par Razza: " & razza &
            " \par Et" & ChrW(224) & ": " & eta &
            " mesi \par\par {\b Situazione fisica attuale \b0 } " &
            " \par Peso: " & peso & " kg - Peso da adulto medio: " & peso_a & " kg" &
            " \par Stato fisiologico: " & ster_s & " - Forma fisica: " & ff &
            " \par Attivit\'e0 fisica: " & atfis &
            " \par\par {\b Alimentazione attuale \b0 } " &
            " \par Attualmente segue una dieta " & cibo & " " & altro & " consigliata da: " & dieto &
            " \par\par {\b Anamnesi \b0 }" &
            vbNewLine &
            "\par Negli ultimi 12 mesi ha sofferto " &
            vbNewLine &
            "\par - a livello intestinale di: " & ck_12 & " " & para &
            vbNewLine &
            "\par - a livello cutaneo di: " & dermo_12 &
            vbNewLine &
            "\par - altri disturbi recenti: " & a_d_12 & " " &
            vbNewLine &
            "\par In passato ha sofferto di:" &
            vbNewLine &
            "\par " & ck_old & " / " & dermo_old & " / " & a_d_old &
            vbNewLine &
            "\par\par {\b Test allergie o intolleranze \b0 }" &
            vbNewLine &
            "\par " & t_all &
            " \par Risulta positivo a: " & all &
            vbNewLine &
            "\par\par {\b Note: \b0 } " &
            vbNewLine &
            "\par " & note &
            vbNewLine &
            "\pard }"
    End Function
    ''' <summary>
    ''' Fields 0–4 of the option string are read with Val, which yields 0 for text that does not
    ''' start with a number. For example, "400,25,30,45,1,…" gives peso_tot_gg 400, p100_a 25,
    ''' p100_v 30, p100_c 45 and tipo_Suddivisione 1. Fields from index 5 onward are copied into
    ''' altre_opz in order.
    ''' </summary>
    Public Sub Analizza_str_opz()
        Dim index As Integer = 0
        Dim splittedS = Split(opz_dieta.stringa_opzioni, ",")
        opz_dieta.peso_tot_gg = Val(splittedS(0))
        opz_dieta.p100_a = Val(splittedS(1))
        opz_dieta.p100_v = Val(splittedS(2))
        opz_dieta.p100_c = Val(splittedS(3))
        opz_dieta.tipo_Suddivisione = Val(splittedS(4))
        For index = 0 To opz_dieta.altre_opz.Count - 1
            ' The check lets through only indexes whose field exists. When the string has fewer
            ' extra fields than altre_opz has slots, the trailing options keep their previous
            ' values.
            If index + 5 + 1 <= splittedS.Count Then
                opz_dieta.altre_opz(index) = splittedS(index + 5)
            End If
        Next
    End Sub
    'cor controlla i controler nella pagina dati dieta
    Private Sub TX_pesi_LostFocus(sender As Object, ev As EventArgs) Handles TX_peso_tot_gg.LostFocus
        ' numero_err is a bitmask with one bit per input group: 1 for the daily weight, 2 for the
        ' _c boxes, 4 for the _p boxes and 8 for the _v boxes. Each handler clears its bit when
        ' the box is valid and sets it when it is not.
        If TX_generic_LostFocus(sender) = True Then
            numero_err = numero_err And Not 1
        Else
            numero_err = numero_err Or 1
        End If
    End Sub
    Private Sub TX_c_LostFocus(sender As Object, ev As EventArgs) Handles TX_p100c_c.LostFocus, TX_p100g_c.LostFocus, TX_p100a_c.LostFocus
        If TX_generic_LostFocus(sender) = True Then
            numero_err = numero_err And Not 2
        Else
            numero_err = numero_err Or 2
        End If
    End Sub
    Private Sub TX_p_LostFocus(sender As Object, ev As EventArgs) Handles TX_p100c_p.LostFocus, TX_p100g_p.LostFocus, TX_p100a_p.LostFocus
        If TX_generic_LostFocus(sender) = True Then
            numero_err = numero_err And Not 4
        Else
            numero_err = numero_err Or 4
        End If
    End Sub
    Private Sub TX_v_LostFocus(sender As Object, ev As EventArgs) Handles TX_p100c_v.LostFocus, TX_p100g_v.LostFocus, TX_p100a_v.LostFocus
        If TX_generic_LostFocus(sender) = True Then
            numero_err = numero_err And Not 8
        Else
            numero_err = numero_err Or 8
        End If

    End Sub
    ''' <summary>
    ''' Works late-bound on whatever control raised the event. It paints the box red first and
    ''' restores the normal window colour only when the text passes, so a box left red is always an
    ''' invalid one.
    ''' </summary>
    Private Function TX_generic_LostFocus(sender As Object)
        Dim valido As Boolean = False
        ' A typed dot becomes a comma before the check. For example, "12.5" is rewritten to "12,5"
        ' in the box itself.
        sender.Text = sender.Text.replace(".", ",")
        sender.BackColor = Color.Tomato
        ' The text must be numeric and not empty, and must not be negative once compared as a
        ' number. For example, "-3" leaves the box red and returns False.
        If IsNumeric(sender.Text) And Not sender.Text = "" AndAlso sender.Text >= 0 Then
            sender.BackColor = SystemColors.Window
            valido = True
        End If
        Return valido
    End Function

    ''' <summary>
    ''' Fills the diet tables for rows 0–6 and slots 0–10 from the layout in dati.formazione_tab. A
    ''' code from 0 to 99 is a normal slot whose index is the food category. A code of 100 or more
    ''' is a special slot at the code minus 100. Negative codes are empty.
    ''' </summary>
    Private Sub Popola_nuova_dieta()
        Dim index As Integer = 0
        Dim index_comparto As Integer = 0
        Dim index_tipo_alimento As Integer
        ' Gives the amount shared among the cereal, wet, fish and cat-8 slots. For example, 400 ×
        ' 25 / 100 = 100.
        Dim da_popolare_secchio As Single = opz_dieta.peso_tot_gg * opz_dieta.p100_a / 100
        ' When stato is 32, existing names and quantities are kept and only conflicting slots are
        ' reset. The other branch clears the tables first.
        If stato = 32 Then
            ' Only the layout is rebuilt here. The diet arrays keep their contents so that entries
            ' already chosen survive.
            crea_formatazione_tabella_dieta()
            For index = 0 To 6
                Dim mi_serve(10) As Boolean
                For index_comparto = 0 To 10
                    If dati.formazione_tab(index, index_comparto) < 100 And dati.formazione_tab(index, index_comparto) >= 0 Then
                        index_tipo_alimento = dati.formazione_tab(index, index_comparto)
                        ' Records which slots this row's layout uses, so that the loop after it
                        ' can reset every slot that is not used.
                        mi_serve(index_tipo_alimento) = True
                        ' A slot that held a special food but is now a normal slot loses its
                        ' quantity and name.
                        If dati.dieta_tab_iSpecial(index, index_tipo_alimento) Then
                            dati.dieta_tab_iSpecial(index, index_tipo_alimento) = False
                            dati.dieta_tab_quantita(index, index_tipo_alimento) = 0
                            dati.dieta_tab_nomi(index, index_tipo_alimento) = ""
                            dati.dieta_tab_categoria(index, index_tipo_alimento) = index_tipo_alimento
                        End If
                        dati.dieta_tab_categoria(index, index_tipo_alimento) = index_tipo_alimento
                        'verdura
                        If dati.dieta_tab_categoria(index, index_tipo_alimento) = 1 Then
                            ' Vegetables take p100_v percent of the daily total. For example, 400
                            ' × 30 / 100 = 120.
                            dati.dieta_tab_quantita(index, index_tipo_alimento) = opz_dieta.peso_tot_gg * opz_dieta.p100_v / 100
                        End If
                        'carne 
                        If dati.dieta_tab_categoria(index, index_tipo_alimento) = 2 Then
                            ' Meat takes p100_c percent of the daily total. For example, 400 × 45
                            ' / 100 = 180.
                            dati.dieta_tab_quantita(index, index_tipo_alimento) = opz_dieta.peso_tot_gg * opz_dieta.p100_c / 100
                        End If
                        ' The split among categories 0, 3, 7 and 8 applies only to cats or dogs
                        ' when versione_programma is 3. In every other case, category 0 receives
                        ' the whole amount.
                        If (opz_dieta.s_a = "Gatto" Or opz_dieta.s_a = "Cane") And dati.versione_programma = 3 Then
                            'lo divido in 2 metà per semplicità se ho più categoirie del carni e pesci. sono già metà(FATTO dal 7 fino alla 8a categoria che sarà ,se ci sarà,la categoria PEMSE)
                            If dati.dieta_tab_categoria(index, index_tipo_alimento) = 0 Then
                                dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio / 2 ' cereali
                            End If
                            If dati.dieta_tab_categoria(index, index_tipo_alimento) = 3 Then
                                dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio / 2 ' umido
                            End If

                            ' With altre_opz(0) set and an amount of 100, cereals get 40, wet food
                            ' gets 50 and category 7 gets 10. Without it, cereals and wet food get
                            ' 50 each.
                            If opz_dieta.altre_opz(0) = True Then
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 0 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio * 0.5 * 0.8 ' cereali 40%
                                End If
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 3 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio * 0.5 ' umido 50%
                                End If
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 7 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio * 0.5 * 0.2 ' pesci 10%
                                End If
                            Else
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 0 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio * 0.5 ' cereali
                                End If
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 3 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio * 0.5 ' umido
                                End If
                            End If
                            'goditura pelle pelo
                            If opz_dieta.altre_opz(1) = True And index = 2 Then 'solo sera
                                ' With altre_opz(1) set, row 2 moves its amount away from cereals,
                                ' wet food and category 7 and gives 80% of it to category 8. For
                                ' example, an amount of 100 puts 80 in category 8 and 0 in the
                                ' others.
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 0 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = 0 ' cereali
                                End If
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 3 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = 0 ' umido
                                End If
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 7 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = 0 ' pesci 
                                End If
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 8 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio * 0.8 ' pember 80%
                                End If
                            End If
                        Else
                            ' Outside the cat and dog version-3 case, all of da_popolare_secchio
                            ' goes to category 0.
                            If dati.dieta_tab_categoria(index, index_tipo_alimento) = 0 Then
                                dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio
                            End If
                        End If

                    Else
                        ' Negative codes match neither test, so empty compartments change nothing.
                        If dati.formazione_tab(index, index_comparto) >= 100 Then
                            index_tipo_alimento = dati.formazione_tab(index, index_comparto) - 100
                            mi_serve(index_tipo_alimento) = True
                            ' A special food already in the slot is kept. Only a slot that was
                            ' normal is turned into an empty special one with quantity 0 and no
                            ' name.
                            If Not dati.dieta_tab_iSpecial(index, index_tipo_alimento) Then
                                'ok è nuova e speciale
                                dati.dieta_tab_categoria(index, index_tipo_alimento) = -1
                                dati.dieta_tab_iSpecial(index, index_tipo_alimento) = True
                                dati.dieta_tab_quantita(index, index_tipo_alimento) = 0
                                dati.dieta_tab_nomi(index, index_tipo_alimento) = ""
                            End If
                        End If
                    End If
                Next
                ' Slots that the layout does not use in this row are reset to empty, with category
                ' -1, so stale entries cannot carry over.
                For sp_cat = 0 To 10
                    If Not mi_serve(sp_cat) Then
                        dati.dieta_tab_quantita(index, sp_cat) = 0
                        dati.dieta_tab_nomi(index, sp_cat) = ""
                        dati.dieta_tab_categoria(index, sp_cat) = -1
                        dati.dieta_tab_iSpecial(index, sp_cat) = False
                    End If
                Next
            Next

        Else 'gestione per menu o scelta manuale alimenti
            ' The tables are emptied before the layout is read, so this path starts with no names.
            inizializza_dati_tab_dieta()
            crea_formatazione_tabella_dieta()
            'su ogni riga che rappresenta lìorario giorni cerco cosa va prima
            For index = 0 To 6
                For index_comparto = 0 To 10
                    If dati.formazione_tab(index, index_comparto) < 100 And dati.formazione_tab(index, index_comparto) >= 0 Then
                        'solo se ho qualcosa qui
                        index_tipo_alimento = dati.formazione_tab(index, index_comparto)
                        dati.dieta_tab_iSpecial(index, index_tipo_alimento) = False
                        ' A normal slot's category is its own index. The quantity rules below are
                        ' the same as in the stato 32 branch.
                        dati.dieta_tab_categoria(index, index_tipo_alimento) = index_tipo_alimento
                        ' la quantita non la metto visto che è vuoto il record,dovrò scrivere le parti vuote dopole
                        'procolo che x ora non è grave perchè creo un alimento speciale vuoto che poi non verrà utilizzato nella scelta degli alimenti
                        'verdura
                        If dati.dieta_tab_categoria(index, index_tipo_alimento) = 1 Then
                            dati.dieta_tab_quantita(index, index_tipo_alimento) = opz_dieta.peso_tot_gg * opz_dieta.p100_v / 100
                        End If
                        'carne 
                        If dati.dieta_tab_categoria(index, index_tipo_alimento) = 2 Then
                            dati.dieta_tab_quantita(index, index_tipo_alimento) = opz_dieta.peso_tot_gg * opz_dieta.p100_c / 100
                        End If
                        If (opz_dieta.s_a = "Gatto" Or opz_dieta.s_a = "Cane") And dati.versione_programma = 3 Then
                            'lo divido in 2 metà per semplicità se ho più categoirie del carni e pesci. sono già metà(FATTO dal 7 fino alla 8a categoria che sarà ,se ci sarà,la categoria PEMSE)
                            If dati.dieta_tab_categoria(index, index_tipo_alimento) = 0 Then
                                dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio / 2 ' cereali
                            End If
                            If dati.dieta_tab_categoria(index, index_tipo_alimento) = 3 Then
                                dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio / 2 ' umido
                            End If

                            If opz_dieta.altre_opz(0) = True Then
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 0 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio * 0.5 * 0.8 ' cereali 40%
                                End If
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 3 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio * 0.5 ' umido 50%
                                End If
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 7 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio * 0.5 * 0.2 ' pesci 10%
                                End If
                            Else
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 0 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio * 0.5 ' cereali
                                End If
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 3 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio * 0.5 ' umido
                                End If
                            End If
                            'goditura pelle pelo
                            If opz_dieta.altre_opz(1) = True And index = 2 Then 'solo sera
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 0 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = 0 ' cereali
                                End If
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 3 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = 0 ' umido
                                End If
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 7 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = 0 ' pesci 
                                End If
                                If dati.dieta_tab_categoria(index, index_tipo_alimento) = 8 Then
                                    dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio * 0.8 ' pember 80%
                                End If
                            End If
                        Else
                            If dati.dieta_tab_categoria(index, index_tipo_alimento) = 0 Then
                                dati.dieta_tab_quantita(index, index_tipo_alimento) = da_popolare_secchio
                            End If
                        End If
                    Else
                        If dati.formazione_tab(index, index_comparto) >= 100 Then
                            index_tipo_alimento = dati.formazione_tab(index, index_comparto) - 100
                            ' Special slots are only flagged here, with category -1, and get no
                            ' quantity.
                            dati.dieta_tab_categoria(index, index_tipo_alimento) = -1
                            ' la quantita non la metto visto che è vuoto il record, lo faccio vuoto
                            dati.dieta_tab_iSpecial(index, index_tipo_alimento) = True

                        End If
                    End If
                Next
            Next
        End If
        Aggiorna_val_dieta(0)
    End Sub
    ''' <summary>
    ''' Copies one base row from library.dieta_tab_struttura into all seven rows of
    ''' dati.formazione_tab. When altre_opz(2) is off, it then applies overlay layers 1, then 0,
    ''' then 2 for cats in version 3, so a later layer wins on the same cell.
    ''' </summary>
    Public Sub crea_formatazione_tabella_dieta()
        'in formazione_tab c'è l'ordine che mi interessa leggere per la dieta
        'definisco bene tipo  e struttura della tabella in funziona della versione del programma
        Dim index_t_dieta As Integer
        ' The version chooses the base row. Any version outside 0–3 leaves it at 0.
        Select Case dati.versione_programma
            Case 0
                index_t_dieta = 0
            Case 1
                index_t_dieta = 3
            Case 2
                index_t_dieta = 4
            Case 3
                ' In version 3 a dog uses row 1 and a cat uses row 2. Any other species, or
                ' altre_opz(2) being set, uses row 4.
                If opz_dieta.s_a = "Cane" And Not opz_dieta.altre_opz(2) Then
                    index_t_dieta = 1
                ElseIf opz_dieta.s_a = "Gatto" And Not opz_dieta.altre_opz(2) Then
                    index_t_dieta = 2
                Else
                    index_t_dieta = 4
                End If
        End Select
        Dim d As Integer
        Dim index_p As Integer
        Dim struttura_valida As Integer
        For d = 0 To 6
            For index_p = 0 To 10
                dati.formazione_tab(d, index_p) = library.dieta_tab_struttura(index_t_dieta, index_p) 'la struttura partendo da free la modifico in base alle opzioni
                If Not opz_dieta.altre_opz(2) Then
                    If opz_dieta.altre_opz(1) Then
                        struttura_valida = library.dieta_tab_struttura_opz(1, d, index_p)
                        ' In an overlay, -100 empties the slot and any value of 0 or more replaces
                        ' it. Other negative values leave the base code in place.
                        If struttura_valida = -100 Then
                            dati.formazione_tab(d, index_p) = -1
                        ElseIf struttura_valida >= 0 Then
                            dati.formazione_tab(d, index_p) = struttura_valida
                        End If
                    End If
                    If opz_dieta.altre_opz(0) Then

                        struttura_valida = library.dieta_tab_struttura_opz(0, d, index_p)
                        If struttura_valida = -100 Then
                            dati.formazione_tab(d, index_p) = -1
                        ElseIf struttura_valida >= 0 Then
                            dati.formazione_tab(d, index_p) = struttura_valida
                        End If
                    End If
                    ' The cat overlay is applied last, so it overrides options 1 and 0 on the
                    ' cells it sets.
                    If dati.versione_programma = 3 And opz_dieta.s_a = "Gatto" Then
                        struttura_valida = library.dieta_tab_struttura_opz(2, d, index_p)
                        If struttura_valida = -100 Then
                            dati.formazione_tab(d, index_p) = -1
                        ElseIf struttura_valida >= 0 Then
                            dati.formazione_tab(d, index_p) = struttura_valida
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Loads a saved diet from the tab_menu rows whose id_die matches dieta_id_editor. It then
    ''' reconciles them with the current layout and removes foods that no longer exist.
    ''' </summary>
    Private Sub caricaDB_vecchia_dieta()
        Dim giorno As Integer
        Dim row As DataRow
        Dim i, j As Integer
        Dim row_alimento As DataRow
        Dim categoria As Integer
        Dim index_alim As Integer
        Dim index_tipo_alimento As Integer

        Dim found As Boolean
        Dim alimento_invalido As String = ""
        Dim ind_giorno_menu As Integer = 0
        inizializza_dati_tab_dieta() 'pulisco le var che andran in tabella
        crea_formatazione_tabella_dieta()
        menu_dv.RowFilter = ""
        menu_dv.RowFilter = "id_die = " & dieta_id_editor
        For Each drv As DataRowView In menu_dv
            row = Db_alimentazione_defDataSet.tab_menu.FindByid_menu(drv("id_menu"))
            ' Column 2 holds the row index, from 0 to 6. The menu id is kept in dati.ind_menu for
            ' that row.
            giorno = row(2)
            dati.ind_menu(giorno) = drv("id_menu")
            ind_giorno_menu = ind_giorno_menu + 1

            For j = 3 To 13
                ' Columns 3–13 hold the names for slots 0–10, and columns 14–24 hold the matching
                ' quantities, so name column j pairs with quantity column j + 11.
                dati.dieta_tab_quantita(giorno, j - 3) = row(j + 11)
                ' A stored value containing "###" marks a special food. The part before the marker
                ' is its category and the part after it is the name. For example, "4###X" gives
                ' category 4, name X and the special flag.
                If InStr(row(j).ToString, "###") Then
                    Dim tempstring As String() = Split(row(j).ToString, "###")
                    dati.dieta_tab_categoria(giorno, j - 3) = tempstring(0)
                    dati.dieta_tab_iSpecial(giorno, j - 3) = True
                    dati.dieta_tab_nomi(giorno, j - 3) = tempstring(1)
                Else

                    ' A plain value is a normal food whose category is the slot index.
                    dati.dieta_tab_categoria(giorno, (j - 3)) = j - 3
                    dati.dieta_tab_iSpecial(giorno, j - 3) = False
                    dati.dieta_tab_nomi(giorno, j - 3) = row(j).ToString
                End If

            Next
        Next

        'compilo le tabelle in base alla formazione riscrivendo il giusto e resettando il vuoto
        For giorno = 0 To 6
            Dim temp_cat(10) As Boolean
            For i = 0 To 10
                ' An empty compartment names no slot, so it marks none as used.
                If dati.formazione_tab(giorno, i) < 0 Then Continue For
                'verifico la struttura formazione per vedere se non ci sono incongruenze con la vecchia Dieta
                If dati.formazione_tab(giorno, i) >= 100 Then
                    ' The layout wants a special slot here. A normal entry with quantity 0 becomes
                    ' an empty special slot. One with a quantity keeps its name, category and
                    ' quantity and is only flagged special.
                    index_tipo_alimento = dati.formazione_tab(giorno, i) - 100
                    'se la quantita è 0 libera la casella
                    If Not dati.dieta_tab_iSpecial(giorno, index_tipo_alimento) Then
                        'quindi aveva un elemente non speciale e lo voglio speciale
                        'resetto le quanitia sbagliate
                        If dati.dieta_tab_quantita(giorno, index_tipo_alimento) = 0 Then
                            dati.dieta_tab_categoria(giorno, index_tipo_alimento) = -1
                            dati.dieta_tab_iSpecial(giorno, index_tipo_alimento) = True
                            dati.dieta_tab_nomi(giorno, index_tipo_alimento) = ""
                        Else
                            ' potrebbe diventare speciale...aspetto
                            dati.dieta_tab_iSpecial(giorno, index_tipo_alimento) = True
                        End If
                    End If
                ElseIf dati.formazione_tab(giorno, i) < 100 And dati.formazione_tab(giorno, i) >= 0 Then
                    index_tipo_alimento = dati.formazione_tab(giorno, i)
                    ' The layout wants a normal slot, but a special food was saved there, so the
                    ' slot is cleared completely and its category set to -1.
                    If dati.dieta_tab_iSpecial(giorno, index_tipo_alimento) Then
                        'aveva una riga con elemento incompatibile
                        dati.dieta_tab_iSpecial(giorno, index_tipo_alimento) = False
                        dati.dieta_tab_categoria(giorno, index_tipo_alimento) = -1
                        dati.dieta_tab_quantita(giorno, index_tipo_alimento) = 0
                        dati.dieta_tab_nomi(giorno, index_tipo_alimento) = ""
                    End If
                End If
                ' Marks the slot as used, so the reset loop below keeps it.
                temp_cat(index_tipo_alimento) = True
                'se in questa cella_cat c'è un elemento di "normal"  controllo che ci sia su tutto il giorno
                If dati.dieta_tab_nomi(giorno, index_tipo_alimento) <> "" And dati.dieta_tab_categoria(giorno, index_tipo_alimento) >= 0 Then
                    categoria = dati.dieta_tab_categoria(giorno, index_tipo_alimento)
                    ' When a food is missing, its name is blanked in every slot of this row and of
                    ' all later rows that have the same name and category. Later occurrences are
                    ' then empty, so the message appears once per missing food. Quantities are
                    ' kept.
                    If Alimento_esiste(dati.dieta_tab_nomi(giorno, index_tipo_alimento), categoria) = False Then
                        'o la cancello o la sostituisco: prioritario avvisare che qualcosa non c'è piu
                        alimento_invalido = dati.dieta_tab_nomi(giorno, index_tipo_alimento)
                        For j = giorno To 6

                            For index_alim = 0 To 10
                                If (dati.dieta_tab_nomi(j, index_alim) = alimento_invalido) And (dati.dieta_tab_categoria(j, index_alim) = categoria) Then
                                    dati.dieta_tab_nomi(j, index_alim) = ""
                                End If
                            Next
                        Next
                    End If
                End If
            Next
            ' Slots the layout does not use in this row are reset, just as in Popola_nuova_dieta.
            For sp_cat = 0 To 10
                If Not temp_cat(sp_cat) Then
                    dati.dieta_tab_quantita(giorno, sp_cat) = 0
                    dati.dieta_tab_nomi(giorno, sp_cat) = ""
                    dati.dieta_tab_categoria(giorno, sp_cat) = -1
                    dati.dieta_tab_iSpecial(giorno, sp_cat) = False
                End If

            Next
        Next

        'gestione caricamento vecchia dieta
        Aggiorna_val_dieta(0)
    End Sub
    ''' <summary>
    ''' Looks the name up in the food dictionary for the category, chosen through indice_t_a. An
    ''' empty name counts as existing. A missing name shows an error box naming the category label
    ''' from tipologie_A and returns False.
    ''' </summary>
    Private Function Alimento_esiste(nome As String, cat As Integer) As Boolean
        Dim trovato As Boolean
        trovato = dati.HT_alimenti(indice_t_a(cat)).ContainsKey(nome)
        If trovato = True Or nome = "" Then
            Return True
        Else
            Dim alert As String = "L'alimento " & nome & " verrà eliminato dalla dieta corrente e dovrà essere sostituito con un altro alimento della categoria " & tipologie_A(cat) & "."
            MessageBox.Show(alert, "Errore - Dieta", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button2)
            Return False
        End If
    End Function
    Private Sub BT_report_ani_Click(sender As Object, e As EventArgs) Handles BT_report_ani.Click
        ' Shows the anamnesis report form and brings it in front of the other windows.
        report_anam.Show()
        report_anam.BringToFront()
    End Sub
End Class
