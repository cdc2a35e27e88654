' Validates the client and animal entry form of the partial form class work, recoloring bad or
' missing fields and tallying them in the shared counters incompleti_ins and errori_ins.
' controllo_dati_ins checks the client fields and then every animal index. The animal at
' puntatore_animale is read from the live controls, and every other animal is read from its row in
' tab_dati_temp_animali. Many control events call it in silent mode so the highlighting follows
' the user's edits, and avviso_modifica also bumps modifiche_ins. RispostaJson is a separate
' holder of three strings with no logic of its own.
Imports System.Drawing.Color

Partial Public Class work
  Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' Groups the settings of one diet: species, three percentages, name, split mode, daily total
  ''' weight, resting energy figures and an option string.
  ''' </summary>
  Public Structure dieta_opz_str
    Dim s_a As String 'specie_ani
    Dim p100_a As Single 'perc_a
    Dim p100_c As Single 'perc_c
    Dim p100_v As Single 'perc_v
    Dim nome_d As String 'nomedieta
    Dim tipo_Suddivisione As Integer '0 Gouda , 1 al chilo
    Dim peso_tot_gg As Integer
    Dim Tab_minimi As Integer
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until something assigns or ReDims it.
    ''' </summary>
    Dim altre_opz() As Boolean
    Dim stringa_opzioni As String
    Dim RER_basale As Single 'Richiesta energetica a riposo
    Dim RER_mantenimento As Single 'Richiesta energetica a riposo * fattore
    Dim note As Integer
  End Structure
  ''' <summary>
  ''' Checks client and current-animal fields and counts problems in incompleti_ins and errori_ins,
  ''' which are reset at the start of each call and stay readable afterwards. With mostra_messaggi
  ''' False it only repaints borders and always returns True. With mostra_messaggi True it returns
  ''' False and shows a message when either counter is above zero.
  ''' </summary>
  Function controllo_dati_ins(mostra_messaggi As Boolean) As Boolean
    Dim controllo_dati As New utility_controllo
    Dim i As Integer
    ' Zeroing here makes each call count from scratch, so the counters describe only the latest
    ' pass.
    incompleti_ins = 0 : errori_ins = 0
    ' An empty address that is mandatory gets only a red border and counts as incomplete, not as
    ' an error, while a non-empty address that fails mail_valida counts in both counters.
    If mail_cl_tbx.Text = "" And d_obbligatori = True Then
      BorderColor(mail_cl_tbx, Tomato) : incompleti_ins += 1
    ElseIf mail_cl_tbx.Text = "" Or controllo_dati.mail_valida(mail_cl_tbx.Text) = True Then
      mail_cl_tbx.BackColor = SystemColors.Window  'nessun errore
      BorderColor(mail_cl_tbx, SystemColors.Window)
    Else
      mail_cl_tbx.BackColor = Tomato
      BorderColor(mail_cl_tbx, Tomato)
      incompleti_ins += 1 : errori_ins += 1
    End If

    ' The code fiscale field is checked only in this mode and only through BackColor, with no
    ' border change.
    If d_obbligatori = True And versione_programma = 3 Then
      If fisc_cl_tbx.Text = "" Then fisc_cl_tbx.BackColor = Tomato : incompleti_ins += 1 Else fisc_cl_tbx.BackColor = SystemColors.Window
    End If
    ' Same pattern as the mail: empty and required is incomplete only, and non-numeric text is
    ' both incomplete and wrong.
    If tel_cl_tbx.Text = "" And d_obbligatori = True Then
      incompleti_ins += 1 : BorderColor(tel_cl_tbx, Tomato)
    ElseIf tel_cl_tbx.Text = "" Or IsNumeric(tel_cl_tbx.Text) Then
      tel_cl_tbx.BackColor = SystemColors.Window
      BorderColor(tel_cl_tbx, SystemColors.Window)
    Else
      BorderColor(tel_cl_tbx, Tomato)
      tel_cl_tbx.BackColor = Tomato : incompleti_ins += 1 : errori_ins += 1
    End If
    ' Name and surname are required whatever d_obbligatori says.
    If nome_cl_tbx.Text = "" Then BorderColor(nome_cl_tbx, Tomato) : incompleti_ins += 1 Else BorderColor(nome_cl_tbx, SystemColors.Window)
    If cognome_cl_tbx.Text = "" Then BorderColor(cognome_cl_tbx, Tomato) : incompleti_ins += 1 Else BorderColor(cognome_cl_tbx, SystemColors.Window)
    ' The current animal is validated from the controls because its edits are on screen, while the
    ' others are validated from their table rows.
    For i = 0 To numero_ani - 1
      If i = puntatore_animale Then
        If nome_ani_tbx.Text = "" Then BorderColor(nome_ani_tbx, Tomato) : incompleti_ins += 1 Else BorderColor(nome_ani_tbx, SystemColors.Window)
        If specie_ani_CB.Text = "" Then BorderColor(specie_ani_CB, Tomato) : incompleti_ins += 1 Else BorderColor(specie_ani_CB, SystemColors.Window)
        ' The free-text species box is required only when the combo says "Altro".
        If specie_ani_tb.Text = "" And specie_ani_CB.Text = "Altro" Then BorderColor(specie_ani_tb, Tomato) : incompleti_ins += 1 Else BorderColor(specie_ani_tb, SystemColors.Window)
        If d_obbligatori = True Then
          ' With mandatory data on, breed type, physiological state and activity are required for
          ' any species except "Altro".
          If tip_razza_ani_CB.Text = "" And specie_ani_CB.Text <> "Altro" Then BorderColor(tip_razza_ani_CB, Tomato) : incompleti_ins += 1 Else BorderColor(tip_razza_ani_CB, SystemColors.Window)
          If stato_fisio_CB.Text = "" And specie_ani_CB.Text <> "Altro" Then BorderColor(stato_fisio_CB, Tomato) : incompleti_ins += 1 Else BorderColor(stato_fisio_CB, SystemColors.Window)
          If CB_att_fis.Text = "" And specie_ani_CB.Text <> "Altro" Then BorderColor(CB_att_fis, Tomato) : incompleti_ins += 1 Else BorderColor(CB_att_fis, SystemColors.Window)
        End If

        ' Colors are reset first so that each branch below only has to set the failure color.
        peso_ani_tb.BackColor = SystemColors.Window : BorderColor(peso_ani_tb, SystemColors.Window)
        If peso_ani_tb.Text = "" Then
          If specie_ani_CB.Text <> "Altro" And d_obbligatori = True Then
            BorderColor(peso_ani_tb, Tomato) : incompleti_ins += 1
          Else
            BorderColor(peso_ani_tb, SystemColors.Window)
          End If
        Else
          ' A typed dot becomes the decimal comma; the caret stays where it was.
          Dim pos As Integer = peso_ani_tb.SelectionStart
          ' For example "4.5" becomes "4,5" before IsNumeric and CDbl read it. When a dot was
          ' present, assigning Text raises TextChanged, which avviso_modifica handles by calling
          ' this function again, and that pass finds no dot left.
          peso_ani_tb.Text = peso_ani_tb.Text.Replace(".", ",")
          ' Assigning Text moves the caret, so the saved position is put back to let typing
          ' continue where it was.
          peso_ani_tb.SelectionStart = pos
          If IsNumeric(peso_ani_tb.Text) Then
            ' Zero or a negative value always counts as an error, but it also counts as incomplete
            ' only when the field is required. For example, "0" for a species other than "Altro"
            ' with mandatory data gives errori +1, incompleti +1 and a red border.
            If CDbl(peso_ani_tb.Text) > 0 Then
              peso_ani_tb.BackColor = SystemColors.Window
              BorderColor(peso_ani_tb, SystemColors.Window)
            Else
              peso_ani_tb.BackColor = Tomato : errori_ins += 1
              If specie_ani_CB.Text <> "Altro" And d_obbligatori = True Then
                BorderColor(peso_ani_tb, Tomato) : incompleti_ins += 1
              Else
                BorderColor(peso_ani_tb, SystemColors.Window)
              End If
            End If
          Else
            ' Non-numeric text follows the same split as a non-positive value.
            peso_ani_tb.BackColor = Tomato : errori_ins += 1
            If specie_ani_CB.Text <> "Altro" And d_obbligatori = True Then
              BorderColor(peso_ani_tb, Tomato) : incompleti_ins += 1
            Else
              BorderColor(peso_ani_tb, SystemColors.Window)
            End If
          End If
        End If

        ' Same rules as the weight field above, including the dot-to-comma conversion and the
        ' caret restore.
        peso_medio_ad_tb.BackColor = SystemColors.Window : BorderColor(peso_medio_ad_tb, SystemColors.Window)
        If peso_medio_ad_tb.Text = "" Then
          If specie_ani_CB.Text <> "Altro" And d_obbligatori = True Then
            BorderColor(peso_medio_ad_tb, Tomato) : incompleti_ins += 1
          Else
            BorderColor(peso_medio_ad_tb, SystemColors.Window)
          End If
        Else
          Dim pos As Integer = peso_medio_ad_tb.SelectionStart
          peso_medio_ad_tb.Text = peso_medio_ad_tb.Text.Replace(".", ",")
          peso_medio_ad_tb.SelectionStart = pos
          If IsNumeric(peso_medio_ad_tb.Text) Then
            If CDbl(peso_medio_ad_tb.Text) > 0 Then
              peso_medio_ad_tb.BackColor = SystemColors.Window
              BorderColor(peso_medio_ad_tb, SystemColors.Window)
            Else
              peso_medio_ad_tb.BackColor = Tomato : errori_ins += 1
              If specie_ani_CB.Text <> "Altro" And d_obbligatori = True Then
                BorderColor(peso_medio_ad_tb, Tomato) : incompleti_ins += 1
              Else
                BorderColor(peso_medio_ad_tb, SystemColors.Window)
              End If
            End If
          Else
            peso_medio_ad_tb.BackColor = Tomato
            If specie_ani_CB.Text <> "Altro" And d_obbligatori = True Then
              BorderColor(peso_medio_ad_tb, Tomato)
              incompleti_ins += 1
            Else
              BorderColor(peso_medio_ad_tb, SystemColors.Window)
            End If
            errori_ins += 1
          End If
        End If

        ' Unlike the two weights, age gets no dot-to-comma conversion, so "1.5" is checked exactly
        ' as typed.
        eta_ani_tbx.BackColor = SystemColors.Window : BorderColor(eta_ani_tbx, SystemColors.Window)
        If eta_ani_tbx.Text = "" Then
          If specie_ani_CB.Text <> "Altro" And d_obbligatori = True Then
            BorderColor(eta_ani_tbx, Tomato) : incompleti_ins += 1
          Else
            BorderColor(eta_ani_tbx, SystemColors.Window)
          End If
        Else
          If IsNumeric(eta_ani_tbx.Text) Then
            If CDbl(eta_ani_tbx.Text) > 0 Then
              eta_ani_tbx.BackColor = SystemColors.Window
              BorderColor(eta_ani_tbx, SystemColors.Window)
            Else
              eta_ani_tbx.BackColor = Tomato : errori_ins += 1
              If specie_ani_CB.Text <> "Altro" And d_obbligatori = True Then
                BorderColor(eta_ani_tbx, Tomato) : incompleti_ins += 1
              Else
                BorderColor(eta_ani_tbx, SystemColors.Window)
              End If
            End If
          Else
            eta_ani_tbx.BackColor = Tomato
            If specie_ani_CB.Text <> "Altro" And d_obbligatori = True Then
              BorderColor(eta_ani_tbx, Tomato) : incompleti_ins += 1
            Else
              BorderColor(eta_ani_tbx, SystemColors.Window)
            End If
            errori_ins += 1
          End If
        End If
      Else 'Controllo dati tabella animali (non l'animale corrente)

        ' For stored rows only the counters change, and no control is recolored.
        If tab_dati_temp_animali(i)("nome_ani") = "" Then incompleti_ins += 1
        If tab_dati_temp_animali(i)("specie_ani") = "" Then incompleti_ins += 1
        If d_obbligatori = True Then
          ' Stored rows are checked only for "Cane" or "Gatto", whereas the current animal is
          ' checked for any species except "Altro". A zero numeric value counts as missing, so a
          ' "Gatto" row with peso_ani 0 adds one.
          If tab_dati_temp_animali(i)("peso_ani") = 0 And (tab_dati_temp_animali(i)("specie_ani") = "Cane" Or tab_dati_temp_animali(i)("specie_ani") = "Gatto") Then incompleti_ins += 1
          If tab_dati_temp_animali(i)("peso_medio_a") = 0 And (tab_dati_temp_animali(i)("specie_ani") = "Cane" Or tab_dati_temp_animali(i)("specie_ani") = "Gatto") Then incompleti_ins += 1
          If tab_dati_temp_animali(i)("eta_ani") = 0 And (tab_dati_temp_animali(i)("specie_ani") = "Cane" Or tab_dati_temp_animali(i)("specie_ani") = "Gatto") Then incompleti_ins += 1
          If tab_dati_temp_animali(i)("atfis_ani") = "" And (tab_dati_temp_animali(i)("specie_ani") = "Cane" Or tab_dati_temp_animali(i)("specie_ani") = "Gatto") Then incompleti_ins += 1
          If tab_dati_temp_animali(i)("Tipo_razza_ani") = "" And (tab_dati_temp_animali(i)("specie_ani") = "Cane" Or tab_dati_temp_animali(i)("specie_ani") = "Gatto") Then incompleti_ins += 1
          If tab_dati_temp_animali(i)("ster_ani") = "" And (tab_dati_temp_animali(i)("specie_ani") = "Cane" Or tab_dati_temp_animali(i)("specie_ani") = "Gatto") Then incompleti_ins += 1
        End If


      End If
    Next
    ' Wrong values are reported first. When both counters are above zero, only the wrong-values
    ' message appears and the function returns at once.
    If mostra_messaggi = True Then
      If errori_ins > 0 Then
        MessageBox.Show("Correggere i valori errati prima di continuare.", "Errore - Dati errati", MessageBoxButtons.OK, MessageBoxIcon.Error)
        controllo_dati_ins = False
        Exit Function
      End If
      If incompleti_ins > 0 Then
        MessageBox.Show("Inserire le informazioni mancanti prima di continuare.", "Errore - Dati mancanti", MessageBoxButtons.OK, MessageBoxIcon.Error)
        controllo_dati_ins = False
        Exit Function
      End If
    End If
    ' Reached with the counters in any state when no messages are requested, so silent callers
    ' must read the counters themselves.
    controllo_dati_ins = True
  End Function

  ''' <summary>
  ''' One handler serves many controls: phone and mail are rechecked on LostFocus, the others on
  ''' every change, and each event also counts as one modification.
  ''' </summary>
  Private Sub avviso_modifica(sender As Object, e As EventArgs) Handles tel_cl_tbx.LostFocus, specie_ani_tb.TextChanged, a_d_old_tbx.TextChanged, a_d12_tbx.TextChanged, t_all_tbx.TextChanged, dermo_old_tbx.TextChanged, para_tbx.TextChanged, gastro_old_tbx.TextChanged, ck_12mesi_tbx.TextChanged, peso_ani_tb.TextChanged, eta_ani_tbx.TextChanged, razza_ani_tbx.TextChanged, CK_a_d12.SelectedIndexChanged, mail_cl_tbx.LostFocus, CK_t_all.SelectedIndexChanged, ck_dermo12.SelectedIndexChanged, CK_12mesi.SelectedIndexChanged, maschio_ani_rb.CheckedChanged, si_cl_rb.CheckedChanged, Ff_ani_cbx.SelectedIndexChanged, cons_cl_tbx.TextChanged, stato_fisio_CB.SelectedIndexChanged, peso_medio_ad_tb.TextChanged
    controllo_dati_ins(False)
    modifiche_ins += 1
  End Sub
  ''' <summary>
  ''' Switching tabs repaints the highlighting without counting as a modification.
  ''' </summary>
  Private Sub tb_insert_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tb_insert.SelectedIndexChanged
    controllo_dati_ins(False)
  End Sub
End Class

''' <summary>
''' Holds three strings, each exposed through a property that stores and returns the value
''' unchanged, with no checks.
''' </summary>
Public Class RispostaJson
  Private _errore As String
  Private _keyword As String
  Private _validate As String

  Public Property errore As String
    Get
      Return _errore
    End Get
    Set(value As String)
      _errore = value
    End Set
  End Property

  Public Property keyword As String
    Get
      Return _keyword
    End Get
    Set(value As String)
      _keyword = value
    End Set
  End Property

  Public Property validate As String
    Get
      Return _validate
    End Get
    Set(value As String)
      _validate = value
    End Set
  End Property
End Class
