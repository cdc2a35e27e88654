Option Strict Off
Option Explicit On

Partial Public Class db_alimentazione_defDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_alimentiDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_alimentiRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnNome As Global.System.Data.DataColumn
        
        Private columncategoria As Global.System.Data.DataColumn
        
        Private _columnValore_energetico__kcal_ As Global.System.Data.DataColumn
        
        Private _columnAcqua__g_ As Global.System.Data.DataColumn
        
        Private _columnProteine__g_ As Global.System.Data.DataColumn
        
        Private _columnLipidi__g_ As Global.System.Data.DataColumn
        
        Private _columnCarboidrati__g_ As Global.System.Data.DataColumn
        
        Private _columnAmido__g_ As Global.System.Data.DataColumn
        
        Private _columnFibre__g_ As Global.System.Data.DataColumn
        
        Private _columnSodio__mg_ As Global.System.Data.DataColumn
        
        Private _columnPotassio__mg_ As Global.System.Data.DataColumn
        
        Private _columnMagnesio__mg_ As Global.System.Data.DataColumn
        
        Private _columnCalcio__mg_ As Global.System.Data.DataColumn
        
        Private _columnManganese__mg_ As Global.System.Data.DataColumn
        
        Private _columnFerro__mg_ As Global.System.Data.DataColumn
        
        Private _columnRame__mg_ As Global.System.Data.DataColumn
        
        Private _columnZinco__ug_ As Global.System.Data.DataColumn
        
        Private _columnNichel__ug_ As Global.System.Data.DataColumn
        
        Private _columnCromo__ug_ As Global.System.Data.DataColumn
        
        Private _columnFosforo__mg_ As Global.System.Data.DataColumn
        
        Private _columnSelenio__ug_ As Global.System.Data.DataColumn
        
        Private _columnVitamina_A__ug_ As Global.System.Data.DataColumn
        
        Private _columnVitamina_D__ug_ As Global.System.Data.DataColumn
        
        Private _columnVitamina_E__ug_ As Global.System.Data.DataColumn
        
        Private _columnVitamina_K__ug_ As Global.System.Data.DataColumn
        
        Private _columnVitamina_B1__ug_ As Global.System.Data.DataColumn
        
        Private _columnVitamina_B2__ug_ As Global.System.Data.DataColumn
        
        Private _columnNicotinamide__ug_ As Global.System.Data.DataColumn
        
        Private _columnAcido_pantotenico__ug_ As Global.System.Data.DataColumn
        
        Private _columnVitamina_B6__ug_ As Global.System.Data.DataColumn
        
        Private _columnBiotina__ug_ As Global.System.Data.DataColumn
        
        Private _columnFolacina__ug_ As Global.System.Data.DataColumn
        
        Private _columnVitamina_B12__ug_ As Global.System.Data.DataColumn
        
        Private _columnVitamina_C__ug_ As Global.System.Data.DataColumn
        
        Private _columnArginina__mg_ As Global.System.Data.DataColumn
        
        Private _columnIstidina__mg_ As Global.System.Data.DataColumn
        
        Private _columnIsoleucina__mg_ As Global.System.Data.DataColumn
        
        Private _columnLeucina__mg_ As Global.System.Data.DataColumn
        
        Private _columnLisina__mg_ As Global.System.Data.DataColumn
        
        Private _columnMetionina__mg_ As Global.System.Data.DataColumn
        
        Private _columnFenilalanina__mg_ As Global.System.Data.DataColumn
        
        Private _columnTreonina__mg_ As Global.System.Data.DataColumn
        
        Private _columnTriptofano__mg_ As Global.System.Data.DataColumn
        
        Private _columnTirosina__mg_ As Global.System.Data.DataColumn
        
        Private _columnValina__mg_ As Global.System.Data.DataColumn
        
        Private _columnTaurina__mg_ As Global.System.Data.DataColumn
        
        Private _columnAcidi_grassi_polinsaturi__g_ As Global.System.Data.DataColumn
        
        Private _columnAcidi_grassi_saturi__g_ As Global.System.Data.DataColumn
        
        Private _columnAcido_palmitoleico__mg_ As Global.System.Data.DataColumn
        
        Private _columnAcido_stearico__mg_ As Global.System.Data.DataColumn
        
        Private _columnAcido_oleico__mg_ As Global.System.Data.DataColumn
        
        Private _columnAcido_linoleico__mg_ As Global.System.Data.DataColumn
        
        Private _columnAcido_linolenico__mg_ As Global.System.Data.DataColumn
        
        Private _columnAcido_arachidonico__mg_ As Global.System.Data.DataColumn
        
        Private _columnAcido_eicosapentaenoico__EPA___mg_ As Global.System.Data.DataColumn
        
        Private _columnAcido_docosaesaeico__DHA___mg_ As Global.System.Data.DataColumn
        
        Private _columnColesterolo__mg_ As Global.System.Data.DataColumn
        
        Private _columnAcido_ossalico__mg_ As Global.System.Data.DataColumn
        
        Private _columnPurine__mg_ As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tab_alimentiRowChanging As tab_alimentiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tab_alimentiRowChanged As tab_alimentiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tab_alimentiRowDeleting As tab_alimentiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tab_alimentiRowDeleted As tab_alimentiRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub Addtab_alimentiRow(ByVal row As tab_alimentiRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function Addtab_alimentiRow( _
                    ByVal Nome As String,  _
                    ByVal categoria As String,  _
                    ByVal _Valore_energetico__kcal_ As Single,  _
                    ByVal _Acqua__g_ As Single,  _
                    ByVal _Proteine__g_ As Single,  _
                    ByVal _Lipidi__g_ As Single,  _
                    ByVal _Carboidrati__g_ As Single,  _
                    ByVal _Amido__g_ As Single,  _
                    ByVal _Fibre__g_ As Single,  _
                    ByVal _Sodio__mg_ As Single,  _
                    ByVal _Potassio__mg_ As Single,  _
                    ByVal _Magnesio__mg_ As Single,  _
                    ByVal _Calcio__mg_ As Single,  _
                    ByVal _Manganese__mg_ As Single,  _
                    ByVal _Ferro__mg_ As Single,  _
                    ByVal _Rame__mg_ As Single,  _
                    ByVal _Zinco__ug_ As Single,  _
                    ByVal _Nichel__ug_ As Single,  _
                    ByVal _Cromo__ug_ As Single,  _
                    ByVal _Fosforo__mg_ As Single,  _
                    ByVal _Selenio__ug_ As Single,  _
                    ByVal _Vitamina_A__ug_ As Single,  _
                    ByVal _Vitamina_D__ug_ As Single,  _
                    ByVal _Vitamina_E__ug_ As Single,  _
                    ByVal _Vitamina_K__ug_ As Single,  _
                    ByVal _Vitamina_B1__ug_ As Single,  _
                    ByVal _Vitamina_B2__ug_ As Single,  _
                    ByVal _Nicotinamide__ug_ As Single,  _
                    ByVal _Acido_pantotenico__ug_ As Single,  _
                    ByVal _Vitamina_B6__ug_ As Single,  _
                    ByVal _Biotina__ug_ As Single,  _
                    ByVal _Folacina__ug_ As Single,  _
                    ByVal _Vitamina_B12__ug_ As Single,  _
                    ByVal _Vitamina_C__ug_ As Single,  _
                    ByVal _Arginina__mg_ As Single,  _
                    ByVal _Istidina__mg_ As Single,  _
                    ByVal _Isoleucina__mg_ As Single,  _
                    ByVal _Leucina__mg_ As Single,  _
                    ByVal _Lisina__mg_ As Single,  _
                    ByVal _Metionina__mg_ As Single,  _
                    ByVal _Fenilalanina__mg_ As Single,  _
                    ByVal _Treonina__mg_ As Single,  _
                    ByVal _Triptofano__mg_ As Single,  _
                    ByVal _Tirosina__mg_ As Single,  _
                    ByVal _Valina__mg_ As Single,  _
                    ByVal _Taurina__mg_ As Single,  _
                    ByVal _Acidi_grassi_polinsaturi__g_ As Single,  _
                    ByVal _Acidi_grassi_saturi__g_ As Single,  _
                    ByVal _Acido_palmitoleico__mg_ As Single,  _
                    ByVal _Acido_stearico__mg_ As Single,  _
                    ByVal _Acido_oleico__mg_ As Single,  _
                    ByVal _Acido_linoleico__mg_ As Single,  _
                    ByVal _Acido_linolenico__mg_ As Single,  _
                    ByVal _Acido_arachidonico__mg_ As Single,  _
                    ByVal _Acido_eicosapentaenoico__EPA___mg_ As Single,  _
                    ByVal _Acido_docosaesaeico__DHA___mg_ As Single,  _
                    ByVal _Colesterolo__mg_ As Single,  _
                    ByVal _Acido_ossalico__mg_ As Single,  _
                    ByVal _Purine__mg_ As Single) As tab_alimentiRow
            Dim rowtab_alimentiRow As tab_alimentiRow = CType(Me.NewRow,tab_alimentiRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nome, categoria, _Valore_energetico__kcal_, _Acqua__g_, _Proteine__g_, _Lipidi__g_, _Carboidrati__g_, _Amido__g_, _Fibre__g_, _Sodio__mg_, _Potassio__mg_, _Magnesio__mg_, _Calcio__mg_, _Manganese__mg_, _Ferro__mg_, _Rame__mg_, _Zinco__ug_, _Nichel__ug_, _Cromo__ug_, _Fosforo__mg_, _Selenio__ug_, _Vitamina_A__ug_, _Vitamina_D__ug_, _Vitamina_E__ug_, _Vitamina_K__ug_, _Vitamina_B1__ug_, _Vitamina_B2__ug_, _Nicotinamide__ug_, _Acido_pantotenico__ug_, _Vitamina_B6__ug_, _Biotina__ug_, _Folacina__ug_, _Vitamina_B12__ug_, _Vitamina_C__ug_, _Arginina__mg_, _Istidina__mg_, _Isoleucina__mg_, _Leucina__mg_, _Lisina__mg_, _Metionina__mg_, _Fenilalanina__mg_, _Treonina__mg_, _Triptofano__mg_, _Tirosina__mg_, _Valina__mg_, _Taurina__mg_, _Acidi_grassi_polinsaturi__g_, _Acidi_grassi_saturi__g_, _Acido_palmitoleico__mg_, _Acido_stearico__mg_, _Acido_oleico__mg_, _Acido_linoleico__mg_, _Acido_linolenico__mg_, _Acido_arachidonico__mg_, _Acido_eicosapentaenoico__EPA___mg_, _Acido_docosaesaeico__DHA___mg_, _Colesterolo__mg_, _Acido_ossalico__mg_, _Purine__mg_}
            rowtab_alimentiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtab_alimentiRow)
            Return rowtab_alimentiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tab_alimentiDataTable = CType(MyBase.Clone,tab_alimentiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tab_alimentiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNome = MyBase.Columns("Nome")
            Me.columncategoria = MyBase.Columns("categoria")
            Me._columnValore_energetico__kcal_ = MyBase.Columns("Valore energetico (kcal)")
            Me._columnAcqua__g_ = MyBase.Columns("Acqua (g)")
            Me._columnProteine__g_ = MyBase.Columns("Proteine (g)")
            Me._columnLipidi__g_ = MyBase.Columns("Lipidi (g)")
            Me._columnCarboidrati__g_ = MyBase.Columns("Carboidrati (g)")
            Me._columnAmido__g_ = MyBase.Columns("Amido (g)")
            Me._columnFibre__g_ = MyBase.Columns("Fibre (g)")
            Me._columnSodio__mg_ = MyBase.Columns("Sodio (mg)")
            Me._columnPotassio__mg_ = MyBase.Columns("Potassio (mg)")
            Me._columnMagnesio__mg_ = MyBase.Columns("Magnesio (mg)")
            Me._columnCalcio__mg_ = MyBase.Columns("Calcio (mg)")
            Me._columnManganese__mg_ = MyBase.Columns("Manganese (mg)")
            Me._columnFerro__mg_ = MyBase.Columns("Ferro (mg)")
            Me._columnRame__mg_ = MyBase.Columns("Rame (mg)")
            Me._columnZinco__ug_ = MyBase.Columns("Zinco (ug)")
            Me._columnNichel__ug_ = MyBase.Columns("Nichel (ug)")
            Me._columnCromo__ug_ = MyBase.Columns("Cromo (ug)")
            Me._columnFosforo__mg_ = MyBase.Columns("Fosforo (mg)")
            Me._columnSelenio__ug_ = MyBase.Columns("Selenio (ug)")
            Me._columnVitamina_A__ug_ = MyBase.Columns("Vitamina A (ug)")
            Me._columnVitamina_D__ug_ = MyBase.Columns("Vitamina D (ug)")
            Me._columnVitamina_E__ug_ = MyBase.Columns("Vitamina E (ug)")
            Me._columnVitamina_K__ug_ = MyBase.Columns("Vitamina K (ug)")
            Me._columnVitamina_B1__ug_ = MyBase.Columns("Vitamina B1 (ug)")
            Me._columnVitamina_B2__ug_ = MyBase.Columns("Vitamina B2 (ug)")
            Me._columnNicotinamide__ug_ = MyBase.Columns("Nicotinamide (ug)")
            Me._columnAcido_pantotenico__ug_ = MyBase.Columns("Acido pantotenico (ug)")
            Me._columnVitamina_B6__ug_ = MyBase.Columns("Vitamina B6 (ug)")
            Me._columnBiotina__ug_ = MyBase.Columns("Biotina (ug)")
            Me._columnFolacina__ug_ = MyBase.Columns("Folacina (ug)")
            Me._columnVitamina_B12__ug_ = MyBase.Columns("Vitamina B12 (ug)")
            Me._columnVitamina_C__ug_ = MyBase.Columns("Vitamina C (ug)")
            Me._columnArginina__mg_ = MyBase.Columns("Arginina (mg)")
            Me._columnIstidina__mg_ = MyBase.Columns("Istidina (mg)")
            Me._columnIsoleucina__mg_ = MyBase.Columns("Isoleucina (mg)")
            Me._columnLeucina__mg_ = MyBase.Columns("Leucina (mg)")
            Me._columnLisina__mg_ = MyBase.Columns("Lisina (mg)")
            Me._columnMetionina__mg_ = MyBase.Columns("Metionina (mg)")
            Me._columnFenilalanina__mg_ = MyBase.Columns("Fenilalanina (mg)")
            Me._columnTreonina__mg_ = MyBase.Columns("Treonina (mg)")
            Me._columnTriptofano__mg_ = MyBase.Columns("Triptofano (mg)")
            Me._columnTirosina__mg_ = MyBase.Columns("Tirosina (mg)")
            Me._columnValina__mg_ = MyBase.Columns("Valina (mg)")
            Me._columnTaurina__mg_ = MyBase.Columns("Taurina (mg)")
            Me._columnAcidi_grassi_polinsaturi__g_ = MyBase.Columns("Acidi grassi polinsaturi (g)")
            Me._columnAcidi_grassi_saturi__g_ = MyBase.Columns("Acidi grassi saturi (g)")
            Me._columnAcido_palmitoleico__mg_ = MyBase.Columns("Acido palmitoleico (mg)")
            Me._columnAcido_stearico__mg_ = MyBase.Columns("Acido stearico (mg)")
            Me._columnAcido_oleico__mg_ = MyBase.Columns("Acido oleico (mg)")
            Me._columnAcido_linoleico__mg_ = MyBase.Columns("Acido linoleico (mg)")
            Me._columnAcido_linolenico__mg_ = MyBase.Columns("Acido linolenico (mg)")
            Me._columnAcido_arachidonico__mg_ = MyBase.Columns("Acido arachidonico (mg)")
            Me._columnAcido_eicosapentaenoico__EPA___mg_ = MyBase.Columns("Acido eicosapentaenoico (EPA) (mg)")
            Me._columnAcido_docosaesaeico__DHA___mg_ = MyBase.Columns("Acido docosaesaeico (DHA) (mg)")
            Me._columnColesterolo__mg_ = MyBase.Columns("Colesterolo (mg)")
            Me._columnAcido_ossalico__mg_ = MyBase.Columns("Acido ossalico (mg)")
            Me._columnPurine__mg_ = MyBase.Columns("Purine (mg)")
        End Sub
        
    End Class
    
End Class
