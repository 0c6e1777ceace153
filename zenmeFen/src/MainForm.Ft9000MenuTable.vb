' Fills the form's YAESUmenu array with a fixed table of transceiver menu settings, one numbered
' slot per menu item, so that other form code can look up each item's group, name, help text,
' allowed values, factory default and command number. LoadFt9kMenu does all the work in one pass.
' It writes six string fields into slots 1 through 176 and never writes slot 0. Nothing here reads
' the table back, checks a value or touches hardware, so the array holds only its prior contents
' until this method has run. The Imports line brings KryptonForm into scope as the base class this
' partial declaration of MainForm names, and that base must agree with any other partial
' declaration of the class that states one.
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class MainForm
    Inherits KryptonForm

#Region "LoadFT9KMenu"
    ''' <summary>
    ''' Sets every field of slots 1 to 176 with no conditions, so a second call writes the same
    ''' strings again and changes nothing. The array must already reach index 176. A shorter array
    ''' throws IndexOutOfRangeException at the first slot past its end, after the earlier slots have
    ''' been filled, which leaves the table partly loaded. Slot 0 is skipped, so a loop over the
    ''' whole array should start at index 1. No slot is checked, so an edit that repeats an index
    ''' overwrites the earlier entry without any warning.
    ''' </summary>
    Public Sub LoadFt9kMenu()
        ' AGC Menu YAESU 9000D

        YAESUmenu(1).Type = "Main AGC"
        ' Type is the only field that ties entries into a group. The comment lines between
        ' sections carry no data, so a slot belongs to a section only through this exact string.
        YAESUmenu(1).MenuItem = "Fast delay"
        ' Description is free help text, stored exactly as written. Nothing in this method
        ' shortens it, wraps it or checks its length.
        YAESUmenu(1).Description = "Sets the delay time for the AGC FAST mode of the Main band VFO-A receiver"
        ' A range of 20 to 4000 msec in 20 msec steps gives (4000 − 20) / 20 + 1 = 200 delay
        ' settings. The 300 ms preset lies (300 − 20) / 20 = 14 steps above the minimum.
        YAESUmenu(1).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        ' FactoryPreset and AvailableValue are display strings and are not kept in the same form:
        ' the range says "msec" while the preset says "ms". Code that parses them must accept both
        ' spellings.
        YAESUmenu(1).FactoryPreset = "300 ms"
        ' CatCmd is the slot index written as a three-digit string with leading zeros, so slot 1
        ' becomes "001". This pattern holds for all 176 slots.
        YAESUmenu(1).CatCmd = "001"

        YAESUmenu(2).Type = "Main AGC"
        YAESUmenu(2).MenuItem = "Fast hold"
        YAESUmenu(2).Description = "Sets the hang time of the AGC peak voltage for the AGC FAST mode of the Main band VFO-A receiver"
        ' A range of 0 to 2000 msec in 20 msec steps gives 2000 / 20 + 1 = 101 hold settings. The
        ' 20 ms preset is the first step above zero.
        YAESUmenu(2).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        YAESUmenu(2).FactoryPreset = "20 ms"
        YAESUmenu(2).CatCmd = "002"

        YAESUmenu(3).Type = "Main AGC"
        YAESUmenu(3).MenuItem = "Mid delay"
        YAESUmenu(3).Description = "Sets the delay time for the AGC MID mode of the Main band VFO-A receiver"
        ' The Mid delay uses the same 200-step range as the Fast delay. Only the preset changes.
        YAESUmenu(3).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        ' 700 ms lies (700 − 20) / 20 = 34 steps above the 20 msec minimum, which places the MID
        ' preset between the FAST preset of 300 ms and the SLOW preset of 2000 ms.
        YAESUmenu(3).FactoryPreset = "700 ms"
        YAESUmenu(3).CatCmd = "003"

        YAESUmenu(4).Type = "Main AGC"
        YAESUmenu(4).MenuItem = "Mid hold"
        YAESUmenu(4).Description = "Sets the hang time of the AGC peak voltage for the AGC MID mode of the Main band VFO-A receiver"
        YAESUmenu(4).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        YAESUmenu(4).FactoryPreset = "20 ms"
        ' The hold entries in slots 2, 4 and 6 all share the 0 to 2000 msec range and the 20 ms
        ' preset, so the FAST, MID and SLOW modes differ only in their delay presets.
        YAESUmenu(4).CatCmd = "004"

        YAESUmenu(5).Type = "Main AGC"
        YAESUmenu(5).MenuItem = "Slow delay"
        YAESUmenu(5).Description = "Sets the delay time for the AGC SLOW mode of the Main band VFO-A receiver"
        YAESUmenu(5).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        ' 2000 ms is (2000 − 20) / 20 = 99 steps above the minimum, so it is the 100th of the 200
        ' delay values. That is about halfway through the range.
        YAESUmenu(5).FactoryPreset = "2000 ms"
        YAESUmenu(5).CatCmd = "005"

        YAESUmenu(6).Type = "Main AGC"
        YAESUmenu(6).MenuItem = "Slow hold"
        YAESUmenu(6).Description = "Sets the hang time of the AGC peak voltage for the AGC SLOW mode of the Main band VFO-A receiver"
        YAESUmenu(6).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        YAESUmenu(6).FactoryPreset = "20 ms"
        YAESUmenu(6).CatCmd = "006"

        ' Slots 7 to 12 repeat the six Main AGC slots 1 to 6 one for one, with the same MenuItem
        ' names, ranges and presets. Editing one block leaves the other unchanged unless both are
        ' edited.
        YAESUmenu(7).Type = "SUB AGC"
        YAESUmenu(7).MenuItem = "Fast delay"
        YAESUmenu(7).Description = "Sets the delay time for the AGC FAST mode of the Main band VFO-A receiver"
        YAESUmenu(7).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        ' The preset matches slot 1 (300 ms). Keep the two in step if a mirrored default is
        ' wanted.
        YAESUmenu(7).FactoryPreset = "300 ms"
        YAESUmenu(7).CatCmd = "007"

        YAESUmenu(8).Type = "SUB AGC"
        YAESUmenu(8).MenuItem = "Fast hold"
        YAESUmenu(8).Description = "Sets the hang time of the AGC peak voltage for the AGC FAST mode of the Main band VFO-A receiver"
        YAESUmenu(8).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        YAESUmenu(8).FactoryPreset = "20 ms"
        YAESUmenu(8).CatCmd = "008"

        YAESUmenu(9).Type = "SUB AGC"
        YAESUmenu(9).MenuItem = "Mid delay"
        YAESUmenu(9).Description = "Sets the delay time for the AGC MID mode of the Main band VFO-A receiver"
        YAESUmenu(9).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        YAESUmenu(9).FactoryPreset = "700 ms"
        YAESUmenu(9).CatCmd = "009"

        YAESUmenu(10).Type = "SUB AGC"
        YAESUmenu(10).MenuItem = "Mid hold"
        YAESUmenu(10).Description = "Sets the hang time of the AGC peak voltage for the AGC MID mode of the Main band VFO-A receiver"
        YAESUmenu(10).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        YAESUmenu(10).FactoryPreset = "20 ms"
        ' Numbers from 10 to 99 get one leading zero, so slot 10 becomes "010" and every CatCmd
        ' string stays three characters wide.
        YAESUmenu(10).CatCmd = "010"

        YAESUmenu(11).Type = "SUB AGC"
        YAESUmenu(11).MenuItem = "Slow delay"
        YAESUmenu(11).Description = "Sets the delay time for the AGC SLOW mode of the Main band VFO-A receiver"
        YAESUmenu(11).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        YAESUmenu(11).FactoryPreset = "2000 ms"
        YAESUmenu(11).CatCmd = "011"

        YAESUmenu(12).Type = "SUB AGC"
        YAESUmenu(12).MenuItem = "Slow hold"
        YAESUmenu(12).Description = "Sets the hang time of the AGC peak voltage for the AGC SLOW mode of the Main band VFO-A receiver"
        YAESUmenu(12).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        YAESUmenu(12).FactoryPreset = "20 ms"
        YAESUmenu(12).CatCmd = "012"

        ' DISPLAY Menu YAESU 9000D

        YAESUmenu(13).Type = "DISPLAY"
        ' Slot 13 opens the DISPLAY group, which runs through slot 22.
        YAESUmenu(13).MenuItem = "Display color"
        ' A string split across source lines with "& _" or with a trailing "&" is joined with no
        ' separator. The space must therefore sit inside one of the pieces, as the space at the
        ' end of "is " does before "connected".
        YAESUmenu(13).Description = "Selects the Display color when the optional Data Management Unit DMU is " & _
                                           "connected or Internal TFT"
        ' After "=" the statement carries on to the next line implicitly, so no underscore is
        ' needed. The file uses both this form and the explicit "& _" form, and they compile the
        ' same way.
        YAESUmenu(13).AvailableValue =
            "bL1 Cool Blue, Bl2 Contrast Blue, bL3 Flash Blue, ub1 Contrast Umber, ub2 Umber"
        ' The preset is written "bL1 (Cool Blue)" while the list says "bL1 Cool Blue", so a preset
        ' cannot always be found in AvailableValue by an exact text search.
        YAESUmenu(13).FactoryPreset = "bL1 (Cool Blue)"
        YAESUmenu(13).CatCmd = "013"

        YAESUmenu(14).Type = "DISPLAY"
        YAESUmenu(14).MenuItem = "Meter Dimmer"
        YAESUmenu(14).Description = "Setting of the meter brightness level when DIM is selected"
        ' A range of 0 to 15 gives 16 brightness levels. The meter preset of 4 is the fifth level.
        YAESUmenu(14).AvailableValue = "0 ~ 15"
        YAESUmenu(14).FactoryPreset = "4"
        YAESUmenu(14).CatCmd = "014"

        YAESUmenu(15).Type = "DISPLAY"
        YAESUmenu(15).MenuItem = "Display VFD"
        YAESUmenu(15).Description = "Setting of the frequency and TFT level when DIM is selected"
        YAESUmenu(15).AvailableValue = "0 ~ 15"
        ' The frequency display preset of 8 sits above the meter's 4 within the same 16-level
        ' range of 0 to 15.
        YAESUmenu(15).FactoryPreset = "8"
        YAESUmenu(15).CatCmd = "015"

        YAESUmenu(16).Type = "DISPLAY "
        YAESUmenu(16).MenuItem = " Bar Tuning offset indicator"
        ' Each vbCrLf inserts a carriage return and a line feed, so this Description splits into
        ' five lines: the summary sentence, then one line each for CLAR, CW TUNE, VRF-uTUNE and
        ' NOTCH.
        YAESUmenu(16).Description =
            "Selects one of Four parameters to be viewed on the Tuning Offset Indicator." & _
            vbCrLf &
            "CLAR: displays relative clarifier offset" & vbCrLf &
            "CW TUNE: displays relative tuning offset between the incoming signal " &
            "and transmitted frequency" & vbCrLf &
            "VRF-uTUNE: displays the peak position of the VRF or uTUNE filter" & vbCrLf &
            " NOTCH: The position of the Nottch filter"
        ' The four comma-separated choices match the four option lines of the description. Spacing
        ' after commas varies across the table, so code that splits these lists should trim each
        ' part.
        YAESUmenu(16).AvailableValue = "CLAR, CW Tune, VRF-uTune,Notch"
        YAESUmenu(16).FactoryPreset = "CW Tune"
        YAESUmenu(16).CatCmd = "016"

        YAESUmenu(17).Type = "DISPLAY"
        YAESUmenu(17).MenuItem = "Rotator starting point"
        YAESUmenu(17).Description =
            "Selects the starting point of your rotator controller's indicator needle"
        ' The degree sign is a non-ASCII character. The source file must be saved in an encoding
        ' that keeps it, such as UTF-8, or the text changes when the file is rebuilt.
        YAESUmenu(17).AvailableValue = "0°, 90°, 180°, 270°"
        YAESUmenu(17).FactoryPreset = "0°"
        YAESUmenu(17).CatCmd = "017"

        YAESUmenu(18).Type = "DISPLAY"
        YAESUmenu(18).MenuItem = "Rotator Offset Adjustment"
        YAESUmenu(18).Description =
            "Adjusts the indicator needle precisely to the starting point" &
            " set in menu item 012"
        ' A range of −30° to 0° in 2° steps gives 30 / 2 + 1 = 16 positions. The preset "0" is
        ' written without the degree sign that the range uses.
        YAESUmenu(18).AvailableValue = "-30° ~ 0° (2° step)"
        YAESUmenu(18).FactoryPreset = "0"
        YAESUmenu(18).CatCmd = "018"

        YAESUmenu(19).Type = "DISPLAY"
        YAESUmenu(19).MenuItem = "Right TX Meter"
        YAESUmenu(19).Description = "Selects Sub Meter Function"
        ' There are two choices, and the preset "ALC" matches the first one word for word.
        YAESUmenu(19).AvailableValue = "ALC, VDD"
        YAESUmenu(19).FactoryPreset = "ALC"
        YAESUmenu(19).CatCmd = "019"


        YAESUmenu(20).Type = "DISPLAY"
        YAESUmenu(20).MenuItem = "QMB maker"
        YAESUmenu(20).Description =
            "Enables/Disables the QMB Marker, White arrow V, to display on the" & _
            " Spectrum Band Scope when the optional DMU-2000 Data Management Unit is connected"
        ' "/" separates choices here where other slots use ",". Code that splits AvailableValue
        ' must handle both separators.
        YAESUmenu(20).AvailableValue = "Enable/ Disable"
        YAESUmenu(20).FactoryPreset = "Enable"
        YAESUmenu(20).CatCmd = "020"

        YAESUmenu(21).Type = "DISPLAY"
        YAESUmenu(21).MenuItem = "My Screen"
        YAESUmenu(21).Description = "Programs the TFT to skip unused scrrens"
        ' Spellings in this list and in the preset differ, for example "RF Scope" against
        ' "RFscope", so the two fields cannot be matched word for word.
        YAESUmenu(21).AvailableValue = "Map, RF Scope, AF Scope, Logbook, SWR, Rotator Mem Ch List"
        ' This preset names several screens at once rather than a single value, so FactoryPreset
        ' can describe a set of selections as well as one choice.
        YAESUmenu(21).FactoryPreset = "Map, RFscope, AF Scope, Logbook, SWR Rotator, MCH List"
        YAESUmenu(21).CatCmd = "021"

        YAESUmenu(22).Type = "DISPLAY"
        YAESUmenu(22).MenuItem = "Level Indicator"
        YAESUmenu(22).Description =
            "Turns On/ Off the VFO B indication for Vox Delay, CW Delay, DNR, Notch, " &
            "Contour,CW Speed, CW Pitch"
        ' The string continues after a trailing "&" with no underscore, which is the implicit line
        ' continuation allowed after a binary operator.
        YAESUmenu(22).AvailableValue = "Vox Delay, CW Delay, DNR, Notch, Contour,CW Speed, " &
                                       "CW Pitch"
        ' "CW " and "Pitch" join into "CW Pitch" because the space is kept at the end of the first
        ' piece. That makes this preset read the same as the list above.
        YAESUmenu(22).FactoryPreset = "Vox Delay, CW Delay, DNR, Notch, Contour,CW Speed, CW " &
                                      "Pitch"
        YAESUmenu(22).CatCmd = "022"

        ' This is the only slot with Type "Beacon Time", so it forms a group of one, and its Type
        ' and MenuItem hold the same text.
        YAESUmenu(23).Type = "Beacon Time"
        YAESUmenu(23).MenuItem = "Beacon Time"
        YAESUmenu(23).Description = "Sets the interval for the Beacon Message"
        ' "Off" plus 1 to 255 seconds gives 256 settings. The preset is the named "Off" option
        ' rather than a number.
        YAESUmenu(23).AvailableValue = "Off/ 1~255 sec."
        YAESUmenu(23).FactoryPreset = "Off"
        YAESUmenu(23).CatCmd = "023"

        ' Slots 24 to 30 make up the KEYER group.
        YAESUmenu(24).Type = "KEYER"
        YAESUmenu(24).MenuItem = "Contest number style"
        YAESUmenu(24).Description = "Selects the Contest Number Cut format for an imbedded contest number"
        ' There are seven cut formats, and the preset "1290" is the first entry in the list.
        YAESUmenu(24).AvailableValue = "1290, AunO, Aunt, A2nO, A2nt, 12nO, 12nt"
        YAESUmenu(24).FactoryPreset = "1290"
        YAESUmenu(24).CatCmd = "024"

        YAESUmenu(25).Type = "KEYER"
        YAESUmenu(25).MenuItem = "Contest number"
        YAESUmenu(25).Description =
            "Enters the initial contest number that will increment or decrement " &
            "after sending during contest QSOs." & vbCrLf & "Press the [CLEAR] button to reset " &
            "the contest number to 1"
        ' A range of 0 to 9999 gives 10,000 contest numbers, and each fits in four digits.
        YAESUmenu(25).AvailableValue = "0 ~ 9999"
        YAESUmenu(25).FactoryPreset = "1"
        YAESUmenu(25).CatCmd = "025"

        YAESUmenu(26).Type = "KEYER"
        YAESUmenu(26).MenuItem = "CW memory 1 type"
        YAESUmenu(26).Description =
            "Permits entry of the CW message for message register 1" & vbCrLf & "tyP1: you may " &
            "enter the CW message from the front panel's Function Keys" & vbCrLf & "tyP2: you may " &
            "enter the CW message from the CW keyer"
        ' There are two choices separated by "/ ", and the preset "Message" is the second.
        YAESUmenu(26).AvailableValue = "Text/ Message"
        YAESUmenu(26).FactoryPreset = "Message"
        YAESUmenu(26).CatCmd = "026"

        YAESUmenu(27).Type = "KEYER"
        ' Slots 27 to 30 repeat slot 26's AvailableValue and FactoryPreset. The MenuItem number
        ' and CatCmd are the fields that separate the five memory registers.
        YAESUmenu(27).MenuItem = "CW memory 2 type"
        YAESUmenu(27).Description =
            "Permits entry of the CW message for message register 1" & vbCrLf & "tyP1: you may " &
            "enter the CW message from the front panel's Function Keys" & vbCrLf & "tyP2: you may " &
            "enter the CW message from the CW keyer"
        YAESUmenu(27).AvailableValue = "Text/ Message"
        YAESUmenu(27).FactoryPreset = "Message"
        YAESUmenu(27).CatCmd = "027"

        YAESUmenu(28).Type = "KEYER"
        YAESUmenu(28).MenuItem = "CW memory 3 type"
        YAESUmenu(28).Description =
            "Permits entry of the CW message for message register 1" & vbCrLf & "tyP1: you may " &
            "enter the CW message from the front panel's Function Keys" & vbCrLf & "tyP2: you may " &
            "enter the CW message from the CW keyer"
        YAESUmenu(28).AvailableValue = "Text/ Message"
        YAESUmenu(28).FactoryPreset = "Message"
        YAESUmenu(28).CatCmd = "028"

        YAESUmenu(29).Type = "KEYER"
        YAESUmenu(29).MenuItem = "CW memory 4 type"
        YAESUmenu(29).Description =
            "Permits entry of the CW message for message register 1" & vbCrLf & "tyP1: you may " &
            "enter the CW message from the front panel's Function Keys" & vbCrLf & "tyP2: you may " &
            "enter the CW message from the CW keyer"
        YAESUmenu(29).AvailableValue = "Text/ Message"
        YAESUmenu(29).FactoryPreset = "Message"
        YAESUmenu(29).CatCmd = "029"

        ' Slot 30 ends the KEYER group, and slot 31 starts GENERAL, which runs through slot 45.
        YAESUmenu(30).Type = "KEYER"
        YAESUmenu(30).MenuItem = "CW memory 5 type"
        YAESUmenu(30).Description =
            "Permits entry of the CW message for message register 1" & vbCrLf & "tyP1: you may " &
            "enter the CW message from the front panel's Function Keys" & vbCrLf & "tyP2: you may " &
            "enter the CW message from the CW keyer"
        YAESUmenu(30).AvailableValue = "Text/ Message"
        YAESUmenu(30).FactoryPreset = "Message"
        YAESUmenu(30).CatCmd = "030"

        ' GENERAL Menu YAESU 9000D

        YAESUmenu(31).Type = "GENERAL"
        YAESUmenu(31).MenuItem = "Antenna selection mode"
        ' The description gives each option on its own line after vbCrLf, and AvailableValue
        ' repeats the two options in short form.
        YAESUmenu(31).Description =
            "Sets the method of antenna selection" & vbCrLf & "bAand: the antenna is selected in " &
            "accordance with the operating band" & vbCrLf & "rEG: the antenna is selected in " &
            "accordance with the band stack"
        YAESUmenu(31).AvailableValue = "Band/ Stack"
        YAESUmenu(31).FactoryPreset = "Band"
        YAESUmenu(31).CatCmd = "031"

        YAESUmenu(32).Type = "GENERAL"
        YAESUmenu(32).MenuItem = "Beep level"
        YAESUmenu(32).Description = "Sets the beep level"
        ' A range of 0 to 250 gives 251 beep levels. The preset of 50 is one fifth of the maximum.
        YAESUmenu(32).AvailableValue = "0 ~ 250"
        YAESUmenu(32).FactoryPreset = "50"
        YAESUmenu(32).CatCmd = "032"

        YAESUmenu(33).Type = "GENERAL"
        YAESUmenu(33).MenuItem = "CAT baud rate"
        YAESUmenu(33).Description =
            "Sets the transceiver's computer interface circuitry for the & vbCrLf & CAT baud rate " &
            "to be used."
        ' Each listed rate doubles the previous one: 4800, 9600, 19200, 38400. The preset is the
        ' lowest rate.
        YAESUmenu(33).AvailableValue = "4800, 9600, 19200,38400 bps"
        YAESUmenu(33).FactoryPreset = "4800 bps"
        YAESUmenu(33).CatCmd = "033"

        YAESUmenu(34).Type = "GENERAL"
        YAESUmenu(34).MenuItem = "CAT time out timer"
        YAESUmenu(34).Description =
            "Sets the Time-Out Timer countdown time for a CAT command input" & vbCrLf &
            "The Time-Out Timer shuts off the CAT data input after the continuous " &
            "transmission of the programmed time."
        ' There are four timeout options. The list uses "msec" while the preset uses "ms", so unit
        ' text is not consistent between the two fields.
        YAESUmenu(34).AvailableValue = "10, 100, 1000, 3000 msec "
        YAESUmenu(34).FactoryPreset = "10 ms"
        YAESUmenu(34).CatCmd = "034"

        YAESUmenu(35).Type = "GENERAL"
        YAESUmenu(35).MenuItem = "CAT RTS port"
        YAESUmenu(35).Description = "Enables or Disables the RTS port of the CAT jack"
        ' The order of AvailableValue ("Disable/ Enable") does not show the default. The preset is
        ' "Enable", the second entry.
        YAESUmenu(35).AvailableValue = "Disable/ Enable"
        YAESUmenu(35).FactoryPreset = "Enable"
        YAESUmenu(35).CatCmd = "035"

        YAESUmenu(36).Type = "GENERAL"
        YAESUmenu(36).MenuItem = "CAT Indicator"
        YAESUmenu(36).Description =
            "Enables or Disables the flashing of the & vbCrLf & Data LED inside the [CS] " & _
            "switch in conjunction with the CAT commands"
        ' Letter case differs within one list ("On", "OFF"), so comparisons against these values
        ' should ignore case.
        YAESUmenu(36).AvailableValue = "On, OFF"
        YAESUmenu(36).FactoryPreset = "On"
        YAESUmenu(36).CatCmd = "036"

        YAESUmenu(37).Type = "GENERAL"
        YAESUmenu(37).MenuItem = "Memory group"
        ' This group mixes "Enable/ Disable" ordering with the "Disable/ Enable" of slot 35, so
        ' the position of an option in the list is not a stable index.
        YAESUmenu(37).Description = "Enables or Disables Memory Group Operation"
        YAESUmenu(37).AvailableValue = "Enable/ Disable"
        YAESUmenu(37).FactoryPreset = "Disable"
        YAESUmenu(37).CatCmd = "037"

        YAESUmenu(38).Type = "GENERAL"
        YAESUmenu(38).MenuItem = "Quick split tuning offset"
        YAESUmenu(38).Description = "Selects the tuning offset for the & vbCrLf & Quick Split feature"
        ' A range of −20 kHz to +20 kHz in 1 kHz steps gives 41 offsets. The preset of +5 kHz lies
        ' 25 steps above the −20 kHz end.
        YAESUmenu(38).AvailableValue = "-20 KHz ~0~ +20 kHz (1kHz step)"
        YAESUmenu(38).FactoryPreset = "+5 KHz"
        YAESUmenu(38).CatCmd = "038"

        YAESUmenu(39).Type = "GENERAL"
        YAESUmenu(39).MenuItem = "VFO track"
        ' The concatenation starts at a shallower indent than its continuation lines. Indentation
        ' has no effect on the string.
        YAESUmenu(39).Description =
        "Sets the VFO Tracking feature" & vbCrLf & "OFF: disables the VFO Tracking feature" & vbCrLf &
            "bAND: when you change bands on the Main VFO-A, the Sub band’s VFO-B will " &
            "automatically change to be the same as that of VFO-A" & vbCrLf & "FrEq: This function is " &
            "the almost same as bAND however, furthermore, the Sub band’s VFO-B frequency " &
            "changes together with the Main Band’s VFO-A frequency when turning the Main Dial" &
            " Tuning knob"
        ' The three modes appear in upper case here, while the description writes them in mixed
        ' case ("bAND", "FrEq").
        YAESUmenu(39).AvailableValue = "OFF, BAND, FREQ"
        YAESUmenu(39).FactoryPreset = "OFF"
        YAESUmenu(39).CatCmd = "039"

        YAESUmenu(40).Type = "GENERAL"
        YAESUmenu(40).MenuItem = "TX time out timer"
        YAESUmenu(40).Description = "Sets the Time-Out Timer countdown time. & vbCrLf & The " & _
                                    "Time-Out Timer shuts off the transmitter after continuous" & _
                                    " transmission of the programmed time"
        ' "OFF" plus six timer values from 5 to 30 minutes in 5-minute steps gives seven choices.
        YAESUmenu(40).AvailableValue = "OFF, 5, 10, 15, 20, 25, 30 min"
        YAESUmenu(40).FactoryPreset = "OFF"
        YAESUmenu(40).CatCmd = "040"

        YAESUmenu(41).Type = "GENERAL"
        YAESUmenu(41).MenuItem = "Transverter frequency display"
        YAESUmenu(41).Description = "Sets the 10's and 1's of the MHz digits & vbCrLf & " & _
                                    "display for operation with a transverter. The default " & _
                                    "setting would be used with a 144 MHz transverter. " & _
                                    "If you connect a 430 MHz transverter to the radio, set " & _
                                    "this menu to 30, the 100 MHz digits are hidden on this radio"
        ' A range of 30 to 49 MHz gives 20 settings for the tens and ones digits. The preset of 44
        ' MHz is the fifteenth.
        YAESUmenu(41).AvailableValue = "30 MHz ~ 49 MHz"
        YAESUmenu(41).FactoryPreset = "44 MHz"
        YAESUmenu(41).CatCmd = "041"

        YAESUmenu(42).Type = "GENERAL"
        YAESUmenu(42).MenuItem = "u-TUNE dial"
        ' The description writes the micro sign "µ" while the MenuItem uses the plain ASCII
        ' "u-TUNE", so a search for the name must expect either form.
        YAESUmenu(42).Description =
            "Selects the u-TUNE mode." & vbCrLf & "StP1: Activates the µ-TUNE system using COARSE " & _
            "steps of the [VRF] knob (2 steps/click) on the 7 MHz and lower amateur bands." & _
            vbCrLf & "On the 10/14 MHz bands, FINE [VRF] knob steps (1 step/click) will be used." & _
            vbCrLf & "StP2: Activates the µ-TUNE system using FINE steps of the [VRF] knob (1 " & _
            "step/click) on the 14 MHz and lower amateur bands on the Main band (VFO-A)." & _
            vbCrLf & "OFF: Disables the µ-TUNE system. Activates the VRF feature on the 14 MHz " & _
            "and lower amateur bands on the main band (VFO-A)."
        ' Three modes are listed from STEP-2 down to OFF, and the preset STEP-1 is the middle
        ' entry.
        YAESUmenu(42).AvailableValue = "STEP-2, STEP-1, OFF"
        YAESUmenu(42).FactoryPreset = "STEP-1"
        YAESUmenu(42).CatCmd = "042"

        YAESUmenu(43).Type = "GENERAL"
        YAESUmenu(43).MenuItem = "Mic scan"
        YAESUmenu(43).Description =
            "Enables or disables scanning access" & vbCrLf & "via the microphone's [UP]/[DWN] keys."
        YAESUmenu(43).AvailableValue = "Enable/ Disable"
        YAESUmenu(43).FactoryPreset = "Enable"
        YAESUmenu(43).CatCmd = "043"

        YAESUmenu(44).Type = "GENERAL"
        YAESUmenu(44).MenuItem = "MIC Scan resume"
        ' The description explains both resume options, and AvailableValue lists the same two as
        ' "Pause/ Time".
        YAESUmenu(44).Description =
            "Selects the Scan Resume mode" & vbCrLf & "Pause: the scanner will hold until the signal " &
            "disappears, then will resume after one second" & vbCrLf & "Time: the scanner will hold " &
            "for five seconds, then resume whether or not the other station is still " &
            "transmitting."
        YAESUmenu(44).AvailableValue = "Pause/ Time"
        YAESUmenu(44).FactoryPreset = "Time"
        YAESUmenu(44).CatCmd = "044"

        YAESUmenu(45).Type = "GENERAL"
        YAESUmenu(45).MenuItem = "AF/RF Dial Swap"
        ' Implicit continuation does not apply to this line because it ends with "& _". The
        ' underscore is the explicit continuation mark.
        YAESUmenu(45).Description = "Reverse the function of the AF Gain(VFO-B) and RF Gain " & _
                                    "(VFO a) knobs."
        YAESUmenu(45).AvailableValue = "Normal/ Swap"
        YAESUmenu(45).FactoryPreset = "Normal"
        YAESUmenu(45).CatCmd = "045"

        ' MODE AM Menu YAESU 9000D

        YAESUmenu(46).Type = "MODE AM"
        ' Slot 46 begins the single-slot-per-setting mode groups: MODE AM (46–47), MODE CW
        ' (48–59), MODE DATA, MODE FM, MODE RTTY and MODE SSB.
        YAESUmenu(46).MenuItem = "AM Mic gain"
        YAESUmenu(46).Description =
            "Sets the microphone gain for the AM mode" & vbCrLf & "When this menu is set to MCVR you " & _
            "may adjust the microphone gain using the front panel’s [MIC] knob."
        ' "MCVR" plus fixed levels 0 to 255 gives 1 + 256 = 257 settings. The preset of 160 is one
        ' of the fixed levels.
        YAESUmenu(46).AvailableValue = "MCVR/0 ~ 255(FIX)"
        YAESUmenu(46).FactoryPreset = "160"
        YAESUmenu(46).CatCmd = "046"

        YAESUmenu(47).Type = "MODE AM"
        YAESUmenu(47).MenuItem = "Mic select"
        YAESUmenu(47).Description =
            "Selects the microphone to be used on the AM mode" & vbCrLf & "Frnt: selects the " & _
            "microphone connected to the front panels MIC jack" & vbCrLf & "dAtA: selects the " & _
            "microphone connected to pin 1 of the PACKET Jack" & vbCrLf & "PC: not supported, future use"
        ' Four sources are listed with "/" separators, and the preset "Front" is the first.
        YAESUmenu(47).AvailableValue = "Front/ Rear/ DATA/PC"
        YAESUmenu(47).FactoryPreset = "Front"
        YAESUmenu(47).CatCmd = "047"

        ' MODE CW

        YAESUmenu(48).Type = "MODE CW"
        YAESUmenu(48).MenuItem = "Front panel KEY jack type"
        ' Each vbCrLf line starts with an option code (OFF, buG, ELE, ACS) that links the
        ' description to the upper-case choices in AvailableValue.
        YAESUmenu(48).Description =
            "Selects the desired keyer operation mode for the device connected to the " &
            "front panel’s KEY jack" & vbCrLf & "OFF: disables the front panel’s keyer mode for use " &
            "with external keyer or computer driven keying interface" & vbCrLf & "buG: mechanical " &
            "bug keyer emulation" & vbCrLf & "ELE: Iambic keyer with Automatic Character Spacing " &
            "disabled" & vbCrLf & "ACS: Iambic keyer with Automatic Character Spacing enabled"
        YAESUmenu(48).AvailableValue = "OFF, BUG, ELE, ACS"
        ' The preset text "ELEKEY" is not spelled like any option in the list ("OFF, BUG, ELE,
        ' ACS"). Nothing in this method links the two.
        YAESUmenu(48).FactoryPreset = "ELEKEY"
        YAESUmenu(48).CatCmd = "048"

        YAESUmenu(49).Type = "MODE CW"
        YAESUmenu(49).MenuItem = "Front panel KEY jack wiring"
        YAESUmenu(49).Description =
            "Selects the keyer paddle’s wiring configuration for the KEY jack on the " &
            "front panel" & vbCrLf & "NOR: Tip=Dot Ring=Dash Shaft=Ground" & vbCrLf & "REV: Tip=Dash " &
            "Ring=Dot Shaft=Ground"
        ' There are two wiring options. The description explains them in terms of the Tip, Ring
        ' and Shaft contacts.
        YAESUmenu(49).AvailableValue = "Nor/Rev"
        YAESUmenu(49).FactoryPreset = "Nor"
        YAESUmenu(49).CatCmd = "049"

        YAESUmenu(50).Type = "MODE CW"
        ' Slots 50 and 51 follow slots 48 and 49 for the rear jack, with the same lists and
        ' presets.
        YAESUmenu(50).MenuItem = "Rear panel KEY jack type"
        YAESUmenu(50).Description =
            "Selects the desired keyer operation mode for the device connected to the rear " &
            "panel’s KEY jack" & vbCrLf & "OFF: disables the front panel’s keyer mode for use with " &
            "external keyer or computer driven keying interface" & vbCrLf & "buG: mechanical bug " &
            "keyer emulation" & vbCrLf & "ELE: Iambic keyer with Automatic Character Spacing " &
            "disabled" & vbCrLf & "ACS: Iambic keyer with Automatic Character Spacing enabled"
        YAESUmenu(50).AvailableValue = "OFF, BUG, ELE, ACS"
        YAESUmenu(50).FactoryPreset = "ELEKEY"
        YAESUmenu(50).CatCmd = "050"

        YAESUmenu(51).Type = "MODE CW"
        YAESUmenu(51).MenuItem = "Rear panel KEY jack wiring"
        YAESUmenu(51).Description =
            "Selects the keyer paddle’s wiring configuration for the KEY jack on " &
            "the rear panel" & vbCrLf & "NOR: Tip=Dot Ring=Dash Shaft=Ground" & vbCrLf & "REV: Tip=Dash " &
            "Ring=Dot Shaft=Ground"
        YAESUmenu(51).AvailableValue = "Nor/Rev"
        YAESUmenu(51).FactoryPreset = "Nor"
        YAESUmenu(51).CatCmd = "051"

        YAESUmenu(52).Type = "MODE CW"
        YAESUmenu(52).MenuItem = "Auto mode"
        YAESUmenu(52).Description =
            "Enables/disables CW keying while operating on SSB. This feature allows you " &
            "to move someone from SSB to CW without having to change modes on the " &
            "front panel" & vbCrLf & "OFF: disables CW keying while operating on SSB" & vbCrLf & "50: " &
            "enables CW keying only while operating SSB on 50 MHz" & vbCrLf & "On: enables CW " &
            "keying while operating on SSB on all TX bands"
        ' Three choices are listed, and "50MHZ" stands for the option the description writes as
        ' "50".
        YAESUmenu(52).AvailableValue = "OFF, 50MHZ, On"
        YAESUmenu(52).FactoryPreset = "OFF"
        YAESUmenu(52).CatCmd = "052"

        YAESUmenu(53).Type = "MODE CW"
        YAESUmenu(53).MenuItem = "BFO injection side"
        YAESUmenu(53).Description =
            "Sets the CW carrier oscillator injection side for the CW mode" & vbCrLf & "USb: " &
            "injects the CW carrier oscillator on the USB side" & vbCrLf & "LSb: injects the CW " &
            "carrier oscillator on the LSB side, Auto: injects the CW carrier oscillator " &
            "on the LSB side while operating on the 7 MHz band and below and the USB side " &
            "while operating on the 10 MHz band and up."
        ' Three injection choices are listed, and the preset "USB" is the first.
        YAESUmenu(53).AvailableValue = "USB, LSB, Auto"
        YAESUmenu(53).FactoryPreset = "USB"
        YAESUmenu(53).CatCmd = "053"

        YAESUmenu(54).Type = "MODE CW"
        YAESUmenu(54).MenuItem = "Break-In mode"
        YAESUmenu(54).Description =
            "Sets the CW break-in mode" & vbCrLf & "SEni (SEMI): The transceiver will operate in the " &
            "semi break-in mode. The delay (receiver recovery) time is set by the front " &
            "panel’s [DELAY] knob" & vbCrLf & "FuLL: the transceiver will operate in the full " &
            "break-in (QSK) mode"
        YAESUmenu(54).AvailableValue = "SEMI, FULL"
        YAESUmenu(54).FactoryPreset = "SEMI"
        YAESUmenu(54).CatCmd = "054"

        YAESUmenu(55).Type = "MODE CW"
        YAESUmenu(55).MenuItem = "Carrier wavefrom shape"
        YAESUmenu(55).Description = "Selects the CW carrier waveform shape (rise/fall times)"
        ' There are four rise and fall times. The preset of 4 msec is the third.
        YAESUmenu(55).AvailableValue = "1, 2, 4, 6 msec"
        YAESUmenu(55).FactoryPreset = "4 msec"
        YAESUmenu(55).CatCmd = "055"

        YAESUmenu(56).Type = "MODE CW"
        YAESUmenu(56).MenuItem = "Weight"
        YAESUmenu(56).Description = "Sets the Dot:Dash ratio for the built-in electronic keyer"
        ' The range is a dot-to-dash ratio from 1:2.5 to 1:4.5, with the "1:" part given once. The
        ' preset "4" means 1:4.
        YAESUmenu(56).AvailableValue = "(1:) 2.5 ~ 4.5"
        YAESUmenu(56).FactoryPreset = "4"
        YAESUmenu(56).CatCmd = "056"

        YAESUmenu(57).Type = "MODE CW"
        YAESUmenu(57).MenuItem = "Frequency display"
        YAESUmenu(57).Description =
            "Selects the frequency Display Format for the CW mode" & vbCrLf & "dir: Direct Frequency " &
            "displays the receiver carrier frequency, without any offset added. When " &
            "changing modes between SSB and CW, the frequency display remains constant" &
            vbCrLf & "OFSt: Pitch Offset, this frequency display reflects the added BFO offset"
        ' Two display formats are listed in full words, while the description uses the short codes
        ' "dir" and "OFSt".
        YAESUmenu(57).AvailableValue = "Direct Frequency, Pitch Offset"
        YAESUmenu(57).FactoryPreset = "Pitch Offset"
        YAESUmenu(57).CatCmd = "057"

        YAESUmenu(58).Type = "MODE CW"
        YAESUmenu(58).MenuItem = "Pc Keying"
        YAESUmenu(58).Description =
            "Enables/disables CW keying from the DATA IN terminal on the rear panel’s " &
            "PACKET jack while operating on the CW mode"
        YAESUmenu(58).AvailableValue = "Enable, Disable"
        YAESUmenu(58).FactoryPreset = "Disable"
        YAESUmenu(58).CatCmd = "058"

        YAESUmenu(59).Type = "MODE CW"
        YAESUmenu(59).MenuItem = "QSK time"
        YAESUmenu(59).Description =
            "Selects the time delay between when the PTT is keyed and the carrier is " &
            "transmitted during QSK operation when using the internal keyer"
        ' Four delays are listed, 15 to 30 msec in 5 msec steps. The preset is the shortest.
        YAESUmenu(59).AvailableValue = "15, 20, 25, 30 msec"
        YAESUmenu(59).FactoryPreset = "15 msec"
        YAESUmenu(59).CatCmd = "059"

        ' MODE DATA

        YAESUmenu(60).Type = "MODE DATA"
        ' Slots 60 to 64 and slots 69 to 71 both carry Type "MODE DATA", with the MODE FM slots 65
        ' to 68 between them. Entries of one Type do not have to be next to each other in the
        ' array.
        YAESUmenu(60).MenuItem = "Data Input Select"
        YAESUmenu(60).Description =
            "Selects the data input path to be used on the PKT mode" & vbCrLf & "dAtA: uses the data " &
            "input line connected to pin 1 of the PACKET jack while using the PKT mode" & vbCrLf &
            "PC: This parameter is for future expansion"
        YAESUmenu(60).AvailableValue = "DATA, PC"
        YAESUmenu(60).FactoryPreset = "DATA"
        YAESUmenu(60).CatCmd = "060"

        YAESUmenu(61).Type = "MODE DATA"
        YAESUmenu(61).MenuItem = "Data Gain"
        YAESUmenu(61).Description = "Sets the data input level from the TNC to the AFSK modulator"
        ' A range of 0 to 255 gives 256 levels, and the preset of 128 is 256 / 2.
        YAESUmenu(61).AvailableValue = "0 ~ 255"
        YAESUmenu(61).FactoryPreset = "128"
        YAESUmenu(61).CatCmd = "061"

        YAESUmenu(62).Type = "MODE DATA"
        YAESUmenu(62).MenuItem = "Data Out"
        YAESUmenu(62).Description = "Selects the receiver to be connected to the data output " & _
                                    "port (pin 4) of the PACKET jack"
        YAESUmenu(62).AvailableValue = "VFO A/ VFO B"
        YAESUmenu(62).FactoryPreset = "VFO A"
        YAESUmenu(62).CatCmd = "062"

        YAESUmenu(63).Type = "MODE DATA"
        YAESUmenu(63).MenuItem = "Data Vox delay time"
        YAESUmenu(63).Description = "Adjusts the VOX delay (receiver recovery) time on the PKT mode"
        ' No step size is given here, unlike the AGC ranges. The preset of 300 msec is ten times
        ' the 30 msec minimum.
        YAESUmenu(63).AvailableValue = "30 ~ 3000 msec"
        YAESUmenu(63).FactoryPreset = "300 msec"
        YAESUmenu(63).CatCmd = "063"

        YAESUmenu(64).Type = "MODE DATA"
        YAESUmenu(64).MenuItem = "Data Vox gain"
        YAESUmenu(64).Description = "Adjusts the VOX gain on the PKT mode"
        YAESUmenu(64).AvailableValue = "0 ~ 255"
        YAESUmenu(64).FactoryPreset = "128"
        YAESUmenu(64).CatCmd = "064"

        ' MODE FM

        YAESUmenu(65).Type = "MODE FM"
        YAESUmenu(65).MenuItem = "Mic gain"
        YAESUmenu(65).Description =
            "Sets the microphone gain for the FM mode" & vbCrLf & "Ur (VR): when this menu is set to " &
            "Ur you may adjust the microphone gain using the front panel’s [MIC] knob."
        ' This is the AM list from slot 46 written without spaces. The FM preset of 128 differs
        ' from the AM preset of 160.
        YAESUmenu(65).AvailableValue = "MCVR/0~255(FIX)"
        YAESUmenu(65).FactoryPreset = "128"
        YAESUmenu(65).CatCmd = "065"

        YAESUmenu(66).Type = "MODE FM"
        YAESUmenu(66).MenuItem = "Mic select"
        YAESUmenu(66).Description =
            "Selects the microphone to be used on the FM mode" & vbCrLf & "Frnt: selects the " &
            "microphone connected to the front panel’s MIC jack while using the " &
            "FM mode" & vbCrLf & "dAtA: selects the microphone connected to pin 1 of the PACKET Jack " &
            "while using the FM mode" & vbCrLf & "PC: this parameter is for future expansion"
        ' Four sources are listed, but the description explains only Frnt, dAtA and PC.
        YAESUmenu(66).AvailableValue = "FRONT,REAR DATA, PC"
        YAESUmenu(66).FactoryPreset = "FRONT"
        YAESUmenu(66).CatCmd = "066"

        YAESUmenu(67).Type = "MODE FM"
        YAESUmenu(67).MenuItem = "28 MHz repeater shift"
        YAESUmenu(67).Description = "Sets the magnitude of the repeater shift on the 28 MHz band"
        ' A range of 0 to 1000 kHz in 10 kHz steps gives 101 shift settings. The 100 kHz preset is
        ' 10 steps up.
        YAESUmenu(67).AvailableValue = "0 ~ 1000 kHz (10 kHz/step)"
        YAESUmenu(67).FactoryPreset = "100 KHz"
        YAESUmenu(67).CatCmd = "067"

        YAESUmenu(68).Type = "MODE FM"
        YAESUmenu(68).MenuItem = "50 MHz repeater shift"
        YAESUmenu(68).Description = "Sets the magnitude of the repeater shift on the 50 MHz band"
        ' A range of 0 to 4000 kHz in 10 kHz steps gives 401 settings. The 1000 kHz preset is 100
        ' steps up.
        YAESUmenu(68).AvailableValue = "0 ~ 4000 kHz (10 kHz/step)"
        YAESUmenu(68).FactoryPreset = "1000 KHz"
        YAESUmenu(68).CatCmd = "068"

        ' The nearest section comment above says MODE FM, but slots 69 to 71 carry "MODE DATA".
        ' The string decides the group, not the comment.
        YAESUmenu(69).Type = "MODE DATA"
        YAESUmenu(69).MenuItem = "SSB Packet display offset"
        YAESUmenu(69).Description = "Sets the packet frequency display offset"
        ' The minus sign here is an en dash (U+2013), not an ASCII hyphen-minus. Integer.Parse or
        ' Val would not read "–3000" as a negative number without first replacing the dash. The
        ' range gives 601 offsets in 10 Hz steps.
        YAESUmenu(69).AvailableValue = "–3000 Hz ~ +3000 Hz (10 Hz/step)"
        YAESUmenu(69).FactoryPreset = "0 Hz"
        YAESUmenu(69).CatCmd = "069"

        YAESUmenu(70).Type = "MODE DATA"
        YAESUmenu(70).MenuItem = "Packet Gain"
        YAESUmenu(70).Description = "Adjusts the audio input level from the TNC"
        ' "000~255" is zero-padded and has no spaces around "~", while slot 61 writes the same
        ' 256-level span as "0 ~ 255".
        YAESUmenu(70).AvailableValue = "000~255"
        YAESUmenu(70).FactoryPreset = "128"
        YAESUmenu(70).CatCmd = "070"

        YAESUmenu(71).Type = "MODE DATA"
        YAESUmenu(71).MenuItem = "Packet Shift"
        YAESUmenu(71).Description = "Sets the carrier point during the SSB packet operation"
        YAESUmenu(71).AvailableValue = "–3000 Hz ~ +3000 Hz (10 Hz/step)"
        ' This preset carries an explanatory note in parentheses, so FactoryPreset can hold more
        ' than a bare value. The 1000 Hz value lies 400 steps of 10 Hz above −3000 Hz.
        YAESUmenu(71).FactoryPreset = "1000 Hz (typ cent freq for PSK31)"
        YAESUmenu(71).CatCmd = "071"

        ' MODE RTTY

        YAESUmenu(72).Type = "MODE RTTY"
        ' Slots 72 to 75 form MODE RTTY. The receive and transmit polarity entries share the
        ' "Nor/REV" list and the "Nor" preset.
        YAESUmenu(72).MenuItem = "Rx polarity (mark/space)"
        YAESUmenu(72).Description = "Selects normal or reverse Mark/Space polarity for RTTY receive operation"
        YAESUmenu(72).AvailableValue = "Nor/REV"
        YAESUmenu(72).FactoryPreset = "Nor"
        YAESUmenu(72).CatCmd = "072"

        YAESUmenu(73).Type = "MODE RTTY"
        YAESUmenu(73).MenuItem = "Tx polarity (mark/space)"
        YAESUmenu(73).Description = "Selects normal or reverse Mark/Space polarity for RTTY transmit operation"
        YAESUmenu(73).AvailableValue = "Nor/REV"
        YAESUmenu(73).FactoryPreset = "Nor"
        YAESUmenu(73).CatCmd = "073"

        YAESUmenu(74).Type = "MODE RTTY"
        YAESUmenu(74).MenuItem = "RTTY SHIFT"
        YAESUmenu(74).Description = "Selects the frequency shift for FSK RTTY operation"
        ' Four shifts are listed, and the preset of 170 Hz is the narrowest.
        YAESUmenu(74).AvailableValue = "170, 200, 425, 850 Hz"
        YAESUmenu(74).FactoryPreset = "170 Hz"
        YAESUmenu(74).CatCmd = "074"

        YAESUmenu(75).Type = "MODE RTTY"
        YAESUmenu(75).MenuItem = "RTTY TONE Mark frequency"
        YAESUmenu(75).Description = "Selects the Mark tone for RTTY operation"
        ' There are two mark tones. The preset of 2125 Hz is the higher one.
        YAESUmenu(75).AvailableValue = "1275, 2125 Hz"
        YAESUmenu(75).FactoryPreset = "2125 Hz"
        YAESUmenu(75).CatCmd = "075"

        ' MODE SSB

        YAESUmenu(76).Type = "MODE SSB"
        YAESUmenu(76).MenuItem = "SSB MIC SELECT"
        ' Each line break in the text comes from a vbCrLf placed between pieces, so the literal
        ' text never contains a raw line break.
        YAESUmenu(76).Description =
            "Selects the microphone to be used on the SSB modes (LSB and USB)" & vbCrLf &
            "Frnt: selects the microphone connected to the front panel’s MIC jack " &
            "while using the SSB modes" & vbCrLf & "dAtA: selects the microphone connected to pin 1 " &
            "of the PACKET Jack while using the SSB modes" & vbCrLf & "PC: this parameter is for " &
            "future expansion"
        YAESUmenu(76).AvailableValue = "FRONT, REAR, DATA, PC"
        YAESUmenu(76).FactoryPreset = "FRONT"
        YAESUmenu(76).CatCmd = "076"

        YAESUmenu(77).Type = "MODE SSB"
        YAESUmenu(77).MenuItem = "TX BPF bandwidth"
        YAESUmenu(77).Description = "Selects the audio passband of the DSP modulator on the SSB mode"
        ' Each choice is a (low-high) passband in Hz. The widths are 2950, 2800, 2600, 2400 and
        ' 2200 Hz, plus the separate "3000WB". The preset 300-2700 is the 2400 Hz one, written
        ' without parentheses.
        YAESUmenu(77).AvailableValue = "(50-3000), (100-2900), (200-2800), (300-2700), " & _
                                       "(400-2600), (3000WB)"
        YAESUmenu(77).FactoryPreset = "300-2700 Hz"
        YAESUmenu(77).CatCmd = "077"

        YAESUmenu(78).Type = "MODE SSB"
        YAESUmenu(78).MenuItem = "LSB RX carrier point"
        YAESUmenu(78).Description = "Adjusts the receiver carrier point for the Main band's (VFO-A) LSB mode"
        ' A range of −200 Hz to +200 Hz in 10 Hz steps gives 41 positions, and the preset of 0 Hz
        ' is the 21st. The minus is again an en dash.
        YAESUmenu(78).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        YAESUmenu(78).FactoryPreset = "0 Hz"
        YAESUmenu(78).CatCmd = "078"

        YAESUmenu(79).Type = "MODE SSB"
        YAESUmenu(79).MenuItem = "LSB TX carrier point"
        YAESUmenu(79).Description = "Adjusts the Transmitter carrier point for the Sub band's (VFO-B) LSB mode"
        YAESUmenu(79).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        YAESUmenu(79).FactoryPreset = "0 Hz"
        YAESUmenu(79).CatCmd = "079"

        YAESUmenu(80).Type = "MODE SSB"
        YAESUmenu(80).MenuItem = "USB RX carrier point"
        ' Slots 78 to 81 share the same range and the 0 Hz preset, so they differ only in the
        ' sideband and receive or transmit named by MenuItem.
        YAESUmenu(80).Description = "Adjusts the receiver carrier point for the Main band's (VFO-A) USB mode"
        YAESUmenu(80).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        YAESUmenu(80).FactoryPreset = "0 Hz"
        YAESUmenu(80).CatCmd = "080"

        YAESUmenu(81).Type = "MODE SSB"
        YAESUmenu(81).MenuItem = "USB TX carrier point"
        YAESUmenu(81).Description = "Adjusts the receiver carrier point for the Sub band's (VFO-B) USB mode"
        YAESUmenu(81).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        YAESUmenu(81).FactoryPreset = "0 Hz"
        YAESUmenu(81).CatCmd = "081"

        'RX AUDIO

        YAESUmenu(82).Type = "RX AUDIO"
        YAESUmenu(82).MenuItem = "AGC GAIN CURVE"
        YAESUmenu(82).Description =
            "Selects the gain curve of the AGC amplifier" & vbCrLf & "nor: the AGC output level will" &
            " follow a linear response to the antenna input level, while AGC is activated" &
            vbCrLf &
            "SLP: the AGC output level will increase at 1/10 the rate of the antenna input " &
            "level, while AGC is activated"
        ' Slot 82 begins RX AUDIO, which runs through slot 84, with two curve choices.
        YAESUmenu(82).AvailableValue = "NORMAL, SLOPED"
        YAESUmenu(82).FactoryPreset = "NORMAL"
        YAESUmenu(82).CatCmd = "082"

        YAESUmenu(83).Type = "RX AUDIO"
        YAESUmenu(83).MenuItem = "HEADPHONE MIX"
        YAESUmenu(83).Description =
        "Selects one of three audio mixing modes when using headphones during Dual Receive" &
            " operation." & vbCrLf & "SEPARATE: audio from the Main receiver is heard only in the left " &
            "ear, and Sub receiver audio solely in the right ear" & vbCrLf & "COMBINE 1: audio from " &
            "both Main and Sub receivers can be heard in both ears, but Sub audio is " &
            "attenuated in the left ear and Main audio is attenuated in the right ear." & vbCrLf &
            "COMBINE 2: audio from both Main and Sub receivers is combined and heard equally" &
            " in both ears."
        ' Three mixing modes are listed with hyphenated names, while the description writes them
        ' with spaces ("COMBINE 1").
        YAESUmenu(83).AvailableValue = "SEPARATE, COMBINE-1, COMBINE-2"
        YAESUmenu(83).FactoryPreset = "SEPARATE"
        YAESUmenu(83).CatCmd = "083"

        YAESUmenu(84).Type = "RX AUDIO"
        YAESUmenu(84).MenuItem = "SPEAKER OUT"
        YAESUmenu(84).Description = "Selects audio mixing modes for the 'sub' speaker &" & _
                                    " vbCrLf & during dual Rcv operation."
        ' There are two speaker mixing options, and the preset is the second, "COMBINE".
        YAESUmenu(84).AvailableValue = "SEPARATE, COMBINE"
        YAESUmenu(84).FactoryPreset = "COMBINE"
        YAESUmenu(84).CatCmd = "084"

        'RX DSP
        YAESUmenu(85).Type = "RX DSP"
        ' Slot 85 begins RX DSP, which is the largest group in the table and runs through slot
        ' 113.
        YAESUmenu(85).MenuItem = "MAIN CONTOUR LEVEL"
        YAESUmenu(85).Description = "Adjusts the parametric equalizer gain of the Contour filter"
        ' The gain range spans 60 dB, from −40 to +20, and no step size is given. Both its minus
        ' sign and the minus in the −15 dB preset are en dashes.
        YAESUmenu(85).AvailableValue = "–40 ~ +20 dB"
        YAESUmenu(85).FactoryPreset = "–15 dB"
        YAESUmenu(85).CatCmd = "085"

        YAESUmenu(86).Type = "RX DSP"
        YAESUmenu(86).MenuItem = "MAIN CONTOUR WITH"
        YAESUmenu(86).Description = "Adjusts the Q-factor of the Contour filter"
        ' "-" is used here as a range separator in place of the "~" found elsewhere, so a parser
        ' cannot count on one separator character.
        YAESUmenu(86).AvailableValue = "1 - 11"
        YAESUmenu(86).FactoryPreset = "10"
        YAESUmenu(86).CatCmd = "086"

        YAESUmenu(87).Type = "RX DSP"
        YAESUmenu(87).MenuItem = "SUB CONTOUR LEVEL"
        YAESUmenu(87).Description = "Adjusts the parametric equalizer gain of the Contour filter"
        YAESUmenu(87).AvailableValue = "–40 ~ +20 dB"
        YAESUmenu(87).FactoryPreset = "–15 dB"
        YAESUmenu(87).CatCmd = "087"

        YAESUmenu(88).Type = "RX DSP"
        YAESUmenu(88).MenuItem = "SUB CONTOUR WITH"
        YAESUmenu(88).Description = "Adjusts the Q-factor of the Contour filter"
        ' Slots 87 and 88 repeat slots 85 and 86 for the SUB receiver with the same range and
        ' preset.
        YAESUmenu(88).AvailableValue = "1 - 11"
        YAESUmenu(88).FactoryPreset = "10"
        YAESUmenu(88).CatCmd = "088"

        YAESUmenu(89).Type = "RX DSP"
        YAESUmenu(89).MenuItem = "IF NOTCH WIDTH"
        YAESUmenu(89).Description = "Selects the bandwidth of the DSP NOTCH filter"
        ' Two widths are listed with no space after the comma, and the preset "Wide" is the
        ' second.
        YAESUmenu(89).AvailableValue = "Narrow,Wide"
        YAESUmenu(89).FactoryPreset = "Wide"
        YAESUmenu(89).CatCmd = "089"

        YAESUmenu(90).Type = "RX DSP"
        YAESUmenu(90).MenuItem = "MAIN CW SHAPE"
        YAESUmenu(90).Description =
            "Selects the passband characteristics of the DSP filter for the CW mode" & vbCrLf &
            "SOFt: primary importance is attached to the amplitude of the filter factor" &
            vbCrLf &
            "ShAP: primary importance is attached to the phase of the filter factor"
        ' Both shape choices appear here in upper case, while the description uses the short codes
        ' "SOFt" and "ShAP".
        YAESUmenu(90).AvailableValue = "SOFT, SHARP"
        YAESUmenu(90).FactoryPreset = "SHARP"
        YAESUmenu(90).CatCmd = "090"

        YAESUmenu(91).Type = "RX DSP"
        YAESUmenu(91).MenuItem = "MAIN CW SLOPE"
        YAESUmenu(91).Description = "Selects the shape factor of the DSP filter for the CW mode"
        ' This list runs GENTLE to STEEP, but slots 94, 97 and 100 list the same three words from
        ' STEEP to GENTLE. The list position cannot stand for a fixed option.
        YAESUmenu(91).AvailableValue = "GENTLE,MEDIUM,STEEP"
        YAESUmenu(91).FactoryPreset = "MEDIUM"
        YAESUmenu(91).CatCmd = "091"

        YAESUmenu(92).Type = "RX DSP"
        YAESUmenu(92).MenuItem = "MAIN CW BANDWIDTH"
        YAESUmenu(92).Description = "Selects the passband of the DSP filter for the CW " & _
                                    "Narrow mode"
        ' This value ends with a comma and has no unit. String.Split(",") therefore yields an
        ' empty last element after "400", which a splitter has to drop.
        YAESUmenu(92).AvailableValue = "25, 50, 100, 200, 300, 400,"
        YAESUmenu(92).FactoryPreset = "300 Hz"
        YAESUmenu(92).CatCmd = "092"

        YAESUmenu(93).Type = "RX DSP"
        YAESUmenu(93).MenuItem = "MAIN PSK SHAPE"
        YAESUmenu(93).Description =
            "Selects the passband characteristics of the DSP filter for the PKT mode" &
            vbCrLf & "SOFt: primary importance is attached to the amplitude of the filter factor" &
            vbCrLf &
            "ShAP: primary importance is attached to the phase of the filter factor"
        YAESUmenu(93).AvailableValue = "SOFT, SHARP"
        YAESUmenu(93).FactoryPreset = "SHARP"
        YAESUmenu(93).CatCmd = "093"

        YAESUmenu(94).Type = "RX DSP"
        YAESUmenu(94).MenuItem = "MAIN PSK SLOPE"
        YAESUmenu(94).Description =
            "Selects the shape factor of the DSP filter for the PKT mode"
        YAESUmenu(94).AvailableValue = "STEEP, MEDIUM, GENTLE"
        YAESUmenu(94).FactoryPreset = "MEDIUM"
        YAESUmenu(94).CatCmd = "094"

        YAESUmenu(95).Type = "RX DSP"
        YAESUmenu(95).MenuItem = "MAIN PSK NARROW"
        YAESUmenu(95).Description =
            "Selects the passband of the DSP filter for the PKT Narrow mode"
        ' These are the same six passbands as the CW bandwidth, with the unit "Hz" given and no
        ' trailing comma.
        YAESUmenu(95).AvailableValue = "25, 50, 100, 200, 300, 400 Hz"
        YAESUmenu(95).FactoryPreset = "300 Hz"
        YAESUmenu(95).CatCmd = "095"

        YAESUmenu(96).Type = "RX DSP"
        YAESUmenu(96).MenuItem = "MAIN RTTY SHAPE"
        YAESUmenu(96).Description =
            "Selects the passband characteristics of the DSP filter for the RTTY mode" &
            vbCrLf & "SOFt: primary importance is attached to the amplitude of the filter factor" &
            vbCrLf &
            "ShAP: primary importance is attached to the phase of the filter factor"
        YAESUmenu(96).AvailableValue = "SOFT, SHARP"
        YAESUmenu(96).FactoryPreset = "SHARP"
        YAESUmenu(96).CatCmd = "096"

        YAESUmenu(97).Type = "RX DSP"
        YAESUmenu(97).MenuItem = "MAIN RTTY SLOPE"
        YAESUmenu(97).Description = "Selects the shape factor of the DSP filter for the RTTY mode"
        YAESUmenu(97).AvailableValue = "STEEP, MEDIUM, GENTLE"
        YAESUmenu(97).FactoryPreset = "MEDIUM"
        YAESUmenu(97).CatCmd = "097"

        YAESUmenu(98).Type = "RX DSP"
        YAESUmenu(98).MenuItem = "MAIN RTTY NARROW"
        YAESUmenu(98).Description =
            "Selects the passband of the DSP filter for the RTTY Narrow mode"
        YAESUmenu(98).AvailableValue = "25, 50, 100, 200, 300, 400 Hz"
        YAESUmenu(98).FactoryPreset = "300 Hz"
        YAESUmenu(98).CatCmd = "098"


        YAESUmenu(99).Type = "RX DSP"
        YAESUmenu(99).MenuItem = "MAIN SSB SHAPE"
        YAESUmenu(99).Description =
            "Selects the passband characteristics of the DSP filter for the SSB modes (LSB " &
            "and USB)." & vbCrLf & "SOFt: primary importance is attached to the amplitude of the " &
            "filter factor" & vbCrLf & "ShAP: primary importance is attached to the phase of the filter" &
            " factor"
        YAESUmenu(99).AvailableValue = "SOFT, SHARP"
        YAESUmenu(99).FactoryPreset = "SHARP"
        YAESUmenu(99).CatCmd = "099"

        YAESUmenu(100).Type = "RX DSP"
        YAESUmenu(100).MenuItem = "MAIN SSB SLOPE"
        YAESUmenu(100).Description =
            "Selects the shape factor of the DSP filter for the SSB mode (LSB and USB)"
        YAESUmenu(100).AvailableValue = "STEEP, MEDIUM, GENTLE"
        YAESUmenu(100).FactoryPreset = "MEDIUM"
        YAESUmenu(100).CatCmd = "100"

        YAESUmenu(101).Type = "RX DSP"
        YAESUmenu(101).MenuItem = "MAIN SSB NARROW"
        YAESUmenu(101).Description =
        "Selects the passband of the DSP filter for the Narrow SSB mode"
        ' Twelve SSB passbands are listed from 200 to 2250 Hz. The preset of 1800 Hz is the ninth.
        YAESUmenu(101).AvailableValue = "200, 400, 600, 850, 1100, 1350, 1500, 1650, 1800, 1950, 2100, 2250 Hz"
        YAESUmenu(101).FactoryPreset = "1800 Hz"
        YAESUmenu(101).CatCmd = "101"

        'sub dsp (P100) 

        YAESUmenu(102).Type = "RX DSP"
        ' Slots 102 to 113 repeat slots 90 to 101 for the SUB receiver. Slot n + 12 has the same
        ' AvailableValue and FactoryPreset as slot n, so slot 104 mirrors slot 92.
        YAESUmenu(102).MenuItem = "SUB CW SHAPE"
        YAESUmenu(102).Description =
            "Selects the passband characteristics of the DSP filter for the CW mode" & vbCrLf & _
            "SOFt: primary importance is attached to the amplitude of the filter factor" & vbCrLf & _
            "ShAP: primary importance is attached to the phase of the filter factor"
        YAESUmenu(102).AvailableValue = "SOFT, SHARP"
        YAESUmenu(102).FactoryPreset = "SHARP"
        YAESUmenu(102).CatCmd = "102"

        YAESUmenu(103).Type = "RX DSP"
        YAESUmenu(103).MenuItem = "SUB CW SLOPE"
        YAESUmenu(103).Description = "Selects the shape factor of the DSP filter for the CW mode"
        YAESUmenu(103).AvailableValue = "GENTLE,MEDIUM,STEEP"
        YAESUmenu(103).FactoryPreset = "MEDIUM"
        YAESUmenu(103).CatCmd = "103"

        YAESUmenu(104).Type = "RX DSP"
        YAESUmenu(104).MenuItem = "SUB CW BANDWIDTH"
        YAESUmenu(104).Description = "Selects the passband of the DSP filter for the CW Narrow mode"
        ' This keeps the trailing comma of slot 92, so splitting it on commas gives the same empty
        ' last element.
        YAESUmenu(104).AvailableValue = "25, 50, 100, 200, 300, 400,"
        YAESUmenu(104).FactoryPreset = "300 Hz"
        YAESUmenu(104).CatCmd = "104"


        YAESUmenu(105).Type = "RX DSP"
        YAESUmenu(105).MenuItem = "SUB PSK SHAPE"
        ' These option lines use upper-case SOFT and SHARP, while the matching MAIN slot 93 uses
        ' "SOFt" and "ShAP". Only the help text differs.
        YAESUmenu(105).Description =
            "Selects the passband characteristics of the DSP filter for the PKT mode" & vbCrLf & _
            "SOFT: primary importance is attached to the amplitude of the filter factor" & vbCrLf & _
            "SHARP: primary importance is attached to the phase of the filter factor"
        YAESUmenu(105).AvailableValue = "SOFT, SHARP"
        YAESUmenu(105).FactoryPreset = "SHARP"
        YAESUmenu(105).CatCmd = "105"

        YAESUmenu(106).Type = "RX DSP"
        YAESUmenu(106).MenuItem = "SUB PSK SLOPE"
        YAESUmenu(106).Description = "Selects the shape factor of the DSP filter for the PKT mode"
        YAESUmenu(106).AvailableValue = "STEEP, MEDIUM, GENTLE"
        YAESUmenu(106).FactoryPreset = "MEDIUM"
        YAESUmenu(106).CatCmd = "106"

        YAESUmenu(107).Type = "RX DSP"
        YAESUmenu(107).MenuItem = "SUB PSK NARROW"
        YAESUmenu(107).Description = "Selects the passband of the DSP filter for the PKT Narrow mode"
        YAESUmenu(107).AvailableValue = "25, 50, 100, 200, 300, 400 Hz"
        YAESUmenu(107).FactoryPreset = "300 Hz"
        YAESUmenu(107).CatCmd = "107"

        YAESUmenu(108).Type = "RX DSP"
        YAESUmenu(108).MenuItem = "SUB RTTY SHAPE"
        YAESUmenu(108).Description =
            "Selects the passband characteristics of the DSP filter for the RTTY mode" & vbCrLf & _
            "SOFt: primary importance is attached to the amplitude of the filter factor" & vbCrLf & _
            "ShAP: primary importance is attached to the phase of the filter factor"
        YAESUmenu(108).AvailableValue = "SOFT, SHARP"
        YAESUmenu(108).FactoryPreset = "SHARP"
        YAESUmenu(108).CatCmd = "108"

        YAESUmenu(109).Type = "RX DSP"
        YAESUmenu(109).MenuItem = "SUB RTTY SLOPE"
        YAESUmenu(109).Description = "Selects the shape factor of the DSP filter for the RTTY mode"
        YAESUmenu(109).AvailableValue = "STEEP, MEDIUM, GENTLE"
        YAESUmenu(109).FactoryPreset = "MEDIUM"
        YAESUmenu(109).CatCmd = "109"

        YAESUmenu(110).Type = "RX DSP"
        YAESUmenu(110).MenuItem = "SUB RTTY NARROW"
        YAESUmenu(110).Description = "Selects the passband of the DSP filter for the RTTY Narrow mode"
        YAESUmenu(110).AvailableValue = "25, 50, 100, 200, 300, 400 Hz"
        YAESUmenu(110).FactoryPreset = "300 Hz"
        YAESUmenu(110).CatCmd = "110"

        YAESUmenu(111).Type = "RX DSP"
        YAESUmenu(111).MenuItem = "SUB SSB SHAPE"
        YAESUmenu(111).Description =
            "Selects the passband characteristics of the DSP filter for the SSB modes (LSB and USB)." & vbCrLf & _
            "SOFT: primary importance is attached to the amplitude of the filter factor" & vbCrLf & _
            "SHARP: primary importance is attached to the phase of the filter factor"
        YAESUmenu(111).AvailableValue = "SOFT, SHARP"
        YAESUmenu(111).FactoryPreset = "SHARP"
        YAESUmenu(111).CatCmd = "111"

        YAESUmenu(112).Type = "RX DSP"
        YAESUmenu(112).MenuItem = "SUB SSB SLOPE"
        YAESUmenu(112).Description = "Selects the shape factor of the DSP filter for the SSB mode (LSB and USB)"
        YAESUmenu(112).AvailableValue = "STEEP, MEDIUM, GENTLE"
        YAESUmenu(112).FactoryPreset = "MEDIUM"
        YAESUmenu(112).CatCmd = "112"

        YAESUmenu(113).Type = "RX DSP"
        YAESUmenu(113).MenuItem = "SUB SSB NARROW"
        YAESUmenu(113).Description = "Selects the passband of the DSP filter for the Narrow SSB mode"
        ' This is the same twelve-step list as slot 101, with the same 1800 Hz preset, ending the
        ' RX DSP group.
        YAESUmenu(113).AvailableValue = "200, 400, 600, 850, 1100, 1350, 1500, 1650, 1800, 1950, 2100, 2250 Hz"
        YAESUmenu(113).FactoryPreset = "1800 Hz"
        YAESUmenu(113).CatCmd = "113"

        '        SCOPE(M-SCP)

        YAESUmenu(114).Type = "SCOPE"
        ' Slots 114 to 124 cover eleven bands for the main scope. Slots 125 to 135 repeat them for
        ' the sub scope at an offset of 11, so slot 125 mirrors slot 114.
        YAESUmenu(114).MenuItem = "MAIN FIX 1.8 MHz"
        YAESUmenu(114).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 160 m amateur band"
        ' A range of 1.800 to 1.999 MHz in 1 kHz steps gives 200 start frequencies. The preset is
        ' given in kHz: 1800 kHz equals 1.800 MHz, the lower bound.
        YAESUmenu(114).AvailableValue = "1.800 - 1.999 MHz (1 kHz/step)"
        YAESUmenu(114).FactoryPreset = "1800 KHz"
        YAESUmenu(114).CatCmd = "114"

        YAESUmenu(115).Type = "SCOPE"
        YAESUmenu(115).MenuItem = "MAIN FIX3.5 MHz"
        YAESUmenu(115).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 80 m amateur band"
        ' A range of 3.500 to 3.999 MHz in 1 kHz steps gives 500 start points. The 3500 kHz preset
        ' is the lower bound.
        YAESUmenu(115).AvailableValue = "3.500 - 3.999 MHz (1 kHz/step)"
        YAESUmenu(115).FactoryPreset = "3500 KHz"
        YAESUmenu(115).CatCmd = "115"

        YAESUmenu(116).Type = "SCOPE"
        YAESUmenu(116).MenuItem = "MAIN FIX 5.0 MHz"
        YAESUmenu(116).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 60 m amateur band"
        ' A range of 5.250 to 5.499 MHz gives 250 one-kHz steps, and the preset is at the bottom
        ' edge.
        YAESUmenu(116).AvailableValue = "5.250 - 5.499 MHz (1 kHz/step)"
        YAESUmenu(116).FactoryPreset = "5250 KHz"
        YAESUmenu(116).CatCmd = "116"

        YAESUmenu(117).Type = "SCOPE"
        YAESUmenu(117).MenuItem = "MAIN FIX 7.0 MHz"
        YAESUmenu(117).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 40 m amateur band"
        ' A range of 7.000 to 7.299 MHz gives 300 start frequencies.
        YAESUmenu(117).AvailableValue = "7.000 - 7.299 MHz (1 kHz/step)"
        YAESUmenu(117).FactoryPreset = "7000 KHz"
        YAESUmenu(117).CatCmd = "117"

        YAESUmenu(118).Type = "SCOPE"
        YAESUmenu(118).MenuItem = "MAIN FIX 10 MHz"
        YAESUmenu(118).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 30 m amateur band"
        ' A range of 10.100 to 10.149 MHz gives only 50 one-kHz steps, the fewest of any scope
        ' slot. Its range says "steps" where the others say "/step".
        YAESUmenu(118).AvailableValue = "10.100 - 10.149 MHz (1 kHz steps)"
        YAESUmenu(118).FactoryPreset = "10100 KHz"
        YAESUmenu(118).CatCmd = "118"

        YAESUmenu(119).Type = "SCOPE"
        YAESUmenu(119).MenuItem = "MAIN FIX 14 MHz"
        YAESUmenu(119).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 20 m amateur band"
        ' A range of 14.000 to 14.349 MHz gives 350 start frequencies.
        YAESUmenu(119).AvailableValue = "14.000 - 14.349 MHz (1 kHz/step)"
        YAESUmenu(119).FactoryPreset = "14000 KHz"
        YAESUmenu(119).CatCmd = "119"

        YAESUmenu(120).Type = "SCOPE"
        YAESUmenu(120).MenuItem = "MAIN FIX 18 MHz"
        YAESUmenu(120).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 17 m amateur band"
        YAESUmenu(120).AvailableValue = "18.000 - 18.199 MHz (1 kHz/step)"
        ' 18068 kHz is 18.068 MHz, which is 68 steps above the 18.000 MHz lower bound. This is one
        ' of the two scope presets that does not sit at the bottom of its range.
        YAESUmenu(120).FactoryPreset = "18068 KHz"
        YAESUmenu(120).CatCmd = "120"

        YAESUmenu(121).Type = "SCOPE"
        YAESUmenu(121).MenuItem = "MAIN FIX 21 MHz"
        YAESUmenu(121).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 15 m amateur band"
        ' A range of 21.000 to 21.449 MHz gives 450 start frequencies.
        YAESUmenu(121).AvailableValue = "21.000 - 21.449 MHz (1 kHz/step)"
        YAESUmenu(121).FactoryPreset = "21000 KHz"
        YAESUmenu(121).CatCmd = "121"

        YAESUmenu(122).Type = "SCOPE"
        YAESUmenu(122).MenuItem = "MAIN FIX 24 MHz"
        YAESUmenu(122).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 12 m amateur band"
        YAESUmenu(122).AvailableValue = "24.800 - 24.989 MHz (1 kHz/step)"
        ' 24890 kHz is 24.890 MHz, which is 90 steps above 24.800 MHz within a span of 190 steps.
        YAESUmenu(122).FactoryPreset = "24890 KHz"
        YAESUmenu(122).CatCmd = "122"

        YAESUmenu(123).Type = "SCOPE"
        YAESUmenu(123).MenuItem = "MAIN FIX 28 MHz"
        YAESUmenu(123).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 10 m amateur band"
        ' A range of 28.000 to 29.699 MHz gives 1700 one-kHz start points.
        YAESUmenu(123).AvailableValue = "28.000 - 29.699 MHz (1 kHz/step)"
        YAESUmenu(123).FactoryPreset = "28000 KHz"
        YAESUmenu(123).CatCmd = "123"

        YAESUmenu(124).Type = "SCOPE"
        YAESUmenu(124).MenuItem = "MAIN FIX 50 MHz"
        YAESUmenu(124).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 6 m amateur band"
        ' A range of 50.000 to 53.999 MHz gives 4000 start points, the widest scope range.
        YAESUmenu(124).AvailableValue = "50.000 - 53.999 MHz (1 kHz/step)"
        YAESUmenu(124).FactoryPreset = "50000 KHz"
        YAESUmenu(124).CatCmd = "124"

        'SCOPE (S-SCP)

        YAESUmenu(125).Type = "SCOPE"
        ' The SUB scope entries repeat the MAIN ranges and presets. Only MenuItem and CatCmd
        ' differ, here slot 125 against slot 114.
        YAESUmenu(125).MenuItem = "SUB FIX 1.8 MHz"
        YAESUmenu(125).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 160 m amateur band"
        YAESUmenu(125).AvailableValue = "1.800 - 1.999 MHz (1 kHz/step)"
        YAESUmenu(125).FactoryPreset = "1800 KHz"
        YAESUmenu(125).CatCmd = "125"

        YAESUmenu(126).Type = "SCOPE"
        YAESUmenu(126).MenuItem = "SUB FIX3.5 MHz"
        YAESUmenu(126).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 80 m amateur band"
        YAESUmenu(126).AvailableValue = "3.500 - 3.999 MHz (1 kHz/step)"
        YAESUmenu(126).FactoryPreset = "3500 KHz"
        YAESUmenu(126).CatCmd = "126"

        YAESUmenu(127).Type = "SCOPE"
        YAESUmenu(127).MenuItem = "SUB FIX 5.0 MHz"
        YAESUmenu(127).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 60 m amateur band"
        YAESUmenu(127).AvailableValue = "5.250 - 5.499 MHz (1 kHz/step)"
        YAESUmenu(127).FactoryPreset = "5250 KHz"
        YAESUmenu(127).CatCmd = "127"

        YAESUmenu(128).Type = "SCOPE"
        YAESUmenu(128).MenuItem = "SUB FIX 7.0 MHz"
        YAESUmenu(128).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 40 m amateur band"
        YAESUmenu(128).AvailableValue = "7.000 - 7.299 MHz (1 kHz/step)"
        YAESUmenu(128).FactoryPreset = "7000 KHz"
        YAESUmenu(128).CatCmd = "128"

        YAESUmenu(129).Type = "SCOPE"
        YAESUmenu(129).MenuItem = "SUB FIX 10 MHz"
        YAESUmenu(129).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 30 m amateur band"
        YAESUmenu(129).AvailableValue = "10.100 - 10.149 MHz (1 kHz steps)"
        YAESUmenu(129).FactoryPreset = "10100 KHz"
        YAESUmenu(129).CatCmd = "129"

        YAESUmenu(130).Type = "SCOPE"
        YAESUmenu(130).MenuItem = "SUB FIX 14 MHz"
        YAESUmenu(130).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 20 m amateur band"
        YAESUmenu(130).AvailableValue = "14.000 - 14.349 MHz (1 kHz/step)"
        YAESUmenu(130).FactoryPreset = "14000 KHz"
        YAESUmenu(130).CatCmd = "130"

        YAESUmenu(131).Type = "SCOPE"
        YAESUmenu(131).MenuItem = "SUB FIX 18 MHz"
        YAESUmenu(131).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 17 m amateur band"
        YAESUmenu(131).AvailableValue = "18.000 - 18.199 MHz (1 kHz/step)"
        YAESUmenu(131).FactoryPreset = "18068 KHz"
        ' 18068 kHz matches the MAIN preset in slot 120, so both scopes start at the same point on
        ' this band.
        YAESUmenu(131).CatCmd = "131"

        YAESUmenu(132).Type = "SCOPE"
        YAESUmenu(132).MenuItem = "SUB FIX 21 MHz"
        YAESUmenu(132).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 15 m amateur band"
        YAESUmenu(132).AvailableValue = "21.000 - 21.449 MHz (1 kHz/step)"
        YAESUmenu(132).FactoryPreset = "21000 KHz"
        YAESUmenu(132).CatCmd = "132"

        YAESUmenu(133).Type = "SCOPE"
        YAESUmenu(133).MenuItem = "SUB FIX 24 MHz"
        YAESUmenu(133).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 12 m amateur band"
        YAESUmenu(133).AvailableValue = "24.800 - 24.989 MHz (1 kHz/step)"
        YAESUmenu(133).FactoryPreset = "24890 KHz"
        YAESUmenu(133).CatCmd = "133"

        YAESUmenu(134).Type = "SCOPE"
        YAESUmenu(134).MenuItem = "SUB FIX 28 MHz"
        YAESUmenu(134).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 10 m amateur band"
        YAESUmenu(134).AvailableValue = "28.000 - 29.699 MHz (1 kHz/step)"
        YAESUmenu(134).FactoryPreset = "28000 KHz"
        YAESUmenu(134).CatCmd = "134"

        YAESUmenu(135).Type = "SCOPE"
        YAESUmenu(135).MenuItem = "SUB FIX 50 MHz"
        YAESUmenu(135).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 6 m amateur band"
        YAESUmenu(135).AvailableValue = "50.000 - 53.999 MHz (1 kHz/step)"
        YAESUmenu(135).FactoryPreset = "50000 KHz"
        YAESUmenu(135).CatCmd = "135"

        'TUNING

        YAESUmenu(136).Type = "TUNING"
        ' Slots 136 to 142 form TUNING.
        YAESUmenu(136).MenuItem = "DIAL STEP"
        YAESUmenu(136).Description = "Setting of the Main Tuning Dial knob’s tuning speed " & _
                                     "on the SSB, CW, and AM modes."
        ' Three dial steps are listed, and the preset of 10 Hz is the coarsest.
        YAESUmenu(136).AvailableValue = "1, 5, 10 Hz"
        YAESUmenu(136).FactoryPreset = "10 Hz"
        YAESUmenu(136).CatCmd = "136"

        YAESUmenu(137).Type = "TUNING"
        YAESUmenu(137).MenuItem = "CW FINE TUNING"
        YAESUmenu(137).Description =
            "Enabling/disabling of the Fine tuning speed in the CW mode." & vbCrLf & "EnA: tuning in" & _
            " 1 Hz steps on the CW mode" & vbCrLf & "diS: tuning according to the steps determined " & _
            "via menu item 116 tun DIALSTEP"
        YAESUmenu(137).AvailableValue = "ENABLE,DISABLE"
        YAESUmenu(137).FactoryPreset = "DISABLE"
        YAESUmenu(137).CatCmd = "137"

        YAESUmenu(138).Type = "TUNING"
        YAESUmenu(138).MenuItem = "1MHZ/100KHZ SELECT"
        YAESUmenu(138).Description = "Selects the tuning steps for the [SUB VFO-B] knob when" & _
                                     " the [MHz] button is pressed."
        ' The two steps differ by a factor of 10: 1 MHz is 1000 kHz against 100 kHz.
        YAESUmenu(138).AvailableValue = "1 MHz, 100 KHz"
        YAESUmenu(138).FactoryPreset = "1 MHz"
        YAESUmenu(138).CatCmd = "138"

        YAESUmenu(139).Type = "TUNING"
        YAESUmenu(139).MenuItem = "AM CHANNEL STEP"
        YAESUmenu(139).Description = "Selects the tuning steps for the microphone’s " & _
                                     "[UP]/[DWN] keys in the AM mode."
        ' Five AM channel steps are listed. The preset of 5 kHz is the second.
        YAESUmenu(139).AvailableValue = "2.5, 5, 9, 10, 12.5 kHz"
        YAESUmenu(139).FactoryPreset = "5 kHz"
        YAESUmenu(139).CatCmd = "139"

        YAESUmenu(140).Type = "TUNING"
        YAESUmenu(140).MenuItem = "FM STEP"
        YAESUmenu(140).Description =
            "Selects the tuning steps for the microphone’s [UP]/[DWN] keys in the FM mode"
        ' Five FM steps run from 5 to 25 kHz. The preset is the smallest.
        YAESUmenu(140).AvailableValue = "5, 6.25, 10, 12.5, 25 kHz"
        YAESUmenu(140).FactoryPreset = "5 KHz"
        YAESUmenu(140).CatCmd = "140"

        YAESUmenu(141).Type = "TUNING"
        YAESUmenu(141).MenuItem = "FM DIAL STEP"
        YAESUmenu(141).Description =
            "Setting of the Main Tuning Dial knob’s tuning speed in the FM mode."
        ' There are two dial speeds, and the preset of 100 Hz is ten times the finer one.
        YAESUmenu(141).AvailableValue = "10, 100 Hz per step"
        YAESUmenu(141).FactoryPreset = "100 Hz per step"
        YAESUmenu(141).CatCmd = "141"

        YAESUmenu(142).Type = "TUNING"
        YAESUmenu(142).MenuItem = "MY BAND"
        YAESUmenu(142).Description =
            "Programs a band to be skipped while selecting bands using the [SUB VFO-B] knob."
        YAESUmenu(142).AvailableValue = "1.8 ~ 50, GEN, TRV"
        ' The preset is a single hyphen rather than one of the listed bands.
        YAESUmenu(142).FactoryPreset = "-"
        YAESUmenu(142).CatCmd = "142"

        'TX AUDIO

        YAESUmenu(143).Type = "TX AUDIO"
        ' Slots 143 to 169 hold three blocks of nine (F-, R- and P-). Each block is three FREQ,
        ' LEVEL and BWTH triplets for the low, mid and high ranges.
        YAESUmenu(143).MenuItem = "F-PRMTRC EQ1 FREQ"
        YAESUmenu(143).Description =
            "Selects the center frequency of the lower range for the parametric microphone " &
            "equalizer" & vbCrLf & "OFF: the equalizer gain and Q-factor are set to factory defaults " &
            "(flat)." & vbCrLf & "100 ~ 700: center frequencies of 100 Hz ~ 700 Hz You may adjust the " &
            "equalizer gain and Qfactor at this selected audio frequency via menu items 144 " &
            "and 145"
        ' "OFF" plus 100 to 700 Hz in 100 Hz steps gives 1 + 7 = 8 choices.
        YAESUmenu(143).AvailableValue = "OFF, 100 ~ 700 Hz (100 Hz/step)"
        YAESUmenu(143).FactoryPreset = "OFF"
        YAESUmenu(143).CatCmd = "143"

        YAESUmenu(144).Type = "TX AUDIO"
        YAESUmenu(144).MenuItem = "F-PRMTRC EQ1 LEVEL"
        YAESUmenu(144).Description =
            "Adjusts the equalizer gain of the low range of the parametric microphone equalizer."
        ' The gain spans 20 units, from −10 to +10, and no step size is given. The preset is
        ' written with an explicit plus sign as "+5".
        YAESUmenu(144).AvailableValue = "–10 ~ +10"
        YAESUmenu(144).FactoryPreset = "+5"
        YAESUmenu(144).CatCmd = "144"

        YAESUmenu(145).Type = "TX AUDIO"
        YAESUmenu(145).MenuItem = "F-PRMTRC EQ1 BWTH"
        YAESUmenu(145).Description =
            "Adjusts the Q-factor of the low range of the parametric microphone equalizer."
        ' This is a Q-factor range of 1 to 10. The F- and R- blocks preset it to the maximum, 10.
        YAESUmenu(145).AvailableValue = "1 ~ 10"
        YAESUmenu(145).FactoryPreset = "10"
        YAESUmenu(145).CatCmd = "145"

        YAESUmenu(146).Type = "TX AUDIO"
        YAESUmenu(146).MenuItem = "F-PRMTRC EQ2 FREQ"
        YAESUmenu(146).Description =
            "Selects the center frequency of the mid range for the parametric microphone " &
            "equalizer" & vbCrLf & "OFF: the equalizer gain and Q-factor are set to factory defaults " &
            "(flat)." & vbCrLf & "700 ~ 1500: center frequencies of 700 Hz ~ 1500 Hz You may adjust " &
            "the equalizer gain and Qfactor at this selected audio frequency via menu items " &
            "148 and 149"
        ' "OFF" plus 700 to 1500 Hz in 100 Hz steps gives 1 + 9 = 10 choices.
        YAESUmenu(146).AvailableValue = "OFF/700 ~ 1500 Hz (100 Hz/step)"
        YAESUmenu(146).FactoryPreset = "OFF"
        YAESUmenu(146).CatCmd = "146"

        YAESUmenu(147).Type = "TX AUDIO"
        YAESUmenu(147).MenuItem = "F-PRMTRC EQ2 LEVEL"
        YAESUmenu(147).Description =
            "Adjusts the equalizer gain of the mid range of the parametric microphone equalizer."
        YAESUmenu(147).AvailableValue = "–10 ~ +10"
        YAESUmenu(147).FactoryPreset = "+5"
        YAESUmenu(147).CatCmd = "147"

        YAESUmenu(148).Type = "TX AUDIO"
        YAESUmenu(148).MenuItem = "F-PRMTRC EQ2 BWTH"
        YAESUmenu(148).Description =
            "Adjusts the Q-factor of the mid range of the parametric microphone equalizer."
        YAESUmenu(148).AvailableValue = "1 ~ 10"
        YAESUmenu(148).FactoryPreset = "10"
        YAESUmenu(148).CatCmd = "148"

        YAESUmenu(149).Type = "TX AUDIO"
        YAESUmenu(149).MenuItem = "F-PRMTRC EQ3 FREQ"
        YAESUmenu(149).Description =
            "Selects the center frequency of the high range for the parametric microphone " &
            "equalizer" & vbCrLf & "OFF: the equalizer gain and Q-factor are set to factory defaults " &
            "(flat)." & vbCrLf & "1500 ~ 3200: center frequencies of 1500 Hz ~ 3200 Hz You may adjust " &
            "the equalizer gain and Qfactor at this selected audio frequency via menu items " &
            "150 and 151"
        ' "OFF" plus 1500 to 3200 Hz in 100 Hz steps gives 1 + (3200 − 1500) / 100 + 1 = 19
        ' choices.
        YAESUmenu(149).AvailableValue = "OFF/1500 ~ 3200 Hz (100 Hz/step)"
        YAESUmenu(149).FactoryPreset = "OFF"
        YAESUmenu(149).CatCmd = "149"

        YAESUmenu(150).Type = "TX AUDIO"
        YAESUmenu(150).MenuItem = "F-PRMTRC EQ3 LEVEL"
        YAESUmenu(150).Description =
            "Adjusts the equalizer gain of the high range of the parametric microphone " &
            "equalizer."
        YAESUmenu(150).AvailableValue = "–10 ~ +10"
        YAESUmenu(150).FactoryPreset = "+5"
        YAESUmenu(150).CatCmd = "150"

        YAESUmenu(151).Type = "TX AUDIO"
        YAESUmenu(151).MenuItem = "F-PRMTRC EQ3 BWTH"
        YAESUmenu(151).Description =
            "Adjusts the Q-factor of the high range of the parametric microphone equalizer."
        YAESUmenu(151).AvailableValue = "1 ~ 10"
        YAESUmenu(151).FactoryPreset = "10"
        YAESUmenu(151).CatCmd = "151"

        ' TX AUDIO (R-MIC)

        YAESUmenu(152).Type = "TX AUDIO"
        ' The R- block in slots 152 to 160 repeats the F- block's ranges and presets exactly, so
        ' slot n + 9 mirrors slot n.
        YAESUmenu(152).MenuItem = "R-PRMTRC EQ1 FREQ"
        YAESUmenu(152).Description =
            "Selects the center frequency of the lower range for the parametric microphone " &
            "equalizer when the speech processor is activated" & vbCrLf & "OFF: the equalizer gain " &
            "and Q-factor are set to factory defaults (flat)." & vbCrLf & "100 ~ 700: center " &
            "frequencies of 100 Hz ~ 700 Hz You may adjust the equalizer gain and Qfactor " &
            "at this selected audio frequency via menu items 133 and 134"
        ' This is the same eight-choice list as slot 143, written with "/" after OFF in place of
        ' ", ".
        YAESUmenu(152).AvailableValue = "OFF/100 ~ 700 Hz (100 Hz/step)"
        YAESUmenu(152).FactoryPreset = "OFF"
        YAESUmenu(152).CatCmd = "152"

        YAESUmenu(153).Type = "TX AUDIO"
        YAESUmenu(153).MenuItem = "R-PRMTRC EQ1 LEVEL"
        YAESUmenu(153).Description =
            "Adjusts the equalizer gain of the low range of the parametric microphone " &
            "equalizer when the speech processor is activated."
        YAESUmenu(153).AvailableValue = "–10 ~ +10"
        YAESUmenu(153).FactoryPreset = "+5"
        YAESUmenu(153).CatCmd = "153"

        YAESUmenu(154).Type = "TX AUDIO"
        YAESUmenu(154).MenuItem = "R-PRMTRC EQ1 BWTH"
        YAESUmenu(154).Description =
            "Adjusts the Q-factor of the low range of the parametric microphone equalizer " &
            "when the speech processor is activated."
        YAESUmenu(154).AvailableValue = "1 ~ 10"
        YAESUmenu(154).FactoryPreset = "10"
        YAESUmenu(154).CatCmd = "154"

        YAESUmenu(155).Type = "TX AUDIO"
        YAESUmenu(155).MenuItem = "R-PRMTRC EQ2 FREQ"
        YAESUmenu(155).Description =
            "Selects the center frequency of the mid range for the parametric microphone " &
            "equalizer when the speech processor is activated" & vbCrLf & "OFF: the equalizer gain " &
            "and Q-factor are set to factory defaults (flat)." & vbCrLf & "700 ~ 1500: center " &
            "frequencies of 700 Hz ~ 1500 Hz You may adjust the equalizer gain and Qfactor " &
            "at this selected audio frequency via menu items 136 and 137"
        YAESUmenu(155).AvailableValue = "OFF/700 ~ 1500 Hz (100 Hz/step)"
        YAESUmenu(155).FactoryPreset = "OFF"
        YAESUmenu(155).CatCmd = "155"

        YAESUmenu(156).Type = "TX AUDIO"
        YAESUmenu(156).MenuItem = "R-PRMTRC EQ2 LEVEL"
        YAESUmenu(156).Description =
            "Adjusts the equalizer gain of the mid range of the parametric microphone " &
            "equalizer when the speech processor is activated."
        YAESUmenu(156).AvailableValue = "–10 ~ +10"
        YAESUmenu(156).FactoryPreset = "+5"
        YAESUmenu(156).CatCmd = "156"

        YAESUmenu(157).Type = "TX AUDIO"
        YAESUmenu(157).MenuItem = "R-PRMTRC EQ2 BWTH"
        YAESUmenu(157).Description =
            "Adjusts the Q-factor of the mid range of the parametric microphone equalizer " &
            "when the speech processor is activated."
        YAESUmenu(157).AvailableValue = "1 ~ 10"
        YAESUmenu(157).FactoryPreset = "10"
        YAESUmenu(157).CatCmd = "157"

        YAESUmenu(158).Type = "TX AUDIO"
        YAESUmenu(158).MenuItem = "R-PRMTRC EQ3 FREQ"
        YAESUmenu(158).Description =
            "Selects the center frequency of the high range for the parametric microphone " &
            "equalizer when the speech processor is activated" & vbCrLf & "OFF: the equalizer gain " &
            "and Q-factor are set to factory defaults (flat)." & vbCrLf & "1500 ~ 3200: center " &
            "frequencies of 1500 Hz ~ 3200 Hz You may adjust the equalizer gain and Qfactor " &
            "at this selected audio frequency via menu items 139 and 140"
        YAESUmenu(158).AvailableValue = "OFF/1500 ~ 3200 Hz (100 Hz/step)"
        YAESUmenu(158).FactoryPreset = "OFF"
        YAESUmenu(158).CatCmd = "158"

        YAESUmenu(159).Type = "TX AUDIO"
        YAESUmenu(159).MenuItem = "R-PRMTRC EQ3 LEVEL"
        YAESUmenu(159).Description =
            "Adjusts the equalizer gain of the high range of the parametric microphone " &
            "equalizer when the speech processor is activated."
        YAESUmenu(159).AvailableValue = "–10 ~ +10"
        YAESUmenu(159).FactoryPreset = "+5"
        YAESUmenu(159).CatCmd = "159"

        YAESUmenu(160).Type = "TX AUDIO"
        YAESUmenu(160).MenuItem = "R-PRMTRC EQ3 BWTH"
        YAESUmenu(160).Description =
            "Adjusts the Q-factor of the high range of the parametric microphone equalizer " &
            "when the speech processor is activated."
        YAESUmenu(160).AvailableValue = "1 ~ 10"
        YAESUmenu(160).FactoryPreset = "10"
        YAESUmenu(160).CatCmd = "160"

        ' TX AUDIO (P-MIC)

        YAESUmenu(161).Type = "TX AUDIO"
        ' The P- block in slots 161 to 169 uses the same ranges as F- and R- but has its own
        ' presets: 0 for the levels, 2, 1 and 1 for the Q-factors, and set frequencies for EQ2 and
        ' EQ3.
        YAESUmenu(161).MenuItem = "P-PRMTRC EQ1 FREQ"
        YAESUmenu(161).Description =
            "Selects the center frequency of the lower range for the parametric microphone " &
            "equalizer when the speech processor is activated" & vbCrLf & "OFF: the equalizer gain " &
            "and Q-factor are set to factory defaults (flat)." & vbCrLf & "100 ~ 700: center " &
            "frequencies of 100 Hz ~ 700 Hz You may adjust the equalizer gain and Qfactor " &
            "at this selected audio frequency via menu items 154 and 155"
        YAESUmenu(161).AvailableValue = "OFF/100 ~ 700 Hz (100 Hz/step)"
        YAESUmenu(161).FactoryPreset = "OFF"
        YAESUmenu(161).CatCmd = "161"

        YAESUmenu(162).Type = "TX AUDIO"
        YAESUmenu(162).MenuItem = "P-PRMTRC EQ1 LEVEL"
        YAESUmenu(162).Description =
            "Adjusts the equalizer gain of the low range of the parametric microphone " &
            "equalizer when the speech processor is activated."
        YAESUmenu(162).AvailableValue = "–10 ~ +10"
        YAESUmenu(162).FactoryPreset = "0"
        YAESUmenu(162).CatCmd = "162"

        YAESUmenu(163).Type = "TX AUDIO"
        YAESUmenu(163).MenuItem = "P-PRMTRC EQ1 BWTH"
        YAESUmenu(163).Description =
            "Adjusts the Q-factor of the low range of the parametric microphone equalizer " &
            "when the speech processor is activated."
        YAESUmenu(163).AvailableValue = "1 ~ 10"
        YAESUmenu(163).FactoryPreset = "2"
        YAESUmenu(163).CatCmd = "163"

        YAESUmenu(164).Type = "TX AUDIO"
        YAESUmenu(164).MenuItem = "P-PRMTRC EQ2 FREQ"
        YAESUmenu(164).Description =
            "Selects the center frequency of the mid range for the parametric microphone " &
            "equalizer when the speech processor is activated" & vbCrLf & "OFF: the equalizer gain " &
            "and Q-factor are set to factory defaults (flat)." & vbCrLf & "700 ~ 1500: center " &
            "frequencies of 700 Hz ~ 1500 Hz You may adjust the equalizer gain and Qfactor " &
            "at this selected audio frequency via menu items 157 and 158"
        YAESUmenu(164).AvailableValue = "OFF/700 ~ 1500 Hz (100 Hz/step)"
        ' 800 Hz is (800 − 700) / 100 = 1 step above the bottom of the 700 to 1500 Hz range, so it
        ' is the second frequency after OFF.
        YAESUmenu(164).FactoryPreset = "800"
        YAESUmenu(164).CatCmd = "164"

        YAESUmenu(165).Type = "TX AUDIO"
        YAESUmenu(165).MenuItem = "P-PRMTRC EQ2 LEVEL"
        YAESUmenu(165).Description =
            "Adjusts the equalizer gain of the mid range of the parametric microphone " &
            "equalizer when the speech processor is activated."
        YAESUmenu(165).AvailableValue = "–10 ~ +10"
        YAESUmenu(165).FactoryPreset = "0"
        YAESUmenu(165).CatCmd = "165"

        YAESUmenu(166).Type = "TX AUDIO"
        YAESUmenu(166).MenuItem = "P-PRMTRC EQ2 BWTH"
        YAESUmenu(166).Description =
            "Adjusts the Q-factor of the mid range of the parametric microphone equalizer " &
            "when the speech processor is activated."
        YAESUmenu(166).AvailableValue = "1 ~ 10"
        ' This Q-factor preset of 1 is the minimum of its 1 to 10 range, while the F- and R-
        ' blocks use the maximum of 10.
        YAESUmenu(166).FactoryPreset = "1"
        YAESUmenu(166).CatCmd = "166"

        YAESUmenu(167).Type = "TX AUDIO"
        YAESUmenu(167).MenuItem = "P-PRMTRC EQ3 FREQ"
        YAESUmenu(167).Description =
            "Selects the center frequency of the high range for the parametric microphone " &
            "equalizer when the speech processor is activated" & vbCrLf & "OFF: the equalizer gain " &
            "and Q-factor are set to factory defaults (flat)." & vbCrLf & "1500 ~ 3200: center " &
            "frequencies of 1500 Hz ~ 3200 Hz You may adjust the equalizer gain and Qfactor " &
            "at this selected audio frequency via menu items 160 and 161"
        YAESUmenu(167).AvailableValue = "OFF/1500 ~ 3200 Hz (100 Hz/step)"
        ' 2100 Hz is (2100 − 1500) / 100 = 6 steps up, so it is the seventh frequency in the 1500
        ' to 3200 Hz range.
        YAESUmenu(167).FactoryPreset = "2100"
        YAESUmenu(167).CatCmd = "167"

        YAESUmenu(168).Type = "TX AUDIO"
        YAESUmenu(168).MenuItem = "P-PRMTRC EQ3 LEVEL"
        YAESUmenu(168).Description =
            "Adjusts the equalizer gain of the high range of the parametric microphone " &
            "equalizer when the speech processor is activated."
        YAESUmenu(168).AvailableValue = "–10 ~ +10"
        YAESUmenu(168).FactoryPreset = "0"
        YAESUmenu(168).CatCmd = "168"

        YAESUmenu(169).Type = "TX AUDIO"
        YAESUmenu(169).MenuItem = "P-PRMTRC EQ3 BWTH"
        YAESUmenu(169).Description =
            "Adjusts the Q-factor of the high range of the parametric microphone equalizer " &
            "when the speech processor is activated."
        YAESUmenu(169).AvailableValue = "1 ~ 10"
        YAESUmenu(169).FactoryPreset = "1"
        YAESUmenu(169).CatCmd = "169"

        ' TX GENERAL TX GENERAL

        YAESUmenu(170).Type = "TX GENERAL"
        ' Slots 170 to 176 form TX GENERAL.
        YAESUmenu(170).MenuItem = "TX MAX POWER"
        YAESUmenu(170).Description = "Selects a maximum output power limit"
        ' Four power limits are listed with no spaces, with the unit given once at the end. The
        ' preset of 200 W is the highest.
        YAESUmenu(170).AvailableValue = "200,100,50,20 W"
        YAESUmenu(170).FactoryPreset = "200 W"
        YAESUmenu(170).CatCmd = "170"

        YAESUmenu(171).Type = "TX GENERAL"
        YAESUmenu(171).MenuItem = "TX PWR CONTROL"
        YAESUmenu(171).Description =
        "Configures the [RF PWR] knob" & vbCrLf & "ALL: the [RF PWR] knob is enabled on all modes" & _
            vbCrLf &
            "CAr: the [RF PWR] knob is enabled in all modes except SSB. In this " &
            "configuration, the SSB output power will be set to maximum, regardless of the " &
            "[RF PWR] knob’s position"
        ' There are two choices. The description writes the second as "CAr" and the list writes it
        ' as "CARRIER".
        YAESUmenu(171).AvailableValue = "ALL MODE, CARRIER"
        YAESUmenu(171).FactoryPreset = "ALL MODE"
        YAESUmenu(171).CatCmd = "171"

        YAESUmenu(172).Type = "TX GENERAL"
        YAESUmenu(172).MenuItem = "EXT AMP TX-GND"
        YAESUmenu(172).Description = "Enables/Disables the TX GND jack on the rear panel"
        ' This uses upper-case "ENABLE,DISABLE" with no space, while slot 176 uses "ENABLE,
        ' DISABLE", so list separators vary even within one group.
        YAESUmenu(172).AvailableValue = "ENABLE,DISABLE"
        YAESUmenu(172).FactoryPreset = "DISABLE"
        YAESUmenu(172).CatCmd = "172"

        YAESUmenu(173).Type = "TX GENERAL"
        YAESUmenu(173).MenuItem = "EXT AMP TUNING PWR"
        YAESUmenu(173).Description =
            "Selects a maximum output power limit for driving the input circuit of an " &
            "external linear RF amplifier while tuning (while using the Remote Control " &
            "function of the linear RF amplifier)."
        YAESUmenu(173).AvailableValue = "200,100,50,20 W"
        ' The same four limits as slot 170 are listed, but the preset is the second one, 100 W.
        YAESUmenu(173).FactoryPreset = "100 W"
        YAESUmenu(173).CatCmd = "173"

        YAESUmenu(174).Type = "TX GENERAL"
        YAESUmenu(174).MenuItem = "FULL DUPLEX"
        YAESUmenu(174).Description = "ENABLES/ DISABLE FULL DUPLEX OPERATION"
        ' There are two modes, and the preset "SIMP" is the first.
        YAESUmenu(174).AvailableValue = "SIMP/DUP"
        YAESUmenu(174).FactoryPreset = "SIMP"
        YAESUmenu(174).CatCmd = "174"

        YAESUmenu(175).Type = "TX GENERAL"
        YAESUmenu(175).MenuItem = "VOX SELECT"
        YAESUmenu(175).Description =
            "Selects the audio input source for triggering TX during VOX operation" &
            vbCrLf & "nic (MIC): The VOX function will be activated by microphone audio input." &
            vbCrLf &
            "dAtA (DATA): The VOX function will be activated by data audio input."
        ' Two input sources are listed. The description shows each with its short code in front,
        ' as in "nic (MIC)".
        YAESUmenu(175).AvailableValue = "MIC, DATA"
        YAESUmenu(175).FactoryPreset = "MIC"
        YAESUmenu(175).CatCmd = "175"


        YAESUmenu(176).Type = "TX GENERAL"
        ' Slot 176 is the highest index written. A new entry would need an array bound past 176,
        ' and by the pattern above its CatCmd would be "177".
        YAESUmenu(176).MenuItem = "Emergency channel"
        YAESUmenu(176).Description =
            "Enables Tx/Rx operation on the Alaska Emergency Channel, 5167.5 kHz." & _
            vbCrLf &
            "When this Menu Item is set to ENABLE, the spot frequency of 5167.5 kHz will be " &
            "enabled. The Alaska Emergency Channel will be found between the Memory channels" &
            "(P-1 And 01 (or 1-01)" & vbCrLf &
            "The use of this frequency is restricted to stations operating in or near " & _
            "Alaska, and only for emergency purposes (never for routine operations)."

        ' A blank line inside the procedure has no effect, so this assignment still belongs to
        ' slot 176 like the five before it.
        YAESUmenu(176).AvailableValue = "ENABLE, DISABLE"
        YAESUmenu(176).FactoryPreset = "DISABLE"
        ' The last CatCmd, "176", equals the last index, so the number of filled slots can be read
        ' from it.
        YAESUmenu(176).CatCmd = "176"

    End Sub

#End Region


End Class
