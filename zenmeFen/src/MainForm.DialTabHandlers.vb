' Turns user actions on the setup, dial, memory and clarifier tabs into text commands written line
' by line to the RS232 serial port, and keeps the matching labels in step. Scroll handlers scale
' track bar values and zero-pad them into fixed-width fields, several of them behind command
' prefixes held in the shared fields declared below. The keypad handlers build a digit string in
' DialFreqMaskedTextBox, which DialButtonEnt_Click later pads and sends. The A/B target of that
' send is kept as the back colour of two buttons. Memory and clarifier handlers that need the
' radio's current state write a query, then block on RS232.ReadLine and pick fixed character
' positions out of the reply.
Imports System.Math

Imports System.Runtime.InteropServices
Imports ZedGraph
Imports NGridDrawer
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports ComponentFactory.Krypton.Toolkit
Imports C2DPushGraph
Imports KnobControl.KnobControl
Imports System.IO.Ports
Imports Excel = Microsoft.Office.Interop.Excel
Imports PrintPreviewWithToolStrip

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Command prefixes shared by the scroll handlers below; each handler writes its prefix
    ''' directly in front of a signed or padded value, with no separator.
    ''' </summary>
    Dim CatPktOffset, CatPktCarrier, CatLsbRxCarrier, CatUsbRxCarrier, CatVoxAnti, CatQuickSplitOffset As String

#Region "Vox setup tab code"
    '*****************************************************************************
    '*   *   *   *   *   *   *  Vox Setup Code   *   *   *   *   *   *   * 
    '****************************************************************************

    Private Sub DataDisplayOffsetTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataDisplayOffsetTrackBar.Scroll
        ' Assigning the Integer Value to a String and then comparing it with 0 relies on implicit
        ' conversion both ways; the track bar value is scaled by 10 before sending, so one step is
        ' 10 Hz.
        Dim VarStr As String
        VarStr = DataDisplayOffsetTrackBar.Value

        If VarStr >= 0 Then
            ' Worked values: 5 gives "00" & 50 = "0050", 12 gives "0" & 120 = "0120", 150 gives
            ' "1500"; a value of 0 gives "00" & 0 = "000", one digit shorter than the rest.
            If DataDisplayOffsetTrackBar.Value < 10 Then VarStr = "00" & DataDisplayOffsetTrackBar.Value * 10
            If DataDisplayOffsetTrackBar.Value >= 10 And DataDisplayOffsetTrackBar.Value < 100 Then _
                VarStr = "0" & DataDisplayOffsetTrackBar.Value * 10
            If DataDisplayOffsetTrackBar.Value >= 100 Then VarStr = DataDisplayOffsetTrackBar.Value * 10

            ' The positive branch adds an explicit "+" because the numeric string carries no sign,
            ' for example "+0050".
            RS232.WriteLine(CatPktOffset & "+" & VarStr)
            DataOffsetLabel.Text = "+" & VarStr & " Hz"
        Else
            ' Negative values are built from the absolute value so that the minus sign sits before
            ' the zero padding: -3 gives "-0030" and -25 gives "-0250".
            If DataDisplayOffsetTrackBar.Value > -10 Then VarStr = "-00" & Abs(DataDisplayOffsetTrackBar.Value * 10)
            If DataDisplayOffsetTrackBar.Value <= -10 And DataDisplayOffsetTrackBar.Value > -100 Then _
                VarStr = "-0" & Abs(DataDisplayOffsetTrackBar.Value * 10)
            If DataDisplayOffsetTrackBar.Value <= -100 Then VarStr = "-" & Abs(DataDisplayOffsetTrackBar.Value * 10)
            RS232.WriteLine(CatPktOffset & VarStr)
            DataOffsetLabel.Text = VarStr & " Hz"
        End If
    End Sub

    ''' <summary>
    ''' Uses the same scaling and padding scheme as the data display offset handler, but with the
    ''' CatPktCarrier prefix and its own label.
    ''' </summary>
    Private Sub DataCarrierPointFrequencyTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataCarrierPointFrequencyTrackBar.Scroll
        Dim VarStr As String
        VarStr = DataCarrierPointFrequencyTrackBar.Value

        ' As above, VarStr is numeric text here, so this is a numeric comparison after implicit
        ' conversion.
        If VarStr >= 0 Then
            If DataCarrierPointFrequencyTrackBar.Value < 10 Then VarStr = "00" & DataCarrierPointFrequencyTrackBar.Value * 10
            If DataCarrierPointFrequencyTrackBar.Value >= 10 And DataCarrierPointFrequencyTrackBar.Value < 100 Then _
                VarStr = "0" & DataCarrierPointFrequencyTrackBar.Value * 10
            If DataCarrierPointFrequencyTrackBar.Value >= 100 Then VarStr = DataCarrierPointFrequencyTrackBar.Value * 10

            RS232.WriteLine(CatPktCarrier & "+" & VarStr)
            DataCarrierLabel.Text = "+" & VarStr & " Hz"
        Else
            If DataCarrierPointFrequencyTrackBar.Value > -10 Then VarStr = "-00" & Abs(DataCarrierPointFrequencyTrackBar.Value * 10)
            If DataCarrierPointFrequencyTrackBar.Value <= -10 And DataCarrierPointFrequencyTrackBar.Value > -100 Then _
                VarStr = "-0" & Abs(DataCarrierPointFrequencyTrackBar.Value * 10)
            If DataCarrierPointFrequencyTrackBar.Value <= -100 Then VarStr = "-" & Abs(DataCarrierPointFrequencyTrackBar.Value * 10)
            RS232.WriteLine(CatPktCarrier & VarStr)
            DataCarrierLabel.Text = VarStr & " Hz"
        End If
    End Sub

    ''' <summary>
    ''' Unlike the packet handlers, this one pads to three digits and treats zero separately, always
    ''' sending "+000" for it.
    ''' </summary>
    Private Sub LsbRxCarrierTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles LsbRxCarrierTrackBar.Scroll
        Dim VarStr As String
        VarStr = LsbRxCarrierTrackBar.Value

        If VarStr = 0 Then
            RS232.WriteLine(CatLsbRxCarrier & "+000")
            LsbRxCarrierLabel.Text = "+000 Hz"
        ElseIf VarStr > 0 Then
            ' Worked values: 4 gives "0" & 40 = "040" and is sent as "+040"; 25 gives "250" and is
            ' sent as "+250".
            If LsbRxCarrierTrackBar.Value < 10 Then VarStr = "0" & LsbRxCarrierTrackBar.Value * 10
            If LsbRxCarrierTrackBar.Value >= 10 Then VarStr = LsbRxCarrierTrackBar.Value * 10

            RS232.WriteLine(CatLsbRxCarrier & "+" & VarStr)
            LsbRxCarrierLabel.Text = "+" & VarStr & " Hz"
        Else
            ' Negative values mirror the positive case: -4 gives "-040" and -25 gives "-250".
            If LsbRxCarrierTrackBar.Value > -10 Then VarStr = "-0" & Abs(LsbRxCarrierTrackBar.Value * 10)
            If LsbRxCarrierTrackBar.Value <= -10 Then VarStr = "-" & Abs(LsbRxCarrierTrackBar.Value * 10)
            RS232.WriteLine(CatLsbRxCarrier & VarStr)
            LsbRxCarrierLabel.Text = VarStr & " Hz"
        End If
    End Sub

    ''' <summary>
    ''' Same three-digit scheme as the LSB handler, sent behind the CatUsbRxCarrier prefix.
    ''' </summary>
    Private Sub UsbRxCarrierTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles UsbRxCarrierTrackBar.Scroll
        Dim VarStr As String
        VarStr = UsbRxCarrierTrackBar.Value

        ' Zero is caught first, so the ">= 0" test in the next branch only ever sees positive
        ' values.
        If VarStr = 0 Then
            RS232.WriteLine(CatUsbRxCarrier & "+000")
            UsbRxCarrierLabel.Text = "+000 Hz"
        ElseIf VarStr >= 0 Then
            If UsbRxCarrierTrackBar.Value < 10 Then VarStr = "0" & UsbRxCarrierTrackBar.Value * 10
            If UsbRxCarrierTrackBar.Value >= 10 Then VarStr = UsbRxCarrierTrackBar.Value * 10

            RS232.WriteLine(CatUsbRxCarrier & "+" & VarStr)
            UsbRxCarrierLabel.Text = "+" & VarStr & " Hz"
        Else
            If UsbRxCarrierTrackBar.Value > -10 Then VarStr = "-0" & Abs(UsbRxCarrierTrackBar.Value * 10)
            If UsbRxCarrierTrackBar.Value <= -10 Then VarStr = "-" & Abs(UsbRxCarrierTrackBar.Value * 10)
            RS232.WriteLine(CatUsbRxCarrier & VarStr)
            UsbRxCarrierLabel.Text = VarStr & " Hz"
        End If
    End Sub

    ''' <summary>
    ''' The gain is sent unscaled and padded to three digits, so 7 is sent as "VG007" and the label
    ''' shows "007".
    ''' </summary>
    Private Sub VoxGainTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles VoxGainTrackBar.Scroll
        Dim VarStr As String
        VarStr = VoxGainTrackBar.Value.ToString.PadLeft(3, "0")

        RS232.WriteLine("VG" & VarStr)
        VoxGainLabel.Text = VarStr
    End Sub

    ''' <summary>
    ''' The step size depends on the selected radio: 20 ms per step when CurrentRtx contains "2000"
    ''' after its first character or equals "FT 9000", 10 ms otherwise.
    ''' </summary>
    Private Sub VoxDelayTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles VoxDelayTrackBar.Scroll
        Dim VarStr2 As String
        Dim VarStr3 As String

        ' IndexOf returns -1 when the text is absent and 0 when it starts the string, so "> 0"
        ' only accepts "2000" found after the first character.
        If CurrentRtx.IndexOf("2000") > 0 Or CurrentRtx = "FT 9000" Then
            VoxDelayLabel.Text = VoxDelayTrackBar.Value * 20 & " ms"
            ' Worked value: 15 steps give 300 ms, sent as "VD0300"; on the other branch they give
            ' 150 ms, sent as "VD0150".
            VarStr2 = (VoxDelayTrackBar.Value * 20).ToString.PadLeft(4, "0")
            RS232.WriteLine("VD" & VarStr2)
        Else
            VoxDelayLabel.Text = VoxDelayTrackBar.Value * 10 & " ms"
            VarStr3 = (VoxDelayTrackBar.Value * 10).ToString.PadLeft(4, "0")
            RS232.WriteLine("VD" & VarStr3)
        End If
    End Sub

    ''' <summary>
    ''' Sent unscaled and padded to three digits behind the CatVoxAnti prefix, like the gain
    ''' handler.
    ''' </summary>
    Private Sub VoxAntiTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles VoxAntiTrackBar.Scroll
        Dim VarStr As String
        VarStr = VoxAntiTrackBar.Value.ToString.PadLeft(3, "0")

        RS232.WriteLine(CatVoxAnti & VarStr)
        VoxAntiLabel.Text = VarStr
    End Sub

#End Region

#Region "Main RX setup tab code"
    '*****************************************************************************
    '*   *   *   *   *   *   *  Main Rx Setup Code   *   *   *   *   *   *   * 
    '****************************************************************************

    Private Sub QuickSplitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuickSplitButton.Click
        ' ReadCurrentRtxVfoRxTx is called after the command has been written, so it runs once the
        ' split has been requested.
        RS232.WriteLine("QS")
        ReadCurrentRtxVfoRxTx()
    End Sub

    ''' <summary>
    ''' Each digit button follows the same rule: when the box already holds seven characters, it is
    ''' cleared first, so the next digit starts a new entry instead of being added to a full one.
    ''' </summary>
    Private Sub DialButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButton1.Click
        ' With "1420000" in the box, pressing 1 leaves just "1"; with "142" it leaves "1421".
        If Len(DialFreqMaskedTextBox.Text) = 7 Then

            DialFreqMaskedTextBox.Clear()

        End If
        DialFreqMaskedTextBox.AppendText("1")

    End Sub

    Private Sub DialButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButton2.Click
        If Len(DialFreqMaskedTextBox.Text) = 7 Then

            DialFreqMaskedTextBox.Clear()

        End If
        DialFreqMaskedTextBox.AppendText("2")

    End Sub

    Private Sub DialButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButton3.Click
        If Len(DialFreqMaskedTextBox.Text) = 7 Then

            DialFreqMaskedTextBox.Clear()

        End If
        DialFreqMaskedTextBox.AppendText("3")

    End Sub

    Private Sub DialButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButton4.Click
        If Len(DialFreqMaskedTextBox.Text) = 7 Then

            DialFreqMaskedTextBox.Clear()

        End If
        DialFreqMaskedTextBox.AppendText("4")

    End Sub

    Private Sub DialButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButton5.Click
        If Len(DialFreqMaskedTextBox.Text) = 7 Then

            DialFreqMaskedTextBox.Clear()

        End If
        DialFreqMaskedTextBox.AppendText("5")

    End Sub

    Private Sub DialButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButton6.Click
        If Len(DialFreqMaskedTextBox.Text) = 7 Then

            DialFreqMaskedTextBox.Clear()

        End If
        DialFreqMaskedTextBox.AppendText("6")

    End Sub

    Private Sub DialButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButton7.Click
        If Len(DialFreqMaskedTextBox.Text) = 7 Then

            DialFreqMaskedTextBox.Clear()

        End If
        DialFreqMaskedTextBox.AppendText("7")

    End Sub

    Private Sub DialButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButton8.Click
        If Len(DialFreqMaskedTextBox.Text) = 7 Then

            DialFreqMaskedTextBox.Clear()

        End If
        DialFreqMaskedTextBox.AppendText("8")

    End Sub

    Private Sub DialButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButton9.Click
        If Len(DialFreqMaskedTextBox.Text) = 7 Then

            DialFreqMaskedTextBox.Clear()

        End If
        DialFreqMaskedTextBox.AppendText("9")

    End Sub

    ''' <summary>
    ''' The zero button shares the same rule, so a leading zero can be typed as the first digit of
    ''' an entry.
    ''' </summary>
    Private Sub DialButton0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButton0.Click
        If Len(DialFreqMaskedTextBox.Text) = 7 Then

            DialFreqMaskedTextBox.Clear()

        End If
        DialFreqMaskedTextBox.AppendText("0")

    End Sub

    'Send the buffer as a frequency to the FT900
    Private Sub DialButtonEnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButtonEnt.Click
        ' Reads the keypad entry, turns it into an eight-digit frequency field and writes it
        ' behind FA or FB; entries that reach 52000000 or more are cleared rather than sent.
        Dim freq As String
        Dim Len As Byte
        ' Template for short entries: typed digits overwrite its leftmost characters and the
        ' remaining zeros fill the field on the right.
        freq = "00000000"
        Dim CAT As String

        ' The A/B choice is read from the back colour that DialButtonA_Click and DialButtonB_Click
        ' set, so LightBlue on button A selects FA and anything else selects FB.
        If DialButtonA.BackColor = Color.LightBlue Then
            CAT = "FA"
        Else
            CAT = "FB"
        End If
        Len = DialFreqMaskedTextBox.Text.Length
        ' An empty box returns without sending anything.
        If Len > 0 Then
            If Len < 7 Then

                ' The Mid statement writes the typed digits over the start of freq: "14" turns
                ' "00000000" into "14000000".
                Mid(freq, 1, Len) = DialFreqMaskedTextBox.Text
                ' Val reads the padded digits as a number, so "14000000" passes the check and is
                ' sent as "FA14000000".
                If Val(freq) < 52000000 Then
                    ' The box is rewritten with the first seven digits of the padded string, as a
                    ' full seven-digit entry would show it.
                    DialFreqMaskedTextBox.Text = freq.Substring(0, 7)
                    RS232.WriteLine(CAT & freq)
                Else
                    ' A padded value at or above the limit clears the box and returns without
                    ' writing to the port.
                    DialFreqMaskedTextBox.Clear()
                    Return

                End If
            Else
                ' Seven typed digits are completed to eight by appending "0": "1420000" becomes
                ' "14200000" and is sent, while "7074000" becomes "70740000", fails the check and
                ' clears the box.
                If Val(DialFreqMaskedTextBox.Text + "0") < 52000000 Then
                    RS232.WriteLine(CAT & DialFreqMaskedTextBox.Text + "0")
                Else
                    DialFreqMaskedTextBox.Clear()
                End If
            End If
        Else
            Return
        End If


    End Sub

    'Clear the dial cursor and freq buffer

    Private Sub DialButtonClr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButtonClr.Click
        DialFreqMaskedTextBox.Clear()

    End Sub

    'If the backspace button is clicked and the string is at least 1 char, the
    'last char is removed from the string and the resulting string is copied back into the MaskedTextBox,
    'returning an image with the last char dropped.
    Private Sub DialButtonBkspc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButtonBkspc.Click

        ' The length check keeps Remove from being called with index -1 on an empty box.
        If DialFreqMaskedTextBox.Text.Length > 0 Then
            DialFreqMaskedTextBox.Text = DialFreqMaskedTextBox.Text.Remove(DialFreqMaskedTextBox.Text.Length - 1, 1)
        End If
    End Sub

    'These two buttons toggle a backcolor to give the impression of a physical switch toggling frm 
    'one state to the other, and reducing inadvertant RTX freq errors.
    Private Sub DialButtonA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButtonA.Click
        ' DialButtonEnt_Click tests for LightBlue on this button, so these colour values decide
        ' which command is used.
        DialButtonA.BackColor = Color.LightBlue
        DialButtonB.BackColor = Color.White
    End Sub

    Private Sub DialButtonB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DialButtonB.Click
        DialButtonA.BackColor = Color.White
        DialButtonB.BackColor = Color.LightBlue
    End Sub


    'These buttons generate the commands to change band selection on the FT900

    Private Sub BandSelButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSelButton1.Click
        RS232.WriteLine("BS00")
    End Sub

    Private Sub BandSelButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSelButton2.Click
        RS232.WriteLine("BS01")
    End Sub

    Private Sub BandSelButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSelButton3.Click
        RS232.WriteLine("BS03")
    End Sub

    Private Sub BandSelButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSelButton4.Click
        RS232.WriteLine("BS04")
    End Sub

    Private Sub BandSelButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSelButton5.Click
        RS232.WriteLine("BS05")
    End Sub

    Private Sub BandSelButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSelButton6.Click
        RS232.WriteLine("BS06")
    End Sub

    Private Sub BandSelButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSelButton7.Click
        RS232.WriteLine("BS07")
    End Sub

    Private Sub BandSelButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSelButton8.Click
        RS232.WriteLine("BS08")
    End Sub

    Private Sub BandSelButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSelButton9.Click
        RS232.WriteLine("BS09")
    End Sub

    Private Sub BandSelButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandSelButton10.Click
        RS232.WriteLine("BS10")
    End Sub

    Private Sub BandGenButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BandGenButton.Click
        RS232.WriteLine("BS11")
    End Sub

    ''' <summary>
    ''' Each index first writes MD05 and then a fixed FA frequency string, so the mode command
    ''' always comes before the frequency command; any index outside 0 to 15, such as -1 when
    ''' nothing is selected, sends nothing.
    ''' </summary>
    Private Sub AmSwlComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmSwlComboBox.SelectedIndexChanged

        Select Case AmSwlComboBox.SelectedIndex

            Case 0
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA00150000")

            Case 1
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA00530000")

            Case 2
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA02300000")

            Case 3
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA03300000")

            Case 4
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA03900000")

            Case 5
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA04750000")

            Case 6
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA05730000")

            Case 7
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA07200000")

            Case 8
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA09400000")

            Case 9
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA11600000")

            Case 10
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA13570000")

            Case 11
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA15030000")

            Case 12
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA17480000")

            Case 13
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA18900000")

            Case 14
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA21450000")

            Case 15
                RS232.WriteLine("MD05")
                RS232.WriteLine("FA25670000")

        End Select

    End Sub

    ''' <summary>
    ''' TS1 is written on press and TS0 on release, so the state lasts only while the mouse button
    ''' is held on this control.
    ''' </summary>
    Private Sub TxWatchButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxWatchButton.MouseDown
        RS232.WriteLine("TS1")
    End Sub

    Private Sub TxWatchButton_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TxWatchButton.MouseUp
        RS232.WriteLine("TS0")
    End Sub

    ''' <summary>
    ''' The offset is sent unscaled, padded to two digits: 5 is sent as "+05", 12 as "+12", -5 as
    ''' "-05" and -12 as "-12".
    ''' </summary>
    Private Sub QuickSplitTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuickSplitTrackBar.Scroll
        Dim VarStr As String
        VarStr = QuickSplitTrackBar.Value

        If VarStr >= 0 Then
            If QuickSplitTrackBar.Value < 10 Then VarStr = "0" & VarStr

            RS232.WriteLine(CatQuickSplitOffset & "+" & VarStr)
            ' The label shows the raw track bar value without padding, so 5 reads "+5 KHz" while
            ' "+05" is sent.
            SplitLabel.Text = "+" & QuickSplitTrackBar.Value & " KHz"
        Else
            ' Val turns the numeric text back into a number so that Abs can strip the sign before
            ' the "-0" or "-" prefix is added.
            If QuickSplitTrackBar.Value > -10 Then VarStr = "-0" & Abs(Val(VarStr))
            If QuickSplitTrackBar.Value <= -10 Then VarStr = "-" & Abs(Val(VarStr))
            RS232.WriteLine(CatQuickSplitOffset & VarStr)
            SplitLabel.Text = QuickSplitTrackBar.Value & " KHz"
        End If

    End Sub
#End Region

#Region "PreCom plot context menu code"
    '**************************************************
    ' Populate a custom context menu for the graph
    '**************************************************

    Private Sub SwrGraphControl_ContextMenuBuilder(ByVal sender As ZedGraphControl, _
                ByVal menuStrip As ContextMenuStrip, ByVal mousePt As Point, _
                ByVal objState As ZedGraphControl.ContextMenuObjectState) Handles SwrGraphControl.ContextMenuBuilder

        ' toggle tracking
        Dim tagItem As New ToolStripMenuItem
        ' The Name and Tag give the item the same "swrplot" identifier, and its Click is routed to
        ' EnableTracking.
        tagItem.Name = "swrplot"
        tagItem.Tag = "swrplot"


        AddHandler tagItem.Click, AddressOf Me.EnableTracking

        ' remove show_val option
        For Each item As ToolStripMenuItem In menuStrip.Items
            ' DirectCast requires each Tag to be a String or Nothing; an item whose Tag is Nothing
            ' simply does not match.
            If DirectCast(item.Tag, String) = "show_val" Then
                menuStrip.Items.Remove(item)
                Exit For
            End If
        Next

        ' remove page setup
        For Each item As ToolStripMenuItem In menuStrip.Items
            If DirectCast(item.Tag, String) = "page_setup" Then
                menuStrip.Items.Remove(item)
                Exit For
            End If
        Next

        ' Removes the entry tagged "print", in the same way as the page setup loop above.
        For Each item As ToolStripMenuItem In menuStrip.Items
            If DirectCast(item.Tag, String) = "print" Then
                menuStrip.Items.Remove(item)
                Exit For
            End If
        Next


        ' remove un-zoom
        For Each item As ToolStripMenuItem In menuStrip.Items
            If DirectCast(item.Tag, String) = "un-zoom" Then
                menuStrip.Items.Remove(item)
                Exit For
            End If
        Next

    End Sub

#End Region

#Region "Memory Tab Code"

    'Copy Rx A to Rx B.
    Private Sub VfoAtoVfoBbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VfoAtoVfoBbutton.Click
        ' A single fixed command; the radio performs the copy, and no display here is updated.
        RS232.WriteLine("AB")
    End Sub

    Private Sub SwapVfoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwapVfoButton.Click
        RS232.WriteLine("SV")
    End Sub


    Private Sub VfoBtoVfoAbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VfoBtoVfoAbutton.Click
        ' The B to A copy goes through CopyRxBtoRxA rather than a direct write here.
        CopyRxBtoRxA()
    End Sub

    'This copies the current VFO to memory
    Private Sub VfoAtoMemoryButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VfoAtoMemoryButton.Click
        RS232.WriteLine("AM")
    End Sub


    Private Sub MemoryToVfoAButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoryToVfoAButton.Click
        RS232.WriteLine("MA")

    End Sub

    Private Sub MemoryUpButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoryUpButton.Click
        ' CH0 and CH1 step the memory channel on the radio; the MemoryChannel control is not
        ' changed by these buttons.
        RS232.WriteLine("CH0")

    End Sub

    Private Sub MemoryDownButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoryDownButton.Click
        RS232.WriteLine("CH1")

    End Sub

    ''' <summary>
    ''' Knob moves are passed on to MemoryChannel only while A_TabControl is visible;
    ''' MemoryChannel_ValueChanged then assigns the same value back to the knob, so the two handlers
    ''' echo one number between them.
    ''' </summary>
    Private Sub MemoryChannelKnob_ValueChanged(ByVal ValueChangedEventHandler As Object) Handles MemoryChannelKnob.ValueChanged
        If A_TabControl.Visible Then
            MemoryChannel.Value = MemoryChannelKnob.Value
        End If
    End Sub

    Private Sub MemoryChannel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoryChannel.ValueChanged
        Dim ModeCode, VarStr As String

        ' With no radio selected, the handler returns before touching the port, so nothing blocks
        ' on ReadLine.
        If CurrentRtx = "" Then Return
        'give knob channel when channel value changes
        MemoryChannelKnob.Value = MemoryChannel.Value
        'QUERY MEMORY SLOT
        'Reads the freq/mode the FT900 uses in response to a "MR###" command for the channel number.
        RS232.WriteLine("MR" & MemoryChannel.Value.ToString.PadLeft(3, "0"))

        'Read Freq - FT900 is supposed to send a Freq string as Response
        VarStr = RS232.ReadLine
        ' Characters 6-7, 8-10 and 11-12 of the reply are joined with dots; Mid returns empty text
        ' past the end of a short reply, which is what produces the ".." tested next.
        MemFreqLabel.Text = Mid(VarStr, 6, 2) & "." & Mid(VarStr, 8, 3) & "." & Mid(VarStr, 11, 2)
        'Clear the MemFreqLabel if the FT900 has a blank in memory
        If MemFreqLabel.Text = ".." Then MemFreqLabel.Text = ""
        'Don't attempt to read the Mode if the label looks blank
        If Not MemFreqLabel.Text = "" Then

            ' Character 21 of the reply holds a one-character mode code, mapped below to a label;
            ' any code not listed leaves MemModeLabel as it was.
            ModeCode = Mid(VarStr, 21, 1)
            Select Case ModeCode
                Case "1"
                    MemModeLabel.Text = "Lsb"
                Case "2"
                    MemModeLabel.Text = "Usb"
                Case "3"
                    MemModeLabel.Text = "Cw"
                Case "4"
                    MemModeLabel.Text = "Fm"
                Case "5"
                    MemModeLabel.Text = "Am"
                Case "6"
                    MemModeLabel.Text = "Rtty-L"
                Case "7"
                    MemModeLabel.Text = "Cw-R"
                Case "8"
                    MemModeLabel.Text = "Pkt-L"
                Case "9"
                    MemModeLabel.Text = "Rtty-U"
                Case "A"
                    MemModeLabel.Text = "Pkt-Fm"
                Case "B"
                    MemModeLabel.Text = "Fm-N"
                Case "C"
                    MemModeLabel.Text = "Pkt-U"

            End Select
        Else
            MemModeLabel.Text = ""
        End If

    End Sub

    'Write the current Receiver Image to the Memory slot selected by the Memory columns
    'The current VFO Mode and Freq is captured and written to the memory channel.
    Private Sub MemoryWriteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MemoryWriteButton.Click
        ' Copies the radio's current state into the selected memory slot by reusing part of the IF
        ' reply as the body of the MW command.
        Dim cmd, rcv As String

        'Query current image
        RS232.WriteLine("IF")
        'Read current image
        rcv = RS232.ReadLine
        ' Takes 21 characters starting at position 6 of the IF reply; Mid returns fewer if the
        ' reply is shorter.
        cmd = Mid(rcv, 6, 21)

        ' For channel 7 the line starts "MW007", followed directly by the 21 characters taken from
        ' the reply.
        RS232.WriteLine("MW" & MemoryChannel.Value.ToString.PadLeft(3, "0") & cmd)
        Return

    End Sub

    Private Sub QSbutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QSbutton.Click

        RS232.WriteLine("QI")
        Return

    End Sub

    Private Sub QRutton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QRutton.Click

        RS232.WriteLine("QR")
        Return

    End Sub

#End Region

#Region "FT900 Clarifier Related"
    Private Sub ClearClarButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearClarButton.Click

        ' The track bar and label are reset along with the RC command, so the display shows the
        ' same zero offset that was requested.
        RS232.WriteLine("RC")
        ClarTrackBar.Value = 0
        ClarOffsetLabel.Text = "0 Hz"

    End Sub

    ''' <summary>
    ''' Moves the clarifier by the difference between the radio's reported offset and the track bar
    ''' position, rather than sending an absolute value.
    ''' </summary>
    Private Sub ClarTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClarTrackBar.Scroll
        Dim VarStr As String = "0000"
        Dim vclartemp As Integer
        Dim Str1 As String

        RS232.WriteLine("IF")
        Str1 = RS232.ReadLine

        ' Five characters from position 14 of the IF reply are read as the current offset; Val
        ' accepts a leading sign, so "+0100" reads as 100.
        Dim varStr1 As String = Mid(Str1, 14, 5)
        ' Worked values: a reported 100 with the track bar at 40 gives 60, sent as "RD0060"; with
        ' the track bar at 150 it gives -50, sent as "RU0050".
        vclartemp = Val(varStr1) - ClarTrackBar.Value

        If vclartemp > 0 Then
            vclartemp = Abs(vclartemp)
            RS232.WriteLine("RD" & vclartemp.ToString.PadLeft(4, "0"))
        Else
            ' A difference of zero also takes this branch and writes "RU0000".
            vclartemp = Abs(vclartemp)
            RS232.WriteLine("RU" & vclartemp.ToString.PadLeft(4, "0"))
        End If

        ClarOffsetLabel.Text = ClarTrackBar.Value & " Hz"

    End Sub

    Private Sub ClarDecButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClarDecButton.Click
        ' The one-step command is written whether or not the track bar can move; the bound check
        ' keeps the track bar value at or above -9999.
        RS232.WriteLine("RD0001")
        If ClarTrackBar.Value > -9999 Then ClarTrackBar.Value -= 1
        ClarOffsetLabel.Text = ClarTrackBar.Value & " Hz"

    End Sub

    Private Sub ClarIncButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClarIncButton.Click
        ' Mirrors the decrement button: "RU0001" is always written, and the track bar stops at
        ' 9999.
        RS232.WriteLine("RU0001")
        If ClarTrackBar.Value < 9999 Then ClarTrackBar.Value += 1
        ClarOffsetLabel.Text = ClarTrackBar.Value & " Hz"

    End Sub


#End Region


End Class
