' Applies the stored names and on/off settings to the main panel for the current machine model.
' The panel shows up to four outputs, each with nine channel buttons and an OFF button. LoadName
' runs in a fixed order. It first sizes the form and shows one to four output rows according to
' stMachineType. It then sets captions from the stName table and sets visibility from stCheck, and
' after that applies the per-output stOutputMax/wDisplayOutputFlag rules. It then hides sources
' the model lacks and finally hands off to IXMETOR_SSeriesMainFormLoader.LoadName. Later steps
' overwrite the Visible values set by earlier ones, so moving a block changes which rule wins.
Imports System.IO.Ports

Namespace TordaFen
Partial Public Class frmMainPanel
    Inherits Form

    ''' <summary>
    ''' Reads stName, stCheck, stMachineType, stOutputMax, stPresetMax, wDisplayOutputFlag and
    ''' gVideoFunction.ModeSelect directly, so these should hold current values before the call.
    ''' Each call recomputes the whole panel from them.
    ''' </summary>
    Public Sub LoadName()
        ' Entry 0 of stName is the window title. The other entries used below come in pairs (upper
        ' line, lower line).
        Me.Text = stName(0)

        ' Sets the form layout per model. It chooses how many output rows are visible and places
        ' pnlBG just under the last visible row. A model that matches no Case keeps its current
        ' layout and row visibility unchanged.
        Select Case stMachineType
            ' Single-output models: only row 1 is shown. For example, with pnlCrossPoint.Top = 30,
            ' pnlOut1BG.Top = 40 and pnlOut1BG.Height = 100, pnlBG.Top = 30 + 40 + 100 + 6 = 176.
            Case IXMETOR_5401, IXMETOR_5401SL, IXMETOR_601, IXMETOR_701, IXMETOR_501, IXMETOR_701UHD, IXMETOR_801UHD
                lblOut1Name.Visible = True
                pnlOut1BG.Visible = True
                lblOut2Name.Visible = False
                pnlOut2BG.Visible = False
                lblOut3Name.Visible = False
                pnlOut3BG.Visible = False
                lblOut4Name.Visible = False
                pnlOut4BG.Visible = False

                pnlBG.Top = pnlCrossPoint.Top + pnlOut1BG.Top + pnlOut1BG.Height + 6
                ' Form height is the bottom of pnlBG plus the 6-pixel gap, the status and menu
                ' strip heights, and 30 more pixels. Continuing the example, with pnlBG.Height =
                ' 200, StatusStrip 22 and MenuStrip 24, the height is 176 + 200 + 6 + 22 + 24 + 30
                ' = 458.
                Me.Height = pnlBG.Top + pnlBG.Height + 6 + StatusStrip1.Height + MenuStrip1.Height + 30
            ' Lays out two rows exactly like the two-output models below. This model stays a
            ' separate Case because the code further down gives it its own captions and audio
            ' handling.
            Case IXMETOR_701AMP
                lblOut1Name.Visible = True
                pnlOut1BG.Visible = True
                lblOut2Name.Visible = True
                pnlOut2BG.Visible = True
                lblOut3Name.Visible = False
                pnlOut3BG.Visible = False
                lblOut4Name.Visible = False
                pnlOut4BG.Visible = False

                ' pnlBG is anchored to the bottom of row 2, so row 1's height does not enter this
                ' sum directly.
                pnlBG.Top = pnlCrossPoint.Top + pnlOut2BG.Top + pnlOut2BG.Height + 6
                Me.Height = pnlBG.Top + pnlBG.Height + 6 + StatusStrip1.Height + MenuStrip1.Height + 30
            Case IXMETOR_5402, IXMETOR_5402SL, IXMETOR_702, IXMETOR_502, IXMETOR_702UHD, IXMETOR_802UHD
                lblOut1Name.Visible = True
                pnlOut1BG.Visible = True
                lblOut2Name.Visible = True
                pnlOut2BG.Visible = True
                lblOut3Name.Visible = False
                pnlOut3BG.Visible = False
                lblOut4Name.Visible = False
                pnlOut4BG.Visible = False

                pnlBG.Top = pnlCrossPoint.Top + pnlOut2BG.Top + pnlOut2BG.Height + 6
                Me.Height = pnlBG.Top + pnlBG.Height + 6 + StatusStrip1.Height + MenuStrip1.Height + 30
            ' Three rows are shown, and pnlBG sits under row 3.
            Case IXMETOR_5403
                lblOut1Name.Visible = True
                pnlOut1BG.Visible = True
                lblOut2Name.Visible = True
                pnlOut2BG.Visible = True
                lblOut3Name.Visible = True
                pnlOut3BG.Visible = True
                lblOut4Name.Visible = False
                pnlOut4BG.Visible = False

                pnlBG.Top = pnlCrossPoint.Top + pnlOut3BG.Top + pnlOut3BG.Height + 6
                Me.Height = pnlBG.Top + pnlBG.Height + 6 + StatusStrip1.Height + MenuStrip1.Height + 30
            ' Rows 1 to 3 are always shown for this model. Row 4 appears only when ModeSelect
            ' equals 1.
            Case IXMETOR_6203
                lblOut1Name.Visible = True
                pnlOut1BG.Visible = True
                lblOut2Name.Visible = True
                pnlOut2BG.Visible = True
                lblOut3Name.Visible = True
                pnlOut3BG.Visible = True
                lblOut4Name.Visible = IIf(gVideoFunction.ModeSelect = 1, True, False)
                pnlOut4BG.Visible = IIf(gVideoFunction.ModeSelect = 1, True, False)

                ' IIf picks the bottom edge of row 4 when ModeSelect is 1 and of row 3 otherwise.
                ' For example, with row 3 at Top 240 and Height 100 and row 4 at Top 360, the
                ' mode-0 result is pnlCrossPoint.Top + 340 + 6.
                pnlBG.Top = pnlCrossPoint.Top + IIf(gVideoFunction.ModeSelect = 1, pnlOut4BG.Top + pnlOut4BG.Height, pnlOut3BG.Top + pnlOut3BG.Height) + 6
                Me.Height = pnlBG.Top + pnlBG.Height + 6 + StatusStrip1.Height + MenuStrip1.Height + 30

            ' All four rows are shown. Position and height are not computed here; they are taken
            ' from the stored stpnlBGTop and stheight values.
            Case TELVATO, IXMETOR_804FD, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                lblOut1Name.Visible = True
                pnlOut1BG.Visible = True
                lblOut2Name.Visible = True
                pnlOut2BG.Visible = True
                lblOut3Name.Visible = True
                pnlOut3BG.Visible = True
                lblOut4Name.Visible = True
                pnlOut4BG.Visible = True

                pnlBG.Top = stpnlBGTop
                Me.Height = stheight
        End Select

        ' This model uses fixed resource strings for its two video row labels instead of the
        ' stName entries.
        If (stMachineType = IXMETOR_701AMP) Then
            lblOut1Name.Text = My.Resources.Resources.Main
            lblOut2Name.Text = My.Resources.Resources.PinP
        Else
            ' Each label passes two consecutive stName entries, flag 0 and the output number 1 to
            ' 4. Output n reads entries 235 + 2n and 236 + 2n, so output 1 reads 237/238.
            lblOut1Name.Text = VideoAudioSetName(stName(237), stName(238), 0, 1)
            lblOut2Name.Text = VideoAudioSetName(stName(239), stName(240), 0, 2)
            lblOut3Name.Text = VideoAudioSetName(stName(241), stName(242), 0, 3)
            lblOut4Name.Text = VideoAudioSetName(stName(243), stName(244), 0, 4)
        End If
        ' The audio-side labels follow the same split: fixed resource strings for this model,
        ' stName pairs for all others.
        If (stMachineType = IXMETOR_701AMP) Then
            lblNameOut1.Text = My.Resources.Resources.STR_DIGITAL
            lblNameOut2.Text = My.Resources.Resources.STR_ANALOG
            lblNameOut3.Text = My.Resources.Resources.Speaker1
            lblNameOut4.Text = My.Resources.Resources.Speaker2
        Else
            ' Same call shape as the video labels, but with flag 1. Output n reads entries 243 +
            ' 2n and 244 + 2n, so output 4 reads 251/252.
            lblNameOut1.Text = VideoAudioSetName(stName(245), stName(246), 1, 1)
            lblNameOut2.Text = VideoAudioSetName(stName(247), stName(248), 1, 2)
            lblNameOut3.Text = VideoAudioSetName(stName(249), stName(250), 1, 3)
            lblNameOut4.Text = VideoAudioSetName(stName(251), stName(252), 1, 4)
        End If

        ' lblDisplay and lblDisplay1 both pass output number 1, but they read different stName
        ' pairs (269/270 and 271/272).
        lblDisplay.Text = VideoAudioSetName(stName(269), stName(270), 0, 1)
        lblDisplay1.Text = VideoAudioSetName(stName(271), stName(272), 0, 1)
        lblDisplay2.Text = VideoAudioSetName(stName(273), stName(274), 0, 2)
        lblDisplay3.Text = VideoAudioSetName(stName(275), stName(276), 0, 3)
        lblDisplay4.Text = VideoAudioSetName(stName(277), stName(278), 0, 4)

        btnOut1Ch1.Text = stName(1) + vbCrLf + stName(2)
        btnOut1Ch2.Text = stName(3) + vbCrLf + stName(4)
        btnOut1Ch3.Text = stName(5) + vbCrLf + stName(6)
        btnOut1Ch4.Text = stName(7) + vbCrLf + stName(8)
        btnOut1Ch5.Text = stName(9) + vbCrLf + stName(10)
        btnOut1Ch6.Text = stName(11) + vbCrLf + stName(12)
        btnOut1Ch7.Text = stName(13) + vbCrLf + stName(14)
        btnOut1Ch8.Text = stName(15) + vbCrLf + stName(16)
        btnOut1Ch9.Text = stName(17) + vbCrLf + stName(18)
        btnOut1OFF.Text = stName(19) + vbCrLf + stName(20)
        ' Outputs 2 to 4 copy output 1's captions. Editing stName entries 1 to 20 therefore
        ' renames the same channel on every output.
        btnOut2Ch1.Text = btnOut1Ch1.Text
        btnOut2Ch2.Text = btnOut1Ch2.Text
        btnOut2Ch3.Text = btnOut1Ch3.Text
        btnOut2Ch4.Text = btnOut1Ch4.Text
        btnOut2Ch5.Text = btnOut1Ch5.Text
        btnOut2Ch6.Text = btnOut1Ch6.Text
        btnOut2Ch7.Text = btnOut1Ch7.Text
        btnOut2Ch8.Text = btnOut1Ch8.Text
        btnOut2Ch9.Text = btnOut1Ch9.Text
        btnOut2OFF.Text = btnOut1OFF.Text
        btnOut3Ch1.Text = btnOut1Ch1.Text
        btnOut3Ch2.Text = btnOut1Ch2.Text
        btnOut3Ch3.Text = btnOut1Ch3.Text
        btnOut3Ch4.Text = btnOut1Ch4.Text
        btnOut3Ch5.Text = btnOut1Ch5.Text
        btnOut3Ch6.Text = btnOut1Ch6.Text
        btnOut3Ch7.Text = btnOut1Ch7.Text
        btnOut3Ch8.Text = btnOut1Ch8.Text
        btnOut3Ch9.Text = btnOut1Ch9.Text
        btnOut3OFF.Text = btnOut1OFF.Text
        btnOut4Ch1.Text = btnOut1Ch1.Text
        btnOut4Ch2.Text = btnOut1Ch2.Text
        btnOut4Ch3.Text = btnOut1Ch3.Text
        btnOut4Ch4.Text = btnOut1Ch4.Text
        btnOut4Ch5.Text = btnOut1Ch5.Text
        btnOut4Ch6.Text = btnOut1Ch6.Text
        btnOut4Ch7.Text = btnOut1Ch7.Text
        btnOut4Ch8.Text = btnOut1Ch8.Text
        btnOut4Ch9.Text = btnOut1Ch9.Text
        btnOut4OFF.Text = btnOut1OFF.Text

        ' Called after every channel caption is assigned and before any channel visibility is set.
        LoadNameCommand()

        ' Each output uses the same mapping. stCheck(9) drives the OFF label, video picture, audio
        ' picture and button. stCheck(n - 1) drives the same four controls for channel n, so
        ' channel 9 reads stCheck(8).
        lblCHOffOut1.Visible = stCheck(9)
        picVChOFFOut1.Visible = stCheck(9)
        picAChOFFOut1.Visible = stCheck(9)
        btnOut1OFF.Visible = stCheck(9)

        lblCH1Out1.Visible = stCheck(0)
        picVCh11Out1.Visible = stCheck(0)
        picACh11Out1.Visible = stCheck(0)
        btnOut1Ch1.Visible = stCheck(0)
        lblCH2Out1.Visible = stCheck(1)
        picVCh12Out1.Visible = stCheck(1)
        picACh12Out1.Visible = stCheck(1)
        btnOut1Ch2.Visible = stCheck(1)
        lblCH3Out1.Visible = stCheck(2)
        picVCh13Out1.Visible = stCheck(2)
        picACh13Out1.Visible = stCheck(2)
        btnOut1Ch3.Visible = stCheck(2)
        lblCH4Out1.Visible = stCheck(3)
        picVCh14Out1.Visible = stCheck(3)
        picACh14Out1.Visible = stCheck(3)
        btnOut1Ch4.Visible = stCheck(3)
        lblCH5Out1.Visible = stCheck(4)
        picVCh15Out1.Visible = stCheck(4)
        picACh15Out1.Visible = stCheck(4)
        btnOut1Ch5.Visible = stCheck(4)
        lblCH6Out1.Visible = stCheck(5)
        picVCh16Out1.Visible = stCheck(5)
        picACh16Out1.Visible = stCheck(5)
        btnOut1Ch6.Visible = stCheck(5)
        lblCH7Out1.Visible = stCheck(6)
        picVCh17Out1.Visible = stCheck(6)
        picACh17Out1.Visible = stCheck(6)
        btnOut1Ch7.Visible = stCheck(6)
        lblCH8Out1.Visible = stCheck(7)
        picVCh18Out1.Visible = stCheck(7)
        picACh18Out1.Visible = stCheck(7)
        btnOut1Ch8.Visible = stCheck(7)
        lblCH9Out1.Visible = stCheck(8)
        picVCh19Out1.Visible = stCheck(8)
        picACh19Out1.Visible = stCheck(8)
        btnOut1Ch9.Visible = stCheck(8)
        lblCHOffOut1.Visible = stCheck(9)
        picVChOFFOut1.Visible = stCheck(9)
        picAChOFFOut1.Visible = stCheck(9)
        btnOut1OFF.Visible = stCheck(9)

        ' Output 2 uses the identical stCheck mapping. A channel switched off in stCheck
        ' disappears from all four outputs together.
        lblCHOffOut2.Visible = stCheck(9)
        picVChOFFOut2.Visible = stCheck(9)
        picAChOFFOut2.Visible = stCheck(9)
        btnOut2OFF.Visible = stCheck(9)
        lblCH1Out2.Visible = stCheck(0)
        picVCh11Out2.Visible = stCheck(0)
        picACh11Out2.Visible = stCheck(0)
        btnOut2Ch1.Visible = stCheck(0)
        lblCH2Out2.Visible = stCheck(1)
        picVCh12Out2.Visible = stCheck(1)
        picACh12Out2.Visible = stCheck(1)
        btnOut2Ch2.Visible = stCheck(1)
        lblCH3Out2.Visible = stCheck(2)
        picVCh13Out2.Visible = stCheck(2)
        picACh13Out2.Visible = stCheck(2)
        btnOut2Ch3.Visible = stCheck(2)
        lblCH4Out2.Visible = stCheck(3)
        picVCh14Out2.Visible = stCheck(3)
        picACh14Out2.Visible = stCheck(3)
        btnOut2Ch4.Visible = stCheck(3)
        lblCH5Out2.Visible = stCheck(4)
        picVCh15Out2.Visible = stCheck(4)
        picACh15Out2.Visible = stCheck(4)
        btnOut2Ch5.Visible = stCheck(4)
        lblCH6Out2.Visible = stCheck(5)
        picVCh16Out2.Visible = stCheck(5)
        picACh16Out2.Visible = stCheck(5)
        btnOut2Ch6.Visible = stCheck(5)
        lblCH7Out2.Visible = stCheck(6)
        picVCh17Out2.Visible = stCheck(6)
        picACh17Out2.Visible = stCheck(6)
        btnOut2Ch7.Visible = stCheck(6)
        lblCH8Out2.Visible = stCheck(7)
        picVCh18Out2.Visible = stCheck(7)
        picACh18Out2.Visible = stCheck(7)
        btnOut2Ch8.Visible = stCheck(7)
        lblCH9Out2.Visible = stCheck(8)
        picVCh19Out2.Visible = stCheck(8)
        picACh19Out2.Visible = stCheck(8)
        btnOut2Ch9.Visible = stCheck(8)
        lblCHOffOut2.Visible = stCheck(9)
        picVChOFFOut2.Visible = stCheck(9)
        picAChOFFOut2.Visible = stCheck(9)
        btnOut2OFF.Visible = stCheck(9)

        ' Output 3 uses the same mapping. The source-9 block near the end may hide some of these
        ' controls again for particular models.
        lblCHOffOut3.Visible = stCheck(9)
        picVChOFFOut3.Visible = stCheck(9)
        picAChOFFOut3.Visible = stCheck(9)
        btnOut3OFF.Visible = stCheck(9)
        lblCH1Out3.Visible = stCheck(0)
        picVCh11Out3.Visible = stCheck(0)
        picACh11Out3.Visible = stCheck(0)
        btnOut3Ch1.Visible = stCheck(0)
        lblCH2Out3.Visible = stCheck(1)
        picVCh12Out3.Visible = stCheck(1)
        picACh12Out3.Visible = stCheck(1)
        btnOut3Ch2.Visible = stCheck(1)
        lblCH3Out3.Visible = stCheck(2)
        picVCh13Out3.Visible = stCheck(2)
        picACh13Out3.Visible = stCheck(2)
        btnOut3Ch3.Visible = stCheck(2)
        lblCH4Out3.Visible = stCheck(3)
        picVCh14Out3.Visible = stCheck(3)
        picACh14Out3.Visible = stCheck(3)
        btnOut3Ch4.Visible = stCheck(3)
        lblCH5Out3.Visible = stCheck(4)
        picVCh15Out3.Visible = stCheck(4)
        picACh15Out3.Visible = stCheck(4)
        btnOut3Ch5.Visible = stCheck(4)
        lblCH6Out3.Visible = stCheck(5)
        picVCh16Out3.Visible = stCheck(5)
        picACh16Out3.Visible = stCheck(5)
        btnOut3Ch6.Visible = stCheck(5)
        lblCH7Out3.Visible = stCheck(6)
        picVCh17Out3.Visible = stCheck(6)
        picACh17Out3.Visible = stCheck(6)
        btnOut3Ch7.Visible = stCheck(6)
        lblCH8Out3.Visible = stCheck(7)
        picVCh18Out3.Visible = stCheck(7)
        picACh18Out3.Visible = stCheck(7)
        btnOut3Ch8.Visible = stCheck(7)
        lblCH9Out3.Visible = stCheck(8)
        picVCh19Out3.Visible = stCheck(8)
        picACh19Out3.Visible = stCheck(8)
        btnOut3Ch9.Visible = stCheck(8)
        lblCHOffOut3.Visible = stCheck(9)
        picVChOFFOut3.Visible = stCheck(9)
        picAChOFFOut3.Visible = stCheck(9)
        btnOut3OFF.Visible = stCheck(9)

        ' Output 4 uses the same mapping as outputs 1 to 3.
        lblCHOffOut4.Visible = stCheck(9)
        picVChOFFOut4.Visible = stCheck(9)
        picAChOFFOut4.Visible = stCheck(9)
        btnOut4OFF.Visible = stCheck(9)
        lblCH1Out4.Visible = stCheck(0)
        picVCh11Out4.Visible = stCheck(0)
        picACh11Out4.Visible = stCheck(0)
        btnOut4Ch1.Visible = stCheck(0)
        lblCH2Out4.Visible = stCheck(1)
        picVCh12Out4.Visible = stCheck(1)
        picACh12Out4.Visible = stCheck(1)
        btnOut4Ch2.Visible = stCheck(1)
        lblCH3Out4.Visible = stCheck(2)
        picVCh13Out4.Visible = stCheck(2)
        picACh13Out4.Visible = stCheck(2)
        btnOut4Ch3.Visible = stCheck(2)
        lblCH4Out4.Visible = stCheck(3)
        picVCh14Out4.Visible = stCheck(3)
        picACh14Out4.Visible = stCheck(3)
        btnOut4Ch4.Visible = stCheck(3)
        lblCH5Out4.Visible = stCheck(4)
        picVCh15Out4.Visible = stCheck(4)
        picACh15Out4.Visible = stCheck(4)
        btnOut4Ch5.Visible = stCheck(4)
        lblCH6Out4.Visible = stCheck(5)
        picVCh16Out4.Visible = stCheck(5)
        picACh16Out4.Visible = stCheck(5)
        btnOut4Ch6.Visible = stCheck(5)
        lblCH7Out4.Visible = stCheck(6)
        picVCh17Out4.Visible = stCheck(6)
        picACh17Out4.Visible = stCheck(6)
        btnOut4Ch7.Visible = stCheck(6)
        lblCH8Out4.Visible = stCheck(7)
        picVCh18Out4.Visible = stCheck(7)
        picACh18Out4.Visible = stCheck(7)
        btnOut4Ch8.Visible = stCheck(7)
        lblCH9Out4.Visible = stCheck(8)
        picVCh19Out4.Visible = stCheck(8)
        picACh19Out4.Visible = stCheck(8)
        btnOut4Ch9.Visible = stCheck(8)
        lblCHOffOut4.Visible = stCheck(9)
        picVChOFFOut4.Visible = stCheck(9)
        picAChOFFOut4.Visible = stCheck(9)
        btnOut4OFF.Visible = stCheck(9)

        ' Crs button n and its label are controlled by stCheck(9 + n), so Crs1 reads 10 and Crs9
        ' reads 18.
        btnCrs1.Visible = stCheck(10)
        lblCrs1.Visible = stCheck(10)
        btnCrs2.Visible = stCheck(11)
        lblCrs2.Visible = stCheck(11)
        btnCrs3.Visible = stCheck(12)
        lblCrs3.Visible = stCheck(12)
        btnCrs4.Visible = stCheck(13)
        lblCrs4.Visible = stCheck(13)
        btnCrs5.Visible = stCheck(14)
        lblCrs5.Visible = stCheck(14)
        btnCrs6.Visible = stCheck(15)
        lblCrs6.Visible = stCheck(15)
        btnCrs7.Visible = stCheck(16)
        lblCrs7.Visible = stCheck(16)
        btnCrs8.Visible = stCheck(17)
        lblCrs8.Visible = stCheck(17)
        btnCrs9.Visible = stCheck(18)
        lblCrs9.Visible = stCheck(18)

        ' Crs button n takes its caption from stName(37 + 2n) and stName(38 + 2n). For example,
        ' Crs1 uses 39/40 and Crs9 uses 55/56.
        btnCrs1.Text = stName(39) + vbCrLf + stName(40)
        btnCrs2.Text = stName(41) + vbCrLf + stName(42)
        btnCrs3.Text = stName(43) + vbCrLf + stName(44)
        btnCrs4.Text = stName(45) + vbCrLf + stName(46)
        btnCrs5.Text = stName(47) + vbCrLf + stName(48)
        btnCrs6.Text = stName(49) + vbCrLf + stName(50)
        btnCrs7.Text = stName(51) + vbCrLf + stName(52)
        btnCrs8.Text = stName(53) + vbCrLf + stName(54)
        btnCrs9.Text = stName(55) + vbCrLf + stName(56)

        ' Memory buttons 1 to 8 are controlled by stCheck(35 + n), so Mem1 reads 36 and Mem8 reads
        ' 43. Buttons 9 to 12 are not in stCheck; they use PresetMemoryTable instead.
        btnMem1.Visible = stCheck(36)
        lblMem1.Visible = stCheck(36)
        btnMem2.Visible = stCheck(37)
        lblMem2.Visible = stCheck(37)
        btnMem3.Visible = stCheck(38)
        lblMem3.Visible = stCheck(38)
        btnMem4.Visible = stCheck(39)
        lblMem4.Visible = stCheck(39)
        btnMem5.Visible = stCheck(40)
        lblMem5.Visible = stCheck(40)
        btnMem6.Visible = stCheck(41)
        lblMem6.Visible = stCheck(41)
        btnMem7.Visible = stCheck(42)
        lblMem7.Visible = stCheck(42)
        btnMem8.Visible = stCheck(43)
        lblMem8.Visible = stCheck(43)
        ' Buttons 9 to 12 exist only up to stPresetMax. For example, with stPresetMax = 10, Mem9
        ' and Mem10 follow GetNameDisplayFlag while Mem11 and Mem12 are hidden no matter what
        ' their flag says.
        If (stPresetMax >= 9) Then
            btnMem9.Visible = PresetMemoryTable.GetNameDisplayFlag(9)
            lblMem9.Visible = PresetMemoryTable.GetNameDisplayFlag(9)
        Else
            btnMem9.Visible = False
            lblMem9.Visible = False
        End If
        If (stPresetMax >= 10) Then
            btnMem10.Visible = PresetMemoryTable.GetNameDisplayFlag(10)
            lblMem10.Visible = PresetMemoryTable.GetNameDisplayFlag(10)
        Else
            btnMem10.Visible = False
            lblMem10.Visible = False
        End If
        If (stPresetMax >= 11) Then
            btnMem11.Visible = PresetMemoryTable.GetNameDisplayFlag(11)
            lblMem11.Visible = PresetMemoryTable.GetNameDisplayFlag(11)
        Else
            btnMem11.Visible = False
            lblMem11.Visible = False
        End If
        If (stPresetMax >= 12) Then
            btnMem12.Visible = PresetMemoryTable.GetNameDisplayFlag(12)
            lblMem12.Visible = PresetMemoryTable.GetNameDisplayFlag(12)
        Else
            btnMem12.Visible = False
            lblMem12.Visible = False
        End If

        ' Memory button n takes its caption from stName(251 + 2n) and stName(252 + 2n), so Mem1
        ' uses 253/254 and Mem8 uses 267/268.
        btnMem1.Text = stName(253) + vbCrLf + stName(254)
        btnMem2.Text = stName(255) + vbCrLf + stName(256)
        btnMem3.Text = stName(257) + vbCrLf + stName(258)
        btnMem4.Text = stName(259) + vbCrLf + stName(260)
        btnMem5.Text = stName(261) + vbCrLf + stName(262)
        btnMem6.Text = stName(263) + vbCrLf + stName(264)
        btnMem7.Text = stName(265) + vbCrLf + stName(266)
        btnMem8.Text = stName(267) + vbCrLf + stName(268)

        ' Captions for buttons 9 to 12 are rewritten only when the button is within stPresetMax. A
        ' button beyond the limit is hidden above and keeps whatever text it already had.
        If (stPresetMax >= 9) Then
            btnMem9.Text = PresetMemoryTable.GetNameUp(9) + vbCrLf + PresetMemoryTable.GetNameDown(9)
        End If
        If (stPresetMax >= 10) Then
            btnMem10.Text = PresetMemoryTable.GetNameUp(10) + vbCrLf + PresetMemoryTable.GetNameDown(10)
        End If
        If (stPresetMax >= 11) Then
            btnMem11.Text = PresetMemoryTable.GetNameUp(11) + vbCrLf + PresetMemoryTable.GetNameDown(11)
        End If
        If (stPresetMax >= 12) Then
            btnMem12.Text = PresetMemoryTable.GetNameUp(12) + vbCrLf + PresetMemoryTable.GetNameDown(12)
        End If

        ' Command slot n is controlled by stCheck(18 + n), which covers its picture, button and
        ' label together. Cmd1 reads 19 and Cmd9 reads 27.
        picCmd1.Visible = stCheck(19)
        btnCmd1.Visible = stCheck(19)
        lblCmd1.Visible = stCheck(19)
        picCmd2.Visible = stCheck(20)
        btnCmd2.Visible = stCheck(20)
        lblCmd2.Visible = stCheck(20)
        picCmd3.Visible = stCheck(21)
        btnCmd3.Visible = stCheck(21)
        lblCmd3.Visible = stCheck(21)
        picCmd4.Visible = stCheck(22)
        btnCmd4.Visible = stCheck(22)
        lblCmd4.Visible = stCheck(22)
        picCmd5.Visible = stCheck(23)
        btnCmd5.Visible = stCheck(23)
        lblCmd5.Visible = stCheck(23)
        picCmd6.Visible = stCheck(24)
        btnCmd6.Visible = stCheck(24)
        lblCmd6.Visible = stCheck(24)
        picCmd7.Visible = stCheck(25)
        btnCmd7.Visible = stCheck(25)
        lblCmd7.Visible = stCheck(25)
        picCmd8.Visible = stCheck(26)
        btnCmd8.Visible = stCheck(26)
        lblCmd8.Visible = stCheck(26)
        picCmd9.Visible = stCheck(27)
        btnCmd9.Visible = stCheck(27)
        lblCmd9.Visible = stCheck(27)

        ' This block overrides the row visibility chosen by the first Select. When output n exists
        ' (stOutputMax >= n) and wDisplayOutputFlag(n - 1) is True, four stCheck entries decide
        ' what shows: display panel 83 + n, name and background 27 + n, and audio 31 + n.
        ' pnlBG.Top and Me.Height are not recalculated here.
        If stOutputMax >= 1 Then
            pnlDisplay1.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(84), False)
            lblOut1Name.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(28), False)
            pnlOut1BG.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(28), False)
            PnlAudio1.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)
        ElseIf stMachineType = IXMETOR_701AMP Then
            pnlDisplay1.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(84), False)
            lblOut1Name.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(28), False)
            pnlOut1BG.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(28), False)
            PnlAudio1.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)

            pnlDisplay2.Visible = False
            lblOut2Name.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(29), False)
            pnlOut2BG.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(29), False)
            pnlAudio2.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)
            pnlAudio3.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)
            pnlAudio4.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)
        Else
            pnlDisplay1.Visible = False
            lblOut1Name.Visible = False
            pnlOut1BG.Visible = False
            PnlAudio1.Visible = False
        End If

        ' Example: stOutputMax = 2, wDisplayOutputFlag(1) = True and stCheck(29) = False. Row 2's
        ' name and background are then hidden, even though the first Select showed them.
        If stOutputMax >= 2 Then
            pnlDisplay2.Visible = IIf(wDisplayOutputFlag(1) = True, stCheck(85), False)
            lblOut2Name.Visible = IIf(wDisplayOutputFlag(1) = True, stCheck(29), False)
            pnlOut2BG.Visible = IIf(wDisplayOutputFlag(1) = True, stCheck(29), False)
            pnlAudio2.Visible = IIf(wDisplayOutputFlag(1) = True, stCheck(33), False)
        ElseIf stMachineType = IXMETOR_701AMP Then
            pnlDisplay2.Visible = False
            lblOut2Name.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(29), False)
            pnlOut2BG.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(29), False)
            pnlAudio2.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)
            btnMute2.Enabled = False
        Else
            pnlDisplay2.Visible = False
            lblOut2Name.Visible = False
            pnlOut2BG.Visible = False
            pnlAudio2.Visible = False
        End If

        If stOutputMax >= 3 Then
            pnlDisplay3.Visible = IIf(wDisplayOutputFlag(2) = True, stCheck(86), False)
            lblOut3Name.Visible = IIf(wDisplayOutputFlag(2) = True, stCheck(30), False)
            pnlOut3BG.Visible = IIf(wDisplayOutputFlag(2) = True, stCheck(30), False)
            pnlAudio3.Visible = IIf(wDisplayOutputFlag(2) = True, stCheck(34), False)
        ElseIf stMachineType = IXMETOR_701AMP Then
            pnlDisplay3.Visible = False
            lblOut3Name.Visible = False
            pnlOut3BG.Visible = False
            pnlAudio3.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)
            btnMute3.Enabled = False
        Else
            pnlDisplay3.Visible = False
            lblOut3Name.Visible = False
            pnlOut3BG.Visible = False
            pnlAudio3.Visible = False
        End If

        If stOutputMax >= 4 Then
            pnlDisplay4.Visible = IIf(wDisplayOutputFlag(3) = True, stCheck(87), False)
            lblOut4Name.Visible = IIf(wDisplayOutputFlag(3) = True, stCheck(31), False)
            pnlOut4BG.Visible = IIf(wDisplayOutputFlag(3) = True, stCheck(31), False)
            pnlAudio4.Visible = IIf(wDisplayOutputFlag(3) = True, stCheck(35), False)
        ElseIf stMachineType = IXMETOR_701AMP Then
            pnlAudio4.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)
            pnlDisplay4.Visible = False
            lblOut4Name.Visible = False
            pnlOut4BG.Visible = False
            btnMute4.Enabled = False
        Else
            pnlDisplay4.Visible = False
            ' This model with fewer than four outputs reapplies the ModeSelect rule from the first
            ' Select. Row 4 therefore still shows in mode 1 even though stOutputMax is below 4.
            If stMachineType = IXMETOR_6203 Then
                lblOut4Name.Visible = IIf(gVideoFunction.ModeSelect = 1, True, False)
                pnlOut4BG.Visible = IIf(gVideoFunction.ModeSelect = 1, True, False)
            Else
                lblOut4Name.Visible = False
                pnlOut4BG.Visible = False
            End If
            pnlAudio4.Visible = False
        End If

        '-----------------------------------------------------------
        'Source 9 setting theo type.
        '-----------------------------------------------------------
        Select Case stMachineType
            ' These hides run after all the stCheck-driven visibility above, so they win over
            ' stCheck for the models listed. Moving this block earlier would let stCheck show
            ' these sources again. This model hides Crs9 and channel 9 on all outputs.
            Case IXMETOR_804FD
                lblCrs9.Visible = False
                btnCrs9.Visible = False

                picVCh19Out1.Visible = False
                picACh19Out1.Visible = False
                lblCH9Out1.Visible = False
                btnOut1Ch9.Visible = False

                picVCh19Out2.Visible = False
                picACh19Out2.Visible = False
                lblCH9Out2.Visible = False
                btnOut2Ch9.Visible = False

                picVCh19Out3.Visible = False
                picACh19Out3.Visible = False
                lblCH9Out3.Visible = False
                btnOut3Ch9.Visible = False

                picVCh19Out4.Visible = False
                picACh19Out4.Visible = False
                lblCH9Out4.Visible = False
                btnOut4Ch9.Visible = False

            ' These models lose the most sources. Crs8 and Crs9 are hidden, and channels 6 through
            ' 9 are hidden on all four outputs.
            Case IXMETOR_502, IXMETOR_501
                lblCrs8.Visible = False
                btnCrs8.Visible = False

                lblCrs9.Visible = False
                btnCrs9.Visible = False

                picVCh19Out1.Visible = False
                picACh19Out1.Visible = False
                lblCH9Out1.Visible = False
                btnOut1Ch9.Visible = False

                picVCh19Out2.Visible = False
                picACh19Out2.Visible = False
                lblCH9Out2.Visible = False
                btnOut2Ch9.Visible = False

                picVCh19Out3.Visible = False
                picACh19Out3.Visible = False
                lblCH9Out3.Visible = False
                btnOut3Ch9.Visible = False

                picVCh19Out4.Visible = False
                picACh19Out4.Visible = False
                lblCH9Out4.Visible = False
                btnOut4Ch9.Visible = False

                picVCh18Out1.Visible = False
                picACh18Out1.Visible = False
                lblCH8Out1.Visible = False
                btnOut1Ch8.Visible = False

                picVCh18Out2.Visible = False
                picACh18Out2.Visible = False
                lblCH8Out2.Visible = False
                btnOut2Ch8.Visible = False

                picVCh18Out3.Visible = False
                picACh18Out3.Visible = False
                lblCH8Out3.Visible = False
                btnOut3Ch8.Visible = False

                picVCh18Out4.Visible = False
                picACh18Out4.Visible = False
                lblCH8Out4.Visible = False
                btnOut4Ch8.Visible = False

                picVCh17Out1.Visible = False
                picACh17Out1.Visible = False
                lblCH7Out1.Visible = False
                btnOut1Ch7.Visible = False

                picVCh17Out2.Visible = False
                picACh17Out2.Visible = False
                lblCH7Out2.Visible = False
                btnOut2Ch7.Visible = False

                picVCh17Out3.Visible = False
                picACh17Out3.Visible = False
                lblCH7Out3.Visible = False
                btnOut3Ch7.Visible = False

                picVCh17Out4.Visible = False
                picACh17Out4.Visible = False
                lblCH7Out4.Visible = False
                btnOut4Ch7.Visible = False

                picVCh16Out1.Visible = False
                picACh16Out1.Visible = False
                lblCH6Out1.Visible = False
                btnOut1Ch6.Visible = False

                picVCh16Out2.Visible = False
                picACh16Out2.Visible = False
                lblCH6Out2.Visible = False
                btnOut2Ch6.Visible = False

                picVCh16Out3.Visible = False
                picACh16Out3.Visible = False
                lblCH6Out3.Visible = False
                btnOut3Ch6.Visible = False

                picVCh16Out4.Visible = False
                picACh16Out4.Visible = False
                lblCH6Out4.Visible = False
                btnOut4Ch6.Visible = False

            ' These models hide channels 8 and 9 on every output. Their Crs buttons are left as
            ' stCheck set them.
            Case IXMETOR_702, IXMETOR_701, IXMETOR_701UHD, IXMETOR_702UHD, IXMETOR_701AMP
                picVCh19Out1.Visible = False
                picACh19Out1.Visible = False
                lblCH9Out1.Visible = False
                btnOut1Ch9.Visible = False

                picVCh19Out2.Visible = False
                picACh19Out2.Visible = False
                lblCH9Out2.Visible = False
                btnOut2Ch9.Visible = False

                picVCh19Out3.Visible = False
                picACh19Out3.Visible = False
                lblCH9Out3.Visible = False
                btnOut3Ch9.Visible = False

                picVCh19Out4.Visible = False
                picACh19Out4.Visible = False
                lblCH9Out4.Visible = False
                btnOut4Ch9.Visible = False

                picVCh18Out1.Visible = False
                picACh18Out1.Visible = False
                lblCH8Out1.Visible = False
                btnOut1Ch8.Visible = False

                picVCh18Out2.Visible = False
                picACh18Out2.Visible = False
                lblCH8Out2.Visible = False
                btnOut2Ch8.Visible = False

                picVCh18Out3.Visible = False
                picACh18Out3.Visible = False
                lblCH8Out3.Visible = False
                btnOut3Ch8.Visible = False

                picVCh18Out4.Visible = False
                picACh18Out4.Visible = False
                lblCH8Out4.Visible = False
                btnOut4Ch8.Visible = False

            ' These models hide only channel 9 on every output.
            Case IXMETOR_801UHD, IXMETOR_802UHD, IXMETOR_6203, IXMETOR_6204, IXMETOR_6206, IXMETOR_6208
                picVCh19Out1.Visible = False
                picACh19Out1.Visible = False
                lblCH9Out1.Visible = False
                btnOut1Ch9.Visible = False

                picVCh19Out2.Visible = False
                picACh19Out2.Visible = False
                lblCH9Out2.Visible = False
                btnOut2Ch9.Visible = False

                picVCh19Out3.Visible = False
                picACh19Out3.Visible = False
                lblCH9Out3.Visible = False
                btnOut3Ch9.Visible = False

                picVCh19Out4.Visible = False
                picACh19Out4.Visible = False
                lblCH9Out4.Visible = False
                btnOut4Ch9.Visible = False

            ' Any other model keeps channel 9 as stCheck(8) set it, except on outputs whose
            ' wDisplayOutputFlag is False. For example, if only wDisplayOutputFlag(2) is False,
            ' channel 9 disappears from output 3 alone.
            Case Else

                ''Output 1
                If Not wDisplayOutputFlag(0) Then
                    picVCh19Out1.Visible = False
                    picACh19Out1.Visible = False
                    lblCH9Out1.Visible = False
                    btnOut1Ch9.Visible = False
                End If

                ''Output 2
                If Not wDisplayOutputFlag(1) Then
                    picVCh19Out2.Visible = False
                    picACh19Out2.Visible = False
                    lblCH9Out2.Visible = False
                    btnOut2Ch9.Visible = False
                End If
                ''Output 3
                If Not wDisplayOutputFlag(2) Then
                    picVCh19Out3.Visible = False
                    picACh19Out3.Visible = False
                    lblCH9Out3.Visible = False
                    btnOut3Ch9.Visible = False
                End If
                ''Output 4
                If Not wDisplayOutputFlag(3) Then
                    picVCh19Out4.Visible = False
                    picACh19Out4.Visible = False
                    lblCH9Out4.Visible = False
                    btnOut4Ch9.Visible = False
                End If
        End Select

        ' Runs last, so no later step in this method overwrites any control property it assigns.
        IXMETOR_SSeriesMainFormLoader.LoadName()
    End Sub
End Class
End Namespace
