Imports Newtonsoft.Json.Linq

Module mForms

    Public Class cForms

        ''' <summary>
        ''' With a panel, docks the form into it in place of what it held (the side menus and
        ''' bodies of fPrincipal); without one, shows it as a window over the main window. Either
        ''' way the form gets the skin first.
        ''' </summary>
        Public Shared Sub openChildForm(ByVal varForm As Form, Optional ByVal varPainel As Panel = Nothing)
            If IsNothing(varPainel) Then
                If Not varForm.Visible Then cSkinForm.Skin_Form(varForm, "")
                varForm.Show()
                varForm.BringToFront()
                varForm.Activate()
                Exit Sub
            End If

            For Each vCtl As Control In varPainel.Controls.OfType(Of Form).ToList
                If vCtl IsNot varForm Then
                    varPainel.Controls.Remove(vCtl)
                    vCtl.Hide()
                End If
            Next
            If varForm.Parent IsNot varPainel Then
                varForm.TopLevel = False
                varForm.FormBorderStyle = FormBorderStyle.None
                varForm.Dock = DockStyle.Fill
                cSkinForm.Skin_Form(varForm, "")
                varPainel.Controls.Add(varForm)
            End If
            varForm.BringToFront()
            varForm.Show()
        End Sub

        ''' <summary>
        ''' Shows the form as a dialog over the current window and waits for it to close.
        ''' </summary>
        Public Shared Function OpenModal(ByVal varForm As Form) As DialogResult
            cSkinForm.Skin_Form(varForm, "")
            varForm.StartPosition = FormStartPosition.CenterScreen
            Return varForm.ShowDialog()
        End Function

        ''' <summary>
        ''' Empties the form's inputs, its grids and its data labels (those named "lbl...", but for
        ''' the title), in every container.
        ''' </summary>
        Public Shared Sub Clear(ByVal varControl As Control)
            For Each vCtl As Control In varControl.Controls
                If TypeOf vCtl Is PN_Text Or TypeOf vCtl Is TextBox Then
                    vCtl.Text = ""
                ElseIf TypeOf vCtl Is DataGridView Then
                    CType(vCtl, DataGridView).Rows.Clear()
                ElseIf TypeOf vCtl Is Label Then
                    If vCtl.Name.StartsWith("lbl") And vCtl.Name <> "lblTitulo" Then vCtl.Text = ""
                ElseIf vCtl.HasChildren Then
                    Clear(vCtl)
                End If
            Next
        End Sub

        ''' <summary>
        ''' The form's values by control name: labels, text fields, lists and dates as their text,
        ''' check boxes as "1" or "0".
        ''' </summary>
        Public Shared Function Form2JSon(ByVal varControl As Control, Optional ByVal varJSon As JObject = Nothing) As JObject
            If IsNothing(varJSon) Then varJSon = New JObject
            For Each vCtl As Control In varControl.Controls
                If TypeOf vCtl Is CheckBox Then
                    varJSon(vCtl.Name) = If(CType(vCtl, CheckBox).Checked, "1", "0")
                ElseIf TypeOf vCtl Is Label Or TypeOf vCtl Is PN_Text Or TypeOf vCtl Is TextBox Or TypeOf vCtl Is ComboBox Or TypeOf vCtl Is DateTimePicker Then
                    varJSon(vCtl.Name) = vCtl.Text
                ElseIf vCtl.HasChildren And Not TypeOf vCtl Is DataGridView Then
                    Form2JSon(vCtl, varJSon)
                End If
            Next
            Return varJSon
        End Function

        ''' <summary>
        ''' The grid's rows as shown (formatted values), one column per grid column under its name,
        ''' without the new-row line; at most varMaxLinhas rows, all of them when negative.
        ''' </summary>
        Public Shared Function GridviewToDataTable(ByVal varGrid As DataGridView, ByVal varMaxLinhas As Integer) As DataTable
            Dim vDt As New DataTable(varGrid.Name)
            For Each vCol As DataGridViewColumn In varGrid.Columns
                vDt.Columns.Add(vCol.Name).Caption = vCol.HeaderText
            Next
            For Each vLinha As DataGridViewRow In varGrid.Rows
                If vLinha.IsNewRow Then Continue For
                If varMaxLinhas >= 0 And vDt.Rows.Count >= varMaxLinhas Then Exit For
                Dim vRow As DataRow = vDt.NewRow
                For Each vCol As DataGridViewColumn In varGrid.Columns
                    vRow(vCol.Name) = If(vLinha.Cells(vCol.Index).FormattedValue, "").ToString
                Next
                vDt.Rows.Add(vRow)
            Next
            Return vDt
        End Function

    End Class

    Public Class cCombobox

        ''' <summary>
        ''' Selects the item whose text matches varTexto (ignoring case and padding), or the item
        ''' at varPadrao when none does.
        ''' </summary>
        Public Shared Sub SetIndex(ByVal varCombo As ComboBox, ByVal varTexto As String, ByVal varPadrao As Integer)
            For i As Integer = 0 To varCombo.Items.Count - 1
                If String.Equals(varCombo.Items(i).ToString.Trim, If(varTexto, "").Trim, StringComparison.CurrentCultureIgnoreCase) Then
                    varCombo.SelectedIndex = i
                    Exit Sub
                End If
            Next
            varCombo.SelectedIndex = If(varPadrao < varCombo.Items.Count, varPadrao, -1)
        End Sub

    End Class

    Public Class cGridview

        ''' <summary>
        ''' Paints the text of the read-only columns (all of them when the grid is read-only) in
        ''' varCor, and the editable ones in the grid's default colour.
        ''' </summary>
        Public Shared Sub PaintReadOnly(ByVal varGrid As DataGridView, ByVal varCor As Color)
            For Each vCol As DataGridViewColumn In varGrid.Columns
                vCol.DefaultCellStyle.ForeColor = If(vCol.ReadOnly Or varGrid.ReadOnly, varCor, varGrid.DefaultCellStyle.ForeColor)
            Next
        End Sub

    End Class

End Module
