' Applies stored names and on/off settings to the main panel's controls, and sizes the form to the
' machine type. The shared array stName supplies captions and the window title. The shared array
' stCheck supplies per-feature visibility, while stMachineType and wDisplayOutputFlag decide which
' of the four outputs are shown. The steps run in a fixed order, and later assignments overwrite
' earlier ones on the same control. Output 1 captions are built before being copied to outputs 2
' to 4. Per-output display flags are applied after the per-channel settings. The machine-type
' override for channel 9 runs last, so it wins over everything before it.
Imports System.IO.Ports

Namespace TELVATO
Partial Public Class frmMainPanel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing and only writes control properties, so callers must fill stName, stCheck,
    ''' stMachineType and wDisplayOutputFlag before calling it for the panel to match the stored
    ''' settings.
    ''' </summary>
    Public Sub LoadName()
        ' Slot 0 of stName is the window title; the rest of the method reads slots 1 to 20, 39 to
        ' 56 and 237 to 269 as captions.
        Me.Text = stName(0)

        ' Shows only as many output header rows as the machine type has, then moves pnlBG under
        ' the last shown row. The Visible values set here are assigned again further down from
        ' wDisplayOutputFlag and stCheck. The lasting effect of this block is therefore the
        ' position of pnlBG and the form height.
        Select Case (stMachineType)
            Case 4, 5, 11
                lblOut1Name.Visible = True : pnlOut1BG.Visible = True
                lblOut2Name.Visible = False : pnlOut2BG.Visible = False
                lblOut3Name.Visible = False : pnlOut3BG.Visible = False
                lblOut4Name.Visible = False : pnlOut4BG.Visible = False
                ' The gap below the last shown output row is 6 pixels: with pnlOut1BG.Top = 40 and
                ' Height = 90, pnlBG.Top becomes 40 + 90 + 6 = 136.
                pnlBG.Top = pnlOut1BG.Top + pnlOut1BG.Height + 6
                ' The form height is the bottom of pnlBG plus a 6 pixel margin plus room for the
                ' status strip and menu strip. With pnlBG.Top = 136, Height = 300, a 22 pixel
                ' status strip and a 24 pixel menu strip, the form gets 136 + 300 + 6 + 22 + 24 =
                ' 488.
                Me.Height = pnlBG.Top + pnlBG.Height + 6 + StatusStrip1.Height + MenuStrip1.Height
            Case 6, 7
                lblOut1Name.Visible = True : pnlOut1BG.Visible = True
                lblOut2Name.Visible = True : pnlOut2BG.Visible = True
                lblOut3Name.Visible = False : pnlOut3BG.Visible = False
                lblOut4Name.Visible = False : pnlOut4BG.Visible = False
                pnlBG.Top = pnlOut2BG.Top + pnlOut2BG.Height + 6
                Me.Height = pnlBG.Top + pnlBG.Height + 6 + StatusStrip1.Height + MenuStrip1.Height
            Case 8
                lblOut1Name.Visible = True : pnlOut1BG.Visible = True
                lblOut2Name.Visible = True : pnlOut2BG.Visible = True
                lblOut3Name.Visible = True : pnlOut3BG.Visible = True
                lblOut4Name.Visible = False : pnlOut4BG.Visible = False
                pnlBG.Top = pnlOut3BG.Top + pnlOut3BG.Height + 6
                Me.Height = pnlBG.Top + pnlBG.Height + 6 + StatusStrip1.Height + MenuStrip1.Height
            ' Four-output types leave pnlBG.Top and Me.Height as they were. A machine type that
            ' matches no case changes nothing in this block.
            Case 9, 10
                lblOut1Name.Visible = True : pnlOut1BG.Visible = True
                lblOut2Name.Visible = True : pnlOut2BG.Visible = True
                lblOut3Name.Visible = True : pnlOut3BG.Visible = True
                lblOut4Name.Visible = True : pnlOut4BG.Visible = True

        End Select

        ' Each output header label takes a consecutive stName pair (237/238 for output 1 up to
        ' 243/244 for output 4), with 0 as the third argument and the output number as the fourth.
        lblOut1Name.Text = VideoAudioSetName(stName(237), stName(238), 0, 1)
        lblOut2Name.Text = VideoAudioSetName(stName(239), stName(240), 0, 2)
        lblOut3Name.Text = VideoAudioSetName(stName(241), stName(242), 0, 3)
        lblOut4Name.Text = VideoAudioSetName(stName(243), stName(244), 0, 4)

        ' The second label set per output uses the next pairs, 245/246 through 251/252, with 1 as
        ' the third argument, so it can be formatted differently from the header labels above.
        lblNameOut1.Text = VideoAudioSetName(stName(245), stName(246), 1, 1)
        lblNameOut2.Text = VideoAudioSetName(stName(247), stName(248), 1, 2)
        lblNameOut3.Text = VideoAudioSetName(stName(249), stName(250), 1, 3)
        lblNameOut4.Text = VideoAudioSetName(stName(251), stName(252), 1, 4)

        ' Channel n's button shows stName(2n-1) on the first line and stName(2n) on the second, so
        ' channel 5 uses slots 9 and 10, and the OFF button uses 19 and 20.
        btnOut1Ch1.Text = stName(1) & vbNewLine & stName(2)
        btnOut1Ch2.Text = stName(3) & vbNewLine & stName(4)
        btnOut1Ch3.Text = stName(5) & vbNewLine & stName(6)
        btnOut1Ch4.Text = stName(7) & vbNewLine & stName(8)
        btnOut1Ch5.Text = stName(9) & vbNewLine & stName(10)
        btnOut1Ch6.Text = stName(11) & vbNewLine & stName(12)
        btnOut1Ch7.Text = stName(13) & vbNewLine & stName(14)
        btnOut1Ch8.Text = stName(15) & vbNewLine & stName(16)
        btnOut1Ch9.Text = stName(17) & vbNewLine & stName(18)
        btnOut1OFF.Text = stName(19) & vbNewLine & stName(20)

        ' Outputs 2, 3 and 4 copy output 1's captions, so all outputs always share one set of
        ' channel names. Output 1's captions must be set before these copies, and changing a name
        ' means changing only the output 1 source slots.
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


        ' Runs before the visibility assignments below, so those assignments take effect over any
        ' visibility it gives to the same controls.
        LoadNameCommand()

        ' Each channel has a label, a video picture, an audio picture and a button that show or
        ' hide together. Channel n follows stCheck(n-1), so channel 4 reads stCheck(3), and the
        ' OFF group follows stCheck(9).
        lblCHOffOut1.Visible = stCheck(9)
        picVCh1OFFOut1.Visible = stCheck(9)
        picACh1OFFOut1.Visible = stCheck(9)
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

        ' Outputs 2, 3 and 4 reuse the same stCheck slots as output 1, so a channel hidden by its
        ' flag disappears from every output at once.
        lblCHOffOut2.Visible = stCheck(9)
        picVCh1OFFOut2.Visible = stCheck(9)
        picACh1OFFOut2.Visible = stCheck(9)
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

        lblCHOffOut3.Visible = stCheck(9)
        picVCh1OFFOut3.Visible = stCheck(9)
        picACh1OFFOut3.Visible = stCheck(9)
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

        lblCHOffOut4.Visible = stCheck(9)
        picVCh1OFFOut4.Visible = stCheck(9)
        picACh1OFFOut4.Visible = stCheck(9)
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


        '  RGB DISPLY//////////////////////////////////////////
        btnCrs1.Visible = stCheck(10)
        ' Each Crs button and its label share one flag: Crs n follows stCheck(9+n), so Crs1 reads
        ' stCheck(10) and Crs9 reads stCheck(18).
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

        ' Crs n's two-line caption is stName(37+2n) over stName(38+2n), so Crs1 uses 39/40 and
        ' Crs9 uses 55/56.
        btnCrs1.Text = stName(39) & vbNewLine & stName(40)
        btnCrs2.Text = stName(41) & vbNewLine & stName(42)
        btnCrs3.Text = stName(43) & vbNewLine & stName(44)
        btnCrs4.Text = stName(45) & vbNewLine & stName(46)
        btnCrs5.Text = stName(47) & vbNewLine & stName(48)
        btnCrs6.Text = stName(49) & vbNewLine & stName(50)
        btnCrs7.Text = stName(51) & vbNewLine & stName(52)
        btnCrs8.Text = stName(53) & vbNewLine & stName(54)
        btnCrs9.Text = stName(55) & vbNewLine & stName(56)


        ' Memory buttons and labels follow stCheck(35+n) for Mem n, giving slots 36 to 43 for Mem1
        ' to Mem8.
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

        ' Mem1 reads slots 253/254, while Mem2 to Mem8 read stName(252+2n) over stName(253+2n), so
        ' Mem2 uses 256/257 and Mem8 uses 268/269; slot 255 is not read by this method.
        btnMem1.Text = stName(253) & vbNewLine & stName(254)
        btnMem2.Text = stName(256) & vbNewLine & stName(257)
        btnMem3.Text = stName(258) & vbNewLine & stName(259)
        btnMem4.Text = stName(260) & vbNewLine & stName(261)
        btnMem5.Text = stName(262) & vbNewLine & stName(263)
        btnMem6.Text = stName(264) & vbNewLine & stName(265)
        btnMem7.Text = stName(266) & vbNewLine & stName(267)
        btnMem8.Text = stName(268) & vbNewLine & stName(269)

        '////////////////////////////////////////////////
        'COMMAND

        picCmd1.Visible = stCheck(19)
        ' Command n's picture, button and label follow stCheck(18+n), so Cmd1 reads stCheck(19)
        ' and Cmd9 reads stCheck(27).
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

        '/////////////////////////////////////////////////////////
        pnlDisplay1.Visible = wDisplayOutputFlag(0)
        ' For output k (index k-1), the whole panel follows wDisplayOutputFlag(k-1). Its header
        ' label and background also need stCheck(27+k), and its name, track bar, level label and
        ' mute controls need stCheck(31+k). IIf evaluates both branches and returns an Object that
        ' is converted to Boolean for Visible, so a hidden output forces all these controls off
        ' whatever stCheck holds.
        lblOut1Name.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(28), False)
        pnlOut1BG.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(28), False)
        lblNameOut1.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)
        trkBarOut1.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)
        lblOut1.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)
        picMute1.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)
        btnMute1.Visible = IIf(wDisplayOutputFlag(0) = True, stCheck(32), False)

        ' Example: with wDisplayOutputFlag(1) = True, stCheck(29) = False and stCheck(33) = True,
        ' pnlDisplay2 is shown, its header row is hidden and its volume and mute row is shown.
        pnlDisplay2.Visible = wDisplayOutputFlag(1)
        lblOut2Name.Visible = IIf(wDisplayOutputFlag(1) = True, stCheck(29), False)
        pnlOut2BG.Visible = IIf(wDisplayOutputFlag(1) = True, stCheck(29), False)
        lblNameOut2.Visible = IIf(wDisplayOutputFlag(1) = True, stCheck(33), False)
        trkBarOut2.Visible = IIf(wDisplayOutputFlag(1) = True, stCheck(33), False)
        lblOut2.Visible = IIf(wDisplayOutputFlag(1) = True, stCheck(33), False)
        picMute2.Visible = IIf(wDisplayOutputFlag(1) = True, stCheck(33), False)
        btnMute2.Visible = IIf(wDisplayOutputFlag(1) = True, stCheck(33), False)

        pnlDisplay3.Visible = wDisplayOutputFlag(2)
        lblOut3Name.Visible = IIf(wDisplayOutputFlag(2) = True, stCheck(30), False)
        pnlOut3BG.Visible = IIf(wDisplayOutputFlag(2) = True, stCheck(30), False)
        lblNameOut3.Visible = IIf(wDisplayOutputFlag(2) = True, stCheck(34), False)
        trkBarOut3.Visible = IIf(wDisplayOutputFlag(2) = True, stCheck(34), False)
        lblOut3.Visible = IIf(wDisplayOutputFlag(2) = True, stCheck(34), False)
        picMute3.Visible = IIf(wDisplayOutputFlag(2) = True, stCheck(34), False)
        btnMute3.Visible = IIf(wDisplayOutputFlag(2) = True, stCheck(34), False)

        pnlDisplay4.Visible = wDisplayOutputFlag(3)
        lblOut4Name.Visible = IIf(wDisplayOutputFlag(3) = True, stCheck(31), False)
        pnlOut4BG.Visible = IIf(wDisplayOutputFlag(3) = True, stCheck(31), False)
        lblNameOut4.Visible = IIf(wDisplayOutputFlag(3) = True, stCheck(35), False)
        trkBarOut4.Visible = IIf(wDisplayOutputFlag(3) = True, stCheck(35), False)
        lblOut4.Visible = IIf(wDisplayOutputFlag(3) = True, stCheck(35), False)
        picMute4.Visible = IIf(wDisplayOutputFlag(3) = True, stCheck(35), False)
        btnMute4.Visible = IIf(wDisplayOutputFlag(3) = True, stCheck(35), False)

        ' This override must stay last because it replaces the channel 9 and Crs9 visibility that
        ' stCheck(8) and stCheck(18) set above.
        Select Case (stMachineType)
            Case 17
                ' Machine type 17 hides channel 9 on all four outputs and the ninth Crs button and
                ' label, even when their stCheck flags are True.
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
            Case Else
                ' Other machine types hide channel 9 only on outputs whose display flag is False.
                ' Channels 1 to 8 of those outputs keep the visibility set from stCheck, and Crs9
                ' keeps stCheck(18).
                If (wDisplayOutputFlag(0) = False) Then
                    picVCh19Out1.Visible = False 'CH9 input1
                    picACh19Out1.Visible = False
                    lblCH9Out1.Visible = False
                    btnOut1Ch9.Visible = False
                End If
                If (wDisplayOutputFlag(1) = False) Then
                    picVCh19Out2.Visible = False 'CH9 input1
                    picACh19Out2.Visible = False
                    lblCH9Out2.Visible = False
                    btnOut2Ch9.Visible = False
                End If
                If (wDisplayOutputFlag(2) = False) Then
                    picVCh19Out3.Visible = False 'CH9 input1
                    picACh19Out3.Visible = False
                    lblCH9Out3.Visible = False
                    btnOut3Ch9.Visible = False
                End If
                If (wDisplayOutputFlag(3) = False) Then
                    picVCh19Out4.Visible = False 'CH9 input1
                    picACh19Out4.Visible = False
                    lblCH9Out4.Visible = False
                    btnOut4Ch9.Visible = False
                End If
        End Select

    End Sub

End Class
End Namespace
