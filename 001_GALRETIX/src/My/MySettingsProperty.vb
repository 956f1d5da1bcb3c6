' Exposes the project's default Settings instance as My.Settings; HideModuleName lets callers omit
' the module name.
Namespace My

    <HideModuleName(), DebuggerNonUserCode()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeyword("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.GALRETIX.Settings
            Get
                Return Global.GALRETIX.Settings.Default
            End Get
        End Property

    End Module

End Namespace
