''' <summary>
''' Turns the timer off on its first tick and hides the form held in mAutoTips.
''' </summary>
Public Class AutoTips
    Public mAutoTips As AutoTips = Nothing
    
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        mAutoTips.Visible = False
    End Sub
End Class
