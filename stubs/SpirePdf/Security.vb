' Stands in for Spire.Pdf.Security (Spire.PDF): a certificate from a .pfx file and a visible signature, drawn
' and made on save through PDFsharp's DigitalSignatureHandler and its default (CMS) signer.
Imports System.Security.Cryptography.X509Certificates
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf.Annotations
Imports PdfSharp.Pdf.Signatures

Namespace Spire.Pdf.Security
    Public Enum GraphicMode
        SignImageOnly
    End Enum

    <Flags>
    Public Enum PdfCertificationFlags
        ForbidChanges = 1
        AllowFormFill = 2
        AllowComments = 4
    End Enum

    Public Enum SignImageLayout
        None
        Stretch
    End Enum

    Public Class PdfCertificate
        Friend ReadOnly Certificate As X509Certificate2

        ' Throws where the file is missing or the password does not open it.
        Public Sub New(ByVal fileName As String, ByVal password As String)
            Certificate = New X509Certificate2(fileName, password, X509KeyStorageFlags.Exportable)
            If Not Certificate.HasPrivateKey Then Throw New Global.System.Security.Cryptography.CryptographicException("The certificate file holds no private key.")
        End Sub
    End Class

    Public Class PdfSignature
        Private ReadOnly mDoc As PdfDocument
        Private ReadOnly mPage As PdfPageBase
        Private ReadOnly mCertificate As PdfCertificate

        ' Top-left origin, in points, as FindText gives positions.
        Public Property Bounds As RectangleF
        Public Property SignImageSource As Graphics.PdfImage
        Public Property GraphicsMode As GraphicMode
        Public Property DocumentPermissions As PdfCertificationFlags
        Public Property Certificated As Boolean
        Public Property SignDetailsFont As Graphics.PdfFont
        Public Property SignNameFont As Graphics.PdfFont
        Public Property SignImageLayout As SignImageLayout

        ' name: the signature field's name; PDFsharp names the field itself (Signature1).
        Public Sub New(ByVal doc As PdfDocument, ByVal page As PdfPageBase, ByVal certificate As PdfCertificate, ByVal name As String)
            mDoc = doc
            mPage = page
            mCertificate = certificate
            doc.Signature = Me
        End Sub

        ' Called by PdfDocument.SaveToFile: PDFsharp signs the document as it is written. Its rectangle is in PDF
        ' coordinates (origin bottom-left).
        Friend Sub Apply()
            Dim options As New DigitalSignatureOptions With {
                .PageIndex = mPage.Index,
                .Rectangle = New XRect(mPage.Page.MediaBox.X1 + Bounds.X, mPage.Page.MediaBox.Y2 - Bounds.Y - Bounds.Height, Bounds.Width, Bounds.Height),
                .AppearanceHandler = New ImageAppearance(Me)}
            Dim signer As New PdfSharpDefaultSigner(mCertificate.Certificate, PdfMessageDigestType.SHA256, Nothing)
            DigitalSignatureHandler.ForDocument(mDoc.Doc, signer, options)
        End Sub

        ' The signature's look: its image, stretched over the box or at its own size.
        Private Class ImageAppearance
            Implements IAnnotationAppearanceHandler
            Private ReadOnly mSignature As PdfSignature

            Public Sub New(ByVal signature As PdfSignature)
                mSignature = signature
            End Sub

            Public Sub DrawAppearance(gfx As XGraphics, rect As XRect) Implements IAnnotationAppearanceHandler.DrawAppearance
                If mSignature.SignImageSource Is Nothing Then Exit Sub
                Dim image = mSignature.SignImageSource.ToXImage()
                If mSignature.SignImageLayout = SignImageLayout.Stretch Then
                    gfx.DrawImage(image, 0, 0, rect.Width, rect.Height)
                Else
                    gfx.DrawImage(image, 0, 0)
                End If
            End Sub
        End Class
    End Class
End Namespace
