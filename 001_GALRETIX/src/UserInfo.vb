' Declares a DevExpress XtraUserControl subclass whose body declares no members.
Imports DevExpress.XtraEditors
Public Class UserInfo
    Inherits XtraUserControl

End Class
