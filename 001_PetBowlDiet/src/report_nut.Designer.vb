<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class report_nut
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
    'Non modificarla mai con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(report_nut))
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.tabella_nut = New System.Windows.Forms.DataGridView()
        Me.nutriente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.quantità = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.titolo1 = New System.Windows.Forms.Label()
        Me.titolo2 = New System.Windows.Forms.Label()
        CType(Me.tabella_nut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(84, 585)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'tabella_nut
        '
        Me.tabella_nut.AllowUserToAddRows = False
        Me.tabella_nut.AllowUserToDeleteRows = False
        Me.tabella_nut.AllowUserToResizeColumns = False
        Me.tabella_nut.AllowUserToResizeRows = False
        Me.tabella_nut.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.tabella_nut.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.tabella_nut.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.nutriente, Me.quantità})
        Me.tabella_nut.Cursor = System.Windows.Forms.Cursors.Help
        Me.tabella_nut.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.tabella_nut.Location = New System.Drawing.Point(0, 34)
        Me.tabella_nut.MultiSelect = False
        Me.tabella_nut.Name = "tabella_nut"
        Me.tabella_nut.ReadOnly = True
        Me.tabella_nut.RowHeadersVisible = False
        Me.tabella_nut.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tabella_nut.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabella_nut.ShowCellErrors = False
        Me.tabella_nut.ShowEditingIcon = False
        Me.tabella_nut.ShowRowErrors = False
        Me.tabella_nut.Size = New System.Drawing.Size(234, 545)
        Me.tabella_nut.TabIndex = 1
        '
        'nutriente
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.nutriente.DefaultCellStyle = DataGridViewCellStyle1
        Me.nutriente.HeaderText = "Nutrienti"
        Me.nutriente.Name = "nutriente"
        Me.nutriente.ReadOnly = True
        Me.nutriente.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.nutriente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.nutriente.Width = 150
        '
        'quantità
        '
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.quantità.DefaultCellStyle = DataGridViewCellStyle2
        Me.quantità.HeaderText = "Quantità"
        Me.quantità.Name = "quantità"
        Me.quantità.ReadOnly = True
        Me.quantità.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.quantità.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'titolo1
        '
        Me.titolo1.AutoSize = True
        Me.titolo1.Location = New System.Drawing.Point(5, 5)
        Me.titolo1.Name = "titolo1"
        Me.titolo1.Size = New System.Drawing.Size(108, 13)
        Me.titolo1.TabIndex = 2
        Me.titolo1.Text = "Valori medi giornalieri " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'titolo2
        '
        Me.titolo2.AutoSize = True
        Me.titolo2.Location = New System.Drawing.Point(5, 18)
        Me.titolo2.Name = "titolo2"
        Me.titolo2.Size = New System.Drawing.Size(107, 13)
        Me.titolo2.TabIndex = 3
        Me.titolo2.Text = " su xxx ( yyy g anidro)"
        '
        'report_nut
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(236, 620)
        Me.Controls.Add(Me.titolo2)
        Me.Controls.Add(Me.titolo1)
        Me.Controls.Add(Me.tabella_nut)
        Me.Controls.Add(Me.OK_Button)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "report_nut"
        Me.ShowInTaskbar = False
        Me.Text = "Report dei valori nutrizionali"
        CType(Me.tabella_nut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents tabella_nut As System.Windows.Forms.DataGridView
    Friend WithEvents nutriente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents quantità As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents titolo1 As Label
    Friend WithEvents titolo2 As Label
End Class
