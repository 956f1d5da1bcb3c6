' Stand-in for DevExpress.Utils.DefaultBoolean (DevExpress WinForms suite, not served): the three-state switch of its options.
Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum
End Namespace
