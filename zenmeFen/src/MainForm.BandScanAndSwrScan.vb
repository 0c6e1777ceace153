' Runs two sweeps over the RS232 object and plots them with ZedGraph. BandScan steps through a
' range, sends FA or FB with each frequency and graphs the number in each SM reply. SwrScan sends
' TX1, steps with EU0 and graphs two traces. Each sweep runs in a BackgroundWorker whose DoWork
' calls the scan method; the start handlers lock the matching controls first, and for the band
' scan the stop button and the completion handler unlock them. Each query is followed directly by
' a ReadLine, so replies are matched to queries only by their order. Mouse moves over the band
' graph turn the cursor into a frequency string that tracking and the store menu items reuse.
#Region "Imports directives"
Imports System
Imports Microsoft.Win32
Imports System.Speech
Imports System.Threading
Imports System.Net.Sockets
Imports ComponentFactory
Imports KenwoodTs2000Support
Imports Microsoft.VisualBasic
Imports System.IO.Ports 'used by serial.com
Imports System.Security.Permissions
Imports System.Windows.Forms
Imports KenwoodTs2000Support.Ts2000
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.IO
Imports System.Object
Imports System.Math
Imports System.DirectoryServices
Imports ExtendedDotNET.Controls
Imports System.Runtime.InteropServices
Imports VU_MeterLibrary
Imports NGridDrawer
Imports zenmeFen.Library
Imports ZedGraph
Imports System.Drawing
Imports System.Dynamic
Imports Microsoft.Office 'add microsoft excel 11.0 object library
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop.Excel
#End Region

Partial Public Class MainForm

	''' <summary>
	''' Runs on the UI thread once the FM worker ends, re-enabling the FM groups and the start
	''' button, restoring the close box and resetting the label colour.
	''' </summary>
	Private Sub BKG_fmscan_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BKG_fmscan.RunWorkerCompleted
		Me.ControlBox = True
		RptGroupBox.Enabled = True
		RptGroupBox2.Enabled = True
		ShiftGroupBox.Enabled = True
		RptDirGroup.Enabled = True
		FmCallingGroupBox.Enabled = True
		SimplexGroupBox.Enabled = True
		FmDevGroupBox.Enabled = True
		FmChGroupBox.Enabled = True
		StartScanFmButton.Enabled = True
		FmLabel2.ForeColor = Color.Lavender
	End Sub

	''' <summary>
	''' Runs on a worker thread, so BandScan reaches the form's list and graph through Me.Invoke.
	''' </summary>
	Private Sub BKG_bandscan_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BKG_bandscan.DoWork
		BandScan()
	End Sub

	''' <summary>
	''' CancelAsync only raises a request; BandScan checks it at the start of each frequency step,
	''' so the step in progress still completes. The controls are unlocked here at once, and
	''' RunWorkerCompleted unlocks the same groups again when the worker returns.
	''' </summary>
	Private Sub BandScopeStopButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandScopeStopButton.Click
		BKG_bandscan.CancelAsync()
		BandSpeedGroupBox.Enabled = True
		ScanApparenceGroupBox.Enabled = True
		BandScopeStartButton.Enabled = True
		BandRangeGroupBox.Enabled = True
		CustomBandGroupBox.Enabled = True
		RxScanGroupBox.Enabled = True
		Me.ControlBox = True
		BandGraphControl.Enabled = True
		BandGraphControl.Focus()
	End Sub

	''' <summary>
	''' Fires after BandScan returns, whether it ended normally, was cancelled or threw, so the band
	''' scan panel is unlocked in each case.
	''' </summary>
	Private Sub BKG_bandscan_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BKG_bandscan.RunWorkerCompleted
		ScanApparenceGroupBox.Enabled = True
		BandSpeedGroupBox.Enabled = True
		BandScopeStartButton.Enabled = True
		BandRangeGroupBox.Enabled = True
		CustomBandGroupBox.Enabled = True
		RxScanGroupBox.Enabled = True
		Me.ControlBox = True
	End Sub

	''' <summary>
	''' Sets up the band graph, then sweeps from BandLowerLimit to BandHigerLimit in BandSpeed
	''' steps, sending one tune command and one SM query per step and plotting each reading; whole
	''' passes repeat while LoopButton is checked, and cancellation returns at once.
	''' </summary>
	Sub BandScan() 'funziona anche con modalita FM
		Dim gp As GraphPane = BandGraphControl.GraphPane
		' The capacity covers one pass: with limits 14000 and 14350 and speed 10, 350/10+6 gives
		' 41 slots for 36 scan points plus two leading and two trailing points. A rolling list
		' overwrites its oldest points when full, so a repeated pass replaces the one before
		' instead of growing.
		Dim list As New RollingPointPairList(CInt((BandHigerLimit - BandLowerLimit) / BandSpeed + 6))
		BandGraphControl.GraphPane.CurveList.Clear()
		gp.Title.IsVisible = False
		gp.XAxis.Title.IsVisible = False
		gp.YAxis.Title.IsVisible = False
		gp.YAxis.Scale.IsVisible = False
		gp.XAxis.Scale.MinAuto = False
		gp.XAxis.Scale.MaxAuto = False
		' X is fixed to the scan limits and Y to 0 through 255, the range a Byte reading can take.
		gp.XAxis.Scale.Min = BandLowerLimit
		gp.XAxis.Scale.Max = BandHigerLimit
		gp.YAxis.Scale.Min = 0
		gp.YAxis.Scale.Max = 255

		' The label sits at level 127 on the Y scale and at 99% of the chart width, since its X
		' frame is switched to chart fraction below.
		Dim tObj2 As New TextObj("S 9", 0.99F, 127, CoordType.AxisXYScale)
		tObj2.Location.AlignH = AlignH.Center
		tObj2.Location.AlignV = AlignV.Center
		tObj2.FontSpec.Fill = New Fill(Color.White, Color.PowderBlue, 45.0F)
		tObj2.FontSpec.Fill.IsVisible = True
		tObj2.FontSpec.Border.IsVisible = False
		tObj2.FontSpec.IsBold = True
		tObj2.FontSpec.IsItalic = True
		tObj2.Location.CoordinateFrame = CoordType.XChartFractionYScale
		tObj2.IsClippedToChartRect = True
		gp.GraphObjList.Add(tObj2)

		' Reference lines at levels 127, 0 and 255; X runs from 0 to 80 in chart fractions, far
		' past the right edge at 1, so each line spans the whole width.
		Dim Myline_9 As New LineObj(Color.Red, 0, 127, 80, 127)
		Myline_9.Location.CoordinateFrame = CoordType.XChartFractionYScale
		gp.GraphObjList.Add(Myline_9)

		Dim Myline_1 As New LineObj(Color.Red, 0, 0, 80, 0)
		Myline_1.Location.CoordinateFrame = CoordType.XChartFractionYScale
		gp.GraphObjList.Add(Myline_1)

		Dim Myline_maxlevel As New LineObj(Color.Red, 0, 255, 80, 255)
		Myline_maxlevel.Location.CoordinateFrame = CoordType.XChartFractionYScale
		gp.GraphObjList.Add(Myline_maxlevel)

		Dim myCurve As LineItem = gp.AddCurve("Signal", list, Color.Gold, 12)
		myCurve.Line.Width = 1
		myCurve.Line.IsAntiAlias = True
		gp.Legend.IsVisible = False
		myCurve.Line.SmoothTension = 0.6F
		gp.Legend.IsVisible = False
		myCurve.Line.StepType = StepType.NonStep
		gp.YAxis.MajorGrid.Color = Color.Beige
		gp.YAxis.MajorGrid.IsVisible = True
		gp.XAxis.MajorGrid.Color = Color.AntiqueWhite
		gp.XAxis.MajorGrid.IsVisible = True

		myCurve.Line.Fill = New Fill(Color.Yellow, Color.Green, 90.0F)
		gp.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
		gp.Fill = New Fill(Color.Lavender, Color.White, 90.0F)
		BandGraphControl.AxisChange()

		' The VFO choice is read once, on the UI thread: its group stays disabled while the scan runs.
		Dim ScanOnVfoA As Boolean = CBool(Me.Invoke(New Func(Of Boolean)(Function() ScanA.Checked)))

		'SCAN EVERY ITEM
		Do
			' The first point lies one unit left of the X minimum with value 255 and the trace
			' then drops to 0 at the minimum, drawing a vertical edge at the left side each pass.
			Me.Invoke(New MethodInvoker(Sub()
											list.Add(BandLowerLimit - 1, 255) ' per codice breaktrough
											list.Add(BandLowerLimit, 0)
										End Sub))
			' Starts at BandLowerLimit and gains BandSpeed each step, so it always equals i and
			' gives the X of each point.
			Dim SM_vfoa As Integer = BandLowerLimit
			Dim StrFreq As String

			' The upper limit is only reached if it is a whole number of steps from the lower one:
			' 14000 to 14355 with step 10 ends at 14350.
			For i As Integer = BandLowerLimit To BandHigerLimit Step BandSpeed
				If BKG_bandscan.CancellationPending Then Exit Sub
				' Zero-padded to five digits, so 7050 becomes "07050" and the command is FA or FB,
				' then Band, then those digits, then a trailing "0".
				StrFreq = i.ToString.PadLeft(5, "0"c)

				If ScanOnVfoA = True Then
					RS232.WriteLine("FA" & Band & StrFreq & "0")
					RS232.WriteLine("SM0")
				Else
					RS232.WriteLine("FB" & Band & StrFreq & "0")
					RS232.WriteLine("SM1")
				End If
				' Only one ReadLine is done per step, after the SM query, and its result is taken
				' as that query's answer.
				Dim _sm As String = RS232.ReadLine
				' Characters 4 to 6 of the reply are read as the level; Val yields 0 when they are
				' not digits, and a value above 255 cannot be stored in the Byte.
				Dim Sm_val8 As Byte = Val(Mid(_sm, 4, 3))
				' The list and graph are changed only on the UI thread. With BlindScanButton
				' checked nothing is redrawn during the pass; with FastScanButton checked the
				' redraw skips AxisChange.
				Me.Invoke(New MethodInvoker(Sub()
												list.Add(SM_vfoa, Sm_val8)
												If BlindScanButton.Checked = False Then
													If FastScanButton.Checked = False Then BandGraphControl.AxisChange()
													BandGraphControl.Invalidate()
												End If
											End Sub))
				SM_vfoa = SM_vfoa + BandSpeed
			Next i
			' The closing points drop the trace to 0 at the upper limit and run it back along 0 to
			' the lower limit; the finished pass is then fully redrawn whatever the blind and fast
			' settings.
			Me.Invoke(New MethodInvoker(Sub()
											list.Add(BandHigerLimit, 0)
											list.Add(BandLowerLimit, 0)
											BandGraphControl.AxisChange()
											BandGraphControl.Invalidate()
										End Sub))
		Loop While LoopButton.Checked = True
		BandGraphControl.AxisChange()
	End Sub

	''' <summary>
	''' Converts the cursor to axis values, rounds X to a whole number and formats it both for
	''' KhzSelLabel and as CurrentFreqOnPan, which has the same Band, five digits and trailing "0"
	''' shape that the scan sends. Returning False leaves ZedGraph's own mouse handling active.
	''' </summary>
	Private Function BandGraphControl_MouseMoveEvent(ByVal sender As ZedGraph.ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles BandGraphControl.MouseMoveEvent
		Dim mousePt As New PointF(e.X, e.Y)
		Dim gp As GraphPane = BandGraphControl.GraphPane
		If Not (gp Is Nothing) Then
			Dim y As Double
			Dim x As Double
			Dim xstr As String
			gp.ReverseTransform(mousePt, x, y)
			xstr = ""
			' "F0" rounds, so x = 14205.6 gives 14206, xstr "14206", the label Band & ".142.06"
			' and CurrentFreqOnPan Band & "142060".
			Dim xnt As Integer = x.ToString("F0")
			xstr = xnt.ToString.PadLeft(5, "0"c)
			KhzSelLabel.Text = Band & "." & Mid(xstr, 1, 3) & "." & Mid(xstr, 4, 2)
			CurrentFreqOnPan = Band & xstr & "0"
			' With tracking on, every mouse move sends FA, or FB when TrackMainRadioButton is
			' unchecked, followed by CurrentFreqOnPan.
			If TrackEnableRadioButton.Checked = True Then
				If TrackMainRadioButton.Checked = True Then
					RS232.WriteLine("FA" & CurrentFreqOnPan)
				Else
					RS232.WriteLine("FB" & CurrentFreqOnPan)
				End If
			End If
		Else
			KhzSelLabel.Text = String.Empty
		End If
		Return False
	End Function

#Region "Context Menu freq appoint"
	''' <summary>
	''' Toggles tracking from the context menu; the Shift key handlers below can switch it again.
	''' </summary>
	Protected Sub EnableTracking(ByVal sender As Object, ByVal e As System.EventArgs)
		TrackEnableRadioButton.Checked = Not TrackEnableRadioButton.Checked
	End Sub

	''' <summary>
	''' Keeps the last cursor frequency in slot 1 of FtOnFly as a ready-to-send FA command, together
	''' with the raw reply to the MD0 query. Slots 2 to 4 below differ only in the index.
	''' </summary>
	Protected Sub FreqStored1(ByVal sender As Object, ByVal e As System.EventArgs)
		FtOnFly(1).FtFreq = "FA" & CurrentFreqOnPan
		RS232.WriteLine("MD0")
		FtOnFly(1).FtMode = RS232.ReadLine
	End Sub

	Protected Sub FreqStored2(ByVal sender As Object, ByVal e As System.EventArgs)
		FtOnFly(2).FtFreq = "FA" & CurrentFreqOnPan
		RS232.WriteLine("MD0")
		FtOnFly(2).FtMode = RS232.ReadLine
	End Sub

	Protected Sub FreqStored3(ByVal sender As Object, ByVal e As System.EventArgs)
		FtOnFly(3).FtFreq = "FA" & CurrentFreqOnPan
		RS232.WriteLine("MD0")
		FtOnFly(3).FtMode = RS232.ReadLine
	End Sub

	Protected Sub FreqStored4(ByVal sender As Object, ByVal e As System.EventArgs)
		FtOnFly(4).FtFreq = "FA" & CurrentFreqOnPan
		RS232.WriteLine("MD0")
		FtOnFly(4).FtMode = RS232.ReadLine
	End Sub

	''' <summary>
	''' Runs each time the menu opens, so the tracking label shows the state at that moment; the
	''' items and their handlers are created anew each time.
	''' </summary>
	Private Sub BandGraphControl_ContextMenuBuilder(ByVal sender As ZedGraph.ZedGraphControl, ByVal menuStrip As System.Windows.Forms.ContextMenuStrip, ByVal mousePt As System.Drawing.Point, ByVal objState As ZedGraph.ZedGraphControl.ContextMenuObjectState) Handles BandGraphControl.ContextMenuBuilder
		Dim tracking As ToolStripMenuItem = New ToolStripMenuItem()
		tracking.Name = "tracking"
		tracking.Tag = "tracking"
		If TrackEnableRadioButton.Checked = True Then
			tracking.Text = "Disable Tracking"
		Else
			tracking.Text = "Enable Tracking"
		End If
		AddHandler tracking.Click, AddressOf EnableTracking
		menuStrip.Items.Add(tracking)


		Dim Store1 As ToolStripMenuItem = New ToolStripMenuItem()
		Store1.Name = "Store1"
		Store1.Tag = "Store1"
		Store1.Text = "Store1"
		AddHandler Store1.Click, AddressOf FreqStored1
		menuStrip.Items.Add(Store1)

		Dim Store2 As ToolStripMenuItem = New ToolStripMenuItem()
		Store2.Name = "Store2"
		Store2.Tag = "Store2"
		Store2.Text = "Store2"
		AddHandler Store2.Click, AddressOf FreqStored2
		menuStrip.Items.Add(Store2)

		Dim Store3 As ToolStripMenuItem = New ToolStripMenuItem()
		Store3.Name = "Store3"
		Store3.Tag = "Store3"
		Store3.Text = "Store3"
		AddHandler Store3.Click, AddressOf FreqStored3
		menuStrip.Items.Add(Store3)

		Dim Store4 As ToolStripMenuItem = New ToolStripMenuItem()
		Store4.Name = "Store4"
		Store4.Tag = "Store4"
		Store4.Text = "Store4"
		AddHandler Store4.Click, AddressOf FreqStored4
		menuStrip.Items.Add(Store4)


		' The built-in items tagged show_val, page_setup and print are removed. Each loop stops
		' right after Remove, because changing a collection while For Each is enumerating it
		' throws.
		For Each item As ToolStripMenuItem In menuStrip.Items
			If DirectCast(item.Tag, String) = "show_val" Then
				menuStrip.Items.Remove(item)
				Exit For
			End If
		Next

		For Each item As ToolStripMenuItem In menuStrip.Items
			If DirectCast(item.Tag, String) = "page_setup" Then
				menuStrip.Items.Remove(item)
				Exit For
			End If
		Next

		For Each item As ToolStripMenuItem In menuStrip.Items
			If DirectCast(item.Tag, String) = "print" Then
				menuStrip.Items.Remove(item)
				Exit For
			End If
		Next
	End Sub
#End Region

	''' <summary>
	''' Holding Shift over the graph turns tracking on, and releasing it turns tracking off, even if
	''' tracking had been enabled from the menu.
	''' </summary>
	Private Sub BandGraphControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BandGraphControl.KeyDown
		If My.Computer.Keyboard.ShiftKeyDown Then
			TrackEnableRadioButton.Checked = True
		End If
	End Sub

	Private Sub BandGraphControl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles BandGraphControl.KeyUp
		If Not My.Computer.Keyboard.ShiftKeyDown Then
			TrackEnableRadioButton.Checked = False
		End If
	End Sub

	Private Sub CopyAtoBbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyAtoBbutton.Click
		CopyRxAtoRxB()
		Band2SelLabel.Text = BandSelLabel.Text
	End Sub

	''' <summary>
	''' Starts the program returned by GetDefaultBrowser and passes it the web address as its
	''' argument.
	''' </summary>
	Private Sub PdfButton_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles PdfButton.Click
		Dim myProcess As New Process()
		myProcess.StartInfo.FileName = GetDefaultBrowser()
		myProcess.StartInfo.Arguments = ("radio-station.example/master-commander/")
		myProcess.Start()
	End Sub

	Private Sub UserGuideButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserGuideButton.Click
		' The guide is looked up in the current directory first, then under Program
		' Files\ZenmeFen.
		Dim curdir As String = Directory.GetCurrentDirectory()
		Dim progdir As String = Environment.GetEnvironmentVariable("PROGRAMFILES") & "\ZenmeFen"
		If File.Exists(curdir & "\Guida all'uso di FT renvomex.pdf") Then
			Dim myProcess As New Process()
			myProcess.StartInfo.FileName = curdir & "\Guida all'uso di FT renvomex.pdf"
			' UseShellExecute lets the shell open the PDF with the viewer associated with that
			' file type.
			myProcess.StartInfo.UseShellExecute = True
			myProcess.Start()
		ElseIf File.Exists(progdir & "\Guida all'uso di FT renvomex.pdf") Then
			Dim myProcess As New Process()
			myProcess.StartInfo.FileName = progdir & "\Guida all'uso di FT renvomex.pdf"
			myProcess.StartInfo.UseShellExecute = True
			myProcess.Start()
		Else
			MsgBox("User Guide not found or not installed, sorry.")
		End If
	End Sub

#Region "swrscan"
	''' <summary>
	''' Asks for confirmation before anything is sent. With the custom group enabled, the start and
	''' stop text must both be numeric, or nothing changes and no sweep starts. The controls and
	''' close box are locked before the worker starts, which also keeps this button from starting a
	''' second run while one is busy. With the custom group disabled, the limits already held in the
	''' fields are used.
	''' </summary>
	Private Sub SwrButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwrButton.Click
		If (MsgBox("Are you really sure of what are you doing ?", MsgBoxStyle.YesNo, " WARNING !!!") = MsgBoxResult.Yes) Then
			If SwrCustomGroup.Enabled = True AndAlso Not (IsNumeric(CustSwrKhzStart.Text) AndAlso IsNumeric(CustSwrKhzStop.Text)) Then
				MsgBox("Please enter numeric start and stop values.")
				Exit Sub
			End If
			SwrButton.Enabled = False
			SwrBandsGroupBox.Enabled = False
			SwrSpeedGroupBox.Enabled = False
			SwrAtuGroupBox.Enabled = False
			SwrGotoGroupBox.Enabled = False
			SwrTxModeGroupBox.Enabled = False
			Me.ControlBox = False
			If SwrCustomGroup.Enabled = True Then
				Band = CustSwrMhz.Text
				' The start text gets two zeros appended for the FA command; the limits convert
				' from the same text, checked as numeric above.
				BandStartScan = CustSwrKhzStart.Text & "00"
				BandLowerLimitSwr = CustSwrKhzStart.Text
				BandHigerLimitSwr = CustSwrKhzStop.Text
			End If
			BKG_swr.RunWorkerAsync()
		Else
			Exit Sub
		End If
	End Sub

	Private Sub BKG_swr_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BKG_swr.DoWork
		SwrScan()
	End Sub

	''' <summary>
	''' Sets up the SWR graph, saves the radio settings, sends mode, start frequency and power, then
	''' TX1, and for each step reads trace A and trace B and plots both. After the loop it sends TX0
	''' and writes the saved settings back.
	''' </summary>
	Sub SwrScan()
		Dim gp As GraphPane = SwrGraphControl.GraphPane
		Dim pplistSWR_A As New PointPairList
		Dim pplistSWR_B As New PointPairList
		SwrGraphControl.GraphPane.CurveList.Clear()
		gp.Title.IsVisible = False
		gp.Legend.IsVisible = False


		gp.XAxis.Title.IsVisible = False
		gp.XAxis.Scale.MinAuto = False
		gp.XAxis.Scale.MaxAuto = False
		gp.YAxis.Scale.MinAuto = False
		gp.YAxis.Scale.MaxAuto = False
		gp.XAxis.Scale.Min = BandLowerLimitSwr
		gp.XAxis.Scale.Max = BandHigerLimitSwr
		gp.XAxis.MajorGrid.Color = Color.AntiqueWhite
		gp.XAxis.MajorGrid.IsVisible = True

		gp.YAxis.Title.IsVisible = False
		gp.YAxis.Scale.IsVisible = False
		' Y runs from -5 to 260 so that readings of 0 and 255 stay clear of the chart edges.
		gp.YAxis.Scale.Min = -5
		gp.YAxis.Scale.Max = 260

		gp.YAxis.MajorGrid.Color = Color.Beige
		gp.YAxis.MajorGrid.IsVisible = True

		gp.Chart.Fill = New Fill(Color.FromArgb(100, 100, 100), Color.Black, 90.0F)
		gp.Fill = New Fill(Color.Lavender, Color.White, 90.0F)

		' The three labels sit on the Y scale at 127, 75 and 40; only level 127 also gets a dashed
		' line.
		Dim tObj4 As New TextObj("SWR 3.0", 0.99, 127, CoordType.AxisXYScale)
		tObj4.Location.AlignH = AlignH.Center
		tObj4.Location.AlignV = AlignV.Center
		tObj4.FontSpec.Fill = New Fill(Color.White, Color.PowderBlue, 45.0F)
		tObj4.FontSpec.Fill.IsVisible = True
		tObj4.FontSpec.Border.IsVisible = False
		tObj4.FontSpec.IsBold = True
		tObj4.FontSpec.IsItalic = True
		tObj4.Location.CoordinateFrame = CoordType.XChartFractionYScale
		tObj4.IsClippedToChartRect = False
		gp.GraphObjList.Add(tObj4)

		Dim tObj3 As New TextObj("SWR 2.0", 0.99, 75, CoordType.AxisXYScale)
		tObj3.Location.AlignH = AlignH.Center
		tObj3.Location.AlignV = AlignV.Center
		tObj3.FontSpec.Fill = New Fill(Color.White, Color.PowderBlue, 45.0F)
		tObj3.FontSpec.Fill.IsVisible = True
		tObj3.FontSpec.Border.IsVisible = False
		tObj3.FontSpec.IsBold = True
		tObj3.FontSpec.IsItalic = True
		tObj3.Location.CoordinateFrame = CoordType.XChartFractionYScale
		tObj3.IsClippedToChartRect = False
		gp.GraphObjList.Add(tObj3)

		Dim tObj2 As New TextObj("SWR 1.5", 0.99, 40, CoordType.AxisXYScale)
		tObj2.Location.AlignH = AlignH.Center
		tObj2.Location.AlignV = AlignV.Center
		tObj2.FontSpec.Fill = New Fill(Color.White, Color.PowderBlue, 45.0F)
		tObj2.FontSpec.Fill.IsVisible = True
		tObj2.FontSpec.Border.IsVisible = False
		tObj2.FontSpec.IsBold = True
		tObj2.FontSpec.IsItalic = True
		tObj2.Location.CoordinateFrame = CoordType.XChartFractionYScale
		tObj2.IsClippedToChartRect = False
		gp.GraphObjList.Add(tObj2)

		' A custom dash of 2 on and 6 off; clipped to the chart rectangle because X runs to 80 in
		' chart fractions.
		Dim Myline_9 As New LineObj(Color.Yellow, 0, 127, 80, 127)
		Myline_9.Line.Style = System.Drawing.Drawing2D.DashStyle.Custom
		Myline_9.Line.DashOff = 6
		Myline_9.Line.DashOn = 2
		Myline_9.Location.CoordinateFrame = CoordType.XChartFractionYScale
		Myline_9.IsClippedToChartRect = True
		gp.GraphObjList.Add(Myline_9)

		Dim myCurve_SWR_A As LineItem = gp.AddCurve("TraceA", pplistSWR_A, Color.Red, 12)
		myCurve_SWR_A.Line.Width = 2.5
		myCurve_SWR_A.Line.IsAntiAlias = True
		gp.Legend.IsVisible = False
		myCurve_SWR_A.Line.IsSmooth = True
		myCurve_SWR_A.Line.SmoothTension = 0.5F
		myCurve_SWR_A.Line.StepType = StepType.NonStep

		Dim myCurve_SWR_B As LineItem = gp.AddCurve("TraceB", pplistSWR_B, Color.LightGreen, 12)
		myCurve_SWR_B.Line.Width = 2.5
		myCurve_SWR_B.Line.IsAntiAlias = True
		myCurve_SWR_B.Line.IsSmooth = True
		myCurve_SWR_B.Line.SmoothTension = 0.5F
		myCurve_SWR_B.Line.StepType = StepType.NonStep

		SwrGraphControl.AxisChange()

		' When GotoButtonPressed is True the settings are not read again, so the restore at the
		' end uses values saved earlier.
		If GotoButtonPressed = False Then StoreModeFreqFastStep()

		' The mode follows the checked index 0, 1 or 2, and power below follows SwrPwrSet in the
		' same way; any other index sends no command for that setting.
		If SwrTxMode.CheckedIndex = 0 Then RS232.WriteLine("MD09")
		If SwrTxMode.CheckedIndex = 1 Then RS232.WriteLine("MD04")
		If SwrTxMode.CheckedIndex = 2 Then RS232.WriteLine("MD03")
		RS232.WriteLine("FA" & Band & BandStartScan & "0")

		RS232.WriteLine("FS1")
		If SwrPwrSet.CheckedIndex = 0 Then RS232.WriteLine("PC255")
		If SwrPwrSet.CheckedIndex = 1 Then RS232.WriteLine("PC127")
		If SwrPwrSet.CheckedIndex = 2 Then RS232.WriteLine("PC001")
		' The pauses give the radio time to apply the settings before TX1, and then time after TX1
		' before the first reading.
		Thread.Sleep(2000)
		RS232.WriteLine("TX1")
		Thread.Sleep(1000)
		Dim SweepStart As Integer
		Dim SweepEnd As Integer
		Dim StrFreq As String

		SweepStart = BandLowerLimitSwr
		SweepEnd = BandHigerLimitSwr
		' The step is Val(EncoderStep) divided by 10, evaluated once when the loop starts; "100"
		' gives a step of 10. The same EncoderStep is sent in the EU0 command at the end of each
		' pass.
		For i As Integer = SweepStart To SweepEnd Step Val(EncoderStep) / 10
			If BKG_swr.CancellationPending Then Exit Sub

			' Each trace query is sent twice and only the second reply is kept; the first reply is
			' read and then overwritten.
			RS232.WriteLine(TraceAcat)
			StrFreq = RS232.ReadLine()
			RS232.WriteLine(TraceAcat)
			StrFreq = RS232.ReadLine()
			Dim SwrAval As Byte
			' For the one CurrentRtx value tested here, the reading starts one character later, at
			' position 5 instead of 4.
			If CurrentRtx <> "FT 9000" Then
				SwrAval = Val(Mid(StrFreq, 4, 3))
			Else
				SwrAval = Val(Mid(StrFreq, 5, 3))
			End If
			pplistSWR_A.Add(i, SwrAval)
			Thread.Sleep(10)
			RS232.WriteLine(TraceBcat)
			StrFreq = RS232.ReadLine()
			RS232.WriteLine(TraceBcat)
			StrFreq = RS232.ReadLine()
			Dim SwrBval As Byte
			If CurrentRtx <> "FT 9000" Then
				SwrBval = Val(Mid(StrFreq, 4, 3))
			Else
				SwrBval = Val(Mid(StrFreq, 5, 3))
			End If
			pplistSWR_B.Add(i, SwrBval)
			Thread.Sleep(10)
			SwrGraphControl.AxisChange()
			SwrGraphControl.Invalidate()
			RS232.WriteLine("EU0" & EncoderStep)
			Thread.Sleep(30)
		Next i
		SwrGraphControl.AxisChange()
		' After TX0 and a short pause, the fast switch and knob step replies saved earlier are
		' sent back as commands.
		RS232.WriteLine("TX0")
		Thread.Sleep(150)
		RS232.WriteLine(CurrentFastSwitch)
		RS232.WriteLine(CurrentKnobStep)
		' Characters 3 and 4 of the saved FA reply are compared with Band: if they match, the
		' saved frequency and mode are sent back; otherwise the frequency is set to the sweep
		' start.
		If Mid(CurrentFreq, 3, 2) = Band Then
			RS232.WriteLine(CurrentFreq)
			RS232.WriteLine(CurrentMode)
		Else
			RS232.WriteLine("FA" & Band & BandStartScan & "0")
		End If
	End Sub
#End Region

#Region "Save data on possible PC failure or blackout"
	''' <summary>
	''' Sends each query and reads its reply in turn, so each reply lands in its own field only if
	''' every query gets exactly one reply. SwrScan later writes these stored replies back to RS232
	''' as commands.
	''' </summary>
	Sub StoreModeFreqFastStep()
		RS232.WriteLine("FS")
		CurrentFastSwitch = RS232.ReadLine
		RS232.WriteLine(CatDialKnobStep)
		CurrentKnobStep = RS232.ReadLine
		RS232.WriteLine("MD0")
		CurrentMode = RS232.ReadLine
		RS232.WriteLine("FA")
		CurrentFreq = RS232.ReadLine
	End Sub
#End Region

End Class
