Imports System.Reflection

''' <summary>
''' Helpers for driving the forms as a user would: wait while the message loop runs, answer a modal
''' dialog from a timer, call a form's own private handlers.
''' </summary>
Public Module Tela

    Public Function Espera(ByVal varCondicao As Func(Of Boolean), Optional ByVal varSegundos As Integer = 60) As Boolean
        Dim vFim As Date = Now.AddSeconds(varSegundos)
        While Now < vFim
            Application.DoEvents()
            If varCondicao() Then Return True
            Threading.Thread.Sleep(20)
        End While
        Return False
    End Function

    ''' <summary>
    ''' Runs varAcao on the first open form of type T once it shows (typically a modal dialog).
    ''' </summary>
    Public Sub QuandoAbrir(Of T As Form)(ByVal varAcao As Action(Of T), Optional ByVal varTitulo As String = Nothing)
        Dim vTimer As New Timer With {.Interval = 100}
        AddHandler vTimer.Tick, Sub()
                                    Dim vForm = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible And (varTitulo Is Nothing OrElse f.Text = varTitulo))
                                    If IsNothing(vForm) Then Exit Sub
                                    vTimer.Stop()
                                    vTimer.Dispose()
                                    varAcao(vForm)
                                End Sub
        vTimer.Start()
    End Sub

    ''' <summary>
    ''' Answers the next search dialog (pGeral) by choosing the row whose code is varCodigo, as a
    ''' double click does.
    ''' </summary>
    Public Sub EscolheNaPesquisa(ByVal varCodigo As String)
        QuandoAbrir(Of pGeral)(Sub(f)
                                   f.grdPesquisa.CurrentCell = f.grdPesquisa.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(0).Value = varCodigo).Cells(0)
                                   Invoca(f, "grdPesquisa_CellDoubleClick", f.grdPesquisa, New DataGridViewCellEventArgs(0, f.grdPesquisa.CurrentRow.Index))
                               End Sub)
    End Sub

    Public Function Invoca(ByVal varObjeto As Object, ByVal varMetodo As String, ParamArray varArgs() As Object) As Object
        Return varObjeto.GetType().GetMethod(varMetodo, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(varObjeto, varArgs)
    End Function

    ''' <summary>
    ''' The text of the newest notice shown by mPNAlert, "" when none is open.
    ''' </summary>
    Public Function UltimoAlerta() As String
        Dim vAlerta = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Name = "fPNAlert")
        Return If(IsNothing(vAlerta), "", vAlerta.Controls("lblMensagem").Text)
    End Function

    Public Sub FechaAlertas()
        For Each vForm In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Name = "fPNAlert").ToList
            vForm.Close()
        Next
    End Sub

End Module
