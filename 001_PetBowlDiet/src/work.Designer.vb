Partial Class work
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(work))
        Me.Gb_cEc = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chk_nn_diete = New System.Windows.Forms.CheckBox()
        Me.BT_torna_home = New System.Windows.Forms.Button()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.no_filter_bt = New System.Windows.Forms.Button()
        Me.RB_altri = New System.Windows.Forms.RadioButton()
        Me.RB_cane = New System.Windows.Forms.RadioButton()
        Me.RB_gatti = New System.Windows.Forms.RadioButton()
        Me.cerca = New System.Windows.Forms.Label()
        Me.TB_cerca = New System.Windows.Forms.TextBox()
        Me.Panello_cerca_cliente = New System.Windows.Forms.Panel()
        Me.gb_dieta = New System.Windows.Forms.GroupBox()
        Me.BT_carica_dieta = New System.Windows.Forms.Button()
        Me.DG_diete = New System.Windows.Forms.DataGridView()
        Me.BT_cancelladieta = New System.Windows.Forms.Button()
        Me.BT_nuovadieta_per = New System.Windows.Forms.Button()
        Me.gb_ante_dati = New System.Windows.Forms.GroupBox()
        Me.rtxt_riassunto = New System.Windows.Forms.RichTextBox()
        Me.DG_clienti = New System.Windows.Forms.DataGridView()
        Me.gb_ante_dieta = New System.Windows.Forms.GroupBox()
        Me.riassunto_dieta_dgv = New System.Windows.Forms.DataGridView()
        Me.col_lun = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_mar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_mer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_gio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_ven = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_sab = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_dom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gb_dati = New System.Windows.Forms.GroupBox()
        Me.eliminadati_animale_BT = New System.Windows.Forms.Button()
        Me.modificadati_BT = New System.Windows.Forms.Button()
        Me.back_elenco_BT = New System.Windows.Forms.Button()
        Me.eliminadati_cliente_BT = New System.Windows.Forms.Button()
        Me.Panel_cerca_animale = New System.Windows.Forms.Panel()
        Me.BT_passaggio_gestione = New System.Windows.Forms.Button()
        Me.BT_nuova_dieta = New System.Windows.Forms.Button()
        Me.RichText_riassunto_animale = New System.Windows.Forms.RichTextBox()
        Me.DG_Animali = New System.Windows.Forms.DataGridView()
        Me.GB_nuova_dieta = New System.Windows.Forms.GroupBox()
        Me.BT_report_ani = New System.Windows.Forms.Button()
        Me.info_dieta_gb = New System.Windows.Forms.GroupBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TX_pesoanidro = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TX_p100carboidrati = New System.Windows.Forms.Label()
        Me.TX_p100lipidi = New System.Windows.Forms.Label()
        Me.TX_p100proteine = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TX_carboidrati = New System.Windows.Forms.Label()
        Me.TX_lipidi = New System.Windows.Forms.Label()
        Me.TX_proteine = New System.Windows.Forms.Label()
        Me.TX_kal = New System.Windows.Forms.Label()
        Me.TX_peso = New System.Windows.Forms.Label()
        Me.BT_dieta_tot = New System.Windows.Forms.Button()
        Me.ic_allerta_dieta = New System.Windows.Forms.PictureBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.b_nutrienti = New System.Windows.Forms.Button()
        Me.BT_esci = New System.Windows.Forms.Button()
        Me.BT_save_print = New System.Windows.Forms.Button()
        Me.BT_save_dieta = New System.Windows.Forms.Button()
        Me.BT_back2 = New System.Windows.Forms.Button()
        Me.flow_settimana = New System.Windows.Forms.FlowLayoutPanel()
        Me.TX_nome_dieta = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.GB_nuova_dieta_opzioni = New System.Windows.Forms.GroupBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Panel_opzioni = New System.Windows.Forms.Panel()
        Me.GB_opz_cane = New System.Windows.Forms.GroupBox()
        Me.Checkbox_liz_dietacompleta_cane = New System.Windows.Forms.CheckBox()
        Me.Panel_p100c_manuale = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TX_p100c_v = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TX_p100c_p = New System.Windows.Forms.TextBox()
        Me.TX_p100c_c = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RB_cane_o2_n = New System.Windows.Forms.RadioButton()
        Me.RB_cane_o2_s = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Rb_cane_3 = New System.Windows.Forms.RadioButton()
        Me.RB_cane_1 = New System.Windows.Forms.RadioButton()
        Me.RB_cane_2 = New System.Windows.Forms.RadioButton()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RB_cane_o1_n = New System.Windows.Forms.RadioButton()
        Me.RB_cane_o1_s = New System.Windows.Forms.RadioButton()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label_pesosuggerito = New System.Windows.Forms.Label()
        Me.dieta_msg_box = New System.Windows.Forms.GroupBox()
        Me.text_dieta_msg_box = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.fab_panel = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.rer_mant_LAB = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.rer_bas_LAB = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.TX_peso_tot_gg = New System.Windows.Forms.TextBox()
        Me.GB_opz_altro = New System.Windows.Forms.GroupBox()
        Me.Panel_p100a_manuale = New System.Windows.Forms.Panel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TX_p100a_v = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TX_p100a_p = New System.Windows.Forms.TextBox()
        Me.TX_p100a_c = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.GB_opz_gatto = New System.Windows.Forms.GroupBox()
        Me.Checkbox_liz_dietacompleta_gatto = New System.Windows.Forms.CheckBox()
        Me.Panel_p100g_manuale = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TX_p100g_v = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TX_p100g_p = New System.Windows.Forms.TextBox()
        Me.TX_p100g_c = New System.Windows.Forms.TextBox()
        Me.RB_gatto_2 = New System.Windows.Forms.RadioButton()
        Me.RB_gatto_1 = New System.Windows.Forms.RadioButton()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rb_gatto_o1_n = New System.Windows.Forms.RadioButton()
        Me.rb_gatto_o1_s = New System.Windows.Forms.RadioButton()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.BT_back = New System.Windows.Forms.Button()
        Me.proc_dieta_B = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.RT_anamnesi_animale = New System.Windows.Forms.RichTextBox()
        Me.gb_nuovo = New System.Windows.Forms.GroupBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.tornanosave_cl_b = New System.Windows.Forms.Button()
        Me.BT_salva_cl_e_dieta = New System.Windows.Forms.Button()
        Me.esci_cl_b = New System.Windows.Forms.Button()
        Me.salva_cl_b = New System.Windows.Forms.Button()
        Me.importa_cl_b = New System.Windows.Forms.Button()
        Me.tb_insert = New System.Windows.Forms.TabControl()
        Me.tb_cl1 = New System.Windows.Forms.TabPage()
        Me.GB_dati_fattura = New System.Windows.Forms.GroupBox()
        Me.cli_intestatario_bt = New System.Windows.Forms.Button()
        Me.cognome_cl_p_tbx = New System.Windows.Forms.TextBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.nome_cl_p_tbx = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.fisc_cl_tbx = New System.Windows.Forms.TextBox()
        Me.ind_cl_p_tbx = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.tel_cl_tbx = New System.Windows.Forms.TextBox()
        Me.cognome_cl_tbx = New System.Windows.Forms.TextBox()
        Me.cons_cl_tbx = New System.Windows.Forms.TextBox()
        Me.mail_cl_tbx = New System.Windows.Forms.TextBox()
        Me.ind_cl_tbx = New System.Windows.Forms.TextBox()
        Me.nome_cl_tbx = New System.Windows.Forms.TextBox()
        Me.no_cl_rb = New System.Windows.Forms.RadioButton()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.si_cl_rb = New System.Windows.Forms.RadioButton()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tb_ani1 = New System.Windows.Forms.TabPage()
        Me.BT_agg_tab_animale = New System.Windows.Forms.Button()
        Me.P_con_ani = New System.Windows.Forms.Panel()
        Me.CB_att_fis_txt = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.dieto_ani_tbx = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GB_cibo_fresco = New System.Windows.Forms.Panel()
        Me.Text_cibo_fresco = New System.Windows.Forms.TextBox()
        Me.CB_cibo_fresco_tipo = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Ff_ani_cbx = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.dieto_ani_cbx = New System.Windows.Forms.ComboBox()
        Me.femmina_ani_rb = New System.Windows.Forms.RadioButton()
        Me.maschio_ani_rb = New System.Windows.Forms.RadioButton()
        Me.peso_medio_ad_tb = New System.Windows.Forms.TextBox()
        Me.GB_cibo_secco_marca = New System.Windows.Forms.Panel()
        Me.Text_cibo_secco_marca = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.stato_fisio_CB = New System.Windows.Forms.ComboBox()
        Me.CB_cibo = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.tip_razza_ani_CB = New System.Windows.Forms.ComboBox()
        Me.nome_ani_tbx = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.specie_ani_tb = New System.Windows.Forms.TextBox()
        Me.specie_ani_CB = New System.Windows.Forms.ComboBox()
        Me.note_ani_vis_bt = New System.Windows.Forms.Button()
        Me.a_d_old_tbx = New System.Windows.Forms.TextBox()
        Me.a_d12_tbx = New System.Windows.Forms.TextBox()
        Me.t_all_tbx = New System.Windows.Forms.TextBox()
        Me.dermo_old_tbx = New System.Windows.Forms.TextBox()
        Me.tbx_dermo12 = New System.Windows.Forms.TextBox()
        Me.para_tbx = New System.Windows.Forms.TextBox()
        Me.gastro_old_tbx = New System.Windows.Forms.TextBox()
        Me.ck_12mesi_tbx = New System.Windows.Forms.TextBox()
        Me.peso_ani_tb = New System.Windows.Forms.TextBox()
        Me.eta_ani_tbx = New System.Windows.Forms.TextBox()
        Me.razza_ani_tbx = New System.Windows.Forms.TextBox()
        Me.CK_a_d12 = New System.Windows.Forms.CheckedListBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.CK_t_all = New System.Windows.Forms.CheckedListBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ck_dermo12 = New System.Windows.Forms.CheckedListBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CK_12mesi = New System.Windows.Forms.CheckedListBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CB_att_fis = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GB_cibo_umido_marca = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Text_cibo_umido_marca = New System.Windows.Forms.TextBox()
        Me.Text_cibo = New System.Windows.Forms.TextBox()
        Me.ContextMenu_pumello = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tt_icon_allert = New System.Windows.Forms.ToolTip(Me.components)
        Me.tt_info_nut = New System.Windows.Forms.ToolTip(Me.components)
        Me.Db_alimentazione_defDataSet = New PetBowlDiet.db_alimentazione_defDataSet()
        Me.Tab_animaliTableAdapter = New PetBowlDiet.db_alimentazione_defDataSetTableAdapters.tab_animaliTableAdapter()
        Me.Tab_clientiTableAdapter = New PetBowlDiet.db_alimentazione_defDataSetTableAdapters.tab_clientiTableAdapter()
        Me.Tab_diete_tempTableAdapter = New PetBowlDiet.db_alimentazione_defDataSetTableAdapters.tab_diete_tempTableAdapter()
        Me.Tab_dieteTableAdapter = New PetBowlDiet.db_alimentazione_defDataSetTableAdapters.tab_dieteTableAdapter()
        Me.Tab_menu_tempTableAdapter = New PetBowlDiet.db_alimentazione_defDataSetTableAdapters.tab_menu_tempTableAdapter()
        Me.Tab_menuTableAdapter = New PetBowlDiet.db_alimentazione_defDataSetTableAdapters.tab_menuTableAdapter()
        Me.TableAdapterManager = New PetBowlDiet.db_alimentazione_defDataSetTableAdapters.TableAdapterManager()
        Me.TabmenuBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TabdieteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Gb_cEc.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.Panello_cerca_cliente.SuspendLayout()
        Me.gb_dieta.SuspendLayout()
        CType(Me.DG_diete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_ante_dati.SuspendLayout()
        CType(Me.DG_clienti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_ante_dieta.SuspendLayout()
        CType(Me.riassunto_dieta_dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_dati.SuspendLayout()
        Me.Panel_cerca_animale.SuspendLayout()
        CType(Me.DG_Animali, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_nuova_dieta.SuspendLayout()
        Me.info_dieta_gb.SuspendLayout()
        CType(Me.ic_allerta_dieta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB_nuova_dieta_opzioni.SuspendLayout()
        Me.Panel_opzioni.SuspendLayout()
        Me.GB_opz_cane.SuspendLayout()
        Me.Panel_p100c_manuale.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.dieta_msg_box.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fab_panel.SuspendLayout()
        Me.GB_opz_altro.SuspendLayout()
        Me.Panel_p100a_manuale.SuspendLayout()
        Me.GB_opz_gatto.SuspendLayout()
        Me.Panel_p100g_manuale.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.gb_nuovo.SuspendLayout()
        Me.tb_insert.SuspendLayout()
        Me.tb_cl1.SuspendLayout()
        Me.GB_dati_fattura.SuspendLayout()
        Me.tb_ani1.SuspendLayout()
        Me.P_con_ani.SuspendLayout()
        Me.GB_cibo_fresco.SuspendLayout()
        Me.GB_cibo_secco_marca.SuspendLayout()
        Me.GB_cibo_umido_marca.SuspendLayout()
        Me.ContextMenu_pumello.SuspendLayout()
        CType(Me.Db_alimentazione_defDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabmenuBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabdieteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Gb_cEc
        '
        Me.Gb_cEc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Gb_cEc.Controls.Add(Me.GroupBox2)
        Me.Gb_cEc.Controls.Add(Me.BT_torna_home)
        Me.Gb_cEc.Controls.Add(Me.GroupBox11)
        Me.Gb_cEc.Controls.Add(Me.cerca)
        Me.Gb_cEc.Controls.Add(Me.TB_cerca)
        Me.Gb_cEc.Controls.Add(Me.Panello_cerca_cliente)
        Me.Gb_cEc.Controls.Add(Me.Panel_cerca_animale)
        Me.Gb_cEc.Location = New System.Drawing.Point(4, 12)
        Me.Gb_cEc.MinimumSize = New System.Drawing.Size(920, 655)
        Me.Gb_cEc.Name = "Gb_cEc"
        Me.Gb_cEc.Size = New System.Drawing.Size(920, 675)
        Me.Gb_cEc.TabIndex = 33
        Me.Gb_cEc.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.chk_nn_diete)
        Me.GroupBox2.Location = New System.Drawing.Point(678, 41)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(224, 65)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Visualizzazione"
        '
        'chk_nn_diete
        '
        Me.chk_nn_diete.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk_nn_diete.FlatAppearance.CheckedBackColor = System.Drawing.Color.ForestGreen
        Me.chk_nn_diete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chk_nn_diete.Location = New System.Drawing.Point(52, 25)
        Me.chk_nn_diete.Name = "chk_nn_diete"
        Me.chk_nn_diete.Size = New System.Drawing.Size(102, 25)
        Me.chk_nn_diete.TabIndex = 3
        Me.chk_nn_diete.Text = "Clienti senza diete"
        Me.chk_nn_diete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chk_nn_diete.UseVisualStyleBackColor = True
        '
        'BT_torna_home
        '
        Me.BT_torna_home.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT_torna_home.BackColor = System.Drawing.Color.ForestGreen
        Me.BT_torna_home.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BT_torna_home.ForeColor = System.Drawing.Color.White
        Me.BT_torna_home.Location = New System.Drawing.Point(753, 12)
        Me.BT_torna_home.Name = "BT_torna_home"
        Me.BT_torna_home.Size = New System.Drawing.Size(140, 23)
        Me.BT_torna_home.TabIndex = 0
        Me.BT_torna_home.Text = "Torna al Menu Principale"
        Me.BT_torna_home.UseVisualStyleBackColor = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox11.Controls.Add(Me.no_filter_bt)
        Me.GroupBox11.Controls.Add(Me.RB_altri)
        Me.GroupBox11.Controls.Add(Me.RB_cane)
        Me.GroupBox11.Controls.Add(Me.RB_gatti)
        Me.GroupBox11.Location = New System.Drawing.Point(15, 40)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(655, 65)
        Me.GroupBox11.TabIndex = 6
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Filtra per"
        '
        'no_filter_bt
        '
        Me.no_filter_bt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.no_filter_bt.Location = New System.Drawing.Point(563, 26)
        Me.no_filter_bt.Name = "no_filter_bt"
        Me.no_filter_bt.Size = New System.Drawing.Size(75, 25)
        Me.no_filter_bt.TabIndex = 2
        Me.no_filter_bt.Text = "Nessun filtro"
        Me.no_filter_bt.UseVisualStyleBackColor = True
        '
        'RB_altri
        '
        Me.RB_altri.Appearance = System.Windows.Forms.Appearance.Button
        Me.RB_altri.FlatAppearance.CheckedBackColor = System.Drawing.Color.ForestGreen
        Me.RB_altri.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_altri.Location = New System.Drawing.Point(174, 26)
        Me.RB_altri.Name = "RB_altri"
        Me.RB_altri.Size = New System.Drawing.Size(70, 25)
        Me.RB_altri.TabIndex = 1
        Me.RB_altri.TabStop = True
        Me.RB_altri.Text = "Altri animali"
        Me.RB_altri.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RB_altri.UseVisualStyleBackColor = True
        '
        'RB_cane
        '
        Me.RB_cane.Appearance = System.Windows.Forms.Appearance.Button
        Me.RB_cane.FlatAppearance.CheckedBackColor = System.Drawing.Color.ForestGreen
        Me.RB_cane.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_cane.Location = New System.Drawing.Point(22, 26)
        Me.RB_cane.Name = "RB_cane"
        Me.RB_cane.Size = New System.Drawing.Size(70, 25)
        Me.RB_cane.TabIndex = 1
        Me.RB_cane.TabStop = True
        Me.RB_cane.Text = "Cani"
        Me.RB_cane.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RB_cane.UseVisualStyleBackColor = True
        '
        'RB_gatti
        '
        Me.RB_gatti.Appearance = System.Windows.Forms.Appearance.Button
        Me.RB_gatti.FlatAppearance.CheckedBackColor = System.Drawing.Color.ForestGreen
        Me.RB_gatti.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RB_gatti.Location = New System.Drawing.Point(98, 26)
        Me.RB_gatti.Name = "RB_gatti"
        Me.RB_gatti.Size = New System.Drawing.Size(70, 25)
        Me.RB_gatti.TabIndex = 1
        Me.RB_gatti.TabStop = True
        Me.RB_gatti.Text = "Gatti"
        Me.RB_gatti.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RB_gatti.UseVisualStyleBackColor = True
        '
        'cerca
        '
        Me.cerca.AutoSize = True
        Me.cerca.Location = New System.Drawing.Point(111, 17)
        Me.cerca.Name = "cerca"
        Me.cerca.Size = New System.Drawing.Size(35, 13)
        Me.cerca.TabIndex = 1
        Me.cerca.Text = "Cerca"
        '
        'TB_cerca
        '
        Me.TB_cerca.Location = New System.Drawing.Point(159, 14)
        Me.TB_cerca.Name = "TB_cerca"
        Me.TB_cerca.Size = New System.Drawing.Size(551, 20)
        Me.TB_cerca.TabIndex = 0
        '
        'Panello_cerca_cliente
        '
        Me.Panello_cerca_cliente.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panello_cerca_cliente.Controls.Add(Me.gb_dieta)
        Me.Panello_cerca_cliente.Controls.Add(Me.gb_ante_dati)
        Me.Panello_cerca_cliente.Controls.Add(Me.DG_clienti)
        Me.Panello_cerca_cliente.Controls.Add(Me.gb_ante_dieta)
        Me.Panello_cerca_cliente.Controls.Add(Me.gb_dati)
        Me.Panello_cerca_cliente.Location = New System.Drawing.Point(6, 109)
        Me.Panello_cerca_cliente.Name = "Panello_cerca_cliente"
        Me.Panello_cerca_cliente.Size = New System.Drawing.Size(896, 559)
        Me.Panello_cerca_cliente.TabIndex = 7
        '
        'gb_dieta
        '
        Me.gb_dieta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_dieta.Controls.Add(Me.BT_carica_dieta)
        Me.gb_dieta.Controls.Add(Me.DG_diete)
        Me.gb_dieta.Controls.Add(Me.BT_cancelladieta)
        Me.gb_dieta.Controls.Add(Me.BT_nuovadieta_per)
        Me.gb_dieta.Location = New System.Drawing.Point(672, 8)
        Me.gb_dieta.Name = "gb_dieta"
        Me.gb_dieta.Size = New System.Drawing.Size(216, 286)
        Me.gb_dieta.TabIndex = 4
        Me.gb_dieta.TabStop = False
        Me.gb_dieta.Text = "Gestione diete"
        '
        'BT_carica_dieta
        '
        Me.BT_carica_dieta.Enabled = False
        Me.BT_carica_dieta.Location = New System.Drawing.Point(5, 55)
        Me.BT_carica_dieta.Name = "BT_carica_dieta"
        Me.BT_carica_dieta.Size = New System.Drawing.Size(205, 27)
        Me.BT_carica_dieta.TabIndex = 7
        Me.BT_carica_dieta.Text = "Carica dieta"
        Me.BT_carica_dieta.UseVisualStyleBackColor = True
        '
        'DG_diete
        '
        Me.DG_diete.AllowUserToAddRows = False
        Me.DG_diete.AllowUserToDeleteRows = False
        Me.DG_diete.AllowUserToResizeColumns = False
        Me.DG_diete.AllowUserToResizeRows = False
        Me.DG_diete.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_diete.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DG_diete.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DG_diete.Location = New System.Drawing.Point(6, 88)
        Me.DG_diete.MultiSelect = False
        Me.DG_diete.Name = "DG_diete"
        Me.DG_diete.ReadOnly = True
        Me.DG_diete.RowHeadersVisible = False
        Me.DG_diete.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.ForestGreen
        Me.DG_diete.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DG_diete.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_diete.Size = New System.Drawing.Size(204, 153)
        Me.DG_diete.StandardTab = True
        Me.DG_diete.TabIndex = 6
        '
        'BT_cancelladieta
        '
        Me.BT_cancelladieta.Enabled = False
        Me.BT_cancelladieta.Location = New System.Drawing.Point(96, 247)
        Me.BT_cancelladieta.Name = "BT_cancelladieta"
        Me.BT_cancelladieta.Size = New System.Drawing.Size(114, 27)
        Me.BT_cancelladieta.TabIndex = 2
        Me.BT_cancelladieta.Text = "Elimina dieta"
        Me.BT_cancelladieta.UseVisualStyleBackColor = True
        '
        'BT_nuovadieta_per
        '
        Me.BT_nuovadieta_per.Location = New System.Drawing.Point(6, 20)
        Me.BT_nuovadieta_per.Name = "BT_nuovadieta_per"
        Me.BT_nuovadieta_per.Size = New System.Drawing.Size(204, 27)
        Me.BT_nuovadieta_per.TabIndex = 5
        Me.BT_nuovadieta_per.Text = "Nuova dieta"
        Me.BT_nuovadieta_per.UseVisualStyleBackColor = True
        '
        'gb_ante_dati
        '
        Me.gb_ante_dati.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_ante_dati.Controls.Add(Me.rtxt_riassunto)
        Me.gb_ante_dati.Location = New System.Drawing.Point(73, 332)
        Me.gb_ante_dati.Name = "gb_ante_dati"
        Me.gb_ante_dati.Size = New System.Drawing.Size(880, 214)
        Me.gb_ante_dati.TabIndex = 5
        Me.gb_ante_dati.TabStop = False
        Me.gb_ante_dati.Text = "Anteprima dati cliente e animale"
        Me.gb_ante_dati.Visible = False
        '
        'rtxt_riassunto
        '
        Me.rtxt_riassunto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxt_riassunto.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.rtxt_riassunto.Location = New System.Drawing.Point(16, 21)
        Me.rtxt_riassunto.Name = "rtxt_riassunto"
        Me.rtxt_riassunto.ReadOnly = True
        Me.rtxt_riassunto.Size = New System.Drawing.Size(843, 180)
        Me.rtxt_riassunto.TabIndex = 0
        Me.rtxt_riassunto.Text = ""
        '
        'DG_clienti
        '
        Me.DG_clienti.AllowUserToAddRows = False
        Me.DG_clienti.AllowUserToDeleteRows = False
        Me.DG_clienti.AllowUserToResizeColumns = False
        Me.DG_clienti.AllowUserToResizeRows = False
        Me.DG_clienti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG_clienti.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DarkGreen
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_clienti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DG_clienti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DG_clienti.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DG_clienti.Location = New System.Drawing.Point(11, 7)
        Me.DG_clienti.MultiSelect = False
        Me.DG_clienti.Name = "DG_clienti"
        Me.DG_clienti.ReadOnly = True
        Me.DG_clienti.RowHeadersVisible = False
        Me.DG_clienti.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DG_clienti.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.ForestGreen
        Me.DG_clienti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_clienti.ShowCellErrors = False
        Me.DG_clienti.ShowCellToolTips = False
        Me.DG_clienti.ShowEditingIcon = False
        Me.DG_clienti.ShowRowErrors = False
        Me.DG_clienti.Size = New System.Drawing.Size(655, 322)
        Me.DG_clienti.StandardTab = True
        Me.DG_clienti.TabIndex = 4
        '
        'gb_ante_dieta
        '
        Me.gb_ante_dieta.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_ante_dieta.Controls.Add(Me.riassunto_dieta_dgv)
        Me.gb_ante_dieta.Location = New System.Drawing.Point(9, 336)
        Me.gb_ante_dieta.Name = "gb_ante_dieta"
        Me.gb_ante_dieta.Size = New System.Drawing.Size(877, 216)
        Me.gb_ante_dieta.TabIndex = 6
        Me.gb_ante_dieta.TabStop = False
        Me.gb_ante_dieta.Text = "Anteprima dieta"
        '
        'riassunto_dieta_dgv
        '
        Me.riassunto_dieta_dgv.AllowUserToAddRows = False
        Me.riassunto_dieta_dgv.AllowUserToDeleteRows = False
        Me.riassunto_dieta_dgv.AllowUserToResizeColumns = False
        Me.riassunto_dieta_dgv.AllowUserToResizeRows = False
        Me.riassunto_dieta_dgv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.DarkGreen
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.riassunto_dieta_dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.riassunto_dieta_dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.riassunto_dieta_dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.col_lun, Me.col_mar, Me.col_mer, Me.col_gio, Me.col_ven, Me.col_sab, Me.col_dom})
        Me.riassunto_dieta_dgv.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.riassunto_dieta_dgv.Location = New System.Drawing.Point(10, 24)
        Me.riassunto_dieta_dgv.MultiSelect = False
        Me.riassunto_dieta_dgv.Name = "riassunto_dieta_dgv"
        Me.riassunto_dieta_dgv.ReadOnly = True
        Me.riassunto_dieta_dgv.RowHeadersVisible = False
        Me.riassunto_dieta_dgv.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.riassunto_dieta_dgv.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.riassunto_dieta_dgv.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.riassunto_dieta_dgv.RowTemplate.ReadOnly = True
        Me.riassunto_dieta_dgv.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.riassunto_dieta_dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.riassunto_dieta_dgv.ShowCellErrors = False
        Me.riassunto_dieta_dgv.ShowCellToolTips = False
        Me.riassunto_dieta_dgv.ShowEditingIcon = False
        Me.riassunto_dieta_dgv.ShowRowErrors = False
        Me.riassunto_dieta_dgv.Size = New System.Drawing.Size(860, 180)
        Me.riassunto_dieta_dgv.TabIndex = 0
        Me.riassunto_dieta_dgv.TabStop = False
        '
        'col_lun
        '
        Me.col_lun.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_lun.HeaderText = "Lunedì"
        Me.col_lun.Name = "col_lun"
        Me.col_lun.ReadOnly = True
        '
        'col_mar
        '
        Me.col_mar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_mar.HeaderText = "Martedì"
        Me.col_mar.Name = "col_mar"
        Me.col_mar.ReadOnly = True
        '
        'col_mer
        '
        Me.col_mer.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_mer.HeaderText = "Mercoledì"
        Me.col_mer.Name = "col_mer"
        Me.col_mer.ReadOnly = True
        '
        'col_gio
        '
        Me.col_gio.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_gio.HeaderText = "Giovedì"
        Me.col_gio.Name = "col_gio"
        Me.col_gio.ReadOnly = True
        '
        'col_ven
        '
        Me.col_ven.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_ven.HeaderText = "Venerdì"
        Me.col_ven.Name = "col_ven"
        Me.col_ven.ReadOnly = True
        '
        'col_sab
        '
        Me.col_sab.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_sab.HeaderText = "Sabato"
        Me.col_sab.Name = "col_sab"
        Me.col_sab.ReadOnly = True
        '
        'col_dom
        '
        Me.col_dom.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.col_dom.HeaderText = "Domenica"
        Me.col_dom.Name = "col_dom"
        Me.col_dom.ReadOnly = True
        '
        'gb_dati
        '
        Me.gb_dati.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_dati.Controls.Add(Me.eliminadati_animale_BT)
        Me.gb_dati.Controls.Add(Me.modificadati_BT)
        Me.gb_dati.Controls.Add(Me.back_elenco_BT)
        Me.gb_dati.Controls.Add(Me.eliminadati_cliente_BT)
        Me.gb_dati.Location = New System.Drawing.Point(672, 7)
        Me.gb_dati.Name = "gb_dati"
        Me.gb_dati.Size = New System.Drawing.Size(216, 255)
        Me.gb_dati.TabIndex = 3
        Me.gb_dati.TabStop = False
        Me.gb_dati.Text = "Gestione dati"
        Me.gb_dati.Visible = False
        '
        'eliminadati_animale_BT
        '
        Me.eliminadati_animale_BT.Location = New System.Drawing.Point(16, 176)
        Me.eliminadati_animale_BT.Name = "eliminadati_animale_BT"
        Me.eliminadati_animale_BT.Size = New System.Drawing.Size(188, 30)
        Me.eliminadati_animale_BT.TabIndex = 3
        Me.eliminadati_animale_BT.TabStop = False
        Me.eliminadati_animale_BT.Text = "Elimina dati animale"
        Me.eliminadati_animale_BT.UseVisualStyleBackColor = True
        '
        'modificadati_BT
        '
        Me.modificadati_BT.Location = New System.Drawing.Point(16, 78)
        Me.modificadati_BT.Name = "modificadati_BT"
        Me.modificadati_BT.Size = New System.Drawing.Size(188, 53)
        Me.modificadati_BT.TabIndex = 8
        Me.modificadati_BT.Text = "Modifica dati cliente"
        Me.modificadati_BT.UseVisualStyleBackColor = True
        '
        'back_elenco_BT
        '
        Me.back_elenco_BT.Location = New System.Drawing.Point(57, 30)
        Me.back_elenco_BT.Name = "back_elenco_BT"
        Me.back_elenco_BT.Size = New System.Drawing.Size(105, 28)
        Me.back_elenco_BT.TabIndex = 9
        Me.back_elenco_BT.Text = "Torna all'elenco"
        Me.back_elenco_BT.UseVisualStyleBackColor = True
        '
        'eliminadati_cliente_BT
        '
        Me.eliminadati_cliente_BT.Location = New System.Drawing.Point(16, 212)
        Me.eliminadati_cliente_BT.Name = "eliminadati_cliente_BT"
        Me.eliminadati_cliente_BT.Size = New System.Drawing.Size(188, 30)
        Me.eliminadati_cliente_BT.TabIndex = 2
        Me.eliminadati_cliente_BT.TabStop = False
        Me.eliminadati_cliente_BT.Text = "Elimina dati cliente"
        Me.eliminadati_cliente_BT.UseVisualStyleBackColor = True
        '
        'Panel_cerca_animale
        '
        Me.Panel_cerca_animale.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_cerca_animale.Controls.Add(Me.BT_passaggio_gestione)
        Me.Panel_cerca_animale.Controls.Add(Me.BT_nuova_dieta)
        Me.Panel_cerca_animale.Controls.Add(Me.RichText_riassunto_animale)
        Me.Panel_cerca_animale.Controls.Add(Me.DG_Animali)
        Me.Panel_cerca_animale.Location = New System.Drawing.Point(6, 109)
        Me.Panel_cerca_animale.Name = "Panel_cerca_animale"
        Me.Panel_cerca_animale.Size = New System.Drawing.Size(898, 559)
        Me.Panel_cerca_animale.TabIndex = 8
        Me.Panel_cerca_animale.Visible = False
        '
        'BT_passaggio_gestione
        '
        Me.BT_passaggio_gestione.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT_passaggio_gestione.BackColor = System.Drawing.Color.ForestGreen
        Me.BT_passaggio_gestione.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BT_passaggio_gestione.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_passaggio_gestione.ForeColor = System.Drawing.Color.White
        Me.BT_passaggio_gestione.Location = New System.Drawing.Point(676, 434)
        Me.BT_passaggio_gestione.Name = "BT_passaggio_gestione"
        Me.BT_passaggio_gestione.Size = New System.Drawing.Size(213, 48)
        Me.BT_passaggio_gestione.TabIndex = 4
        Me.BT_passaggio_gestione.TabStop = False
        Me.BT_passaggio_gestione.Text = "Passa alla Gestione dei dati"
        Me.BT_passaggio_gestione.UseVisualStyleBackColor = False
        '
        'BT_nuova_dieta
        '
        Me.BT_nuova_dieta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT_nuova_dieta.BackColor = System.Drawing.Color.ForestGreen
        Me.BT_nuova_dieta.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BT_nuova_dieta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_nuova_dieta.ForeColor = System.Drawing.Color.White
        Me.BT_nuova_dieta.Location = New System.Drawing.Point(676, 497)
        Me.BT_nuova_dieta.Name = "BT_nuova_dieta"
        Me.BT_nuova_dieta.Size = New System.Drawing.Size(213, 48)
        Me.BT_nuova_dieta.TabIndex = 5
        Me.BT_nuova_dieta.Text = "Crea nuova dieta"
        Me.BT_nuova_dieta.UseVisualStyleBackColor = False
        '
        'RichText_riassunto_animale
        '
        Me.RichText_riassunto_animale.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichText_riassunto_animale.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.RichText_riassunto_animale.Location = New System.Drawing.Point(672, 7)
        Me.RichText_riassunto_animale.Name = "RichText_riassunto_animale"
        Me.RichText_riassunto_animale.ReadOnly = True
        Me.RichText_riassunto_animale.Size = New System.Drawing.Size(217, 408)
        Me.RichText_riassunto_animale.TabIndex = 0
        Me.RichText_riassunto_animale.TabStop = False
        Me.RichText_riassunto_animale.Text = ""
        '
        'DG_Animali
        '
        Me.DG_Animali.AllowUserToAddRows = False
        Me.DG_Animali.AllowUserToDeleteRows = False
        Me.DG_Animali.AllowUserToResizeColumns = False
        Me.DG_Animali.AllowUserToResizeRows = False
        Me.DG_Animali.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DG_Animali.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DG_Animali.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DG_Animali.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DG_Animali.Location = New System.Drawing.Point(11, 7)
        Me.DG_Animali.MultiSelect = False
        Me.DG_Animali.Name = "DG_Animali"
        Me.DG_Animali.ReadOnly = True
        Me.DG_Animali.RowHeadersVisible = False
        Me.DG_Animali.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToDisplayedHeaders
        Me.DG_Animali.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.ForestGreen
        Me.DG_Animali.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DG_Animali.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DG_Animali.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DG_Animali.Size = New System.Drawing.Size(655, 538)
        Me.DG_Animali.StandardTab = True
        Me.DG_Animali.TabIndex = 4
        '
        'GB_nuova_dieta
        '
        Me.GB_nuova_dieta.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_nuova_dieta.Controls.Add(Me.BT_report_ani)
        Me.GB_nuova_dieta.Controls.Add(Me.info_dieta_gb)
        Me.GB_nuova_dieta.Controls.Add(Me.BT_esci)
        Me.GB_nuova_dieta.Controls.Add(Me.BT_save_print)
        Me.GB_nuova_dieta.Controls.Add(Me.BT_save_dieta)
        Me.GB_nuova_dieta.Controls.Add(Me.BT_back2)
        Me.GB_nuova_dieta.Controls.Add(Me.flow_settimana)
        Me.GB_nuova_dieta.Controls.Add(Me.TX_nome_dieta)
        Me.GB_nuova_dieta.Controls.Add(Me.Label120)
        Me.GB_nuova_dieta.Location = New System.Drawing.Point(0, 0)
        Me.GB_nuova_dieta.MinimumSize = New System.Drawing.Size(920, 655)
        Me.GB_nuova_dieta.Name = "GB_nuova_dieta"
        Me.GB_nuova_dieta.Size = New System.Drawing.Size(920, 675)
        Me.GB_nuova_dieta.TabIndex = 34
        Me.GB_nuova_dieta.TabStop = False
        '
        'BT_report_ani
        '
        Me.BT_report_ani.BackColor = System.Drawing.SystemColors.Control
        Me.BT_report_ani.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BT_report_ani.Location = New System.Drawing.Point(334, 11)
        Me.BT_report_ani.Name = "BT_report_ani"
        Me.BT_report_ani.Size = New System.Drawing.Size(119, 20)
        Me.BT_report_ani.TabIndex = 151
        Me.BT_report_ani.Text = "Visualizza anamnesi"
        Me.BT_report_ani.UseVisualStyleBackColor = False
        '
        'info_dieta_gb
        '
        Me.info_dieta_gb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.info_dieta_gb.Controls.Add(Me.Label57)
        Me.info_dieta_gb.Controls.Add(Me.TX_pesoanidro)
        Me.info_dieta_gb.Controls.Add(Me.Label56)
        Me.info_dieta_gb.Controls.Add(Me.TX_p100carboidrati)
        Me.info_dieta_gb.Controls.Add(Me.TX_p100lipidi)
        Me.info_dieta_gb.Controls.Add(Me.TX_p100proteine)
        Me.info_dieta_gb.Controls.Add(Me.Label58)
        Me.info_dieta_gb.Controls.Add(Me.TX_carboidrati)
        Me.info_dieta_gb.Controls.Add(Me.TX_lipidi)
        Me.info_dieta_gb.Controls.Add(Me.TX_proteine)
        Me.info_dieta_gb.Controls.Add(Me.TX_kal)
        Me.info_dieta_gb.Controls.Add(Me.TX_peso)
        Me.info_dieta_gb.Controls.Add(Me.BT_dieta_tot)
        Me.info_dieta_gb.Controls.Add(Me.ic_allerta_dieta)
        Me.info_dieta_gb.Controls.Add(Me.Label51)
        Me.info_dieta_gb.Controls.Add(Me.Label113)
        Me.info_dieta_gb.Controls.Add(Me.Label42)
        Me.info_dieta_gb.Controls.Add(Me.Label45)
        Me.info_dieta_gb.Controls.Add(Me.Label47)
        Me.info_dieta_gb.Controls.Add(Me.b_nutrienti)
        Me.info_dieta_gb.Location = New System.Drawing.Point(9, 563)
        Me.info_dieta_gb.Name = "info_dieta_gb"
        Me.info_dieta_gb.Size = New System.Drawing.Size(895, 68)
        Me.info_dieta_gb.TabIndex = 155
        Me.info_dieta_gb.TabStop = False
        Me.info_dieta_gb.Text = "Valori nutrizionali medi giornalieri "
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(413, 32)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(46, 13)
        Me.Label57.TabIndex = 172
        Me.Label57.Text = "Peso (g)"
        '
        'TX_pesoanidro
        '
        Me.TX_pesoanidro.AutoSize = True
        Me.TX_pesoanidro.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TX_pesoanidro.Location = New System.Drawing.Point(284, 45)
        Me.TX_pesoanidro.Name = "TX_pesoanidro"
        Me.TX_pesoanidro.Size = New System.Drawing.Size(44, 17)
        Me.TX_pesoanidro.TabIndex = 171
        Me.TX_pesoanidro.Text = "00,00"
        Me.TX_pesoanidro.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(258, 26)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(110, 17)
        Me.Label56.TabIndex = 170
        Me.Label56.Text = "Peso anidro (g):"
        '
        'TX_p100carboidrati
        '
        Me.TX_p100carboidrati.AutoSize = True
        Me.TX_p100carboidrati.Location = New System.Drawing.Point(578, 48)
        Me.TX_p100carboidrati.Name = "TX_p100carboidrati"
        Me.TX_p100carboidrati.Size = New System.Drawing.Size(13, 13)
        Me.TX_p100carboidrati.TabIndex = 167
        Me.TX_p100carboidrati.Text = "0"
        '
        'TX_p100lipidi
        '
        Me.TX_p100lipidi.AutoSize = True
        Me.TX_p100lipidi.Location = New System.Drawing.Point(523, 48)
        Me.TX_p100lipidi.Name = "TX_p100lipidi"
        Me.TX_p100lipidi.Size = New System.Drawing.Size(13, 13)
        Me.TX_p100lipidi.TabIndex = 166
        Me.TX_p100lipidi.Text = "0"
        '
        'TX_p100proteine
        '
        Me.TX_p100proteine.AutoSize = True
        Me.TX_p100proteine.Location = New System.Drawing.Point(463, 48)
        Me.TX_p100proteine.Name = "TX_p100proteine"
        Me.TX_p100proteine.Size = New System.Drawing.Size(13, 13)
        Me.TX_p100proteine.TabIndex = 165
        Me.TX_p100proteine.Text = "0"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(373, 48)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(87, 13)
        Me.Label58.TabIndex = 162
        Me.Label58.Text = "% su peso anidro"
        '
        'TX_carboidrati
        '
        Me.TX_carboidrati.AutoSize = True
        Me.TX_carboidrati.Location = New System.Drawing.Point(578, 32)
        Me.TX_carboidrati.Name = "TX_carboidrati"
        Me.TX_carboidrati.Size = New System.Drawing.Size(13, 13)
        Me.TX_carboidrati.TabIndex = 161
        Me.TX_carboidrati.Text = "0"
        '
        'TX_lipidi
        '
        Me.TX_lipidi.AutoSize = True
        Me.TX_lipidi.Location = New System.Drawing.Point(523, 32)
        Me.TX_lipidi.Name = "TX_lipidi"
        Me.TX_lipidi.Size = New System.Drawing.Size(13, 13)
        Me.TX_lipidi.TabIndex = 160
        Me.TX_lipidi.Text = "0"
        '
        'TX_proteine
        '
        Me.TX_proteine.AutoSize = True
        Me.TX_proteine.Location = New System.Drawing.Point(463, 32)
        Me.TX_proteine.Name = "TX_proteine"
        Me.TX_proteine.Size = New System.Drawing.Size(13, 13)
        Me.TX_proteine.TabIndex = 159
        Me.TX_proteine.Text = "0"
        '
        'TX_kal
        '
        Me.TX_kal.AutoSize = True
        Me.TX_kal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TX_kal.Location = New System.Drawing.Point(60, 45)
        Me.TX_kal.Name = "TX_kal"
        Me.TX_kal.Size = New System.Drawing.Size(44, 17)
        Me.TX_kal.TabIndex = 158
        Me.TX_kal.Text = "00,00"
        Me.TX_kal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TX_peso
        '
        Me.TX_peso.AutoSize = True
        Me.TX_peso.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TX_peso.Location = New System.Drawing.Point(189, 45)
        Me.TX_peso.Name = "TX_peso"
        Me.TX_peso.Size = New System.Drawing.Size(44, 17)
        Me.TX_peso.TabIndex = 157
        Me.TX_peso.Text = "00,00"
        Me.TX_peso.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'BT_dieta_tot
        '
        Me.BT_dieta_tot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT_dieta_tot.Location = New System.Drawing.Point(767, 29)
        Me.BT_dieta_tot.Name = "BT_dieta_tot"
        Me.BT_dieta_tot.Size = New System.Drawing.Size(120, 29)
        Me.BT_dieta_tot.TabIndex = 156
        Me.BT_dieta_tot.Text = "Torna ai valori medi"
        Me.BT_dieta_tot.UseVisualStyleBackColor = True
        '
        'ic_allerta_dieta
        '
        Me.ic_allerta_dieta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ic_allerta_dieta.Image = My.Resources.Resources.Warning_Triangle
        Me.ic_allerta_dieta.InitialImage = My.Resources.Resources.Warning_Triangle
        Me.ic_allerta_dieta.Location = New System.Drawing.Point(739, 17)
        Me.ic_allerta_dieta.Name = "ic_allerta_dieta"
        Me.ic_allerta_dieta.Size = New System.Drawing.Size(24, 24)
        Me.ic_allerta_dieta.TabIndex = 1
        Me.ic_allerta_dieta.TabStop = False
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(178, 26)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(66, 17)
        Me.Label51.TabIndex = 151
        Me.Label51.Text = "Peso (g):"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(6, 26)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(163, 17)
        Me.Label113.TabIndex = 28
        Me.Label113.Text = "Valore energetico (kcal):"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(463, 15)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(46, 13)
        Me.Label42.TabIndex = 38
        Me.Label42.Text = "Proteine"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(523, 15)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(31, 13)
        Me.Label45.TabIndex = 41
        Me.Label45.Text = "Lipidi"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(578, 15)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(57, 13)
        Me.Label47.TabIndex = 44
        Me.Label47.Text = "Carboidrati"
        '
        'b_nutrienti
        '
        Me.b_nutrienti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_nutrienti.Location = New System.Drawing.Point(644, 29)
        Me.b_nutrienti.Name = "b_nutrienti"
        Me.b_nutrienti.Size = New System.Drawing.Size(109, 29)
        Me.b_nutrienti.TabIndex = 150
        Me.b_nutrienti.Text = "Nutrienti in dettaglio"
        Me.b_nutrienti.UseVisualStyleBackColor = True
        '
        'BT_esci
        '
        Me.BT_esci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BT_esci.BackColor = System.Drawing.Color.ForestGreen
        Me.BT_esci.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BT_esci.ForeColor = System.Drawing.Color.White
        Me.BT_esci.Location = New System.Drawing.Point(128, 639)
        Me.BT_esci.Name = "BT_esci"
        Me.BT_esci.Size = New System.Drawing.Size(168, 31)
        Me.BT_esci.TabIndex = 154
        Me.BT_esci.Text = "Esci e torna al menu principale"
        Me.BT_esci.UseVisualStyleBackColor = False
        Me.BT_esci.Visible = False
        '
        'BT_save_print
        '
        Me.BT_save_print.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT_save_print.BackColor = System.Drawing.Color.ForestGreen
        Me.BT_save_print.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BT_save_print.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_save_print.ForeColor = System.Drawing.Color.White
        Me.BT_save_print.Location = New System.Drawing.Point(702, 636)
        Me.BT_save_print.Name = "BT_save_print"
        Me.BT_save_print.Size = New System.Drawing.Size(188, 34)
        Me.BT_save_print.TabIndex = 153
        Me.BT_save_print.Text = "Salva ed esporta dieta"
        Me.BT_save_print.UseVisualStyleBackColor = False
        '
        'BT_save_dieta
        '
        Me.BT_save_dieta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT_save_dieta.BackColor = System.Drawing.Color.ForestGreen
        Me.BT_save_dieta.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BT_save_dieta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_save_dieta.ForeColor = System.Drawing.Color.White
        Me.BT_save_dieta.Location = New System.Drawing.Point(569, 636)
        Me.BT_save_dieta.Name = "BT_save_dieta"
        Me.BT_save_dieta.Size = New System.Drawing.Size(127, 34)
        Me.BT_save_dieta.TabIndex = 152
        Me.BT_save_dieta.Text = "Salva dieta"
        Me.BT_save_dieta.UseVisualStyleBackColor = False
        '
        'BT_back2
        '
        Me.BT_back2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BT_back2.BackColor = System.Drawing.Color.ForestGreen
        Me.BT_back2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BT_back2.ForeColor = System.Drawing.Color.White
        Me.BT_back2.Location = New System.Drawing.Point(10, 639)
        Me.BT_back2.Name = "BT_back2"
        Me.BT_back2.Size = New System.Drawing.Size(112, 30)
        Me.BT_back2.TabIndex = 48
        Me.BT_back2.Text = "Torna alle opzioni"
        Me.BT_back2.UseVisualStyleBackColor = False
        '
        'flow_settimana
        '
        Me.flow_settimana.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.flow_settimana.AutoScroll = True
        Me.flow_settimana.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.flow_settimana.Location = New System.Drawing.Point(9, 36)
        Me.flow_settimana.Name = "flow_settimana"
        Me.flow_settimana.Size = New System.Drawing.Size(895, 525)
        Me.flow_settimana.TabIndex = 36
        '
        'TX_nome_dieta
        '
        Me.TX_nome_dieta.Location = New System.Drawing.Point(115, 12)
        Me.TX_nome_dieta.Name = "TX_nome_dieta"
        Me.TX_nome_dieta.Size = New System.Drawing.Size(213, 20)
        Me.TX_nome_dieta.TabIndex = 0
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(35, 16)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(74, 13)
        Me.Label120.TabIndex = 33
        Me.Label120.Text = "Nome dieta (*)"
        '
        'GB_nuova_dieta_opzioni
        '
        Me.GB_nuova_dieta_opzioni.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_nuova_dieta_opzioni.Controls.Add(Me.Label44)
        Me.GB_nuova_dieta_opzioni.Controls.Add(Me.Panel_opzioni)
        Me.GB_nuova_dieta_opzioni.Controls.Add(Me.BT_back)
        Me.GB_nuova_dieta_opzioni.Controls.Add(Me.proc_dieta_B)
        Me.GB_nuova_dieta_opzioni.Controls.Add(Me.GroupBox10)
        Me.GB_nuova_dieta_opzioni.Location = New System.Drawing.Point(411, 89)
        Me.GB_nuova_dieta_opzioni.MinimumSize = New System.Drawing.Size(920, 655)
        Me.GB_nuova_dieta_opzioni.Name = "GB_nuova_dieta_opzioni"
        Me.GB_nuova_dieta_opzioni.Size = New System.Drawing.Size(920, 675)
        Me.GB_nuova_dieta_opzioni.TabIndex = 35
        Me.GB_nuova_dieta_opzioni.TabStop = False
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(11, 652)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(110, 13)
        Me.Label44.TabIndex = 42
        Me.Label44.Text = "(*) Campo obbligatorio"
        '
        'Panel_opzioni
        '
        Me.Panel_opzioni.Controls.Add(Me.GB_opz_cane)
        Me.Panel_opzioni.Controls.Add(Me.Label_pesosuggerito)
        Me.Panel_opzioni.Controls.Add(Me.dieta_msg_box)
        Me.Panel_opzioni.Controls.Add(Me.fab_panel)
        Me.Panel_opzioni.Controls.Add(Me.Label115)
        Me.Panel_opzioni.Controls.Add(Me.TX_peso_tot_gg)
        Me.Panel_opzioni.Controls.Add(Me.GB_opz_altro)
        Me.Panel_opzioni.Controls.Add(Me.GB_opz_gatto)
        Me.Panel_opzioni.Location = New System.Drawing.Point(13, 360)
        Me.Panel_opzioni.Name = "Panel_opzioni"
        Me.Panel_opzioni.Size = New System.Drawing.Size(874, 210)
        Me.Panel_opzioni.TabIndex = 21
        '
        'GB_opz_cane
        '
        Me.GB_opz_cane.Controls.Add(Me.Checkbox_liz_dietacompleta_cane)
        Me.GB_opz_cane.Controls.Add(Me.Panel_p100c_manuale)
        Me.GB_opz_cane.Controls.Add(Me.Panel2)
        Me.GB_opz_cane.Controls.Add(Me.Rb_cane_3)
        Me.GB_opz_cane.Controls.Add(Me.RB_cane_1)
        Me.GB_opz_cane.Controls.Add(Me.RB_cane_2)
        Me.GB_opz_cane.Controls.Add(Me.Label118)
        Me.GB_opz_cane.Controls.Add(Me.Panel1)
        Me.GB_opz_cane.Controls.Add(Me.Label119)
        Me.GB_opz_cane.Location = New System.Drawing.Point(7, 82)
        Me.GB_opz_cane.Name = "GB_opz_cane"
        Me.GB_opz_cane.Size = New System.Drawing.Size(859, 124)
        Me.GB_opz_cane.TabIndex = 13
        Me.GB_opz_cane.TabStop = False
        Me.GB_opz_cane.Text = "Opzioni per ""cane"""
        Me.GB_opz_cane.Visible = False
        '
        'Checkbox_liz_dietacompleta_cane
        '
        Me.Checkbox_liz_dietacompleta_cane.AutoSize = True
        Me.Checkbox_liz_dietacompleta_cane.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Checkbox_liz_dietacompleta_cane.Location = New System.Drawing.Point(729, 102)
        Me.Checkbox_liz_dietacompleta_cane.Name = "Checkbox_liz_dietacompleta_cane"
        Me.Checkbox_liz_dietacompleta_cane.Size = New System.Drawing.Size(127, 17)
        Me.Checkbox_liz_dietacompleta_cane.TabIndex = 22
        Me.Checkbox_liz_dietacompleta_cane.Text = "visualizza tutte le cat."
        Me.Checkbox_liz_dietacompleta_cane.UseVisualStyleBackColor = True
        '
        'Panel_p100c_manuale
        '
        Me.Panel_p100c_manuale.Controls.Add(Me.Label33)
        Me.Panel_p100c_manuale.Controls.Add(Me.TX_p100c_v)
        Me.Panel_p100c_manuale.Controls.Add(Me.Label32)
        Me.Panel_p100c_manuale.Controls.Add(Me.Label31)
        Me.Panel_p100c_manuale.Controls.Add(Me.TX_p100c_p)
        Me.Panel_p100c_manuale.Controls.Add(Me.TX_p100c_c)
        Me.Panel_p100c_manuale.Location = New System.Drawing.Point(62, 70)
        Me.Panel_p100c_manuale.Name = "Panel_p100c_manuale"
        Me.Panel_p100c_manuale.Size = New System.Drawing.Size(409, 31)
        Me.Panel_p100c_manuale.TabIndex = 19
        Me.Panel_p100c_manuale.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(203, 10)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(54, 13)
        Me.Label33.TabIndex = 18
        Me.Label33.Text = "% verdure"
        '
        'TX_p100c_v
        '
        Me.TX_p100c_v.Location = New System.Drawing.Point(163, 7)
        Me.TX_p100c_v.Name = "TX_p100c_v"
        Me.TX_p100c_v.Size = New System.Drawing.Size(34, 20)
        Me.TX_p100c_v.TabIndex = 15
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(320, 10)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(67, 13)
        Me.Label32.TabIndex = 16
        Me.Label32.Text = "% carboidrati"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(45, 10)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(91, 13)
        Me.Label31.TabIndex = 14
        Me.Label31.Text = "% proteine animali"
        '
        'TX_p100c_p
        '
        Me.TX_p100c_p.Location = New System.Drawing.Point(9, 7)
        Me.TX_p100c_p.Name = "TX_p100c_p"
        Me.TX_p100c_p.Size = New System.Drawing.Size(34, 20)
        Me.TX_p100c_p.TabIndex = 13
        '
        'TX_p100c_c
        '
        Me.TX_p100c_c.Location = New System.Drawing.Point(283, 7)
        Me.TX_p100c_c.Name = "TX_p100c_c"
        Me.TX_p100c_c.Size = New System.Drawing.Size(34, 20)
        Me.TX_p100c_c.TabIndex = 17
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.RB_cane_o2_n)
        Me.Panel2.Controls.Add(Me.RB_cane_o2_s)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Location = New System.Drawing.Point(597, 64)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(226, 28)
        Me.Panel2.TabIndex = 12
        '
        'RB_cane_o2_n
        '
        Me.RB_cane_o2_n.AutoSize = True
        Me.RB_cane_o2_n.Location = New System.Drawing.Point(182, 6)
        Me.RB_cane_o2_n.Name = "RB_cane_o2_n"
        Me.RB_cane_o2_n.Size = New System.Drawing.Size(39, 17)
        Me.RB_cane_o2_n.TabIndex = 5
        Me.RB_cane_o2_n.TabStop = True
        Me.RB_cane_o2_n.Text = "No"
        Me.RB_cane_o2_n.UseVisualStyleBackColor = True
        '
        'RB_cane_o2_s
        '
        Me.RB_cane_o2_s.AutoSize = True
        Me.RB_cane_o2_s.Location = New System.Drawing.Point(149, 6)
        Me.RB_cane_o2_s.Name = "RB_cane_o2_s"
        Me.RB_cane_o2_s.Size = New System.Drawing.Size(34, 17)
        Me.RB_cane_o2_s.TabIndex = 4
        Me.RB_cane_o2_s.TabStop = True
        Me.RB_cane_o2_s.Text = "Sì"
        Me.RB_cane_o2_s.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(102, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Giorno latticini/uova"
        '
        'Rb_cane_3
        '
        Me.Rb_cane_3.AutoSize = True
        Me.Rb_cane_3.Location = New System.Drawing.Point(10, 76)
        Me.Rb_cane_3.Name = "Rb_cane_3"
        Me.Rb_cane_3.Size = New System.Drawing.Size(46, 17)
        Me.Rb_cane_3.TabIndex = 12
        Me.Rb_cane_3.TabStop = True
        Me.Rb_cane_3.Text = "Altro"
        Me.Rb_cane_3.UseVisualStyleBackColor = True
        '
        'RB_cane_1
        '
        Me.RB_cane_1.AutoSize = True
        Me.RB_cane_1.Location = New System.Drawing.Point(11, 45)
        Me.RB_cane_1.Name = "RB_cane_1"
        Me.RB_cane_1.Size = New System.Drawing.Size(203, 17)
        Me.RB_cane_1.TabIndex = 2
        Me.RB_cane_1.TabStop = True
        Me.RB_cane_1.Text = "80% F. proteine animali - 20% Vegetali"
        Me.RB_cane_1.UseVisualStyleBackColor = True
        '
        'RB_cane_2
        '
        Me.RB_cane_2.AutoSize = True
        Me.RB_cane_2.Location = New System.Drawing.Point(222, 45)
        Me.RB_cane_2.Name = "RB_cane_2"
        Me.RB_cane_2.Size = New System.Drawing.Size(296, 17)
        Me.RB_cane_2.TabIndex = 3
        Me.RB_cane_2.TabStop = True
        Me.RB_cane_2.Text = "70% F. proteine animali - 20% Vegetali - 10% F. carboidrati"
        Me.RB_cane_2.UseVisualStyleBackColor = True
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(8, 21)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(111, 13)
        Me.Label118.TabIndex = 10
        Me.Label118.Text = "Percentuali alimenti (*)"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RB_cane_o1_n)
        Me.Panel1.Controls.Add(Me.RB_cane_o1_s)
        Me.Panel1.Controls.Add(Me.Label116)
        Me.Panel1.Location = New System.Drawing.Point(597, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(225, 28)
        Me.Panel1.TabIndex = 0
        '
        'RB_cane_o1_n
        '
        Me.RB_cane_o1_n.AutoSize = True
        Me.RB_cane_o1_n.Location = New System.Drawing.Point(182, 6)
        Me.RB_cane_o1_n.Name = "RB_cane_o1_n"
        Me.RB_cane_o1_n.Size = New System.Drawing.Size(39, 17)
        Me.RB_cane_o1_n.TabIndex = 5
        Me.RB_cane_o1_n.TabStop = True
        Me.RB_cane_o1_n.Text = "No"
        Me.RB_cane_o1_n.UseVisualStyleBackColor = True
        '
        'RB_cane_o1_s
        '
        Me.RB_cane_o1_s.AutoSize = True
        Me.RB_cane_o1_s.Location = New System.Drawing.Point(149, 6)
        Me.RB_cane_o1_s.Name = "RB_cane_o1_s"
        Me.RB_cane_o1_s.Size = New System.Drawing.Size(34, 17)
        Me.RB_cane_o1_s.TabIndex = 4
        Me.RB_cane_o1_s.TabStop = True
        Me.RB_cane_o1_s.Text = "Sì"
        Me.RB_cane_o1_s.UseVisualStyleBackColor = True
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Location = New System.Drawing.Point(7, 7)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(71, 13)
        Me.Label116.TabIndex = 6
        Me.Label116.Text = "Ossa polpose"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(599, 15)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(108, 13)
        Me.Label119.TabIndex = 11
        Me.Label119.Text = "In aggiunta alla dieta:"
        '
        'Label_pesosuggerito
        '
        Me.Label_pesosuggerito.AutoSize = True
        Me.Label_pesosuggerito.Location = New System.Drawing.Point(6, 37)
        Me.Label_pesosuggerito.Name = "Label_pesosuggerito"
        Me.Label_pesosuggerito.Size = New System.Drawing.Size(95, 13)
        Me.Label_pesosuggerito.TabIndex = 28
        Me.Label_pesosuggerito.Text = "(Peso calcolato: g)"
        Me.Label_pesosuggerito.Visible = False
        '
        'dieta_msg_box
        '
        Me.dieta_msg_box.Controls.Add(Me.text_dieta_msg_box)
        Me.dieta_msg_box.Controls.Add(Me.PictureBox1)
        Me.dieta_msg_box.Location = New System.Drawing.Point(242, 37)
        Me.dieta_msg_box.Name = "dieta_msg_box"
        Me.dieta_msg_box.Size = New System.Drawing.Size(614, 39)
        Me.dieta_msg_box.TabIndex = 27
        Me.dieta_msg_box.TabStop = False
        Me.dieta_msg_box.Visible = False
        '
        'text_dieta_msg_box
        '
        Me.text_dieta_msg_box.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.text_dieta_msg_box.Location = New System.Drawing.Point(36, 10)
        Me.text_dieta_msg_box.Multiline = True
        Me.text_dieta_msg_box.Name = "text_dieta_msg_box"
        Me.text_dieta_msg_box.ReadOnly = True
        Me.text_dieta_msg_box.Size = New System.Drawing.Size(562, 27)
        Me.text_dieta_msg_box.TabIndex = 1
        Me.text_dieta_msg_box.Text = "Dieta per un animale nella seconda metà della gestazione: i dati sopra riportati " &
    "sono puramente indicativi. Essi devono essere modificati in base alle condizioni sp" &
    "ecifiche dell'animale."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Warning_Triangle
        Me.PictureBox1.InitialImage = My.Resources.Resources.Warning_Triangle
        Me.PictureBox1.Location = New System.Drawing.Point(6, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'fab_panel
        '
        Me.fab_panel.Controls.Add(Me.Label7)
        Me.fab_panel.Controls.Add(Me.rer_mant_LAB)
        Me.fab_panel.Controls.Add(Me.Label6)
        Me.fab_panel.Controls.Add(Me.rer_bas_LAB)
        Me.fab_panel.Location = New System.Drawing.Point(243, 4)
        Me.fab_panel.Name = "fab_panel"
        Me.fab_panel.Size = New System.Drawing.Size(613, 31)
        Me.fab_panel.TabIndex = 26
        Me.fab_panel.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(369, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(142, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "RER di mantenimento (kcal):"
        '
        'rer_mant_LAB
        '
        Me.rer_mant_LAB.AutoSize = True
        Me.rer_mant_LAB.Location = New System.Drawing.Point(517, 8)
        Me.rer_mant_LAB.Name = "rer_mant_LAB"
        Me.rer_mant_LAB.Size = New System.Drawing.Size(22, 13)
        Me.rer_mant_LAB.TabIndex = 25
        Me.rer_mant_LAB.Text = "0.0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(213, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Fabbisogno energetico (RER) basale (kcal):"
        '
        'rer_bas_LAB
        '
        Me.rer_bas_LAB.AutoSize = True
        Me.rer_bas_LAB.Location = New System.Drawing.Point(222, 8)
        Me.rer_bas_LAB.Name = "rer_bas_LAB"
        Me.rer_bas_LAB.Size = New System.Drawing.Size(22, 13)
        Me.rer_bas_LAB.TabIndex = 24
        Me.rer_bas_LAB.Text = "0.0"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(4, 12)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(139, 13)
        Me.Label115.TabIndex = 1
        Me.Label115.Text = "Peso totale giornaliero (g) (*)"
        '
        'TX_peso_tot_gg
        '
        Me.TX_peso_tot_gg.BackColor = System.Drawing.SystemColors.Window
        Me.TX_peso_tot_gg.Location = New System.Drawing.Point(149, 9)
        Me.TX_peso_tot_gg.Name = "TX_peso_tot_gg"
        Me.TX_peso_tot_gg.Size = New System.Drawing.Size(66, 20)
        Me.TX_peso_tot_gg.TabIndex = 0
        Me.TX_peso_tot_gg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GB_opz_altro
        '
        Me.GB_opz_altro.Controls.Add(Me.Panel_p100a_manuale)
        Me.GB_opz_altro.Controls.Add(Me.Label50)
        Me.GB_opz_altro.Location = New System.Drawing.Point(4, 113)
        Me.GB_opz_altro.Name = "GB_opz_altro"
        Me.GB_opz_altro.Size = New System.Drawing.Size(511, 93)
        Me.GB_opz_altro.TabIndex = 21
        Me.GB_opz_altro.TabStop = False
        Me.GB_opz_altro.Text = "Opzioni suddivisione giornaliera"
        Me.GB_opz_altro.Visible = False
        '
        'Panel_p100a_manuale
        '
        Me.Panel_p100a_manuale.Controls.Add(Me.Label34)
        Me.Panel_p100a_manuale.Controls.Add(Me.TX_p100a_v)
        Me.Panel_p100a_manuale.Controls.Add(Me.Label35)
        Me.Panel_p100a_manuale.Controls.Add(Me.Label36)
        Me.Panel_p100a_manuale.Controls.Add(Me.TX_p100a_p)
        Me.Panel_p100a_manuale.Controls.Add(Me.TX_p100a_c)
        Me.Panel_p100a_manuale.Location = New System.Drawing.Point(11, 37)
        Me.Panel_p100a_manuale.Name = "Panel_p100a_manuale"
        Me.Panel_p100a_manuale.Size = New System.Drawing.Size(409, 31)
        Me.Panel_p100a_manuale.TabIndex = 20
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(201, 10)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 13)
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "% Vegetali"
        '
        'TX_p100a_v
        '
        Me.TX_p100a_v.Location = New System.Drawing.Point(163, 7)
        Me.TX_p100a_v.Name = "TX_p100a_v"
        Me.TX_p100a_v.Size = New System.Drawing.Size(34, 20)
        Me.TX_p100a_v.TabIndex = 15
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(322, 10)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(79, 13)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "% F. carboidrati"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(49, 10)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(103, 13)
        Me.Label36.TabIndex = 14
        Me.Label36.Text = "% F. proteine animali"
        '
        'TX_p100a_p
        '
        Me.TX_p100a_p.Location = New System.Drawing.Point(9, 7)
        Me.TX_p100a_p.Name = "TX_p100a_p"
        Me.TX_p100a_p.Size = New System.Drawing.Size(34, 20)
        Me.TX_p100a_p.TabIndex = 13
        '
        'TX_p100a_c
        '
        Me.TX_p100a_c.Location = New System.Drawing.Point(283, 7)
        Me.TX_p100a_c.Name = "TX_p100a_c"
        Me.TX_p100a_c.Size = New System.Drawing.Size(34, 20)
        Me.TX_p100a_c.TabIndex = 17
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(8, 21)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(98, 13)
        Me.Label50.TabIndex = 10
        Me.Label50.Text = "Percentuali alimenti"
        '
        'GB_opz_gatto
        '
        Me.GB_opz_gatto.Controls.Add(Me.Checkbox_liz_dietacompleta_gatto)
        Me.GB_opz_gatto.Controls.Add(Me.Panel_p100g_manuale)
        Me.GB_opz_gatto.Controls.Add(Me.RB_gatto_2)
        Me.GB_opz_gatto.Controls.Add(Me.RB_gatto_1)
        Me.GB_opz_gatto.Controls.Add(Me.Label38)
        Me.GB_opz_gatto.Controls.Add(Me.Panel5)
        Me.GB_opz_gatto.Controls.Add(Me.Label40)
        Me.GB_opz_gatto.Location = New System.Drawing.Point(4, 86)
        Me.GB_opz_gatto.Name = "GB_opz_gatto"
        Me.GB_opz_gatto.Size = New System.Drawing.Size(859, 119)
        Me.GB_opz_gatto.TabIndex = 20
        Me.GB_opz_gatto.TabStop = False
        Me.GB_opz_gatto.Text = "Opzioni per ""gatto"""
        Me.GB_opz_gatto.Visible = False
        '
        'Checkbox_liz_dietacompleta_gatto
        '
        Me.Checkbox_liz_dietacompleta_gatto.AutoSize = True
        Me.Checkbox_liz_dietacompleta_gatto.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Checkbox_liz_dietacompleta_gatto.Location = New System.Drawing.Point(729, 96)
        Me.Checkbox_liz_dietacompleta_gatto.Name = "Checkbox_liz_dietacompleta_gatto"
        Me.Checkbox_liz_dietacompleta_gatto.Size = New System.Drawing.Size(127, 17)
        Me.Checkbox_liz_dietacompleta_gatto.TabIndex = 21
        Me.Checkbox_liz_dietacompleta_gatto.Text = "visualizza tutte le cat."
        Me.Checkbox_liz_dietacompleta_gatto.UseVisualStyleBackColor = True
        '
        'Panel_p100g_manuale
        '
        Me.Panel_p100g_manuale.Controls.Add(Me.Label37)
        Me.Panel_p100g_manuale.Controls.Add(Me.TX_p100g_v)
        Me.Panel_p100g_manuale.Controls.Add(Me.Label48)
        Me.Panel_p100g_manuale.Controls.Add(Me.Label49)
        Me.Panel_p100g_manuale.Controls.Add(Me.TX_p100g_p)
        Me.Panel_p100g_manuale.Controls.Add(Me.TX_p100g_c)
        Me.Panel_p100g_manuale.Location = New System.Drawing.Point(56, 71)
        Me.Panel_p100g_manuale.Name = "Panel_p100g_manuale"
        Me.Panel_p100g_manuale.Size = New System.Drawing.Size(409, 31)
        Me.Panel_p100g_manuale.TabIndex = 20
        Me.Panel_p100g_manuale.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(199, 9)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 13)
        Me.Label37.TabIndex = 18
        Me.Label37.Text = "% Vegetali"
        '
        'TX_p100g_v
        '
        Me.TX_p100g_v.Location = New System.Drawing.Point(159, 6)
        Me.TX_p100g_v.Name = "TX_p100g_v"
        Me.TX_p100g_v.Size = New System.Drawing.Size(34, 20)
        Me.TX_p100g_v.TabIndex = 15
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(312, 9)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(79, 13)
        Me.Label48.TabIndex = 16
        Me.Label48.Text = "% F. carboidrati"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(44, 9)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(103, 13)
        Me.Label49.TabIndex = 14
        Me.Label49.Text = "% F. proteine animali"
        '
        'TX_p100g_p
        '
        Me.TX_p100g_p.Location = New System.Drawing.Point(7, 6)
        Me.TX_p100g_p.Name = "TX_p100g_p"
        Me.TX_p100g_p.Size = New System.Drawing.Size(34, 20)
        Me.TX_p100g_p.TabIndex = 13
        '
        'TX_p100g_c
        '
        Me.TX_p100g_c.Location = New System.Drawing.Point(272, 6)
        Me.TX_p100g_c.Name = "TX_p100g_c"
        Me.TX_p100g_c.Size = New System.Drawing.Size(34, 20)
        Me.TX_p100g_c.TabIndex = 17
        '
        'RB_gatto_2
        '
        Me.RB_gatto_2.AutoSize = True
        Me.RB_gatto_2.Location = New System.Drawing.Point(11, 78)
        Me.RB_gatto_2.Name = "RB_gatto_2"
        Me.RB_gatto_2.Size = New System.Drawing.Size(46, 17)
        Me.RB_gatto_2.TabIndex = 12
        Me.RB_gatto_2.TabStop = True
        Me.RB_gatto_2.Text = "Altro"
        Me.RB_gatto_2.UseVisualStyleBackColor = True
        '
        'RB_gatto_1
        '
        Me.RB_gatto_1.AutoSize = True
        Me.RB_gatto_1.Location = New System.Drawing.Point(11, 50)
        Me.RB_gatto_1.Name = "RB_gatto_1"
        Me.RB_gatto_1.Size = New System.Drawing.Size(203, 17)
        Me.RB_gatto_1.TabIndex = 2
        Me.RB_gatto_1.TabStop = True
        Me.RB_gatto_1.Text = "90% F. proteine animali - 10% Vegetali"
        Me.RB_gatto_1.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 21)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(108, 13)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "Percentuali alimenti(*)"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rb_gatto_o1_n)
        Me.Panel5.Controls.Add(Me.rb_gatto_o1_s)
        Me.Panel5.Controls.Add(Me.Label39)
        Me.Panel5.Location = New System.Drawing.Point(597, 35)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(225, 28)
        Me.Panel5.TabIndex = 0
        '
        'rb_gatto_o1_n
        '
        Me.rb_gatto_o1_n.AutoSize = True
        Me.rb_gatto_o1_n.Location = New System.Drawing.Point(182, 6)
        Me.rb_gatto_o1_n.Name = "rb_gatto_o1_n"
        Me.rb_gatto_o1_n.Size = New System.Drawing.Size(39, 17)
        Me.rb_gatto_o1_n.TabIndex = 5
        Me.rb_gatto_o1_n.TabStop = True
        Me.rb_gatto_o1_n.Text = "No"
        Me.rb_gatto_o1_n.UseVisualStyleBackColor = True
        '
        'rb_gatto_o1_s
        '
        Me.rb_gatto_o1_s.AutoSize = True
        Me.rb_gatto_o1_s.Location = New System.Drawing.Point(149, 6)
        Me.rb_gatto_o1_s.Name = "rb_gatto_o1_s"
        Me.rb_gatto_o1_s.Size = New System.Drawing.Size(34, 17)
        Me.rb_gatto_o1_s.TabIndex = 4
        Me.rb_gatto_o1_s.TabStop = True
        Me.rb_gatto_o1_s.Text = "Sì"
        Me.rb_gatto_o1_s.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(7, 7)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(71, 13)
        Me.Label39.TabIndex = 6
        Me.Label39.Text = "Ossa polpose"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(599, 15)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(108, 13)
        Me.Label40.TabIndex = 11
        Me.Label40.Text = "In aggiunta alla dieta:"
        '
        'BT_back
        '
        Me.BT_back.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BT_back.BackColor = System.Drawing.Color.ForestGreen
        Me.BT_back.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BT_back.FlatAppearance.BorderSize = 3
        Me.BT_back.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BT_back.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_back.ForeColor = System.Drawing.Color.White
        Me.BT_back.Location = New System.Drawing.Point(13, 612)
        Me.BT_back.Name = "BT_back"
        Me.BT_back.Size = New System.Drawing.Size(190, 35)
        Me.BT_back.TabIndex = 12
        Me.BT_back.Text = "Torna al menu principale"
        Me.BT_back.UseVisualStyleBackColor = False
        '
        'proc_dieta_B
        '
        Me.proc_dieta_B.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.proc_dieta_B.BackColor = System.Drawing.Color.ForestGreen
        Me.proc_dieta_B.FlatAppearance.BorderSize = 3
        Me.proc_dieta_B.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.proc_dieta_B.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.proc_dieta_B.ForeColor = System.Drawing.Color.White
        Me.proc_dieta_B.Location = New System.Drawing.Point(725, 612)
        Me.proc_dieta_B.Name = "proc_dieta_B"
        Me.proc_dieta_B.Size = New System.Drawing.Size(174, 35)
        Me.proc_dieta_B.TabIndex = 9
        Me.proc_dieta_B.Text = "Procedi con la dieta"
        Me.proc_dieta_B.UseVisualStyleBackColor = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.RT_anamnesi_animale)
        Me.GroupBox10.Location = New System.Drawing.Point(13, 19)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(874, 335)
        Me.GroupBox10.TabIndex = 8
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Riassunto situazione animale"
        '
        'RT_anamnesi_animale
        '
        Me.RT_anamnesi_animale.Location = New System.Drawing.Point(15, 19)
        Me.RT_anamnesi_animale.Name = "RT_anamnesi_animale"
        Me.RT_anamnesi_animale.ReadOnly = True
        Me.RT_anamnesi_animale.Size = New System.Drawing.Size(844, 310)
        Me.RT_anamnesi_animale.TabIndex = 0
        Me.RT_anamnesi_animale.TabStop = False
        Me.RT_anamnesi_animale.Text = ""
        '
        'gb_nuovo
        '
        Me.gb_nuovo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gb_nuovo.BackColor = System.Drawing.SystemColors.Control
        Me.gb_nuovo.Controls.Add(Me.Label41)
        Me.gb_nuovo.Controls.Add(Me.tornanosave_cl_b)
        Me.gb_nuovo.Controls.Add(Me.BT_salva_cl_e_dieta)
        Me.gb_nuovo.Controls.Add(Me.esci_cl_b)
        Me.gb_nuovo.Controls.Add(Me.salva_cl_b)
        Me.gb_nuovo.Controls.Add(Me.importa_cl_b)
        Me.gb_nuovo.Controls.Add(Me.tb_insert)
        Me.gb_nuovo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.gb_nuovo.Location = New System.Drawing.Point(0, 0)
        Me.gb_nuovo.MinimumSize = New System.Drawing.Size(920, 655)
        Me.gb_nuovo.Name = "gb_nuovo"
        Me.gb_nuovo.Size = New System.Drawing.Size(920, 675)
        Me.gb_nuovo.TabIndex = 36
        Me.gb_nuovo.TabStop = False
        '
        'Label41
        '
        Me.Label41.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(7, 655)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(110, 13)
        Me.Label41.TabIndex = 41
        Me.Label41.Text = "(*) Campo obbligatorio"
        '
        'tornanosave_cl_b
        '
        Me.tornanosave_cl_b.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tornanosave_cl_b.BackColor = System.Drawing.Color.ForestGreen
        Me.tornanosave_cl_b.FlatAppearance.BorderSize = 3
        Me.tornanosave_cl_b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.tornanosave_cl_b.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tornanosave_cl_b.ForeColor = System.Drawing.Color.White
        Me.tornanosave_cl_b.Location = New System.Drawing.Point(760, 534)
        Me.tornanosave_cl_b.Name = "tornanosave_cl_b"
        Me.tornanosave_cl_b.Size = New System.Drawing.Size(138, 64)
        Me.tornanosave_cl_b.TabIndex = 30
        Me.tornanosave_cl_b.Text = "Menu precedente"
        Me.tornanosave_cl_b.UseVisualStyleBackColor = False
        Me.tornanosave_cl_b.Visible = False
        '
        'BT_salva_cl_e_dieta
        '
        Me.BT_salva_cl_e_dieta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BT_salva_cl_e_dieta.BackColor = System.Drawing.Color.ForestGreen
        Me.BT_salva_cl_e_dieta.FlatAppearance.BorderSize = 3
        Me.BT_salva_cl_e_dieta.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.BT_salva_cl_e_dieta.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_salva_cl_e_dieta.ForeColor = System.Drawing.Color.White
        Me.BT_salva_cl_e_dieta.Location = New System.Drawing.Point(760, 188)
        Me.BT_salva_cl_e_dieta.Name = "BT_salva_cl_e_dieta"
        Me.BT_salva_cl_e_dieta.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.BT_salva_cl_e_dieta.Size = New System.Drawing.Size(138, 142)
        Me.BT_salva_cl_e_dieta.TabIndex = 30
        Me.BT_salva_cl_e_dieta.Text = "Salva e procedi con la dieta"
        Me.BT_salva_cl_e_dieta.UseVisualStyleBackColor = False
        '
        'esci_cl_b
        '
        Me.esci_cl_b.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.esci_cl_b.BackColor = System.Drawing.Color.ForestGreen
        Me.esci_cl_b.FlatAppearance.BorderSize = 3
        Me.esci_cl_b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.esci_cl_b.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.esci_cl_b.ForeColor = System.Drawing.Color.White
        Me.esci_cl_b.Location = New System.Drawing.Point(760, 604)
        Me.esci_cl_b.Name = "esci_cl_b"
        Me.esci_cl_b.Size = New System.Drawing.Size(138, 44)
        Me.esci_cl_b.TabIndex = 30
        Me.esci_cl_b.Text = "Esci"
        Me.esci_cl_b.UseVisualStyleBackColor = False
        '
        'salva_cl_b
        '
        Me.salva_cl_b.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.salva_cl_b.BackColor = System.Drawing.Color.ForestGreen
        Me.salva_cl_b.FlatAppearance.BorderSize = 3
        Me.salva_cl_b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.salva_cl_b.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salva_cl_b.ForeColor = System.Drawing.Color.White
        Me.salva_cl_b.Location = New System.Drawing.Point(760, 462)
        Me.salva_cl_b.Name = "salva_cl_b"
        Me.salva_cl_b.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.salva_cl_b.Size = New System.Drawing.Size(138, 66)
        Me.salva_cl_b.TabIndex = 30
        Me.salva_cl_b.Text = "Salva"
        Me.salva_cl_b.UseVisualStyleBackColor = False
        '
        'importa_cl_b
        '
        Me.importa_cl_b.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.importa_cl_b.BackColor = System.Drawing.Color.ForestGreen
        Me.importa_cl_b.Enabled = False
        Me.importa_cl_b.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.importa_cl_b.FlatAppearance.BorderSize = 3
        Me.importa_cl_b.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.importa_cl_b.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.importa_cl_b.ForeColor = System.Drawing.Color.White
        Me.importa_cl_b.Location = New System.Drawing.Point(760, 40)
        Me.importa_cl_b.Name = "importa_cl_b"
        Me.importa_cl_b.Size = New System.Drawing.Size(138, 38)
        Me.importa_cl_b.TabIndex = 40
        Me.importa_cl_b.Text = "Importa"
        Me.importa_cl_b.UseVisualStyleBackColor = False
        Me.importa_cl_b.Visible = False
        '
        'tb_insert
        '
        Me.tb_insert.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tb_insert.Controls.Add(Me.tb_cl1)
        Me.tb_insert.Controls.Add(Me.tb_ani1)
        Me.tb_insert.Location = New System.Drawing.Point(4, 17)
        Me.tb_insert.Name = "tb_insert"
        Me.tb_insert.SelectedIndex = 0
        Me.tb_insert.Size = New System.Drawing.Size(750, 633)
        Me.tb_insert.TabIndex = 0
        '
        'tb_cl1
        '
        Me.tb_cl1.BackColor = System.Drawing.Color.Transparent
        Me.tb_cl1.Controls.Add(Me.GB_dati_fattura)
        Me.tb_cl1.Controls.Add(Me.Label154)
        Me.tb_cl1.Controls.Add(Me.tel_cl_tbx)
        Me.tb_cl1.Controls.Add(Me.cognome_cl_tbx)
        Me.tb_cl1.Controls.Add(Me.cons_cl_tbx)
        Me.tb_cl1.Controls.Add(Me.mail_cl_tbx)
        Me.tb_cl1.Controls.Add(Me.ind_cl_tbx)
        Me.tb_cl1.Controls.Add(Me.nome_cl_tbx)
        Me.tb_cl1.Controls.Add(Me.no_cl_rb)
        Me.tb_cl1.Controls.Add(Me.Label153)
        Me.tb_cl1.Controls.Add(Me.si_cl_rb)
        Me.tb_cl1.Controls.Add(Me.Label151)
        Me.tb_cl1.Controls.Add(Me.Label4)
        Me.tb_cl1.Controls.Add(Me.Label3)
        Me.tb_cl1.Controls.Add(Me.Label2)
        Me.tb_cl1.Controls.Add(Me.Label1)
        Me.tb_cl1.Location = New System.Drawing.Point(4, 22)
        Me.tb_cl1.Name = "tb_cl1"
        Me.tb_cl1.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_cl1.Size = New System.Drawing.Size(742, 607)
        Me.tb_cl1.TabIndex = 0
        Me.tb_cl1.Text = "Cliente"
        '
        'GB_dati_fattura
        '
        Me.GB_dati_fattura.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GB_dati_fattura.Controls.Add(Me.cli_intestatario_bt)
        Me.GB_dati_fattura.Controls.Add(Me.cognome_cl_p_tbx)
        Me.GB_dati_fattura.Controls.Add(Me.Label152)
        Me.GB_dati_fattura.Controls.Add(Me.nome_cl_p_tbx)
        Me.GB_dati_fattura.Controls.Add(Me.Label52)
        Me.GB_dati_fattura.Controls.Add(Me.fisc_cl_tbx)
        Me.GB_dati_fattura.Controls.Add(Me.ind_cl_p_tbx)
        Me.GB_dati_fattura.Controls.Add(Me.Label53)
        Me.GB_dati_fattura.Controls.Add(Me.Label54)
        Me.GB_dati_fattura.Location = New System.Drawing.Point(6, 390)
        Me.GB_dati_fattura.Name = "GB_dati_fattura"
        Me.GB_dati_fattura.Size = New System.Drawing.Size(730, 211)
        Me.GB_dati_fattura.TabIndex = 37
        Me.GB_dati_fattura.TabStop = False
        Me.GB_dati_fattura.Text = "Dati per fattura"
        '
        'cli_intestatario_bt
        '
        Me.cli_intestatario_bt.Location = New System.Drawing.Point(11, 41)
        Me.cli_intestatario_bt.Name = "cli_intestatario_bt"
        Me.cli_intestatario_bt.Size = New System.Drawing.Size(202, 28)
        Me.cli_intestatario_bt.TabIndex = 10
        Me.cli_intestatario_bt.Text = "Cambia intestatario fattura"
        Me.cli_intestatario_bt.UseVisualStyleBackColor = True
        '
        'cognome_cl_p_tbx
        '
        Me.cognome_cl_p_tbx.Enabled = False
        Me.cognome_cl_p_tbx.Location = New System.Drawing.Point(385, 83)
        Me.cognome_cl_p_tbx.Name = "cognome_cl_p_tbx"
        Me.cognome_cl_p_tbx.Size = New System.Drawing.Size(324, 20)
        Me.cognome_cl_p_tbx.TabIndex = 18
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(327, 86)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(52, 13)
        Me.Label152.TabIndex = 17
        Me.Label152.Text = "Cognome"
        '
        'nome_cl_p_tbx
        '
        Me.nome_cl_p_tbx.Enabled = False
        Me.nome_cl_p_tbx.Location = New System.Drawing.Point(103, 83)
        Me.nome_cl_p_tbx.Name = "nome_cl_p_tbx"
        Me.nome_cl_p_tbx.Size = New System.Drawing.Size(199, 20)
        Me.nome_cl_p_tbx.TabIndex = 16
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(62, 86)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(35, 13)
        Me.Label52.TabIndex = 15
        Me.Label52.Text = "Nome"
        '
        'fisc_cl_tbx
        '
        Me.fisc_cl_tbx.Location = New System.Drawing.Point(148, 157)
        Me.fisc_cl_tbx.Name = "fisc_cl_tbx"
        Me.fisc_cl_tbx.Size = New System.Drawing.Size(561, 20)
        Me.fisc_cl_tbx.TabIndex = 5
        '
        'ind_cl_p_tbx
        '
        Me.ind_cl_p_tbx.Enabled = False
        Me.ind_cl_p_tbx.Location = New System.Drawing.Point(103, 120)
        Me.ind_cl_p_tbx.Name = "ind_cl_p_tbx"
        Me.ind_cl_p_tbx.Size = New System.Drawing.Size(606, 20)
        Me.ind_cl_p_tbx.TabIndex = 19
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(16, 160)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(126, 13)
        Me.Label53.TabIndex = 7
        Me.Label53.Text = "Codice Fiscale / p. iva (*)"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(52, 123)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(45, 13)
        Me.Label54.TabIndex = 6
        Me.Label54.Text = "Indirizzo"
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(117, 336)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(109, 13)
        Me.Label154.TabIndex = 21
        Me.Label154.Text = "Accettazione privacy:"
        '
        'tel_cl_tbx
        '
        Me.tel_cl_tbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tel_cl_tbx.Location = New System.Drawing.Point(234, 225)
        Me.tel_cl_tbx.Name = "tel_cl_tbx"
        Me.tel_cl_tbx.Size = New System.Drawing.Size(314, 20)
        Me.tel_cl_tbx.TabIndex = 4
        '
        'cognome_cl_tbx
        '
        Me.cognome_cl_tbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cognome_cl_tbx.Location = New System.Drawing.Point(234, 85)
        Me.cognome_cl_tbx.Name = "cognome_cl_tbx"
        Me.cognome_cl_tbx.Size = New System.Drawing.Size(314, 20)
        Me.cognome_cl_tbx.TabIndex = 2
        '
        'cons_cl_tbx
        '
        Me.cons_cl_tbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cons_cl_tbx.Location = New System.Drawing.Point(234, 265)
        Me.cons_cl_tbx.Multiline = True
        Me.cons_cl_tbx.Name = "cons_cl_tbx"
        Me.cons_cl_tbx.Size = New System.Drawing.Size(314, 40)
        Me.cons_cl_tbx.TabIndex = 7
        '
        'mail_cl_tbx
        '
        Me.mail_cl_tbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mail_cl_tbx.Location = New System.Drawing.Point(234, 185)
        Me.mail_cl_tbx.Name = "mail_cl_tbx"
        Me.mail_cl_tbx.Size = New System.Drawing.Size(314, 20)
        Me.mail_cl_tbx.TabIndex = 3
        '
        'ind_cl_tbx
        '
        Me.ind_cl_tbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ind_cl_tbx.Location = New System.Drawing.Point(234, 125)
        Me.ind_cl_tbx.Multiline = True
        Me.ind_cl_tbx.Name = "ind_cl_tbx"
        Me.ind_cl_tbx.Size = New System.Drawing.Size(314, 40)
        Me.ind_cl_tbx.TabIndex = 6
        '
        'nome_cl_tbx
        '
        Me.nome_cl_tbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nome_cl_tbx.Location = New System.Drawing.Point(234, 45)
        Me.nome_cl_tbx.Name = "nome_cl_tbx"
        Me.nome_cl_tbx.Size = New System.Drawing.Size(314, 20)
        Me.nome_cl_tbx.TabIndex = 1
        '
        'no_cl_rb
        '
        Me.no_cl_rb.AutoSize = True
        Me.no_cl_rb.Location = New System.Drawing.Point(295, 336)
        Me.no_cl_rb.Name = "no_cl_rb"
        Me.no_cl_rb.Size = New System.Drawing.Size(39, 17)
        Me.no_cl_rb.TabIndex = 9
        Me.no_cl_rb.TabStop = True
        Me.no_cl_rb.Text = "No"
        Me.no_cl_rb.UseVisualStyleBackColor = True
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(119, 228)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(109, 13)
        Me.Label153.TabIndex = 11
        Me.Label153.Text = "Contatto telefonico (*)"
        '
        'si_cl_rb
        '
        Me.si_cl_rb.AutoSize = True
        Me.si_cl_rb.Location = New System.Drawing.Point(236, 336)
        Me.si_cl_rb.Name = "si_cl_rb"
        Me.si_cl_rb.Size = New System.Drawing.Size(34, 17)
        Me.si_cl_rb.TabIndex = 8
        Me.si_cl_rb.TabStop = True
        Me.si_cl_rb.Text = "Sì"
        Me.si_cl_rb.UseVisualStyleBackColor = True
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(166, 88)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(65, 13)
        Me.Label151.TabIndex = 9
        Me.Label151.Text = "Cognome (*)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 268)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(216, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Il cliente si è rivolto a me su suggerimento di:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(183, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Email (*)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(140, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Indirizzo completo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(183, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nome (*)"
        '
        'tb_ani1
        '
        Me.tb_ani1.BackColor = System.Drawing.SystemColors.Control
        Me.tb_ani1.Controls.Add(Me.BT_agg_tab_animale)
        Me.tb_ani1.Controls.Add(Me.P_con_ani)
        Me.tb_ani1.Location = New System.Drawing.Point(4, 22)
        Me.tb_ani1.Name = "tb_ani1"
        Me.tb_ani1.Padding = New System.Windows.Forms.Padding(3)
        Me.tb_ani1.Size = New System.Drawing.Size(742, 607)
        Me.tb_ani1.TabIndex = 1
        Me.tb_ani1.Text = "Animali"
        '
        'BT_agg_tab_animale
        '
        Me.BT_agg_tab_animale.BackgroundImage = My.Resources.Resources.plus_304947_960_720
        Me.BT_agg_tab_animale.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BT_agg_tab_animale.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BT_agg_tab_animale.Location = New System.Drawing.Point(5, 6)
        Me.BT_agg_tab_animale.Name = "BT_agg_tab_animale"
        Me.BT_agg_tab_animale.Size = New System.Drawing.Size(25, 25)
        Me.BT_agg_tab_animale.TabIndex = 74
        Me.BT_agg_tab_animale.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.BT_agg_tab_animale.UseVisualStyleBackColor = True
        '
        'P_con_ani
        '
        Me.P_con_ani.Controls.Add(Me.CB_att_fis_txt)
        Me.P_con_ani.Controls.Add(Me.Label29)
        Me.P_con_ani.Controls.Add(Me.dieto_ani_tbx)
        Me.P_con_ani.Controls.Add(Me.Label14)
        Me.P_con_ani.Controls.Add(Me.GB_cibo_fresco)
        Me.P_con_ani.Controls.Add(Me.Ff_ani_cbx)
        Me.P_con_ani.Controls.Add(Me.Label22)
        Me.P_con_ani.Controls.Add(Me.Label43)
        Me.P_con_ani.Controls.Add(Me.dieto_ani_cbx)
        Me.P_con_ani.Controls.Add(Me.femmina_ani_rb)
        Me.P_con_ani.Controls.Add(Me.maschio_ani_rb)
        Me.P_con_ani.Controls.Add(Me.peso_medio_ad_tb)
        Me.P_con_ani.Controls.Add(Me.GB_cibo_secco_marca)
        Me.P_con_ani.Controls.Add(Me.Label15)
        Me.P_con_ani.Controls.Add(Me.Label5)
        Me.P_con_ani.Controls.Add(Me.stato_fisio_CB)
        Me.P_con_ani.Controls.Add(Me.CB_cibo)
        Me.P_con_ani.Controls.Add(Me.Label18)
        Me.P_con_ani.Controls.Add(Me.Label46)
        Me.P_con_ani.Controls.Add(Me.tip_razza_ani_CB)
        Me.P_con_ani.Controls.Add(Me.nome_ani_tbx)
        Me.P_con_ani.Controls.Add(Me.Label8)
        Me.P_con_ani.Controls.Add(Me.Label30)
        Me.P_con_ani.Controls.Add(Me.specie_ani_tb)
        Me.P_con_ani.Controls.Add(Me.specie_ani_CB)
        Me.P_con_ani.Controls.Add(Me.note_ani_vis_bt)
        Me.P_con_ani.Controls.Add(Me.a_d_old_tbx)
        Me.P_con_ani.Controls.Add(Me.a_d12_tbx)
        Me.P_con_ani.Controls.Add(Me.t_all_tbx)
        Me.P_con_ani.Controls.Add(Me.dermo_old_tbx)
        Me.P_con_ani.Controls.Add(Me.tbx_dermo12)
        Me.P_con_ani.Controls.Add(Me.para_tbx)
        Me.P_con_ani.Controls.Add(Me.gastro_old_tbx)
        Me.P_con_ani.Controls.Add(Me.ck_12mesi_tbx)
        Me.P_con_ani.Controls.Add(Me.peso_ani_tb)
        Me.P_con_ani.Controls.Add(Me.eta_ani_tbx)
        Me.P_con_ani.Controls.Add(Me.razza_ani_tbx)
        Me.P_con_ani.Controls.Add(Me.CK_a_d12)
        Me.P_con_ani.Controls.Add(Me.Label28)
        Me.P_con_ani.Controls.Add(Me.CK_t_all)
        Me.P_con_ani.Controls.Add(Me.Label27)
        Me.P_con_ani.Controls.Add(Me.Label26)
        Me.P_con_ani.Controls.Add(Me.Label25)
        Me.P_con_ani.Controls.Add(Me.ck_dermo12)
        Me.P_con_ani.Controls.Add(Me.Label24)
        Me.P_con_ani.Controls.Add(Me.Label23)
        Me.P_con_ani.Controls.Add(Me.Label20)
        Me.P_con_ani.Controls.Add(Me.CK_12mesi)
        Me.P_con_ani.Controls.Add(Me.Label16)
        Me.P_con_ani.Controls.Add(Me.CB_att_fis)
        Me.P_con_ani.Controls.Add(Me.Label12)
        Me.P_con_ani.Controls.Add(Me.Label11)
        Me.P_con_ani.Controls.Add(Me.Label10)
        Me.P_con_ani.Controls.Add(Me.Label9)
        Me.P_con_ani.Controls.Add(Me.GB_cibo_umido_marca)
        Me.P_con_ani.Controls.Add(Me.Text_cibo)
        Me.P_con_ani.Enabled = False
        Me.P_con_ani.Location = New System.Drawing.Point(1, 31)
        Me.P_con_ani.Name = "P_con_ani"
        Me.P_con_ani.Size = New System.Drawing.Size(735, 535)
        Me.P_con_ani.TabIndex = 73
        '
        'CB_att_fis_txt
        '
        Me.CB_att_fis_txt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CB_att_fis_txt.Location = New System.Drawing.Point(285, 104)
        Me.CB_att_fis_txt.Name = "CB_att_fis_txt"
        Me.CB_att_fis_txt.Size = New System.Drawing.Size(238, 20)
        Me.CB_att_fis_txt.TabIndex = 100
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(560, 231)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(125, 13)
        Me.Label29.TabIndex = 62
        Me.Label29.Text = "Altri disturbi ultimi 12 mesi"
        '
        'dieto_ani_tbx
        '
        Me.dieto_ani_tbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dieto_ani_tbx.Location = New System.Drawing.Point(299, 197)
        Me.dieto_ani_tbx.Name = "dieto_ani_tbx"
        Me.dieto_ani_tbx.Size = New System.Drawing.Size(199, 20)
        Me.dieto_ani_tbx.TabIndex = 41
        Me.dieto_ani_tbx.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(22, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(63, 13)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Forma fisica"
        '
        'GB_cibo_fresco
        '
        Me.GB_cibo_fresco.Controls.Add(Me.Text_cibo_fresco)
        Me.GB_cibo_fresco.Controls.Add(Me.CB_cibo_fresco_tipo)
        Me.GB_cibo_fresco.Controls.Add(Me.Label21)
        Me.GB_cibo_fresco.Location = New System.Drawing.Point(42, 159)
        Me.GB_cibo_fresco.Name = "GB_cibo_fresco"
        Me.GB_cibo_fresco.Size = New System.Drawing.Size(692, 34)
        Me.GB_cibo_fresco.TabIndex = 46
        '
        'Text_cibo_fresco
        '
        Me.Text_cibo_fresco.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_cibo_fresco.Enabled = False
        Me.Text_cibo_fresco.Location = New System.Drawing.Point(358, 7)
        Me.Text_cibo_fresco.Name = "Text_cibo_fresco"
        Me.Text_cibo_fresco.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Text_cibo_fresco.Size = New System.Drawing.Size(222, 20)
        Me.Text_cibo_fresco.TabIndex = 38
        Me.Text_cibo_fresco.TabStop = False
        '
        'CB_cibo_fresco_tipo
        '
        Me.CB_cibo_fresco_tipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_cibo_fresco_tipo.FormattingEnabled = True
        Me.CB_cibo_fresco_tipo.Items.AddRange(New Object() {"BARF, RAW o altra dieta a crudo", "Paleodieta", "Casalinga", "Generica dieta con cibo fresco", "Altro"})
        Me.CB_cibo_fresco_tipo.Location = New System.Drawing.Point(151, 7)
        Me.CB_cibo_fresco_tipo.Name = "CB_cibo_fresco_tipo"
        Me.CB_cibo_fresco_tipo.Size = New System.Drawing.Size(201, 21)
        Me.CB_cibo_fresco_tipo.TabIndex = 37
        Me.CB_cibo_fresco_tipo.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(29, 10)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(116, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "Tipologia di cibo fresco"
        '
        'Ff_ani_cbx
        '
        Me.Ff_ani_cbx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Ff_ani_cbx.FormattingEnabled = True
        Me.Ff_ani_cbx.Items.AddRange(New Object() {"Molto magro", "Magro", "Normopeso", "Sovrappeso", "Obeso"})
        Me.Ff_ani_cbx.Location = New System.Drawing.Point(91, 70)
        Me.Ff_ani_cbx.Name = "Ff_ani_cbx"
        Me.Ff_ani_cbx.Size = New System.Drawing.Size(188, 21)
        Me.Ff_ani_cbx.TabIndex = 11
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(83, 200)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(103, 13)
        Me.Label22.TabIndex = 39
        Me.Label22.Text = "Dieta consigliata da:"
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(335, 11)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(36, 13)
        Me.Label43.TabIndex = 70
        Me.Label43.Text = "Sesso"
        '
        'dieto_ani_cbx
        '
        Me.dieto_ani_cbx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.dieto_ani_cbx.FormattingEnabled = True
        Me.dieto_ani_cbx.Items.AddRange(New Object() {"Fai da te", "Veterinario", "Altro"})
        Me.dieto_ani_cbx.Location = New System.Drawing.Point(193, 197)
        Me.dieto_ani_cbx.Name = "dieto_ani_cbx"
        Me.dieto_ani_cbx.Size = New System.Drawing.Size(100, 21)
        Me.dieto_ani_cbx.TabIndex = 20
        Me.dieto_ani_cbx.TabStop = False
        '
        'femmina_ani_rb
        '
        Me.femmina_ani_rb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.femmina_ani_rb.AutoSize = True
        Me.femmina_ani_rb.Location = New System.Drawing.Point(429, 9)
        Me.femmina_ani_rb.Name = "femmina_ani_rb"
        Me.femmina_ani_rb.Size = New System.Drawing.Size(31, 17)
        Me.femmina_ani_rb.TabIndex = 3
        Me.femmina_ani_rb.TabStop = True
        Me.femmina_ani_rb.Text = "F"
        Me.femmina_ani_rb.UseVisualStyleBackColor = True
        '
        'maschio_ani_rb
        '
        Me.maschio_ani_rb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.maschio_ani_rb.AutoSize = True
        Me.maschio_ani_rb.Location = New System.Drawing.Point(385, 9)
        Me.maschio_ani_rb.Name = "maschio_ani_rb"
        Me.maschio_ani_rb.Size = New System.Drawing.Size(34, 17)
        Me.maschio_ani_rb.TabIndex = 2
        Me.maschio_ani_rb.TabStop = True
        Me.maschio_ani_rb.Text = "M"
        Me.maschio_ani_rb.UseVisualStyleBackColor = True
        '
        'peso_medio_ad_tb
        '
        Me.peso_medio_ad_tb.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.peso_medio_ad_tb.Location = New System.Drawing.Point(676, 103)
        Me.peso_medio_ad_tb.Name = "peso_medio_ad_tb"
        Me.peso_medio_ad_tb.Size = New System.Drawing.Size(51, 20)
        Me.peso_medio_ad_tb.TabIndex = 12
        '
        'GB_cibo_secco_marca
        '
        Me.GB_cibo_secco_marca.Controls.Add(Me.Text_cibo_secco_marca)
        Me.GB_cibo_secco_marca.Controls.Add(Me.Label19)
        Me.GB_cibo_secco_marca.Location = New System.Drawing.Point(400, 160)
        Me.GB_cibo_secco_marca.Name = "GB_cibo_secco_marca"
        Me.GB_cibo_secco_marca.Size = New System.Drawing.Size(335, 36)
        Me.GB_cibo_secco_marca.TabIndex = 45
        Me.GB_cibo_secco_marca.Visible = False
        '
        'Text_cibo_secco_marca
        '
        Me.Text_cibo_secco_marca.Location = New System.Drawing.Point(94, 8)
        Me.Text_cibo_secco_marca.Name = "Text_cibo_secco_marca"
        Me.Text_cibo_secco_marca.Size = New System.Drawing.Size(228, 20)
        Me.Text_cibo_secco_marca.TabIndex = 32
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(19, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 13)
        Me.Label19.TabIndex = 31
        Me.Label19.Text = "Marca secco"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(542, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(129, 13)
        Me.Label15.TabIndex = 78
        Me.Label15.Text = "Peso adulto medio (Kg) (*)"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(315, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 13)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "Stato fisiologico (*)"
        '
        'stato_fisio_CB
        '
        Me.stato_fisio_CB.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.stato_fisio_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.stato_fisio_CB.FormattingEnabled = True
        Me.stato_fisio_CB.Items.AddRange(New Object() {"In svezzamento", "Cucciolo", "Adulto", "Seconda metà gestazione", "Allattamento", "Sterilizzato"})
        Me.stato_fisio_CB.Location = New System.Drawing.Point(413, 71)
        Me.stato_fisio_CB.Name = "stato_fisio_CB"
        Me.stato_fisio_CB.Size = New System.Drawing.Size(159, 21)
        Me.stato_fisio_CB.TabIndex = 9
        '
        'CB_cibo
        '
        Me.CB_cibo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_cibo.FormattingEnabled = True
        Me.CB_cibo.Items.AddRange(New Object() {"Commerciale secco", "Commerciale umido", "Commerciale secco e umido", "Cibo fresco", "Altro"})
        Me.CB_cibo.Location = New System.Drawing.Point(193, 135)
        Me.CB_cibo.Name = "CB_cibo"
        Me.CB_cibo.Size = New System.Drawing.Size(201, 21)
        Me.CB_cibo.TabIndex = 13
        Me.CB_cibo.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 138)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(170, 13)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "Tipologia dell'attuale alimentazione"
        '
        'Label46
        '
        Me.Label46.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(407, 42)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(102, 13)
        Me.Label46.TabIndex = 74
        Me.Label46.Text = "Tipologia di razza (*)"
        '
        'tip_razza_ani_CB
        '
        Me.tip_razza_ani_CB.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tip_razza_ani_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tip_razza_ani_CB.FormattingEnabled = True
        Me.tip_razza_ani_CB.Items.AddRange(New Object() {"Nordiche", "Razze predisposte ad obesità", "Razze predisposte al dimagrimento", "Tutte le altre razze"})
        Me.tip_razza_ani_CB.Location = New System.Drawing.Point(515, 39)
        Me.tip_razza_ani_CB.Name = "tip_razza_ani_CB"
        Me.tip_razza_ani_CB.Size = New System.Drawing.Size(212, 21)
        Me.tip_razza_ani_CB.TabIndex = 7
        '
        'nome_ani_tbx
        '
        Me.nome_ani_tbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nome_ani_tbx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nome_ani_tbx.Location = New System.Drawing.Point(73, 7)
        Me.nome_ani_tbx.Name = "nome_ani_tbx"
        Me.nome_ani_tbx.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.nome_ani_tbx.Size = New System.Drawing.Size(227, 20)
        Me.nome_ani_tbx.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(19, 11)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Nome (*)"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(560, 378)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(165, 13)
        Me.Label30.TabIndex = 65
        Me.Label30.Text = "Altri problemi di salute nel passato"
        '
        'specie_ani_tb
        '
        Me.specie_ani_tb.Enabled = False
        Me.specie_ani_tb.Location = New System.Drawing.Point(154, 39)
        Me.specie_ani_tb.Name = "specie_ani_tb"
        Me.specie_ani_tb.Size = New System.Drawing.Size(91, 20)
        Me.specie_ani_tb.TabIndex = 99
        Me.specie_ani_tb.TabStop = False
        '
        'specie_ani_CB
        '
        Me.specie_ani_CB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.specie_ani_CB.FormattingEnabled = True
        Me.specie_ani_CB.Items.AddRange(New Object() {"Cane", "Gatto", "Altro"})
        Me.specie_ani_CB.Location = New System.Drawing.Point(73, 39)
        Me.specie_ani_CB.Name = "specie_ani_CB"
        Me.specie_ani_CB.Size = New System.Drawing.Size(73, 21)
        Me.specie_ani_CB.TabIndex = 5
        '
        'note_ani_vis_bt
        '
        Me.note_ani_vis_bt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.note_ani_vis_bt.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.note_ani_vis_bt.Location = New System.Drawing.Point(563, 492)
        Me.note_ani_vis_bt.Name = "note_ani_vis_bt"
        Me.note_ani_vis_bt.Size = New System.Drawing.Size(164, 36)
        Me.note_ani_vis_bt.TabIndex = 99
        Me.note_ani_vis_bt.TabStop = False
        Me.note_ani_vis_bt.Text = "Note"
        Me.note_ani_vis_bt.UseVisualStyleBackColor = False
        '
        'a_d_old_tbx
        '
        Me.a_d_old_tbx.Location = New System.Drawing.Point(562, 394)
        Me.a_d_old_tbx.Multiline = True
        Me.a_d_old_tbx.Name = "a_d_old_tbx"
        Me.a_d_old_tbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.a_d_old_tbx.Size = New System.Drawing.Size(165, 92)
        Me.a_d_old_tbx.TabIndex = 99
        Me.a_d_old_tbx.TabStop = False
        '
        'a_d12_tbx
        '
        Me.a_d12_tbx.Location = New System.Drawing.Point(568, 330)
        Me.a_d12_tbx.Multiline = True
        Me.a_d12_tbx.Name = "a_d12_tbx"
        Me.a_d12_tbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.a_d12_tbx.Size = New System.Drawing.Size(153, 36)
        Me.a_d12_tbx.TabIndex = 64
        Me.a_d12_tbx.TabStop = False
        '
        't_all_tbx
        '
        Me.t_all_tbx.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.t_all_tbx.Location = New System.Drawing.Point(385, 336)
        Me.t_all_tbx.Multiline = True
        Me.t_all_tbx.Name = "t_all_tbx"
        Me.t_all_tbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.t_all_tbx.Size = New System.Drawing.Size(156, 192)
        Me.t_all_tbx.TabIndex = 99
        Me.t_all_tbx.TabStop = False
        '
        'dermo_old_tbx
        '
        Me.dermo_old_tbx.Location = New System.Drawing.Point(199, 465)
        Me.dermo_old_tbx.Multiline = True
        Me.dermo_old_tbx.Name = "dermo_old_tbx"
        Me.dermo_old_tbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dermo_old_tbx.Size = New System.Drawing.Size(165, 63)
        Me.dermo_old_tbx.TabIndex = 99
        Me.dermo_old_tbx.TabStop = False
        '
        'tbx_dermo12
        '
        Me.tbx_dermo12.Location = New System.Drawing.Point(204, 405)
        Me.tbx_dermo12.Multiline = True
        Me.tbx_dermo12.Name = "tbx_dermo12"
        Me.tbx_dermo12.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.tbx_dermo12.Size = New System.Drawing.Size(153, 36)
        Me.tbx_dermo12.TabIndex = 55
        Me.tbx_dermo12.TabStop = False
        '
        'para_tbx
        '
        Me.para_tbx.Location = New System.Drawing.Point(13, 492)
        Me.para_tbx.Multiline = True
        Me.para_tbx.Name = "para_tbx"
        Me.para_tbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.para_tbx.Size = New System.Drawing.Size(165, 36)
        Me.para_tbx.TabIndex = 99
        Me.para_tbx.TabStop = False
        '
        'gastro_old_tbx
        '
        Me.gastro_old_tbx.Location = New System.Drawing.Point(13, 435)
        Me.gastro_old_tbx.Multiline = True
        Me.gastro_old_tbx.Name = "gastro_old_tbx"
        Me.gastro_old_tbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.gastro_old_tbx.Size = New System.Drawing.Size(165, 36)
        Me.gastro_old_tbx.TabIndex = 99
        Me.gastro_old_tbx.TabStop = False
        '
        'ck_12mesi_tbx
        '
        Me.ck_12mesi_tbx.Location = New System.Drawing.Point(19, 375)
        Me.ck_12mesi_tbx.Multiline = True
        Me.ck_12mesi_tbx.Name = "ck_12mesi_tbx"
        Me.ck_12mesi_tbx.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ck_12mesi_tbx.Size = New System.Drawing.Size(153, 36)
        Me.ck_12mesi_tbx.TabIndex = 99
        Me.ck_12mesi_tbx.TabStop = False
        '
        'peso_ani_tb
        '
        Me.peso_ani_tb.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.peso_ani_tb.Location = New System.Drawing.Point(676, 71)
        Me.peso_ani_tb.Name = "peso_ani_tb"
        Me.peso_ani_tb.Size = New System.Drawing.Size(51, 20)
        Me.peso_ani_tb.TabIndex = 10
        '
        'eta_ani_tbx
        '
        Me.eta_ani_tbx.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.eta_ani_tbx.Location = New System.Drawing.Point(662, 7)
        Me.eta_ani_tbx.Name = "eta_ani_tbx"
        Me.eta_ani_tbx.Size = New System.Drawing.Size(65, 20)
        Me.eta_ani_tbx.TabIndex = 4
        '
        'razza_ani_tbx
        '
        Me.razza_ani_tbx.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.razza_ani_tbx.Location = New System.Drawing.Point(306, 39)
        Me.razza_ani_tbx.Name = "razza_ani_tbx"
        Me.razza_ani_tbx.Size = New System.Drawing.Size(95, 20)
        Me.razza_ani_tbx.TabIndex = 6
        '
        'CK_a_d12
        '
        Me.CK_a_d12.CheckOnClick = True
        Me.CK_a_d12.FormattingEnabled = True
        Me.CK_a_d12.Items.AddRange(New Object() {"Otite ricorrente", "Lacrimazione eccessiva", "Problemi dentali", "Ghiandole perianali infiammate", "Altro:"})
        Me.CK_a_d12.Location = New System.Drawing.Point(562, 247)
        Me.CK_a_d12.Name = "CK_a_d12"
        Me.CK_a_d12.Size = New System.Drawing.Size(165, 124)
        Me.CK_a_d12.TabIndex = 99
        Me.CK_a_d12.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(382, 320)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(174, 13)
        Me.Label28.TabIndex = 60
        Me.Label28.Text = "Risulta positivo ai seguenti allergeni"
        '
        'CK_t_all
        '
        Me.CK_t_all.CheckOnClick = True
        Me.CK_t_all.FormattingEnabled = True
        Me.CK_t_all.Items.AddRange(New Object() {"Allergie ambientali", "Allergie alimentari", "Intolleranze alimentari", "Niente"})
        Me.CK_t_all.Location = New System.Drawing.Point(385, 247)
        Me.CK_t_all.Name = "CK_t_all"
        Me.CK_t_all.Size = New System.Drawing.Size(156, 64)
        Me.CK_t_all.TabIndex = 99
        Me.CK_t_all.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(382, 231)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(129, 13)
        Me.Label27.TabIndex = 58
        Me.Label27.Text = "Test allergie o intolleranze"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(196, 449)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(142, 13)
        Me.Label26.TabIndex = 56
        Me.Label26.Text = "Problemi cutanei nel passato"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(196, 231)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 13)
        Me.Label25.TabIndex = 54
        Me.Label25.Text = "Problemi cutanei ultimi 12 mesi"
        '
        'ck_dermo12
        '
        Me.ck_dermo12.CheckOnClick = True
        Me.ck_dermo12.FormattingEnabled = True
        Me.ck_dermo12.Items.AddRange(New Object() {"Dermatite", "Rossori", "Perdita di pelo", "Pelo untuoso", "Demodicosi", "Malassezia", "Diradamento del pelo", "Cisti interdigitali", "Niente", "Altro:"})
        Me.ck_dermo12.Location = New System.Drawing.Point(199, 247)
        Me.ck_dermo12.Name = "ck_dermo12"
        Me.ck_dermo12.Size = New System.Drawing.Size(165, 199)
        Me.ck_dermo12.TabIndex = 99
        Me.ck_dermo12.TabStop = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(5, 476)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(173, 13)
        Me.Label24.TabIndex = 51
        Me.Label24.Text = "Parassiti intestinali? Quali e quando"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(5, 419)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(168, 13)
        Me.Label23.TabIndex = 49
        Me.Label23.Text = "Disturbi gastrointestinali in passato"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(5, 231)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(182, 13)
        Me.Label20.TabIndex = 47
        Me.Label20.Text = "Disturbi gastrointestinali ultimi 12 mesi"
        '
        'CK_12mesi
        '
        Me.CK_12mesi.CheckOnClick = True
        Me.CK_12mesi.FormattingEnabled = True
        Me.CK_12mesi.Items.AddRange(New Object() {"Vomito", "Rigurgiti", "Flatulenza", "Feci molli", "Diarrea", "Alito pesante", "Non ha avuto sintomi", "Altro:"})
        Me.CK_12mesi.Location = New System.Drawing.Point(13, 247)
        Me.CK_12mesi.Name = "CK_12mesi"
        Me.CK_12mesi.Size = New System.Drawing.Size(165, 169)
        Me.CK_12mesi.TabIndex = 99
        Me.CK_12mesi.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 106)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 13)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "Attività fisica (*)"
        '
        'CB_att_fis
        '
        Me.CB_att_fis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_att_fis.FormattingEnabled = True
        Me.CB_att_fis.Items.AddRange(New Object() {"Inattività / vive in appartamento", "Attività media / può uscire", "Molto attivo /vive libero", "Sportivo"})
        Me.CB_att_fis.Location = New System.Drawing.Point(91, 103)
        Me.CB_att_fis.Name = "CB_att_fis"
        Me.CB_att_fis.Size = New System.Drawing.Size(188, 21)
        Me.CB_att_fis.TabIndex = 8
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(605, 74)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Peso (Kg) (*)"
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(590, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Età (mesi) (*)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 42)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Specie (*)"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(263, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Razza"
        '
        'GB_cibo_umido_marca
        '
        Me.GB_cibo_umido_marca.Controls.Add(Me.Label17)
        Me.GB_cibo_umido_marca.Controls.Add(Me.Text_cibo_umido_marca)
        Me.GB_cibo_umido_marca.Location = New System.Drawing.Point(400, 127)
        Me.GB_cibo_umido_marca.Name = "GB_cibo_umido_marca"
        Me.GB_cibo_umido_marca.Size = New System.Drawing.Size(334, 37)
        Me.GB_cibo_umido_marca.TabIndex = 46
        Me.GB_cibo_umido_marca.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(20, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(68, 13)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "Marca umido"
        '
        'Text_cibo_umido_marca
        '
        Me.Text_cibo_umido_marca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Text_cibo_umido_marca.Location = New System.Drawing.Point(94, 8)
        Me.Text_cibo_umido_marca.Name = "Text_cibo_umido_marca"
        Me.Text_cibo_umido_marca.Size = New System.Drawing.Size(228, 20)
        Me.Text_cibo_umido_marca.TabIndex = 32
        Me.Text_cibo_umido_marca.TabStop = False
        '
        'Text_cibo
        '
        Me.Text_cibo.Location = New System.Drawing.Point(414, 135)
        Me.Text_cibo.Name = "Text_cibo"
        Me.Text_cibo.Size = New System.Drawing.Size(222, 20)
        Me.Text_cibo.TabIndex = 35
        Me.Text_cibo.Visible = False
        '
        'ContextMenu_pumello
        '
        Me.ContextMenu_pumello.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.ContextMenu_pumello.Name = "ContextMenu_pumello"
        Me.ContextMenu_pumello.ShowImageMargin = False
        Me.ContextMenu_pumello.Size = New System.Drawing.Size(140, 48)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(139, 22)
        Me.ToolStripMenuItem1.Text = "Cancella animale"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(139, 22)
        Me.ToolStripMenuItem2.Text = "Duplica animale"
        '
        'Db_alimentazione_defDataSet
        '
        Me.Db_alimentazione_defDataSet.DataSetName = "db_alimentazione_defDataSet"
        Me.Db_alimentazione_defDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Tab_animaliTableAdapter
        '
        Me.Tab_animaliTableAdapter.ClearBeforeFill = True
        '
        'Tab_clientiTableAdapter
        '
        Me.Tab_clientiTableAdapter.ClearBeforeFill = True
        '
        'Tab_diete_tempTableAdapter
        '
        Me.Tab_diete_tempTableAdapter.ClearBeforeFill = True
        '
        'Tab_dieteTableAdapter
        '
        Me.Tab_dieteTableAdapter.ClearBeforeFill = True
        '
        'Tab_menu_tempTableAdapter
        '
        Me.Tab_menu_tempTableAdapter.ClearBeforeFill = True
        '
        'Tab_menuTableAdapter
        '
        Me.Tab_menuTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.tab_alimentiTableAdapter = Nothing
        Me.TableAdapterManager.tab_animaliTableAdapter = Me.Tab_animaliTableAdapter
        Me.TableAdapterManager.tab_clientiTableAdapter = Me.Tab_clientiTableAdapter
        Me.TableAdapterManager.tab_diete_tempTableAdapter = Me.Tab_diete_tempTableAdapter
        Me.TableAdapterManager.tab_dieteTableAdapter = Me.Tab_dieteTableAdapter
        Me.TableAdapterManager.tab_menu_tempTableAdapter = Me.Tab_menu_tempTableAdapter
        Me.TableAdapterManager.tab_menuTableAdapter = Me.Tab_menuTableAdapter
        Me.TableAdapterManager.UpdateOrder = PetBowlDiet.db_alimentazione_defDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'TabmenuBindingSource
        '
        Me.TabmenuBindingSource.DataMember = "tab_menu"
        Me.TabmenuBindingSource.DataSource = Me.Db_alimentazione_defDataSet
        '
        'TabdieteBindingSource
        '
        Me.TabdieteBindingSource.DataMember = "tab_diete"
        Me.TabdieteBindingSource.DataSource = Me.Db_alimentazione_defDataSet
        '
        'work
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(927, 681)
        Me.Controls.Add(Me.GB_nuova_dieta)
        Me.Controls.Add(Me.gb_nuovo)
        Me.Controls.Add(Me.Gb_cEc)
        Me.Controls.Add(Me.GB_nuova_dieta_opzioni)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1360, 720)
        Me.MinimumSize = New System.Drawing.Size(943, 720)
        Me.Name = "work"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pet Bowl Diet"
        Me.Gb_cEc.ResumeLayout(False)
        Me.Gb_cEc.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.Panello_cerca_cliente.ResumeLayout(False)
        Me.gb_dieta.ResumeLayout(False)
        CType(Me.DG_diete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_ante_dati.ResumeLayout(False)
        CType(Me.DG_clienti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_ante_dieta.ResumeLayout(False)
        CType(Me.riassunto_dieta_dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_dati.ResumeLayout(False)
        Me.Panel_cerca_animale.ResumeLayout(False)
        CType(Me.DG_Animali, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_nuova_dieta.ResumeLayout(False)
        Me.GB_nuova_dieta.PerformLayout()
        Me.info_dieta_gb.ResumeLayout(False)
        Me.info_dieta_gb.PerformLayout()
        CType(Me.ic_allerta_dieta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB_nuova_dieta_opzioni.ResumeLayout(False)
        Me.GB_nuova_dieta_opzioni.PerformLayout()
        Me.Panel_opzioni.ResumeLayout(False)
        Me.Panel_opzioni.PerformLayout()
        Me.GB_opz_cane.ResumeLayout(False)
        Me.GB_opz_cane.PerformLayout()
        Me.Panel_p100c_manuale.ResumeLayout(False)
        Me.Panel_p100c_manuale.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.dieta_msg_box.ResumeLayout(False)
        Me.dieta_msg_box.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fab_panel.ResumeLayout(False)
        Me.fab_panel.PerformLayout()
        Me.GB_opz_altro.ResumeLayout(False)
        Me.GB_opz_altro.PerformLayout()
        Me.Panel_p100a_manuale.ResumeLayout(False)
        Me.Panel_p100a_manuale.PerformLayout()
        Me.GB_opz_gatto.ResumeLayout(False)
        Me.GB_opz_gatto.PerformLayout()
        Me.Panel_p100g_manuale.ResumeLayout(False)
        Me.Panel_p100g_manuale.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.gb_nuovo.ResumeLayout(False)
        Me.gb_nuovo.PerformLayout()
        Me.tb_insert.ResumeLayout(False)
        Me.tb_cl1.ResumeLayout(False)
        Me.tb_cl1.PerformLayout()
        Me.GB_dati_fattura.ResumeLayout(False)
        Me.GB_dati_fattura.PerformLayout()
        Me.tb_ani1.ResumeLayout(False)
        Me.P_con_ani.ResumeLayout(False)
        Me.P_con_ani.PerformLayout()
        Me.GB_cibo_fresco.ResumeLayout(False)
        Me.GB_cibo_fresco.PerformLayout()
        Me.GB_cibo_secco_marca.ResumeLayout(False)
        Me.GB_cibo_secco_marca.PerformLayout()
        Me.GB_cibo_umido_marca.ResumeLayout(False)
        Me.GB_cibo_umido_marca.PerformLayout()
        Me.ContextMenu_pumello.ResumeLayout(False)
        CType(Me.Db_alimentazione_defDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabmenuBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabdieteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
