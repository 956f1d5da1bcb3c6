' Stand-in for MailBee.NET's MailBee.Mime names (message, addresses, attachments, plain-to-HTML parser
' settings) that MailEngine uses, kept on a MimeKit MimeMessage.
Imports System.IO
Imports System.Text
Imports MimeKit

Namespace MailBee.Mime

    Public Enum PlainToHtmlAutoConvert
        Never = 0
        Auto = 1
    End Enum

    <Flags>
    Public Enum PlainToHtmlConvertOptions
        None = 0
        UriToLink = 1
        PreserveSpacing = 2
    End Enum

    Public Class EmailAddress
        Public Property Email As String = ""
        Public Property DisplayName As String = ""
        ''' <summary>"Name &lt;a@b&gt;" or "a@b"; setting it parses the text.</summary>
        Public Property AsString As String
            Get
                If DisplayName = "" Then Return Email
                Return New MailboxAddress(DisplayName, Email).ToString()
            End Get
            Set(value As String)
                Email = "" : DisplayName = ""
                If value Is Nothing OrElse value.Trim = "" Then Return
                Dim box As MailboxAddress = InternetAddressList.Parse(value).Mailboxes.FirstOrDefault()
                If box IsNot Nothing Then Email = box.Address : DisplayName = If(box.Name, "")
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return AsString
        End Function
        Friend Function ToMailbox() As MailboxAddress
            Return New MailboxAddress(DisplayName, Email)
        End Function
        Friend Shared Function FromList(list As InternetAddressList) As EmailAddress
            Dim a As New EmailAddress
            Dim box As MailboxAddress = list.Mailboxes.FirstOrDefault()
            If box IsNot Nothing Then a.Email = box.Address : a.DisplayName = If(box.Name, "")
            Return a
        End Function
    End Class

    Public Class EmailAddressCollection
        Inherits List(Of EmailAddress)
        ''' <summary>Addresses joined by ", "; setting it parses a list separated by "," or ";".</summary>
        Public Property AsString As String
            Get
                Return String.Join(", ", Me.Select(Function(a) a.AsString))
            End Get
            Set(value As String)
                Clear()
                If value Is Nothing OrElse value.Trim = "" Then Return
                For Each box As MailboxAddress In InternetAddressList.Parse(value.Replace(";", ",").Trim(","c, " "c)).Mailboxes
                    Add(New EmailAddress With {.Email = box.Address, .DisplayName = If(box.Name, "")})
                Next
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return AsString
        End Function
        Friend Shared Function FromList(list As InternetAddressList) As EmailAddressCollection
            Dim c As New EmailAddressCollection
            For Each box As MailboxAddress In list.Mailboxes
                c.Add(New EmailAddress With {.Email = box.Address, .DisplayName = If(box.Name, "")})
            Next
            Return c
        End Function
    End Class

    Public Class Attachment
        Friend Part As MimePart
        Friend Sub New(part As MimePart)
            Me.Part = part
        End Sub
        Public ReadOnly Property Filename As String
            Get
                Return If(Part.FileName, "")
            End Get
        End Property
        ''' <summary>Writes the decoded content to folder\Filename. Returns False when the file exists and
        ''' overwrite is False.</summary>
        Public Function SaveToFolder(ByVal folder As String, ByVal overwrite As Boolean) As Boolean
            Dim sep As String = If(folder.EndsWith("\") OrElse folder.EndsWith("/"), "", "\")
            Dim name As String = Filename.Replace("\", "_").Replace("/", "_")
            If name = "" Then name = "attachment.dat"
            Dim target As String = folder & sep & name
            If File.Exists(target) AndAlso Not overwrite Then Return False
            Using fs As FileStream = File.Create(target)
                Part.Content.DecodeTo(fs)
            End Using
            Return True
        End Function
    End Class

    Public Class AttachmentCollection
        Inherits List(Of Attachment)
        ''' <summary>Attaches a file from disk (MIME type from its extension).</summary>
        Public Overloads Sub Add(ByVal filePath As String)
            Dim name As String = filePath.Substring(Math.Max(filePath.LastIndexOf("\"c), filePath.LastIndexOf("/"c)) + 1)
            Dim part As New MimePart(MimeTypes.GetMimeType(name)) With {
                .Content = New MimeContent(New MemoryStream(File.ReadAllBytes(filePath))),
                .ContentDisposition = New ContentDisposition(ContentDisposition.Attachment),
                .ContentTransferEncoding = ContentEncoding.Base64,
                .FileName = name}
            Add(New Attachment(part))
        End Sub
    End Class

    ''' <summary>How the bodies are read from the message (the plain-to-HTML conversion).</summary>
    Public Class MessageParserConfig
        Private ReadOnly mMsg As MailMessage
        Friend Sub New(msg As MailMessage)
            mMsg = msg
        End Sub
        Public Property PlainToHtmlMode As PlainToHtmlAutoConvert = PlainToHtmlAutoConvert.Never
        Public Property PlainToHtmlOptions As PlainToHtmlConvertOptions = PlainToHtmlConvertOptions.None
        ''' <summary>Re-reads the bodies with the settings above: in Auto mode a message without an HTML
        ''' body gets one made from its plain text.</summary>
        Public Sub Apply()
            mMsg.ReadBodies()
            If PlainToHtmlMode = PlainToHtmlAutoConvert.Auto AndAlso mMsg.BodyHtmlText = "" AndAlso mMsg.BodyPlainText <> "" Then
                mMsg.BodyHtmlText = PlainToHtml(mMsg.BodyPlainText, PlainToHtmlOptions)
            End If
        End Sub
        Friend Shared Function PlainToHtml(text As String, opts As PlainToHtmlConvertOptions) As String
            Dim s As String = System.Net.WebUtility.HtmlEncode(text)
            If (opts And PlainToHtmlConvertOptions.UriToLink) <> 0 Then
                s = RegularExpressions.Regex.Replace(s, "(https?://[^\s<]+)", "<a href=""$1"">$1</a>")
            End If
            If (opts And PlainToHtmlConvertOptions.PreserveSpacing) <> 0 Then
                s = s.Replace("  ", "&nbsp; ").Replace(vbTab, "&nbsp;&nbsp;&nbsp;&nbsp;")
            End If
            s = s.Replace(vbCrLf, vbLf).Replace(vbLf, "<br>" & vbCrLf)
            Return "<html><body>" & s & "</body></html>"
        End Function
    End Class

    Public Class MailMessage
        Public Property From As New EmailAddress
        Public Property [To] As New EmailAddressCollection
        Public Property Cc As New EmailAddressCollection
        Public Property Bcc As New EmailAddressCollection
        Public Property Subject As String = ""
        Public Property [Date] As DateTime = DateTime.MinValue
        Public Property MessageID As String = ""
        Public Property BodyPlainText As String = ""
        Public Property BodyHtmlText As String = ""
        Public Property Attachments As New AttachmentCollection
        ''' <summary>1-based number of the message in the POP3 session it came from (0 if none).</summary>
        Public Property IndexOnServer As Integer
        ''' <summary>Size in bytes that the POP3 server gave for it.</summary>
        Public Property SizeOnServer As Integer
        Public ReadOnly Property Parser As MessageParserConfig
        Friend Mime As MimeMessage

        Public Sub New()
            Parser = New MessageParserConfig(Me)
        End Sub

        Public ReadOnly Property HasAttachments As Boolean
            Get
                Return Attachments.Count > 0
            End Get
        End Property

        ''' <summary>Size of the message as it is sent (bytes).</summary>
        Public ReadOnly Property Size As Long
            Get
                Using ms As New MemoryStream
                    ToMime().WriteTo(ms)
                    Return ms.Length
                End Using
            End Get
        End Property

        ''' <summary>Builds the MIME message to send.</summary>
        Friend Function ToMime() As MimeMessage
            Dim m As New MimeMessage
            If From.Email <> "" Then m.From.Add(From.ToMailbox)
            For Each a As EmailAddress In [To] : m.To.Add(a.ToMailbox) : Next
            For Each a As EmailAddress In Cc : m.Cc.Add(a.ToMailbox) : Next
            For Each a As EmailAddress In Bcc : m.Bcc.Add(a.ToMailbox) : Next
            m.Subject = Subject
            m.Date = If([Date] = DateTime.MinValue, DateTimeOffset.Now, New DateTimeOffset([Date]))
            If MessageID <> "" Then m.MessageId = MessageID
            Dim bb As New BodyBuilder
            If BodyPlainText <> "" Then bb.TextBody = BodyPlainText
            If BodyHtmlText <> "" Then bb.HtmlBody = BodyHtmlText
            For Each att As Attachment In Attachments : bb.Attachments.Add(att.Part) : Next
            m.Body = bb.ToMessageBody()
            Return m
        End Function

        ''' <summary>Wraps a message read from a server.</summary>
        Friend Shared Function FromMime(m As MimeMessage, index As Integer, size As Integer) As MailMessage
            Dim r As New MailMessage
            r.Mime = m
            r.From = EmailAddress.FromList(m.From)
            r.To = EmailAddressCollection.FromList(m.To)
            r.Cc = EmailAddressCollection.FromList(m.Cc)
            r.Bcc = EmailAddressCollection.FromList(m.Bcc)
            r.Subject = If(m.Subject, "")
            r.Date = m.Date.LocalDateTime
            r.MessageID = If(m.MessageId, "")
            r.IndexOnServer = index
            r.SizeOnServer = size
            r.ReadBodies()
            Return r
        End Function

        Friend Sub ReadBodies()
            If Mime Is Nothing Then Return
            BodyPlainText = If(Mime.TextBody, "")
            BodyHtmlText = If(Mime.HtmlBody, "")
            Attachments.Clear()
            For Each part As MimeEntity In Mime.Attachments
                If TypeOf part Is MimePart Then Attachments.Add(New Attachment(DirectCast(part, MimePart)))
            Next
        End Sub
    End Class

    Public Class MailMessageCollection
        Inherits List(Of MailMessage)
    End Class

End Namespace
