Option Strict Off
Option Explicit On

Partial Public Class db_alimentazione_defDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class tab_clientiDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_clientiRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindByid_cli(ByVal id_cli As Integer) As tab_clientiRow
            Return CType(Me.Rows.Find(New Object() {id_cli}),tab_clientiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid_cli = MyBase.Columns("id_cli")
            Me.columncrono_cli = MyBase.Columns("crono_cli")
            Me.columnmail_cli = MyBase.Columns("mail_cli")
            Me.columntel_cli = MyBase.Columns("tel_cli")
            Me.columnnome_cli = MyBase.Columns("nome_cli")
            Me.columncognome_cli = MyBase.Columns("cognome_cli")
            Me.columnindi_cli = MyBase.Columns("indi_cli")
            Me.columnnome_p_cli = MyBase.Columns("nome_p_cli")
            Me.columncognome_p_cli = MyBase.Columns("cognome_p_cli")
            Me.columnindi_p_cli = MyBase.Columns("indi_p_cli")
            Me.columncfisc_p_cli = MyBase.Columns("cfisc_p_cli")
            Me.columnprivacy_cli = MyBase.Columns("privacy_cli")
            Me.columnconsi_cli = MyBase.Columns("consi_cli")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid_cli = New Global.System.Data.DataColumn("id_cli", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_cli)
            Me.columncrono_cli = New Global.System.Data.DataColumn("crono_cli", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncrono_cli)
            Me.columnmail_cli = New Global.System.Data.DataColumn("mail_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnmail_cli)
            Me.columntel_cli = New Global.System.Data.DataColumn("tel_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntel_cli)
            Me.columnnome_cli = New Global.System.Data.DataColumn("nome_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_cli)
            Me.columncognome_cli = New Global.System.Data.DataColumn("cognome_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncognome_cli)
            Me.columnindi_cli = New Global.System.Data.DataColumn("indi_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindi_cli)
            Me.columnnome_p_cli = New Global.System.Data.DataColumn("nome_p_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_p_cli)
            Me.columncognome_p_cli = New Global.System.Data.DataColumn("cognome_p_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncognome_p_cli)
            Me.columnindi_p_cli = New Global.System.Data.DataColumn("indi_p_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnindi_p_cli)
            Me.columncfisc_p_cli = New Global.System.Data.DataColumn("cfisc_p_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncfisc_p_cli)
            Me.columnprivacy_cli = New Global.System.Data.DataColumn("privacy_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprivacy_cli)
            Me.columnconsi_cli = New Global.System.Data.DataColumn("consi_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnconsi_cli)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid_cli}, true))
            Me.columnid_cli.AutoIncrement = true
            Me.columnid_cli.AutoIncrementSeed = 1
            Me.columnid_cli.AllowDBNull = false
            Me.columnid_cli.Unique = true
            Me.columnmail_cli.MaxLength = 255
            Me.columntel_cli.MaxLength = 255
            Me.columnnome_cli.MaxLength = 255
            Me.columncognome_cli.MaxLength = 255
            Me.columnindi_cli.MaxLength = 255
            Me.columnnome_p_cli.MaxLength = 255
            Me.columncognome_p_cli.MaxLength = 255
            Me.columnindi_p_cli.MaxLength = 255
            Me.columncfisc_p_cli.MaxLength = 255
            Me.columnprivacy_cli.MaxLength = 255
            Me.columnconsi_cli.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tab_clientiRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tab_clientiRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tab_clientiRow
        Inherits Global.System.Data.DataRow
        
        Private tabletab_clienti As tab_clientiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletab_clienti = CType(Me.Table,tab_clientiDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property mail_cli() As String
            Get
                If Me.IsNull(Me.tabletab_clienti.mail_cliColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_clienti.mail_cliColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_clienti.mail_cliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property tel_cli() As String
            Get
                If Me.IsNull(Me.tabletab_clienti.tel_cliColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_clienti.tel_cliColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_clienti.tel_cliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property nome_cli() As String
            Get
                If Me.IsNull(Me.tabletab_clienti.nome_cliColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_clienti.nome_cliColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_clienti.nome_cliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property cognome_cli() As String
            Get
                If Me.IsNull(Me.tabletab_clienti.cognome_cliColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_clienti.cognome_cliColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_clienti.cognome_cliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property indi_cli() As String
            Get
                If Me.IsNull(Me.tabletab_clienti.indi_cliColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_clienti.indi_cliColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_clienti.indi_cliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property nome_p_cli() As String
            Get
                If Me.IsNull(Me.tabletab_clienti.nome_p_cliColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_clienti.nome_p_cliColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_clienti.nome_p_cliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property cognome_p_cli() As String
            Get
                If Me.IsNull(Me.tabletab_clienti.cognome_p_cliColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_clienti.cognome_p_cliColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_clienti.cognome_p_cliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property indi_p_cli() As String
            Get
                If Me.IsNull(Me.tabletab_clienti.indi_p_cliColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_clienti.indi_p_cliColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_clienti.indi_p_cliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property cfisc_p_cli() As String
            Get
                If Me.IsNull(Me.tabletab_clienti.cfisc_p_cliColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_clienti.cfisc_p_cliColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_clienti.cfisc_p_cliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property privacy_cli() As String
            Get
                If Me.IsNull(Me.tabletab_clienti.privacy_cliColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_clienti.privacy_cliColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_clienti.privacy_cliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property consi_cli() As String
            Get
                If Me.IsNull(Me.tabletab_clienti.consi_cliColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_clienti.consi_cliColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_clienti.consi_cliColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
    Public Class tab_clientiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tab_clientiRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New(ByVal row As tab_clientiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Row() As tab_clientiRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Partial Public Class tab_animaliDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_animaliRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property razza_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnrazza_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property peso_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpeso_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ff_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnff_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ster_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnster_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property atfis_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnatfis_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property cibo_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncibo_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property cibo_secco_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncibo_secco_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property cibo_umido_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncibo_umido_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property dieta_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndieta_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property dieto_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndieto_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ck_12_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnck_12_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property ck_old_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnck_old_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property para_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpara_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property dermo_12_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndermo_12_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property dermo_old_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndermo_old_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property t_all_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnt_all_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property all_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnall_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property a_d_12_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columna_d_12_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property a_d_old_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columna_d_old_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Note_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property Tipo_razza_aniColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipo_razza_ani
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property peso_medio_aColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnpeso_medio_a
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindByid_ani(ByVal id_ani As Integer) As tab_animaliRow
            Return CType(Me.Rows.Find(New Object() {id_ani}),tab_animaliRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tab_animaliDataTable = CType(MyBase.Clone,tab_animaliDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tab_animaliDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid_ani = MyBase.Columns("id_ani")
            Me.columnid_cli = MyBase.Columns("id_cli")
            Me.columnnome_ani = MyBase.Columns("nome_ani")
            Me.columneta_ani = MyBase.Columns("eta_ani")
            Me.columnspecie_ani = MyBase.Columns("specie_ani")
            Me.columnses_ani = MyBase.Columns("ses_ani")
            Me.columnrazza_ani = MyBase.Columns("razza_ani")
            Me.columnpeso_ani = MyBase.Columns("peso_ani")
            Me.columnff_ani = MyBase.Columns("ff_ani")
            Me.columnster_ani = MyBase.Columns("ster_ani")
            Me.columnatfis_ani = MyBase.Columns("atfis_ani")
            Me.columncibo_ani = MyBase.Columns("cibo_ani")
            Me.columncibo_secco_ani = MyBase.Columns("cibo_secco_ani")
            Me.columncibo_umido_ani = MyBase.Columns("cibo_umido_ani")
            Me.columndieta_ani = MyBase.Columns("dieta_ani")
            Me.columndieto_ani = MyBase.Columns("dieto_ani")
            Me.columnck_12_ani = MyBase.Columns("ck_12_ani")
            Me.columnck_old_ani = MyBase.Columns("ck_old_ani")
            Me.columnpara_ani = MyBase.Columns("para_ani")
            Me.columndermo_12_ani = MyBase.Columns("dermo_12_ani")
            Me.columndermo_old_ani = MyBase.Columns("dermo_old_ani")
            Me.columnt_all_ani = MyBase.Columns("t_all_ani")
            Me.columnall_ani = MyBase.Columns("all_ani")
            Me.columna_d_12_ani = MyBase.Columns("a_d_12_ani")
            Me.columna_d_old_ani = MyBase.Columns("a_d_old_ani")
            Me.columnNote_ani = MyBase.Columns("Note_ani")
            Me.columnTipo_razza_ani = MyBase.Columns("Tipo_razza_ani")
            Me.columnpeso_medio_a = MyBase.Columns("peso_medio_a")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid_ani = New Global.System.Data.DataColumn("id_ani", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_ani)
            Me.columnid_cli = New Global.System.Data.DataColumn("id_cli", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_cli)
            Me.columnnome_ani = New Global.System.Data.DataColumn("nome_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_ani)
            Me.columneta_ani = New Global.System.Data.DataColumn("eta_ani", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columneta_ani)
            Me.columnspecie_ani = New Global.System.Data.DataColumn("specie_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspecie_ani)
            Me.columnses_ani = New Global.System.Data.DataColumn("ses_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnses_ani)
            Me.columnrazza_ani = New Global.System.Data.DataColumn("razza_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrazza_ani)
            Me.columnpeso_ani = New Global.System.Data.DataColumn("peso_ani", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpeso_ani)
            Me.columnff_ani = New Global.System.Data.DataColumn("ff_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnff_ani)
            Me.columnster_ani = New Global.System.Data.DataColumn("ster_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnster_ani)
            Me.columnatfis_ani = New Global.System.Data.DataColumn("atfis_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnatfis_ani)
            Me.columncibo_ani = New Global.System.Data.DataColumn("cibo_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncibo_ani)
            Me.columncibo_secco_ani = New Global.System.Data.DataColumn("cibo_secco_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncibo_secco_ani)
            Me.columncibo_umido_ani = New Global.System.Data.DataColumn("cibo_umido_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncibo_umido_ani)
            Me.columndieta_ani = New Global.System.Data.DataColumn("dieta_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndieta_ani)
            Me.columndieto_ani = New Global.System.Data.DataColumn("dieto_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndieto_ani)
            Me.columnck_12_ani = New Global.System.Data.DataColumn("ck_12_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnck_12_ani)
            Me.columnck_old_ani = New Global.System.Data.DataColumn("ck_old_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnck_old_ani)
            Me.columnpara_ani = New Global.System.Data.DataColumn("para_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpara_ani)
            Me.columndermo_12_ani = New Global.System.Data.DataColumn("dermo_12_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndermo_12_ani)
            Me.columndermo_old_ani = New Global.System.Data.DataColumn("dermo_old_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndermo_old_ani)
            Me.columnt_all_ani = New Global.System.Data.DataColumn("t_all_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnt_all_ani)
            Me.columnall_ani = New Global.System.Data.DataColumn("all_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnall_ani)
            Me.columna_d_12_ani = New Global.System.Data.DataColumn("a_d_12_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columna_d_12_ani)
            Me.columna_d_old_ani = New Global.System.Data.DataColumn("a_d_old_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columna_d_old_ani)
            Me.columnNote_ani = New Global.System.Data.DataColumn("Note_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote_ani)
            Me.columnTipo_razza_ani = New Global.System.Data.DataColumn("Tipo_razza_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo_razza_ani)
            Me.columnpeso_medio_a = New Global.System.Data.DataColumn("peso_medio_a", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnpeso_medio_a)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid_ani}, true))
            Me.columnid_ani.AutoIncrement = true
            Me.columnid_ani.AutoIncrementSeed = 1
            Me.columnid_ani.AllowDBNull = false
            Me.columnid_ani.Unique = true
            Me.columnid_cli.DefaultValue = CType(0,Integer)
            Me.columnnome_ani.MaxLength = 255
            Me.columneta_ani.DefaultValue = CType(0,Integer)
            Me.columnspecie_ani.MaxLength = 255
            Me.columnses_ani.MaxLength = 255
            Me.columnrazza_ani.MaxLength = 255
            Me.columnpeso_ani.DefaultValue = CType(0,Single)
            Me.columnff_ani.MaxLength = 255
            Me.columnster_ani.MaxLength = 255
            Me.columnatfis_ani.MaxLength = 255
            Me.columncibo_ani.MaxLength = 255
            Me.columncibo_secco_ani.MaxLength = 255
            Me.columncibo_umido_ani.MaxLength = 255
            Me.columndieta_ani.MaxLength = 255
            Me.columndieto_ani.MaxLength = 255
            Me.columnck_12_ani.MaxLength = 536870910
            Me.columnck_old_ani.MaxLength = 536870910
            Me.columnpara_ani.MaxLength = 536870910
            Me.columndermo_12_ani.MaxLength = 536870910
            Me.columndermo_old_ani.MaxLength = 536870910
            Me.columnt_all_ani.MaxLength = 536870910
            Me.columnall_ani.MaxLength = 536870910
            Me.columna_d_12_ani.MaxLength = 536870910
            Me.columna_d_old_ani.MaxLength = 536870910
            Me.columnNote_ani.MaxLength = 536870910
            Me.columnTipo_razza_ani.MaxLength = 255
            Me.columnpeso_medio_a.DefaultValue = CType(0,Single)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tab_animaliRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tab_animaliRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tab_animaliRow
        Inherits Global.System.Data.DataRow
        
        Private tabletab_animali As tab_animaliDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletab_animali = CType(Me.Table,tab_animaliDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property id_ani() As Integer
            Get
                Return CType(Me(Me.tabletab_animali.id_aniColumn),Integer)
            End Get
            Set
                Me(Me.tabletab_animali.id_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property id_cli() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_animali.id_cliColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'id_cli' nella tabella 'tab_animali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_animali.id_cliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property nome_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.nome_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.nome_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.nome_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property eta_ani() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabletab_animali.eta_aniColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'eta_ani' nella tabella 'tab_animali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_animali.eta_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property specie_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.specie_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.specie_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.specie_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ses_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.ses_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.ses_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.ses_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property razza_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.razza_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.razza_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.razza_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property peso_ani() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_animali.peso_aniColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'peso_ani' nella tabella 'tab_animali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_animali.peso_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ff_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.ff_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.ff_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.ff_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ster_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.ster_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.ster_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.ster_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property atfis_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.atfis_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.atfis_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.atfis_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property cibo_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.cibo_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.cibo_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.cibo_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property cibo_secco_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.cibo_secco_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.cibo_secco_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.cibo_secco_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property cibo_umido_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.cibo_umido_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.cibo_umido_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.cibo_umido_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property dieta_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.dieta_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.dieta_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.dieta_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property dieto_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.dieto_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.dieto_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.dieto_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ck_12_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.ck_12_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.ck_12_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.ck_12_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property ck_old_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.ck_old_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.ck_old_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.ck_old_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property para_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.para_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.para_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.para_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property dermo_12_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.dermo_12_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.dermo_12_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.dermo_12_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property dermo_old_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.dermo_old_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.dermo_old_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.dermo_old_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property t_all_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.t_all_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.t_all_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.t_all_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property all_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.all_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.all_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.all_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property a_d_12_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.a_d_12_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.a_d_12_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.a_d_12_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property a_d_old_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.a_d_old_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.a_d_old_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.a_d_old_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Note_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.Note_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.Note_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.Note_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property Tipo_razza_ani() As String
            Get
                If Me.IsNull(Me.tabletab_animali.Tipo_razza_aniColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_animali.Tipo_razza_aniColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_animali.Tipo_razza_aniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property peso_medio_a() As Single
            Get
                Try 
                    Return CType(Me(Me.tabletab_animali.peso_medio_aColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'peso_medio_a' nella tabella 'tab_animali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_animali.peso_medio_aColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tab_dieteDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_dieteRow)
        
        Private columnid_die As Global.System.Data.DataColumn
        
        Private columnid_ani As Global.System.Data.DataColumn
        
        Private columnnome_die As Global.System.Data.DataColumn
        
        Private columnnote_die As Global.System.Data.DataColumn
        
        Private columndata_die As Global.System.Data.DataColumn
        
        Private columnopzione_die As Global.System.Data.DataColumn
        
        Private columnopzioni_doc_die As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tab_diete"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property nome_dieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnome_die
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property note_dieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnote_die
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property data_dieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndata_die
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property opzione_dieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnopzione_die
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public ReadOnly Property opzioni_doc_dieColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnopzioni_doc_die
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function FindByid_die(ByVal id_die As Integer) As tab_dieteRow
            Return CType(Me.Rows.Find(New Object() {id_die}),tab_dieteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid_die = New Global.System.Data.DataColumn("id_die", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_die)
            Me.columnid_ani = New Global.System.Data.DataColumn("id_ani", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_ani)
            Me.columnnome_die = New Global.System.Data.DataColumn("nome_die", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_die)
            Me.columnnote_die = New Global.System.Data.DataColumn("note_die", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnote_die)
            Me.columndata_die = New Global.System.Data.DataColumn("data_die", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndata_die)
            Me.columnopzione_die = New Global.System.Data.DataColumn("opzione_die", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnopzione_die)
            Me.columnopzioni_doc_die = New Global.System.Data.DataColumn("opzioni_doc_die", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnopzioni_doc_die)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid_die}, true))
            Me.columnid_die.AutoIncrement = true
            Me.columnid_die.AutoIncrementSeed = 1
            Me.columnid_die.AllowDBNull = false
            Me.columnid_die.Unique = true
            Me.columnid_ani.DefaultValue = CType(0,Integer)
            Me.columnnome_die.MaxLength = 255
            Me.columnnote_die.MaxLength = 536870910
            Me.columnopzione_die.MaxLength = 536870910
            Me.columnopzioni_doc_die.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tab_dieteRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tab_dieteRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tab_dieteRow
        Inherits Global.System.Data.DataRow
        
        Private tabletab_diete As tab_dieteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletab_diete = CType(Me.Table,tab_dieteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property nome_die() As String
            Get
                If Me.IsNull(Me.tabletab_diete.nome_dieColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_diete.nome_dieColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_diete.nome_dieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property note_die() As String
            Get
                If Me.IsNull(Me.tabletab_diete.note_dieColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_diete.note_dieColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_diete.note_dieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property data_die() As Date
            Get
                Try 
                    Return CType(Me(Me.tabletab_diete.data_dieColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'data_die' nella tabella 'tab_diete' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabletab_diete.data_dieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property opzione_die() As String
            Get
                If Me.IsNull(Me.tabletab_diete.opzione_dieColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_diete.opzione_dieColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_diete.opzione_dieColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Property opzioni_doc_die() As String
            Get
                If Me.IsNull(Me.tabletab_diete.opzioni_doc_dieColumn) Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tabletab_diete.opzioni_doc_dieColumn),String)
                End If
            End Get
            Set
                Me(Me.tabletab_diete.opzioni_doc_dieColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class tab_ricercaDataTable
        Inherits Global.System.Data.TypedTableBase(Of tab_ricercaRow)
        
        Private columnid_ani As Global.System.Data.DataColumn
        
        Private columnid_cli As Global.System.Data.DataColumn
        
        Private columnnome_ani As Global.System.Data.DataColumn
        
        Private columnrazza_ani As Global.System.Data.DataColumn
        
        Private columnnome_cli As Global.System.Data.DataColumn
        
        Private columncognome_cli As Global.System.Data.DataColumn
        
        Private columnnome_p_cli As Global.System.Data.DataColumn
        
        Private columncognome_p_cli As Global.System.Data.DataColumn
        
        Private columnspecie_ani As Global.System.Data.DataColumn
        
        Private columnn_diete As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tab_ricerca"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid_ani = New Global.System.Data.DataColumn("id_ani", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_ani)
            Me.columnid_cli = New Global.System.Data.DataColumn("id_cli", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid_cli)
            Me.columnnome_ani = New Global.System.Data.DataColumn("nome_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_ani)
            Me.columnrazza_ani = New Global.System.Data.DataColumn("razza_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnrazza_ani)
            Me.columnnome_cli = New Global.System.Data.DataColumn("nome_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_cli)
            Me.columncognome_cli = New Global.System.Data.DataColumn("cognome_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncognome_cli)
            Me.columnnome_p_cli = New Global.System.Data.DataColumn("nome_p_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnome_p_cli)
            Me.columncognome_p_cli = New Global.System.Data.DataColumn("cognome_p_cli", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncognome_p_cli)
            Me.columnspecie_ani = New Global.System.Data.DataColumn("specie_ani", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnspecie_ani)
            Me.columnn_diete = New Global.System.Data.DataColumn("n_diete", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnn_diete)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tab_ricercaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tab_ricercaRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class tab_ricercaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
        
    End Class
    
End Class
