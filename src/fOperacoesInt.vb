<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class fOperacoesInt
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets these controls' events be bound with Handles clauses on the form's
    ''' methods, and assigning a new instance to a field moves those handlers to that instance.
    ''' </summary>
    Friend WithEvents pnlPagamento As Panel
    Friend WithEvents lblFormaPgto As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents LblGravado As Label
    Friend WithEvents btnEstorno As PN_BtnFA
    Friend WithEvents tTip As ToolTip
    Friend WithEvents LblCreditoSuspenso As Label
    Friend WithEvents picLogoIcon As PictureBox
    Friend WithEvents lblTotalCheckOut As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents picLogo As PictureBox
    Friend WithEvents pnlLogo As Panel
    Friend WithEvents pnlSubtotal As Panel
    Friend WithEvents btnFaturar As PN_BtnFA
    Friend WithEvents lblIDCondicional As Label
    ''' <summary>
    ''' Each of these fields is one DataGridView column; the order the columns appear in comes from
    ''' how the grid's column list is built, not from the order of these declarations.
    ''' </summary>
    Friend WithEvents colbId As DataGridViewTextBoxColumn
    Friend WithEvents colbItem As DataGridViewTextBoxColumn
    Friend WithEvents colbCodigoProduto As DataGridViewTextBoxColumn
    Friend WithEvents colbDescricao As DataGridViewTextBoxColumn
    Friend WithEvents colbQuantidade As DataGridViewTextBoxColumn
    ''' <summary>
    ''' colDigRetorno lacks the colb prefix its neighbours use, so a search for colb will not find
    ''' it.
    ''' </summary>
    Friend WithEvents colDigRetorno As DataGridViewTextBoxColumn
    Friend WithEvents colbRetorno As DataGridViewTextBoxColumn
    Friend WithEvents colbRetornoGravado As DataGridViewTextBoxColumn
    Friend WithEvents colbUnidade As DataGridViewTextBoxColumn
    Friend WithEvents colbValorUnitario As DataGridViewTextBoxColumn
    ''' <summary>
    ''' colbValorUnitario and colbValorUnitarioOriginal are separate columns, as are colbSubtotal
    ''' and colbSubTotalOrig, so a change to one cell leaves its paired column unchanged unless code
    ''' updates both.
    ''' </summary>
    Friend WithEvents colbValorUnitarioOriginal As DataGridViewTextBoxColumn
    Friend WithEvents colbDesconto As DataGridViewTextBoxColumn
    Friend WithEvents colbSubtotal As DataGridViewTextBoxColumn
    Friend WithEvents colbSubTotalOrig As DataGridViewTextBoxColumn
    Friend WithEvents colbCodVendedor As DataGridViewTextBoxColumn
    Friend WithEvents colbVendedor As DataGridViewTextBoxColumn
    Friend WithEvents colbCFOP As DataGridViewTextBoxColumn
    Friend WithEvents colbCST As DataGridViewTextBoxColumn
    Friend WithEvents colbNCM As DataGridViewTextBoxColumn
    Friend WithEvents colbBaseICMS As DataGridViewTextBoxColumn
    Friend WithEvents colbAliquotaICMS As DataGridViewTextBoxColumn
    Friend WithEvents colbIValorICMS As DataGridViewTextBoxColumn
    Friend WithEvents colbAliquotaICMSST As DataGridViewTextBoxColumn
    Friend WithEvents colbMVA As DataGridViewTextBoxColumn
    Friend WithEvents colbCSTPIS As DataGridViewTextBoxColumn
    Friend WithEvents lblStatus As Label
    Friend WithEvents LblNFGaucha As Label
    Friend WithEvents lblCaixa As Label

#Region "Variáveis Internas"
    ''' <summary>
    ''' Dim at class level declares a Private field, so these fields can only be reached from code
    ''' inside fOperacoesInt, including its other partial files.
    ''' </summary>
    Dim vlADOCom As cBancoDados
    ''' <summary>
    ''' Being a String, this is Nothing until first assigned, so a comparison against it before any
    ''' assignment sees Nothing rather than a cell's text.
    ''' </summary>
    Dim varValorAnteriorCell As String
    ''' <summary>
    ''' Holds its type's default value until some member of the form assigns it.
    ''' </summary>
    Dim varDestinatario As NFeDestinatario
#End Region

End Class
