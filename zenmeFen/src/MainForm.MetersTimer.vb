' Polls the radio over the RS232 serial link on every TimerMeters tick and refreshes the meter
' controls from the replies. Each step writes a command and reads its reply straight away, so the
' reply read always belongs to the command just sent. The tick can first show the VFO frequency,
' then asks for the receive/transmit state, and then fills either the receive S-unit meters or the
' transmit meters, blanking the other set. CurrentRtx picks the command spelling and reply layout
' for each reading, and the power scale. PeakHold and MeterSwitchUpdate keep their counts from
' tick to tick: one slows the analog meter and S-unit bar in hold mode, the other the meter-switch
' re-read.
#Region "Imports Statements"

Imports System.Data.OleDb
Imports System.Runtime.Serialization.Formatters.Binary
Imports Microsoft.Office.Interop
Imports System.IO.Ports


#End Region 'Imports Statements

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Function Declarations"

#End Region 'Function Declarations

#Region "Constant Declarations"

#End Region 'Constant Declarations

#Region "Structure Declarations"

#End Region 'Structure Declarations

#Region "Variable Declarations"

#End Region 'Variable Declarations

#Region "Sub-Routines"


    ''' <summary>
    ''' Runs on the UI thread, so every blocking ReadLine below holds up the form until the radio
    ''' answers. All the controls touched here are written only from this handler or the routines it
    ''' calls.
    ''' </summary>
    Private Sub TimerMeters_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerMeters.Tick

        ' Reused for every reply in the tick, so each value has to be taken from Msg before the
        ' next WriteLine/ReadLine pair replaces it.
        Dim Msg As String

        'update the current main frequency or vfo frequency
        If FreqMeterEnableButton.Checked = True Then
            ' The button caption itself holds the Main/Sub choice: only the exact text "Main RX"
            ' sends FA, and any other caption sends FB.
            If MainSubSignalButton.Text = "Main RX" Then
                RS232.WriteLine("FA")
            Else
                RS232.WriteLine("FB")
            End If
            ' Must follow the FA/FB write right away, or the reply to the next command would be
            ' read in its place.
            Msg = RS232.ReadLine
            ' Mid is 1-based, so characters 3-4, 5-7 and 8-9 of the reply are joined with dots; a
            ' reply whose characters from position 3 are 014250000 shows as 01.425.00.
            MainVfoDisplay3.Text = Mid(Msg, 3, 2) & "." & Mid(Msg, 5, 3) & "." & Mid(Msg, 8, 2)
            MainVfoDisplay3.SelectionAlignment = HorizontalAlignment.Center
            MainVfoDisplay3.Refresh()
        End If

        'query for receive or transmit
        RS232.WriteLine("TX")
        ' The third character of this reply is the only part used: "0" takes the receive branch,
        ' and anything else, including a short reply, takes the transmit branch.
        Msg = RS232.ReadLine

        'If receive
        If Mid(Msg, 3, 1) = "0" Then

            ' The analog meter caption switches to "S" here and to "PO" in the transmit branch, so
            ' it always names what the needle is showing.
            AnalogMeter2.VuText = "S"

            RxTxLbl.Text = "RX"
            RxTxLbl.ForeColor = Color.LimeGreen

            'blank transmit meters options
            CompProgressBar.Value = 0
            ' Zeroing the transmit bars and clearing their labels and edge colors leaves no stale
            ' transmit reading on screen while receiving.
            CompValLabel.Text = ""
            PwrProgressBar.Value = 0
            PwrValLabel.Text = ""
            IdProgressBar.Value = 0
            IdValLabel.Text = ""
            VdProgressBar.Value = 0
            VdValLabel.Text = ""
            AlcProgressBar.Value = 0
            AlcProgressBar.EdgeColor = Color.LightGray
            AlcValLabel.Text = ""
            AlcValLabel.ForeColor = Color.Black
            SwrProgressBar.Value = 0
            SwrProgressBar.EdgeColor = Color.LightGray
            SwrValLabel.Text = ""
            SwrValLabel.ForeColor = Color.Black

            'we are in receive mode, display S-Units
            'query for Main S Units (uses first meter bar)
            Dim Val As Integer
            ' The special-cased CurrentRtx value uses four-character commands (RM04), so its value
            ' starts one character later in the reply; the other models use RM1 with the value at
            ' characters 4-6.
            If CurrentRtx <> "FT 9000" Then
                RS232.WriteLine("RM1")
                Msg = RS232.ReadLine()
                ' Val reads the leading digits of the three characters, so a reply of RM1087 gives
                ' 87. The same Val then feeds the analog meter, the S-unit bar and the graph.
                Val = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 4, 3)), Integer)
            Else
                'special FT 9000
                RS232.WriteLine("RM04")
                Msg = RS232.ReadLine()
                ' Same three-digit reading as above, taken from characters 5-7 because the command
                ' echoed at the start of the reply is one character longer.
                Val = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 5, 3)), Integer)
            End If

            ' The main reading drives the shared meters only when Main is selected. Otherwise only
            ' the sub query below updates them, though the main reading is still taken each
            ' receive tick.
            If MainSubSignalButton.Text = "Main RX" Then
                'peak hold display
                If HoldRadioButton.Checked = True And MeterTypeButton1.Checked = True Then
                    ' In hold mode PeakHold counts 0 to 6 on the ticks in between, and the update
                    ' happens when it reaches 7. So the analog meter and S-unit bar change once
                    ' every 8 ticks, while the graph below still updates every tick.
                    If PeakHold > 6 Then
                        If AnalogMeterEnableButton.Checked = True Then AnalogMeter1.Value = Val
                        ' Resetting here restarts the 8-tick hold period. PeakHold is also used by
                        ' the Sub RX hold path, so switching between Main and Sub carries the
                        ' count across.
                        PeakHold = 0
                        'S-units value
                        If MainSgraphRadioButton.Checked = True Then
                            ' Only written when MainSgraphRadioButton is checked, so with it
                            ' unchecked the bar and its label keep their last values.
                            SunitsProgressBar.Value = Val

                            ' The 0-255 reading maps to S-unit text by range; for example 140
                            ' falls in 131-150 and shows "S9". Values outside 0-255 fall to Case
                            ' Else and show "S0".
                            Select Case SunitsProgressBar.Value
                                Case 0 To 22 : SunitsValLabel.Text = "S1"
                                Case 23 To 35 : SunitsValLabel.Text = "S2"
                                Case 36 To 50 : SunitsValLabel.Text = "S3"
                                Case 51 To 63 : SunitsValLabel.Text = "S4"
                                Case 64 To 78 : SunitsValLabel.Text = "S5"
                                Case 79 To 94 : SunitsValLabel.Text = "S6"
                                Case 95 To 112 : SunitsValLabel.Text = "S7"
                                Case 113 To 130 : SunitsValLabel.Text = "S8"
                                Case 131 To 150 : SunitsValLabel.Text = "S9"
                                Case 151 To 170 : SunitsValLabel.Text = "S9+10"
                                Case 171 To 187 : SunitsValLabel.Text = "S9+20"
                                Case 188 To 207 : SunitsValLabel.Text = "S9+30"
                                Case 208 To 232 : SunitsValLabel.Text = "S9+40"
                                Case 233 To 251 : SunitsValLabel.Text = "S9+50"
                                Case 252 To 255 : SunitsValLabel.Text = "S9+60"
                                Case Else : SunitsValLabel.Text = "S0"
                            End Select

                            'change S-unit color based on value
                            If SunitsProgressBar.Value >= 0 And SunitsProgressBar.Value <= 112 Then
                                ' Three bands color the label: 0-112 (S1 to S7) black, 113-227
                                ' blue, 227 and up red. A reading of 150 shows "S9" in blue; below
                                ' 0 no test matches and the previous color stays.
                                SunitsValLabel.ForeColor = Color.Black
                            End If
                            If SunitsProgressBar.Value >= 113 And SunitsProgressBar.Value <= 227 Then
                                SunitsValLabel.ForeColor = Color.Blue
                            End If
                            If SunitsProgressBar.Value >= 227 Then
                                SunitsValLabel.ForeColor = Color.Red
                            End If
                        End If
                    Else
                        ' CType to Byte keeps PeakHold in its Byte type; it is reset at 7, so it
                        ' never gets near the Byte limit.
                        PeakHold = CType(PeakHold + 1, Byte)
                    End If
                Else

                    ' Outside hold mode, or when the second meter style is chosen, the reading
                    ' goes straight to whichever analog meter MeterTypeButton1 selects, on every
                    ' tick.
                    If AnalogMeterEnableButton.Checked = True Then
                        If MeterTypeButton1.Checked = True Then
                            AnalogMeter1.Value = Val
                        Else
                            ' AnalogMeter2 takes its reading through Level, while AnalogMeter1
                            ' uses Value.
                            AnalogMeter2.Level = Val
                        End If
                    End If

                    'S-units value
                    If MainSgraphRadioButton.Checked = True Then
                        ' Same S-unit mapping and coloring as the hold path above, but applied on
                        ' every tick.
                        SunitsProgressBar.Value = Val

                        Select Case SunitsProgressBar.Value
                            Case 0 To 22 : SunitsValLabel.Text = "S1"
                            Case 23 To 35 : SunitsValLabel.Text = "S2"
                            Case 36 To 50 : SunitsValLabel.Text = "S3"
                            Case 51 To 63 : SunitsValLabel.Text = "S4"
                            Case 64 To 78 : SunitsValLabel.Text = "S5"
                            Case 79 To 94 : SunitsValLabel.Text = "S6"
                            Case 95 To 112 : SunitsValLabel.Text = "S7"
                            Case 113 To 130 : SunitsValLabel.Text = "S8"
                            Case 131 To 150 : SunitsValLabel.Text = "S9"
                            Case 151 To 170 : SunitsValLabel.Text = "S9+10"
                            Case 171 To 187 : SunitsValLabel.Text = "S9+20"
                            Case 188 To 207 : SunitsValLabel.Text = "S9+30"
                            Case 208 To 232 : SunitsValLabel.Text = "S9+40"
                            Case 233 To 251 : SunitsValLabel.Text = "S9+50"
                            Case 252 To 255 : SunitsValLabel.Text = "S9+60"
                            Case Else : SunitsValLabel.Text = "S0"
                        End Select

                        'change S-unit color based on value
                        If SunitsProgressBar.Value >= 0 And SunitsProgressBar.Value <= 112 Then
                            ' Same color bands as above: up to 112 black, 113-227 blue, 227 and up
                            ' red.
                            SunitsValLabel.ForeColor = Color.Black
                        End If
                        If SunitsProgressBar.Value >= 113 And SunitsProgressBar.Value <= 227 Then
                            SunitsValLabel.ForeColor = Color.Blue
                        End If
                        If SunitsProgressBar.Value >= 227 Then
                            SunitsValLabel.ForeColor = Color.Red
                        End If
                    End If
                End If

                'draw graphic meter
                If GraphicsMeterEnableButton.Checked = True Then
                    'update the value of line 1
                    PushGraph1.Push(Val, 1)
                    'update the value of line 2
                    PushGraph1.Push(0, 2)
                    'finally: update the graph...
                    PushGraph1.UpdateGraph()
                End If

            End If

            'query for Sub S Units (uses second meter bar)
            If CurrentRtx <> "FT 950" Then
                ' This whole sub-receiver block, including the second bar, is skipped for one
                ' CurrentRtx value. For the special-cased value the command is RM05 and the value
                ' starts at character 5; the others use RM2 with the value at characters 4-6.
                If CurrentRtx <> "FT 9000" Then
                    RS232.WriteLine("RM2")
                    Msg = RS232.ReadLine()
                    ' Val now holds the sub reading. The main reading is no longer needed, because
                    ' it has already been used above.
                    Val = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 4, 3)), Integer)
                Else
                    'special FT 9000
                    RS232.WriteLine("RM05")
                    Msg = RS232.ReadLine()
                    Val = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 5, 3)), Integer)
                End If

                ' Mirrors the Main RX block, but for the sub reading. Only one of the two captions
                ' can match, so at most one path moves the analog meter and graph in a tick.
                If MainSubSignalButton.Text = "Sub RX" Then

                    'peak hold display
                    If HoldRadioButton.Checked = True And MeterTypeButton1.Checked = True Then
                        ' The sub hold fires when PeakHold passes 8, so it counts 0 to 8 and
                        ' updates on the 10th tick, which is slower than the 8-tick main hold. The
                        ' MeterTypeButton1 test here repeats the enclosing condition.
                        If PeakHold > 8 And MeterTypeButton1.Checked = True Then
                            If AnalogMeterEnableButton.Checked = True Then AnalogMeter1.Value = Val
                            ' Resets the counter shared with the Main RX hold path.
                            PeakHold = 0
                        Else
                            PeakHold = CType(PeakHold + 1, Byte)
                        End If
                    Else
                        If AnalogMeterEnableButton.Checked = True Then
                            If MeterTypeButton1.Checked = True Then
                                AnalogMeter1.Value = Val
                            Else
                                AnalogMeter2.Level = Val
                            End If
                        End If
                    End If

                    'draw graphic meter
                    If GraphicsMeterEnableButton.Checked = True Then
                        'update the value of line 1
                        PushGraph1.Push(Val, 1)
                        'update the value of line 2
                        PushGraph1.Push(0, 2)
                        'finally: update the graph...
                        PushGraph1.UpdateGraph()
                    End If

                End If

                ' Unlike the main S-unit bar, the sub bar is refreshed whenever
                ' SubSgraphRadioButton is checked, whichever receiver the MainSubSignalButton
                ' caption selects.
                If SubSgraphRadioButton.Checked = True Then
                    ' Uses the same 0-255 ranges and three color bands as the main S-unit bar.
                    SsubProgressBar.Value = Val
                    Select Case SsubProgressBar.Value
                        Case 0 To 22 : SsubValLabel.Text = "S1"
                        Case 23 To 35 : SsubValLabel.Text = "S2"
                        Case 36 To 50 : SsubValLabel.Text = "S3"
                        Case 51 To 63 : SsubValLabel.Text = "S4"
                        Case 64 To 78 : SsubValLabel.Text = "S5"
                        Case 79 To 94 : SsubValLabel.Text = "S6"
                        Case 95 To 112 : SsubValLabel.Text = "S7"
                        Case 113 To 130 : SsubValLabel.Text = "S8"
                        Case 131 To 150 : SsubValLabel.Text = "S9"
                        Case 151 To 170 : SsubValLabel.Text = "S9+10"
                        Case 171 To 187 : SsubValLabel.Text = "S9+20"
                        Case 188 To 207 : SsubValLabel.Text = "S9+30"
                        Case 208 To 232 : SsubValLabel.Text = "S9+40"
                        Case 233 To 251 : SsubValLabel.Text = "S9+50"
                        Case 252 To 255 : SsubValLabel.Text = "S9+60"
                        Case Else : SsubValLabel.Text = "S0"
                    End Select

                    'change S-unit color based on value
                    If SsubProgressBar.Value >= 0 And SsubProgressBar.Value <= 112 Then
                        SsubValLabel.ForeColor = Color.Black
                    End If
                    If SsubProgressBar.Value >= 113 And SsubProgressBar.Value <= 227 Then
                        SsubValLabel.ForeColor = Color.Blue
                    End If
                    If SsubProgressBar.Value >= 227 Then
                        SsubValLabel.ForeColor = Color.Red
                    End If
                End If

            End If

            'we are transmitting, display compression, power, ID, Vd
        Else

            ' Transmit branch: the caption switches to PO, and the receive bars are blanked so
            ' only transmit readings are on screen.
            AnalogMeter2.VuText = "PO"

            RxTxLbl.Text = "TX"
            RxTxLbl.ForeColor = Color.Red

            'blank receive meters options
            SunitsProgressBar.Value = 0
            ' Clearing both S-unit labels ensures no leftover receive reading stays next to the
            ' transmit meters.
            SunitsValLabel.Text = ""
            SsubProgressBar.Value = 0
            SsubValLabel.Text = ""
            Dim Val As Integer

            'speech compression, read and display
            If CmpRadioButton.Checked = True Then
                ' The compression query is sent only while its radio button is checked. Unchecked
                ' meters cost no serial round trip, and their bars keep the zero set in receive.
                If CurrentRtx <> "FT 9000" Then
                    RS232.WriteLine("RM3")
                    Msg = RS232.ReadLine()
                    CompProgressBar.Value = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 4, 3)), Integer)
                Else
                    'special FT 9000
                    RS232.WriteLine("RM06")
                    Msg = RS232.ReadLine()
                    CompProgressBar.Value = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 5, 3)), Integer)
                End If

                ' Maps the 0-255 compression reading to dB text; for example 100 falls in 95-124
                ' and shows "12 dB".
                Select Case CompProgressBar.Value
                    Case 0 To 10 : CompValLabel.Text = " 0 dB"
                    Case 10 To 20 : CompValLabel.Text = " 2 dB"
                    Case 21 To 37 : CompValLabel.Text = " 4 dB"
                    Case 38 To 54 : CompValLabel.Text = " 6 dB"
                    Case 55 To 69 : CompValLabel.Text = " 8 dB"
                    Case 70 To 94 : CompValLabel.Text = "10 dB"
                    Case 95 To 124 : CompValLabel.Text = "12 dB"
                    Case 125 To 144 : CompValLabel.Text = "14 dB"
                    Case 145 To 164 : CompValLabel.Text = "16 dB"
                    Case 165 To 184 : CompValLabel.Text = "18 dB"
                    Case 185 To 204 : CompValLabel.Text = "20 dB"
                    Case 205 To 224 : CompValLabel.Text = "30 dB"
                    Case 225 To 255 : CompValLabel.Text = "50 dB"
                End Select
            End If

            'ALC peak meter, read and display
            If AlcRadioButton.Checked = True Then
                ' ALC uses RM4, or RM07 with the value at characters 5-7 for the special-cased
                ' CurrentRtx value.
                If CurrentRtx <> "FT 9000" Then
                    RS232.WriteLine("RM4")
                    Msg = RS232.ReadLine()
                    AlcProgressBar.Value = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 4, 3)), Integer)
                Else
                    'special FT 9000
                    RS232.WriteLine("RM07")
                    Msg = RS232.ReadLine()
                    AlcProgressBar.Value = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 5, 3)), Integer)
                End If
                ' Converts the 0-255 reading to a whole percentage by truncation: 128 * 100 / 255
                ' = 50.19, which shows as 50.
                AlcValLabel.Text = Int(AlcProgressBar.Value * 100 / 255)

                ' Color steps: below 128 the bar edge is light gray with a black label, 129-191
                ' yellow edge with a red label, and 193 and up red for both. Readings of exactly
                ' 128 or 192 match no test and keep the previous tick's colors.
                If AlcProgressBar.Value < 128 Then
                    AlcProgressBar.EdgeColor = Color.LightGray
                    AlcValLabel.ForeColor = Color.Black
                End If
                If AlcProgressBar.Value > 128 And AlcProgressBar.Value < 192 Then
                    AlcProgressBar.EdgeColor = Color.Yellow
                    AlcValLabel.ForeColor = Color.Red
                ElseIf AlcProgressBar.Value > 192 Then
                    AlcProgressBar.EdgeColor = Color.Red
                    AlcValLabel.ForeColor = Color.Red
                End If
            End If

            'Transmitting, Query for Power, draw graphic meter/ analog meter, Power
            If CurrentRtx <> "FT 9000" Then
                ' Power is read on every transmit tick, whether or not PwrRadioButton is checked,
                ' because the graph and analog meter below always use it.
                RS232.WriteLine("RM5")
                Msg = RS232.ReadLine()
                Val = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 4, 3)), Integer)
            Else
                'special FT 9000
                RS232.WriteLine("RM08")
                Msg = RS232.ReadLine()
                Val = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 5, 3)), Integer)
            End If

            'draw graphic meter
            If GraphicsMeterEnableButton.Checked = True Then
                'update the value of line 2
                PushGraph1.Push(Val, 2)
                'update the value of line 1
                PushGraph1.Push(0, 1)
                'finally: update the graph...
                PushGraph1.UpdateGraph()
            End If

            'update analog meter based on Power
            If AnalogMeterEnableButton.Checked = True Then
                ' Same meter choice as in receive, so the needle that showed S-units now shows
                ' power.
                If MeterTypeButton1.Checked = True Then
                    AnalogMeter1.Value = Val
                Else
                    AnalogMeter2.Level = Val
                End If
            End If

            'Power meter
            If PwrRadioButton.Checked = True Then
                ' The bar always takes the raw 0-255 power reading; only the label text depends on
                ' the model group chosen below.
                PwrProgressBar.Value = Val

                ' CurrentRtx picks the watt scale. A model outside both groups leaves PwrValLabel
                ' with its previous text, while the bar still moves.
                Select Case CurrentRtx

                    ' Lower-power scale, topping out at 150 W at 255; for example 205-209 shows
                    ' "100 W".
                    Case "FT 2000", "FT 2000 PEP", "FT 950"
                        Select Case PwrProgressBar.Value
                            Case 0 : PwrValLabel.Text = "  0 W"
                            Case 1 : PwrValLabel.Text = "  2 W"
                            Case 2 To 10 : PwrValLabel.Text = "  3 W"
                            Case 11 To 19 : PwrValLabel.Text = "  4 W"
                            Case 20 To 39 : PwrValLabel.Text = "  5 W"
                            Case 40 To 59 : PwrValLabel.Text = " 10 W"
                            Case 60 To 69 : PwrValLabel.Text = " 15 W"
                            Case 70 To 79 : PwrValLabel.Text = " 20 W"
                            Case 80 To 99 : PwrValLabel.Text = " 25 W"
                            Case 100 To 109 : PwrValLabel.Text = " 30 W"
                            Case 110 To 119 : PwrValLabel.Text = " 35 W"
                            Case 120 To 129 : PwrValLabel.Text = " 40 W"
                            Case 130 To 139 : PwrValLabel.Text = " 45 W"
                            Case 140 To 149 : PwrValLabel.Text = " 50 W"
                            Case 150 To 157 : PwrValLabel.Text = " 55 W"
                            Case 158 To 164 : PwrValLabel.Text = " 60 W"
                            Case 165 To 172 : PwrValLabel.Text = " 65 W"
                            Case 173 To 179 : PwrValLabel.Text = " 70 W"
                            Case 180 To 184 : PwrValLabel.Text = " 75 W"
                            Case 185 To 189 : PwrValLabel.Text = " 80 W"
                            Case 190 To 194 : PwrValLabel.Text = " 85 W"
                            Case 195 To 199 : PwrValLabel.Text = " 90 W"
                            Case 200 To 204 : PwrValLabel.Text = " 95 W"
                            Case 205 To 209 : PwrValLabel.Text = "100 W"
                            Case 210 To 214 : PwrValLabel.Text = "105 W"
                            Case 215 To 219 : PwrValLabel.Text = "110 W"
                            Case 220 To 224 : PwrValLabel.Text = "115 W"
                            Case 225 To 229 : PwrValLabel.Text = "120 W"
                            Case 230 To 234 : PwrValLabel.Text = "125 W"
                            Case 235 To 239 : PwrValLabel.Text = "130 W"
                            Case 240 To 244 : PwrValLabel.Text = "135 W"
                            Case 245 To 249 : PwrValLabel.Text = "140 W"
                            Case 250 To 254 : PwrValLabel.Text = "145 W"
                            Case 255 : PwrValLabel.Text = "150 W"
                        End Select

                    ' Higher-power scale reaching 250 W at 251-255; here 100 W sits lower, at
                    ' 156-162, and the first band covers 0-61 as "10 W".
                    Case "FT 2000D", "FT 2000D PEP", "FT 9000"
                        Select Case PwrProgressBar.Value
                            Case 0 To 61 : PwrValLabel.Text = " 10 W"
                            Case 62 To 77 : PwrValLabel.Text = " 20 W"
                            Case 78 To 92 : PwrValLabel.Text = " 30 W"
                            Case 93 To 106 : PwrValLabel.Text = " 40 W"
                            Case 107 To 117 : PwrValLabel.Text = " 50 W"
                            Case 118 To 127 : PwrValLabel.Text = " 60 W"
                            Case 128 To 137 : PwrValLabel.Text = " 70 W"
                            Case 138 To 146 : PwrValLabel.Text = " 80 W"
                            Case 147 To 155 : PwrValLabel.Text = " 90 W"
                            Case 156 To 162 : PwrValLabel.Text = "100 W"
                            Case 163 To 169 : PwrValLabel.Text = "110 W"
                            Case 170 To 176 : PwrValLabel.Text = "120 W"
                            Case 177 To 182 : PwrValLabel.Text = "130 W"
                            Case 183 To 189 : PwrValLabel.Text = "140 W"
                            Case 190 To 195 : PwrValLabel.Text = "150 W"
                            Case 196 To 200 : PwrValLabel.Text = "160 W"
                            Case 201 To 206 : PwrValLabel.Text = "170 W"
                            Case 207 To 212 : PwrValLabel.Text = "180 W"
                            Case 213 To 216 : PwrValLabel.Text = "190 W"
                            Case 217 To 222 : PwrValLabel.Text = "200 W"
                            Case 223 To 229 : PwrValLabel.Text = "210 W"
                            Case 230 To 236 : PwrValLabel.Text = "220 W"
                            Case 237 To 243 : PwrValLabel.Text = "230 W"
                            Case 244 To 250 : PwrValLabel.Text = "240 W"
                            Case 251 To 255 : PwrValLabel.Text = "250 W"
                        End Select
                End Select
            End If

            'ID meter, read and display
            If IdRadioButton.Checked = True Then
                ' ID uses RM7, or RM10 with the value at characters 5-7 for the special-cased
                ' CurrentRtx value.
                If CurrentRtx <> "FT 9000" Then
                    RS232.WriteLine("RM7")
                    Msg = RS232.ReadLine()
                    IdProgressBar.Value = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 4, 3)), Integer)
                Else
                    'special FT 9000
                    RS232.WriteLine("RM10")
                    Msg = RS232.ReadLine()
                    IdProgressBar.Value = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 5, 3)), Integer)
                End If
                ' Shown as a truncated share of full scale: 51 * 100 / 255 = 20, giving "20 %".
                IdValLabel.Text = Int(IdProgressBar.Value * 100 / 255) & " %"
            End If

            'Vd meter, read and display
            If VdRadioButton.Checked = True Then
                ' Vd uses RM8, or RM11 with the value at characters 5-7 for the special-cased
                ' CurrentRtx value.
                If CurrentRtx <> "FT 9000" Then
                    RS232.WriteLine("RM8")
                    Msg = RS232.ReadLine()
                    VdProgressBar.Value = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 4, 3)), Integer)
                Else
                    'special FT 9000
                    RS232.WriteLine("RM11")
                    Msg = RS232.ReadLine()
                    VdProgressBar.Value = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 5, 3)), Integer)
                End If

                ' Only 190-210 reads as the nominal "13.8V". The nearby ranges give "<13.8V" or
                ' ">13.8V", and both ends of the scale show "ALARM".
                Select Case VdProgressBar.Value
                    Case 0 To 169 : VdValLabel.Text = "ALARM"
                    Case 170 To 189 : VdValLabel.Text = "<13.8V"
                    Case 190 To 210 : VdValLabel.Text = "13.8V"
                    Case 211 To 230 : VdValLabel.Text = ">13.8V"
                    Case 231 To 255 : VdValLabel.Text = "ALARM"
                End Select

            End If


            'SWR meter, read and display
            If SwrRadioButton.Checked = True Then
                ' SWR uses RM6, or RM09 with the value at characters 5-7 for the special-cased
                ' CurrentRtx value.
                If CurrentRtx <> "FT 9000" Then
                    RS232.WriteLine("RM6")
                    Msg = RS232.ReadLine()
                    SwrProgressBar.Value = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 4, 3)), Integer)
                Else
                    'special FT 9000
                    RS232.WriteLine("RM09")
                    Msg = RS232.ReadLine()
                    SwrProgressBar.Value = CType(Microsoft.VisualBasic.Val(Microsoft.VisualBasic.Mid(Msg, 5, 3)), Integer)
                End If

                'change SWR color based on value
                If SwrProgressBar.Value < 128 Then
                    ' This first color pass sets the label color, with thresholds 128 and 192. The
                    ' bar edge it sets is overwritten by the second pass after the text mapping.
                    SwrProgressBar.EdgeColor = Color.LightGray
                    SwrValLabel.ForeColor = Color.Black
                End If
                If SwrProgressBar.Value > 128 And SwrProgressBar.Value < 192 Then
                    SwrProgressBar.EdgeColor = Color.Yellow
                    SwrValLabel.ForeColor = Color.Red
                ElseIf SwrProgressBar.Value > 192 Then
                    SwrProgressBar.EdgeColor = Color.Red
                    SwrValLabel.ForeColor = Color.Red
                End If

                ' Maps the reading to an SWR ratio; for example 45-51 shows "1.5" and 81-124 shows
                ' "2.0". Select Case takes the first range that matches.
                Select Case SwrProgressBar.Value
                    Case 0 To 13 : SwrValLabel.Text = "1.0"
                    Case 14 To 20 : SwrValLabel.Text = "1.1"
                    Case 21 To 30 : SwrValLabel.Text = "1.2"
                    Case 31 To 37 : SwrValLabel.Text = "1.3"
                    Case 38 To 44 : SwrValLabel.Text = "1.4"
                    Case 45 To 51 : SwrValLabel.Text = "1.5"
                    Case 52 To 58 : SwrValLabel.Text = "1.6"
                    Case 59 To 65 : SwrValLabel.Text = "1.7"
                    Case 66 To 72 : SwrValLabel.Text = "1.8"
                    Case 73 To 80 : SwrValLabel.Text = "1.9"
                    Case 81 To 124 : SwrValLabel.Text = "2.0"
                    Case 125 To 168 : SwrValLabel.Text = "3.0"
                    Case 169 To 212 : SwrValLabel.Text = "5.0"
                    Case 200 To 255 : SwrValLabel.Text = "00"
                End Select

                ' The second pass decides the bar edge using the ratio boundaries 81 and 125. A
                ' reading of 100 gets a yellow edge here while its label stays black from the
                ' first pass. Exactly 81 or 125 keeps the edge from the first pass.
                If SwrProgressBar.Value < 81 Then SwrProgressBar.EdgeColor = Color.LightGray
                If SwrProgressBar.Value > 81 And SwrProgressBar.Value < 125 Then
                    SwrProgressBar.EdgeColor = Color.Yellow
                ElseIf SwrProgressBar.Value > 125 Then
                    SwrProgressBar.EdgeColor = Color.Red
                End If

            End If

        End If

        'check for change in rx or tx mode switch
        If MeterSwitchUpdate > 10 Then
            ' The switch is re-read only once the counter passes 10, so
            ' ReadCurrentRtxMeterSwitch runs on a fraction of ticks rather than on every one.
            ReadCurrentRtxMeterSwitch()
            ' The counter counts 0 to 10 on the ticks in between, so the switch is re-read on
            ' every 12th tick. This check runs in both receive and transmit.
            MeterSwitchUpdate = 0
        Else
            ' Byte is enough because the counter is reset once it passes 10.
            MeterSwitchUpdate = CType(MeterSwitchUpdate + 1, Byte)
        End If


    End Sub

#End Region 'Sub-Routines

End Class
