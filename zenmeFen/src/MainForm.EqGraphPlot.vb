' Writes a diagnostic log file and draws equalizer curves with ZedGraph for the main form. The log
' puts serial port state, environment details, the user's choices in the form and the on-screen
' connection history into one text file. PlotMyGraph builds three-band peaks on the large graph
' from the track bars, and on the small graph from row 0 of Memory. MicEqualizerEngage decides
' which Memory columns the small graph reads, and ClearSubPlotGraph flattens the small graph
' again. Every curve is edited in place, so the graphs must already hold the named curves with at
' least five points each. Each routine ends with AxisChange and Invalidate to rescale and repaint.
#Region "Importing libraries"
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports ZedGraph
Imports Microsoft
Imports System.Data.SqlClient
Imports System.Collections.Generic
#End Region

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Read by WriteLogToDisk for the header and environment lines of the log.
    ''' </summary>
    Private ZenmeFenVersion As String 'app name & version
    Private CurDir As String
    Private CurUsr As String

    ' constant for easy index of rows in memory

    Private X As Byte
    ''' <summary>
    ''' Printed after the version in the log header.
    ''' </summary>
    Private ApplicationStartTime As String
    ''' <summary>
    ''' Joined straight to the file name MC_log.txt with no separator added, so it must end with a
    ''' path separator.
    ''' </summary>
    Private LogPath As String


    ''' <summary>
    ''' Builds the whole report in memory and then writes it in one go. The StreamWriter opens in
    ''' overwrite mode, so each call replaces the previous MC_log.txt rather than appending to it.
    ''' Lastmessage comes after the on-screen history and ends up as the last line of the file. A
    ''' failure to open or write the file shows a message box instead of reaching the caller.
    ''' </summary>
    Public Sub WriteLogToDisk(ByVal Lastmessage As String)
        Dim LogStringdata As String = ""
        'write log as text file to disk + show also all informations 
        'about software version & environment
        '----------------------------------------------------------
        LogStringdata &= "------------------------------------------------------------------------" + vbCrLf
        LogStringdata &= "LOG of ZenmeFen " & ZenmeFenVersion & " - date " & ApplicationStartTime + vbCrLf
        LogStringdata &= "------------------------------------------------------------------------" + vbCrLf
        LogStringdata &= "RIG         : " & My.Settings.Rtx_preset & vbCrLf
        LogStringdata &= "Port Name   : " & RS232.PortName & vbCrLf
        LogStringdata &= "Is Open     : " & RS232.IsOpen & vbCrLf
        LogStringdata &= "Baud Rate   : " & RS232.BaudRate & vbCrLf
        ' CtsHolding and DsrHolding throw InvalidOperationException on a closed port, so they are
        ' read only when IsOpen is true, and "n/a" is printed otherwise.
        LogStringdata &= "Cts Holding : " & If(RS232.IsOpen, RS232.CtsHolding.ToString, "n/a") & vbCrLf
        LogStringdata &= "Dsr Holding : " & If(RS232.IsOpen, RS232.DsrHolding.ToString, "n/a") & vbCrLf
        LogStringdata &= "Handshake   : " & RS232.Handshake & vbCrLf
        LogStringdata &= "------------------------------------------------------------------------" + vbCrLf
        'List available serial ports
        LogStringdata &= "Ports available   : "
        'Get A list of serial port names.
        Dim ports() As String = SerialPort.GetPortNames()
        Dim port As String
        ' Each name is followed by a space; with no ports the line holds only its label.
        For Each port In ports
            LogStringdata &= port & " "
        Next port
        LogStringdata &= vbCrLf
        ' Environment.Version is the runtime version the program runs on, not the operating system
        ' version.
        LogStringdata &= "Framework dot Net : " & Environment.Version.ToString & vbCrLf
        LogStringdata &= "Current dir : " & CurDir & vbCrLf
        LogStringdata &= "Current usr : " & CurUsr & vbCrLf
        Dim vOS As OperatingSystem
        vOS = Environment.OSVersion
        LogStringdata &= "OS major : " & vOS.Version.Major.ToString & vbCrLf
        LogStringdata &= "OS minor : " & vOS.Version.Minor.ToString & vbCrLf
        ' These lines record what the user picked in the form, which can differ from the live
        ' RS232 settings printed above.
        LogStringdata &= "Application comport   : " & ComPortListBox.SelectedItem & vbCrLf
        LogStringdata &= "Application baudrate  : " & BaudRateListBox.SelectedItem & vbCrLf
        LogStringdata &= "Application handshake : "
        If HandshakeOnRadioButton.Checked Then
            LogStringdata &= "ON" & vbCrLf
        Else
            LogStringdata &= "OFF" & vbCrLf
        End If
        LogStringdata &= "------------------------------------------------------------------------" + vbCrLf
        LogStringdata &= "Connection log history : " & vbCrLf
        ' RichTextBox text breaks lines with LF only; converting to CRLF keeps the history on
        ' separate lines in Windows text editors.
        LogStringdata &= LogRichTextBox.Text.Replace(vbLf, vbCrLf)
        LogStringdata &= Lastmessage & vbCrLf
        Try
            Dim LogWriter As New StreamWriter(LogPath & "MC_log.txt")
            LogWriter.Write(LogStringdata)
            LogWriter.Write(vbCrLf)
            LogWriter.Close()
        Catch Ex As System.Exception
            MessageBox.Show(Ex.Message, "File Logging Error")
        End Try
    End Sub

    Public Sub LogDisplayUpdate()
        LogRichTextBox.Refresh()
        ' Moving the caret to the end before ScrollToCaret keeps the newest log line in view.
        LogRichTextBox.Select(LogRichTextBox.Text.Length, 0)
        LogRichTextBox.ScrollToCaret()
        ' Each call advances the bar by one. A Value above Maximum raises
        ' ArgumentOutOfRangeException, so the number of calls must stay within the room left on
        ' the bar.
        ConnectProgressBar.Value = ConnectProgressBar.Value + 1
    End Sub

    ''' <summary>
    ''' Resets the three small-graph bands to flat zero-gain lines and keeps the existing point
    ''' lists. Each band keeps five points 50 apart over a 200-wide span: low 0–200, mid 100–300,
    ''' high 200–400, so neighbouring bands overlap by half. The curves EqLowSmall, EqMidSmall and
    ''' EqHighSmall must already exist with at least five points.
    ''' </summary>
    Public Sub ClearSubPlotGraph()
        Dim Eqline As CurveItem
        Dim Eqline2 As CurveItem
        Dim Eqline3 As CurveItem
        Dim List As IPointListEdit

        Dim rEQMyPane As GraphPane = EqGraphSmall.GraphPane
        Eqline = rEQMyPane.CurveList("EqLowSmall")
        Eqline2 = rEQMyPane.CurveList("EqMidSmall")
        Eqline3 = rEQMyPane.CurveList("EqHighSmall")

        ' The cast to IPointListEdit lets the existing points be moved in place.
        List = CType(Eqline.Points, IPointListEdit)
        List(0).X = 0
        List(1).X = 50
        List(2).X = 100
        List(3).X = 150
        List(4).X = 200
        List(0).Y = 0
        List(1).Y = 0
        List(2).Y = 0
        List(3).Y = 0
        List(4).Y = 0

        List = CType(Eqline2.Points, IPointListEdit)
        List(0).X = 100
        List(1).X = 150
        List(2).X = 200
        List(3).X = 250
        List(4).X = 300
        List(0).Y = 0
        List(1).Y = 0
        List(2).Y = 0
        List(3).Y = 0
        List(4).Y = 0

        List = CType(Eqline3.Points, IPointListEdit)
        List(0).X = 200
        List(1).X = 250
        List(2).X = 300
        List(3).X = 350
        List(4).X = 400
        List(0).Y = 0
        List(1).Y = 0
        List(2).Y = 0
        List(3).Y = 0
        List(4).Y = 0

        ' AxisChange rescales the axes to the edited data, and Invalidate repaints the control;
        ' direct point edits need both to show.
        EqGraphSmall.AxisChange()
        EqGraphSmall.Invalidate()
    End Sub

    'Plot EqGraph(s) view function
    Private Sub PlotMyGraph()
        Dim FreqSliderPos As Integer

        ' Spacing unit for every peak: the centre sits 2*j = 100 after the band's first point and
        ' the last point 4*j = 200 after it.
        Dim j As Integer = 50


        Dim Eqline As CurveItem
        Dim Eqline2 As CurveItem
        Dim Eqline3 As CurveItem
        Dim List As IPointListEdit
        Dim rEQMyPane As GraphPane = EqGraph.GraphPane
        Eqline = rEQMyPane.CurveList("EqLow")
        Eqline2 = rEQMyPane.CurveList("EqMid")
        Eqline3 = rEQMyPane.CurveList("EqHigh")

        List = CType(Eqline.Points, IPointListEdit)
        Dim gain As Single
        ' When a band's frequency display reads "0", the band is drawn flat whatever its gain
        ' slider says.
        If DisplayLowFreq.Text <> "0" Then
            gain = TrackBarGainLow.Value
        Else
            gain = 0
        End If
        ' Five points make a symmetric peak: zero at both ends, full gain at the centre and a
        ' quarter of the gain at the shoulders. A higher Q pulls the shoulders toward the centre.
        ' Example with frequency slider 0 and Q 10: X = 50, 85, 150, 215, 250, so both shoulders
        ' sit 65 from the centre.
        List(0).X = TrackBarFreqLow.Value + 50
        List(1).X = TrackBarFreqLow.Value + j - 25 + TrackBarQlow.Value + 50
        List(2).X = TrackBarFreqLow.Value + j * 2 + 50
        List(3).X = TrackBarFreqLow.Value + j * 2 + j + 25 - TrackBarQlow.Value + 50
        List(4).X = TrackBarFreqLow.Value + j * 4 + 50
        List(0).Y = 0
        List(1).Y = gain * 0.25
        List(2).Y = gain
        List(3).Y = gain * 0.25
        List(4).Y = 0


        List = CType(Eqline2.Points, IPointListEdit)
        If DisplayMidFreq.Text <> "0" Then
            gain = TrackBarGainMid.Value
        Else
            gain = 0
        End If
        ' The mid band uses the same shape with an offset of 150 instead of 50 (high uses 250), so
        ' with equal sliders the band centres are 100 apart.
        List(0).X = TrackBarFreqMid.Value + 150
        List(1).X = TrackBarFreqMid.Value + j - 25 + TrackBarQmid.Value + 150
        List(2).X = TrackBarFreqMid.Value + j * 2 + 150
        List(3).X = TrackBarFreqMid.Value + j * 2 + j + 25 - TrackBarQmid.Value + 150
        List(4).X = TrackBarFreqMid.Value + j * 4 + 150
        List(0).Y = 0
        List(1).Y = gain * 0.25
        List(2).Y = gain
        List(3).Y = gain * 0.25
        List(4).Y = 0

        List = CType(Eqline3.Points, IPointListEdit)
        If DisplayHighFreq.Text <> "0" Then
            gain = TrackBarGainHigh.Value
        Else
            gain = 0
        End If
        List(0).X = TrackBarFreqHigh.Value + 250
        List(1).X = TrackBarFreqHigh.Value + j - 25 + TrackBarQhigh.Value + 250
        List(2).X = TrackBarFreqHigh.Value + j * 2 + 250
        List(3).X = TrackBarFreqHigh.Value + j * 2 + j + 25 - TrackBarQhigh.Value + 250
        List(4).X = TrackBarFreqHigh.Value + j * 4 + 250
        List(0).Y = 0
        List(1).Y = gain * 0.25
        List(2).Y = gain
        List(3).Y = gain * 0.25
        List(4).Y = 0

        ' add a more 0db line..
        Dim Line3 As New LineObj(Color.Yellow, 0, 0, 80, 0)
        ' The line's coordinates are read as fractions of the chart width and pane height, not as
        ' axis values. A new LineObj goes into GraphObjList on every call.
        Line3.Location.CoordinateFrame = CoordType.XChartFractionYPaneFraction
        rEQMyPane.GraphObjList.Add(Line3)

        ' je display la courbe de passe bande aussi ici !
        DrawPassBand()

        EqGraph.AxisChange()
        EqGraph.Invalidate()
        ' --------------------------------------------------------------------------------

        ' afficher que on change de memory number
        '-----------------------------------------
        If UpDown1.Value > 0 Then
            MemoryNameTextBox.Text = "Unsaved " & UpDown1.Value
        End If

        ' Determiner les bon keyid pour side chain
        '-----------------------------------------
        Dim KeyIdChainLow As Integer
        Dim KeyIdChainMid As Integer
        Dim KeyIdChainHigh As Integer

        Dim KeyIdChainQlow As Integer
        Dim KeyIdChainQMid As Integer
        Dim KeyIdChainQHigh As Integer

        Dim KeyIdChainGainlow As Integer
        Dim KeyIdChainGainMid As Integer
        Dim KeyIdChainGainHigh As Integer

        ' These are column numbers in Memory row 0 for each band's frequency, gain and Q. The
        ' engaged set is the other set plus 12, in the same order.
        If MicEqualizerEngage.Checked = False Then
            KeyIdChainLow = 1
            KeyIdChainMid = 2
            KeyIdChainHigh = 3
            KeyIdChainGainlow = 4
            KeyIdChainGainMid = 5
            KeyIdChainGainHigh = 6
            KeyIdChainQlow = 7
            KeyIdChainQMid = 8
            KeyIdChainQHigh = 9
        Else
            KeyIdChainLow = 13
            KeyIdChainMid = 14
            KeyIdChainHigh = 15
            KeyIdChainGainlow = 16
            KeyIdChainGainMid = 17
            KeyIdChainGainHigh = 18
            KeyIdChainQlow = 19
            KeyIdChainQMid = 20
            KeyIdChainQHigh = 21
        End If

        ' The small graph draws stored Memory values rather than the current sliders.
        Dim rEQMyPaneSmall As GraphPane = EqGraphSmall.GraphPane
        Eqline = rEQMyPaneSmall.CurveList("EqLowSmall")
        Eqline2 = rEQMyPaneSmall.CurveList("EqMidSmall")
        Eqline3 = rEQMyPaneSmall.CurveList("EqHighSmall")

        List = CType(Eqline.Points, IPointListEdit)

        Dim MemValue As Integer
        MemValue = Memory(0, KeyIdChainLow)
        ' MemValue is an Integer, so Case "00" is converted and matches 0. A value not listed
        ' leaves FreqSliderPos unchanged. That means it keeps the shift from the previous band, or 0 for
        ' the first band.
        Select Case MemValue
            Case "00"
                FreqSliderPos = -50
            Case 100
                FreqSliderPos = -42
            Case 200
                FreqSliderPos = -26
            Case 300
                FreqSliderPos = -12
            Case 400
                FreqSliderPos = 1
            Case 500
                FreqSliderPos = 15
            Case 600
                FreqSliderPos = 29
            Case 700
                FreqSliderPos = 43
        End Select
        ' Same peak shape as the large graph, with the start at FreqSliderPos + j, Q scaled by 5
        ' and gain by 20. Example: stored frequency 300 gives -12; with Q 2 and gain 1 the points
        ' are X = 38, 73, 138, 203, 238 and Y = 0, 5, 20, 5, 0.
        List(0).X = FreqSliderPos + j
        List(1).X = FreqSliderPos + j - 25 + Memory(0, KeyIdChainQlow) * 5 + j
        List(2).X = FreqSliderPos + j * 2 + j
        List(3).X = FreqSliderPos + j * 2 + j + 25 - Memory(0, KeyIdChainQlow) * 5 + j
        List(4).X = FreqSliderPos + j * 4 + j
        List(0).Y = 0
        List(1).Y = Memory(0, KeyIdChainGainlow) * 20 * 0.25
        List(2).Y = Memory(0, KeyIdChainGainlow) * 20
        List(3).Y = Memory(0, KeyIdChainGainlow) * 20 * 0.25
        List(4).Y = 0


        List = CType(Eqline2.Points, IPointListEdit)

        ' The mid table covers 700 to 1500 in steps of 100. A stored 700 maps to -43 here but to
        ' 43 in the low table.
        MemValue = Memory(0, KeyIdChainMid)
        Select Case MemValue
            Case "00"
                FreqSliderPos = -50
            Case 700
                FreqSliderPos = -43
            Case 800
                FreqSliderPos = -33
            Case 900
                FreqSliderPos = -22
            Case 1000
                FreqSliderPos = -10
            Case 1100
                FreqSliderPos = 0
            Case 1200
                FreqSliderPos = 10
            Case 1300
                FreqSliderPos = 22
            Case 1400
                FreqSliderPos = 33
            Case 1500
                FreqSliderPos = 43
        End Select
        ' The mid band is shifted by 150 and the high band below by 250, matching the large
        ' graph's band offsets.
        List(0).X = FreqSliderPos + 150
        List(1).X = FreqSliderPos + j - 25 + Memory(0, KeyIdChainQMid) * 5 + 150
        List(2).X = FreqSliderPos + j * 2 + 150
        List(3).X = FreqSliderPos + j * 2 + j + 25 - Memory(0, KeyIdChainQMid) * 5 + 150
        List(4).X = FreqSliderPos + j * 4 + 150
        List(0).Y = 0
        List(1).Y = Memory(0, KeyIdChainGainMid) * 20 * 0.25
        List(2).Y = Memory(0, KeyIdChainGainMid) * 20
        List(3).Y = Memory(0, KeyIdChainGainMid) * 20 * 0.25
        List(4).Y = 0

        List = CType(Eqline3.Points, IPointListEdit)

        ' The high table spans 1500 to 3200, moving about 5 to 6 units per step of 100.
        MemValue = Memory(0, KeyIdChainHigh)
        Select Case MemValue
            Case "00"
                FreqSliderPos = -50

            Case 1500
                FreqSliderPos = -48
            Case 1600
                FreqSliderPos = -43
            Case 1700
                FreqSliderPos = -38
            Case 1800
                FreqSliderPos = -32
            Case 1900
                FreqSliderPos = -27
            Case 2000
                FreqSliderPos = -21
            Case 2100
                FreqSliderPos = -15
            Case 2200
                FreqSliderPos = -10
            Case 2300
                FreqSliderPos = -4
            Case 2400
                FreqSliderPos = 1
            Case 2500
                FreqSliderPos = 7
            Case 2600
                FreqSliderPos = 13
            Case 2700
                FreqSliderPos = 18
            Case 2800
                FreqSliderPos = 24
            Case 2900
                FreqSliderPos = 30
            Case 3000
                FreqSliderPos = 36
            Case 3100
                FreqSliderPos = 42
            Case 3200
                FreqSliderPos = 48
        End Select
        List(0).X = FreqSliderPos + 250
        List(1).X = FreqSliderPos + j - 25 + Memory(0, KeyIdChainQHigh) * 5 + 250
        List(2).X = FreqSliderPos + j * 2 + 250
        List(3).X = FreqSliderPos + j * 2 + j + 25 - Memory(0, KeyIdChainQHigh) * 5 + 250
        List(4).X = FreqSliderPos + j * 4 + 250
        List(0).Y = 0
        List(1).Y = Memory(0, KeyIdChainGainHigh) * 20 * 0.25
        List(2).Y = Memory(0, KeyIdChainGainHigh) * 20
        List(3).Y = Memory(0, KeyIdChainGainHigh) * 20 * 0.25
        List(4).Y = 0


        ' Rescale and repaint only after all three small curves are updated.
        EqGraphSmall.AxisChange()
        EqGraphSmall.Invalidate()

    End Sub
    ''' <summary>
    ''' Draws a single smoothed peak on the contour graph from the three contour sliders. The ends
    ''' are pinned at X -20 and 50, the centre sits at the frequency slider and the shoulders sit Q
    ''' + 4 to either side. A larger Q therefore widens this peak, the opposite of the equalizer
    ''' curves. Example: frequency 10, Q 3 and gain 6 give X = -20, 3, 10, 17, 50 and Y = 0, 0, 6,
    ''' 0, 0.
    ''' </summary>
    Public Sub PlotMyContour()

        Dim Eqline As LineItem
        Dim List As IPointListEdit
        Dim rEQMyPane As GraphPane = ContGraph.GraphPane
        Eqline = rEQMyPane.CurveList("Contour")
        List = CType(Eqline.Points, IPointListEdit)

        ' A tension of 0.5 draws the five points as a rounded spline instead of straight segments.
        Eqline.Line.SmoothTension = 0.5F

        ' The points stay in ascending X only while frequency - Q - 4 is above -20 and frequency +
        ' Q + 4 is below 50.
        List(0).X = -20
        List(1).X = TrackBarContourFreq.Value - TrackBarContourQ.Value - 4
        List(2).X = TrackBarContourFreq.Value
        List(3).X = TrackBarContourFreq.Value + TrackBarContourQ.Value + 4
        List(4).X = 50

        List(0).Y = 0
        List(1).Y = 0
        List(2).Y = TrackBarContourGain.Value
        List(3).Y = 0
        List(4).Y = 0

        ContGraph.AxisChange()
        ContGraph.Invalidate()
    End Sub

End Class
