Imports TordaFen

Public Class FormsTests

    ' Answers each message box the program opens with its first button and returns their texts
    ' (Mono's MessageBoxForm keeps the text in msgbox_text).
    Friend Shared Function AnswerMessageBoxes(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If f.GetType().Name = "MessageBoxForm" AndAlso seen.Add(f) Then
                                           texts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                           f.DialogResult = DialogResult.OK
                                       End If
                                   Next
                               End Sub
            t.Start()
            action()
        End Using
        Return texts
    End Function

    ' Connects to the stand-in as model pType; the output and input tables start empty.
    Friend Shared Sub Connect(pType As Integer)
        For i As Integer = 0 To 35
            If Output(i) Is Nothing Then Output(i) = New tagOutput
        Next
        If gVideoInput Is Nothing Then gVideoInput = New tagVideoInput
        stDemoFlag = False : gTimeOutFlag = False : gGIVFlag = True
        Assert.True(mOpen())
        mSendMessage("@GIV", True, 10, True, False)
        Assert.Equal(pType, stMachineType)
    End Sub

    ' The upload button sends "@SBN,n" and the file's bytes; the device's text result is shown.
    <Fact>
    Public Sub BitmapUploadEndsInBitmapUpdateComplete()
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), "forms-test.bmp")
        Dim bmp(57) As Byte
        bmp(0) = 66 : bmp(1) = 77 : bmp(2) = 58
        IO.File.WriteAllBytes(file, bmp)
        Using dev As New StandInDevice(9), f As New frmBmp
            Connect(9)
            Dim texts = AnswerMessageBoxes(Sub()
                                               f.Show()
                                               f.TabControl1.SelectedTab = f.pageSend
                                               f.txFileName.Text = file
                                               f.btnSend.PerformClick()
                                           End Sub)
            mClose()
            Assert.Contains("Bitmap update complete.", texts)
        End Using
    End Sub

    ' The name dialogs show the caller's title and names and hand back the edited names on OK.
    <Fact>
    Public Sub NameDialogsHandBackTheEditedNames()
        stNameTitle = "Video 1" : stNameString1 = "OLD" : stNameString2 = "2"
        Using f As New frmSetName1
            f.Show()
            Assert.Equal("OLD", f.txCh1Up.Text)
            f.txCh1Up.Text = "NEW"
            f.OK_Button.PerformClick()
        End Using
        Assert.True(stNameSetFlag)
        Assert.Equal("NEW", stNameString1)
        Using f As New frmSetName
            f.Show()
            Assert.Equal("Video 1", f.Text)
            f.txCh1Down.Text = "DOWN"
            f.OK_Button.PerformClick()
        End Using
        Assert.Equal("DOWN", stNameString2)
    End Sub

    ' A four-digit entry becomes the password and switches the password check on.
    <Fact>
    Public Sub SetPasswardSetsThePassword()
        Using f As New frmSetPassward
            f.Show()
            f.txPasswardNew.Text = "1234"
            AnswerMessageBoxes(Sub() f.btnSet.PerformClick())
        End Using
        Assert.Equal("1234", stPassWard)
        Assert.Equal("True", stPassWardFlag)
    End Sub

    ' The status window reads @GSS for every input and output and lists them.
    <Fact>
    Public Sub VideoStatusListsEveryChannel()
        Using dev As New StandInDevice(9)
            Connect(9)
            Using f As New frmVideoStatus
                f.Show()
                mClose()
                Assert.True(gTaskFlag(28))
                Assert.Equal(stInputMax, f.grdInput.RowCount)
                Assert.Equal(stOutputMax, f.grdMonitor.RowCount)
            End Using
            Assert.False(gTaskFlag(28))
        End Using
    End Sub

    ' An EDID choice is sent to the unit and comes back when the dialog reads it again.
    <Fact>
    Public Sub EdidChoiceIsSentAndReadBack()
        Using dev As New StandInDevice(14)
            Connect(14)
            For ch As Integer = 1 To 5
                mSendMessage("@SSP," & ch & ",2", True, 3, True, False)
            Next
            Using f As New frmVideoEdid500
                f.Show()
                f.cmbEDID1.SelectedIndex = 2
            End Using
            gVideoInput = New tagVideoInput
            Using f As New frmVideoEdid500
                f.Show()
                mClose()
                Assert.Equal(2, f.cmbEDID1.SelectedIndex)
            End Using
        End Using
    End Sub

    ' The type 12 EDID dialog offers the unit's 7 inputs and 2 outputs; copying the monitor EDID of
    ' output 2 to memory 1 is echoed by the unit and reported.
    <Fact>
    Public Sub Edid700CopiesTheMonitorEdidOfAnOutput()
        Using dev As New StandInDevice(12)
            Connect(12)
            Using f As New frmVideoEdid700
                f.Show()
                Assert.Equal({7, 2}, {f.tabEDID.TabCount, f.numOutputNo.Items.Count})
                f.numOutputNo.SelectedIndex = 1
                Dim texts = AnswerMessageBoxes(Sub() f.btnCopy.PerformClick())
                mClose()
                Assert.Equal({My.Resources.STR115, My.Resources.STR116}, texts)
            End Using
        End Using
    End Sub

    ' Pasting one output's image effect onto another sends it and tells the form to reload.
    <Fact>
    Public Sub OutputGridPasteIsSentToTheUnit()
        Using dev As New StandInDevice(IXMETOR_EX32)
            Connect(IXMETOR_EX32)
            gStatus = New tagStatus
            gStatus.OutWearing(0) = OutputBoard.Degital
            Output(0).Brightness = 50
            Dim notified As Boolean
            Using host As New Form, p As New PanelDataGridOutput
                host.Controls.Add(p)
                host.Show()
                p.DisplayMode = DisplayModeOutput.IMAGE_EFFECT_MODE
                AddHandler p.NotificationEvent, Sub() notified = True
                p.grdOutput.CurrentCell = p.grdOutput(0, 0)
                p.btnCopy.PerformClick()
                p.grdOutput.CurrentCell = p.grdOutput(0, 1)
                AnswerMessageBoxes(Sub() p.btnPaste.PerformClick())
            End Using
            Output(1).Brightness = 0
            mSendMessage("@GOB,2", True, 3, True, False)
            mClose()
            Assert.True(notified)
            Assert.Equal(50, Output(1).Brightness)
        End Using
    End Sub
End Class
