' Runs the main form's SWR sweep page, VFO copying, quick memory slots, EQ export, contour export
' and EQ graph picking, talking to the radio through text commands on RS232. Band buttons fill
' shared fields (Band, BandStartScan, BandStopScan and the SWR limits), and the goto buttons build
' FA frequency commands from them. GotoButtonPressed makes only the first goto after a band
' change, stop or sweep end save the radio's current settings. Query helpers write a command and
' then ReadLine its reply, so on the port each read must follow its own write. The EQ graph mouse
' handlers share SelectedEqCurve and isDragPoint: a press highlights a curve and the release
' restores its colour.
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel

Imports ComponentFactory.Krypton.Toolkit
Imports ZedGraph

Partial Public Class MainForm
	Inherits KryptonForm

	''' <summary>
	''' Five-digit text placed after Band in the FA command sent by the goto buttons, so it must
	''' stay exactly five characters.
	''' </summary>
	Private BandStartScan As String
	Private BandStopScan As String
	Private Band As String

	''' <summary>
	''' Held as text even though the band buttons assign numbers, which become strings such as
	''' "350".
	''' </summary>
	Private BandLowerLimitSwr As String
	Private BandHigerLimitSwr As String

	''' <summary>
	''' The sweep range, in 10 Hz units within Band.
	''' </summary>
	Private BandLowerLimit, BandHigerLimit, BandSpeed As Integer	' band scope sweep, 10 Hz units inside Band
	Private CurrentFreq, CurrentMode, CurrentFastSwitch, CurrentKnobStep As String	' replies resent after the sweep
	Private CurrentFreqOnPan As String

	''' <summary>
	''' True after a goto has been sent. The band buttons, stop and sweep completion clear it, so
	''' the next goto saves the radio's state again.
	''' </summary>
	Private GotoButtonPressed As Boolean

	''' <summary>
	''' Raw band-edge strings; the band buttons use only their characters 3 to 5.
	''' </summary>
	Private Band160low As String
	Private Band160high As String
	Private Band80low As String
	Private Band80high As String
	Private Band40low As String
	Private Band40high As String

	''' <summary>
	''' The highlighted EQ curve: 1 low, 2 mid, 3 high. It is not cleared on release.
	''' </summary>
	Private SelectedEqCurve As Byte

	Private MouseQstart As Integer

	Private EmailThread As Threading.Thread

	''' <summary>
	''' Every band button follows the same steps: lock the custom group, clear the SWR graph, then
	''' set Band, the five-digit scan range and the SWR limits.
	''' </summary>
	Private Sub SwrBandButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton1.Click
		SwrCustomGroup.Enabled = False
		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()

		Band = "01"
		' Characters 3 to 5 padded with "00": if they are "810", the start becomes "81000" and the
		' lower SWR limit 810.
		BandStartScan = Mid(Band160low, 3, 3) + "00"
		BandStopScan = Mid(Band160high, 3, 3) + "00"

		BandLowerLimitSwr = Val(Mid(Band160low, 3, 3))
		BandHigerLimitSwr = Val(Mid(Band160high, 3, 3))
		SwrBandLabel.Text = "1.8 MHz"

		GotoButtonPressed = False

	End Sub

	Private Sub SwrBandButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton2.Click
		SwrCustomGroup.Enabled = False
		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()
		Band = "03"
		BandStartScan = Mid(Band80low, 3, 3) + "00"
		BandStopScan = Mid(Band80high, 3, 3) + "00"

		BandLowerLimitSwr = Val(Mid(Band80low, 3, 3))
		BandHigerLimitSwr = Val(Mid(Band80high, 3, 3))
		SwrBandLabel.Text = "3.5 MHz"

		GotoButtonPressed = False
	End Sub

	Private Sub SwrBandButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton3.Click
		SwrCustomGroup.Enabled = False
		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()
		Band = "07"
		BandStartScan = Mid(Band40low, 3, 3) + "00"
		BandStopScan = Mid(Band40high, 3, 3) + "00"

		BandLowerLimitSwr = Val(Mid(Band40low, 3, 3))
		BandHigerLimitSwr = Val(Mid(Band40high, 3, 3))
		SwrBandLabel.Text = "7.0 MHz"

		GotoButtonPressed = False
	End Sub

	Private Sub SwrBandButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton4.Click
		SwrCustomGroup.Enabled = False
		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()
		Band = "10"
		' The fixed bands use literal ranges in place of the stored edges.
		BandStartScan = "10000"
		BandStopScan = "14999"

		BandLowerLimitSwr = 100
		BandHigerLimitSwr = 150
		SwrBandLabel.Text = "10 MHz"

		GotoButtonPressed = False
	End Sub

	Private Sub SwrBandButton5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton5.Click
		SwrCustomGroup.Enabled = False
		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()
		Band = "14"
		BandStartScan = "00000"
		' The SWR limits follow the first three digits of the range, with the upper limit rounded
		' up: a stop of "34999" gives 350.
		BandStopScan = "34999"

		BandLowerLimitSwr = 0
		BandHigerLimitSwr = 350
		SwrBandLabel.Text = "14 MHz"

		GotoButtonPressed = False
	End Sub

	Private Sub SwrBandButton6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton6.Click
		SwrCustomGroup.Enabled = False
		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()
		Band = "18"
		BandStartScan = "06800"
		BandStopScan = "16799"

		BandLowerLimitSwr = 68
		BandHigerLimitSwr = 168
		SwrBandLabel.Text = "18 MHz"

		GotoButtonPressed = False

	End Sub

	Private Sub SwrBandButton7_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton7.Click
		SwrCustomGroup.Enabled = False
		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()
		Band = "21"
		BandStartScan = "00000"
		BandStopScan = "44999"

		BandLowerLimitSwr = 0
		BandHigerLimitSwr = 450
		SwrBandLabel.Text = "21 MHz"

		GotoButtonPressed = False

	End Sub

	Private Sub SwrBandButton8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton8.Click
		SwrCustomGroup.Enabled = False
		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()
		Band = "24"
		BandStartScan = "89000"
		BandStopScan = "98999"

		BandLowerLimitSwr = 890
		BandHigerLimitSwr = 990
		SwrBandLabel.Text = "24 MHz"

		GotoButtonPressed = False
	End Sub

	Private Sub SwrBandButton9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton9.Click
		SwrCustomGroup.Enabled = False
		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()
		Band = "28"
		BandStartScan = "00000"
		BandStopScan = "99999"

		BandLowerLimitSwr = 0
		BandHigerLimitSwr = 999
		SwrBandLabel.Text = "28 MHz"

		GotoButtonPressed = False
	End Sub

	Private Sub SwrBandButton10_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton10.Click
		SwrCustomGroup.Enabled = False
		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()
		Band = "29"
		BandStartScan = "00000"
		BandStopScan = "49999"

		BandLowerLimitSwr = 0
		BandHigerLimitSwr = 500
		SwrBandLabel.Text = "29 MHz"

		GotoButtonPressed = False
	End Sub

	Private Sub SwrBandButton11_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton11.Click
		SwrCustomGroup.Enabled = False
		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()
		' Band "29" is split between two buttons: 00000–49999 here and 50000–69999 on the next
		' button.
		Band = "29"
		BandStartScan = "50000"
		BandStopScan = "69999"

		BandLowerLimitSwr = 500
		BandHigerLimitSwr = 700
		SwrBandLabel.Text = "29.5 MHz"

		GotoButtonPressed = False
	End Sub

	Private Sub SwrBandButton12_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton12.Click
		SwrCustomGroup.Enabled = False
		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()
		Band = "50"
		BandStartScan = "00000"
		BandStopScan = "99999"

		BandLowerLimitSwr = 0
		BandHigerLimitSwr = 999
		SwrBandLabel.Text = "50 MHz"

		GotoButtonPressed = False
	End Sub

	Private Sub SwrBandButton13_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwrBandButton13.Click
		' Only this button toggles the custom group, so a second press turns it off again.
		SwrCustomGroup.Enabled = Not SwrCustomGroup.Enabled

		Me.SwrGraphControl.GraphPane.CurveList.Clear()
		Me.SwrGraphControl.Invalidate()
		Me.SwrGraphControl.AxisChange()
		Band = "AA"
		BandStartScan = "00000"
		BandStopScan = "99999"

		BandLowerLimitSwr = 0
		BandHigerLimitSwr = 999
		SwrBandLabel.Text = "Cust MHz"

		GotoButtonPressed = False
	End Sub

	Private Sub StopSwrButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StopSwrButton.Click

		' CancelAsync only requests a stop. TX0 is sent at once, and the other controls come back
		' in the completed handler.
		BKG_swr.CancelAsync()
		RS232.WriteLine("TX0")
		SwrButton.Enabled = True

		GotoButtonPressed = False

	End Sub

	Private Sub BKG_swr_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BKG_swr.RunWorkerCompleted

		' Runs whether the sweep finished or was cancelled, and re-enables every group that was
		' locked for it.
		SwrButton.Enabled = True
		SwrBandsGroupBox.Enabled = True
		SwrSpeedGroupBox.Enabled = True
		SwrAtuGroupBox.Enabled = True
		SwrGotoGroupBox.Enabled = True
		SwrTxModeGroupBox.Enabled = True
		Me.ControlBox = True

		GotoButtonPressed = False


	End Sub

	Private Sub CopyBtoAButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyBtoAButton.Click
		CopyRxBtoRxA()

		' The band label is copied together with the VFO so that the two displays agree.
		BandSelLabel.Text = Band2SelLabel.Text


	End Sub
	Public Sub CopyRxAtoRxB()
		RS232.WriteLine("AB")
	End Sub
	Public Sub CopyRxBtoRxA()
		Dim Mm As String
		Dim Fr As String
		Dim FreqRx As String
		' Each ReadLine takes the reply to the query just written, so the queries and reads must
		' stay paired and in this order. The single mode character, a digit or the hexadecimal
		' A, B or C, is resent as it is.
		RS232.WriteLine("MD1")
		Mm = RS232.ReadLine
		' Keeps only the fourth character of the MD1 reply, the mode.
		Mm = Mid(Mm, 4, 1)
		RS232.WriteLine("MD0" + Mm)
		RS232.WriteLine("FB")

		FreqRx = RS232.ReadLine
		' Drops the reply's first two characters and keeps up to 11 after them; Mid returns fewer
		' when the reply is shorter.
		Fr = Mid(FreqRx, 3, 11)
		RS232.WriteLine("FA" + Fr)

	End Sub

	Public Function XScaleFormatEvent(ByVal pane As GraphPane, ByVal axis As Axis, ByVal val As Double, ByVal index As Integer) As String

		Select Case val
			Case 100
				Return "100 Hz"
			Case 200
				Return "700 Hz"
			Case 300
				Return "1500 Hz"
			Case 400
				Return "3200 Hz"
			Case 500
				Return ""
		End Select

		Return val.ToString("")

	End Function
	Private Sub SwrAtuButton_Click(ByVal sender As Object, ByVal e As EventArgs)
		' The button's colour holds the tuner state: white means off, so a press sends AC001 and
		' turns it on.
		If SwrAtuButton.BackColor = Color.White Then
			RS232.WriteLine("AC001")
			SwrAtuButton.BackColor = Color.LightBlue
			AtuCheckButton.Checked = True
			TuneButton.Enabled = True

		Else
			RS232.WriteLine("AC000")
			SwrAtuButton.BackColor = Color.White
			AtuCheckButton.Checked = False
			TuneButton.Enabled = False

		End If
	End Sub
	Private Sub SwrTuneButton_Click(ByVal sender As Object, ByVal e As EventArgs)
		' The tuner is switched on with AC001 before AC002 is sent.
		RS232.WriteLine("AC001")
		RS232.WriteLine("AC002")
		AtuCheckButton.Checked = True
		SwrAtuButton.BackColor = Color.LightBlue
	End Sub
	Private Sub GotoStartButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GotoStartButton.Click
		' Saves the mode and frequency only on the first goto, so repeated gotos keep the settings
		' from before the first one.
		If GotoButtonPressed = False Then
			StoreModeFreqFastStep()
		End If

		' Band "14" with start "00000" sends "FA14000000".
		RS232.WriteLine("FA" + Band + BandStartScan + "0")
		GotoButtonPressed = True


	End Sub

	Private Sub GotoEndButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles GotoEndButton.Click
		If GotoButtonPressed = False Then
			StoreModeFreqFastStep()
		End If

		RS232.WriteLine("FA" + Band + BandStopScan + "0")

		GotoButtonPressed = True

	End Sub

	Private Sub OnFlyStoreButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OnFlyStoreButton1.Click
		StoreOnFly(1)
	End Sub
	Private Sub OnFlyStoreButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OnFlyStoreButton2.Click
		StoreOnFly(2)
	End Sub
	Private Sub OnFlyStoreButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OnFlyStoreButton3.Click
		StoreOnFly(3)
	End Sub
	Private Sub OnFlyStoreButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OnFlyStoreButton4.Click
		StoreOnFly(4)
	End Sub
	Private Sub OnFlyLoadButton0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OnFlyLoadButton0.Click
		LoadOnFly(0)
	End Sub
	Private Sub OnFlyLoadButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OnFlyLoadButton1.Click
		LoadOnFly(1)
	End Sub
	Private Sub OnFlyLoadButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OnFlyLoadButton2.Click
		LoadOnFly(2)
	End Sub
	Private Sub OnFlyLoadButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OnFlyLoadButton3.Click
		LoadOnFly(3)
	End Sub
	Private Sub OnFlyLoadButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OnFlyLoadButton4.Click
		LoadOnFly(4)
	End Sub
	''' <summary>
	''' Saves the raw MD0 and FA replies as they are, so LoadOnFly can resend them unchanged as
	''' commands.
	''' </summary>
	Public Sub StoreOnFly(ByRef Num As Object)
		RS232.WriteLine("MD0")
		FtOnFly(Num).FtMode = RS232.ReadLine
		RS232.WriteLine("FA")
		FtOnFly(Num).FtFreq = RS232.ReadLine

	End Sub
	Public Sub LoadOnFly(ByRef Num As Object)
		Dim TmpFreq As String
		' An empty stored frequency marks a slot that was never filled: nothing is sent and the
		' label shows zeros.
		If FtOnFly(Num).FtFreq <> "" Then
			RS232.WriteLine(FtOnFly(Num).FtMode)
			RS232.WriteLine(FtOnFly(Num).FtFreq)

			TmpFreq = FtOnFly(Num).FtFreq
			' For a stored "FA14250000", characters 3–4, 5–7 and 8–9 give "14.250.00".
			LoadVfoLabel.Text = Mid(TmpFreq, 3, 2) + "." + Mid(TmpFreq, 5, 3) + "." + Mid(TmpFreq, 8, 2)
		Else
			LoadVfoLabel.Text = "00.000.00"
		End If

	End Sub

	Private Sub EmailButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EmailButton.Click
		Dim X, i As Byte
		Dim FineName As String
		Dim FilePath As String


		' Any earlier file with the same name is deleted, and each export rewrites it.
		FineName = "ZenmeFen " + CurrentRtx + " EQ from " + CurUsr + ".txt"
		FilePath = LogPath + FineName
		If File.Exists(FilePath) Then
			File.Delete(FilePath)
		End If
		Dim sw As New StreamWriter(FilePath)

		' The header has 23 comma-separated fields, and each row below also writes 23: 22 memory
		' values and the description.
		sw.Write("#ZenmeFen 40,FreqL,FreqM,FreqH,GainL,GainM,GainH,BandL,BandM,BandH,PrFreqL,PrFreqM,PrFreqH,PrGainL,PrGainM,PrGainH,PrBandL,PrBandM,PrBandH,MicLvl,ProcLvl,TxPassbnd,Description")
			sw.Write(ControlChars.CrLf)
			' Writes 40 rows, the count given in the header's first field.
			For X = 1 To 40
				For i = 0 To 9
					sw.Write(Memory(X, i))
					sw.Write(",")
				Next
				' Indices 13–21 are written before 10–12 so the columns follow the header's order
				' rather than the index order.
				For i = 13 To 21
					sw.Write(Memory(X, i))
					sw.Write(",")
				Next
				For i = 10 To 12
					sw.Write(Memory(X, i))
					sw.Write(",")
				Next
				sw.Write(MemoryName(X))
				sw.Write(ControlChars.CrLf)
			Next

		' The file is closed before the mail thread starts, so that thread finds it complete.
		sw.Close()

		' RunEmailAction runs on its own single-threaded-apartment thread, so the form stays
		' responsive.
		EmailThread = New Threading.Thread(AddressOf RunEmailAction)
		EmailThread.SetApartmentState(Threading.ApartmentState.STA)
		EmailThread.Priority = Threading.ThreadPriority.Normal
		EmailThread.Start()

	End Sub

	Private Sub ContourToHrdButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContourToHrdButton.Click
		Dim i As Byte
		Dim Rx(4) As String
		Dim DbRx(4) As String
		Dim DefsPath As String
		Dim FileName As String
		Dim TmpStr() As String
		Dim Rv(4) As String

		For i = 1 To 4

			' The first comma field (contour on/off) is skipped, so the next three fields are
			' frequency, gain and bandwidth.
			TmpStr = Mid(RxPreset(i), InStr(RxPreset(i), ",") + 1).Split(",")
			Rx(i) = TmpStr(0)
			' Pads to two digits: "5" becomes "05".
			If Val(Rx(i)) < 10 Then
				Rx(i) = "0" + Rx(i)
			End If

			DbRx(i) = TmpStr(1)
			' The gain gets an explicit sign and two digits: "-5" becomes "-05", "3" becomes "+03"
			' and "12" becomes "+12". Values of -10 or less are kept as they are.
			If Val(TmpStr(1)) < 0 And Val(TmpStr(1)) > -10 Then
				DbRx(i) = "-0" + Mid(TmpStr(1), 2, 1)
			End If
			If Val(TmpStr(1)) >= 0 And Val(TmpStr(1)) < 10 Then
				DbRx(i) = "+0" + TmpStr(1)
			End If
			If Val(TmpStr(1)) >= 10 Then
				DbRx(i) = "+" + TmpStr(1)
			End If

			Rv(i) = TmpStr(2)
			If Val(Rv(i)) < 10 Then
				Rv(i) = "0" + Rv(i)
			End If

		Next

		Dim Dialog As New SaveFileDialog
		Dim res As DialogResult

		' Runs before the file is written, which reads CatConGain and CatConBndw. Any model not
		' listed falls to the FT 950 set.
		If CurrentRtx = "FT 2000" Or CurrentRtx = "FT 2000D" Then
			SetCatConstantEquFt2000()
		ElseIf CurrentRtx = "FT 2000 PEP" Or CurrentRtx = "FT 2000D PEP" Then
			SetCatConstantEquFt2000PEP()
		ElseIf CurrentRtx = "FT 9000" Then
			SetCatConstantEquFt9000()
		Else
			SetCatConstantEquFt950()
		End If

		' The dialog opens in a folder under APPDATA with a file name built from the Windows user
		' name and the radio.
		DefsPath = Environment.GetEnvironmentVariable("APPDATA") + "\Pat Example, XX0XX\Ham Radio Deluxe\"
		FileName = Environment.GetEnvironmentVariable("USERNAME") + " " + CurrentRtx + " Contour HRD Cat Defs"

		Dialog.InitialDirectory = DefsPath
		Dialog.Filter = "Ham Radio Deluxe CAT Commnads (*.txt)|*.txt|all files (*.*)|*.*"
		Dialog.FilterIndex = 1
		Dialog.AddExtension = True
		Dialog.DefaultExt = "txt"
		Dialog.FileName = FileName
		Dialog.Title = "Convert Contour into HRD Cat commands"
		Dialog.RestoreDirectory = True

		res = Dialog.ShowDialog()
		If res = Windows.Forms.DialogResult.OK Then
			FileName = Dialog.FileName
			Dim sw As New StreamWriter(FileName)
			sw.Write("############################################################")
			sw.Write(ControlChars.CrLf)
			sw.Write("#")
			sw.Write(ControlChars.CrLf)
			sw.Write("#   ZenmeFen contour to Ham Radio Deluxe")
			sw.Write(ControlChars.CrLf)
			sw.Write("#")
			sw.Write(ControlChars.CrLf)
			sw.Write("#   Contents ..: Custom definitions")
			sw.Write(ControlChars.CrLf)
			sw.Write("#   Created ...: " & Now())
			sw.Write(ControlChars.CrLf)
			sw.Write("#")
			sw.Write(ControlChars.CrLf)
			sw.Write("############################################################")
			sw.Write(ControlChars.CrLf)
			sw.Write("#")
			sw.Write(ControlChars.CrLf)


			For i = 1 To 4
				sw.Write("100 " + "ENABLE CONTOUR PRESET " & i)
				sw.Write(ControlChars.CrLf)
				sw.Write("101 ")
				sw.Write("CO01" + Rx(i) + ",")
				sw.Write(CatConGain + DbRx(i) + ",")
				sw.Write(CatConBndw + Rv(i) + ",")
				sw.Write("CO0001")
				sw.Write(ControlChars.CrLf)
				sw.Write("102 " + "ENABLE CONTOUR PRESET " & i)
				sw.Write(ControlChars.CrLf)
				sw.Write("-@-")
				sw.Write(ControlChars.CrLf)
			Next
			sw.Write("#")
			sw.Write(ControlChars.CrLf)
			sw.Write("############################################################")
			sw.Close()

			My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

		End If
	End Sub

	Private Function EqGraph_MouseDownEvent(ByVal sender As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles EqGraph.MouseDownEvent

		' Marks that a press happened, so the mouse-up handler restores the curve colour.
		isDragPoint = True

		Dim pane As GraphPane = Me.EqGraph.GraphPane

		' Note that the arg.X and .Y values are screen coordinates, 
		' so they must be converted to user scale values
		Dim mouseX As Double
		Dim mouseY As Double

		' Sets the picking tolerance for nearest-object searches; it is a shared ZedGraph default,
		' not a setting of this pane.
		GraphPane.Default.NearestTol = 10

		Dim p As New PointF(e.X, e.Y)

		pane.ReverseTransform(p, mouseX, mouseY)
		Dim nearestPt As CurveItem = Nothing
		Dim iNearest As Integer = -1
		Dim objNearest As [Object] = Nothing

		Dim g As Graphics = Me.CreateGraphics()

		' Picks by screen point, using a temporary Graphics that is disposed right after.
		pane.FindNearestObject(p, g, objNearest, iNearest)
		g.Dispose()

		' If a curve was found, then highlight it
		If TypeOf objNearest Is CurveItem Then
			nearestPt = TryCast(objNearest, CurveItem)
			' Curves are told apart by their label text; a press on any other object leaves
			' SelectedEqCurve unchanged.
			Select Case nearestPt.Label.Text
				Case "EqLow"
					SelectedEqCurve = 1
					nearestPt.Color = Color.Gold

				Case "EqMid"
					SelectedEqCurve = 2
					nearestPt.Color = Color.GreenYellow

				Case "EqHigh"
					SelectedEqCurve = 3
					nearestPt.Color = Color.Cyan
			End Select
		End If


		' Returning True tells ZedGraph the press was handled, so its own zoom or pan does not
		' start.
		Return True

	End Function

	Private Function EqGraph_MouseUpEvent(ByVal sender As ZedGraphControl, ByVal e As MouseEventArgs) As Boolean Handles EqGraph.MouseUpEvent


		If isDragPoint = True Then
			isDragPoint = False
			MouseQstart = 0 ' Reset variable
			Dim pane As GraphPane = Me.EqGraph.GraphPane
			' Restores the normal colour of the selected curve (low red, mid green, high blue).
			' Because SelectedEqCurve is never cleared, a press that missed every curve recolours
			' the last one picked.
			If SelectedEqCurve = 1 Then
				Dim curve As LineItem = TryCast(pane.CurveList("EqLow"), LineItem)
				curve.Color = Color.Red
			End If
			If SelectedEqCurve = 2 Then
				Dim curve As LineItem = TryCast(pane.CurveList("EqMid"), LineItem)
				curve.Color = Color.Green
			End If
			If SelectedEqCurve = 3 Then
				Dim curve As LineItem = TryCast(pane.CurveList("EqHigh"), LineItem)
				curve.Color = Color.Blue
			End If
			Me.EqGraph.Invalidate()
			Me.EqGraph.AxisChange()
		End If

		' Returning False lets ZedGraph carry on with its own mouse-up handling.
		Return False

	End Function

End Class
