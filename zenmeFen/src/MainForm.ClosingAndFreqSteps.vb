' Shuts the form down and steps the radio's VFO frequencies over the RS232 serial port. On close,
' with optional confirmation, the code stops the timers and saves the settings. SafeSettingReload
' may then replay stored SettingMenu strings behind a progress form, and PowerDownProcess sends
' shutdown commands and closes the port. Hotkeys are released only if the close goes ahead. Each
' frequency step sends "FA" or "FB", reads one reply line, adds or subtracts a step on the 8
' characters after the two-letter prefix, and writes the result back with the same prefix.
' MainForm_KeyDown maps keypad and navigation keys onto these step methods, which act on whichever
' VFOs their button specs have checked.
Partial Public Class MainForm

    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Win32 hotkey bindings. UnregisterHotKey releases a hotkey only when given the same window
    ''' handle and integer id that were used to register it.
    ''' </summary>
    Public Declare Function UnregisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Int32) As Int32
    Public Declare Function RegisterHotKey Lib "user32" (ByVal hwnd As IntPtr, ByVal id As Int32, ByVal fsModifiers As Int32, ByVal vk As Int32) As Int32

    ''' <summary>
    ''' Highest SettingMenu index replayed by SafeSettingReload, and the progress bar's maximum
    ''' there. As a Byte it holds 0 to 255.
    ''' </summary>
    Dim SettingMaxMenu As Byte
    ''' <summary>
    ''' Last index of the first replayed block, which sends entries 1 to this value. At 0 that loop
    ''' sends nothing.
    ''' </summary>
    Dim PreCatParameters As Byte
    ''' <summary>
    ''' First index of the second replayed block, which runs to SettingMaxMenu. Indices between
    ''' PreCatParameters and this value are not sent: PreCatParameters 20, PostCatParameters 25 and
    ''' SettingMaxMenu 40 send 1-20 and 25-40 and skip 21-24.
    ''' </summary>
    Dim PostCatParameters As Byte

    ''' <summary>
    ''' Both branches run the same shutdown steps in the same order. Only a No answer sets e.Cancel,
    ''' which keeps the form open and, through the check below, leaves every hotkey registered.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If ConfirmExit.Checked = True Then
            If MsgBox("Are you sure ?", MsgBoxStyle.YesNo, "Closing application") = MsgBoxResult.Yes Then
                ' Timers are stopped first because the MsgBox prompt in SafeSettingReload pumps
                ' messages, so live timers could otherwise tick while the port is being used for
                ' the replay and then closed.
                DisableAllTimers()
                ' Settings are written before the reload prompt, so the stored values are saved
                ' even if the replay is declined.
                My.Settings.Save()
                SafeSettingReload()
                PowerDownProcess()
            Else
                '   Cancel the Closing event from closing the form.
                e.Cancel = True
            End If
        Else
            DisableAllTimers()
            My.Settings.Save()
            SafeSettingReload()
            PowerDownProcess()
        End If

        ' e.Cancel is set only by the No answer above, so the hotkeys are released whenever the
        ' form really closes.
        If e.Cancel = False Then
            UnregisterHotKey(Me.Handle, 1)
            UnregisterHotKey(Me.Handle, 2)
            UnregisterHotKey(Me.Handle, 3)
            UnregisterHotKey(Me.Handle, 4)
            UnregisterHotKey(Me.Handle, 5)
            UnregisterHotKey(Me.Handle, 6)
            UnregisterHotKey(Me.Handle, 7)
            UnregisterHotKey(Me.Handle, 8)
            UnregisterHotKey(Me.Handle, 9)

            ' Ids 10 to 20 come from the MYKEYID constants. Each must equal the id used when that
            ' hotkey was registered, or the call releases nothing.
            UnregisterHotKey(Me.Handle, MYKEYID10)
            UnregisterHotKey(Me.Handle, MYKEYID11)
            UnregisterHotKey(Me.Handle, MYKEYID12)
            UnregisterHotKey(Me.Handle, MYKEYID13)
            UnregisterHotKey(Me.Handle, MYKEYID14)
            UnregisterHotKey(Me.Handle, MYKEYID15)
            UnregisterHotKey(Me.Handle, MYKEYID16)
            UnregisterHotKey(Me.Handle, MYKEYID17)
            UnregisterHotKey(Me.Handle, MYKEYID18)
            UnregisterHotKey(Me.Handle, MYKEYID19)
            UnregisterHotKey(Me.Handle, MYKEYID20)
        End If
    End Sub

    ''' <summary>
    ''' Called at the start of both closing paths, before any serial traffic.
    ''' </summary>
    Sub DisableAllTimers()
        TimerRx.Enabled = False
        TimerVoiceRepeat.Enabled = False
        TimerMeters.Enabled = False
        TimerDial.Enabled = False
        TimerRot.Enabled = False
        TimerToPosition.Enabled = False
    End Sub

    ''' <summary>
    ''' Two independent checks. The "AI0"/"PS0" commands need PowerDownPreset and a hidden
    ''' A_Connect, while the port is closed whenever A_Connect is hidden, whatever the preset.
    ''' </summary>
    Sub PowerDownProcess()
        If My.Settings.PowerDownPreset = True AndAlso A_Connect.Visible = False Then
            ' Both buffers are flushed so no leftover reply or queued command gets mixed with the
            ' shutdown commands.
            RS232.DiscardInBuffer()
            RS232.DiscardOutBuffer()

            RS232.WriteLine("AI0")
            ' These sleeps block the UI thread and give the radio time to act on each command
            ' before the next write or the port close. Together they add about 1.9 seconds to
            ' closing.
            System.Threading.Thread.Sleep(1400)
            RS232.WriteLine("PS0")
            System.Threading.Thread.Sleep(500)

        End If

        If A_Connect.Visible = False Then
            RS232.DiscardInBuffer()
            RS232.DiscardOutBuffer()
            RS232.Close()
        End If


    End Sub

    ''' <summary>
    ''' Runs during closing, after settings are saved and before PowerDownProcess closes the port,
    ''' since every write here needs the port open.
    ''' </summary>
    Sub SafeSettingReload()


        If My.Settings.SafeSettingPreset = True AndAlso A_Connect.Visible = False Then
            ' This is asked only when SafeSettingPreset is set and the radio is connected. No
            ' skips the replay and sends nothing. ApplicationStartTime appears only in the prompt
            ' text.
            If MsgBox("Warning : Safe Setting stored. Do you want to reload the RTX setting of " + ApplicationStartTime, MsgBoxStyle.YesNo, "Reload setting") = MsgBoxResult.Yes Then
                PleaseWaitForm.ReloadingLabel.Text = "Reloading RTX setting of " + ApplicationStartTime
                ' The main form is hidden and PleaseWaitForm is forced to repaint, because the
                ' loops below block the UI thread and the wait form would not draw otherwise.
                Me.Hide()
                ' Each loop sets Value to the SettingMenu index just sent, so the bar is full once
                ' index SettingMaxMenu has gone out.
                PleaseWaitForm.ProgressBar1.Maximum = SettingMaxMenu
                PleaseWaitForm.Show()
                PleaseWaitForm.Refresh()

                ' Entries are sent from index 1, so SettingMenu(0) is never replayed.
                For i As Byte = 1 To PreCatParameters
                    RS232.WriteLine(SettingMenu(i))
                    PleaseWaitForm.ProgressBar1.Value = i
                    ' A 10 ms pause after each line paces the writes. Forty lines take at least
                    ' 0.4 seconds plus the write time.
                    System.Threading.Thread.Sleep(10)
                Next

                ' Resumes at PostCatParameters rather than PreCatParameters + 1, leaving out
                ' whatever lies between the two bounds.
                For i As Byte = PostCatParameters To SettingMaxMenu
                    RS232.WriteLine(SettingMenu(i))
                    PleaseWaitForm.ProgressBar1.Value = i
                    System.Threading.Thread.Sleep(10)
                Next
                PleaseWaitForm.ReloadingLabel.Text = "DONE !"
                PleaseWaitForm.ReloadingLabel.Refresh()
                PleaseWaitForm.Refresh()
                ' The "DONE !" text stays visible for 750 ms, then the wait form is hidden and
                ' disposed.
                System.Threading.Thread.Sleep(750)
                PleaseWaitForm.Hide()
                PleaseWaitForm.Dispose()
            End If
        End If

    End Sub


    '********** Frequency Up/Down Process
    Sub FreqUp()
        ' Maps QsyIncDec's index 0-6 to a step of 10 to the power of the index, so index 3 gives
        ' 1000. Any other index, such as -1 with nothing selected, leaves IncSize at 0, and the
        ' frequency just read is written back unchanged.
        Dim IncSize As Integer
        Select Case QsyIncDec.SelectedIndex
            Case 0
                IncSize = 1
            Case 1
                IncSize = 10
            Case 2
                IncSize = 100
            Case 3
                IncSize = 1000
            Case 4
                IncSize = 10000
            Case 5
                IncSize = 100000
            Case 6
                IncSize = 1000000
        End Select
        ' A and B are checked separately. With both checked, each VFO gets its own query, read and
        ' write in turn, A first.
        If ButtonSpecPlusMinusA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            ' ReadLine blocks until a full line arrives or the port's read timeout expires. The
            ' reply is expected to start with the two-letter prefix followed by the frequency
            ' digits.
            Dim radioReply As String = RS232.ReadLine()
            ' Mid takes characters 3 to 10, the 8 digits after the prefix. With the reply
            ' "FA14070000;" and step 1000, Val gives 14070000, plus 1000 is 14071000, and Str
            ' yields " 14071000" with a leading sign space that Trim removes. PadLeft keeps 8
            ' characters, so "FA14071000" is sent.
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) + IncSize)).PadLeft(8, "0"))
        End If
        If ButtonSpecPlusMinusB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) + IncSize)).PadLeft(8, "0"))
        End If
    End Sub
    ''' <summary>
    ''' Same step table and A/B selection as FreqUp, but subtracts. "FA07000000" with step 100 gives
    ''' 6999900, which PadLeft turns into "06999900", so "FA06999900" is sent.
    ''' </summary>
    Sub FreqDown()
        Dim IncSize As Integer
        Select Case QsyIncDec.SelectedIndex
            Case 0
                IncSize = 1
            Case 1
                IncSize = 10
            Case 2
                IncSize = 100
            Case 3
                IncSize = 1000
            Case 4
                IncSize = 10000
            Case 5
                IncSize = 100000
            Case 6
                IncSize = 1000000
        End Select
        If ButtonSpecPlusMinusA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            ' The same parse as in FreqUp, with IncSize subtracted instead of added.
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) - IncSize)).PadLeft(8, "0"))
        End If
        If ButtonSpecPlusMinusB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) - IncSize)).PadLeft(8, "0"))
        End If
    End Sub

    '********** Frequency Up2/Down2 Process
    Sub FreqUp2()
        ' Reads its step from Qsy2IncDec and its VFO choice from the MultDiv button specs, so
        ' these steps are set apart from the ones FreqUp and FreqDown use. MainForm_KeyDown calls
        ' it for keypad multiply.
        Dim IncSize As Integer
        Select Case Qsy2IncDec.SelectedIndex
            Case 0
                IncSize = 1
            Case 1
                IncSize = 10
            Case 2
                IncSize = 100
            Case 3
                IncSize = 1000
            Case 4
                IncSize = 10000
            Case 5
                IncSize = 100000
            Case 6
                IncSize = 1000000
        End Select
        ' Same per-VFO query, read and write sequence as FreqUp, gated here by ButtonSpecMultDivA.
        If ButtonSpecMultDivA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) + IncSize)).PadLeft(8, "0"))
        End If
        If ButtonSpecMultDivB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) + IncSize)).PadLeft(8, "0"))
        End If
    End Sub
    ''' <summary>
    ''' Subtracting counterpart of FreqUp2, sharing its step selector and A/B buttons.
    ''' MainForm_KeyDown calls it for keypad divide.
    ''' </summary>
    Sub FreqDown2()

        Dim IncSize As Integer
        Select Case Qsy2IncDec.SelectedIndex
            Case 0
                IncSize = 1
            Case 1
                IncSize = 10
            Case 2
                IncSize = 100
            Case 3
                IncSize = 1000
            Case 4
                IncSize = 10000
            Case 5
                IncSize = 100000
            Case 6
                IncSize = 1000000
        End Select
        If ButtonSpecMultDivA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) - IncSize)).PadLeft(8, "0"))
        End If
        If ButtonSpecMultDivB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) - IncSize)).PadLeft(8, "0"))
        End If
    End Sub

    ''' <summary>
    ''' Fixed-step variants start here. Each FreqPlusN/FreqMinusN method applies a step of N to
    ''' whichever of VFO A and B is checked on the ButtonSpecVfo buttons, whatever the combo
    ''' selectors hold.
    ''' </summary>
    Sub FreqPlus10()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            ' Reply "FA03500000;" parses to 3500000, plus 10 is 3500010, and the padded result
            ' sends "FA03500010".
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 10)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 10)).PadLeft(8, "0"))
        End If
    End Sub

    Sub FreqMinus10()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 10)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            ' If characters 3 to 10 of the reply are not all digits, Val reads only the leading
            ' digits, or returns 0 when there are none, before the step is applied.
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 10)).PadLeft(8, "0"))
        End If
    End Sub

    ''' <summary>
    ''' A step of 100. No key in MainForm_KeyDown calls it.
    ''' </summary>
    Sub FreqPlus100()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 100)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 100)).PadLeft(8, "0"))
        End If
    End Sub

    Sub FreqMinus100()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 100)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 100)).PadLeft(8, "0"))
        End If
    End Sub

    ''' <summary>
    ''' Reached through MainForm_KeyDown on PageUp. Reply "FB07100000" becomes "FB07101000".
    ''' </summary>
    Sub FreqPlus1000()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 1000)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 1000)).PadLeft(8, "0"))
        End If
    End Sub

    ''' <summary>
    ''' Reached through MainForm_KeyDown on PageDown.
    ''' </summary>
    Sub FreqMinus1000()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 1000)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 1000)).PadLeft(8, "0"))
        End If
    End Sub

    ''' <summary>
    ''' Reached through MainForm_KeyDown on Home. Reply "FA07000000" becomes "FA07010000".
    ''' </summary>
    Sub FreqPlus10000()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 10000)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 10000)).PadLeft(8, "0"))
        End If
    End Sub

    ''' <summary>
    ''' Reached through MainForm_KeyDown on End.
    ''' </summary>
    Sub FreqMinus10000()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 10000)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 10000)).PadLeft(8, "0"))
        End If
    End Sub

    ''' <summary>
    ''' A step of 100000. Reply "FA07000000" becomes "FA07100000".
    ''' </summary>
    Sub FreqPlus100000()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 100000)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 100000)).PadLeft(8, "0"))
        End If
    End Sub

    Sub FreqMinus100000()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 100000)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 100000)).PadLeft(8, "0"))
        End If
    End Sub

    ''' <summary>
    ''' A step of 1000000. Reply "FA07000000" becomes "FA08000000".
    ''' </summary>
    Sub FreqPlus1000000()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 1000000)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 1000000)).PadLeft(8, "0"))
        End If
    End Sub

    Sub FreqMinus1000000()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 1000000)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 1000000)).PadLeft(8, "0"))
        End If
    End Sub

    ''' <summary>
    ''' A step of 10000000. Reply "FA14070000" becomes "FA24070000", still 8 digits.
    ''' </summary>
    Sub FreqPlus10000000()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 10000000)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) + 10000000)).PadLeft(8, "0"))
        End If
    End Sub

    ''' <summary>
    ''' Same read-modify-write as the other fixed steps, subtracting 10000000 from whichever VFOs
    ''' are checked.
    ''' </summary>
    Sub FreqMinus10000000()
        If ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FA")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FA" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 10000000)).PadLeft(8, "0"))
        End If
        If ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked Then
            RS232.WriteLine("FB")  ' Get the current frequency
            Dim radioReply As String = RS232.ReadLine()
            RS232.WriteLine("FB" + Trim(Str(Val(Mid(radioReply, 3, 8)) - 10000000)).PadLeft(8, "0"))
        End If
    End Sub

    ''' <summary>
    ''' Each If tests one key code, so at most one method runs per event. Keypad + and - use the
    ''' QsyIncDec steps, keypad * and / use Qsy2IncDec, Home and End move by 10000, and PageUp and
    ''' PageDown move by 1000. Any other key does nothing here.
    ''' </summary>
    Private Sub MainForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Add Then
            FreqUp()
        End If
        If e.KeyCode = Keys.Subtract Then
            FreqDown()
        End If
        If e.KeyCode = Keys.Multiply Then
            FreqUp2()
        End If
        If e.KeyCode = Keys.Divide Then
            FreqDown2()
        End If
        If e.KeyCode = Keys.Home Then
            FreqPlus10000()
        End If
        If e.KeyCode = Keys.End Then
            FreqMinus10000()
        End If
        If e.KeyCode = Keys.PageUp Then
            FreqPlus1000()
        End If
        If e.KeyCode = Keys.PageDown Then
            FreqMinus1000()
        End If

    End Sub

End Class
