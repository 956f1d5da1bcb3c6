' Keeps the updater's user-scoped Status and UpdateFile between runs and writes them out when the
' application shuts down, if SaveMySettingsOnExit is on. The shutdown handler is attached the
' first time Default is read, so values set before that read would be saved only if some code
' reads Default first.
Namespace My

    'My.Settings of AutoUpdate: the state the updater keeps between runs (user-scoped, the code writes them).
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Synchronized wraps the instance so property reads and writes from different threads take
        ''' a lock.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

#Region "My.Settings Auto-Save Functionality"
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        ''' <summary>
        ''' The values persist only through Save, so without this handler or an explicit call they
        ''' are lost on exit.
        ''' </summary>
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                ' Double-checked lock: the outer test skips locking after the first read, and the
                ' inner test stops two threads from each adding the handler, which would save
                ' twice.
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Status() As String
            Get
                Return CType(Me("Status"), String)
            End Get
            Set(value As String)
                Me("Status") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property UpdateFile() As String
            Get
                Return CType(Me("UpdateFile"), String)
            End Get
            Set(value As String)
                Me("UpdateFile") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.AutoUpdate.My.MySettings
            Get
                Return Global.AutoUpdate.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
