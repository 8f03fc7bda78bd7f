' Loads and sends the command tally settings for this form. On load, GetCommandConfig queries the
' device when gGIVFlag is set, and the form is then built by LoadMe or, for EX32, by LoadMeEX32.
' For EX32, LoadMeEX32 swaps tabButton for a ten-page TabControl kept in TabEx32 and swaps GrpOn
' for a PanelOn. SendMeEX32 later reads those panels back and sends @SIT, @SUP, @STL and @STF in
' that order. Panel change events go to mSetDiffFlagEX32, and DiffFlag is reset only after a full
' successful send.
Option Strict Off
Option Explicit On

Imports System.Security.Permissions

Namespace TordaFen
Partial Public Class frmCmdTally
    Inherits System.Windows.Forms.Form

    '○○○ 3-14. 複数IDs、キーならし回数（2004/3/4 チェックＯＫ）

#Region "ボタンを押した際にフォーカスを当てるのを防ぐ"

    <UIPermission(SecurityAction.Demand, Window:=UIPermissionWindow.AllWindows)>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        ' Pressing Enter on a button keeps the normal behaviour. Elsewhere, Enter without Ctrl or
        ' Alt moves focus like Tab, and Shift+Enter moves it backward. Any exception leaves result
        ' at False.
        Dim result As Boolean
        Dim activeCtrl As Control = ActiveControl
        Try
            If activeCtrl Is Nothing Then
                Console.WriteLine("現在アクティブなコントロールはありません。")
                ' With no active control, the Button check is skipped and the Enter handling below
                ' is used.
                GoTo try_go
            End If
            Console.WriteLine("現在アクティブなコントロールは、{0}です。", activeCtrl.Name)
            If activeCtrl.GetType Is GetType(Button) Then
                result = MyBase.ProcessDialogKey(keyData)
                Return result
            End If
try_go:
            ' Masking with KeyCode drops modifier bits, so Shift+Enter still matches here, while
            ' Ctrl+Enter and Alt+Enter fall through to the base handling.
            If (keyData And Keys.KeyCode) = Keys.Return AndAlso (keyData And (Keys.Control Or Keys.Alt)) = 0 Then
                Me.ProcessTabKey((keyData And Keys.Shift) <> Keys.Shift)
                result = True
            Else
                result = MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As System.Exception
        End Try

        Return result
    End Function

#End Region

    Private Sub frmCmdConf_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ' Clears the running flag that the Load handler set, so the task flag is True only while
        ' this form exists.
        gTaskFlag(TASK_CMDBUTTON) = False
    End Sub
    Private Sub frmCmdConf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' LoadFlag stays 0 while the form is being built and becomes 2 only after every loader and
        ' the DiffFlag reset have run.
        LoadFlag = 0

        If gGIVFlag Then Call GetCommandConfig()
        Call ChangeVisibleComanndTallyControls()
        '--- iEXCEL IXMETOR-804-UHD 用 ---
        If stMachineType = eMachineType.EX32 Then
            Call LoadMeEX32()
        Else
            Call LoadMe()
        End If
        ' Clears the change flag after loading, because filling the controls can raise the panel
        ' events wired to mSetDiffFlagEX32.
        Call mClearDiffFlag(DiffFlag, btnApply)     'Ver1.4.0.3 ﾎﾞﾀﾝ色ON/OFF関連変更 2009/07/13
        LoadFlag = 2
        gTaskFlag(TASK_CMDBUTTON) = True
    End Sub

    Private Sub GetCommandConfig()
        ' The S series is handled entirely by MSDSCommandTallyFormLoader, and nothing below runs
        ' for it.
        If IsIXMETOR_SSeries() Then
            Call MSDSCommandTallyFormLoader.GetCommandConfig()
            Return
        End If
        ' Every later query depends on a non-empty reply to @GIT. Any checked query that returns
        ' an empty string jumps to UserError, which just exits, so the queries after it are never
        ' sent.
        If mSendMessage("@GIT", True, TIMEOUT_SHORT, False, True) <> "" Then
            'ｺﾏﾝﾄﾞﾀﾘｰｸﾞﾙｰﾌﾟ1（固定の値）
            'ｺﾏﾝﾄﾞﾀﾘｰｸﾞﾙｰﾌﾟ2（可変の値：機種によって異なる）
            If stCommandFlag = True Then
                ' EX32 asks @GUP for IDs 1 to 10, and every other type asks for 1 to 9.
                If stMachineType = eMachineType.EX32 Then
                    'ｺﾏﾝﾄﾞﾀﾘｰｸﾞﾙｰﾌﾟ1（ｖ1.65.04e追加）
                    If mSendMessage("@GUP,1,2,3,4,5,6,7,8,9,10", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                ElseIf mSendMessage("@GUP,1,2,3,4,5,6,7,8,9", True, TIMEOUT_SHORT, False, True) = "" Then
                    GoTo UserError
                End If

                Select Case stMachineType
                    Case eMachineType.IXMETOR501
                        'ｺﾏﾝﾄﾞﾀﾘｰｸﾞﾙｰﾌﾟ3
                        If mSendMessage("@GTL,1,2,3,4,5", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                    Case eMachineType.IXMETOR508UHD
                        'ｺﾏﾝﾄﾞﾀﾘｰｸﾞﾙｰﾌﾟ3(9個のField2に限定される)
                        If mSendMessage("@GTL,1,2,3,4,5,6,7,8,9", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                    Case eMachineType.IXMETOR2800, eMachineType.IXMETOR2800UHD, ' IXMETOR2800UHD add 2005/10/25
                        eMachineType.IXMETOR4808, eMachineType.IXMETOR4814, eMachineType.IXMETOR4808UHD, eMachineType.IXMETOR4814UHD             'SP-4000S/U対応 2008.02.28
                        'ｺﾏﾝﾄﾞﾀﾘｰｸﾞﾙｰﾌﾟ3
                        If mSendMessage("@GTL,1,2,3,4,5,10,11,12,13,14,15,16,17,18", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                    Case eMachineType.EX32
                        'ｺﾏﾝﾄﾞﾀﾘｰｸﾞﾙｰﾌﾟ3
                        If mSendMessage("@GTL,1,2,3,4,5,6,7,8,9,10", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                    Case eMachineType.EX4, eMachineType.EX8, eMachineType.EX4UHD, eMachineType.EX8UHD,
                        eMachineType.IXMETOR1610, eMachineType.IXMETOR2410, eMachineType.IXMETOR4810, eMachineType.IXMETOR4810UHD      'ｺﾏﾝﾄﾞﾀﾘｰｸﾞﾙｰﾌﾟ3(9個のField2に限定される) (Ver4.0.0.1)
                        If mSendMessage("@GTL,1,2,3,4,5,6,7,8,9", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError

                End Select
            End If

            ' Runs whether or not stCommandFlag is set. MSDISO and IXMETOR send no @GTF query at
            ' all.
            Select Case stMachineType
                Case eMachineType.MSDISO
                Case eMachineType.IXMETOR
                Case eMachineType.IXMETOR501
                    If mSendMessage("@GTF,0", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                Case eMachineType.IXMETOR2800, eMachineType.IXMETOR2800UHD,
                    eMachineType.IXMETOR4808, eMachineType.IXMETOR4814, eMachineType.IXMETOR4808UHD, eMachineType.IXMETOR4814UHD             'SP-4000S/U対応 2008.02.28
                    ' The ID list is 1 to 9 followed by 10 up to 9 + stOutputMax. For example,
                    ' stOutputMax 2 gives 1..11, and any value from 4 up gives 1..13.
                    Select Case stOutputMax
                        Case 1
                            If mSendMessage("@GTF,1,2,3,4,5,6,7,8,9,10", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                        Case 2
                            If mSendMessage("@GTF,1,2,3,4,5,6,7,8,9,10,11", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                        Case 3
                            If mSendMessage("@GTF,1,2,3,4,5,6,7,8,9,10,11,12", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                        Case Else
                            If mSendMessage("@GTF,1,2,3,4,5,6,7,8,9,10,11,12,13", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                    End Select
                Case eMachineType.IXMETOR401, eMachineType.IXMETOR401UHD
                    ' For 401, 402 and 508UHD the reply is not checked, so an empty reply does not
                    ' stop anything.
                    Call mSendMessage("@GTF,1", True, TIMEOUT_SHORT, False, True)
                Case eMachineType.IXMETOR402, eMachineType.IXMETOR402UHD
                    Call mSendMessage("@GTF,1,2", True, TIMEOUT_SHORT, False, True)
                Case eMachineType.IXMETOR508UHD
                    Call mSendMessage("@GTF,1,2,3,4,5,6,10", True, TIMEOUT_SHORT, False, True)
                Case eMachineType.EX32
                    If mSendMessage("@GTF,1,2,3,4,5,6,7,8,9,10", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                Case eMachineType.EX4, eMachineType.EX8, eMachineType.EX4UHD, eMachineType.EX8UHD
                    ' Only outputs 1 and 2 are handled, so any other stOutputMax sends no @GTF for
                    ' these types.
                    Select Case stOutputMax
                        Case 1
                            If mSendMessage("@GTF,1,2,3,10", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                        Case 2
                            If mSendMessage("@GTF,1,2,3,10,11", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                    End Select
                Case eMachineType.IXMETOR1610, eMachineType.IXMETOR2410, eMachineType.IXMETOR4810, eMachineType.IXMETOR4810UHD
                    ' Fixed IDs 1 to 5 are followed by 10 up to 9 + stOutputMax. For example,
                    ' stOutputMax 3 sends 1,2,3,4,5,10,11,12. Values outside 3 to 8 send nothing.
                    Select Case stOutputMax
                        Case 3
                            If mSendMessage("@GTF,1,2,3,4,5,10,11,12", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                        Case 4
                            If mSendMessage("@GTF,1,2,3,4,5,10,11,12,13", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                        Case 5
                            If mSendMessage("@GTF,1,2,3,4,5,10,11,12,13,14", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                        Case 6
                            If mSendMessage("@GTF,1,2,3,4,5,10,11,12,13,14,15", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                        Case 7
                            If mSendMessage("@GTF,1,2,3,4,5,10,11,12,13,14,15,16", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                        Case 8
                            If mSendMessage("@GTF,1,2,3,4,5,10,11,12,13,14,15,16,17", True, TIMEOUT_SHORT, False, True) = "" Then GoTo UserError
                    End Select
            End Select
        End If
        Exit Sub

UserError:
        Exit Sub
    End Sub
    Private Sub LoadMeEX32()

        Call LoadMeEX32TabControl1()
        Call LoadMeEx32GrpOn()
        ' Splits the millisecond value across two numeric boxes. For example, 12345 gives 12 and
        ' 345, and SendMeEX32 rebuilds it as 12*1000+345.
        Call mSetValue(numNonOperation, gNonOperateTime \ 1000)
        Call mSetValue(numNonOperation1, gNonOperateTime Mod 1000)

    End Sub
    Private Sub LoadMeEX32TabControl1()
        ' The new TabControl takes tabButton's place and size. It is stored in the TabEx32 field
        ' because SendSTL_EX32 and SendSTF_EX32 later read the panels from its pages by index.
        Dim p1 As Point = tabButton.Location
        Dim psize As Point = tabButton.Size
        tabButton.Visible = False

        Dim TabEx32 As New TabControl
        TabEx32.Size = psize
        TabEx32.Location = p1
        MyClass.TabEx32 = TabEx32
        Me.Controls.Add(TabEx32)
        ' Page index i holds the panel for ten-key i. The send methods rely on that position to
        ' number the keys i+1.
        For i = 0 To 9
            TabEx32.TabPages.Add(My.Resources.STR_TEN_KEY & i)
            Dim mPanel As New PanelTenKeyFlash
            mPanel.TenKeyNumber = i
            AddHandler mPanel.SettingRefreshEvent, AddressOf Me.mSetDiffFlagEX32
            TabEx32.TabPages(i).Controls.Add(mPanel)
        Next

    End Sub

    ''' <summary>
    ''' Builds the same tab layout as LoadMeEX32TabControl1, and it also replaces TabEx32 and hides
    ''' tabButton.
    ''' </summary>
    Private Sub InitTabControlInIXMETOR804UHD()
        Dim p1 As Point = tabButton.Location
        Dim psize As Point = tabButton.Size
        tabButton.Visible = False

        Dim TabEx32 As New TabControl
        TabEx32.Size = psize
        TabEx32.Location = p1
        MyClass.TabEx32 = TabEx32
        Me.Controls.Add(TabEx32)
        For i = 0 To 9
            TabEx32.TabPages.Add(My.Resources.STR_TEN_KEY & i)
            Dim mPanel As New PanelTenKeyFlash
            mPanel.TenKeyNumber = i
            AddHandler mPanel.SettingRefreshEvent, AddressOf Me.mSetDiffFlagEX32
            TabEx32.TabPages(i).Controls.Add(mPanel)
        Next

    End Sub
    Private Sub LoadMeEx32GrpOn()
        Dim p As Point = GrpOn.Location
        Dim mPanel As New PanelOn
        ' abs is how much taller PanelOn is than GrpOn. For example, 120 against 80 gives 40, so a
        ' control whose Bottom is 200 below a GrpOn Bottom of 150 moves down 40. A negative abs
        ' moves controls up and shrinks the form.
        Dim abs As Integer = mPanel.Height - GrpOn.Height
        GrpOn.Visible = False
        mPanel.Location = p
        AddHandler mPanel.RefreshToggleStartupStatus, AddressOf Me.mSetDiffFlagEX32
        For Each mControl As Control In FormExtension.GetInnerControllAll(Me)
            ' Controls anchored to the bottom are left alone, since growing the form on the last
            ' line already moves them.
            If (mControl.Anchor And AnchorStyles.Bottom) = False Then
                If GrpOn.Bottom < mControl.Bottom Then
                    mControl.Location = New Point(mControl.Location.X, mControl.Location.Y + abs)
                End If
            End If
        Next
        ' The panel is added only after the loop, so it is not shifted itself.
        Me.Controls.Add(mPanel)
        Me.Height = Me.Height + abs

    End Sub
    ''' <summary>
    ''' Public handler shared by the tab panels and the PanelOn, so any edit in either goes through
    ''' the same DiffFlag and btnApply update.
    ''' </summary>
    Public Sub mSetDiffFlagEX32()
        Call mSetDiffFlag(DiffFlag, btnApply)
    End Sub
    Private Function SendMeEX32()
        Dim nCmd(53) As Integer
        Dim nFlash(53) As Integer
        SendMeEX32 = False

        ' The non-operation time goes first. The other three commands are sent only if
        ' stCommandFlag is set, and without it the function returns False even when @SIT succeeds.
        If mSendMessage("@SIT," & numNonOperation.Value * 1000 + numNonOperation1.Value, True, TIMEOUT_SHORT, True, True) <> "" Then
            If stCommandFlag Then
                '--- コマンド発行時
                If Not SendSUP_EX32() Then
                    '--- コマンド発行を終了するエラー時 =1
                    Exit Function
                End If
                If Not SendSTL_EX32() Then
                    '--- コマンド発行を終了するエラー時 =1
                    Exit Function
                End If
                If Not SendSTF_EX32() Then
                    '--- コマンド発行を終了するエラー時 =1
                    Exit Function
                End If
                ' Reached only when every command got a non-empty reply. On the first failure the
                ' function exits, so DiffFlag stays set and the later commands are not sent.
                SendMeEX32 = True
                DiffFlag = False    'Ver1.4.0.3 ﾎﾞﾀﾝ色ON/OFF関連変更 2009/04/16
            End If
        End If
    End Function
    Private Function SendSUP_EX32()
        Dim mList As New List(Of Integer)
        Dim mStr As String

        SendSUP_EX32 = False

        ' --- From Turn ON Setting All 見つける
        For Each obj As Object In Me.Controls
            If TypeOf obj Is PanelOn Then
                mList = DirectCast(obj, PanelOn).GetTenKeyToggleStartupStatus
            End If
        Next
        mStr = "@SUP"
        ' Sends numbered pairs: a list of [1, 0] becomes "@SUP,1,1,2,0".
        For i As Integer = 0 To mList.Count - 1
            mStr = mStr & "," & (i + 1) & "," & mList(i)
        Next
        ' --- From Turn ON Setting All 見つける

        If mSendMessage(mStr, True, TIMEOUT_SHORT, True, True) <> "" Then
            SendSUP_EX32 = True
        End If
    End Function

    Private Function SendSTL_EX32() As Object
        Dim mStr As String = "@STL"

        SendSTL_EX32 = False
        For i As Integer = 0 To 9
            For Each obj As Object In TabEx32.TabPages(i).Controls
                If TypeOf obj Is PanelTenKeyFlash Then
                    mStr &= "," & i + 1 & "," & DirectCast(obj, PanelTenKeyFlash).CommandTally
                End If
            Next
        Next

        If mSendMessage(mStr, True, TIMEOUT_SHORT, True, True) <> "" Then SendSTL_EX32 = True

    End Function
    ''' <summary>
    ''' Same pairing as SendSTL_EX32, but sends each panel's FlashTime instead of its CommandTally.
    ''' </summary>
    Private Function SendSTF_EX32() As Object
        Dim mStr As String = "@STF"
        SendSTF_EX32 = False
        For i As Integer = 0 To 9
            For Each obj As Object In TabEx32.TabPages(i).Controls
                If TypeOf obj Is PanelTenKeyFlash Then
                    mStr &= "," & i + 1 & "," & DirectCast(obj, PanelTenKeyFlash).FlashTime
                End If
            Next
        Next

        If mSendMessage(mStr, True, TIMEOUT_SHORT, True, True) <> "" Then SendSTF_EX32 = True

    End Function
End Class
End Namespace
