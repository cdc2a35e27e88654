<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class edit_nut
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(edit_nut))
        Me.nut_DG = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.edit = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.NomeDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cat = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.CategoriaDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AcquagDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProteinegDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LipidigDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CarboidratigDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AmidogDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FibregDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VitaminaAugDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VitaminaDugDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VitaminaEugDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VitaminaKugDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VitaminaB1ugDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VitaminaB2ugDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AcidoPantotenicougDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VitaminaB6ugDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn76 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn77 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VitaminaB12ugDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VitaminaCugDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn78 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn79 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn81 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn82 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn83 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn84 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn85 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn86 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn87 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn88 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn89 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AcidiGrassiPolinsaturigDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AcidiGrassiSaturigDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn90 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn91 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn92 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn93 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn94 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn95 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn96 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn97 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn98 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AcidoOssalicomgDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn99 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabalimentiBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Db_alimentazione_defDataSet = New PetBowlDiet.db_alimentazione_defDataSet()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.esci_BT = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.BindingNavigator1 = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.SalvaToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.ToolStripContainer2 = New System.Windows.Forms.ToolStripContainer()
        Me.Tab_alimentiTableAdapter = New PetBowlDiet.db_alimentazione_defDataSetTableAdapters.tab_alimentiTableAdapter()
        CType(Me.nut_DG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabalimentiBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Db_alimentazione_defDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BindingNavigator1.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.ToolStripContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'nut_DG
        '
        Me.nut_DG.AllowUserToAddRows = False
        Me.nut_DG.AllowUserToDeleteRows = False
        Me.nut_DG.AllowUserToResizeColumns = False
        Me.nut_DG.AutoGenerateColumns = False
        Me.nut_DG.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        Me.nut_DG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.nut_DG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn61, Me.edit, Me.NomeDataGridViewTextBoxColumn, Me.cat, Me.CategoriaDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn62, Me.AcquagDataGridViewTextBoxColumn, Me.ProteinegDataGridViewTextBoxColumn, Me.LipidigDataGridViewTextBoxColumn, Me.CarboidratigDataGridViewTextBoxColumn, Me.AmidogDataGridViewTextBoxColumn, Me.FibregDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68, Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn70, Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.VitaminaAugDataGridViewTextBoxColumn, Me.VitaminaDugDataGridViewTextBoxColumn, Me.VitaminaEugDataGridViewTextBoxColumn, Me.VitaminaKugDataGridViewTextBoxColumn, Me.VitaminaB1ugDataGridViewTextBoxColumn, Me.VitaminaB2ugDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn75, Me.AcidoPantotenicougDataGridViewTextBoxColumn, Me.VitaminaB6ugDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn76, Me.DataGridViewTextBoxColumn77, Me.VitaminaB12ugDataGridViewTextBoxColumn, Me.VitaminaCugDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn78, Me.DataGridViewTextBoxColumn79, Me.DataGridViewTextBoxColumn80, Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn83, Me.DataGridViewTextBoxColumn84, Me.DataGridViewTextBoxColumn85, Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87, Me.DataGridViewTextBoxColumn88, Me.DataGridViewTextBoxColumn89, Me.AcidiGrassiPolinsaturigDataGridViewTextBoxColumn, Me.AcidiGrassiSaturigDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn90, Me.DataGridViewTextBoxColumn91, Me.DataGridViewTextBoxColumn92, Me.DataGridViewTextBoxColumn93, Me.DataGridViewTextBoxColumn94, Me.DataGridViewTextBoxColumn95, Me.DataGridViewTextBoxColumn96, Me.DataGridViewTextBoxColumn97, Me.DataGridViewTextBoxColumn98, Me.AcidoOssalicomgDataGridViewTextBoxColumn, Me.DataGridViewTextBoxColumn99})
        Me.nut_DG.DataSource = Me.TabalimentiBindingSource
        Me.nut_DG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.nut_DG.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.nut_DG.Location = New System.Drawing.Point(23, 29)
        Me.nut_DG.Name = "nut_DG"
        Me.nut_DG.Size = New System.Drawing.Size(788, 339)
        Me.nut_DG.TabIndex = 1
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.DataPropertyName = "ID"
        Me.DataGridViewTextBoxColumn61.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.Visible = False
        '
        'edit
        '
        Me.edit.FillWeight = 60.0!
        Me.edit.HeaderText = "Dato editabile"
        Me.edit.Name = "edit"
        Me.edit.Width = 60
        '
        'NomeDataGridViewTextBoxColumn
        '
        Me.NomeDataGridViewTextBoxColumn.DataPropertyName = "Nome"
        Me.NomeDataGridViewTextBoxColumn.HeaderText = "Nome"
        Me.NomeDataGridViewTextBoxColumn.Name = "NomeDataGridViewTextBoxColumn"
        '
        'cat
        '
        Me.cat.HeaderText = "Categoria"
        Me.cat.Name = "cat"
        Me.cat.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.cat.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'CategoriaDataGridViewTextBoxColumn
        '
        Me.CategoriaDataGridViewTextBoxColumn.DataPropertyName = "categoria"
        Me.CategoriaDataGridViewTextBoxColumn.HeaderText = "categoria"
        Me.CategoriaDataGridViewTextBoxColumn.Name = "CategoriaDataGridViewTextBoxColumn"
        Me.CategoriaDataGridViewTextBoxColumn.Visible = False
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.DataPropertyName = "Valore energetico (kcal)"
        Me.DataGridViewTextBoxColumn62.HeaderText = "Valore energetico (kcal)"
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        '
        'AcquagDataGridViewTextBoxColumn
        '
        Me.AcquagDataGridViewTextBoxColumn.DataPropertyName = "Acqua (g)"
        Me.AcquagDataGridViewTextBoxColumn.HeaderText = "Acqua (g)"
        Me.AcquagDataGridViewTextBoxColumn.Name = "AcquagDataGridViewTextBoxColumn"
        '
        'ProteinegDataGridViewTextBoxColumn
        '
        Me.ProteinegDataGridViewTextBoxColumn.DataPropertyName = "Proteine (g)"
        Me.ProteinegDataGridViewTextBoxColumn.HeaderText = "Proteine (g)"
        Me.ProteinegDataGridViewTextBoxColumn.Name = "ProteinegDataGridViewTextBoxColumn"
        '
        'LipidigDataGridViewTextBoxColumn
        '
        Me.LipidigDataGridViewTextBoxColumn.DataPropertyName = "Lipidi (g)"
        Me.LipidigDataGridViewTextBoxColumn.HeaderText = "Lipidi (g)"
        Me.LipidigDataGridViewTextBoxColumn.Name = "LipidigDataGridViewTextBoxColumn"
        '
        'CarboidratigDataGridViewTextBoxColumn
        '
        Me.CarboidratigDataGridViewTextBoxColumn.DataPropertyName = "Carboidrati (g)"
        Me.CarboidratigDataGridViewTextBoxColumn.HeaderText = "Carboidrati (g)"
        Me.CarboidratigDataGridViewTextBoxColumn.Name = "CarboidratigDataGridViewTextBoxColumn"
        '
        'AmidogDataGridViewTextBoxColumn
        '
        Me.AmidogDataGridViewTextBoxColumn.DataPropertyName = "Amido (g)"
        Me.AmidogDataGridViewTextBoxColumn.HeaderText = "Amido (g)"
        Me.AmidogDataGridViewTextBoxColumn.Name = "AmidogDataGridViewTextBoxColumn"
        '
        'FibregDataGridViewTextBoxColumn
        '
        Me.FibregDataGridViewTextBoxColumn.DataPropertyName = "Fibre (g)"
        Me.FibregDataGridViewTextBoxColumn.HeaderText = "Fibre (g)"
        Me.FibregDataGridViewTextBoxColumn.Name = "FibregDataGridViewTextBoxColumn"
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.DataPropertyName = "Sodio (mg)"
        Me.DataGridViewTextBoxColumn63.HeaderText = "Sodio (mg)"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.DataPropertyName = "Potassio (mg)"
        Me.DataGridViewTextBoxColumn64.HeaderText = "Potassio (mg)"
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.DataPropertyName = "Magnesio (mg)"
        Me.DataGridViewTextBoxColumn65.HeaderText = "Magnesio (mg)"
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.DataPropertyName = "Calcio (mg)"
        Me.DataGridViewTextBoxColumn66.HeaderText = "Calcio (mg)"
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.DataPropertyName = "Manganese (mg)"
        Me.DataGridViewTextBoxColumn67.HeaderText = "Manganese (mg)"
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.DataPropertyName = "Ferro (mg)"
        Me.DataGridViewTextBoxColumn68.HeaderText = "Ferro (mg)"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.DataPropertyName = "Rame (mg)"
        Me.DataGridViewTextBoxColumn69.HeaderText = "Rame (mg)"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.DataPropertyName = "Zinco (ug)"
        Me.DataGridViewTextBoxColumn70.HeaderText = "Zinco (ug)"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.DataPropertyName = "Nichel (ug)"
        Me.DataGridViewTextBoxColumn71.HeaderText = "Nichel (ug)"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.DataPropertyName = "Cromo (ug)"
        Me.DataGridViewTextBoxColumn72.HeaderText = "Cromo (ug)"
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.DataPropertyName = "Fosforo (mg)"
        Me.DataGridViewTextBoxColumn73.HeaderText = "Fosforo (mg)"
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.DataPropertyName = "Selenio (ug)"
        Me.DataGridViewTextBoxColumn74.HeaderText = "Selenio (ug)"
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        '
        'VitaminaAugDataGridViewTextBoxColumn
        '
        Me.VitaminaAugDataGridViewTextBoxColumn.DataPropertyName = "Vitamina A (ug)"
        Me.VitaminaAugDataGridViewTextBoxColumn.HeaderText = "Vitamina A (ug)"
        Me.VitaminaAugDataGridViewTextBoxColumn.Name = "VitaminaAugDataGridViewTextBoxColumn"
        '
        'VitaminaDugDataGridViewTextBoxColumn
        '
        Me.VitaminaDugDataGridViewTextBoxColumn.DataPropertyName = "Vitamina D (ug)"
        Me.VitaminaDugDataGridViewTextBoxColumn.HeaderText = "Vitamina D (ug)"
        Me.VitaminaDugDataGridViewTextBoxColumn.Name = "VitaminaDugDataGridViewTextBoxColumn"
        '
        'VitaminaEugDataGridViewTextBoxColumn
        '
        Me.VitaminaEugDataGridViewTextBoxColumn.DataPropertyName = "Vitamina E (ug)"
        Me.VitaminaEugDataGridViewTextBoxColumn.HeaderText = "Vitamina E (ug)"
        Me.VitaminaEugDataGridViewTextBoxColumn.Name = "VitaminaEugDataGridViewTextBoxColumn"
        '
        'VitaminaKugDataGridViewTextBoxColumn
        '
        Me.VitaminaKugDataGridViewTextBoxColumn.DataPropertyName = "Vitamina K (ug)"
        Me.VitaminaKugDataGridViewTextBoxColumn.HeaderText = "Vitamina K (ug)"
        Me.VitaminaKugDataGridViewTextBoxColumn.Name = "VitaminaKugDataGridViewTextBoxColumn"
        '
        'VitaminaB1ugDataGridViewTextBoxColumn
        '
        Me.VitaminaB1ugDataGridViewTextBoxColumn.DataPropertyName = "Vitamina B1 (ug)"
        Me.VitaminaB1ugDataGridViewTextBoxColumn.HeaderText = "Vitamina B1 (ug)"
        Me.VitaminaB1ugDataGridViewTextBoxColumn.Name = "VitaminaB1ugDataGridViewTextBoxColumn"
        '
        'VitaminaB2ugDataGridViewTextBoxColumn
        '
        Me.VitaminaB2ugDataGridViewTextBoxColumn.DataPropertyName = "Vitamina B2 (ug)"
        Me.VitaminaB2ugDataGridViewTextBoxColumn.HeaderText = "Vitamina B2 (ug)"
        Me.VitaminaB2ugDataGridViewTextBoxColumn.Name = "VitaminaB2ugDataGridViewTextBoxColumn"
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.DataPropertyName = "Nicotinamide (ug)"
        Me.DataGridViewTextBoxColumn75.HeaderText = "Nicotinamide (ug)"
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        '
        'AcidoPantotenicougDataGridViewTextBoxColumn
        '
        Me.AcidoPantotenicougDataGridViewTextBoxColumn.DataPropertyName = "Acido pantotenico (ug)"
        Me.AcidoPantotenicougDataGridViewTextBoxColumn.HeaderText = "Acido pantotenico (ug)"
        Me.AcidoPantotenicougDataGridViewTextBoxColumn.Name = "AcidoPantotenicougDataGridViewTextBoxColumn"
        '
        'VitaminaB6ugDataGridViewTextBoxColumn
        '
        Me.VitaminaB6ugDataGridViewTextBoxColumn.DataPropertyName = "Vitamina B6 (ug)"
        Me.VitaminaB6ugDataGridViewTextBoxColumn.HeaderText = "Vitamina B6 (ug)"
        Me.VitaminaB6ugDataGridViewTextBoxColumn.Name = "VitaminaB6ugDataGridViewTextBoxColumn"
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.DataPropertyName = "Biotina (ug)"
        Me.DataGridViewTextBoxColumn76.HeaderText = "Biotina (ug)"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.DataPropertyName = "Folacina (ug)"
        Me.DataGridViewTextBoxColumn77.HeaderText = "Folacina (ug)"
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        '
        'VitaminaB12ugDataGridViewTextBoxColumn
        '
        Me.VitaminaB12ugDataGridViewTextBoxColumn.DataPropertyName = "Vitamina B12 (ug)"
        Me.VitaminaB12ugDataGridViewTextBoxColumn.HeaderText = "Vitamina B12 (ug)"
        Me.VitaminaB12ugDataGridViewTextBoxColumn.Name = "VitaminaB12ugDataGridViewTextBoxColumn"
        '
        'VitaminaCugDataGridViewTextBoxColumn
        '
        Me.VitaminaCugDataGridViewTextBoxColumn.DataPropertyName = "Vitamina C (ug)"
        Me.VitaminaCugDataGridViewTextBoxColumn.HeaderText = "Vitamina C (ug)"
        Me.VitaminaCugDataGridViewTextBoxColumn.Name = "VitaminaCugDataGridViewTextBoxColumn"
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.DataPropertyName = "Arginina (mg)"
        Me.DataGridViewTextBoxColumn78.HeaderText = "Arginina (mg)"
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.DataPropertyName = "Istidina (mg)"
        Me.DataGridViewTextBoxColumn79.HeaderText = "Istidina (mg)"
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.DataPropertyName = "Isoleucina (mg)"
        Me.DataGridViewTextBoxColumn80.HeaderText = "Isoleucina (mg)"
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        '
        'DataGridViewTextBoxColumn81
        '
        Me.DataGridViewTextBoxColumn81.DataPropertyName = "Leucina (mg)"
        Me.DataGridViewTextBoxColumn81.HeaderText = "Leucina (mg)"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.DataPropertyName = "Lisina (mg)"
        Me.DataGridViewTextBoxColumn82.HeaderText = "Lisina (mg)"
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        '
        'DataGridViewTextBoxColumn83
        '
        Me.DataGridViewTextBoxColumn83.DataPropertyName = "Metionina (mg)"
        Me.DataGridViewTextBoxColumn83.HeaderText = "Metionina (mg)"
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.DataPropertyName = "Fenilalanina (mg)"
        Me.DataGridViewTextBoxColumn84.HeaderText = "Fenilalanina (mg)"
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.DataPropertyName = "Treonina (mg)"
        Me.DataGridViewTextBoxColumn85.HeaderText = "Treonina (mg)"
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.DataPropertyName = "Triptofano (mg)"
        Me.DataGridViewTextBoxColumn86.HeaderText = "Triptofano (mg)"
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.DataPropertyName = "Tirosina (mg)"
        Me.DataGridViewTextBoxColumn87.HeaderText = "Tirosina (mg)"
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        '
        'DataGridViewTextBoxColumn88
        '
        Me.DataGridViewTextBoxColumn88.DataPropertyName = "Valina (mg)"
        Me.DataGridViewTextBoxColumn88.HeaderText = "Valina (mg)"
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        '
        'DataGridViewTextBoxColumn89
        '
        Me.DataGridViewTextBoxColumn89.DataPropertyName = "Taurina (mg)"
        Me.DataGridViewTextBoxColumn89.HeaderText = "Taurina (mg)"
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        '
        'AcidiGrassiPolinsaturigDataGridViewTextBoxColumn
        '
        Me.AcidiGrassiPolinsaturigDataGridViewTextBoxColumn.DataPropertyName = "Acidi grassi polinsaturi (g)"
        Me.AcidiGrassiPolinsaturigDataGridViewTextBoxColumn.HeaderText = "Acidi grassi polinsaturi (g)"
        Me.AcidiGrassiPolinsaturigDataGridViewTextBoxColumn.Name = "AcidiGrassiPolinsaturigDataGridViewTextBoxColumn"
        '
        'AcidiGrassiSaturigDataGridViewTextBoxColumn
        '
        Me.AcidiGrassiSaturigDataGridViewTextBoxColumn.DataPropertyName = "Acidi grassi saturi (g)"
        Me.AcidiGrassiSaturigDataGridViewTextBoxColumn.HeaderText = "Acidi grassi saturi (g)"
        Me.AcidiGrassiSaturigDataGridViewTextBoxColumn.Name = "AcidiGrassiSaturigDataGridViewTextBoxColumn"
        '
        'DataGridViewTextBoxColumn90
        '
        Me.DataGridViewTextBoxColumn90.DataPropertyName = "Acido palmitoleico (mg)"
        Me.DataGridViewTextBoxColumn90.HeaderText = "Acido palmitoleico (mg)"
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        '
        'DataGridViewTextBoxColumn91
        '
        Me.DataGridViewTextBoxColumn91.DataPropertyName = "Acido stearico (mg)"
        Me.DataGridViewTextBoxColumn91.HeaderText = "Acido stearico (mg)"
        Me.DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        '
        'DataGridViewTextBoxColumn92
        '
        Me.DataGridViewTextBoxColumn92.DataPropertyName = "Acido oleico (mg)"
        Me.DataGridViewTextBoxColumn92.HeaderText = "Acido oleico (mg)"
        Me.DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        '
        'DataGridViewTextBoxColumn93
        '
        Me.DataGridViewTextBoxColumn93.DataPropertyName = "Acido linoleico (mg)"
        Me.DataGridViewTextBoxColumn93.HeaderText = "Acido linoleico (mg)"
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.DataPropertyName = "Acido linolenico (mg)"
        Me.DataGridViewTextBoxColumn94.HeaderText = "Acido linolenico (mg)"
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.DataPropertyName = "Acido arachidonico (mg)"
        Me.DataGridViewTextBoxColumn95.HeaderText = "Acido arachidonico (mg)"
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        '
        'DataGridViewTextBoxColumn96
        '
        Me.DataGridViewTextBoxColumn96.DataPropertyName = "Acido eicosapentaenoico (EPA) (mg)"
        Me.DataGridViewTextBoxColumn96.HeaderText = "Acido eicosapentaenoico (EPA) (mg)"
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.DataPropertyName = "Acido docosaesaeico (DHA) (mg)"
        Me.DataGridViewTextBoxColumn97.HeaderText = "Acido docosaesaeico (DHA) (mg)"
        Me.DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        '
        'DataGridViewTextBoxColumn98
        '
        Me.DataGridViewTextBoxColumn98.DataPropertyName = "Colesterolo (mg)"
        Me.DataGridViewTextBoxColumn98.HeaderText = "Colesterolo (mg)"
        Me.DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        '
        'AcidoOssalicomgDataGridViewTextBoxColumn
        '
        Me.AcidoOssalicomgDataGridViewTextBoxColumn.DataPropertyName = "Acido ossalico (mg)"
        Me.AcidoOssalicomgDataGridViewTextBoxColumn.HeaderText = "Acido ossalico (mg)"
        Me.AcidoOssalicomgDataGridViewTextBoxColumn.Name = "AcidoOssalicomgDataGridViewTextBoxColumn"
        '
        'DataGridViewTextBoxColumn99
        '
        Me.DataGridViewTextBoxColumn99.DataPropertyName = "Purine (mg)"
        Me.DataGridViewTextBoxColumn99.HeaderText = "Purine (mg)"
        Me.DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        '
        'TabalimentiBindingSource
        '
        Me.TabalimentiBindingSource.DataMember = "tab_alimenti"
        Me.TabalimentiBindingSource.DataSource = Me.Db_alimentazione_defDataSet
        '
        'Db_alimentazione_defDataSet
        '
        Me.Db_alimentazione_defDataSet.DataSetName = "db_alimentazione_defDataSet"
        Me.Db_alimentazione_defDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(355, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(272, 38)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Aggiorna il file di dati"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'esci_BT
        '
        Me.esci_BT.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.esci_BT.Location = New System.Drawing.Point(675, 3)
        Me.esci_BT.Name = "esci_BT"
        Me.esci_BT.Size = New System.Drawing.Size(110, 38)
        Me.esci_BT.TabIndex = 5
        Me.esci_BT.Text = "Salva ed esci"
        Me.esci_BT.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.nut_DG, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.BindingNavigator1, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(8, 8)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(834, 421)
        Me.TableLayoutPanel1.TabIndex = 6
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.esci_BT, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Button1, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(23, 374)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(788, 44)
        Me.TableLayoutPanel2.TabIndex = 2
        '
        'BindingNavigator1
        '
        Me.BindingNavigator1.AddNewItem = Nothing
        Me.BindingNavigator1.BindingSource = Me.TabalimentiBindingSource
        Me.BindingNavigator1.CountItem = Me.BindingNavigatorCountItem
        Me.BindingNavigator1.DeleteItem = Nothing
        Me.BindingNavigator1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.SalvaToolStripButton, Me.toolStripSeparator, Me.toolStripSeparator1})
        Me.BindingNavigator1.Location = New System.Drawing.Point(20, 0)
        Me.BindingNavigator1.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.BindingNavigator1.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.BindingNavigator1.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.BindingNavigator1.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.BindingNavigator1.Name = "BindingNavigator1"
        Me.BindingNavigator1.PositionItem = Me.BindingNavigatorPositionItem
        Me.BindingNavigator1.Size = New System.Drawing.Size(794, 25)
        Me.BindingNavigator1.TabIndex = 3
        Me.BindingNavigator1.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(35, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Numero totale di elementi"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Sposta in prima posizione"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Sposta indietro"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Posizione"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Posizione corrente"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Sposta avanti"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Sposta in ultima posizione"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Aggiungi nuovo"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Elimina"
        '
        'SalvaToolStripButton
        '
        Me.SalvaToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SalvaToolStripButton.Image = CType(resources.GetObject("SalvaToolStripButton.Image"), System.Drawing.Image)
        Me.SalvaToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SalvaToolStripButton.Name = "SalvaToolStripButton"
        Me.SalvaToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SalvaToolStripButton.Text = "&Salva"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(150, 150)
        Me.ToolStripContainer1.Location = New System.Drawing.Point(8, 8)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(150, 175)
        Me.ToolStripContainer1.TabIndex = 7
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer2
        '
        '
        'ToolStripContainer2.ContentPanel
        '
        Me.ToolStripContainer2.ContentPanel.Size = New System.Drawing.Size(150, 150)
        Me.ToolStripContainer2.Location = New System.Drawing.Point(11, 8)
        Me.ToolStripContainer2.Name = "ToolStripContainer2"
        Me.ToolStripContainer2.Size = New System.Drawing.Size(150, 175)
        Me.ToolStripContainer2.TabIndex = 8
        Me.ToolStripContainer2.Text = "ToolStripContainer2"
        '
        'Tab_alimentiTableAdapter
        '
        Me.Tab_alimentiTableAdapter.ClearBeforeFill = True
        '
        'edit_nut
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(854, 428)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ToolStripContainer2)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "edit_nut"
        Me.Text = "Editor alimenti"
        CType(Me.nut_DG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabalimentiBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Db_alimentazione_defDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.BindingNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator1.ResumeLayout(False)
        Me.BindingNavigator1.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.ToolStripContainer2.ResumeLayout(False)
        Me.ToolStripContainer2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
