' Lets the user choose which sections go into a PDF export and hands those choices to a PrintDiet
' object. Each control writes its value straight into My.Settings and saves it on every change, so
' the settings are the state shared across the form: the load handler fills the controls from
' them, and the export button copies them into dati.ht. Three optional RTF sections (general info,
' nutrition info, notes) follow one pattern. A checkbox enables a path box, a browse button and an
' edit button; the browse button reads a file through EditForm.RichTextBox1 into stored RTF; and
' the edit button hands that RTF to EditForm and disables this form until a callback enables it
' again. Export is refused while any ticked section has no stored RTF.
Imports System.IO
Public Class ExportForm

    ''' <summary>
    ''' When versione_programma is below 3, the merenda group and both info rows with their buttons
    ''' are hidden. The notes row, the view checkbox and the two buttons move up into the freed
    ''' space, so the client area can shrink to 550x266 without clipping them.
    ''' </summary>
    Private Sub ExportForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If dati.versione_programma < 3 Then
            GroupBox1.Size = New Drawing.Size(519, 165)
            ChBMerenda.Visible = False
            GroupBox2.Visible = False
            ChBSett.Location = New Point(6, 80)
            ChBNut.Location = New Point(6, 106)
            ChBInfoGen.Visible = False
            BtnInfoGenSfoglia.Visible = False
            TxBInfoGen.Visible = False
            BtnInfoGenEdit.Visible = False
            ChBInfoNut.Visible = False
            BtnInfoNutSfoglia.Visible = False
            TxBInfoNut.Visible = False
            BtnInfoNutEdit.Visible = False
            ChBNote.Location = New Point(6, 132)
            BtnNoteSfoglia.Location = New Point(169, 132)
            TxBNote.Location = New Point(232, 132)
            BtnNoteEdit.Location = New Point(404, 132)
            ChBView.Location = New Point(140, 225)
            BtnOption.Location = New Point(372, 183)
            BtnExportPDF.Location = New Point(372, 212)
            Me.ClientSize = New Drawing.Size(550, 266)
        End If

        ' Setting Checked from the stored value raises CheckedChanged only if it differs from the
        ' designer state, and the handler then writes the same value back, so loading leaves
        ' stored choices as they were.
        ChBAnagr.Checked = My.Settings.oanagr
        ChBDiet.Checked = My.Settings.odiet

        ' The merenda text boxes are filled only when the option is on; their TextChanged handlers
        ' store the same text again.
        ChBMerenda.Checked = My.Settings.omerenda
        If My.Settings.omerenda = True Then
            GroupBox2.Show()
            TxBMerenda1.Text = My.Settings.omerenda1
            TxBMerenda2.Text = My.Settings.omerenda2
            TxBMerenda3.Text = My.Settings.omerenda3
        Else
            GroupBox2.Hide()
        End If

        ChBNut.Checked = My.Settings.onut
        ChBSett.Checked = My.Settings.osett
        ChBInfoGen.Checked = My.Settings.oinfogencheck
        ' A load reads the RTF from the stored path only when no RTF is stored, so edits made
        ' through EditForm are kept. If the read fails, the previously stored RTF is kept.
        If My.Settings.oinfogencheck = True Then
            TxBInfoGen.Text = My.Settings.oinfogenpath
            If TxBInfoGen.Text <> "" And My.Settings.oinfogenrtf = "" Then
                Try
                    EditForm.RichTextBox1.LoadFile(TxBInfoGen.Text)
                    TxBInfoGen.BackColor = SystemColors.Window
                    My.Settings.oinfogenrtf = EditForm.RichTextBox1.Rtf
                    My.Settings.oinfogenpath = TxBInfoGen.Text
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show("Impossibile leggere il file. " & System.Environment.NewLine & ex.Message, "Errore - Lettura file", _
                                              System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End Try
            End If
        End If
        ' Nutrition info uses its own path and RTF settings. The path box shows the stored path
        ' even if reading fails, and the still-empty RTF then makes export mark this box in
        ' Tomato.
        ChBInfoNut.Checked = My.Settings.oinfonutcheck
        If My.Settings.oinfonutcheck = True Then
            TxBInfoNut.Text = My.Settings.oinfonutpath
            If TxBInfoNut.Text <> "" And My.Settings.oinfonutrtf = "" Then
                Try
                    EditForm.RichTextBox1.LoadFile(TxBInfoNut.Text)
                    TxBInfoNut.BackColor = SystemColors.Window
                    My.Settings.oinfonutrtf = EditForm.RichTextBox1.Rtf
                    My.Settings.oinfonutpath = TxBInfoNut.Text
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show("Impossibile leggere il file. " & System.Environment.NewLine & ex.Message, "Errore - Lettura file", _
                                              System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End Try
            End If
        End If
        ' Notes are handled the same way, with onotepath and onotertf.
        ChBNote.Checked = My.Settings.onotecheck
        If My.Settings.onotecheck = True Then
            TxBNote.Text = My.Settings.onotepath
            If TxBNote.Text <> "" And My.Settings.onotertf = "" Then
                Try
                    EditForm.RichTextBox1.LoadFile(TxBNote.Text)
                    TxBNote.BackColor = SystemColors.Window
                    My.Settings.onotertf = EditForm.RichTextBox1.Rtf
                    My.Settings.onotepath = TxBNote.Text
                Catch ex As Exception
                    System.Windows.Forms.MessageBox.Show("Impossibile leggere il file. " & System.Environment.NewLine & ex.Message, "Errore - Lettura file", _
                                              System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                End Try
            End If
        End If
        ChBView.Checked = My.Settings.oview

        ' Persists any RTF read during loading, so a later export uses it without reading the file
        ' again.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Checks for missing sections, asks for a PDF file name, copies every export setting into
    ''' dati.ht and builds a PrintDiet object from it.
    ''' </summary>
    Private Sub BtnExportPDF_Click(sender As Object, e As EventArgs) Handles BtnExportPDF.Click
        ' Saving here commits values typed into the merenda boxes and any edits received through
        ' the callbacks before validation reads them.
        My.Settings.Save()
        ' All three checks run before ctrl is tested, so every missing section is marked at once.
        ' For example, with general info ticked and filled and notes ticked but empty, only
        ' TxBNote turns Tomato and the dialog is never opened.
        Dim ctrl As Boolean = False
        If My.Settings.oinfogencheck = True And My.Settings.oinfogenrtf = "" Then
            TxBInfoGen.BackColor = Color.Tomato
            ctrl = True
        End If
        If My.Settings.oinfonutcheck = True And My.Settings.oinfonutrtf = "" Then
            TxBInfoNut.BackColor = Color.Tomato
            ctrl = True
        End If
        If My.Settings.onotecheck = True And My.Settings.onotertf = "" Then
            TxBNote.BackColor = Color.Tomato
            ctrl = True
        End If
        If ctrl = True Then
            System.Windows.Forms.MessageBox.Show("Inserire le informazioni mancanti prima di continuare.", "Errore - Dati mancanti", _
                                                 System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Return
        End If

        ' DefaultExt appends .pdf when the user types a name without an extension.
        SaveFileDialog1.Filter = "PDF Files (*.pdf) | *.pdf"
        SaveFileDialog1.DefaultExt = "pdf"
        If (SaveFileDialog1.ShowDialog() = DialogResult.OK) Then
            Dim filename As String = SaveFileDialog1.FileName

            ' Keys use the same names as the settings: header lines and logo, footer date and
            ' signature, output path, section choices with their RTF, then colors, logo placement
            ' and alignment. PrintDiet receives only dati.ht, so a key renamed here would no
            ' longer reach it.
            dati.ht("hline1") = My.Settings.hline1
            dati.ht("hline2") = My.Settings.hline2
            dati.ht("hline3") = My.Settings.hline3
            dati.ht("hlogocheck") = My.Settings.hlogocheck
            dati.ht("hlogopath") = My.Settings.hlogopath

            dati.ht("bdate") = My.Settings.bdate
            dati.ht("bsign") = My.Settings.bsign
            dati.ht("bsigntype") = My.Settings.bsigntype
            dati.ht("bsigntext") = My.Settings.bsigntext
            dati.ht("bsignpath") = My.Settings.bsignpath

            ' The output path is the only value not taken from My.Settings.
            dati.ht("pdfpath") = filename

            dati.ht("oanagr") = My.Settings.oanagr
            dati.ht("odiet") = My.Settings.odiet
            dati.ht("omerenda") = My.Settings.omerenda
            dati.ht("omerenda1") = My.Settings.omerenda1
            dati.ht("omerenda2") = My.Settings.omerenda2
            dati.ht("omerenda3") = My.Settings.omerenda3
            dati.ht("onut") = My.Settings.onut
            dati.ht("osett") = My.Settings.osett
            dati.ht("oinfogencheck") = My.Settings.oinfogencheck
            dati.ht("oinfogenrtf") = My.Settings.oinfogenrtf
            dati.ht("oinfonutcheck") = My.Settings.oinfonutcheck
            dati.ht("oinfonutrtf") = My.Settings.oinfonutrtf
            dati.ht("onotecheck") = My.Settings.onotecheck
            dati.ht("onotertf") = My.Settings.onotertf
            dati.ht("oview") = My.Settings.oview

            dati.ht("pcolor1") = My.Settings.pcolor1
            dati.ht("pcolor2") = My.Settings.pcolor2
            dati.ht("pcolor3") = My.Settings.pcolor3
            dati.ht("plogop") = My.Settings.plogop
            dati.ht("plogow") = My.Settings.plogow
            dati.ht("plogoh") = My.Settings.plogoh
            dati.ht("palign") = My.Settings.palign

            ' The form closes only when pdf.IsOK is true. Otherwise it stays open with all choices
            ' kept, so the user can export again.
            Dim pdf As New BelbeRia.PrintDiet(dati.ht)

            If pdf.IsOK Then Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Each simple option checkbox mirrors its state into one setting and saves at once; the
    ''' handlers for diet, nutrition, week and view below work the same way.
    ''' </summary>
    Private Sub ChBAnagr_CheckedChanged(sender As Object, e As EventArgs) Handles ChBAnagr.CheckedChanged
        If ChBAnagr.Checked = True Then
            My.Settings.oanagr = True
        Else
            My.Settings.oanagr = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub ChBDiet_CheckedChanged(sender As Object, e As EventArgs) Handles ChBDiet.CheckedChanged
        If ChBDiet.Checked = True Then
            My.Settings.odiet = True
        Else
            My.Settings.odiet = False
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Unticking only hides the group. omerenda1 to omerenda3 stay stored and reappear when the box
    ''' is ticked again.
    ''' </summary>
    Private Sub ChBMerenda_CheckedChanged(sender As Object, e As EventArgs) Handles ChBMerenda.CheckedChanged
        If ChBMerenda.Checked = True Then
            My.Settings.omerenda = True

            GroupBox2.Show()
            TxBMerenda1.Text = My.Settings.omerenda1
            TxBMerenda2.Text = My.Settings.omerenda2
            TxBMerenda3.Text = My.Settings.omerenda3
        Else
            My.Settings.omerenda = False

            GroupBox2.Hide()
        End If
        My.Settings.Save()
    End Sub

    Private Sub ChBNut_CheckedChanged(sender As Object, e As EventArgs) Handles ChBNut.CheckedChanged
        If ChBNut.Checked = True Then
            My.Settings.onut = True
        Else
            My.Settings.onut = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub ChBSett_CheckedChanged(sender As Object, e As EventArgs) Handles ChBSett.CheckedChanged
        If ChBSett.Checked = True Then
            My.Settings.osett = True
        Else
            My.Settings.osett = False
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Unticking discards the stored RTF and clears the path box but keeps oinfogenpath. A later
    ''' load with the box ticked again therefore shows that path, finds no RTF and reads the file
    ''' anew.
    ''' </summary>
    Private Sub ChBInfoGen_CheckedChanged(sender As Object, e As EventArgs) Handles ChBInfoGen.CheckedChanged
        ' Either way, any Tomato mark left by a refused export is cleared.
        TxBInfoGen.BackColor = SystemColors.Window
        If ChBInfoGen.Checked = True Then
            BtnInfoGenSfoglia.Enabled = True
            TxBInfoGen.Enabled = True
            BtnInfoGenEdit.Enabled = True
            My.Settings.oinfogencheck = True
        Else
            BtnInfoGenSfoglia.Enabled = False
            TxBInfoGen.Enabled = False
            BtnInfoGenEdit.Enabled = False
            ' EditForm.RichTextBox1 is shared by all three sections, so clearing it here also
            ' empties whatever another section last loaded there.
            EditForm.RichTextBox1.Clear()
            TxBInfoGen.Text = ""
            My.Settings.oinfogenrtf = ""
            My.Settings.oinfogencheck = False
        End If
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' The stream is opened only to confirm the file can be opened. The actual read is done by
    ''' LoadFile on the path, and the resulting Rtf becomes the stored value. If anything throws,
    ''' the stored RTF and path stay unchanged, although the path box may already show the new name.
    ''' </summary>
    Private Sub BtnInfoGenSfoglia_Click(sender As Object, e As EventArgs) Handles BtnInfoGenSfoglia.Click
        Dim myStream As Stream = Nothing
        ' The starting folder is set on every click, so each browse starts from the drive root
        ' rather than the last folder used.
        OpenFileDialog1.InitialDirectory = "c:\"
        OpenFileDialog1.Filter = "RTF files (*.rtf)|*.rtf"
        OpenFileDialog1.DefaultExt = "*.rtf"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                myStream = OpenFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    TxBInfoGen.Text = OpenFileDialog1.FileName
                    EditForm.RichTextBox1.LoadFile(TxBInfoGen.Text)
                    TxBInfoGen.BackColor = SystemColors.Window
                    My.Settings.oinfogenrtf = EditForm.RichTextBox1.Rtf
                    My.Settings.oinfogenpath = TxBInfoGen.Text
                End If
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Impossibile leggere il file. " & System.Environment.NewLine & ex.Message, "Errore - Lettura file", _
                                          System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If
        ' Runs even when the dialog is cancelled, in which case nothing has changed.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Passes the stored RTF to EditForm with SaveInfoGenRtf as the callback and places the editor
    ''' 2 pixels right of this form's right edge, level with its top. This form is then disabled, so
    ''' only the editor accepts input until the callback enables it again.
    ''' </summary>
    Private Sub BtnInfoGenEdit_Click(sender As Object, e As EventArgs) Handles BtnInfoGenEdit.Click
        EditForm.Start_Edit(My.Settings.oinfogenrtf, True, AddressOf SaveInfoGenRtf)
        EditForm.SetDesktopLocation(DesktopLocation.X + DesktopBounds.Size.Width + 2, DesktopLocation.Y)
        Me.Enabled = False
    End Sub
    ''' <summary>
    ''' Callback from EditForm. An i of 0 stores t and re-enables this form; 1 stores t but leaves
    ''' the form disabled; 2 only re-enables the form and ignores t; any other value just saves.
    ''' Storing t clears the Tomato mark, so the next export accepts this section if t is not empty.
    ''' </summary>
    Private Sub SaveInfoGenRtf(t As String, i As Integer)
        If i = 0 Then
            Me.Enabled = True
            My.Settings.oinfogenrtf = t
            TxBInfoGen.BackColor = SystemColors.Window
        End If
        If i = 1 Then
            My.Settings.oinfogenrtf = t
            TxBInfoGen.BackColor = SystemColors.Window
        End If
        If i = 2 Then
            Me.Enabled = True
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Same behaviour as the general-info checkbox, using oinfonutcheck, oinfonutrtf and the
    ''' nutrition controls; oinfonutpath is kept.
    ''' </summary>
    Private Sub ChBInfoNut_CheckedChanged(sender As Object, e As EventArgs) Handles ChBInfoNut.CheckedChanged
        TxBInfoNut.BackColor = SystemColors.Window
        If ChBInfoNut.Checked = True Then
            BtnInfoNutSfoglia.Enabled = True
            TxBInfoNut.Enabled = True
            BtnInfoNutEdit.Enabled = True
            My.Settings.oinfonutcheck = True
        Else
            BtnInfoNutSfoglia.Enabled = False
            TxBInfoNut.Enabled = False
            BtnInfoNutEdit.Enabled = False
            EditForm.RichTextBox1.Clear()
            TxBInfoNut.Text = ""
            My.Settings.oinfonutrtf = ""
            My.Settings.oinfonutcheck = False
        End If
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Works like the general-info browse button. The Tomato mark is cleared before the read, so it
    ''' stays cleared even if LoadFile fails.
    ''' </summary>
    Private Sub BtnInfoNutSfoglia_Click(sender As Object, e As EventArgs) Handles BtnInfoNutSfoglia.Click
        Dim myStream As Stream = Nothing
        OpenFileDialog1.InitialDirectory = "c:\"
        OpenFileDialog1.Filter = "RTF files (*.rtf)|*.rtf"
        OpenFileDialog1.DefaultExt = "*.rtf"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                myStream = OpenFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    TxBInfoNut.Text = OpenFileDialog1.FileName
                    TxBInfoNut.BackColor = SystemColors.Window

                    EditForm.RichTextBox1.LoadFile(TxBInfoNut.Text)
                    My.Settings.oinfonutrtf = EditForm.RichTextBox1.Rtf
                    My.Settings.oinfonutpath = TxBInfoNut.Text
                End If
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Impossibile leggere il file. " & System.Environment.NewLine & ex.Message, "Errore - Lettura file", _
                                          System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Opens EditForm on the stored nutrition RTF with SaveInfoNutRtf as the callback, beside this
    ''' form, which stays disabled until called back.
    ''' </summary>
    Private Sub BtnInfoNutEdit_Click(sender As Object, e As EventArgs) Handles BtnInfoNutEdit.Click
        EditForm.Start_Edit(My.Settings.oinfonutrtf, True, AddressOf SaveInfoNutRtf)
        EditForm.SetDesktopLocation(DesktopLocation.X + DesktopBounds.Size.Width + 2, DesktopLocation.Y)
        Me.Enabled = False
    End Sub
    ''' <summary>
    ''' Same i codes as SaveInfoGenRtf, applied to oinfonutrtf and TxBInfoNut.
    ''' </summary>
    Private Sub SaveInfoNutRtf(t As String, i As Integer)
        If i = 0 Then
            Me.Enabled = True
            My.Settings.oinfonutrtf = t
            TxBInfoNut.BackColor = SystemColors.Window
        End If
        If i = 1 Then
            My.Settings.oinfonutrtf = t
            TxBInfoNut.BackColor = SystemColors.Window
        End If
        If i = 2 Then
            Me.Enabled = True
        End If
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Same behaviour as the general-info checkbox, for notes. ChBNote_Click may force this box
    ''' off, which runs this branch and discards onotertf.
    ''' </summary>
    Private Sub ChBNote_CheckedChanged(sender As Object, e As EventArgs) Handles ChBNote.CheckedChanged
        TxBNote.BackColor = SystemColors.Window
        If ChBNote.Checked = True Then
            BtnNoteSfoglia.Enabled = True
            TxBNote.Enabled = True
            BtnNoteEdit.Enabled = True
            My.Settings.onotecheck = True
        Else
            BtnNoteSfoglia.Enabled = False
            TxBNote.Enabled = False
            BtnNoteEdit.Enabled = False
            EditForm.RichTextBox1.Clear()
            TxBNote.Text = ""
            My.Settings.onotertf = ""
            My.Settings.onotecheck = False
        End If
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Works like the nutrition browse button, storing into onotertf and onotepath.
    ''' </summary>
    Private Sub BtnNoteSfoglia_Click(sender As Object, e As EventArgs) Handles BtnNoteSfoglia.Click
        Dim myStream As Stream = Nothing
        OpenFileDialog1.InitialDirectory = "c:\"
        OpenFileDialog1.Filter = "RTF files (*.rtf)|*.rtf"
        OpenFileDialog1.DefaultExt = "*.rtf"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                myStream = OpenFileDialog1.OpenFile()
                If (myStream IsNot Nothing) Then
                    TxBNote.Text = OpenFileDialog1.FileName
                    TxBNote.BackColor = SystemColors.Window

                    EditForm.RichTextBox1.LoadFile(TxBNote.Text)
                    My.Settings.onotertf = EditForm.RichTextBox1.Rtf
                    My.Settings.onotepath = TxBNote.Text
                End If
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show("Impossibile leggere il file. " & System.Environment.NewLine & ex.Message, "Errore - Lettura file", _
                                          System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Finally
                ' Check this again, since we need to make sure we didn't throw an exception on open.
                If (myStream IsNot Nothing) Then
                    myStream.Close()
                End If
            End Try
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Opens EditForm on the stored notes RTF with SaveNoteRtf as the callback and disables this
    ''' form until called back.
    ''' </summary>
    Private Sub BtnNoteEdit_Click(sender As Object, e As EventArgs) Handles BtnNoteEdit.Click
        EditForm.Start_Edit(My.Settings.onotertf, True, AddressOf SaveNoteRtf)
        EditForm.SetDesktopLocation(DesktopLocation.X + DesktopBounds.Size.Width + 2, DesktopLocation.Y)
        Me.Enabled = False
    End Sub
    ''' <summary>
    ''' Same i codes as SaveInfoGenRtf, applied to onotertf and TxBNote.
    ''' </summary>
    Private Sub SaveNoteRtf(t As String, i As Integer)
        If i = 0 Then
            Me.Enabled = True
            My.Settings.onotertf = t
            TxBNote.BackColor = SystemColors.Window
        End If
        If i = 1 Then
            My.Settings.onotertf = t
            TxBNote.BackColor = SystemColors.Window
        End If
        If i = 2 Then
            Me.Enabled = True
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Each keystroke stores and saves the text, so export always sees the latest merenda lines,
    ''' even if the group is hidden.
    ''' </summary>
    Private Sub TxBMerenda1_TextChanged(sender As Object, e As EventArgs) Handles TxBMerenda1.TextChanged
        My.Settings.omerenda1 = TxBMerenda1.Text
        My.Settings.Save()
    End Sub

    Private Sub TxBMerenda2_TextChanged(sender As Object, e As EventArgs) Handles TxBMerenda2.TextChanged
        My.Settings.omerenda2 = TxBMerenda2.Text
        My.Settings.Save()
    End Sub

    Private Sub TxBMerenda3_TextChanged(sender As Object, e As EventArgs) Handles TxBMerenda3.TextChanged
        My.Settings.omerenda3 = TxBMerenda3.Text
        My.Settings.Save()
    End Sub

    Private Sub ChBView_CheckedChanged(sender As Object, e As EventArgs) Handles ChBView.CheckedChanged
        If ChBView.Checked = True Then
            My.Settings.oview = True
        Else
            My.Settings.oview = False
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' When versione_programma is 0, the options form is not opened and a message is shown.
    ''' Otherwise it opens modeless through Show, so this form stays usable alongside it.
    ''' </summary>
    Private Sub BtnOption_Click(sender As Object, e As EventArgs) Handles BtnOption.Click
        If dati.versione_programma = 0 Then
            System.Windows.Forms.MessageBox.Show("Questa funzionalità non è attiva nella versione Demo di Pet Bowl Diet." & vbCrLf & _
                                                 "E' necessario acquistare Pet Bowl Diet per sbloccare tutte le funzionalità del software." & vbCrLf & _
                                                 "Per maggiori informazioni si prega di visitare il sito www.sito-prodotto.example", "Pet Bowl Diet - Demo", _
                                           System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            Exit Sub
        End If
        ExportOptionForm.Show()
    End Sub

    ''' <summary>
    ''' Click fires after the box has already toggled and CheckedChanged has stored onut as True.
    ''' Forcing Checked back to False when versione_programma is 0 raises CheckedChanged again,
    ''' which stores and saves False.
    ''' </summary>
    Private Sub ChBNut_Click(sender As Object, e As EventArgs) Handles ChBNut.Click
        If dati.versione_programma = 0 Then
            System.Windows.Forms.MessageBox.Show("Questa funzionalità non è attiva nella versione Demo di Pet Bowl Diet." & vbCrLf & _
                                                 "E' necessario acquistare Pet Bowl Diet per sbloccare tutte le funzionalità del software." & vbCrLf & _
                                                 "Per maggiori informazioni si prega di visitare il sito www.sito-prodotto.example", "Pet Bowl Diet - Demo", _
                                           System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            ChBNut.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule for notes. Forcing the box off also runs the unticked branch of
    ''' ChBNote_CheckedChanged, which clears onotertf and the path box.
    ''' </summary>
    Private Sub ChBNote_Click(sender As Object, e As EventArgs) Handles ChBNote.Click
        If dati.versione_programma = 0 Then
            System.Windows.Forms.MessageBox.Show("Questa funzionalità non è attiva nella versione Demo di Pet Bowl Diet." & vbCrLf & _
                                                 "E' necessario acquistare Pet Bowl Diet per sbloccare tutte le funzionalità del software." & vbCrLf & _
                                                 "Per maggiori informazioni si prega di visitare il sito www.sito-prodotto.example", "Pet Bowl Diet - Demo", _
                                           System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            ChBNote.Checked = False
        End If
    End Sub
End Class
