Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("TordaFen.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property AutoC() As String
            Get
                Return ResourceManager.GetString("AutoC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BackgroundColor() As String
            Get
                Return ResourceManager.GetString("BackgroundColor", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Black() As String
            Get
                Return ResourceManager.GetString("Black", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Blue() As String
            Get
                Return ResourceManager.GetString("Blue", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property BringToFront() As String
            Get
                Return ResourceManager.GetString("BringToFront", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ChannelSelect() As String
            Get
                Return ResourceManager.GetString("ChannelSelect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property e() As String
            Get
                Return ResourceManager.GetString("e", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FitWindowBorder() As String
            Get
                Return ResourceManager.GetString("FitWindowBorder", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FullSize() As String
            Get
                Return ResourceManager.GetString("FullSize", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Line() As String
            Get
                Return ResourceManager.GetString("Line", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Main() As String
            Get
                Return ResourceManager.GetString("Main", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MIC() As String
            Get
                Return ResourceManager.GetString("MIC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Mixing() As String
            Get
                Return ResourceManager.GetString("Mixing", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property MonitorAspect() As String
            Get
                Return ResourceManager.GetString("MonitorAspect", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OutAtoC() As String
            Get
                Return ResourceManager.GetString("OutAtoC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OutputImage() As String
            Get
                Return ResourceManager.GetString("OutputImage", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property OutputPriority() As String
            Get
                Return ResourceManager.GetString("OutputPriority", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParityEven() As String
            Get
                Return ResourceManager.GetString("ParityEven", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParityNone() As String
            Get
                Return ResourceManager.GetString("ParityNone", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ParityOdd() As String
            Get
                Return ResourceManager.GetString("ParityOdd", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PinP() As String
            Get
                Return ResourceManager.GetString("PinP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property QuaterSize() As String
            Get
                Return ResourceManager.GetString("QuaterSize", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SendToBack() As String
            Get
                Return ResourceManager.GetString("SendToBack", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SetPositionOnBorder() As String
            Get
                Return ResourceManager.GetString("SetPositionOnBorder", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Size() As String
            Get
                Return ResourceManager.GetString("Size", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Source() As String
            Get
                Return ResourceManager.GetString("Source", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Speaker1() As String
            Get
                Return ResourceManager.GetString("Speaker1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Speaker2() As String
            Get
                Return ResourceManager.GetString("Speaker2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_2560x1440_60() As String
            Get
                Return ResourceManager.GetString("STR_2560x1440_60", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_2560x1600_60() As String
            Get
                Return ResourceManager.GetString("STR_2560x1600_60", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_3840x2160_24() As String
            Get
                Return ResourceManager.GetString("STR_3840x2160_24", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_3840x2160_25() As String
            Get
                Return ResourceManager.GetString("STR_3840x2160_25", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_3840x2160_30() As String
            Get
                Return ResourceManager.GetString("STR_3840x2160_30", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_3840x2160_50() As String
            Get
                Return ResourceManager.GetString("STR_3840x2160_50", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_3840x2160_60() As String
            Get
                Return ResourceManager.GetString("STR_3840x2160_60", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_4096x2160_24() As String
            Get
                Return ResourceManager.GetString("STR_4096x2160_24", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_4096x2160_25() As String
            Get
                Return ResourceManager.GetString("STR_4096x2160_25", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_4096x2160_30() As String
            Get
                Return ResourceManager.GetString("STR_4096x2160_30", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_4096x2160_50() As String
            Get
                Return ResourceManager.GetString("STR_4096x2160_50", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_4096x2160_60() As String
            Get
                Return ResourceManager.GetString("STR_4096x2160_60", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_ALLOUT() As String
            Get
                Return ResourceManager.GetString("STR_ALLOUT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_ANALOG() As String
            Get
                Return ResourceManager.GetString("STR_ANALOG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_AUDIO() As String
            Get
                Return ResourceManager.GetString("STR_AUDIO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_AUDIO_NOMI() As String
            Get
                Return ResourceManager.GetString("STR_AUDIO_NOMI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_AudioStatus() As String
            Get
                Return ResourceManager.GetString("STR_AudioStatus", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_AUTO_SETUP_OFF() As String
            Get
                Return ResourceManager.GetString("STR_AUTO_SETUP_OFF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_AUTO_SETUP_ON() As String
            Get
                Return ResourceManager.GetString("STR_AUTO_SETUP_ON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_AUTO_START_POS_ALL_OFF() As String
            Get
                Return ResourceManager.GetString("STR_AUTO_START_POS_ALL_OFF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_AUTO_START_POS_OFF() As String
            Get
                Return ResourceManager.GetString("STR_AUTO_START_POS_OFF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_AUTO_START_POS_ON() As String
            Get
                Return ResourceManager.GetString("STR_AUTO_START_POS_ON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_BB1() As String
            Get
                Return ResourceManager.GetString("STR_BB1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_BB2() As String
            Get
                Return ResourceManager.GetString("STR_BB2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_BMP() As String
            Get
                Return ResourceManager.GetString("STR_BMP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_BMP_L() As String
            Get
                Return ResourceManager.GetString("STR_BMP_L", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_BORD_ANALOG() As String
            Get
                Return ResourceManager.GetString("STR_BORD_ANALOG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_BORD_ANALOG_AUDIO() As String
            Get
                Return ResourceManager.GetString("STR_BORD_ANALOG_AUDIO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_BORD_DIGITAL() As String
            Get
                Return ResourceManager.GetString("STR_BORD_DIGITAL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_BYTE() As String
            Get
                Return ResourceManager.GetString("STR_BYTE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_CH() As String
            Get
                Return ResourceManager.GetString("STR_CH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_CLR_SET() As String
            Get
                Return ResourceManager.GetString("STR_CLR_SET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_CMD() As String
            Get
                Return ResourceManager.GetString("STR_CMD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_CMD_COM() As String
            Get
                Return ResourceManager.GetString("STR_CMD_COM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_CMD_LNK() As String
            Get
                Return ResourceManager.GetString("STR_CMD_LNK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_CMD_LONG() As String
            Get
                Return ResourceManager.GetString("STR_CMD_LONG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_CMD_SHORT() As String
            Get
                Return ResourceManager.GetString("STR_CMD_SHORT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_CMD_UN_LOCK() As String
            Get
                Return ResourceManager.GetString("STR_CMD_UN_LOCK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_COPY_DATA() As String
            Get
                Return ResourceManager.GetString("STR_COPY_DATA", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_CRS_PNT() As String
            Get
                Return ResourceManager.GetString("STR_CRS_PNT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_DIGITAL() As String
            Get
                Return ResourceManager.GetString("STR_DIGITAL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_DISABLE() As String
            Get
                Return ResourceManager.GetString("STR_DISABLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_DISPLAY() As String
            Get
                Return ResourceManager.GetString("STR_DISPLAY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_DISPLAYPOWER() As String
            Get
                Return ResourceManager.GetString("STR_DISPLAYPOWER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_DOT() As String
            Get
                Return ResourceManager.GetString("STR_DOT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_DOWN_MIN() As String
            Get
                Return ResourceManager.GetString("STR_DOWN_MIN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_EditFunctionAssign() As String
            Get
                Return ResourceManager.GetString("STR_EditFunctionAssign", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_ENABLE() As String
            Get
                Return ResourceManager.GetString("STR_ENABLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_ETERNITY() As String
            Get
                Return ResourceManager.GetString("STR_ETERNITY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_EXEC() As String
            Get
                Return ResourceManager.GetString("STR_EXEC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Freq1() As String
            Get
                Return ResourceManager.GetString("STR_Freq1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Freq2() As String
            Get
                Return ResourceManager.GetString("STR_Freq2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Freq3() As String
            Get
                Return ResourceManager.GetString("STR_Freq3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Freq4() As String
            Get
                Return ResourceManager.GetString("STR_Freq4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Freq5() As String
            Get
                Return ResourceManager.GetString("STR_Freq5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Freq6() As String
            Get
                Return ResourceManager.GetString("STR_Freq6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Freq7() As String
            Get
                Return ResourceManager.GetString("STR_Freq7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_FRONT() As String
            Get
                Return ResourceManager.GetString("STR_FRONT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_FRONT_PANEL() As String
            Get
                Return ResourceManager.GetString("STR_FRONT_PANEL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_HDCP_1_4() As String
            Get
                Return ResourceManager.GetString("STR_HDCP_1_4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_HDCP_2_2() As String
            Get
                Return ResourceManager.GetString("STR_HDCP_2_2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_HDCP_MODE1() As String
            Get
                Return ResourceManager.GetString("STR_HDCP_MODE1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_HDCP_MODE2() As String
            Get
                Return ResourceManager.GetString("STR_HDCP_MODE2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_HDCP_MODE3() As String
            Get
                Return ResourceManager.GetString("STR_HDCP_MODE3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_HDCP_MODE4() As String
            Get
                Return ResourceManager.GetString("STR_HDCP_MODE4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_HDCP_OUTPUT_MODE1() As String
            Get
                Return ResourceManager.GetString("STR_HDCP_OUTPUT_MODE1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_HDCP_OUTPUT_MODE2() As String
            Get
                Return ResourceManager.GetString("STR_HDCP_OUTPUT_MODE2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_HDCP_OUTPUT_MODE3() As String
            Get
                Return ResourceManager.GetString("STR_HDCP_OUTPUT_MODE3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_HDCPStatus() As String
            Get
                Return ResourceManager.GetString("STR_HDCPStatus", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_HIGH() As String
            Get
                Return ResourceManager.GetString("STR_HIGH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_IMAGE_EFFECT_IN() As String
            Get
                Return ResourceManager.GetString("STR_IMAGE_EFFECT_IN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_IMAGE_EFFECT_OUT() As String
            Get
                Return ResourceManager.GetString("STR_IMAGE_EFFECT_OUT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_IN() As String
            Get
                Return ResourceManager.GetString("STR_IN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_SETTING() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_SETTING", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TABLE_FIXED_ALL_FIXED() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TABLE_FIXED_ALL_FIXED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TABLE_FIXED_ANALOG_INPUT_TYPE() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TABLE_FIXED_ANALOG_INPUT_TYPE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TABLE_FIXED_ASPECT() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TABLE_FIXED_ASPECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TABLE_FIXED_AUDIO_LEVEL() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TABLE_FIXED_AUDIO_LEVEL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TABLE_FIXED_OFF() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TABLE_FIXED_OFF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TABLE_FIXED_ON() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TABLE_FIXED_ON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TABLE_FIXED_SELECTED() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TABLE_FIXED_SELECTED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TIMMING() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TIMMING", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TYPE_AUTO() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TYPE_AUTO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TYPE_RGB() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TYPE_RGB", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TYPE_S_VIDEO() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TYPE_S_VIDEO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TYPE_VIDEO() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TYPE_VIDEO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TYPE_VIDEO_AUTO() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TYPE_VIDEO_AUTO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INPUT_TYPE_YPbPr() As String
            Get
                Return ResourceManager.GetString("STR_INPUT_TYPE_YPbPr", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_InputSignal() As String
            Get
                Return ResourceManager.GetString("STR_InputSignal", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_INTERNAL_EDID() As String
            Get
                Return ResourceManager.GetString("STR_INTERNAL_EDID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_InternalEDID() As String
            Get
                Return ResourceManager.GetString("STR_InternalEDID", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_LEVEL() As String
            Get
                Return ResourceManager.GetString("STR_LEVEL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_LINE() As String
            Get
                Return ResourceManager.GetString("STR_LINE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_LOAD() As String
            Get
                Return ResourceManager.GetString("STR_LOAD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_LOCK() As String
            Get
                Return ResourceManager.GetString("STR_LOCK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_LOW() As String
            Get
                Return ResourceManager.GetString("STR_LOW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_LP() As String
            Get
                Return ResourceManager.GetString("STR_LP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MAIN_PANEL() As String
            Get
                Return ResourceManager.GetString("STR_MAIN_PANEL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MASTER_CNTL() As String
            Get
                Return ResourceManager.GetString("STR_MASTER_CNTL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MEM() As String
            Get
                Return ResourceManager.GetString("STR_MEM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MENU() As String
            Get
                Return ResourceManager.GetString("STR_MENU", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MIC() As String
            Get
                Return ResourceManager.GetString("STR_MIC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MIDDLE() As String
            Get
                Return ResourceManager.GetString("STR_MIDDLE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MODE_DATA_EDIT() As String
            Get
                Return ResourceManager.GetString("STR_MODE_DATA_EDIT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MODE_DATA_LIST() As String
            Get
                Return ResourceManager.GetString("STR_MODE_DATA_LIST", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MODEL() As String
            Get
                Return ResourceManager.GetString("STR_MODEL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MOINTOR() As String
            Get
                Return ResourceManager.GetString("STR_MOINTOR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MONITOR() As String
            Get
                Return ResourceManager.GetString("STR_MONITOR", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MONITOR_ASPECT1() As String
            Get
                Return ResourceManager.GetString("STR_MONITOR_ASPECT1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MONITOR_ASPECT2() As String
            Get
                Return ResourceManager.GetString("STR_MONITOR_ASPECT2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MONITOR_ASPECT3() As String
            Get
                Return ResourceManager.GetString("STR_MONITOR_ASPECT3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MONITOR_ASPECT4() As String
            Get
                Return ResourceManager.GetString("STR_MONITOR_ASPECT4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MONITOR_ASPECT5() As String
            Get
                Return ResourceManager.GetString("STR_MONITOR_ASPECT5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MONITOR_ASPECT6() As String
            Get
                Return ResourceManager.GetString("STR_MONITOR_ASPECT6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MS() As String
            Get
                Return ResourceManager.GetString("STR_MS", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_MUTE() As String
            Get
                Return ResourceManager.GetString("STR_MUTE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_NG() As String
            Get
                Return ResourceManager.GetString("STR_NG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_NO_CONTROL() As String
            Get
                Return ResourceManager.GetString("STR_NO_CONTROL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_NONE() As String
            Get
                Return ResourceManager.GetString("STR_NONE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_NOT_AVAILABLE_NOW() As String
            Get
                Return ResourceManager.GetString("STR_NOT_AVAILABLE_NOW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_NOT_USE() As String
            Get
                Return ResourceManager.GetString("STR_NOT_USE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_NotConnected() As String
            Get
                Return ResourceManager.GetString("STR_NotConnected", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_OFF() As String
            Get
                Return ResourceManager.GetString("STR_OFF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_OFF_CHECK_OFF() As String
            Get
                Return ResourceManager.GetString("STR_OFF_CHECK_OFF", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_OFF_CHECK_ON() As String
            Get
                Return ResourceManager.GetString("STR_OFF_CHECK_ON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_OFF_LM() As String
            Get
                Return ResourceManager.GetString("STR_OFF_LM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_OK() As String
            Get
                Return ResourceManager.GetString("STR_OK", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_ON() As String
            Get
                Return ResourceManager.GetString("STR_ON", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_ON_LM() As String
            Get
                Return ResourceManager.GetString("STR_ON_LM", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_OUT() As String
            Get
                Return ResourceManager.GetString("STR_OUT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_OUTPUT_SETTING() As String
            Get
                Return ResourceManager.GetString("STR_OUTPUT_SETTING", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_OUTPUT_TIMMING() As String
            Get
                Return ResourceManager.GetString("STR_OUTPUT_TIMMING", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PARALLEL() As String
            Get
                Return ResourceManager.GetString("STR_PARALLEL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PINNO() As String
            Get
                Return ResourceManager.GetString("STR_PINNO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PLANE_A() As String
            Get
                Return ResourceManager.GetString("STR_PLANE_A", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PLANE_B() As String
            Get
                Return ResourceManager.GetString("STR_PLANE_B", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_POWER() As String
            Get
                Return ResourceManager.GetString("STR_POWER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PRESET() As String
            Get
                Return ResourceManager.GetString("STR_PRESET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PRESET_CMD() As String
            Get
                Return ResourceManager.GetString("STR_PRESET_CMD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PRESET_MEMORY() As String
            Get
                Return ResourceManager.GetString("STR_PRESET_MEMORY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PRIORITY() As String
            Get
                Return ResourceManager.GetString("STR_PRIORITY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PRIORITY_HIGH() As String
            Get
                Return ResourceManager.GetString("STR_PRIORITY_HIGH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PRIORITY_LOW() As String
            Get
                Return ResourceManager.GetString("STR_PRIORITY_LOW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PTN() As String
            Get
                Return ResourceManager.GetString("STR_PTN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_PTN_LONG() As String
            Get
                Return ResourceManager.GetString("STR_PTN_LONG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_RECV_CMD() As String
            Get
                Return ResourceManager.GetString("STR_RECV_CMD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_RETRY() As String
            Get
                Return ResourceManager.GetString("STR_RETRY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_RS_Transmission_Reciev() As String
            Get
                Return ResourceManager.GetString("STR_RS_Transmission_Reciev", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_RS_Transmission_Send() As String
            Get
                Return ResourceManager.GetString("STR_RS_Transmission_Send", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_SAVE() As String
            Get
                Return ResourceManager.GetString("STR_SAVE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_SELECT() As String
            Get
                Return ResourceManager.GetString("STR_SELECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_SelectedChannel() As String
            Get
                Return ResourceManager.GetString("STR_SelectedChannel", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Slave() As String
            Get
                Return ResourceManager.GetString("STR_Slave", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_SOCKET() As String
            Get
                Return ResourceManager.GetString("STR_SOCKET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_SPEAKER_NUMBER() As String
            Get
                Return ResourceManager.GetString("STR_SPEAKER_NUMBER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Speaker1() As String
            Get
                Return ResourceManager.GetString("STR_Speaker1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Speaker10() As String
            Get
                Return ResourceManager.GetString("STR_Speaker10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Speaker11() As String
            Get
                Return ResourceManager.GetString("STR_Speaker11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Speaker2() As String
            Get
                Return ResourceManager.GetString("STR_Speaker2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Speaker3() As String
            Get
                Return ResourceManager.GetString("STR_Speaker3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Speaker4() As String
            Get
                Return ResourceManager.GetString("STR_Speaker4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Speaker5() As String
            Get
                Return ResourceManager.GetString("STR_Speaker5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Speaker6() As String
            Get
                Return ResourceManager.GetString("STR_Speaker6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Speaker7() As String
            Get
                Return ResourceManager.GetString("STR_Speaker7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Speaker8() As String
            Get
                Return ResourceManager.GetString("STR_Speaker8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Speaker9() As String
            Get
                Return ResourceManager.GetString("STR_Speaker9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_STANDBY() As String
            Get
                Return ResourceManager.GetString("STR_STANDBY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_STOP() As String
            Get
                Return ResourceManager.GetString("STR_STOP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_SWITCH() As String
            Get
                Return ResourceManager.GetString("STR_SWITCH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_SWITCHER() As String
            Get
                Return ResourceManager.GetString("STR_SWITCHER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_SWITCHING_MODE() As String
            Get
                Return ResourceManager.GetString("STR_SWITCHING_MODE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_SYSTEM_NAME() As String
            Get
                Return ResourceManager.GetString("STR_SYSTEM_NAME", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TALLY() As String
            Get
                Return ResourceManager.GetString("STR_TALLY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TEN_KEY() As String
            Get
                Return ResourceManager.GetString("STR_TEN_KEY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TEST_PATTERN0() As String
            Get
                Return ResourceManager.GetString("STR_TEST_PATTERN0", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TEST_PATTERN1() As String
            Get
                Return ResourceManager.GetString("STR_TEST_PATTERN1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TEST_PATTERN10() As String
            Get
                Return ResourceManager.GetString("STR_TEST_PATTERN10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TEST_PATTERN2() As String
            Get
                Return ResourceManager.GetString("STR_TEST_PATTERN2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TEST_PATTERN3() As String
            Get
                Return ResourceManager.GetString("STR_TEST_PATTERN3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TEST_PATTERN4() As String
            Get
                Return ResourceManager.GetString("STR_TEST_PATTERN4", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TEST_PATTERN5() As String
            Get
                Return ResourceManager.GetString("STR_TEST_PATTERN5", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TEST_PATTERN6() As String
            Get
                Return ResourceManager.GetString("STR_TEST_PATTERN6", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TEST_PATTERN7() As String
            Get
                Return ResourceManager.GetString("STR_TEST_PATTERN7", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TEST_PATTERN8() As String
            Get
                Return ResourceManager.GetString("STR_TEST_PATTERN8", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_TEST_PATTERN9() As String
            Get
                Return ResourceManager.GetString("STR_TEST_PATTERN9", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Transmission_Agenda() As String
            Get
                Return ResourceManager.GetString("STR_Transmission_Agenda", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_Transmission_Critical() As String
            Get
                Return ResourceManager.GetString("STR_Transmission_Critical", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_UN_USED() As String
            Get
                Return ResourceManager.GetString("STR_UN_USED", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_UP_MAX() As String
            Get
                Return ResourceManager.GetString("STR_UP_MAX", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_URL() As String
            Get
                Return ResourceManager.GetString("STR_URL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_VIDEO() As String
            Get
                Return ResourceManager.GetString("STR_VIDEO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_VIDEO_AUDIO() As String
            Get
                Return ResourceManager.GetString("STR_VIDEO_AUDIO", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_VIDEO_NOMI() As String
            Get
                Return ResourceManager.GetString("STR_VIDEO_NOMI", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_VIDEO_OUTPUT1() As String
            Get
                Return ResourceManager.GetString("STR_VIDEO_OUTPUT1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_VIDEO_OUTPUT2() As String
            Get
                Return ResourceManager.GetString("STR_VIDEO_OUTPUT2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_VIDEO_OUTPUT3() As String
            Get
                Return ResourceManager.GetString("STR_VIDEO_OUTPUT3", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_VideoFormat() As String
            Get
                Return ResourceManager.GetString("STR_VideoFormat", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_WINDOW() As String
            Get
                Return ResourceManager.GetString("STR_WINDOW", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_WND() As String
            Get
                Return ResourceManager.GetString("STR_WND", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR_WND_PTN_LONG() As String
            Get
                Return ResourceManager.GetString("STR_WND_PTN_LONG", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR000() As String
            Get
                Return ResourceManager.GetString("STR000", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR001() As String
            Get
                Return ResourceManager.GetString("STR001", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR002() As String
            Get
                Return ResourceManager.GetString("STR002", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR003() As String
            Get
                Return ResourceManager.GetString("STR003", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR004() As String
            Get
                Return ResourceManager.GetString("STR004", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR005() As String
            Get
                Return ResourceManager.GetString("STR005", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR006() As String
            Get
                Return ResourceManager.GetString("STR006", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR007() As String
            Get
                Return ResourceManager.GetString("STR007", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR008() As String
            Get
                Return ResourceManager.GetString("STR008", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR009() As String
            Get
                Return ResourceManager.GetString("STR009", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR010() As String
            Get
                Return ResourceManager.GetString("STR010", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR011() As String
            Get
                Return ResourceManager.GetString("STR011", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR012() As String
            Get
                Return ResourceManager.GetString("STR012", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR013() As String
            Get
                Return ResourceManager.GetString("STR013", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR014() As String
            Get
                Return ResourceManager.GetString("STR014", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR015() As String
            Get
                Return ResourceManager.GetString("STR015", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR016() As String
            Get
                Return ResourceManager.GetString("STR016", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR017() As String
            Get
                Return ResourceManager.GetString("STR017", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR018() As String
            Get
                Return ResourceManager.GetString("STR018", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR019() As String
            Get
                Return ResourceManager.GetString("STR019", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR020() As String
            Get
                Return ResourceManager.GetString("STR020", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR021() As String
            Get
                Return ResourceManager.GetString("STR021", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR022() As String
            Get
                Return ResourceManager.GetString("STR022", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR023() As String
            Get
                Return ResourceManager.GetString("STR023", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR024() As String
            Get
                Return ResourceManager.GetString("STR024", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR025() As String
            Get
                Return ResourceManager.GetString("STR025", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR026() As String
            Get
                Return ResourceManager.GetString("STR026", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR027() As String
            Get
                Return ResourceManager.GetString("STR027", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR028() As String
            Get
                Return ResourceManager.GetString("STR028", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR029() As String
            Get
                Return ResourceManager.GetString("STR029", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR030() As String
            Get
                Return ResourceManager.GetString("STR030", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR031() As String
            Get
                Return ResourceManager.GetString("STR031", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR032() As String
            Get
                Return ResourceManager.GetString("STR032", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR033() As String
            Get
                Return ResourceManager.GetString("STR033", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR034() As String
            Get
                Return ResourceManager.GetString("STR034", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR035() As String
            Get
                Return ResourceManager.GetString("STR035", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR036() As String
            Get
                Return ResourceManager.GetString("STR036", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR037() As String
            Get
                Return ResourceManager.GetString("STR037", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR038() As String
            Get
                Return ResourceManager.GetString("STR038", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR039() As String
            Get
                Return ResourceManager.GetString("STR039", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR040() As String
            Get
                Return ResourceManager.GetString("STR040", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR041() As String
            Get
                Return ResourceManager.GetString("STR041", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR042() As String
            Get
                Return ResourceManager.GetString("STR042", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR043() As String
            Get
                Return ResourceManager.GetString("STR043", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR044() As String
            Get
                Return ResourceManager.GetString("STR044", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR045() As String
            Get
                Return ResourceManager.GetString("STR045", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR046() As String
            Get
                Return ResourceManager.GetString("STR046", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR047() As String
            Get
                Return ResourceManager.GetString("STR047", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR048() As String
            Get
                Return ResourceManager.GetString("STR048", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR049() As String
            Get
                Return ResourceManager.GetString("STR049", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR050() As String
            Get
                Return ResourceManager.GetString("STR050", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR051() As String
            Get
                Return ResourceManager.GetString("STR051", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR052() As String
            Get
                Return ResourceManager.GetString("STR052", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR053() As String
            Get
                Return ResourceManager.GetString("STR053", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR054() As String
            Get
                Return ResourceManager.GetString("STR054", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR055() As String
            Get
                Return ResourceManager.GetString("STR055", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR056() As String
            Get
                Return ResourceManager.GetString("STR056", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR057() As String
            Get
                Return ResourceManager.GetString("STR057", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR058() As String
            Get
                Return ResourceManager.GetString("STR058", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR059() As String
            Get
                Return ResourceManager.GetString("STR059", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR060() As String
            Get
                Return ResourceManager.GetString("STR060", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR061() As String
            Get
                Return ResourceManager.GetString("STR061", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR062() As String
            Get
                Return ResourceManager.GetString("STR062", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR063() As String
            Get
                Return ResourceManager.GetString("STR063", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR064() As String
            Get
                Return ResourceManager.GetString("STR064", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR065() As String
            Get
                Return ResourceManager.GetString("STR065", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR066() As String
            Get
                Return ResourceManager.GetString("STR066", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR067() As String
            Get
                Return ResourceManager.GetString("STR067", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR068() As String
            Get
                Return ResourceManager.GetString("STR068", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR069() As String
            Get
                Return ResourceManager.GetString("STR069", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR070() As String
            Get
                Return ResourceManager.GetString("STR070", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR071() As String
            Get
                Return ResourceManager.GetString("STR071", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR072() As String
            Get
                Return ResourceManager.GetString("STR072", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR073() As String
            Get
                Return ResourceManager.GetString("STR073", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR074() As String
            Get
                Return ResourceManager.GetString("STR074", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR075() As String
            Get
                Return ResourceManager.GetString("STR075", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR076() As String
            Get
                Return ResourceManager.GetString("STR076", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR077() As String
            Get
                Return ResourceManager.GetString("STR077", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR078() As String
            Get
                Return ResourceManager.GetString("STR078", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR079() As String
            Get
                Return ResourceManager.GetString("STR079", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR080() As String
            Get
                Return ResourceManager.GetString("STR080", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR081() As String
            Get
                Return ResourceManager.GetString("STR081", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR082() As String
            Get
                Return ResourceManager.GetString("STR082", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR083() As String
            Get
                Return ResourceManager.GetString("STR083", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR084() As String
            Get
                Return ResourceManager.GetString("STR084", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR085() As String
            Get
                Return ResourceManager.GetString("STR085", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR086() As String
            Get
                Return ResourceManager.GetString("STR086", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR087() As String
            Get
                Return ResourceManager.GetString("STR087", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR088() As String
            Get
                Return ResourceManager.GetString("STR088", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR089() As String
            Get
                Return ResourceManager.GetString("STR089", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR090() As String
            Get
                Return ResourceManager.GetString("STR090", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR091() As String
            Get
                Return ResourceManager.GetString("STR091", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR092() As String
            Get
                Return ResourceManager.GetString("STR092", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR093() As String
            Get
                Return ResourceManager.GetString("STR093", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR094() As String
            Get
                Return ResourceManager.GetString("STR094", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR095() As String
            Get
                Return ResourceManager.GetString("STR095", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR096() As String
            Get
                Return ResourceManager.GetString("STR096", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR097() As String
            Get
                Return ResourceManager.GetString("STR097", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR098() As String
            Get
                Return ResourceManager.GetString("STR098", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR099() As String
            Get
                Return ResourceManager.GetString("STR099", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR100() As String
            Get
                Return ResourceManager.GetString("STR100", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR101() As String
            Get
                Return ResourceManager.GetString("STR101", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR102() As String
            Get
                Return ResourceManager.GetString("STR102", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR103() As String
            Get
                Return ResourceManager.GetString("STR103", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR104() As String
            Get
                Return ResourceManager.GetString("STR104", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR105() As String
            Get
                Return ResourceManager.GetString("STR105", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR106() As String
            Get
                Return ResourceManager.GetString("STR106", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR107() As String
            Get
                Return ResourceManager.GetString("STR107", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR108() As String
            Get
                Return ResourceManager.GetString("STR108", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR109() As String
            Get
                Return ResourceManager.GetString("STR109", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR110() As String
            Get
                Return ResourceManager.GetString("STR110", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR111() As String
            Get
                Return ResourceManager.GetString("STR111", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR112() As String
            Get
                Return ResourceManager.GetString("STR112", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR113() As String
            Get
                Return ResourceManager.GetString("STR113", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR114() As String
            Get
                Return ResourceManager.GetString("STR114", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR115() As String
            Get
                Return ResourceManager.GetString("STR115", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR116() As String
            Get
                Return ResourceManager.GetString("STR116", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR117() As String
            Get
                Return ResourceManager.GetString("STR117", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR118() As String
            Get
                Return ResourceManager.GetString("STR118", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR119() As String
            Get
                Return ResourceManager.GetString("STR119", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR120() As String
            Get
                Return ResourceManager.GetString("STR120", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR121() As String
            Get
                Return ResourceManager.GetString("STR121", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR122() As String
            Get
                Return ResourceManager.GetString("STR122", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR123() As String
            Get
                Return ResourceManager.GetString("STR123", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR124() As String
            Get
                Return ResourceManager.GetString("STR124", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR125() As String
            Get
                Return ResourceManager.GetString("STR125", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR126() As String
            Get
                Return ResourceManager.GetString("STR126", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR127() As String
            Get
                Return ResourceManager.GetString("STR127", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR128() As String
            Get
                Return ResourceManager.GetString("STR128", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR129() As String
            Get
                Return ResourceManager.GetString("STR129", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR130() As String
            Get
                Return ResourceManager.GetString("STR130", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR131() As String
            Get
                Return ResourceManager.GetString("STR131", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR132() As String
            Get
                Return ResourceManager.GetString("STR132", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR133() As String
            Get
                Return ResourceManager.GetString("STR133", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR134() As String
            Get
                Return ResourceManager.GetString("STR134", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR135() As String
            Get
                Return ResourceManager.GetString("STR135", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR136() As String
            Get
                Return ResourceManager.GetString("STR136", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR137() As String
            Get
                Return ResourceManager.GetString("STR137", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR138() As String
            Get
                Return ResourceManager.GetString("STR138", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR139() As String
            Get
                Return ResourceManager.GetString("STR139", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR140() As String
            Get
                Return ResourceManager.GetString("STR140", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR141() As String
            Get
                Return ResourceManager.GetString("STR141", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR142() As String
            Get
                Return ResourceManager.GetString("STR142", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR143() As String
            Get
                Return ResourceManager.GetString("STR143", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR144() As String
            Get
                Return ResourceManager.GetString("STR144", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR145() As String
            Get
                Return ResourceManager.GetString("STR145", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR146() As String
            Get
                Return ResourceManager.GetString("STR146", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR147() As String
            Get
                Return ResourceManager.GetString("STR147", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR148() As String
            Get
                Return ResourceManager.GetString("STR148", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR149() As String
            Get
                Return ResourceManager.GetString("STR149", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR150() As String
            Get
                Return ResourceManager.GetString("STR150", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR151() As String
            Get
                Return ResourceManager.GetString("STR151", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR152() As String
            Get
                Return ResourceManager.GetString("STR152", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR153() As String
            Get
                Return ResourceManager.GetString("STR153", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR154() As String
            Get
                Return ResourceManager.GetString("STR154", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR155() As String
            Get
                Return ResourceManager.GetString("STR155", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR156() As String
            Get
                Return ResourceManager.GetString("STR156", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR157() As String
            Get
                Return ResourceManager.GetString("STR157", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR158() As String
            Get
                Return ResourceManager.GetString("STR158", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR159() As String
            Get
                Return ResourceManager.GetString("STR159", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR160() As String
            Get
                Return ResourceManager.GetString("STR160", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR161() As String
            Get
                Return ResourceManager.GetString("STR161", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR162() As String
            Get
                Return ResourceManager.GetString("STR162", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR163() As String
            Get
                Return ResourceManager.GetString("STR163", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR164() As String
            Get
                Return ResourceManager.GetString("STR164", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR165() As String
            Get
                Return ResourceManager.GetString("STR165", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR166() As String
            Get
                Return ResourceManager.GetString("STR166", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR167() As String
            Get
                Return ResourceManager.GetString("STR167", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR168() As String
            Get
                Return ResourceManager.GetString("STR168", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR169() As String
            Get
                Return ResourceManager.GetString("STR169", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR170() As String
            Get
                Return ResourceManager.GetString("STR170", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR171() As String
            Get
                Return ResourceManager.GetString("STR171", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR172() As String
            Get
                Return ResourceManager.GetString("STR172", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR173() As String
            Get
                Return ResourceManager.GetString("STR173", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR174() As String
            Get
                Return ResourceManager.GetString("STR174", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR175() As String
            Get
                Return ResourceManager.GetString("STR175", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR176() As String
            Get
                Return ResourceManager.GetString("STR176", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR177() As String
            Get
                Return ResourceManager.GetString("STR177", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR178() As String
            Get
                Return ResourceManager.GetString("STR178", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR179() As String
            Get
                Return ResourceManager.GetString("STR179", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR180() As String
            Get
                Return ResourceManager.GetString("STR180", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR181() As String
            Get
                Return ResourceManager.GetString("STR181", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR182() As String
            Get
                Return ResourceManager.GetString("STR182", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR183() As String
            Get
                Return ResourceManager.GetString("STR183", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR184() As String
            Get
                Return ResourceManager.GetString("STR184", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR185() As String
            Get
                Return ResourceManager.GetString("STR185", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR186() As String
            Get
                Return ResourceManager.GetString("STR186", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR187() As String
            Get
                Return ResourceManager.GetString("STR187", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR188() As String
            Get
                Return ResourceManager.GetString("STR188", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR189() As String
            Get
                Return ResourceManager.GetString("STR189", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR190() As String
            Get
                Return ResourceManager.GetString("STR190", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR191() As String
            Get
                Return ResourceManager.GetString("STR191", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR192() As String
            Get
                Return ResourceManager.GetString("STR192", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR193() As String
            Get
                Return ResourceManager.GetString("STR193", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR194() As String
            Get
                Return ResourceManager.GetString("STR194", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR195() As String
            Get
                Return ResourceManager.GetString("STR195", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR196() As String
            Get
                Return ResourceManager.GetString("STR196", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property STR197() As String
            Get
                Return ResourceManager.GetString("STR197", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VideoAndAudio() As String
            Get
                Return ResourceManager.GetString("VideoAndAudio", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property VideoOutput() As String
            Get
                Return ResourceManager.GetString("VideoOutput", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property Volume() As String
            Get
                Return ResourceManager.GetString("Volume", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
