''' <summary>
''' Declares a form class that adds no fields, handlers or methods of its own.
''' </summary>
Public Class frmMainDoc

End Class
