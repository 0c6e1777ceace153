' Prepares the main window when it first loads. Saved settings are first reset (Shift held) or
' migrated. The window is re-centred if it sits at or beyond the top-left corner, and the working
' folders are resolved. Every chart, list and lookup table used elsewhere in the form is then
' built before the user can connect. One Load handler runs all of this top to bottom and writes
' form-level fields of the partial class: band limits, CAT trace commands, the 60 m channel, CB
' and repeater tables, and the equalizer constants. Saved settings are applied to controls by
' index, so each saved value must fit the range of its list or trackbar. Order matters in several
' places: axes are fixed before AxisChange, key selections precede hot key registration, and
' trackbar ranges precede their values and the memory restore.
#Region " Imports "

Imports System.IO
Imports CustomUIControls.Graphing
Imports ZedGraph
Imports SpeechLib
Imports ComponentFactory.Krypton.Toolkit

#End Region

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region " Form Load "

    ''' <summary>
    ''' Runs every setup step once, in a single pass. Nothing is retried or caught here, so an
    ''' exception from any step ends the handler and leaves every later step undone, including the
    ''' final focus request. Possible causes are an empty voice list, a malformed key preset string,
    ''' or a saved index outside its list. Steps that read settings rely on the reset or upgrade at
    ''' the top having already run.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''With Shift key pressed during at launch, Reset settings and restart program with default settings
        If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
            ' Reset puts every property back to its default in memory. SettingsUpgrade is then
            ' forced to False so the next launch does not copy the previous version's values back
            ' over the defaults. Save writes both changes to disk. Loading then carries on in this
            ' same pass with the default values; nothing here restarts the program.
            My.MySettings.Default.Reset()
            My.Settings.SettingsUpgrade = False
            My.Settings.Save()
            MsgBox("SETTING RESETTED")
        Else
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''Get previous program installed version setting and upgrade with default settings
            If My.Settings.SettingsUpgrade = True Then
                ' Upgrade copies the values stored by the previously installed version into this
                ' version's settings. Clearing the flag afterwards makes this a one-time step,
                ' provided the flag is later saved with the other settings.
                My.Settings.Upgrade()
                My.Settings.SettingsUpgrade = False
            End If
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''Guess the program previous screen location and move to keep showing on screen
        If Me.Location.X <= 0 And Me.Location.Y <= 0 Then
            ' The form is moved only when both coordinates are zero or negative (And evaluates
            ' both sides). The division gives a Double that is rounded when assigned to Top.
            ' Example: a 1040-pixel-high working area and a 600-pixel form give Top = (1040 - 600)
            ' / 2 = 220.
            Me.Top = (System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            ' Same centring across the width: a 1920-pixel working area and an 800-pixel form give
            ' Left = (1920 - 800) / 2 = 560.
            Me.Left = (System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''Show logging message to user
        LogRichTextBox.AppendText("Loading form..." & ControlChars.CrLf)
        ' Each stage appends a progress line to the log box as it starts. If a later step fails,
        ' the last line shown tells how far loading got.
        LogRichTextBox.AppendText("Getting directory information" & ControlChars.CrLf)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''Layer of application to determined Program, Log, Current working directory and current user
        MyProgramDir = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\" & "ZenmeFen" & "\"
        ' LogPath sits under the per-user local application data folder, so each Windows account
        ' writes to its own log folder. MyProgramDir is built from the Program Files path and is
        ' neither checked nor created here.
        LogPath = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & "Station_Operator" & "\" & "ZenmeFen_Log" & "\"
        ' This is the working directory at launch. It depends on how the program was started
        ' (shortcut or command line), not on where the executable lives.
        CurDir = Directory.GetCurrentDirectory()
        ' The user name comes from the USERNAME environment variable, not from an account lookup.
        CurUsr = Environment.GetEnvironmentVariable("USERNAME")
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''Re-create folder for log file writing for the first time program installation
        Dim DirLogInfo As DirectoryInfo = New DirectoryInfo(LogPath)
        ' Directory.CreateDirectory also creates any missing parent folders. A first run where
        ' neither level of the path exists still ends with the full log folder in place.
        If Not DirLogInfo.Exists Then
            Directory.CreateDirectory(LogPath)
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''Text-To-Speech
        LogRichTextBox.AppendText("Checking TTS" & ControlChars.CrLf)
        ' Each voice token's description (index 0) becomes one list entry, in the order GetVoices
        ' returns them. List position N therefore corresponds to the Nth voice of that
        ' enumeration.
        For Each VoiceToken As ISpeechObjectToken In vox.GetVoices("", "") 'Enum voices in vox.GetVoices().
            VoxOptions.Items.Add(VoiceToken.GetDescription(0)) 'Add description to the voices list in vox
        Next VoiceToken
        ' Selecting index 0 assumes at least one voice was found. With an empty list this
        ' assignment throws ArgumentOutOfRangeException, and the rest of the load is skipped.
        VoxOptions.SelectedIndex = 0
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''C2DPushGraph UI add line control initialization
        'inref from: http://www.codeproject.com/KB/audio-video/Spectrum_Visualizer.aspx
        Dim L1 As C2DPushGraph.LineHandle = PushGraph1.AddLine(1, Color.White)
        L1.Thickness = 2
        L1.ShowAsBar = False
        Dim L2 As C2DPushGraph.LineHandle = PushGraph1.AddLine(2, Color.Yellow)
        L2.Thickness = 2
        L2.ShowAsBar = False
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''Bandscope Initialization and settings
        BandSpeed = 25
        BandSelLabel.Text = "14"
        Band = "14"
        BandLowerLimit = 0
        BandHigerLimit = 35000
        KhzSelLabel.Text = "14.000.00"

        ' The bandscope pane gets fixed axes. X runs from BandLowerLimit to BandHigerLimit with
        ' auto-scaling off, so incoming data never rescales it. Y is pinned to 0..255, and all
        ' titles and the Y numbers are hidden.
        Dim spectrumgraphpane As GraphPane = BandGraphControl.GraphPane
        spectrumgraphpane.Title.IsVisible = False
        spectrumgraphpane.XAxis.Title.IsVisible = False
        spectrumgraphpane.YAxis.Title.IsVisible = False
        spectrumgraphpane.YAxis.Scale.IsVisible = False
        spectrumgraphpane.XAxis.Scale.MinAuto = False
        spectrumgraphpane.XAxis.Scale.MaxAuto = False
        spectrumgraphpane.XAxis.Scale.Min = BandLowerLimit
        spectrumgraphpane.XAxis.Scale.Max = BandHigerLimit
        'Set yaxis maximum dB level (LOWER IS MORE HIGHER)
        spectrumgraphpane.YAxis.Scale.Min = 0
        spectrumgraphpane.YAxis.Scale.Max = 255

        ' The S 9 label is created with axis coordinates, but its frame is switched to
        ' XChartFractionYScale below. As a result 0.99 is read as a fraction of the chart width,
        ' placing it at the right edge. 127 stays a Y scale value, about halfway up the 0..255
        ' range.
        Dim spectrumgraphpaneS9 As New TextObj("S 9", 0.99, 127, CoordType.AxisXYScale)
        spectrumgraphpaneS9.Location.AlignH = AlignH.Center 'Align text to H?
        spectrumgraphpaneS9.Location.AlignV = AlignV.Center 'Align text to V?

        ' Make sure the colors are visible regardless of the ZedGraph Color Theme settings
        spectrumgraphpaneS9.FontSpec.Fill = New Fill(Color.White, Color.PowderBlue, 45.0F)
        ' To draw a rectangular fill beneath the text, set the IsVisible property
        spectrumgraphpaneS9.FontSpec.Fill.IsVisible = True
        ' Set the border to be invisible
        spectrumgraphpaneS9.FontSpec.Border.IsVisible = False
        spectrumgraphpaneS9.FontSpec.IsBold = True 'some tweaking makes S9 label looks good
        spectrumgraphpaneS9.FontSpec.IsItalic = True 'some tweaking makes S9 label looks good
        ' It should always be clipped to the chart rect in any case
        spectrumgraphpaneS9.Location.CoordinateFrame = CoordType.XChartFractionYScale
        ' Clipping keeps the label inside the chart rectangle, so it is not drawn over the axes or
        ' the pane border.
        spectrumgraphpaneS9.IsClippedToChartRect = True
        spectrumgraphpane.GraphObjList.Add(spectrumgraphpaneS9) 'Add s9 label

        ' The three red reference lines use the same mixed frame. X values are fractions of the
        ' chart width, so an X of 0 starts each line at the chart's left edge. Y values are scale
        ' units: 127 marks the S 9 level, and 0 and 255 mark the two ends of the Y range.
        Dim lineS9 As New LineObj(Color.Red, 0, 127, 80, 127) 'Set the red line location from (0,127) to (80,127)
        lineS9.Location.CoordinateFrame = CoordType.XChartFractionYScale
        spectrumgraphpane.GraphObjList.Add(lineS9) 'Add s9 line

        Dim LineDb0 As New LineObj(Color.Red, 0, 0, 80, 0) 'Set the red line location from (0,0) to (80,0)
        LineDb0.Location.CoordinateFrame = CoordType.XChartFractionYScale
        spectrumgraphpane.GraphObjList.Add(LineDb0) 'Add 0 dB line

        Dim LineDb255 As New LineObj(Color.Red, 0, 255, 80, 255) 'Set the red line location from (0,255) to (80,255)
        LineDb255.Location.CoordinateFrame = CoordType.XChartFractionYScale
        spectrumgraphpane.GraphObjList.Add(LineDb255) 'Add 255 line

        'Set grid vertical
        spectrumgraphpane.YAxis.MajorGrid.IsVisible = True
        spectrumgraphpane.YAxis.MajorGrid.Color = Color.Beige
        spectrumgraphpane.YAxis.MajorGrid.IsVisible = True
        spectrumgraphpane.XAxis.MajorGrid.IsVisible = True
        spectrumgraphpane.XAxis.MajorGrid.Color = Color.AntiqueWhite

        'Set chart background as same as the graph background
        spectrumgraphpane.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)

        ' Fill the GraphPane background with a color gradient
        spectrumgraphpane.Fill = New Fill(Color.Lavender, Color.White, 90.0F)

        ' AxisChange recomputes the axis layout from the settings above. With MinAuto and MaxAuto
        ' off on X, the limits set earlier are kept rather than fitted to the data.
        BandGraphControl.AxisChange()

        ' This is the default file name offered when the user saves the chart image from the
        ' control.
        BandGraphControl.SaveFileDialog.FileName = "Bandscope"
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''Swr Control '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Clear out the old curves for the new curve family
        Dim swrgraphpane As GraphPane = SwrGraphControl.GraphPane
        ' Clearing the curve list first means the SWR pane starts with no curves, even if some
        ' were defined in the designer.
        SwrGraphControl.GraphPane.CurveList.Clear()
        ' Turn off the title, legend,and axis titles
        swrgraphpane.Title.IsVisible = False
        swrgraphpane.Legend.IsVisible = False
        swrgraphpane.XAxis.Title.IsVisible = False
        ' Set the min and max values for each
        swrgraphpane.XAxis.Scale.MinAuto = False
        swrgraphpane.XAxis.Scale.MaxAuto = False
        ' The SWR X axis takes the same limits as the bandscope, so both charts cover the same
        ' 0..35000 span.
        swrgraphpane.XAxis.Scale.Min = BandLowerLimit
        swrgraphpane.XAxis.Scale.Max = BandHigerLimit
        'vertical lines
        swrgraphpane.XAxis.MajorGrid.Color = Color.AntiqueWhite
        swrgraphpane.XAxis.MajorGrid.IsVisible = True
        ' Turn off the axis title and scale
        swrgraphpane.YAxis.Title.IsVisible = False
        swrgraphpane.YAxis.Scale.IsVisible = False
        'set yaxis maximum level (LOWER IS MORE HIGHER)
        swrgraphpane.YAxis.Scale.Min = -5
        ' Together with the minimum of -5, this leaves five units beyond each end of the 0..255
        ' range used on the bandscope. Values at either extreme are therefore drawn inside the
        ' chart rather than on its border.
        swrgraphpane.YAxis.Scale.Max = 260
        ' Horizontal grid lines
        swrgraphpane.YAxis.MajorGrid.Color = Color.Beige
        swrgraphpane.YAxis.MajorGrid.IsVisible = True
        'Set chart background as same as the graph background
        swrgraphpane.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
        ' Fill the GraphPane background with a color gradient
        swrgraphpane.Fill = New Fill(Color.Lavender, Color.White, 90.0F)

        SwrGraphControl.AxisChange()

        ' CurrentRtx is read here, before the saved rig preset is applied to RtxList further down,
        ' so this choice depends on whatever value CurrentRtx already holds. One preset name
        ' selects the two-digit meter commands RM09 and RM08. Every other value selects RM6 and
        ' RM5.
        If CurrentRtx <> "FT 9000" Then
            TraceAcat = "RM6"
            TraceBcat = "RM5"
        Else 'FT-9000 using RM09 and RM08
            TraceAcat = "RM09"
            TraceBcat = "RM08"
        End If
        '''''''''''''''''''''''''''''''''''''''''''''''''''''
        Band = "14"
        BandStartScan = "00000"
        BandStopScan = "34999"
        BandLowerLimitSwr = CStr(0)
        BandHigerLimitSwr = CStr(350)
        SwrBandLabel.Text = "14 MHz"
        EncoderStep = "50"
        CurrentFreq = ""
        GotoButtonPressed = False
        SwrGraphControl.SaveFileDialog.FileName = "Swr_Diagram"
        ''''''''''''''''''''''''''''''''''''''''''''''''''''Graphic equalizer '''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Get a reference to the GraphPane
        Dim EqgraphPane As GraphPane = EqGraph.GraphPane
        Dim EqGraphPaneContainerLowFreqPts As New PointPairList
        Dim EqGraphPaneContainerMidFreqPts As New PointPairList
        Dim EqGraphPaneContainerHighFreqPts As New PointPairList
        Dim EqGraphPaneContainerMidBandPts As New PointPairList
        ' Set the Titles
        EqgraphPane.Title.IsVisible = False
        EqgraphPane.Legend.IsVisible = False
        EqgraphPane.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
        EqgraphPane.Fill = New Fill(Color.Lavender, Color.White, 90.0F)
        EqgraphPane.XAxis.Title.IsVisible = False
        EqgraphPane.XAxis.Scale.IsVisible = False
        EqgraphPane.XAxis.Scale.MinAuto = False
        EqgraphPane.XAxis.Scale.MaxAuto = False
        EqgraphPane.YAxis.Title.IsVisible = False
        EqgraphPane.YAxis.Scale.IsVisible = False
        EqgraphPane.YAxis.Scale.MinAuto = False
        EqgraphPane.YAxis.Scale.MaxAuto = False
        ' enable X/Y Grid
        EqgraphPane.XAxis.MajorGrid.IsVisible = True
        EqgraphPane.XAxis.MajorGrid.Color = Color.AntiqueWhite
        EqgraphPane.YAxis.MajorGrid.IsVisible = True
        EqgraphPane.YAxis.MajorGrid.Color = Color.Beige
        ' Do not display symbols.
        Dim EqLowCurve As LineItem = EqgraphPane.AddCurve("EqLow", EqGraphPaneContainerLowFreqPts, Color.Red, SymbolType.None)
        EqLowCurve.Line.Width = 2.5
        EqLowCurve.Line.IsAntiAlias = True
        EqLowCurve.Line.SmoothTension = 0.5F
        EqLowCurve.Line.StepType = StepType.NonStep
        EqLowCurve.Line.IsSmooth = True
        Dim EqMidCurve As LineItem = EqgraphPane.AddCurve("EqMid", EqGraphPaneContainerMidFreqPts, Color.Green, SymbolType.None)
        EqMidCurve.Line.Width = 2.5
        EqMidCurve.Line.IsAntiAlias = True
        EqMidCurve.Line.SmoothTension = 0.5F
        EqMidCurve.Line.StepType = StepType.NonStep
        EqMidCurve.Line.IsSmooth = True
        Dim EqHighCurve As LineItem = EqgraphPane.AddCurve("EqHigh", EqGraphPaneContainerHighFreqPts, Color.Blue, SymbolType.None)
        EqHighCurve.Line.Width = 2.5
        EqHighCurve.Line.IsAntiAlias = True
        EqHighCurve.Line.SmoothTension = 0.5F
        EqHighCurve.Line.StepType = StepType.NonStep
        EqHighCurve.Line.IsSmooth = True
        'This CENTER Curve and MAX Curve create a 3D shadow
        Dim EqBandCurve As LineItem = EqgraphPane.AddCurve("EqBand", EqGraphPaneContainerMidBandPts, Color.White, SymbolType.None)
        EqBandCurve.Line.Width = 1
        EqBandCurve.Line.IsAntiAlias = True
        EqBandCurve.Line.SmoothTension = 0.2F
        EqBandCurve.Line.StepType = StepType.NonStep
        EqBandCurve.Line.IsSmooth = True
        'x AXIS Minimum and  Maximum
        EqgraphPane.XAxis.Scale.Min = 25
        ' X is fixed at 25..475. Because auto-scaling is off, the range does not follow the
        ' placeholder points, which all sit at X = 0.
        EqgraphPane.XAxis.Scale.Max = 475
        'y AXIS Minimum and Maximum
        EqgraphPane.YAxis.Scale.Min = -225
        ' The Y range of -225..225 is 25 units wider on each side than the -200..200 range the
        ' gain trackbars are given further down.
        EqgraphPane.YAxis.Scale.Max = 225
        ' Size the axes so they won't jitter when they are redrawn (minimum and maximum values will be set here)
        EqGraph.AxisChange()
        ' Invalidate requests a repaint with the new axis settings. The placeholder points below
        ' are added after this call.
        EqGraph.Invalidate()
        '=====================================

        ' Add axis Data
        EqGraphPaneContainerLowFreqPts.Add(0, 0)
        ' Placeholder points at (0,0) set how many points each curve starts with: five for each of
        ' the low, mid and high curves, and eleven for the band curve.
        EqGraphPaneContainerLowFreqPts.Add(0, 0)
        EqGraphPaneContainerLowFreqPts.Add(0, 0)
        EqGraphPaneContainerLowFreqPts.Add(0, 0)
        EqGraphPaneContainerLowFreqPts.Add(0, 0)

        EqGraphPaneContainerMidFreqPts.Add(0, 0)
        EqGraphPaneContainerMidFreqPts.Add(0, 0)
        EqGraphPaneContainerMidFreqPts.Add(0, 0)
        EqGraphPaneContainerMidFreqPts.Add(0, 0)
        EqGraphPaneContainerMidFreqPts.Add(0, 0)

        EqGraphPaneContainerHighFreqPts.Add(0, 0)
        EqGraphPaneContainerHighFreqPts.Add(0, 0)
        EqGraphPaneContainerHighFreqPts.Add(0, 0)
        EqGraphPaneContainerHighFreqPts.Add(0, 0)
        EqGraphPaneContainerHighFreqPts.Add(0, 0)

        EqGraphPaneContainerMidBandPts.Add(0, 0)
        EqGraphPaneContainerMidBandPts.Add(0, 0)
        EqGraphPaneContainerMidBandPts.Add(0, 0)
        EqGraphPaneContainerMidBandPts.Add(0, 0)
        EqGraphPaneContainerMidBandPts.Add(0, 0) 'adjust bandwith max horizontal line height
        EqGraphPaneContainerMidBandPts.Add(0, 0) 'adjust bandwith max horizontal line height
        EqGraphPaneContainerMidBandPts.Add(0, 0) 'adjust bandwith max horizontal line height
        EqGraphPaneContainerMidBandPts.Add(0, 0) 'adjust bandwith max horizontal line height
        EqGraphPaneContainerMidBandPts.Add(0, 0) 'adjust bandwith max horizontal line height
        EqGraphPaneContainerMidBandPts.Add(0, 0) 'adjust bandwith max horizontal line height
        EqGraphPaneContainerMidBandPts.Add(0, 0) 'adjust bandwith max horizontal line height

        ' Set up a function to format each label
        AddHandler EqgraphPane.XAxis.ScaleFormatEvent, AddressOf XScaleFormatEvent
        ' The format handler is attached before the scale is made visible. The first labels drawn
        ' therefore already pass through XScaleFormatEvent, and AxisChange then lays out the axis
        ' with them.
        EqgraphPane.XAxis.Scale.IsVisible = True
        EqGraph.AxisChange()

        ' The small equalizer repeats the large one's four curves, colours, widths, tensions and
        ' axis ranges, but hides both grids and both scales. It uses its own separate point lists,
        ' so the two charts share no data.
        Dim EqgraphPaneSmall As GraphPane = EqGraphSmall.GraphPane
        Dim EqGraphPaneContainerLowFreqPtsSmall As New PointPairList
        Dim EqGraphPaneContainerMidFreqPtsSmall As New PointPairList
        Dim EqGraphPaneContainerHighFreqPtsSmall As New PointPairList
        Dim EqGraphPaneContainerMidBandPtsSmall As New PointPairList
        ' Set the Titles
        EqgraphPaneSmall.Title.IsVisible = False
        EqgraphPaneSmall.Legend.IsVisible = False
        EqgraphPaneSmall.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
        EqgraphPaneSmall.Fill = New Fill(Color.Lavender, Color.White, 90.0F)
        EqgraphPaneSmall.XAxis.Title.IsVisible = False
        EqgraphPaneSmall.XAxis.Scale.IsVisible = False
        EqgraphPaneSmall.XAxis.Scale.MinAuto = False
        EqgraphPaneSmall.XAxis.Scale.MaxAuto = False
        EqgraphPaneSmall.XAxis.MajorGrid.IsVisible = False
        EqgraphPaneSmall.XAxis.MajorGrid.IsVisible = False
        EqgraphPaneSmall.XAxis.MinorGrid.IsVisible = False
        EqgraphPaneSmall.YAxis.Title.IsVisible = False
        EqgraphPaneSmall.YAxis.Scale.IsVisible = False
        EqgraphPaneSmall.YAxis.Scale.MinAuto = False
        EqgraphPaneSmall.YAxis.Scale.MaxAuto = False
        EqgraphPaneSmall.YAxis.MajorGrid.IsVisible = False
        EqgraphPaneSmall.YAxis.MajorGrid.IsVisible = False
        EqgraphPaneSmall.YAxis.MinorGrid.IsVisible = False
        Dim EqLowCurveSmall As LineItem = EqgraphPaneSmall.AddCurve("EqLowsmall", EqGraphPaneContainerLowFreqPtsSmall, Color.Red, SymbolType.None)
        EqLowCurveSmall.Line.Width = 2.5
        EqLowCurveSmall.Line.IsAntiAlias = True
        EqLowCurveSmall.Line.SmoothTension = 0.5F
        EqLowCurveSmall.Line.StepType = StepType.NonStep
        EqLowCurveSmall.Line.IsSmooth = True
        Dim EqMidCurveSmall As LineItem = EqgraphPaneSmall.AddCurve("EqMidsmall", EqGraphPaneContainerMidFreqPtsSmall, Color.Green, SymbolType.None)
        EqMidCurveSmall.Line.Width = 2.5
        EqMidCurveSmall.Line.IsAntiAlias = True
        EqMidCurveSmall.Line.SmoothTension = 0.5F
        EqMidCurveSmall.Line.StepType = StepType.NonStep
        EqMidCurveSmall.Line.IsSmooth = True
        Dim EqHighCurveSmall As LineItem = EqgraphPaneSmall.AddCurve("EqHighsmall", EqGraphPaneContainerHighFreqPtsSmall, Color.Blue, SymbolType.None)
        EqHighCurveSmall.Line.Width = 2.5
        EqHighCurveSmall.Line.IsAntiAlias = True
        EqHighCurveSmall.Line.SmoothTension = 0.5F
        EqHighCurveSmall.Line.StepType = StepType.NonStep
        EqHighCurveSmall.Line.IsSmooth = True
        'This CENTER Curve and MAX Curve create a 3D shadow
        Dim EqBandCurveSmall As LineItem = EqgraphPaneSmall.AddCurve("EqBandsmall", EqGraphPaneContainerMidBandPtsSmall, Color.White, SymbolType.None)
        EqBandCurveSmall.Line.Width = 1
        EqBandCurveSmall.Line.IsAntiAlias = True
        EqBandCurveSmall.Line.SmoothTension = 0.2F
        EqBandCurveSmall.Line.StepType = StepType.NonStep
        EqBandCurveSmall.Line.IsSmooth = True
        'x AXIS Minimum and  Maximum
        EqgraphPaneSmall.XAxis.Scale.Min = 25
        EqgraphPaneSmall.XAxis.Scale.Max = 475
        'y AXIS Minimum and Maximum
        EqgraphPaneSmall.YAxis.Scale.Min = -225
        EqgraphPaneSmall.YAxis.Scale.Max = 225
        ' Size the axes so they won't jitter when they are redrawn (minimum and maximum values will be set here)
        EqGraphSmall.AxisChange()
        EqGraphSmall.Invalidate()
        '=====================================

        ' Add axis Data
        EqGraphPaneContainerLowFreqPtsSmall.Add(0, 0)
        ' These are the same placeholder counts as the large equalizer: five points per section
        ' curve and eleven for the band curve.
        EqGraphPaneContainerLowFreqPtsSmall.Add(0, 0)
        EqGraphPaneContainerLowFreqPtsSmall.Add(0, 0)
        EqGraphPaneContainerLowFreqPtsSmall.Add(0, 0)
        EqGraphPaneContainerLowFreqPtsSmall.Add(0, 0)

        EqGraphPaneContainerMidFreqPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidFreqPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidFreqPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidFreqPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidFreqPtsSmall.Add(0, 0)

        EqGraphPaneContainerHighFreqPtsSmall.Add(0, 0)
        EqGraphPaneContainerHighFreqPtsSmall.Add(0, 0)
        EqGraphPaneContainerHighFreqPtsSmall.Add(0, 0)
        EqGraphPaneContainerHighFreqPtsSmall.Add(0, 0)
        EqGraphPaneContainerHighFreqPtsSmall.Add(0, 0)

        EqGraphPaneContainerMidBandPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidBandPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidBandPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidBandPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidBandPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidBandPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidBandPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidBandPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidBandPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidBandPtsSmall.Add(0, 0)
        EqGraphPaneContainerMidBandPtsSmall.Add(0, 0)

        ' Set up a function to format each label
        AddHandler EqgraphPaneSmall.XAxis.ScaleFormatEvent, AddressOf XScaleFormatEvent
        ' The same format handler is attached here, but the X scale stays hidden, so its labels
        ' are never drawn on the small chart.
        EqgraphPaneSmall.XAxis.Scale.IsVisible = False
        EqGraphSmall.AxisChange()
        '''''''''''''''''''''''''''''''''''''''''''CONTOUR graph'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim simpleControGraphPane As GraphPane = ContGraph.GraphPane
        Dim ContourGraphPaneContainerPts As New PointPairList
        ' Set the Titles
        simpleControGraphPane.Title.IsVisible = False
        simpleControGraphPane.Legend.IsVisible = False
        simpleControGraphPane.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
        simpleControGraphPane.Fill = New Fill(Color.Lavender, Color.White, 90.0F)
        ' Make the scale invisible
        simpleControGraphPane.XAxis.Title.IsVisible = False
        simpleControGraphPane.XAxis.Scale.IsVisible = False
        simpleControGraphPane.XAxis.Scale.MinAuto = False
        simpleControGraphPane.XAxis.Scale.MaxAuto = False
        simpleControGraphPane.YAxis.Title.IsVisible = False
        simpleControGraphPane.YAxis.Scale.IsVisible = False
        simpleControGraphPane.YAxis.Scale.MinAuto = False
        simpleControGraphPane.YAxis.Scale.MaxAuto = False
        ' enable X/Y Grid
        simpleControGraphPane.XAxis.MajorGrid.IsVisible = True
        simpleControGraphPane.XAxis.MajorGrid.Color = Color.AntiqueWhite
        simpleControGraphPane.YAxis.MajorGrid.IsVisible = True
        simpleControGraphPane.YAxis.MajorGrid.Color = Color.Beige
        ' Add some Contour curves
        Dim Contcurve As LineItem = simpleControGraphPane.AddCurve("Contour", ContourGraphPaneContainerPts, Color.LimeGreen, SymbolType.None)
        Contcurve.Line.Width = 3
        Contcurve.Line.IsAntiAlias = True
        Contcurve.Line.SmoothTension = 0.2F
        Contcurve.Line.StepType = StepType.NonStep
        Contcurve.Line.IsSmooth = True
        simpleControGraphPane.XAxis.Scale.Min = -25
        simpleControGraphPane.XAxis.Scale.Max = 65
        simpleControGraphPane.YAxis.Scale.Min = -45
        simpleControGraphPane.YAxis.Scale.Max = 25
        ' Set horizontal line location from (-25,0) to (65,0)
        Dim LineO As New LineObj(Color.Yellow, -25, 0, 65, 0)
        ' With a custom dash style, DashOn and DashOff below give a repeating pattern of 2 units
        ' drawn and 6 units blank.
        LineO.Line.Style = Drawing2D.DashStyle.Custom
        LineO.Line.DashOff = 6
        LineO.Line.DashOn = 2
        ' Unlike the bandscope markers, these coordinates are all in axis scale units. (-25,0) to
        ' (65,0) therefore spans exactly the X range at the zero level.
        LineO.Location.CoordinateFrame = CoordType.AxisXYScale
        ' It should always be clipped to the chart rect in any case
        LineO.IsClippedToChartRect = True
        simpleControGraphPane.GraphObjList.Add(LineO) 'Add horizontal line

        ContGraph.AxisChange()
        'redraw control after invalidated
        ContGraph.Invalidate()
        ' Five placeholder points at (0,0) are added after the redraw request, as on the equalizer
        ' charts.
        ContourGraphPaneContainerPts.Add(0, 0)
        ContourGraphPaneContainerPts.Add(0, 0)
        ContourGraphPaneContainerPts.Add(0, 0)
        ContourGraphPaneContainerPts.Add(0, 0)
        ContourGraphPaneContainerPts.Add(0, 0)
        '''''''''''''''''''''''''''''''''''''''''''BANDWIDTH/NOTCH graph'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim bandwidthNotchgraphPane As GraphPane = BwGraph.GraphPane
        Dim BwGraphPaneContainerPts As New PointPairList
        Dim NotchGraphPaneContainerPts As New PointPairList
        ' Set the Titles
        bandwidthNotchgraphPane.Title.IsVisible = False
        bandwidthNotchgraphPane.Legend.IsVisible = False
        bandwidthNotchgraphPane.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
        bandwidthNotchgraphPane.Fill = New Fill(Color.Lavender, Color.White, 90.0F)
        ' Make the scale invisible
        bandwidthNotchgraphPane.XAxis.Title.IsVisible = False
        bandwidthNotchgraphPane.XAxis.Scale.IsVisible = False
        bandwidthNotchgraphPane.XAxis.Scale.MinAuto = False
        bandwidthNotchgraphPane.XAxis.Scale.MaxAuto = False
        bandwidthNotchgraphPane.YAxis.Title.IsVisible = False
        bandwidthNotchgraphPane.YAxis.Scale.IsVisible = False
        bandwidthNotchgraphPane.YAxis.Scale.MinAuto = False
        bandwidthNotchgraphPane.YAxis.Scale.MaxAuto = False
        ' enable X/Y Grid
        bandwidthNotchgraphPane.XAxis.MajorGrid.IsVisible = True
        bandwidthNotchgraphPane.XAxis.MajorGrid.Color = Color.AntiqueWhite
        bandwidthNotchgraphPane.YAxis.MajorGrid.IsVisible = True
        bandwidthNotchgraphPane.YAxis.MajorGrid.Color = Color.Beige
        ' Add bandwidth and notch curves
        Dim Bwcurve As LineItem = bandwidthNotchgraphPane.AddCurve("Bandwidth", BwGraphPaneContainerPts, Color.LimeGreen, SymbolType.None)
        Bwcurve.Line.Width = 2
        Bwcurve.Line.IsAntiAlias = True
        Bwcurve.Line.SmoothTension = 0.2F
        Bwcurve.Line.StepType = StepType.NonStep
        Bwcurve.Line.IsSmooth = True
        Dim NotchCurve As LineItem = bandwidthNotchgraphPane.AddCurve("Notch", NotchGraphPaneContainerPts, Color.Green, SymbolType.None)
        NotchCurve.Line.Width = 2
        NotchCurve.Line.IsAntiAlias = True
        NotchCurve.Line.SmoothTension = 0.2F
        NotchCurve.Line.StepType = StepType.NonStep
        NotchCurve.Line.IsSmooth = True
        bandwidthNotchgraphPane.XAxis.Scale.Min = -2000
        bandwidthNotchgraphPane.XAxis.Scale.Max = 4000
        bandwidthNotchgraphPane.YAxis.Scale.Min = 0
        bandwidthNotchgraphPane.YAxis.Scale.Max = 80
        ' Set vertical line location from (1000,0) to (1000,80)
        Dim LineO0 As New LineObj(Color.Yellow, 1000, 0, 1000, 80)
        LineO0.Line.Style = Drawing2D.DashStyle.Custom
        LineO0.Line.DashOff = 6
        LineO0.Line.DashOn = 2
        LineO0.Location.CoordinateFrame = CoordType.AxisXYScale
        ' It should always be clipped to the chart rect in any case
        LineO0.IsClippedToChartRect = True
        bandwidthNotchgraphPane.GraphObjList.Add(LineO0) 'Add vertical line
        BwGraph.AxisChange()
        'redraw control after invalidated
        BwGraph.Invalidate()
        ' Ten placeholder points are added for the bandwidth curve and four for the notch curve.
        BwGraphPaneContainerPts.Add(0, 0)
        BwGraphPaneContainerPts.Add(0, 0)
        BwGraphPaneContainerPts.Add(0, 0)
        BwGraphPaneContainerPts.Add(0, 0)
        BwGraphPaneContainerPts.Add(0, 0)
        BwGraphPaneContainerPts.Add(0, 0)
        BwGraphPaneContainerPts.Add(0, 0)
        BwGraphPaneContainerPts.Add(0, 0)
        BwGraphPaneContainerPts.Add(0, 0)
        BwGraphPaneContainerPts.Add(0, 0)
        NotchGraphPaneContainerPts.Add(0, 0)
        NotchGraphPaneContainerPts.Add(0, 0)
        NotchGraphPaneContainerPts.Add(0, 0)
        NotchGraphPaneContainerPts.Add(0, 0)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Preview only
        Me.KeyPreview = True
        ' With KeyPreview on, the form sees key events before the focused control does. The key
        ' preset setting is one comma-separated string. Element 0 is not read here; elements 1 to
        ' 9, plus those at the MYKEYID10..MYKEYID20 positions, give each VK list its selected
        ' index.
        Dim FuncKeysBasic() As String 'Create array for the basic key from saved setting string
        FuncKeysBasic = My.Settings.VirtualKeysSet.Split(","c) 'Split and saved into each preset var so they can be used txt between "," as index
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'General info
        VK1.SelectedIndex = FuncKeysBasic(1)
        ' Each field is a string converted to an integer on assignment, so a field of "3" selects
        ' item 3. A non-numeric field throws InvalidCastException. A string with fewer than ten
        ' fields throws IndexOutOfRangeException at the first missing index.
        VK2.SelectedIndex = FuncKeysBasic(2)
        VK3.SelectedIndex = FuncKeysBasic(3)
        VK4.SelectedIndex = FuncKeysBasic(4)
        VK5.SelectedIndex = FuncKeysBasic(5)
        VK6.SelectedIndex = FuncKeysBasic(6)
        VK7.SelectedIndex = FuncKeysBasic(7)
        VK8.SelectedIndex = FuncKeysBasic(8)
        VK9.SelectedIndex = FuncKeysBasic(9)
        VK10.SelectedIndex = FuncKeysBasic(MYKEYID10)
        VK11.SelectedIndex = FuncKeysBasic(MYKEYID11)
        VK12.SelectedIndex = FuncKeysBasic(MYKEYID12)
        VK13.SelectedIndex = FuncKeysBasic(MYKEYID13)
        VK14.SelectedIndex = FuncKeysBasic(MYKEYID14)
        VK15.SelectedIndex = FuncKeysBasic(MYKEYID15)
        VK16.SelectedIndex = FuncKeysBasic(MYKEYID16)
        VK17.SelectedIndex = FuncKeysBasic(MYKEYID17)
        VK18.SelectedIndex = FuncKeysBasic(MYKEYID18)
        VK19.SelectedIndex = FuncKeysBasic(MYKEYID19)
        VK20.SelectedIndex = FuncKeysBasic(MYKEYID20)
        ' The registration handler is called directly, with no sender or event arguments. It runs
        ' only after all twenty VK selections are restored, so it sees the saved presets rather
        ' than designer defaults.
        SysHotKeysReg_Click(Nothing, Nothing) 'Re-Registry the VK preset
        '60 Meter channels (5MHz)
        SixtyChannel(1).Frequency = "5102.0 kHz"
        ' The 60 m channel table is filled for indexes 1 to 17. Each entry keeps a display
        ' frequency, a region note and an eight-digit CAT frequency in hertz. For example, 5102.0
        ' kHz is 5,102,000 Hz, padded with a leading zero to 05102000.
        SixtyChannel(1).Description = "Australia [WIA/WICEN Emergency]"
        SixtyChannel(1).CatFreq = "05102000"
        SixtyChannel(2).Frequency = "5167.5 kHz"
        SixtyChannel(2).Description = "Alaska [Emergency]"
        SixtyChannel(2).CatFreq = "05167500"
        SixtyChannel(3).Frequency = "5194.5 kHz"
        SixtyChannel(3).Description = "Germany [DRA5 Beacon]"
        SixtyChannel(3).CatFreq = "05194500"
        SixtyChannel(4).Frequency = "5258.5 kHz"
        SixtyChannel(4).Description = "UK/Greenland [Canada-Experimental]"
        SixtyChannel(4).CatFreq = "05258500"
        SixtyChannel(5).Frequency = "5267.5 kHz"
        SixtyChannel(5).Description = "[Canada-Experimental]"
        SixtyChannel(5).CatFreq = "05267500"
        SixtyChannel(6).Frequency = "5278.5 kHz"
        SixtyChannel(6).Description = "UK/Finland/Norway/Iceland/Greenland"
        SixtyChannel(6).CatFreq = "05278500"
        SixtyChannel(7).Frequency = "5288.5 kHz"
        SixtyChannel(7).Description = "UK/Finland/Norway/Iceland/Greenland [Canada Exp] [UK Beacons]"
        SixtyChannel(7).CatFreq = "05288500"
        SixtyChannel(8).Frequency = "5298.5 kHz"
        SixtyChannel(8).Description = "Finland"
        SixtyChannel(8).CatFreq = "05298500"
        SixtyChannel(9).Frequency = "5318.5 kHz"
        SixtyChannel(9).Description = "[Canada-Experimental]"
        SixtyChannel(9).CatFreq = "05318500"
        SixtyChannel(10).Frequency = "5327.5 kHz"
        SixtyChannel(10).Description = "[Canada-Experimental]"
        SixtyChannel(10).CatFreq = "05327500"
        SixtyChannel(11).Frequency = "5330.5 kHz"
        SixtyChannel(11).Description = "USA/Finland/Norway/Iceland/St.Lucia"
        SixtyChannel(11).CatFreq = "05330500"
        SixtyChannel(12).Frequency = "5346.5 kHz"
        SixtyChannel(12).Description = "USA/Finland/Norway/Iceland/St.Lucia"
        SixtyChannel(12).CatFreq = "05346500"
        SixtyChannel(13).Frequency = "5355.0 kHz"
        SixtyChannel(13).Description = "Australia [WIA/WICEN Emergency]"
        SixtyChannel(13).CatFreq = "05355000"
        SixtyChannel(14).Frequency = "5366.5 kHz"
        SixtyChannel(14).Description = "USA/Finland/Norway/Iceland/Greenland"
        SixtyChannel(14).CatFreq = "05366500"
        SixtyChannel(15).Frequency = "5371.5 kHz"
        SixtyChannel(15).Description = "USA/Finland/Norway/Iceland/St.Lucia/Greenland"
        SixtyChannel(15).CatFreq = "05371500"
        SixtyChannel(16).Frequency = "5398.5 kHz"
        SixtyChannel(16).Description = "UK/Finland/Norway/Iceland/Greenland [Canada-Exp]"
        SixtyChannel(16).CatFreq = "05398500"
        SixtyChannel(17).Frequency = "5403.5 kHz"
        SixtyChannel(17).Description = "USA/UK/Norway/Iceland/St.Lucia [Canada-Exp]"
        SixtyChannel(17).CatFreq = "05403500"
        SixtyFreqTextBox.Text = SixtyChannel(1).Frequency
        ' Both text boxes start on channel 1, the first entry of the table.
        SixtyDescriptionTextBox.Text = SixtyChannel(1).Description
        'Fix frequency bug exception for CB band (prevent CAT error out of range timeout)
        'MW 26mhz composed
        CbFreq(1, 0) = "26065"
        ' The CB table has 40 rows by 4 columns. Within a column, rows mostly step by 10 with some
        ' steps of 20. Each column starts 450 above the previous one: 26065, 26515, 26965, 27415.
        ' In every column row 23 holds a higher value than rows 24 and 25, so lookups must go by
        ' row index rather than assume sorted values.
        CbFreq(2, 0) = "26075"
        CbFreq(3, 0) = "26085"
        CbFreq(4, 0) = "26105"
        CbFreq(5, 0) = "26115"
        CbFreq(6, 0) = "26125"
        CbFreq(7, 0) = "26135"
        CbFreq(8, 0) = "26155"
        CbFreq(9, 0) = "26165"
        CbFreq(10, 0) = "26175"
        CbFreq(11, 0) = "26185"
        CbFreq(12, 0) = "26205"
        CbFreq(13, 0) = "26215"
        CbFreq(14, 0) = "26225"
        CbFreq(15, 0) = "26235"
        CbFreq(16, 0) = "26255"
        CbFreq(17, 0) = "26265"
        CbFreq(18, 0) = "26275"
        CbFreq(19, 0) = "26285"
        CbFreq(20, 0) = "26305"
        CbFreq(21, 0) = "26315"
        CbFreq(22, 0) = "26325"
        CbFreq(23, 0) = "26355"
        CbFreq(24, 0) = "26335"
        CbFreq(25, 0) = "26345"
        CbFreq(26, 0) = "26365"
        CbFreq(27, 0) = "26375"
        CbFreq(28, 0) = "26385"
        CbFreq(29, 0) = "26395"
        CbFreq(30, 0) = "26405"
        CbFreq(31, 0) = "26415"
        CbFreq(32, 0) = "26425"
        CbFreq(33, 0) = "26435"
        CbFreq(34, 0) = "26445"
        CbFreq(35, 0) = "26455"
        CbFreq(36, 0) = "26465"
        CbFreq(37, 0) = "26475"
        CbFreq(38, 0) = "26485"
        CbFreq(39, 0) = "26495"
        CbFreq(40, 0) = "26505"

        ' Column 1 continues where column 0 ends: 26505 + 10 = 26515.
        CbFreq(1, 1) = "26515"
        CbFreq(2, 1) = "26525"
        CbFreq(3, 1) = "26535"
        CbFreq(4, 1) = "26555"
        CbFreq(5, 1) = "26565"
        CbFreq(6, 1) = "26575"
        CbFreq(7, 1) = "26585"
        CbFreq(8, 1) = "26605"
        CbFreq(9, 1) = "26615"
        CbFreq(10, 1) = "26625"
        CbFreq(11, 1) = "26635"
        CbFreq(12, 1) = "26655"
        CbFreq(13, 1) = "26665"
        CbFreq(14, 1) = "26675"
        CbFreq(15, 1) = "26685"
        CbFreq(16, 1) = "26705"
        CbFreq(17, 1) = "26715"
        CbFreq(18, 1) = "26725"
        CbFreq(19, 1) = "26735"
        CbFreq(20, 1) = "26755"
        CbFreq(21, 1) = "26765"
        CbFreq(22, 1) = "26775"
        CbFreq(23, 1) = "26805"
        CbFreq(24, 1) = "26785"
        CbFreq(25, 1) = "26795"
        CbFreq(26, 1) = "26815"
        CbFreq(27, 1) = "26825"
        CbFreq(28, 1) = "26835"
        CbFreq(29, 1) = "26845"
        CbFreq(30, 1) = "26855"
        CbFreq(31, 1) = "26865"
        CbFreq(32, 1) = "26875"
        CbFreq(33, 1) = "26885"
        CbFreq(34, 1) = "26895"
        CbFreq(35, 1) = "26905"
        CbFreq(36, 1) = "26915"
        CbFreq(37, 1) = "26925"
        CbFreq(38, 1) = "26935"
        CbFreq(39, 1) = "26945"
        CbFreq(40, 1) = "26955"

        ' Column 2 continues from column 1: 26955 + 10 = 26965.
        CbFreq(1, 2) = "26965"
        CbFreq(2, 2) = "26975"
        CbFreq(3, 2) = "26985"
        CbFreq(4, 2) = "27005"
        CbFreq(5, 2) = "27015"
        CbFreq(6, 2) = "27025"
        CbFreq(7, 2) = "27035"
        CbFreq(8, 2) = "27055"
        CbFreq(9, 2) = "27065"
        CbFreq(10, 2) = "27075"
        CbFreq(11, 2) = "27085"
        CbFreq(12, 2) = "27105"
        CbFreq(13, 2) = "27115"
        CbFreq(14, 2) = "27125"
        CbFreq(15, 2) = "27135"
        CbFreq(16, 2) = "27155"
        CbFreq(17, 2) = "27165"
        CbFreq(18, 2) = "27175"
        CbFreq(19, 2) = "27185"
        CbFreq(20, 2) = "27205"
        CbFreq(21, 2) = "27215"
        CbFreq(22, 2) = "27225"
        CbFreq(23, 2) = "27255"
        CbFreq(24, 2) = "27235"
        CbFreq(25, 2) = "27245"
        CbFreq(26, 2) = "27265"
        CbFreq(27, 2) = "27275"
        CbFreq(28, 2) = "27285"
        CbFreq(29, 2) = "27295"
        CbFreq(30, 2) = "27305"
        CbFreq(31, 2) = "27315"
        CbFreq(32, 2) = "27325"
        CbFreq(33, 2) = "27335"
        CbFreq(34, 2) = "27345"
        CbFreq(35, 2) = "27355"
        CbFreq(36, 2) = "27365"
        CbFreq(37, 2) = "27375"
        CbFreq(38, 2) = "27385"
        CbFreq(39, 2) = "27395"
        CbFreq(40, 2) = "27405"

        ' Column 3 continues from column 2 (27405 + 10 = 27415) and ends the table at 27855.
        CbFreq(1, 3) = "27415"
        CbFreq(2, 3) = "27425"
        CbFreq(3, 3) = "27435"
        CbFreq(4, 3) = "27455"
        CbFreq(5, 3) = "27465"
        CbFreq(6, 3) = "27475"
        CbFreq(7, 3) = "27485"
        CbFreq(8, 3) = "27505"
        CbFreq(9, 3) = "27515"
        CbFreq(10, 3) = "27525"
        CbFreq(11, 3) = "27535"
        CbFreq(12, 3) = "27555"
        CbFreq(13, 3) = "27565"
        CbFreq(14, 3) = "27575"
        CbFreq(15, 3) = "27585"
        CbFreq(16, 3) = "27605"
        CbFreq(17, 3) = "27615"
        CbFreq(18, 3) = "27625"
        CbFreq(19, 3) = "27635"
        CbFreq(20, 3) = "27655"
        CbFreq(21, 3) = "27665"
        CbFreq(22, 3) = "27675"
        CbFreq(23, 3) = "27705"
        CbFreq(24, 3) = "27685"
        CbFreq(25, 3) = "27695"
        CbFreq(26, 3) = "27715"
        CbFreq(27, 3) = "27725"
        CbFreq(28, 3) = "27735"
        CbFreq(29, 3) = "27745"
        CbFreq(30, 3) = "27755"
        CbFreq(31, 3) = "27765"
        CbFreq(32, 3) = "27775"
        CbFreq(33, 3) = "27785"
        CbFreq(34, 3) = "27795"
        CbFreq(35, 3) = "27805"
        CbFreq(36, 3) = "27815"
        CbFreq(37, 3) = "27825"
        CbFreq(38, 3) = "27835"
        CbFreq(39, 3) = "27845"
        CbFreq(40, 3) = "27855"
        Select Case My.Settings.ITU_region
            ' Only saved regions 1, 2 and 3 call a band setup method; any other value calls none.
            ' This runs before ItuRegion and the region buttons are set further down.
            Case Is = 1
                SetBandITU1()
            Case Is = 2
                SetBandITU2()
            Case Is = 3
                SetBandITU3()
        End Select
        '6m repeater list
        '6m offset +/- 500 kHz
        'Start with TX FREQ (MHz),OFFSET (kHz)
        'Repeater (channels 1-25)
        SixRepeaterList(1, 1) = "50400,+0500"
        ' Each repeater entry is a single "frequency,offset" string to be split on the comma. Row
        ' 1 has five real entries, 50400 to 50480 in steps of 20, all with offset +0500.
        SixRepeaterList(1, 2) = "50420,+0500"
        SixRepeaterList(1, 3) = "50440,+0500"
        SixRepeaterList(1, 4) = "50460,+0500"
        SixRepeaterList(1, 5) = "50480,+0500"
        ' Byte is wide enough for these loop bounds. Each row's unused tail is filled with "0,0",
        ' so in every row all indexes 1 to 24 end up set, and index 0 is left unassigned.
        For i As Byte = 6 To 24
            SixRepeaterList(1, i) = "0,0" 'SixRepeaterList init zero
        Next
        'Repeater (channels 50-75)
        SixRepeaterList(2, 1) = "50720,+0500"
        ' Row 2 has fifteen entries from 50720 to 50860 in steps of 10, all with a positive
        ' offset. Slots 16 to 24 are filled below.
        SixRepeaterList(2, 2) = "50730,+0500"
        SixRepeaterList(2, 3) = "50740,+0500"
        SixRepeaterList(2, 4) = "50750,+0500"
        SixRepeaterList(2, 5) = "50760,+0500"
        SixRepeaterList(2, 6) = "50770,+0500"
        SixRepeaterList(2, 7) = "50780,+0500"
        SixRepeaterList(2, 8) = "50790,+0500"
        SixRepeaterList(2, 9) = "50800,+0500"
        SixRepeaterList(2, 10) = "50810,+0500"
        SixRepeaterList(2, 11) = "50820,+0500"
        SixRepeaterList(2, 12) = "50830,+0500"
        SixRepeaterList(2, 13) = "50840,+0500"
        SixRepeaterList(2, 14) = "50850,+0500"
        SixRepeaterList(2, 15) = "50860,+0500"
        For i As Byte = 16 To 24
            SixRepeaterList(2, i) = "0,0"
        Next
        'Repeater (channels 100-125)
        SixRepeaterList(3, 1) = "50620,-0500"
        ' Row 3 uses a negative offset, with nineteen entries from 50620 to 50800 in steps of 10.
        ' The frequencies 50720 to 50800 also appear in row 2 with the opposite offset.
        SixRepeaterList(3, 2) = "50630,-0500"
        SixRepeaterList(3, 3) = "50640,-0500"
        SixRepeaterList(3, 4) = "50650,-0500"
        SixRepeaterList(3, 5) = "50660,-0500"
        SixRepeaterList(3, 6) = "50670,-0500"
        SixRepeaterList(3, 7) = "50680,-0500"
        SixRepeaterList(3, 8) = "50690,-0500"
        SixRepeaterList(3, 9) = "50700,-0500"
        SixRepeaterList(3, 10) = "50710,-0500"
        SixRepeaterList(3, 11) = "50720,-0500"
        SixRepeaterList(3, 12) = "50730,-0500"
        SixRepeaterList(3, 13) = "50740,-0500"
        SixRepeaterList(3, 14) = "50750,-0500"
        SixRepeaterList(3, 15) = "50760,-0500"
        SixRepeaterList(3, 16) = "50770,-0500"
        SixRepeaterList(3, 17) = "50780,-0500"
        SixRepeaterList(3, 18) = "50790,-0500"
        SixRepeaterList(3, 19) = "50800,-0500"
        For i As Byte = 20 To 24
            SixRepeaterList(3, i) = "0,0"
        Next
        '-----------------------------------------------------------------------------
        'REGION 1 ONLY REPeATER (NOT OSCAR RELATED)
        'Repeater (channels 200-225) Regional only
        SixRepeaterList(4, 1) = "52500,-0500"
        ' Row 4 holds twenty-three entries: 52500 first, then 52560 to 52980 in steps of 20. Its
        ' filler loop covers only slot 24.
        SixRepeaterList(4, 2) = "52560,-0500"
        SixRepeaterList(4, 3) = "52580,-0500"
        SixRepeaterList(4, 4) = "52600,-0500"
        SixRepeaterList(4, 5) = "52620,-0500"
        SixRepeaterList(4, 6) = "52640,-0500"
        SixRepeaterList(4, 7) = "52660,-0500"
        SixRepeaterList(4, 8) = "52680,-0500"
        SixRepeaterList(4, 9) = "52700,-0500"
        SixRepeaterList(4, 10) = "52720,-0500"
        SixRepeaterList(4, 11) = "52740,-0500"
        SixRepeaterList(4, 12) = "52760,-0500"
        SixRepeaterList(4, 13) = "52780,-0500"
        SixRepeaterList(4, 14) = "52800,-0500"
        SixRepeaterList(4, 15) = "52820,-0500"
        SixRepeaterList(4, 16) = "52840,-0500"
        SixRepeaterList(4, 17) = "52860,-0500"
        SixRepeaterList(4, 18) = "52880,-0500"
        SixRepeaterList(4, 19) = "52900,-0500"
        SixRepeaterList(4, 20) = "52920,-0500"
        SixRepeaterList(4, 21) = "52940,-0500"
        SixRepeaterList(4, 22) = "52960,-0500"
        SixRepeaterList(4, 23) = "52980,-0500"
        For i As Byte = 24 To 24
            SixRepeaterList(4, i) = "0,0"
        Next
        'Repeater (channels 250-275) Regional only
        SixRepeaterList(5, 1) = "50540,-0500"
        ' Row 5 has twenty entries with uneven gaps of 10 to 40 between them, for example 50580 to
        ' 50610 and 50680 to 50720.
        SixRepeaterList(5, 2) = "50560,-0500"
        SixRepeaterList(5, 3) = "50580,-0500"
        SixRepeaterList(5, 4) = "50610,-0500"
        SixRepeaterList(5, 5) = "50620,-0500"
        SixRepeaterList(5, 6) = "50640,-0500"
        SixRepeaterList(5, 7) = "50660,-0500"
        SixRepeaterList(5, 8) = "50680,-0500"
        SixRepeaterList(5, 9) = "50720,-0500"
        SixRepeaterList(5, 10) = "50740,-0500"
        SixRepeaterList(5, 11) = "50760,-0500"
        SixRepeaterList(5, 12) = "50780,-0500"
        SixRepeaterList(5, 13) = "50820,-0500"
        SixRepeaterList(5, 14) = "50840,-0500"
        SixRepeaterList(5, 15) = "50860,-0500"
        SixRepeaterList(5, 16) = "50880,-0500"
        SixRepeaterList(5, 17) = "50920,-0500"
        SixRepeaterList(5, 18) = "50940,-0500"
        SixRepeaterList(5, 19) = "50960,-0500"
        SixRepeaterList(5, 20) = "50980,-0500"
        For i As Byte = 21 To 24
            SixRepeaterList(5, i) = "0,0"
        Next

        ZenmeFenVersion = "Beta v." & Mid(My.Application.Info.Version.ToString, 1, 5)
        ZenmeFenVersion = ZenmeFenVersion & " build " & Mid(My.Application.Info.Version.ToString, 7, 2)
        ZenmeFenVersionLabel.Text = ZenmeFenVersion
        Me.Text = "RENVOMEX MC " & ZenmeFenVersion
        LogRichTextBox.AppendText("Setting cat constants" & ControlChars.CrLf)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'deserialize last Rtx option
        Select Case My.Settings.Rtx_preset
            ' Six saved preset names map to fixed positions 0 to 5 in RtxList, so reordering that
            ' list's items changes which rig each saved name restores. An unknown name leaves the
            ' selection as it was.
            Case "FT 9000"
                RtxList.SelectedIndex = 5
            Case "FT 2000D"
                RtxList.SelectedIndex = 2
            Case "FT 2000D PEP"
                RtxList.SelectedIndex = 4
            Case "FT 2000"
                RtxList.SelectedIndex = 1
            Case "FT 2000 PEP"
                RtxList.SelectedIndex = 3
            Case "FT 950"
                RtxList.SelectedIndex = 0

        End Select
        ' ItuRegion and the matching radio button are set together. A saved value outside 1..3
        ' changes neither.
        Select Case My.Settings.ITU_region
            Case 1
                ItuRegion = 1
                Itu1Button.Checked = True
            Case 2
                ItuRegion = 2
                Itu2Button.Checked = True
            Case 3
                ItuRegion = 3
                Itu3Button.Checked = True
        End Select
        ' Check gauge type before do anything else
        If Not (My.Settings.AnalogMeterType) Then
            ' Exactly one of the two meters ends up visible, with the pair of buttons set to
            ' match: False shows meter 1 and True shows meter 2.
            MeterTypeButton1.Checked = True
            MeterTypeButton2.Checked = False
            AnalogMeter1.Visible = True
            AnalogMeter2.Visible = False
        Else
            MeterTypeButton1.Checked = False
            MeterTypeButton2.Checked = True
            AnalogMeter1.Visible = False
            AnalogMeter2.Visible = True
        End If
        ' Check theme before do anything else
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'adjust theme
        Select Case My.Settings.Theme
            ' Theme values 1 to 8 select a Krypton palette. Any other value leaves the palette
            ' manager as the designer configured it.
            Case 1
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Black
            Case 2
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Blue
            Case 3
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.Office2007Silver
            Case 4
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalOffice2003
            Case 5
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.ProfessionalSystem
            Case 6
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.SparkleBlue
            Case 7
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.SparkleOrange
            Case 8
                KryptonManager1.GlobalPaletteMode = PaletteModeManager.SparklePurple
        End Select
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'equalizer settings
        MaxAmplitude = 200
        Yoffset = 10
        Xoffset = 75
        Y0 = MaxAmplitude
        'LOW
        TrackBarGainLow.Maximum = MaxAmplitude
        TrackBarGainLow.Minimum = -MaxAmplitude
        TrackBarGainLow.Value = Int(MaxAmplitude / 3 * 2)
        'MID
        TrackBarGainMid.Maximum = MaxAmplitude
        TrackBarGainMid.Minimum = -MaxAmplitude
        TrackBarGainMid.Value = Int(MaxAmplitude / 3 * 2)
        'HIGH
        TrackBarGainHigh.Maximum = MaxAmplitude
        TrackBarGainHigh.Minimum = -MaxAmplitude
        TrackBarGainHigh.Value = Int(MaxAmplitude / 3 * 2)
        LogRichTextBox.AppendText("Reload equalizer memory" & ControlChars.CrLf)
        ' The memory restore runs only after all three trackbar ranges and starting values are in
        ' place.
        RestoreAllMemoryFromSetting()
        LogRichTextBox.AppendText("Enumerate serial ports" & ControlChars.CrLf)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'guess the serial port from current Windows/HAL installed com/rs232 port
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        For PortIndex As Integer = 0 To My.Computer.Ports.SerialPortNames.Count - 1
            ComPortListBox.Items.Add(My.Computer.Ports.SerialPortNames(PortIndex))
        Next
        ' The saved value is a position in the list just built, not a port name. If ports have
        ' been added or removed since it was saved, the same index can pick a different port, and
        ' one past the end of the list selects none.
        If My.Settings.ComPreset < ComPortListBox.Items.Count Then ComPortListBox.SelectedIndex = My.Settings.ComPreset
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'deserialize last Rtx default baudrate
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        BaudRateListBox.SelectedIndex = My.Settings.SpeedPreset
        ' The baud rate line above uses the saved index directly, so a value beyond the list's
        ' items throws. Handshake is only switched on here; when the setting is False, both radio
        ' buttons keep their designer state.
        If My.Settings.HandShake_preset Then
            HandshakeOnRadioButton.Checked = True
            HandshakeOffRadioButton.Checked = False
        End If
        RtsAlwaysOnCheckBox.Checked = My.Settings.RTS_preset
        DtrAlwaysOnCheckBox.Checked = My.Settings.DTR_preset
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        CurFreqL = 1
        CurGainL = 2
        CurBndwL = 3
        CurFreqM = 4
        CurGainM = 5
        CurBndwM = 6
        CurFreqH = 7
        CurGainH = 8
        CurBndwH = 9
        Xa = 0
        Xb = 0
        Xc = 0
        ' The status counter is kept as a string, "0", rather than a number, and FoundEOM starts
        ' False before any data is read.
        ReadRtxStatusCounter = "0"
        FoundEOM = False
        FmStartFrequencyKHz = 500
        LogRichTextBox.AppendText("Pre CONNECT button procedure done." & ControlChars.CrLf)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'saved setting preset comes here
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If My.Settings.SafeSettingPreset Then
            SafeSettingCheckBox.Checked = True
            SafeSettingGroupBox.Enabled = True
        End If
        ' Unlike the safe setting above, power-down is written in both branches, so the check box
        ' matches the saved flag either way.
        If My.Settings.PowerDownPreset Then
            PowerDownCheckBox.Checked = True
        Else
            PowerDownCheckBox.Checked = False
        End If
        ' SetVfoFont applies the saved family name. The sample label gets its own 16-point regular
        ' font of the same family as a preview.
        SetVfoFont(My.Settings.VfoFontPreset)
        Dim SampleFont As New Font(My.Settings.VfoFontPreset, 16, FontStyle.Regular)
        SampleFontLabel.Font = SampleFont
        ' Every installed font family name is added, in the order FontFamily.Families returns
        ' them.
        For Each oFontFamily As FontFamily In FontFamily.Families
            FontListBox.Items.Add(oFontFamily.Name)
        Next oFontFamily
        ' The saved peak time goes to the trackbar and, converted to text, to its label. A value
        ' outside the trackbar's range throws ArgumentOutOfRangeException.
        PeakMsTrackBar.Value = My.Settings.PeakmsPreset
        PeakMsLabel.Text = My.Settings.PeakmsPreset
        'The main program control should access the Main graph box ComPort,
        '	which has to be set up accessible for any MGF/MAX/AVG options if enabled by the User.
        '	This box should be active if the rig's S-meter function is enabled/on.
        '	If the box is not enabled and program is starting, user must set it on before activating the port.
        '	If user turn off the box, then the S-meter drop out and the program ask if still want to continue if clicked.
        If My.Settings.MainGraphEnable = False Then
            MainSgraphRadioButton.Checked = False
            SunitsProgressBar.Visible = False
            SunitsValLabel.Visible = False
        Else
            MainSgraphRadioButton.Checked = True
            SunitsProgressBar.Visible = True
            SunitsValLabel.Visible = True
        End If
        'The Sub graph box ComPort should be disabled as default.
        '	It should be enabled as need, its default after activated is AVG0 with the sub graph settings too.
        '	User can freely toggle the button on or off if don't want recording for both s09 meter, gauge or any any others graph.
        '	Its a strongly encouraged to use RTS control to meet demand of the possibility for OEM dual meter graph strongly sucks.
        If My.Settings.Rtx_preset <> "FT 950" Then
            If My.Settings.SubGraphEnable = False Then
                SubSgraphRadioButton.Checked = False
                SsubProgressBar.Visible = False
                SsubValLabel.Visible = False
            Else
                SubSgraphRadioButton.Checked = True
                SsubProgressBar.Visible = True
                SsubValLabel.Visible = True
            End If
        End If
        ' The remaining six meters (Id, Vd, Swr, Cmp, Alc, Pwr) follow the same three-control
        ' pattern, each driven only by its own flag.
        If My.Settings.IdGraphEnable = False Then
            IdRadioButton.Checked = False
            IdProgressBar.Visible = False
            IdValLabel.Visible = False
        Else
            IdRadioButton.Checked = True
            IdProgressBar.Visible = True
            IdValLabel.Visible = True
        End If
        If My.Settings.VdGraphEnable = False Then
            VdRadioButton.Checked = False
            VdProgressBar.Visible = False
            VdValLabel.Visible = False
        Else
            VdRadioButton.Checked = True
            VdProgressBar.Visible = True
            VdValLabel.Visible = True
        End If
        If My.Settings.SwrGraphEnable = False Then
            SwrRadioButton.Checked = False
            SwrProgressBar.Visible = False
            SwrValLabel.Visible = False
        Else
            SwrRadioButton.Checked = True
            SwrProgressBar.Visible = True
            SwrValLabel.Visible = True
        End If
        If My.Settings.CmpGraphEnable = False Then
            CmpRadioButton.Checked = False
            CompProgressBar.Visible = False
            CompValLabel.Visible = False
        Else
            CmpRadioButton.Checked = True
            CompProgressBar.Visible = True
            CompValLabel.Visible = True
        End If
        If My.Settings.AlcGraphEnable = False Then
            AlcRadioButton.Checked = False
            AlcProgressBar.Visible = False
            AlcValLabel.Visible = False
        Else
            AlcRadioButton.Checked = True
            AlcProgressBar.Visible = True
            AlcValLabel.Visible = True
        End If
        If My.Settings.PwrGraphEnable = False Then
            PwrRadioButton.Checked = False
            PwrProgressBar.Visible = False
            PwrValLabel.Visible = False
        Else
            PwrRadioButton.Checked = True
            PwrProgressBar.Visible = True
            PwrValLabel.Visible = True
        End If
        ' Three combo boxes take their saved indexes directly. A saved index beyond a box's item
        ' count throws.
        FormMicrophone.SelectedIndex = My.Settings.MicrophoneType
        FormFirmware.SelectedIndex = My.Settings.Firmware
        FormEdsp.SelectedIndex = My.Settings.Edsp
        ' The saved VFO colour goes to the sample label first and is then copied from it to all
        ' five VFO displays, so the label is the single source of that colour.
        SampleFontLabel.ForeColor = My.Settings.VfoColorPreset
        MainVfoDisplay.ForeColor = SampleFontLabel.ForeColor
        SubVfoDisplay.ForeColor = SampleFontLabel.ForeColor
        MainVfoDisplay2.ForeColor = SampleFontLabel.ForeColor
        MainVfoDisplay3.ForeColor = SampleFontLabel.ForeColor
        MainVfoDisplay4.ForeColor = SampleFontLabel.ForeColor
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        RecallMemListBox.SetItemChecked(0, True)
        RecallMemListBox.SetItemChecked(1, True)
        RecallMemListBox.SetItemChecked(2, True)
        RecallMemListBox.SetItemChecked(3, True)
        RecallMemListBox.SetItemChecked(4, True)
        ' The two step lists start at different positions, 1 and 2.
        QsyIncDec.SelectedIndex = 1
        Qsy2IncDec.SelectedIndex = 2
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'rotator
        'disable rotator button until connected to device
        RotLeft.Enabled = False
        RotOff.Enabled = False
        RotRight.Enabled = False
        RotatorAngle.Enabled = False
        'implement color scheme from defined internal code
        RotatorAngle.BaseArcColor = Color.Silver
        RotatorAngle.ScaleLinesMinorColor = Color.Silver
        RotatorAngle.ScaleLinesMajorColor = Color.Silver
        RotatorAngle.ScaleNumbersColor = Color.Silver
        RotatorAngle.NeedleColor1 = AGauge.AGauge.NeedleColorEnum.Gray
        RotatorAngle.NeedleColor2 = Color.Silver
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        A_Connect.Focus()
    End Sub

#End Region

End Class
