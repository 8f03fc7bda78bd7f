' Declares the data records that this module uses to hold device settings: command definitions,
' received-command patterns, command links, slave switch defaults, video output and input
' parameters, audio settings and small value pairs. Structures that own arrays (tagCommand,
' tagRecvCommand, tagCommandLink) have a two-step lifecycle: Initialize allocates the arrays with
' ReDim, and Clear then writes defaults into them, so Clear must not run first. tagOutput,
' tagVideoInput, tagCrossPoint and tagEtc set up their state in a constructor instead. Structures
' copy by value, but arrays are references, so a copied structure still shares its arrays with the
' original. Option Strict Off permits the implicit narrowing conversions in the assignments below.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Namespace TELVATO
Partial Module Module1
    ''' <summary>
    ''' One command definition: a target port, a set of per-port Integer flags, timing values,
    ''' payload tables and CEC values. After Clear, portNone is the only flag left at 1.
    ''' </summary>
    Public Structure tagCommand

        Dim port As Long ''接続先
        ''入出力端子関連
        Dim portNone As Integer                  '未選択
        ''' <summary>
        ''' The single As clause applies to the whole list, so all six are Integer rather than
        ''' Object, and the same holds for the two LAN lines below.
        ''' </summary>
        Dim portRS1, portRS2, portRS3, portRS4, portRS5, portRS6 As Integer '294,295,296,297,298,299
        Dim portLAN1, portLAN2, portLAN3, portLAN4, portLAN5, portLAN6 As Integer
        Dim portLAN7, portLAN8, portLAN9, portLAN10, portLAN11, portLAN12 As Integer
        'ADD
        Dim portLoopBack As Integer
        Dim portCC As Integer
        Dim portCEC As Integer
        'ADD
        Dim portString As String

        ''通信関連
        Dim dray As Long        ''待ち時間
        ''' <summary>
        ''' Text counterpart of dray. Clear resets the pair together to 0 and "0", so code that
        ''' reads either one sees a matching default.
        ''' </summary>
        Dim drayString As String        ''待ち時間
        Dim timeout As Long     ''タイムアウト
        Dim retrycount As Integer    ''リトライ回数
        Dim interval As Long   ''コマンド間隔
        Dim over As Integer

        Dim memo As String
        Dim size As Short
        ''' <summary>
        ''' dt, cc, palse and recvcmd stay Nothing until Initialize runs. ReDim takes the upper
        ''' bound, so they get 30, 9, 9 and 32 elements.
        ''' </summary>
        Dim dt() As String
        Dim cc() As Integer
        Dim palse() As Integer
        Dim recvcmd() As Integer

        Dim CECCommand1 As Integer
        Dim CECCommand2 As Integer
        Dim CECCommand3 As Integer
        Dim CECCommand4 As Integer
        Dim CECCommand5 As Integer
        Dim CECCommand6 As Integer
        Dim CECCommand7 As Integer
        Dim CECCommand8 As Integer
        Dim CECStop As Integer


        Dim Delimiter As String 'デリミタ用
        Dim DelimiterFlag As Integer
        Dim DisplayFlag As Integer

        ''' <summary>
        ''' ReDim without Preserve discards existing contents, so calling this again wipes all four
        ''' tables. It must run before Clear.
        ''' </summary>
        Sub Initialize()
            ReDim dt(29)
            ReDim cc(8)
            ReDim palse(8)
            ReDim recvcmd(31)

        End Sub

        ''' <summary>
        ''' Writes defaults into every scalar and into dt, cc and palse. The loops use fixed upper
        ''' bounds of 29 and 8, which match Initialize, so Clear throws if Initialize was skipped or
        ''' the arrays were made smaller. recvcmd is not touched here and keeps whatever it held.
        ''' </summary>
        Sub Clear()
            port = 19                                             'なし
            ''入出力端子関連
            portNone = 1
            ''
            portRS1 = 0     'RS232C
            portRS2 = 0    '
            portRS3 = 0    '
            portRS4 = 0    '
            portRS5 = 0    '
            portRS6 = 0    '

            portLAN1 = 0  'LANのナンバリングに変更
            portLAN2 = 0   '以前は　　IPのナンバリングだった 13/06/01
            portLAN3 = 0
            portLAN4 = 0
            portLAN5 = 0
            portLAN6 = 0
            portLAN7 = 0
            portLAN8 = 0
            portLAN9 = 0
            portLAN10 = 0
            portLAN11 = 0
            portLAN12 = 0
            portLoopBack = 0
            portCC = 0
            portCEC = 0


            portString = ""
            ''通信関連
            dray = 0               ''待ち時間
            drayString = "0"
            timeout = 0              ''タイムアウト
            retrycount = 0     ''リトライ回数
            interval = 0              ''コマンド間隔
            ' over starts at 1 while the other timing values start at 0.
            over = 1      ''常時
            '＊＊＊＊＊＊＊＊＊＊＊＊＊＊＊
            memo = ""
            size = 0

            CECCommand1 = 0
            CECCommand2 = 0
            CECCommand3 = 0
            CECCommand4 = 0
            CECCommand5 = 0
            CECCommand6 = 0
            CECCommand7 = 0
            CECCommand8 = 0
            ' CECStop defaults to 1, while all eight CEC command slots above are zeroed.
            CECStop = 1
            Dim i As Integer
            ' Every dt slot becomes the two-character string "00", and every cc slot becomes 3.
            For i = 0 To 29
                dt(i) = "00"
            Next i
            For i = 0 To 8
                cc(i) = 3            ''送信時-なし
            Next i
            For i = 0 To 8
                palse(i) = 0
            Next i

            ' Delimiter uses the same "00" text form as the dt slots, and DelimiterFlag starts off
            ' at 0.
            Delimiter = "00"
            DelimiterFlag = 0
            DisplayFlag = 0

        End Sub

    End Structure
    ''' <summary>
    ''' Received-command record that pairs each dt entry with the mask entry at the same index. Both
    ''' arrays have 30 elements after Initialize.
    ''' </summary>
    Public Structure tagRecvCommand
        Dim memo As String
        Dim size As Short
        Dim judeg As Short
        Dim PJLink As Short
        Dim dt() As String     'をテーブル化すれば可能
        Dim mask() As String

        Sub Initialize()
            ReDim dt(29)
            ReDim mask(29)
        End Sub

        ''' <summary>
        ''' The loops run to Length - 1, so they follow whatever size Initialize allocated: dt
        ''' becomes "00" and mask becomes "FF" in every slot. The arrays must exist first, otherwise
        ''' dt.Length throws a NullReferenceException.
        ''' </summary>
        Sub Clear()
            ' judeg starts at 1 and PJLink at 0.
            judeg = 1
            PJLink = 0
            memo = ""
            size = 0
            Dim i As Integer
            For i = 0 To dt.Length - 1
                dt(i) = "00"
            Next
            For i = 0 To mask.Length - 1
                mask(i) = "FF"
            Next
        End Sub
    End Structure
    ''' <summary>
    ''' Named entry with an id and ten Short slots in dt.
    ''' </summary>
    Public Structure tagCommandLink
        Dim name As String
        Dim memo As String
        Dim id As Integer
        Dim dt() As Short

        Sub Initialize()
            ReDim dt(9)
        End Sub

        ''' <summary>
        ''' Zeroes indices 0 to 9, which are exactly the ten slots Initialize creates. name, memo
        ''' and id are set only through Setting.
        ''' </summary>
        Sub Clear()
            Dim i As Integer
            For i = 0 To 9
                dt(i) = 0
            Next i
        End Sub

        ''' <summary>
        ''' Leaves dt untouched, so it can be called before or after Clear without either call
        ''' undoing the other.
        ''' </summary>
        Sub Setting(ByVal pName As String, ByVal pMemo As String, ByVal pID As Integer)
            memo = pMemo
            name = pName
            id = pID
        End Sub
    End Structure
    ''' <summary>
    ''' Defaults for one slave unit. Initialize and Clear assign the same values field for field, so
    ''' either one resets a slave to the same state, and neither allocates anything.
    ''' </summary>
    Public Structure tagSlave
        Dim Flag As Boolean
        Dim SwitchingMode As Integer
        Dim VideoCount As Integer
        Dim AudioCount As Integer
        Dim Video As Integer
        Dim Audio As Integer
        Dim Port As Integer
        Dim Ch As Integer
        Dim Ip1 As Integer
        Dim Ip2 As Integer
        Dim Ip3 As Integer
        Dim Ip4 As Integer
        Dim PortNo As Long

        Sub Initialize()

            Flag = False                        '選択有無
            VideoCount = 0                      '選択時映像台数
            AudioCount = 0                      '選択時音声台数
            Video = 0                           '表示用映像入力端子
            Audio = 0                           '表示用音声入力端子
            Port = 1                            '表示用一括切替ポート
            Ch = 1                              '表示用一括切替Ch
            ' Ip1, Ip2 and Ip4 take named module constants rather than literals, so changing those
            ' constants changes these defaults. Ip3 is the literal 1.
            Ip1 = NAME_SLAVE6_CH9_DOWN          '表示用一括切替ポート番号
            Ip2 = NAME_SLAVE5_CH6_DOWN          '表示用一括切替ポート番号
            Ip3 = 1                             '表示用一括切替ポート番号
            Ip4 = NAME_SLAVE7_CH3_UP            '表示用一括切替ポート番号
            ' Example: after Initialize or Clear, Port, Ch and Ip3 are all 1 and PortNo is 1100.
            PortNo = 1100                       '表示用待ち受けポート番号

        End Sub

        Sub Clear()
            Flag = False
            VideoCount = 0
            AudioCount = 0
            Video = 0
            Audio = 0
            Port = 1
            Ch = 1
            Ip1 = NAME_SLAVE6_CH9_DOWN
            Ip2 = NAME_SLAVE5_CH6_DOWN
            Ip3 = 1
            Ip4 = NAME_SLAVE7_CH3_UP
            PortNo = 1100
        End Sub

    End Structure
    ''' <summary>
    ''' A class, so instances are shared by reference. Its structure fields CalcResolution,
    ''' BackColor and WipeColor are fields, not properties, so they can be reset in place through
    ''' the field, as the constructor does.
    ''' </summary>
    Public Class tagOutput
        Public Resolution As Integer                    '出力解像度
        Public ResolutionStatus As Integer              '出力解像度状態
        Public CalcResolution As tagHV                  '出力解像度計算
        Public MonitorAspect As Integer                 'モニタアスペクト
        Public PosH As Integer                          '位置水平
        Public PosV As Integer                          '位置垂直
        Public SizeH As Integer                         'サイズ水平
        Public SizeV As Integer                         'サイズ垂直
        Public MaskTop As Integer                       '任意マスクTOP
        Public MaskLeft As Integer                      '任意マスクLEFT
        Public MaskRight As Integer                     '任意マスクRIGHT
        Public MaskBottom As Integer                    '任意マスクBOTTOM
        Public BackColor As tagBackColorConfig          '背景色
        Public TestPattern As Integer                   'テストパターン
        Public TestPatternScroll As Integer             'テストパターンスクロール
        Public Brightness As Integer                    'ブライトネス
        Public ContrastR As Integer                     'コントラストRED                      
        Public ContrastG As Integer                     'コントラストGREEN
        Public ContrastB As Integer                     'コントラストBLUE
        Public Equalizer As Integer                     'イコライザー
        Public OutputMode As Integer                    '出力モード
        Public SyncOutput As Integer                    '同期出力
        Public VideoOutput As Integer                   '映像出力
        Public VideoSwitching As Integer                '映像切り替え
        Public SwitchingSpeed As Integer                '切り替え速度
        Public WipeColor As tagBackColorConfig          'ワイプカラー
        Public HDCPOutputMode As Integer                '出力HDCPモード
        Public HDCPRetryCount As Integer                'HDCPリトライカウント
        Public DeepColorOutput As Integer               'DeepColor出力
        Public CECConnect As Integer                    'CEC受信
        Public EdidMoniterStatus(16) As String               'モニタEDID
        Public FrameLock As Integer
        ' 20120510_BugNo.27　切替中に入力コネクタが不正
        Public OutputConnector As Integer

        ''' <summary>
        ''' Zeroes every numeric setting, empties the EDID strings and clears both nested color
        ''' records, so a new instance has no leftover values.
        ''' </summary>
        Public Sub New()
            Resolution = 0
            ResolutionStatus = 0
            CalcResolution.H = 0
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
            Dim Id As Integer
            ' Count over the 17-element array yields 17, so the loop covers indices 0 to 16 and
            ' stays correct if the declared bound changes.
            For Id = 0 To System.Linq.Enumerable.Count(EdidMoniterStatus) - 1
                EdidMoniterStatus(Id) = ""
            Next
            FrameLock = 0
            OutputConnector = 0
        End Sub
    End Class
    ''' <summary>
    ''' Has no constructor, so every Integer starts at 0. Audio, Freq and SpeakerPosition are
    ''' allocated by their declarations with 7, 7 and 11 elements.
    ''' </summary>
    Public Class tagVideoInputPort
        Public Aspect As Integer                        'アスペクト
        Public AspectRecover As Integer                 'アスペクト復旧
        Public OverScan As Integer                      'オーバースキャン
        Public PosH As Integer                          '表示位置(水平)
        Public PosV As Integer                          '表示位置(垂直)
        Public SizeH As Integer                         '表示サイズ(水平)
        Public SizeV As Integer                         '表示サイズ(垂直)
        Public MaskLeft As Integer                      '任意マスク_左
        Public MaskRight As Integer                     '任意マスク_右
        Public MaskTop As Integer                       '任意マスク_上
        Public MaskBottom As Integer                    '任意マスク_下
        Public Britness As Integer                      '明るさ
        Public ContrastRed As Integer                   'コントラスト赤味
        Public ContrastGreen As Integer                 'コントラスト緑味
        Public ContrastBlue As Integer                  'コントラスト青味
        Public Hue As Integer                           '色相
        Public Saturation As Integer                    '飽和度
        Public SetupLevel As Integer                    'セットアップレベル
        Public DegitalInputSurveillance As Integer      'デジタルレベル監視
        Public HDCP As Integer                          'HDCP
        Public Equlaizer As Integer                     'イコライザー
        Public Kind As Integer                          '種別
        Public InputSurveillance As Integer             '入力レベル監視
        Public EDID As Integer                          'EDID（現在の入力が変わった場合に情報更新）モニタ側のスペック（項目別）
        Public PC As Integer                            'PC入力
        Public AV As Integer                            'AV入力
        Public DeepColor As Integer                     'DeepColor                  
        Public Audio(6) As Integer                      '音声選択
        Public Freq(6) As Integer                       '周波数
        Public HTotal As Integer                        'PC_H_TOTAL
        Public VTotal As Integer                        'PC_V_TOTAL
        Public HStart As Integer                        'PC_H_START
        Public VStart As Integer                        'PC_V_START
        Public HDisplay As Integer                      'PC_H_DISPLAY
        Public VDisplay As Integer                      'PC_V_DISPLAY
        Public AutoStart As Integer                     'オートスタート
        Public Trak As Integer                          'トラック
        Public SpeakerCount As Integer                  'スピーカーチャネル数
        Public SpeakerPosition(10) As Integer           'スピーカーチャネル位置
        Public SpeakerPositionCount As Integer          'スピーカーチャネル位置数

    End Class
    ''' <summary>
    ''' Holds nine input-port records at indices 0 to 8, together with one shared AutoSignalCalc
    ''' value.
    ''' </summary>
    Public Class tagVideoInput
        Public AutoSignalCalc As Integer                '映像切り替えのときの信号算出
        Public VideoInput(8) As tagVideoInputPort

        ''' <summary>
        ''' Creates a record for every element, so VideoInput(i) is not Nothing for any i from 0 to
        ''' 8 right after construction.
        ''' </summary>
        Public Sub New()
            Dim Id As Integer
            For Id = 0 To 8
                VideoInput(Id) = New tagVideoInputPort
            Next Id
        End Sub

    End Class
    Public Structure tagAudioOutputLevel
        Dim Level As Integer                'レベル
        Dim Mute As Integer                 'ミュート

        ''' <summary>
        ''' Zeroes both the level and the mute value.
        ''' </summary>
        Sub Clear()
            Level = 0
            Mute = 0
        End Sub
    End Structure
    Public Structure tagAudioInput
        Dim InputSource As Integer          '入力ソース選択
        Dim InputSourceStatus As Integer    '入力ソース状態
        Dim LipSync As Integer              'リップシンクディレイ
        Dim Level As Integer                '出力音量
        ''' <summary>
        ''' Zeroes all four input settings.
        ''' </summary>
        Sub Clear()
            InputSource = 0
            InputSourceStatus = 0
            LipSync = 0
            Level = 0
        End Sub
    End Structure
    Public Structure tagAudioOutput
        Dim Connecter As Integer            'オーディオ出力端子
        Dim TestTone As Integer             'テストトーン
        Dim Speeker As Integer              'スピーカー
        Dim LipSync As Integer              '出力リップシンク
        Dim SamplingFreq As Integer         '出力サンプリング周波数
        Dim SamplingFreqStatus As Integer   '出力サンプリング周波数状態
        Dim AudioLevel As tagAudioOutputLevel      '出力チャネル別レベル
        Dim MultiAudio As Integer           'マルチオーディオOUT選択
        Dim DigitalOutput As Integer        'デジタル出力
        ''' <summary>
        ''' AudioLevel.Clear runs on the field itself, because Me is passed by reference inside a
        ''' structure method, so the nested level and mute values are reset in place.
        ''' </summary>
        Sub Clear()
            Connecter = 0
            TestTone = 0
            LipSync = 0
            SamplingFreq = 0
            SamplingFreqStatus = 0
            AudioLevel.Clear()
        End Sub
    End Structure
    ''' <summary>
    ''' H and V pair. pSet assigns both in one call, and Clear zeroes both.
    ''' </summary>
    Public Structure tagHV
        Dim H As Integer                'H座標用
        Dim V As Integer                'V座標用
        ':::::::::::::::::::::::::::::::::
        ' 2012/02/23
        Sub Clear()
            H = 0
            V = 0
        End Sub
        Sub pSet(ByVal pH As Integer, ByVal pV As Integer)
            H = pH
            V = pV
        End Sub
        ':::::::::::::::::::::::::::::::::
    End Structure
    ''' <summary>
    ''' Top, Left, Height and Width are Long, unlike the Integer coordinates in tagHV.
    ''' </summary>
    Public Structure tagRect
        Dim Top As Long                 'マスク'見つかりませんでした
        Dim Left As Long
        Dim Height As Long
        Dim Width As Long
        ''::::::::::::::::::::::::::::::
        '2012/02/23
        Sub Clear()
            Top = 0
            Left = 0
            Height = 0
            Width = 0
        End Sub
        ''::::::::::::::::::::::::::::::
    End Structure
    Public Structure tagColor
        Dim R As Integer                '10ビット　赤味
        Dim G As Integer                '10ビット　緑味
        Dim B As Integer                '10ビット　青味
        Dim T As Integer                '10ビット　透明度

        ''' <summary>
        ''' Zeroes all four components, including T.
        ''' </summary>
        Sub Clear()
            R = 0
            G = 0
            B = 0
            T = 0
        End Sub
    End Structure
    Public Structure tagWidth         ''選択幅枠設定（外部スイッチ）
        Dim Up As Integer
        Dim Down As Integer
        Dim Left As Integer
        Dim Right As Integer

        ''' <summary>
        ''' Zeroes all four widths.
        ''' </summary>
        Sub Clear()
            Up = 0
            Down = 0
            Left = 0
            Right = 0
        End Sub

    End Structure
    ''' <summary>
    ''' Brightness and Contrast are nested tagColor values. Clear assigns their R, G and B directly
    ''' rather than calling tagColor.Clear, so T is not part of this reset.
    ''' </summary>
    Public Structure tagShade
        Dim Sharpness As Integer        'シャープネス
        Dim Brightness As tagColor      '明るさ
        Dim Contrast As tagColor        'コントラスト
        Dim Hue As Integer              '色相
        Dim Saturation As Integer       '飽和度
        Dim Gamma As Integer            'ガンマ

        Sub Clear()
            Sharpness = 0
            Brightness.R = 0
            Brightness.G = 0
            Brightness.B = 0
            Contrast.R = 0
            Contrast.G = 0
            Contrast.B = 0
            Hue = 0
            Saturation = 0
            Gamma = 0
        End Sub

    End Structure
    ''' <summary>
    ''' Serial-line settings assigned as a group through DataSet, which copies the four arguments
    ''' unchanged with no range checks.
    ''' </summary>
    Public Structure tagComFormat
        Dim Bps As Integer
        Dim DataBit As Integer
        Dim Parity As Integer
        Dim StopBit As Integer

        ''パラメータ入力
        Sub DataSet(ByVal pBps As Integer, ByVal pDataBit As Integer, ByVal pParity As Integer, ByVal pStopBit As Integer)
            Bps = pBps
            DataBit = pDataBit
            Parity = pParity
            StopBit = pStopBit
        End Sub
    End Structure
    ''' <summary>
    ''' The constructor sets the three name strings to empty text so they are not Nothing. Video and
    ''' Audio have four entries each and start at 0.
    ''' </summary>
    Public Class tagCrossPoint
        Public Name As String                 '名称呼び出し
        Public NameUp As String
        Public NameDown As String
        Public Video(3) As Integer
        Public Audio(3) As Integer
        Public Sub New()
            NameUp = ""
            NameDown = ""
            Name = ""
        End Sub
    End Class
    ''' <summary>
    ''' KeyLock has bound 6, which gives seven entries, and the constructor loop sets each of them
    ''' to 1. Buzzer also starts at 1, and KeyLockState starts at 0.
    ''' </summary>
    Public Class tagEtc
        Public KeyLock(6) As Integer             'キーロック解除
        Public KeyLockState As Integer          'キーロック状態
        Public Buzzer As Integer                '電子ブザー
        Public Sub New()
            Dim Id As Integer
            For Id = 0 To System.Linq.Enumerable.Count(KeyLock) - 1
                KeyLock(Id) = 1
            Next
            KeyLockState = 0        'キーロック状態
            Buzzer = 1
        End Sub
    End Class
    ''' <summary>
    ''' Has no Clear method and no constructor, so all seven fields start at 0 when a value is
    ''' declared.
    ''' </summary>
    Public Structure tagParallelSettings
        Dim AudioVolumeSwitch As Integer
        Dim RotalyEncoder As Integer
        Dim LockSetting As Integer
        Dim SwitchingMode As Integer
        Dim ChannelToggle As Integer
        Dim SwitchFilter As Integer
        Dim RotaryEncoderFilter As Integer
    End Structure
End Module
End Namespace
