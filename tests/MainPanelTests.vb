Imports TordaFen

Public Class MainPanelTests

    ' A timed message starts tmMsg; a later untimed one stops it, so the old timer cannot clear it.
    ' The form is not disposed: its Disposed handler saves settings that only Load reads in.
    <Fact>
    Public Sub StatusMsgSetsTextAndTimerOfTheStatusStrip()
        Dim f As New frmMainPanel
        f.ToolStripStatusMsg(Color.Red, "first", 3000)
        Assert.Equal("first", f.ToolStripStatusLabel1.Text)
        Assert.Equal(Color.Red, f.ToolStripStatusLabel1.ForeColor)
        Assert.True(f.tmMsg.Enabled)
        Assert.Equal(3000, f.tmMsg.Interval)

        f.ToolStripStatusMsg(Color.Blue, "second", 0)
        Assert.Equal("second", f.ToolStripStatusLabel1.Text)
        Assert.False(f.tmMsg.Enabled)
    End Sub

End Class
