' Sends text to a remote key-sentence extraction API and stores each returned sentence as a row in
' table TNB_API_ALI02, tagged with mDocID. getContract loads a JSON request template from
' json\AliApi02.txt under modBas.G_StartPath, puts the content into it and POSTs it with the app
' code header. It then unpacks the reply through several nested JSON strings into a list of data
' values. mDocID must be set before the call, because each saved row copies it into doc_id. All
' exceptions are swallowed. Once the reply has been read, the raw text is still returned even if
' parsing or saving fails.
Imports System
Imports System.Collections.Generic
Imports System.Text
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports System.IO
Imports Microsoft.VisualBasic.ApplicationServices
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Public Class AliApi02
    Public mDocID As String = ""
    Private Const host As String = "http://gjjcq.market.alicloudapi.com"  'API 请求地址
    Private Const path As String = "/rest/160601/text_analysis/key_sentences_extraction.json"  'API 后缀
    Private Const method As String = "POST"
    Private Const appcode As String = "YOUR_APPCODE"  '阿里云apicode

    ''' <summary>
    ''' Mirrors one entry of the innermost data array. Field names must match both the JSON keys and
    ''' the table column names, because deserialization and the row-filling loop below both match by
    ''' name.
    ''' </summary>
    Public Structure data
        Public beg_offset As Int32
        Public end_offset As Int32
        Public sentence As String
        Public weight As String
    End Structure

    Public Function getContract(sContent As String) As String
        Dim result As String = ""

        Try

            Dim url As String = host & path
            Dim httpRequest As HttpWebRequest = Nothing
            Dim httpResponse As HttpWebResponse = Nothing

            Dim querys As String = ""
            ' The template is read with the system default encoding and must contain the $content$
            ' placeholder. The content is inserted into it verbatim.
            Dim bodys As String = My.Computer.FileSystem.ReadAllText(modBas.G_StartPath & "json\AliApi02.txt", System.Text.Encoding.Default) 'API 需要的request json body体 具体格式见文档
            bodys = bodys.Replace("$content$", sContent)

            If (0 < querys.Length) Then
                url = url & "?" & querys
            End If

            If (host.Contains("https://")) Then
                ServicePointManager.ServerCertificateValidationCallback = New System.Net.Security.RemoteCertificateValidationCallback(AddressOf CheckValidationResult)
                httpRequest = CType(WebRequest.CreateDefault(New Uri(url)), HttpWebRequest)
            Else
                httpRequest = CType(WebRequest.Create(url), HttpWebRequest)
            End If
            httpRequest.Method = method
            httpRequest.Headers.Add("Authorization", "APPCODE " + appcode)
            ' Declares UTF-8, which matches the UTF-8 encoding of the body bytes written below.
            httpRequest.ContentType = "application/json; charset=UTF-8"
            If (0 < bodys.Length) Then
                Dim btBodys() As Byte = Encoding.UTF8.GetBytes(bodys)
                Using stream As Stream = httpRequest.GetRequestStream()
                    stream.Write(btBodys, 0, btBodys.Length)
                End Using

            End If

            ' As with a success, an HTTP error reply is read from the WebException's Response. If
            ' that response is missing, the outer handler ends the call.
            Try
                httpResponse = CType(httpRequest.GetResponse(), HttpWebResponse)
            Catch ex As WebException
                httpResponse = CType(ex.Response, HttpWebResponse)
            End Try
            Dim st As Stream = httpResponse.GetResponseStream
            Dim reader As StreamReader = New StreamReader(st, Encoding.GetEncoding("utf-8"))
            result = reader.ReadToEnd

            ' The reply nests JSON inside strings. outputs is an array, each item has an
            ' outputValue string, that string's dataValue is again a JSON string, and the data
            ' array sits inside that. Each level is parsed separately.
            Dim jsonObj As JObject, outputs As String, jObjArray As JArray
            jsonObj = JsonConvert.DeserializeObject(result)
            outputs = jsonObj.Item("outputs").ToString
            jObjArray = JArray.Parse(jsonObj.Item("outputs").ToString)

            ' Each outputs element is handled on its own, with its own table structure and its own
            ' save.
            For i As Integer = 0 To jObjArray.Count - 1

                Dim json01 As JObject
                json01 = JObject.Parse(jObjArray(i).ToString)
                Dim outputValue As String = json01.Item("outputValue").ToString
                Dim json02 As JObject
                json02 = JsonConvert.DeserializeObject(outputValue)

                Dim dataValue As String = json02.Item("dataValue").ToString
                Dim json03 As JObject
                json03 = JsonConvert.DeserializeObject(dataValue)

                Dim listData As List(Of data) = JsonConvert.DeserializeObject(Of List(Of data))(json03.Item("data").ToString)

                ' Fetches the structure of TNB_API_ALI02 with an empty condition and uses its
                ' first table to hold the new rows.
                Dim dst As DataSet = DBBase.AppDB.GetStruct(modBas.sysParams, "TNB_API_ALI02", "", Nothing)
                If listData.Count > 0 Then
                    For Each item As data In listData
                        Dim drNew As DataRow = dst.Tables(0).NewRow()
                        ' Columns are filled by name. id gets a new GUID, doc_id gets mDocID, and
                        ' every other column takes the data field of the same name as text. For
                        ' example, beg_offset 12 is stored as "12". Columns with no matching field
                        ' are left unset.
                        For Each col As DataColumn In dst.Tables(0).Columns
                            If col.ColumnName = "id" Then
                                drNew(col.ColumnName) = modFunction.GetNewGUID()
                            ElseIf col.ColumnName = "doc_id" Then
                                drNew(col.ColumnName) = mDocID
                            Else
                                For Each tFld As System.Reflection.FieldInfo In item.GetType().GetFields()
                                    If tFld.Name = col.ColumnName Then
                                        ' sentence or weight missing from the JSON deserialize to
                                        ' Nothing and are stored as an empty string. Missing
                                        ' offsets deserialize to 0.
                                        If Not tFld.GetValue(item) Is Nothing Then
                                            drNew(col.ColumnName) = tFld.GetValue(item).ToString
                                        Else
                                            drNew(col.ColumnName) = ""
                                        End If
                                        Exit For
                                    End If
                                Next
                            End If
                        Next
                        dst.Tables(0).Rows.Add(drNew)
                    Next
                    ' Saved once per outputs element, and only when that element's data list has
                    ' at least one entry.
                    DBBase.AppDB.AddNew(modBas.sysParams, dst, Nothing)
                End If
            Next
        Catch ex As Exception

        End Try
        Return result
    End Function
    ''' <summary>
    ''' Same acceptance rule as in AliApi01: a certificate passes only when there are no SSL policy
    ''' errors.
    ''' </summary>
    Public Shared Function CheckValidationResult(ByVal sender As Object, ByVal certificate As X509Certificate, _
         ByVal chain As X509Chain, ByVal errors As System.Net.Security.SslPolicyErrors) As Boolean
        Return errors = System.Net.Security.SslPolicyErrors.None

    End Function
End Class
