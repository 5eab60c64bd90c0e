Namespace My

    ' The program's user settings (user scope; preferencesform saves them).
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        <Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property DefaultUnitMeasure() As String
            Get
                Return CType(Me("DefaultUnitMeasure"), String)
            End Get
            Set(ByVal value As String)
                Me("DefaultUnitMeasure") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        Public Property FormColour() As Global.System.Drawing.Color
            Get
                Return CType(Me("FormColour"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("FormColour") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        Public Property TreeViewColour() As Global.System.Drawing.Color
            Get
                Return CType(Me("TreeViewColour"), Global.System.Drawing.Color)
            End Get
            Set(ByVal value As Global.System.Drawing.Color)
                Me("TreeViewColour") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        <Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property HITFileDirectory() As String
            Get
                Return CType(Me("HITFileDirectory"), String)
            End Get
            Set(ByVal value As String)
                Me("HITFileDirectory") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        <Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property DataValuesInGraphDisplay() As Boolean
            Get
                Return CType(Me("DataValuesInGraphDisplay"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DataValuesInGraphDisplay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        <Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property DebuggingMode() As Boolean
            Get
                Return CType(Me("DebuggingMode"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DebuggingMode") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        <Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property My_DLLCustomerName() As String
            Get
                Return CType(Me("My_DLLCustomerName"), String)
            End Get
            Set(ByVal value As String)
                Me("My_DLLCustomerName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        <Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property My_DLLCustomerNumber() As Long
            Get
                Return CType(Me("My_DLLCustomerNumber"), Long)
            End Get
            Set(ByVal value As Long)
                Me("My_DLLCustomerNumber") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        <Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property My_DLLVersion() As String
            Get
                Return CType(Me("My_DLLVersion"), String)
            End Get
            Set(ByVal value As String)
                Me("My_DLLVersion") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        <Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property My_DLLPath() As String
            Get
                Return CType(Me("My_DLLPath"), String)
            End Get
            Set(ByVal value As String)
                Me("My_DLLPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        <Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property My_DaysLeft() As Integer
            Get
                Return CType(Me("My_DaysLeft"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("My_DaysLeft") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute()>
        <Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property My_DemoDaysLeft() As Integer
            Get
                Return CType(Me("My_DemoDaysLeft"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("My_DemoDaysLeft") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.hitransp.My.MySettings
            Get
                Return Global.hitransp.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
