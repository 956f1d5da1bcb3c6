''' <summary>
''' Dashboard page (UI_TYPE 4, "图表分析"): StartMange1 shows the panels that TNB_CONFIG_TOTAL sets
''' for the page; frmMainRes hands it the page id.
''' </summary>
Public Class frmMainGroup

End Class
