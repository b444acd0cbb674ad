' Lets the user edit due dates in the cash-flow grid, saves each edited date to the caixa_previsto
' table, and prints either the flow grid or the forecast grid as a PDF report built from an HTML
' template. grdFluxo_CellBeginEdit stores the cell's displayed value in the shared field
' varValorAnteriorCell. grdFluxo_CellEndEdit then uses that value to undo an invalid date,
' normalizes the date and calls Salva_FluxoDia to run the update. Both print handlers try the
' paginated "PDF3P-" template first, fall back to "PDF3-", and stop with an alert if neither file
' exists.
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Imports MySql.Data.MySqlClient

Partial Public Class fCaixaOrcamento
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Only edits to colVencDia are handled and saved; edits to other columns are left in the grid
    ''' unsaved.
    ''' </summary>
    Private Sub grdFluxo_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles grdFluxo.CellEndEdit

        Dim varColgd As Integer
        Dim varColBD As String
        Dim varRowLin As Integer

        varColgd = e.ColumnIndex

        varColBD = sender.Columns(varColgd).Name
        varRowLin = sender.CurrentRow.Index

        'Grava Vencimento em Fluxo Previsto
        '
        If varColBD = "colVencDia" Then

            sender.Rows(varRowLin).Cells("colVencDia").Value = cFormat.Data(sender.Rows(varRowLin).Cells("colVencDia").FormattedValue)
            'Valida data
            If Not IsDate(sender.Rows(varRowLin).Cells("colVencDia").FormattedValue) Then
                ' A non-date entry is replaced by the value captured when editing began, so CDate
                ' below receives that earlier value instead of the rejected text.
                sender.Rows(varRowLin).Cells("colVencDia").Value = cFormat.Data(varValorAnteriorCell)
            End If

            ' Saving only after this step means the text sent to Salva_FluxoDia is always in
            ' dd/MM/yyyy form.
            sender.Rows(varRowLin).Cells("colVencDia").Value = Format(CDate(sender.Rows(varRowLin).Cells("colVencDia").FormattedValue), "dd/MM/yyyy")
            Salva_FluxoDia(varRowLin)

        End If

    End Sub


    ''' <summary>
    ''' Builds the UPDATE from the row's colFId and colVencDia texts, converting the date through
    ''' cFormat.DataMySQL. The Id is escaped with MySqlHelper.EscapeString, and a Nothing Id becomes
    ''' an empty string. The success alert follows whenever Comando_SQL returns.
    ''' </summary>
    Private Sub Salva_FluxoDia(varRowgd As Integer)

        Dim varId As String
        Dim varAte As String

        varId = Me.grdFluxo.Rows(varRowgd).Cells("colFId").FormattedValue
        varAte = Me.grdFluxo.Rows(varRowgd).Cells("colVencDia").FormattedValue

        vlADOCom.Comando_SQL("Update caixa_previsto set " _
                             & "DataPrevista = '" & cFormat.DataMySQL(varAte) & "' " _
                             & "Where Id = '" & MySqlHelper.EscapeString(If(varId, "")) & "'", False)

        mPNAlert.ShowAlert("Vencimento gravado", mPNAlert.PNAlertType.Success, "")

    End Sub

    Private Sub grdFluxo_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles grdFluxo.CellBeginEdit
        Dim varRowLin As Integer
        varRowLin = sender.CurrentRow.Index
        ' Kept for grdFluxo_CellEndEdit to restore when the new text is not a valid date.
        varValorAnteriorCell = sender.Rows(varRowLin).Cells(e.ColumnIndex).FormattedValue
    End Sub

    Private Sub btnImprimeFluxo_Click(sender As Object, e As EventArgs) Handles btnImprimeFluxo.Click
        Dim vlCaminhoHTML As String
        Dim vlObjPDF As cPDF

        vlCaminhoHTML = Funcoes.App_Path() & "\Relatorios\Caixa\PDF3P-FluxoCaixa.html"
        'Se não tiver paginação
        '
        If Not cFile.Exists(vlCaminhoHTML) Then
            vlCaminhoHTML = Funcoes.App_Path() & "\Relatorios\Caixa\PDF3-FluxoCaixa.html"
        End If

        If Not cFile.Exists(vlCaminhoHTML) Then
            mPNAlert.ShowAlert("Relatório indisponível.", mPNAlert.PNAlertType.Error, vlCaminhoHTML)
            Exit Sub
        End If
        '
        vlObjPDF = New cPDF
        ' JSonObj and DatatableObj must be filled before Imprime_HTML, which builds the
        ' HTMLMascara that PDFOpen then opens.
        vlObjPDF.JSonObj = mForms.cForms.Form2JSon(Me)
        vlObjPDF.DatatableObj.Add(mForms.cForms.GridviewToDataTable(Me.grdFluxo, -1))
        vlObjPDF.Imprime_HTML(vlCaminhoHTML)
        vlObjPDF.PDFOpen(vlObjPDF.HTMLMascara, True)

    End Sub

    Private Sub btnImprimir_Click(sender As Object, e As EventArgs) Handles btnImprimir.Click
        Dim vlCaminhoHTML As String
        Dim vlObjPDF As cPDF

        vlCaminhoHTML = Funcoes.App_Path() & "\Relatorios\Caixa\PDF3P-CaixaPrevisto.html"
        'Se não tiver paginação
        '
        If Not cFile.Exists(vlCaminhoHTML) Then
            vlCaminhoHTML = Funcoes.App_Path() & "\Relatorios\Caixa\PDF3-CaixaPrevisto.html"
        End If

        If Not cFile.Exists(vlCaminhoHTML) Then
            mPNAlert.ShowAlert("Relatório indisponível.", mPNAlert.PNAlertType.Error, vlCaminhoHTML)
            Exit Sub
        End If
        '
        vlObjPDF = New cPDF
        vlObjPDF.JSonObj = mForms.cForms.Form2JSon(Me)
        ' Same sequence as the flow report, but it sends grdPrevisto's rows to the CaixaPrevisto
        ' template.
        vlObjPDF.DatatableObj.Add(mForms.cForms.GridviewToDataTable(Me.grdPrevisto, -1))
        vlObjPDF.Imprime_HTML(vlCaminhoHTML)
        vlObjPDF.PDFOpen(vlObjPDF.HTMLMascara, True)


    End Sub

End Class
