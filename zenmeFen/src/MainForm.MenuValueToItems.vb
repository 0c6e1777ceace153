' Turns the raw menu values in column 5 of the settings grid into readable text, editing each cell
' in place. One method is written for a fixed menu layout: some rows only gain a unit suffix or
' prefix, others go through a Select Case that maps a small raw index to a fixed label, and rows
' it doesn't list keep their raw value. The other method walks every menu row and derives the text
' from that entry's allowed-values string in the menu table. Both treat the grid row index as the
' menu number and leave row 0 alone. Each must run once, while column 5 still holds raw values,
' because it reads the same cells it overwrites.
Imports System.Text, System.IO, System.IO.Ports
Imports System.Runtime.InteropServices
Imports ZedGraph
Imports ComponentFactory.Krypton.Toolkit
Imports System.Drawing.Drawing2D


Partial Public Class MainForm
    Inherits KryptonForm

    ''' <summary>
    ''' Works through fixed row indexes 1 to 149, so the grid must have at least 150 rows in this
    ''' menu order or Rows(index) throws ArgumentOutOfRangeException. Each Select Case compares the
    ''' cell's Object value against integer cases through late binding, so the numeric string "3"
    ''' matches Case 3 just as the number 3 does. A raw number with no matching case is left as it
    ''' is. Text that isn't numeric, such as a label from an earlier pass, makes the comparison
    ''' throw InvalidCastException.
    ''' </summary>
    Public Sub Ft2kPepValueToItems()
        ' Rows 1 to 6 hold plain millisecond values. The & operator turns the cell into a string,
        ' so raw 300 becomes "300 ms". A second pass would give "300 ms ms".
        DataGridView.Rows(1).Cells(5).Value = DataGridView.Rows(1).Cells(5).Value & " ms"
        DataGridView.Rows(2).Cells(5).Value = DataGridView.Rows(2).Cells(5).Value & " ms"
        DataGridView.Rows(3).Cells(5).Value = DataGridView.Rows(3).Cells(5).Value & " ms"
        DataGridView.Rows(4).Cells(5).Value = DataGridView.Rows(4).Cells(5).Value & " ms"
        DataGridView.Rows(5).Cells(5).Value = DataGridView.Rows(5).Cells(5).Value & " ms"
        DataGridView.Rows(6).Cells(5).Value = DataGridView.Rows(6).Cells(5).Value & " ms"
        ' Raw index 0 to 4 picks one of five colour labels, and any other number stays unchanged.
        Select Case DataGridView.Rows(7).Cells(5).Value
            Case 0
                DataGridView.Rows(7).Cells(5).Value = "bL1 (Cool Blue)"
            Case 1
                DataGridView.Rows(7).Cells(5).Value = "bL2 (Contrast Blue)"
            Case 2
                DataGridView.Rows(7).Cells(5).Value = "bL3 (Flash White)"
            Case 3
                DataGridView.Rows(7).Cells(5).Value = "ub1 (Contrast Umber)"
            Case 4
                DataGridView.Rows(7).Cells(5).Value = "ub2 (Umber)"
        End Select
        ' A three-way choice, so raw 1 shows "C-tn (cw tuning)". Raw 3 or more keeps its number.
        Select Case DataGridView.Rows(10).Cells(5).Value
            Case 0
                DataGridView.Rows(10).Cells(5).Value = "CLAr (clarifier offset)"
            Case 1
                DataGridView.Rows(10).Cells(5).Value = "C-tn (cw tuning)"
            Case 2
                DataGridView.Rows(10).Cells(5).Value = "u-tn (vfr peak)"
        End Select
        ' Raw 0 is OFF, and raw 1 to 3 give 0.5, 1 and 2 seconds, doubling after the first step.
        Select Case DataGridView.Rows(11).Cells(5).Value
            Case 0
                DataGridView.Rows(11).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(11).Cells(5).Value = "0.5 sec"
            Case 2
                DataGridView.Rows(11).Cells(5).Value = "1 sec"
            Case 3
                DataGridView.Rows(11).Cells(5).Value = "2 sec"
        End Select
        ' Raw n shows n × 90 degrees, so raw 2 gives "180 degrees". Only 0 to 3 are listed.
        Select Case DataGridView.Rows(12).Cells(5).Value
            Case 0
                DataGridView.Rows(12).Cells(5).Value = "0 degrees"
            Case 1
                DataGridView.Rows(12).Cells(5).Value = "90 degrees"
            Case 2
                DataGridView.Rows(12).Cells(5).Value = "180 degrees"
            Case 3
                DataGridView.Rows(12).Cells(5).Value = "270 degrees"
        End Select
        ' Row 13 already holds the angle itself, so only the unit is added.
        DataGridView.Rows(13).Cells(5).Value = DataGridView.Rows(13).Cells(5).Value & " degrees"
        Select Case DataGridView.Rows(14).Cells(5).Value
            Case 0
                DataGridView.Rows(14).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(14).Cells(5).Value = "ON"
        End Select

        ' Row 15 is read into xtone but not written back, so rows 15 to 17 keep their raw values.
        Dim xtone = DataGridView.Rows(15).Cells(5).Value

        ' Zero means OFF. Every other number is taken as seconds through Case Else, so raw 5 gives
        ' "5 sec".
        Select Case DataGridView.Rows(18).Cells(5).Value
            Case 0
                DataGridView.Rows(18).Cells(5).Value = "OFF"
            Case Else
                DataGridView.Rows(18).Cells(5).Value = DataGridView.Rows(18).Cells(5).Value & " sec"
        End Select
        ' Seven raw codes, 0 to 6, map to short panel labels, which are shown exactly as written.
        Select Case DataGridView.Rows(19).Cells(5).Value
            Case 0
                DataGridView.Rows(19).Cells(5).Value = "1290"
            Case 1
                DataGridView.Rows(19).Cells(5).Value = "Aun0"
            Case 2
                DataGridView.Rows(19).Cells(5).Value = "A2nt"
            Case 3
                DataGridView.Rows(19).Cells(5).Value = "A2n0"
            Case 4
                DataGridView.Rows(19).Cells(5).Value = "A2nt"
            Case 5
                DataGridView.Rows(19).Cells(5).Value = "12n0"
            Case 6
                DataGridView.Rows(19).Cells(5).Value = "12nt"
        End Select
        ' Rows 21 to 25 share one two-choice table: raw 0 gives the text-memory label and raw 1
        ' the message-memory label. A Byte counter is wide enough for every index used here.
        For index As Byte = 21 To 25
            Select Case DataGridView.Rows(index).Cells(5).Value
                Case 0
                    DataGridView.Rows(index).Cells(5).Value = "tyP1 (text memory)"
                Case 1
                    DataGridView.Rows(index).Cells(5).Value = "tyP2 (message memory)"
            End Select
        Next
        ' Two choices: band mode for raw 0 and stack mode for raw 1.
        Select Case DataGridView.Rows(26).Cells(5).Value
            Case 0
                DataGridView.Rows(26).Cells(5).Value = "bAnd (Band mode)"
            Case 1
                DataGridView.Rows(26).Cells(5).Value = "rEG (Stack mode)"
        End Select
        ' Raw 0 to 3 select 4800, 9600, 19200 and 38400 bps, with each step doubling the rate, so
        ' raw 2 gives "19200 bps".
        Select Case DataGridView.Rows(28).Cells(5).Value
            Case 0
                DataGridView.Rows(28).Cells(5).Value = "4800 bps"
            Case 1
                DataGridView.Rows(28).Cells(5).Value = "9600 bps"
            Case 2
                DataGridView.Rows(28).Cells(5).Value = "19200 bps"
            Case 3
                DataGridView.Rows(28).Cells(5).Value = "38400 bps"
        End Select
        ' Raw 0 to 3 give 10, 100, 1000 and 3000 ms. The spacing is irregular, so each value is
        ' listed.
        Select Case DataGridView.Rows(29).Cells(5).Value
            Case 0
                DataGridView.Rows(29).Cells(5).Value = "10 ms"
            Case 1
                DataGridView.Rows(29).Cells(5).Value = "100 ms"
            Case 2
                DataGridView.Rows(29).Cells(5).Value = "1000 ms"
            Case 3
                DataGridView.Rows(29).Cells(5).Value = "3000 ms"
        End Select
        ' A two-state row: raw 0 gives "RTS Off" and raw 1 gives "RTS On".
        Select Case DataGridView.Rows(30).Cells(5).Value
            Case 0
                DataGridView.Rows(30).Cells(5).Value = "RTS Off"
            Case 1
                DataGridView.Rows(30).Cells(5).Value = "RTS On"
        End Select
        ' A two-state row whose labels begin with "CS".
        Select Case DataGridView.Rows(31).Cells(5).Value
            Case 0
                DataGridView.Rows(31).Cells(5).Value = "CS Off"
            Case 1
                DataGridView.Rows(31).Cells(5).Value = "CS cat flash"
        End Select
        ' A plain two-state row shown as Off or On.
        Select Case DataGridView.Rows(32).Cells(5).Value
            Case 0
                DataGridView.Rows(32).Cells(5).Value = "Off"
            Case 1
                DataGridView.Rows(32).Cells(5).Value = "On"
        End Select
        ' Row 33 holds a kilohertz value, so it gets the "KHz" suffix.
        DataGridView.Rows(33).Cells(5).Value = DataGridView.Rows(33).Cells(5).Value & " KHz"
        ' A three-way choice between OFF, band and frequency.
        Select Case DataGridView.Rows(34).Cells(5).Value
            Case 0
                DataGridView.Rows(34).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(34).Cells(5).Value = "bAND (Band)"
            Case 2
                DataGridView.Rows(34).Cells(5).Value = "FrEq (Frequency)"
        End Select
        ' Raw 0 to 6 map to OFF and then 3, 5, 10, 15, 20 and 30 minutes. The steps are uneven, so
        ' the table can't be reduced to a formula.
        Select Case DataGridView.Rows(35).Cells(5).Value
            Case 0
                DataGridView.Rows(35).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(35).Cells(5).Value = "3 min"
            Case 2
                DataGridView.Rows(35).Cells(5).Value = "5 min"
            Case 3
                DataGridView.Rows(35).Cells(5).Value = "10 min"
            Case 4
                DataGridView.Rows(35).Cells(5).Value = "15 min"
            Case 5
                DataGridView.Rows(35).Cells(5).Value = "20 min"
            Case 6
                DataGridView.Rows(35).Cells(5).Value = "30 min"
        End Select
        ' Row 36 holds a megahertz value, so it gets the "MHz" suffix.
        DataGridView.Rows(36).Cells(5).Value = DataGridView.Rows(36).Cells(5).Value & " MHz"
        ' The labels run in reverse order: raw 0 is StP2, raw 1 is StP1 and raw 2 is OFF.
        Select Case DataGridView.Rows(37).Cells(5).Value
            Case 0
                DataGridView.Rows(37).Cells(5).Value = "StP2"
            Case 1
                DataGridView.Rows(37).Cells(5).Value = "StP1"
            Case 2
                DataGridView.Rows(37).Cells(5).Value = "OFF"
        End Select
        ' The value 1000 selects the front-panel knob label. Any other number is shown as a fixed
        ' level, so raw 600 gives "fixed to 600".
        Select Case DataGridView.Rows(38).Cells(5).Value
            Case 1000
                DataGridView.Rows(38).Cells(5).Value = "nAin (Main NB knob)"
            Case Else
                DataGridView.Rows(38).Cells(5).Value = "fixed to " & DataGridView.Rows(38).Cells(5).Value
        End Select
        ' Raw 0 to 2 pick 1200, 500 and 300 Hz, narrowing as the index rises.
        Select Case DataGridView.Rows(39).Cells(5).Value
            Case 0
                DataGridView.Rows(39).Cells(5).Value = "1200 Hz"
            Case 1
                DataGridView.Rows(39).Cells(5).Value = "500 Hz"
            Case 2
                DataGridView.Rows(39).Cells(5).Value = "300 Hz"
        End Select
        ' A two-state row shown as OFF or On.
        Select Case DataGridView.Rows(40).Cells(5).Value
            Case 0
                DataGridView.Rows(40).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(40).Cells(5).Value = "On"
        End Select
        ' Two choices, pause or timed, selected by raw 0 or 1.
        Select Case DataGridView.Rows(41).Cells(5).Value
            Case 0
                DataGridView.Rows(41).Cells(5).Value = " CAr (Pause)"
            Case 1
                DataGridView.Rows(41).Cells(5).Value = " 5SEc (Timed)"
        End Select
        ' Rows 44 to 51 all hold frequencies in hertz, so each gets the "Hz" suffix.
        For index As Byte = 44 To 51
            DataGridView.Rows(index).Cells(5).Value = DataGridView.Rows(index).Cells(5).Value & " Hz"
        Next
        ' Uses the same 1000 rule as row 38, so raw 1000 shows the variable knob label and raw 250
        ' shows "fixed to 250".
        Select Case DataGridView.Rows(52).Cells(5).Value
            Case 1000
                DataGridView.Rows(52).Cells(5).Value = "Ur (variable Mic Knob)"
            Case Else
                DataGridView.Rows(52).Cells(5).Value = "fixed to " & DataGridView.Rows(52).Cells(5).Value
        End Select
        ' Raw 0 to 2 name the input source: front jack, packet jack or PC.
        Select Case DataGridView.Rows(53).Cells(5).Value
            Case 0
                DataGridView.Rows(53).Cells(5).Value = "Frnt (Mic jack)"
            Case 1
                DataGridView.Rows(53).Cells(5).Value = "dAtA (Pkt jack)"
            Case 2
                DataGridView.Rows(53).Cells(5).Value = "PC (n.c.)"
        End Select
        ' Rows 54 and 56 carry identical four-entry keyer tables, and rows 55 and 57 identical
        ' paddle-polarity pairs. Editing one table leaves its twin unchanged.
        Select Case DataGridView.Rows(54).Cells(5).Value
            Case 0
                DataGridView.Rows(54).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(54).Cells(5).Value = "bUG (Bug keyer)"
            Case 2
                DataGridView.Rows(54).Cells(5).Value = "ELE (Iambic w/o Acs)"
            Case 3
                DataGridView.Rows(54).Cells(5).Value = "ACS (Iambic w/Acs)"
        End Select
        Select Case DataGridView.Rows(55).Cells(5).Value
            Case 0
                DataGridView.Rows(55).Cells(5).Value = "nor (Tip=Dot Ring=Dash)"
            Case 1
                DataGridView.Rows(55).Cells(5).Value = "eEU (Tip=Dash Ring=Dot)"
        End Select
        Select Case DataGridView.Rows(56).Cells(5).Value
            Case 0
                DataGridView.Rows(56).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(56).Cells(5).Value = "bUG (Bug keyer)"
            Case 2
                DataGridView.Rows(56).Cells(5).Value = "ELE (Iambic w/o Acs)"
            Case 3
                DataGridView.Rows(56).Cells(5).Value = "ACS (Iambic w/Acs)"
        End Select
        Select Case DataGridView.Rows(57).Cells(5).Value
            Case 0
                DataGridView.Rows(57).Cells(5).Value = "nor (Tip=Dot Ring=Dash)"
            Case 1
                DataGridView.Rows(57).Cells(5).Value = "eEU (Tip=Dash Ring=Dot)"
        End Select
        ' Raw 1 limits the feature to the 50 MHz band, between OFF at raw 0 and ON at raw 2.
        Select Case DataGridView.Rows(58).Cells(5).Value
            Case 0
                DataGridView.Rows(58).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(58).Cells(5).Value = "50 MHz only"
            Case 2
                DataGridView.Rows(58).Cells(5).Value = "ON"
        End Select
        ' Raw 0 to 2 choose USB, LSB or AUTO.
        Select Case DataGridView.Rows(59).Cells(5).Value
            Case 0
                DataGridView.Rows(59).Cells(5).Value = "USB"
            Case 1
                DataGridView.Rows(59).Cells(5).Value = "LSB"
            Case 2
                DataGridView.Rows(59).Cells(5).Value = "AUTO"
        End Select
        ' Two choices: semi break-in for raw 0 and full break-in for raw 1.
        Select Case DataGridView.Rows(60).Cells(5).Value
            Case 0
                DataGridView.Rows(60).Cells(5).Value = "SEni (Semi break-in)"
            Case 1
                DataGridView.Rows(60).Cells(5).Value = "FuLL (Full break-in)"
        End Select
        ' Raw 0 to 3 give 1, 2, 4 and 6 msec. The steps are not equal after raw 1.
        Select Case DataGridView.Rows(61).Cells(5).Value
            Case 0
                DataGridView.Rows(61).Cells(5).Value = "1 msec"
            Case 1
                DataGridView.Rows(61).Cells(5).Value = "2 msec"
            Case 2
                DataGridView.Rows(61).Cells(5).Value = "4 msec"
            Case 3
                DataGridView.Rows(61).Cells(5).Value = "6 msec"
        End Select
        ' Row 62 is shown as a ratio, with the raw number after "1:", so raw 3 gives "1:3".
        DataGridView.Rows(62).Cells(5).Value = "1:" & DataGridView.Rows(62).Cells(5).Value
        Select Case DataGridView.Rows(63).Cells(5).Value
            Case 0
                DataGridView.Rows(63).Cells(5).Value = "dir (Direct Frequency)"
            Case 1
                DataGridView.Rows(63).Cells(5).Value = "OFSt (Pitch Offset)"
        End Select
        ' A two-state row: raw 0 shows the disable label and raw 1 the enable label.
        Select Case DataGridView.Rows(64).Cells(5).Value
            Case 0
                DataGridView.Rows(64).Cells(5).Value = "diS (Disbale)"
            Case 1
                DataGridView.Rows(64).Cells(5).Value = "EnA (Enable)"
        End Select
        ' Raw n maps to 15 + 5·n ms, so raw 2 gives "25 ms".
        Select Case DataGridView.Rows(65).Cells(5).Value
            Case 0
                DataGridView.Rows(65).Cells(5).Value = "15 ms"
            Case 1
                DataGridView.Rows(65).Cells(5).Value = "20 ms"
            Case 2
                DataGridView.Rows(65).Cells(5).Value = "25 ms"
            Case 3
                DataGridView.Rows(65).Cells(5).Value = "30 ms"
        End Select
        ' Two choices of data port, selected by raw 0 or 1.
        Select Case DataGridView.Rows(66).Cells(5).Value
            Case 0
                DataGridView.Rows(66).Cells(5).Value = "dAtA (PKT port)"
            Case 1
                DataGridView.Rows(66).Cells(5).Value = "PC (n.a.)"
        End Select
        ' Raw 0 selects the main VFO and raw 1 the sub VFO. Row 80 uses the same pair.
        Select Case DataGridView.Rows(68).Cells(5).Value
            Case 0
                DataGridView.Rows(68).Cells(5).Value = "nAin (Main Vfo)"
            Case 1
                DataGridView.Rows(68).Cells(5).Value = "Sub (Sub Vfo)"
        End Select
        ' Rows 70, 72 and 73 only gain units, while rows 69 and 71 are not touched.
        DataGridView.Rows(70).Cells(5).Value = DataGridView.Rows(70).Cells(5).Value & " ms"
        DataGridView.Rows(72).Cells(5).Value = DataGridView.Rows(72).Cells(5).Value & " Hz"
        DataGridView.Rows(73).Cells(5).Value = DataGridView.Rows(73).Cells(5).Value & " Hz"
        ' Uses the same 1000 rule as rows 38 and 52.
        Select Case DataGridView.Rows(74).Cells(5).Value
            Case 1000
                DataGridView.Rows(74).Cells(5).Value = "Ur (variable Mic Knob)"
            Case Else
                DataGridView.Rows(74).Cells(5).Value = "fixed to " & DataGridView.Rows(74).Cells(5).Value
        End Select
        ' The same three-way source table as rows 53 and 84.
        Select Case DataGridView.Rows(75).Cells(5).Value
            Case 0
                DataGridView.Rows(75).Cells(5).Value = "Frnt (Mic jack)"
            Case 1
                DataGridView.Rows(75).Cells(5).Value = "dAtA (Pkt jack)"
            Case 2
                DataGridView.Rows(75).Cells(5).Value = "PC (n.c.)"
        End Select
        ' Rows 76 and 77 are kilohertz values.
        DataGridView.Rows(76).Cells(5).Value = DataGridView.Rows(76).Cells(5).Value & " KHz"
        DataGridView.Rows(77).Cells(5).Value = DataGridView.Rows(77).Cells(5).Value & " KHz"
        ' Raw 0 is normal and raw 1 is reverse. Row 79 repeats the same pair.
        Select Case DataGridView.Rows(78).Cells(5).Value
            Case 0
                DataGridView.Rows(78).Cells(5).Value = "nor (Normal)"
            Case 1
                DataGridView.Rows(78).Cells(5).Value = "rEU (Reverse)"
        End Select
        Select Case DataGridView.Rows(79).Cells(5).Value
            Case 0
                DataGridView.Rows(79).Cells(5).Value = "nor (Normal)"
            Case 1
                DataGridView.Rows(79).Cells(5).Value = "rEU (Reverse)"
        End Select
        Select Case DataGridView.Rows(80).Cells(5).Value
            Case 0
                DataGridView.Rows(80).Cells(5).Value = "nAin (Main Vfo)"
            Case 1
                DataGridView.Rows(80).Cells(5).Value = "Sub (Sub Vfo)"
        End Select
        ' Raw 0 to 3 select 170, 200, 425 and 850 Hz.
        Select Case DataGridView.Rows(82).Cells(5).Value
            Case 0
                DataGridView.Rows(82).Cells(5).Value = "170 Hz"
            Case 1
                DataGridView.Rows(82).Cells(5).Value = "200 Hz"
            Case 2
                DataGridView.Rows(82).Cells(5).Value = "425 Hz"
            Case 3
                DataGridView.Rows(82).Cells(5).Value = "850 Hz"
        End Select
        ' Raw 0 or 1 selects one of two tones, 1275 or 2125 Hz.
        Select Case DataGridView.Rows(83).Cells(5).Value
            Case 0
                DataGridView.Rows(83).Cells(5).Value = "1275 Hz"
            Case 1
                DataGridView.Rows(83).Cells(5).Value = "2125 Hz"
        End Select
        Select Case DataGridView.Rows(84).Cells(5).Value
            Case 0
                DataGridView.Rows(84).Cells(5).Value = "Frnt (Mic jack)"
            Case 1
                DataGridView.Rows(84).Cells(5).Value = "dAtA (Pkt jack)"
            Case 2
                DataGridView.Rows(84).Cells(5).Value = "PC (n.c.)"
        End Select
        ' Raw 0 to 4 pair a short code with its band edges, so raw 2 covers 200 to 2800 Hz. Raw 5
        ' is the wide setting.
        Select Case DataGridView.Rows(85).Cells(5).Value
            Case 0
                DataGridView.Rows(85).Cells(5).Value = "1-30 (50-3000 Hz)"
            Case 1
                DataGridView.Rows(85).Cells(5).Value = "1-29 (100-2900 Hz)"
            Case 2
                DataGridView.Rows(85).Cells(5).Value = "2-28 (200-2800 Hz)"
            Case 3
                DataGridView.Rows(85).Cells(5).Value = "3-27 (300-2700 Hz)"
            Case 4
                DataGridView.Rows(85).Cells(5).Value = "4-26 (400-2600 Hz)"
            Case 5
                DataGridView.Rows(85).Cells(5).Value = "3000 (wide band)"
        End Select
        ' Rows 86 to 89 are hertz values.
        For index As Byte = 86 To 89
            DataGridView.Rows(index).Cells(5).Value = DataGridView.Rows(index).Cells(5).Value & " Hz"
        Next
        ' Two choices: normal for raw 0 and sloped for raw 1.
        Select Case DataGridView.Rows(90).Cells(5).Value
            Case 0
                DataGridView.Rows(90).Cells(5).Value = "nor (Normal)"
            Case 1
                DataGridView.Rows(90).Cells(5).Value = "SLP (Sloped)"
        End Select
        ' Raw 0 keeps the items separate, and raw 1 and 2 are the two combined forms.
        Select Case DataGridView.Rows(91).Cells(5).Value
            Case 0
                DataGridView.Rows(91).Cells(5).Value = "SEP (Separate)"
            Case 1
                DataGridView.Rows(91).Cells(5).Value = "Con1 (Combine1)"
            Case 2
                DataGridView.Rows(91).Cells(5).Value = "Con2 (Combine2)"
        End Select
        ' Row 92 is a level in decibels.
        DataGridView.Rows(92).Cells(5).Value = DataGridView.Rows(92).Cells(5).Value & " dB"
        ' Two choices: narrow for raw 0 and wide for raw 1.
        Select Case DataGridView.Rows(94).Cells(5).Value
            Case 0
                DataGridView.Rows(94).Cells(5).Value = "nArr (Narrow)"
            Case 1
                DataGridView.Rows(94).Cells(5).Value = "uuid (Wide)"
        End Select
        ' Rows 95 to 106 repeat in groups of three: a shape (soft or sharp), a slope (steep,
        ' medium or gentle) and a frequency table. The groups sit at rows 95–97, 98–100, 101–103
        ' and 104–106.
        Select Case DataGridView.Rows(95).Cells(5).Value
            Case 0
                DataGridView.Rows(95).Cells(5).Value = "SOFt (Soft)"
            Case 1
                DataGridView.Rows(95).Cells(5).Value = "ShAP (Sharp)"
        End Select
        Select Case DataGridView.Rows(96).Cells(5).Value
            Case 0
                DataGridView.Rows(96).Cells(5).Value = "StP (Steep)"
            Case 1
                DataGridView.Rows(96).Cells(5).Value = "nEd (Medium)"
            Case 2
                DataGridView.Rows(96).Cells(5).Value = "GEnt (Gentle)"
        End Select
        ' This table is not linear, for example raw 7 → 800 Hz and raw 8 → 1200 Hz.
        Select Case DataGridView.Rows(97).Cells(5).Value
            Case 0
                DataGridView.Rows(97).Cells(5).Value = "25 Hz"
            Case 1
                DataGridView.Rows(97).Cells(5).Value = "50 Hz"
            Case 2
                DataGridView.Rows(97).Cells(5).Value = "100 Hz"
            Case 3
                DataGridView.Rows(97).Cells(5).Value = "200 Hz"
            Case 4
                DataGridView.Rows(97).Cells(5).Value = "300 Hz"
            Case 5
                DataGridView.Rows(97).Cells(5).Value = "400 Hz"
            Case 6
                DataGridView.Rows(97).Cells(5).Value = "500 Hz"
            Case 7
                DataGridView.Rows(97).Cells(5).Value = "800 Hz"
            Case 8
                DataGridView.Rows(97).Cells(5).Value = "1200 Hz"
            Case 9
                DataGridView.Rows(97).Cells(5).Value = "1400 Hz"
            Case 10
                DataGridView.Rows(97).Cells(5).Value = "1700 Hz"
            Case 11
                DataGridView.Rows(97).Cells(5).Value = "2000 Hz"
        End Select
        ' This shape row repeats the table at row 95.
        Select Case DataGridView.Rows(98).Cells(5).Value
            Case 0
                DataGridView.Rows(98).Cells(5).Value = "SOFt (Soft)"
            Case 1
                DataGridView.Rows(98).Cells(5).Value = "ShAP (Sharp)"
        End Select
        ' This slope row repeats the table at row 96.
        Select Case DataGridView.Rows(99).Cells(5).Value
            Case 0
                DataGridView.Rows(99).Cells(5).Value = "StP (Steep)"
            Case 1
                DataGridView.Rows(99).Cells(5).Value = "nEd (Medium)"
            Case 2
                DataGridView.Rows(99).Cells(5).Value = "GEnt (Gentle)"
        End Select
        ' Rows 100 and 103 share a six-entry table ending at 400 Hz, unlike the twelve entries at
        ' row 97. Raw 6 or more therefore stays a number here.
        Select Case DataGridView.Rows(100).Cells(5).Value
            Case 0
                DataGridView.Rows(100).Cells(5).Value = "25 Hz"
            Case 1
                DataGridView.Rows(100).Cells(5).Value = "50 Hz"
            Case 2
                DataGridView.Rows(100).Cells(5).Value = "100 Hz"
            Case 3
                DataGridView.Rows(100).Cells(5).Value = "200 Hz"
            Case 4
                DataGridView.Rows(100).Cells(5).Value = "300 Hz"
            Case 5
                DataGridView.Rows(100).Cells(5).Value = "400 Hz"
        End Select
        ' This shape row again follows the row 95 table.
        Select Case DataGridView.Rows(101).Cells(5).Value
            Case 0
                DataGridView.Rows(101).Cells(5).Value = "SOFt (Soft)"
            Case 1
                DataGridView.Rows(101).Cells(5).Value = "ShAP (Sharp)"
        End Select
        ' This slope row again follows the row 96 table.
        Select Case DataGridView.Rows(102).Cells(5).Value
            Case 0
                DataGridView.Rows(102).Cells(5).Value = "StP (Steep)"
            Case 1
                DataGridView.Rows(102).Cells(5).Value = "nEd (Medium)"
            Case 2
                DataGridView.Rows(102).Cells(5).Value = "GEnt (Gentle)"
        End Select
        Select Case DataGridView.Rows(103).Cells(5).Value
            Case 0
                DataGridView.Rows(103).Cells(5).Value = "25 Hz"
            Case 1
                DataGridView.Rows(103).Cells(5).Value = "50 Hz"
            Case 2
                DataGridView.Rows(103).Cells(5).Value = "100 Hz"
            Case 3
                DataGridView.Rows(103).Cells(5).Value = "200 Hz"
            Case 4
                DataGridView.Rows(103).Cells(5).Value = "300 Hz"
            Case 5
                DataGridView.Rows(103).Cells(5).Value = "400 Hz"
        End Select
        ' This is the last shape row of the group.
        Select Case DataGridView.Rows(104).Cells(5).Value
            Case 0
                DataGridView.Rows(104).Cells(5).Value = "SOFt (Soft)"
            Case 1
                DataGridView.Rows(104).Cells(5).Value = "ShAP (Sharp)"
        End Select
        ' This is the last slope row, followed by its own frequency table at row 106.
        Select Case DataGridView.Rows(105).Cells(5).Value
            Case 0
                DataGridView.Rows(105).Cells(5).Value = "StP (Steep)"
            Case 1
                DataGridView.Rows(105).Cells(5).Value = "nEd (Medium)"
            Case 2
                DataGridView.Rows(105).Cells(5).Value = "GEnt (Gentle)"
        End Select
        ' Also a non-linear table, for example raw 3 → 850 Hz.
        Select Case DataGridView.Rows(106).Cells(5).Value
            Case 0
                DataGridView.Rows(106).Cells(5).Value = "200 Hz"
            Case 1
                DataGridView.Rows(106).Cells(5).Value = "400 Hz"
            Case 2
                DataGridView.Rows(106).Cells(5).Value = "600 Hz"
            Case 3
                DataGridView.Rows(106).Cells(5).Value = "850 Hz"
            Case 4
                DataGridView.Rows(106).Cells(5).Value = "1100 Hz"
            Case 5
                DataGridView.Rows(106).Cells(5).Value = "1350 Hz"
            Case 6
                DataGridView.Rows(106).Cells(5).Value = "1500 Hz"
            Case 7
                DataGridView.Rows(106).Cells(5).Value = "1650 Hz"
            Case 8
                DataGridView.Rows(106).Cells(5).Value = "1800 Hz"
            Case 9
                DataGridView.Rows(106).Cells(5).Value = "1950 Hz"
            Case 10
                DataGridView.Rows(106).Cells(5).Value = "2100 Hz"
            Case 11
                DataGridView.Rows(106).Cells(5).Value = "2250 Hz"
        End Select
        ' Rows 107 to 117 are eleven megahertz values.
        For index As Byte = 107 To 117
            DataGridView.Rows(index).Cells(5).Value = DataGridView.Rows(index).Cells(5).Value & " MHz"
        Next
        ' Raw 0 to 2 pick a 1, 5 or 10 Hz step.
        Select Case DataGridView.Rows(118).Cells(5).Value
            Case 0
                DataGridView.Rows(118).Cells(5).Value = "1 Hz"
            Case 1
                DataGridView.Rows(118).Cells(5).Value = "5 Hz"
            Case 2
                DataGridView.Rows(118).Cells(5).Value = "10 Hz"
        End Select
        ' A two-state row with disable and enable labels.
        Select Case DataGridView.Rows(119).Cells(5).Value
            Case 0
                DataGridView.Rows(119).Cells(5).Value = "diS (Disable)"
            Case 1
                DataGridView.Rows(119).Cells(5).Value = "EnA (Enable)"
        End Select
        ' Raw 0 gives 1 MHz and raw 1 gives 100 KHz.
        Select Case DataGridView.Rows(120).Cells(5).Value
            Case 0
                DataGridView.Rows(120).Cells(5).Value = "1 MHz"
            Case 1
                DataGridView.Rows(120).Cells(5).Value = "100 KHz"
        End Select
        ' Raw 0 to 4 pick 2.5, 5, 9, 10 and 12.5 KHz. The steps are not even, so each is listed.
        Select Case DataGridView.Rows(121).Cells(5).Value
            Case 0
                DataGridView.Rows(121).Cells(5).Value = "2.5 KHz"
            Case 1
                DataGridView.Rows(121).Cells(5).Value = "5 KHz"
            Case 2
                DataGridView.Rows(121).Cells(5).Value = "9 KHz"
            Case 3
                DataGridView.Rows(121).Cells(5).Value = "10 KHz"
            Case 4
                DataGridView.Rows(121).Cells(5).Value = "12.5 KHz"
        End Select
        ' Raw 0 to 4 pick 5, 6.25, 10, 12.5 and 25 KHz, a separate step table from row 121.
        Select Case DataGridView.Rows(122).Cells(5).Value
            Case 0
                DataGridView.Rows(122).Cells(5).Value = "5 KHz"
            Case 1
                DataGridView.Rows(122).Cells(5).Value = "6.25 KHz"
            Case 2
                DataGridView.Rows(122).Cells(5).Value = "10 KHz"
            Case 3
                DataGridView.Rows(122).Cells(5).Value = "12.5 KHz"
            Case 4
                DataGridView.Rows(122).Cells(5).Value = "25 KHz"
        End Select
        ' Raw 0 gives a 10 Hz step and raw 1 gives a 100 Hz step.
        Select Case DataGridView.Rows(123).Cells(5).Value
            Case 0
                DataGridView.Rows(123).Cells(5).Value = "10 Hz"
            Case 1
                DataGridView.Rows(123).Cells(5).Value = "100 Hz"
        End Select
        ' Raw n from 1 to 7 maps to n·100 Hz, so raw 4 gives "400 Hz", and raw 0 is OFF. Row 134
        ' uses the same table.
        Select Case DataGridView.Rows(125).Cells(5).Value
            Case 0
                DataGridView.Rows(125).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(125).Cells(5).Value = "100 Hz"
            Case 2
                DataGridView.Rows(125).Cells(5).Value = "200 Hz"
            Case 3
                DataGridView.Rows(125).Cells(5).Value = "300 Hz"
            Case 4
                DataGridView.Rows(125).Cells(5).Value = "400 Hz"
            Case 5
                DataGridView.Rows(125).Cells(5).Value = "500 Hz"
            Case 6
                DataGridView.Rows(125).Cells(5).Value = "600 Hz"
            Case 7
                DataGridView.Rows(125).Cells(5).Value = "700 Hz"
        End Select
        ' Each frequency row in this block (125, 128, 131, 134, 137 and 140) is followed by a row
        ' whose number only gets a "dB" suffix.
        DataGridView.Rows(126).Cells(5).Value = DataGridView.Rows(126).Cells(5).Value & " dB"
        ' Raw n from 1 to 9 maps to 600 + 100·n Hz, so raw 3 gives "900 Hz", and raw 0 is OFF. Row
        ' 137 uses the same table.
        Select Case DataGridView.Rows(128).Cells(5).Value
            Case 0
                DataGridView.Rows(128).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(128).Cells(5).Value = "700 Hz"
            Case 2
                DataGridView.Rows(128).Cells(5).Value = "800 Hz"
            Case 3
                DataGridView.Rows(128).Cells(5).Value = "900 Hz"
            Case 4
                DataGridView.Rows(128).Cells(5).Value = "1000 Hz"
            Case 5
                DataGridView.Rows(128).Cells(5).Value = "1100 Hz"
            Case 6
                DataGridView.Rows(128).Cells(5).Value = "1200 Hz"
            Case 7
                DataGridView.Rows(128).Cells(5).Value = "1300 Hz"
            Case 8
                DataGridView.Rows(128).Cells(5).Value = "1400 Hz"
            Case 9
                DataGridView.Rows(128).Cells(5).Value = "1500 Hz"
        End Select
        ' This is the level for the frequency row above.
        DataGridView.Rows(129).Cells(5).Value = DataGridView.Rows(129).Cells(5).Value & " dB"
        ' Raw n from 1 to 9 maps to 1400 + 100·n Hz, for example 5 → 1900 Hz. Zero is OFF. The
        ' higher steps continue in 100 Hz steps up to 3200 Hz. Row 140 uses the same table.
        Select Case DataGridView.Rows(131).Cells(5).Value
            Case 0
                DataGridView.Rows(131).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(131).Cells(5).Value = "1500 Hz"
            Case 2
                DataGridView.Rows(131).Cells(5).Value = "1600 Hz"
            Case 3
                DataGridView.Rows(131).Cells(5).Value = "1700 Hz"
            Case 4
                DataGridView.Rows(131).Cells(5).Value = "1800 Hz"
            Case 5
                DataGridView.Rows(131).Cells(5).Value = "1900 Hz"
            Case 6
                DataGridView.Rows(131).Cells(5).Value = "2000 Hz"
            Case 7
                DataGridView.Rows(131).Cells(5).Value = "2100 Hz"
            Case 8
                DataGridView.Rows(131).Cells(5).Value = "2200 Hz"
            Case 9
                DataGridView.Rows(131).Cells(5).Value = "2300 Hz"
            Case 10
                DataGridView.Rows(131).Cells(5).Value = "2400 Hz"
            Case 11
                DataGridView.Rows(131).Cells(5).Value = "2500 Hz"
            Case 12
                DataGridView.Rows(131).Cells(5).Value = "2600 Hz"
            Case 13
                DataGridView.Rows(131).Cells(5).Value = "2700 Hz"
            Case 14
                DataGridView.Rows(131).Cells(5).Value = "2800 Hz"
            Case 15
                DataGridView.Rows(131).Cells(5).Value = "2900 Hz"
            Case 16
                DataGridView.Rows(131).Cells(5).Value = "3000 Hz"
            Case 17
                DataGridView.Rows(131).Cells(5).Value = "3100 Hz"
            Case 18
                DataGridView.Rows(131).Cells(5).Value = "3200 Hz"
        End Select
        ' This is the level for row 131's frequency.
        DataGridView.Rows(132).Cells(5).Value = DataGridView.Rows(132).Cells(5).Value & " dB"
        ' This is the same n·100 Hz table as row 125.
        Select Case DataGridView.Rows(134).Cells(5).Value
            Case 0
                DataGridView.Rows(134).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(134).Cells(5).Value = "100 Hz"
            Case 2
                DataGridView.Rows(134).Cells(5).Value = "200 Hz"
            Case 3
                DataGridView.Rows(134).Cells(5).Value = "300 Hz"
            Case 4
                DataGridView.Rows(134).Cells(5).Value = "400 Hz"
            Case 5
                DataGridView.Rows(134).Cells(5).Value = "500 Hz"
            Case 6
                DataGridView.Rows(134).Cells(5).Value = "600 Hz"
            Case 7
                DataGridView.Rows(134).Cells(5).Value = "700 Hz"
        End Select
        ' This is the level for row 134's frequency.
        DataGridView.Rows(135).Cells(5).Value = DataGridView.Rows(135).Cells(5).Value & " dB"
        ' This is the same 600 + 100·n Hz table as row 128.
        Select Case DataGridView.Rows(137).Cells(5).Value
            Case 0
                DataGridView.Rows(137).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(137).Cells(5).Value = "700 Hz"
            Case 2
                DataGridView.Rows(137).Cells(5).Value = "800 Hz"
            Case 3
                DataGridView.Rows(137).Cells(5).Value = "900 Hz"
            Case 4
                DataGridView.Rows(137).Cells(5).Value = "1000 Hz"
            Case 5
                DataGridView.Rows(137).Cells(5).Value = "1100 Hz"
            Case 6
                DataGridView.Rows(137).Cells(5).Value = "1200 Hz"
            Case 7
                DataGridView.Rows(137).Cells(5).Value = "1300 Hz"
            Case 8
                DataGridView.Rows(137).Cells(5).Value = "1400 Hz"
            Case 9
                DataGridView.Rows(137).Cells(5).Value = "1500 Hz"
        End Select
        ' This is the level for row 137's frequency.
        DataGridView.Rows(138).Cells(5).Value = DataGridView.Rows(138).Cells(5).Value & " dB"
        Select Case DataGridView.Rows(140).Cells(5).Value
            Case 0
                DataGridView.Rows(140).Cells(5).Value = "OFF"
            Case 1
                DataGridView.Rows(140).Cells(5).Value = "1500 Hz"
            Case 2
                DataGridView.Rows(140).Cells(5).Value = "1600 Hz"
            Case 3
                DataGridView.Rows(140).Cells(5).Value = "1700 Hz"
            Case 4
                DataGridView.Rows(140).Cells(5).Value = "1800 Hz"
            Case 5
                DataGridView.Rows(140).Cells(5).Value = "1900 Hz"
            Case 6
                DataGridView.Rows(140).Cells(5).Value = "2000 Hz"
            Case 7
                DataGridView.Rows(140).Cells(5).Value = "2100 Hz"
            Case 8
                DataGridView.Rows(140).Cells(5).Value = "2200 Hz"
            Case 9
                DataGridView.Rows(140).Cells(5).Value = "2300 Hz"
            Case 10
                DataGridView.Rows(140).Cells(5).Value = "2400 Hz"
            Case 11
                DataGridView.Rows(140).Cells(5).Value = "2500 Hz"
            Case 12
                DataGridView.Rows(140).Cells(5).Value = "2600 Hz"
            Case 13
                DataGridView.Rows(140).Cells(5).Value = "2700 Hz"
            Case 14
                DataGridView.Rows(140).Cells(5).Value = "2800 Hz"
            Case 15
                DataGridView.Rows(140).Cells(5).Value = "2900 Hz"
            Case 16
                DataGridView.Rows(140).Cells(5).Value = "3000 Hz"
            Case 17
                DataGridView.Rows(140).Cells(5).Value = "3100 Hz"
            Case 18
                DataGridView.Rows(140).Cells(5).Value = "3200 Hz"
        End Select
        ' This is the level for row 140's frequency.
        DataGridView.Rows(141).Cells(5).Value = DataGridView.Rows(141).Cells(5).Value & " dB"
        ' The power labels depend on CurrentRtx. On the matching model, raw 0 to 3 read 20, 50,
        ' 100 and 200 W; on any other, the same indexes read 10, 20, 50 and 100 W. So raw 2 shows
        ' 100 W in one case and 50 W in the other. The test is an exact, case-sensitive string
        ' match.
        If CurrentRtx = "FT 2000D PEP" Then
            Select Case DataGridView.Rows(144).Cells(5).Value
                Case 0
                    DataGridView.Rows(144).Cells(5).Value = "20 W"
                Case 1
                    DataGridView.Rows(144).Cells(5).Value = "50 W"
                Case 2
                    DataGridView.Rows(144).Cells(5).Value = "100 W"
                Case 3
                    DataGridView.Rows(144).Cells(5).Value = "200 W"
            End Select
        Else
            Select Case DataGridView.Rows(144).Cells(5).Value
                Case 0
                    DataGridView.Rows(144).Cells(5).Value = "10 W"
                Case 1
                    DataGridView.Rows(144).Cells(5).Value = "20 W"
                Case 2
                    DataGridView.Rows(144).Cells(5).Value = "50 W"
                Case 3
                    DataGridView.Rows(144).Cells(5).Value = "100 W"
            End Select
        End If
        ' Raw 0 applies to all modes and raw 1 to carrier mode only.
        Select Case DataGridView.Rows(145).Cells(5).Value
            Case 0
                DataGridView.Rows(145).Cells(5).Value = "ALL (All mode)"
            Case 1
                DataGridView.Rows(145).Cells(5).Value = "CAr (Carrier mode)"
        End Select
        ' A two-state row with disable and enable labels.
        Select Case DataGridView.Rows(146).Cells(5).Value
            Case 0
                DataGridView.Rows(146).Cells(5).Value = "diS (Disable)"
            Case 1
                DataGridView.Rows(146).Cells(5).Value = "EnA (Enable)"
        End Select
        ' The same model split as row 144, so row 147 shows the same wattage labels for the same
        ' raw index.
        If CurrentRtx = "FT 2000D PEP" Then
            Select Case DataGridView.Rows(147).Cells(5).Value
                Case 0
                    DataGridView.Rows(147).Cells(5).Value = "20 W"
                Case 1
                    DataGridView.Rows(147).Cells(5).Value = "50 W"
                Case 2
                    DataGridView.Rows(147).Cells(5).Value = "100 W"
                Case 3
                    DataGridView.Rows(147).Cells(5).Value = "200 W"
            End Select
        Else
            Select Case DataGridView.Rows(147).Cells(5).Value
                Case 0
                    DataGridView.Rows(147).Cells(5).Value = "10 W"
                Case 1
                    DataGridView.Rows(147).Cells(5).Value = "20 W"
                Case 2
                    DataGridView.Rows(147).Cells(5).Value = "50 W"
                Case 3
                    DataGridView.Rows(147).Cells(5).Value = "100 W"
            End Select
        End If
        ' Raw 0 picks the microphone input and raw 1 the packet input.
        Select Case DataGridView.Rows(148).Cells(5).Value
            Case 0
                DataGridView.Rows(148).Cells(5).Value = "mic (Mic Input)"
            Case 1
                DataGridView.Rows(148).Cells(5).Value = "dAtA (PKT Input)"
        End Select
        ' A two-state row with disable and enable labels, the last row this method converts.
        Select Case DataGridView.Rows(149).Cells(5).Value
            Case 0
                DataGridView.Rows(149).Cells(5).Value = "diS (Disable)"
            Case 1
                DataGridView.Rows(149).Cells(5).Value = "EnA (Enable)"
        End Select

    End Sub

    ''' <summary>
    ''' The FT 9000 counterpart of Ft2kPepValueToItems: replaces the raw menu values in column 5
    ''' with display text, in place, once per download. The texts come from the FT 9000 menu table
    ''' (LoadFt9kMenu). A list of choices gives the choice at the raw index, and a plain number in
    ''' it takes the unit of the last choice ("170, 200, 425, 850 Hz": raw 2 → "425 Hz"). A range
    ''' appends its unit to the raw value. A range that starts with OFF shows OFF for raw 0 and
    ''' counts its steps from the lower end ("OFF/700 ~ 1500 Hz (100 Hz/step)": raw 1 → "700 Hz").
    ''' A range with no unit, and an entry whose factory preset names several items, keep the raw
    ''' value.
    ''' </summary>
    Public Sub Ft9kPepValueToItems()
        ' SettingMaxMenu bounds both the menu table and the grid rows. Table entry and row share
        ' one index, and both need more than SettingMaxMenu items because row 0 is never read.
        For index As Integer = 1 To SettingMaxMenu
            ' Turning " - " into "~" lets a single test catch both spellings of a range. A hyphen
            ' without spaces on both sides, as in a negative number, is kept, so "-20 - 20 dB"
            ' becomes "-20~20 dB".
            Dim Avail As String = Replace(YAESUmenu(index).AvailableValue, " - ", "~")
            ' Kept as Object so it can be swapped for text later. Val reads it as a number in the
            ' tests below, and Val of text that doesn't start with a digit gives 0.
            Dim RawValue = DataGridView.Rows(index).Cells(5).Value
            Dim Unit As String = ""
            ' Skipping here also skips the write at the end of the loop, so these cells keep
            ' exactly the value that was loaded.
            If Avail = "" Or InStr(YAESUmenu(index).FactoryPreset, ",") > 0 Then Continue For
            ' A "~" marks a range. Anything else is handled as a list of discrete choices.
            If InStr(Avail, "~") > 0 Then
                ' The unit follows the upper end, before any bracket or comma.
                Dim Upper As String = Trim(Split(Split(Mid(Avail, InStrRev(Avail, "~") + 1), "(")(0), ",")(0)).TrimEnd("."c)
                ' The unit keeps its leading space, so "1500 Hz" gives " Hz". An upper end such as
                ' "100" with no space leaves Unit empty and adds nothing.
                If InStr(Upper, " ") > 0 Then Unit = Mid(Upper, InStr(Upper, " "))
                ' The OFF test is case-insensitive on the first three characters. Raw 0 then shows
                ' OFF whatever the rest of the range says.
                If UCase(Mid(Avail, 1, 3)) = "OFF" And Val(RawValue) = 0 Then
                    RawValue = "OFF"
                ElseIf UCase(Mid(Avail, 1, 3)) = "OFF" And InStr(Avail, "(") > 0 Then
                    ' The start is Val(Mid(Avail, 5)), the number after "OFF" and one separator
                    ' character. One step is added for each raw unit above 1, and the step size is
                    ' read just after the opening bracket. With "OFF/700 ~ 1500 Hz (100 Hz/step)"
                    ' and raw 4, the result is 700 + 3·100 = 1000, shown as "1000 Hz".
                    RawValue = Val(Mid(Avail, 5)) + (Val(RawValue) - 1) * Val(Mid(Avail, InStr(Avail, "(") + 1)) & Unit
                Else
                    ' Other ranges, and OFF ranges with no bracketed step, append the unit to the
                    ' raw number unchanged, so raw 15 in "0~100 ms" gives "15 ms".
                    RawValue = RawValue & Unit
                End If
            Else
                ' Choices may be separated by commas or slashes. Zero-length pieces, as between
                ' two adjacent separators, are dropped before indexing.
                Dim Choices() As String = Avail.Split(New Char() {","c, "/"c}, StringSplitOptions.RemoveEmptyEntries)
                ' The unit comes only from the last choice, and only when that choice starts with
                ' a number and a space. A last choice like "ON" gives no unit.
                Dim LastChoice As String = Trim(Choices(Choices.Length - 1))
                If InStr(LastChoice, " ") > 0 AndAlso IsNumeric(Mid(LastChoice, 1, InStr(LastChoice, " ") - 1)) Then
                    Unit = Mid(LastChoice, InStr(LastChoice, " "))
                End If
                ' A raw value below 0 or at or above the choice count keeps its raw value. A
                ' non-numeric raw reads as 0 through Val, so it selects the first choice.
                If Val(RawValue) >= 0 And Val(RawValue) < Choices.Length Then
                    ' CInt rounds a fractional raw value to the nearest whole index, with halves
                    ' going to the even number.
                    RawValue = Trim(Choices(CInt(Val(RawValue))))
                    ' Only a bare number gets the unit, so "200" becomes "200 Hz". A choice such
                    ' as "850 Hz" already carries its unit, and a word such as "OFF" stays as it
                    ' is.
                    If IsNumeric(RawValue) Then RawValue = RawValue & Unit
                End If
            End If
            ' Every row not skipped is written back, even when the value is unchanged.
            DataGridView.Rows(index).Cells(5).Value = RawValue
        Next
    End Sub


End Class
