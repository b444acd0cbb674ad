' Partial form class whose fields load settings through Config_VeltaTia2 whenever an instance is
' created; the constructor builds the designer controls and Dispose releases them.
Imports System.ComponentModel
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports FontAwesome.Sharp
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json

Partial Public Class fOperacoesInt
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Private vLoad As Boolean = False
    ''' <summary>
    ''' Field initializers run before the constructor body, so these settings are read before
    ''' InitializeComponent on every new form.
    ''' </summary>
    Dim varDescontoMaximo As Double = Config_VeltaTia2("DescontoMaximo", "10", False, False)
    Dim varModoCheckOut As Boolean = Config_VeltaTia2("Venda-CheckOut", "0", True, False)
    Dim varSerieDFe As String = Config_VeltaTia2("NFCe.Serie", "001", True, False)
    Dim vCaixa As String = Config_VeltaTia2("CaixaPDV.CxPadrao", "001", True, False)
    Dim varNFCePrint As String = Config_VeltaTia2("NFCe-Print", "ID", False, False)
    Dim varNFCePDF As String = Config_VeltaTia2("NFCe-PDF", "NV", False, False)
    Dim varComprovanteRetirada As Boolean = True
    ''' <summary>
    ''' Holds 31 flags, indices 0 to 30, all False initially.
    ''' </summary>
    Dim varColunasRead(30) As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base Dispose runs even if disposing components throws.
        Try
            ' Components are skipped when disposing is False (finalizer path) or none were
            ' created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
