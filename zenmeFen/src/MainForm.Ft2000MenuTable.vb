Option Explicit On
Imports System.Xml.Serialization
Imports System.IO
Imports System.Threading
Imports System.IO.Ports
Imports System.ComponentModel
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Drawing2D

Imports ZedGraph 'Graph Library

Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports ComponentFactory.Krypton.Docking
Imports ComponentFactory.Krypton.Workspace
Imports ComponentFactory.Krypton.Ribbon

Partial Public Class MainForm : Inherits ComponentFactory.Krypton.Toolkit.KryptonForm
  
    ''' <summary>
    ''' Fills YAESUmenu with one record per setup-menu entry (slots 1 to 147) and one per
    ''' front-panel control (slots 160 to 230). Every field
    ''' is a constant except the power lists of entries 142 and 145, which depend on CurrentRtx.
    ''' Calling this again therefore changes only those two entries. YAESUmenu must accept every
    ''' index written here, including 230. Otherwise the first out-of-range write throws, and every
    ''' later record in this method stays unset. Slot 0 is never written.
    ''' </summary>
    Public Sub LoadFt2kMenu()


        ' ** AGC **
        YAESUmenu(1).Type = "AGC"
        ' Records with a literal index sit at the slot matching their menu number. CatCmd holds
        ' that number as three digits, as the "001" of slot 1 shows. Type is an upper-case group
        ' label, and records of one Type are kept together, so grouping by Type follows slot
        ' order.
        YAESUmenu(1).MenuItem = "Fast delay"
        ' The AGC group holds six records that pair up as delay then hold for FAST, MID and SLOW.
        ' A delay record therefore sits in each odd slot from 1 to 5, and its hold record follows
        ' in the next even slot.
        YAESUmenu(1).Description = "Sets the delay time for the AGC FAST mode of the Main band VFO-A receiver"
        ' Ranges are free text. "~" separates the limits, and the step, when given, follows in
        ' brackets. 20 to 4000 ms in 20 ms steps gives (4000 - 20) / 20 + 1 = 200 settings. The
        ' 300 ms preset is the 15th of them (300 / 20).
        YAESUmenu(1).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        ' FactoryPreset writes the unit as "ms" while AvailableValue spells it "msec". The preset
        ' is display text, so matching it against the range means reading the number ahead of the
        ' unit.
        YAESUmenu(1).FactoryPreset = "300 ms"
        ' CatCmd is the menu number as zero-padded three-digit text. In every menu record from
        ' slot 1 to slot 147 it equals the slot index formatted that way: slot 1 gives "001" and
        ' slot 147 gives "147".
        YAESUmenu(1).CatCmd = "001"


        ' Each record is filled field by field in the same order: Type, MenuItem, Description,
        ' AvailableValue, FactoryPreset, CatCmd. Nothing here creates an element, so YAESUmenu
        ' must already hold a usable record at each index before this method runs.
        YAESUmenu(2).Type = "AGC"
        YAESUmenu(2).MenuItem = "Fast hold"
        YAESUmenu(2).Description = "Sets the hang time of the AGC peak voltage for the AGC FAST mode of the Main band VFO-A receiver"
        ' 0 to 2000 ms in 20 ms steps gives 2000 / 20 + 1 = 101 settings, and the 0 ms preset is
        ' the lowest.
        YAESUmenu(2).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        ' The hold ranges start at 0 ms, so this preset is the first and lowest of the 101
        ' settings rather than a value somewhere inside the span.
        YAESUmenu(2).FactoryPreset = "0 ms"
        YAESUmenu(2).CatCmd = "002"


        YAESUmenu(3).Type = "AGC"
        YAESUmenu(3).MenuItem = "Mid delay"
        YAESUmenu(3).Description = "Sets the delay time for the AGC MID mode of the Main band VFO-A receiver"
        ' This shares the fast delay range. Its 700 ms preset is the 35th setting (700 / 20).
        YAESUmenu(3).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        YAESUmenu(3).FactoryPreset = "700 ms"
        YAESUmenu(3).CatCmd = "003"


        YAESUmenu(4).Type = "AGC"
        YAESUmenu(4).MenuItem = "Mid hold"
        YAESUmenu(4).Description = "Sets the hang time of the AGC peak voltage for the AGC MID mode of the Main band VFO-A receiver"
        ' Mid hold copies the fast hold range and preset exactly. The three hold records differ
        ' only in MenuItem, Description and CatCmd.
        YAESUmenu(4).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        YAESUmenu(4).FactoryPreset = "0 ms"
        YAESUmenu(4).CatCmd = "004"


        YAESUmenu(5).Type = "AGC"
        YAESUmenu(5).MenuItem = "Slow delay"
        YAESUmenu(5).Description = "Sets the delay time for the AGC SLOW mode of the Main band VFO-A receiver"
        ' Slow delay shares the 20 to 4000 ms range. Its 300 ms preset equals the fast delay
        ' preset, the 15th of 200 settings, while mid delay sits higher at 700 ms.
        YAESUmenu(5).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        YAESUmenu(5).FactoryPreset = "300 ms"
        YAESUmenu(5).CatCmd = "005"


        YAESUmenu(6).Type = "AGC"
        YAESUmenu(6).MenuItem = "Slow hold"
        YAESUmenu(6).Description = "Sets the hang time of the AGC peak voltage for the AGC SLOW mode of the Main band VFO-A receiver"
        ' Slow hold is the third copy of the hold range, again with the lowest setting, 0 ms, as
        ' its preset.
        YAESUmenu(6).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        YAESUmenu(6).FactoryPreset = "0 ms"
        YAESUmenu(6).CatCmd = "006"


        ' ** DISPLAY **

        YAESUmenu(7).Type = "DISPLAY"
        ' Options are listed comma-separated, and FactoryPreset repeats one of them word for word.
        ' Consumers comparing the two need the exact same spelling.
        YAESUmenu(7).MenuItem = "Display color"
        ' Five colour names follow. "Cont umber" has a space inside a single option, so splitting
        ' the list on spaces instead of commas would cut that name in two.
        YAESUmenu(7).Description = "Selects the Display color when the optional Data Management Unit DMU-2000 is connected"
        YAESUmenu(7).AvailableValue = "Cool Blue, Contrast Blue, Flash White, Cont umber, Umber"
        ' The preset is the first of the five options and matches its text exactly, capital
        ' letters included.
        YAESUmenu(7).FactoryPreset = "Cool Blue"
        YAESUmenu(7).CatCmd = "007"


        YAESUmenu(8).Type = "DISPLAY"
        YAESUmenu(8).MenuItem = "Meter Dimmer"
        YAESUmenu(8).Description = "Setting of the meter brightness level when DIM is selected"
        ' 0 to 15 gives 16 brightness levels, with no step stated. The preset 4 is the fifth level
        ' counting from 0.
        YAESUmenu(8).AvailableValue = "0 ~ 15"
        YAESUmenu(8).FactoryPreset = "4"
        YAESUmenu(8).CatCmd = "008"


        YAESUmenu(9).Type = "DISPLAY"
        YAESUmenu(9).MenuItem = "Display Dimmer"
        YAESUmenu(9).Description = "Setting of the frequency display brightness level when DIM is selected"
        YAESUmenu(9).AvailableValue = "0 ~ 7"
        YAESUmenu(9).FactoryPreset = "8"
        YAESUmenu(9).CatCmd = "009"

        YAESUmenu(10).Type = "DISPLAY"
        YAESUmenu(10).MenuItem = "Tuning offset indicator"
        ' The description lines are joined with vbCrLf, so the summary comes first and each option
        ' follows on its own line.
        YAESUmenu(10).Description = "Selects one of three parameters to be viewed on the Tuning Offset Indicator." & vbCrLf & _
                         "CLAR: displays relative clarifier offset" & vbCrLf & _
                         "C-tu: displays relative tuning offset between the incoming signal and transmitted frequency" & vbCrLf & _
                         "u-tn: displays the peak position of the VRF or uTUNE filter"
        ' This list uses "/" as well as "," between options. Splitting on commas alone yields two
        ' items, the second being "C-tn/u-tn".
        YAESUmenu(10).AvailableValue = "CLAR, C-tn/u-tn"
        ' The preset is one half of the slash-joined pair inside the second comma item. It matches
        ' an option only once that item is also split on "/".
        YAESUmenu(10).FactoryPreset = "C-tn"
        YAESUmenu(10).CatCmd = "010"


        YAESUmenu(11).Type = "DISPLAY"
        YAESUmenu(11).MenuItem = "S-Meter peak hold"
        YAESUmenu(11).Description = "Selects the peak hold time of the Sub VFO-B receiver's S-meter"
        ' "OFF" sits in the same list as the numeric values. Anything parsing AvailableValue as
        ' numbers must allow for word options.
        YAESUmenu(11).AvailableValue = "OFF, 0.5 , 1.0 , 2.0 sec"
        ' The unit "sec" appears once, after the last value. Splitting on commas therefore gives
        ' "OFF", " 0.5 ", " 1.0 " and " 2.0 sec", each needing a trim and only the last carrying a
        ' unit. Many other lists in this method end with a single trailing unit in the same way.
        YAESUmenu(11).FactoryPreset = "OFF"
        YAESUmenu(11).CatCmd = "011"

        YAESUmenu(12).Type = "DISPLAY"
        YAESUmenu(12).MenuItem = "Rotator starting point"
        YAESUmenu(12).Description = "Selects the starting point of your rotator controller's indicator needle"
        ' Four starting points, 90° apart, cover the full circle. The first of them, 0°, is the
        ' preset.
        YAESUmenu(12).AvailableValue = "0°, 90°, 180°, 270°"
        YAESUmenu(12).FactoryPreset = "0°"
        YAESUmenu(12).CatCmd = "012"

        YAESUmenu(13).Type = "DISPLAY"
        YAESUmenu(13).MenuItem = "Rotator needle precisely"
        ' Item 012 in this text is the record whose CatCmd is "012", the rotator starting point
        ' set just above. Keep the text in step if that number moves.
        YAESUmenu(13).Description = "Adjusts the indicator needle precisely to the starting point set in menu item 012"
        ' -30 to 0 degrees in 2 degree steps gives 30 / 2 + 1 = 16 settings. This range uses the
        ' ASCII hyphen for its sign.
        YAESUmenu(13).AvailableValue = "-30° ~ 0° (2° step)"
        ' The preset is written "0" without the degree sign that the range carries. It is the
        ' upper limit of -30° ~ 0°, given in plain digits.
        YAESUmenu(13).FactoryPreset = "0"
        YAESUmenu(13).CatCmd = "013"

        YAESUmenu(14).Type = "DISPLAY"
        YAESUmenu(14).MenuItem = "QMB maker"
        YAESUmenu(14).Description = "Enables/Disables the QMB Marker, White arrow V, to display on the Spectrum Band Scope when the optional DMU-2000 Data Management Unit is connected"
        ' This is a two-option ON/OFF list, and ON, the first option, is the preset.
        YAESUmenu(14).AvailableValue = "ON, OFF"
        YAESUmenu(14).FactoryPreset = "ON"
        YAESUmenu(14).CatCmd = "014"

        ' ** DVS **

        YAESUmenu(15).Type = "DVS"
        YAESUmenu(15).MenuItem = "Voice memory audio output level"
        YAESUmenu(15).Description = "Sets the audio output level from the voice memory"
        ' 0 ~ 100 gives 101 levels. The preset 50 is the middle value, the 51st counting from 0.
        YAESUmenu(15).AvailableValue = "0 ~ 100"
        YAESUmenu(15).FactoryPreset = "50"
        YAESUmenu(15).CatCmd = "015"

        YAESUmenu(16).Type = "DVS"
        YAESUmenu(16).MenuItem = "Voice memory audio tx level"
        YAESUmenu(16).Description = "Sets the microphone input level to the voice memory"
        ' The transmit-side level mirrors the output level in slot 15: the same range and the same
        ' preset, with only MenuItem, Description and CatCmd changed.
        YAESUmenu(16).AvailableValue = "0 ~ 100"
        YAESUmenu(16).FactoryPreset = "50"
        YAESUmenu(16).CatCmd = "016"

        ' ** KEYER **

        YAESUmenu(17).Type = "KEYER"
        YAESUmenu(17).MenuItem = "CW beacon"
        YAESUmenu(17).Description = "Sets the interval time between repeats of the beacon message"
        ' "OFF" takes the place of zero, so the settings run OFF, then 1 to 255 seconds.
        YAESUmenu(17).AvailableValue = "OFF, 1 ~ 255 sec"
        ' OFF is the preset, so this setting starts out at the word option rather than at any of
        ' the 255 numeric intervals.
        YAESUmenu(17).FactoryPreset = "OFF"
        YAESUmenu(17).CatCmd = "017"

        YAESUmenu(18).Type = "KEYER"
        YAESUmenu(18).MenuItem = "Contest number style"
        YAESUmenu(18).Description = "Selects the Contest Number Cut format for an imbedded contest number"
        ' There are seven contest number formats. The first, the all-digit "1290", is the preset,
        ' and the other six are letter and digit codes kept exactly as written.
        YAESUmenu(18).AvailableValue = "1290, AunO, Aunt, A2nO, A2nt, 12nO, 12nt"
        YAESUmenu(18).FactoryPreset = "1290"
        YAESUmenu(18).CatCmd = "018"

        YAESUmenu(19).Type = "KEYER"
        YAESUmenu(19).MenuItem = "Contest number"
        YAESUmenu(19).Description = "Enters the initial contest number that will increment or decrement after sending during contest QSOs"
        ' The upper limit of 9999 needs four digits.
        YAESUmenu(19).AvailableValue = "1 ~ 9999"
        ' The preset is the lowest value, 1, so the counter starts at the bottom of its four-digit
        ' range.
        YAESUmenu(19).FactoryPreset = "1"
        YAESUmenu(19).CatCmd = "019"

        YAESUmenu(20).Type = "KEYER"
        YAESUmenu(20).MenuItem = "CW memory 1 type"
        ' The five memory-type records share the same option text. Only the register number,
        ' MenuItem and CatCmd change between them.
        YAESUmenu(20).Description = "Permits entry of the CW message for message register 1" & vbCrLf & _
                         "Type 1: you may enter the CW message from the front panel's Function Keys" & vbCrLf & _
                         "Type 2: you may enter the CW message from the CW keyer"
        ' There are two options, and the preset is the second, "Type 2". The four records that
        ' follow repeat this list and preset.
        YAESUmenu(20).AvailableValue = "Type 1, Type 2"
        YAESUmenu(20).FactoryPreset = "Type 2"
        YAESUmenu(20).CatCmd = "020"


        YAESUmenu(21).Type = "KEYER"
        YAESUmenu(21).MenuItem = "CW memory 2 type"
        YAESUmenu(21).Description = "Permits entry of the CW message for message register 2" & vbCrLf & _
                         "Type 1: you may enter the CW message from the front panel's Function Keys" & vbCrLf & _
                         "Type 2: you may enter the CW message from the CW keyer"
        YAESUmenu(21).AvailableValue = "Type 1, Type 2"
        YAESUmenu(21).FactoryPreset = "Type 2"
        YAESUmenu(21).CatCmd = "021"


        YAESUmenu(22).Type = "KEYER"
        YAESUmenu(22).MenuItem = "CW memory 3 type"
        YAESUmenu(22).Description = "Permits entry of the CW message for message register 3" & vbCrLf & _
                         "Type 1: you may enter the CW message from the front panel's Function Keys" & vbCrLf & _
                         "Type 2: you may enter the CW message from the CW keyer"
        YAESUmenu(22).AvailableValue = "Type 1, Type 2"
        YAESUmenu(22).FactoryPreset = "Type 2"
        YAESUmenu(22).CatCmd = "022"


        YAESUmenu(23).Type = "KEYER"
        YAESUmenu(23).MenuItem = "CW memory 4 type"
        YAESUmenu(23).Description = "Permits entry of the CW message for message register 4" & vbCrLf & _
                         "Type 1: you may enter the CW message from the front panel's Function Keys" & vbCrLf & _
                         "Type 2: you may enter the CW message from the CW keyer"
        YAESUmenu(23).AvailableValue = "Type 1, Type 2"
        YAESUmenu(23).FactoryPreset = "Type 2"
        YAESUmenu(23).CatCmd = "023"


        YAESUmenu(24).Type = "KEYER"
        YAESUmenu(24).MenuItem = "CW memory 5 type"
        YAESUmenu(24).Description = "Permits entry of the CW message for message register 5" & vbCrLf & _
                         "Type 1: you may enter the CW message from the front panel's Function Keys" & vbCrLf & _
                         "Type 2: you may enter the CW message from the CW keyer"
        YAESUmenu(24).AvailableValue = "Type 1, Type 2"
        YAESUmenu(24).FactoryPreset = "Type 2"
        YAESUmenu(24).CatCmd = "024"


        ' ** GENERAL **

        YAESUmenu(25).Type = "GENERAL"
        YAESUmenu(25).MenuItem = "Antenna selection mode"
        ' Splitting Description on vbCrLf gives a summary line and then one line per option. Each
        ' option line starts with the same word as its entry in AvailableValue, "Band" or "Reg".
        YAESUmenu(25).Description = "Sets the method of antenna selection" & vbCrLf & _
                         "Band: the antenna is selected in accordance with the operating band" & vbCrLf & _
                         "Reg: the antenna is selected in accordance with the band stack"
        YAESUmenu(25).AvailableValue = "Band, Reg"
        YAESUmenu(25).FactoryPreset = "Band"
        YAESUmenu(25).CatCmd = "025"


        YAESUmenu(26).Type = "GENERAL"
        YAESUmenu(26).MenuItem = "Beep level"
        YAESUmenu(26).Description = "Sets the beep level"
        ' 0 to 255 gives 256 levels, with no step stated. The preset 50 is the 51st level counting
        ' from 0.
        YAESUmenu(26).AvailableValue = "0 ~ 255"
        YAESUmenu(26).FactoryPreset = "50"
        YAESUmenu(26).CatCmd = "026"


        YAESUmenu(27).Type = "GENERAL"
        ' This record only holds text about the radio's own menu value. Nothing here opens or
        ' configures a port.
        YAESUmenu(27).MenuItem = "CAT baud rate"
        YAESUmenu(27).Description = "Sets the transceiver's computer interface circuitry for the CAT baud rate to be used."
        ' There are four rates, each double the one before: 4800, 9600, 19200 and 38400. The
        ' preset is the slowest, and its text adds " bps" to the bare number.
        YAESUmenu(27).AvailableValue = "4800, 9600, 19200, 38400 bps"
        YAESUmenu(27).FactoryPreset = "4800 bps"
        YAESUmenu(27).CatCmd = "027"


        YAESUmenu(28).Type = "GENERAL"
        YAESUmenu(28).MenuItem = "CAT time out timer"
        YAESUmenu(28).Description = "Sets the Time-Out Timer countdown time for a CAT command input"
        ' There are four time-out values: 10, 100 and 1000 each grow tenfold, and 3000 is three
        ' times 1000. The list text ends with a space after "msec", and that space stays part of
        ' AvailableValue.
        YAESUmenu(28).AvailableValue = "10, 100, 1000, 3000 msec "
        YAESUmenu(28).FactoryPreset = "10 ms"
        YAESUmenu(28).CatCmd = "028"


        YAESUmenu(29).Type = "GENERAL"
        YAESUmenu(29).MenuItem = "CAT RTS port"
        YAESUmenu(29).Description = "Enables or Disables the RTS port of the CAT jack"
        ' ON is the preset for the RTS port. The memory group record that follows uses the same
        ' two options but has OFF as its preset, so the pair is not tied to one default.
        YAESUmenu(29).AvailableValue = "ON, OFF"
        YAESUmenu(29).FactoryPreset = "ON"
        YAESUmenu(29).CatCmd = "029"


        YAESUmenu(30).Type = "GENERAL"
        YAESUmenu(30).MenuItem = "Memory group"
        YAESUmenu(30).Description = "Enables or Disables Memory Group Operation"
        YAESUmenu(30).AvailableValue = "ON, OFF"
        YAESUmenu(30).FactoryPreset = "OFF"
        YAESUmenu(30).CatCmd = "030"


        YAESUmenu(31).Type = "GENERAL"
        YAESUmenu(31).MenuItem = "Quick split tuning offset"
        YAESUmenu(31).Description = "Selects the tuning offset for the Quick Split feature"
        ' -20 to +20 kHz in 1 kHz steps gives 41 settings with 0 in the middle. The +5 kHz preset
        ' is five steps above 0.
        YAESUmenu(31).AvailableValue = "-20 KHz ~ +20 kHz (1kHz step)"
        YAESUmenu(31).FactoryPreset = "+5 KHz"
        YAESUmenu(31).CatCmd = "031"


        YAESUmenu(32).Type = "GENERAL"
        YAESUmenu(32).MenuItem = "VFO track"
        YAESUmenu(32).Description = "Sets the VFO Tracking feature" & vbCrLf & _
                         "OFF: disables the VFO Tracking feature" & vbCrLf & _
                         "Band: when you change bands on the Main VFO-A, the Sub band’s VFO-B will automatically change to be the same as that of VFO-A" & vbCrLf & _
                         "Freq: This function is the almost same as BAND however, furthermore, the Sub band’s VFO-B frequency changes together with the Main Band’s VFO-A frequency when turning the Main Dial Tuning knob"
        ' There are three options. Each has its own Description line, in the same order as the
        ' list: OFF, Band, Freq.
        YAESUmenu(32).AvailableValue = "OFF, Band, Freq"
        YAESUmenu(32).FactoryPreset = "OFF"
        YAESUmenu(32).CatCmd = "032"


        YAESUmenu(33).Type = "GENERAL"
        YAESUmenu(33).MenuItem = "TX time out timer"
        YAESUmenu(33).Description = "Sets the Time-Out Timer countdown time. The Time-Out Timer shuts off the transmitter after continuous transmission of the programmed time"
        ' OFF plus 5 to 30 minutes in 5 minute steps gives 7 settings.
        YAESUmenu(33).AvailableValue = "OFF, 5, 10, 15, 20, 25, 30 min"
        YAESUmenu(33).FactoryPreset = "OFF"
        YAESUmenu(33).CatCmd = "033"


        YAESUmenu(34).Type = "GENERAL"
        YAESUmenu(34).MenuItem = "Transverter frequency display"
        YAESUmenu(34).Description = "Sets the 10's and 1's of the MHz digits display for operation with a transverter. The default setting would be used with a 144 MHz transverter. If you connect a 430 MHz transverter to the radio, set this menu to 30, the 100 MHz digits are hidden on this radio"
        ' The range covers the two low MHz digits, 30 to 49, which is 20 values. The 44 MHz preset
        ' is the 15th of them.
        YAESUmenu(34).AvailableValue = "30 MHz ~ 49 MHz"
        YAESUmenu(34).FactoryPreset = "44 MHz"
        YAESUmenu(34).CatCmd = "034"


        YAESUmenu(35).Type = "GENERAL"
        YAESUmenu(35).MenuItem = "u-TUNE dial"
        YAESUmenu(35).Description = "Selects the u-TUNE mode."
        ' List position does not follow magnitude: the preset "Step 2" comes first, ahead of "Step
        ' 1" and OFF.
        YAESUmenu(35).AvailableValue = "Step 2, Step 1, OFF"
        YAESUmenu(35).FactoryPreset = "Step 2"
        YAESUmenu(35).CatCmd = "035"


        YAESUmenu(36).Type = "GENERAL"
        YAESUmenu(36).MenuItem = "Sub Band VFO-B NB level"
        YAESUmenu(36).Description = "Adjusts the Sub band VFO-B receiver's IF Noise Blanker level, when the Noise Blanker is engaged"
        ' The word option "Main" comes ahead of the numeric range 0 to 100.
        YAESUmenu(36).AvailableValue = "Main, 0 ~ 100"
        ' The preset is the word option "Main", not a number, so a numeric parse of this
        ' FactoryPreset fails even though most of the list is numeric.
        YAESUmenu(36).FactoryPreset = "Main"
        YAESUmenu(36).CatCmd = "036"


        YAESUmenu(37).Type = "GENERAL"
        YAESUmenu(37).MenuItem = "Sub Band VFO-B CW narrow filter "
        YAESUmenu(37).Description = "Defines the Sub band VFO-B receiver's CW narrow filter"
        ' These values are not in ascending order, and the 1200 Hz preset is listed first. Do not
        ' take list position as rank.
        YAESUmenu(37).AvailableValue = "1200, 300, 500 Hz"
        YAESUmenu(37).FactoryPreset = "1200 Hz"
        YAESUmenu(37).CatCmd = "037"


        YAESUmenu(38).Type = "GENERAL"
        YAESUmenu(38).MenuItem = "Mic scan"
        YAESUmenu(38).Description = "Enables or disables scanning access via the microphone's [UP]/[DWN] keys."
        ' This uses the ON, OFF pair with ON as preset, the same as slots 14 and 29.
        YAESUmenu(38).AvailableValue = "ON, OFF"
        YAESUmenu(38).FactoryPreset = "ON"
        YAESUmenu(38).CatCmd = "038"


        YAESUmenu(39).Type = "GENERAL"
        YAESUmenu(39).MenuItem = "Scan resume"
        YAESUmenu(39).Description = "Selects the Scan Resume mode" & vbCrLf & _
                         "Car: the scanner will hold until the signal disappears, then will resume after one second" & vbCrLf & _
                         "5 Sec: the scanner will hold for five seconds, then resume whether or not the other station is still transmitting."
        YAESUmenu(39).AvailableValue = "Car, 5 Sec"
        YAESUmenu(39).FactoryPreset = "5 sec"
        YAESUmenu(39).CatCmd = "039"


        YAESUmenu(40).Type = "GENERAL"
        YAESUmenu(40).MenuItem = "Antivox"
        YAESUmenu(40).Description = "Adjusts the Anti-VOX Trip Gain which is the level ofnegative feedback of receiver audio to the microphone, to prevent receiver audio from activating the transmitter (via the microphone) during VOX operation"
        ' 0 ~ 100 with the middle value 50 as preset follows the same pattern as the DVS levels in
        ' slots 15 and 16.
        YAESUmenu(40).AvailableValue = "0 ~ 100"
        YAESUmenu(40).FactoryPreset = "50"
        YAESUmenu(40).CatCmd = "040"


        YAESUmenu(41).Type = "GENERAL"
        YAESUmenu(41).MenuItem = "Adjusts the reference oscillator"
        ' This Description is a step-by-step bench procedure rather than a summary followed by
        ' option lines. It holds no vbCrLf breaks at all.
        YAESUmenu(41).Description = "Connect a 50-Ohm dummy load and frequency counter to the antenna jack; adjust the [SUB VFO-B] knob so that the frequency counter reading is same as the VFO frequency while pressing the PTT switch"
        ' The sign here is the en dash (–), not the ASCII hyphen. The same holds for the IF shift,
        ' SSB carrier point, packet offset, contour gain and mic equalizer gain ranges. A parser
        ' that only recognises "-" would read these limits as unsigned.
        YAESUmenu(41).AvailableValue = "–25 ~ 0 ~ +25"
        ' Splitting "–25 ~ 0 ~ +25" on "~" gives three parts, "–25", "0" and "+25", not the two
        ' limits that the other ranges give. The preset 0 is the middle part.
        YAESUmenu(41).FactoryPreset = "0"
        YAESUmenu(41).CatCmd = "041"


        ' ** SUB BAND IF SHIFT **

        YAESUmenu(42).Type = "SUB BAND IF SHIFT"
        YAESUmenu(42).MenuItem = "Sub band VFO-B IF Shift LSB"
        YAESUmenu(42).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the LSB mode"
        ' No step is given here, so the number of settings cannot be derived from this text.
        YAESUmenu(42).AvailableValue = "–1000 Hz ~ +1000 Hz"
        ' Every IF shift record uses this range with a 0 Hz preset, the centre of the span from
        ' –1000 to +1000 Hz.
        YAESUmenu(42).FactoryPreset = "0 Hz"
        YAESUmenu(42).CatCmd = "042"


        YAESUmenu(43).Type = "SUB BAND IF SHIFT"
        YAESUmenu(43).MenuItem = "Sub band VFO-B IF Shift USB"
        YAESUmenu(43).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the USB mode"
        YAESUmenu(43).AvailableValue = "–1000 Hz ~ +1000 Hz"
        YAESUmenu(43).FactoryPreset = "0 Hz"
        YAESUmenu(43).CatCmd = "043"


        YAESUmenu(44).Type = "SUB BAND IF SHIFT"
        YAESUmenu(44).MenuItem = "Sub band VFO-B IF Shift CW-LSB"
        YAESUmenu(44).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the CW (LSB) mode"
        YAESUmenu(44).AvailableValue = "–1000 Hz ~ +1000 Hz"
        YAESUmenu(44).FactoryPreset = "0 Hz"
        YAESUmenu(44).CatCmd = "044"


        YAESUmenu(45).Type = "SUB BAND IF SHIFT"
        YAESUmenu(45).MenuItem = "Sub band VFO-B IF Shift CW-USB"
        YAESUmenu(45).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the CW (USB) mode"
        YAESUmenu(45).AvailableValue = "–1000 Hz ~ +1000 Hz"
        YAESUmenu(45).FactoryPreset = "0 Hz"
        YAESUmenu(45).CatCmd = "045"


        YAESUmenu(46).Type = "SUB BAND IF SHIFT"
        YAESUmenu(46).MenuItem = "Sub band VFO-B IF Shift RTTY-LSB"
        ' In the RTTY records, Description names the modes RTTY and RTTY Reverse, while MenuItem
        ' keeps the LSB and USB suffixes. The two fields are labelled differently for the same
        ' record.
        YAESUmenu(46).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the RTTY mode"
        YAESUmenu(46).AvailableValue = "–1000 Hz ~ +1000 Hz"
        YAESUmenu(46).FactoryPreset = "0 Hz"
        YAESUmenu(46).CatCmd = "046"


        YAESUmenu(47).Type = "SUB BAND IF SHIFT"
        YAESUmenu(47).MenuItem = "Sub band VFO-B IF Shift RTTY-USB"
        YAESUmenu(47).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the RTTY Reverse mode"
        YAESUmenu(47).AvailableValue = "–1000 Hz ~ +1000 Hz"
        YAESUmenu(47).FactoryPreset = "0 Hz"
        YAESUmenu(47).CatCmd = "047"


        YAESUmenu(48).Type = "SUB BAND IF SHIFT"
        YAESUmenu(48).MenuItem = "Sub band VFO-B IF Shift PACKET-LSB"
        ' Eight IF shift records occupy slots 42 to 49. They cover LSB and USB, then CW, RTTY and
        ' PACKET, each of those three in an LSB form and a USB form.
        YAESUmenu(48).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the Packet (LSB) mode"
        YAESUmenu(48).AvailableValue = "–1000 Hz ~ +1000 Hz"
        YAESUmenu(48).FactoryPreset = "0 Hz"
        YAESUmenu(48).CatCmd = "048"


        YAESUmenu(49).Type = "SUB BAND IF SHIFT"
        YAESUmenu(49).MenuItem = "Sub band VFO-B IF Shift PACKET-USB"
        YAESUmenu(49).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the Packet (USB) mode"
        YAESUmenu(49).AvailableValue = "–1000 Hz ~ +1000 Hz"
        YAESUmenu(49).FactoryPreset = "0 Hz"
        YAESUmenu(49).CatCmd = "049"


        ' ** MODE AM **

        YAESUmenu(50).Type = "MODE AM"
        YAESUmenu(50).MenuItem = "AM Mic gain"
        ' The second Description line explains the word option Ur, which AvailableValue lists
        ' first, ahead of the numeric range.
        YAESUmenu(50).Description = "Sets the microphone gain for the AM mode" & vbCrLf & _
                         "When this menu is set to Ur you may adjust the microphone gain using the front panel’s [MIC] knob."
        YAESUmenu(50).AvailableValue = "Ur, 0 ~ 100"
        ' "Ur" is a word option ahead of the numeric range. The 30 preset is a plain number with
        ' no unit.
        YAESUmenu(50).FactoryPreset = "30"
        YAESUmenu(50).CatCmd = "050"


        YAESUmenu(51).Type = "MODE AM"
        YAESUmenu(51).MenuItem = "Mic select"
        YAESUmenu(51).Description = "Selects the microphone to be used on the AM mode" & vbCrLf & _
                         "FRONT: selects the microphone connected to the front panels MIC jack" & vbCrLf & _
                         "DATA: selects the microphone connected to pin 1 of the PACKET Jack" & vbCrLf & _
                         "PC: not supported, future use"
        ' Splitting "Front, Data ,PC" on commas gives "Front", " Data " and "PC". The space sits
        ' before the second comma, so the parts need trimming on both sides before comparison.
        YAESUmenu(51).AvailableValue = "Front, Data ,PC"
        ' The preset matches the first option, "Front", letter for letter.
        YAESUmenu(51).FactoryPreset = "Front"
        YAESUmenu(51).CatCmd = "051"


        ' ** MODE CW **

        YAESUmenu(52).Type = "MODE CW"
        YAESUmenu(52).MenuItem = "Front panel KEY jack type"
        ' Description has a summary line and four option lines in the same order as
        ' AvailableValue. The upper-case codes at the start of each line match the list entries as
        ' written.
        YAESUmenu(52).Description = "Selects the desired keyer operation mode for the device connected to the front panel’s KEY jack" & vbCrLf & _
                         "OFF: disables the front panel’s keyer mode for use with external keyer or computer driven keying interface" & vbCrLf & _
                         "BUG: mechanical bug keyer emulation" & vbCrLf & _
                         "ELE: Iambic keyer with Automatic Character Spacing disabled" & vbCrLf & _
                         "ACS: Iambic keyer with Automatic Character Spacing enabled"
        ' The preset ELE is the third of the four options.
        YAESUmenu(52).AvailableValue = "OFF, BUG, ELE, ACS"
        YAESUmenu(52).FactoryPreset = "ELE"
        YAESUmenu(52).CatCmd = "052"


        YAESUmenu(53).Type = "MODE CW"
        YAESUmenu(53).MenuItem = "Front panel KEY jack wiring"
        YAESUmenu(53).Description = "Selects the keyer paddle’s wiring configuration for the KEY jack on the front panel" & vbCrLf & _
                         "NOR: Tip=Dot Ring=Dash Shaft=Ground" & vbCrLf & _
                         "REV: Tip=Dash Ring=Dot Shaft=Ground"
        ' Nor and Rev are written in mixed case in the list, while Description spells them NOR and
        ' REV. Text matching between the two fields has to ignore case.
        YAESUmenu(53).AvailableValue = "Nor, Rev"
        YAESUmenu(53).FactoryPreset = "Nor"
        YAESUmenu(53).CatCmd = "053"

        YAESUmenu(54).Type = "MODE CW"
        YAESUmenu(54).MenuItem = "Rear panel KEY jack type"
        ' The rear-panel pair in slots 54 and 55 repeats the front-panel pair in slots 52 and 53,
        ' with the same option lists and presets.
        YAESUmenu(54).Description = "Selects the desired keyer operation mode for the device connected to the rear panel’s KEY jack" & vbCrLf & _
                         "OFF: disables the front panel’s keyer mode for use with external keyer or computer driven keying interface" & vbCrLf & _
                         "BUG: mechanical bug keyer emulation" & vbCrLf & _
                         "ELE: Iambic keyer with Automatic Character Spacing disabled" & vbCrLf & _
                         "ACS: Iambic keyer with Automatic Character Spacing enabled"
        YAESUmenu(54).AvailableValue = "OFF, BUG, ELE, ACS"
        YAESUmenu(54).FactoryPreset = "ELE"
        YAESUmenu(54).CatCmd = "054"


        YAESUmenu(55).Type = "MODE CW"
        YAESUmenu(55).MenuItem = "Rear panel KEY jack wiring"
        YAESUmenu(55).Description = "Selects the keyer paddle’s wiring configuration for the KEY jack on the rear panel" & vbCrLf & _
                         "NOR: Tip=Dot Ring=Dash Shaft=Ground" & vbCrLf & _
                         "REV: Tip=Dash Ring=Dot Shaft=Ground"
        YAESUmenu(55).AvailableValue = "Nor, Rev"
        YAESUmenu(55).FactoryPreset = "Nor"
        YAESUmenu(55).CatCmd = "055"


        YAESUmenu(56).Type = "MODE CW"
        YAESUmenu(56).MenuItem = "Auto mode"
        YAESUmenu(56).Description = "Enables/disables CW keying while operating on SSB. This feature allows you to move someone from SSB to CW without having to change modes on the front panel" & vbCrLf & _
                         "OFF: disables CW keying while operating on SSB" & vbCrLf & _
                         "50: enables CW keying only while operating SSB on 50 MHz" & vbCrLf & _
                         "ON: enables CW keying while operating on SSB on all TX bands"
        ' The middle option "50" names a band in which the feature is active, as Description
        ' explains. It is a word option, not a level, even though it parses as a number.
        YAESUmenu(56).AvailableValue = "OFF, 50, ON"
        YAESUmenu(56).FactoryPreset = "OFF"
        YAESUmenu(56).CatCmd = "056"


        YAESUmenu(57).Type = "MODE CW"
        YAESUmenu(57).MenuItem = "BFO injection side"
        ' The third Description line holds both the LSB and the Auto explanations, separated by a
        ' comma rather than vbCrLf. Splitting on vbCrLf therefore gives a summary and two lines,
        ' not one line per option.
        YAESUmenu(57).Description = "Sets the CW carrier oscillator injection side for the CW mode" & vbCrLf & _
                         "USB: injects the CW carrier oscillator on the USB side" & vbCrLf & _
                         "LSB: injects the CW carrier oscillator on the LSB side, Auto: injects the CW carrier oscillator on the LSB side while operating on the 7 MHz band and below and the USB side while operating on the 10 MHz band and up."
        ' Auto is listed as "AUTO" in upper case, unlike USB and LSB, which are already upper
        ' case. USB, the first option, is the preset.
        YAESUmenu(57).AvailableValue = "USB, LSB, AUTO"
        YAESUmenu(57).FactoryPreset = "USB"
        YAESUmenu(57).CatCmd = "057"


        YAESUmenu(58).Type = "MODE CW"
        YAESUmenu(58).MenuItem = "Break-In mode"
        YAESUmenu(58).Description = "Sets the CW break-in mode" & vbCrLf & _
                         "SEMI: The transceiver will operate in the semi break-in mode. The delay (receiver recovery) time is set by the front panel’s [DELAY] knob" & vbCrLf & _
                         "FULL: the transceiver will operate in the full break-in (QSK) mode"
        ' There are two options, and Semi, the first, is the preset.
        YAESUmenu(58).AvailableValue = "Semi, Full"
        YAESUmenu(58).FactoryPreset = "Semi"
        YAESUmenu(58).CatCmd = "058"


        YAESUmenu(59).Type = "MODE CW"
        YAESUmenu(59).MenuItem = "Carrier wavefrom shape"
        YAESUmenu(59).Description = "Selects the CW carrier waveform shape (rise/fall times)"
        ' There are four rise/fall times, 1, 2, 4 and 6 msec. The 4 msec preset is the third.
        YAESUmenu(59).AvailableValue = "1, 2, 4, 6 msec"
        YAESUmenu(59).FactoryPreset = "4 msec"
        YAESUmenu(59).CatCmd = "059"


        YAESUmenu(60).Type = "MODE CW"
        YAESUmenu(60).MenuItem = "Weight"
        YAESUmenu(60).Description = "Sets the Dot:Dash ratio for the built-in electronic keyer"
        ' "(1:)" is the fixed dot part of the ratio, so the 3.0 preset means one dot to three
        ' dots' length of dash.
        YAESUmenu(60).AvailableValue = "(1:) 2.5 ~ 4.5"
        ' No step is given, so the number of settings between 2.5 and 4.5 cannot be worked out
        ' from this text. The preset 3.0 lies inside the range.
        YAESUmenu(60).FactoryPreset = "3.0"
        YAESUmenu(60).CatCmd = "060"


        YAESUmenu(61).Type = "MODE CW"
        YAESUmenu(61).MenuItem = "Frequency display"
        YAESUmenu(61).Description = "Selects the frequency Display Format for the CW mode" & vbCrLf & _
                         "DIR: Direct Frequency displays the receiver carrier frequency, without any offset added. When changing modes between SSB and CW, the frequency display remains constant" & vbCrLf & _
                         "OFFSET: Pitch Offset, this frequency display reflects the added BFO offset"
        ' There are two options, and the preset is the second, Offset, which Description explains
        ' on its last line.
        YAESUmenu(61).AvailableValue = "Dir, Offset"
        YAESUmenu(61).FactoryPreset = "Offset"
        YAESUmenu(61).CatCmd = "061"


        YAESUmenu(62).Type = "MODE CW"
        YAESUmenu(62).MenuItem = "Pc Keying"
        YAESUmenu(62).Description = "Enables/disables CW keying from the DATA IN terminal on the rear panel’s PACKET jack while operating on the CW mode"
        ' The options are written "Enable, Disable" here, while slots 117, 144 and 147 use
        ' upper-case "ENABLE, DISABLE". A comparison that respects case sees these as different
        ' words.
        YAESUmenu(62).AvailableValue = "Enable, Disable"
        YAESUmenu(62).FactoryPreset = "Disable"
        YAESUmenu(62).CatCmd = "062"


        YAESUmenu(63).Type = "MODE CW"
        YAESUmenu(63).MenuItem = "QSK time"
        YAESUmenu(63).Description = "Selects the time delay between when the PTT is keyed and the carrier is transmitted during QSK operation when using the internal keyer"
        ' There are four delays, 5 msec apart, running from 15 to 30. The preset is the shortest.
        YAESUmenu(63).AvailableValue = "15, 20, 25, 30 msec"
        YAESUmenu(63).FactoryPreset = "15 msec"
        YAESUmenu(63).CatCmd = "063"


        ' ** MODE DATA **

        YAESUmenu(64).Type = "MODE DATA"
        YAESUmenu(64).MenuItem = "Afsk mode input port"
        YAESUmenu(64).Description = "Selects the data input path to be used on the PKT mode" & vbCrLf & _
                         "Data: uses the data input line connected to pin 1 of the PACKET jack while using the PKT mode" & vbCrLf & _
                         "Pc: This parameter is for future expansion"
        ' There are two options, and Data, the first, is the preset. Description gives one line to
        ' each option in list order.
        YAESUmenu(64).AvailableValue = "Data, Pc"
        YAESUmenu(64).FactoryPreset = "Data"
        YAESUmenu(64).CatCmd = "064"


        YAESUmenu(65).Type = "MODE DATA"
        YAESUmenu(65).MenuItem = "Afsk mode input level"
        YAESUmenu(65).Description = "Sets the data input level from the TNC to the AFSK modulator"
        ' 0 ~ 100 with preset 50 matches the output level in slot 67 and the VOX gain in slot 69.
        YAESUmenu(65).AvailableValue = "0 ~ 100"
        YAESUmenu(65).FactoryPreset = "50"
        YAESUmenu(65).CatCmd = "065"


        YAESUmenu(66).Type = "MODE DATA"
        YAESUmenu(66).MenuItem = "Afsk mode output band"
        YAESUmenu(66).Description = "Selects the receiver to be connected to the data output port (pin 4) of the PACKET jack"
        ' Main and Sub are the two receivers. The same pair and the same preset appear again for
        ' the RTTY output band in slot 78.
        YAESUmenu(66).AvailableValue = "Main, Sub"
        YAESUmenu(66).FactoryPreset = "Main"
        YAESUmenu(66).CatCmd = "066"


        YAESUmenu(67).Type = "MODE DATA"
        YAESUmenu(67).MenuItem = "Afsk mode output level"
        YAESUmenu(67).Description = "Sets the AFSK data output level at the output port (pin 4) of the PACKET jack"
        YAESUmenu(67).AvailableValue = "0 ~ 100"
        YAESUmenu(67).FactoryPreset = "50"
        YAESUmenu(67).CatCmd = "067"


        YAESUmenu(68).Type = "MODE DATA"
        YAESUmenu(68).MenuItem = "Data Vox delay time"
        YAESUmenu(68).Description = "Adjusts the VOX delay (receiver recovery) time on the PKT mode"
        ' Only the limits are given, with no step, so the count of settings cannot be worked out
        ' from this text.
        YAESUmenu(68).AvailableValue = "30 ~ 3000 msec"
        YAESUmenu(68).FactoryPreset = "300 msec"
        YAESUmenu(68).CatCmd = "068"


        YAESUmenu(69).Type = "MODE DATA"
        YAESUmenu(69).MenuItem = "Data Vox gain"
        YAESUmenu(69).Description = "Adjusts the VOX gain on the PKT mode"
        YAESUmenu(69).AvailableValue = "0 ~ 100"
        YAESUmenu(69).FactoryPreset = "50"
        YAESUmenu(69).CatCmd = "069"


        YAESUmenu(70).Type = "MODE DATA"
        YAESUmenu(70).MenuItem = "Packet frequency display offset"
        YAESUmenu(70).Description = "Sets the packet frequency display offset"
        ' -3000 to +3000 Hz in 10 Hz steps gives 6000 / 10 + 1 = 601 settings.
        YAESUmenu(70).AvailableValue = "–3000 Hz ~ +3000 Hz (10 Hz/step)"
        ' The 0 Hz preset is the centre setting: 300 steps of 10 Hz above –3000 Hz, the 301st of
        ' 601.
        YAESUmenu(70).FactoryPreset = "0 Hz"
        YAESUmenu(70).CatCmd = "070"


        YAESUmenu(71).Type = "MODE DATA"
        YAESUmenu(71).MenuItem = "Packet carrier point frequency"
        YAESUmenu(71).Description = "Sets the carrier point during the SSB packet operation"
        ' This shares the range of slot 70, 601 settings in 10 Hz steps. The 1000 Hz value in the
        ' preset lies 100 steps above 0, the 401st setting.
        YAESUmenu(71).AvailableValue = "–3000 Hz ~ +3000 Hz (10 Hz/step)"
        ' This preset carries a note in brackets after the value. FactoryPreset is therefore not
        ' always a bare value and should not be parsed as a number directly.
        YAESUmenu(71).FactoryPreset = "1000 Hz (typ cent freq for PSK31)"
        YAESUmenu(71).CatCmd = "071"


        ' ** MODE FM **

        YAESUmenu(72).Type = "MODE FM"
        YAESUmenu(72).MenuItem = "Mic gain"
        ' This Ur line starts with the label "UR:" before its text, while the matching line in
        ' slot 50 has no label.
        YAESUmenu(72).Description = "Sets the microphone gain for the FM mode" & vbCrLf & _
                         "UR: when this menu is set to Ur you may adjust the microphone gain using the front panel’s [MIC] knob."
        YAESUmenu(72).AvailableValue = "Ur, 0 ~ 100"
        ' The FM preset is 50, where the AM mic gain preset in slot 50 is 30, although both share
        ' the range "Ur, 0 ~ 100".
        YAESUmenu(72).FactoryPreset = "50"
        YAESUmenu(72).CatCmd = "072"


        YAESUmenu(73).Type = "MODE FM"
        ' MenuItem texts repeat across records: "Mic select" appears in the AM, FM and SSB groups,
        ' and the equalizer names repeat for the speech processor set. MenuItem alone does not
        ' identify a record; use the slot, or Type together with MenuItem.
        YAESUmenu(73).MenuItem = "Mic select"
        YAESUmenu(73).Description = "Selects the microphone to be used on the FM mode" & vbCrLf & _
                         "FRONT: selects the microphone connected to the front panel’s MIC jack while using the FM mode" & vbCrLf & _
                         "DATA: selects the microphone connected to pin 1 of the PACKET Jack while using the FM mode" & vbCrLf & _
                         "PC: this parameter is for future expansion"
        YAESUmenu(73).AvailableValue = "Fron, Data, PC"
        YAESUmenu(73).FactoryPreset = "Front"
        YAESUmenu(73).CatCmd = "073"


        YAESUmenu(74).Type = "MODE FM"
        YAESUmenu(74).MenuItem = "28 MHz repeater shift"
        YAESUmenu(74).Description = "Sets the magnitude of the repeater shift on the 28 MHz band"
        ' 0 to 1000 kHz in 10 kHz steps gives 101 settings. The 100 kHz preset is the 11th, ten
        ' steps above 0.
        YAESUmenu(74).AvailableValue = "0 ~ 1000 kHz (10 kHz/step)"
        YAESUmenu(74).FactoryPreset = "100 KHz"
        YAESUmenu(74).CatCmd = "074"


        YAESUmenu(75).Type = "MODE FM"
        YAESUmenu(75).MenuItem = "50 MHz repeater shift"
        YAESUmenu(75).Description = "Sets the magnitude of the repeater shift on the 50 MHz band"
        ' 0 to 4000 kHz in 10 kHz steps gives 401 settings. The 1000 kHz preset is the 101st.
        YAESUmenu(75).AvailableValue = "0 ~ 4000 kHz (10 kHz/step)"
        YAESUmenu(75).FactoryPreset = "1000 KHz"
        YAESUmenu(75).CatCmd = "075"


        ' ** MODE RTTY **

        YAESUmenu(76).Type = "MODE RTTY"
        YAESUmenu(76).MenuItem = "Rx polarity (mark/space)"
        YAESUmenu(76).Description = "Selects normal or reverse Mark/Space polarity for RTTY receive operation"
        ' Nor and Rev reappear here with a different meaning, Mark/Space polarity, while slots 53
        ' and 55 use the same text for paddle wiring. AvailableValue alone does not tell what a
        ' setting controls.
        YAESUmenu(76).AvailableValue = "Nor, Rev"
        YAESUmenu(76).FactoryPreset = "Nor"
        YAESUmenu(76).CatCmd = "076"


        YAESUmenu(77).Type = "MODE RTTY"
        YAESUmenu(77).MenuItem = "Tx polarity (mark/space)"
        YAESUmenu(77).Description = "Selects normal or reverse Mark/Space polarity for RTTY transmit operation"
        ' The transmit polarity record repeats the receive one in slot 76, with Nor as preset.
        YAESUmenu(77).AvailableValue = "Nor, Rev"
        YAESUmenu(77).FactoryPreset = "Nor"
        YAESUmenu(77).CatCmd = "077"


        YAESUmenu(78).Type = "MODE RTTY"
        YAESUmenu(78).MenuItem = "Rtty data output band"
        YAESUmenu(78).Description = "Selects the receiver to be connected to the data output port (pin 1) of the RTTY jack"
        YAESUmenu(78).AvailableValue = "Main, Sub"
        YAESUmenu(78).FactoryPreset = "Main"
        YAESUmenu(78).CatCmd = "078"


        YAESUmenu(79).Type = "MODE RTTY"
        YAESUmenu(79).MenuItem = "Output level"
        YAESUmenu(79).Description = "Sets the FSK RTTY data output level at the output port (pin 1) of the RTTY jack"
        ' 0 ~ 100 gives 101 levels, and the preset is the middle value 50.
        YAESUmenu(79).AvailableValue = "0 ~ 100"
        YAESUmenu(79).FactoryPreset = "50"
        YAESUmenu(79).CatCmd = "079"


        YAESUmenu(80).Type = "MODE RTTY"
        YAESUmenu(80).MenuItem = "Shift frequency"
        YAESUmenu(80).Description = "Selects the frequency shift for FSK RTTY operation"
        ' There are four shifts in ascending order. 170 Hz, the first and narrowest, is the
        ' preset.
        YAESUmenu(80).AvailableValue = "170, 200, 425, 850 Hz"
        YAESUmenu(80).FactoryPreset = "170 Hz"
        YAESUmenu(80).CatCmd = "080"

        YAESUmenu(81).Type = "MODE RTTY"
        YAESUmenu(81).MenuItem = "Mark frequency"
        YAESUmenu(81).Description = "Selects the Mark tone for RTTY operation"
        ' There are two mark tones, and the preset 2125 Hz is the second.
        YAESUmenu(81).AvailableValue = "1275, 2125 Hz"
        YAESUmenu(81).FactoryPreset = "2125 Hz"
        YAESUmenu(81).CatCmd = "081"

        ' ** MODE SSB **

        YAESUmenu(82).Type = "MODE SSB"
        YAESUmenu(82).MenuItem = "Mic select"
        YAESUmenu(82).Description = "Selects the microphone to be used on the SSB modes (LSB and USB)" & vbCrLf & _
                         "FRONT: selects the microphone connected to the front panel’s MIC jack while using the SSB modes" & vbCrLf & _
                         "DATA: selects the microphone connected to pin 1 of the PACKET Jack while using the SSB modes" & vbCrLf & _
                         "PC: this parameter is for future expansion"
        ' There are three options, and the preset Front is the first. The three "Mic select"
        ' records in slots 51, 73 and 82 each list three options.
        YAESUmenu(82).AvailableValue = "Front, Data, PC"
        YAESUmenu(82).FactoryPreset = "Front"
        YAESUmenu(82).CatCmd = "082"


        YAESUmenu(83).Type = "MODE SSB"
        YAESUmenu(83).MenuItem = "TX BPF bandwidth"
        YAESUmenu(83).Description = "Selects the audio passband of the DSP modulator on the SSB mode"
        ' Five of the six entries are two numbers joined by "-", and the sixth is a plain 3000.
        ' Here "-" joins the two halves of one option; it is neither a sign nor the separator
        ' between the setting's limits.
        YAESUmenu(83).AvailableValue = "1-30, 1-29, 2-28, 3-27, 4-26, 3000"
        YAESUmenu(83).FactoryPreset = "3.27"
        YAESUmenu(83).CatCmd = "083"


        YAESUmenu(84).Type = "MODE SSB"
        YAESUmenu(84).MenuItem = "VFO-A LSB carrier point"
        YAESUmenu(84).Description = "Adjusts the receiver carrier point for the Main band's (VFO-A) LSB mode"
        ' -200 to +200 Hz in 10 Hz steps gives 41 settings. The 0 Hz preset sits in the middle.
        YAESUmenu(84).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        YAESUmenu(84).FactoryPreset = "0 Hz"
        YAESUmenu(84).CatCmd = "084"


        YAESUmenu(85).Type = "MODE SSB"
        YAESUmenu(85).MenuItem = "VFO-A USB carrier point"
        YAESUmenu(85).Description = "Adjusts the receiver carrier point for the Main band's (VFO-A) USB mode"
        ' The four carrier point records, VFO-A and VFO-B each in LSB and USB, share the –200 ~
        ' +200 Hz range and the 0 Hz preset.
        YAESUmenu(85).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        YAESUmenu(85).FactoryPreset = "0 Hz"
        YAESUmenu(85).CatCmd = "085"


        YAESUmenu(86).Type = "MODE SSB"
        YAESUmenu(86).MenuItem = "VFO-B LSB carrier point"
        YAESUmenu(86).Description = "Adjusts the receiver carrier point for the Sub band's (VFO-B) LSB mode"
        YAESUmenu(86).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        YAESUmenu(86).FactoryPreset = "0 Hz"
        YAESUmenu(86).CatCmd = "086"


        YAESUmenu(87).Type = "MODE SSB"
        YAESUmenu(87).MenuItem = "VFO-B USB carrier point"
        YAESUmenu(87).Description = "Adjusts the receiver carrier point for the Sub band's (VFO-B) USB mode"
        YAESUmenu(87).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        YAESUmenu(87).FactoryPreset = "0 Hz"
        YAESUmenu(87).CatCmd = "087"


        ' ** RX AUDIO **

        YAESUmenu(88).Type = "RX AUDIO"
        YAESUmenu(88).MenuItem = "AGC gain curve"
        YAESUmenu(88).Description = "Selects the gain curve of the AGC amplifier" & vbCrLf & _
                         "NORMAL: the AGC output level will follow a linear response to the antenna input level, while AGC is activated" & vbCrLf & _
                         "SLOPED: the AGC output level will increase at 1/10 the rate of the antenna input level, while AGC is activated"
        ' There are two options, and Normal, the first, is the preset. Description explains each
        ' option on its own line in list order.
        YAESUmenu(88).AvailableValue = "Normal, Sloped"
        YAESUmenu(88).FactoryPreset = "Normal"
        YAESUmenu(88).CatCmd = "088"


        YAESUmenu(89).Type = "RX AUDIO"
        YAESUmenu(89).MenuItem = "Headphone mode"
        YAESUmenu(89).Description = "Selects one of three audio mixing modes when using headphones during Dual Receive operation." & vbCrLf & _
                         "SEPARATE: audio from the Main receiver is heard only in the left ear, and Sub receiver audio solely in the right ear" & vbCrLf & _
                         "COMBINE 1: audio from both Main and Sub receivers can be heard in both ears, but Sub audio is attenuated in the left ear and Main audio is attenuated in the right ear." & vbCrLf & _
                         "COMBINE 2: audio from both Main and Sub receivers is combined and heard equally in both ears."
        ' The options are the short codes "SEP", "Con1" and "Con2", while Description spells them
        ' SEPARATE, COMBINE 1 and COMBINE 2. Pairing an option with its explanation goes by order,
        ' not by matching text.
        YAESUmenu(89).AvailableValue = "SEP, Con1, Con2"
        YAESUmenu(89).FactoryPreset = "SEP"
        YAESUmenu(89).CatCmd = "089"

        ' ** RX DSP **

        YAESUmenu(90).Type = "RX DSP"
        YAESUmenu(90).MenuItem = "Contour gain"
        YAESUmenu(90).Description = "Adjusts the parametric equalizer gain of the Contour filter"
        ' The preset "–15 dB" uses the same en dash as the range. Comparing preset and range needs
        ' the same sign handling for both.
        YAESUmenu(90).AvailableValue = "–40 ~ +20 dB"
        YAESUmenu(90).FactoryPreset = "–15 dB"
        YAESUmenu(90).CatCmd = "090"

        YAESUmenu(91).Type = "RX DSP"
        YAESUmenu(91).MenuItem = "Contour width"
        YAESUmenu(91).Description = "Adjusts the Q-factor of the Contour filter"
        ' This range puts " - " between its limits instead of "~", giving 1 to 11, which is 11
        ' settings; the 10 preset is the tenth. Because "-" also marks a sign elsewhere, a parser
        ' has to tell the two uses apart by position.
        YAESUmenu(91).AvailableValue = "1 - 11"
        YAESUmenu(91).FactoryPreset = "10"
        YAESUmenu(91).CatCmd = "091"


        YAESUmenu(92).Type = "RX DSP"
        YAESUmenu(92).MenuItem = "IF notch width"
        YAESUmenu(92).Description = "Selects the bandwidth of the DSP NOTCH filter"
        ' There are two widths, and Wide, the second, is the preset.
        YAESUmenu(92).AvailableValue = "Narrow, Wide"
        YAESUmenu(92).FactoryPreset = "Wide"
        YAESUmenu(92).CatCmd = "092"

        YAESUmenu(93).Type = "RX DSP"
        YAESUmenu(93).MenuItem = "CW filter passband character"
        YAESUmenu(93).Description = "Selects the passband characteristics of the DSP filter for the CW mode" & vbCrLf & _
         "SOFT: primary importance is attached to the amplitude of the filter factor" & vbCrLf & _
         "SHARP: primary importance is attached to the phase of the filter factor"

        ' The deeper indentation of the Description continuation lines above is source layout
        ' only. It adds nothing to the string, which is built the same way as the other multi-line
        ' descriptions.
        YAESUmenu(93).AvailableValue = "Soft, Sharp"
        YAESUmenu(93).FactoryPreset = "Sharp"
        YAESUmenu(93).CatCmd = "093"

        YAESUmenu(94).Type = "RX DSP"
        YAESUmenu(94).MenuItem = "CW filter shape factor"
        YAESUmenu(94).Description = "Selects the shape factor of the DSP filter for the CW mode"
        ' There are three shape factors, ordered steep to gentle, and the preset MEDIUM is the
        ' middle one.
        YAESUmenu(94).AvailableValue = "STEEP, MEDIUM, GENTLE"
        YAESUmenu(94).FactoryPreset = "MEDIUM"
        YAESUmenu(94).CatCmd = "094"

        YAESUmenu(95).Type = "RX DSP"
        YAESUmenu(95).MenuItem = "CW narrow filter bandwidth"
        YAESUmenu(95).Description = "Selects the passband of the DSP filter for the CW Narrow mode"
        ' There are 12 bandwidths in ascending order. The 500 Hz preset is the 7th.
        YAESUmenu(95).AvailableValue = "25, 50, 100, 200, 300, 400, 500, 800, 1200, 1400, 1700, 2000 Hz"
        YAESUmenu(95).FactoryPreset = "500 Hz"
        YAESUmenu(95).CatCmd = "095"

        YAESUmenu(96).Type = "RX DSP"
        ' Slots 93 to 104 hold four sets of three records, for CW, PSK, RTTY and SSB. Each set
        ' gives passband character, shape factor and narrow bandwidth in that order, and every
        ' character record has Sharp as its preset.
        YAESUmenu(96).MenuItem = "PSK filter passband character"
        YAESUmenu(96).Description = "Selects the passband characteristics of the DSP filter for the PKT mode" & vbCrLf & _
         "SOFT: primary importance is attached to the amplitude of the filter factor" & vbCrLf & _
         "SHARP: primary importance is attached to the phase of the filter factor"
        YAESUmenu(96).AvailableValue = "Soft, Sharp"
        YAESUmenu(96).FactoryPreset = "Sharp"
        YAESUmenu(96).CatCmd = "096"

        YAESUmenu(97).Type = "RX DSP"
        YAESUmenu(97).MenuItem = "PSK filter shape factor"
        YAESUmenu(97).Description = "Selects the shape factor of the DSP filter for the PKT mode"
        YAESUmenu(97).AvailableValue = "STEEP, MEDIUM, GENTLE"
        YAESUmenu(97).FactoryPreset = "MEDIUM"
        YAESUmenu(97).CatCmd = "097"

        YAESUmenu(98).Type = "RX DSP"
        YAESUmenu(98).MenuItem = "PSK narrow filter bandwidth"
        YAESUmenu(98).Description = "Selects the passband of the DSP filter for the PKT Narrow mode"
        ' These six bandwidths are the first six of the CW list in slot 95. The 300 Hz preset is
        ' the fifth.
        YAESUmenu(98).AvailableValue = "25, 50, 100, 200, 300, 400 Hz"
        YAESUmenu(98).FactoryPreset = "300 Hz"
        YAESUmenu(98).CatCmd = "098"

        YAESUmenu(99).Type = "RX DSP"
        YAESUmenu(99).MenuItem = "RTTY filter passband character"
        YAESUmenu(99).Description = "Selects the passband characteristics of the DSP filter for the RTTY mode" & vbCrLf & _
         "SOFT: primary importance is attached to the amplitude of the filter factor" & vbCrLf & _
         "SHARP: primary importance is attached to the phase of the filter factor"

        YAESUmenu(99).AvailableValue = "Soft, Sharp"
        YAESUmenu(99).FactoryPreset = "Sharp"
        YAESUmenu(99).CatCmd = "099"

        YAESUmenu(100).Type = "RX DSP"
        YAESUmenu(100).MenuItem = "RTTY filter shape factor"
        YAESUmenu(100).Description = "Selects the shape factor of the DSP filter for the RTTY mode"
        YAESUmenu(100).AvailableValue = "STEEP, MEDIUM, GENTLE"
        YAESUmenu(100).FactoryPreset = "MEDIUM"
        YAESUmenu(100).CatCmd = "100"

        YAESUmenu(101).Type = "RX DSP"
        YAESUmenu(101).MenuItem = "RTTY narrow filter bandwidth"
        YAESUmenu(101).Description = "Selects the passband of the DSP filter for the RTTY Narrow mode"
        ' RTTY uses the same six bandwidths and the same 300 Hz preset as PSK in slot 98.
        YAESUmenu(101).AvailableValue = "25, 50, 100, 200, 300, 400 Hz"
        YAESUmenu(101).FactoryPreset = "300 Hz"
        YAESUmenu(101).CatCmd = "101"

        YAESUmenu(102).Type = "RX DSP"
        YAESUmenu(102).MenuItem = "SSB filter passband character"
        YAESUmenu(102).Description = "Selects the passband characteristics of the DSP filter for the SSB modes (LSB and USB)." & vbCrLf & _
         "SOFT: primary importance is attached to the amplitude of the filter factor" & vbCrLf & _
         "SHARP: primary importance is attached to the phase of the filter factor"
        ' Only the summary line differs from the CW, PSK and RTTY versions. The option lines and
        ' the Soft, Sharp list are identical.
        YAESUmenu(102).AvailableValue = "Soft, Sharp"
        YAESUmenu(102).FactoryPreset = "Sharp"
        YAESUmenu(102).CatCmd = "102"

        YAESUmenu(103).Type = "RX DSP"
        YAESUmenu(103).MenuItem = "SSB filter shape factor"
        YAESUmenu(103).Description = "Selects the shape factor of the DSP filter for the SSB mode (LSB and USB)"
        YAESUmenu(103).AvailableValue = "STEEP, MEDIUM, GENTLE"
        YAESUmenu(103).FactoryPreset = "MEDIUM"
        YAESUmenu(103).CatCmd = "103"

        YAESUmenu(104).Type = "RX DSP"
        YAESUmenu(104).MenuItem = "SSB narrow filter bandwidth"
        YAESUmenu(104).Description = "Selects the passband of the DSP filter for the Narrow SSB mode"
        ' There are 12 bandwidths in ascending order. The 1800 Hz preset is the 9th.
        YAESUmenu(104).AvailableValue = "200, 400, 600, 850, 1100, 1350, 1500, 1650, 1800, 1950, 2100, 2250 Hz"
        YAESUmenu(104).FactoryPreset = "1800 Hz"
        YAESUmenu(104).CatCmd = "104"

        ' ** SCOPE **
        YAESUmenu(105).Type = "SCOPE"
        ' Eleven scope records follow, one per band, in slots 105 to 115. Each gives a FIX-mode
        ' start range in MHz with 1 kHz steps and a preset at or inside that range.
        YAESUmenu(105).MenuItem = "Spectrum scope scan start frequency 1.8 MHz"
        YAESUmenu(105).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 160 m amateur band"
        ' Scope ranges use " - " between the limits instead of "~". 1.800 to 1.999 MHz in 1 kHz
        ' steps gives 200 start points.
        YAESUmenu(105).AvailableValue = "1.800 - 1.999 MHz (1 kHz/step)"
        YAESUmenu(105).FactoryPreset = "1.800 MHz"
        YAESUmenu(105).CatCmd = "105"

        YAESUmenu(106).Type = "SCOPE"
        YAESUmenu(106).MenuItem = "Spectrum scope scan start frequency 3.5 MHz"
        YAESUmenu(106).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 80 m amateur band"
        ' 3.500 to 3.999 MHz in 1 kHz steps gives 500 start points, and the preset is the lowest.
        YAESUmenu(106).AvailableValue = "3.500 - 3.999 MHz (1 kHz/step)"
        YAESUmenu(106).FactoryPreset = "3.500 MHz"
        YAESUmenu(106).CatCmd = "106"

        YAESUmenu(107).Type = "SCOPE"
        YAESUmenu(107).MenuItem = "Spectrum scope scan start frequency 5.0 MHz"
        YAESUmenu(107).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 60 m amateur band"
        ' 5.250 to 5.499 MHz gives 250 start points. MenuItem labels the band "5.0 MHz", while the
        ' range itself begins at 5.250.
        YAESUmenu(107).AvailableValue = "5.250 - 5.499 MHz (1 kHz/step)"
        YAESUmenu(107).FactoryPreset = "5.250 MHz"
        YAESUmenu(107).CatCmd = "107"

        YAESUmenu(108).Type = "SCOPE"
        YAESUmenu(108).MenuItem = "Spectrum scope scan start frequency 7.0 MHz"
        YAESUmenu(108).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 40 m amateur band"
        ' 7.000 to 7.299 MHz in 1 kHz steps gives 300 start points.
        YAESUmenu(108).AvailableValue = "7.000 - 7.299 MHz (1 kHz/step)"
        YAESUmenu(108).FactoryPreset = "7.000 MHz"
        YAESUmenu(108).CatCmd = "108"

        YAESUmenu(109).Type = "SCOPE"
        YAESUmenu(109).MenuItem = "Spectrum scope scan start frequency 10 MHz"
        YAESUmenu(109).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 30 m amateur band"
        ' 10.100 to 10.149 MHz gives only 50 start points. The step note here reads "1 kHz steps",
        ' where the neighbouring records read "1 kHz/step", so the step text is not uniform.
        YAESUmenu(109).AvailableValue = "10.100 - 10.149 MHz (1 kHz steps)"
        YAESUmenu(109).FactoryPreset = "10.100 MHz"
        YAESUmenu(109).CatCmd = "109"

        YAESUmenu(110).Type = "SCOPE"
        YAESUmenu(110).MenuItem = "Spectrum scope scan start frequency 14 MHz"
        YAESUmenu(110).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 20 m amateur band"
        ' 14.000 to 14.349 MHz gives 350 start points, and the preset is the lowest.
        YAESUmenu(110).AvailableValue = "14.000 - 14.349 MHz (1 kHz/step)"
        YAESUmenu(110).FactoryPreset = "14.000 MHz"
        YAESUmenu(110).CatCmd = "110"

        YAESUmenu(111).Type = "SCOPE"
        YAESUmenu(111).MenuItem = "Spectrum scope scan start frequency 18 MHz"
        YAESUmenu(111).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 17 m amateur band"
        ' 18.000 to 18.199 MHz gives 200 start points.
        YAESUmenu(111).AvailableValue = "18.000 - 18.199 MHz (1 kHz/step)"
        ' The 18.068 MHz preset is not the bottom of the range. It lies on the 1 kHz grid, 68
        ' steps above 18.000 MHz.
        YAESUmenu(111).FactoryPreset = "18.068 MHz"
        YAESUmenu(111).CatCmd = "111"

        YAESUmenu(112).Type = "SCOPE"
        YAESUmenu(112).MenuItem = "Spectrum scope scan start frequency 21 MHz"
        YAESUmenu(112).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 15 m amateur band"
        ' 21.000 to 21.449 MHz gives 450 start points, with the preset at the bottom.
        YAESUmenu(112).AvailableValue = "21.000 - 21.449 MHz (1 kHz/step)"
        YAESUmenu(112).FactoryPreset = "21.000 MHz"
        YAESUmenu(112).CatCmd = "112"

        YAESUmenu(113).Type = "SCOPE"
        YAESUmenu(113).MenuItem = "Spectrum scope scan start frequency 24 MHz"
        YAESUmenu(113).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 12 m amateur band"
        ' 24.800 to 24.989 MHz gives 190 start points.
        YAESUmenu(113).AvailableValue = "24.800 - 24.989 MHz (1 kHz/step)"
        ' The 24.890 MHz preset lies 90 steps of 1 kHz above the 24.800 MHz start of the range.
        YAESUmenu(113).FactoryPreset = "24.890 MHz"
        YAESUmenu(113).CatCmd = "113"

        YAESUmenu(114).Type = "SCOPE"
        YAESUmenu(114).MenuItem = "Spectrum scope scan start frequency 28 MHz"
        YAESUmenu(114).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 10 m amateur band"
        ' 28.000 to 29.699 MHz in 1 kHz steps gives 1700 start points.
        YAESUmenu(114).AvailableValue = "28.000 - 29.699 MHz (1 kHz/step)"
        YAESUmenu(114).FactoryPreset = "28.000 MHz"
        YAESUmenu(114).CatCmd = "114"

        YAESUmenu(115).Type = "SCOPE"
        YAESUmenu(115).MenuItem = "Spectrum scope scan start frequency 50 MHz"
        YAESUmenu(115).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 6 m amateur band"
        ' 50.000 to 53.999 MHz gives 4000 start points, the largest count among the eleven scope
        ' records.
        YAESUmenu(115).AvailableValue = "50.000 - 53.999 MHz (1 kHz/step)"
        YAESUmenu(115).FactoryPreset = "50.000 MHz"
        YAESUmenu(115).CatCmd = "115"

        ' ** TUNING **

        YAESUmenu(116).Type = "TUNING"
        YAESUmenu(116).MenuItem = "Main tuning dial knob dialstep"
        YAESUmenu(116).Description = "Setting of the Main Tuning Dial knob’s tuning speed on the SSB, CW, and AM modes."
        ' There are three dial steps, and the preset 10 Hz is the largest.
        YAESUmenu(116).AvailableValue = "1, 5, 10 Hz"
        YAESUmenu(116).FactoryPreset = "10 Hz"
        YAESUmenu(116).CatCmd = "116"

        YAESUmenu(117).Type = "TUNING"
        YAESUmenu(117).MenuItem = "Main tuning dial knob cw fine tuning"
        ' "menu item 116" in this text is the record in slot 116, whose CatCmd is "116".
        YAESUmenu(117).Description = "Enabling/disabling of the Fine tuning speed in the CW mode." & vbCrLf & _
                         "ENABLE: tuning in 1 Hz steps on the CW mode" & vbCrLf & _
                         "DISABLE: tuning according to the steps determined via menu item 116 tun DIALSTEP"
        YAESUmenu(117).AvailableValue = "ENABLE, DISABLE"
        YAESUmenu(117).FactoryPreset = "DISABLE"
        YAESUmenu(117).CatCmd = "117"

        YAESUmenu(118).Type = "TUNING"
        YAESUmenu(118).MenuItem = "Sub VFO-B knob MHz step"
        YAESUmenu(118).Description = "Selects the tuning steps for the [SUB VFO-B] knob when the [MHz] button is pressed."
        ' There are two MHz steps, and 1 MHz, the first, is the preset.
        YAESUmenu(118).AvailableValue = "1 MHz, 0.1 MHz"
        YAESUmenu(118).FactoryPreset = "1 MHz"
        YAESUmenu(118).CatCmd = "118"

        YAESUmenu(119).Type = "TUNING"
        YAESUmenu(119).MenuItem = "Microphone [UP]/[DOWN] key AM step"
        YAESUmenu(119).Description = "Selects the tuning steps for the microphone’s [UP]/[DWN] keys in the AM mode."
        ' There are five AM steps, and the 5 kHz preset is the second.
        YAESUmenu(119).AvailableValue = "2.5, 5, 9, 10, 12.5 kHz"
        YAESUmenu(119).FactoryPreset = "5 kHz"
        YAESUmenu(119).CatCmd = "119"

        YAESUmenu(120).Type = "TUNING"
        YAESUmenu(120).MenuItem = "Microphone [UP]/[DOWN] key FM step"
        YAESUmenu(120).Description = "Selects the tuning steps for the microphone’s [UP]/[DWN] keys in the FM mode"
        ' There are five FM steps, and the preset is the first. It is written "5 KHz" with an
        ' upper-case K, while AvailableValue writes "kHz".
        YAESUmenu(120).AvailableValue = "5, 6.25, 10, 12.5, 25 kHz"
        YAESUmenu(120).FactoryPreset = "5 KHz"
        YAESUmenu(120).CatCmd = "120"

        YAESUmenu(121).Type = "TUNING"
        YAESUmenu(121).MenuItem = "Main tuning dial knob dialstep FM mode"
        YAESUmenu(121).Description = "Setting of the Main Tuning Dial knob’s tuning speed in the FM mode."
        ' There are two steps, with "per step" after the list. The preset repeats that phrase,
        ' "100 Hz per step", so it is longer than a bare value.
        YAESUmenu(121).AvailableValue = "10, 100 Hz per step"
        YAESUmenu(121).FactoryPreset = "100 Hz per step"
        YAESUmenu(121).CatCmd = "121"

        YAESUmenu(122).Type = "TUNING"
        YAESUmenu(122).MenuItem = "My Band select"
        YAESUmenu(122).Description = "Programs a band to be skipped while selecting bands using the [SUB VFO-B] knob."
        ' The list mixes a band range with the word options "GE" and "AU". The preset "-" is not a
        ' number; the same "-" also fills entry 141.
        YAESUmenu(122).AvailableValue = "1.8 ~ 50, GE, AU"
        YAESUmenu(122).FactoryPreset = "-"
        YAESUmenu(122).CatCmd = "122"

        ' ** TX AUDIO **

        YAESUmenu(123).Type = "TX AUDIO"
        YAESUmenu(123).MenuItem = "Mic equalizer center frequency low range"
        YAESUmenu(123).Description = "Selects the center frequency of the lower range for the parametric microphone equalizer" & vbCrLf & _
                         "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." & vbCrLf & _
                         "100 ~ 700: center frequencies of 100 Hz ~ 700 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 124 and 125"
        ' OFF plus 100 to 700 Hz in 100 Hz steps gives 7 frequencies and OFF, 8 settings. The text
        ' points to items 124 and 125, the records in the next two slots.
        YAESUmenu(123).AvailableValue = "OFF, 100 ~ 700 Hz (100 Hz/step)"
        ' OFF is the preset, the first of the eight settings.
        YAESUmenu(123).FactoryPreset = "OFF"
        YAESUmenu(123).CatCmd = "123"

        YAESUmenu(124).Type = "TX AUDIO"
        YAESUmenu(124).MenuItem = "Mic equalizer gain low range"
        YAESUmenu(124).Description = "Adjusts the equalizer gain of the low range of the parametric microphone equalizer."
        ' -10 to +10 gives 21 settings. The preset is written with an explicit plus sign, "+5".
        YAESUmenu(124).AvailableValue = "–10 ~ +10"
        ' Among the 21 settings from –10 to +10, "+5" is the 16th, five above the centre value 0.
        YAESUmenu(124).FactoryPreset = "+5"
        YAESUmenu(124).CatCmd = "124"

        YAESUmenu(125).Type = "TX AUDIO"
        YAESUmenu(125).MenuItem = "Mic equalizer bandwidth low range"
        YAESUmenu(125).Description = "Adjusts the Q-factor of the low range of the parametric microphone equalizer."
        ' 1 ~ 10 gives 10 Q-factor settings, and the preset 10 is the highest.
        YAESUmenu(125).AvailableValue = "1 ~ 10"
        YAESUmenu(125).FactoryPreset = "10"
        YAESUmenu(125).CatCmd = "125"

        YAESUmenu(126).Type = "TX AUDIO"
        YAESUmenu(126).MenuItem = "Mic equalizer center frequency middle range"
        YAESUmenu(126).Description = "Selects the center frequency of the mid range for the parametric microphone equalizer" & vbCrLf & _
                         "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." & vbCrLf & _
                         "700 ~ 1500: center frequencies of 700 Hz ~ 1500 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 127 and 128"
        ' This list separates OFF with "/" rather than ",". 700 to 1500 Hz in 100 Hz steps gives 9
        ' frequencies, 10 settings with OFF.
        YAESUmenu(126).AvailableValue = "OFF/700 ~ 1500 Hz (100 Hz/step)"
        YAESUmenu(126).FactoryPreset = "OFF"
        YAESUmenu(126).CatCmd = "126"

        YAESUmenu(127).Type = "TX AUDIO"
        YAESUmenu(127).MenuItem = "Mic equalizer gain middle range"
        YAESUmenu(127).Description = "Adjusts the equalizer gain of the mid range of the parametric microphone equalizer."
        ' The mid-range gain repeats the low-range gain: –10 ~ +10 with a +5 preset.
        YAESUmenu(127).AvailableValue = "–10 ~ +10"
        YAESUmenu(127).FactoryPreset = "+5"
        YAESUmenu(127).CatCmd = "127"

        YAESUmenu(128).Type = "TX AUDIO"
        YAESUmenu(128).MenuItem = "Mic equalizer bandwidth middle range"
        YAESUmenu(128).Description = "Adjusts the Q-factor of the mid range of the parametric microphone equalizer."
        ' The mid-range Q-factor repeats slot 125: 1 ~ 10 with 10 as preset.
        YAESUmenu(128).AvailableValue = "1 ~ 10"
        YAESUmenu(128).FactoryPreset = "10"
        YAESUmenu(128).CatCmd = "128"

        YAESUmenu(129).Type = "TX AUDIO"
        YAESUmenu(129).MenuItem = "Mic equalizer center frequency higher range"
        YAESUmenu(129).Description = "Selects the center frequency of the high range for the parametric microphone equalizer" & vbCrLf & _
                         "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." & vbCrLf & _
                         "1500 ~ 3200: center frequencies of 1500 Hz ~ 3200 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 130 and 131"
        ' 1500 to 3200 Hz in 100 Hz steps gives 18 frequencies, 19 settings with OFF.
        YAESUmenu(129).AvailableValue = "OFF/1500 ~ 3200 Hz (100 Hz/step)"
        YAESUmenu(129).FactoryPreset = "OFF"
        YAESUmenu(129).CatCmd = "129"

        YAESUmenu(130).Type = "TX AUDIO"
        YAESUmenu(130).MenuItem = "Mic equalizer gain high range"
        YAESUmenu(130).Description = "Adjusts the equalizer gain of the high range of the parametric microphone equalizer."
        YAESUmenu(130).AvailableValue = "–10 ~ +10"
        YAESUmenu(130).FactoryPreset = "+5"
        YAESUmenu(130).CatCmd = "130"

        YAESUmenu(131).Type = "TX AUDIO"
        YAESUmenu(131).MenuItem = "Mic equalizer bandwidth high range"
        YAESUmenu(131).Description = "Adjusts the Q-factor of the high range of the parametric microphone equalizer."
        YAESUmenu(131).AvailableValue = "1 ~ 10"
        YAESUmenu(131).FactoryPreset = "10"
        YAESUmenu(131).CatCmd = "131"

        YAESUmenu(132).Type = "TX AUDIO"
        YAESUmenu(132).MenuItem = "Mic equalizer center frequency low range"
        ' Slots 132 to 140 repeat slots 123 to 131 for use while the speech processor is on. Each
        ' text points to the two slots that follow it, so keep the set of three records together.
        YAESUmenu(132).Description = "Selects the center frequency of the lower range for the parametric microphone equalizer when the speech processor is activated" & vbCrLf & _
                         "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." & vbCrLf & _
                         "100 ~ 700: center frequencies of 100 Hz ~ 700 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 133 and 134"
        ' The speech-processor low range separates OFF with "/", as in slots 126 and 129, while
        ' slot 123 uses a comma. The low-range lists therefore need both separators handled.
        YAESUmenu(132).AvailableValue = "OFF/100 ~ 700 Hz (100 Hz/step)"
        YAESUmenu(132).FactoryPreset = "OFF"
        YAESUmenu(132).CatCmd = "132"

        YAESUmenu(133).Type = "TX AUDIO"
        YAESUmenu(133).MenuItem = "Mic equalizer gain low range"
        YAESUmenu(133).Description = "Adjusts the equalizer gain of the low range of the parametric microphone equalizer when the speech processor is activated."
        ' Each gain and Q-factor record in this second set matches its counterpart among slots
        ' 124, 125, 127, 128, 130 and 131 in range and preset. Only Description adds the speech
        ' processor condition.
        YAESUmenu(133).AvailableValue = "–10 ~ +10"
        YAESUmenu(133).FactoryPreset = "+5"
        YAESUmenu(133).CatCmd = "133"

        YAESUmenu(134).Type = "TX AUDIO"
        YAESUmenu(134).MenuItem = "Mic equalizer bandwidth low range"
        YAESUmenu(134).Description = "Adjusts the Q-factor of the low range of the parametric microphone equalizer when the speech processor is activated."
        YAESUmenu(134).AvailableValue = "1 ~ 10"
        YAESUmenu(134).FactoryPreset = "10"
        YAESUmenu(134).CatCmd = "134"

        YAESUmenu(135).Type = "TX AUDIO"
        YAESUmenu(135).MenuItem = "Mic equalizer center frequency middle range"
        YAESUmenu(135).Description = "Selects the center frequency of the mid range for the parametric microphone equalizer when the speech processor is activated" & vbCrLf & _
                         "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." & vbCrLf & _
                         "700 ~ 1500: center frequencies of 700 Hz ~ 1500 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 136 and 137"
        YAESUmenu(135).AvailableValue = "OFF/700 ~ 1500 Hz (100 Hz/step)"
        YAESUmenu(135).FactoryPreset = "OFF"
        YAESUmenu(135).CatCmd = "135"

        YAESUmenu(136).Type = "TX AUDIO"
        YAESUmenu(136).MenuItem = "Mic equalizer gain middle range"
        YAESUmenu(136).Description = "Adjusts the equalizer gain of the mid range of the parametric microphone equalizer when the speech processor is activated."
        YAESUmenu(136).AvailableValue = "–10 ~ +10"
        YAESUmenu(136).FactoryPreset = "+5"
        YAESUmenu(136).CatCmd = "136"

        YAESUmenu(137).Type = "TX AUDIO"
        YAESUmenu(137).MenuItem = "Mic equalizer bandwidth middle range"
        YAESUmenu(137).Description = "Adjusts the Q-factor of the mid range of the parametric microphone equalizer when the speech processor is activated."
        YAESUmenu(137).AvailableValue = "1 ~ 10"
        YAESUmenu(137).FactoryPreset = "10"
        YAESUmenu(137).CatCmd = "137"

        YAESUmenu(138).Type = "TX AUDIO"
        YAESUmenu(138).MenuItem = "Mic equalizer center frequency higher range"
        YAESUmenu(138).Description = "Selects the center frequency of the high range for the parametric microphone equalizer when the speech processor is activated" & vbCrLf & _
                         "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." & vbCrLf & _
                         "1500 ~ 3200: center frequencies of 1500 Hz ~ 3200 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 139 and 140"
        ' The high range again spans 19 settings with OFF: 18 centre frequencies from 1500 to 3200
        ' Hz.
        YAESUmenu(138).AvailableValue = "OFF/1500 ~ 3200 Hz (100 Hz/step)"
        YAESUmenu(138).FactoryPreset = "OFF"
        YAESUmenu(138).CatCmd = "138"

        YAESUmenu(139).Type = "TX AUDIO"
        YAESUmenu(139).MenuItem = "Mic equalizer gain high range"
        YAESUmenu(139).Description = "Adjusts the equalizer gain of the high range of the parametric microphone equalizer when the speech processor is activated."
        YAESUmenu(139).AvailableValue = "–10 ~ +10"
        YAESUmenu(139).FactoryPreset = "+5"
        YAESUmenu(139).CatCmd = "139"

        YAESUmenu(140).Type = "TX AUDIO"
        YAESUmenu(140).MenuItem = "Mic equalizer bandwidth high range"
        YAESUmenu(140).Description = "Adjusts the Q-factor of the high range of the parametric microphone equalizer when the speech processor is activated."
        YAESUmenu(140).AvailableValue = "1 ~ 10"
        ' Slot 140 closes the TX AUDIO group, and slot 141 opens TX GENERAL.
        YAESUmenu(140).FactoryPreset = "10"
        YAESUmenu(140).CatCmd = "140"

        ' ** TX GENERAL **
        YAESUmenu(141).Type = "TX GENERAL"
        YAESUmenu(141).MenuItem = "BIAS"
        ' AvailableValue and FactoryPreset hold only "-", so no value can be parsed from this
        ' record. The description is its only content for the user.
        YAESUmenu(141).Description = "This Menu item does not work. Please do not change this setting !"
        YAESUmenu(141).AvailableValue = "-"
        YAESUmenu(141).FactoryPreset = "-"
        ' CatCmd still follows the slot-number pattern, even though the record carries no settable
        ' value.
        YAESUmenu(141).CatCmd = "141"

        YAESUmenu(142).Type = "TX GENERAL"
        YAESUmenu(142).MenuItem = "Maximum output power limit"
        YAESUmenu(142).Description = "Selects a maximum output power limit"
        ' Only the two model strings tested here get the 200 W lists. Any other CurrentRtx,
        ' including an empty or unlisted name, falls to the 100 W lists. CurrentRtx is read once,
        ' when this runs. If the selected model changes afterwards, call this method again so
        ' entries 142 and 145 follow it.
        If CurrentRtx = "FT 2000D" Or CurrentRtx = "FT 2000D PEP" Then
            ' When CurrentRtx equals either tested string, the list runs 20, 50, 100, 200 W and
            ' the preset is the highest of the four. Or is not short-circuiting, so both string
            ' comparisons are evaluated every time.
            YAESUmenu(142).AvailableValue = "20, 50, 100, 200 W"
            YAESUmenu(142).FactoryPreset = "200 W"
        Else
            ' Any other CurrentRtx gives the 10 to 100 W list. In both branches the preset equals
            ' the last list entry.
            YAESUmenu(142).AvailableValue = "10, 20, 50, 100 W"
            YAESUmenu(142).FactoryPreset = "100 W"
        End If
        ' CatCmd is set after End If, so both branches share the same "142".
        YAESUmenu(142).CatCmd = "142"

        YAESUmenu(143).Type = "TX GENERAL"
        YAESUmenu(143).MenuItem = "RF power knob function"
        YAESUmenu(143).Description = "Configures the [RF PWR] knob" & vbCrLf & _
                         "ALL: the [RF PWR] knob is enabled on all modes" & vbCrLf & _
                         "CAR: the [RF PWR] knob is enabled in all modes except SSB. In this configuration, the SSB output power will be set to maximum, regardless of the [RF PWR] knob’s position"
        YAESUmenu(143).AvailableValue = "ALL, CAR"
        ' ALL, the first option, is the preset.
        YAESUmenu(143).FactoryPreset = "ALL"
        YAESUmenu(143).CatCmd = "143"

        YAESUmenu(144).Type = "TX GENERAL"
        YAESUmenu(144).MenuItem = "TX groung jack"
        YAESUmenu(144).Description = "Enables/Disables the TX GND jack on the rear panel"
        YAESUmenu(144).AvailableValue = "ENABLE, DISABLE"
        ' DISABLE, the second option, is the preset, as it is in slot 147.
        YAESUmenu(144).FactoryPreset = "DISABLE"
        YAESUmenu(144).CatCmd = "144"

        YAESUmenu(145).Type = "TX GENERAL"
        YAESUmenu(145).MenuItem = "Tuner driveing power"
        YAESUmenu(145).Description = "Selects a maximum output power limit for driving the input circuit of an external linear RF amplifier while tuning (while using the Remote Control function of the linear RF amplifier)."
        ' This is the same model test as entry 142. Keep the two conditions identical so the tuner
        ' drive list always matches the maximum output power list for the chosen model.
        If CurrentRtx = "FT 2000D" Or CurrentRtx = "FT 2000D PEP" Then
            YAESUmenu(145).AvailableValue = "20, 50, 100, 200 W"
            YAESUmenu(145).FactoryPreset = "200 W"
        Else
            ' The else branch writes the same 100 W list and preset as the else branch for slot
            ' 142.
            YAESUmenu(145).AvailableValue = "10, 20, 50, 100 W"
            YAESUmenu(145).FactoryPreset = "100 W"
        End If
        YAESUmenu(145).CatCmd = "145"

        YAESUmenu(146).Type = "TX GENERAL"
        YAESUmenu(146).MenuItem = "VOX operation"
        YAESUmenu(146).Description = "Selects the audio input source for triggering TX during VOX operation" & vbCrLf & _
                         "nic(MIC): The VOX function will be activated by microphone audio input." & vbCrLf & _
                         "DATA): The VOX function will be activated by data audio input."
        ' Mic is the preset. Each Description option line has its own label before the colon.
        YAESUmenu(146).AvailableValue = "Mic, Data"
        YAESUmenu(146).FactoryPreset = "Mic"
        YAESUmenu(146).CatCmd = "146"

        YAESUmenu(147).Type = "TX GENERAL"
        YAESUmenu(147).MenuItem = "Emergency channel"
        YAESUmenu(147).Description = "Enables Tx/Rx operation on the Alaska Emergency Channel, 5167.5 kHz." & vbCrLf & _
         "When this Menu Item is set to ENABLE, the spot frequency of 5167.5 kHz will be enabled. The Alaska Emergency Channel will be found between the Memory channels(P-1 And 01 (or 1-01)" & vbCrLf & _
         "The use of this frequency is restricted to stations operating in or near Alaska, and only for emergency purposes (never for routine operations)."
        YAESUmenu(147).AvailableValue = "ENABLE, DISABLE"
        ' DISABLE, the second option, is the preset. This is the last menu record. Slots 148 to
        ' 159 are not written by this method, so code that walks every index meets records whose
        ' content is left as it was.
        YAESUmenu(147).FactoryPreset = "DISABLE"
        YAESUmenu(147).CatCmd = "147"
        '******************************************************************************************************
        '******************************************************************************************************
        '******************************************  Control PANEL ********************************************
        '******************************************************************************************************
        '******************************************************************************************************    

        ' ** PANEL **

        YAESUmenu(160).Type = "PANEL"
        ' From here on, records describe front-panel controls driven by two-letter commands, not
        ' menu numbers. Description gives the parameter layout as P tokens, and AvailableValue is
        ' left empty. FactoryPreset is a complete command string that always begins with CatCmd.
        ' For example, "AG P1 P2 P2 P2" matches the four characters "0010" after "AG" in "AG0010".
        ' Where CatCmd already carries P1, the value part is FactoryPreset with CatCmd removed:
        ' "RG0255" less "RG0" leaves "255". Here CatCmd is only the prefix, so all three
        ' characters of "000" follow it.
        YAESUmenu(160).MenuItem = "Antenna tuner"
        ' Each P token names a parameter position, and repeated tokens stand for a multi-character
        ' value. The layout carries no limits, which is why AvailableValue stays empty for every
        ' panel record.
        YAESUmenu(160).Description = "AC P1 P2 P3"
        YAESUmenu(160).AvailableValue = ""
        ' With the bare prefix "AC" as CatCmd, "AC000" leaves "000", one character for each of P1,
        ' P2 and P3.
        YAESUmenu(160).FactoryPreset = "AC000"
        YAESUmenu(160).CatCmd = "AC"

        ' Main and sub AF gain differ only in P1, and CatCmd includes it
        ' ("AG0", "AG1"). A lookup by CatCmd still tells the two records apart.
        YAESUmenu(161).Type = "PANEL"
        YAESUmenu(161).MenuItem = "AF gain main"
        YAESUmenu(161).Description = "AG P1 P2 P2 P2"
        YAESUmenu(161).AvailableValue = ""
        ' Removing CatCmd "AG0" leaves "010" as the three P2 characters.
        YAESUmenu(161).FactoryPreset = "AG0010"
        YAESUmenu(161).CatCmd = "AG0"

        ' Panel records are kept in alphabetical order of their two-letter prefix. Main/sub pairs
        ' sit next to each other, and in every pair here P1 is 0 for main and 1 for sub.
        YAESUmenu(162).Type = "PANEL"
        YAESUmenu(162).MenuItem = "AF gain sub"
        YAESUmenu(162).Description = "AG P1 P2 P2 P2"
        YAESUmenu(162).AvailableValue = ""
        ' The sub preset leaves "000" after "AG1", so the main and sub records start from
        ' different values.
        YAESUmenu(162).FactoryPreset = "AG1000"
        YAESUmenu(162).CatCmd = "AG1"

        YAESUmenu(163).Type = "PANEL"
        YAESUmenu(163).MenuItem = "Antenna number"
        YAESUmenu(163).Description = "AN P1 P2 P2"
        YAESUmenu(163).AvailableValue = ""
        ' Removing "AN0" leaves "10", the two P2 characters. Only a P1 0 record exists for this
        ' prefix.
        YAESUmenu(163).FactoryPreset = "AN010"
        YAESUmenu(163).CatCmd = "AN0"


        YAESUmenu(164).Type = "PANEL"
        YAESUmenu(164).MenuItem = "Auto Notch"
        YAESUmenu(164).Description = "BC P1 P2"
        YAESUmenu(164).AvailableValue = ""
        ' After "BC0" a single character "0" remains for P2.
        YAESUmenu(164).FactoryPreset = "BC00"
        YAESUmenu(164).CatCmd = "BC0"

        YAESUmenu(165).Type = "PANEL"
        YAESUmenu(165).MenuItem = "Break in"
        YAESUmenu(165).Description = "BI P1"
        YAESUmenu(165).AvailableValue = ""
        ' CatCmd "BI" is the bare prefix, so "0" is the whole value, the single P1.
        YAESUmenu(165).FactoryPreset = "BI0"
        YAESUmenu(165).CatCmd = "BI"


        YAESUmenu(166).Type = "PANEL"
        YAESUmenu(166).MenuItem = "Manual notch on off"
        ' "BP" serves two records, on/off and level, told apart by the second digit in CatCmd
        ' ("BP00", "BP01"). The three characters after CatCmd hold the value, "200" in the level
        ' preset.
        YAESUmenu(166).Description = "BP P1 P2 P3 P3 P3"
        YAESUmenu(166).AvailableValue = ""
        ' After "BP00" the on/off preset leaves "000", the three P3 characters.
        YAESUmenu(166).FactoryPreset = "BP00000"
        YAESUmenu(166).CatCmd = "BP00"


        YAESUmenu(167).Type = "PANEL"
        YAESUmenu(167).MenuItem = "Manual notch lvl"
        YAESUmenu(167).Description = "BP P1 P2 P3 P3 P3"
        YAESUmenu(167).AvailableValue = ""
        YAESUmenu(167).FactoryPreset = "BP01200"
        YAESUmenu(167).CatCmd = "BP01"


        YAESUmenu(168).Type = "PANEL"
        YAESUmenu(168).MenuItem = "Ctcss tone main"
        YAESUmenu(168).Description = "CN P1 P2 P2"
        YAESUmenu(168).AvailableValue = ""
        ' After "CN0" the preset leaves "00", the two P2 characters. The sub record leaves "00"
        ' after "CN1" in the same way.
        YAESUmenu(168).FactoryPreset = "CN000"
        YAESUmenu(168).CatCmd = "CN0"

        YAESUmenu(169).Type = "PANEL"
        YAESUmenu(169).MenuItem = "Ctcss tone sub"
        YAESUmenu(169).Description = "CN P1 P2 P2"
        YAESUmenu(169).AvailableValue = ""
        YAESUmenu(169).FactoryPreset = "CN100"
        YAESUmenu(169).CatCmd = "CN1"

        YAESUmenu(170).Type = "PANEL"
        YAESUmenu(170).MenuItem = "Contour on off"
        ' The contour control splits the same way: "CO00" for on/off and "CO01" for level.
        ' "CO0127" less "CO01" leaves "27".
        YAESUmenu(170).Description = "CO P1 P2 P3 P3"
        YAESUmenu(170).AvailableValue = ""
        ' After "CO00" the on/off preset leaves "00", the two P3 characters.
        YAESUmenu(170).FactoryPreset = "CO0000"
        YAESUmenu(170).CatCmd = "CO00"


        YAESUmenu(171).Type = "PANEL"
        YAESUmenu(171).MenuItem = "Contour LVL"
        YAESUmenu(171).Description = "CO P1 P2 P3 P3"
        YAESUmenu(171).AvailableValue = ""
        YAESUmenu(171).FactoryPreset = "CO0127"
        YAESUmenu(171).CatCmd = "CO01"

        YAESUmenu(172).Type = "PANEL"
        YAESUmenu(172).MenuItem = "Cw spot"
        YAESUmenu(172).Description = "CS P1"
        YAESUmenu(172).AvailableValue = ""
        ' With the bare prefix "CS", the single character "0" is the value.
        YAESUmenu(172).FactoryPreset = "CS0"
        YAESUmenu(172).CatCmd = "CS"


        YAESUmenu(173).Type = "PANEL"
        YAESUmenu(173).MenuItem = "CTCSS enc main"
        YAESUmenu(173).Description = "CT P1 P2"
        YAESUmenu(173).AvailableValue = ""
        ' After "CT0" one character, "0", remains for P2. The sub record ends the same way after
        ' "CT1".
        YAESUmenu(173).FactoryPreset = "CT00"
        YAESUmenu(173).CatCmd = "CT0"

        YAESUmenu(174).Type = "PANEL"
        YAESUmenu(174).MenuItem = "CTCSS enc sub"
        YAESUmenu(174).Description = "CT P1 P2"
        YAESUmenu(174).AvailableValue = ""
        YAESUmenu(174).FactoryPreset = "CT10"
        YAESUmenu(174).CatCmd = "CT1"

        YAESUmenu(175).Type = "PANEL"
        YAESUmenu(175).MenuItem = "Dim lvl"
        YAESUmenu(175).Description = "DA P1 P1 P2 P2"
        YAESUmenu(175).AvailableValue = ""
        ' With the bare prefix "DA" as CatCmd, the four characters "0407" split by the layout into
        ' P1 P1 = "04" and P2 P2 = "07".
        YAESUmenu(175).FactoryPreset = "DA0407"
        YAESUmenu(175).CatCmd = "DA"

        YAESUmenu(176).Type = "PANEL"
        YAESUmenu(176).MenuItem = "Dim switch"
        YAESUmenu(176).Description = "DS P1"
        YAESUmenu(176).AvailableValue = ""
        ' With the bare prefix "DS", "0" is the single P1.
        YAESUmenu(176).FactoryPreset = "DS0"
        YAESUmenu(176).CatCmd = "DS"

        YAESUmenu(177).Type = "PANEL"
        YAESUmenu(177).MenuItem = "Freq VFO A"
        ' The frequency is eight zero-padded digits straight after "FA", with no selector digit,
        ' so CatCmd is the bare prefix.
        YAESUmenu(177).Description = "FA P1 P1 P1 P1 P1 P1 P1 P1"
        YAESUmenu(177).AvailableValue = ""
        ' After "FA" come the eight characters "07000000". VFO B uses the same digits after "FB".
        YAESUmenu(177).FactoryPreset = "FA07000000"
        YAESUmenu(177).CatCmd = "FA"


        YAESUmenu(178).Type = "PANEL"
        YAESUmenu(178).MenuItem = "Freq VFO B"
        YAESUmenu(178).Description = "FB P1 P1 P1 P1 P1 P1 P1 P1"
        YAESUmenu(178).AvailableValue = ""
        YAESUmenu(178).FactoryPreset = "FB07000000"
        YAESUmenu(178).CatCmd = "FB"

        YAESUmenu(179).Type = "PANEL"
        YAESUmenu(179).MenuItem = "Funct RX"
        YAESUmenu(179).Description = "FR P1"
        YAESUmenu(179).AvailableValue = ""
        ' With the bare prefix "FR", "0" is the single P1.
        YAESUmenu(179).FactoryPreset = "FR0"
        YAESUmenu(179).CatCmd = "FR"

        YAESUmenu(180).Type = "PANEL"
        YAESUmenu(180).MenuItem = "Fast step"
        YAESUmenu(180).Description = "FS P1"
        YAESUmenu(180).AvailableValue = ""
        ' With the bare prefix "FS", "0" is the single P1.
        YAESUmenu(180).FactoryPreset = "FS0"
        YAESUmenu(180).CatCmd = "FS"


        YAESUmenu(181).Type = "PANEL"
        YAESUmenu(181).MenuItem = "AGC function Main"
        YAESUmenu(181).Description = "GT P1 P2"
        YAESUmenu(181).AvailableValue = ""
        ' After "GT0" one character, "6", remains for P2. The sub record also ends in "6" after
        ' "GT1".
        YAESUmenu(181).FactoryPreset = "GT06"
        YAESUmenu(181).CatCmd = "GT0"

        YAESUmenu(182).Type = "PANEL"
        YAESUmenu(182).MenuItem = "AGC function Sub"
        YAESUmenu(182).Description = "GT P1 P2"
        YAESUmenu(182).AvailableValue = ""
        YAESUmenu(182).FactoryPreset = "GT16"
        YAESUmenu(182).CatCmd = "GT1"

        YAESUmenu(183).Type = "PANEL"
        YAESUmenu(183).MenuItem = "IF shift"
        ' The sign sits between P1 and the digits, so the value part after CatCmd "IS0" is
        ' "+0000". Keep the sign when building or reading this command.
        YAESUmenu(183).Description = "IS P1 +- P2 P2 P2 P2"
        YAESUmenu(183).AvailableValue = ""
        YAESUmenu(183).FactoryPreset = "IS0+0000"
        YAESUmenu(183).CatCmd = "IS0"

        'Giving difference Key Code for keyer memory
        YAESUmenu(184).Type = "PANEL"
        YAESUmenu(184).MenuItem = "KEYER memory 1"
        ' The message follows the register number and has no fixed length ("P2P2P2.." in the
        ' layout). The presets carry only "}" after the register number.
        YAESUmenu(184).Description = "KM P1 P2P2P2P2P2P2P2.."
        YAESUmenu(184).AvailableValue = ""
        ' The register digit sits inside CatCmd, so the five keyer records run "KM1" to "KM5".
        ' These match MenuItem memory 1 to 5 and slots 184 to 188 in order.
        YAESUmenu(184).FactoryPreset = "KM1}"
        YAESUmenu(184).CatCmd = "KM1"


        YAESUmenu(185).Type = "PANEL"
        YAESUmenu(185).MenuItem = "KEYER memory 2"
        YAESUmenu(185).Description = "KM P1 P2P2P2P2P2P2P2.."
        YAESUmenu(185).AvailableValue = ""
        YAESUmenu(185).FactoryPreset = "KM2}"
        YAESUmenu(185).CatCmd = "KM2"

        YAESUmenu(186).Type = "PANEL"
        YAESUmenu(186).MenuItem = "KEYER memory 3"
        YAESUmenu(186).Description = "KM P1 P2P2P2P2P2P2P2.."
        YAESUmenu(186).AvailableValue = ""
        YAESUmenu(186).FactoryPreset = "KM3}"
        YAESUmenu(186).CatCmd = "KM3"

        YAESUmenu(187).Type = "PANEL"
        YAESUmenu(187).MenuItem = "KEYER memory 4"
        YAESUmenu(187).Description = "KM P1 P2P2P2P2P2P2P2.."
        YAESUmenu(187).AvailableValue = ""
        YAESUmenu(187).FactoryPreset = "KM4}"
        YAESUmenu(187).CatCmd = "KM4"

        YAESUmenu(188).Type = "PANEL"
        YAESUmenu(188).MenuItem = "KEYER memory 5"
        YAESUmenu(188).Description = "KM P1 P2P2P2P2P2P2P2.."
        YAESUmenu(188).AvailableValue = ""
        YAESUmenu(188).FactoryPreset = "KM5}"
        YAESUmenu(188).CatCmd = "KM5"

        YAESUmenu(189).Type = "PANEL"
        YAESUmenu(189).MenuItem = "Key pitch"
        YAESUmenu(189).Description = "KP P1 P1"
        YAESUmenu(189).AvailableValue = ""
        ' KP takes two digits with no selector digit, so CatCmd is only the prefix and "08" is the
        ' value part of the preset.
        YAESUmenu(189).FactoryPreset = "KP08"
        YAESUmenu(189).CatCmd = "KP"


        YAESUmenu(190).Type = "PANEL"
        YAESUmenu(190).MenuItem = "Keyer on off"
        YAESUmenu(190).Description = "KR P1"
        YAESUmenu(190).AvailableValue = ""
        ' With the bare prefix "KR", "0" is the single P1.
        YAESUmenu(190).FactoryPreset = "KR0"
        YAESUmenu(190).CatCmd = "KR"

        YAESUmenu(191).Type = "PANEL"
        YAESUmenu(191).MenuItem = "Keyer speer"
        YAESUmenu(191).Description = "KS P1 P1 P1"
        YAESUmenu(191).AvailableValue = ""
        ' With the bare prefix "KS", the three P1 characters are "020".
        YAESUmenu(191).FactoryPreset = "KS020"
        YAESUmenu(191).CatCmd = "KS"


        YAESUmenu(192).Type = "PANEL"
        YAESUmenu(192).MenuItem = "Lock"
        YAESUmenu(192).Description = "LK P1"
        YAESUmenu(192).AvailableValue = ""
        ' With the bare prefix "LK", "0" is the single P1.
        YAESUmenu(192).FactoryPreset = "LK0"
        YAESUmenu(192).CatCmd = "LK"

        YAESUmenu(193).Type = "PANEL"
        YAESUmenu(193).MenuItem = "Mode A"
        YAESUmenu(193).Description = "MD P1 P2"
        YAESUmenu(193).AvailableValue = ""
        ' After "MD0" one character, "1", remains for P2. Mode B leaves "1" after "MD1".
        YAESUmenu(193).FactoryPreset = "MD01"
        YAESUmenu(193).CatCmd = "MD0"

        YAESUmenu(194).Type = "PANEL"
        YAESUmenu(194).MenuItem = "Mode B"
        YAESUmenu(194).Description = "MD P1 P2"
        YAESUmenu(194).AvailableValue = ""
        YAESUmenu(194).FactoryPreset = "MD11"
        YAESUmenu(194).CatCmd = "MD1"


        YAESUmenu(195).Type = "PANEL"
        YAESUmenu(195).MenuItem = "Mic gain"
        YAESUmenu(195).Description = "MG P1 P1 P2"
        YAESUmenu(195).AvailableValue = ""
        ' With the bare prefix "MG", the layout splits "060" into P1 P1 = "06" and P2 = "0".
        YAESUmenu(195).FactoryPreset = "MG060"
        YAESUmenu(195).CatCmd = "MG"

        YAESUmenu(196).Type = "PANEL"
        YAESUmenu(196).MenuItem = "Monotor on off"
        YAESUmenu(196).Description = "ML P1 P2 P2 P2"
        ' "ML0" (on/off) and "ML1" (level) share one prefix and are told apart only by the digit
        ' in CatCmd.
        YAESUmenu(196).AvailableValue = ""
        YAESUmenu(196).FactoryPreset = "ML0000"
        YAESUmenu(196).CatCmd = "ML0"

        YAESUmenu(197).Type = "PANEL"
        YAESUmenu(197).MenuItem = "Monitor level"
        YAESUmenu(197).Description = "ML P1 P2 P2 P2"
        YAESUmenu(197).AvailableValue = ""
        ' After "ML1" the level preset leaves "000", three P2 characters, the same length as the
        ' value of the on/off record.
        YAESUmenu(197).FactoryPreset = "ML1000"
        YAESUmenu(197).CatCmd = "ML1"

        YAESUmenu(198).Type = "PANEL"
        YAESUmenu(198).MenuItem = "Meter switch"
        YAESUmenu(198).Description = "MS P1"
        YAESUmenu(198).AvailableValue = ""
        ' With the bare prefix "MS", the single P1 character is "2".
        YAESUmenu(198).FactoryPreset = "MS2"
        YAESUmenu(198).CatCmd = "MS"


        YAESUmenu(199).Type = "PANEL"
        YAESUmenu(199).MenuItem = "Mox set"
        YAESUmenu(199).Description = "MX P1"
        YAESUmenu(199).AvailableValue = ""
        ' With the bare prefix "MX", "0" is the single P1.
        YAESUmenu(199).FactoryPreset = "MX0"
        YAESUmenu(199).CatCmd = "MX"

        YAESUmenu(200).Type = "PANEL"
        YAESUmenu(200).MenuItem = "Narrow Main"
        YAESUmenu(200).Description = "NA P1 P2"
        YAESUmenu(200).AvailableValue = ""
        ' After "NA0" one character, "0", remains for P2, as after "NA1" in the sub record.
        YAESUmenu(200).FactoryPreset = "NA00"
        YAESUmenu(200).CatCmd = "NA0"

        YAESUmenu(201).Type = "PANEL"
        YAESUmenu(201).MenuItem = "Narrow Sub"
        YAESUmenu(201).Description = "NA P1 P2"
        YAESUmenu(201).AvailableValue = ""
        YAESUmenu(201).FactoryPreset = "NA10"
        YAESUmenu(201).CatCmd = "NA1"

        YAESUmenu(202).Type = "PANEL"
        YAESUmenu(202).MenuItem = "NB on off Main"
        YAESUmenu(202).Description = "NB P1 P2"
        YAESUmenu(202).AvailableValue = ""
        ' After "NB0" one P2 character, "0", remains. The noise blanker level records use the
        ' separate prefix "NL".
        YAESUmenu(202).FactoryPreset = "NB00"
        YAESUmenu(202).CatCmd = "NB0"


        YAESUmenu(203).Type = "PANEL"
        YAESUmenu(203).MenuItem = "NB on off Sub"
        YAESUmenu(203).Description = "NB P1 P2"
        YAESUmenu(203).AvailableValue = ""
        YAESUmenu(203).FactoryPreset = "NB10"
        YAESUmenu(203).CatCmd = "NB1"

        YAESUmenu(204).Type = "PANEL"
        YAESUmenu(204).MenuItem = "NB level Main"
        YAESUmenu(204).Description = "NL P1 P2 P2 P2"
        YAESUmenu(204).AvailableValue = ""
        ' After "NL0" the three P2 characters "000" remain.
        YAESUmenu(204).FactoryPreset = "NL0000"
        YAESUmenu(204).CatCmd = "NL0"


        YAESUmenu(205).Type = "PANEL"
        YAESUmenu(205).MenuItem = "NB level Sub"
        YAESUmenu(205).Description = "NL P1 P2 P2 P2"
        YAESUmenu(205).AvailableValue = ""
        YAESUmenu(205).FactoryPreset = "NL1000"
        YAESUmenu(205).CatCmd = "NL1"

        YAESUmenu(206).Type = "PANEL"
        YAESUmenu(206).MenuItem = "NR Main"
        YAESUmenu(206).Description = "NR P1 P2"
        YAESUmenu(206).AvailableValue = ""
        ' After "NR0" one P2 character, "0", remains. Only the main record exists for this prefix.
        YAESUmenu(206).FactoryPreset = "NR00"
        YAESUmenu(206).CatCmd = "NR0"

        YAESUmenu(207).Type = "PANEL"
        YAESUmenu(207).MenuItem = "OFFset rpt main"
        YAESUmenu(207).Description = "OS P1 P2"
        YAESUmenu(207).AvailableValue = ""
        ' After "OS0" one P2 character, "0", remains, and the sub record does the same after
        ' "OS1".
        YAESUmenu(207).FactoryPreset = "OS00"
        YAESUmenu(207).CatCmd = "OS0"

        YAESUmenu(208).Type = "PANEL"
        YAESUmenu(208).MenuItem = "OFFset rpt sub"
        YAESUmenu(208).Description = "OS P1 P2"
        YAESUmenu(208).AvailableValue = ""
        YAESUmenu(208).FactoryPreset = "OS10"
        YAESUmenu(208).CatCmd = "OS1"

        YAESUmenu(209).Type = "PANEL"
        YAESUmenu(209).MenuItem = "Pre Amp"
        YAESUmenu(209).Description = "PA P1 P2"
        YAESUmenu(209).AvailableValue = ""
        ' After "PA0" one P2 character, "1", remains. Only P1 0 is listed for this prefix.
        YAESUmenu(209).FactoryPreset = "PA01"
        YAESUmenu(209).CatCmd = "PA0"


        YAESUmenu(210).Type = "PANEL"
        YAESUmenu(210).MenuItem = "Power control"
        YAESUmenu(210).Description = "PC P1 P1 P1"
        YAESUmenu(210).AvailableValue = ""
        ' PC takes three digits with no selector, so the whole "127" after the prefix is the
        ' value.
        YAESUmenu(210).FactoryPreset = "PC127"
        YAESUmenu(210).CatCmd = "PC"

        YAESUmenu(211).Type = "PANEL"
        YAESUmenu(211).MenuItem = "Speech proc lvl"
        YAESUmenu(211).Description = "PL P1 P1 P1"
        YAESUmenu(211).AvailableValue = ""
        ' With the bare prefix "PL", the three P1 characters are "000".
        YAESUmenu(211).FactoryPreset = "PL000"
        YAESUmenu(211).CatCmd = "PL"


        YAESUmenu(212).Type = "PANEL"
        YAESUmenu(212).MenuItem = "Speech proc on off"
        YAESUmenu(212).Description = "PR P1"
        YAESUmenu(212).AvailableValue = ""
        ' With the bare prefix "PR", "0" is the single P1. The processor level has its own record
        ' with the "PL" prefix.
        YAESUmenu(212).FactoryPreset = "PR0"
        YAESUmenu(212).CatCmd = "PR"

        YAESUmenu(213).Type = "PANEL"
        YAESUmenu(213).MenuItem = "RF attenuator"
        YAESUmenu(213).Description = "RA P1 P2"
        YAESUmenu(213).AvailableValue = ""
        ' After "RA0" one P2 character, "0", remains.
        YAESUmenu(213).FactoryPreset = "RA00"
        YAESUmenu(213).CatCmd = "RA0"

        YAESUmenu(214).Type = "PANEL"
        YAESUmenu(214).MenuItem = "Roofing"
        YAESUmenu(214).Description = "RF P1 P2"
        YAESUmenu(214).AvailableValue = ""
        ' After "RF0" one P2 character, "0", remains.
        YAESUmenu(214).FactoryPreset = "RF00"
        YAESUmenu(214).CatCmd = "RF0"

        YAESUmenu(215).Type = "PANEL"
        YAESUmenu(215).MenuItem = "RF Gain main"
        YAESUmenu(215).Description = "RG P1 P2 P2 P2"
        YAESUmenu(215).AvailableValue = ""
        YAESUmenu(215).FactoryPreset = "RG0255"
        YAESUmenu(215).CatCmd = "RG0"


        YAESUmenu(216).Type = "PANEL"
        YAESUmenu(216).MenuItem = "RF Gain sub"
        YAESUmenu(216).Description = "RG P1 P2 P2 P2"
        YAESUmenu(216).AvailableValue = ""
        ' The sub RF gain leaves "255" after "RG1", the same value as main, whereas the two AF
        ' gain records start from different values.
        YAESUmenu(216).FactoryPreset = "RG1255"
        YAESUmenu(216).CatCmd = "RG1"

        YAESUmenu(217).Type = "PANEL"
        YAESUmenu(217).MenuItem = "NOISE reduction lev"
        YAESUmenu(217).Description = "RL P1 P2 P2"
        YAESUmenu(217).AvailableValue = ""
        ' After "RL0" the two P2 characters "07" remain.
        YAESUmenu(217).FactoryPreset = "RL007"
        YAESUmenu(217).CatCmd = "RL0"


        YAESUmenu(218).Type = "PANEL"
        YAESUmenu(218).MenuItem = "Clar on off"
        YAESUmenu(218).Description = "RT P1"
        YAESUmenu(218).AvailableValue = ""
        ' With the bare prefix "RT", "0" is the single P1.
        YAESUmenu(218).FactoryPreset = "RT0"
        YAESUmenu(218).CatCmd = "RT"

        YAESUmenu(219).Type = "PANEL"
        YAESUmenu(219).MenuItem = "CW breakin delay"
        YAESUmenu(219).Description = "SD P1 P1 P1 P1"
        YAESUmenu(219).AvailableValue = ""
        ' With the bare prefix "SD", the four P1 characters are "0020".
        YAESUmenu(219).FactoryPreset = "SD0020"
        YAESUmenu(219).CatCmd = "SD"

        YAESUmenu(220).Type = "PANEL"
        YAESUmenu(220).MenuItem = "Knob B function"
        YAESUmenu(220).Description = "SF P1"
        YAESUmenu(220).AvailableValue = ""
        ' With the bare prefix "SF", the single P1 character is "7".
        YAESUmenu(220).FactoryPreset = "SF7"
        YAESUmenu(220).CatCmd = "SF"

        YAESUmenu(221).Type = "PANEL"
        YAESUmenu(221).MenuItem = "IF width"
        YAESUmenu(221).Description = "SH P1 P2 P2"
        YAESUmenu(221).AvailableValue = ""
        ' After "SH0" the two P2 characters "16" remain.
        YAESUmenu(221).FactoryPreset = "SH016"
        YAESUmenu(221).CatCmd = "SH0"


        YAESUmenu(222).Type = "PANEL"
        YAESUmenu(222).MenuItem = "Squelch lvl Main"
        YAESUmenu(222).Description = "SQ P1 P2 P2 P2"
        YAESUmenu(222).AvailableValue = ""
        ' After "SQ0" the three P2 characters "000" remain, as they do after "SQ1" in the sub
        ' record.
        YAESUmenu(222).FactoryPreset = "SQ0000"
        YAESUmenu(222).CatCmd = "SQ0"

        YAESUmenu(223).Type = "PANEL"
        YAESUmenu(223).MenuItem = "Squelch lvl Sub"
        YAESUmenu(223).Description = "SQ P1 P2 P2 P2"
        YAESUmenu(223).AvailableValue = ""
        YAESUmenu(223).FactoryPreset = "SQ1000"
        YAESUmenu(223).CatCmd = "SQ1"

        YAESUmenu(224).Type = "PANEL"
        YAESUmenu(224).MenuItem = "TX watch"
        YAESUmenu(224).Description = "TS P1"
        YAESUmenu(224).AvailableValue = ""
        ' With the bare prefix "TS", "0" is the single P1.
        YAESUmenu(224).FactoryPreset = "TS0"
        YAESUmenu(224).CatCmd = "TS"

        YAESUmenu(225).Type = "PANEL"
        YAESUmenu(225).MenuItem = "TX set"
        YAESUmenu(225).Description = "TX P1"
        YAESUmenu(225).AvailableValue = ""
        ' With the bare prefix "TX", "0" is the single P1.
        YAESUmenu(225).FactoryPreset = "TX0"
        YAESUmenu(225).CatCmd = "TX"

        YAESUmenu(226).Type = "PANEL"
        YAESUmenu(226).MenuItem = "VOX delay"
        YAESUmenu(226).Description = "VD P1 P1 P1 P1"
        YAESUmenu(226).AvailableValue = ""
        ' With the bare prefix "VD", the four P1 characters are "0000".
        YAESUmenu(226).FactoryPreset = "VD0000"
        YAESUmenu(226).CatCmd = "VD"


        YAESUmenu(227).Type = "PANEL"
        YAESUmenu(227).MenuItem = "VRF filter"
        ' Removing CatCmd "VF0" from "VF000000" leaves five characters for P2, P3 and P4. Here the
        ' layout tokens do not each stand for one character, so the value length comes from the
        ' preset, not from counting tokens.
        YAESUmenu(227).Description = "VF P1 P2 P3 P4"
        YAESUmenu(227).AvailableValue = ""
        YAESUmenu(227).FactoryPreset = "VF000000"
        YAESUmenu(227).CatCmd = "VF0"

        YAESUmenu(228).Type = "PANEL"
        YAESUmenu(228).MenuItem = "VOX gain"
        YAESUmenu(228).Description = "VG P1 P1 P1"
        YAESUmenu(228).AvailableValue = ""
        ' With the bare prefix "VG", the three P1 characters are "000".
        YAESUmenu(228).FactoryPreset = "VG000"
        YAESUmenu(228).CatCmd = "VG"

        YAESUmenu(229).Type = "PANEL"
        YAESUmenu(229).MenuItem = "VOX status"
        YAESUmenu(229).Description = "VX P1"
        YAESUmenu(229).AvailableValue = ""
        ' With the bare prefix "VX", "0" is the single P1.
        YAESUmenu(229).FactoryPreset = "VX0"
        YAESUmenu(229).CatCmd = "VX"


        YAESUmenu(230).Type = "PANEL"
        YAESUmenu(230).MenuItem = "TX clar"
        YAESUmenu(230).Description = "XT P1"
        YAESUmenu(230).AvailableValue = ""
        ' With the bare prefix "XT", "0" is the single P1. This record closes both the panel group
        ' and the method.
        YAESUmenu(230).FactoryPreset = "XT0"
        YAESUmenu(230).CatCmd = "XT"

    End Sub


End Class
