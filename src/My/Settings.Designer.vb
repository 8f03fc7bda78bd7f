Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG394() As Boolean
            Get
                Return CType(Me("FLAG394"),Boolean)
            End Get
            Set
                Me("FLAG394") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG395() As Boolean
            Get
                Return CType(Me("FLAG395"),Boolean)
            End Get
            Set
                Me("FLAG395") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG396() As Boolean
            Get
                Return CType(Me("FLAG396"),Boolean)
            End Get
            Set
                Me("FLAG396") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG397() As Boolean
            Get
                Return CType(Me("FLAG397"),Boolean)
            End Get
            Set
                Me("FLAG397") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG398() As Boolean
            Get
                Return CType(Me("FLAG398"),Boolean)
            End Get
            Set
                Me("FLAG398") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG399() As Boolean
            Get
                Return CType(Me("FLAG399"),Boolean)
            End Get
            Set
                Me("FLAG399") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG400() As Boolean
            Get
                Return CType(Me("FLAG400"),Boolean)
            End Get
            Set
                Me("FLAG400") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG401() As Boolean
            Get
                Return CType(Me("FLAG401"),Boolean)
            End Get
            Set
                Me("FLAG401") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME601() As String
            Get
                Return CType(Me("NAME601"),String)
            End Get
            Set
                Me("NAME601") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME602() As String
            Get
                Return CType(Me("NAME602"),String)
            End Get
            Set
                Me("NAME602") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CaltureName() As String
            Get
                Return CType(Me("CaltureName"),String)
            End Get
            Set
                Me("CaltureName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property BorderColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("BorderColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("BorderColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property AttachWidth() As Integer
            Get
                Return CType(Me("AttachWidth"),Integer)
            End Get
            Set
                Me("AttachWidth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DefaultIsAttach() As Boolean
            Get
                Return CType(Me("DefaultIsAttach"),Boolean)
            End Get
            Set
                Me("DefaultIsAttach") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property DivisionHorizontalCount() As Integer
            Get
                Return CType(Me("DivisionHorizontalCount"),Integer)
            End Get
            Set
                Me("DivisionHorizontalCount") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property DivisionVerticalCount() As Integer
            Get
                Return CType(Me("DivisionVerticalCount"),Integer)
            End Get
            Set
                Me("DivisionVerticalCount") = value
            End Set
        End Property
    End Class
End Namespace
