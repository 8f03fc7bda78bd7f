' SwitcherStandIn: a stand-in for the switcher device, for running and testing the program without
' the device. It is not the device and not part of the program: a console program that listens on
' 127.0.0.1:<port> and answers the program's LAN protocol (lines "@XXX[,p1,...]" CR LF, one reply
' line per command) from a state table that the program's own set commands fill.
'   mono SwitcherStandIn.exe <port: 23, 1100 or 6000-6999> <model type 4..30, Module1.vb>
' It prints "listening" once it accepts connections. RS-232C is not stood in for.
'
' Replies
'  @GIV -> @GIV,<type>,<name>,<version>,<outputs>,<inputs>,<crosspoints>,<presets>,<windows>,<parallel 0|1>,<command 0|1>
'    (version 1.00; 2.00 on type 26, whose audio input then shows the howling suppressor);
'    type 16 adds the board of each group of four inputs 1..8, then outputs 1..8 (EX32_BOARDS: 1 digital,
'    2 analog, 0 none): digital and analog input boards, inputs 17-20 empty, outputs 29-32 analog.
'  @Sxx,... and the actions in ACTIONS -> stored, and the line echoed. A set line is stored as
'    records keyed by its first field (two for KEYS2), in groups of n fields for the codes in
'    SIZES (e.g. @SSL,out,dB,out,dB); a code in GLOBALS (e.g. @SIP,a,b,c,d) is one record.
'  @Gxx,k -> @Gxx,k,<fields of @Sxx,k> (all records whose key starts with k for KEYS2 codes);
'    what nothing has set yet is k (k,1 for KEYS2) and zeros (FACTORY values where 0 is out of
'    range, e.g. @GOB 100, @GGM 10 = gamma 1.0) up to the size in SIZES. A channel,value code
'    takes a key list (@GUP,1,2,3 -> 1,v,2,v,3,v); other queries of several fields are one key
'    (@GMI,1,3 -> @GMI,1,3,...).
'  @Gxx or @Gxx,0 -> [0,]the records of channels 1..N (N = outputs; inputs for the codes in
'    INPUTS); the codes in LISTS (@GIQ @GID @GAI @GFD @GSD) give only the values, channel 1..N.
'    @GLP lists LAN ports 1..8, @GDS displays 1..8 at most, @GTG @GUP @GTF the command keys
'    (10 on type 16, 9 on 17-26, 8 + outputs on S-series, else 8), @GPE @GTE the parallel / tally
'    pins 2-24 and 27-49 (the pins frmTally sets). Types 12-16 take @SCF,mode
'    (type 16 also @SCT,format) for port 1 alone: one record, answered without a port number.
'    @GAI lists the analog inputs only: from input 6 (types 4-9), 5 (12, 13), 4 (14, 15).
'  @GTD -> @GTD,<output>,<timing>,... (@SOT's timing; 2 while that is 0 = Auto, as no monitor is here).
'  @GSW -> @GSW,<video input of output 1..n>,<audio input of output 1..n>, 0 = off; @GPW (S-series)
'    the same for program outputs 1..2n (main 1, PinP 1, main 2, PinP 2, ...).
'  @GCM,n -> @GCM,n,v1,a1,v2,a2,... as @ECM wrote it (26-30: main windows, PinP windows, then a
'    PinP pattern per output, as their edit form sends it); @SCM,n[,name] stores the routing there and
'    @RCM,n recalls it (-1 = leave as is). @SPM,n[,name] / @RPM,n save / recall all but the memories.
'    @CPS,n / @PMS,n -> @CPS,n,<name> / @PMS,n,<name> as @SCM,n / @SPM,n named it (empty if none).
'  @GPR -> the window stacking order of @SPR, else 1..windows.
'  @GAV -> out,channel,dB for each output's levels (channels 1..4 on type 26, 1..2 on the S-series).
'  @GAU[,out] and @GMT are keyed by output (window on S-series): @GAU -> out,<priority of input 1..n>
'    per output as @SAU,out,p1,...,pn set it (0 = off at first).
'  @GMU -> @GMU,<startup memory set by @SMU, else 1>.
'  @MRW,m1,m2 -> @MRW,m1,m2,L0..L3,<state bytes>[,0 on type 26 and S-series],crcL,crcH (mCrcCalc);
'    the bytes are the table and the presets as UTF-8 lines "key=fields". @MRW,<dump> replaces
'    the state and is echoed; a wrong length or CRC answers @ERR,1.
'  @SBN,n -> echoed, then the BMP bytes are read by the size in their header -> "Bitmap update
'    complete" ("File format error" when they don't start with "BM", "File size error").
'  @GBD / @GBV / @GBY -> slot,value for the bitmap slots 1..n of @SBD,n,mode[,blocks...] (4 at
'    first): the blocks of the slot (128 shared out unless given), the blocks its bitmap uses
'    (64 KB each), 0 empty / 1 bitmap / 2 bitmap of 32 bits (an overlay). @SBN,n or @CAP,out,n
'    (a 1920x1080 frame of 24 bits) fills slot n. @SBB @SBT @SZO @SZT @SBL @SZP with a bitmap outside
'    the slots 1..n answer @ERR,1 and keep nothing.
'  Types 26-30 answer @GTD and the @GFF-type codes for 2 windows (main, PinP) per output.
'  S-series (27-30): outputs are numbered as the program renumbers them (odd n -> (n+1)/2, even
'    n -> n/2+200), and the @GFF-type replies give all first halves, then all second halves.
'  @OPT -> @OPT,<option board of the profile: 4 on type 10 = the B outputs 1B-4B and LAN ports 9-12>,
'    else @OPT,0. @SBI/@SBS/@SBG (the board's address, subnet, gateway) and @SLF,9..12 are kept as
'    any set command.
'  Type 25 (one output): @SOM,l,r,t,b is output 1's mask (@GOM[,1]); @SMR,sh,sv,ph,pv sets output 1's
'    size (@GOS,1) and position (@GOP,1), and @GMR answers sh,sv,ph,pv from them.
'  @GSS,ch,mode -> @GSS,ch,mode,<signal>,<format>,<audio>,<hdcp> for an input: a source is on
'    inputs 1 and 2 of every model (SOURCES: 1 HDMI 24 bit, 2 DVI, 1080p 60Hz), the other
'    inputs answer N (no signal); @GSS,ch,mode,,N (no format, not connected) for an output
'    (channels 11.., 33.. on type 16), as no monitor is connected here.
'  @GFS / @GPS -> fan,0,0 for fans 1..18 / supply,0 for supplies 1..3 (status OK, 0 rpm).
'  @SSK,n,s (the display buttons of types 26-30) is stored and sets display n's power as @SDS,n,s.
'  Any other code -> @ERR,1
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Namespace TordaFen
Module SwitcherStandIn
    ' type:name:outputs,inputs,windows[,option board] (crosspoints 9, presets 8)
    Const PROFILES = " 4:5401:4,9,4 5:5401SL:4,9,4 6:5402:4,9,4 7:5402SL:4,9,4 8:5403:4,9,4 9:5404:4,9,4 10:804FD:4,8,4,4 11:601:1,6,4 12:702:2,7,4 13:701:1,7,4 14:502:2,5,4 15:501:1,5,4 16:EX32:32,32,8 17:701UHD:1,7,8 18:702UHD:2,7,8 19:801UHD:1,8,8 20:802UHD:2,8,8 21:6203:3,8,4 22:6204:4,8,4 23:6206:6,8,8 24:6208:8,8,8 25:DFS-01UHD:1,1,1 26:701AMP:1,7,4 27:S72:2,7,4 28:S71:1,7,4 29:S52:2,5,4 30:S51:1,5,4 "
    ' Type 16: the boards of the input groups 1..8, then of the output groups 1..8, as @GIV ends.
    Const EX32_BOARDS = "1,2,1,2,0,1,2,1,1,1,1,1,1,1,1,2"
    ' Record sizes (key included) of the codes whose lines hold groups "channel,value(s)".
    Const SIZES = " SSL2 SAM2 SSO2 SAS2 SLY2 SED2 SVF2 SHF2 SDI2 SMD2 SDO2 SLO2 SSF2 SIQ2 SID2 SDS2 SSK2 SUP2 STL2 STF2 STG2 SLP2 SUM2 SBO2 SFF2 SFT2 SMT2 SOB2 SGM2 SBM2 SPB2 SAD2 SOT2 SEQ2 SDM2 SUY2 SEN2 SHR2 SDC2 SCE2 SVO2 SOA2 SAP2 SAR2 SOV2 SBR2 SHU2 SST2 SSU2 SDT2 SHE2 SIB2 SAI2 SHT2 SHS2 SHD2 SVS2 SVD2 SIS2 STK2 SIA2 SIE2 SHL2 SHZ2 SFL2 SCF2 SCT2 SAO2 SCH2 SAW2 SZM2 SPI2 SFA2 SPE2 STE2 SWV2 SOI2 SIN2 SAT3 SOP3 SOS3 SBT3 SBA3 STP3 SNP3 SNS3 STR3 SZO3 SBL3 SAV3 SZP3 SOC4 SBC4 SWC4 SCO4 SIC4 SHW4 SOM5 SNM5 SBB5 SFX5 SCS6 SZT6 SMI6 SAQ4 "
    ' Codes without channel key, with their field counts.
    Private GLOBALS As String = " SIT1 SIP4 SSB4 SGW4 SBI4 SBS4 SBG4 SMU1 SLS1 SBZ1 SPS1 SLM6 SCD1 SSM1 SOR1 SPV1 SPP1 SPL1 SPN1 SPT1 SFP2 SVT2 SVP2 SPR1 SCI1 SCR1 SCQ1 SBD1 SLR1 SMR1 "
    ' Codes keyed by their first two fields.
    Const KEYS2 = " SMI SAV SES SBB SBT SBA SZO SZT SBL SZP SAQ "
    Const LISTS = " SIQ SID SAI SFD SSD "
    Const INPUTS = " SBR SCO SHU SST SSU SDT SHE SIQ SAI SID SIB SIC SFX SFL SIN SED SVF SHF SHL SHZ SDI SAF SSP SSO SAS SSD SLY SHT SHS SHD SVS SVD SIS SSM STK SIO SLR SMR SCS SAQ SHW SAW SAP SAR SOV SNP SNS SNM SIA SIE "
    Const POSITIONS = " GFF GFT GMT GOB GGM GBM GBO GOP GOU GOS GUM GPB "
    Const ACTIONS = " RCM RPM ECM CPS PMS DEC EXC CAP ODC OAS IAS IDC HAU PDE TDE AIS AIT IOS RME "
    Const MEMORIES = " ECM SCM SPM SEC SRC SCC "
    ' Factory values of the codes whose 0 is out of range (brightness, output brightness and gamma
    ' 1.0, overscan, switching speed, speakers, output and input size and mask = the 800x600 timing
    ' @GTD reports, video wall type and position), in turn for the fields of a record.
    Const FACTORY = " SBR100 SIB100 SOB100 SGM10 SOV100 SFT100 SSP2 SOS800/600 SNS800/600 SOM0/800/0/600 SNM0/800/0/600 SVT1 SVP1 "
    ' @GSS of the inputs with a source, from input 1: signal (H24 HDMI 24 bit, D DVI), format, audio, HDCP.
    Private ReadOnly SOURCES As String() = {"H24,1080p 60Hz,48kHz,ON", "D,1080p 60Hz,---,OFF"}

    Private mType, mOut, mIn, mWin As Integer
    Private mName As String
    ' "SCO|3" -> {"3","10","20","30"}; "RV|o" / "RA|o" -> video / audio input routed to output o
    Private mTable As New Dictionary(Of String, String())
    Private ReadOnly mPresets As New Dictionary(Of String, Dictionary(Of String, String()))
    Private ReadOnly mLock As New Object

    Sub Main(args() As String)
        Dim port As Integer, p As Integer = -1
        If args.Length = 2 AndAlso Integer.TryParse(args(0), port) AndAlso Integer.TryParse(args(1), mType) Then p = PROFILES.IndexOf(" " & mType & ":")
        If p < 0 OrElse Not (port = 23 OrElse port = 1100 OrElse (port >= 6000 AndAlso port <= 6999)) Then
            Console.Error.WriteLine("usage: SwitcherStandIn.exe <port: 23, 1100, 6000-6999> <model type 4-30>")
            Environment.Exit(2)
        End If
        Dim f = PROFILES.Substring(p + 1).Split(" "c)(0).Split(":"c)
        mName = If(mType = 25, f(1), "IXMETOR-" & f(1))
        Dim c = f(2).Split(","c)
        mOut = c(0) : mIn = c(1) : mWin = c(2)
        mTable("OPT|") = {If(c.Length > 3, c(3), "0")}
        If mType >= 12 AndAlso mType <= 16 Then GLOBALS &= If(mType = 16, "SCF1 SCT1 ", "SCF1 ")
        ' @GLM answers as many keys as frmKeyLock sends for the model (6 on types 21-24).
        Select Case mType
            Case 12 To 15 : GLOBALS = GLOBALS.Replace(" SLM6 ", " SLM4 ")
            Case 16 To 20, 27 To 30 : GLOBALS = GLOBALS.Replace(" SLM6 ", " SLM5 ")
            Case 26 : GLOBALS = GLOBALS.Replace(" SLM6 ", " SLM8 ")
            Case 4 To 11, 25 : GLOBALS = GLOBALS.Replace(" SLM6 ", " SLM7 ")
        End Select
        ' The unit's own address (@GIP) is the one it listens on until @SIP sets another.
        mTable("SIP|") = {"127", "0", "0", "1"}
        ' The rotary encoder step (@GPP) runs 1..50; it starts at 1.
        mTable("SPP|") = {"1"}
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening")
        Console.Out.Flush()
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            t.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient)
        client.NoDelay = True
        Dim s = client.GetStream()
        Dim buf As New List(Of Byte)
        Try
            Do
                Dim lf = buf.IndexOf(10)
                If lf < 0 Then
                    If Not Fill(s, buf) Then Exit Do
                    Continue Do
                End If
                Dim line = Encoding.Default.GetString(buf.ToArray(), 0, lf).Trim()
                buf.RemoveRange(0, lf + 1)
                If line = "" Then Continue Do
                Dim reply As String
                SyncLock mLock
                    reply = Answer(line)
                End SyncLock
                Send(s, reply)
                If reply.StartsWith("@SBN") Then Send(s, TakeBitmap(s, buf, reply))
            Loop
        Catch ex As Exception
            Console.Error.WriteLine("connection closed: " & ex.Message)
        End Try
        client.Close()
    End Sub

    Private Function Fill(s As NetworkStream, buf As List(Of Byte)) As Boolean
        Dim b(65535) As Byte
        Dim n = s.Read(b, 0, b.Length)
        If n <= 0 Then Return False
        buf.AddRange(b.Take(n))
        Return True
    End Function

    Private Sub Send(s As NetworkStream, text As String)
        Dim b = Encoding.Default.GetBytes(text & vbCrLf)
        s.Write(b, 0, b.Length)
    End Sub

    ' The BMP follows @SBN,n with no framing; its size is the 32-bit value at bytes 2-5.
    Private Function TakeBitmap(s As NetworkStream, buf As List(Of Byte), line As String) As String
        If Not Need(s, buf, 2) Then Return ""
        If buf(0) <> 66 OrElse buf(1) <> 77 Then Return Drain(s, buf, "File format error")
        If Not Need(s, buf, 6) Then Return ""
        Dim size = BitConverter.ToInt32(buf.ToArray(), 2)
        If size < 26 OrElse size > 64 * 1024 * 1024 Then Return Drain(s, buf, "File size error")
        If Not Need(s, buf, size) Then Return ""
        Dim bits = If(size >= 30, BitConverter.ToInt16(buf.ToArray(), 28), 0)
        buf.RemoveRange(0, size)
        SyncLock mLock
            mTable("SBN|" & Mid(line, 6)) = {Mid(line, 6), size, bits}
        End SyncLock
        Return "Bitmap update complete"
    End Function

    Private Function Need(s As NetworkStream, buf As List(Of Byte), n As Integer) As Boolean
        Do While buf.Count < n
            If Not Fill(s, buf) Then Return False
        Loop
        Return True
    End Function

    ' Drops the rest of a refused file: whatever arrives until the line is quiet for half a second.
    Private Function Drain(s As NetworkStream, buf As List(Of Byte), msg As String) As String
        Do
            buf.Clear()
            Thread.Sleep(500)
            If Not s.DataAvailable Then Return msg
            Fill(s, buf)
        Loop
    End Function

    Private Function IsS() As Boolean
        Return mType >= 27 AndAlso mType <= 30
    End Function

    ' Output o as the program numbers it on the wire.
    Private Function Dev(o As Integer) As Integer
        If Not IsS() Then Return o
        Return If(o Mod 2 = 1, (o + 1) \ 2, o \ 2 + 200)
    End Function

    ' The @SBD record (slot count, mode, blocks...); 4 slots at first.
    Private Function BitmapSlots() As String()
        Return If(mTable.ContainsKey("SBD|"), mTable("SBD|"), {"4", "0"})
    End Function

    Private Function SizeOf(table As String, code As String) As Integer
        Dim p = table.IndexOf(" " & code)
        Return If(p < 0, 0, Val(table.Substring(p + 4, 1)))
    End Function

    ' The record of key k (or all records whose key starts with k), else k and zeros.
    Private Function Rec(code As String, k As String) As String()
        Dim r As String() = Nothing
        If mTable.TryGetValue(code & "|" & k, r) Then Return r
        r = mTable.Where(Function(e) e.Key.StartsWith(code & "|" & k & ",")).SelectMany(Function(e) e.Value).ToArray()
        If r.Length > 0 Then Return r
        Dim d = k.Split(","c).ToList()
        If d.Count = 1 AndAlso KEYS2.Contains(" " & code & " ") Then d.Add("1")
        Dim p = FACTORY.IndexOf(" " & code), n = d.Count
        Dim v = If(p < 0, {"0"}, FACTORY.Substring(p + 4).Split(" "c)(0).Split("/"c))
        Do
            d.Add(v((d.Count - n) Mod v.Length))
        Loop While d.Count < If(code = "SAU", mIn + 1, SizeOf(SIZES, code))
        Return d.ToArray()
    End Function

    ' The input routed to output o (0 = off until something routes it).
    ' A memory holds one video,audio pair per output; on types 26-30 the main windows, then the PinP
    ' windows (program outputs 1, 3, .. then 2, 4, ..), then a PinP pattern per output.
    Private Function MemoryWindows() As Integer
        Return If(mType >= 26, 2 * mOut, mOut)
    End Function

    Private Function MemoryOutput(j As Integer) As Integer
        Return If(mType < 26, j, If(j <= mOut, 2 * j - 1, 2 * (j - mOut)))
    End Function

    Private Function Routed(kind As String, o As Integer) As String
        Dim r As String() = Nothing
        Return If(mTable.TryGetValue(kind & Dev(o), r), r(0), "0")
    End Function

    Private Function Answer(line As String) As String
        If line.Length < 4 OrElse line(0) <> "@"c OrElse (line.Length > 4 AndAlso line(4) <> ","c) Then Return "@ERR,1"
        Dim code = line.Substring(1, 3)
        Dim f = If(line.Length > 5, line.Substring(5).Split(","c), New String() {})
        Try
            Select Case code
                Case "GIV"
                    Return String.Join(",", "@GIV", mType, mName, If(mType = 26, "2.00", "1.00"), mOut, mIn, 9, 8, mWin, 1, 1) & If(mType = 16, "," & EX32_BOARDS, "")
                Case "GTD"
                    Return "@GTD," & String.Join(",", Enumerable.Range(1, If(mType >= 26, 2 * mOut, mOut)).Select(Function(o) Dev(o) & "," & Math.Max(2, Val(Rec("SOT", CStr(Dev(o)))(1)))))
                Case "GSW", "GPW"
                    Dim v As New List(Of String), a As New List(Of String)
                    For o = 1 To If(code = "GPW", 2 * mOut, mOut)
                        v.Add(Routed("RV|", o))
                        a.Add(Routed("RA|", o))
                    Next
                    Return "@" & code & "," & String.Join(",", v.Concat(a))
                Case "SSW", "SPW", "SSV", "SSA"
                    For i = 0 To f.Length - 2 Step 2
                        If code <> "SSA" Then mTable("RV|" & f(i + 1)) = {f(i)}
                        If code <> "SSV" Then mTable("RA|" & f(i + 1)) = {f(i)}
                    Next
                Case "OPT"
                    Return "@OPT," & mTable("OPT|")(0)
                Case "SOM", "SMR", "GMR"
                    If code = "GMR" Then Return If(mType = 25, "@GMR," & String.Join(",", Rec("SOS", "1").Skip(1).Concat(Rec("SOP", "1").Skip(1))), Query(code, f))
                    If mType <> 25 Then
                        Store(code, f)
                    ElseIf code = "SOM" Then
                        Store(code, If(f.Length = 4, {"1"}.Concat(f).ToArray(), f))
                    Else
                        Store("SOS", {"1", f(0), f(1)})
                        Store("SOP", {"1", f(2), f(3)})
                    End If
                Case "SSK"
                    Store(code, f)
                    If mType >= 26 Then Store("SDS", f)
                Case "GSS"
                    Dim ch = CInt(Val(f(0)))
                    If ch > If(mType = 16, 32, 10) Then Return "@GSS," & f(0) & "," & f(1) & ",,N"
                    Return "@GSS," & f(0) & "," & f(1) & "," & If(ch >= 1 AndAlso ch <= SOURCES.Length, SOURCES(ch - 1), "N")
                Case "GFS", "GPS"
                    ' Unit status as tagStatus holds it: fans 1..18 "fan,status,rpm", supplies 1..3
                    ' "supply,status"; no fan or supply is here, so status 0 (OK) and 0 rpm.
                    Return "@" & code & "," & String.Join(",", Enumerable.Range(1, If(code = "GFS", 18, 3)).Select(Function(i) i & If(code = "GFS", ",0,0", ",0")))
                Case "GMU"
                    ' The startup memory is 1 until @SMU sets another (memories count from 1).
                    Return "@GMU," & If(mTable.ContainsKey("SMU|"), mTable("SMU|")(0), "1")
                Case "CPS", "PMS"
                    Dim r As String() = Nothing
                    mTable.TryGetValue(If(code = "CPS", "SCM|", "SPM|") & f(0), r)
                    Return "@" & code & "," & f(0) & "," & If(r Is Nothing, "", String.Join(",", r.Skip(1)))
                Case "SCM"
                    Store(code, f)
                    Dim m As New List(Of String) From {f(0)}
                    For j = 1 To MemoryWindows()
                        m.Add(Routed("RV|", MemoryOutput(j)))
                        m.Add(Routed("RA|", MemoryOutput(j)))
                    Next
                    If mType >= 26 Then m.AddRange(Enumerable.Repeat("0", mOut))
                    mTable("ECM|" & f(0)) = m.ToArray()
                Case "RCM"
                    Dim m = Rec("ECM", f(0))
                    For j = 1 To Math.Min(MemoryWindows(), (m.Length - 1) \ 2)
                        If m(2 * j - 1) <> "-1" Then mTable("RV|" & Dev(MemoryOutput(j))) = {m(2 * j - 1)}
                        If m(2 * j) <> "-1" Then mTable("RA|" & Dev(MemoryOutput(j))) = {m(2 * j)}
                    Next
                Case "SPM"
                    Store(code, f)
                    mPresets(f(0)) = mTable.Where(Function(e) Not IsMemory(e.Key)).ToDictionary(Function(e) e.Key, Function(e) e.Value)
                Case "RPM"
                    Dim p As Dictionary(Of String, String()) = Nothing
                    If mPresets.TryGetValue(f(0), p) Then
                        For Each k In mTable.Keys.Where(Function(x) Not IsMemory(x)).ToList() : mTable.Remove(k) : Next
                        For Each e In p : mTable(e.Key) = e.Value : Next
                    End If
                Case "DEC"
                    mTable.Remove(If(Val(f(0)) > 100, "SRC|" & (Val(f(0)) - 100), "SEC|" & f(0)))
                Case "MRW"
                    Return If(f.Length = 2, Dump(f), Restore(line, f))
                Case "GPR"
                    If Not mTable.ContainsKey("SPR|") Then Return "@GPR," & String.Join(",", Enumerable.Range(1, mWin))
                    Return Query(code, f)
                Case "CAP"
                    mTable("SBN|" & f(1)) = {f(1), "6220854", "24"}
                Case "GBD", "GBV", "GBY"
                    Dim d = BitmapSlots()
                    Dim r As New List(Of String)
                    For i = 1 To CInt(d(0))
                        Dim b As String() = Nothing, blocks = If(d.Length > i + 1, CInt(d(i + 1)), 128 \ CInt(d(0)))
                        mTable.TryGetValue("SBN|" & i, b)
                        r.Add(i)
                        r.Add(If(code = "GBD", blocks, If(b Is Nothing OrElse b.Length < 3, 0, If(code = "GBV", Math.Min(blocks, (CInt(b(1)) + 65535) \ 65536), If(b(2) = "32", 2, 1)))))
                    Next
                    Return "@" & code & "," & String.Join(",", r)
                Case "SBB", "SBT", "SZO", "SZT", "SBL", "SZP"
                    ' Groups output,bitmap,...: a bitmap outside the unit's slots 1..n (@SBD) is wrong input, kept nowhere.
                    Dim g = SizeOf(SIZES, code), n = Val(BitmapSlots()(0))
                    If f.Where(Function(x, i) i Mod g = 1).Any(Function(b) Val(b) < 1 OrElse Val(b) > n) Then Return "@ERR,1"
                    Store(code, f)
                Case Else
                    If code(0) = "G"c Then Return Query(code, f)
                    If code(0) <> "S"c AndAlso Not ACTIONS.Contains(" " & code & " ") Then Return "@ERR,1"
                    Store(code, f)
            End Select
        Catch ex As Exception
            Return "@ERR,1"
        End Try
        Return line
    End Function

    Private Function IsMemory(key As String) As Boolean
        Return MEMORIES.Contains(" " & key.Substring(0, 3) & " ")
    End Function

    Private Sub Store(code As String, f() As String)
        If f.Length = 0 OrElse SizeOf(GLOBALS, code) > 0 Then
            mTable(code & "|") = f
            Return
        End If
        Dim g = SizeOf(SIZES, code)
        If g = 0 OrElse f.Length Mod g <> 0 Then g = f.Length
        Dim w = If(KEYS2.Contains(" " & code & " "), 2, 1)
        For i = 0 To f.Length - 1 Step g
            mTable(code & "|" & String.Join(",", f.Skip(i).Take(w))) = f.Skip(i).Take(g).ToArray()
        Next
    End Sub

    ' The records an "all" query lists: LAN ports 1..8, displays 1..8 at most, the command keys as the
    ' program sends them, parallel / tally pins up to 49 (Query keeps 2-24, 27-49), else one per input
    ' (INPUTS), window (POSITIONS on 26-30) or output.
    Private Function KeyCount(sc As String, code As String) As Integer
        Select Case sc
            Case "SLP" : Return 8
            Case "SDS" : Return Math.Min(mOut, 8)
            Case "STG", "SUP", "STF" : Return If(mType = 16, 10, If(IsS(), 8 + mOut, If(mType >= 17, 9, 8)))
            Case "SPE", "STE" : Return 49
        End Select
        If INPUTS.Contains(" " & sc & " ") Then Return mIn
        Return If(POSITIONS.Contains(" " & code & " ") AndAlso mType >= 26, 2 * mOut, mOut)
    End Function

    Private Function Query(code As String, f() As String) As String
        Dim sc = If(code = "GCM", "ECM", "S" & code.Substring(1))
        Dim r As New List(Of String)
        If f.Length > 1 AndAlso SizeOf(SIZES, sc) = 2 Then
            For Each k In f : r.AddRange(Rec(sc, k)) : Next
        ElseIf f.Length > 0 AndAlso (f(0) <> "0" OrElse f.Length > 1 OrElse mTable.ContainsKey(sc & "|0")) Then
            r.AddRange(Rec(sc, String.Join(",", f)))
        ElseIf mTable.ContainsKey(sc & "|") OrElse SizeOf(GLOBALS, sc) > 0 Then
            r.AddRange(f)
            r.AddRange(If(mTable.ContainsKey(sc & "|"), mTable(sc & "|"), Enumerable.Repeat(If(FACTORY.Contains(" " & sc), FACTORY.Split({" " & sc}, StringSplitOptions.None)(1).Split(" "c)(0), "0"), SizeOf(GLOBALS, sc))))
        Else
            r.AddRange(f)
            Dim pos = IsS() AndAlso POSITIONS.Contains(" " & code & " ")
            Dim keys = Enumerable.Range(1, KeyCount(sc, code)).Select(Function(o) CStr(If(pos, Dev(o), o))).ToList()
            keys.AddRange(mTable.Keys.Where(Function(k) k.StartsWith(sc & "|")).Select(Function(k) k.Substring(4).Split(","c)(0)).Distinct().Except(keys).OrderBy(Function(k) Val(k)).ToList())
            If sc = "SPE" OrElse sc = "STE" Then keys = keys.Where(Function(k) Val(k) >= 2 AndAlso Val(k) <> 25 AndAlso Val(k) <> 26).ToList()
            ' @GAV lists every level of each output: 4 on type 26 (digital, analog, speakers), else 2.
            If sc = "SAV" Then keys = keys.SelectMany(Function(k) Enumerable.Range(1, If(mType = 26, 4, 2)).Select(Function(c) k & "," & c)).ToList()
            If sc = "SAI" AndAlso mType <= 15 Then keys = keys.Where(Function(k) Val(k) > If(mType >= 14, 3, If(mType >= 12, 4, 5))).ToList()
            Dim body As New List(Of String)
            For Each k In keys
                Dim one = Rec(sc, k)
                If LISTS.Contains(" " & sc & " ") Then body.Add(If(one.Length > 1, one(1), "0")) Else body.AddRange(one)
            Next
            If pos AndAlso body.Count Mod (2 * mOut) = 0 Then
                ' All first halves of the per-output groups, then all second halves.
                Dim n = body.Count \ (2 * mOut)
                Dim h As New List(Of String), v As New List(Of String)
                For o = 0 To mOut - 1
                    h.AddRange(body.Skip(o * 2 * n).Take(n))
                    v.AddRange(body.Skip(o * 2 * n + n).Take(n))
                Next
                body = h.Concat(v).ToList()
            End If
            r.AddRange(body)
        End If
        Return "@" & code & If(r.Count > 0, "," & String.Join(",", r), "")
    End Function

    ' CRC-16 as Module1.BackupAndSettingsFile.vb mCrcCalc: poly &H1021, start 0, each data bit (MSB
    ' first) enters the low bit after the polynomial step.
    Private Function Crc(p As List(Of Integer)) As Integer
        Dim c = 0
        For Each d In p
            For i = 0 To 7
                Dim top = (c And &H8000) <> 0
                c = (c << 1) And &HFFFF
                If top Then c = c Xor &H1021
                If ((d << i) And &H80) <> 0 Then c = c Xor 1
            Next
        Next
        Return c
    End Function

    ' Backup: the whole table as text lines "key=fields", sent as decimal bytes with length and CRC.
    Private Function Dump(f() As String) As String
        ' Preset n's entries are lines "#n key=fields".
        Dim lines = mTable.Select(Function(e) e.Key & "=" & String.Join(",", e.Value)).Concat(
            mPresets.SelectMany(Function(pr) pr.Value.Select(Function(e) "#" & pr.Key & " " & e.Key & "=" & String.Join(",", e.Value))))
        Dim data = Encoding.UTF8.GetBytes(String.Join(vbLf, lines))
        Dim p = BitConverter.GetBytes(data.Length).Concat(data).Select(Function(b) CInt(b)).ToList()
        If mType = 26 OrElse IsS() Then p.Add(0)
        Dim c = Crc(p)
        Return "@MRW," & f(0) & "," & f(1) & "," & String.Join(",", p) & "," & (c And 255) & "," & (c >> 8)
    End Function

    Private Function Restore(line As String, f() As String) As String
        Dim n = CLng(f(2)) + CLng(f(3)) * 256 + CLng(f(4)) * 65536 + CLng(f(5)) * 16777216
        If f.Length <> n + 8 + If(mType = 26 OrElse IsS(), 1, 0) Then Return "@ERR,1"
        Dim p = f.Skip(2).Take(f.Length - 4).Select(Function(x) CInt(x)).ToList()
        If Crc(p) <> CInt(f(f.Length - 2)) + 256 * CInt(f(f.Length - 1)) Then Return "@ERR,1"
        Dim text = Encoding.UTF8.GetString(p.Skip(4).Take(CInt(n)).Select(Function(x) CByte(x)).ToArray())
        mTable = New Dictionary(Of String, String())
        mPresets.Clear()
        For Each l In text.Split(ChrW(10))
            Dim eq = l.IndexOf("="c), sp = l.IndexOf(" "c)
            If eq <= 0 Then Continue For
            Dim t = mTable
            If l.StartsWith("#") AndAlso sp > 0 AndAlso sp < eq Then
                If Not mPresets.ContainsKey(l.Substring(1, sp - 1)) Then mPresets(l.Substring(1, sp - 1)) = New Dictionary(Of String, String())
                t = mPresets(l.Substring(1, sp - 1))
            Else
                sp = -1
            End If
            t(l.Substring(sp + 1, eq - sp - 1)) = l.Substring(eq + 1).Split(","c)
        Next
        Return line
    End Function
End Module
End Namespace
