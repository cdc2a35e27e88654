<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportForm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportForm))
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChBDiet = New System.Windows.Forms.CheckBox()
        Me.ChBAnagr = New System.Windows.Forms.CheckBox()
        Me.BtnInfoNutEdit = New System.Windows.Forms.Button()
        Me.TxBInfoNut = New System.Windows.Forms.TextBox()
        Me.BtnInfoNutSfoglia = New System.Windows.Forms.Button()
        Me.ChBInfoNut = New System.Windows.Forms.CheckBox()
        Me.ChBNut = New System.Windows.Forms.CheckBox()
        Me.ChBMerenda = New System.Windows.Forms.CheckBox()
        Me.TxBInfoGen = New System.Windows.Forms.TextBox()
        Me.TxBNote = New System.Windows.Forms.TextBox()
        Me.BtnNoteSfoglia = New System.Windows.Forms.Button()
        Me.BtnInfoGenEdit = New System.Windows.Forms.Button()
        Me.BtnInfoGenSfoglia = New System.Windows.Forms.Button()
        Me.BtnNoteEdit = New System.Windows.Forms.Button()
        Me.ChBInfoGen = New System.Windows.Forms.CheckBox()
        Me.ChBNote = New System.Windows.Forms.CheckBox()
        Me.ChBSett = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxBMerenda3 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxBMerenda2 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxBMerenda1 = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnExportPDF = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.ChBView = New System.Windows.Forms.CheckBox()
        Me.BtnOption = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SaveFileDialog1
        '
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChBDiet)
        Me.GroupBox1.Controls.Add(Me.ChBAnagr)
        Me.GroupBox1.Controls.Add(Me.BtnInfoNutEdit)
        Me.GroupBox1.Controls.Add(Me.TxBInfoNut)
        Me.GroupBox1.Controls.Add(Me.BtnInfoNutSfoglia)
        Me.GroupBox1.Controls.Add(Me.ChBInfoNut)
        Me.GroupBox1.Controls.Add(Me.ChBNut)
        Me.GroupBox1.Controls.Add(Me.ChBMerenda)
        Me.GroupBox1.Controls.Add(Me.TxBInfoGen)
        Me.GroupBox1.Controls.Add(Me.TxBNote)
        Me.GroupBox1.Controls.Add(Me.BtnNoteSfoglia)
        Me.GroupBox1.Controls.Add(Me.BtnInfoGenEdit)
        Me.GroupBox1.Controls.Add(Me.BtnInfoGenSfoglia)
        Me.GroupBox1.Controls.Add(Me.BtnNoteEdit)
        Me.GroupBox1.Controls.Add(Me.ChBInfoGen)
        Me.GroupBox1.Controls.Add(Me.ChBNote)
        Me.GroupBox1.Controls.Add(Me.ChBSett)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(519, 248)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opzioni Documento PDF"
        '
        'ChBDiet
        '
        Me.ChBDiet.AutoSize = True
        Me.ChBDiet.Location = New System.Drawing.Point(6, 54)
        Me.ChBDiet.Name = "ChBDiet"
        Me.ChBDiet.Size = New System.Drawing.Size(148, 17)
        Me.ChBDiet.TabIndex = 1
        Me.ChBDiet.Text = "Stampa Dieta Settimanale"
        Me.ChBDiet.UseVisualStyleBackColor = True
        '
        'ChBAnagr
        '
        Me.ChBAnagr.AutoSize = True
        Me.ChBAnagr.Location = New System.Drawing.Point(6, 28)
        Me.ChBAnagr.Name = "ChBAnagr"
        Me.ChBAnagr.Size = New System.Drawing.Size(151, 17)
        Me.ChBAnagr.TabIndex = 0
        Me.ChBAnagr.Text = "Stampa Anagrafica Cliente"
        Me.ChBAnagr.UseVisualStyleBackColor = True
        '
        'BtnInfoNutEdit
        '
        Me.BtnInfoNutEdit.Enabled = False
        Me.BtnInfoNutEdit.Location = New System.Drawing.Point(404, 180)
        Me.BtnInfoNutEdit.Name = "BtnInfoNutEdit"
        Me.BtnInfoNutEdit.Size = New System.Drawing.Size(107, 23)
        Me.BtnInfoNutEdit.TabIndex = 17
        Me.BtnInfoNutEdit.TabStop = False
        Me.BtnInfoNutEdit.Text = "Visualizza/Edita"
        Me.ToolTip1.SetToolTip(Me.BtnInfoNutEdit, "Visualizza e edita il contenuto delle Info Nutrizionali " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in una finestra separata. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.BtnInfoNutEdit.UseVisualStyleBackColor = True
        '
        'TxBInfoNut
        '
        Me.TxBInfoNut.Enabled = False
        Me.TxBInfoNut.Location = New System.Drawing.Point(232, 182)
        Me.TxBInfoNut.Name = "TxBInfoNut"
        Me.TxBInfoNut.Size = New System.Drawing.Size(168, 20)
        Me.TxBInfoNut.TabIndex = 16
        Me.TxBInfoNut.TabStop = False
        '
        'BtnInfoNutSfoglia
        '
        Me.BtnInfoNutSfoglia.Enabled = False
        Me.BtnInfoNutSfoglia.Location = New System.Drawing.Point(169, 180)
        Me.BtnInfoNutSfoglia.Name = "BtnInfoNutSfoglia"
        Me.BtnInfoNutSfoglia.Size = New System.Drawing.Size(57, 23)
        Me.BtnInfoNutSfoglia.TabIndex = 15
        Me.BtnInfoNutSfoglia.TabStop = False
        Me.BtnInfoNutSfoglia.Text = "Sfoglia..."
        Me.BtnInfoNutSfoglia.UseVisualStyleBackColor = True
        '
        'ChBInfoNut
        '
        Me.ChBInfoNut.AutoSize = True
        Me.ChBInfoNut.Location = New System.Drawing.Point(6, 184)
        Me.ChBInfoNut.Name = "ChBInfoNut"
        Me.ChBInfoNut.Size = New System.Drawing.Size(137, 17)
        Me.ChBInfoNut.TabIndex = 14
        Me.ChBInfoNut.Text = "Stampa Info Nutrizionali"
        Me.ToolTip1.SetToolTip(Me.ChBInfoNut, "Aggiungi alcune informazioni generali al documento. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicca su Sfoglia..." & " per caric" &
        "are un documento .rtf " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicca su Visualizza/Edita ->" & " per editare il doc" &
        "umento nella casella di testo a fianco." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ChBInfoNut.UseVisualStyleBackColor = True
        '
        'ChBNut
        '
        Me.ChBNut.AutoSize = True
        Me.ChBNut.Location = New System.Drawing.Point(6, 132)
        Me.ChBNut.Name = "ChBNut"
        Me.ChBNut.Size = New System.Drawing.Size(183, 17)
        Me.ChBNut.TabIndex = 13
        Me.ChBNut.Text = "Stampa Tabella Valori Nutrizionali"
        Me.ChBNut.UseVisualStyleBackColor = True
        '
        'ChBMerenda
        '
        Me.ChBMerenda.AutoSize = True
        Me.ChBMerenda.Location = New System.Drawing.Point(6, 80)
        Me.ChBMerenda.Name = "ChBMerenda"
        Me.ChBMerenda.Size = New System.Drawing.Size(107, 17)
        Me.ChBMerenda.TabIndex = 12
        Me.ChBMerenda.Text = "Stampa Merenda"
        Me.ChBMerenda.UseVisualStyleBackColor = True
        '
        'TxBInfoGen
        '
        Me.TxBInfoGen.BackColor = System.Drawing.SystemColors.Window
        Me.TxBInfoGen.Enabled = False
        Me.TxBInfoGen.Location = New System.Drawing.Point(232, 156)
        Me.TxBInfoGen.Name = "TxBInfoGen"
        Me.TxBInfoGen.Size = New System.Drawing.Size(168, 20)
        Me.TxBInfoGen.TabIndex = 11
        Me.TxBInfoGen.TabStop = False
        '
        'TxBNote
        '
        Me.TxBNote.Enabled = False
        Me.TxBNote.Location = New System.Drawing.Point(232, 208)
        Me.TxBNote.Name = "TxBNote"
        Me.TxBNote.Size = New System.Drawing.Size(168, 20)
        Me.TxBNote.TabIndex = 10
        Me.TxBNote.TabStop = False
        '
        'BtnNoteSfoglia
        '
        Me.BtnNoteSfoglia.Enabled = False
        Me.BtnNoteSfoglia.Location = New System.Drawing.Point(169, 206)
        Me.BtnNoteSfoglia.Name = "BtnNoteSfoglia"
        Me.BtnNoteSfoglia.Size = New System.Drawing.Size(57, 23)
        Me.BtnNoteSfoglia.TabIndex = 9
        Me.BtnNoteSfoglia.TabStop = False
        Me.BtnNoteSfoglia.Text = "Sfoglia..."
        Me.BtnNoteSfoglia.UseVisualStyleBackColor = True
        '
        'BtnInfoGenEdit
        '
        Me.BtnInfoGenEdit.Enabled = False
        Me.BtnInfoGenEdit.Location = New System.Drawing.Point(404, 154)
        Me.BtnInfoGenEdit.Name = "BtnInfoGenEdit"
        Me.BtnInfoGenEdit.Size = New System.Drawing.Size(107, 23)
        Me.BtnInfoGenEdit.TabIndex = 8
        Me.BtnInfoGenEdit.TabStop = False
        Me.BtnInfoGenEdit.Text = "Visualizza/Edita"
        Me.ToolTip1.SetToolTip(Me.BtnInfoGenEdit, "Visualizza e edita il contenuto delle Info Generali" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in una finestra separata. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.BtnInfoGenEdit.UseVisualStyleBackColor = True
        '
        'BtnInfoGenSfoglia
        '
        Me.BtnInfoGenSfoglia.Enabled = False
        Me.BtnInfoGenSfoglia.Location = New System.Drawing.Point(169, 154)
        Me.BtnInfoGenSfoglia.Name = "BtnInfoGenSfoglia"
        Me.BtnInfoGenSfoglia.Size = New System.Drawing.Size(57, 23)
        Me.BtnInfoGenSfoglia.TabIndex = 7
        Me.BtnInfoGenSfoglia.TabStop = False
        Me.BtnInfoGenSfoglia.Text = "Sfoglia..."
        Me.BtnInfoGenSfoglia.UseVisualStyleBackColor = True
        '
        'BtnNoteEdit
        '
        Me.BtnNoteEdit.Enabled = False
        Me.BtnNoteEdit.Location = New System.Drawing.Point(404, 206)
        Me.BtnNoteEdit.Name = "BtnNoteEdit"
        Me.BtnNoteEdit.Size = New System.Drawing.Size(107, 23)
        Me.BtnNoteEdit.TabIndex = 6
        Me.BtnNoteEdit.TabStop = False
        Me.BtnNoteEdit.Text = "Visualizza/Edita"
        Me.ToolTip1.SetToolTip(Me.BtnNoteEdit, "Visualizza e edita il contenuto delle Note " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in una finestra separata. ")
        Me.BtnNoteEdit.UseVisualStyleBackColor = True
        '
        'ChBInfoGen
        '
        Me.ChBInfoGen.AutoSize = True
        Me.ChBInfoGen.Location = New System.Drawing.Point(6, 158)
        Me.ChBInfoGen.Name = "ChBInfoGen"
        Me.ChBInfoGen.Size = New System.Drawing.Size(125, 17)
        Me.ChBInfoGen.TabIndex = 3
        Me.ChBInfoGen.Text = "Stampa Info Generali"
        Me.ToolTip1.SetToolTip(Me.ChBInfoGen, "Aggiungi alcune informazioni generali al documento. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicca su Sfoglia..." & " per caric" &
        "are un documento .rtf " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicca su Visualizza/Edita ->" & " per editare il doc" &
        "umento nella casella di testo a fianco." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ChBInfoGen.UseVisualStyleBackColor = True
        '
        'ChBNote
        '
        Me.ChBNote.AutoSize = True
        Me.ChBNote.Location = New System.Drawing.Point(6, 210)
        Me.ChBNote.Name = "ChBNote"
        Me.ChBNote.Size = New System.Drawing.Size(143, 17)
        Me.ChBNote.TabIndex = 4
        Me.ChBNote.Text = "Stampa Note Conclusive"
        Me.ToolTip1.SetToolTip(Me.ChBNote, "Aggiungi alcune note alla fine del documento. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicca su Sfoglia..." & " per caricar" &
        "e un documento .rtf " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Clicca su Visualizza/Edita ->" & " per editare il documen" &
        "to nella casella di testo a fianco." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ChBNote.UseVisualStyleBackColor = True
        '
        'ChBSett
        '
        Me.ChBSett.AutoSize = True
        Me.ChBSett.Location = New System.Drawing.Point(6, 106)
        Me.ChBSett.Name = "ChBSett"
        Me.ChBSett.Size = New System.Drawing.Size(170, 17)
        Me.ChBSett.TabIndex = 2
        Me.ChBSett.Text = "Stampa Riassunto Settimanale"
        Me.ChBSett.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TxBMerenda3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.TxBMerenda2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.TxBMerenda1)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 266)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(519, 123)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Opzione Merenda"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(41, 83)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Snack essiccati"
        '
        'TxBMerenda3
        '
        Me.TxBMerenda3.Location = New System.Drawing.Point(129, 80)
        Me.TxBMerenda3.Name = "TxBMerenda3"
        Me.TxBMerenda3.Size = New System.Drawing.Size(382, 20)
        Me.TxBMerenda3.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(52, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Yogurt o Kefir"
        '
        'TxBMerenda2
        '
        Me.TxBMerenda2.Location = New System.Drawing.Point(129, 54)
        Me.TxBMerenda2.Name = "TxBMerenda2"
        Me.TxBMerenda2.Size = New System.Drawing.Size(382, 20)
        Me.TxBMerenda2.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(89, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Frutta"
        '
        'TxBMerenda1
        '
        Me.TxBMerenda1.Location = New System.Drawing.Point(129, 28)
        Me.TxBMerenda1.Name = "TxBMerenda1"
        Me.TxBMerenda1.Size = New System.Drawing.Size(382, 20)
        Me.TxBMerenda1.TabIndex = 0
        '
        'BtnExportPDF
        '
        Me.BtnExportPDF.Location = New System.Drawing.Point(364, 434)
        Me.BtnExportPDF.Name = "BtnExportPDF"
        Me.BtnExportPDF.Size = New System.Drawing.Size(163, 41)
        Me.BtnExportPDF.TabIndex = 6
        Me.BtnExportPDF.Text = "Esporta PDF"
        Me.BtnExportPDF.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ChBView
        '
        Me.ChBView.AutoSize = True
        Me.ChBView.Location = New System.Drawing.Point(132, 447)
        Me.ChBView.Name = "ChBView"
        Me.ChBView.Size = New System.Drawing.Size(226, 17)
        Me.ChBView.TabIndex = 7
        Me.ChBView.Text = "Visualizza il documento dopo il salvataggio"
        Me.ChBView.UseVisualStyleBackColor = True
        '
        'BtnOption
        '
        Me.BtnOption.Location = New System.Drawing.Point(364, 405)
        Me.BtnOption.Name = "BtnOption"
        Me.BtnOption.Size = New System.Drawing.Size(163, 23)
        Me.BtnOption.TabIndex = 8
        Me.BtnOption.Text = "Personalizza il documento..."
        Me.BtnOption.UseVisualStyleBackColor = True
        '
        'ExportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 487)
        Me.Controls.Add(Me.BtnOption)
        Me.Controls.Add(Me.ChBView)
        Me.Controls.Add(Me.BtnExportPDF)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ExportForm"
        Me.Text = "Esporta documento PDF"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TxBInfoGen As TextBox
    Friend WithEvents TxBNote As TextBox
    Friend WithEvents BtnNoteSfoglia As Button
    Friend WithEvents BtnInfoGenEdit As Button
    Friend WithEvents BtnInfoGenSfoglia As Button
    Friend WithEvents BtnNoteEdit As Button
    Friend WithEvents ChBInfoGen As CheckBox
    Friend WithEvents ChBNote As CheckBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents ChBSett As CheckBox
    Friend WithEvents ChBDiet As CheckBox
    Friend WithEvents ChBAnagr As CheckBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents BtnExportPDF As Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents ChBMerenda As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxBMerenda3 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TxBMerenda2 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TxBMerenda1 As TextBox
    Friend WithEvents ChBNut As CheckBox
    Friend WithEvents BtnInfoNutSfoglia As Button
    Friend WithEvents ChBInfoNut As CheckBox
    Friend WithEvents BtnInfoNutEdit As Button
    Friend WithEvents TxBInfoNut As TextBox
    Friend WithEvents ChBView As CheckBox
    Friend WithEvents BtnOption As Button
End Class
