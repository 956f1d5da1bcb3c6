''' <summary>
''' Defines an empty public class that has no fields, properties or methods.
''' </summary>
Public Class AmountList

End Class
