' Places image-based digital signatures on one page of a PDF with Spire.Pdf, and converts a PDF to
' a Word file. Each signing function loads the license and opens the source PDF. It searches the
' chosen page for an anchor text to position the signature and builds the signature from a PFX
' certificate with a stretched PNG as its appearance. It then saves to a new GUID-named file in
' the Temp\Sign folder under G_PathUserDocument and returns that path. The two-signer variant
' saves the first signed copy and reopens it to add the second signature.
Imports Spire
Imports Spire.Pdf
Imports Spire.Pdf.Security
Imports Spire.Pdf.Graphics
Imports Spire.Pdf.General
Module PdfSign

    ''' <summary>
    ''' Signs one page with one certificate and returns the new file's path, or an empty string if
    ''' any step throws, since outfile is only set after a successful save.
    ''' </summary>
    Function setSignName(ByVal sPdfFile As String, ByVal sPfxFile As String, ByVal sPfxPwd As String, ByVal sPngSign As String, ByVal sFind As String, ByVal iSignW As Single, ByVal iSignH As Single, ByVal iMoveX As Integer, ByVal iMoveY As Integer, ByVal iSignPage As Integer) As String
        Dim outfile As String = ""
        Try
            'Thêm bản quyền
            Spire.License.LicenseProvider.SetLicenseFileName("license.elic.xml")
            Spire.License.LicenseProvider.LoadLicense()
            Dim doc As New PdfDocument(sPdfFile)

            'Load certificate :
            Dim x As Single = 0
            Dim y As Single = 0
            Dim pageindex = 0
            Dim result As Find.PdfTextFind() = Nothing
            ' iSignPage is one-based, so page 1 maps to index 0; a value of 0 or past the last
            ' page throws and ends in the Catch.
            Dim page As PdfPageBase = doc.Pages(iSignPage - 1)
            'find : 
            result = page.FindText(sFind.Replace(" ", "")).Finds

            ' Only the first match is used: the loop reads result(0) and exits on its first pass,
            ' and an empty result leaves x and y at 0.
            For Each r As Find.PdfTextFind In result
                x = result(0).Position.X
                y = result(0).Position.Y

                Exit For
            Next
            ' x still 0 means no match was found, so a fixed spot 90 points in and 180 points
            ' below the top is used; on an 842-point-high page with iMoveX 10 and iMoveY 5 this
            ' gives (90, 662) and a signature origin of (125, 647).
            If (x = 0) Then
                x = 90
                y = doc.Pages(iSignPage - 1).ActualSize.Height - 180
            End If
            Dim strPfxPath As String = sPfxFile
            Dim certificate As New PdfCertificate(strPfxPath, sPfxPwd)
            'Add Signature To doc
            Dim signature As New PdfSignature(doc, doc.Pages(iSignPage - 1), certificate, "signature0")
            'Set singature bounds
            signature.Bounds = New RectangleF(New PointF(x + iMoveX + 25, y - iMoveY - 10), New SizeF(iSignW, iSignH))
            'Tạo Singature Image
            signature.SignImageSource = PdfImage.FromFile(sPngSign)
            ' Only the PNG is drawn, stretched to fill the iSignW by iSignH box, so the font
            ' settings below do not show in the appearance.
            signature.GraphicsMode = GraphicMode.SignImageOnly
            signature.DocumentPermissions = PdfCertificationFlags.AllowComments
            signature.Certificated = False
            signature.SignDetailsFont = New PdfFont(PdfFontFamily.TimesRoman, 10)
            signature.SignNameFont = New PdfFont(PdfFontFamily.Courier, 15)
            signature.SignImageLayout = SignImageLayout.Stretch

            ' The folder is created first so SaveToFile does not fail on a missing path;
            ' G_PathUserDocument is joined directly, so it must end with a separator.
            If Not System.IO.Directory.Exists(G_PathUserDocument & "Temp\Sign\") Then System.IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\Sign\")
            ' A fresh GUID name keeps repeated calls from overwriting each other's output.
            Dim savedocument = G_PathUserDocument & "Temp\Sign\" & GetNewGUID() & ".pdf"
            doc.SaveToFile(savedocument)
            doc.Close()
            outfile = savedocument

        Catch ex As Exception
            ' On failure the error is shown and the empty outfile is returned, so callers must
            ' check for "".
            ShowError(ex, "setSignName", Nothing, False)
        End Try
        Return outfile
    End Function
    ''' <summary>
    ''' Applies two signatures to the same page, each from its own PFX and PNG, both anchored at the
    ''' first match of sFind.
    ''' </summary>
    Function setSignNameNew(ByVal sPdfFile As String, ByVal sPfxFile1 As String, ByVal sPfxPwd1 As String, ByVal sPngSign1 As String, ByVal sPfxFile2 As String, ByVal sPfxPwd2 As String, ByVal sPngSign2 As String, ByVal sFind As String, ByVal iSignW As Single, ByVal iSignH As Single, ByVal iMoveX As Integer, ByVal iMoveY As Integer, ByVal iSignPage As Integer) As String
        Dim outfile As String = ""
        Try
            'Thêm bản quyền
            Spire.License.LicenseProvider.SetLicenseFileName("license.elic.xml")
            Spire.License.LicenseProvider.LoadLicense()
            Dim doc As New PdfDocument(sPdfFile)

            'Load certificate :
            Dim x As Single = 0
            Dim y As Single = 0
            Dim pageindex = 0
            Dim result As Find.PdfTextFind() = Nothing
            Dim page As PdfPageBase = doc.Pages(iSignPage - 1)
            'find : 
            result = page.FindText(sFind.Replace(" ", "")).Finds

            For Each r As Find.PdfTextFind In result
                x = result(0).Position.X
                y = result(0).Position.Y

                Exit For
            Next
            If (x = 0) Then
                x = 90
                y = doc.Pages(iSignPage - 1).ActualSize.Height - 180
            End If
            Dim strPfxPath As String = sPfxFile1
            Dim certificate As New PdfCertificate(strPfxPath, sPfxPwd1)
            'Add Signature To doc
            Dim signature As New PdfSignature(doc, doc.Pages(iSignPage - 1), certificate, "signature0")
            'Set singature bounds
            signature.Bounds = New RectangleF(New PointF(x + iMoveX + 25, y - iMoveY - 10), New SizeF(iSignW, iSignH))
            'Tạo Singature Image
            signature.SignImageSource = PdfImage.FromFile(sPngSign1)
            signature.GraphicsMode = GraphicMode.SignImageOnly
            signature.DocumentPermissions = PdfCertificationFlags.AllowComments
            signature.Certificated = False
            signature.SignDetailsFont = New PdfFont(PdfFontFamily.TimesRoman, 10)
            signature.SignNameFont = New PdfFont(PdfFontFamily.Courier, 15)
            signature.SignImageLayout = SignImageLayout.Stretch

            If Not System.IO.Directory.Exists(G_PathUserDocument & "Temp\Sign\") Then System.IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\Sign\")
            Dim savedocument = G_PathUserDocument & "Temp\Sign\" & GetNewGUID() & ".pdf"
            ' This first signed copy stays in Temp\Sign as an intermediate file and is reopened
            ' below as the base for the second signature.
            doc.SaveToFile(savedocument)
            doc.Close()

            Spire.License.LicenseProvider.SetLicenseFileName("license.elic.xml")
            Spire.License.LicenseProvider.LoadLicense()
            Dim doc1 As New PdfDocument(savedocument)

            'Load certificate :

            Dim strPfxPath1 As String = sPfxFile2
            Dim certificate1 As New PdfCertificate(strPfxPath1, sPfxPwd2)
            'Add Signature To doc
            iMoveY = 23
            Dim signature1 As New PdfSignature(doc1, doc1.Pages(iSignPage - 1), certificate1, "signature0")
            'Set singature bounds
            signature1.Bounds = New RectangleF(New PointF(x + iMoveX + 25 + 60, y - iMoveY - 10), New SizeF(iSignW + 35, iSignH + 35))
            'Tạo Singature Image
            signature1.SignImageSource = PdfImage.FromFile(sPngSign2)
            signature1.GraphicsMode = GraphicMode.SignImageOnly
            signature1.DocumentPermissions = PdfCertificationFlags.AllowComments
            signature1.Certificated = False
            signature1.SignDetailsFont = New PdfFont(PdfFontFamily.TimesRoman, 10)
            signature1.SignNameFont = New PdfFont(PdfFontFamily.Courier, 15)
            signature1.SignImageLayout = SignImageLayout.Stretch

            If Not System.IO.Directory.Exists(G_PathUserDocument & "Temp\Sign\") Then System.IO.Directory.CreateDirectory(G_PathUserDocument & "Temp\Sign\")
            Dim savedocument1 = G_PathUserDocument & "Temp\Sign\" & GetNewGUID() & ".pdf"
            doc1.SaveToFile(savedocument1)
            doc1.Close()
            ' Only the path of the doubly signed file is returned.
            outfile = savedocument1

        Catch ex As Exception
            ShowError(ex, "setSignName", Nothing, False)
        End Try
        Return outfile
    End Function
    ''' <summary>
    ''' Converts a PDF to .doc when sType is exactly "doc" and to .docx for any other value, writing
    ''' to a fixed file name in the current working directory, which replaces earlier output, then
    ''' opens that file with its associated application.
    ''' </summary>
    Function pdfChangeToDoc(ByVal sSourceFile As String, ByVal sType As String) As String
        Dim outfile As String = ""
        Try
            Spire.License.LicenseProvider.SetLicenseFileName("license.elic.xml")
            'Load pdf file
            Dim pdf As String = sSourceFile
            Dim doc As New PdfDocument()
            doc.LoadFromFile(pdf)

            If (sType = "doc") Then
                'Save to doc file
                doc.SaveToFile("ToDoc.doc", FileFormat.DOC)
            Else
                'Save to docx file
                doc.SaveToFile("ToDocx.docx", FileFormat.DOCX)
            End If

            doc.Close()

            'Launch the doc file
            If (sType = "doc") Then
                ' Process.Start on a bare file name relies on the shell's file association for the
                ' extension.
                Process.Start("ToDoc.doc")
            Else
                Process.Start("ToDocx.docx")
            End If


        Catch ex As Exception

        End Try
        Return outfile
    End Function
End Module
