' Manages equalizer memory slots, the transmit and VOX switches, and the download and printing of
' the radio's menu list. The shared Memory array holds the working set in row 0 and saved sets in
' the rows chosen with UpDown1. Columns 1–9 hold the mic equalizer, 10 the mic gain, 11 the
' processor level, 12 the passband and 13–21 the speech processor equalizer. Saving copies row 0
' into a slot. Loading copies chosen column groups back into row 0, moves the on-screen cursors,
' writes level commands to RS232 and replots. Downloading sends one EX request per menu item and
' fills the grid from the replies.
#Region "Imports"
Imports System.ComponentModel
Imports System.Threading
Imports Microsoft.Win32
Imports KnobControl
Imports NGridDrawer
Imports NGridDrawer.Components
Imports NGridDrawer.Report.Layout

Imports Microsoft.VisualBasic
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Drawing.Printing
Imports System.Drawing

#End Region ' Imports

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Private Sub "
    ''' <summary>
    ''' Copies the working set in row 0 into the slot chosen by UpDown1. Column 12 is first
    ''' refreshed from MyPassBand, so the slot gets the passband now in force even if row 0 held an
    ''' older one.
    ''' </summary>
    Private Sub SaveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        TimerTx.Enabled = False

        Memory(0, 12) = MyPassBand
        For x = 1 To 21
            Memory(UpDown1.Value, x) = Memory(0, x)
        Next
        ' Only a slot still carrying the default name for its own number is renamed with a
        ' timestamp. For example, "Unsaved 7" in slot 7 is renamed, but "Unsaved 6" in slot 7, or
        ' any name the user typed, is kept.
        If MemoryNameTextBox.Text = "Unsaved " & UpDown1.Value Then
            MemoryNameTextBox.Text = "Saved " & Now()
        End If
        MemoryName(UpDown1.Value) = MemoryNameTextBox.Text
        SaveMemToSetting(UpDown1.Value)

        ' With auto-increment the next slot is selected, wrapping so that 12 goes to 13 and 40
        ' goes back to 1. Setting UpDown1.Value raises its ValueChanged handler, which may
        ' auto-load the new slot into row 0.
        If AutoIncMemCheckBox.Checked Then
            If UpDown1.Value = 40 Then
                UpDown1.Value = 1
                MemoryNameTextBox.Text = MemoryName(1)
            Else
                ' Increase UpDown1
                UpDown1.Value = UpDown1.Value + 1
                MemoryNameTextBox.Text = MemoryName(UpDown1.Value)
            End If

        End If
        TimerTx.Enabled = True
    End Sub

    ''' <summary>
    ''' Copies the column groups ticked in RecallMemListBox from the selected slot into row 0: item
    ''' 0 gives columns 1–9, item 1 gives 13–21, item 2 gives column 10, item 3 gives column 11 and
    ''' item 4 gives column 12. Groups left unticked keep their row 0 values.
    ''' </summary>
    Private Sub LoadButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadButton.Click
        TimerTx.Enabled = False

        If RecallMemListBox.GetItemChecked(0) = True Then ' Equalizer
            For X = 1 To 9
                Memory(0, X) = Memory(UpDown1.Value, X)
            Next

            ' The same nine cursors show whichever equalizer is engaged, so they move only when
            ' the mic equalizer is on screen; otherwise only row 0 changes.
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
        End If

        If RecallMemListBox.GetItemChecked(1) = True Then ' Speech Processor
            For X = 13 To 21
                Memory(0, X) = Memory(UpDown1.Value, X)
            Next

            If ProcEqualizerEngage.Checked = True Then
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
        End If


        If RecallMemListBox.GetItemChecked(2) = True Then ' Mic gain

            Memory(0, 10) = Memory(UpDown1.Value, 10)
            MicGainCursor.Value = Memory(UpDown1.Value, 10)
            Dim RtxValue As String
            ' The level is sent as three digits, so a value of 5 becomes "005" and the command
            ' "MG005", while 120 stays "120".
            RtxValue = MicGainCursor.Value.ToString.PadLeft(3, "0"c)
            RS232.WriteLine("MG" & RtxValue)
        End If

        ' Proc level
        If RecallMemListBox.GetItemChecked(3) = True Then
            Memory(0, 11) = Memory(UpDown1.Value, 11)
            ProcLevelCursor.Value = Memory(UpDown1.Value, 11)

            Dim RtxValue As String
            RtxValue = ProcLevelCursor.Value.ToString.PadLeft(3, "0"c)
            ' Same three-digit form with the PL command, so 45 is sent as "PL045".
            RS232.WriteLine("PL" & RtxValue)
        End If

        If RecallMemListBox.GetItemChecked(4) = True Then
            Memory(0, 12) = Memory(UpDown1.Value, 12)
            ' MyPassBand is set as well, so a later save, which reads MyPassBand into column 12,
            ' keeps the recalled passband.
            MyPassBand = Memory(UpDown1.Value, 12)
            SetPassBandButtons()
        End If

        ' Xa, Xb and Xc are taken from the three frequency track bars after every cursor has been
        ' set and just before the replot.
        Xa = TrackBarFreqLow.Value
        Xb = TrackBarFreqMid.Value
        Xc = TrackBarFreqHigh.Value
        PlotMyGraph()

        MemoryNameTextBox.Text = MemoryName(UpDown1.Value)
        ' Without auto-send, the recalled values stay in row 0 and on screen and are not sent to
        ' the radio here.
        If AutoSendCheckBox.Checked Then SendToRtx()
        TimerTx.Enabled = True
    End Sub

    ''' <summary>
    ''' Slot 0 is the radio's current settings rather than a memory. Selecting it locks the save,
    ''' load and name controls and reads the live equalizers, levels and passband from the radio.
    ''' Any other slot unlocks them and, when auto-load is ticked, recalls it in the same way as
    ''' LoadButton_Click.
    ''' </summary>
    Private Sub UpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpDown1.ValueChanged

        ' TimerTx is stopped for both branches and started again at the end.
        TimerTx.Stop()
        If UpDown1.Value = 0 Then
            MemoryNameTextBox.BackColor = Color.LightGray
            MemoryNameTextBox.Text = "** Current RTX set**"
            SaveButton.Enabled = False
            AutoIncMemCheckBox.Enabled = False
            LoadButton.Enabled = False
            AutoLoadCheckBox.Enabled = False
            AutoSendCheckBox.Enabled = False
            RecallMemListBox.Enabled = False
            MemoryNameTextBox.Enabled = False
            MemoryNameTextBox.ReadOnly = True

            ReadCurrentRtxEq()
            ReadCurrentRtxProcEq()
            ReadCurrentRtxMicProc()
            ReadCurrentRtxPassband()
            ' The UI thread is paused for 100 ms between the four reads and the replot.
            Thread.Sleep(100)
            PlotMyGraph()
        Else
            MemoryNameTextBox.BackColor = Color.WhiteSmoke
            SaveButton.Enabled = True
            AutoIncMemCheckBox.Enabled = True
            LoadButton.Enabled = True
            AutoLoadCheckBox.Enabled = True
            AutoSendCheckBox.Enabled = True
            RecallMemListBox.Enabled = True
            MemoryNameTextBox.Enabled = True
            MemoryNameTextBox.ReadOnly = False

            ' Same recall as LoadButton_Click, gated by the same RecallMemListBox items.
            If AutoLoadCheckBox.Checked = True Then

                If RecallMemListBox.GetItemChecked(0) = True Then ' Equalizer
                    For X = 1 To 9
                        Memory(0, X) = Memory(UpDown1.Value, X)
                    Next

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
                End If

                If RecallMemListBox.GetItemChecked(1) = True Then ' Speech Processor
                    For X = 13 To 21
                        Memory(0, X) = Memory(UpDown1.Value, X)
                    Next

                    If ProcEqualizerEngage.Checked = True Then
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
                End If

                If RecallMemListBox.GetItemChecked(2) = True Then ' Mic gain

                    Memory(0, 10) = Memory(UpDown1.Value, 10)
                    MicGainCursor.Value = Memory(UpDown1.Value, 10)
                    Dim RtxValue As String
                    RtxValue = MicGainCursor.Value.ToString.PadLeft(3, "0"c)
                    RS232.WriteLine("MG" & RtxValue)
                End If

                ' Proc level
                If RecallMemListBox.GetItemChecked(3) = True Then
                    Memory(0, 11) = Memory(UpDown1.Value, 11)
                    ProcLevelCursor.Value = Memory(UpDown1.Value, 11)

                    Dim RtxValue As String
                    RtxValue = ProcLevelCursor.Value.ToString.PadLeft(3, "0"c)
                    RS232.WriteLine("PL" & RtxValue)
                End If

                If RecallMemListBox.GetItemChecked(4) = True Then
                    Memory(0, 12) = Memory(UpDown1.Value, 12)
                    MyPassBand = Memory(UpDown1.Value, 12)
                    SetPassBandButtons()
                End If

                Xa = TrackBarFreqLow.Value
                Xb = TrackBarFreqMid.Value
                Xc = TrackBarFreqHigh.Value
                PlotMyGraph()

                MemoryNameTextBox.Text = MemoryName(UpDown1.Value)
                ' Unlike LoadButton_Click, auto-send here sends the mic array and then the
                ' processor array through SendArrayToRtx instead of calling SendToRtx.
                If AutoSendCheckBox.Checked Then

                    SendArrayToRtx("Mic")
                    SendArrayToRtx("Proc")
                End If
            End If

            ' The slot name is shown whether or not auto-load ran, so browsing slots with
            ' auto-load off still shows each name.
            MemoryNameTextBox.Text = MemoryName(UpDown1.Value)
        End If

        TimerTx.Start()
    End Sub

    ''' <summary>
    ''' Acts only when the box becomes ticked, recalling the current slot at once; unticking does
    ''' nothing. All 21 columns are copied to row 0 regardless of items 0 and 1. Items 2 to 4 still
    ''' decide which levels and which passband reach the cursors, the radio and MyPassBand.
    ''' </summary>
    Private Sub AutoLoadCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoLoadCheckBox.CheckedChanged
        If AutoLoadCheckBox.Checked Then
            TimerTx.Enabled = False


            For X = 1 To 21
                Memory(0, X) = Memory(UpDown1.Value, X)
            Next

            ' The two engage checks run one after the other, so if both were checked the processor
            ' values, set last, would be left on the cursors.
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

            If ProcEqualizerEngage.Checked = True Then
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

            If RecallMemListBox.GetItemChecked(2) = True Then
                MicGainCursor.Value = Memory(UpDown1.Value, 10)
                Dim RtxValue As String
                RtxValue = MicGainCursor.Value.ToString.PadLeft(3, "0"c)
                RS232.WriteLine("MG" & RtxValue)
            End If
            If RecallMemListBox.GetItemChecked(3) = True Then
                ProcLevelCursor.Value = Memory(UpDown1.Value, 11)
                Dim RtxValue As String
                RtxValue = ProcLevelCursor.Value.ToString.PadLeft(3, "0"c)
                RS232.WriteLine("PL" & RtxValue)
            End If

            ' Column 12 was already copied by the loop above; this step only pushes it into
            ' MyPassBand and the buttons.
            If RecallMemListBox.GetItemChecked(4) = True Then
                MyPassBand = Memory(UpDown1.Value, 12)
                SetPassBandButtons()
            End If

            MemoryNameTextBox.Text = MemoryName(UpDown1.Value)

            Xa = TrackBarFreqLow.Value
            Xb = TrackBarFreqMid.Value
            Xc = TrackBarFreqHigh.Value
            PlotMyGraph()
            MemoryNameTextBox.Text = MemoryName(UpDown1.Value)
            If AutoSendCheckBox.Checked Then SendToRtx()
            TimerTx.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each manual send stops TimerTx only for the length of the transfer.
    ''' </summary>
    Private Sub SendEquButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SendEquButton.Click
        TimerTx.Enabled = False
        SendArrayToRtx("Mic")
        TimerTx.Enabled = True
    End Sub

    Private Sub SendProcButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SendProcButton.Click
        TimerTx.Enabled = False
        SendArrayToRtx("Proc")
        TimerTx.Enabled = True
    End Sub

    Private Sub SendAllButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SendAllButton.Click
        TimerTx.Enabled = False
        SendArrayToRtx("Mic")
        ' Send-all sends the mic array first and then the processor array.
        SendArrayToRtx("Proc")
        TimerTx.Enabled = True
    End Sub

    ''' <summary>
    ''' Real-time on disables the three manual send buttons, and any other state enables them again.
    ''' </summary>
    Private Sub RealTimeONRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RealTimeONRadioButton.CheckedChanged
        If RealTimeONRadioButton.Checked = True Then
            SendEquButton.Enabled = False
            SendProcButton.Enabled = False
            SendAllButton.Enabled = False
        Else
            SendEquButton.Enabled = True
            SendProcButton.Enabled = True
            SendAllButton.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs when the engaged equalizer changes. It retitles the groups, with the small graph titled
    ''' after the other equalizer, and loads the CAT constants for the current radio model. It then
    ''' moves the nine cursors to the row 0 values of the engaged equalizer and replots. For a model
    ''' not listed, the CAT constants are left as they were.
    ''' </summary>
    Private Sub EqualizerMode_CheckedButtonChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EqualizerMode.CheckedButtonChanged

        If MicEqualizerEngage.Checked = True Then
            EqualizerGroup.ValuesPrimary.Heading = "Mic Equalizer Control"
            EQGraphGroup.ValuesPrimary.Heading = "Mic Equalizer"
            EQGraphSmallGroup.ValuesPrimary.Heading = "Speech Proc Equ"
            Select Case CurrentRtx

                Case "FT 2000 PEP", "FT 2000D PEP"
                    SetCatConstantEquFt2000PEP()
                Case "FT 2000", "FT 2000D"
                    SetCatConstantEquFt2000()
                Case "FT 950"
                    SetCatConstantEquFt950()
                Case "FT 9000"
                    SetCatConstantEquFt9000()
                Case Else
            End Select
            SetCursor(CurFreqL, Memory(0, 1))
            SetCursor(CurFreqM, Memory(0, 2))
            SetCursor(CurFreqH, Memory(0, 3))
            SetCursor(CurGainL, Memory(0, 4))
            SetCursor(CurGainM, Memory(0, 5))
            SetCursor(CurGainH, Memory(0, 6))
            SetCursor(CurBndwL, Memory(0, 7))
            SetCursor(CurBndwM, Memory(0, 8))
            SetCursor(CurBndwH, Memory(0, 9))

            PlotMyGraph()
        End If

        If ProcEqualizerEngage.Checked = True Then
            EqualizerGroup.ValuesPrimary.Heading = "Speech Processor Equalizer Control"
            EQGraphGroup.ValuesPrimary.Heading = "Speech Processor Equalizer"
            EQGraphSmallGroup.ValuesPrimary.Heading = "Mic Proc Equ"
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
            ' Columns 13 to 21 hold the speech processor equalizer, in the same order as
            ' columns 1 to 9 for the mic equalizer.
            SetCursor(CurFreqL, Memory(0, 13))
            SetCursor(CurFreqM, Memory(0, 14))
            SetCursor(CurFreqH, Memory(0, 15))
            SetCursor(CurGainL, Memory(0, 16))
            SetCursor(CurGainM, Memory(0, 17))
            SetCursor(CurGainH, Memory(0, 18))
            SetCursor(CurBndwL, Memory(0, 19))
            SetCursor(CurBndwM, Memory(0, 20))
            SetCursor(CurBndwH, Memory(0, 21))

            PlotMyGraph() 'make the graph
        End If
    End Sub

    ''' <summary>
    ''' TX1 is written when MOX becomes checked and TX0 otherwise, on every change, including
    ''' changes made from code.
    ''' </summary>
    Private Sub MoxRadioButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MoxRadioButton.CheckedChanged
        If MoxRadioButton.Checked = True Then
            RS232.WriteLine("TX1")
        Else
            RS232.WriteLine("TX0")
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for VOX, with VX1 and VX0.
    ''' </summary>
    Private Sub VoxButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles VoxButton.CheckedChanged
        If VoxButton.Checked Then
            RS232.WriteLine("VX1")
        Else
            RS232.WriteLine("VX0")
        End If
    End Sub

    ''' <summary>
    ''' The report title carries the current radio model. Selected columns are never printed alone,
    ''' and only selected rows are printed when that box is ticked. Nothing prints if the dialog is
    ''' cancelled.
    ''' </summary>
    Private Sub PrintButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintButton.Click
        ' Define the Report Layout
        reportDrawer.Title = New BlockTitle(CurrentRtx & " Menu list")
        reportDrawer.Header = New BlockHeader()
        reportDrawer.Footer = New BlockFooter()


        gridDrawer.MustCenterHorizontally = chkCenterHor.Checked
        gridDrawer.MustCenterVertically = chkCenterVer.Checked

        gridDrawer.MustFitColumnsToBounds = chkFitColumns.Checked

        gridDrawer.MustPrintSelectedRows = chkSelectedRows.Checked
        gridDrawer.MustPrintSelectedColumns = False

        If (printDialog.ShowDialog(Me) = DialogResult.OK) Then
            ' Print
            PrintDocument.Print()
        End If

    End Sub

    ''' <summary>
    ''' Sets the same layout as PrintButton_Click, so a change to one must be repeated in the other
    ''' to keep preview and print matching.
    ''' </summary>
    Private Sub PrintPreviewButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewButton.Click
        ' Define the Report Layout
        reportDrawer.Title = New BlockTitle(CurrentRtx & " Menu list")
        reportDrawer.Header = New BlockHeader()
        reportDrawer.Footer = New BlockFooter()

        gridDrawer.MustCenterHorizontally = chkCenterHor.Checked
        gridDrawer.MustCenterVertically = chkCenterVer.Checked


        ' You can choose to fit colums to boundaries (size of the docuement within the margins)
        gridDrawer.MustFitColumnsToBounds = chkFitColumns.Checked


        ' Say if you want to print selected rows and/or selected columns if any
        gridDrawer.MustPrintSelectedRows = chkSelectedRows.Checked
        gridDrawer.MustPrintSelectedColumns = False


        PrintPreviewDialog.WindowState = FormWindowState.Maximized
        PrintPreviewDialog.ShowDialog(Me)
        ' Mono's preview leaves its own print controller on the document; Print needs the standard one back.
        PrintDocument.PrintController = New System.Drawing.Printing.StandardPrintController()
    End Sub

    ''' <summary>
    ''' Fills the grid with menu items 1 to SettingMaxMenu, with row 0 as a header naming the radio,
    ''' program version and user. Each item is requested with an EX command and its reply is read
    ''' before the next request, all on the UI thread, so the form is busy for the whole download.
    ''' </summary>
    Private Sub DownloadMenuButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DownloadMenuButton.Click
        Dim ctr As Byte
        Dim RtxValue As String

        ProgressBarMenuRead.Value = 0
        ProgressBarMenuRead.Visible = True
        ' The extra one makes room for header row 0 in the progress count and the grid rows.
        ProgressBarMenuRead.Maximum = SettingMaxMenu + 1

        Dim ComArray(SettingMaxMenu + 1) As String
        Dim CatCount As String = ""

        DataGridView.RowCount = SettingMaxMenu + 1

        ' First build the Header
        YAESUmenu(0).Type = "Master Commander"
        YAESUmenu(0).MenuItem = CurrentRtx

        YAESUmenu(0).Description = "Menu list of " & Now()
        YAESUmenu(0).AvailableValue = "MC v." & Mid(My.Application.Info.Version.ToString, 1, 5)

        YAESUmenu(0).FactoryPreset = "Usr: " & CurUsr

        'Then set The Dummy value
        RtxValue = "      "
        ctr = 0
        ' Row 0 gets the six-space placeholder in RtxValue, since it carries the header rather
        ' than a radio reply.
        AddToTable(ctr, RtxValue)

        'Then fill The table with Rtx data 
        For ctr = 1 To SettingMaxMenu

            ProgressBarMenuRead.Value = ctr

            'Align The Proper Rtx Menu code that fits the decimal upcounting ctr
            If ctr < 10 Then
                ' This builds the EX menu request. Below 10 two zeros are prefixed, so ctr
                ' 7 gives EX007 when 7 is below 10. From 10 to 99 one zero is
                ' prefixed, and from 100 up none, so 105 gives EX105.
                CatCount = "00" & ctr
            End If

            If ctr >= 10 And ctr < 100 Then
                CatCount = "0" & ctr
            End If

            If ctr >= 100 Then
                CatCount = ctr
            End If

            ' The padded number becomes the request, so ctr 42 gives "EX042". The line read back
            ' is stored in ComArray and in grid row ctr.
            CatCount = "EX" & CatCount
            RS232.WriteLine(CatCount)
            RtxValue = RS232.ReadLine
            ComArray(ctr) = RtxValue
            AddToTable(ctr, RtxValue)
        Next

        ' Interpretation applies only to FT 2000 PEP, FT 2000D PEP and FT 9000; other models keep
        ' the raw replies.
        If chkInterpreted.Checked Then
            If CurrentRtx = "FT 2000 PEP" Or CurrentRtx = "FT 2000D PEP" Then Ft2kPepValueToItems()
            If CurrentRtx = "FT 9000" Then Ft9kPepValueToItems()

        End If

        ' Print and export are enabled only after a download has finished.
        ProgressBarMenuRead.Visible = False
        PrintGroupBox.Enabled = True
        ExportGroup.Enabled = True
    End Sub

#End Region ' _Private Sub

End Class
