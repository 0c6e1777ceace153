#Region " Imports "

Option Explicit On

Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.ComponentModel
Imports System.Threading
Imports System.Windows.Forms
Imports System.Drawing
Imports Microsoft.VisualBasic
Imports ZedGraph

#End Region

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region " Variables Declaration "

#Region " Constants "

#End Region

#End Region

#Region " Procedures "

#Region " External Functions "

#Region " Rigs Preset "

#Region " (Sub) ' ----> CAT for FT9000 "

    ''' <summary>
    ''' Loads the FT9000 menu numbers into the shared Cat fields. A field this Sub does not assign,
    ''' such as CatSmeterHold or CatVoxAnti, keeps the value from the previous preset.
    ''' </summary>
    Public Sub PresetCatFT9000()

        ' Rigs CAT Commands ID Code

        CatAgcFasD = "EX001" ' AGC Fast Attack (sec)
        CatAgcFasP = "EX002" ' AGC Fast Decay (msec)
        CatAgcMidD = "EX003" ' AGC Mid Attack (sec)
        CatAgcMidP = "EX004" ' AGC Mid Decay (msec)
        CatAgcSloD = "EX005" ' AGC Slow Attack (sec)
        CatAgcSloP = "EX006" ' AGC Slow Decay (msec)
        CatDmuColor = "EX013" ' DMU Color
        CatTuningIndicator = "EX016" ' Program Slide
        CatDmuQmb = "EX020" ' QMB Status
        CatContestNum = "EX025" ' Contest Number Initial Condition
        CatCwMem1Type = "EX026" ' CW Memory Message Type 1
        CatCwMem2Type = "EX027" ' CW Memory Message Type 2
        CatCwMem3Type = "EX028" ' CW Memory Message Type 3
        CatCwMem4Type = "EX029" ' CW Memory Message Type 4
        CatCwMem5Type = "EX030" ' CW Memory Message Type 5
        ' Copies the value just given to CatAgcSloD, so this line must stay after that assignment.
        CatAgcDelay = CatAgcSloD ' AGC DELAY
        CatAgcPeak = CatAgcSloP ' AGC Decay Timer

        CatAntLogic = "EX031" ' Antenna Logic
        CatBeepLvl = "EX032" ' Beep Level
        CatQuickSplitOffset = "EX038" ' Quick Split Offset
        CatTxTimeOut = "EX040" ' TX Time Out Timer
        CatCwFrontJack = "EX048" ' CW KEY Jack (Front)
        CatCwFrontWire = "EX049" ' CW KEY Jack Wiring (Front)
        CatCwRearJack = "EX050" ' CW KEY Jack (Rear)
        CatCwRearWire = "EX051" ' CW KEY Jack Wiring (Rear)
        CatCwBfoSide = "EX053" ' BFO Sideband
        CatBkinType = "EX054" ' Break-in Type
        CatCwWaveform = "EX055" ' CW Waveform
        CatCwWeight = "EX056" ' CW Weight
        CatCwDispFreq = "EX057" ' CW Pitch
        CatQskTime = "EX059" ' QSK Delay Time
        CatDataInLvl = "EX061" ' DATA IN SELECT (USB)
        CatDataOutRx = "EX062" ' Data Out Select (LSB)
        CatDataVoxDel = "EX063" ' Data VOX Delay
        CatDataVoxGain = "EX064" ' Data VOX Gain
        CatFmMicGain = "EX065" ' FM Mic Gain
        Cat28mhzShift = "EX067" ' 28 MHz Shift Frequency
        Cat50mhzShift = "EX068" ' 50 MHz Shift Frequency
        CatRttyRxPol = "EX072" ' RTTY Mark Polarity
        CatRttyTxPol = "EX073" ' RTTY Shift Polarity
        CatRttyShift = "EX074" ' RTTY Shift Frequency
        CatRttyTones = "EX075" ' RTTY Shift width
        CatSsbMicSource = "EX076" ' SSB Mic select
        CatPassBnd = "EX077" ' SSB TX Filter Select
        CatLsbRxCarrier = "EX078" ' LSB Receiving Carrier
        CatUsbRxCarrier = "EX080" ' USB Receiving Carrier
        CatAgcCurve = "EX082" ' AGC function
        CatHeadphoneMode = "EX083" ' Monitor function
        CatConGain = "EX085" ' Processor Output Level (CON'T)
        CatConBndw = "EX086" ' Processor Output Level (P-BW)
        CatNotchWidth = "EX089" ' NOTCH WIDTH
        CatCwDspCaracter = "EX090" ' CW Filter Characteristc
        CatCwDspShape = "EX091" ' CW Filter Shape
        CatAfskDspCaracter = "EX093" ' AFSK Filter Characteristc
        CatAfskDspShape = "EX094" ' AFSK Filter Shape
        CatRttyDspCaracter = "EX096" ' RTTY Filter Characteristc
        CatRttyDspShape = "EX097" ' RTTY Filter Shape
        CatSsbDspCaracter = "EX099" ' SSB Filter Characteristc
        CatSsbDspShape = "EX100" ' SSB Filter Shape
        CatDialKnobStep = "EX136" ' MULTI CONTROL SET
        CatMaxOutPowerLimit = "EX170" ' Set Maximm power (80-100W)
        CatTuneDrivePower = "EX173" ' Tuner operation power
        CatVoxOperation = "EX175" ' VOX operation

        ' Variables CAT Numeric forced format
        ' -----------------------------------
        ' (used only for Load & Save Variables)

        SetCatConstantEquFt9000()

    End Sub

#End Region

#Region " (Sub) ' ----> CAT for FT2000 "

    Public Sub PresetCatFT2000()

        ' Rigs CAT Commands ID Code

        CatAgcFasD = "EX001" ' AGC Fast Attack (sec)
        CatAgcFasP = "EX002" ' AGC Fast Decay (msec)
        CatAgcMidD = "EX003" ' AGC Mid Attack (sec)
        CatAgcMidP = "EX004" ' AGC Mid Decaik (msec)
        CatAgcSloD = "EX005" ' AGC Slow Attack (sec)
        CatAgcSloP = "EX006" ' AGC Slow Decai (msec)
        CatDmuColor = "EX007" ' DMU Color
        CatAgcDelay = CatAgcSloD ' AGC DELAY
        CatAgcPeak = CatAgcSloP ' AGC Decay Timer
        CatTuningIndicator = "EX010" ' Program Slide
        CatSmeterHold = "EX011" ' S-Meter Holdinq Time
        CatDmuQmb = "EX014" ' QMB Statuc
        CatDvPlyLvl = "EX015" ' Receive Audio Level (Digital Voice mode only)
        CatDvTxLvl = "EX016" ' Transmit Audio Level (Digital Voice mode only)
        CatCwBeacon = "EX017" ' Contest Number Counter
        CatContestNum = "EX019" ' Contest Number Initial Condition
        CatCwMem1Type = "EX020" ' CW Memory Message Type 1
        CatCwMem2Type = "EX021" ' CW Memory Message Type 2
        CatCwMem3Type = "EX022" ' CW Memory Message Type 3
        CatCwMem4Type = "EX023" ' CW Memory Message Type 4
        CatCwMem5Type = "EX024" ' CW Memory Message Type 5
        CatAntLogic = "EX025" ' Antenna Logic
        CatBeepLvl = "EX026" ' Beep Lovel
        CatQuickSplitOffset = "EX031" ' Quick Split Offset
        CatTxTimeOut = "EX033" ' TX Time Out Timer
        CatVoxAnti = "EX040" ' VOX ANTI-TRIP
        CatCwFrontJack = "EX052" ' CW KEY Jack (Front)
        CatCwFrontWire = "EX053" ' CW KEY Jack Wiring (Front)
        CatCwRearJack = "EX054" ' CW KEY Jack (Rear)
        CatCwRearWire = "EX055" ' CW KEY Jack Wiring (Rear)
        CatCwBfoSide = "EX057" ' BFO Sideband
        CatBkinType = "EX058" ' Break-in Type
        CatCwWaveform = "EX059" ' CW Waveform
        CatCwWeight = "EX060" ' CW Weight
        CatCwDispFreq = "EX061" ' CW Pitch
        CatQskTime = "EX063" ' QSK DeIay Time
        CatDataInLvl = "EX065" ' Data In Level
        CatDataOutRx = "EX066" ' Data Out Select (LSB)
        CatDataOutLvl = "EX067" ' Data Out Level
        CatDataVoxDel = "EX068" ' Data VOX Delay
        CatDataVoxGain = "EX069" ' Data VOX Gain
        CatPktOffset = "EX070" ' AFSK TX Offset Frequency
        CatPktCarrier = "EX071" ' AFSK DCD OPERATION
        CatFmMicGain = "EX072" ' FM Mic Gain
        Cat28mhzShift = "EX074" ' 28 MHz Shift Frequency
        Cat50mhzShift = "EX075" ' 50 MHz Shift Frequency
        CatRttyRxPol = "EX076" ' RTTY Mark/Space Reversal
        CatRttyTxPol = "EX077" ' RTTY Shift Polarity
        CatRttyOutRx = "EX078" ' RTTY Data Out Select (LSB)
        CatRttyOutLvl = "EX079" ' RTTY Data Out Level
        CatRttyShift = "EX080" ' RTTY Shift Frequency
        CatRttyTones = "EX081" ' RTTY Shift width
        CatSsbMicSource = "EX082" ' SSB Mic select
        CatPassBnd = "EX083" ' SSB TX Filter Select
        CatLsbRxCarrier = "EX084" ' LSB Receiving Carrier
        CatUsbRxCarrier = "EX085" ' USB Receiving Carrier
        CatAgcCurve = "EX088" ' AGC function
        CatHeadphoneMode = "EX089" ' Monitor function
        CatConGain = "EX090" ' Processor Output Level (CON’T)
        CatConBndw = "EX091" ' Processor Output Level (P-BW)
        CatNotchWidth = "EX092" ' NOTCH WIDTH
        CatCwDspCaracter = "EX093" ' CW Filter Characteristc
        CatCwDspShape = "EX094" ' CW Filter Shape
        CatAfskDspCaracter = "EX096" ' AFSK Filter Characteristc
        CatAfskDspShape = "EX097" ' AFSK Filter Shape
        CatRttyDspCaracter = "EX099" ' RTTY Filter Characteristc
        CatRttyDspShape = "EX100" ' RTTY Filter Shape
        ' CatSsbDspNarrowFilter is assigned again with EX104 further down, so EX101 is not what
        ' remains after this Sub.
        CatSsbDspNarrowFilter = "EX101" ' SSB Narrow Filter
        CatSsbDspCaracter = "EX102" ' SSB Filter Characteristc
        CatSsbDspShape = "EX103" ' SSB Filter Shape
        CatSsbDspNarrowFilter = "EX104" ' SSB Narrow Filter
        CatDialKnobStep = "EX116" ' MULTI CONTROL SET
        CatMaxOutPowerLimit = "EX142" ' Put FT2000
        CatTuneDrivePower = "EX145" ' Drive power tuner operation
        CatVoxOperation = "EX146" ' VOX operation

        ' Variables CAT Numeric forced format
        ' -----------------------------------
        ' (used only for Load & Save Variables)

        SetCatConstantEquFt2000()

    End Sub

#End Region

#Region " (Sub) ' ----> CAT for FT2000PEP "

    ''' <summary>
    ''' The PEP model reuses the FT2000 numeric format set, although its menu numbers differ. They
    ''' match up to CatDmuQmb, are one higher from CatDvPlyLvl to CatBeepLvl, and two higher from
    ''' CatQuickSplitOffset on, e.g. EX142 becomes EX144.
    ''' </summary>
    Public Sub PresetCatFT2000PEP()

        ' Rigs CAT Commands ID Code

        CatAgcFasD = "EX001" ' AGC Fast Attack (sec)
        CatAgcFasP = "EX002" ' AGC Fast Decay (msec)
        CatAgcMidD = "EX003" ' AGC Mid Attack (sec)
        CatAgcMidP = "EX004" ' AGC Mid Decaik (msec)
        CatAgcSloD = "EX005" ' AGC Slow Attack (sec)
        CatAgcSloP = "EX006" ' AGC Slow Decai (msec)
        CatDmuColor = "EX007" ' DMU Color
        CatAgcDelay = CatAgcSloD ' AGC DELAY
        CatAgcPeak = CatAgcSloP ' AGC Decay Timer
        CatTuningIndicator = "EX010" ' Program Slide
        CatSmeterHold = "EX011" ' S-Meter Holdinq Time
        CatDmuQmb = "EX014" ' QMB Statuc
        CatDvPlyLvl = "EX016" ' Receive Audio Level (Digital Voice mode only)
        CatDvTxLvl = "EX017" ' Transmit Audio Level (Digital Voice mode only)
        CatCwBeacon = "EX018" ' Contest Number Counter
        CatContestNum = "EX020" ' Contest Number Initial Condition
        CatCwMem1Type = "EX021" ' CW Memory Message Type 1
        CatCwMem2Type = "EX022" ' CW Memory Message Type 2
        CatCwMem3Type = "EX023" ' CW Memory Message Type 3
        CatCwMem4Type = "EX024" ' CW Memory Message Type 4
        CatCwMem5Type = "EX025" ' CW Memory Message Type 5
        CatAntLogic = "EX026" ' Antenna Logic
        CatBeepLvl = "EX027" ' Beep Level
        CatQuickSplitOffset = "EX033" ' Quick Split Offset
        CatTxTimeOut = "EX035" ' TX Time Out Timer
        CatVoxAnti = "EX042" ' VOX ANTI-TRIP
        CatCwFrontJack = "EX054" ' CW KEY Jack (Front)
        CatCwFrontWire = "EX055" ' CW KEY Jack Wiring (Front)
        CatCwRearJack = "EX056" ' CW KEY Jack (Rear)
        CatCwRearWire = "EX057" ' CW KEY Jack Wiring (Rear)
        CatCwBfoSide = "EX059" ' BFO Sideband
        CatBkinType = "EX060" ' Break-in Type
        CatCwWaveform = "EX061" ' CW Waveform
        CatCwWeight = "EX062" ' CW Weight
        CatCwDispFreq = "EX063" ' CW Pitch
        CatQskTime = "EX065" ' QSK DeIay Time
        CatDataInLvl = "EX067" ' Data In Level
        CatDataOutRx = "EX068" ' Data Out Select (LSB)
        CatDataOutLvl = "EX069" ' Data Out Level
        CatDataVoxDel = "EX070" ' Data VOX Delay
        CatDataVoxGain = "EX071" ' Data VOX Gain
        CatPktOffset = "EX072" ' AFSK TX Offset Frequency
        CatPktCarrier = "EX073" ' AFSK DCD OPERATION
        CatFmMicGain = "EX074" ' FM Mic Gain
        Cat28mhzShift = "EX076" ' 28 MHz Shift Frequency
        Cat50mhzShift = "EX077" ' 50 MHz Shift Frequency
        CatRttyRxPol = "EX078" ' RTTY Mark/Space Reversal
        CatRttyTxPol = "EX079" ' RTTY Shift Polarity
        CatRttyOutRx = "EX080" ' RTTY Data Out Select (LSB)
        CatRttyOutLvl = "EX081" ' RTTY Data Out Level
        CatRttyShift = "EX082" ' RTTY Shift Frequency
        CatRttyTones = "EX083" ' RTTY Shift width
        CatSsbMicSource = "EX084" ' SSB Mic select
        CatPassBnd = "EX085" ' SSB TX Filter Select
        CatLsbRxCarrier = "EX086" ' LSB Receiving Carrier
        CatUsbRxCarrier = "EX087" ' USB Receiving Carrier
        CatAgcCurve = "EX090" ' AGC function
        CatHeadphoneMode = "EX091" ' Monitor function
        CatConGain = "EX092" ' Processor Output Level (CON’T)
        CatConBndw = "EX093" ' Processor Output Level (P-BW)
        CatNotchWidth = "EX094" ' NOTCH WIDTH
        CatCwDspCaracter = "EX095" ' CW Filter Characteristc
        CatCwDspShape = "EX096" ' CW Filter Shape
        CatAfskDspCaracter = "EX098" ' AFSK Filter Characteristc
        CatAfskDspShape = "EX099" ' AFSK Filter Shape
        CatRttyDspCaracter = "EX101" ' RTTY Filter Characteristc
        CatRttyDspShape = "EX102" ' RTTY Filter Shape
        CatSsbDspCaracter = "EX104" ' SSB Filter Characteristc
        CatSsbDspShape = "EX105" ' SSB Filter Shape
        CatSsbDspNarrowFilter = "EX106" ' SSB Narrow Filter
        CatDialKnobStep = "EX118" ' MULTI CONTROL SET
        CatMaxOutPowerLimit = "EX144" ' Put FT2000
        CatTuneDrivePower = "EX147" ' Drive power tuner operation
        CatVoxOperation = "EX148" ' VOX operation

        ' Variables CAT Numeric forced format
        ' -----------------------------------
        ' (used only for Load & Save Variables)

        SetCatConstantEquFt2000()

    End Sub

#End Region

#Region " (Sub) ' ----> CAT for FT950 "

    ''' <summary>
    ''' The FT950 gets attack codes only. CatAgcFasP, CatAgcMidP, CatAgcSloP, CatAgcPeak and the DSP
    ''' filter fields are not assigned, so they keep the values left by whichever preset ran before.
    ''' </summary>
    Public Sub PresetCatFT950()

        ' Rigs CAT Commands ID Code

        CatAgcFasD = "EX001" ' AGC Fast Attack (sec1) from FT950 MkI to MkIII
        CatAgcMidD = "EX002" ' AGC Mid Attack (sec) from FT950 MkI to MkIII
        CatAgcSloD = "EX003" ' AGC Slow Attack (sec) from FT950 MkI to MkIII
        CatDmuColor = "EX004" ' Meter Icon and BAR colors (DMU-2000 only)
        CatTuningIndicator = "EX006" ' Program Slide from FT950 MkI to MkIII
        CatSmeterHold = "EX007" ' S-Meter Holdinq Time from FT950 MkI to MkIII
        CatDmuQmb = "EX013" ' QMB Statuc
        CatDvPlyLvl = "EX014" ' Receive Audio Level (Digital Voice mode onlc)
        CatDvTxLvl = "EX015" ' Transmit Audio Level (Digital Voice mode onlc)
        CatCwBeacon = "EX016" ' Contest Number Counter
        CatContestNum = "EX018" ' Contest Number Initial Condition
        CatCwMem1Type = "EX019" ' CW Memory Message Type 1
        CatCwMem2Type = "EX020" ' CW Memory Message Type 2
        CatCwMem3Type = "EX021" ' CW Memory Message Type 3
        CatCwMem4Type = "EX022" ' CW Memory Message Type 4
        CatCwMem5Type = "EX023" ' CW Memory Message Type 5
        CatAntLogic = "EX024" ' Antenna Logic
        CatBeepLvl = "EX025" ' Beep Lovel
        CatQuickSplitOffset = "EX030" ' Quick Split Offset from FT950 MkI to MkIII
        CatTxTimeOut = "EX031" ' TX Time Out Timer
        CatCwFrontJack = "EX037" ' CW KEY Jack (Front)
        CatCwFrontWire = "EX038" ' CW KEY Jack Wiring (Front)
        CatCwRearJack = "EX039" ' CW KEY Jack (Rear)
        CatCwRearWire = "EX040" ' CW KEY Jack Wiring (Rear)
        CatBkinType = "EX043" ' Break-in Type
        CatCwWeight = "EX046" ' CW Weight
        CatCwDispFreq = "EX047" ' CW Pitch
        CatQskTime = "EX049" ' QSK DeIay Time
        CatDataInLvl = "EX050" ' Data In Level
        CatDataOutLvl = "EX051" ' Data Out Level
        CatDataVoxDel = "EX052" ' Data VOX Delay
        CatDataVoxGain = "EX053" ' Data VOX Gain
        CatPktOffset = "EX054" ' AFSK TX Offset Frequency
        CatPktCarrier = "EX055" ' AFSK DCD OPERATION
        CatFmMicGain = "EX056" ' FM Mic Gain
        Cat28mhzShift = "EX057" ' 28 MHz Shift Frequency
        Cat50mhzShift = "EX058" ' 50 MHz Shift Frequency
        CatRttyRxPol = "EX059" ' RTTY Mark/Space Reversal from FT950 MkI to MkIII
        CatRttyTxPol = "EX060" ' RTTY Shift Polarity from FT950 MkI to MkIII
        CatRttyOutLvl = "EX061" ' RTTY Data Out Level
        CatRttyShift = "EX062" ' RTTY Shift Frequency
        CatRttyTones = "EX063" ' RTTY Shift width
        CatPassBnd = "EX064" ' SSB TX Filter Select
        CatLsbRxCarrier = "EX065" ' LSB Receiving Carrier
        CatUsbRxCarrier = "EX066" ' USB Receiving Carrier
        CatConGain = "EX069" ' Processor Output Level (CON’T)
        CatConBndw = "EX070" ' Processor Output Level (P-BW)
        ' Copies CatAgcSloD, which is set earlier in this Sub, so the order must be kept.
        CatAgcDelay = CatAgcSloD ' AGC DELAY
        CatDialKnobStep = "EX084" ' MULTI CONTROL SET
        CatVoxOperation = "EX114" ' VOX operation
        CatVoxAnti = "EX117"

        ' Variables CAT Numeric forced format
        ' -----------------------------------
        ' (used only for Load & Save Variables)

        SetCatConstantEquFt950()

    End Sub

#End Region

#End Region

#Region " TrackBars Selector "

#Region " TrackBarFreqLow Select "

#Region " (SubHandle) ' ----> TrackBarFreqLow Select  "

    Private Sub TrackBarFreqLow_Scroll(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles TrackBarFreqLow.Scroll

        ' TimerTx stays off until the end of this handler. It is restarted there even when nothing
        ' was sent.
        TimerTx.Enabled = False
        Xa = TrackBarFreqLow.Value
        ' The cases cover -50 to 50 in steps of about 14 positions. A value outside them leaves
        ' Freq1 at its last value. For example, position 0 gives 400 Hz and position 40 gives 700
        ' Hz.
        Select Case Xa

            Case -50 To -34
                Freq1 = 100
            Case -33 To -20
                Freq1 = 200
            Case -19 To -6
                Freq1 = 300
            Case -5 To 8
                Freq1 = 400
            Case 9 To 22
                Freq1 = 500
            Case 23 To 36
                Freq1 = 600
            Case 37 To 50
                Freq1 = 700
        End Select
        ' Freq1 is compared with the display text, so the radio is written only when the 100 Hz
        ' step changes, not on every scroll tick.
        If Freq1 <> DisplayLowFreq.Text Then
            DisplayLowFreq.Text = Freq1
            If RealTimeONRadioButton.Checked = True Then
                Call SendToRtx()
            End If
        End If

        Call PlotMyGraph()
        Call SaveTempEqualizer()

        TimerTx.Enabled = True

    End Sub

#End Region

#End Region

#Region " TrackBarFreqMid Select "

#Region " (SubHandle) ' ----> TrackBarFreqMid Select  "

    Private Sub TrackBarFreqMid_Scroll(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles TrackBarFreqMid.Scroll

        TimerTx.Enabled = False
        Xb = TrackBarFreqMid.Value
        ' Nine steps from 700 to 1500 Hz. The ends overlap the low band at 700 and the high band
        ' at 1500. Position 0 gives 1100 Hz.
        Select Case Xb

            Case -50 To -39
                Freq2 = 700
            Case -38 To -28
                Freq2 = 800
            Case -27 To -17
                Freq2 = 900
            Case -16 To -6
                Freq2 = 1000
            Case -5 To 5
                Freq2 = 1100
            Case 6 To 16
                Freq2 = 1200
            Case 17 To 27
                Freq2 = 1300
            Case 28 To 38
                Freq2 = 1400
            Case 39 To 50
                Freq2 = 1500
        End Select
        If Freq2 <> DisplayMidFreq.Text Then
            DisplayMidFreq.Text = Freq2
            If RealTimeONRadioButton.Checked = True Then
                Call SendToRtx()
            End If
        End If

        Call PlotMyGraph()
        Call SaveTempEqualizer()

        TimerTx.Enabled = True

    End Sub

#End Region

#End Region

#Region " TrackBarFreqHigh Select "

#Region " (SubHandle) ' ----> TrackBarFreqHigh Select  "

    Private Sub TrackBarFreqHigh_Scroll(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles TrackBarFreqHigh.Scroll

        TimerTx.Enabled = False
        Xc = TrackBarFreqHigh.Value
        ' Eighteen steps from 1500 to 3200 Hz, five or six positions each, covering -50 to 50.
        ' Position 0 gives 2400 Hz.
        Select Case Xc

            Case -50 To -46
                Freq3 = 1500
            Case -45 To -41
                Freq3 = 1600
            Case -40 To -36
                Freq3 = 1700
            Case -35 To -30
                Freq3 = 1800
            Case -29 To -25
                Freq3 = 1900
            Case -24 To -19
                Freq3 = 2000
            Case -18 To -13
                Freq3 = 2100
            Case -12 To -8
                Freq3 = 2200
            Case -7 To -2
                Freq3 = 2300
            Case -1 To 4
                Freq3 = 2400

            Case 5 To 10
                Freq3 = 2500
            Case 11 To 15
                Freq3 = 2600
            Case 16 To 21
                Freq3 = 2700
            Case 22 To 27
                Freq3 = 2800
            Case 28 To 33
                Freq3 = 2900
            Case 34 To 39
                Freq3 = 3000
            Case 40 To 45
                Freq3 = 3100
            Case 46 To 50
                Freq3 = 3200
        End Select

        ' The radio is written only when the displayed frequency changes. The graph and the
        ' temporary save still run on every scroll.
        If Freq3 <> DisplayHighFreq.Text Then
            DisplayHighFreq.Text = Freq3
            If RealTimeONRadioButton.Checked = True Then
                Call SendToRtx()
            End If
        End If

        Call PlotMyGraph()
        Call SaveTempEqualizer()

        TimerTx.Enabled = True

    End Sub

#End Region

#End Region

#Region " TrackBarGainLow Select "

#Region " (SubHandle) ' ----> TrackBarGainLow Select  "

    Private Sub TrackBarGainLow_Scroll(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
                                          Handles TrackBarGainLow.Scroll

        TimerTx.Enabled = False

        Dim LastGainLowVal As String = DisplayLowGain.Text

        ' Int rounds toward minus infinity, so negative positions go one step lower than
        ' truncation would. With MaxAmplitude 50, position 23 gives 4 and position -23 gives -5.
        DisplayLowGain.Text = Int(TrackBarGainLow.Value / MaxAmplitude * 10)

        ' The previous text is compared so that only a change of displayed step is sent to the
        ' radio.
        If LastGainLowVal <> DisplayLowGain.Text Then
            If RealTimeONRadioButton.Checked = True Then
                Call SendToRtx()
            End If
        End If

        Call PlotMyGraph()
        Call SaveTempEqualizer()
        TimerTx.Enabled = True

    End Sub

#End Region

#End Region

#Region " TrackBarGainMid Select "

#Region " (SubHandle) ' ----> TrackBarGainMid Select  "

    Private Sub TrackBarGainMid_Scroll(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
                                          Handles TrackBarGainMid.Scroll

        TimerTx.Enabled = False

        Dim LastGainMidVal As String = DisplayMidGain.Text

        ' Same scaling as the low gain. With MaxAmplitude 50, position 50 gives 10 and position -1
        ' gives -1.
        DisplayMidGain.Text = Int(TrackBarGainMid.Value / MaxAmplitude * 10)

        If LastGainMidVal <> DisplayMidGain.Text Then
            If RealTimeONRadioButton.Checked = True Then
                Call SendToRtx()
            End If
        End If

        Call PlotMyGraph()
        Call SaveTempEqualizer()

        TimerTx.Enabled = True

    End Sub

#End Region

#End Region

#Region " TrackBarGainHigh Select "

#Region " (SubHandle) ' ----> TrackBarGainHigh Select  "

    Private Sub TrackBarGainHigh_Scroll(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles TrackBarGainHigh.Scroll

        TimerTx.Enabled = False

        Dim LastGainHighVal As String = DisplayHighGain.Text

        ' Same scaling as the low gain. Int floors, so any negative position below the first step
        ' shows at least -1.
        DisplayHighGain.Text = Int(TrackBarGainHigh.Value / MaxAmplitude * 10)

        If LastGainHighVal <> DisplayHighGain.Text Then
            If RealTimeONRadioButton.Checked = True Then
                Call SendToRtx()
            End If
        End If

        Call PlotMyGraph()
        Call SaveTempEqualizer()

        TimerTx.Enabled = True

    End Sub

#End Region

#End Region

#Region " TrackBarQlow Select "

#Region " (SubHandle) ' ----> TrackBarQlow Select  "

    Private Sub TrackBarQlow_Scroll(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
                                          Handles TrackBarQlow.Scroll

        TimerTx.Enabled = False

        Dim LastQLowVal As String = DisplayLowQ.Text

        ' The trackbar position is scaled by a fixed 50, not MaxAmplitude. Position 23 gives 4,
        ' and position -23 gives -5 because Int floors.
        DisplayLowQ.Text = Int(TrackBarQlow.Value / 50 * 10)

        If LastQLowVal <> DisplayLowQ.Text Then
            If RealTimeONRadioButton.Checked = True Then
                Call SendToRtx()
            End If
        End If

        Call PlotMyGraph()
        Call SaveTempEqualizer()

        TimerTx.Enabled = True

    End Sub

#End Region

#End Region

#Region " TrackBarQmid Select "

#Region " (SubHandle) ' ----> TrackBarQmid Select  "

    Private Sub TrackBarQmid_Scroll(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles TrackBarQmid.Scroll

        TimerTx.Enabled = False

        Dim LastQMidVal As String = DisplayMidQ.Text

        ' Fixed scale of 50. Position 50 gives 10 and position 5 gives 1.
        DisplayMidQ.Text = Int(TrackBarQmid.Value / 50 * 10)

        If LastQMidVal <> DisplayMidQ.Text Then
            If RealTimeONRadioButton.Checked = True Then
                Call SendToRtx()
            End If
        End If

        Call PlotMyGraph()
        Call SaveTempEqualizer()

        TimerTx.Enabled = True

    End Sub

#End Region

#End Region

#Region " TrackBarQhigh Select "

#Region " (SubHandle) ' ----> TrackBarQhigh Select  "

    Private Sub TrackBarQhigh_Scroll(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles TrackBarQhigh.Scroll

        TimerTx.Enabled = False

        Dim LastQHighVal As String = DisplayHighQ.Text

        ' Fixed scale of 50. Positions 0 to 4 all show 0, so scrolling within them sends nothing.
        DisplayHighQ.Text = Int(TrackBarQhigh.Value / 50 * 10)

        If LastQHighVal <> DisplayHighQ.Text Then
            If RealTimeONRadioButton.Checked = True Then
                Call SendToRtx()
            End If
        End If

        Call PlotMyGraph()
        Call SaveTempEqualizer()

        TimerTx.Enabled = True

    End Sub

#End Region

#End Region

#End Region

#Region " Export and Import Button "

#Region " ExportButton "

#Region " (SubHandle) ' ----> ExportButton_Click "

    Private Sub ExportButton_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles ExportButton.Click

        Dim Index1 As Byte
        Dim Index2 As Byte
        Dim MyFileName As String
        Dim MySaveFile As New SaveFileDialog


        MyFileName = "ZenmeFen_Equ"

        ' preparing the saving dialogue box
        MySaveFile.Filter = "Equalizer file (*.txt)|*.txt|all files (*.*)|*.*"
        MySaveFile.FilterIndex = 1 'first filter

        MySaveFile.AddExtension = True
        MySaveFile.DefaultExt = "txt"

        MySaveFile.FileName = MyFileName
        MySaveFile.Title = "Save Equalizer presets"
        ' restores the current directory to the state it was in 
        MySaveFile.RestoreDirectory = True

        If (MySaveFile.ShowDialog() = DialogResult.OK) Then
            MyFileName = MySaveFile.FileName

            Dim objWriter As New System.IO.StreamWriter(MyFileName)
            ' Write Version
            objWriter.Write("#ZenmeFen 40,FreqL,FreqM,FreqH,GainL,GainM,GainH,BandL,BandM,BandH,PrFreqL,PrFreqM,PrFreqH,PrGainL,PrGainM,PrGainH,PrBandL,PrBandM,PrBandH,MicLvl,ProcLvl,TxPassbnd,Description")
            objWriter.Write(ControlChars.CrLf)

            ' Each of the 40 rows holds one preset. Memory row 0, the working copy, is not
            ' exported.
            For Index2 = 1 To 40
                For Index1 = 0 To 9
                    objWriter.Write(Memory(Index2, Index1))
                    objWriter.Write(",")
                Next Index1
                ' The processor equalizer values, Memory 13 to 21, are written before mic gain,
                ' processor level and passband, Memory 10 to 12. The import reorders them, so the
                ' two loops must change together.
                For Index1 = 13 To 21
                    objWriter.Write(Memory(Index2, Index1))
                    objWriter.Write(",")
                Next Index1
                For Index1 = 10 To 12
                    objWriter.Write(Memory(Index2, Index1))
                    objWriter.Write(",")
                Next Index1
                ' The name is written without quotes as the 23rd field. The import joins any
                ' comma it holds back into the name.
                objWriter.Write(MemoryName(Index2))
                objWriter.Write(ControlChars.CrLf)
            Next Index2

            objWriter.Close()

            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        End If

        Call PlotMyGraph()

    End Sub

#End Region

#End Region

#Region " ImportButton "

#Region " (SubHandle) ' ----> ImportButton_Click "

    Private Sub ImportButton_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles ImportButton.Click

        ' The bounds are inclusive: rows 0 to 40 and columns 0 to 22. Records fill rows 1 to 40,
        ' and each holds 23 fields, the description being column 22.
        Dim CsvArray(40, 22) As String
        Dim MyFileName As String
        Dim ReadCount As Byte = 0
        Dim ReadFile As New OpenFileDialog

        MyFileName = "ZenmeFen_Equ"

        ReadFile.Filter = "Equalizer files (*.txt)|*.txt|All files (*.*)|*.*"
        ReadFile.FilterIndex = 1
        ReadFile.RestoreDirectory = True
        ReadFile.Title = "Open Equalizer preset file"

        If ReadFile.ShowDialog() = DialogResult.OK Then

            Dim line As String
            Dim FileVersionString As String
            Dim fields() As String
            Dim Column As Byte
            Dim ReadColumnCount As Byte

            MyFileName = ReadFile.FileName

            ' Reading a Data Comma Separated Values (CSV) file

            Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(MyFileName)
                MyReader.TextFieldType = FileIO.FieldType.Delimited
                MyReader.SetDelimiters(",")

                ' Verify File Formnat version is supported
                fields = MyReader.ReadFields()
                ' The first field of the first line is the format tag. The remaining header names
                ' are read and dropped.
                If fields IsNot Nothing Then FileVersionString = fields.GetValue(0)
                If FileVersionString = "#ZenmeFen 40" Then

                    ' If the format version is correct
                    ' Read the records.
                    Do While Not MyReader.EndOfData
                        Try
                            fields = MyReader.ReadFields()

                            ' ReadFields throws before ReadCount advances, so a malformed line
                            ' takes no row and the records after it move up by one row.
                            ReadCount = ReadCount + 1

                            ' After the 40th record ReadCount wraps to 0, and row 0 is never
                            ' copied into Memory below. A further record goes to row 1 again and
                            ' replaces the first preset.
                            If ReadCount > 40 Then
                                ReadCount = 0
                            End If

                            ' Assign a value to the column.
                            ReadColumnCount = 0
                            For Each line In fields

                                If ReadColumnCount <= 22 Then
                                    CsvArray(ReadCount, ReadColumnCount) = line
                                    ReadColumnCount = ReadColumnCount + 1
                                Else
                                    CsvArray(ReadCount, 22) = CsvArray(ReadCount, 22) & "," & line
                                End If

                            Next

                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                            ' After the message the loop goes on with the next line, so a single
                            ' bad line does not stop the import.
                            MsgBox("File Read error")

                        End Try

                    Loop
                Else
                    MsgBox("Incorrect File version")
                End If
            End Using

            ' FileVersionString still holds the header field, so presets are copied only from a
            ' file whose version matched. Rows the file did not fill are still Nothing in CsvArray
            ' and are copied into Memory as they are.
            If FileVersionString = "#ZenmeFen 40" Then

                For ReadCount = 1 To 40

                    For Column = 0 To 9
                        Memory(ReadCount, Column) = CsvArray(ReadCount, Column)
                    Next Column

                    ' File columns 10 to 18
                    ' go to Memory 13 to 21 and columns 19 to 21 go to Memory 10 to 12. This
                    ' undoes the column order written by ExportButton_Click.
                    For Column = 10 To 18
                        Memory(ReadCount, Column + 3) = CsvArray(ReadCount, Column)
                    Next Column

                    For Column = 19 To 21
                        Memory(ReadCount, Column - 9) = CsvArray(ReadCount, Column)
                    Next Column

                    MemoryName(ReadCount) = CsvArray(ReadCount, 22)

                Next ReadCount

                ' Memory menu channel program selected is 1
                UpDown1.Value = 1

                ' loading the selected Micro Equalizer Preset parameters from
                ' the Selected Memory Menu Channel program
                For Column = 1 To 21
                    ' Row 0 of Memory is the working copy of the selected preset. Column 0 is not
                    ' copied into it.
                    Memory(0, Column) = Memory(UpDown1.Value, Column)
                Next Column
                ' setting the Micro Equalizer Parameter Preset Set
                If MicEqualizerEngage.Checked = True Then
                    SetCursor(CurFreqL, Memory(UpDown1.Value, 1))
                    SetCursor(CurFreqM, Memory(UpDown1.Value, 2))
                    SetCursor(CurFreqH, Memory(UpDown1.Value, 3))
                    SetCursor(CurGainL, Memory(UpDown1.Value, 4))
                    SetCursor(CurGainM, Memory(UpDown1.Value, 5))
                    SetCursor(CurGainH, Memory(UpDown1.Value, 6))
                    SetCursor(CurBndwL, Memory(UpDown1.Value, 7))
                    SetCursor(CurBndwM, Memory(UpDown1.Value, 8))
                    SetCursor(CurBndwH, Memory(UpDown1.Value, 9))
                End If

                ' setting the Processor Equalizer Parameter Preset Set
                If ProcEqualizerEngage.Checked = True Then
                    ' If both equalizers are engaged, these calls overwrite the cursors set by the
                    ' microphone block above, so the processor values are the ones shown.
                    SetCursor(CurFreqL, Memory(UpDown1.Value, 13))
                    SetCursor(CurFreqM, Memory(UpDown1.Value, 14))
                    SetCursor(CurFreqH, Memory(UpDown1.Value, 15))
                    SetCursor(CurGainL, Memory(UpDown1.Value, 16))
                    SetCursor(CurGainM, Memory(UpDown1.Value, 17))
                    SetCursor(CurGainH, Memory(UpDown1.Value, 18))
                    SetCursor(CurBndwL, Memory(UpDown1.Value, 19))
                    SetCursor(CurBndwM, Memory(UpDown1.Value, 20))
                    SetCursor(CurBndwH, Memory(UpDown1.Value, 21))
                End If

                ' These values are read from strings loaded from the file and converted on
                ' assignment.
                MicGainCursor.Value = Memory(UpDown1.Value, 10)
                ProcLevelCursor.Value = Memory(UpDown1.Value, 11)
                MyPassBand = Memory(UpDown1.Value, 12)
                MemoryNameTextBox.Text = MemoryName(UpDown1.Value)
                ' Refreshes the stored trackbar positions the scroll handlers use, after the
                ' cursors were set above.
                Xa = TrackBarFreqLow.Value
                Xb = TrackBarFreqMid.Value
                Xc = TrackBarFreqHigh.Value
                Call SetPassBandButtons()
                Call PlotMyGraph()
                ' Displaying the Selected Micro Equalizer program
                MemoryNameTextBox.Text = MemoryName(UpDown1.Value)

                ' All 40 imported presets are stored right away, not just the one selected.
                Call SaveAllMemoryToSetting()

                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

            End If

        End If

        Call PlotMyGraph()

    End Sub

#End Region

#End Region

#End Region

#Region " Verify VoiceMode "

#Region " (Function) ' ----> CheckVoiceMode "

    ''' <summary>
    ''' Asks the radio for its mode and accepts only the four replies listed. Any other text,
    ''' including extra characters around the reply, returns False.
    ''' </summary>
    Public Function CheckVoiceMode()
        RS232.WriteLine("MD0")

        ' ReadLine blocks the UI thread until a NewLine arrives or ReadTimeout elapses. Its result
        ' excludes the NewLine sequence.
        Dim LocalMD As String = RS232.ReadLine

        If (LocalMD = "MD01") Or _
            (LocalMD = "MD02") Or _
            (LocalMD = "MD04") Or _
            (LocalMD = "MD05") Then
            Return (True)
        Else
            Return False
        End If
    End Function

#End Region

#End Region

#Region " Digital Voice Buttons "

#Region " DvMem1Button "

#Region " (SubHandle) ' ----> DvMem1Button_Click "

    Private Sub DvMem1Button_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) Handles DvMem1Button.Click

        ' Enable only if RTX in a voice mode

        If CheckVoiceMode() = True Then
            ' Nothing is sent and no message is shown when the radio is not in one of the accepted
            ' modes. Each click costs one query round trip first.
            RS232.WriteLine("PB01")
        End If
    End Sub

#End Region

#End Region

#Region " DvMem2Button "

#Region " (SubHandle) ' ----> DvMem2Button_Click "

    Private Sub DvMem2Button_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles DvMem2Button.Click

        ' Enable only if RTX in a voice mode

        If CheckVoiceMode() = True Then
            RS232.WriteLine("PB02")
        End If
    End Sub


#End Region

#End Region

#Region " DvMem3Button "

#Region " (SubHandle) ' ----> DvMem3Button_Click "

    Private Sub DvMem3Button_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) Handles DvMem3Button.Click

        ' Enable only if RTX in a voice mode

        If CheckVoiceMode() = True Then
            RS232.WriteLine("PB03")
        End If

    End Sub

#End Region

#End Region

#Region " DvMem4Button "

#Region " (Sub) ' ----> DvMem4Button_Click "

    Private Sub DvMem4Button_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles DvMem4Button.Click

        ' Enable only if RTX in a voice mode

        If CheckVoiceMode() = True Then
            RS232.WriteLine("PB04")
        End If
    End Sub

#End Region

#End Region

#Region " DvMem5Button "

#Region " (SubHandle) ' ----> DvMem5Button_Click "

    Private Sub DvMem5Button_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles DvMem5Button.Click

        ' Enable only if RTX in a voice mode

        If CheckVoiceMode() = True Then
            RS232.WriteLine("PB05")
        End If
    End Sub

#End Region

#End Region

#End Region

#End Region

#End Region

End Class
