Namespace My

    'The user's settings: the saved notes, the notes' auto save and auto load ("1" or "0") and
    'the database that the Npc SQL Creator preselects.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SavedNotes() As String
            Get
                Return CType(Me("SavedNotes"), String)
            End Get
            Set(ByVal value As String)
                Me("SavedNotes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property NoteAutoSave() As String
            Get
                Return CType(Me("NoteAutoSave"), String)
            End Get
            Set(ByVal value As String)
                Me("NoteAutoSave") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property NoteAutoLoad() As String
            Get
                Return CType(Me("NoteAutoLoad"), String)
            End Get
            Set(ByVal value As String)
                Me("NoteAutoLoad") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property SelectedDB() As String
            Get
                Return CType(Me("SelectedDB"), String)
            End Get
            Set(ByVal value As String)
                Me("SelectedDB") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.L2J_Studio.My.MySettings
            Get
                Return Global.L2J_Studio.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
