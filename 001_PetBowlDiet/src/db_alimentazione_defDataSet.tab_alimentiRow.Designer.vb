Partial Public Class db_alimentazione_defDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_alimentiRow
        Inherits Global.System.Data.DataRow
        
        Private tabletab_alimenti As tab_alimentiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Vitamina_A__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Vitamina_A__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vitamina A (ug)' nella tabella 'tab_alimenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Vitamina_A__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Vitamina_D__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Vitamina_D__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vitamina D (ug)' nella tabella 'tab_alimenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Vitamina_D__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Vitamina_E__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Vitamina_E__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vitamina E (ug)' nella tabella 'tab_alimenti' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Vitamina_E__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Vitamina_K__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Vitamina_K__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vitamina K (ug)' nella tabella 'tab_alimenti' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Vitamina_K__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Vitamina_B1__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Vitamina_B1__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vitamina B1 (ug)' nella tabella 'tab_alimenti' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Vitamina_B1__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Vitamina_B2__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Vitamina_B2__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vitamina B2 (ug)' nella tabella 'tab_alimenti' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Vitamina_B2__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Nicotinamide__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Nicotinamide__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nicotinamide (ug)' nella tabella 'tab_alimenti' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Nicotinamide__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Acido_pantotenico__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Acido_pantotenico__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Acido pantotenico (ug)' nella tabella 'tab_alimenti' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Acido_pantotenico__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Vitamina_B6__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Vitamina_B6__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vitamina B6 (ug)' nella tabella 'tab_alimenti' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Vitamina_B6__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Biotina__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Biotina__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Biotina (ug)' nella tabella 'tab_alimenti' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Biotina__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Folacina__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Folacina__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Folacina (ug)' nella tabella 'tab_alimenti' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Folacina__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Vitamina_B12__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Vitamina_B12__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vitamina B12 (ug)' nella tabella 'tab_alimenti' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Vitamina_B12__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Vitamina_C__ug_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Vitamina_C__ug_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Vitamina C (ug)' nella tabella 'tab_alimenti' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Vitamina_C__ug_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Arginina__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Arginina__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Arginina (mg)' nella tabella 'tab_alimenti' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Arginina__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Istidina__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Istidina__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Istidina (mg)' nella tabella 'tab_alimenti' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Istidina__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Isoleucina__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Isoleucina__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Isoleucina (mg)' nella tabella 'tab_alimenti' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Isoleucina__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Leucina__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Leucina__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Leucina (mg)' nella tabella 'tab_alimenti' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Leucina__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Lisina__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Lisina__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lisina (mg)' nella tabella 'tab_alimenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Lisina__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Metionina__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Metionina__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Metionina (mg)' nella tabella 'tab_alimenti' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Metionina__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Fenilalanina__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Fenilalanina__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Fenilalanina (mg)' nella tabella 'tab_alimenti' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Fenilalanina__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Treonina__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Treonina__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Treonina (mg)' nella tabella 'tab_alimenti' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Treonina__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Triptofano__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Triptofano__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Triptofano (mg)' nella tabella 'tab_alimenti' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Triptofano__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Tirosina__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Tirosina__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Tirosina (mg)' nella tabella 'tab_alimenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Tirosina__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Valina__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Valina__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Valina (mg)' nella tabella 'tab_alimenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Valina__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Taurina__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Taurina__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Taurina (mg)' nella tabella 'tab_alimenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Taurina__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Acidi_grassi_polinsaturi__g_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Acidi_grassi_polinsaturi__g_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Acidi grassi polinsaturi (g)' nella tabella 'tab_alimen"& _ 
                            "ti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Acidi_grassi_polinsaturi__g_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Acidi_grassi_saturi__g_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Acidi_grassi_saturi__g_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Acidi grassi saturi (g)' nella tabella 'tab_alimenti' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Acidi_grassi_saturi__g_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Acido_palmitoleico__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Acido_palmitoleico__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Acido palmitoleico (mg)' nella tabella 'tab_alimenti' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Acido_palmitoleico__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Acido_stearico__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Acido_stearico__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Acido stearico (mg)' nella tabella 'tab_alimenti' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Acido_stearico__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Acido_oleico__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Acido_oleico__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Acido oleico (mg)' nella tabella 'tab_alimenti' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Acido_oleico__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Acido_linoleico__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Acido_linoleico__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Acido linoleico (mg)' nella tabella 'tab_alimenti' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Acido_linoleico__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Acido_linolenico__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Acido_linolenico__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Acido linolenico (mg)' nella tabella 'tab_alimenti' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Acido_linolenico__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Acido_arachidonico__mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Acido_arachidonico__mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Acido arachidonico (mg)' nella tabella 'tab_alimenti' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Acido_arachidonico__mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Acido_eicosapentaenoico__EPA___mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Acido_eicosapentaenoico__EPA___mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Acido eicosapentaenoico (EPA) (mg)' nella tabella 'tab_"& _ 
                            "alimenti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Acido_eicosapentaenoico__EPA___mg_Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property _Acido_docosaesaeico__DHA___mg_() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_alimenti._Acido_docosaesaeico__DHA___mg_Column),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Acido docosaesaeico (DHA) (mg)' nella tabella 'tab_alim"& _ 
                            "enti' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_alimenti._Acido_docosaesaeico__DHA___mg_Column) = value
            End Set
        End Property
        
    End Class
    
End Class
