Partial Class frmDubanAnalyse
    Inherits DevExpress.XtraEditors.XtraForm

End Class
