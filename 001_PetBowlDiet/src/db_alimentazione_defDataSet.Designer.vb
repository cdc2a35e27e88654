Option Strict Off
Option Explicit On

Partial Public Class db_alimentazione_defDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_menu_tempDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_menu_tempRow)
        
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
        
        Private columnp_prot As Global.System.Data.DataColumn
        
        Private columnp_veg As Global.System.Data.DataColumn
        
        Private columnp_carbo As Global.System.Data.DataColumn
        
        Private columnp_frat As Global.System.Data.DataColumn
        
        Private columnp_ome6 As Global.System.Data.DataColumn
        
        Private columnp_ome5 As Global.System.Data.DataColumn
        
        Private columnp_inte As Global.System.Data.DataColumn
        
        Private columnp_opolp As Global.System.Data.DataColumn
        
        Private columnp_latt As Global.System.Data.DataColumn
        
        Private columnp_uova As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tab_menu_tempRowDeleted As tab_menu_tempRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Sub Addtab_menu_tempRow(ByVal row As tab_menu_tempRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overloads Function Addtab_menu_tempRow(ByVal id_die As Short, ByVal gio_menu As Short, ByVal t_prot As String, ByVal t_veg As String, ByVal t_carbo As String, ByVal t_frat As String, ByVal t_ome6 As String, ByVal t_ome3 As String, ByVal t_inte As String, ByVal t_opolp As String, ByVal t_latt As String, ByVal t_uova As String, ByVal p_prot As Integer, ByVal p_veg As Integer, ByVal p_carbo As Integer, ByVal p_frat As Integer, ByVal p_ome6 As Integer, ByVal p_ome5 As Integer, ByVal p_inte As Integer, ByVal p_opolp As Integer, ByVal p_latt As Integer, ByVal p_uova As Integer) As tab_menu_tempRow
            Dim rowtab_menu_tempRow As tab_menu_tempRow = CType(Me.NewRow,tab_menu_tempRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, id_die, gio_menu, t_prot, t_veg, t_carbo, t_frat, t_ome6, t_ome3, t_inte, t_opolp, t_latt, t_uova, p_prot, p_veg, p_carbo, p_frat, p_ome6, p_ome5, p_inte, p_opolp, p_latt, p_uova}
            rowtab_menu_tempRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtab_menu_tempRow)
            Return rowtab_menu_tempRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindByid_menu(ByVal id_menu As Short) As tab_menu_tempRow
            Return CType(Me.Rows.Find(New Object() {id_menu}),tab_menu_tempRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tab_menu_tempDataTable = CType(MyBase.Clone,tab_menu_tempDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tab_menu_tempDataTable()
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
            Me.columnp_prot = MyBase.Columns("p_prot")
            Me.columnp_veg = MyBase.Columns("p_veg")
            Me.columnp_carbo = MyBase.Columns("p_carbo")
            Me.columnp_frat = MyBase.Columns("p_frat")
            Me.columnp_ome6 = MyBase.Columns("p_ome6")
            Me.columnp_ome5 = MyBase.Columns("p_ome5")
            Me.columnp_inte = MyBase.Columns("p_inte")
            Me.columnp_opolp = MyBase.Columns("p_opolp")
            Me.columnp_latt = MyBase.Columns("p_latt")
            Me.columnp_uova = MyBase.Columns("p_uova")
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
            Me.columnp_prot = New Global.System.Data.DataColumn("p_prot", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_prot)
            Me.columnp_veg = New Global.System.Data.DataColumn("p_veg", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_veg)
            Me.columnp_carbo = New Global.System.Data.DataColumn("p_carbo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_carbo)
            Me.columnp_frat = New Global.System.Data.DataColumn("p_frat", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_frat)
            Me.columnp_ome6 = New Global.System.Data.DataColumn("p_ome6", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_ome6)
            Me.columnp_ome5 = New Global.System.Data.DataColumn("p_ome5", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_ome5)
            Me.columnp_inte = New Global.System.Data.DataColumn("p_inte", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_inte)
            Me.columnp_opolp = New Global.System.Data.DataColumn("p_opolp", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_opolp)
            Me.columnp_latt = New Global.System.Data.DataColumn("p_latt", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_latt)
            Me.columnp_uova = New Global.System.Data.DataColumn("p_uova", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnp_uova)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid_menu}, true))
            Me.columnid_menu.AutoIncrement = true
            Me.columnid_menu.AutoIncrementSeed = 1
            Me.columnid_menu.AllowDBNull = false
            Me.columnid_menu.Unique = true
            Me.columngio_menu.DefaultValue = CType(0,Short)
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
            Me.columnp_prot.DefaultValue = CType(-1,Integer)
            Me.columnp_veg.DefaultValue = CType(-1,Integer)
            Me.columnp_carbo.DefaultValue = CType(-1,Integer)
            Me.columnp_frat.DefaultValue = CType(-1,Integer)
            Me.columnp_ome6.DefaultValue = CType(-1,Integer)
            Me.columnp_ome5.DefaultValue = CType(-1,Integer)
            Me.columnp_inte.DefaultValue = CType(-1,Integer)
            Me.columnp_opolp.DefaultValue = CType(-1,Integer)
            Me.columnp_latt.DefaultValue = CType(-1,Integer)
            Me.columnp_uova.DefaultValue = CType(-1,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function Newtab_menu_tempRow() As tab_menu_tempRow
            Return CType(Me.NewRow,tab_menu_tempRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tab_menu_tempRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tab_menu_tempRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tab_menu_tempRowChangedEvent) Is Nothing) Then
                RaiseEvent tab_menu_tempRowChanged(Me, New tab_menu_tempRowChangeEvent(CType(e.Row,tab_menu_tempRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tab_menu_tempRowChangingEvent) Is Nothing) Then
                RaiseEvent tab_menu_tempRowChanging(Me, New tab_menu_tempRowChangeEvent(CType(e.Row,tab_menu_tempRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tab_menu_tempRowDeletedEvent) Is Nothing) Then
                RaiseEvent tab_menu_tempRowDeleted(Me, New tab_menu_tempRowChangeEvent(CType(e.Row,tab_menu_tempRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tab_menu_tempRowDeletingEvent) Is Nothing) Then
                RaiseEvent tab_menu_tempRowDeleting(Me, New tab_menu_tempRowChangeEvent(CType(e.Row,tab_menu_tempRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub Removetab_menu_tempRow(ByVal row As tab_menu_tempRow)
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
            attribute2.FixedValue = "tab_menu_tempDataTable"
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
        
        Private Sub tab_menu_tempDataTable_ColumnChanging(ByVal sender As Object, ByVal e As Global.System.Data.DataColumnChangeEventArgs)
            If (e.Column.ColumnName = Me.t_carboColumn.ColumnName) Then
            End If
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class tab_clientiDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_clientiRow)
        
        Private columnid_cli As Global.System.Data.DataColumn
        
        Private columncrono_cli As Global.System.Data.DataColumn
        
        Private columnmail_cli As Global.System.Data.DataColumn
        
        Private columntel_cli As Global.System.Data.DataColumn
        
        Private columnnome_cli As Global.System.Data.DataColumn
        
        Private columncognome_cli As Global.System.Data.DataColumn
        
        Private columnindi_cli As Global.System.Data.DataColumn
        
        Private columnnome_p_cli As Global.System.Data.DataColumn
        
        Private columncognome_p_cli As Global.System.Data.DataColumn
        
        Private columnindi_p_cli As Global.System.Data.DataColumn
        
        Private columncfisc_p_cli As Global.System.Data.DataColumn
        
        Private columnprivacy_cli As Global.System.Data.DataColumn
        
        Private columnconsi_cli As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tab_clienti"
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
        Public ReadOnly Property id_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property crono_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncrono_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property mail_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnmail_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property tel_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntel_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property nome_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property cognome_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncognome_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property indi_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnindi_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property nome_p_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_p_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property cognome_p_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncognome_p_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property indi_p_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnindi_p_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property cfisc_p_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncfisc_p_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property privacy_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprivacy_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property consi_cliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnconsi_cli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tab_clientiRow
            Get
                Return CType(Me.Rows(index),tab_clientiRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tab_clientiRowChanging As tab_clientiRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Event tab_clientiRowChanged As tab_clientiRowChangeEventHandler
        
    End Class
    
End Class
