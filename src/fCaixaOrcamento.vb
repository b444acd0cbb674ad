' Declares the controls of a Windows Forms window, marked as designer-generated so the designer
' can rewrite it: tab pages, a data grid and its columns, labels, date pickers, a combo box and
' PN_BtnFA buttons. Each control is a Friend WithEvents field, so handler methods in the other
' parts of this partial class can bind to it with Handles clauses. Three private fields at the end
' hold state for the form's own code.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class fCaixaOrcamento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This is the container the designer pattern uses for non-visual components that the form
    ''' owns.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new instance to one detaches the
    ''' Handles-bound handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents btnPrevisao As PN_BtnFA
    Friend WithEvents cboAno As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents grdPrevisao As DataGridView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents PN_Tab1 As PN_Tab
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents lblGravando As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents lblTotReceitas As Label
    Friend WithEvents lblTotDespesas As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents lblTotFCSaldoP As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents lblTotFCDespesas As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents lblTotFCReceitas As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents lblTotPrevistos As Label
    Friend WithEvents lblTotExecutados As Label
    ''' <summary>
    ''' The columns are kept as separate fields so that code can reach a column through its field
    ''' rather than through an index or a name string.
    ''' </summary>
    Friend WithEvents colCId As DataGridViewTextBoxColumn
    Friend WithEvents colCTipoES As DataGridViewTextBoxColumn
    Friend WithEvents colCCodigo As DataGridViewTextBoxColumn
    Friend WithEvents colCDescricao As DataGridViewTextBoxColumn
    Friend WithEvents colCPrevisto As DataGridViewTextBoxColumn
    Friend WithEvents colCRealizado As DataGridViewTextBoxColumn
    Friend WithEvents colCComprometido As DataGridViewTextBoxColumn
    Friend WithEvents colCSaldo As DataGridViewTextBoxColumn
    Friend WithEvents Label24 As Label
    Friend WithEvents dtEditFim As DateTimePicker
    Friend WithEvents Label26 As Label
    Friend WithEvents dtEditIni As DateTimePicker
    Friend WithEvents colPId As DataGridViewTextBoxColumn
    Friend WithEvents colPTipoES As DataGridViewTextBoxColumn
    Friend WithEvents colPCodigo As DataGridViewTextBoxColumn
    Friend WithEvents colPPlanoContas As DataGridViewTextBoxColumn
    Friend WithEvents colPTotal As DataGridViewTextBoxColumn
    Friend WithEvents colPJaneiro As DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents dtpPagamento As DateTimePicker
    Friend WithEvents Label35 As Label
    Friend WithEvents btnAlterar As PN_BtnFA
    Friend WithEvents lblIDPrev As Label
    Friend WithEvents btnExcluir As PN_BtnFA
    Friend WithEvents colFId As DataGridViewTextBoxColumn
    Friend WithEvents colFTipoRP As DataGridViewTextBoxColumn
    Friend WithEvents colFVencimento As DataGridViewTextBoxColumn
    Friend WithEvents colFParticipante As DataGridViewTextBoxColumn
    Friend WithEvents colFCodPC As DataGridViewTextBoxColumn
    Friend WithEvents colFPlanContas As DataGridViewTextBoxColumn
    Friend WithEvents colFValor As DataGridViewTextBoxColumn
    Friend WithEvents colFRealizado As DataGridViewTextBoxColumn
    Friend WithEvents colFComprometido As DataGridViewTextBoxColumn
    Friend WithEvents colFSaldo As DataGridViewTextBoxColumn
    Friend WithEvents colFCentroCusto As DataGridViewTextBoxColumn
    Friend WithEvents colFDocumento As DataGridViewTextBoxColumn
    Friend WithEvents colVencDia As DataGridViewTextBoxColumn
    Friend WithEvents btnImprimeFluxo As PN_BtnFA

    ''' <summary>
    ''' Unlike the controls above, these three fields are Private and not WithEvents. No Handles
    ''' clause can bind to them, and only this class, including its other partial parts, can read or
    ''' set them.
    ''' </summary>
    Private vLoad As Boolean
    Private vlADOCom As cBancoDados
    Private varValorAnteriorCell As String
End Class
