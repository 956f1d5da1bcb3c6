''' <summary>
''' On form load, it sets UiData1's id, its self-reference and the "print" type before calling
''' getData_01.
''' </summary>
Public Class frmMainPrint
    Private Sub frmMainPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UiData1.mUIID = "noprint"
        UiData1.mUiData = UiData1
        UiData1.mType = "print"
        UiData1.getData_01()
    End Sub
End Class
