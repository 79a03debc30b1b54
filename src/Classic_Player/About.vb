Namespace Classic_Player
''' <summary>
''' Main's About menu item opens this through [About].ShowDialog().
''' </summary>
Public Class About
End Class
End Namespace
