' Reads the radio's current settings over the serial CAT link and mirrors them onto the form's
' controls. Each routine writes a command line to RS232, blocks on ReadLine for the reply, takes
' fixed character positions out of it with Mid and Val, and sets track bars, buttons and labels.
' Every write is followed by exactly one read, so replies stay matched to their commands only
' while these calls run one after another. CurrentRtx decides which commands each model gets.
' ReadCurrentRtxAgcMode sets CatAgcDelay and CatAgcPeak, which ReadCurrentRtxAgc then sends, so
' the mode must be read first.
Imports System.Xml.XPath
Imports System.IO.Ports
Imports System.IO.Path

Imports Microsoft.Win32
Imports ComponentFactory.Krypton.Toolkit

Imports ExtendedDotNET.Controls
Imports VU_MeterLibrary
Imports ZedGraph
Imports Microsoft.Office.Interop

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Sub ReadCurrentRtxRttyOutLvl()
        ' The FT 9000 gets no RTTY output-level query. For other models the level is the three
        ' digits starting at the sixth character of the reply.
        If CurrentRtx = "FT 9000" Then Exit Sub
        RS232.WriteLine(CatRttyOutLvl)
        Dim MyLevel As String = RS232.ReadLine
        RttyLevelOutTrackBar.Value = Val(Mid(MyLevel, 6, 3))
        RttyOutLabel.Text = RttyLevelOutTrackBar.Value
    End Sub

    Sub ReadCurrentRtxAfskDsp()
        ' The check goes on only when "2000" or "9000" appears after the first character of the
        ' model name, as in "FT 9000". IndexOf returns -1 when the text is absent, and 0 when the
        ' name starts with it; both end the routine.
        If CurrentRtx.IndexOf("2000") <= 0 And CurrentRtx.IndexOf("9000") <= 0 Then Exit Sub
        RS232.WriteLine(CatAfskDspCaracter)
        Dim MyCharac As String = RS232.ReadLine
        ' In the first reply, a 0 at the sixth character selects Soft. Any other digit, or a short
        ' reply that Val turns into 0, falls to the other branch or to Soft in the same way.
        If Val(Mid(MyCharac, 6, 1)) = 0 Then
            AfskDspSoft.Checked = True
        Else
            AfskDspSharp.Checked = True
        End If
        RS232.WriteLine(CatAfskDspShape)
        MyCharac = RS232.ReadLine
        ' Shape code 0 is steep, 1 is medium and 2 is gentle. Any other value leaves the current
        ' shape button as it was.
        Select Case Val(Mid(MyCharac, 6, 1))
            Case 0
                AfskDspSteep.Checked = True
            Case 1
                AfskDspMedium.Checked = True
            Case 2
                AfskDspGentle.Checked = True
        End Select

    End Sub

    Sub ReadCurrentRtxRttyDsp()
        ' Same model gate and reply layout as the AFSK routine, applied to the RTTY DSP buttons.
        If CurrentRtx.IndexOf("2000") <= 0 And CurrentRtx.IndexOf("9000") <= 0 Then Exit Sub
        RS232.WriteLine(CatRttyDspCaracter)
        Dim MyCharac As String = RS232.ReadLine
        If Val(Mid(MyCharac, 6, 1)) = 0 Then
            RttyDspSoft.Checked = True
        Else
            RttyDspSharp.Checked = True
        End If
        RS232.WriteLine(CatRttyDspShape)
        MyCharac = RS232.ReadLine
        ' Same code-to-shape mapping as the AFSK case, listed in reverse order.
        Select Case Val(Mid(MyCharac, 6, 1))
            Case 2
                RttyDspGentle.Checked = True
            Case 1
                RttyDspMedium.Checked = True
            Case 0
                RttyDspSteep.Checked = True
        End Select
    End Sub


    Sub ReadCurrentRtxDataVox()
        ' The delay reply carries four digits from the sixth character. The gain reply carries
        ' three.
        RS232.WriteLine(CatDataVoxDel)
        Dim MyCharac As String = RS232.ReadLine
        ' The reported delay is divided by ten for the track bar: digits "0300" give 30, and Int
        ' drops the remainder, so 305 also gives 30. The label multiplies back by 10.
        DataVoxDelayTrackBar.Value = Int(Val(Mid(MyCharac, 6, 4)) / 10)
        DataVoxDelayLabel.Text = DataVoxDelayTrackBar.Value * 10 & " ms"
        RS232.WriteLine(CatDataVoxGain)
        MyCharac = RS232.ReadLine
        DataVoxGainTrackBar.Value = Val(Mid(MyCharac, 6, 3))
        DataVoxGainLabel.Text = DataVoxGainTrackBar.Value
    End Sub

    Sub ReadCurrentRtxDataOutVfo()
        ' Two separate queries pick which receiver feeds the data output and which feeds the RTTY
        ' output. A "0" selects A, and anything else, including an empty slice, selects B.
        RS232.WriteLine(CatDataOutRx)
        Dim MyVfo As String = RS232.ReadLine
        If Mid(MyVfo, 6, 1) = "0" Then
            RxAOutBf.Checked = True           'Canche interne boutonn
        Else
            RxBOutBf.Checked = True
        End If

        RS232.WriteLine(CatRttyOutRx)
        MyVfo = RS232.ReadLine
        If Mid(MyVfo, 6, 1) = "0" Then
            RttyRxAOutBf.Checked = True           'Canche interne boutonn
        Else
            RttyRxBOutBf.Checked = True
        End If
    End Sub

    Sub ReadCurrentRtxDataInOutLvl()
        ' The FT 9000 skips both level queries. Input and output levels are each three digits from
        ' the sixth character.
        If CurrentRtx = "FT 9000" Then Exit Sub
        RS232.WriteLine(CatDataInLvl)
        Dim MyLevel As String = RS232.ReadLine
        DataLevelInTrackBar.Value = Val(Mid(MyLevel, 6, 3))
        DataInLabel.Text = DataLevelInTrackBar.Value

        RS232.WriteLine(CatDataOutLvl)
        MyLevel = RS232.ReadLine
        DataLevelOutTrackBar.Value = Val(Mid(MyLevel, 6, 3))
        DataOutLabel.Text = DataLevelOutTrackBar.Value
    End Sub

    Sub ReadCurrentRtxMicProc()

        ' Plain two-letter commands answer with the value right after the echoed letters, so the
        ' digits start at the third character. The label shows the share of the track bar's
        ' Maximum, truncated by Int. For example, 128 against a Maximum of 255 gives Int(50.2) =
        ' 50 %.
        RS232.WriteLine("MG")
        Dim MyCharac As String = RS232.ReadLine()
        MicGainCursor.Value = Val(Mid(MyCharac, 3, 3))
        MicLabel.Text = Int((MicGainCursor.Value / MicGainCursor.Maximum) * 100) & " %"

        RS232.WriteLine("PL")
        MyCharac = RS232.ReadLine()
        ProcLevelCursor.Value = Val(Mid(MyCharac, 3, 3))
        ProcLabel.Text = Int((ProcLevelCursor.Value / ProcLevelCursor.Maximum) * 100) & " %"

        RS232.WriteLine("PR")
        MyCharac = RS232.ReadLine
        ' Only a "1" right after "PR" turns the processor button on.
        If Mid(MyCharac, 3, 1) = "1" Then
            ProcOnOffButton.Checked = True
        Else
            ProcOnOffButton.Checked = False
        End If
    End Sub

    Sub ReadCurrentRtxBreakin()
        ' The reply is read so that it is not left waiting in front of the next command's reply.
        RS232.WriteLine("BI")
        Dim MyCharac As String = RS232.ReadLine
        If MyCharac = "BI1" Then
        Else
        End If
    End Sub

    Sub ReadCurrentDvTxLevel()
        ' The FT 9000 is skipped entirely. The FT 950 reads only the transmit level; other models
        ' also read the playback level into the monitor track bar.
        If CurrentRtx = "FT 9000" Then Exit Sub
        RS232.WriteLine(CatDvTxLvl)
        Dim MyCharac As String = RS232.ReadLine
        DvkTxLvlTrackBar.Value = Val(Mid(MyCharac, 6, 3))
        If CurrentRtx <> "FT 950" Then
            RS232.WriteLine(CatDvPlyLvl)
            MyCharac = RS232.ReadLine
            DvkMonLvlTrackBar.Value = Val(Mid(MyCharac, 6, 3))
        End If
    End Sub

    Sub ReadCurrentRtxPassband()
        Dim Myvar As String
        RS232.WriteLine(CatPassBnd)
        Dim MyCharac As String = RS232.ReadLine
        ' Myvar holds a single character, which Select Case compares against the integer codes 0
        ' to 5, one per passband button. Other codes leave the selection unchanged.
        Myvar = Mid(MyCharac, 6, 1)
        Select Case Myvar
            Case 0
                B_0503000.Checked = True
            Case 1
                B_1002900.Checked = True
            Case 2
                B_2002800.Checked = True
            Case 3
                B_3002700.Checked = True
            Case 4
                B_4002600.Checked = True
            Case 5
                B_0003000.Checked = True
        End Select
    End Sub

    Sub ReadCurrentRtxRfPower()
        ' The power value is copied to both RF track bars and both labels, so the two views always
        ' agree after a read.
        RS232.WriteLine("PC")
        Dim MyPw As String = RS232.ReadLine
        RfTrackBar.Value = Val(Mid(MyPw, 3, 3))
        RfTrackBar2.Value = RfTrackBar.Value
        RfLabel.Text = Int((RfTrackBar.Value / RfTrackBar.Maximum) * 100) & " %"
        RfLabel2.Text = RfLabel.Text


    End Sub

    Sub ReadCurrentRtxDnf()
        ' Commands ending in a receiver digit echo three characters, so the state digit sits at
        ' the fourth character; 0 means the notch filter is off.
        RS232.WriteLine("BC0")
        Dim MyPw As String = RS232.ReadLine
        If Val(Mid(MyPw, 4, 1)) = 0 Then
            DnfRadioButton.Checked = False
        Else
            DnfRadioButton.Checked = True

        End If
    End Sub

    Sub ReadCurrentRtxAgcCurve()
        ' The FT 950 has no AGC-curve query here. A 1 means the sloped curve, and the button text
        ' is set to match its checked state.
        If CurrentRtx = "FT 950" Then Exit Sub
        RS232.WriteLine(CatAgcCurve)
        Dim MyCharac As String = RS232.ReadLine
        If Val(Mid(MyCharac, 6, 1)) = 1 Then
            AgcCurveRadioButton.Checked = True
            AgcCurveRadioButton.Text = "SLOP"
        Else
            AgcCurveRadioButton.Checked = False
            AgcCurveRadioButton.Text = "NORM"
        End If
    End Sub

    Sub ReadCurrentRtxAgcMode()
        ' The fourth character of the reply gives the AGC mode. Codes 4 to 6 are handled the same
        ' as 1 to 3. Each case picks the CatAgcDelay and CatAgcPeak commands that
        ' ReadCurrentRtxAgc sends next; off (0) reuses the slow pair.
        RS232.WriteLine("GT0")
        Dim MyCharac As String = RS232.ReadLine
        Select Case Val(Mid(MyCharac, 4, 1))
            Case 0
                CatAgcDelay = CatAgcSloD
                CatAgcPeak = CatAgcSloP
                ' Only the off case touches the Enabled state of the AGC controls. The other cases
                ' leave those controls as they were.
                AgcDelayTrackBar.Enabled = False
                AgcPeakTrackBar.Enabled = False
                AgcLabel1.Enabled = False
                AgcLabel2.Enabled = False
                AgcDelayLabel.Enabled = False
                AgcPeakLabel.Enabled = False
                OffAgcButton.Checked = True
            Case 1
                CatAgcDelay = CatAgcFasD
                CatAgcPeak = CatAgcFasP
                FastAgcButton.Checked = True
            Case 2
                CatAgcDelay = CatAgcMidD
                CatAgcPeak = CatAgcMidP
                MidAgcButton.Checked = True
            Case 3
                CatAgcDelay = CatAgcSloD
                CatAgcPeak = CatAgcSloP
                SlowAgcButton.Checked = True
            Case 4
                CatAgcDelay = CatAgcFasD
                CatAgcPeak = CatAgcFasP
                FastAgcButton.Checked = True
            Case 5
                CatAgcDelay = CatAgcMidD
                CatAgcPeak = CatAgcMidP
                MidAgcButton.Checked = True
            Case 6
                CatAgcDelay = CatAgcSloD
                CatAgcPeak = CatAgcSloP
                SlowAgcButton.Checked = True
        End Select
    End Sub

    Sub ReadCurrentRtxAgc()
        ' This sends whichever delay command ReadCurrentRtxAgcMode last chose. The label pads to
        ' four digits, so 300 shows as "0300".
        RS232.WriteLine(CatAgcDelay)
        Dim MyCharac As String = RS232.ReadLine()
        AgcDelayTrackBar.Value = Val(Mid(MyCharac, 6, 4))
        AgcDelayLabel.Text = AgcDelayTrackBar.Value.ToString.PadLeft(4, "0")

        ' The peak setting is queried only for models whose name contains "2000" after the first
        ' character, or for the FT 9000.
        If CurrentRtx.IndexOf("2000") > 0 Or CurrentRtx = "FT 9000" Then
            RS232.WriteLine(CatAgcPeak)
            MyCharac = RS232.ReadLine()
            AgcPeakTrackBar.Value = Val(Mid(MyCharac, 6, 4))
            AgcPeakLabel.Text = AgcPeakTrackBar.Value.ToString.PadLeft(4, "0")
        End If
    End Sub

    Sub ReadCurrentRtxSsbDsp()
        ' The FT 950 is skipped. The character and shape replies decode the same way as in the
        ' AFSK and RTTY routines.
        If CurrentRtx = "FT 950" Then Exit Sub
        RS232.WriteLine(CatSsbDspCaracter)
        Dim MyCharac As String = RS232.ReadLine
        If Val(Mid(MyCharac, 6, 1)) = 0 Then
            SoftButton.Checked = True
        Else
            SharpButton.Checked = True
        End If
        RS232.WriteLine(CatSsbDspShape)
        MyCharac = RS232.ReadLine
        Select Case Val(Mid(MyCharac, 6, 1))
            Case 0
                SteepButton.Checked = True
            Case 1
                MediumButton.Checked = True
            Case 2
                GentleButton.Checked = True
        End Select
       
    End Sub

    Sub ReadCurrentRtxDnr()
        RS232.WriteLine("NR0")
        Dim MyDnr As String = RS232.ReadLine
        ' When DNR is off, the level track bar is disabled but is still loaded from the following
        ' query.
        If Val(Mid(MyDnr, 4, 1)) = 0 Then
            DnrRadioButton.Checked = False
            DnrTrackBar.Enabled = False

        Else
            DnrRadioButton.Checked = True
            DnrTrackBar.Enabled = True
        End If

        RS232.WriteLine("RL0")
        MyDnr = RS232.ReadLine
        ' The level is two digits from the fourth character. A reading of 0, for example "RL000",
        ' is replaced by 1 so that the track bar never holds zero.
        If Val(Mid(MyDnr, 4, 2)) > 0 Then
            DnrTrackBar.Value = Val(Mid(MyDnr, 4, 2))
        Else
            DnrTrackBar.Value = 1
        End If
        If DnrRadioButton.Checked = True Then
            DnrRadioButton.Text = "DNR " & DnrTrackBar.Value
        End If
    End Sub

    Sub ReadCurrentRtxNb()
        ' The blanker level is three digits from the fourth character. The following state code
        ' means 0 off, 1 narrow and 2 wide, and it sets both the checked state and the text of the
        ' width button.
        RS232.WriteLine("NL0")
        Dim MyNb As String = RS232.ReadLine
        NbTrackBar.Value = Val(Mid(MyNb, 4, 3))

        RS232.WriteLine("NB0")
        MyNb = RS232.ReadLine
        Select Case Val(Mid(MyNb, 4, 1))
            Case 0
                NbRadioButton.Checked = False
                NbWidthRadioButton.Enabled = False
            Case 1
                NbRadioButton.Checked = True
                NbWidthRadioButton.Enabled = True
                NbWidthRadioButton.Text = "NAR"
                NbWidthRadioButton.Checked = False
            Case 2
                NbRadioButton.Checked = True
                NbWidthRadioButton.Enabled = True
                NbWidthRadioButton.Text = "WIDE"
                NbWidthRadioButton.Checked = True
        End Select
    End Sub

    Sub ReadCurrentRtxNotch()
        RS232.WriteLine("BP00")
        Dim MyBp As String = RS232.ReadLine
        ' In the on/off reply, the state digit is the seventh character, after the echoed "BP00"
        ' and two more characters.
        If Val(Mid(MyBp, 7, 1)) = 0 Then
            notchradiobutton.Checked = False
            NotchTrackBar.Enabled = False
            NotchWidthRadioButton.Enabled = False
            NotchFreqLabel.Enabled = False
        Else
            notchradiobutton.Checked = True
            NotchTrackBar.Enabled = True
            NotchWidthRadioButton.Enabled = True
            NotchFreqLabel.Enabled = True
        End If
        RS232.WriteLine("BP01")
        MyBp = RS232.ReadLine
        ' The frequency is three digits from the fifth character and is shown times ten. For
        ' example, 150 gives "1500 Hz". A zero reading keeps the track bar's previous value, but
        ' the label is still rewritten from it.
        If Val(Mid(MyBp, 5, 3)) > 0 Then
            notchTrackBar.Value = Val(Mid(MyBp, 5, 3))
        End If
        NotchFreqLabel.Text = NotchTrackBar.Value * 10 & " Hz"
        ' The width query uses the same model gate as the AGC peak. A 1 means wide, shown with the
        ' button unchecked.
        If CurrentRtx.IndexOf("2000") > 0 Or CurrentRtx = "FT 9000" Then
            RS232.WriteLine(CatNotchWidth)
            Dim MyNotchW As String = RS232.ReadLine
            If Val(Mid(MyNotchW, 6, 1)) = 1 Then
                NotchWidthRadioButton.Checked = False
                NotchWidthRadioButton.Text = "WIDE"
            Else
                NotchWidthRadioButton.Checked = True
                NotchWidthRadioButton.Text = "NARROW"
            End If
        End If

    End Sub

    Sub ReadCurrentRtxAfGain()
        ' Receiver 0's gain is copied to two track bars, but only AfLabel2 shows the percentage.
        RS232.WriteLine("AG0")
        Dim MyCharac As String = RS232.ReadLine
        AfTrackBar.Value = Val(Mid(MyCharac, 4, 3))
        AfTrackBar2.Value = AfTrackBar.Value
        AfLabel2.Text = (Int(AfTrackBar2.Value / AfTrackBar2.Maximum * 100)) & " %"
    End Sub

    Sub ReadCurrentRtxAf2Gain()
        ' AG1 is the second receiver's gain. The label uses the same truncated-percentage formula
        ' as the main gain.
        RS232.WriteLine("AG1")
        Dim MyCharac As String = RS232.ReadLine
        AfTrackBar3.Value = Val(Mid(MyCharac, 4, 3))
        AfLabel3.Text = (Int(AfTrackBar3.Value / AfTrackBar3.Maximum * 100)) & " %"
    End Sub

    'IfShiftTrackBar
    Sub ReadCurrentRtxIf()
        Dim MyCharac As String
        ' The width is read only while IfNor is checked. The two-digit code is turned into an
        ' offset from a centre step (20 on the FT 950 with 75 per step, 31 otherwise with 48 per
        ' step) and then taken away from 1500. For example, on the FT 950 a code of 10 gives
        ' |10-20|*75 = 750, then |750-1500| = 750, and a code of 20 gives 1500.
        If IfNor.Checked = True Then
            RS232.WriteLine("SH0")
            MyCharac = RS232.ReadLine
            Dim MyTestResult As Double
            If CurrentRtx = "FT 950" Then
                MyTestResult = Math.Abs((Math.Abs(Val(Mid(MyCharac, 4, 2)) - 20)) * 75)
            Else
                MyTestResult = Math.Abs((Math.Abs(Val(Mid(MyCharac, 4, 2)) - 31)) * 48)
            End If
            BwWidthTrackBar.Value = Math.Abs(Math.Abs(MyTestResult) - 1500)

            ' The scroll handler is called directly with no sender, so whatever it does on a user
            ' scroll also runs for the loaded value.
            Call BwWidthTrackBar_Scroll(Nothing, EventArgs.Empty)
        End If
        RS232.WriteLine("IS0")
        MyCharac = RS232.ReadLine
        ' Five characters from the fourth may carry a sign, which Val keeps: "-0100" gives -100.
        ' Positive shifts get an explicit "+" in the label, and zero shows as "0 Hz".
        BwShiftTrackBar.Value = Val(Mid(MyCharac, 4, 5))
        If BwShiftTrackBar.Value > 0 Then
            IFshiftValueLabel.Text = "+" & BwShiftTrackBar.Value & " Hz"
        Else
            IFshiftValueLabel.Text = BwShiftTrackBar.Value & " Hz"
        End If
        Call BwShiftTrackBar_Scroll(Nothing, EventArgs.Empty)

        RS232.WriteLine("NA0")
        MyCharac = RS232.ReadLine
        ' A "0" means normal IF width and enables the width track bar. Any other character selects
        ' narrow and disables it.
        If Mid(MyCharac, 4, 1) = "0" Then          'MyNar = "0" MyNor = "1"
            NorNarIfSet.CheckedIndex = 0
            BwWidthTrackBar.Enabled = True

        Else
            NorNarIfSet.CheckedIndex = 1
            BwWidthTrackBar.Enabled = False

        End If
    End Sub

    Sub ReadCurrentRtxAmp()
        ' Preamp code 0 is IPO, and codes 1 and 2 select the two amplifier stages. Other codes
        ' change nothing.
        RS232.WriteLine("PA0")
        Dim MyCharac As String = RS232.ReadLine
        Select Case Val(Mid(MyCharac, 4, 1))
            Case 0
                IpoButton.Checked = True
            Case 1
                Amp1Button.Checked = True
            Case 2
                Amp2Button.Checked = True
        End Select
    End Sub

    Sub ReadCurrentRtxAtt()
        ' Attenuator codes 0 to 3 map to off, 6, 12 and 18 buttons. Other codes change nothing.
        RS232.WriteLine("RA0")
        Dim MyCharac As String = RS232.ReadLine
        Select Case Val(Mid(MyCharac, 4, 1))
            Case 0
                AttOffButton.Checked = True
            Case 1
                Att6Button.Checked = True
            Case 2
                Att12Button.Checked = True
            Case 3
                Att18Button.Checked = True
        End Select
    End Sub

    Sub ReadCurrentRtxVrf()

        RS232.WriteLine("VF0")
        Dim MyCharac As String = RS232.ReadLine
        ' With VRF on, the tuning value is the three digits after the state digit, from the fifth
        ' character. When it is off, the progress bar is hidden and not updated.
        If Val(Mid(MyCharac, 4, 1)) = 1 Then
            VrfRadioButton.Checked = True
            VrfAddButton.Enabled = True
            VrfSubButton.Enabled = True
            VrfProgressBar.Visible = True
            VrfProgressBar.Value = Val(Mid(MyCharac, 5, 3))
        Else
            VrfRadioButton.Checked = False
            VrfAddButton.Enabled = False
            VrfSubButton.Enabled = False
            VrfProgressBar.Visible = False
        End If

    End Sub
    Sub ReadCurrentRtxRoof()
        ' Codes 4, 5 and 6 all display AUTO. A code of 0 or any code outside 1 to 6 leaves the
        ' button text unchanged.
        RS232.WriteLine("RF0")
        Dim MyCharac As String = RS232.ReadLine
        Select Case Val(Mid(MyCharac, 4, 1))
            Case 1
                RoofButton.Text = "ROOF 15 KHz"
            Case 2
                RoofButton.Text = "ROOF 6 KHz"
            Case 3
                RoofButton.Text = "ROOF 3 KHz"
            Case 4
                RoofButton.Text = "ROOF AUTO"
            Case 5
                RoofButton.Text = "ROOF AUTO"
            Case 6
                RoofButton.Text = "ROOF AUTO"
        End Select
    End Sub

    Sub ReadCurrentRtxVox()
        RS232.WriteLine("VX")
        Dim MyCharac As String = RS232.ReadLine
        ' A reply of "?" means the query was not accepted. Each VOX item is then skipped on its
        ' own, and the remaining queries still run.
        If MyCharac <> "?" Then
            If Val(Mid(MyCharac, 3, 1)) = "1" Then
                VoxButton.Checked = True
                VoxOnButton.BackColor = Color.LightBlue
                VoxOffButton.BackColor = Color.White
            Else
                VoxButton.Checked = False
                VoxOnButton.BackColor = Color.White
                VoxOffButton.BackColor = Color.LightBlue
            End If
        End If

        RS232.WriteLine("VG")
        MyCharac = RS232.ReadLine
        If MyCharac <> "?" Then
            ' Gain is assigned straight from the three-character slice, and the label shows the
            ' same raw digits.
            VoxGainTrackBar.Value = Mid(MyCharac, 3, 3)
            VoxGainLabel.Text = Mid(MyCharac, 3, 3)
        End If

        RS232.WriteLine("VD")
        MyCharac = RS232.ReadLine
        If MyCharac <> "?" Then

            ' The delay is four digits and is scaled to track-bar steps of 20 ms for models with
            ' "2000" after the first character or the FT 9000, and 10 ms otherwise. For example,
            ' "0300" gives 15 or 30, while the label keeps "0300 ms".
            If CurrentRtx.IndexOf("2000") > 0 Or CurrentRtx = "FT 9000" Then
                VoxDelayTrackBar.Value = Mid(MyCharac, 3, 4) / 20
            Else
                VoxDelayTrackBar.Value = Mid(MyCharac, 3, 4) / 10
            End If

            VoxDelayLabel.Text = Mid(MyCharac, 3, 4) & " ms"
        End If

        RS232.WriteLine(CatVoxOperation)
        MyCharac = RS232.ReadLine
        If MyCharac <> "?" Then
            ' In the operation reply, 0 means VOX is triggered from the microphone, and any other
            ' digit means it is triggered from data.
            If Val(Mid(MyCharac, 6, 1)) = 0 Then
                VoxOnMic.Checked = True
            Else
                VoxOnData.Checked = True
            End If
        End If
        If CurrentRtx <> "FT 9000" Then       'FT 9000 n'a pas de commande Anti-VOX
            RS232.WriteLine(CatVoxAnti)
            MyCharac = RS232.ReadLine
            If MyCharac <> "?" Then
                VoxAntiTrackBar.Value = Mid(MyCharac, 6, 3)
                VoxAntiLabel.Text = Mid(MyCharac, 6, 3)
            End If
        End If
    End Sub

    Sub ReadCurrentRtxAntenna()
        ' The fourth character selects antenna 1 to 4. The fifth character turns the RX antenna
        ' button on unless it is "0".
        RS232.WriteLine("AN0")
        Dim MyCharac As String = RS232.ReadLine
        Select Case Mid(MyCharac, 4, 1)
            Case "1"
                AntButton1.Checked = True
            Case "2"
                AntButton2.Checked = True
            Case "3"
                AntButton3.Checked = True
            Case "4"
                AntButton4.Checked = True
        End Select
        If Mid(MyCharac, 5, 1) = "0" Then
            AntButtonRx.Checked = False
        Else
            AntButtonRx.Checked = True
        End If
    End Sub


End Class
