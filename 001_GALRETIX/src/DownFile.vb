' Downloads a URL into a local file in 1 KB chunks and advances ProgressBarControl1 as bytes
' arrive. It pumps the message loop around each chunk so the form keeps repainting during the
' synchronous download. The returned string is empty on success and holds the exception message on
' failure.
Imports DevExpress.XtraEditors
Public Class DownFile
    Public Function DownloadFile(ByVal URL As String, ByVal filename As String) As String
        ' An empty result means success; the Catch replaces it with the error text.
        DownloadFile = ""

        Dim precent As Single = 0
        Try
            Dim myReq As Net.HttpWebRequest = CType(Net.WebRequest.Create(URL), Net.HttpWebRequest)
            Dim myResp As Net.HttpWebResponse = CType(myReq.GetResponse(), Net.HttpWebResponse)
            Dim fileLength As Long = myResp.ContentLength
            With ProgressBarControl1.Properties
                ' The bar is scaled in bytes, so Position can be set straight to the running byte
                ' total.
                .Maximum = fileLength
            End With
            Dim st As IO.Stream = myResp.GetResponseStream()
            Dim so As IO.Stream = New IO.FileStream(filename, IO.FileMode.Create)
            Dim by(1023) As Byte
            Dim osize As Long = 0
            Dim DDD As Integer = st.Read(by, 0, by.Length)
            ' Read returns 0 only at end of stream, which ends the loop; each pass writes just the
            ' DDD bytes actually read.
            Do While DDD > 0
                Application.DoEvents()
                so.Write(by, 0, DDD)
                osize = DDD + osize
                With ProgressBarControl1
                    .Position = osize
                End With
                DDD = st.Read(by, 0, by.Length)
                precent = (CSng(osize) / CSng(fileLength)) * 100
                Application.DoEvents()
            Loop
            so.Close()
            st.Close()
        Catch ex As Exception
            DownloadFile = ex.Message
        End Try

    End Function

End Class
