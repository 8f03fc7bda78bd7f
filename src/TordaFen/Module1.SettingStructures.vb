Imports System.Drawing

Namespace TordaFen
Partial Module Module1

    ''' <summary>
    ''' Red, Green and Blue are expected in 0–255.
    ''' </summary>
    Public Structure tagBackColorConfig
        Public Red As Integer
        Public Green As Integer
        Public Blue As Integer

        ''' <summary>
        ''' Resets all three channels to 0, so ToColor on a cleared value returns opaque black.
        ''' </summary>
        Public Sub Clear()
            Me.Red = 0
            Me.Green = 0
            Me.Blue = 0
        End Sub

        ''' <summary>
        ''' FromArgb throws ArgumentException if any component is outside 0–255. The result is
        ''' always fully opaque.
        ''' </summary>
        Public Function ToColor() As Color
            ' For example, Red = 255, Green = 128 and Blue = 0 give a Color with alpha 255 and
            ' exactly those three channel values.
            Return Color.FromArgb(Me.Red, Me.Green, Me.Blue)
        End Function

    End Structure

    ''' <summary>
    ''' Holds only Integer fields, so assigning this structure copies every value and the copy is
    ''' fully independent of the original.
    ''' </summary>
    Public Structure tagBitmapConfig
        Public HZoom As Integer
        Public VZoom As Integer
        Public Position As Integer
        Public Red As Integer
        Public Green As Integer
        Public Blue As Integer
        Public Status As Integer
        Public PalletNo As Integer
        Public Aspect As Integer
        Public PowerOnBitmap As Integer

        ''' <summary>
        ''' Clear leaves Aspect and PowerOnBitmap unchanged.
        ''' </summary>
        Public Sub Clear()
            ' On a newly declared structure every field is already 0, so Clear matters only after
            ' values have been written.
            Me.HZoom = 0
            Me.VZoom = 0
            Me.Position = 0
            Me.Red = 0
            Me.Green = 0
            Me.Blue = 0
            Me.Status = 0
            Me.PalletNo = 0
        End Sub
    End Structure

    ''' <summary>
    ''' Like tagBitmapConfig, this holds only Integer fields, so copies never share state.
    ''' </summary>
    Public Structure tagOverlayBitmapConfig
        Public Output As Integer
        Public HZoom As Integer
        Public VZoom As Integer
        Public Position As Integer
        Public Transparency As Integer
        Public Red As Integer
        Public Green As Integer
        Public Blue As Integer
        Public Blending As Integer

        ''' <summary>
        ''' Clear leaves Output and Blending unchanged.
        ''' </summary>
        Public Sub Clear()
            Me.HZoom = 0
            Me.VZoom = 0
            Me.Position = 0
            Me.Transparency = 0
            Me.Red = 0
            Me.Green = 0
            Me.Blue = 0
        End Sub
    End Structure

    ''' <summary>
    ''' Name is a String, so it is Nothing on a newly declared structure until Clear or SetData
    ''' assigns it.
    ''' </summary>
    Public Structure tagTallyData
        Public Name As String
        Public No As Integer
        Public Kind As Integer
        Public Node1 As Integer
        Public Node2 As Integer
        Public Node3 As Integer

        ''' <summary>
        ''' Clear turns Name into an empty string rather than Nothing, and sets every numeric field
        ''' to 0.
        ''' </summary>
        Public Sub Clear()
            Me.Name = ""
            Me.No = 0
            Me.Kind = 0
            Me.Node1 = 0
            Me.Node2 = 0
            Me.Node3 = 0
        End Sub

        ''' <summary>
        ''' Overwrites all six fields in one call and copies each argument as given, with no range
        ''' or null checks, so passing Nothing leaves Name as Nothing.
        ''' </summary>
        Public Sub SetData(ByVal pName As String,
                           ByVal pNo As Integer,
                           ByVal pKind As Integer,
                           ByVal pNode1 As Integer,
                           ByVal pNode2 As Integer,
                           ByVal pNode3 As Integer)
            Me.Name = pName
            Me.No = pNo
            Me.Kind = pKind
            Me.Node1 = pNode1
            Me.Node2 = pNode2
            Me.Node3 = pNode3
        End Sub

    End Structure

    ''' <summary>
    ''' SendIP is an array, so copies of this structure share it. Clearing one copy changes the
    ''' address seen by the other.
    ''' </summary>
    Public Structure tagPortConfig
        ''' <summary>
        ''' Apart from SendIP, every field is an Integer or a String, so a copy of this structure
        ''' shares only the SendIP array.
        ''' </summary>
        Public Mode As Integer
        Public Format As Integer
        Public Http As Integer
        Public Port As Integer
        ''' <summary>
        ''' Nothing until Initialize runs; indexing it before then throws NullReferenceException.
        ''' </summary>
        Public SendIP() As Integer
        Public SendPort As Integer
        Public PJLink As Integer
        Public Pass As String
        Public OutBSCIConnect As Integer

        ''' <summary>
        ''' Must run before Clear, which writes into SendIP and throws on a fresh structure.
        ''' </summary>
        Public Sub Initialize()
            ' New Integer(3) gives four slots, indices 0 to 3, matching the four fixed writes in
            ' Clear. Calling Initialize again swaps in a new zero-filled array, which ends the
            ' sharing with earlier copies.
            Me.SendIP = New Integer(3) {}
        End Sub

        Public Sub Clear()
            Me.Mode = 0
            ' Clear sets non-zero defaults for Format, Port, SendIP, SendPort and PJLink, so a
            ' cleared value is not the all-zero state of a new structure.
            Me.Format = 12
            Me.Http = 0
            Me.Port = 1100
            Me.SendIP(0) = 192
            Me.SendIP(1) = 168
            Me.SendIP(2) = 1
            Me.SendIP(3) = 198
            Me.SendPort = 4352
            Me.PJLink = 1
            Me.Pass = ""
            Me.OutBSCIConnect = 0
        End Sub

    End Structure

    ''' <summary>
    ''' Has no array fields, so unlike most structures here it needs no allocation before Clear.
    ''' </summary>
    Public Structure tagMaker
        Public MakerNo As Integer
        Public MakerName As String

        ''' <summary>
        ''' Empty, so calling Initialize before or after Clear changes nothing.
        ''' </summary>
        Public Sub Initialize()

        End Sub

        Public Sub Clear()
            Me.MakerNo = 0
            Me.MakerName = ""
        End Sub

    End Structure

    Public Structure tagPJCommand
        Public MakerNo As Integer
        Public memo As String
        Public ascii As String
        Public size As Short
        Public dt() As String

        ''' <summary>
        ''' Must run before Clear, which walks dt by its length.
        ''' </summary>
        Public Sub Initialize()
            ' New String(29) gives 30 slots, indices 0 to 29. Clear loops to dt.Length - 1, so
            ' changing the size here needs no matching change there.
            Me.dt = New String(29) {}
        End Sub

        ''' <summary>
        ''' Every dt slot resets to "20", not to an empty string.
        ''' </summary>
        Public Sub Clear()
            Me.MakerNo = 0
            Me.memo = ""
            Me.ascii = ""
            Me.size = 0
            ' Because the bound comes from dt.Length, an unallocated dt throws
            ' NullReferenceException here rather than IndexOutOfRangeException.
            For li_Loop As Integer = 0 To Me.dt.Length - 1
                Me.dt(li_Loop) = "20"
            Next
        End Sub

    End Structure

    ''' <summary>
    ''' Mirrors tagPJCommand without MakerNo, with the same 30-slot dt and the same fill value in
    ''' Clear.
    ''' </summary>
    Public Structure tagPJRecvCommand
        Public memo As String
        Public ascii As String
        Public size As Short
        Public dt() As String

        ''' <summary>
        ''' Must run before Clear, because Clear reads dt.Length and dt is Nothing on a new
        ''' structure.
        ''' </summary>
        Public Sub Initialize()
            Me.dt = New String(29) {}
        End Sub

        Public Sub Clear()
            Me.memo = ""
            Me.ascii = ""
            Me.size = 0
            For li_Loop As Integer = 0 To Me.dt.Length - 1
                Me.dt(li_Loop) = "20"
            Next
        End Sub

    End Structure

    ''' <summary>
    ''' The arrays dt, cc, palse and recvcmd all start as Nothing, so Initialize has to run before
    ''' Clear or any indexing.
    ''' </summary>
    Public Structure tagCommand
        Public port As Long
        Public portNone As Integer
        Public portRS1 As Integer
        Public portRS2 As Integer
        Public portRS3 As Integer
        Public portRS4 As Integer
        Public portRS5 As Integer
        Public portRS6 As Integer
        Public portLAN1 As Integer
        Public portLAN2 As Integer
        Public portLAN3 As Integer
        Public portLAN4 As Integer
        Public portLAN5 As Integer
        Public portLAN6 As Integer
        Public portLAN7 As Integer
        Public portLAN8 As Integer
        Public portLAN9 As Integer
        Public portLAN10 As Integer   'チップ設定用
        Public portLAN11 As Integer
        Public portLAN12 As Integer
        Public portLAN13 As Integer
        Public portLAN14 As Integer
        Public portLAN15 As Integer
        Public portLAN16 As Integer   'チップ設定用
        Public portLoopBack As Integer
        Public portCC As Integer      'CC（共有島:部品No50000用)
        Public portCEC As Integer
        Public portString As String
        Public dray As Long
        Public drayString As String
        Public timeout As Long
        Public retrycount As Integer
        Public interval As Long
        Public over As Integer
        Public memo As String
        Public size As Short
        Public dt() As String
        Public cc() As Integer
        Public palse() As Integer
        Public recvcmd() As Integer
        Public CECCommand1 As Integer
        Public CECCommand2 As Integer
        Public CECCommand3 As Integer
        Public CECCommand4 As Integer
        Public CECCommand5 As Integer
        Public CECCommand6 As Integer
        Public CECCommand7 As Integer
        Public CECCommand8 As Integer
        Public CECStop As Integer
        Public Delimiter As String
        Public DelimiterFlag As Integer
        Public DisplayFlag As Integer

        ''' <summary>
        ''' Clear hard-codes bounds that depend on these sizes: 30 dt entries, and 9 cc and 9 palse
        ''' entries.
        ''' </summary>
        Public Sub Initialize()
            Me.dt = New String(29) {}
            Me.cc = New Integer(8) {}
            Me.palse = New Integer(8) {}
            ' New Integer(31) gives 32 slots. Clear never touches them, so they stay 0 from
            ' allocation or keep whatever was written into them.
            Me.recvcmd = New Integer(31) {}
        End Sub

        ''' <summary>
        ''' Clear does not reset recvcmd. portNone and CECStop default to 1, and every other port
        ''' and CEC field to 0.
        ''' </summary>
        Public Sub Clear()
            ' Numeric fields reset to 0 except portNone and CECStop. String fields reset to empty,
            ' except Delimiter, which resets to "00".
            Me.port = 0
            Me.portNone = 1
            Me.portRS1 = 0
            Me.portRS2 = 0
            Me.portRS3 = 0
            Me.portRS4 = 0
            Me.portRS5 = 0
            Me.portRS6 = 0
            Me.portLAN1 = 0
            Me.portLAN2 = 0
            Me.portLAN3 = 0
            Me.portLAN4 = 0
            Me.portLAN5 = 0
            Me.portLAN6 = 0
            Me.portLAN7 = 0
            Me.portLAN8 = 0
            Me.portLAN9 = 0
            Me.portLAN10 = 0
            Me.portLAN11 = 0
            Me.portLAN12 = 0
            Me.portLAN13 = 0
            Me.portLAN14 = 0
            Me.portLAN15 = 0
            Me.portLAN16 = 0
            Me.portLoopBack = 0
            Me.portCC = 0
            Me.portCEC = 0
            Me.portString = ""
            Me.dray = 0
            Me.drayString = ""
            Me.timeout = 0
            Me.retrycount = 0
            Me.interval = 0
            Me.over = 0
            Me.memo = ""
            Me.size = 0
            Me.CECCommand1 = 0
            Me.CECCommand2 = 0
            Me.CECCommand3 = 0
            Me.CECCommand4 = 0
            Me.CECCommand5 = 0
            Me.CECCommand6 = 0
            Me.CECCommand7 = 0
            Me.CECCommand8 = 0
            Me.CECStop = 1
            ' The fixed bound 29 is used instead of dt.Length. If Initialize shrinks dt, this loop
            ' throws IndexOutOfRangeException; if Initialize grows it, the extra slots stay
            ' Nothing.
            For li_Loop As Integer = 0 To 29
                Me.dt(li_Loop) = "20"
            Next
            ' cc defaults to 3 and palse to 0 for all nine entries.
            For li_Loop As Integer = 0 To 8
                Me.cc(li_Loop) = 3
            Next
            ' Integer arrays are already 0 when allocated, so this loop only matters when Clear
            ' runs after values have been written.
            For li_Loop As Integer = 0 To 8
                Me.palse(li_Loop) = 0
            Next
            Me.Delimiter = "00"
            Me.DelimiterFlag = 0
            Me.DisplayFlag = 0
        End Sub

    End Structure

    ''' <summary>
    ''' Unlike the other command structures, the flag fields judeg and PJLink here are Short rather
    ''' than Integer.
    ''' </summary>
    Public Structure tagRecvCommand
        Public memo As String
        Public size As Short
        Public judeg As Short
        Public PJLink As Short
        Public dt() As String
        Public mask() As String

        ''' <summary>
        ''' dt and mask are kept the same length, and Clear fills each over its own length.
        ''' </summary>
        Public Sub Initialize()
            Me.dt = New String(29) {}
            Me.mask = New String(29) {}
        End Sub

        ''' <summary>
        ''' judeg defaults to 1 and every mask entry to "FF".
        ''' </summary>
        Public Sub Clear()
            ' judeg resets to 1 while PJLink resets to 0, so a cleared value differs from a newly
            ' declared one, where both are 0.
            Me.judeg = 1
            Me.PJLink = 0
            Me.memo = ""
            Me.size = 0
            ' Each loop takes its bound from its own array, so dt and mask could differ in length
            ' without causing an index error here.
            For li_Loop As Integer = 0 To Me.dt.Length - 1
                Me.dt(li_Loop) = "20"
            Next
            For li_Loop As Integer = 0 To Me.mask.Length - 1
                Me.mask(li_Loop) = "FF"
            Next
        End Sub

    End Structure

    Public Structure tagCommandLink
        Public name As String
        Public memo As String
        Public id As Integer
        Public dt() As Short

        ''' <summary>
        ''' Clear assumes exactly 10 entries.
        ''' </summary>
        Public Sub Initialize()
            ' New Short(9) gives 10 entries, indices 0 to 9, which matches Clear's fixed bound of
            ' 9.
            Me.dt = New Short(9) {}
        End Sub

        ''' <summary>
        ''' Only dt is reset; name, memo and id keep their values.
        ''' </summary>
        Public Sub Clear()
            ' With a fixed bound of 9, a shorter dt throws IndexOutOfRangeException and a longer
            ' one leaves entries past index 9 unchanged.
            For li_Loop As Integer = 0 To 9
                Me.dt(li_Loop) = 0
            Next
        End Sub

        ''' <summary>
        ''' Leaves dt untouched.
        ''' </summary>
        Public Sub Setting(ByVal pName As String, ByVal pMemo As String, ByVal pID As Integer)
            ' Because Setting skips dt, a value can carry dt entries from an earlier use unless
            ' Clear is also called.
            Me.memo = pMemo
            Me.name = pName
            Me.id = pID
        End Sub

    End Structure

    ''' <summary>
    ''' Has no arrays, so Clear can safely run without Initialize, and a copy of this structure
    ''' shares nothing with the original.
    ''' </summary>
    Public Structure tagSlave
        Public Flag As Boolean
        Public SwitchingMode As Integer
        Public VideoCount As Integer
        Public AudioCount As Integer
        Public Video As Integer
        Public Audio As Integer
        Public Port As Integer
        Public Ch As Integer
        Public Ip1 As Integer
        Public Ip2 As Integer
        Public Ip3 As Integer
        Public Ip4 As Integer
        Public PortNo As Long

        ''' <summary>
        ''' Initialize and Clear assign exactly the same values. Neither one sets SwitchingMode, so
        ''' it keeps its current value, or 0 on a new structure.
        ''' </summary>
        Public Sub Initialize()
            Me.Flag = False

            Me.VideoCount = 0
            Me.AudioCount = 0
            Me.Video = 0
            Me.Audio = 0
            ' Port and Ch default to 1, Ip1 to Ip4 to 192, 168, 1, 197, and PortNo to 1100. The
            ' last part differs from the 198 that tagPortConfig.Clear writes into SendIP(3).
            Me.Port = 1
            Me.Ch = 1
            Me.Ip1 = 192
            Me.Ip2 = 168
            Me.Ip3 = 1
            Me.Ip4 = 197
            Me.PortNo = 1100
        End Sub

        Public Sub Clear()
            Me.Flag = False
            Me.VideoCount = 0
            Me.AudioCount = 0
            Me.Video = 0
            Me.Audio = 0
            Me.Port = 1
            Me.Ch = 1
            Me.Ip1 = 192
            Me.Ip2 = 168
            Me.Ip3 = 1
            Me.Ip4 = 197
            Me.PortNo = 1100
        End Sub

    End Structure

End Module
End Namespace
