Module dati

    Public global_prodID As String

    'Struttura main dati programma
    Public Structure Rubrica_alimenti  'var principale di programma
        Dim versione As Single  'versione: Azz,bb c c= carnivori; o = onnivori
        Dim dimensione As Integer 'dimensione Master 
    End Structure

    Public nut_dati As Rubrica_alimenti
    Public Structure dato_alimento 'singolo alimento nella rubrica
        <VBFixedString(35)> Dim nome_a As String 'nome alimento
        Dim id_a As Integer 'Identificativo interno a 4 cifre
        Dim tipo_a As Char ' A...Z
        Dim val_n() As Single 'array valori nutrizionali vito umido
    End Structure

    Public path_f As String = "n_dati.dat"
    Public versione_programma As Integer 'versione programma, DD MM YYYY
    Public val_n_dieta(), val_n_dieta_min(), val_n_dieta_max() As Single
    Public d_obbligatori As Boolean 'dati obbligatori s/n    

    'Dieta 
    Public dieta_tab_nomi(,) As String
    Public dieta_tab_quantita(,) As Single
    Public peso_dieta_totale As Single
    Public dieta_tab_categoria(,) As Integer
    Public dieta_tab_iSpecial(,) As Boolean
    Public formazione_tab(,) As Integer
    Public tab_nut As DataTable 'Tabella nutrienti
    Public vista_tab_nut As DataView 'Vista tabella nutrienti
    Public dieta_err, dieta_inc As Integer
    Public TypeOfRtf As String

    'HashTables
    Public HT_A As New Hashtable
    Public HT_V As New Hashtable
    Public HT_C As New Hashtable
    Public HT_F As New Hashtable
    Public HT_I As New Hashtable
    Public HT_S As New Hashtable
    Public HT_T As New Hashtable
    Public HT_U As New Hashtable
    Public HT_L As New Hashtable
    Public HT_P As New Hashtable
    Public HT_H As New Hashtable
    Public HT_alimenti As New Hashtable
    Public ht As New Hashtable 'hashtable generica

    '--------------------------------------------------

    'preset moduli_recupero opzioni
    Public p_cuc As Single
    Public allerta_valore_dieta As Integer
    Public ind_menu() As Integer

    '--------------------------------------------------
    Public Sub Main()

        'Peso di un cucchiaino, in grammi
        p_cuc = 15

        'Identificativo di questa macchina (32 caratteri) per la registrazione
        global_prodID = BitConverter.ToString(System.Security.Cryptography.MD5.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(Environment.MachineName))).Replace("-", "")

    End Sub

    '--------------------------------------------------

    Public Sub Carica_db_ali()
        'Legge rubrica ALIMENTI da file e carica Tabella alimenti X tipo
        Dim nd As Integer 'n° alimento
        Dim ic As Integer
        Dim idz As Short
        Dim nome_ali, tipo_ali As String
        Dim val_n() As Single = New Single(56) {}
        ' A relative path is resolved against the current directory, and a missing file makes Open
        ' throw.
        Using fs As System.IO.FileStream = System.IO.File.Open(path_f, IO.FileMode.Open)
        Dim s_vers(3), s_dim(3), nome_a(34), tipo_a(1), s_val_n(3) As Byte

        Dim u As New System.Text.UTF8Encoding
        Dim e As Integer = 0

        ' e is the offset into the buffer, not the file; every Read continues from where the
        ' stream stopped.
        fs.Read(s_vers, e, 4)
        nut_dati.versione = BitConverter.ToSingle(s_vers, 0)
        fs.Read(s_dim, e, 4)
        ' Only the first two of the four bytes are read, so the count cannot exceed 32767.
        nut_dati.dimensione = BitConverter.ToInt16(s_dim, 0)

        ' Clearing first lets the file be loaded again; otherwise adding the "A" key a second time
        ' would throw.
        Call svuota_alimenti()
        HT_alimenti.Add("A", HT_A)
        HT_alimenti.Add("V", HT_V)
        HT_alimenti.Add("C", HT_C)
        HT_alimenti.Add("F", HT_F)
        HT_alimenti.Add("S", HT_S)
        HT_alimenti.Add("T", HT_T)
        HT_alimenti.Add("I", HT_I)
        HT_alimenti.Add("L", HT_L)
        HT_alimenti.Add("U", HT_U)
        HT_alimenti.Add("P", HT_P)
        HT_alimenti.Add("H", HT_H)

        ' Each record is 4 bytes id, 35 bytes name, 2 bytes type and 57 Singles of 4 bytes, so 269
        ' bytes; with the 8 byte header, 10 foods take 8 + 2690 = 2698 bytes.
        For nd = 0 To nut_dati.dimensione - 1
            fs.Read(s_dim, e, 4)
            idz = BitConverter.ToInt16(s_dim, 0)
            fs.Read(nome_a, e, 35)
            nome_ali = RTrim(u.GetString(nome_a))
            fs.Read(tipo_a, e, 2) 'cambiato ID da 4 a 2
            tipo_ali = UCase(BitConverter.ToChar(tipo_a, 0))
            val_n.Initialize()
            For ic = 0 To 56
                fs.Read(s_val_n, e, 4)
                val_n(ic) = BitConverter.ToSingle(s_val_n, 0)
            Next
            ' Clone is required because val_n is reused for every record; without it all foods
            ' would share one array holding the last record's values. A type letter outside the
            ' eleven keys finds no table and fails, and a name repeated within one type makes Add
            ' throw.
            HT_alimenti.Item(tipo_ali).add(nome_ali, val_n.Clone)
        Next nd
        End Using
    End Sub

    Public Sub svuota_alimenti()
        'Svuota tutte le HT alimenti e HT_alimenti
        HT_alimenti.Clear()
        HT_A.Clear()
        HT_V.Clear()
        HT_C.Clear()
        HT_F.Clear()
        HT_S.Clear()
        HT_T.Clear()
        HT_I.Clear()
        HT_L.Clear()
        HT_U.Clear()
        HT_H.Clear()
        HT_P.Clear()
    End Sub

    Public Sub genera_tab_nut()
        'Genera Tabella nutrienti o tabella Tutti gli Alimenti con relativi nutrienti
        'Contiene Tipologia e Nome e dati nutrienti

        'per la ricerca per tipologia, ogni tipologia è gestita da un Hashtable
        'L'indice e data dinamico tramite una Hashtable(indice,hashtable)

        Dim i, j As Integer 'contatori/indici
        Dim tipo_key As String
        Dim nome_ali As String
        Dim row As DataRow 'Riga da creare, da inserire e poi da eliminare e ri-riferire 
        Dim key_HT_i, key_HT_TIP As DictionaryEntry 'top key hastable(tipo, nome)
        tab_nut = New DataTable
        tab_nut.Columns.Add("cat")
        tab_nut.Columns.Add("ali")
        For i = 0 To 56
            tab_nut.Columns.Add("n" & i, GetType(Single))
        Next

        i = 0
        For Each key_HT_i In HT_alimenti
            tipo_key = key_HT_i.Key
            For Each key_HT_TIP In key_HT_i.Value
                nome_ali = key_HT_TIP.Key
                row = tab_nut.NewRow
                j = 0
                'Trova indice tipologia( prende il valore cat) in tabella 
                Do While UCase(indice_t_a(j)) <> tipo_key And j <> indice_t_a.Count - 1 'trova indice alimentoo
                    j += 1
                Loop
                row.Item(0) = tipologie_A(j)
                row.Item(1) = nome_ali

                For i = 0 To 56 'nutrienti
                    row.Item(i + 2) = key_HT_TIP.Value(i)
                Next
                tab_nut.Rows.Add(row)
            Next
        Next
        vista_tab_nut = tab_nut.DefaultView
    End Sub

    Public Function Somma_nut(a() As Single, b() As Single) As Single()
        'A cantuccio la somma di due array di Nutrienti, parametri = valori nutrizionali 
        Dim c() As Single
        Dim i As Integer
        If a.Length = b.Length Then
            ReDim c(a.Length - 1)
            For i = 0 To a.Length - 1
                ' Sum by position, e.g. {1, 2} + {3, 4} = {4, 6}.
                c(i) = a(i) + b(i)
            Next
            Return c
        Else
            ' With different lengths the first array itself is returned, not a copy, so changing
            ' the result changes a.
            Return a
        End If
    End Function

    Public Function Molti_nut(a() As Single, b As Single) As Single()

        Dim c(a.Length - 1) As Single
        Dim i As Integer

        For i = 0 To a.Length - 1
            ' Each value is scaled into a new array, e.g. {2, 5} * 1.5 = {3, 7.5}; a is left as it
            ' was.
            c(i) = a(i) * b
        Next
        Return c

    End Function

    Public Sub String_to_ckbox(ByVal chx As CheckedListBox, ByVal str As String, Optional ByRef txbox As TextBox = Nothing)
        'Usato per linkare i checkbox ad un campo stringa
        Dim ir As Integer 'indice riga ckbox
        Dim ia As Integer 'indice riga dato nella stringa
        Dim si As Integer = -1 'indice a vuoto riga ckbox ultimo valore (dati vecchi)
        Dim sel_par() As String

        ' Checks already set are kept, so the list must be cleared before loading a new string.
        sel_par = Split(str, ",")
        For ia = 0 To sel_par.Length - 1 'scorre le righe del campo stringa
            ir = chx.Items.IndexOf(Trim(sel_par(ia))) 'ir cerca la riga ckbox di valore uguale all'ia esimo del campo stringa
            If ir > -1 Then
                chx.SetItemChecked(ir, True) 'Se trova il valore lo clicka
            Else
                ' Only the last value that matches no item is kept, since si is overwritten each
                ' time.
                si = ia 'se non trova il valore è un vecchio valore altro, si conserva in "altro"
            End If
        Next
        If Not txbox Is Nothing And si > -1 Then txbox.Text = sel_par(si) 'Se c'è un valore obsoleto da caricare lo carica nella textbox

    End Sub

    Public Sub Clear_ckbox(ByVal chx As CheckedListBox, Optional ByRef txbox As TextBox = Nothing)
        'Cancella tutte le selezioni CKBOX
        Dim i As Integer
        chx.ClearSelected()
        For i = 0 To chx.Items.Count - 1
            chx.SetItemChecked(i, False)
        Next
        If Not txbox Is Nothing Then txbox.Text = ""
    End Sub

    'quando carica record su scheda pulisce ckbox prima
    Public Function Ckbox_to_string(ByVal chx As CheckedListBox, Optional ByRef txbox As TextBox = Nothing)
        'Trasforma i check box in campo stringa. 
        Dim strr As String = ""
        Dim y As String
        Dim voce As Object
        For Each voce In chx.CheckedItems
            y = voce.ToString
            If y <> "Altro:" Then strr += y & ","
        Next
        If Not txbox Is Nothing Then
            If txbox.Text <> "" Then
                strr += txbox.Text
            Else
                ' Without a text box the trailing comma stays, e.g. "Cane,Gatto,".
                If strr.Length > 0 Then strr = Mid(strr, 1, Len(strr) - 1) ' toglie ultima “,”
            End If
        End If
        Return strr
    End Function

    Public Sub String_to_cmbox(ByVal cmbox As ComboBox, ByVal str As String, Optional ByRef txbox As TextBox = Nothing)
        'Consente di linkare  un combo a un campo stringa
        'se in ckbox "altro" e c'è una txbox di appoggio associata...condizionato in Box_to_String-----
        Dim idx_c As Integer 'indice voce scelta in cmbox
        Dim idx_a As Integer 'indice voce altro in cmbox

        If str <> "" Then
            ' FindStringExact ignores case, so a value differing only in case still selects that
            ' item.
            idx_c = cmbox.FindStringExact(str)
            If idx_c = -1 Then 'se idx_c non la trova la cerca e imposta "ALTRO"
                idx_a = cmbox.FindStringExact("Altro")
                ' If there is no "Altro" item the previous selection is left unchanged.
                If idx_a > -1 Then cmbox.SelectedIndex = idx_a
                If Not txbox Is Nothing Then txbox.Text = str 'carica la txbox con il valore
            Else
                cmbox.SelectedIndex = idx_c 'se trova idx_c
            End If
        Else 'str vuoto
            cmbox.SelectedIndex = -1
        End If
    End Sub

    Public Function Cmbox_to_string(ByVal cmbox As ComboBox, Optional ByRef txbox As TextBox = Nothing)
        'carica da cmbox a stringa
        'se in cmbox "altro" e txbox associata (vedere sopra)

        Dim strr As String = ""
        Dim str As String

        If cmbox.SelectedIndex > -1 Then
            str = cmbox.SelectedItem.ToString
            If str <> "Altro" And str <> "" Then
                strr = str
            Else
                ' Without a text box, "Altro" or an empty item gives an empty string.
                If Not txbox Is Nothing Then strr = txbox.Text
            End If
        End If
        Return strr
    End Function

    Public Structure dieta_opz_str
        Dim s_a As String
        Dim p100_a, p100_c, p100_v As Single
        Dim nome_d As String
        Dim tipo_Suddivisione As Integer
        Dim peso_tot_gg As Integer
        Dim Tab_minimi As Integer
        Dim altre_opz() As Boolean
        Dim stringa_opzioni As String
        Dim RER_basale As Single
        Dim RER_mantenimento As Single
        Dim note As Integer
    End Structure

    Public Function Lista_keys_HT(ByVal HT As Hashtable) As Array
        'Crea un array di stringhe con key del HT(nome) ordinato
        Dim kv As DictionaryEntry
        ' One slot more than the keys, to hold the "---" entry.
        Dim list_keys(HT.Count) As String
        Dim i As Integer = 1

        list_keys(0) = "---"
        For Each kv In HT
            list_keys(i) = kv.Key
            i += 1
        Next
        ' The "---" entry is sorted with the keys, so its place is set by the sort, not fixed at
        ' index 0.
        Array.Sort(list_keys)
        Return list_keys
    End Function
End Module
