''' <summary>
''' An empty form class whose body declares no members of its own.
''' </summary>
Public Class frmSplash

End Class
