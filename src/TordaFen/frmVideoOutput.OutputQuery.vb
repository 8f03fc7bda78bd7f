Namespace TordaFen
Partial Public Class frmVideoOutput
    Inherits System.Windows.Forms.Form

    Private Property PanelOutputTimingReLoadActions As List(Of Action)
    Private Property PanelImageEffectReLoadActions As List(Of Action)
    Private Property PanelOutputSettingReLoadActions As List(Of Action)

    Public Property InitOutput As Integer
    Public Property IsInitSelect As Boolean

    <System.Security.Permissions.UIPermission(System.Security.Permissions.SecurityAction.Demand, Window:=System.Security.Permissions.UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
        ' 現在（Active）のフォーカスがあるコントロールの取得
        Dim CurrentControl As Control = Me.ActiveControl
        ' Any exception is swallowed and the function falls through to its default return of
        ' False, so the key is reported as unhandled.
        Try
            If CurrentControl IsNot Nothing Then
                Console.WriteLine("現在アクティブなコントロールは、{0}です。", CurrentControl.Name)
                ' This checks the exact type, not a derived one. Enter on a plain Button goes to
                ' the base handler and clicks it. Enter on a class derived from Button moves focus
                ' like any other control.
                If CurrentControl.GetType Is GetType(Button) Then
                    'Buttonならエンターを効かせる
                    Return MyBase.ProcessDialogKey(keyData)
                End If
            Else
                Console.WriteLine("現在アクティブなコントロールはありません。")
            End If
            ' Keys.KeyCode removes the modifier bits, so Enter is recognised whether or not Shift,
            ' Ctrl or Alt is held.
            If (keyData And Keys.KeyCode) = Keys.Enter Then
                ' Enter with Ctrl or Alt is passed to the base handler unchanged. Shift alone is
                ' still handled here.
                If (keyData And (Keys.Control Or Keys.Alt)) = Keys.None Then
                    ' Plain Enter moves focus forward in tab order and Shift+Enter moves it back,
                    ' like Tab and Shift+Tab.
                    Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                    ' Returning True consumes the key, so the base dialog-key handling never sees
                    ' this Enter.
                    Return True
                End If
            End If
            Return MyBase.ProcessDialogKey(keyData)
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Sends the output-settings queries one by one in a fixed order and stops at the first query
    ''' that returns nothing. Any query after that one is never sent. Inserting a query shifts where
    ''' a silent device stops the read.
    ''' </summary>
    Private Sub GetOutputCommand()
        Dim responseString As String
        Dim iCnt As Integer

        '■ M/VS/HD/VS4/HD4/MS4/MS5709/MS5710/MS5811/MS6411/MS6421/MS6831/IXMETOR-V4K/IXMETOR-V4KHDR/MSV-V4K/MSV-V4KHDR
        '   HDBaseT拡張機能モジュール装着状態取得
        '   GET HDBT TRANSMITTER MODULE command
        responseString = mSendMessage("@GOT", True, 3, True, True)
        ' In VB, a String compared with = treats Nothing and "" as equal, so either a missing
        ' reply or an empty reply ends the whole read here.
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ HDVS
        '   HDBaseTトランスミッター機能モジュール装着状態取得
        '   GET HDBaseT TRANSMITTER MODULE STATUS
        responseString = mSendMessage("@GTD", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ V4K/MSV-V4K
        '   出力音声ブレーカー制御　アンミュート
        responseString = mSendMessage("@GUM", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ MSV-V4K/MSV-V4KHDR/MS6831/IXMETOR-V4K/IXMETOR-V4KHDR/V8K
        '   チップ出力設定変更
        '   GET OPTION BOARD SETTING command
        responseString = mSendMessage("@GOP", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ MSV-V4K/MSV-V4KHDR/MS6831/IXMETOR-V4K/IXMETOR-V4KHDR
        responseString = mSendMessage("@GOS", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6206
                ' For machine types 21 and 23, the count is stWindowMax when ModeSelect is 1 and
                ' stOutputMax otherwise. IIf evaluates both values and returns Object, hence the
                ' CInt. Indexes sent are 1-based: iCnt 0 sends "@GOM,1". A count of 0 skips the
                ' loop.
                For iCnt = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
                    '■ HDVS
                    '   モニター出力選択
                    '   GET MONITOR OUTPUT command
                    responseString = mSendMessage("@GOM," & iCnt + 1, True, 3, True, True)
                    If responseString = vbNullString Then
                        Exit Sub
                    End If

                    '■ HD4
                    '   バックグラウンドカラーコード(黒成分防止)
                    '   GET BACKGROUND COLOR command
                    responseString = mSendMessage("@GBC," & iCnt + 1, True, 3, True, True)
                    If responseString = vbNullString Then
                        Exit Sub
                    End If
                Next
            Case Else
                ' Every other machine type always uses stOutputMax here, whatever ModeSelect is.
                For iCnt = 0 To stOutputMax - 1
                    '■ HDVS
                    '   モニター出力選択
                    '   GET MONITOR OUTPUT command
                    responseString = mSendMessage("@GOM," & iCnt + 1, True, 3, True, True)
                    If responseString = vbNullString Then
                        Exit Sub
                    End If

                    '■ HD4
                    '   バックグラウンドカラーコード(黒成分防止)
                    '   GET BACKGROUND COLOR command
                    responseString = mSendMessage("@GBC," & iCnt + 1, True, 3, True, True)
                    If responseString = vbNullString Then
                        Exit Sub
                    End If
                Next
        End Select

        '■ MSV-V4K/MSV-V4KHDR/MS6831/IXMETOR-V4K/IXMETOR-V4KHDR
        '   タイミング出力設定変更(Timing Preset)
        '   GET OUTPUT PRESET command
        responseString = mSendMessage("@GTP", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ MSV-V4K/MSV-V4KHDR/MS6831/IXMETOR-V4K/IXMETOR-V4KHDR/V4K
        '   入力アスペクト
        '   GET ASPECT command
        responseString = mSendMessage("@GAP", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ MSV-V4K/MSV-V4KHDR/MS6831/IXMETOR-V4K/IXMETOR-V4KHDR
        '   アスペクトレート
        '   GET ASPECT RATE command
        responseString = mSendMessage("@GAR", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ MSV-V4K/MSV-V4KHDR/MS6831/IXMETOR-V4K/IXMETOR-V4KHDR/V8K
        '   出力ビデオオーバースキャン
        '   GET OUTPUT VIDEO OVERSCAN command
        responseString = mSendMessage("@GOV", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ V8K
        '   出力パターン優先
        '   GET OUTPUT PATTERN PREFERENCE command
        responseString = mSendMessage("@GNP", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ MSV-V4K/MSV-V4KHDR/MS6831/IXMETOR-V4K/IXMETOR-V4KHDR/V8K
        '   Scan Velocity/Squeeze Ratio
        '   GET SCAN VELOCITY/SQUEEZE RATIO command
        responseString = mSendMessage("@GNS", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        ' This loop counts inputs (stInputMax), not outputs, with one 1-based "@GNM,n" per input.
        For iCnt = 0 To stInputMax - 1
            '■ Scaler/V8K
            '   Expansion Channel Disable　の取得
            responseString = mSendMessage("@GNM," & iCnt + 1, True, 3, True, True)
            If responseString = vbNullString Then
                Exit Sub
            End If
        Next

        '■ MSV-V4K/MSV-V4KHDR/MS6831/IXMETOR-V4K/IXMETOR-V4KHDR
        '   バックランプブライトネス
        '   GET BACKLIGHT BRIGHTNESS COMMAND
        responseString = mSendMessage("@GBR", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ MSV-V4K/MSV-V4KHDR/MS6831/IXMETOR-V4K/IXMETOR-V4KHDR
        '   出力ブライトネス設定変更
        '   GET OUTPUT BRIGHTNESS command
        responseString = mSendMessage("@GOB", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        Select Case stMachineType
            Case IXMETOR_6203, IXMETOR_6206
                ' Uses the same count rule as the @GOM/@GBC loop: stWindowMax for types 21 and 23
                ' when ModeSelect is 1.
                For iCnt = 0 To CInt(IIf(gVideoFunction.ModeSelect = 1, stWindowMax, stOutputMax)) - 1
                    '■ MSV-V4K/MSV-V4KHDR/IXMETOR-V4K/IXMETOR-V4KHDR/V4K
                    '   出力コントラスト設定変更
                    '   GET OUTPUT CONTRAST command
                    responseString = mSendMessage("@GOC," & iCnt + 1, True, 3, True, True)
                    If responseString = vbNullString Then
                        Exit Sub
                    End If
                Next
            Case Else
                For iCnt = 0 To stOutputMax - 1
                    '■ MSV-V4K/MSV-V4KHDR/IXMETOR-V4K/IXMETOR-V4KHDR/V4K
                    '   出力コントラスト設定変更
                    '   GET OUTPUT CONTRAST command
                    responseString = mSendMessage("@GOC," & iCnt + 1, True, 3, True, True)
                    If responseString = vbNullString Then
                        Exit Sub
                    End If
                Next
        End Select

        Select Case stMachineType
            ' @GGM is sent only for machine types 17 to 24. Other types skip it without stopping
            ' the read.
            Case IXMETOR_701UHD To IXMETOR_6208
                '■ 編集用　出力ガンマモード設定
                '   GET OUTPUT GAMMA MODE command
                responseString = mSendMessage("@GGM", True, 3, True, True)
                If responseString = vbNullString Then
                    Exit Sub
                End If
        End Select

        Select Case stMachineType
            ' The empty case means @GEQ is skipped for types 17 to 20 and sent for every other
            ' type, including 21 to 24.
            Case IXMETOR_701UHD To IXMETOR_802UHD
            Case Else
                '■ HD4,M4,VS4　HDMI出力色差GET
                '   EDIT QUA command
                responseString = mSendMessage("@GEQ", True, 3, True, True)
                If responseString = vbNullString Then
                    Exit Sub
                End If
        End Select

        '■ HD4/MS4/MS5709/MS5710/MS5811
        '   DITHER MODE SETTING CHANGE command
        responseString = mSendMessage("@GDM", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ HDVS4
        '   HDCP暗号化設定変更(Encryption Configuration)
        '   GET HDCP ENCRYPTION command
        responseString = mSendMessage("@GUY", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ V8K
        '   HDCP ver2.2暗号化設定変更(Output Encryption Configuration)
        '   GET HDCP ENCRYPTION command
        responseString = mSendMessage("@GFF", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ HD4/MS4/MS5709/MS5710/VH
        '   BREAK BEFORE MAKE SW Parameter 0=OFF, 1=5, 2=10, 3=20, 4=40, 5=80
        '   GET BREAK BEFORE MAKE SW command
        responseString = mSendMessage("@GBO", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ M4/MS4/MS5709/MS5710/MS5811/V8K/
        '   HDCP Key情報取得
        '   WRITE VALIDATED EDID TIMINGS TO DEVICE command
        For iCnt = 0 To stOutputMax - 1
            ' Sent once per output for every machine type, using stOutputMax with no window-count
            ' variant.
            responseString = mSendMessage("@GWC," & iCnt + 1, True, 3, True, True)
            If responseString = vbNullString Then
                Exit Sub
            End If
        Next

        '■ V8K
        responseString = mSendMessage("@GFT", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ IXMETOR804HD/MSDV10
        '   信号出力端子系路
        '   GET EDID CHANGE ENABLE command
        responseString = mSendMessage("@GEN", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ V8K
        '   Video HDMI Audio Format
        '   GET HDMI AUDIO FORMAT command
        responseString = mSendMessage("@GHR", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ M/VS/HD/VS4/HD4/MS4/MS5709/MS5710/MS5811/MS6411/MS6421/V4K
        '   HDBaseT拡張機能　出力レベル設定
        '   GET DIGITAL LEVEL command
        responseString = mSendMessage("@GDC", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ M/VS/HD/MS/VS4　 出力CSC設定変更
        responseString = mSendMessage("@GCE", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        '■ V8K
        '   各出力ブランギングLOCK
        '   GET BLANKING LOCK STATUS command (B)all channel status
        responseString = mSendMessage("@GFF", True, 3, True, True)
        If responseString = vbNullString Then
            Exit Sub
        End If

        ' Option-status queries differ by machine type. Types not listed here send none of them
        ' and go straight on.
        Select Case stMachineType
            Case IXMETOR_804FD
                '■ IXMETOR-804HD
                '   前面パネルLOCK
                '   GET LCD PANEL LOCK STATUS command
                responseString = mSendMessage("@GFL", True, 3, True, True)
                If responseString = vbNullString Then
                    Exit Sub
                End If
                '■　Only IXMETOR-804FD-Custom
                If stIXMETOR804FDOpt Then
                    '■ IXMETOR-804HD-FD-Custom
                    '   Video/ON/OFFオブションボード状態確認
                    '   GET VIDEO OPTION STATUS command
                    responseString = mSendMessage("@GVO", True, 3, True, True)
                    If responseString = vbNullString Then
                        Exit Sub
                    End If
                End If
            Case IXMETOR_502, IXMETOR_501
                '■　EXD4/VS4/VH/HD4/MS4/MS5709/MS5710/MS5811
                '   入力 Loss Of Signal Fall Back （入力のレートにあわせて変更する設定）
                '   GET VS4 VIDEO OPTION STATUS command
                responseString = mSendMessage("@GVO", True, 3, False, True)
                If responseString = vbNullString Then
                    Exit Sub
                End If
            ' Types 12 and 13 send @GVO and then @GIN. An empty @GVO reply means @GIN is never
            ' sent.
            Case IXMETOR_702, IXMETOR_701
                '■ EXD4LN
                '   EXB-4DXIN4/LN
                responseString = mSendMessage("@GVO", True, 3, False, True)
                If responseString = vbNullString Then
                    Exit Sub
                End If
                '■ M4/MS6411
                '   EXB-4SDI4/LN or EXB-4SDI8/LN
                '   G-SDI LINK SETTING command
                responseString = mSendMessage("@GIN", True, 3, True, True)
                If responseString = vbNullString Then
                    Exit Sub
                End If
            Case IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_801UHD, IXMETOR_802UHD
                '■  VC59, VC59D, VC34, VC34D
                '   EXB-4VXI1/2
                responseString = mSendMessage("@GVO", True, 3, False, True)
                If responseString = vbNullString Then
                    Exit Sub
                End If
            Case IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                '■ CMB-4HD2,4DX1,4BL,4HD2B
                '   EXB-4DXIN4/LN or EXB-4HD2IN4/LN
                '   HD BASE-T Extender IN VIDEO OPTION STATUS command
                responseString = mSendMessage("@GVO", True, 3, False, True)
                If responseString = vbNullString Then
                    Exit Sub
                End If
        End Select

        '■ 出力アプリケーション
        Select Case stMachineType
            ' Per-output @GOA queries are sent only for machine types 17 to 24, with indexes 1 to
            ' stOutputMax.
            Case IXMETOR_701UHD To IXMETOR_6208
                Dim iOptCnt As Integer
                For iOptCnt = 0 To stOutputMax - 1
                    '■ 出力画質モード取得
                    '   GET OUTPUT APPLICATION command
                    responseString = mSendMessage("@GOA," & iOptCnt + 1, True, 3, True, True)
                    If responseString = vbNullString Then
                        ' Exit For leaves only the loop, but this is the last step of the method,
                        ' so the effect matches the Exit Sub used elsewhere. If anything is added
                        ' after this block, it would still run after a failed @GOA.
                        Exit For
                    End If
                Next
        End Select
    End Sub
End Class
End Namespace
