' Declares a Windows Forms form's controls plus public fields holding its data views, selected and
' edited record ids, counters and diet totals, so any code in this partial class, or outside it,
' can share that state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class work
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach through Handles clauses, and assigning a new control to one
    ''' of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents tt_info_nut As ToolTip
    Friend WithEvents col_lun As DataGridViewTextBoxColumn
    Friend WithEvents col_mar As DataGridViewTextBoxColumn
    Friend WithEvents col_mer As DataGridViewTextBoxColumn
    Friend WithEvents col_gio As DataGridViewTextBoxColumn
    Friend WithEvents col_ven As DataGridViewTextBoxColumn
    Friend WithEvents col_sab As DataGridViewTextBoxColumn
    Friend WithEvents col_dom As DataGridViewTextBoxColumn
    Friend WithEvents TX_p100carboidrati As Label
    Friend WithEvents TX_p100lipidi As Label
    Friend WithEvents TX_p100proteine As Label
    Friend WithEvents Label58 As Label
    Friend WithEvents TX_pesoanidro As Label
    Friend WithEvents Label56 As Label
    Friend WithEvents Label57 As Label
    Friend WithEvents Label_pesosuggerito As Label
    Friend WithEvents Checkbox_draterex_dietacompleta_cane As CheckBox
    Friend WithEvents Checkbox_draterex_dietacompleta_gatto As CheckBox

#Region "dichirazioni"

    Public ani_dv As DataView
    Public cli_dv As DataView
    Public die_dv As DataView
    Public tot_dv As DataView
    Public menu_dv As DataView

    Public stato As Int32

    Public anam_text As String
    Public note_ani As String
    Public cliente_id_editor As Int32
    ''' <summary>
    ''' Declared without bounds, this array is Nothing until assigned or ReDim'd, so indexing it
    ''' first throws.
    ''' </summary>
    Public animale_id_editor() As Int32
    Public dieta_id_editor As Int32

    Public animale_id_select As Int32

    Public numero_ani As Int32

    ''' <summary>
    ''' Both stay Nothing until assigned, while the numeric fields here start at zero.
    ''' </summary>
    Public tab_dati_temp_animali As DataTable
    Public dati_temp_animali As DataRow

    Public puntatore_animale As Int32

    Public copia_in_corso As Int32
    Public peso_calcolato As Int32

    Public kal_dieta As Single
    Public proteine_dieta As Single
    Public carboidrati_dieta As Single

    Public dieta As Single

    Public opz_dieta As dieta_opz_str

    Public giorno_settimana As Int32


    ''' <summary>
    ''' Private, unlike the fields above, so only this class reads or changes these three counters.
    ''' </summary>
    Private modifiche_ins As Int32
    Private incompleti_ins As Int32
    Private errori_ins As Int32

#End Region


End Class
