' Defines a typed DataSet with a nested table class that lays out a fixed schema and hands out
' strongly typed rows. InitClass builds the columns in a set order: an auto-numbered Integer ID,
' two String columns, then a long run of Single columns whose names end in a unit in parentheses
' (kcal, g, mg or ug). Every row is created through NewRowFromBuilder, so NewRow,
' Newtab_alimentiRow and loaded rows all come back as tab_alimentiRow, and GetRowType reports that
' same type. OnRowChanged lets the base DataTable notify its untyped listeners first, then raises
' the change again as the typed tab_alimentiRowChanged event.
Partial Public Class db_alimentazione_defDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_alimentiDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_alimentiRow)
        
        ''' <summary>
        ''' Builds the table schema by creating each DataColumn, storing it in its field and adding
        ''' it to the base Columns collection. Order matters: the position of each Add is the
        ''' column's ordinal, so anything reading rows by index (ItemArray, positional copies)
        ''' depends on this sequence. Constraints are applied only after every column exists. The
        ''' attributes mark the method as produced by the typed DataSet generator and make the
        ''' debugger step over it as non-user code.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            ' The key column is Integer. Its auto-numbering and non-null rule are set at the end
            ' of this method, after all columns are in place. The Nothing argument means no
            ' expression, so the column holds stored values rather than computed ones.
            ' MappingType.Element writes it as a child element when the DataSet is serialized to
            ' XML.
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            ' Plain String column. Its length limit of 255 is applied at the end of this method,
            ' so nothing constrains it before that point.
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            ' String column with no MaxLength assigned, so it keeps the DataColumn default of -1,
            ' meaning no length limit. Like every column except ID, it allows DBNull, because
            ' AllowDBNull is true unless changed.
            Me.columncategoria = New Global.System.Data.DataColumn("categoria", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncategoria)
            ' First of the numeric columns. From here to the end, every value column is Single,
            ' which keeps about seven significant digits. A value such as 1234.5678 is therefore
            ' held only approximately, and sums over many rows can drift in the last digits. The
            ' column name contains spaces and parentheses, so it cannot serve as a VB identifier;
            ' the field name replaces each such character with an underscore.
            Me._columnValore_energetico__kcal_ = New Global.System.Data.DataColumn("Valore energetico (kcal)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            ' These two ExtendedProperties record the field name and the original column name side
            ' by side. They are metadata only: they change no stored value or constraint, and they
            ' travel with the schema when it is written out.
            Me._columnValore_energetico__kcal_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnValore_energetico__kcal_")
            Me._columnValore_energetico__kcal_.ExtendedProperties.Add("Generator_UserColumnName", "Valore energetico (kcal)")
            MyBase.Columns.Add(Me._columnValore_energetico__kcal_)
            ' Gram-based column. Units are part of the column name, not the data, so code that
            ' reads the value must know the unit from the name. Here a value of 12.5 means 12.5 g.
            Me._columnAcqua__g_ = New Global.System.Data.DataColumn("Acqua (g)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcqua__g_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcqua__g_")
            Me._columnAcqua__g_.ExtendedProperties.Add("Generator_UserColumnName", "Acqua (g)")
            MyBase.Columns.Add(Me._columnAcqua__g_)
            Me._columnProteine__g_ = New Global.System.Data.DataColumn("Proteine (g)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnProteine__g_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnProteine__g_")
            Me._columnProteine__g_.ExtendedProperties.Add("Generator_UserColumnName", "Proteine (g)")
            MyBase.Columns.Add(Me._columnProteine__g_)
            Me._columnLipidi__g_ = New Global.System.Data.DataColumn("Lipidi (g)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnLipidi__g_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnLipidi__g_")
            Me._columnLipidi__g_.ExtendedProperties.Add("Generator_UserColumnName", "Lipidi (g)")
            MyBase.Columns.Add(Me._columnLipidi__g_)
            Me._columnCarboidrati__g_ = New Global.System.Data.DataColumn("Carboidrati (g)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnCarboidrati__g_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnCarboidrati__g_")
            Me._columnCarboidrati__g_.ExtendedProperties.Add("Generator_UserColumnName", "Carboidrati (g)")
            MyBase.Columns.Add(Me._columnCarboidrati__g_)
            Me._columnAmido__g_ = New Global.System.Data.DataColumn("Amido (g)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAmido__g_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAmido__g_")
            Me._columnAmido__g_.ExtendedProperties.Add("Generator_UserColumnName", "Amido (g)")
            MyBase.Columns.Add(Me._columnAmido__g_)
            Me._columnFibre__g_ = New Global.System.Data.DataColumn("Fibre (g)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnFibre__g_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnFibre__g_")
            Me._columnFibre__g_.ExtendedProperties.Add("Generator_UserColumnName", "Fibre (g)")
            MyBase.Columns.Add(Me._columnFibre__g_)
            ' Milligram columns start here. Mixing units across columns is deliberate in the
            ' schema, so a value of 400 in this column means 400 mg. Comparing it with a gram
            ' column needs a factor of 1000, giving 0.4 g.
            Me._columnSodio__mg_ = New Global.System.Data.DataColumn("Sodio (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnSodio__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnSodio__mg_")
            Me._columnSodio__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Sodio (mg)")
            MyBase.Columns.Add(Me._columnSodio__mg_)
            Me._columnPotassio__mg_ = New Global.System.Data.DataColumn("Potassio (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnPotassio__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnPotassio__mg_")
            Me._columnPotassio__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Potassio (mg)")
            MyBase.Columns.Add(Me._columnPotassio__mg_)
            Me._columnMagnesio__mg_ = New Global.System.Data.DataColumn("Magnesio (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnMagnesio__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnMagnesio__mg_")
            Me._columnMagnesio__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Magnesio (mg)")
            MyBase.Columns.Add(Me._columnMagnesio__mg_)
            Me._columnCalcio__mg_ = New Global.System.Data.DataColumn("Calcio (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnCalcio__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnCalcio__mg_")
            Me._columnCalcio__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Calcio (mg)")
            MyBase.Columns.Add(Me._columnCalcio__mg_)
            Me._columnManganese__mg_ = New Global.System.Data.DataColumn("Manganese (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnManganese__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnManganese__mg_")
            Me._columnManganese__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Manganese (mg)")
            MyBase.Columns.Add(Me._columnManganese__mg_)
            Me._columnFerro__mg_ = New Global.System.Data.DataColumn("Ferro (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnFerro__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnFerro__mg_")
            Me._columnFerro__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Ferro (mg)")
            MyBase.Columns.Add(Me._columnFerro__mg_)
            Me._columnRame__mg_ = New Global.System.Data.DataColumn("Rame (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnRame__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnRame__mg_")
            Me._columnRame__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Rame (mg)")
            MyBase.Columns.Add(Me._columnRame__mg_)
            ' Microgram column, while neighbouring mineral columns use mg. An amount of 2 mg
            ' entered here must be stored as 2000, since 1 mg is 1000 ug. Treating the figure as
            ' mg would make it 1000 times too large.
            Me._columnZinco__ug_ = New Global.System.Data.DataColumn("Zinco (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnZinco__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnZinco__ug_")
            Me._columnZinco__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Zinco (ug)")
            MyBase.Columns.Add(Me._columnZinco__ug_)
            Me._columnNichel__ug_ = New Global.System.Data.DataColumn("Nichel (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnNichel__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnNichel__ug_")
            Me._columnNichel__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Nichel (ug)")
            MyBase.Columns.Add(Me._columnNichel__ug_)
            Me._columnCromo__ug_ = New Global.System.Data.DataColumn("Cromo (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnCromo__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnCromo__ug_")
            Me._columnCromo__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Cromo (ug)")
            MyBase.Columns.Add(Me._columnCromo__ug_)
            Me._columnFosforo__mg_ = New Global.System.Data.DataColumn("Fosforo (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnFosforo__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnFosforo__mg_")
            Me._columnFosforo__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Fosforo (mg)")
            MyBase.Columns.Add(Me._columnFosforo__mg_)
            Me._columnSelenio__ug_ = New Global.System.Data.DataColumn("Selenio (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnSelenio__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnSelenio__ug_")
            Me._columnSelenio__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Selenio (ug)")
            MyBase.Columns.Add(Me._columnSelenio__ug_)
            ' Vitamin columns from here through Vitamina C are all in ug. A conversion helper that
            ' handles these columns must apply the ug factor to each one, not only to those that
            ' read like trace elements.
            Me._columnVitamina_A__ug_ = New Global.System.Data.DataColumn("Vitamina A (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnVitamina_A__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnVitamina_A__ug_")
            Me._columnVitamina_A__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Vitamina A (ug)")
            MyBase.Columns.Add(Me._columnVitamina_A__ug_)
            Me._columnVitamina_D__ug_ = New Global.System.Data.DataColumn("Vitamina D (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnVitamina_D__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnVitamina_D__ug_")
            Me._columnVitamina_D__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Vitamina D (ug)")
            MyBase.Columns.Add(Me._columnVitamina_D__ug_)
            Me._columnVitamina_E__ug_ = New Global.System.Data.DataColumn("Vitamina E (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnVitamina_E__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnVitamina_E__ug_")
            Me._columnVitamina_E__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Vitamina E (ug)")
            MyBase.Columns.Add(Me._columnVitamina_E__ug_)
            Me._columnVitamina_K__ug_ = New Global.System.Data.DataColumn("Vitamina K (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnVitamina_K__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnVitamina_K__ug_")
            Me._columnVitamina_K__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Vitamina K (ug)")
            MyBase.Columns.Add(Me._columnVitamina_K__ug_)
            Me._columnVitamina_B1__ug_ = New Global.System.Data.DataColumn("Vitamina B1 (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnVitamina_B1__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnVitamina_B1__ug_")
            Me._columnVitamina_B1__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Vitamina B1 (ug)")
            MyBase.Columns.Add(Me._columnVitamina_B1__ug_)
            Me._columnVitamina_B2__ug_ = New Global.System.Data.DataColumn("Vitamina B2 (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnVitamina_B2__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnVitamina_B2__ug_")
            Me._columnVitamina_B2__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Vitamina B2 (ug)")
            MyBase.Columns.Add(Me._columnVitamina_B2__ug_)
            Me._columnNicotinamide__ug_ = New Global.System.Data.DataColumn("Nicotinamide (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnNicotinamide__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnNicotinamide__ug_")
            Me._columnNicotinamide__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Nicotinamide (ug)")
            MyBase.Columns.Add(Me._columnNicotinamide__ug_)
            Me._columnAcido_pantotenico__ug_ = New Global.System.Data.DataColumn("Acido pantotenico (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcido_pantotenico__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcido_pantotenico__ug_")
            Me._columnAcido_pantotenico__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Acido pantotenico (ug)")
            MyBase.Columns.Add(Me._columnAcido_pantotenico__ug_)
            Me._columnVitamina_B6__ug_ = New Global.System.Data.DataColumn("Vitamina B6 (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnVitamina_B6__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnVitamina_B6__ug_")
            Me._columnVitamina_B6__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Vitamina B6 (ug)")
            MyBase.Columns.Add(Me._columnVitamina_B6__ug_)
            Me._columnBiotina__ug_ = New Global.System.Data.DataColumn("Biotina (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnBiotina__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnBiotina__ug_")
            Me._columnBiotina__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Biotina (ug)")
            MyBase.Columns.Add(Me._columnBiotina__ug_)
            Me._columnFolacina__ug_ = New Global.System.Data.DataColumn("Folacina (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnFolacina__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnFolacina__ug_")
            Me._columnFolacina__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Folacina (ug)")
            MyBase.Columns.Add(Me._columnFolacina__ug_)
            Me._columnVitamina_B12__ug_ = New Global.System.Data.DataColumn("Vitamina B12 (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnVitamina_B12__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnVitamina_B12__ug_")
            Me._columnVitamina_B12__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Vitamina B12 (ug)")
            MyBase.Columns.Add(Me._columnVitamina_B12__ug_)
            ' Also in ug, so a quantity commonly given in mg must be scaled up. For example, 30 mg
            ' is stored as 30000.
            Me._columnVitamina_C__ug_ = New Global.System.Data.DataColumn("Vitamina C (ug)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnVitamina_C__ug_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnVitamina_C__ug_")
            Me._columnVitamina_C__ug_.ExtendedProperties.Add("Generator_UserColumnName", "Vitamina C (ug)")
            MyBase.Columns.Add(Me._columnVitamina_C__ug_)
            ' Amino acid columns switch back to mg. Each of them follows the same pattern as
            ' above: create the column, record the two name properties, then append it in order.
            Me._columnArginina__mg_ = New Global.System.Data.DataColumn("Arginina (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnArginina__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnArginina__mg_")
            Me._columnArginina__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Arginina (mg)")
            MyBase.Columns.Add(Me._columnArginina__mg_)
            Me._columnIstidina__mg_ = New Global.System.Data.DataColumn("Istidina (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnIstidina__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnIstidina__mg_")
            Me._columnIstidina__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Istidina (mg)")
            MyBase.Columns.Add(Me._columnIstidina__mg_)
            Me._columnIsoleucina__mg_ = New Global.System.Data.DataColumn("Isoleucina (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnIsoleucina__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnIsoleucina__mg_")
            Me._columnIsoleucina__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Isoleucina (mg)")
            MyBase.Columns.Add(Me._columnIsoleucina__mg_)
            Me._columnLeucina__mg_ = New Global.System.Data.DataColumn("Leucina (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnLeucina__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnLeucina__mg_")
            Me._columnLeucina__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Leucina (mg)")
            MyBase.Columns.Add(Me._columnLeucina__mg_)
            Me._columnLisina__mg_ = New Global.System.Data.DataColumn("Lisina (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnLisina__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnLisina__mg_")
            Me._columnLisina__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Lisina (mg)")
            MyBase.Columns.Add(Me._columnLisina__mg_)
            Me._columnMetionina__mg_ = New Global.System.Data.DataColumn("Metionina (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnMetionina__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnMetionina__mg_")
            Me._columnMetionina__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Metionina (mg)")
            MyBase.Columns.Add(Me._columnMetionina__mg_)
            Me._columnFenilalanina__mg_ = New Global.System.Data.DataColumn("Fenilalanina (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnFenilalanina__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnFenilalanina__mg_")
            Me._columnFenilalanina__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Fenilalanina (mg)")
            MyBase.Columns.Add(Me._columnFenilalanina__mg_)
            Me._columnTreonina__mg_ = New Global.System.Data.DataColumn("Treonina (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnTreonina__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnTreonina__mg_")
            Me._columnTreonina__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Treonina (mg)")
            MyBase.Columns.Add(Me._columnTreonina__mg_)
            Me._columnTriptofano__mg_ = New Global.System.Data.DataColumn("Triptofano (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnTriptofano__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnTriptofano__mg_")
            Me._columnTriptofano__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Triptofano (mg)")
            MyBase.Columns.Add(Me._columnTriptofano__mg_)
            Me._columnTirosina__mg_ = New Global.System.Data.DataColumn("Tirosina (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnTirosina__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnTirosina__mg_")
            Me._columnTirosina__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Tirosina (mg)")
            MyBase.Columns.Add(Me._columnTirosina__mg_)
            Me._columnValina__mg_ = New Global.System.Data.DataColumn("Valina (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnValina__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnValina__mg_")
            Me._columnValina__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Valina (mg)")
            MyBase.Columns.Add(Me._columnValina__mg_)
            Me._columnTaurina__mg_ = New Global.System.Data.DataColumn("Taurina (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnTaurina__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnTaurina__mg_")
            Me._columnTaurina__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Taurina (mg)")
            MyBase.Columns.Add(Me._columnTaurina__mg_)
            ' Gram-based fat totals, followed by individual fatty acid columns in mg. Adding one
            ' of these totals to one of those individual columns means first converting one side,
            ' for example 1.2 g to 1200 mg.
            Me._columnAcidi_grassi_polinsaturi__g_ = New Global.System.Data.DataColumn("Acidi grassi polinsaturi (g)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcidi_grassi_polinsaturi__g_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcidi_grassi_polinsaturi__g_")
            Me._columnAcidi_grassi_polinsaturi__g_.ExtendedProperties.Add("Generator_UserColumnName", "Acidi grassi polinsaturi (g)")
            MyBase.Columns.Add(Me._columnAcidi_grassi_polinsaturi__g_)
            Me._columnAcidi_grassi_saturi__g_ = New Global.System.Data.DataColumn("Acidi grassi saturi (g)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcidi_grassi_saturi__g_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcidi_grassi_saturi__g_")
            Me._columnAcidi_grassi_saturi__g_.ExtendedProperties.Add("Generator_UserColumnName", "Acidi grassi saturi (g)")
            MyBase.Columns.Add(Me._columnAcidi_grassi_saturi__g_)
            Me._columnAcido_palmitoleico__mg_ = New Global.System.Data.DataColumn("Acido palmitoleico (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcido_palmitoleico__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcido_palmitoleico__mg_")
            Me._columnAcido_palmitoleico__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Acido palmitoleico (mg)")
            MyBase.Columns.Add(Me._columnAcido_palmitoleico__mg_)
            Me._columnAcido_stearico__mg_ = New Global.System.Data.DataColumn("Acido stearico (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcido_stearico__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcido_stearico__mg_")
            Me._columnAcido_stearico__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Acido stearico (mg)")
            MyBase.Columns.Add(Me._columnAcido_stearico__mg_)
            Me._columnAcido_oleico__mg_ = New Global.System.Data.DataColumn("Acido oleico (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcido_oleico__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcido_oleico__mg_")
            Me._columnAcido_oleico__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Acido oleico (mg)")
            MyBase.Columns.Add(Me._columnAcido_oleico__mg_)
            Me._columnAcido_linoleico__mg_ = New Global.System.Data.DataColumn("Acido linoleico (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcido_linoleico__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcido_linoleico__mg_")
            Me._columnAcido_linoleico__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Acido linoleico (mg)")
            MyBase.Columns.Add(Me._columnAcido_linoleico__mg_)
            Me._columnAcido_linolenico__mg_ = New Global.System.Data.DataColumn("Acido linolenico (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcido_linolenico__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcido_linolenico__mg_")
            Me._columnAcido_linolenico__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Acido linolenico (mg)")
            MyBase.Columns.Add(Me._columnAcido_linolenico__mg_)
            Me._columnAcido_arachidonico__mg_ = New Global.System.Data.DataColumn("Acido arachidonico (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcido_arachidonico__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcido_arachidonico__mg_")
            Me._columnAcido_arachidonico__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Acido arachidonico (mg)")
            MyBase.Columns.Add(Me._columnAcido_arachidonico__mg_)
            ' The name holds two parenthesised groups, so the sanitised field name ends with three
            ' underscores in a row. That is where the space, the closing parenthesis and the next
            ' opening parenthesis meet. Code that looks the column up by name must use the exact
            ' text string, not the field name.
            Me._columnAcido_eicosapentaenoico__EPA___mg_ = New Global.System.Data.DataColumn("Acido eicosapentaenoico (EPA) (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcido_eicosapentaenoico__EPA___mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcido_eicosapentaenoico__EPA___mg_")
            Me._columnAcido_eicosapentaenoico__EPA___mg_.ExtendedProperties.Add("Generator_UserColumnName", "Acido eicosapentaenoico (EPA) (mg)")
            MyBase.Columns.Add(Me._columnAcido_eicosapentaenoico__EPA___mg_)
            Me._columnAcido_docosaesaeico__DHA___mg_ = New Global.System.Data.DataColumn("Acido docosaesaeico (DHA) (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcido_docosaesaeico__DHA___mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcido_docosaesaeico__DHA___mg_")
            Me._columnAcido_docosaesaeico__DHA___mg_.ExtendedProperties.Add("Generator_UserColumnName", "Acido docosaesaeico (DHA) (mg)")
            MyBase.Columns.Add(Me._columnAcido_docosaesaeico__DHA___mg_)
            ' Milligram column like the amino acid group. Its ordinal follows all the fatty acid
            ' columns, so inserting a new column earlier in this method would shift its index.
            Me._columnColesterolo__mg_ = New Global.System.Data.DataColumn("Colesterolo (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnColesterolo__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnColesterolo__mg_")
            Me._columnColesterolo__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Colesterolo (mg)")
            MyBase.Columns.Add(Me._columnColesterolo__mg_)
            Me._columnAcido_ossalico__mg_ = New Global.System.Data.DataColumn("Acido ossalico (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnAcido_ossalico__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnAcido_ossalico__mg_")
            Me._columnAcido_ossalico__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Acido ossalico (mg)")
            MyBase.Columns.Add(Me._columnAcido_ossalico__mg_)
            ' Last column added, so it has the highest ordinal. A new nutrient column appended
            ' after it keeps every existing index unchanged, whereas inserting one earlier would
            ' shift everything after it.
            Me._columnPurine__mg_ = New Global.System.Data.DataColumn("Purine (mg)", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me._columnPurine__mg_.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "_columnPurine__mg_")
            Me._columnPurine__mg_.ExtendedProperties.Add("Generator_UserColumnName", "Purine (mg)")
            MyBase.Columns.Add(Me._columnPurine__mg_)
            ' Makes ID number itself: with seed 1 and the default step of 1, rows added without an
            ' explicit ID get 1, 2, 3 and so on. The numbering is kept by the in-memory table, so
            ' values coming from a database fill are taken as supplied.
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = 1
            ' ID may not be DBNull. Together with auto-numbering, this means a new row gets a
            ' value without the caller setting it. Explicitly assigning DBNull to ID is refused by
            ' the column.
            Me.columnID.AllowDBNull = false
            ' Caps the Nome text at 255 characters. A longer string is rejected when assigned to
            ' the column, rather than being cut short.
            Me.columnNome.MaxLength = 255
        End Sub
        
        ''' <summary>
        ''' Typed counterpart of NewRow. The returned row is detached: it holds the table's schema
        ''' but is not in Rows until it is added, so setting its values raises no RowChanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function Newtab_alimentiRow() As tab_alimentiRow
            ' The cast cannot fail, because NewRow builds its row through the NewRowFromBuilder
            ' override below, which always returns a tab_alimentiRow.
            Return CType(Me.NewRow,tab_alimentiRow)
        End Function
        
        ''' <summary>
        ''' DataTable calls this factory for every row it creates, whether through NewRow or while
        ''' loading data. Returning the typed row here is what guarantees that every row in the
        ''' table is a tab_alimentiRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' The builder carries the table context the row needs. Passing it straight to the row
            ' constructor ties the new row to this table and its columns.
            Return New tab_alimentiRow(builder)
        End Function
        
        ''' <summary>
        ''' Reports the row class to the base table, which uses it when it needs arrays of rows of
        ''' the right element type.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Must stay in step with NewRowFromBuilder. If the two named different types, typed
            ' row arrays and the rows actually created would disagree.
            Return GetType(tab_alimentiRow)
        End Function
        
        ''' <summary>
        ''' Handles each row change: add, change, delete, commit and rollback all arrive here with
        ''' their action in e.Action.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Calling the base first makes the untyped RowChanged handlers run before the typed
            ' event. Skipping this call would silence every listener attached to the plain
            ' DataTable event.
            MyBase.OnRowChanged(e)
            ' Tests the event's hidden backing delegate, so the typed event-args object is built
            ' only when at least one handler is attached.
            If (Not (Me.tab_alimentiRowChangedEvent) Is Nothing) Then
                ' The cast to tab_alimentiRow holds because every row is created by the factory
                ' above. The action is passed on unchanged, so typed handlers see the same Add,
                ' Change or Delete value as untyped ones.
                RaiseEvent tab_alimentiRowChanged(Me, New tab_alimentiRowChangeEvent(CType(e.Row,tab_alimentiRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
