''' <summary>
''' TabControl whose tab strip can be hidden (PN_MostraAbas False), so the pages are switched by
''' the form's own menu buttons.
''' </summary>
Public Class PN_Tab
    Inherits TabControl

    Private vMostraAbas As Boolean = True

    Public Property PN_MostraAbas As Boolean
        Get
            Return vMostraAbas
        End Get
        Set(value As Boolean)
            vMostraAbas = value
            If value Then
                Appearance = TabAppearance.Normal
                SizeMode = TabSizeMode.Normal
            Else
                Appearance = TabAppearance.FlatButtons
                ItemSize = New Size(0, 1)
                SizeMode = TabSizeMode.Fixed
            End If
        End Set
    End Property

End Class
