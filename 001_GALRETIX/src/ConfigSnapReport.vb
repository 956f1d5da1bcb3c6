''' <summary>
''' Declares the public ConfigSnapReport class; this declaration itself defines no members or
''' behavior.
''' </summary>
Public Class ConfigSnapReport

End Class
