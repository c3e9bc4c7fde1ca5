Option Strict On
Option Explicit On

Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property Bild() As String
            Get
                Return CType(Me("Bild"), String)
            End Get
            Set
                Me("Bild") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("aus")> _
        Public Property erinnerung() As String
            Get
                Return CType(Me("erinnerung"), String)
            End Get
            Set
                Me("erinnerung") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-16777216")> _
        Public Property farbe() As Integer
            Get
                Return CType(Me("farbe"), Integer)
            End Get
            Set
                Me("farbe") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(" ")> _
        Public Property hintergrunda() As String
            Get
                Return CType(Me("hintergrunda"), String)
            End Get
            Set
                Me("hintergrunda") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(" ")> _
        Public Property hintergrundb() As String
            Get
                Return CType(Me("hintergrundb"), String)
            End Get
            Set
                Me("hintergrundb") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(" ")> _
        Public Property hintergrundc() As String
            Get
                Return CType(Me("hintergrundc"), String)
            End Get
            Set
                Me("hintergrundc") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute(" ")> _
        Public Property hintergrundd() As String
            Get
                Return CType(Me("hintergrundd"), String)
            End Get
            Set
                Me("hintergrundd") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Arial")> _
        Public Property schrift() As String
            Get
                Return CType(Me("schrift"), String)
            End Get
            Set
                Me("schrift") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("175")> _
        Public Property spalte0() As Integer
            Get
                Return CType(Me("spalte0"), Integer)
            End Get
            Set
                Me("spalte0") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("170")> _
        Public Property spalte1() As Integer
            Get
                Return CType(Me("spalte1"), Integer)
            End Get
            Set
                Me("spalte1") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("170")> _
        Public Property spalte2() As Integer
            Get
                Return CType(Me("spalte2"), Integer)
            End Get
            Set
                Me("spalte2") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("150")> _
        Public Property spalte3() As Integer
            Get
                Return CType(Me("spalte3"), Integer)
            End Get
            Set
                Me("spalte3") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("170")> _
        Public Property spalte4() As Integer
            Get
                Return CType(Me("spalte4"), Integer)
            End Get
            Set
                Me("spalte4") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property spalte0aus() As String
            Get
                Return CType(Me("spalte0aus"), String)
            End Get
            Set
                Me("spalte0aus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property spalte1aus() As String
            Get
                Return CType(Me("spalte1aus"), String)
            End Get
            Set
                Me("spalte1aus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property spalte2aus() As String
            Get
                Return CType(Me("spalte2aus"), String)
            End Get
            Set
                Me("spalte2aus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property spalte3aus() As String
            Get
                Return CType(Me("spalte3aus"), String)
            End Get
            Set
                Me("spalte3aus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property spalte4aus() As String
            Get
                Return CType(Me("spalte4aus"), String)
            End Get
            Set
                Me("spalte4aus") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("ein")> _
        Public Property ton() As String
            Get
                Return CType(Me("ton"), String)
            End Get
            Set
                Me("ton") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Aufgaben4.My.MySettings
            Get
                Return Global.Aufgaben4.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
