''' <summary>
''' IconButton with the PN_* look. With PN_IsCheck it is a check button: a click checks it, and a
''' checked button unchecks its checked siblings, so one button of a menu panel stays marked.
''' </summary>
Public Class PN_BtnFA
    Inherits FontAwesome.Sharp.IconButton

    Private vChecked As Boolean = False
    Private vBackColorNormal As Color
    Private vImage As Image

    Public Property PN_BorderBackColor As Color = Color.Transparent
    Public Property PN_BorderRadius As Integer = 0
    Public Property PN_BorderSize As Integer = 0
    Public Property PN_ColorChecked As Color = Color.Empty
    Public Property PN_ColorCheckedHover As Color = Color.Empty
    Public Property PN_IconColorHover As Color = Color.Empty
    Public Property PN_IsCheck As Boolean = False
    Public Property PN_Style As String = ""

    Public Property PN_Image As Image
        Get
            Return vImage
        End Get
        Set(value As Image)
            vImage = value
            Me.Image = value
        End Set
    End Property

    Public Property PN_Checked As Boolean
        Get
            Return vChecked
        End Get
        Set(value As Boolean)
            ' The early exit stops the sibling loop from recursing. It also keeps a repeated True
            ' from overwriting the saved normal colour with the checked one.
            If value = vChecked Then Exit Property
            vChecked = value
            If value Then
                ' The colour is saved before recolouring. When PN_ColorChecked is left Empty, the
                ' colour stays as it was.
                vBackColorNormal = BackColor
                If PN_ColorChecked <> Color.Empty Then BackColor = PN_ColorChecked
                If Not IsNothing(Parent) Then
                    ' Only sibling buttons with PN_IsCheck in the same parent are unchecked, and
                    ' each one restores its own saved colour.
                    For Each vCtl As Control In Parent.Controls
                        If vCtl IsNot Me AndAlso TypeOf vCtl Is PN_BtnFA AndAlso CType(vCtl, PN_BtnFA).PN_IsCheck Then
                            CType(vCtl, PN_BtnFA).PN_Checked = False
                        End If
                    Next
                End If
            Else
                BackColor = vBackColorNormal
            End If
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        ' The button is checked before the base raises Click, so Click handlers already see
        ' PN_Checked as True.
        If PN_IsCheck Then PN_Checked = True
        MyBase.OnClick(e)
    End Sub

End Class
