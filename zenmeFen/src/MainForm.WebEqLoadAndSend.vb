' LoadWebAndSend takes the settings in the selected row of WebMicSettingGrid and sends them to the
' radio. It does this in two passes. Grid columns 17 to 25 go into Memory slots 13 to 21, and
' columns 8 to 16 go into slots 1 to 9. Each pass first runs the per-rig CAT constant routine,
' then sets the cursors and redraws the graph. After both passes, SendArrayToRtx sends the "Mic"
' and "Proc" sets, and the mic gain and processor level are written straight to RS232. Because the
' second pass runs last, the cursors end up showing the columns 8 to 16 values.
Imports System.IO


Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "    Declarations    "
    'Constants

    Private Const MYKEYID11 As Integer = 11
    Private Const MYKEYID13 As Integer = 13
    Private Const MYKEYID14 As Integer = 14
    Private Const MYKEYID16 As Integer = 16
    Private Const MYKEYID18 As Integer = 18
    Private Const MYKEYID19 As Integer = 19
    Private Const MYKEYID20 As Integer = 20

    ' Graph scale values
    ' Memory array
    ' Serial port

#End Region

    ' ========================================================================================================
    '   ROUTINE:    LoadWebAndSend
    '
    '   NOTES:      Handle user clicking of the SEND WEB Mic/Tx DSP CONFIG button which is on the Q-file settings tab as well as the mic/tx equalizer tab and the SEND button on the q-file tab
    '
    ' ========================================================================================================
    Public Sub LoadWebAndSend()

        ' R turns the 1-based number in column 0 into a zero-based row index, so a value of 5
        ' selects row 4. If CurrentRow is Nothing, this line throws.
        Dim R As Integer = CInt(WebMicSettingGrid.CurrentRow.Cells(0).Value - 1)

        ' A rig name that no case matches sets no constants, so the constants already in place are
        ' used.
        Select Case CurrentRtx
            Case "FT 9000"
                SetCatConstantProcFt9000()
            Case "FT 2000 PEP", "FT 2000D PEP"
                SetCatConstantProcFt2000PEP()
            Case "FT 2000", "FT 2000D"
                SetCatConstantProcFt2000()
            Case "FT 950"
                SetCatConstantProcFt950()
        End Select

        'Grab settings from the grid
        Memory(0, 13) = CInt(WebMicSettingGrid.Rows(R).Cells(17).Value)
        ' Memory is grouped by parameter rather than by band: frequencies go to slots 13, 14 and
        ' 15, gains to 16, 17 and 18, and bandwidths to 19, 20 and 21, taken from columns 17 to 25
        ' in low, mid, high order.
        Memory(0, 16) = CInt(WebMicSettingGrid.Rows(R).Cells(18).Value)
        Memory(0, 19) = CInt(WebMicSettingGrid.Rows(R).Cells(19).Value)
        Memory(0, 14) = CInt(WebMicSettingGrid.Rows(R).Cells(20).Value)
        Memory(0, 17) = CInt(WebMicSettingGrid.Rows(R).Cells(21).Value)
        Memory(0, 20) = CInt(WebMicSettingGrid.Rows(R).Cells(22).Value)
        Memory(0, 15) = CInt(WebMicSettingGrid.Rows(R).Cells(23).Value)
        Memory(0, 18) = CInt(WebMicSettingGrid.Rows(R).Cells(24).Value)
        Memory(0, 21) = CInt(WebMicSettingGrid.Rows(R).Cells(25).Value)

        'Setting cursor positions
        SetCursor(CurFreqL, (WebMicSettingGrid.Rows(R).Cells(17).Value))
        ' SetCursor is given the raw cell value, not the CInt result that was stored in Memory.
        SetCursor(CurGainL, (WebMicSettingGrid.Rows(R).Cells(18).Value))
        SetCursor(CurBndwL, (WebMicSettingGrid.Rows(R).Cells(19).Value))
        SetCursor(CurFreqM, (WebMicSettingGrid.Rows(R).Cells(20).Value))
        SetCursor(CurGainM, (WebMicSettingGrid.Rows(R).Cells(21).Value))
        SetCursor(CurBndwM, (WebMicSettingGrid.Rows(R).Cells(22).Value))
        SetCursor(CurFreqH, (WebMicSettingGrid.Rows(R).Cells(23).Value))
        SetCursor(CurGainH, (WebMicSettingGrid.Rows(R).Cells(24).Value))
        SetCursor(CurBndwH, (WebMicSettingGrid.Rows(R).Cells(25).Value))


        ' Xa, Xb and Xc are read from the trackbars only after the SetCursor calls, so PlotMyGraph
        ' uses the values in place at that point.
        Xa = TrackBarFreqLow.Value
        Xb = TrackBarFreqMid.Value
        Xc = TrackBarFreqHigh.Value

        ' Hide cursor lines
        SetPassBandButtons()

        ' Draw the graph
        PlotMyGraph()


        ' The second rig switch runs the equalizer constant routines before slots 1 to 9 are
        ' filled.
        Select Case CurrentRtx
            Case "FT 2000 PEP", "FT 2000D PEP"
                SetCatConstantEquFt2000PEP()
            Case "FT 2000", "FT 2000D"
                SetCatConstantEquFt2000()
            Case "FT 950"
                SetCatConstantEquFt950()
            Case "FT 9000"
                SetCatConstantEquFt9000()
        End Select

        ' Fill the memory array with the current parameters
        Memory(0, 1) = CInt(WebMicSettingGrid.Rows(R).Cells(8).Value)
        ' Columns 8, 11 and 14 go to slots 1 to 3, columns 9, 12 and 15 to slots 4 to 6, and
        ' columns 10, 13 and 16 to slots 7 to 9.
        Memory(0, 4) = CInt(WebMicSettingGrid.Rows(R).Cells(9).Value)
        Memory(0, 7) = CInt(WebMicSettingGrid.Rows(R).Cells(10).Value)

        Memory(0, 2) = CInt(WebMicSettingGrid.Rows(R).Cells(11).Value)
        Memory(0, 5) = CInt(WebMicSettingGrid.Rows(R).Cells(12).Value)
        Memory(0, 8) = CInt(WebMicSettingGrid.Rows(R).Cells(13).Value)

        Memory(0, 3) = CInt(WebMicSettingGrid.Rows(R).Cells(14).Value)
        Memory(0, 6) = CInt(WebMicSettingGrid.Rows(R).Cells(15).Value)
        Memory(0, 9) = CInt(WebMicSettingGrid.Rows(R).Cells(16).Value)


        'Setting cursor positions
        SetCursor(CurFreqL, (WebMicSettingGrid.Rows(R).Cells(8).Value))
        SetCursor(CurGainL, (WebMicSettingGrid.Rows(R).Cells(9).Value))
        SetCursor(CurBndwL, (WebMicSettingGrid.Rows(R).Cells(10).Value))
        SetCursor(CurFreqM, (WebMicSettingGrid.Rows(R).Cells(11).Value))
        SetCursor(CurGainM, (WebMicSettingGrid.Rows(R).Cells(12).Value))
        SetCursor(CurBndwM, (WebMicSettingGrid.Rows(R).Cells(13).Value))
        SetCursor(CurFreqH, (WebMicSettingGrid.Rows(R).Cells(14).Value))
        SetCursor(CurGainH, (WebMicSettingGrid.Rows(R).Cells(15).Value))
        SetCursor(CurBndwH, (WebMicSettingGrid.Rows(R).Cells(16).Value))


        ' Column 26 text maps to MyPassBand 0 to 5, and both "TTBF" and "3000" give 5. Any other
        ' text leaves MyPassBand unchanged.
        Select Case (WebMicSettingGrid.Rows(R).Cells(26).Value)
            Case "1-30"
                MyPassBand = 0
            Case "1-29"
                MyPassBand = 1
            Case "2-28"
                MyPassBand = 2
            Case "3-27"
                MyPassBand = 3
            Case "4-26"
                MyPassBand = 4
            Case "TTBF", "3000"
                MyPassBand = 5
        End Select

        Xa = TrackBarFreqLow.Value
        Xb = TrackBarFreqMid.Value
        Xc = TrackBarFreqHigh.Value

        ' Hide cursor lines
        SetPassBandButtons()

        ' Draw the graph
        PlotMyGraph()

        MicEqualizerEngage.Enabled = True
        MemoryNameTextBox.Text = CType(WebMicSettingGrid.Rows(R).Cells(2).Value, String)


        ' "Mic" is sent before "Proc". Each call sends the Memory values filled in above.
        SendArrayToRtx("Mic")
        SendArrayToRtx("Proc")

        ' A zero in column 27 skips the mic gain. Otherwise the value is scaled by 2.55 and
        ' truncated, so 50 gives 127, and the number is padded to three digits, so 4 gives 10 and
        ' is sent as "MG010".
        If WebMicSettingGrid.Rows(R).Cells(27).Value <> 0 Then
            Memory(0, 10) = Int(WebMicSettingGrid.Rows(R).Cells(27).Value * 2.55)
            MicGainCursor.Value = Int(WebMicSettingGrid.Rows(R).Cells(27).Value * 2.55)
            RS232.WriteLine("MG" + MicGainCursor.Value.ToString.PadLeft(3, "0"c))
        End If

        ' The processor level follows the same rule using column 28, slot 11 and the "PL" command,
        ' so 100 gives "PL255".
        If WebMicSettingGrid.Rows(R).Cells(28).Value <> 0 Then
            Memory(0, 11) = Int(WebMicSettingGrid.Rows(R).Cells(28).Value * 2.55)
            ProcLevelCursor.Value = Int(WebMicSettingGrid.Rows(R).Cells(28).Value * 2.55)
            RS232.WriteLine("PL" + ProcLevelCursor.Value.ToString.PadLeft(3, "0"c))
        End If

        ' The Tx tab is shown and a beep plays once all commands have been written.
        A_TabControl.SelectedTab = TxTabPage

        My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)

    End Sub

End Class
