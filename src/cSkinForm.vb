' Themes a WinForms form from a skin image by sampling pixels at fixed coordinates of
' Skin\tela-<modelo>.png (or tela-default.png). It first runs a recursive type-based pass over all
' controls, then overrides colors on panels found by name (pnlTitulo, pnlMenuL, pnlBody and, for
' the main form, pnlMenuSup, pnlBorda and pnlMenuLFixo). Buttons with a PN_Style take colors from
' Skin\btn-<style>.png instead, and ico-<IconChar>.png supplies button images. Because named
' lookups depend on the form's layout, later steps overwrite colors that earlier ones set.
Imports System.Drawing.Drawing2D

Public Class cSkinForm

    ''' <summary>
    ''' Returns without touching the form when the chosen skin file does not exist.
    ''' </summary>
    Public Shared Sub Skin_Form(ByRef varForm As Form, varModelo As String)
        Dim vFileSkin As String = App_Path() & "\Skin\tela-default.png"
        If varModelo <> "" Then vFileSkin = App_Path() & "\Skin\tela-" & varModelo & ".png"

        If Not cFile.Exists(vFileSkin) Then Return

        Dim bmpSkin As New Bitmap(Image.FromFile(vFileSkin.Replace("\", "/")))

        ' From here on, any runtime error skips to the next statement. Examples are a named
        ' control the form lacks, which makes Controls(...) return Nothing, or a pixel outside the
        ' image. Forms missing some panels still get the remaining colors.
        On Error Resume Next

        ' The generic pass runs first, so the named assignments below win. For example, panels
        ' inside pnlMenuL first get the body color at (55,50), then the menu color at (20,45).
        SubControls(bmpSkin, varForm)

        varForm.Controls("pnlTitulo").BackColor = Get_Color(bmpSkin, 30, 5)
        varForm.Controls("pnlTitulo").Controls("lblTitulo").ForeColor = Get_Color(bmpSkin, 22, 20)
        varForm.Controls("pnlTitulo").Controls("lblTitulo").BackColor = Get_Color(bmpSkin, 32, 20)

        With CType(varForm.Controls("pnlMenuL").Controls("btnTitMenuL"), FontAwesome.Sharp.IconButton)
            .IconColor = Get_Color(bmpSkin, 12, 60)
            .ForeColor = Get_Color(bmpSkin, 12, 60)
        End With

        With CType(varForm.Controls("pnlMenuL").Controls("btnTitMenuH"), FontAwesome.Sharp.IconButton)
            .IconColor = Get_Color(bmpSkin, 12, 60)
            .ForeColor = Get_Color(bmpSkin, 12, 60)
        End With

        For i As Integer = 0 To varForm.Controls("pnlMenuL").Controls.Count - 1
            If TypeOf varForm.Controls("pnlMenuL").Controls.Item(i) Is PN_BtnFA Then
                With CType(varForm.Controls("pnlMenuL").Controls.Item(i), PN_BtnFA)
                    .ForeColor = Get_Color(bmpSkin, 22, 90)
                    .FlatAppearance.MouseOverBackColor = Get_Color(bmpSkin, 26, 94)
                    .FlatAppearance.BorderColor = Get_Color(bmpSkin, 20, 45)
                    .FlatAppearance.MouseDownBackColor = Get_Color(bmpSkin, 32, 88)

                    .PN_ColorChecked = Get_Color(bmpSkin, 26, 94)
                    .PN_ColorCheckedHover = Get_Color(bmpSkin, 26, 94)

                End With

            End If

            If TypeOf varForm.Controls("pnlMenuL").Controls.Item(i) Is Panel Then
                varForm.Controls("pnlMenuL").Controls.Item(i).BackColor = Get_Color(bmpSkin, 20, 45)

                If varForm.Controls("pnlMenuL").Controls.Item(i).Name = "pnlLinhaTitulo" Then
                    With CType(varForm.Controls("pnlMenuL").Controls.Item(i), Panel)
                        ' Blends two thirds toward white. For example, a red channel of 30 becomes
                        ' (30+255+255)/3 = 180. The line is then hidden anyway.
                        Dim R As Double = (.BackColor.R + 255 + 255) / 3
                        Dim G As Double = (.BackColor.G + 255 + 255) / 3
                        Dim B As Double = (.BackColor.B + 255 + 255) / 3
                        .BackColor = Color.FromArgb(R, G, B)
                        .Visible = False

                    End With

                End If
            End If
        Next

        varForm.Controls("pnlBody").BackColor = Get_Color(bmpSkin, 55, 50)

        ' The name test ignores case. The controls below are reached through the fPrincipal
        ' default instance, not through varForm.
        If varForm.Name.ToLower.Contains("principal") Then
            fPrincipal.picLogoIcon.Image = Image.FromFile((App_Path() & "\Skin\logo-principal.png").Replace("\", "/"))
            fPrincipal.picLogoIcon.BackColor = Get_Color(bmpSkin, 30, 5)

            varForm.Controls("pnlTitulo").Controls("pnlMenuSup").BackColor = Get_Color(bmpSkin, 30, 5)
            fPrincipal.pnlRodape.BackColor = Get_Color(bmpSkin, 20, 45)
            fPrincipal.pnlMenuLFixo.BackColor = Get_Color(bmpSkin, 20, 45)
            fPrincipal.pnlRodape.BackColor = Get_Color(bmpSkin, 20, 45)
            fPrincipal.pnlBorda.BackColor = Get_Color(bmpSkin, 20, 45)

            For i As Integer = 0 To varForm.Controls("pnlTitulo").Controls("pnlMenuSup").Controls.Count - 1

                If TypeOf varForm.Controls("pnlTitulo").Controls("pnlMenuSup").Controls.Item(i) Is PN_BtnFA Then
                    With CType(varForm.Controls("pnlTitulo").Controls("pnlMenuSup").Controls.Item(i), PN_BtnFA)

                        .ForeColor = Get_Color(bmpSkin, 84, 24)
                        .FlatAppearance.MouseOverBackColor = Get_Color(bmpSkin, 95, 26)
                        .FlatAppearance.BorderColor = Get_Color(bmpSkin, 62, 12)
                        .FlatAppearance.MouseDownBackColor = Get_Color(bmpSkin, 95, 32)

                        .PN_ColorChecked = Get_Color(bmpSkin, 95, 32)
                        .PN_ColorCheckedHover = Get_Color(bmpSkin, 95, 32)
                        .PN_BorderBackColor = Get_Color(bmpSkin, 30, 5)

                        .IconColor = Get_Color(bmpSkin, 72, 24)
                        .BackColor = Get_Color(bmpSkin, 62, 16)
                    End With

                End If

            Next

            ' pnlMenuLFixo is looked up inside pnlBorda, not directly on the form.
            For i As Integer = 0 To varForm.Controls("pnlBorda").Controls("pnlMenuLFixo").Controls.Count - 1

                If TypeOf varForm.Controls("pnlBorda").Controls("pnlMenuLFixo").Controls.Item(i) Is FontAwesome.Sharp.IconButton Then
                    With CType(varForm.Controls("pnlBorda").Controls("pnlMenuLFixo").Controls.Item(i), FontAwesome.Sharp.IconButton)

                        .ForeColor = Get_Color(bmpSkin, 24, 114)
                        .FlatAppearance.MouseOverBackColor = Get_Color(bmpSkin, 38, 118)
                        .FlatAppearance.BorderColor = Get_Color(bmpSkin, 2, 102)
                        .FlatAppearance.MouseDownBackColor = Get_Color(bmpSkin, 38, 124)

                        .IconColor = Get_Color(bmpSkin, 12, 114)
                        .BackColor = Get_Color(bmpSkin, 40, 110)

                    End With

                End If

            Next

        End If

        ' Runs last so the form background matches the menu. Forms without pnlMenuL keep their own
        ' background.
        If Not IsNothing(varForm.Controls("pnlMenuL")) Then
            varForm.Controls("pnlMenuL").BackColor = Get_Color(bmpSkin, 20, 45)
            varForm.BackColor = Get_Color(bmpSkin, 20, 45)
        End If

    End Sub

    ''' <summary>
    ''' Reads the pixel three times and drops its alpha, so the result is always opaque. The largest
    ''' coordinates used, (95,…) and (…,124), require a form skin of at least 96×125 pixels and a
    ''' button skin of at least 41×23.
    ''' </summary>
    Private Shared Function Get_Color(ByVal varImg As Bitmap, X As Integer, Y As Integer) As System.Drawing.Color

        Dim R As Integer = varImg.GetPixel(X, Y).R
        Dim G As Integer = varImg.GetPixel(X, Y).G
        Dim B As Integer = varImg.GetPixel(X, Y).B

        Return Color.FromArgb(R, G, B)
    End Function

    ''' <summary>
    ''' Walks one level of children and recurses only into TabControl, Panel and GroupBox. Children
    ''' of other container types are not visited.
    ''' </summary>
    Private Shared Sub SubControls(ByVal b As Bitmap, ByVal varControl As Windows.Forms.Control)
        For k As Integer = 0 To varControl.Controls.Count - 1
            Dim vCtl = varControl.Controls.Item(k)
            If TypeOf vCtl Is TabPage Then vCtl.BackColor = Get_Color(b, 55, 50)

            If TypeOf vCtl Is Label Then
                ' The first letter of the name picks the palette. Transparent labels starting with
                ' "L" get (62,70). Those starting with "l" get (62,90), or, when they have a
                ' background, colored foreground and background from (82,90) and (94,90).
                If vCtl.BackColor = Color.Transparent And cFormat.Left(vCtl.Name, 1) = "L" Then vCtl.ForeColor = Get_Color(b, 62, 70)
                If cFormat.Left(vCtl.Name, 1) = "l" Then
                    If vCtl.BackColor = Color.Transparent Then
                        vCtl.ForeColor = Get_Color(b, 62, 90)
                    Else
                        vCtl.ForeColor = Get_Color(b, 82, 90)
                        vCtl.BackColor = Get_Color(b, 94, 90)
                    End If

                End If

            End If

            If TypeOf vCtl Is PN_Text Then
                With CType(vCtl, PN_Text)
                    .ForeColor = Get_Color(b, 62, 90)
                    .PN_BackColorText = Get_Color(b, 72, 90)
                    .PN_BorderColorOn = Get_Color(b, 78, 90)
                End With

            End If

            If TypeOf vCtl Is CheckBox Then vCtl.ForeColor = Get_Color(b, 30, 5)

            If TypeOf vCtl Is FontAwesome.Sharp.IconButton Then
                With CType(vCtl, FontAwesome.Sharp.IconButton)

                    ' The cursor acts as a marker. A default cursor means a plain icon, so hover
                    ' and press colors equal BackColor and show no effect. Any other cursor gets
                    ' menu-button colors.
                    If .Cursor = Cursors.Default Then
                        .IconColor = Get_Color(b, 12, 60)
                        .ForeColor = Get_Color(b, 12, 60)

                        .FlatAppearance.MouseOverBackColor = .BackColor
                        .FlatAppearance.MouseDownBackColor = .BackColor
                    Else
                        .ForeColor = Get_Color(b, 22, 90)
                        .FlatAppearance.MouseOverBackColor = Get_Color(b, 26, 94)
                        .FlatAppearance.BorderColor = Get_Color(b, 20, 45)
                        .FlatAppearance.MouseDownBackColor = Get_Color(b, 32, 88)

                    End If

                End With

            End If

            ' Buttons placed directly on pnlTitulo are skipped.
            If TypeOf vCtl Is PN_BtnFA AndAlso vCtl.Parent.Name <> "pnlTitulo" Then
                With CType(vCtl, PN_BtnFA)
                    If vCtl.Text = "" Then .IconColor = Get_Color(b, 30, 5)

                    ' A style forces the hand cursor even when its btn-<style>.png is missing. The
                    ' file only supplies colors.
                    If .PN_Style <> "" Then
                        .Cursor = Cursors.Hand
                        Dim vFileSkin As String = App_Path() & "\Skin\btn-" & .PN_Style & ".png"

                        If cFile.Exists(vFileSkin) Then
                            Dim bSkinBtn As New Bitmap(Image.FromFile(vFileSkin.Replace("\", "/")))

                            ' Copies the parent's background, which by this point may already be
                            ' the skinned panel color.
                            .PN_BorderBackColor = .Parent.BackColor
                            .FlatAppearance.BorderColor = Get_Color(bSkinBtn, 2, 2)

                            .ForeColor = Get_Color(bSkinBtn, 22, 14)
                            .IconColor = Get_Color(bSkinBtn, 12, 14)

                            .BackColor = Get_Color(bSkinBtn, 40, 12)

                            .FlatAppearance.MouseOverBackColor = Get_Color(bSkinBtn, 40, 16)
                            .FlatAppearance.MouseDownBackColor = Get_Color(bSkinBtn, 40, 22)

                        End If
                    End If

                    ' Looks for an image named after the icon's IconChar. A missing file leaves
                    ' PN_Image unchanged.
                    Dim vIconImg = App_Path() & "/skin/ico-" & .IconChar.ToString & ".png"
                    If cFile.Exists(vIconImg) Then
                        .PN_Image = Image.FromFile(vIconImg.Replace("\", "/"))
                    End If
                End With


            End If


            If TypeOf vCtl Is System.Windows.Forms.DataGridView Then
                With CType(vCtl, DataGridView)
                    .ColumnHeadersDefaultCellStyle.ForeColor = Get_Color(b, 30, 5)
                    ' Grid lines use the header text color blended two thirds toward white, the
                    ' same blend as pnlLinhaTitulo.
                    Dim R As Double = (.ColumnHeadersDefaultCellStyle.ForeColor.R + 255 + 255) / 3
                    Dim G As Double = (.ColumnHeadersDefaultCellStyle.ForeColor.G + 255 + 255) / 3
                    Dim vB As Double = (.ColumnHeadersDefaultCellStyle.ForeColor.B + 255 + 255) / 3
                    .GridColor = Color.FromArgb(R, G, vB)

                End With

            End If

            If TypeOf vCtl Is TabControl Then
                SubControls(b, vCtl)
            End If

            ' Panels are recolored before their children are visited, so nested panels end up with
            ' the same body color.
            If TypeOf vCtl Is Panel Then
                vCtl.BackColor = Get_Color(b, 55, 50)
                SubControls(b, vCtl)
            End If

            If TypeOf vCtl Is GroupBox Then
                SubControls(b, vCtl)
            End If

        Next

    End Sub


End Class
