''' <summary>
''' Validates an identity number by its length. An 18-character number must pass a digit test, a
''' region-prefix test, a birth-date test and a weighted check-character test. A 15-character number
''' gets only the first three. The private checks return False at the first failure, and DivRem
''' supplies the remainder for the checksum.
''' </summary>
Module IDCheck

    ''' <summary>
    ''' 身份证验证
    ''' </summary>
    ''' <param name="Id">身份证号码</param>
    ''' <returns></returns>
    Public Function CheckIDCard(ByVal Id As String) As Boolean
        ' Any other length is rejected; Id must not be Nothing, since Length is read directly.
        If Id.Length = 18 Then
            Return CheckIDCard18(Id)
        ElseIf Id.Length = 15 Then
            Return CheckIDCard15(Id)
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' 18位身份证验证
    ''' </summary>
    ''' <param name="Id">身份证号码</param>
    ''' <returns></returns>
    Private Function CheckIDCard18(ByVal Id As String) As Boolean
        Dim n As Long = 0

        '数字验证
        If (Long.TryParse(Id.Remove(17), n) = False OrElse n < Math.Pow(10, 16)) OrElse Long.TryParse(Id.Replace("x"c, "0"c).Replace("X"c, "0"c), n) = False Then
            Return False
            '省份验证
        Else
            Dim address As String = "11x22x35x44x53x12x23x36x45x54x13x31x37x46x61x14x32x41x50x62x15x33x42x51x63x21x34x43x52x64x65x71x81x82x91"
            ' Id.Remove(2) keeps the first two digits, which must appear in the code list.
            If address.IndexOf(Id.Remove(2)) = -1 Then
                Return False
                '生日验证
            Else
                ' Inserting at 6 before 4 keeps the second index valid: "19900101" becomes
                ' "199001-01", then "1990-01-01"; TryParse rejects impossible dates such as
                ' 1990-02-31.
                Dim birth As String = Id.Substring(6, 8).Insert(6, "-").Insert(4, "-")
                Dim time As New DateTime()
                If DateTime.TryParse(birth, time) = False Then
                    Return False
                    '校验码验证
                Else
                    Dim arrVarifyCode As String() = "1,0,x,9,8,7,6,5,4,3,2".Split(","c)
                    Dim Wi As String() = "7,9,10,5,8,4,2,1,6,3,7,9,10,5,8,4,2".Split(","c)
                    Dim Checker As Char() = Id.Remove(17).ToCharArray()
                    Dim sum As Integer = 0
                    For i As Integer = 0 To 16
                        sum += Integer.Parse(Wi(i)) * Integer.Parse(Checker(i).ToString())
                    Next
                    Dim modValue As Integer = -1

                    ' Only the remainder is used: a sum of 123 gives 123 mod 11 = 2, which maps to
                    ' "x".
                    DivRem(sum, 11, modValue)

                    ' Lowering the last character lets an upper-case X match the "x" entry.
                    If arrVarifyCode(modValue) <> Id.Substring(17, 1).ToLower() Then
                        Return False
                    Else
                        Return True
                    End If
                End If
            End If
        End If
    End Function

    Private Function DivRem(ByVal a As Integer, ByVal b As Integer, ByRef result As Integer) As Integer
        result = a Mod b
        Return (a / b)
    End Function

    ''' <summary>
    ''' 15位身份证号码验证  
    ''' 15位00年以前身份证 验证方式（只验证省市县、生日、尾数为数字）
    ''' </summary>
    ''' <param name="Id">身份证号码</param>
    ''' <returns></returns>
    Private Function CheckIDCard15(ByVal Id As String) As Boolean
        Dim n As Long = 0
        '数字验证
        If Long.TryParse(Id, n) = False OrElse n < Math.Pow(10, 14) Then Return False
        '省份验证
        Dim address As String = "11x22x35x44x53x12x23x36x45x54x13x31x37x46x61x14x32x41x50x62x15x33x42x51x63x21x34x43x52x64x65x71x81x82x91"
        If address.IndexOf(Id.Remove(2)) = -1 Then
            Return False
            '生日验证
        Else
            ' "900101" becomes "90-01-01"; DateTime.TryParse resolves the two-digit year under the
            ' current culture.
            Dim birth As String = Id.Substring(6, 6).Insert(4, "-").Insert(2, "-")
            Dim time As New DateTime()
            If DateTime.TryParse(birth, time) = False Then
                Return False
            End If
        End If

        Return True
    End Function
End Module
