' Holds the in-memory model of a video and audio switching device: system status, per-output video
' settings, 32 video input ports, crosspoint routing tables, audio settings and small value
' structures. tagOutput turns the ResolutionStatus code into pixel dimensions through Calculation,
' and its Clear and range functions call Calculation before they read CalcResolution.
' tagVideoInput owns 32 ports and 32 InputTableFixed objects, and each InputTableFixed reads
' gStatus.InWearing to force some settings OFF for the board fitted in its slot. Option Strict Off
' lets untyped functions return Object and lets Integer convert to enums implicitly.
Option Strict Off
Option Explicit On

Namespace TordaFen
    Partial Module Module1

        '機能：システムの現在状態を表します。
        Partial Public Class tagStatus
            ''' <summary>
            ''' VB array declarations give the upper bound, not the length. Power therefore holds 3
            ''' entries (indices 0 to 2), Fan holds 18, each board and wearing array holds 8, and
            ''' HDCPPowerOutputToSourceUnit holds 32.
            ''' </summary>
            Public Power(2) As Integer       '電源ステータス（0:本体1:外部2:バッテリー）
            Public Fan(17) As tagFan
            Public InBoard(7) As tagBoard       '入力ボード情報
            Public OutBoard(7) As tagBoard      '出力ボード情報

            ''' <summary>
            ''' InputTableFixed.AdaptSettingMode compares these entries against InputBoard (1
            ''' digital, 2 analog) and picks the slot as input index \ 4, so input 13 reads
            ''' InWearing(3). Any other stored value leaves that slot's inputs unrestricted.
            ''' </summary>
            Public InWearing(7) As Integer       '入力ボードの装着状態
            Public OutWearing(7) As Integer       '出力ボードの装着状態
            Public HDCPPowerOutputToSourceUnit(31) As Integer      'HDCPPowerOutputToSourceUnit(32)


            ''' <summary>
            ''' tagFan and tagBoard are structures, so every array element already exists and
            ''' indexing assigns into it in place. Copying an element to a local first would change
            ''' only the copy. Power and fan status start at -1 rather than 0, while rpm,
            ''' temperature and voltage start at 0, which equals their default.
            ''' </summary>
            Public Sub New()

                For i As Integer = 0 To Power.Count - 1 Step 1
                    Power(i) = -1
                Next i

                For i As Integer = 0 To Fan.Count - 1 Step 1
                    Fan(i).rpm = 0
                    Fan(i).Status = -1
                Next i

                For i As Integer = 0 To InBoard.Count - 1 Step 1
                    InBoard(i).Temperature = 0
                    InBoard(i).Voltage = 0
                Next i

                For i As Integer = 0 To OutBoard.Count - 1 Step 1
                    OutBoard(i).Temperature = 0
                    OutBoard(i).Voltage = 0
                Next i

            End Sub

        End Class



        ''' <summary>
        ''' Holds one output's timing, position, masking, colour and signal settings. Resolution is
        ''' the selected code, while ResolutionStatus is the code Calculation converts into
        ''' CalcResolution, and the sizing members and range functions depend on that conversion.
        ''' </summary>
        Public Class tagOutput
            Public Resolution As Integer        '出力解像度 1:640x480/60Hz,2:800x600/60Hz,3:1024x768/60Hz,4:1280x768/60Hz,5:1280x800/60Hz,6::1280x960/60Hz,7:1280x1024/60Hz,8:1360x768/60Hz,9:1366x768/60Hz,10:1400x1050/60Hz,11:1440x900/60Hz,
            '                           12:1600x900/60Hz,13:1600x1200/60Hz,14:1680x1050/60Hz,15:1920x1080/60Hz,16:1920x1200/60Hz,17:2048x1132/60Hz,18:720x480,60I,19:720x480,60P,20:720x576,50I,
            '                           21:720x576,50P,22:1280x720,60P,23:1280x720,50P,24:1280x720/30P,25:1920x1080/60I,26:1920x1080/50I,33:3840x2160/24P,34:3840x2160/25P,35:3840x2160/30P,36:4096x2160/24P,
            '                           37:4096x2160/25P,38:4096x2160/30P,39:3840x2160/100P,40:3840x2160/120P
            Public ResolutionStatus As Integer
            ''' <summary>
            ''' Because tagOutput is a class, H and V of this structure field can be assigned
            ''' directly. Calculation overwrites the pair from ResolutionStatus, and for codes it
            ''' does not map it keeps the previous pair.
            ''' </summary>
            Public CalcResolution As tagHV        '計算解像度
            Public MonitorAspect As Integer     'モニターのアスペクト　　0:ON,1:OFF
            Public PosH As Integer              '画像起点H
            Public PosV As Integer              '画像起点V
            Public SizeH As Integer             'サイズH
            Public SizeV As Integer             'サイズV
            Public MaskTop As Integer           'マスクエリア　TOP
            Public MaskLeft As Integer          'マスクエリア　Left
            Public MaskRight As Integer         'マスクエリア　Right
            Public MaskBottom As Integer        'マスクエリア　Bottom
            Public BackColor As tagBackColorConfig    'バックカラー
            Public TestPattern As Integer       'テストパターン　0:通常の映像を出力,1:カラーバー
            Public TestPatternScroll As Integer 'カラーバースクロール 0:ON 1:OFF
            Public Brightness As Integer        '明るさ（色のBGR同じ値）（0~159)
            Public ContrastR As Integer         'コントラスト R（0~152)
            Public ContrastG As Integer         'コントラスト G（0~152)
            Public ContrastB As Integer         'コントラスト B（0~152)
            Public Gamma As Integer             'ガンマカーブ
            Public Equalizer As Integer         '0 ケーブルの3m以内の場合OFF
            Public OutputMode As Integer        '出力形式（0：HDMI,1:DVI,2:HDMI/DVIオート選択）：DVIの場合デジタルオーディオは無効となる．
            Public SyncOutput As Integer        'ビデオ信号とオーディオ信号の出力（0:ALL，1：VideoのみON,2:AudioのみON)
            Public VideoOutput As Integer       '映像出力　（0:Mute,1OFF:Mute)
            Public VideoSwitching As Integer    '映像切替え(0:カット,1:ワイプ,2ディゾルブ)
            Public SwitchingSpeed As Integer    '切替え速度（ミリ秒）
            Public WipeColor As tagBackColorConfig        'ワイプ色
            Public HDCPOutputMode As Integer    'HDCP出力方式（0:HDCP,1:マスク）
            Public HDCPRetryCount As Integer    'HDCPリトライカウント
            Public DeepColorOutput As Integer   'ディープカラー出力 0:OFF 1:ON
            Public CECConnect As Integer
            ''' <summary>
            ''' The upper bound 16 gives 17 strings. The constructor and ClearOutputSetting set each
            ''' one to an empty string so none is left Nothing.
            ''' </summary>
            Public EdidMoniterStatus(16) As String
            Public FrameLock As Integer         'フレームロック
            Public OutputConnector As Integer   '出力コネクタ

            Public HDBaseTOutputLongRearchMode As Integer   'HDBaseT出力ロングリーチモード(標準(0)、ロングリーチ(1))

            ''' <summary>
            ''' Writes 0 or empty values everywhere, whereas the Clear methods apply non-zero
            ''' defaults such as a 350 ms switching speed. Gamma and HDBaseTOutputLongRearchMode are
            ''' not assigned and keep their Integer default of 0.
            ''' </summary>
            Sub New()

                Resolution = 0
                ResolutionStatus = 0
                CalcResolution.H = 0            '基板へ解像度コード0xFE(任意設定)を送信する場合は設定解像度を自動計算
                CalcResolution.V = 0
                MonitorAspect = 0
                PosH = 0
                PosV = 0
                SizeH = 0
                SizeV = 0
                MaskTop = 0
                MaskLeft = 0
                MaskRight = 0
                MaskBottom = 0
                BackColor.Clear()
                TestPattern = 0
                TestPatternScroll = 0
                Brightness = 0
                ContrastR = 0
                ContrastG = 0
                ContrastB = 0
                Equalizer = 0
                OutputMode = 0
                SyncOutput = 0
                VideoOutput = 0
                VideoSwitching = 0
                SwitchingSpeed = 0
                WipeColor.Clear()
                HDCPOutputMode = 0
                HDCPRetryCount = 0
                DeepColorOutput = 0
                CECConnect = 0

                For i As Integer = 0 To EdidMoniterStatus.Count - 1 Step 1
                    EdidMoniterStatus(i) = ""
                Next i
                FrameLock = 0
                OutputConnector = 0

            End Sub


            ''' <summary>
            ''' Resets the three groups in this order. Only ClearOutputTiming depends on resolution:
            ''' it runs Calculation so that size and masks match the current ResolutionStatus.
            ''' </summary>
            Public Sub Clear()
                ClearImageEffect()
                ClearOutputSetting()
                ClearOutputTiming()
            End Sub

            ''' <summary>
            ''' Sets brightness and the three contrast channels to the shared constant
            ''' NAME_SLAVE1_CH8_DOWN. Gamma is left unchanged.
            ''' </summary>
            Public Sub ClearImageEffect()
                Brightness = NAME_SLAVE1_CH8_DOWN
                ContrastR = NAME_SLAVE1_CH8_DOWN
                ContrastG = NAME_SLAVE1_CH8_DOWN
                ContrastB = NAME_SLAVE1_CH8_DOWN
            End Sub

            ''' <summary>
            ''' Restores the output defaults: switching mode 2 with 350 ms speed, HDCP mode 1 and a
            ''' retry count of -1. Resolution, position, masks and Gamma are not touched.
            ''' </summary>
            Public Sub ClearOutputSetting()
                Equalizer = 0               'キャンセル
                OutputMode = 3
                SyncOutput = 1
                VideoOutput = 1
                VideoSwitching = 2
                SwitchingSpeed = 350                            'ミリ秒
                WipeColor.Clear()
                HDCPOutputMode = 1
                HDCPRetryCount = -1
                DeepColorOutput = 0
                CECConnect = 0
                For i As Integer = 0 To EdidMoniterStatus.Count - 1 Step 1
                    EdidMoniterStatus(i) = ""
                Next i
                FrameLock = 0           'キャンセル
                OutputConnector = 0
            End Sub

            ''' <summary>
            ''' Setting Resolution to 0 does not feed Calculation, which reads ResolutionStatus
            ''' instead. The image then fills the frame. Example: with ResolutionStatus 15,
            ''' CalcResolution becomes 1920x1080, so SizeH and MaskRight are 1920 and SizeV and
            ''' MaskBottom are 1080. On a freshly built object the status is 0, nothing is mapped,
            ''' and all four stay 0.
            ''' </summary>
            Public Sub ClearOutputTiming()
                Resolution = 0
                Calculation()
                MonitorAspect = 0
                PosH = 0
                PosV = 0
                SizeH = CalcResolution.H
                SizeV = CalcResolution.V
                MaskTop = 0
                MaskLeft = 0
                MaskRight = CalcResolution.H
                MaskBottom = CalcResolution.V
                ' Zeroes the three channels directly, unlike the constructor, which calls
                ' BackColor.Clear().
                BackColor.Red = 0
                BackColor.Green = 0
                BackColor.Blue = 0
                TestPattern = 0
                TestPatternScroll = 0
            End Sub

            ''' <summary>
            ''' The function has no declared return type, so it returns Object. Dividing by 4.0
            ''' makes the result a Double: a width of 1366 gives 341.5.
            ''' </summary>
            Public Function MinimumWidth()
                Calculation()
                Return (CalcResolution.H / 4.0)
            End Function

            ''' <summary>
            ''' The Maximum functions multiply by the Integer 4 and so return whole numbers, e.g.
            ''' 1920 * 4 = 7680.
            ''' </summary>
            Public Function MaximumWidth()
                Calculation()
                Return (CalcResolution.H * 4)
            End Function

            Public Function MinimumHeight()
                Calculation()
                Return (CalcResolution.V / 4.0)
            End Function

            Public Function MaximumHeight()
                Calculation()
                Return (CalcResolution.V * 4)
            End Function

            ''' <summary>
            ''' Left may go as far negative as the current image width, placing the picture wholly
            ''' off the left edge, and MaximumLeft allows it as far right as the screen width. The
            ''' range uses the stored SizeH, which Calculation does not change.
            ''' </summary>
            Public Function MinimumLeft()
                Calculation()
                Return (SizeH * -1)
            End Function

            Public Function MaximumLeft()
                Calculation()
                Return CalcResolution.H
            End Function

            ''' <summary>
            ''' The same rule applies vertically. SizeV 1080 on a 1080-line output gives a range of
            ''' -1080 to 1080.
            ''' </summary>
            Public Function MinimumTop()
                Calculation()
                Return (SizeV * -1)
            End Function

            Public Function MaximumTop()
                Calculation()
                Return CalcResolution.V
            End Function

            'ResolutionStatusからCalcResolution.H、CalcResolution.Vを設定
            Public Sub Calculation()
                ' Several codes share one size: 18 and 19 both give 720x480, 22 to 24 give
                ' 1280x720, and 25 to 32 give 1920x1080. Code 0, negative codes and codes above 47
                ' match no branch, so CalcResolution keeps whatever it last held.
                Select Case (ResolutionStatus)
                    Case 1
                        CalcResolution.H = 640
                        CalcResolution.V = 480
                    Case 2
                        CalcResolution.H = 800
                        CalcResolution.V = 600
                    Case 3
                        CalcResolution.H = 1024
                        CalcResolution.V = 768
                    Case 4
                        CalcResolution.H = 1280
                        CalcResolution.V = 768
                    Case 5
                        CalcResolution.H = 1280
                        CalcResolution.V = 800
                    Case 6
                        CalcResolution.H = 1280
                        CalcResolution.V = 960
                    Case 7
                        CalcResolution.H = 1280
                        CalcResolution.V = 1024
                    Case 8
                        CalcResolution.H = 1360
                        CalcResolution.V = 768
                    Case 9
                        CalcResolution.H = 1366
                        CalcResolution.V = 768
                    Case 10
                        CalcResolution.H = 1400
                        CalcResolution.V = 1050
                    Case 11
                        CalcResolution.H = 1440
                        CalcResolution.V = 900
                    Case 12
                        CalcResolution.H = 1600
                        CalcResolution.V = 900
                    Case 13
                        CalcResolution.H = 1600
                        CalcResolution.V = 1200
                    Case 14
                        CalcResolution.H = 1680
                        CalcResolution.V = 1050
                    Case 15
                        CalcResolution.H = 1920
                        CalcResolution.V = 1080
                    Case 16
                        CalcResolution.H = 1920
                        CalcResolution.V = 1200
                    Case 17
                        CalcResolution.H = 2048
                        CalcResolution.V = 1152
                    Case 18, 19
                        CalcResolution.H = 720
                        CalcResolution.V = 480
                    Case 20, 21
                        CalcResolution.H = 720
                        CalcResolution.V = 576
                    Case 22, 23, 24
                        CalcResolution.H = 1280
                        CalcResolution.V = 720
                    Case 25, 26, 27, 28, 29, 30, 31, 32
                        CalcResolution.H = 1920
                        CalcResolution.V = 1080
                    ' This branch has no assignment, so these codes also leave the previous
                    ' CalcResolution in place.
                    Case 33 To 40
                        '設定なし
                    Case 41, 42, 43, 44
                        CalcResolution.H = 3840
                        CalcResolution.V = 2160
                    Case 45, 46, 47
                        CalcResolution.H = 4096
                        CalcResolution.V = 2160
                End Select
            End Sub

            ''' <summary>
            ''' Lists exactly the horizontal pixel counts that Calculation assigns.
            ''' VerticalResolution does the same for the heights.
            ''' </summary>
            Private Enum HorizonalResolution
                Resolution640 = 640
                Resolution800 = 800
                Resolution1024 = 1024
                Resolution1280 = 1280
                Resolution1360 = 1360
                Resolution1366 = 1366
                Resolutio1400 = 1400
                Resolution1440 = 1440
                Resolution1600 = 1600
                Resolution1680 = 1680
                Resolution1920 = 1920
                Resolution2048 = 2048
                Resolution720 = 720
                Resolution3840 = 3840
                Resolution4096 = 4096
            End Enum

            Private Enum VerticalResolution
                Resolution480 = 480
                Resolution600 = 600
                Resolution768 = 768
                Resolution800 = 800
                Resolution900 = 900
                Resolution960 = 960
                Resolution1152 = 1152
                Resolution1024 = 1024
                Resolution1050 = 1050
                Resolution1080 = 1080
                Resolution1200 = 1200
                Resolution576 = 576
                Resolution720 = 720
                Resolution2160 = 2160
            End Enum

        End Class

        ''' <summary>
        ''' Holds the settings of one video input port in image-effect, input-setting, timing and
        ''' EDID groups, which tagVideoInput copies and resets as units. Audio and Freq hold 7
        ''' entries each and SpeakerPosition holds 11, because the declared number is the upper
        ''' bound.
        ''' </summary>
        Public Class tagVideoInputPort
            Public Aspect As Integer '入力aspect
            Public AspectRecover As Integer
            Public OverScan As Integer '画像オーバースキャン
            Public PosH As Integer
            Public PosV As Integer
            Public SizeH As Integer
            Public SizeV As Integer
            Public MaskLeft As Integer
            Public MaskRight As Integer
            Public MaskTop As Integer
            Public MaskBottom As Integer
            Public Sharpness As Integer
            Public Britness As Integer
            Public ContrastRed As Integer
            Public ContrastGreen As Integer
            Public ContrastBlue As Integer
            Public Hue As Integer
            Public Saturation As Integer
            Public SetupLevel As Integer

            Public DegitalInputSurveillance As Integer
            Public HDCP As Integer
            Public Equlaizer As Integer
            Public Kind As Integer
            Public InputSurveillance As Integer
            Public HDBaseTLongReachMode As Integer    'HDBaseT経由入力時のロングリーチモード

            Public Connector As Integer
            Public EDID As Integer
            Public PC As Integer
            Public AV As Integer
            Public DeepColor As Integer
            Public Audio(6) As Integer
            Public Freq(6) As Integer

            Public HTotal As Integer
            Public VTotal As Integer
            Public HStart As Integer
            Public VStart As Integer
            Public HDisplay As Integer
            Public VDisplay As Integer

            Public AutoStart As Integer
            Public Trak As Integer

            Public SpeakerCount As Integer
            Public SpeakerPosition(10) As Integer
            Public SpeakerPositionCount As Integer
            Public Digital As Integer
            Public EDIDSignalFormat As Integer
            Public EDIDFrameRate As Integer

            ''' <summary>
            ''' Fields not assigned here stay 0, including sizes, right and bottom masks, Sharpness,
            ''' VTotal, Connector, DeepColor and the audio arrays. HTotal, HStart, VStart, HDisplay
            ''' and VDisplay all start at 400, which differs from ClearInputTiming (HStart and
            ''' VStart 64, displays 10). Brightness and contrast start at 80, not at the constant
            ''' the image-effect clear uses.
            ''' </summary>
            Public Sub New()
                Aspect = 0
                AspectRecover = 0
                OverScan = NAME_SLAVE1_CH8_DOWN
                PosH = 0
                PosV = 0
                MaskLeft = 0
                MaskTop = 0
                Britness = 80
                ContrastRed = 80
                ContrastGreen = 80
                ContrastBlue = 80
                Hue = 0
                Saturation = NAME_SLAVE1_CH8_DOWN
                SetupLevel = 0
                DegitalInputSurveillance = 10000
                HDCP = 1
                Equlaizer = 1
                Kind = 0
                InputSurveillance = 1
                HDBaseTLongReachMode = 0
                EDID = 0
                PC = 15
                AV = 5
                HTotal = 400
                HStart = 400
                VStart = 400
                HDisplay = 400
                VDisplay = 400
                Trak = 0
            End Sub
        End Class

        ''' <summary>
        ''' Owns 32 input ports and one InputTableFixed per index. The methods address a port by
        ''' index 0 to 31, and an index outside that range throws IndexOutOfRangeException.
        ''' </summary>
        Public Class tagVideoInput

            Public AutoSignalCalc As Integer

            Public VideoInput(31) As tagVideoInputPort

            Public VideoInputTableFixed(31) As InputTableFixed


            Public Sub New()

                ' Both arrays are filled here so no entry is Nothing. Each InputTableFixed.Create
                ' already reads gStatus.InWearing through its property setters, so gStatus must be
                ' set before this constructor runs.
                For i As Integer = 0 To 31 Step 1
                    VideoInput(i) = New tagVideoInputPort
                    VideoInputTableFixed(i) = InputTableFixed.Create(i)
                Next


            End Sub

            ''' <summary>
            ''' pDes is ByRef, but tagVideoInputPort is a class, so the fields are written into the
            ''' object pDes refers to and the caller's variable is never reassigned. Each Copy
            ''' method moves only its own group; Sharpness, for example, is not part of the
            ''' image-effect copy.
            ''' </summary>
            Public Sub CopyImageEffect(ByVal pSrc As tagVideoInputPort, ByRef pDes As tagVideoInputPort)
                pDes.Britness = pSrc.Britness
                pDes.ContrastRed = pSrc.ContrastRed
                pDes.ContrastGreen = pSrc.ContrastGreen
                pDes.ContrastBlue = pSrc.ContrastBlue
                pDes.Hue = pSrc.Hue
                pDes.Saturation = pSrc.Saturation
                pDes.SetupLevel = pSrc.SetupLevel
            End Sub

            Public Sub CopyInputSetting(ByVal pSrc As tagVideoInputPort, ByRef pDes As tagVideoInputPort)
                pDes.DegitalInputSurveillance = pSrc.DegitalInputSurveillance
                pDes.HDCP = pSrc.HDCP
                pDes.Equlaizer = pSrc.Equlaizer
                pDes.Kind = pSrc.Kind
                pDes.InputSurveillance = pSrc.InputSurveillance
                pDes.HDBaseTLongReachMode = pSrc.HDBaseTLongReachMode
            End Sub

            Public Sub CopyInputTiming(ByVal pSrc As tagVideoInputPort, ByRef pDes As tagVideoInputPort)
                pDes.HTotal = pSrc.HTotal
                pDes.HStart = pSrc.HStart
                pDes.VStart = pSrc.VStart
                pDes.HDisplay = pSrc.HDisplay
                pDes.VDisplay = pSrc.VDisplay
            End Sub

            ''' <summary>
            ''' Copies Audio and Freq indices 0 to 5 only, so index 6 of the destination keeps its
            ''' value. All 11 speaker positions (0 to 10) are copied along with both speaker counts.
            ''' </summary>
            Public Sub CopyInputEDID(ByVal pSrc As tagVideoInputPort, ByRef pDes As tagVideoInputPort)
                Dim Audio_Count As Integer = 6
                pDes.EDID = pSrc.EDID
                pDes.PC = pSrc.PC
                pDes.AV = pSrc.AV
                pDes.DeepColor = pSrc.DeepColor
                For i As Integer = 0 To Audio_Count - 1 Step 1
                    pDes.Audio(i) = pSrc.Audio(i)
                    pDes.Freq(i) = pSrc.Freq(i)
                Next i

                pDes.SpeakerCount = pSrc.SpeakerCount
                pDes.SpeakerPositionCount = pSrc.SpeakerPositionCount
                For i As Integer = 0 To 10 Step 1
                    pDes.SpeakerPosition(i) = pSrc.SpeakerPosition(i)
                Next i
            End Sub


            ''' <summary>
            ''' Brightness, contrast and saturation go to NAME_SLAVE1_CH8_DOWN, while hue and setup
            ''' level go to 0.
            ''' </summary>
            Public Sub ClearImageEffect(ByVal i As Integer)
                VideoInput(i).Britness = NAME_SLAVE1_CH8_DOWN
                VideoInput(i).ContrastRed = NAME_SLAVE1_CH8_DOWN
                VideoInput(i).ContrastGreen = NAME_SLAVE1_CH8_DOWN
                VideoInput(i).ContrastBlue = NAME_SLAVE1_CH8_DOWN
                VideoInput(i).Hue = 0
                VideoInput(i).Saturation = NAME_SLAVE1_CH8_DOWN
                VideoInput(i).SetupLevel = 0
            End Sub

            Public Sub ClearInputSetting(ByVal i As Integer)
                VideoInput(i).DegitalInputSurveillance = 10000
                VideoInput(i).HDCP = 1
                VideoInput(i).Equlaizer = 1
                VideoInput(i).Kind = 0
                VideoInput(i).InputSurveillance = 1
                VideoInput(i).HDBaseTLongReachMode = 0
            End Sub

            Public Sub ClearInputTiming(ByVal i As Integer)
                VideoInput(i).HTotal = 400
                VideoInput(i).HStart = 64
                VideoInput(i).VStart = 64
                VideoInput(i).HDisplay = 10
                VideoInput(i).VDisplay = 10
            End Sub

            ''' <summary>
            ''' Sets Freq 0 to 5 to 3 and SpeakerCount to 2, and zeroes all 11 speaker positions.
            ''' SpeakerPositionCount and index 6 of Audio and Freq are not reset.
            ''' </summary>
            Public Sub ClearInputEDID(ByVal i As Integer)
                Dim Audio_Count As Integer = 6
                VideoInput(i).EDID = 0
                VideoInput(i).PC = 15
                VideoInput(i).AV = 5
                VideoInput(i).DeepColor = 0
                For j As Integer = 0 To Audio_Count - 1 Step 1
                    VideoInput(i).Audio(j) = 0
                    VideoInput(i).Freq(j) = 3
                Next j

                VideoInput(i).SpeakerCount = 2
                For j As Integer = 0 To 10 Step 1
                    VideoInput(i).SpeakerPosition(j) = 0
                Next j
            End Sub

        End Class

        '機能：入力ボードによる制約に基づいて、入力ボードごとに設定可能な色を表します。
        Public Class InputTableFixed

            ''' <summary>
            ''' The input index 0 to 31 given at creation. Integer division by 4 selects the board
            ''' slot in InWearing, so inputs 0 to 3 share slot 0, inputs 4 to 7 share slot 1, and so
            ''' on up to slot 7.
            ''' </summary>
            Private _Index As Integer

#Region "  設定モード  "
            '機能：入力ボードごとの可変状態を定義します。
            Private _SettingMode As SettingMode
            ''' <summary>
            ''' A plain stored value that is not adapted to the board. Initialize never sets it, so
            ''' it stays SELECTED (0) unless assigned.
            ''' </summary>
            Public Property SettingMode() As SettingMode
                Get
                    Return _SettingMode
                End Get
                Set(value As SettingMode)
                    _SettingMode = value
                End Set
            End Property

#End Region

#Region "  アスペクト  "
            '機能：入力ボードごとの可変状態を定義します。
            Private _Aspect As IndividualSetting = IndividualSetting.OFF
            ''' <summary>
            ''' Unlike AnalogType and AudioLevel, Aspect is never adapted to the fitted board.
            ''' </summary>
            Public Property Aspect() As IndividualSetting
                Get
                    Return _Aspect
                End Get
                Set(value As IndividualSetting)
                    _Aspect = value
                End Set
            End Property

            '機能：入力ボードごとの可変状態を定義します。
            Private _AnalogType As IndividualSetting
            ''' <summary>
            ''' Both getter and setter run AdaptSettingMode, so a value just set to FIXED_ON reads
            ''' back OFF when the slot holds a digital board. The field itself is overwritten, so it
            ''' stays OFF even after the board changes, until it is assigned again.
            ''' </summary>
            Public Property AnalogType() As IndividualSetting
                Get
                    AdaptSettingMode()
                    Return _AnalogType
                End Get
                Set(value As IndividualSetting)
                    _AnalogType = value
                    AdaptSettingMode()
                End Set
            End Property

            '機能：入力ボードごとのオーディオレベル状態を定義します。
            Private _AudioLevel As IndividualSetting
            ''' <summary>
            ''' Follows the same pattern as AnalogType, but is forced OFF when the slot holds an
            ''' analog board.
            ''' </summary>
            Public Property AudioLevel() As IndividualSetting
                Get
                    AdaptSettingMode()
                    Return _AudioLevel
                End Get
                Set(value As IndividualSetting)
                    _AudioLevel = value
                    AdaptSettingMode()
                End Set
            End Property

#End Region


            ''' <summary>
            ''' The only way to build an instance, because the constructor is private. The given
            ''' index becomes the fixed _Index.
            ''' </summary>
            Public Shared Function Create(index As Integer) As InputTableFixed
                Return New InputTableFixed(index)
            End Function

            ''' <summary>
            ''' Reapplies the initial Aspect, AnalogType and AudioLevel values. SettingMode is left
            ''' as it is.
            ''' </summary>
            Public Sub Clear()
                Initialize()
            End Sub

            ''' <summary>
            ''' Writes through this instance's property setters, so AnalogType and AudioLevel are
            ''' adapted again to this object's own slot. A FIXED_ON read from the source therefore
            ''' becomes OFF here if the target slot forbids it. Reading the source properties also
            ''' adapts the source's own fields.
            ''' </summary>
            Public Sub Copy(source As InputTableFixed)

                Me.SettingMode = source.SettingMode

                Me.Aspect = source.Aspect
                Me.AnalogType = source.AnalogType
                Me.AudioLevel = source.AudioLevel

            End Sub

            Private Sub New(index As Integer)
                Me._Index = index

                Me.Initialize()
            End Sub

            ''' <summary>
            ''' Each assignment goes through a setter, so the FIXED_ON values are adjusted to the
            ''' slot's board straight away.
            ''' </summary>
            Private Sub Initialize()

                Me.Aspect = IndividualSetting.OFF

                Me.AnalogType = IndividualSetting.FIXED_ON

                Me.AudioLevel = IndividualSetting.FIXED_ON

            End Sub

            ''' <summary>
            ''' Example: index 13 reads InWearing(3). A value of 1 forces AnalogType OFF, a value of
            ''' 2 forces AudioLevel OFF, and any other value changes nothing. The Integer converts
            ''' to InputBoard implicitly under Option Strict Off. This method only lowers settings
            ''' to OFF and never restores FIXED_ON.
            ''' </summary>
            Private Sub AdaptSettingMode()
                Dim board As InputBoard = gStatus.InWearing(Me._Index \ 4)

                Select Case board
                    Case InputBoard.Degital
                        Me._AnalogType = IndividualSetting.OFF

                    Case InputBoard.Analog
                        Me._AudioLevel = IndividualSetting.OFF
                End Select
            End Sub
        End Class


        Public Structure tagAudioOutputLevel
            Public Level As Integer    'レベル
            Public Mute As Integer    'ミュート

            Public Sub Clear()
                Level = 0               'レベル
                Mute = 0                'ミュート
            End Sub

        End Structure

        ''' <summary>
        ''' A value type, so calling Clear on a copy taken from a property or local variable leaves
        ''' the original unchanged.
        ''' </summary>
        Public Structure tagAudioInput
            Public InputSource As Integer           'Indexのみの機能へ移行、今後使用しない
            Public InputSourceStatus As Integer     '入力オーディオソース状態保存用＆取得用
            '　入力選択中のソース状態を反映用)
            Public LipSync As Integer               'オーディオ遅延時間
            Public Level As Integer                 'レベル
            Public Compressor As Compressor       'コンプレッサー
            Public ReferenceLevel As Integer        '基準レベル
            Public Equalizer1 As AudioEqualizer   'イコライザー
            Public Equalizer2 As AudioEqualizer   'イコライザー
            Public Equalizer3 As AudioEqualizer   'イコライザー
            Public Equalizer4 As AudioEqualizer   'イコライザー
            Public Equalizer5 As AudioEqualizer   'イコライザー
            Public Equalizer6 As AudioEqualizer   'イコライザー
            Public Equalizer7 As AudioEqualizer   'イコライザー
            Public HowllingSuppressor As HowllingSuppressor               'ハウリングサプレッサー
            Public AudioStableWait As Integer       'オーディオ安定待ち

            ''' <summary>
            ''' Resets only the source fields, lip sync, level and the howling suppressor.
            ''' Compressor, ReferenceLevel, the seven equalizers and AudioStableWait keep their
            ''' values.
            ''' </summary>
            Public Sub Clear()
                InputSource = 0           'Indexのみの機能へ移行、今後使用しない
                InputSourceStatus = 0     '入力オーディオソース状態保存用＆取得用
                '　入力選択中のソース状態を反映用)
                LipSync = 0
                Level = 0
                HowllingSuppressor.Clear()

            End Sub

        End Structure

        Public Structure Compressor
            Public Threshold As Integer     'スレッショールド
            Public CompressorRatio As Integer      'コンプレッサーレシオ
            Public CompressorRelease As Integer       'コンプレッサーリリース
            Public ExpanderRatio As Integer    'エクスパンダーレシオ
            Public ExpanderRelease As Integer      'エクスパンダーリリース
            Public Sub Clear()
                Threshold = 0
                CompressorRatio = 0
                CompressorRelease = 0
                ExpanderRatio = 0
                ExpanderRelease = 0
            End Sub
        End Structure

        Public Structure AudioEqualizer
            Public Frequency As Integer    '周波数
            Public Gain As Integer 'ゲイン
            Public Sub Clear()
                Frequency = 0
                Gain = 0
            End Sub

        End Structure

        Public Structure HowllingSuppressor
            Public Mode As Integer  'モード
            Public Gain As Integer    'ゲイン
            Public Peak As Integer    'ピーク
            ''' <summary>
            ''' A reference held inside a value type: it is Nothing until Clear runs, and copies of
            ''' the structure share the same list until one of them calls Clear.
            ''' </summary>
            Public DetectFrequency As List(Of Integer)  '検出周波数

            Public Sub Clear()
                Mode = 0  'モード
                Gain = 0    'ゲイン
                Peak = 0    'ピーク
                ' Gives this copy a new list of 14 zeros instead of clearing the shared one, so
                ' other copies keep their old list.
                DetectFrequency = Enumerable.Repeat(0, 14).ToList()
            End Sub
        End Structure

        Public Structure tagAudioOutput
            Public Connecter As Integer        'オーディオコネクター
            Public TestTone As Integer        'テストトーン
            Public Speeker As Integer
            Public LipSync As Integer          'オーディオ遅延時間
            Public SamplingFreq As Integer     'サンプリング周波数
            Public SamplingFreqStatus As Integer     'サンプリング周波数　状態保存および取得用
            Public AudioLevel As tagAudioOutputLevel   'レベル＆ミュート
            Public MultiAudio As Integer       'マルチオーディオ（0:OFF,1~6:ch1~ch6）
            Public DigitalOutput As Integer       'デジタル出力
            Public OutAudioPriority As Integer  '出力優先No

            Public ToneControlTreble As Integer  '出力音質（高音）
            Public ToneControlBass As Integer    '出力音質（低音）
            Public DigitalMixing As Mixing      'デジタルミキシングレベル
            Public AnalogOutputMixing As Mixing      'アナログ出力ミキシングレベル
            Public Speaker1Mixing As Mixing     'スピーカー１ミキシングレベル
            Public Speaker2Mixing As Mixing     'スピーカー2ミキシングレベル
            Public Speaker2 As Integer     'スピーカー2

            ''' <summary>
            ''' Resets connector, test tone, lip sync, both sampling-frequency fields and the level,
            ''' and sets OutAudioPriority to 1. MultiAudio, DigitalOutput, Speeker, tone control,
            ''' Speaker2 and the mixing levels keep their values.
            ''' </summary>
            Public Sub Clear()

                Connecter = 0
                TestTone = 0
                LipSync = 0
                SamplingFreq = 0
                SamplingFreqStatus = 0
                AudioLevel.Clear()
                OutAudioPriority = 1
            End Sub
        End Structure

        Public Structure tagHV
            Public H As Integer
            Public V As Integer
            ''' <summary>
            ''' Clear yields 1920x1080, not zero, whereas tagOutput's constructor writes 0 to both
            ''' fields.
            ''' </summary>
            Public Sub Clear()
                H = 1920
                V = 1080
            End Sub

            Public Sub pSet(ByVal pH As Integer, ByVal pV As Integer)
                H = pH
                V = pV
            End Sub

        End Structure


        ''' <summary>
        ''' Uses Long fields, unlike the Integer fields of the other geometry structures.
        ''' </summary>
        Public Structure tagRect
            Public Top As Long
            Public Left As Long
            Public Height As Long
            Public Width As Long

            Public Sub Clear()

                Top = 0
                Left = 0
                Height = 0
                Width = 0

            End Sub
        End Structure

        Public Structure tagColor
            Public R As Integer                '数値変換後
            Public G As Integer            '数値変換後
            Public B As Integer            '数値変換後
            Public T As Integer
            Public Sub Clear()
                R = 0
                G = 0
                B = 0
                T = 0
            End Sub
        End Structure

        Public Structure tagWidth
            Public Up As Integer        '上枠
            Public Down As Integer      '下枠
            Public Left As Integer      '左枠
            Public Right As Integer     '右枠
            Public Sub Clear()
                Up = 0        '上枠
                Down = 0      '下枠
                Left = 0      '左枠
                Right = 0     '右枠
            End Sub
        End Structure

        Public Structure tagShade
            Public Sharpness As Integer        'シャープネス
            Public Brightness As tagColor      '明るさ
            Public Contrast As tagColor        'コントラスト
            Public Hue As Integer              '色相
            Public Saturation As Integer       '彩度
            Public Gamma As Integer            'ガンマカーブ
            ''' <summary>
            ''' The T fields of Brightness and Contrast are not reset here, unlike in
            ''' tagColor.Clear.
            ''' </summary>
            Public Sub Clear()
                Sharpness = 0        'シャープネス
                Brightness.R = 0      '明るさ
                Brightness.G = 0
                Brightness.B = 0
                Contrast.R = 0        'コントラスト
                Contrast.G = 0
                Contrast.B = 0
                Hue = 0              '色相
                Saturation = 0       '彩度
                Gamma = 0            'ガンマカーブ
            End Sub
        End Structure

        Public Structure tagComFormat
            Public Bps As Integer
            Public DataBit As Integer
            Public Parity As Integer
            Public StopBit As Integer

            Public Sub DataSet(ByVal pBps As Integer, ByVal pDataBit As Integer, ByVal pParity As Integer, ByVal pStopBit As Integer)
                Bps = pBps
                DataBit = pDataBit
                Parity = pParity
                StopBit = pStopBit
            End Sub

        End Structure


        ''' <summary>
        ''' Video, Audio and PinPPattern each have 32 entries, one per index. The constructor leaves
        ''' them at 0, while Clear sets every entry to -1.
        ''' </summary>
        Public Class tagCrossPoint
            Public [Name] As String ' プロパティ的に使用する場合CrossPointNmaeだとエラー発生
            Public NameUp As String ' プロパティ的に使用する場合CrossPointNmaeだとエラー発生
            Public NameDown As String ' プロパティ的に使用する場合CrossPointNmaeだとエラー発生
            Public Video(31) As Integer
            Public Audio(31) As Integer           'オーディオ部クロスポイント
            Public PinPPattern(31) As Integer     'PinPパターン

            Public Sub New()
                Name = ""
                NameUp = ""
                NameDown = ""
            End Sub

            Public Sub Clear()
                For i As Integer = 0 To Video.Length - 1
                    Video(i) = -1
                    Audio(i) = -1
                    PinPPattern(i) = -1
                Next

                NameUp = ""
                NameDown = ""
                Name = ""
            End Sub

            ''' <summary>
            ''' Copies element by element, so this object keeps its own arrays and later changes to
            ''' pSrs do not show through. pSrs must have arrays at least as long as this object's.
            ''' </summary>
            Public Sub Copy(ByVal pSrs As tagCrossPoint)
                For i As Integer = 0 To Video.Length - 1
                    Video(i) = pSrs.Video(i)
                    Audio(i) = pSrs.Audio(i)
                    PinPPattern(i) = pSrs.PinPPattern(i)
                Next

                NameUp = pSrs.NameUp
                NameDown = pSrs.NameDown
                Name = pSrs.Name
            End Sub

        End Class

        Public Class tagEtc
            Public KeyLock(7) As Integer
            Public KeyLockState As Integer
            Public Buzzer As Integer


            ''' <summary>
            ''' All 8 KeyLock entries and Buzzer start at 1, and KeyLockState starts at 0.
            ''' </summary>
            Public Sub New()


                For i As Integer = 0 To KeyLock.Count - 1 Step 1
                    KeyLock(i) = 1
                Next i

                KeyLockState = 0
                Buzzer = 1
            End Sub

        End Class

        Public Class Human

            Private Sub HogeHoge(ByVal mode As Integer, ByRef text As String)

                Dim selector As Integer = 0

                Select Case selector

                    Case 0

                        Console.WriteLine(text)
                    Case 1

                        Console.WriteLine("1")

                        text = "1"

                End Select

                Dim items() As String = New String(19) {}

                items(19) = Foo()

                Dim isFive = Function(value As Integer) value = 5


            End Sub


            Private Shared Function Foo() As String
                Return "Foo"
            End Function

        End Class

        '機能：現在の制約の下での設定対象項目を表します。
        Public Enum IndividualSetting
            ''' <summary>
            ''' OFF is the only value AdaptSettingMode ever forces.
            ''' </summary>
            OFF = 0
            FIXED_ON = 1
        End Enum

        '機能：事前定義された入力ボード1と入力ボード2を表します。
        Public Enum InputBoard
            ''' <summary>
            ''' These numbers must match the values stored in tagStatus.InWearing, because
            ''' AdaptSettingMode compares the two directly.
            ''' </summary>
            Degital = 1
            Analog = 2
        End Enum

        Public Structure Mixing
            Public Digital As Integer
            Public Analog As Integer
            Public Line As Integer
            Public MIC As Integer
        End Structure

        '機能：事前定義された出力ボード1と出力ボード2を表します。
        Public Enum OutputBoard
            Degital = 1
            Analog = 2
        End Enum

        Public Enum SettingMode
            ''' <summary>
            ''' A new InputTableFixed reads as SELECTED, because nothing assigns its mode on
            ''' creation.
            ''' </summary>
            SELECTED = 0
            '機能：全てのソース固定設定を表します。
            ALL_FIXED = 1
        End Enum

        ''' <summary>
        ''' tagStatus's constructor sets these to 0, which equals their default.
        ''' </summary>
        Public Structure tagBoard
            Public Temperature As Integer
            Public Voltage As Integer
        End Structure

        ''' <summary>
        ''' tagStatus's constructor sets Status to -1 and rpm to 0 for all 18 fans.
        ''' </summary>
        Public Structure tagFan
            Public Status As Integer
            Public rpm As Integer
        End Structure

        ''' <summary>
        ''' A plain holder with no reset method, so a new instance has every field at 0.
        ''' </summary>
        Public Structure tagParallelSettings
            Public AudioVolumeSwitch As Integer   'オーディオボリューム切り替え 0:+1/+1   1:0/+1   2:0/0
            Public RotalyEncoder As Integer   'オーディオはロータリーエンコーダーによる設定（音量）
            Public LockSetting As Integer   'ロック設定 0:スイッチロック 1:設定パネルロック *1, *2,*3
            Public SwitchingMode As Integer   'スイッチングモード（ライブ・編集）
            Public ChannelToggle As Integer   'チャンネルトグル
            Public SwitchFilter As Integer   'プッシュスイッチフィルターON
            Public RotaryEncoderFilter As Integer   'ロータリーエンコーダーフィルターON
        End Structure

    End Module
End Namespace
