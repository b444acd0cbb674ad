' Stand-in for the FontAwesome.Sharp library (not served by any registry here): a Button that keeps
' the icon properties the designers set. No icon font is to be had, so it draws no glyph.
Namespace FontAwesome.Sharp

    Public Enum IconChar
        None
        Backward
        Bars
        Boxes
        CalendarCheck
        CashRegister
        Check
        Coins
        Edit
        EllipsisV
        ExternalLinkAlt
        Filter
        Home
        Minus
        MoneyCheckAlt
        Plus
        Print
        Retweet
        Search
        ShoppingCart
        Sync
        Times
        TimesCircle
        TrashAlt
        Undo
        UserTie
        Whatsapp
        WindowMaximize
        WindowRestore
    End Enum

    Public Enum FlipOrientation
        Normal
        Horizontal
        Vertical
    End Enum

    Public Class IconButton
        Inherits Button

        Public Property IconChar As IconChar = IconChar.None
        Public Property IconColor As Color = Color.Black
        Public Property IconSize As Integer = 48
        Public Property Flip As FlipOrientation = FlipOrientation.Normal
        Public Property Rotation As Double = 0

    End Class

End Namespace
