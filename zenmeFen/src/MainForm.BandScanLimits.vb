' Turns form control choices into text commands written one line at a time to the RS232 serial
' port, and reads some settings back from it. SetBandScanLimits is the central routine. For the
' checked band it clears the band graph, stores Band, BandLowerLimit and BandHigerLimit for the
' scan, and tunes receiver A or B depending on ScanA. Several handlers send only when their group
' or button holds focus. So code that sets a CheckedIndex, as the two ReadCurrentRtx routines do,
' updates the screen without sending the command back out. Reads are synchronous: a query is
' written and the reply is taken with ReadLine on the same thread.
#Region "Imports"

Imports System
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO.Ports
Imports System.Threading.Thread
Imports System.Text
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports System.Data.OleDb

Imports ZedGraph
Imports ComponentFactory.Krypton.Toolkit
Imports KnobControl
Imports MACTrackBarLib
Imports ExtendedDotNET.Controls
Imports VU_MeterLibrary
Imports C2DPushGraph

#End Region

Partial Public Class MainForm
	Inherits KryptonForm

#Region "Procedures"

#End Region

#Region "Event calls"

#Region "Set  Band"

#Region "Click"

    ''' <summary>
    ''' Applies the band chosen in BandScanSet, and every branch follows the same order. It clears
    ''' the graph, sets Band and the two scan limits, sends the tuning command to the receiver
    ''' picked by ScanA, and then mirrors to the other receiver when AfollowB is checked. A
    ''' CheckedIndex outside 0 to 12, such as -1 with nothing checked, matches no case: nothing is
    ''' sent, and Band and the limits keep their previous values.
    ''' </summary>
    Sub SetBandScanLimits()
        Dim CurCmd As String
        Select Case BandScanSet.CheckedIndex
            Case 0
                BandGraphControl.Enabled = False
                ' Dropping the old curves keeps the previous band's sweep from being drawn over
                ' the new band. AxisChange then recomputes the axis scale for the empty pane.
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()
                Band = "01"
                ' An ItuRegion value other than 1, 2 or 3 leaves both limits and KhzSelLabel
                ' unchanged. The ItuRegion selects below then send no tuning command at all for
                ' this band.
                Select Case ItuRegion
                    Case 1
                        ' The limits use the same scale as the custom case, where the kHz text is
                        ' multiplied by 100. Here "01.810.00" has 810 above the whole MHz, and 810
                        ' × 100 gives 81000.
                        BandLowerLimit = 81000
                        BandHigerLimit = 99999
                        KhzSelLabel.Text = "01.810.00"
                    Case 2
                        BandLowerLimit = 80000
                        BandHigerLimit = 99999
                        KhzSelLabel.Text = "01.800.00"
                    Case 3
                        BandLowerLimit = 80000
                        BandHigerLimit = 99999
                        KhzSelLabel.Text = "01.800.00"
                End Select
                ' ScanA decides which receiver gets tuned and labelled. The command is FA plus
                ' eight digits for A, or FB plus the same digits for B, so both strings must keep
                ' the ten-character layout.
                If ScanA.Checked Then
                    BandSelLabel.Text = "1.8"
                    Select Case ItuRegion
                        Case 1
                            CurCmd = "FA01810000"
                            RS232.WriteLine(CurCmd)
                        Case 2
                            CurCmd = "FA01800000"
                            RS232.WriteLine(CurCmd)
                        Case 3
                            CurCmd = "FA01800000"
                            RS232.WriteLine(CurCmd)
                    End Select
                Else
                    Band2SelLabel.Text = "1.8"
                    Select Case ItuRegion
                        Case 1
                            CurCmd = "FB01810000"
                            RS232.WriteLine(CurCmd)
                        Case 2
                            CurCmd = "FB01800000"
                            RS232.WriteLine(CurCmd)
                        Case 3
                            CurCmd = "FB01800000"
                            RS232.WriteLine(CurCmd)
                    End Select
                End If
                ' After one receiver is tuned, its settings are copied to the other in the same
                ' direction as the tuning. Both labels are then set, because only one label was
                ' set above.
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = "1.8"
                    Band2SelLabel.Text = "1.8"
                End If

            Case 1
                KhzSelLabel.Text = "03.500.00"
                BandGraphControl.Enabled = False
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()
                Band = "03"
                ' Only the upper limit depends on the region for this band. Region 1 stops at
                ' 80000, and regions 2 and 3 run to 99999.
                Select Case ItuRegion
                    Case 1
                        BandLowerLimit = 50000
                        BandHigerLimit = 80000
                    Case 2
                        BandLowerLimit = 50000
                        BandHigerLimit = 99999
                    Case 3
                        BandLowerLimit = 50000
                        BandHigerLimit = 99999
                End Select
                If ScanA.Checked Then
                    BandSelLabel.Text = "3.5"
                    CurCmd = "FA03500000"
                    RS232.WriteLine(CurCmd)
                Else
                    Band2SelLabel.Text = "3.5"
                    CurCmd = "FB03500000"
                    RS232.WriteLine(CurCmd)
                End If
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = "3.5"
                    Band2SelLabel.Text = "3.5"
                End If

            Case 2

                KhzSelLabel.Text = "07.000.00"
                BandGraphControl.Enabled = False
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()
                Band = "07"
                Select Case ItuRegion
                    Case 1
                        BandLowerLimit = 0
                        BandHigerLimit = 20000
                    Case 2
                        BandLowerLimit = 0
                        BandHigerLimit = 30000
                    Case 3
                        BandLowerLimit = 0
                        BandHigerLimit = 30000
                End Select
                If ScanA.Checked Then
                    BandSelLabel.Text = "7.0"
                    CurCmd = "FA07000000"
                    RS232.WriteLine(CurCmd)
                Else
                    Band2SelLabel.Text = "7.0"
                    CurCmd = "FB07000000"
                    RS232.WriteLine(CurCmd)
                End If
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = "7.0"
                    Band2SelLabel.Text = "7.0"
                End If

            Case 3

                KhzSelLabel.Text = "10.100.00"
                BandGraphControl.Enabled = False
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()
                Band = "10"
                ' From this band on, the limits are the same in every region, so ItuRegion is not
                ' consulted.
                BandLowerLimit = 10000
                BandHigerLimit = 15000
                If ScanA.Checked Then
                    BandSelLabel.Text = "10"
                    CurCmd = "FA10100000"
                    RS232.WriteLine(CurCmd)
                Else
                    Band2SelLabel.Text = "10"
                    CurCmd = "FB10100000"
                    RS232.WriteLine(CurCmd)
                End If
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = "10"
                    Band2SelLabel.Text = "10"
                End If

            Case 4

                KhzSelLabel.Text = "14.000.00"
                BandGraphControl.Enabled = False
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()
                Band = "14"
                BandLowerLimit = 0
                BandHigerLimit = 35000
                If ScanA.Checked Then
                    BandSelLabel.Text = "14"
                    CurCmd = "FA14000000"
                    RS232.WriteLine(CurCmd)
                Else
                    Band2SelLabel.Text = "14"
                    CurCmd = "FB14000000"
                    RS232.WriteLine(CurCmd)
                End If
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = "14"
                    Band2SelLabel.Text = "14"
                End If

            Case 5

                KhzSelLabel.Text = "18.068.00"
                BandGraphControl.Enabled = False
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()
                Band = "18"
                ' The label "18.068.00" is 68 kHz above 18 MHz, giving a lower limit of 68 × 100 =
                ' 6800. The upper limit of 16800 is 100 kHz further on.
                BandLowerLimit = 6800
                BandHigerLimit = 16800
                If ScanA.Checked Then
                    BandSelLabel.Text = "18"
                    CurCmd = "FA18068000"
                    RS232.WriteLine(CurCmd)
                Else
                    Band2SelLabel.Text = "18"
                    CurCmd = "FB18068000"
                    RS232.WriteLine(CurCmd)
                End If
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = "18"
                    Band2SelLabel.Text = "18"
                End If

            Case 6

                KhzSelLabel.Text = "21.000.00"
                BandGraphControl.Enabled = False
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()
                Band = "21"
                BandLowerLimit = 0
                BandHigerLimit = 45000
                If ScanA.Checked Then
                    BandSelLabel.Text = "21"
                    CurCmd = "FA21000000"
                    RS232.WriteLine(CurCmd)
                Else
                    Band2SelLabel.Text = "21"
                    CurCmd = "FB21000000"
                    RS232.WriteLine(CurCmd)
                End If
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = "21"
                    Band2SelLabel.Text = "21"
                End If

            Case 7

                KhzSelLabel.Text = "24.890.00"
                BandGraphControl.Enabled = False
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()
                Band = "24"
                BandLowerLimit = 89000
                BandHigerLimit = 99000
                If ScanA.Checked Then
                    BandSelLabel.Text = "24"
                    CurCmd = "FA24890000"
                    RS232.WriteLine(CurCmd)
                Else
                    Band2SelLabel.Text = "24"
                    CurCmd = "FB24890000"
                    RS232.WriteLine(CurCmd)
                End If
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = "24"
                    Band2SelLabel.Text = "24"
                End If

            Case 8

                KhzSelLabel.Text = "28.000.00"
                BandGraphControl.Enabled = False
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()
                Band = "28"
                BandLowerLimit = 0
                BandHigerLimit = 99999
                If ScanA.Checked Then
                    BandSelLabel.Text = "28"
                    CurCmd = "FA28000000"
                    RS232.WriteLine(CurCmd)
                Else
                    Band2SelLabel.Text = "28"
                    CurCmd = "FB28000000"
                    RS232.WriteLine(CurCmd)
                End If
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = "28"
                    Band2SelLabel.Text = "28"
                End If

            Case 9

                KhzSelLabel.Text = "29.000.00"
                BandGraphControl.Enabled = False
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()
                Band = "29"
                BandLowerLimit = 0
                BandHigerLimit = 50000
                If ScanA.Checked Then
                    BandSelLabel.Text = "29"
                    CurCmd = "FA29000000"
                    RS232.WriteLine(CurCmd)
                Else
                    Band2SelLabel.Text = "29"
                    CurCmd = "FB29000000"
                    RS232.WriteLine(CurCmd)
                End If
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = "29"
                    Band2SelLabel.Text = "29"
                End If

            Case 10

                KhzSelLabel.Text = "29.500.00"
                BandGraphControl.Enabled = False
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()
                ' This branch reuses Band "29", the same as index 9. The two choices differ only
                ' in their limits, 50000 to 70000 here against 0 to 50000, and in the tuning
                ' digits.
                Band = "29"
                BandLowerLimit = 50000
                BandHigerLimit = 70000
                If ScanA.Checked Then
                    BandSelLabel.Text = "29.5"
                    CurCmd = "FA29500000"
                    RS232.WriteLine(CurCmd)
                Else
                    Band2SelLabel.Text = "29.5"
                    CurCmd = "FB29500000"
                    RS232.WriteLine(CurCmd)
                End If
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = "29.5"
                    Band2SelLabel.Text = "29.5"
                End If

            Case 11

                KhzSelLabel.Text = "50.000.00"
                BandGraphControl.Enabled = False
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()
                Band = "50"
                BandLowerLimit = 0
                BandHigerLimit = 99999
                If ScanA.Checked Then
                    BandSelLabel.Text = "50"
                    CurCmd = "FA50000000"
                    RS232.WriteLine(CurCmd)
                Else
                    Band2SelLabel.Text = "50"
                    CurCmd = "FB50000000"
                    RS232.WriteLine(CurCmd)
                End If
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = "50"
                    Band2SelLabel.Text = "50"
                End If

            Case 12

                ' The label is cleared first and is only rewritten in the ScanA branch. When
                ' receiver B is chosen, it stays empty.
                KhzSelLabel.Text = ""


                BandGraphControl.Enabled = False
                BandGraphControl.GraphPane.CurveList.Clear()
                BandGraphControl.Invalidate()
                BandGraphControl.AxisChange()

                ' Padded to two digits, as the band commands and the scan need: "7" becomes "07".
                Band = CustBandMhz.Text.PadLeft(2, "0"c)
                ' Multiplying the text relies on implicit string-to-number conversion. Empty or
                ' non-numeric text in either box throws InvalidCastException before any command is
                ' sent. For example, "150" gives 15000 on the same scale as the preset bands.
                BandLowerLimit = CustBandKhzStart.Text * 100
                BandHigerLimit = CustBandKhzStop.Text * 100
                If ScanA.Checked Then
                    BandSelLabel.Text = Band
                    KhzSelLabel.Text = "Custom " & BandSelLabel.Text
                    ' Band is reused as the two MHz digits of the command, so "07" gives
                    ' FA07000000. The radio is always set to the whole-MHz start, never to the
                    ' custom lower limit.
                    CurCmd = "FA" & BandSelLabel.Text & "000000"
                    RS232.WriteLine(CurCmd)
                Else
                    ' Band is at least two characters after padding. Text longer than two
                    ' characters makes the command longer than the ten characters that the preset
                    ' branches send.
                    Band2SelLabel.Text = Band
                    CurCmd = "FB" & Band2SelLabel.Text & "000000"
                    RS232.WriteLine(CurCmd)
                End If
                If AfollowB.Checked Then
                    If ScanA.Checked Then
                        CopyRxAtoRxB()
                    Else
                        CopyRxBtoRxA()
                    End If
                    BandSelLabel.Text = Band
                    Band2SelLabel.Text = Band
                End If


        End Select
        ' Forces an immediate repaint, so the cleared graph and the new labels show before control
        ' returns to the caller.
        Refresh()
    End Sub

    ''' <summary>
    ''' Only index 12 uses the custom boxes in SetBandScanLimits, so the group is enabled for that
    ''' choice alone.
    ''' </summary>
    Private Sub BandScanSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BandScanSet.CheckedButtonChanged
        If BandScanSet.CheckedIndex = 12 Then
            CustomBandGroupBox.Enabled = True
        Else
            CustomBandGroupBox.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Maps the step choice to BandSpeed: 5, 10, 25, 50 or 100. Any other index, including -1 with
    ''' nothing checked, leaves BandSpeed unchanged.
    ''' </summary>
    Private Sub ScanStepSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ScanStepSet.CheckedButtonChanged
        Select Case ScanStepSet.CheckedIndex

            Case 0
                BandSpeed = 5
            Case 1
                BandSpeed = 10
            Case 2
                BandSpeed = 25
            Case 3
                BandSpeed = 50
            Case 4
                BandSpeed = 100

        End Select
    End Sub

#End Region

#End Region

#Region "Set CW"

	''' <summary>
	''' The focus check means a command is sent only when the user acts inside the group.
	''' ReadCurrentRtxDspNarFilter also sets CheckedIndex, which raises this event, and the check
	''' keeps that read-back from being echoed to the radio. The index becomes a two-digit suffix,
	''' so index 6 sends the prefix followed by "06".
	''' </summary>
	Private Sub NarrowFiltersSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NarrowFiltersSet.CheckedButtonChanged
		If NarFilterGroup.ContainsFocus Then
			Dim CurCmd As String
			Select Case NarrowFiltersSet.CheckedIndex
				Case 0
					CurCmd = CatSsbDspNarrowFilter & "00"
					RS232.WriteLine(CurCmd)
					' The track bar widths step by 50 from 50 up to 300, then go to 320, 350, 400,
					' 450, 500 and 600. The same table appears in ReadCurrentRtxDspNarFilter, so
					' both must change together.
					BwWidthTrackBar.Value = 50
					' Calls the scroll handler directly so the new value takes effect at once. It
					' passes Nothing for both arguments, so that handler must not use sender or e.
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 1
					CurCmd = CatSsbDspNarrowFilter & "01"
					RS232.WriteLine(CurCmd)
					BwWidthTrackBar.Value = 100
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 2
					CurCmd = CatSsbDspNarrowFilter & "02"
					RS232.WriteLine(CurCmd)
					BwWidthTrackBar.Value = 150
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 3
					CurCmd = CatSsbDspNarrowFilter & "03"
					RS232.WriteLine(CurCmd)
					BwWidthTrackBar.Value = 200
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 4
					CurCmd = CatSsbDspNarrowFilter & "04"
					RS232.WriteLine(CurCmd)
					BwWidthTrackBar.Value = 250
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 5
					CurCmd = CatSsbDspNarrowFilter & "05"
					RS232.WriteLine(CurCmd)
					BwWidthTrackBar.Value = 300
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 6
					CurCmd = CatSsbDspNarrowFilter & "06"
					RS232.WriteLine(CurCmd)
					BwWidthTrackBar.Value = 320
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 7
					CurCmd = CatSsbDspNarrowFilter & "07"
					RS232.WriteLine(CurCmd)
					BwWidthTrackBar.Value = 350
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 8
					CurCmd = CatSsbDspNarrowFilter & "08"
					RS232.WriteLine(CurCmd)
					BwWidthTrackBar.Value = 400
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 9
					CurCmd = CatSsbDspNarrowFilter & "09"
					RS232.WriteLine(CurCmd)
					BwWidthTrackBar.Value = 450
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 10
					CurCmd = CatSsbDspNarrowFilter & "10"
					RS232.WriteLine(CurCmd)
					BwWidthTrackBar.Value = 500
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 11
					CurCmd = CatSsbDspNarrowFilter & "11"
					RS232.WriteLine(CurCmd)
					BwWidthTrackBar.Value = 600
					BwWidthTrackBar_Scroll(Nothing, Nothing)
			End Select
		End If
	End Sub

	''' <summary>
	''' Normal (index 0) sends NA00 and leaves only the width track bar usable. Narrow (index 1)
	''' sends NA01 and leaves only the preset filter group usable, so the two controls are never
	''' enabled together here.
	''' </summary>
	Private Sub NorNarIfSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NorNarIfSet.CheckedButtonChanged
		If IFNorNarGroup.ContainsFocus Then
			Select Case NorNarIfSet.CheckedIndex
				Case 0
					BwWidthTrackBar.Enabled = True
					NarFilterGroup.Enabled = False
					RS232.WriteLine("NA00")
				Case 1
					BwWidthTrackBar.Enabled = False
					NarFilterGroup.Enabled = True
					RS232.WriteLine("NA01")
			End Select
		End If
	End Sub

#Region "FROMRtx"
	''' <summary>
	''' Queries the narrow filter setting and shows it. The reply's characters 6 and 7, counted from
	''' 1, are taken as the filter number.
	''' </summary>
	Sub ReadCurrentRtxDspNarFilter()
		If IfNar.Checked Then
			NarFilterGroup.Enabled = True
			RS232.WriteLine(CatSsbDspNarrowFilter)
			Dim CurCmd As String
			Dim CurNorNarState As Byte
			' ReadLine blocks until a newline arrives. It throws TimeoutException if the port's
			' read timeout expires first.
			CurCmd = RS232.ReadLine()
			' A reply shorter than 6 characters gives an empty string, and CByte then throws. A
			' number above 255 overflows. Values 12 to 255 match no case and leave the display as
			' it was.
			CurNorNarState = CByte(Mid(CurCmd, 6, 2))
			Select Case CurNorNarState
				Case 0
					' Setting CheckedIndex raises NarrowFiltersSet_CheckedButtonChanged. That
					' handler sends nothing unless the filter group has focus.
					NarrowFiltersSet.CheckedIndex = 0
					BwWidthTrackBar.Value = 50
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 1
					NarrowFiltersSet.CheckedIndex = 1
					BwWidthTrackBar.Value = 100
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 2
					NarrowFiltersSet.CheckedIndex = 2
					BwWidthTrackBar.Value = 150
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 3
					NarrowFiltersSet.CheckedIndex = 3
					BwWidthTrackBar.Value = 200
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 4
					NarrowFiltersSet.CheckedIndex = 4
					BwWidthTrackBar.Value = 250
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 5
					NarrowFiltersSet.CheckedIndex = 5
					BwWidthTrackBar.Value = 300
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 6
					NarrowFiltersSet.CheckedIndex = 6
					BwWidthTrackBar.Value = 320
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 7
					NarrowFiltersSet.CheckedIndex = 7
					BwWidthTrackBar.Value = 350
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 8
					NarrowFiltersSet.CheckedIndex = 8
					BwWidthTrackBar.Value = 400
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 9
					NarrowFiltersSet.CheckedIndex = 9
					BwWidthTrackBar.Value = 450
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 10
					NarrowFiltersSet.CheckedIndex = 10
					BwWidthTrackBar.Value = 500
					BwWidthTrackBar_Scroll(Nothing, Nothing)
				Case 11
					NarrowFiltersSet.CheckedIndex = 11
					BwWidthTrackBar.Value = 600
					BwWidthTrackBar_Scroll(Nothing, Nothing)
			End Select
		Else
			NarFilterGroup.Enabled = False
		End If
	End Sub


	''' <summary>
	''' Sends the NA0 query and reads the 4th character of the reply. Only "0" selects normal. Any
	''' other character, or an empty result from a short reply, selects narrow.
	''' </summary>
	Sub ReadCurrentRtxFilterSwitch()
		RS232.WriteLine("NA0")
		Dim CurCmd As String
		CurCmd = RS232.ReadLine()
		If Mid(CurCmd, 4, 1) = "0" Then
			NorNarIfSet.CheckedIndex = 0
			BwWidthTrackBar.Enabled = True
		Else
			NorNarIfSet.CheckedIndex = 1
			BwWidthTrackBar.Enabled = False
		End If
	End Sub
#End Region

#End Region

#Region "Set PTT"

	''' <summary>
	''' There is no focus check, so any change to Checked sends TX1 or TX0, including one made by
	''' code.
	''' </summary>
	Private Sub DialPTTbutton_CheckedChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles DialPTTbutton.CheckedChanged
		If DialPTTbutton.Checked Then
			RS232.WriteLine("TX1")
		Else
			RS232.WriteLine("TX0")
		End If
	End Sub

#End Region

#Region "Set CW"

	''' <summary>
	''' The checked index is appended as text, so index 1 sends the prefix plus "1". With nothing
	''' checked, -1 gives "-1". The same holds for the five handlers below, and none of them checks
	''' focus.
	''' </summary>
	Private Sub FrontJackSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrontJackSet.CheckedButtonChanged
		RS232.WriteLine(CatCwFrontJack & CStr(FrontJackSet.CheckedIndex))
	End Sub

	Private Sub FrontNorRevSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FrontNorRevSet.CheckedButtonChanged
		RS232.WriteLine(CatCwFrontWire & CStr(FrontNorRevSet.CheckedIndex))
	End Sub

	Private Sub RearJackSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RearJackSet.CheckedButtonChanged
		RS232.WriteLine(CatCwRearJack & CStr(RearJackSet.CheckedIndex))
	End Sub

	Private Sub RearNorRevSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RearNorRevSet.CheckedButtonChanged
		RS232.WriteLine(CatCwRearWire & CStr(RearNorRevSet.CheckedIndex))
	End Sub

	Private Sub CwDspSet1_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwDspSet1.CheckedButtonChanged
		RS232.WriteLine(CatCwDspCaracter & CStr(CwDspSet1.CheckedIndex))
	End Sub

	Private Sub CwDspSet2_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwDspSet2.CheckedButtonChanged
		RS232.WriteLine(CatCwDspShape & CStr(CwDspSet2.CheckedIndex))
	End Sub

	''' <summary>
	''' Keeps MonitorCheckButton in step with this radio button. Any handler on that button runs as
	''' a result.
	''' </summary>
	Private Sub MonitorRadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonitorRadioButton2.CheckedChanged
		If MonitorRadioButton2.Checked Then
			MonitorCheckButton.Checked = True
		Else
			MonitorCheckButton.Checked = False
		End If
	End Sub

	''' <summary>
	''' Index 0 sends MD03 and index 1 sends MD07, but only while the mode group has focus.
	''' </summary>
	Private Sub CwNorRevSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwNorRevSet.CheckedButtonChanged
		If CwModeGroupBox.Panel.ContainsFocus Then
			Select Case CwNorRevSet.CheckedIndex
				Case 0
					RS232.WriteLine("MD03")
				Case 1
					RS232.WriteLine("MD07")
			End Select
		End If
	End Sub

	''' <summary>
	''' The -1 check skips the event raised when nothing is checked. The bank number is stored
	''' before loading, so it already holds the new bank when either loader runs.
	''' </summary>
	Private Sub RclCwBankSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RclCwBankSet.CheckedButtonChanged
		If BankGroupBox.Panel.ContainsFocus Then
			If RclCwBankSet.CheckedIndex <> -1 Then
				CwBankInUse = CByte(RclCwBankSet.CheckedIndex)
				' Bank 0 is loaded from the radio. Every other bank is loaded into the message
				' boxes.
				If RclCwBankSet.CheckedIndex = 0 Then
					ReadCurrentRtxCwMessages()
				Else
					RecallCwMemoryBank()
				End If
			End If
		End If
	End Sub

	''' <summary>
	''' The command is sent only when one of the two buttons has focus. Index 0 sends VX0 and any
	''' other index sends VX1.
	''' </summary>
	Private Sub VoxOnOffSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoxOnOffSet.CheckedButtonChanged
		If VoxOnButton.Focused Or VoxOffButton.Focused Then
			If VoxOnOffSet.CheckedIndex = 0 Then
				RS232.WriteLine("VX0")
			Else
				RS232.WriteLine("VX1")
			End If
		End If
	End Sub
#End Region

#Region "SET_OPT"
	''' <summary>
	''' DS1 or DS0 is sent only when the button itself has focus, so changes made by code are not
	''' sent.
	''' </summary>
	Private Sub DimButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DimButton.CheckedChanged
		If DimButton.Focused Then
			If DimButton.Checked Then
				RS232.WriteLine("DS1")
			Else
				RS232.WriteLine("DS0")
			End If
		End If
	End Sub

	''' <summary>
	''' The command is sent only when the group has focus, but the labels and track bars are always
	''' updated. This lets code set the direction to refresh the display without sending anything.
	''' </summary>
	Private Sub NorRevSimpSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NorRevSimpSet.CheckedButtonChanged
		Select Case NorRevSimpSet.CheckedIndex
			Case 0
				If RptDirGroup.ContainsFocus Then
					RS232.WriteLine("OS02")
				End If
				' The offset text is the track bar value scaled by 10.
				FmLabel3.Text = "OFFSET : " & CStr(ShiftHzTrackBar.Value * 10) & " KHz"
				FmLabel4.Text = "SHIFT : Normal (-)"
				' The Mid statement replaces the first character of the existing text in place.
				' The label must already hold at least one character, or an ArgumentException is
				' thrown.
				Mid(ShiftHzLabel.Text, 1, 1) = "-"
				ShiftHzTrackBar.Enabled = True : ShiftHzLabel.Enabled = True
				Mid(SixShiftHzLabel.Text, 1, 1) = "-"
				SixShiftHzTrackBar.Enabled = True : SixShiftHzLabel.Enabled = True
			Case 1
				If RptDirGroup.ContainsFocus Then
					RS232.WriteLine("OS01")
				End If
				FmLabel3.Text = "OFFSET : " & CStr(ShiftHzTrackBar.Value * 10) & " KHz"
				FmLabel4.Text = "SHIFT : Reverse (+)"
				Mid(ShiftHzLabel.Text, 1, 1) = "+"
				ShiftHzTrackBar.Enabled = True : ShiftHzLabel.Enabled = True
				Mid(SixShiftHzLabel.Text, 1, 1) = "+"
				SixShiftHzTrackBar.Enabled = True : SixShiftHzLabel.Enabled = True
			Case 2
				If RptDirGroup.ContainsFocus Then
					RS232.WriteLine("OS00")
				End If
				' Simplex disables both shift controls but leaves the sign character as it was.
				FmLabel3.Text = "OFFSET : 0"
				FmLabel4.Text = "SHIFT : Simplex"
				ShiftHzTrackBar.Enabled = False : ShiftHzLabel.Enabled = False
				SixShiftHzTrackBar.Enabled = False : SixShiftHzLabel.Enabled = False
		End Select
	End Sub

	''' <summary>
	''' There is no focus check, so every change sends a command. The index does not match the code:
	''' index 0 sends CT01, index 1 sends CT00 and index 2 sends CT02.
	''' </summary>
	Private Sub CtcssModeSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtcssModeSet.CheckedButtonChanged
		Select Case CtcssModeSet.CheckedIndex
			Case 0
				RS232.WriteLine("CT01")
				FmLabel6.Text = "CTCSS : Encoder On  - Decoder On "
			Case 1
				RS232.WriteLine("CT00")
				FmLabel6.Text = "CTCSS : Encoder Off - Decoder Off"
			Case 2
				RS232.WriteLine("CT02")
				FmLabel6.Text = "CTCSS : Encoder On  - Decoder Off"
		End Select
	End Sub

	''' <summary>
	''' Each entry applies one CAT preset and one form preset, then stores the entry's name in the
	''' Rtx_preset setting. Indexes 1 and 2 share a CAT preset and differ only in the form preset,
	''' and indexes 3 and 4 do the same.
	''' </summary>
	Private Sub RtxList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RtxList.SelectedIndexChanged
		Select Case RtxList.SelectedIndex
			Case 0
				PresetCatFT950()
				PresetFormFT950()
				My.Settings.Rtx_preset = "FT 950"
			Case 1
				PresetCatFT2000()
				PresetFormFT2000()
				My.Settings.Rtx_preset = "FT 2000"
			Case 2
				PresetCatFT2000()
				PresetFormFT2000D()
				My.Settings.Rtx_preset = "FT 2000D"
			Case 3
				PresetCatFT2000PEP()
				PresetFormFT2000PEP()
				My.Settings.Rtx_preset = "FT 2000 PEP"
			Case 4
				PresetCatFT2000PEP()
				PresetFormFT2000DPEP()
				My.Settings.Rtx_preset = "FT 2000D PEP"
			Case 5
				PresetCatFT9000()
				PresetFormFT9000()
				My.Settings.Rtx_preset = "FT 9000"
		End Select
	End Sub

	''' <summary>
	''' Sends MD04 or MD0B and checks the matching mode button. It has no focus check, so a change
	''' made by code also sends the command.
	''' </summary>
	Private Sub FmFmnSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FmFmnSet.CheckedButtonChanged
		Select Case FmFmnSet.CheckedIndex

			Case 0
				RS232.WriteLine("MD04")
				FmButton.Checked = True
			Case 1
				RS232.WriteLine("MD0B")
				FmnButton.Checked = True
		End Select
	End Sub

	''' <summary>
	''' Appends the checked index to MS, so index 2 sends MS2, and only while the group has focus.
	''' </summary>
	Private Sub RtxMeterSwitchSet_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RtxMeterSwitchSet.CheckedButtonChanged
		If RtMeterSwitchGroup.ContainsFocus Then
			RS232.WriteLine("MS" & CStr(RtxMeterSwitchSet.CheckedIndex))
		End If
	End Sub
#End Region

#End Region



End Class
