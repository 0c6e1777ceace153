' Event handlers for the main form's meter panel, a serial command terminal, and a set of receiver
' and DSP switches. The meter handlers only reshape the on-screen graph, bars and analog gauges,
' and mirror some choices into My.Settings; none of them write to the port. Many of the other
' handlers turn a control's checked state or checked index into a fixed or prefixed text command
' sent with RS232.WriteLine. Some of them then wait on a blocking RS232.ReadLine and show a failed
' read as "no answer". Paired handlers keep each other consistent by setting the partner control's
' Checked property, so the order of steps inside them matters. The Preset1 to Preset4 strings are
' shared between the save and send handlers.
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    '---------------------------------------------------- METERS VVVV
    'DISABLE FREQ METER CHECKBOX
    ' + VFO FREQUENCY DISPLAYED
    Private Sub FreqMeterEnableButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FreqMeterEnableButton.CheckedChanged
        ' Only the enabled state of the group box follows the checkbox. The frequency text is
        ' blanked when the meter is turned off, and nothing here refills it when it is turned back
        ' on.
        If FreqMeterEnableButton.Checked = True Then
            MeterFrequencyGroupBox.Enabled = True
        Else
            MainVfoDisplay3.Text = ""
            MeterFrequencyGroupBox.Enabled = False
        End If
    End Sub

    'METERS TIMEBASE
    Private Sub MetersTimebaseSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MetersTimebaseSet.CheckedButtonChanged
        ' The checked index picks one of three interval values for the meter timer. Any other
        ' index, such as none checked, leaves the current interval unchanged.
        Select Case MetersTimebaseSet.CheckedIndex
            Case 0 : TimerMeters.Interval = TimerSignalSlow
            Case 1 : TimerMeters.Interval = TimerSignalMid
            Case 2 : TimerMeters.Interval = TimerSignalFast
        End Select
    End Sub

    'GRAPH ZOOM
    Private Sub ZoomCheckSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomCheckSet.CheckedButtonChanged
        ' Index 0, 1 and 2 map to line intervals 1, 2 and 4, so each zoom step doubles the
        ' spacing. For example, index 2 draws points four units apart.
        Select Case ZoomCheckSet.CheckedIndex
            Case 0 : PushGraph1.LineInterval = 1
            Case 1 : PushGraph1.LineInterval = 2
            Case 2 : PushGraph1.LineInterval = 4
        End Select
    End Sub

    'FILL RADIO BUTTON
    Private Sub FillRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FillRadioButton.CheckedChanged
        If FillRadioButton.Checked = True Then
            Dim GraphLine As CustomUIControls.Graphing.C2DPushGraph.LineHandle = PushGraph1.GetLineHandle(1)
            GraphLine.Thickness = 4
            GraphLine.Color = Color.White
            GraphLine.ShowAsBar = True
            ZoomButton1.Enabled = False
            If ZoomButton1.Checked = True Then
                PushGraph1.LineInterval = 2
            End If
        Else
            ' Leaving bar mode restores a thinner plain line and unlocks ZoomButton1. The line
            ' interval is not restored here, so it keeps whatever value bar mode or the zoom set
            ' left.
            Dim GraphLine As CustomUIControls.Graphing.C2DPushGraph.LineHandle = PushGraph1.GetLineHandle(1)
            GraphLine.Thickness = 2
            GraphLine.Color = Color.White
            GraphLine.ShowAsBar = False
            ZoomButton1.Enabled = True
        End If
    End Sub

    'GRID RADIO BUTTON
    Private Sub GridRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridRadioButton.CheckedChanged
        ' The logic is inverted: a checked button hides the grid and an unchecked one shows it.
        If GridRadioButton.Checked = True Then
            PushGraph1.ShowGrid = False
        Else
            PushGraph1.ShowGrid = True
        End If
    End Sub

    'GRID SIZE RADIO BUTTON
    Private Sub GridSizeRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridSizeRadioButton.CheckedChanged
        ' Checked gives a grid size of 40; unchecked uses 20.
        If GridSizeRadioButton.Checked = True Then
            PushGraph1.GridSize = 40
        Else
            PushGraph1.GridSize = 20
        End If
    End Sub

    'HI QUALITY RADIO BUTTON
    Private Sub HiQualityButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HiQualityButton.CheckedChanged
        ' ShowGrid above and HighQuality here follow the checkbox directly; GridSize takes one of
        ' two fixed sizes.
        If HiQualityButton.Checked = True Then
            PushGraph1.HighQuality = True
        Else
            PushGraph1.HighQuality = False
        End If
    End Sub

    'MAIN S GRAPH RADIO BUTTON
    Private Sub MainSgraphRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainSgraphRadioButton.CheckedChanged
        ' Each graph toggle shows or hides its bar and value label together and stores the choice
        ' in a My.Settings flag.
        If MainSgraphRadioButton.Checked = True Then
            SunitsProgressBar.Visible = True
            SunitsValLabel.Visible = True
            My.Settings.MainGraphEnable = True
        Else
            SunitsProgressBar.Visible = False
            SunitsValLabel.Visible = False
            ' Hiding an S-meter bar also zeroes it, so it does not show a stale reading when it is
            ' shown again.
            SunitsProgressBar.Value = 0
            My.Settings.MainGraphEnable = False
        End If
    End Sub

    'SUB S GRAPH RADIO BUTTON
    Private Sub SubSgraphRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SubSgraphRadioButton.CheckedChanged
        If SubSgraphRadioButton.Checked = True Then
            SsubProgressBar.Visible = True
            SsubValLabel.Visible = True
            My.Settings.SubGraphEnable = True
        Else
            SsubProgressBar.Visible = False
            SsubValLabel.Visible = False
            SsubProgressBar.Value = 0
            My.Settings.SubGraphEnable = False
        End If
    End Sub

    'IDD GRAPH RADIO BUTTON
    Private Sub IdRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IdRadioButton.CheckedChanged
        If IdRadioButton.Checked = True Then
            IdProgressBar.Visible = True
            IdValLabel.Visible = True
            My.Settings.IdGraphEnable = True
        Else
            ' Unlike the two S-meter handlers, this one and the ones below leave the bar's Value
            ' as it was when hidden.
            IdProgressBar.Visible = False
            IdValLabel.Visible = False
            My.Settings.IdGraphEnable = False
        End If
    End Sub

    'VD GRAPH RADIO BUTTON
    Private Sub VdRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VdRadioButton.CheckedChanged
        If VdRadioButton.Checked = True Then
            VdProgressBar.Visible = True
            VdValLabel.Visible = True
            My.Settings.VdGraphEnable = True
        Else
            VdProgressBar.Visible = False
            VdValLabel.Visible = False
            My.Settings.VdGraphEnable = False
        End If
    End Sub

    'SWR GRAPH RADIO BUTTON
    Private Sub SwrRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SwrRadioButton.CheckedChanged
        If SwrRadioButton.Checked = True Then
            SwrProgressBar.Visible = True
            SwrValLabel.Visible = True
            My.Settings.SwrGraphEnable = True
        Else
            SwrProgressBar.Visible = False
            SwrValLabel.Visible = False
            My.Settings.SwrGraphEnable = False
        End If
    End Sub

    'CMP GRAPH RADIO BUTTON
    Private Sub CmpRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmpRadioButton.CheckedChanged
        If CmpRadioButton.Checked = True Then
            CompProgressBar.Visible = True
            CompValLabel.Visible = True
            My.Settings.CmpGraphEnable = True
        Else
            CompProgressBar.Visible = False
            CompValLabel.Visible = False
            My.Settings.CmpGraphEnable = False
        End If
    End Sub

    'ALC GRAPH RADIO BUTTON
    Private Sub AlcRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AlcRadioButton.CheckedChanged
        If AlcRadioButton.Checked = True Then
            AlcProgressBar.Visible = True
            AlcValLabel.Visible = True
            My.Settings.AlcGraphEnable = True
        Else
            AlcProgressBar.Visible = False
            AlcValLabel.Visible = False
            My.Settings.AlcGraphEnable = False
        End If
    End Sub

    'PWR GRAPH RADIO BUTTON
    Private Sub PwrRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PwrRadioButton.CheckedChanged
        If PwrRadioButton.Checked = True Then
            PwrProgressBar.Visible = True
            PwrValLabel.Visible = True
            My.Settings.PwrGraphEnable = True
        Else
            PwrProgressBar.Visible = False
            PwrValLabel.Visible = False
            My.Settings.PwrGraphEnable = False
        End If
    End Sub

    'SWITCH POWER METERS ON SECOND RTX
    Private Sub MainSubSignalButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainSubSignalButton.Click
        ' The button caption is the only state this handler changes: each click swaps between
        ' "Main RX" and "Sub RX".
        If MainSubSignalButton.Text = "Main RX" Then
            MainSubSignalButton.Text = "Sub RX"
        Else
            MainSubSignalButton.Text = "Main RX"
        End If
    End Sub

    'VALUE DISPLAY BUTTON
    Private Sub ValueDisplayButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ValueDisplayButton.CheckedChanged
        ' Value and percent captions are mutually exclusive, and the same eight bars are updated
        ' in both handlers. A bar added to one list must also be added to the other and to both
        ' None branches.
        If ValueDisplayButton.Checked = True Then
            ' The partner is cleared before the captions are set. If the partner was checked, its
            ' handler runs its Else branch and sets every bar to None, and only then do the lines
            ' below set Value. With the order reversed, the bars would end up with no caption.
            PercDisplayButton.Checked = False
            CompProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Value
            AlcProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Value
            PwrProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Value
            SwrProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Value
            IdProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Value
            VdProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Value
            SunitsProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Value
            SsubProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Value
        Else
            ' This branch also runs when the percent handler clears this button, and that
            ' handler's own assignments then overwrite these None values.
            CompProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            AlcProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            PwrProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            SwrProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            IdProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            VdProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            SunitsProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            SsubProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
        End If
    End Sub

    'PERCENT DISPLAY BUTTON
    Private Sub PercDisplayButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PercDisplayButton.CheckedChanged
        If PercDisplayButton.Checked = True Then
            ' Same ordering as in the value handler: clearing the partner first lets its None
            ' reset run before Percent is applied.
            ValueDisplayButton.Checked = False
            CompProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Percent
            AlcProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Percent
            PwrProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Percent
            SwrProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Percent
            IdProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Percent
            VdProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Percent
            SunitsProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Percent
            SsubProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.Percent
        Else
            CompProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            AlcProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            PwrProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            SwrProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            IdProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            VdProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            SunitsProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
            SsubProgressBar.CaptionMode = ExtendedDotNET.Controls.Progress.ProgressCaptionMode.None
        End If
    End Sub

    'ANALOG PEAK HOLD
    Private Sub HoldRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles HoldRadioButton.CheckedChanged
        ' The peak-millisecond group is useful only for AnalogMeter2, so it is shown only when
        ' peak hold is on and meter type 2 is the selected meter.
        If HoldRadioButton.Checked = True Then
            AnalogMeter2.PeakHold = True
            ' When meter type 1 is selected, the group stays hidden even with hold on. The type 2
            ' handler shows it later if the user switches meters.
            If MeterTypeButton2.Checked Then PeakMsGroupBox.Visible = True
        Else
            AnalogMeter2.PeakHold = False
            PeakMsGroupBox.Visible = False
        End If
    End Sub

    'ANALOG METER TYPE 1
    Private Sub MeterTypeButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MeterTypeButton1.CheckedChanged
        ' Only the checked branch acts. Unchecking this button, including when the type 2 handler
        ' clears it, changes nothing here.
        If MeterTypeButton1.Checked = True Then
            ' Clearing the partner keeps exactly one meter type selected, because the partner's
            ' handler ignores the unchecked case.
            MeterTypeButton2.Checked = False
            AnalogMeter1.Visible = True
            AnalogMeter2.Visible = False
            ' The stored flag is False for type 1 and True for type 2.
            My.Settings.AnalogMeterType = False
            PeakMsGroupBox.Visible = False
        End If
    End Sub

    'ANALOG METER TYPE 2
    Private Sub MeterTypeButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MeterTypeButton2.CheckedChanged
        If MeterTypeButton2.Checked = True Then
            MeterTypeButton1.Checked = False
            AnalogMeter2.Visible = True
            AnalogMeter1.Visible = False
            My.Settings.AnalogMeterType = True
            ' The peak group is shown again only if hold is still on. This keeps the same rule
            ' that the hold handler enforces from the other side.
            If HoldRadioButton.Checked Then
                PeakMsGroupBox.Visible = True
            Else
                PeakMsGroupBox.Visible = False
            End If
        End If
    End Sub

    'COM DATA
    Private Sub TxTextBox_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles TxTextBox.PreviewKeyDown
        ' The command is sent only on Enter. Text is upper-cased before
        ' sending. WriteLine adds the port's NewLine. The ";" appears only in the local echo and
        ' is never written to the port.
        If e.KeyValue = Keys.Enter Then
            ' The upper-cased text is what is written to the port and echoed, so a lower-case
            ' entry such as "fa" goes out as "FA".
            TxTextBox.Text = UCase(TxTextBox.Text)
            RS232.WriteLine(TxTextBox.Text)
            ' The font is replaced on every Enter, before the echo is appended, so the whole
            ' terminal box uses this font after the first command.
            RxTextBox.Font = New Font("OCR", 11, FontStyle.Bold)
            ' Setting SelectionColor just before AppendText colours only the appended text, so
            ' sent lines appear black, replies blue and failures red.
            RxTextBox.SelectionColor = Color.Black
            RxTextBox.AppendText(TxTextBox.Text & ";" & vbNewLine)
            TxTextBox.Text = ""
            ' ReadLine blocks the UI thread until a NewLine arrives or the port's read timeout
            ' expires. Any exception, a timeout included, is shown as "no answer" instead of being
            ' raised.
            Try
                Dim rxdata As String
                rxdata = RS232.ReadLine()
                RxTextBox.SelectionColor = Color.Blue
                RxTextBox.AppendText(rxdata & vbNewLine)
            Catch ex As Exception
                RxTextBox.SelectionColor = Color.Red
                RxTextBox.AppendText("no answer" & vbNewLine)
            End Try
        End If
    End Sub

    'CAT TERMINAL RECEIVE DATAS
    Public Sub updateTextBox()
        ' ReadExisting returns whatever is buffered, which may be only part of a reply. A line
        ' break is added after any chunk that contains a ";", including one that starts with
        ' it.
        Dim RxData As String
        ' ReadExisting does not block and returns only what is already buffered, so an empty chunk
        ' appends nothing and adds no line break.
        RxData = RS232.ReadExisting
        RxTextBox.SelectionColor = Color.Blue
        RxTextBox.AppendText(RxData)
        ' The caret is scrolled before the possible line break is added, so the view may sit one
        ' line above the newest text.
        RxTextBox.ScrollToCaret()
        If RxData.IndexOf(";") >= 0 Then
            RxTextBox.AppendText(vbNewLine)
        End If
    End Sub

    'CAT TERMINAL SAVE PRESET COMMANDS
    Private Sub SaveButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton1.Click
        ' Presets are upper-cased when stored, so the send handlers can write them as they are.
        ' The entry box is cleared so the next preset starts empty.
        Preset1 = UCase(PresetTextBox.Text)
        PresetTextBox.Text = ""
    End Sub

    Private Sub SaveButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton2.Click
        Preset2 = UCase(PresetTextBox.Text)
        PresetTextBox.Text = ""
    End Sub

    Private Sub SaveButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton3.Click
        Preset3 = UCase(PresetTextBox.Text)
        PresetTextBox.Text = ""
    End Sub

    Private Sub SaveButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton4.Click
        Preset4 = UCase(PresetTextBox.Text)
        PresetTextBox.Text = ""
    End Sub

    'SEND 1° PRESET COMMAND 
    Private Sub SendButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendButton1.Click
        ' Each send handler follows the same steps as the Enter path in the terminal: write, echo
        ' in black with a local ";", then a blocking read shown in blue, or "no answer" in red on
        ' any exception.
        RS232.WriteLine(Preset1)
        RxTextBox.SelectionColor = Color.Black
        RxTextBox.AppendText(Preset1 & ";" & vbNewLine)
        ' The preset string is sent with WriteLine and not upper-cased again, because the save
        ' handler already did that.
        Try
            Dim rxdata As String
            rxdata = RS232.ReadLine()
            RxTextBox.SelectionColor = Color.Blue
            RxTextBox.AppendText(rxdata & vbNewLine)
        Catch ex As Exception
            RxTextBox.SelectionColor = Color.Red
            RxTextBox.AppendText("no answer" & vbNewLine)
        End Try
    End Sub

    'SEND 2° PRESET COMMAND 
    Private Sub SendButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendButton2.Click
        ' Same flow as preset 1, using Preset2.
        RS232.WriteLine(Preset2)
        RxTextBox.SelectionColor = Color.Black
        RxTextBox.AppendText(Preset2 & ";" & vbNewLine)
        Try
            Dim rxdata As String
            rxdata = RS232.ReadLine()
            RxTextBox.SelectionColor = Color.Blue
            RxTextBox.AppendText(rxdata & vbNewLine)
        Catch ex As Exception
            RxTextBox.SelectionColor = Color.Red
            RxTextBox.AppendText("no answer" & vbNewLine)
        End Try
    End Sub

    'SEND 3° PRESET COMMAND 
    Private Sub SendButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendButton3.Click
        ' Same flow as preset 1, using Preset3.
        RS232.WriteLine(Preset3)
        RxTextBox.SelectionColor = Color.Black
        RxTextBox.AppendText(Preset3 & ";" & vbNewLine)
        Try
            Dim rxdata As String
            rxdata = RS232.ReadLine()
            RxTextBox.SelectionColor = Color.Blue
            RxTextBox.AppendText(rxdata & vbNewLine)
        Catch ex As Exception
            RxTextBox.SelectionColor = Color.Red
            RxTextBox.AppendText("no answer" & vbNewLine)
        End Try
    End Sub

    'SEND 4° PRESET COMMAND
    Private Sub SendButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendButton4.Click
        ' Same flow as preset 1, using Preset4.
        RS232.WriteLine(Preset4)
        RxTextBox.SelectionColor = Color.Black
        RxTextBox.AppendText(Preset4 & ";" & vbNewLine)
        Try
            Dim rxdata As String
            rxdata = RS232.ReadLine()
            RxTextBox.SelectionColor = Color.Blue
            RxTextBox.AppendText(rxdata & vbNewLine)
        Catch ex As Exception
            RxTextBox.SelectionColor = Color.Red
            RxTextBox.AppendText("no answer" & vbNewLine)
        End Try
    End Sub

    'ENABLE/DISABLE CAT TERMINAL
    Private Sub EnableCatTerminalButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnableCatTerminalButton.CheckedChanged
        ' The caption names the action the next click will take, so it reads "OFF" while the
        ' terminal group is enabled.
        If EnableCatTerminalButton.Checked Then
            CatTerminaGroupBox.Enabled = True
            EnableCatTerminalButton.Text = "OFF"
        Else
            CatTerminaGroupBox.Enabled = False
            EnableCatTerminalButton.Text = "ON"
        End If
    End Sub

    'CAT TERMINAL CLER RX WINDOWS
    Private Sub ButtonSpecHeaderGroup1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup1.Click
        RxTextBox.Clear()
    End Sub

    'CAT TERMINAL CLEAR TX WINDOWS
    Private Sub ButtonSpecHeaderGroup2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup2.Click
        TxTextBox.Clear()
    End Sub

    'CAT TERMINALS CLEAR PRESET WINDOWS
    Private Sub ButtonSpecHeaderGroup3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSpecHeaderGroup3.Click
        PresetTextBox.Clear()
    End Sub

    'CW-BFO
    Private Sub CwBfoSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwBfoSet.CheckedButtonChanged
        ' The checked index is appended as a single digit to the CatCwBfoSide prefix. For example,
        ' index 2 sends the prefix followed by "2".
        Select Case CwBfoSet.CheckedIndex
            Case 0
                RS232.WriteLine(CatCwBfoSide & "0")
            Case 1
                RS232.WriteLine(CatCwBfoSide & "1")
            Case 2
                RS232.WriteLine(CatCwBfoSide & "2")
        End Select
    End Sub

    'CW-READOUT
    Private Sub CwReadoutSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwReadoutSet.CheckedButtonChanged
        ' The same index-to-digit scheme as the BFO set, with two choices: index 1 sends
        ' CatCwDispFreq followed by "1".
        Select Case CwReadoutSet.CheckedIndex
            Case 0
                RS232.WriteLine(CatCwDispFreq & "0")
            Case 1
                RS232.WriteLine(CatCwDispFreq & "1")
        End Select
    End Sub

    'PROSIGN TABLE
    Private Sub ProsignButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProsignButton.Click
        ' A fixed text table is built line by line and shown in a modal OK-only message box;
        ' nothing is sent to the port.
        Dim TextString As String
        TextString = ""
        TextString = TextString & "!  =  SN" & vbNewLine
        TextString = TextString & "  =  AF" & vbNewLine
        TextString = TextString & "#  =  NUM (contest)" & vbNewLine
        TextString = TextString & "$  =  SX" & vbNewLine
        TextString = TextString & "%  =  KA" & vbNewLine
        TextString = TextString & "&  =  AS" & vbNewLine
        TextString = TextString & "'  =  WG" & vbNewLine
        TextString = TextString & "(  =  KN" & vbNewLine
        TextString = TextString & ")  =  KK" & vbNewLine
        TextString = TextString & "*  =  -" & vbNewLine
        TextString = TextString & "+  =  AR" & vbNewLine
        TextString = TextString & ",  =  MIM" & vbNewLine
        TextString = TextString & "-  =  DU" & vbNewLine
        TextString = TextString & ".  =  AAA" & vbNewLine
        TextString = TextString & "/  =  DN" & vbNewLine
        TextString = TextString & ":  =  OS" & vbNewLine
        TextString = TextString & ";  =  KR" & vbNewLine
        TextString = TextString & "<  =  -" & vbNewLine
        TextString = TextString & "=  =  BT" & vbNewLine
        TextString = TextString & ">  =  -" & vbNewLine
        TextString = TextString & "?  =  IMI" & vbNewLine
        TextString = TextString & "@  =  @" & vbNewLine
        TextString = TextString & "[  =  -" & vbNewLine
        TextString = TextString & "\  =  AL" & vbNewLine
        TextString = TextString & "]  =  -" & vbNewLine
        TextString = TextString & "^  =  -" & vbNewLine
        TextString = TextString & "_  =  IQ" & vbNewLine
        TextString = TextString & "}  =  -" & vbNewLine
        MsgBox(TextString, MsgBoxStyle.OkOnly, "Simbols to Cw Characters")
    End Sub

    'MORSE TABLE
    Private Sub CwCodeButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwCodeButton.Click
        ' Each row holds three entries separated by tabs, and twelve rows cover A to Z and 0 to 9
        ' in order.
        Dim TextString As String
        TextString = ""
        TextString = TextString & "A: .-" & vbTab & "B: -..." & vbTab & "C: -.-." & vbNewLine
        TextString = TextString & "D: -.." & vbTab & "E: ." & vbTab & "F: ..-." & vbNewLine
        TextString = TextString & "G: --." & vbTab & "H: ...." & vbTab & "I: .." & vbNewLine
        TextString = TextString & "J: .---" & vbTab & "K: -.-" & vbTab & "L: .-.." & vbNewLine
        TextString = TextString & "M: --" & vbTab & "N: -." & vbTab & "O: ---" & vbNewLine
        TextString = TextString & "P: .--." & vbTab & "Q: --.-" & vbTab & "R: .-." & vbNewLine
        TextString = TextString & "S: ..." & vbTab & "T: -" & vbTab & "U: ..-" & vbNewLine
        TextString = TextString & "V: ...-" & vbTab & "W: .--" & vbTab & "X: -..-" & vbNewLine
        TextString = TextString & "Y: -.--" & vbTab & "Z: --.." & vbTab & "0: -----" & vbNewLine
        TextString = TextString & "1: .----" & vbTab & "2: ..---" & vbTab & "3: ...--" & vbNewLine
        TextString = TextString & "4: ....-" & vbTab & "5: ....." & vbTab & "6 :-...." & vbNewLine
        TextString = TextString & "7: --..." & vbTab & "8: ---.." & vbTab & "9: ----." & vbNewLine
        MsgBox(TextString, MsgBoxStyle.OkOnly, "CW code table")
    End Sub

    'RESET PROGRAM TO DEFAULT STATE
    Private Sub ResetMCbutton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetMCbutton.Click
        ' Settings are reset and saved before the new process starts, so the new instance loads
        ' the default values.
        My.Settings.Reset()
        ' SettingsUpgrade is set after Reset, so the reset cannot bring back its default before
        ' Save writes it.
        My.Settings.SettingsUpgrade = False
        My.Settings.Save()
        ' ConfirmExit is cleared before Close runs on this form.
        ConfirmExit.Checked = False
        ' A second copy of the same executable is started before this one closes, so for a short
        ' time both instances are running.
        Process.Start(Application.ExecutablePath)
        Close()
    End Sub

    'NOTCH WIDTH
    Private Sub NotchWidthRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotchWidthRadioButton.CheckedChanged
        ' The checked state maps inversely onto the digit: unchecked sends CatNotchWidth followed
        ' by "1" and shows "WIDE", while checked sends it followed by "0" and shows "NARROW".
        If NotchWidthRadioButton.Checked = False Then
            RS232.WriteLine(CatNotchWidth & "1")
            NotchWidthRadioButton.Text = "WIDE"
        Else
            RS232.WriteLine(CatNotchWidth & "0")
            NotchWidthRadioButton.Text = "NARROW"
        End If
    End Sub

    'NOTCH MODE
    Private Sub NotchRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotchRadioButton.CheckedChanged
        ' The notch frequency slider, width button and label are enabled only while the notch is
        ' on. This keeps the width handler above from sending commands while the notch is off.
        If NotchRadioButton.Checked = False Then
            RS232.WriteLine("BP00000")
            NotchTrackBar.Enabled = False
            NotchWidthRadioButton.Enabled = False
            NotchFreqLabel.Enabled = False
        Else
            RS232.WriteLine("BP00001")
            NotchTrackBar.Enabled = True
            NotchWidthRadioButton.Enabled = True
            NotchFreqLabel.Enabled = True
        End If
    End Sub

    'NARROW/WIDE DNF
    Private Sub DnfRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DnfRadioButton.CheckedChanged
        ' Unchecked sends "BC00" and checked sends "BC01"; no reply is read.
        If DnfRadioButton.Checked = False Then
            RS232.WriteLine("BC00")
        Else
            RS232.WriteLine("BC01")
        End If
    End Sub

    'VRF
    Private Sub VrfRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VrfRadioButton.CheckedChanged
        ' In both branches the command is written first and ReadCurrentRtxVrf is called
        ' afterwards, so the call runs after the new state has been sent.
        If VrfRadioButton.Checked = True Then
            RS232.WriteLine("VF01+0")
            ReadCurrentRtxVrf()
        Else
            RS232.WriteLine("VF00+0")
            ReadCurrentRtxVrf()
        End If
    End Sub

    Private Sub APFbutton_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles APFbutton.CheckedChanged
        ' Before anything else, the handler sends "MD0" and reads one reply line. That reply
        ' decides whether the contour settings are changed at all.
        RS232.WriteLine("MD0")
        Try
            Dim mode As String = RS232.ReadLine()
            ' Mid is 1-based, so this tests the fourth character of the reply. If it is "3" or
            ' "7", the contour group and its command follow the APF state. Any other reply, or a
            ' failed read caught below, leaves the contour group and the radio untouched.
            If (Mid(mode, 4, 1) = "3" Or Mid(mode, 4, 1) = "7") Then
                If APFbutton.Checked = True Then
                    ContourGroupBox.Enabled = False
                    RS232.WriteLine("CO0002")
                Else
                    ContourGroupBox.Enabled = True
                    RS232.WriteLine("CO0000")
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    'AGC HANG 
    Private Sub AgcSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AgcSet.CheckedButtonChanged
        ' Commands are sent only while the AGC group holds focus. A change made while focus is
        ' elsewhere, such as one set from code, updates neither the controls nor the radio.
        If AgcGroup.ContainsFocus = True Then
            Select Case AgcSet.CheckedIndex
                ' Index 0 disables the delay and peak controls and sends "GT00". CatAgcDelay and
                ' CatAgcPeak keep the values from the last non-zero choice.
                Case 0
                    AgcDelayTrackBar.Enabled = False
                    AgcPeakTrackBar.Enabled = False
                    AgcLabel1.Enabled = False
                    AgcLabel2.Enabled = False
                    AgcDelayLabel.Enabled = False
                    AgcPeakLabel.Enabled = False
                    RS232.WriteLine("GT00")
                Case 1
                    ' Each non-zero index copies its own delay and peak pair into CatAgcDelay and
                    ' CatAgcPeak before ReadCurrentRtxAgc runs. Any use of them inside that call
                    ' therefore sees the pair chosen here, and the "GT0n" command for the index is
                    ' written after the call.
                    CatAgcDelay = CatAgcFasD
                    CatAgcPeak = CatAgcFasP
                    AgcDelayTrackBar.Enabled = True
                    AgcPeakTrackBar.Enabled = True
                    AgcLabel1.Enabled = True
                    AgcLabel2.Enabled = True
                    AgcDelayLabel.Enabled = True
                    AgcPeakLabel.Enabled = True
                    ReadCurrentRtxAgc()
                    RS232.WriteLine("GT01")
                Case 2
                    CatAgcDelay = CatAgcMidD
                    CatAgcPeak = CatAgcMidP
                    AgcDelayTrackBar.Enabled = True
                    AgcPeakTrackBar.Enabled = True
                    AgcLabel1.Enabled = True
                    AgcLabel2.Enabled = True
                    AgcDelayLabel.Enabled = True
                    AgcPeakLabel.Enabled = True
                    ReadCurrentRtxAgc()
                    RS232.WriteLine("GT02")
                Case 3
                    CatAgcDelay = CatAgcSloD
                    CatAgcPeak = CatAgcSloP
                    AgcDelayTrackBar.Enabled = True
                    AgcPeakTrackBar.Enabled = True
                    AgcLabel1.Enabled = True
                    AgcLabel2.Enabled = True
                    AgcDelayLabel.Enabled = True
                    AgcPeakLabel.Enabled = True
                    ReadCurrentRtxAgc()
                    RS232.WriteLine("GT03")
            End Select
        End If
    End Sub

    'DSP-SSB TX CARACTER
    Private Sub SSBdspShapeSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SSBdspShapeSet.CheckedButtonChanged
        ' The checked index is appended directly as the digit, so index 1 sends CatSsbDspCaracter
        ' followed by "1".
        Select Case SSBdspShapeSet.CheckedIndex
            Case 0
                RS232.WriteLine(CatSsbDspCaracter & "0")
            Case 1
                RS232.WriteLine(CatSsbDspCaracter & "1")
        End Select
    End Sub

    'DSP-SSB TX SLOPING
    Private Sub SSBdspSlopeSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SSBdspSlopeSet.CheckedButtonChanged
        ' The mapping is reversed: index 0 sends digit "2", index 1 sends "1" and index 2 sends
        ' "0".
        Select Case SSBdspSlopeSet.CheckedIndex
            Case 0
                RS232.WriteLine(CatSsbDspShape & "2")
            Case 1
                RS232.WriteLine(CatSsbDspShape & "1")
            Case 2
                RS232.WriteLine(CatSsbDspShape & "0")
        End Select
    End Sub

    Private Sub RxAmpSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RxAmpSet.CheckedButtonChanged
        ' The index does not match the digit: index 0 sends "PA01", index 1 sends "PA02" and index
        ' 2 sends "PA00".
        Select Case RxAmpSet.CheckedIndex
            Case 0
                RS232.WriteLine("PA01")
            Case 1
                RS232.WriteLine("PA02")
            Case 2
                RS232.WriteLine("PA00")
        End Select
    End Sub

    Private Sub RxAttSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RxAttSet.CheckedButtonChanged
        ' Index 0 sends "RA00", and indexes 1 to 3 count down from "RA03" to "RA01". For example,
        ' index 3 sends "RA01".
        Select Case RxAttSet.CheckedIndex
            Case 0
                RS232.WriteLine("RA00")
            Case 1
                RS232.WriteLine("RA03")
            Case 2
                RS232.WriteLine("RA02")
            Case 3
                RS232.WriteLine("RA01")
        End Select
    End Sub

End Class
