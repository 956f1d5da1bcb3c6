''' <summary>
''' Defines itemEx, a value pairing any Tag object with a Text string; ToString returns only Text,
''' so formatting an item shows just its text.
''' </summary>
Module Struct
    Public Structure itemEx
        Dim Tag As Object
        Dim Text As String

        Sub New(ByVal tag As Object, ByVal text As String)
            Me.Tag = tag
            Me.Text = text
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Structure


End Module
