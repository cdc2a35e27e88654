<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditForm))
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IncollaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelezionaTuttoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BtnUnderline = New System.Windows.Forms.Button()
        Me.BtnItalic = New System.Windows.Forms.Button()
        Me.BtnBold = New System.Windows.Forms.Button()
        Me.BtnExit = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnItemize = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 40)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(545, 366)
        Me.RichTextBox1.TabIndex = 6
        Me.RichTextBox1.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopiaToolStripMenuItem, Me.IncollaToolStripMenuItem, Me.SelezionaTuttoToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(162, 70)
        '
        'CopiaToolStripMenuItem
        '
        Me.CopiaToolStripMenuItem.Name = "CopiaToolStripMenuItem"
        Me.CopiaToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.CopiaToolStripMenuItem.Text = "Copia"
        '
        'IncollaToolStripMenuItem
        '
        Me.IncollaToolStripMenuItem.Name = "IncollaToolStripMenuItem"
        Me.IncollaToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.IncollaToolStripMenuItem.Text = "Incolla"
        '
        'SelezionaTuttoToolStripMenuItem
        '
        Me.SelezionaTuttoToolStripMenuItem.Name = "SelezionaTuttoToolStripMenuItem"
        Me.SelezionaTuttoToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.SelezionaTuttoToolStripMenuItem.Text = "Seleziona tutto..."
        '
        'BtnUnderline
        '
        Me.BtnUnderline.Enabled = False
        Me.BtnUnderline.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUnderline.Location = New System.Drawing.Point(87, 10)
        Me.BtnUnderline.Name = "BtnUnderline"
        Me.BtnUnderline.Size = New System.Drawing.Size(26, 26)
        Me.BtnUnderline.TabIndex = 10
        Me.BtnUnderline.TabStop = False
        Me.BtnUnderline.Text = "U"
        Me.ToolTip1.SetToolTip(Me.BtnUnderline, "Sottolineato")
        Me.BtnUnderline.UseVisualStyleBackColor = True
        '
        'BtnItalic
        '
        Me.BtnItalic.Enabled = False
        Me.BtnItalic.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnItalic.Location = New System.Drawing.Point(55, 10)
        Me.BtnItalic.Name = "BtnItalic"
        Me.BtnItalic.Size = New System.Drawing.Size(26, 26)
        Me.BtnItalic.TabIndex = 9
        Me.BtnItalic.TabStop = False
        Me.BtnItalic.Text = "I"
        Me.ToolTip1.SetToolTip(Me.BtnItalic, "Italico")
        Me.BtnItalic.UseVisualStyleBackColor = True
        '
        'BtnBold
        '
        Me.BtnBold.Enabled = False
        Me.BtnBold.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBold.Location = New System.Drawing.Point(23, 10)
        Me.BtnBold.Name = "BtnBold"
        Me.BtnBold.Size = New System.Drawing.Size(26, 26)
        Me.BtnBold.TabIndex = 8
        Me.BtnBold.TabStop = False
        Me.BtnBold.Text = "B"
        Me.ToolTip1.SetToolTip(Me.BtnBold, "Grassetto")
        Me.BtnBold.UseVisualStyleBackColor = True
        '
        'BtnExit
        '
        Me.BtnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnExit.Location = New System.Drawing.Point(464, 412)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(93, 23)
        Me.BtnExit.TabIndex = 11
        Me.BtnExit.Text = "Salva ed esci"
        Me.ToolTip1.SetToolTip(Me.BtnExit, "Chiudi questa finestra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e salva le mofiche fatte.")
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        '
        'BtnItemize
        '
        Me.BtnItemize.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.BtnItemize.Enabled = False
        Me.BtnItemize.Image = My.Resources.Resources.bullets
        Me.BtnItemize.Location = New System.Drawing.Point(135, 10)
        Me.BtnItemize.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnItemize.Name = "BtnItemize"
        Me.BtnItemize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BtnItemize.Size = New System.Drawing.Size(26, 26)
        Me.BtnItemize.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.BtnItemize, "Elenco puntato")
        Me.BtnItemize.UseVisualStyleBackColor = True
        '
        'EditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.BtnExit
        Me.ClientSize = New System.Drawing.Size(569, 447)
        Me.Controls.Add(Me.BtnItemize)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.BtnUnderline)
        Me.Controls.Add(Me.BtnItalic)
        Me.Controls.Add(Me.BtnBold)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditForm"
        Me.Text = "Editor dei testi"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents BtnUnderline As System.Windows.Forms.Button
    Friend WithEvents BtnItalic As System.Windows.Forms.Button
    Friend WithEvents BtnBold As System.Windows.Forms.Button
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopiaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncollaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelezionaTuttoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BtnItemize As System.Windows.Forms.Button
End Class
