Imports Newtonsoft.Json.Linq
''' <summary>
''' Turns the OCR service's JSON answer into text.
''' </summary>
Public Class LoadJosnToView
    ''' <summary>
    ''' The lines read (data.item_list[].itemstring), one per line (vbCrLf). "" when the answer holds
    ''' none or is no JSON.
    ''' </summary>
    Public Function LoadJsonToText(ByVal sJson As String) As String
        Dim sText As String = ""
        Try
            Dim jo As JObject = JObject.Parse(sJson)
            Dim items As JToken = jo.SelectToken("data.item_list")
            If items IsNot Nothing AndAlso items.Type = JTokenType.Array Then
                For Each it As JToken In items
                    If it("itemstring") IsNot Nothing Then
                        sText &= it("itemstring").ToString & vbCrLf
                    End If
                Next
            End If
        Catch ex As Exception
        End Try
        Return sText
    End Function
End Class
