''' <summary>
''' Shows the text in mValue in an XML editor when the form loads.
''' </summary>
Public Class frmXmlShow
    Public mValue As String = ""

    Private Sub frmXmlShow_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        XmlEdit1.richEditControlXml.Text = mValue
    End Sub
End Class
