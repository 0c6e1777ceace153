' Partial MainForm code that reacts to controls on several tabs: an internet check that opens the
' web panels, global hot key registration saved to settings, CAT commands sent over the RS232 link
' when audio or DSP buttons change, CB channel tuning, and the SWR sweep limits and trace
' selection. Most handlers turn a button group's CheckedIndex into a command string or a shared
' field such as EncoderStep, TraceAcat or TraceBcat, which other parts of the form then use. The
' radio handlers read CurrentRtx, and the hot key register button works only once
' EnableHotKeyAssign has enabled it.
Option Explicit On
Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Delegate type taking a Byte position and a Byte maximum scale; it is declared here so form
    ''' code can bind a progress update to a method with that signature.
    ''' </summary>
    Public Delegate Sub SetProgBarOnForm(ByVal pos As Byte, ByVal maxscale As Byte)
    ''' <summary>
    ''' Delegate type taking one frequency string, matching a method that writes that text onto the
    ''' form.
    ''' </summary>
    Public Delegate Sub SetFmFreqOnForm(ByVal Frq As String)

#Region " CONNECTION TAB HANDLER"
    ''' <summary>
    ''' Asks for confirmation first, then reads InternetAccess.Checked as the state the user just
    ''' chose, either turning on the web panels after a ping or turning them off again.
    ''' </summary>
    Private Sub InternetAccess_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles InternetAccess.Click
        Dim AnswerforInternetQuestion As Integer
        ' A No answer puts the checkbox back to its previous state and leaves the panels and
        ' browser as they are.
        AnswerforInternetQuestion = MsgBox("This portion of Master Commander requires an active internet connection, are you connected to the internet?", MsgBoxStyle.YesNo, "Warning")
        If AnswerforInternetQuestion = MsgBoxResult.Yes Then
            If InternetAccess.Checked = True Then
                CheckInternetLabel.Text = "Checking connection" & vbCrLf & "with mic-archive.example"
                CheckInternetLabel.Visible = True
                CheckInternetLabel.Refresh()
                Try
                    ' My.Computer.Network.Ping takes a host name and a timeout in milliseconds, so
                    ' 8080 here is how long to wait. The call blocks the UI thread, which is why
                    ' the label is refreshed by hand before and after it.
                    Dim Reply As Boolean = My.Computer.Network.Ping("www.mic-archive.example", 8080)
                    If Reply = True Then
                        CheckInternetLabel.Text = "Server pinged successfully."
                        CheckInternetLabel.Refresh()
                    Else
                        CheckInternetLabel.Text = "Connection problems."
                        CheckInternetLabel.Refresh()
                        MsgBox("Ping request timed out. We may have some problems.")
                    End If
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
                ' This runs after the Try block whatever the ping returned, so a timeout or
                ' exception only warns the user and the panels and browser still open.
                MicToFt2kGroup.Enabled = True
                OpenFT2Kweb.Visible = True
                WebMicListGroup.Enabled = True
                WebBrowser1.Visible = True
                WebBrowser1.Navigate("www.mic-archive.example")
                ExperimentLabel.Visible = True
            Else
                MicToFt2kGroup.Enabled = False
                OpenFT2Kweb.Visible = False
                WebMicListGroup.Enabled = False
                WebBrowser1.Visible = False
                ' Navigating to an empty address and then stopping leaves the hidden browser with
                ' no page loading.
                WebBrowser1.Navigate("")
                WebBrowser1.Stop()
                ExperimentLabel.Visible = False
            End If
            ' The status label is shown only while the check runs and is hidden again on both the
            ' checked and unchecked paths.
            CheckInternetLabel.Visible = False
        Else
            ' Because the click has already flipped the checkbox, toggling it once undoes the
            ' user's change exactly.
            InternetAccess.Checked = Not InternetAccess.Checked
        End If
    End Sub
#End Region

#Region " VITUAL KEYS HANDLER"
    ''' <summary>
    ''' Builds each slot's modifier mask from its three checkboxes, registers the chosen key against
    ''' this form's Handle under that slot's id, and then saves every slot's combo index to
    ''' settings.
    ''' </summary>
    Private Sub SysHotKeysReg_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles SysHotKeysReg.Click
        Dim tempHotKey As String = "--,A ,B ,C ,D ,E ,F ,G ,H ,I ,J ,K ,L ,M ,N ,O ,P ,Q ,R ,S ,T ,U ,V ,W ,X ,Y ,Z ,PA"
        ' Each entry lines up with a VK combo index, so index 0 gives "00" (no key) and index 1
        ' gives "65". If the combo lists are reordered, this string has to change with them.
        tempHotKey = "00,65,66,67,68,69,70,71,72,73,74,75,76,77,78,79,80,81,82,83,84,85,86,87,88,89,90,19"
        ' Val turns the chosen entry into a number; for example VK3 at index 3 gives "67", which
        ' becomes 67.
        Dim VkArray As String() = tempHotKey.Split(","c)

        Dim tempMod As Integer
        Dim tempScreen As String

        ' Modifier bits add up to a mask: Alt 1, Control 2 and Win 8, as in the Win32
        ' RegisterHotKey flags. For example Control plus Win gives 2 + 8 = 10, and all three give
        ' 11.
        tempMod = 0
        If M1C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M1W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M1A.Checked = True Then
            tempMod = tempMod + 1
        End If
        ' Index 0 is the "--" entry, so a slot set to none is not registered. The And here
        ' evaluates both sides, which is harmless because neither side has side effects.
        If VK1.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, 1, tempMod, Val(VkArray(VK1.SelectedIndex)))
        End If

        tempMod = 0
        If M2C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M2W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M2A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK2.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, 2, tempMod, Val(VkArray(VK2.SelectedIndex)))
        End If

        tempMod = 0
        If M3C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M3W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M3A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK3.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, 3, tempMod, Val(VkArray(VK3.SelectedIndex)))
        End If

        tempMod = 0
        If M4C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M4W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M4A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK4.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, 4, tempMod, Val(VkArray(VK4.SelectedIndex)))
        End If

        tempMod = 0
        If M5C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M5W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M5A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK5.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, 5, tempMod, Val(VkArray(VK5.SelectedIndex)))
        End If

        tempMod = 0
        If M6C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M6W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M6A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK6.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, 6, tempMod, Val(VkArray(VK6.SelectedIndex)))
        End If

        tempMod = 0
        If M7C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M7W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M7A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK7.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, 7, tempMod, Val(VkArray(VK7.SelectedIndex)))
        End If

        tempMod = 0
        If M8C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M8W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M8A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK8.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, 8, tempMod, Val(VkArray(VK8.SelectedIndex)))
        End If

        tempMod = 0
        If M9C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M9W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M9A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK9.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, 9, tempMod, Val(VkArray(VK9.SelectedIndex)))
        End If

        tempMod = 0
        If M10C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M10W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M10A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK10.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            ' Slots from ten on use the MYKEYID constants as their ids instead of literal numbers,
            ' so those ids are defined outside this method.
            RegisterHotKey(Handle, MYKEYID10, tempMod, Val(VkArray(VK10.SelectedIndex)))
        End If

        tempMod = 0
        If M11C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M11W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M11A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK11.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, MYKEYID11, tempMod, Val(VkArray(VK11.SelectedIndex)))
        End If

        tempMod = 0
        If M12C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M12W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M12A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK12.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, MYKEYID12, tempMod, Val(VkArray(VK12.SelectedIndex)))
        End If

        tempMod = 0
        If M13C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M13W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M13A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK13.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, MYKEYID13, tempMod, Val(VkArray(VK13.SelectedIndex)))
        End If

        tempMod = 0
        If M14C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M14W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M14A.Checked = True Then
            tempMod = tempMod + 1
        End If

        tempMod = 0
        If M15C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M15W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M15A.Checked = True Then
            tempMod = tempMod + 1
        End If

        tempMod = 0
        If M16C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M16W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M16A.Checked = True Then
            tempMod = tempMod + 1
        End If

        tempMod = 0
        If M17C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M17W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M17A.Checked = True Then
            tempMod = tempMod + 1
        End If

        tempMod = 0
        If M18C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M18W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M18A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK18.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, MYKEYID18, tempMod, Val(VkArray(VK18.SelectedIndex)))
        End If

        tempMod = 0
        If M19C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M19W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M19A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK19.SelectedIndex <> 0 And EnableHotKeyAssign.Checked = True Then
            RegisterHotKey(Handle, MYKEYID19, tempMod, Val(VkArray(VK19.SelectedIndex)))
        End If

        tempMod = 0
        If M20C.Checked = True Then
            tempMod = tempMod + 2
        End If
        If M20W.Checked = True Then
            tempMod = tempMod + 8
        End If
        If M20A.Checked = True Then
            tempMod = tempMod + 1
        End If
        If VK20.SelectedIndex <> 0 Then
            RegisterHotKey(Handle, MYKEYID20, tempMod, Val(VkArray(VK20.SelectedIndex)))
        End If

        ' The saved text is "MC" followed by the 20 combo indices in slot order, separated by
        ' commas. For example, all slots at none give "MC,0,0,...,0". It stores indices rather
        ' than key codes, so the meaning depends on the combo list order.
        tempScreen = ""
        tempScreen = "MC" & ","
        tempScreen = tempScreen & VK1.SelectedIndex & ","
        tempScreen = tempScreen & VK2.SelectedIndex & ","
        tempScreen = tempScreen & VK3.SelectedIndex & ","
        tempScreen = tempScreen & VK4.SelectedIndex & ","
        tempScreen = tempScreen & VK5.SelectedIndex & ","
        tempScreen = tempScreen & VK6.SelectedIndex & ","
        tempScreen = tempScreen & VK7.SelectedIndex & ","
        tempScreen = tempScreen & VK8.SelectedIndex & ","
        tempScreen = tempScreen & VK9.SelectedIndex & ","
        tempScreen = tempScreen & VK10.SelectedIndex & ","
        tempScreen = tempScreen & VK11.SelectedIndex & ","
        tempScreen = tempScreen & VK12.SelectedIndex & ","
        tempScreen = tempScreen & VK13.SelectedIndex & ","
        tempScreen = tempScreen & VK14.SelectedIndex & ","
        tempScreen = tempScreen & VK15.SelectedIndex & ","
        tempScreen = tempScreen & VK16.SelectedIndex & ","
        tempScreen = tempScreen & VK17.SelectedIndex & ","
        tempScreen = tempScreen & VK18.SelectedIndex & ","
        tempScreen = tempScreen & VK19.SelectedIndex & ","
        tempScreen = tempScreen & VK20.SelectedIndex

        ' Only the key choices are saved here, not the modifier checkboxes.
        My.Settings.VirtualKeysSet = tempScreen
    End Sub
#End Region

#Region " AUDIO TAB HANDLER"
    ''' <summary>
    ''' Sends the CAT command prefix followed by the checked button's index as one digit, so button
    ''' 2 sends CatAfskDspShape &amp; "2". If no button is checked, no Case matches and nothing is
    ''' written.
    ''' </summary>
    Private Sub AFSKdspSlopeSet_CheckedButtonChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles AFSKdspSlopeSet.CheckedButtonChanged
        Select Case AFSKdspSlopeSet.CheckedIndex
            Case 0
                RS232.WriteLine(CatAfskDspShape & "0")
            Case 1
                RS232.WriteLine(CatAfskDspShape & "1")
            Case 2
                RS232.WriteLine(CatAfskDspShape & "2")
        End Select
    End Sub

    ''' <summary>
    ''' The audio handlers from here down use the same pattern with two buttons, so adding a button
    ''' to any of these groups needs a matching Case, or its index is never sent.
    ''' </summary>
    Private Sub AFSKdspShapeSet_CheckedButtonChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles AFSKdspShapeSet.CheckedButtonChanged
        Select Case AFSKdspShapeSet.CheckedIndex
            Case 0
                RS232.WriteLine(CatAfskDspCaracter & "0")
            Case 1
                RS232.WriteLine(CatAfskDspCaracter & "1")
        End Select
    End Sub

    Private Sub OutBfRx_CheckedButtonChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles OutBfRx.CheckedButtonChanged
        Select Case OutBfRx.CheckedIndex
            Case 0
                RS232.WriteLine(CatDataOutRx & "0")
            Case 1
                RS232.WriteLine(CatDataOutRx & "1")
        End Select
    End Sub

    Private Sub RTTYdspSlopeSet_CheckedButtonChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles RTTYdspSlopeSet.CheckedButtonChanged
        Select Case RTTYdspSlopeSet.CheckedIndex
            Case 0
                RS232.WriteLine(CatRttyDspShape & "0")
            Case 1
                RS232.WriteLine(CatRttyDspShape & "1")
            Case 2
                RS232.WriteLine(CatRttyDspShape & "2")
        End Select
    End Sub

    Private Sub RTTYdspShapeSet_CheckedButtonChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles RTTYdspShapeSet.CheckedButtonChanged
        Select Case RTTYdspShapeSet.CheckedIndex
            Case 0
                RS232.WriteLine(CatRttyDspCaracter & "0")
            Case 1
                RS232.WriteLine(CatRttyDspCaracter & "1")
        End Select
    End Sub

    Private Sub RttyRxBfOut_CheckedButtonChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles RttyRxBfOut.CheckedButtonChanged
        Select Case RttyRxBfOut.CheckedIndex
            Case 0
                RS232.WriteLine(CatRttyOutRx & "0")
            Case 1
                RS232.WriteLine(CatRttyOutRx & "1")
        End Select
    End Sub

    Private Sub VoxSourceSet_CheckedButtonChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles VoxSourceSet.CheckedButtonChanged
        Select Case VoxSourceSet.CheckedIndex
            Case 0
                RS232.WriteLine(CatVoxOperation & "0")
            Case 1
                RS232.WriteLine(CatVoxOperation & "1")
        End Select
    End Sub
#End Region

#Region " AM TAB HANDLER"
    ''' <summary>
    ''' Retunes the selected VFO to the frequency stored for the current channel and bank, so it
    ''' runs again whenever the bank changes.
    ''' </summary>
    Private Sub CbChannels_ValueChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles CbChannels.ValueChanged
        Dim VfoOut As String
        ' An empty CurrentRtx means no radio is set, so nothing is written to the port.
        If CurrentRtx = "" Then
            Exit Sub
        End If
        VfoOut = ""
        Select Case CbVfoSet.CheckedIndex
            Case 0
                VfoOut = "FA"
            Case 1
                VfoOut = "FB"
        End Select
        ' CbFreq is indexed by channel value and bank index. Three zero digits are appended to its
        ' entry before the command is sent on the FA or FB line.
        RS232.WriteLine(VfoOut & CbFreq(CbChannels.Value, CbBankSet.CheckedIndex) & "000")
    End Sub

    Private Sub CbBankSet_CheckedButtonChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles CbBankSet.CheckedButtonChanged
        ' The handler ignores sender and e, so calling it with Nothing resends the current channel
        ' using the newly chosen bank.
        CbChannels_ValueChanged(Nothing, Nothing)
    End Sub

    Private Sub AmCbButton_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles AmCbButton.Click
        ' The CB and shortwave groups are enabled only while their own mode button is checked.
        CbGroupBox.Enabled = AmCbButton.Checked
    End Sub

    Private Sub AmSwlButton_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles AmSwlButton.Click
        BclGroupBox.Enabled = AmSwlButton.Checked
    End Sub
#End Region

#Region " SWR METER TAB HANDLER"

    ''' <summary>
    ''' Steps the MHz field up, wrapping from 54 to 1 and padding to two digits, so "09" becomes
    ''' "10" and "54" becomes "01".
    ''' </summary>
    Private Sub CustSwrMhzUp_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles CustSwrMhzUp.Click
        Dim tStr As String
        Dim tVal As Integer = Val(CustSwrMhz.Text)
        tVal = tVal + 1
        If tVal = 55 Then
            tVal = 1
        End If
        tStr = tVal
        CustSwrMhz.Text = tStr.PadLeft(2, "0"c)
    End Sub

    Private Sub CustSwrMhzDown_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles CustSwrMhzDown.Click
        Dim tStr As String
        Dim tVal As Integer = Val(CustSwrMhz.Text)
        tVal = tVal - 1
        ' Stepping down from 1 wraps to 54, the top of the range the up button uses.
        If tVal = 0 Then
            tVal = 54
        End If
        tStr = tVal
        CustSwrMhz.Text = tStr.PadLeft(2, "0"c)
    End Sub

    ''' <summary>
    ''' Sends a bare FA query and waits on ReadLine for the reply, which makes the UI wait until a
    ''' line arrives.
    ''' </summary>
    Private Sub CustSwrMhzGrab_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles CustSwrMhzGrab.Click
        Dim FaReading As String
        Dim FaReadingSub4 As String
        RS232.WriteLine("FA")
        FaReading = RS232.ReadLine
        ' Mid is 1-based, so this takes the two characters after the "FA" prefix. For a reply such
        ' as "FA14250000;" it gives "14", and the kHz grab buttons below take Mid(…, 5, 3), giving
        ' "250".
        FaReadingSub4 = Mid(FaReading, 3, 2)
        CustSwrMhz.Text = FaReadingSub4
    End Sub

    Private Sub CustSwrKhzStartUp_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles CustSwrKhzStartUp.Click
        Dim tStr As String
        Dim tVal As Integer = Val(CustSwrKhzStart.Text)
        tVal = tVal + 1
        ' The kHz start and stop fields both range from 000 to 999 and wrap at either end, always
        ' padded to three digits, so 7 is shown as "007".
        If tVal = 1000 Then
            tVal = 0
        End If
        tStr = tVal
        CustSwrKhzStart.Text = tStr.PadLeft(3, "0"c)
    End Sub

    Private Sub CustSwrKhzStartDown_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles CustSwrKhzStartDown.Click
        Dim tStr As String
        Dim tVal As Integer = Val(CustSwrKhzStart.Text)
        tVal = tVal - 1
        If tVal = -1 Then
            tVal = 999
        End If
        tStr = tVal
        CustSwrKhzStart.Text = tStr.PadLeft(3, "0"c)
    End Sub

    Private Sub CustSwrKhzStartGrab_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles CustSwrKhzStartGrab.Click
        Dim FaReading As String
        Dim FaReadingSub4 As String
        RS232.WriteLine("FA")
        FaReading = RS232.ReadLine
        ' The start and stop grabs read the same three characters from a fresh FA reply, so both
        ' limits come from whatever frequency the radio reports at the moment of the click.
        FaReadingSub4 = Mid(FaReading, 5, 3)
        CustSwrKhzStart.Text = FaReadingSub4
    End Sub

    Private Sub CustSwrKhzStopUp_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles CustSwrKhzStopUp.Click
        Dim tStr As String
        Dim tVal As Integer = Val(CustSwrKhzStop.Text)
        tVal = tVal + 1
        If tVal = 1000 Then
            tVal = 0
        End If
        tStr = tVal
        CustSwrKhzStop.Text = tStr.PadLeft(3, "0"c)
    End Sub

    Private Sub CustSwrKhzStopDown_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles CustSwrKhzStopDown.Click
        Dim tStr As String
        Dim tVal As Integer = Val(CustSwrKhzStop.Text)
        tVal = tVal - 1
        If tVal = -1 Then
            tVal = 999
        End If
        tStr = tVal
        CustSwrKhzStop.Text = tStr.PadLeft(3, "0"c)
    End Sub

    Private Sub CustSwrKhzStopGrab_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles CustSwrKhzStopGrab.Click
        Dim FaReading As String
        Dim FaReadingSub4 As String
        RS232.WriteLine("FA")
        FaReading = RS232.ReadLine
        FaReadingSub4 = Mid(FaReading, 5, 3)
        CustSwrKhzStop.Text = FaReadingSub4
    End Sub

    Private Sub SwrSpeedSet_CheckedButtonChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles SwrSpeedSet.CheckedButtonChanged
        ' EncoderStep is kept as a string and is only set here. If no button is checked it keeps
        ' its previous value.
        Select Case SwrSpeedSet.CheckedIndex
            Case 0
                EncoderStep = "90"
            Case 1
                EncoderStep = "50"
            Case 2
                EncoderStep = "10"
        End Select
    End Sub

    ''' <summary>
    ''' Sends a fixed CAT command string on each click and reads no reply.
    ''' </summary>
    Private Sub SwrTuneButton_Click_1(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles SwrTuneButton.Click
        RS232.WriteLine("AC002")
    End Sub

    Private Sub SwrAtuButton_CheckedChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles SwrAtuButton.CheckedChanged
        ' Copies the state only when this button has focus, meaning the user changed it. When code
        ' sets it while unfocused, the change is not pushed to AtuCheckButton, which keeps the two
        ' buttons from updating each other back and forth.
        If SwrAtuButton.Focused = True Then
            AtuCheckButton.Checked = SwrAtuButton.Checked
        End If
    End Sub

    Private Sub SwrTxMode_CheckedButtonChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles SwrTxMode.CheckedButtonChanged
    End Sub

    ''' <summary>
    ''' Maps the trace choice to a meter read command. When CurrentRtx equals the one model string
    ''' tested here, two-digit codes are used; otherwise one-digit codes. For example, index 1 gives
    ''' "RM08" or "RM5".
    ''' </summary>
    Private Sub SwrTraceAset_CheckedButtonChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles SwrTraceAset.CheckedButtonChanged
        Select Case SwrTraceAset.CheckedIndex
            Case 0
                ' Indexes 0 to 3 map to 09, 08, 10 and 11 for that model and to 6, 5, 7 and 8
                ' otherwise, so the order of buttons is not the order of the codes.
                If CurrentRtx = "FT 9000" Then
                    TraceAcat = "RM09"
                Else
                    TraceAcat = "RM6"
                End If
            Case 1
                If CurrentRtx = "FT 9000" Then
                    TraceAcat = "RM08"
                Else
                    TraceAcat = "RM5"
                End If
            Case 2
                If CurrentRtx = "FT 9000" Then
                    TraceAcat = "RM10"
                Else
                    TraceAcat = "RM7"
                End If
            Case 3
                If CurrentRtx = "FT 9000" Then
                    TraceAcat = "RM11"
                Else
                    TraceAcat = "RM8"
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Same mapping as trace A, stored in TraceBcat instead, so the two traces can read different
    ''' meters at once.
    ''' </summary>
    Private Sub SwrTraceBset_CheckedButtonChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles SwrTraceBset.CheckedButtonChanged
        Select Case SwrTraceBset.CheckedIndex
            Case 0
                If CurrentRtx = "FT 9000" Then
                    TraceBcat = "RM09"
                Else
                    TraceBcat = "RM6"
                End If
            Case 1
                If CurrentRtx = "FT 9000" Then
                    TraceBcat = "RM08"
                Else
                    TraceBcat = "RM5"
                End If
            Case 2
                If CurrentRtx = "FT 9000" Then
                    TraceBcat = "RM10"
                Else
                    TraceBcat = "RM7"
                End If
            Case 3
                If CurrentRtx = "FT 9000" Then
                    TraceBcat = "RM11"
                Else
                    TraceBcat = "RM8"
                End If
        End Select
    End Sub
#End Region

#Region " OPTION TAB HANDLER"
    ''' <summary>
    ''' The key group and the register button share one switch, so hot keys can be registered only
    ''' while assignment is turned on.
    ''' </summary>
    Private Sub EnableHotKeyAssign_CheckedChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles EnableHotKeyAssign.CheckedChanged
        HotKeysGroup.Enabled = EnableHotKeyAssign.Checked
        SysHotKeysReg.Enabled = EnableHotKeyAssign.Checked
    End Sub
#End Region

End Class
