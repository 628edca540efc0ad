Option Strict On
Option Explicit On


<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0")> _
Partial Friend NotInheritable Class Settings1
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As Settings1 = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New Settings1), Settings1)

    Public Shared ReadOnly Property [Default]() As Settings1
        Get
            Return defaultInstance
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property ClientServer() As Boolean
        Get
            Return CType(Me("ClientServer"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("ClientServer") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property LanGame() As Boolean
        Get
            Return CType(Me("LanGame"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("LanGame") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property Profile() As String
        Get
            Return CType(Me("Profile"), String)
        End Get
        Set(ByVal value As String)
            Me("Profile") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property SaveXML() As Boolean
        Get
            Return CType(Me("SaveXML"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("SaveXML") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property PassWord() As Boolean
        Get
            Return CType(Me("PassWord"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("PassWord") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("30")> _
    Public Property TimeOut() As Integer
        Get
            Return CType(Me("TimeOut"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("TimeOut") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("172.22.192.94")> _
    Public Property ChatIP() As String
        Get
            Return CType(Me("ChatIP"), String)
        End Get
        Set(ByVal value As String)
            Me("ChatIP") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property Sleep() As Boolean
        Get
            Return CType(Me("Sleep"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("Sleep") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property AutoLoad() As Boolean
        Get
            Return CType(Me("AutoLoad"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("AutoLoad") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property WindowstateMin() As Boolean
        Get
            Return CType(Me("WindowstateMin"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("WindowstateMin") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property HandIP() As Boolean
        Get
            Return CType(Me("HandIP"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("HandIP") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("[black]")> _
    Public Property FontColor() As String
        Get
            Return CType(Me("FontColor"), String)
        End Get
        Set(ByVal value As String)
            Me("FontColor") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property MyIP() As String
        Get
            Return CType(Me("MyIP"), String)
        End Get
        Set(ByVal value As String)
            Me("MyIP") = value
        End Set
    End Property
End Class
