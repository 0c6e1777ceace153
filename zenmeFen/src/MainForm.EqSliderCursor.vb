' Keeps the equaliser sliders and their number displays in step for three bands, low, mid and
' high, each with a frequency, a gain and a Q setting. SetCursor takes a selector and a value. The
' selector is matched against the nine Cur fields to pick the band and parameter, and the value is
' turned into a slider position and a shown number. Frequency positions come from fixed lookup
' tables, while gain and Q positions are worked out by scaling. The region above also declares
' other form-wide fields that this routine does not touch.
Imports System.Timers
Imports System.Net.Sockets
Imports Microsoft.Win32

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Global variables"

    ''' <summary>
    ''' Full-scale gain slider span used by SetCursor. Each unit of a gain value moves the slider by
    ''' a tenth of this number.
    ''' </summary>
    Private MaxAmplitude As Byte
    Private Const MYKEYID15 As Integer = 15
    Private Const MYKEYID17 As Integer = 17

    ''' <summary>
    ''' Copies of the low, mid and high frequency slider positions, refreshed at the end of each
    ''' frequency branch in SetCursor.
    ''' </summary>
    Private Xa As Single
    Private Xb As Single
    Private Xc As Single

    ''' <summary>
    ''' Selector values compared with the Fader argument of SetCursor. Select Case takes the first
    ''' field that equals Fader, so these nine need distinct values or the later branches can never
    ''' be reached.
    ''' </summary>
    Private CurFreqL As Integer
    Private CurFreqM As Integer
    Private CurFreqH As Integer
    Private CurGainL As Integer
    Private CurGainM As Integer
    Private CurGainH As Integer
    Private CurBndwL As Integer
    Private CurBndwM As Integer
    Private CurBndwH As Integer

    Private Freq1, Freq2, Freq3 As Integer          ' EQ frequency in Hz of the low, mid and high slider
    Private Offset1, Offset2 As Integer             ' IF width and shift offsets of the passband graph
    Private FaderQstart As Integer                  ' Q value when a graph drag starts
    Private Xoffset, Yoffset, Y0 As Integer
    Private PeakHold As Byte
    Private MeterSwitchUpdate As Byte
    Private Cycle As Byte
    Private Volume As Integer                       ' AF gain kept while muted
    Private FoundEOM As Boolean                     ' voice message finished
    Private CounterUpdateControls As Integer
    Private ReadRtxStatusCounter As String
    Private TimerSignalSlow, TimerSignalMid, TimerSignalFast As Integer   ' meter timer intervals in ms
    Private ItuRegion As Integer                    ' 1 to 3
    Private MyProgramDir As String                  ' ends with "\"
    Private FmStartFrequencyKHz As Integer
    Private EncoderStep As String
    Private TraceAcat, TraceBcat As String          ' meter queries of the SWR sweep
    Private Preset1, Preset2, Preset3, Preset4 As String    ' CAT terminal presets
    Private BackupVFOAfreq, BackupVFOAmode As String
    Private FrequencyBeforeTune, ModeBeforeTune, PowerBeforeTune As String
    Private RotatorGotoPosition As Integer          ' degrees
    Private RotDeg1, RotDeg2, RotDeg3, RotDeg4 As Integer
    Private RotName1, RotName2, RotName3, RotName4 As String

#End Region

#Region "Routines and  Functions"

    ' cursor Mgt
    '-----------------------------------------------------------------------
    Public Sub SetCursor(ByVal Fader As Object, ByVal EqParameter As Object)
        ' Fader is an Object, so it is compared late-bound against each field in turn. If it
        ' equals none of them, nothing on the form changes.
        Select Case Fader

            Case CurFreqL
                ' EqParameter may arrive as a two-digit code or as the frequency in Hz. Code "00"
                ' has no Hz form and parks the slider at -50 with 0 shown. A value matching no
                ' case leaves both the slider and the display as they were.
                Select Case EqParameter
                    Case "00"
                        DisplayLowFreq.Text = 0
                        TrackBarFreqLow.Value = -50
                    Case "01", 100
                        DisplayLowFreq.Text = 100
                        TrackBarFreqLow.Value = -42
                    Case "02", 200
                        DisplayLowFreq.Text = 200
                        TrackBarFreqLow.Value = -26
                    Case "03", 300
                        DisplayLowFreq.Text = 300
                        TrackBarFreqLow.Value = -12
                    Case "04", 400
                        DisplayLowFreq.Text = 400
                        TrackBarFreqLow.Value = 1
                    Case "05", 500
                        DisplayLowFreq.Text = 500
                        TrackBarFreqLow.Value = 15
                    Case "06", 600
                        DisplayLowFreq.Text = 600
                        TrackBarFreqLow.Value = 29
                    Case "07", 700
                        DisplayLowFreq.Text = 700
                        TrackBarFreqLow.Value = 43
                End Select
                ' Runs even when no case matched, so Xa then keeps the slider's earlier position.
                ' For "03" or 300 it becomes -12.
                Xa = TrackBarFreqLow.Value

            Case CurGainL
                ' Val reads the leading number, so "04" gives 4. With MaxAmplitude 50 the slider
                ' goes to 4 * 5 = 20. The product is a Double and is rounded on assignment, so
                ' MaxAmplitude 25 with "03" gives 7.5, stored as 8.
                TrackBarGainLow.Value = Val(EqParameter) * (MaxAmplitude / 10)
                ' The display takes the raw parameter, so a code such as "04" keeps its leading
                ' zero, unlike the Q display, which shows the Val result.
                DisplayLowGain.Text = EqParameter

            Case CurBndwL
                ' The Q slider moves five positions per unit. For example, "06" sets 30 and the
                ' display shows 6.
                TrackBarQlow.Value = Val(EqParameter) * 5
                DisplayLowQ.Text = Val(EqParameter)

            Case CurFreqM
                ' Mid table with ten entries: "00" at -50, then 700 to 1500 Hz in 100 Hz steps,
                ' with 1100 Hz at slider 0.
                Select Case EqParameter
                    Case "00"
                        DisplayMidFreq.Text = 0
                        TrackBarFreqMid.Value = -50
                    Case "01", 700
                        DisplayMidFreq.Text = 700
                        TrackBarFreqMid.Value = -43
                    Case "02", 800
                        DisplayMidFreq.Text = 800
                        TrackBarFreqMid.Value = -33
                    Case "03", 900
                        DisplayMidFreq.Text = 900
                        TrackBarFreqMid.Value = -22
                    Case "04", 1000
                        DisplayMidFreq.Text = 1000
                        TrackBarFreqMid.Value = -10
                    Case "05", 1100
                        DisplayMidFreq.Text = 1100
                        TrackBarFreqMid.Value = 0
                    Case "06", 1200
                        DisplayMidFreq.Text = 1200
                        TrackBarFreqMid.Value = 10
                    Case "07", 1300
                        DisplayMidFreq.Text = 1300
                        TrackBarFreqMid.Value = 22
                    Case "08", 1400
                        DisplayMidFreq.Text = 1400
                        TrackBarFreqMid.Value = 33
                    Case "09", 1500
                        DisplayMidFreq.Text = 1500
                        TrackBarFreqMid.Value = 43
                End Select
                ' Like Xa, this copies the mid slider after the table, whether or not a case
                ' matched.
                Xb = TrackBarFreqMid.Value

            Case CurGainM
                ' Same scaling as the low gain: Val(EqParameter) times a tenth of MaxAmplitude.
                TrackBarGainMid.Value = Val(EqParameter) * (MaxAmplitude / 10)
                DisplayMidGain.Text = EqParameter

            Case CurBndwM
                ' Same five-positions-per-unit Q scaling as the low band.
                TrackBarQmid.Value = Val(EqParameter) * 5
                DisplayMidQ.Text = Val(EqParameter)

            Case CurFreqH
                ' High table: codes "01" to "18" cover 1500 to 3200 Hz in 100 Hz steps, with
                ' slider gaps of 2 to 6 positions. For example, "10" or 2400 puts the slider at 1.
                Select Case EqParameter
                    Case "00"
                        DisplayHighFreq.Text = 0
                        TrackBarFreqHigh.Value = -50
                    Case "01", 1500
                        DisplayHighFreq.Text = 1500
                        TrackBarFreqHigh.Value = -48
                    Case "02", 1600
                        DisplayHighFreq.Text = 1600
                        TrackBarFreqHigh.Value = -43
                    Case "03", 1700
                        DisplayHighFreq.Text = 1700
                        TrackBarFreqHigh.Value = -38
                    Case "04", 1800
                        DisplayHighFreq.Text = 1800
                        TrackBarFreqHigh.Value = -32
                    Case "05", 1900
                        DisplayHighFreq.Text = 1900
                        TrackBarFreqHigh.Value = -27
                    Case "06", 2000
                        DisplayHighFreq.Text = 2000
                        TrackBarFreqHigh.Value = -21
                    Case "07", 2100
                        DisplayHighFreq.Text = 2100
                        TrackBarFreqHigh.Value = -15
                    Case "08", 2200
                        DisplayHighFreq.Text = 2200
                        TrackBarFreqHigh.Value = -10
                    Case "09", 2300
                        DisplayHighFreq.Text = 2300
                        TrackBarFreqHigh.Value = -4
                    Case "10", 2400
                        DisplayHighFreq.Text = 2400
                        TrackBarFreqHigh.Value = 1
                    Case "11", 2500
                        DisplayHighFreq.Text = 2500
                        TrackBarFreqHigh.Value = 7
                    Case "12", 2600
                        DisplayHighFreq.Text = 2600
                        TrackBarFreqHigh.Value = 13
                    Case "13", 2700
                        DisplayHighFreq.Text = 2700
                        TrackBarFreqHigh.Value = 18
                    Case "14", 2800
                        DisplayHighFreq.Text = 2800
                        TrackBarFreqHigh.Value = 24
                    Case "15", 2900
                        DisplayHighFreq.Text = 2900
                        TrackBarFreqHigh.Value = 30
                    Case "16", 3000
                        DisplayHighFreq.Text = 3000
                        TrackBarFreqHigh.Value = 36
                    Case "17", 3100
                        DisplayHighFreq.Text = 3100
                        TrackBarFreqHigh.Value = 42
                    Case "18", 3200
                        DisplayHighFreq.Text = 3200
                        TrackBarFreqHigh.Value = 48
                End Select
                ' Like Xa and Xb, this copies the high slider whether or not a case matched.
                Xc = TrackBarFreqHigh.Value

            Case CurGainH
                ' High gain uses the same tenth-of-MaxAmplitude scaling as the other two bands.
                TrackBarGainHigh.Value = Val(EqParameter) * (MaxAmplitude / 10)
                DisplayHighGain.Text = EqParameter

            Case CurBndwH
                ' High Q uses the same five-positions-per-unit scaling, and its display shows the
                ' Val result.
                TrackBarQhigh.Value = Val(EqParameter) * 5
                DisplayHighQ.Text = Val(EqParameter)

        End Select

    End Sub

#End Region

End Class
