' Loads and refreshes the bitmap settings screen of frmBmp. frmBmp_Load shows or hides output and
' input controls according to stOutputMax and stInputMax and labels the output groups.
' LoadBmpCount first queries the device with GetBitmapCommand, then rebuilds the number, power-on
' and assignment combo boxes from GBDCount, BitmapRegistedStatus and the global config arrays.
' Most of the shared state lives in private fields and methods of the default frmBmp instance and
' is reached by reflection. BitmapBackColorControlGroup and BitmapAspectControlGroup then display
' the stored colour and aspect for the selected bitmap and output.
Imports System.Text.RegularExpressions
Imports System.Reflection

Namespace TordaFen
''' <summary>
''' OSD &gt; BMP画面のLoad処理を担うクラス
''' </summary>
Public Class MSDSBitmapSettingsFormLoader
#Region "コントロール情報管理用データメンバ"
    ''' <summary>背景色調整コントロール群</summary>
    Private Shared Property BitmapBackColorControlGroup As BitmapBackColorControlGroup
    ''' <summary>BMPアスペクト設定コントロール群</summary>
    Private Shared Property BitmapAspectControlGroup As BitmapAspectControlGroup
    ''' <summary>電源ON時読込みbmp設定コントロール群</summary>
    Private Shared Property PowerOnBitmapControlGroups As List(Of PowerOnBitmapControlGroup)
    ''' <summary>bmpアサイン設定コンボボックス</summary>
    Private Shared Property BitmapAssignComboboxes As ComboBox(,)
#End Region


    ''' <summary>
    ''' 画面Load中かを示すフラグ。Load中を示す場合は1。
    ''' </summary>
    ''' <remarks>1の時に行われるイベントは画面Load専用処理となる</remarks>
    Private Shared Property LoadFlag As Integer
        Get
            ' The flag is not stored in this class; it reads and writes the form's private
            ' LoadFlag field by name, so the form's own event handlers see the same value.
            Return GetPrivateField("LoadFlag")
        End Get
        Set(value As Integer)
            SetPrivateField("LoadFlag", value)
        End Set
    End Property

    ''' <summary>
    ''' 登録されているBMPの番号 - 1 を代入すると、その番号に紐付くBMP付加アサイン番号が格納されている配列
    ''' </summary>
    Private Shared ReadOnly Property BitmapAssignNumbers As Integer()
        Get
            ' Filled by InitBitmapAssignCombobox: index k holds the bitmap number shown as item k
            ' of an assignment combo box, and index 0 is the OFF item with value 0.
            Return GetPrivateField("wBitmapNo")
        End Get
    End Property

    ''' <summary>登録されているBMPのメモリブロックナンバー配列</summary>
    Private Shared ReadOnly Property BitmapMemoryUsedBlockNumbers As Integer()
        Get
            ' Filled by InitBitmapNumberCombobox: index k holds the bitmap number of item k in
            ' numBitmapNo1. For example, if bitmaps 2 and 5 are registered, the items are 2 and 5
            ' and the array starts {2, 5}.
            Return GetPrivateField("wBitmapNo2")
        End Get
    End Property

    ''' <summary>
    ''' bitmap設定画面のLoadを行う
    ''' </summary>
    ''' <param name="form"></param>
    Public Shared Sub frmBitmapCh_Load(form As frmBmp)
        ' Nothing on the screen is changed unless IsIXMETOR_SSeries returns True.
        If Not IsIXMETOR_SSeries() Then Exit Sub

        ''アサインコンボボックスの項目初期化
        InitBitmapAssignComboboxes(form)

        ''Out表示名調整と寸法設定
        If 2 <= stOutputMax Then  'IXMETOR-5403、6003(Div12)以外
            '3,4面透過の表示、位置調整
            form.grpOut3.Visible = True     '枠付
            form.grpOut4.Visible = True     '枠付
        Else   'IXMETOR-5403,6003(Div12)
            form.grpOut3.Visible = False    '枠付
            form.grpOut4.Visible = False    '枠付
        End If

        ' With stInputMax of 7 or more, the input 7 column is enabled as well. Otherwise only the
        ' input 6 column is enabled, and the input 7 column is disabled and hidden.
        If stInputMax >= 7 Then
            '5403
            form.lblIn6.Enabled = True
            form.cmbO1I6.Enabled = True
            form.cmbO2I6.Enabled = True
            form.cmbO3I6.Enabled = True
            form.cmbO4I6.Enabled = True
            form.lblIn7.Enabled = True
            form.cmbO1I7.Enabled = True
            form.cmbO2I7.Enabled = True
            form.cmbO3I7.Enabled = True
            form.cmbO4I7.Enabled = True
            form.lblIn8.Text = My.Resources.STR_OFF
            form.lblIn9.Visible = False
        Else
            '6003
            form.lblIn6.Enabled = True
            form.cmbO1I6.Enabled = True
            form.cmbO2I6.Enabled = True
            form.cmbO3I6.Enabled = True
            form.cmbO4I6.Enabled = True

            '7,8,9入力コンボボックスの設定
            form.lblIn6.Text = My.Resources.STR_OFF
            form.lblIn7.Enabled = False
            form.cmbO1I7.Enabled = False
            form.cmbO2I7.Enabled = False
            form.cmbO3I7.Enabled = False
            form.cmbO4I7.Enabled = False
            form.lblIn7.Visible = False
            form.lblIn8.Visible = False
            form.lblIn9.Visible = False
        End If
        ChangeVisiblePinPAspectControls(form)

        'out番号をラベルに追加
        Dim outRegex As New Regex("grpOut")
        For Each c As Control In form.GetInnerControllAll
            If outRegex.IsMatch(c.Name) = False Then Continue For

            Dim spndNumRegex As New Regex("[0-9]+")
            Dim spndNumMatch As Match = spndNumRegex.Match(c.Name)
            Dim spndNum As Integer = spndNumMatch.Value
            If spndNum > stOutputMax * 2 Then Continue For

            Dim gb As GroupBox = c
            Dim labelName As String = IIf(spndNum Mod 2 = 0, My.Resources.PinP, My.Resources.Main)
            Dim ch As Integer = 0
            If spndNum Mod 2 = 0 Then ch = spndNum / 2 Else ch = (spndNum + 1) / 2
            Dim chString As String = IIf(ch <> 1, ch.ToString, String.Empty)
            gb.Text = labelName & chString
        Next
    End Sub

    ''' <summary>
    ''' bitmap枚数の取得を行う
    ''' </summary>
    ''' <param name="form"></param>
    Public Shared Sub LoadBmpCount(form As frmBmp)
        If Not IsIXMETOR_SSeries() Then Exit Sub

        'BMP登録枚数の取得
        Dim OtherListLoadFlag_save As Integer = LoadFlag
        LoadFlag = 0
        GetBitmapCommand()

        form.numBitmapNo0.Maximum = GBDCount
        form.numBitmapNo0.Enabled = True
        ' This call also resets wBitmapCount and rewrites wBitmapNo2. LoadAspectTabPage reads
        ' both, so it must run after this call.
        InitBitmapNumberCombobox(form.numBitmapNo1)
        If form.numBitmapNo1.Items.Count = 0 Then
            form.grpBackColor.Enabled = False   '(view only)
        Else
            form.grpBackColor.Enabled = True   '(view only)
            form.numBitmapNo1.SelectedIndex = 0
        End If

        ''アスペクトタブのLoad
        LoadAspectTabPage(form)

        '電源ON時読み込みbmpコンボの初期化
        InitPowerOnBitmapComboboxes(form)

        '電源ON時読み込みbmpコントロール群の初期化
        InitPowerOnBitmapControlGroups(form)
        ' The group labels and visibility can only be set once InitPowerOnBitmapControlGroups has
        ' created the list.
        SetDisplayPowerOnBitmapControlGroups()

        '電源ON時読み込みbmp設定の読み込み
        LoadPowerOnBitmap()
        'bmpアサインコントロールの初期化
        InitBitmapAssignComboboxes(form)

        SetDisplayBitmapAssignControlGroups()

        LoadChannelAssign()
        'bmpサムネイルの読み込み
        InvokePrivateMethod("DrawMem")

        LoadFlag = OtherListLoadFlag_save
    End Sub

    ''' <summary>
    ''' アスペクトタブの主にLoad処理を行う
    ''' </summary>
    ''' <param name="form"></param>
    Private Shared Sub LoadAspectTabPage(form As frmBmp)
        'サムネイル拡大用CLASS定義
        InitBitmapBackColorControlGroup(form)
        InitBitmapAspectControlGroup(form)

        ' When wBitmapCount is zero, the background colour, power-on and channel panels are
        ' disabled. Colour and aspect are loaded only when a bitmap is selected in numBitmapNo1.
        If GetPrivateField("wBitmapCount") = 0 Then
            'レジストされているBMP無し
            form.grpBackColor.Enabled = False
            form.pnlPower.Enabled = False
            form.pnlChannel.Enabled = False
        Else
            form.grpBackColor.Enabled = True
            form.pnlPower.Enabled = True
            form.pnlChannel.Enabled = True
            If form.numBitmapNo1.SelectedIndex <> -1 Then
                ' The selected item index is mapped to a bitmap number through wBitmapNo2 before
                ' the values are read.
                LoadBackColor(BitmapMemoryUsedBlockNumbers(form.numBitmapNo1.SelectedIndex), form.numOutCh.Value)
                LoadAspect(BitmapMemoryUsedBlockNumbers(form.numBitmapNo1.SelectedIndex), form.numOutCh.Value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' BMP登録枚数（GBD）、Lock状況（GBV）、選択されているブロック番号（GBY)を取得し、
    ''' 分割数毎の背景色、マニュアルタイミング(GBM or GPB)を読込む。戻り値は読込み成功時Trueを返す。
    ''' bmp登録数が0の場合は、背景色の取得を行わない。Field名の通りGetBitmapCommandの戻り値である。
    ''' </summary>
    Public Shared Function GetBitmapCommand() As Boolean
        '初期状態は失敗したことを示す
        GetBitmapCommand = False

        'BMP登録枚数の取得
        If mSendMessage("@GBD", True, 3, True, True) <> "" Then
            If mSendMessage("@GBV", True, 3, True, True) <> "" Then
                If mSendMessage("@GBY", True, 3, True, True) <> "" Then
                    'BMP=0以外の時
                    If GBVSecter(0) <> 0 Or GBVSecter(1) <> 0 Or GBVSecter(2) <> 0 Or GBVSecter(3) <> 0 Then
                        ' Lock中の時のみのコマンドとする。
                        If mSendMessage("@GPB", True, 3, True, True) = "" Then Exit Function
                        If mSendMessage("@GBM", True, 3, False, True) = "" Then Exit Function

                        ' GZP and GBB are sent once per output, numbered 1 to stOutputMax.
                        For i = 0 To stOutputMax - 1
                            '出画時電源ON時 ON/OFF
                            If mSendMessage("@GZP," & i + 1, True, 3, False, True) = "" Then Exit Function
                            '出画時背景色
                            If mSendMessage("@GBB," & i + 1, True, 3, False, True) = "" Then Exit Function
                        Next
                        ' GBT and GBA are sent once per channel, numbered 1 to stOutputMax*2,
                        ' because each output has a Main and a PinP channel. For example,
                        ' stOutputMax 2 gives channels 1 to 4.
                        For i = 0 To stOutputMax * 2 - 1
                            'ch指定アスペクト
                            If mSendMessage("@GBT," & i + 1, True, 3, False, True) = "" Then Exit Function
                            'ch指定ポジション
                            If mSendMessage("@GBA," & i + 1, True, 3, False, True) = "" Then Exit Function
                        Next
                    End If
                    '成功したことを示す
                    GetBitmapCommand = True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' 第一引数のframe配下のアスペクトコンボボックスの値を取得し、
    ''' Main側かPinP側か、第二引数の値に応じてコマンドを発行する。
    ''' また発行したコマンドを返す。
    ''' </summary>
    ''' <param name="form">frame配下の値を取得するform</param>
    ''' <param name="isPinP">PinP側実行ならTrue</param>
    Public Shared Function SendPinPAspect(form As frmBmp, isPinP As Boolean) As String
        ' The channel is 2*(out-1)+1 for Main and 2*(out-1)+2 for PinP. For example, output 2
        ' gives channel 3 for Main and 4 for PinP.
        Dim ch As Integer = (form.numOutCh.Value - 1) * 2 + IIf(isPinP, 2, 1)

        'アスペクトasp設定
        Dim aspectCode As Integer = IIf(isPinP, form.cmbPinPAspect.SelectedIndex, form.cmbAspect.SelectedIndex)
        ' The command has the form @SBT,channel,bitmap,aspect, where aspect is the combo box
        ' index. For example, output 1 PinP, bitmap 4 and aspect index 2 give @SBT,2,4,2.
        Dim sendCommand = "@SBT," & ch & "," & BitmapMemoryUsedBlockNumbers(form.numBitmapNo1.SelectedIndex) & "," & aspectCode

        mSendMessage(sendCommand, True, 3, True, True)
        ' The result is the command text that was sent, not the device reply. The @GBT read-back
        ' that follows is not used here.
        SendPinPAspect = sendCommand

        mSendMessage("@GBT," & ch, True, 3, True, True)
    End Function

    ''' <summary>
    ''' out番号変更時に背景色設定とアスペクト設定の数値を読込む
    ''' </summary>
    ''' <param name="form"></param>
    Public Shared Sub numOutCh_ValueChanged(form As frmBmp)
        If Not IsIXMETOR_SSeries() Then Exit Sub

        '選択中のBMPの背景色を設定する
        LoadBackColor(BitmapMemoryUsedBlockNumbers(form.numBitmapNo1.SelectedIndex), form.numOutCh.Value)
        LoadAspect(BitmapMemoryUsedBlockNumbers(form.numBitmapNo1.SelectedIndex), form.numOutCh.Value)
    End Sub

    ''' <summary>
    ''' 背景色読込み
    ''' </summary>
    ''' <param name="pBitmapNo"></param>
    ''' <remarks>Out-12 -> Out-std</remarks>
    Private Shared Sub LoadBackColor(pBitmapNo As Integer, pOutCh As Integer)
        '背景色設定
        If pBitmapNo > 0 Then
            BitmapBackColorControlGroup.LoadBackColor(pBitmapNo, pOutCh)
        End If
    End Sub

    Private Shared Sub LoadAspect(bitmapNo As Integer, pOutCh As Integer)
        ' BitmapAspectControlGroup.LoadAspect takes the output first and the bitmap second, the
        ' reverse of this method's parameters.
        BitmapAspectControlGroup.LoadAspect(pOutCh, bitmapNo)
    End Sub

    ''' <summary>
    ''' Out選択に連動して変化するpinPのアスペクト調整コントロールの表示を変更する
    ''' </summary>
    Private Shared Sub ChangeVisiblePinPAspectControls(form As frmBmp)
        ' Both PinP aspect controls are made visible regardless of the selected output.
        form.lblpinPAspect.Visible = True
        form.cmbPinPAspect.Visible = True
    End Sub

    ''' <summary>背景色調整コントロール群の初期化</summary>
    Public Shared Sub InitBitmapBackColorControlGroup(form As frmBmp)
        BitmapBackColorControlGroup = New BitmapBackColorControlGroup(
            form.lblRed,
            form.lblGreen,
            form.lblBlue,
            form.trkbarRed,
            form.trkbarGreen,
            form.trkbarBlue,
            form.pnl0
        )
    End Sub

    ''' <summary>BMPアスペクト設定コントロール群の初期化</summary>
    Public Shared Sub InitBitmapAspectControlGroup(form As frmBmp)
        ' If the form's wpicSize field holds Nothing, an empty Size is passed instead.
        Dim pic = GetPrivateField("wpicSize")
        Dim pictureSize = If(pic Is Nothing, New Size, CType(pic, Size))
        BitmapAspectControlGroup = New BitmapAspectControlGroup(
            form.cmbPosition,
            form.cmbAspect,
            form.cmbPinPAspect,
            form.pic2,
            form.pnl0,
            pictureSize
        )
    End Sub

    ''' <summary>
    ''' BMPアサインコントロールの初期化
    ''' </summary>
    Public Shared Sub InitBitmapAssignComboboxes(form As frmBmp)
        ' Combo boxes are named cmbO<out>I<in>. The two numbers in the name select the cell
        ' (out-1, in-1) of the form's wCombobox array, which this code fills in place. For
        ' example, cmbO3I6 goes to (2, 5).
        Dim rg As New Regex("cmbO[0-9]+I[0-9]+")
        BitmapAssignComboboxes = GetPrivateField("wCombobox")
        For Each c As Control In form.GetInnerControllAll
            If rg.IsMatch(c.Name) = False Then Continue For
            'ナンバリング取得
            Dim nRg = New Regex("[0-9]+")
            Dim t = nRg.Matches(c.Name)
            Dim cOutNum As Integer = t(0).Value
            Dim cInNum As Integer = t(1).Value
            BitmapAssignComboboxes(cOutNum - 1, cInNum - 1) = c
        Next

        ' Rows cover 0 to stOutputMax*2-1, and columns cover 0 to stInputMax inclusive, so there
        ' are stInputMax+1 columns. LoadChannelAssign walks the same range.
        For row = 0 To stOutputMax * 2 - 1 'IXMETOR-12対応でCh数は2倍
            For col = 0 To stInputMax
                InitBitmapAssignCombobox(BitmapAssignComboboxes(row, col))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Each cmbPowerOnBitmapN control is written into the form's wCmboboxPower array at index N-1.
    ''' </summary>
    Private Shared Sub InitPowerOnBitmapComboboxes(form As frmBmp)
        Dim rg As New Regex("cmbPowerOnBitmap[0-9]+")
        Dim cmbs = CType(GetPrivateField("wCmboboxPower"), ComboBox())
        For Each c As Control In form.GetInnerControllAll
            If rg.IsMatch(c.Name) = False Then Continue For

            Dim nRg = New Regex("[0-9]+")
            Dim cNum As Integer = nRg.Match(c.Name).Value
            cmbs(cNum - 1) = c
        Next
    End Sub

    ''' <summary>
    ''' Both arrays have nine slots (0 to 8) and are filled by the number in each control name minus
    ''' one. Only the first eight slots are used to build groups.
    ''' </summary>
    Private Shared Sub InitPowerOnBitmapControlGroups(form As frmBmp)
        Dim pLables = New Label(8) {}
        Dim pCombos = New ComboBox(8) {}

        Dim lblRg = New Regex("lblPowerOnBitmap[0-9]+")
        Dim cmbRg = New Regex("cmbPowerOnBitmap[0-9]+")

        'Labelコントロールの取得
        For Each c As Control In form.GetInnerControllAll
            If lblRg.IsMatch(c.Name) Then
                'Labelナンバリング取得
                Dim nRg = New Regex("[0-9]+")
                Dim cNum As Integer = nRg.Match(c.Name).Value
                pLables(cNum - 1) = c
            ElseIf cmbRg.IsMatch(c.Name) Then
                'combobox
                Dim nRg = New Regex("[0-9]+")
                Dim cNum As Integer = nRg.Match(c.Name).Value
                pCombos(cNum - 1) = c
            End If
        Next

        PowerOnBitmapControlGroups = New List(Of PowerOnBitmapControlGroup)
        ' Eight groups are built for channels 1 to 8. A slot with no matching control stays
        ' Nothing.
        For Num = 0 To 7
            PowerOnBitmapControlGroups.Add(
                New PowerOnBitmapControlGroup(
                    pLables(Num),
                    pCombos(Num)
                )
            )
        Next
    End Sub

    ''' <summary>
    ''' Groups for channels up to stOutputMax*2 are shown, using the same Main/PinP naming as the
    ''' output group boxes, and the rest are hidden. For example, stOutputMax 2 shows Main, PinP,
    ''' Main2 and PinP2.
    ''' </summary>
    Private Shared Sub SetDisplayPowerOnBitmapControlGroups()
        For i = 0 To PowerOnBitmapControlGroups.Count - 1

            'IXMETOR-5403/6003出力以下の場合出力名を設定、と表示
            If i <= stOutputMax * 2 - 1 Then
                'IXMETOR-12対応でCut数は2倍
                Dim ch = i + 1
                'Label名を加工
                Dim labelName As String = IIf(ch Mod 2 = 0, My.Resources.PinP, My.Resources.Main)
                Dim num As Integer = 0
                If ch Mod 2 = 0 Then num = ch / 2 Else num = (ch + 1) / 2
                Dim numText As String = IIf(num <> 1, num.ToString, String.Empty)
                PowerOnBitmapControlGroups(i).Label.Text = labelName & numText
                PowerOnBitmapControlGroups(i).Visible = True
            Else
                '無効化
                PowerOnBitmapControlGroups(i).Visible = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' A cell is shown when its column number, counting from 1, is at most stInputMax+1, and hidden
    ''' otherwise. Empty cells are skipped.
    ''' </summary>
    Private Shared Sub SetDisplayBitmapAssignControlGroups()
        For row = 0 To BitmapAssignComboboxes.GetLength(0) - 1
            For col = 0 To BitmapAssignComboboxes.GetLength(1) - 1
                Dim ch = col + 1
                Dim coup As ComboBox = BitmapAssignComboboxes(row, col)
                If coup Is Nothing = False Then
                    If ch <= stInputMax + 1 Then
                        coup.Visible = True
                    Else
                        coup.Visible = False
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Item 0 is OFF and maps to 0. Each bitmap whose BitmapRegistedStatus is 1 is appended as "BMP
    ''' n", and n is recorded at the same item index in wBitmapNo. For example, with bitmaps 1 and 4
    ''' registered the items are OFF, BMP 1 and BMP 4, and the array starts {0, 1, 4}. Every combo
    ''' box rewrites the same array with the same contents.
    ''' </summary>
    Private Shared Sub InitBitmapAssignCombobox(pCombobox As ComboBox)
        pCombobox.Items.Clear()
        pCombobox.Items.Add(My.Resources.STR_OFF_LM)
        BitmapAssignNumbers(0) = 0
        Dim wCount = 0
        wCount += 1

        For num = 0 To GBDCount - 1
            '登録されている場合、追加
            If BitmapRegistedStatus(num) = 1 Then
                pCombobox.Items.Add(My.Resources.STR_BMP & " " & num + 1)
                BitmapAssignNumbers(wCount) = num + 1
                wCount += 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' wBitmapCount is reset first and updated after each added item, so it ends equal to the
    ''' number of registered bitmaps.
    ''' </summary>
    Private Shared Sub InitBitmapNumberCombobox(pCombobox As ComboBox)
        SetPrivateField("wBitmapCount", 0)
        pCombobox.Items.Clear()

        'フラグ 1=登録有り
        Dim wCount = 0
        For num = 0 To GBDCount - 1
            '登録されている場合、追加
            If BitmapRegistedStatus(num) = 1 Then
                ' Items are added as integers, and each item's bitmap number is stored at the same
                ' index in wBitmapNo2.
                pCombobox.Items.Add(num + 1)
                BitmapMemoryUsedBlockNumbers(wCount) = num + 1
                wCount += 1
                SetPrivateField("wBitmapCount", wCount)
            End If
        Next
    End Sub

    ''' <summary>
    ''' One power-on selection is set for each channel, from 1 to stOutputMax*2.
    ''' </summary>
    Private Shared Sub LoadPowerOnBitmap()
        '電源ON時読み込みbmp設定の読み込み
        For Ch = 1 To stOutputMax * 2
            SetPowerOnBitmap(Ch)
        Next
    End Sub

    Private Shared Sub SetPowerOnBitmap(pCh As Integer)
        'IXMETOR-12対応によりIDX(Ch)された配列を使う)
        '電源ON時読み込みbmp初期値設定
        Dim chIdx = pCh - 1
        ' The stored PowerOnBitmap number in column 0 of the channel's gBitmapConfig row is turned
        ' into a combo box item index by the form's private GetBitmapIndex.
        PowerOnBitmapControlGroups(chIdx).ComboBox.SelectedIndex = InvokePrivateMethod("GetBitmapIndex", gBitmapConfig(chIdx, 0).PowerOnBitmap)
    End Sub

    Private Shared Sub LoadChannelAssign()
        'Input assign（out - in)
        For outCh = 0 To stOutputMax * 2 - 1
            For inCh = 0 To stInputMax
                ' Each cell selects the item that GetBitmapIndex returns for the bitmap number
                ' stored at the same output and input in gBitmapInputNo5403.
                BitmapAssignComboboxes(outCh, inCh).SelectedIndex = InvokePrivateMethod("GetBitmapIndex", gBitmapInputNo5403(outCh, inCh))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Reflection always targets the default instance My.Forms.frmBmp, not a form passed to the
    ''' other methods, and looks up only non-public instance fields.
    ''' </summary>
    Private Shared Sub SetPrivateField(name As String, value As Object)
        Dim targetType = GetType(frmBmp)
        Dim bindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim target = targetType.GetField(name, bindingFlags)
        target.SetValue(My.Forms.frmBmp, value)
    End Sub

    Private Shared Function GetPrivateField(name As String) As Object
        Dim targetType = GetType(frmBmp)
        Dim bindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

        ' Every field name is written to the console before the lookup. This output has no effect
        ' on the returned value.
        Dim infs = targetType.GetFields(bindingFlags)
        For Each inf In infs
            Console.WriteLine(inf.Name)
        Next

        Dim target = targetType.GetField(name, bindingFlags)
        Return target.GetValue(My.Forms.frmBmp)
    End Function

    Private Shared Function InvokePrivateMethod(name As String, ParamArray parameters As Object()) As Object
        Dim targetType = GetType(frmBmp)
        Dim bindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

        ' Every method name is written to the console before the lookup, and the named method is
        ' then invoked on the default form instance with the given arguments.
        Dim infs = targetType.GetMethods(bindingFlags)
        For Each inf In infs
            Console.WriteLine(inf.Name)
        Next

        Dim method = targetType.GetMethod(name, bindingFlags)
        Return method.Invoke(My.Forms.frmBmp, parameters)
    End Function
End Class

''' <summary>
''' 背景色調整コントロール群
''' </summary>
''' <remarks></remarks>
Public Class BitmapBackColorControlGroup
    ''' <summary>背景色R表示用ラベルコントロール</summary>
    Public Property lblRed As Label
    ''' <summary>背景色G表示用ラベルコントロール</summary>
    Public Property lblGreen As Label
    ''' <summary>背景色B表示用ラベルコントロール</summary>
    Public Property lblBlue As Label
    ''' <summary>背景色R変更用トラックバーコントロール</summary>
    Property TrkbarRed As TrackBar
    ''' <summary>背景色G変更用トラックバーコントロール</summary>
    Property TrkbarGreen As TrackBar
    ''' <summary>背景色B変更用トラックバーコントロール</summary>
    Property TrkbarBlue As TrackBar
    ''' <summary>背景色調整確認用パネルコントロール</summary>
    Property Image As Panel
    ''' <summary>
    ''' Keeps the colour labels, track bars and preview panel together so LoadBackColor can update
    ''' them as one set.
    ''' </summary>
    Sub New(
        lblRed As Label,
        lblGreen As Label,
        lblBlue As Label,
        trkbarRed As TrackBar,
        trkbarGreen As TrackBar,
        trkbarBlue As TrackBar,
        image As Panel
    )
        Me.lblRed = lblRed
        Me.lblGreen = lblGreen
        Me.lblBlue = lblBlue
        Me.TrkbarRed = trkbarRed
        Me.TrkbarGreen = trkbarGreen
        Me.TrkbarBlue = trkbarBlue
        Me.Image = image
    End Sub

    ''' <summary>
    ''' Shows the stored background colour of bitmap pBitmapNo (from 1) on output pOutCh (from 1)
    ''' on the panel, bars and labels. Nothing is sent.
    ''' </summary>
    Public Sub LoadBackColor(pBitmapNo As Integer, pOutCh As Integer)
        ' The config is indexed by (output-1, bitmap-1). For example, output 2 and bitmap 3 read
        ' gBitmapConfig(1, 2). The same three components go to the panel colour, the bars and the
        ' labels.
        Dim c As tagBitmapConfig = gBitmapConfig(pOutCh - 1, pBitmapNo - 1)
        Image.BackColor = Color.FromArgb(c.Red, c.Green, c.Blue)
        TrkbarRed.Value = c.Red
        TrkbarGreen.Value = c.Green
        TrkbarBlue.Value = c.Blue
        lblRed.Text = CStr(c.Red)
        lblGreen.Text = CStr(c.Green)
        lblBlue.Text = CStr(c.Blue)
    End Sub
End Class
End Namespace
