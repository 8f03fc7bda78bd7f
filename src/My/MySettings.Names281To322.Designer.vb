Namespace My
    
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property SwitchingMode() As Integer
            Get
                Return CType(Me("SwitchingMode"),Integer)
            End Get
            Set
                Me("SwitchingMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property String1() As String
            Get
                Return CType(Me("String1"),String)
            End Get
            Set
                Me("String1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME281() As String
            Get
                Return CType(Me("NAME281"),String)
            End Get
            Set
                Me("NAME281") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME282() As String
            Get
                Return CType(Me("NAME282"),String)
            End Get
            Set
                Me("NAME282") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME283() As String
            Get
                Return CType(Me("NAME283"),String)
            End Get
            Set
                Me("NAME283") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME284() As String
            Get
                Return CType(Me("NAME284"),String)
            End Get
            Set
                Me("NAME284") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME285() As String
            Get
                Return CType(Me("NAME285"),String)
            End Get
            Set
                Me("NAME285") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME286() As String
            Get
                Return CType(Me("NAME286"),String)
            End Get
            Set
                Me("NAME286") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME287() As String
            Get
                Return CType(Me("NAME287"),String)
            End Get
            Set
                Me("NAME287") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME288() As String
            Get
                Return CType(Me("NAME288"),String)
            End Get
            Set
                Me("NAME288") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME289() As String
            Get
                Return CType(Me("NAME289"),String)
            End Get
            Set
                Me("NAME289") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME290() As String
            Get
                Return CType(Me("NAME290"),String)
            End Get
            Set
                Me("NAME290") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME291() As String
            Get
                Return CType(Me("NAME291"),String)
            End Get
            Set
                Me("NAME291") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME292() As String
            Get
                Return CType(Me("NAME292"),String)
            End Get
            Set
                Me("NAME292") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME293() As String
            Get
                Return CType(Me("NAME293"),String)
            End Get
            Set
                Me("NAME293") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME294() As String
            Get
                Return CType(Me("NAME294"),String)
            End Get
            Set
                Me("NAME294") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME295() As String
            Get
                Return CType(Me("NAME295"),String)
            End Get
            Set
                Me("NAME295") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME296() As String
            Get
                Return CType(Me("NAME296"),String)
            End Get
            Set
                Me("NAME296") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME297() As String
            Get
                Return CType(Me("NAME297"),String)
            End Get
            Set
                Me("NAME297") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME298() As String
            Get
                Return CType(Me("NAME298"),String)
            End Get
            Set
                Me("NAME298") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME299() As String
            Get
                Return CType(Me("NAME299"),String)
            End Get
            Set
                Me("NAME299") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME300() As String
            Get
                Return CType(Me("NAME300"),String)
            End Get
            Set
                Me("NAME300") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME301() As String
            Get
                Return CType(Me("NAME301"),String)
            End Get
            Set
                Me("NAME301") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME302() As String
            Get
                Return CType(Me("NAME302"),String)
            End Get
            Set
                Me("NAME302") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME303() As String
            Get
                Return CType(Me("NAME303"),String)
            End Get
            Set
                Me("NAME303") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME304() As String
            Get
                Return CType(Me("NAME304"),String)
            End Get
            Set
                Me("NAME304") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME305() As String
            Get
                Return CType(Me("NAME305"),String)
            End Get
            Set
                Me("NAME305") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME306() As String
            Get
                Return CType(Me("NAME306"),String)
            End Get
            Set
                Me("NAME306") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME307() As String
            Get
                Return CType(Me("NAME307"),String)
            End Get
            Set
                Me("NAME307") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME308() As String
            Get
                Return CType(Me("NAME308"),String)
            End Get
            Set
                Me("NAME308") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME309() As String
            Get
                Return CType(Me("NAME309"),String)
            End Get
            Set
                Me("NAME309") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME310() As String
            Get
                Return CType(Me("NAME310"),String)
            End Get
            Set
                Me("NAME310") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME311() As String
            Get
                Return CType(Me("NAME311"),String)
            End Get
            Set
                Me("NAME311") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME312() As String
            Get
                Return CType(Me("NAME312"),String)
            End Get
            Set
                Me("NAME312") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME313() As String
            Get
                Return CType(Me("NAME313"),String)
            End Get
            Set
                Me("NAME313") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME314() As String
            Get
                Return CType(Me("NAME314"),String)
            End Get
            Set
                Me("NAME314") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME315() As String
            Get
                Return CType(Me("NAME315"),String)
            End Get
            Set
                Me("NAME315") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME316() As String
            Get
                Return CType(Me("NAME316"),String)
            End Get
            Set
                Me("NAME316") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME317() As String
            Get
                Return CType(Me("NAME317"),String)
            End Get
            Set
                Me("NAME317") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME318() As String
            Get
                Return CType(Me("NAME318"),String)
            End Get
            Set
                Me("NAME318") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME319() As String
            Get
                Return CType(Me("NAME319"),String)
            End Get
            Set
                Me("NAME319") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME320() As String
            Get
                Return CType(Me("NAME320"),String)
            End Get
            Set
                Me("NAME320") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME321() As String
            Get
                Return CType(Me("NAME321"),String)
            End Get
            Set
                Me("NAME321") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME322() As String
            Get
                Return CType(Me("NAME322"),String)
            End Get
            Set
                Me("NAME322") = value
            End Set
        End Property
    End Class
End Namespace
