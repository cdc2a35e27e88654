<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportOptionForm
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExportOptionForm))
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.TxBLine1 = New System.Windows.Forms.TextBox()
        Me.TxBLine2 = New System.Windows.Forms.TextBox()
        Me.TxBLine3 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PanelPRO = New System.Windows.Forms.Panel()
        Me.TxBColor2 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CmBColor2 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TxBColor3 = New System.Windows.Forms.TextBox()
        Me.TxBColor1 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxBLogoH = New System.Windows.Forms.TextBox()
        Me.TxBLogoW = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ChBProporzioni = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CmBColor3 = New System.Windows.Forms.ComboBox()
        Me.CmBColor1 = New System.Windows.Forms.ComboBox()
        Me.CmBAlign = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.BtnLogo = New System.Windows.Forms.Button()
        Me.ChBLogo = New System.Windows.Forms.CheckBox()
        Me.TxBLogo = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxBSignText = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.BtnSign = New System.Windows.Forms.Button()
        Me.ChBSign = New System.Windows.Forms.CheckBox()
        Me.TxBSignPath = New System.Windows.Forms.TextBox()
        Me.RBnSignImg = New System.Windows.Forms.RadioButton()
        Me.RBnSignText = New System.Windows.Forms.RadioButton()
        Me.ChBDate = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.PanelPRO.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(727, 386)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(125, 23)
        Me.BtnExit.TabIndex = 100
        Me.BtnExit.Text = "Salva ed esci"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'TxBLine1
        '
        Me.TxBLine1.Location = New System.Drawing.Point(258, 27)
        Me.TxBLine1.Name = "TxBLine1"
        Me.TxBLine1.Size = New System.Drawing.Size(218, 20)
        Me.TxBLine1.TabIndex = 1
        '
        'TxBLine2
        '
        Me.TxBLine2.Location = New System.Drawing.Point(258, 54)
        Me.TxBLine2.Name = "TxBLine2"
        Me.TxBLine2.Size = New System.Drawing.Size(218, 20)
        Me.TxBLine2.TabIndex = 2
        '
        'TxBLine3
        '
        Me.TxBLine3.Location = New System.Drawing.Point(258, 82)
        Me.TxBLine3.Name = "TxBLine3"
        Me.TxBLine3.Size = New System.Drawing.Size(218, 20)
        Me.TxBLine3.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(108, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 13)
        Me.Label1.TabIndex = 99
        Me.Label1.Text = "Prima riga (Ragione sociale)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(84, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 13)
        Me.Label2.TabIndex = 99
        Me.Label2.Text = "Seconda riga (Indirizzo completo)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(147, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 99
        Me.Label3.Text = "Terza riga (Contatti)"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PanelPRO)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.BtnLogo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ChBLogo)
        Me.GroupBox1.Controls.Add(Me.TxBLogo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TxBLine3)
        Me.GroupBox1.Controls.Add(Me.TxBLine2)
        Me.GroupBox1.Controls.Add(Me.TxBLine1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 13)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(486, 367)
        Me.GroupBox1.TabIndex = 99
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Intestazione documento"
        '
        'PanelPRO
        '
        Me.PanelPRO.Controls.Add(Me.TxBColor2)
        Me.PanelPRO.Controls.Add(Me.Label11)
        Me.PanelPRO.Controls.Add(Me.CmBColor2)
        Me.PanelPRO.Controls.Add(Me.Label10)
        Me.PanelPRO.Controls.Add(Me.TxBColor3)
        Me.PanelPRO.Controls.Add(Me.TxBColor1)
        Me.PanelPRO.Controls.Add(Me.Label6)
        Me.PanelPRO.Controls.Add(Me.TxBLogoH)
        Me.PanelPRO.Controls.Add(Me.TxBLogoW)
        Me.PanelPRO.Controls.Add(Me.Label7)
        Me.PanelPRO.Controls.Add(Me.Label5)
        Me.PanelPRO.Controls.Add(Me.ChBProporzioni)
        Me.PanelPRO.Controls.Add(Me.Label9)
        Me.PanelPRO.Controls.Add(Me.Label8)
        Me.PanelPRO.Controls.Add(Me.Label4)
        Me.PanelPRO.Controls.Add(Me.CmBColor3)
        Me.PanelPRO.Controls.Add(Me.CmBColor1)
        Me.PanelPRO.Controls.Add(Me.CmBAlign)
        Me.PanelPRO.Location = New System.Drawing.Point(0, 132)
        Me.PanelPRO.Name = "PanelPRO"
        Me.PanelPRO.Size = New System.Drawing.Size(246, 229)
        Me.PanelPRO.TabIndex = 107
        '
        'TxBColor2
        '
        Me.TxBColor2.Location = New System.Drawing.Point(216, 204)
        Me.TxBColor2.Name = "TxBColor2"
        Me.TxBColor2.ReadOnly = True
        Me.TxBColor2.Size = New System.Drawing.Size(20, 20)
        Me.TxBColor2.TabIndex = 110
        Me.TxBColor2.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(32, 207)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 13)
        Me.Label11.TabIndex = 109
        Me.Label11.Text = "Sfondo"
        '
        'CmBColor2
        '
        Me.CmBColor2.FormattingEnabled = True
        Me.CmBColor2.Location = New System.Drawing.Point(79, 204)
        Me.CmBColor2.Name = "CmBColor2"
        Me.CmBColor2.Size = New System.Drawing.Size(128, 21)
        Me.CmBColor2.TabIndex = 108
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(43, 180)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 13)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Testo"
        '
        'TxBColor3
        '
        Me.TxBColor3.Location = New System.Drawing.Point(216, 177)
        Me.TxBColor3.Name = "TxBColor3"
        Me.TxBColor3.ReadOnly = True
        Me.TxBColor3.Size = New System.Drawing.Size(20, 20)
        Me.TxBColor3.TabIndex = 106
        Me.TxBColor3.Visible = False
        '
        'TxBColor1
        '
        Me.TxBColor1.Location = New System.Drawing.Point(216, 121)
        Me.TxBColor1.Name = "TxBColor1"
        Me.TxBColor1.ReadOnly = True
        Me.TxBColor1.Size = New System.Drawing.Size(20, 20)
        Me.TxBColor1.TabIndex = 106
        Me.TxBColor1.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(122, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 13)
        Me.Label6.TabIndex = 105
        Me.Label6.Text = "x"
        '
        'TxBLogoH
        '
        Me.TxBLogoH.Location = New System.Drawing.Point(157, 19)
        Me.TxBLogoH.Name = "TxBLogoH"
        Me.TxBLogoH.Size = New System.Drawing.Size(50, 20)
        Me.TxBLogoH.TabIndex = 16
        '
        'TxBLogoW
        '
        Me.TxBLogoW.Location = New System.Drawing.Point(46, 19)
        Me.TxBLogoW.Name = "TxBLogoW"
        Me.TxBLogoW.Size = New System.Drawing.Size(50, 20)
        Me.TxBLogoW.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(150, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 13)
        Me.Label7.TabIndex = 103
        Me.Label7.Text = "Altezza (cm)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(33, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "Larghezza (cm)"
        '
        'ChBProporzioni
        '
        Me.ChBProporzioni.AutoSize = True
        Me.ChBProporzioni.Location = New System.Drawing.Point(6, 45)
        Me.ChBProporzioni.Name = "ChBProporzioni"
        Me.ChBProporzioni.Size = New System.Drawing.Size(120, 17)
        Me.ChBProporzioni.TabIndex = 17
        Me.ChBProporzioni.Text = "Mantieni proporzioni"
        Me.ChBProporzioni.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 161)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 13)
        Me.Label9.TabIndex = 101
        Me.Label9.Text = "Colore Tabelle (intestazioni)"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 124)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 13)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "Colore Titoli"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 26)
        Me.Label4.TabIndex = 101
        Me.Label4.Text = "Allineamento intestazione" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(testi e logo)"
        '
        'CmBColor3
        '
        Me.CmBColor3.FormattingEnabled = True
        Me.CmBColor3.Location = New System.Drawing.Point(79, 177)
        Me.CmBColor3.Name = "CmBColor3"
        Me.CmBColor3.Size = New System.Drawing.Size(128, 21)
        Me.CmBColor3.TabIndex = 19
        '
        'CmBColor1
        '
        Me.CmBColor1.FormattingEnabled = True
        Me.CmBColor1.Location = New System.Drawing.Point(79, 121)
        Me.CmBColor1.Name = "CmBColor1"
        Me.CmBColor1.Size = New System.Drawing.Size(128, 21)
        Me.CmBColor1.TabIndex = 19
        '
        'CmBAlign
        '
        Me.CmBAlign.FormattingEnabled = True
        Me.CmBAlign.Items.AddRange(New Object() {"A sinistra", "Centrato", "A destra"})
        Me.CmBAlign.Location = New System.Drawing.Point(138, 77)
        Me.CmBAlign.Name = "CmBAlign"
        Me.CmBAlign.Size = New System.Drawing.Size(98, 21)
        Me.CmBAlign.TabIndex = 18
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Enabled = False
        Me.PictureBox1.Location = New System.Drawing.Point(258, 135)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(218, 226)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'BtnLogo
        '
        Me.BtnLogo.Enabled = False
        Me.BtnLogo.Location = New System.Drawing.Point(418, 106)
        Me.BtnLogo.Name = "BtnLogo"
        Me.BtnLogo.Size = New System.Drawing.Size(58, 23)
        Me.BtnLogo.TabIndex = 6
        Me.BtnLogo.Text = "Sfoglia..."
        Me.BtnLogo.UseVisualStyleBackColor = True
        '
        'ChBLogo
        '
        Me.ChBLogo.AutoSize = True
        Me.ChBLogo.Location = New System.Drawing.Point(172, 110)
        Me.ChBLogo.Name = "ChBLogo"
        Me.ChBLogo.Size = New System.Drawing.Size(80, 17)
        Me.ChBLogo.TabIndex = 4
        Me.ChBLogo.Text = "Includi logo"
        Me.ChBLogo.UseVisualStyleBackColor = True
        '
        'TxBLogo
        '
        Me.TxBLogo.Enabled = False
        Me.TxBLogo.Location = New System.Drawing.Point(258, 108)
        Me.TxBLogo.Name = "TxBLogo"
        Me.TxBLogo.Size = New System.Drawing.Size(154, 20)
        Me.TxBLogo.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxBSignText)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.BtnSign)
        Me.GroupBox2.Controls.Add(Me.ChBSign)
        Me.GroupBox2.Controls.Add(Me.TxBSignPath)
        Me.GroupBox2.Controls.Add(Me.RBnSignImg)
        Me.GroupBox2.Controls.Add(Me.RBnSignText)
        Me.GroupBox2.Controls.Add(Me.ChBDate)
        Me.GroupBox2.Location = New System.Drawing.Point(504, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(348, 367)
        Me.GroupBox2.TabIndex = 99
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Chiusura documento"
        '
        'TxBSignText
        '
        Me.TxBSignText.Enabled = False
        Me.TxBSignText.Location = New System.Drawing.Point(124, 82)
        Me.TxBSignText.Name = "TxBSignText"
        Me.TxBSignText.Size = New System.Drawing.Size(218, 20)
        Me.TxBSignText.TabIndex = 10
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Enabled = False
        Me.PictureBox2.Location = New System.Drawing.Point(124, 134)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(218, 227)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 14
        Me.PictureBox2.TabStop = False
        '
        'BtnSign
        '
        Me.BtnSign.Enabled = False
        Me.BtnSign.Location = New System.Drawing.Point(284, 106)
        Me.BtnSign.Name = "BtnSign"
        Me.BtnSign.Size = New System.Drawing.Size(58, 23)
        Me.BtnSign.TabIndex = 13
        Me.BtnSign.Text = "Sfoglia..."
        Me.BtnSign.UseVisualStyleBackColor = True
        '
        'ChBSign
        '
        Me.ChBSign.AutoSize = True
        Me.ChBSign.Location = New System.Drawing.Point(6, 56)
        Me.ChBSign.Name = "ChBSign"
        Me.ChBSign.Size = New System.Drawing.Size(82, 17)
        Me.ChBSign.TabIndex = 8
        Me.ChBSign.Text = "Includi firma"
        Me.ChBSign.UseVisualStyleBackColor = True
        '
        'TxBSignPath
        '
        Me.TxBSignPath.Enabled = False
        Me.TxBSignPath.Location = New System.Drawing.Point(124, 108)
        Me.TxBSignPath.Name = "TxBSignPath"
        Me.TxBSignPath.Size = New System.Drawing.Size(154, 20)
        Me.TxBSignPath.TabIndex = 12
        '
        'RBnSignImg
        '
        Me.RBnSignImg.AutoSize = True
        Me.RBnSignImg.Enabled = False
        Me.RBnSignImg.Location = New System.Drawing.Point(22, 109)
        Me.RBnSignImg.Name = "RBnSignImg"
        Me.RBnSignImg.Size = New System.Drawing.Size(103, 17)
        Me.RBnSignImg.TabIndex = 11
        Me.RBnSignImg.TabStop = True
        Me.RBnSignImg.Text = "Firma (immagine)"
        Me.RBnSignImg.UseVisualStyleBackColor = True
        '
        'RBnSignText
        '
        Me.RBnSignText.AutoSize = True
        Me.RBnSignText.Enabled = False
        Me.RBnSignText.Location = New System.Drawing.Point(22, 83)
        Me.RBnSignText.Name = "RBnSignText"
        Me.RBnSignText.Size = New System.Drawing.Size(82, 17)
        Me.RBnSignText.TabIndex = 9
        Me.RBnSignText.TabStop = True
        Me.RBnSignText.Text = "Firma (testo)"
        Me.RBnSignText.UseVisualStyleBackColor = True
        '
        'ChBDate
        '
        Me.ChBDate.AutoSize = True
        Me.ChBDate.Location = New System.Drawing.Point(6, 29)
        Me.ChBDate.Name = "ChBDate"
        Me.ChBDate.Size = New System.Drawing.Size(119, 17)
        Me.ChBDate.TabIndex = 7
        Me.ChBDate.Text = "Includi data odierna"
        Me.ChBDate.UseVisualStyleBackColor = True
        '
        'ExportOptionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(864, 421)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnExit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ExportOptionForm"
        Me.Text = "Personalizza documento PDF"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelPRO.ResumeLayout(False)
        Me.PanelPRO.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnExit As Button
    Friend WithEvents TxBLine1 As TextBox
    Friend WithEvents TxBLine2 As TextBox
    Friend WithEvents TxBLine3 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents BtnLogo As Button
    Friend WithEvents ChBLogo As CheckBox
    Friend WithEvents TxBLogo As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents TxBSignText As TextBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents BtnSign As Button
    Friend WithEvents ChBSign As CheckBox
    Friend WithEvents TxBSignPath As TextBox
    Friend WithEvents RBnSignImg As RadioButton
    Friend WithEvents RBnSignText As RadioButton
    Friend WithEvents ChBDate As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents CmBAlign As ComboBox
    Friend WithEvents TxBLogoW As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents ChBProporzioni As CheckBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TxBLogoH As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents CmBColor1 As ComboBox
    Friend WithEvents TxBColor1 As TextBox
    Friend WithEvents PanelPRO As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents CmBColor3 As ComboBox
    Friend WithEvents TxBColor3 As TextBox
    Friend WithEvents TxBColor2 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents CmBColor2 As ComboBox
    Friend WithEvents Label10 As Label
End Class
