' Produces a PFX certificate file for either a natural person or an organization. The certificate
' comes from a locally cached, encrypted copy of an earlier service response or from a fresh call
' to a remote web service. getPgfFile loads a request template and fills it through getNaturalPfx
' or getOranPfx, then builds a subject string. getCAData uses that subject to look for a cached
' response in TNB_CA_DATA. getPgfData then takes the response from the cache or the service,
' decrypts the password with Decrypt, writes the certificate to a temp .pfx file, and records
' fresh responses through saveCAData. Failures come back as strings prefixed "error|" rather than
' as exceptions.
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Public Class SZCA
    ''' <summary>
    ''' Returns the path of the written .pfx file, "error|" plus a message, or "" when sObjectType
    ''' is neither "Natural" nor "Organ". The decrypted certificate password comes back through
    ''' sPwd. The first row of table 0 must exist, and for "Organ" also the first row of table 1; a
    ''' missing row throws and is reported as "error|...".
    ''' </summary>
    Public Shared Function getPgfFile(ds As DataSet, sObjectType As String, sUseType As String, ByRef sPwd As String) As String
        Dim sResult As String = ""
        Try
            Select Case sObjectType
                Case "Natural"
                    Dim mrow As DataRow = ds.Tables(0).Rows(0)
                    Dim sSubject As String = ""
                    Dim sInfo As String = ""
                    ' The template is read as UTF-8, and its empty elements are filled later by
                    ' plain string replacement, so its tag spelling must match the Replace calls
                    ' exactly.
                    Dim sXml As String = My.Computer.FileSystem.ReadAllText(G_StartPath + "Certificate\szca_p.txt", System.Text.Encoding.UTF8)
                    Dim sCity As String = "深圳市"
                    Dim sProvince As String = "广东省"
                    Dim iDay As Integer = 0
                    Dim sSubjectTrue As String = ""

                    ' When sUseType is neither "Year" nor "Day", sSubjectTrue and sInfo stay empty
                    ' and the flow continues with those empty values.
                    Select Case sUseType
                        Case "Year"
                            iDay = 365
                            ' For "Year" the sent subject and the cache subject are identical and
                            ' carry a four-digit year, so one cached response serves a person for
                            ' the whole calendar year.
                            sSubject = "CN=" + mrow("AU_NAME").ToString + ",OU=" + mrow("AU_IDNO").ToString + "@" + Format(Now, "yyyy") + ",O=示例科技有限公司,L=" + sCity + ",ST=" + sProvince + ",C=CN"
                            sSubjectTrue = "CN=" + mrow("AU_NAME").ToString + ",OU=" + mrow("AU_IDNO").ToString + "@" + Format(Now, "yyyy") + ",O=示例科技有限公司,L=" + sCity + ",ST=" + sProvince + ",C=CN"
                            ' Arguments are matched to getNaturalPfx by position, so their order
                            ' must follow its parameter list. The ID number fills both extValueSF
                            ' and idNo.
                            sInfo = getNaturalPfx(sXml, "YOUR_PROJECT_ID", "12", "YOUR_CERT_SN", "YOUR_AUTH_CODE", mrow("AU_IDNO").ToString, "SZKF", "NATURAL", sSubject, "1", "1", mrow("AU_NAME").ToString, "M", "SF", mrow("AU_IDNO").ToString, G_USER_MOBILE, "075500000000", "075500000000", "示例科技有限公司", "SZKF", "示例区示例路100号", "518000", "深圳市", "广东省")
                        Case "Day"
                            iDay = 1
                            ' The subject sent to the service carries a 14-digit timestamp down to
                            ' the second, so each fresh request asks for a distinct subject. The
                            ' "hh" specifier gives a 12-hour clock.
                            sSubject = "CN=" + mrow("AU_NAME").ToString + ",OU=" + mrow("AU_IDNO").ToString + "@" + Format(Now, "yyyyMMddhhmmss") + ",O=示例科技有限公司,L=" + sCity + ",ST=" + sProvince + ",C=CN"
                            ' The cache subject keeps only the 8-digit day, so later requests on
                            ' the same day find the stored response instead of calling the service
                            ' again.
                            sSubjectTrue = "CN=" + mrow("AU_NAME").ToString + ",OU=" + mrow("AU_IDNO").ToString + "@" + Format(Now, "yyyyMMdd") + ",O=示例科技有限公司,L=" + sCity + ",ST=" + sProvince + ",C=CN"
                            sInfo = getNaturalPfx(sXml, "YOUR_PROJECT_ID", "12", "YOUR_CERT_SN", "YOUR_AUTH_CODE", mrow("AU_IDNO").ToString, "SZKF", "NATURAL", sSubject, "365", "365", mrow("AU_NAME").ToString, "M", "SF", mrow("AU_IDNO").ToString, G_USER_MOBILE, "075500000000", "075500000000", "示例科技有限公司", "SZKF", "示例区示例路100号", "518000", "深圳市", "广东省")
                    End Select

                    ' Lookup uses the trimmed subject, not the sent one. An empty result means no
                    ' cached row or a failed lookup, and either case makes getPgfData call the
                    ' service.
                    Dim sData As String = getCAData(sSubjectTrue)
                    sResult = getPgfData(sData, "Natural", iDay, sSubjectTrue, sInfo, sPwd)

                Case "Organ"
                    Dim mrow As DataRow = ds.Tables(0).Rows(0)
                    ' Organization data comes from table 1, and the person in table 0 is supplied
                    ' as contact and agent.
                    Dim crow As DataRow = ds.Tables(1).Rows(0)
                    Dim sSubject As String = ""
                    Dim sInfo As String = ""
                    ' Organizations use their own template file, whose element set differs from
                    ' the personal one (agent and department fields instead of sex and company).
                    Dim sXml As String = My.Computer.FileSystem.ReadAllText(G_StartPath + "Certificate\szca_c.txt", System.Text.Encoding.UTF8)
                    Dim sCity As String = "深圳市"
                    Dim sProvince As String = "广东省"
                    Dim iDay As Integer = 0
                    Dim sSubjectTrue As String = ""

                    Select Case sUseType
                        Case "Year"
                            iDay = 365
                            sSubject = "CN=" + crow("AC_NAME").ToString + ",OU=" + crow("AC_NO").ToString + "@" + Format(Now, "yyyy") + ",O=示例科技有限公司,L=" + sCity + ",ST=" + sProvince + ",C=CN"
                            sSubjectTrue = "CN=" + crow("AC_NAME").ToString + ",OU=" + crow("AC_NO").ToString + "@" + Format(Now, "yyyy") + ",O=示例科技有限公司,L=" + sCity + ",ST=" + sProvince + ",C=CN"
                            ' Arguments are matched to getOranPfx by position. The organization
                            ' name, number and address come from crow, while contact and agent
                            ' names, ID and mobile come from mrow and G_USER_MOBILE.
                            sInfo = getOranPfx(sXml, "YOUR_PROJECT_ID", "12", "YOUR_CERT_SN", "YOUR_AUTH_CODE", mrow("AC_NO").ToString, "SZKF", "ORGAN", sSubject, "365", "365", crow("AC_NAME").ToString, "JJ", crow("AC_NO").ToString, crow("AC_ADD").ToString, mrow("AU_NAME").ToString, G_USER_MOBILE, "示例区示例路100号", "518000", "深圳市", "广东省", mrow("AU_NAME").ToString, "SF", mrow("AU_IDNO").ToString, G_USER_MOBILE, "075500000000", "075500000000", "企业", "企业员工", "示例区示例路100号", "518000")
                        Case "Day"
                            iDay = 1
                            sSubject = "CN=" + crow("AC_NAME").ToString + ",OU=" + crow("AC_NO").ToString + "@" + Format(Now, "yyyyMMddhhmmss") + ",O=示例科技有限公司,L=" + sCity + ",ST=" + sProvince + ",C=CN"
                            sSubjectTrue = "CN=" + crow("AC_NAME").ToString + ",OU=" + crow("AC_NO").ToString + "@" + Format(Now, "yyyyMMdd") + ",O=示例科技有限公司,L=" + sCity + ",ST=" + sProvince + ",C=CN"
                            sInfo = getOranPfx(sXml, "YOUR_PROJECT_ID", "12", "YOUR_CERT_SN", "YOUR_AUTH_CODE", crow("AC_NO").ToString, "SZKF", "ORGAN", sSubject, "1", "1", crow("AC_NAME").ToString, "JJ", crow("AC_NO").ToString, crow("AC_ADD").ToString, mrow("AU_NAME").ToString, G_USER_MOBILE, "示例区示例路100号", "518000", "深圳市", "广东省", mrow("AU_NAME").ToString, "SF", mrow("AU_IDNO").ToString, G_USER_MOBILE, "075500000000", "075500000000", "企业", "企业员工", "示例区示例路100号", "518000")
                    End Select
                    ' Same cache lookup as the personal branch, keyed by the organization's
                    ' day-level or year-level subject and the current user.
                    Dim sData As String = getCAData(sSubjectTrue)
                    sResult = getPgfData(sData, "Organ", iDay, sSubjectTrue, sInfo, sPwd)
            End Select
        Catch ex As Exception
            ' Any exception from the steps above, including a missing row or an unreadable
            ' template, is flattened into this prefixed string, so callers must test the prefix
            ' before treating the result as a path.
            sResult = "error|" + ex.Message
        End Try
        Return sResult
    End Function
    ''' <summary>
    ''' Returns the decrypted cached response, or "" when no row matches or anything fails, because
    ''' the exception is swallowed. sysParams(1) is the same value saveCAData writes to CD_USER, so
    ''' a user only sees rows they saved.
    ''' </summary>
    Private Shared Function getCAData(CD_SUBJECT As String) As String
        Dim sResult As String = ""
        Try
            ' Single quotes are doubled so that subject and user values stay inside their SQL
            ' string literals.
            Dim sSQL As String = "select CD_DATA from TNB_CA_DATA where CD_SUBJECT='" + CD_SUBJECT.Replace("'", "''") + "' and CD_USER='" + sysParams(1).Replace("'", "''") + "'"
            Dim ds As DataSet = AppDB.getDataSet(sysParams, sSQL, Nothing)
            If ds.Tables(0).Rows.Count > 0 Then
                ' When several rows share a subject and user, only the first returned row is used.
                ' The key taken from G_Main.BarCheckItem1.Tag must equal the one used in
                ' saveCAData, or decryption will not recover the text.
                sResult = DecryptContent(ds.Tables(0).Rows(0)("CD_DATA").ToString, G_Main.BarCheckItem1.Tag.ToString)
            End If
        Catch ex As Exception
        End Try
        Return sResult
    End Function
    ''' <summary>
    ''' sData is a cached response, or "" to fetch a new one with sInfo as the request. The return
    ''' value is the new file path or "error|" plus a message, and sPwd is set on the way.
    ''' </summary>
    Private Shared Function getPgfData(sData As String, sType As String, iDays As Integer, sSubject As String, sInfo As String, ByRef sPwd As String) As String
        Dim sResult As String = ""
        Try
            Dim sXml As String = ""
            If sData = "" Then
                ' The service address comes from the SZCAService setting. The call
                ' supApplyAppDownCertinfo takes the filled request XML as its only argument, and
                ' its result is read as text.
                Dim wcf As New WindowsServiceWebDefaultHotCity.WebServiceAgent(My.Settings.SZCAService)
                Dim arg(0) As String
                arg(0) = sInfo
                sXml = wcf.Invoke("supApplyAppDownCertinfo", arg).ToString()
            Else
                sXml = sData
            End If
            ' Fields are cut out by searching for the start and end tags rather than by parsing
            ' XML. A failed decrypt leaves sPwd as "", because Decrypt hides its errors.
            sPwd = Decrypt(getMidStringTrue(sXml, "<enPwd>", "</enPwd>", False))
            ' The signP12 element holds the base64 PKCS#12 data. Malformed base64 throws in
            ' FromBase64String and ends up as an "error|" result.
            Dim sString As String = getMidStringTrue(sXml, "<signP12>", "</signP12>", False)
            ' The folder is created on demand, so the first run for a user does not fail on a
            ' missing Temp\Cer directory.
            Dim sPath As String = G_PathUserDocument + "Temp\Cer\"
            If Not Directory.Exists(sPath) Then
                Directory.CreateDirectory(sPath)
            End If
            ' A new GUID name gives every call its own file, so a cached response still produces a
            ' new .pfx file each time. Nothing here removes older files.
            Dim sFileName As String = sPath + GetNewGUID() + ".pfx"
            Dim b As Byte() = Convert.FromBase64String(sString)
            File.WriteAllBytes(sFileName, b)
            ' Only responses fetched from the service are stored, so cache hits do not add
            ' duplicate rows. Saving happens after the file is written, so a response whose
            ' certificate failed to decode is never cached.
            If sData = "" Then
                saveCAData(sType, iDays, sXml, sSubject, "SZCA", "")
            End If
            sResult = sFileName
        Catch ex As Exception
            sResult = "error|" + ex.Message
        End Try
        Return sResult
    End Function
    ''' <summary>
    ''' Appends one encrypted row to TNB_CA_DATA and returns what AppDB.AddNew returns, or Nothing
    ''' on failure. Errors are shown through ShowError and not rethrown, so getPgfData still returns
    ''' the file path even if saving fails.
    ''' </summary>
    Private Shared Function saveCAData(CD_TYPE As String, CD_DAYS As Integer, CD_DATA As String, CD_SUBJECT As String, CD_SP As String, CD_REMARK As String) As DataSet
        Dim ds As DataSet = Nothing
        Try
            ' The empty table structure provides a row with the right columns, which is filled and
            ' submitted as a new record.
            Dim dsStruct As DataSet = AppDB.GetStruct(sysParams, "TNB_CA_DATA", "", Nothing)
            Dim mRow As DataRow = dsStruct.Tables(0).NewRow
            mRow("CD_ID") = GetNewGUID()
            mRow("CD_TYPE") = CD_TYPE
            ' CD_DATE stores the save day as 8 digits, and CD_DAYS stores 365 for yearly or 1 for
            ' daily requests, as passed from getPgfFile.
            mRow("CD_DATE") = Format(Now, "yyyyMMdd")
            ' The response XML is stored encrypted with the same key getCAData uses to read it
            ' back.
            mRow("CD_DATA") = EncryptContent(CD_DATA, G_Main.BarCheckItem1.Tag.ToString)
            mRow("CD_SUBJECT") = CD_SUBJECT
            mRow("CD_SP") = CD_SP
            mRow("CD_USER") = sysParams(1)
            mRow("CD_REMARK") = CD_REMARK
            mRow("CD_DAYS") = CD_DAYS
            dsStruct.Tables(0).Rows.Add(mRow)
            ds = AppDB.AddNew(sysParams, dsStruct, Nothing)
        Catch ex As Exception
            ShowError(ex, "saveCAData", Nothing, False)
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Fills the organization template by swapping each empty element pair for one holding the
    ''' given value. An element that is missing from the template, or already non-empty, is left
    ''' unchanged without any error.
    ''' </summary>
    Private Shared Function getOranPfx(sXml As String, projectid As String, locationid As String, certsn As String, _
                                  authcode As String, extValueSF As String, extValueSZKF As String, certType As String, subject As String, _
                                  applyValidate As String, certValidate As String, custName As String, idType As String, idNo As String, _
                                  registerAddr As String, contactName As String, contactPhoneNo As String, contactAddr As String, _
                                  zipCode As String, city As String, province As String, agentName As String, agentIdType As String, _
                                  agentIdNo As String, agentMobileNo As String, agentPhoneNo As String, agentFaxNo As String, department As String, _
                                  position As String, agentAddress As String, agentZipCode As String) As String
        Dim sResult As String = ""
        Try
            sXml = sXml.Replace("<projectid></projectid>", "<projectid>" + projectid + "</projectid>")
            sXml = sXml.Replace("<locationid></locationid>", "<locationid>" + locationid + "</locationid>")
            sXml = sXml.Replace("<certsn></certsn>", "<certsn>" + certsn + "</certsn>")
            sXml = sXml.Replace("<authcode></authcode>", "<authcode>" + authcode + "</authcode>")
            ' The two extValue elements are told apart only by their placeholder text. In
            ' getPgfFile extValueSZKF is "SZKF", so the second Replace changes nothing, but an
            ' extValueSF equal to "SZKF" would be matched again by the next line.
            sXml = sXml.Replace("<extValue>SF</extValue>", "<extValue>" + extValueSF + "</extValue>")
            sXml = sXml.Replace("<extValue>SZKF</extValue>", "<extValue>" + extValueSZKF + "</extValue>")
            sXml = sXml.Replace("<certType></certType>", "<certType>" + certType + "</certType>")
            sXml = sXml.Replace("<subject></subject>", "<subject>" + subject + "</subject>")
            sXml = sXml.Replace("<applyValidate></applyValidate>", "<applyValidate>" + applyValidate + "</applyValidate>")
            sXml = sXml.Replace("<certValidate></certValidate>", "<certValidate>" + certValidate + "</certValidate>")
            sXml = sXml.Replace("<custName></custName>", "<custName>" + custName + "</custName>")
            sXml = sXml.Replace("<idType></idType>", "<idType>" + idType + "</idType>")
            sXml = sXml.Replace("<idNo></idNo>", "<idNo>" + idNo + "</idNo>")
            sXml = sXml.Replace("<registerAddr></registerAddr>", "<registerAddr>" + registerAddr + "</registerAddr>")
            sXml = sXml.Replace("<contactName></contactName>", "<contactName>" + contactName + "</contactName>")
            sXml = sXml.Replace("<contactPhoneNo></contactPhoneNo>", "<contactPhoneNo>" + contactPhoneNo + "</contactPhoneNo>")
            sXml = sXml.Replace("<contactAddr></contactAddr>", "<contactAddr>" + contactAddr + "</contactAddr>")
            sXml = sXml.Replace("<zipCode></zipCode>", "<zipCode>" + zipCode + "</zipCode>")
            sXml = sXml.Replace("<city></city>", "<city>" + city + "</city>")
            sXml = sXml.Replace("<province></province>", "<province>" + province + "</province>")
            sXml = sXml.Replace("<agentName></agentName>", "<agentName>" + agentName + "</agentName>")
            sXml = sXml.Replace("<agentIdType></agentIdType>", "<agentIdType>" + agentIdType + "</agentIdType>")
            sXml = sXml.Replace("<agentIdNo></agentIdNo>", "<agentIdNo>" + agentIdNo + "</agentIdNo>")
            sXml = sXml.Replace("<agentMobileNo></agentMobileNo>", "<agentMobileNo>" + agentMobileNo + "</agentMobileNo>")
            sXml = sXml.Replace("<agentPhoneNo></agentPhoneNo>", "<agentPhoneNo>" + agentPhoneNo + "</agentPhoneNo>")
            sXml = sXml.Replace("<agentFaxNo></agentFaxNo>", "<agentFaxNo>" + agentFaxNo + "</agentFaxNo>")
            sXml = sXml.Replace("<department></department>", "<department>" + department + "</department>")
            sXml = sXml.Replace("<position></position>", "<position>" + position + "</position>")
            sXml = sXml.Replace("<agentAddress></agentAddress>", "<agentAddress>" + agentAddress + "</agentAddress>")
            sXml = sXml.Replace("<agentZipCode></agentZipCode>", "<agentZipCode>" + agentZipCode + "</agentZipCode>")
            sResult = sXml
        Catch ex As Exception
            ' On an exception the caller gets "", and getPgfData would then send an empty request
            ' to the service.
            sResult = ""
        End Try
        Return sResult
    End Function
    ''' <summary>
    ''' Personal counterpart of getOranPfx, built the same way but with personal fields such as sex,
    ''' ID, phone numbers and company in place of the agent block.
    ''' </summary>
    Private Shared Function getNaturalPfx(sXml As String, projectid As String, locationid As String, certsn As String, _
                                    authcode As String, extValueSF As String, extValueSZKF As String, certType As String, subject As String, _
                                    applyValidate As String, certValidate As String, custName As String, sex As String, idType As String, _
                                    idNo As String, mobileNo As String, phoneNo As String, faxNo As String, company As String, _
                                    companyCode As String, address As String, zipCode As String, city As String, province As String) As String
        Dim sResult As String = ""
        Try
            sXml = sXml.Replace("<projectid></projectid>", "<projectid>" + projectid + "</projectid>")
            sXml = sXml.Replace("<locationid></locationid>", "<locationid>" + locationid + "</locationid>")
            sXml = sXml.Replace("<certsn></certsn>", "<certsn>" + certsn + "</certsn>")
            sXml = sXml.Replace("<authcode></authcode>", "<authcode>" + authcode + "</authcode>")
            ' The same placeholder rule as in getOranPfx applies here: the SF replacement must run
            ' first, and its value should not itself be "SZKF".
            sXml = sXml.Replace("<extValue>SF</extValue>", "<extValue>" + extValueSF + "</extValue>")
            sXml = sXml.Replace("<extValue>SZKF</extValue>", "<extValue>" + extValueSZKF + "</extValue>")
            sXml = sXml.Replace("<certType></certType>", "<certType>" + certType + "</certType>")
            sXml = sXml.Replace("<subject></subject>", "<subject>" + subject + "</subject>")
            sXml = sXml.Replace("<applyValidate></applyValidate>", "<applyValidate>" + applyValidate + "</applyValidate>")
            sXml = sXml.Replace("<certValidate></certValidate>", "<certValidate>" + certValidate + "</certValidate>")
            sXml = sXml.Replace("<custName></custName>", "<custName>" + custName + "</custName>")
            sXml = sXml.Replace("<sex></sex>", "<sex>" + sex + "</sex>")
            sXml = sXml.Replace("<idType></idType>", "<idType>" + idType + "</idType>")
            sXml = sXml.Replace("<idNo></idNo>", "<idNo>" + idNo + "</idNo>")
            sXml = sXml.Replace("<mobileNo></mobileNo>", "<mobileNo>" + mobileNo + "</mobileNo>")
            sXml = sXml.Replace("<phoneNo></phoneNo>", "<phoneNo>" + phoneNo + "</phoneNo>")
            sXml = sXml.Replace("<faxNo></faxNo>", "<faxNo>" + faxNo + "</faxNo>")
            sXml = sXml.Replace("<company></company>", "<company>" + company + "</company>")
            sXml = sXml.Replace("<companyCode></companyCode>", "<companyCode>" + companyCode + "</companyCode>")
            sXml = sXml.Replace("<address></address>", "<address>" + address + "</address>")
            sXml = sXml.Replace("<zipCode></zipCode>", "<zipCode>" + zipCode + "</zipCode>")
            sXml = sXml.Replace("<city></city>", "<city>" + city + "</city>")
            sXml = sXml.Replace("<province></province>", "<province>" + province + "</province>")
            sResult = sXml
        Catch ex As Exception
            sResult = ""
        End Try
        Return sResult
    End Function
    ''' <summary>
    ''' Decodes the base64 input and decrypts it with Rijndael in ECB mode with PKCS7 padding, using
    ''' a key taken from the UTF-8 bytes of a fixed string. It returns UTF-8 text, or "" for bad
    ''' base64, a wrong key or bad padding, since all errors are swallowed.
    ''' </summary>
    Public Shared Function Decrypt(toDecrypt As String) As String
        Dim sResult As String = ""
        Try
            Dim key As Byte() = System.Text.Encoding.UTF8.GetBytes("AES_KEY_16_CHARS")
            Dim data As Byte() = Convert.FromBase64String(toDecrypt)

            ' RijndaelManaged uses a 128-bit block by default, and the key length must be a size
            ' it accepts or setting Key throws, which also ends in "".
            Dim RMCrypto As RijndaelManaged = New RijndaelManaged()
            RMCrypto.Key = key
            RMCrypto.Mode = CipherMode.ECB
            RMCrypto.Padding = PaddingMode.PKCS7

            Dim Decryptor As ICryptoTransform = RMCrypto.CreateDecryptor()

            ' The whole ciphertext is decrypted in one TransformFinalBlock call, which also strips
            ' the PKCS7 padding.
            Dim aa = Decryptor.TransformFinalBlock(data, 0, data.Length)

            sResult = System.Text.Encoding.UTF8.GetString(aa)
        Catch ex As Exception
        End Try
        Return sResult
    End Function
End Class
