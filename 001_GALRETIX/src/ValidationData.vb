' Checks form input values and reports failures through a DevExpress error provider attached to
' the control being checked. ValidateEmpty tests one value against the chosen check type; when the
' check fails, it marks the control with a message and moves focus to it. ValidateRepeat runs a
' query and reports whether it returned any rows. Both clear earlier errors first, though
' ValidateEmpty does so only when asked. Both pass exceptions to ShowError and then return False.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DBBase

Public Class ValidationData
    Public Enum EnumCheckType
        IsNotEmpty = 0
        IsNumber = 1
        IsDate = 2
        IsReturn = 3
    End Enum

    Public Shared Function ValidateEmpty(ByVal myDxErrorProvider As DXErrorProvider, ByVal CT As EnumCheckType, _
                                         ByVal control As Control, ByVal value As Object, Optional ByVal booClear As Boolean = True) As Boolean
        Dim booReturn As Boolean = False
        ' Passing False keeps errors already set on other controls, so several checks can mark one
        ' form in a single pass.
        If booClear Then myDxErrorProvider.ClearErrors()

        Try
            Select Case CT
                Case EnumCheckType.IsNotEmpty
                    If value Is Nothing OrElse value Is DBNull.Value Then
                        booReturn = False
                    Else
                        ' Only a zero-length string fails; whitespace passes, and so does a number
                        ' such as 0, which converts to "0".
                        Dim sValue As String = CStr(value)
                        If sValue.Length < 1 Then
                            booReturn = False
                        Else
                            booReturn = True
                        End If
                    End If
                    If Not booReturn Then
                        myDxErrorProvider.SetError(control, "不能为空！")
                        control.Focus()
                    End If
                Case EnumCheckType.IsNumber
                    If value Is Nothing OrElse value Is DBNull.Value Then
                        booReturn = False
                    Else
                        booReturn = IsNumeric(value)
                    End If
                    If Not booReturn Then
                        myDxErrorProvider.SetError(control, "必须为数字！")
                        control.Focus()
                    End If
                ' No test is made here: the control is always marked and False is returned.
                Case EnumCheckType.IsReturn
                    myDxErrorProvider.SetError(control, "数据重复！")
                    control.Focus()
            End Select
        Catch ex As Exception
            ShowError(ex, "ValidateEmpty", Nothing, False)
        End Try
        Return booReturn
    End Function
    ''' <summary>
    ''' 检查输入值重复
    ''' </summary>
    Public Shared Function ValidateRepeat(ByVal myDxErrorProvider As DXErrorProvider, ByVal control As Control, ByVal sSql As String) As Boolean
        Dim booReturn As Boolean = False
        '检查是否重复
        myDxErrorProvider.ClearErrors()
        Try
            Dim rs As DataSet = AppDB.getDataSet(sysParams, sSql, Nothing)
            ' True means a matching row exists, which is the opposite sense from ValidateEmpty,
            ' where True means the input passed.
            If rs.Tables(0).Rows.Count > 0 Then booReturn = True
        Catch ex As Exception
            ShowError(ex, "ValidateRepeat", Nothing, False)
        End Try
        Return booReturn
    End Function

End Class
