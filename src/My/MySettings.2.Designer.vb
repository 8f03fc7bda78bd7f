Namespace My
    
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG145() As Boolean
            Get
                Return CType(Me("FLAG145"),Boolean)
            End Get
            Set
                Me("FLAG145") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG146() As Boolean
            Get
                Return CType(Me("FLAG146"),Boolean)
            End Get
            Set
                Me("FLAG146") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG147() As Boolean
            Get
                Return CType(Me("FLAG147"),Boolean)
            End Get
            Set
                Me("FLAG147") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG148() As Boolean
            Get
                Return CType(Me("FLAG148"),Boolean)
            End Get
            Set
                Me("FLAG148") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG149() As Boolean
            Get
                Return CType(Me("FLAG149"),Boolean)
            End Get
            Set
                Me("FLAG149") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG150() As Boolean
            Get
                Return CType(Me("FLAG150"),Boolean)
            End Get
            Set
                Me("FLAG150") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG151() As Boolean
            Get
                Return CType(Me("FLAG151"),Boolean)
            End Get
            Set
                Me("FLAG151") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG152() As Boolean
            Get
                Return CType(Me("FLAG152"),Boolean)
            End Get
            Set
                Me("FLAG152") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG153() As Boolean
            Get
                Return CType(Me("FLAG153"),Boolean)
            End Get
            Set
                Me("FLAG153") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG154() As Boolean
            Get
                Return CType(Me("FLAG154"),Boolean)
            End Get
            Set
                Me("FLAG154") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG155() As Boolean
            Get
                Return CType(Me("FLAG155"),Boolean)
            End Get
            Set
                Me("FLAG155") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG156() As Boolean
            Get
                Return CType(Me("FLAG156"),Boolean)
            End Get
            Set
                Me("FLAG156") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG157() As Boolean
            Get
                Return CType(Me("FLAG157"),Boolean)
            End Get
            Set
                Me("FLAG157") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG158() As Boolean
            Get
                Return CType(Me("FLAG158"),Boolean)
            End Get
            Set
                Me("FLAG158") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG159() As Boolean
            Get
                Return CType(Me("FLAG159"),Boolean)
            End Get
            Set
                Me("FLAG159") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property FLAG160() As Boolean
            Get
                Return CType(Me("FLAG160"),Boolean)
            End Get
            Set
                Me("FLAG160") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME257() As String
            Get
                Return CType(Me("NAME257"),String)
            End Get
            Set
                Me("NAME257") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME258() As String
            Get
                Return CType(Me("NAME258"),String)
            End Get
            Set
                Me("NAME258") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME259() As String
            Get
                Return CType(Me("NAME259"),String)
            End Get
            Set
                Me("NAME259") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME260() As String
            Get
                Return CType(Me("NAME260"),String)
            End Get
            Set
                Me("NAME260") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME261() As String
            Get
                Return CType(Me("NAME261"),String)
            End Get
            Set
                Me("NAME261") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME262() As String
            Get
                Return CType(Me("NAME262"),String)
            End Get
            Set
                Me("NAME262") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME263() As String
            Get
                Return CType(Me("NAME263"),String)
            End Get
            Set
                Me("NAME263") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME264() As String
            Get
                Return CType(Me("NAME264"),String)
            End Get
            Set
                Me("NAME264") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME265() As String
            Get
                Return CType(Me("NAME265"),String)
            End Get
            Set
                Me("NAME265") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME266() As String
            Get
                Return CType(Me("NAME266"),String)
            End Get
            Set
                Me("NAME266") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME267() As String
            Get
                Return CType(Me("NAME267"),String)
            End Get
            Set
                Me("NAME267") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME268() As String
            Get
                Return CType(Me("NAME268"),String)
            End Get
            Set
                Me("NAME268") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME269() As String
            Get
                Return CType(Me("NAME269"),String)
            End Get
            Set
                Me("NAME269") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME270() As String
            Get
                Return CType(Me("NAME270"),String)
            End Get
            Set
                Me("NAME270") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME271() As String
            Get
                Return CType(Me("NAME271"),String)
            End Get
            Set
                Me("NAME271") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME272() As String
            Get
                Return CType(Me("NAME272"),String)
            End Get
            Set
                Me("NAME272") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME273() As String
            Get
                Return CType(Me("NAME273"),String)
            End Get
            Set
                Me("NAME273") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME274() As String
            Get
                Return CType(Me("NAME274"),String)
            End Get
            Set
                Me("NAME274") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME275() As String
            Get
                Return CType(Me("NAME275"),String)
            End Get
            Set
                Me("NAME275") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME276() As String
            Get
                Return CType(Me("NAME276"),String)
            End Get
            Set
                Me("NAME276") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME277() As String
            Get
                Return CType(Me("NAME277"),String)
            End Get
            Set
                Me("NAME277") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME278() As String
            Get
                Return CType(Me("NAME278"),String)
            End Get
            Set
                Me("NAME278") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME279() As String
            Get
                Return CType(Me("NAME279"),String)
            End Get
            Set
                Me("NAME279") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property NAME280() As String
            Get
                Return CType(Me("NAME280"),String)
            End Get
            Set
                Me("NAME280") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property InitFlag() As Boolean
            Get
                Return CType(Me("InitFlag"),Boolean)
            End Get
            Set
                Me("InitFlag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Setting() As Boolean
            Get
                Return CType(Me("Setting"),Boolean)
            End Get
            Set
                Me("Setting") = value
            End Set
        End Property
        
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
