Partial Public Class db_alimentazione_defDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_menuDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_menuRow)
        
        Private columnid_menu As Global.System.Data.DataColumn
        
        Private columnid_die As Global.System.Data.DataColumn
        
        Private columngio_menu As Global.System.Data.DataColumn
        
        Private columnt_prot As Global.System.Data.DataColumn
        
        Private columnt_veg As Global.System.Data.DataColumn
        
        Private columnt_carbo As Global.System.Data.DataColumn
        
        Private columnt_frat As Global.System.Data.DataColumn
        
        Private columnt_ome6 As Global.System.Data.DataColumn
        
        Private columnt_ome3 As Global.System.Data.DataColumn
        
        Private columnt_inte As Global.System.Data.DataColumn
        
        Private columnt_opolp As Global.System.Data.DataColumn
        
        Private columnt_latt As Global.System.Data.DataColumn
        
        Private columnt_uova As Global.System.Data.DataColumn
        
        Private columnt_croc As Global.System.Data.DataColumn
        
        Private columnp_prot As Global.System.Data.DataColumn
        
        Private columnp_veg As Global.System.Data.DataColumn
        
        Private columnp_carbo As Global.System.Data.DataColumn
        
        Private columnp_frat As Global.System.Data.DataColumn
        
        Private columnp_ome6 As Global.System.Data.DataColumn
        
        Private columnp_ome3 As Global.System.Data.DataColumn
        
        Private columnp_inte As Global.System.Data.DataColumn
        
        Private columnp_opolp As Global.System.Data.DataColumn
        
        Private columnp_latt As Global.System.Data.DataColumn
        
        Private columnp_uova As Global.System.Data.DataColumn
        
        Private columnp_croc As Global.System.Data.DataColumn
        
        Private columnnote_menu As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tab_menuRowChanging As tab_menuRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tab_menuRowChanged As tab_menuRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tab_menuRowDeleting As tab_menuRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tab_menuRowDeleted As tab_menuRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub Addtab_menuRow(ByVal row As tab_menuRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function Addtab_menuRow(ByVal id_die As Short, ByVal gio_menu As Short, ByVal t_prot As String, ByVal t_veg As String, ByVal t_carbo As String, ByVal t_frat As String, ByVal t_ome6 As String, ByVal t_ome3 As String, ByVal t_inte As String, ByVal t_opolp As String, ByVal t_latt As String, ByVal t_uova As String, ByVal t_croc As String, ByVal p_prot As Single, ByVal p_veg As Single, ByVal p_carbo As Single, ByVal p_frat As Single, ByVal p_ome6 As Single, ByVal p_ome3 As Single, ByVal p_inte As Single, ByVal p_opolp As Single, ByVal p_latt As Single, ByVal p_uova As Single, ByVal p_croc As Single, ByVal note_menu As String) As tab_menuRow
            Dim rowtab_menuRow As tab_menuRow = CType(Me.NewRow,tab_menuRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, id_die, gio_menu, t_prot, t_veg, t_carbo, t_frat, t_ome6, t_ome3, t_inte, t_opolp, t_latt, t_uova, t_croc, p_prot, p_veg, p_carbo, p_frat, p_ome6, p_ome3, p_inte, p_opolp, p_latt, p_uova, p_croc, note_menu}
            rowtab_menuRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtab_menuRow)
            Return rowtab_menuRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindByid_menu(ByVal id_menu As Short) As tab_menuRow
            Return CType(Me.Rows.Find(New Object() {id_menu}),tab_menuRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tab_menuDataTable = CType(MyBase.Clone,tab_menuDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tab_menuDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid_menu = MyBase.Columns("id_menu")
            Me.columnid_die = MyBase.Columns("id_die")
            Me.columngio_menu = MyBase.Columns("gio_menu")
            Me.columnt_prot = MyBase.Columns("t_prot")
            Me.columnt_veg = MyBase.Columns("t_veg")
            Me.columnt_carbo = MyBase.Columns("t_carbo")
            Me.columnt_frat = MyBase.Columns("t_frat")
            Me.columnt_ome6 = MyBase.Columns("t_ome6")
            Me.columnt_ome3 = MyBase.Columns("t_ome3")
            Me.columnt_inte = MyBase.Columns("t_inte")
            Me.columnt_opolp = MyBase.Columns("t_opolp")
            Me.columnt_latt = MyBase.Columns("t_latt")
            Me.columnt_uova = MyBase.Columns("t_uova")
            Me.columnt_croc = MyBase.Columns("t_croc")
            Me.columnp_prot = MyBase.Columns("p_prot")
            Me.columnp_veg = MyBase.Columns("p_veg")
            Me.columnp_carbo = MyBase.Columns("p_carbo")
            Me.columnp_frat = MyBase.Columns("p_frat")
            Me.columnp_ome6 = MyBase.Columns("p_ome6")
            Me.columnp_ome3 = MyBase.Columns("p_ome3")
            Me.columnp_inte = MyBase.Columns("p_inte")
            Me.columnp_opolp = MyBase.Columns("p_opolp")
            Me.columnp_latt = MyBase.Columns("p_latt")
            Me.columnp_uova = MyBase.Columns("p_uova")
            Me.columnp_croc = MyBase.Columns("p_croc")
            Me.columnnote_menu = MyBase.Columns("note_menu")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid_menu = New Global.System.Data.DataColumn("id_menu", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_menu)
            Me.columnid_die = New Global.System.Data.DataColumn("id_die", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_die)
            Me.columngio_menu = New Global.System.Data.DataColumn("gio_menu", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columngio_menu)
            Me.columnt_prot = New Global.System.Data.DataColumn("t_prot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_prot)
            Me.columnt_veg = New Global.System.Data.DataColumn("t_veg", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_veg)
            Me.columnt_carbo = New Global.System.Data.DataColumn("t_carbo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_carbo)
            Me.columnt_frat = New Global.System.Data.DataColumn("t_frat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_frat)
            Me.columnt_ome6 = New Global.System.Data.DataColumn("t_ome6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_ome6)
            Me.columnt_ome3 = New Global.System.Data.DataColumn("t_ome3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_ome3)
            Me.columnt_inte = New Global.System.Data.DataColumn("t_inte", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_inte)
            Me.columnt_opolp = New Global.System.Data.DataColumn("t_opolp", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_opolp)
            Me.columnt_latt = New Global.System.Data.DataColumn("t_latt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_latt)
            Me.columnt_uova = New Global.System.Data.DataColumn("t_uova", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_uova)
            Me.columnt_croc = New Global.System.Data.DataColumn("t_croc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_croc)
            Me.columnp_prot = New Global.System.Data.DataColumn("p_prot", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_prot)
            Me.columnp_veg = New Global.System.Data.DataColumn("p_veg", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_veg)
            Me.columnp_carbo = New Global.System.Data.DataColumn("p_carbo", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_carbo)
            Me.columnp_frat = New Global.System.Data.DataColumn("p_frat", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_frat)
            Me.columnp_ome6 = New Global.System.Data.DataColumn("p_ome6", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_ome6)
            Me.columnp_ome3 = New Global.System.Data.DataColumn("p_ome3", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_ome3)
            Me.columnp_inte = New Global.System.Data.DataColumn("p_inte", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_inte)
            Me.columnp_opolp = New Global.System.Data.DataColumn("p_opolp", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_opolp)
            Me.columnp_latt = New Global.System.Data.DataColumn("p_latt", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_latt)
            Me.columnp_uova = New Global.System.Data.DataColumn("p_uova", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_uova)
            Me.columnp_croc = New Global.System.Data.DataColumn("p_croc", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_croc)
            Me.columnnote_menu = New Global.System.Data.DataColumn("note_menu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnote_menu)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid_menu}, true))
            Me.columnid_menu.AutoIncrement = true
            Me.columnid_menu.AutoIncrementSeed = 1
            Me.columnid_menu.AllowDBNull = false
            Me.columnid_menu.Unique = true
            Me.columnt_prot.MaxLength = 255
            Me.columnt_veg.MaxLength = 255
            Me.columnt_carbo.MaxLength = 255
            Me.columnt_frat.MaxLength = 255
            Me.columnt_ome6.MaxLength = 255
            Me.columnt_ome3.MaxLength = 255
            Me.columnt_inte.MaxLength = 255
            Me.columnt_opolp.MaxLength = 255
            Me.columnt_latt.MaxLength = 255
            Me.columnt_uova.MaxLength = 255
            Me.columnt_croc.MaxLength = 255
            Me.columnp_prot.DefaultValue = CType(0,Single)
            Me.columnp_veg.DefaultValue = CType(0,Single)
            Me.columnp_carbo.DefaultValue = CType(0,Single)
            Me.columnp_frat.DefaultValue = CType(0,Single)
            Me.columnp_ome6.DefaultValue = CType(0,Single)
            Me.columnp_ome3.DefaultValue = CType(0,Single)
            Me.columnp_inte.DefaultValue = CType(0,Single)
            Me.columnp_opolp.DefaultValue = CType(0,Single)
            Me.columnp_latt.DefaultValue = CType(0,Single)
            Me.columnp_uova.DefaultValue = CType(0,Single)
            Me.columnp_croc.DefaultValue = CType(0,Single)
            Me.columnnote_menu.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function Newtab_menuRow() As tab_menuRow
            Return CType(Me.NewRow,tab_menuRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tab_menuRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tab_menuRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tab_menuRowChangedEvent) Is Nothing) Then
                RaiseEvent tab_menuRowChanged(Me, New tab_menuRowChangeEvent(CType(e.Row,tab_menuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tab_menuRowChangingEvent) Is Nothing) Then
                RaiseEvent tab_menuRowChanging(Me, New tab_menuRowChangeEvent(CType(e.Row,tab_menuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tab_menuRowDeletedEvent) Is Nothing) Then
                RaiseEvent tab_menuRowDeleted(Me, New tab_menuRowChangeEvent(CType(e.Row,tab_menuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tab_menuRowDeletingEvent) Is Nothing) Then
                RaiseEvent tab_menuRowDeleting(Me, New tab_menuRowChangeEvent(CType(e.Row,tab_menuRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub Removetab_menuRow(ByVal row As tab_menuRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As db_alimentazione_defDataSet = New db_alimentazione_defDataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "tab_menuDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
        
        Private Sub tab_menuDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.t_protColumn.ColumnName) Then
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tab_animaliDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_animaliRow)
        
        Private columnid_ani As Global.System.Data.DataColumn
        
        Private columnid_cli As Global.System.Data.DataColumn
        
        Private columnnome_ani As Global.System.Data.DataColumn
        
        Private columneta_ani As Global.System.Data.DataColumn
        
        Private columnspecie_ani As Global.System.Data.DataColumn
        
        Private columnses_ani As Global.System.Data.DataColumn
        
        Private columnrazza_ani As Global.System.Data.DataColumn
        
        Private columnpeso_ani As Global.System.Data.DataColumn
        
        Private columnff_ani As Global.System.Data.DataColumn
        
        Private columnster_ani As Global.System.Data.DataColumn
        
        Private columnatfis_ani As Global.System.Data.DataColumn
        
        Private columncibo_ani As Global.System.Data.DataColumn
        
        Private columncibo_secco_ani As Global.System.Data.DataColumn
        
        Private columncibo_umido_ani As Global.System.Data.DataColumn
        
        Private columndieta_ani As Global.System.Data.DataColumn
        
        Private columndieto_ani As Global.System.Data.DataColumn
        
        Private columnck_12_ani As Global.System.Data.DataColumn
        
        Private columnck_old_ani As Global.System.Data.DataColumn
        
        Private columnpara_ani As Global.System.Data.DataColumn
        
        Private columndermo_12_ani As Global.System.Data.DataColumn
        
        Private columndermo_old_ani As Global.System.Data.DataColumn
        
        Private columnt_all_ani As Global.System.Data.DataColumn
        
        Private columnall_ani As Global.System.Data.DataColumn
        
        Private columna_d_12_ani As Global.System.Data.DataColumn
        
        Private columna_d_old_ani As Global.System.Data.DataColumn
        
        Private columnNote_ani As Global.System.Data.DataColumn
        
        Private columnTipo_razza_ani As Global.System.Data.DataColumn
        
        Private columnpeso_medio_a As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tab_animali"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property id_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property id_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property nome_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property eta_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columneta_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property specie_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnspecie_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ses_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnses_ani
            End Get
        End Property
        
    End Class
    
End Class
