''' <summary>
''' The help window: a short text on using the menus, in a read-only box.
''' </summary>
Public Class zhelp

End Class
