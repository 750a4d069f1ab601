Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        ''' <summary>First character: WinMerge integration on; second: "1" once activation was saved.</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("00")>  _
        Public Property Winmerge() As String
            Get
                Return CType(Me("Winmerge"),String)
            End Get
            Set
                Me("Winmerge") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Outpath() As String
            Get
                Return CType(Me("Outpath"),String)
            End Get
            Set
                Me("Outpath") = value
            End Set
        End Property

        ''' <summary>
        ''' Mono's settings provider saves a value that was only read from its default as empty;
        ''' setting each value to itself before a save keeps it.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(sender As Object, e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module MySettingsProperty
        
        Friend ReadOnly Property Settings() As Global.OracleExport.My.MySettings
            Get
                Return Global.OracleExport.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
