' Fills the form-wide YAESUmenu array with a lookup table of the transceiver's settings, one row
' per array index. A single Sub writes six text fields per row: Type (a group label), MenuItem (a
' short name), Description (help text, sometimes several lines), AvailableValue (allowed values as
' free text), FactoryPreset (the default) and CatCmd. Rows 1 to 149 follow the numbered setup
' menu, and their CatCmd is the zero-padded row number. Rows 160 to 230 cover front-panel
' controls: CatCmd is a command prefix and FactoryPreset is a complete command string. The only
' other shared state it reads is CurrentRtx, which picks the wattage lists for rows 144 and 147,
' so it must be set before this runs for those rows to fit the connected radio.
Imports CFC = ComponentFactory.Krypton.Toolkit
Imports ZedGraph
Imports System.IO
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Threading
Imports System.Media
Imports System.Net.Sockets
Imports Microsoft.Office.Interop
Imports System.Math
Imports System.Runtime.InteropServices
Partial Public Class MainForm
    Inherits CFC.KryptonForm

    ''' <summary>
    ''' Writes rows 1–149 and then 160–230 of YAESUmenu in ascending order, and returns nothing. It
    ''' allocates nothing, so the array must already reach index 230. Otherwise the first index past
    ''' its end throws IndexOutOfRangeException, leaving earlier rows written and later ones
    ''' untouched. Index 0 and indices 150–159 are never assigned here, so they keep whatever they
    ''' held before. Calling it again rewrites the same rows with the same text, except rows 144 and
    ''' 147, which follow CurrentRtx at the time of the call.
    ''' </summary>
    Sub LoadFt2kPepMenu()

        ' Each row gets the same six assignments in the same order: Type, MenuItem, Description,
        ' AvailableValue, FactoryPreset, CatCmd. Type is a label shared by one contiguous run of
        ' rows. Here rows 1–6 form the "AGC" group, a delay and a hold value for each of the FAST,
        ' MID and SLOW modes.
        YAESUmenu(1).Type = "AGC"
        YAESUmenu(1).MenuItem = "Fast delay"
        YAESUmenu(1).Description = "Sets the delay time for the AGC FAST mode of the Main band VFO-A receiver"
        ' AvailableValue is display text, not a parsed list. Range rows write "low ~ high" with
        ' the step in brackets. Here 20 to 4000 in steps of 20 gives (4000 − 20) / 20 + 1 = 200
        ' possible settings. Other rows use comma lists, words such as OFF mixed with numbers, or
        ' code-plus-name pairs, so anything that parses this field has to handle all of these
        ' forms.
        YAESUmenu(1).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        ' FactoryPreset carries its own unit text ("300 ms"), and the spelling of units varies
        ' across rows ("ms", "msec", "sec"). Comparing a preset with a bare number therefore means
        ' pulling the number out of the text first.
        YAESUmenu(1).FactoryPreset = "300 ms"
        ' For rows 1–149, CatCmd is the row index as three digits with leading zeros: row 1 gives
        ' "001", row 43 gives "043", and row 100 gives "100". It is a String, so the zeros
        ' survive; a numeric type would turn "001" into 1. Index, menu number and CatCmd all
        ' agree, so inserting or removing a row means renumbering every later index and CatCmd by
        ' hand.
        YAESUmenu(1).CatCmd = "001"

        YAESUmenu(2).Type = "AGC"
        YAESUmenu(2).MenuItem = "Fast hold"
        YAESUmenu(2).Description = "Sets the hang time of the AGC peak voltage for the AGC FAST mode of the Main band VFO-A receiver"
        ' Hold ranges start at 0, where the delay ranges start at 20. So 0 to 2000 in 20 ms steps
        ' gives 2000 / 20 + 1 = 101 settings, including zero hold.
        YAESUmenu(2).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        YAESUmenu(2).FactoryPreset = "20 ms"
        YAESUmenu(2).CatCmd = "002"

        YAESUmenu(3).Type = "AGC"
        YAESUmenu(3).MenuItem = "Mid delay"
        YAESUmenu(3).Description = "Sets the delay time for the AGC MID mode of the Main band VFO-A receiver"
        YAESUmenu(3).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        YAESUmenu(3).FactoryPreset = "700 ms"
        YAESUmenu(3).CatCmd = "003"

        YAESUmenu(4).Type = "AGC"
        YAESUmenu(4).MenuItem = "Mid hold"
        YAESUmenu(4).Description = "Sets the hang time of the AGC peak voltage for the AGC MID mode of the Main band VFO-A receiver"
        YAESUmenu(4).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        YAESUmenu(4).FactoryPreset = "20 ms"
        YAESUmenu(4).CatCmd = "004"

        YAESUmenu(5).Type = "AGC"
        YAESUmenu(5).MenuItem = "Slow delay"
        YAESUmenu(5).Description = "Sets the delay time for the AGC SLOW mode of the Main band VFO-A receiver"
        YAESUmenu(5).AvailableValue = "20 ~ 4000 msec (20 msec/step)"
        YAESUmenu(5).FactoryPreset = "2000 ms"
        YAESUmenu(5).CatCmd = "005"

        YAESUmenu(6).Type = "AGC"
        YAESUmenu(6).MenuItem = "Slow hold"
        YAESUmenu(6).Description = "Sets the hang time of the AGC peak voltage for the AGC SLOW mode of the Main band VFO-A receiver"
        YAESUmenu(6).AvailableValue = "0 ~ 2000 msec (20 msec/step)"
        YAESUmenu(6).FactoryPreset = "20 ms"
        YAESUmenu(6).CatCmd = "006"

        ' Rows 7–15 carry the Type "DISPLAY". Type values are plain literals repeated on each row,
        ' so a group holds together only while every row in it is spelled identically, including
        ' case and spaces.
        YAESUmenu(7).Type = "DISPLAY"
        YAESUmenu(7).MenuItem = "Display color"
        YAESUmenu(7).Description = "Selects the Display color when the optional Data Management Unit DMU-2000 is connected"
        ' This option list pairs the short code shown on the radio with a readable name ("bL1 Cool
        ' Blue"). FactoryPreset repeats one code with the name in brackets, so it is not a
        ' verbatim copy of a list entry.
        YAESUmenu(7).AvailableValue = "bL1 Cool Blue, Bl2 Contrast Blue, bL3 Flash White, ub1 Contrast Umber, ub2 Umber"
        YAESUmenu(7).FactoryPreset = "bL1 (Cool Blue)"
        YAESUmenu(7).CatCmd = "007"

        YAESUmenu(8).Type = "DISPLAY"
        YAESUmenu(8).MenuItem = "Meter Dimmer"
        YAESUmenu(8).Description = "Setting of the meter brightness level when DIM is selected"
        ' A plain integer range with no step, 0 ~ 15, gives sixteen brightness levels. The display
        ' dimmer on the next row has eight (0 ~ 7).
        YAESUmenu(8).AvailableValue = "0 ~ 15"
        YAESUmenu(8).FactoryPreset = "7"
        YAESUmenu(8).CatCmd = "008"

        YAESUmenu(9).Type = "DISPLAY"
        YAESUmenu(9).MenuItem = "Display Dimmer"
        YAESUmenu(9).Description = "Setting of the frequency display brightness level when DIM is selected"
        YAESUmenu(9).AvailableValue = "0 ~ 7"
        YAESUmenu(9).FactoryPreset = "4"
        YAESUmenu(9).CatCmd = "009"

        YAESUmenu(10).Type = "DISPLAY"
        YAESUmenu(10).MenuItem = "Tuning offset indicator"
        ' Multi-line descriptions are joined with vbCrLf, one line per option, so the string
        ' contains CR LF pairs and needs a multi-line control to show the options apart. This one
        ' has four lines: a summary, then one each for CLAr, C-tn and u-tn.
        YAESUmenu(10).Description = "Selects one of three parameters to be viewed on the Tuning Offset Indicator." _
                    & vbCrLf & "CLAr: displays relative clarifier offset" _
                    & vbCrLf & "C-tn: displays relative tuning offset between the incoming signal and transmitted frequency" _
                    & vbCrLf & "u-tn: displays the peak position of the VRF or uTUNE filter"
        ' The three codes here are the same ones explained line by line in the Description above.
        ' Changing a code means changing both fields.
        YAESUmenu(10).AvailableValue = "CLAr, C-tn, u-tn"
        YAESUmenu(10).FactoryPreset = "C-tn"
        YAESUmenu(10).CatCmd = "010"

        YAESUmenu(11).Type = "DISPLAY"
        YAESUmenu(11).MenuItem = "S-Meter peak hold"
        YAESUmenu(11).Description = "Selects the peak hold time of the Sub VFO-B receiver's S-meter"
        YAESUmenu(11).AvailableValue = "OFF, 0.5 , 1.0 , 2.0 sec"
        YAESUmenu(11).FactoryPreset = "OFF"
        YAESUmenu(11).CatCmd = "011"

        YAESUmenu(12).Type = "DISPLAY"
        YAESUmenu(12).MenuItem = "Rotator starting point"
        YAESUmenu(12).Description = "Selects the starting point of your rotator controller's indicator needle"
        ' Four fixed starting points 90 degrees apart. Row 13 then trims the needle within −30 to
        ' 0 degrees in 2-degree steps, which is 30 / 2 + 1 = 16 positions.
        YAESUmenu(12).AvailableValue = "0, 90, 180, 270 degrees"
        YAESUmenu(12).FactoryPreset = "0"
        YAESUmenu(12).CatCmd = "012"

        YAESUmenu(13).Type = "DISPLAY"
        YAESUmenu(13).MenuItem = "Rotator needle precisely"
        ' The "012" quoted in this text is the CatCmd of row 12, so Description strings refer to
        ' other rows by menu number. Renumbering rows would leave such references pointing at the
        ' wrong entry, because nothing links them.
        YAESUmenu(13).Description = "Adjusts the indicator needle precisely to the starting point set in menu item 012"
        YAESUmenu(13).AvailableValue = "-30 ~ 0 degrees (2 degrees step)"
        YAESUmenu(13).FactoryPreset = "0"
        YAESUmenu(13).CatCmd = "013"

        YAESUmenu(14).Type = "DISPLAY"
        YAESUmenu(14).MenuItem = "QMB maker"
        YAESUmenu(14).Description = "Enables/Disables the QMB Marker, White arrow V, to display on the Spectrum Band Scope when the optional DMU-2000 Data Management Unit is connected"
        YAESUmenu(14).AvailableValue = "On, Off"
        ' Capitalisation differs between fields ("On, Off" in the list, "ON" as preset), so
        ' comparing a preset with a list entry has to ignore case.
        YAESUmenu(14).FactoryPreset = "ON"
        YAESUmenu(14).CatCmd = "014"

        YAESUmenu(15).Type = "DISPLAY"
        YAESUmenu(15).MenuItem = "VFD Display"
        ' Four lines joined by vbCrLf. The second and third lines describe one procedure split in
        ' two, so the lines do not map one-to-one onto options here.
        YAESUmenu(15).Description = "Enables/Disables the Sub band (VFO-B) frequency display to show each frequency or value while each of the enabled knob is turned" _
             & vbCrLf & "To disable the function, rotate the [SUB VFO-B] knob to recall the function to be disabled" _
             & vbCrLf & "then press the [ENT] key to change this setting to OFF (a E notation will replace the d notation)." _
             & vbCrLf & "Repeat the same procedures to enable a function (setting it to ON (E notation appears)"
        YAESUmenu(15).AvailableValue = "PI (PITCH), SP (SPEED), CO (CONTOUR), nO (NOTCH), dn (DNR), Cd (CW DELAY), Ud (VOX DELAY)"
        ' AvailableValue separates the seven knob codes with commas and names each in brackets.
        ' FactoryPreset lists the enabled codes with spaces and no names. All seven codes appear
        ' in the preset, so all seven start enabled.
        YAESUmenu(15).FactoryPreset = "PI SP CO nO dn Cd Ud"
        YAESUmenu(15).CatCmd = "015"

        ' Rows 16–17 form the "DVS" group: two 0 ~ 100 levels for the voice memory, both preset to
        ' 50, the middle of the range.
        YAESUmenu(16).Type = "DVS"
        YAESUmenu(16).MenuItem = "Voice memory audio output level"
        YAESUmenu(16).Description = "Sets the audio output level from the voice memory"
        YAESUmenu(16).AvailableValue = "0 ~ 100"
        YAESUmenu(16).FactoryPreset = "50"
        YAESUmenu(16).CatCmd = "016"

        YAESUmenu(17).Type = "DVS"
        YAESUmenu(17).MenuItem = "Voice memory audio tx level"
        YAESUmenu(17).Description = "Sets the microphone input level to the voice memory"
        YAESUmenu(17).AvailableValue = "0 ~ 100"
        YAESUmenu(17).FactoryPreset = "50"
        YAESUmenu(17).CatCmd = "017"

        ' Rows 18–25 form the "KEYER" group: beacon interval, contest number format and starting
        ' value, then the entry type of each of five CW message registers.
        YAESUmenu(18).Type = "KEYER"
        YAESUmenu(18).MenuItem = "CW beacon"
        YAESUmenu(18).Description = "Sets the interval time between repeats of the beacon message"
        ' A mixed range: OFF is a separate choice ahead of 1 ~ 255, giving 256 states in all, OFF
        ' plus 255 one-second intervals.
        YAESUmenu(18).AvailableValue = "OFF, 1 ~ 255 sec"
        YAESUmenu(18).FactoryPreset = "OFF"
        YAESUmenu(18).CatCmd = "018"

        YAESUmenu(19).Type = "KEYER"
        YAESUmenu(19).MenuItem = "Contest number style"
        YAESUmenu(19).Description = "Selects the Contest Number Cut format for an imbedded contest number"
        ' Seven number-format codes. The preset "1290" is the first entry of the list.
        YAESUmenu(19).AvailableValue = "1290, AunO, Aunt, A2nO, A2nt, 12nO, 12nt"
        YAESUmenu(19).FactoryPreset = "1290"
        YAESUmenu(19).CatCmd = "019"

        YAESUmenu(20).Type = "KEYER"
        YAESUmenu(20).MenuItem = "Contest number"
        ' vbCrLf puts the [CLEAR] instruction on its own second line, below the main sentence.
        YAESUmenu(20).Description = "Enters the initial contest number that will increment or decrement after sending during contest QSOs." _
                     & vbCrLf & "Press the [CLEAR] button to reset the contest number to 1"
        ' The range 1 ~ 9999 allows up to four digits and excludes zero, which matches the [CLEAR]
        ' reset value of 1 in the description.
        YAESUmenu(20).AvailableValue = "1 ~ 9999"
        YAESUmenu(20).FactoryPreset = "1"
        YAESUmenu(20).CatCmd = "020"

        ' Rows 21–25 repeat one pattern for message registers 1 to 5. MenuItem names the register
        ' number, and CatCmd runs from 021 to 025. Description, AvailableValue and FactoryPreset
        ' are word-for-word the same in all five, and each copy is a separate literal, so a
        ' wording change has to be made five times.
        YAESUmenu(21).Type = "KEYER"
        YAESUmenu(21).MenuItem = "CW memory 1 type"
        YAESUmenu(21).Description = "Permits entry of the CW message for message register 1" _
                     & vbCrLf & "tyP1: you may enter the CW message from the front panel's Function Keys" _
                     & vbCrLf & "tyP2: you may enter the CW message from the CW keyer"
        YAESUmenu(21).AvailableValue = "tyP1, tyP2"
        YAESUmenu(21).FactoryPreset = "tyP2"
        YAESUmenu(21).CatCmd = "021"

        YAESUmenu(22).Type = "KEYER"
        YAESUmenu(22).MenuItem = "CW memory 2 type"
        YAESUmenu(22).Description = "Permits entry of the CW message for message register 1" _
                     & vbCrLf & "tyP1: you may enter the CW message from the front panel's Function Keys" _
                     & vbCrLf & "tyP2: you may enter the CW message from the CW keyer"
        YAESUmenu(22).AvailableValue = "tyP1, tyP2"
        YAESUmenu(22).FactoryPreset = "tyP2"
        YAESUmenu(22).CatCmd = "022"

        YAESUmenu(23).Type = "KEYER"
        YAESUmenu(23).MenuItem = "CW memory 3 type"
        YAESUmenu(23).Description = "Permits entry of the CW message for message register 1" _
                     & vbCrLf & "tyP1: you may enter the CW message from the front panel's Function Keys" _
                     & vbCrLf & "tyP2: you may enter the CW message from the CW keyer"
        YAESUmenu(23).AvailableValue = "tyP1, tyP2"
        YAESUmenu(23).FactoryPreset = "tyP2"
        YAESUmenu(23).CatCmd = "023"

        YAESUmenu(24).Type = "KEYER"
        YAESUmenu(24).MenuItem = "CW memory 4 type"
        YAESUmenu(24).Description = "Permits entry of the CW message for message register 1" _
                     & vbCrLf & "tyP1: you may enter the CW message from the front panel's Function Keys" _
                     & vbCrLf & "tyP2: you may enter the CW message from the CW keyer"
        YAESUmenu(24).AvailableValue = "tyP1, tyP2"
        YAESUmenu(24).FactoryPreset = "tyP2"
        YAESUmenu(24).CatCmd = "024"

        YAESUmenu(25).Type = "KEYER"
        YAESUmenu(25).MenuItem = "CW memory 5 type"
        YAESUmenu(25).Description = "Permits entry of the CW message for message register 1" _
                     & vbCrLf & "tyP1: you may enter the CW message from the front panel's Function Keys" _
                     & vbCrLf & "tyP2: you may enter the CW message from the CW keyer"
        YAESUmenu(25).AvailableValue = "tyP1, tyP2"
        YAESUmenu(25).FactoryPreset = "tyP2"
        YAESUmenu(25).CatCmd = "025"

        ' Rows 26–43 carry the Type "GENERAL", the largest group in the numbered block: eighteen
        ' unrelated settings, from antenna selection to the reference oscillator.
        YAESUmenu(26).Type = "GENERAL"
        YAESUmenu(26).MenuItem = "Antenna selection mode"
        YAESUmenu(26).Description = "Sets the method of antenna selection" _
                     & vbCrLf & "bAand: the antenna is selected in accordance with the operating band" _
                     & vbCrLf & "rEG: the antenna is selected in accordance with the band stack"
        YAESUmenu(26).AvailableValue = "bAnd, rEG"
        YAESUmenu(26).FactoryPreset = "bAnd"
        YAESUmenu(26).CatCmd = "026"

        YAESUmenu(27).Type = "GENERAL"
        YAESUmenu(27).MenuItem = "Beep level"
        YAESUmenu(27).Description = "Sets the beep level"
        YAESUmenu(27).AvailableValue = "0 ~ 100"
        YAESUmenu(27).FactoryPreset = "50"
        YAESUmenu(27).CatCmd = "027"

        YAESUmenu(28).Type = "GENERAL"
        YAESUmenu(28).MenuItem = "CAT baud rate"
        YAESUmenu(28).Description = "Sets the transceiver's computer interface circuitry for the CAT baud rate to be used."
        ' The two faster rates appear in the radio's abbreviated display form with the full figure
        ' in brackets, "192H (19200)". For those two entries the plain number exists only inside
        ' the brackets, while 4800 and 9600 are written plainly.
        YAESUmenu(28).AvailableValue = "4800, 9600, 192H (19200), 384H (38400) bps"
        YAESUmenu(28).FactoryPreset = "4800 bps"
        YAESUmenu(28).CatCmd = "028"

        YAESUmenu(29).Type = "GENERAL"
        YAESUmenu(29).MenuItem = "CAT time out timer"
        YAESUmenu(29).Description = "Sets the Time-Out Timer countdown time for a CAT command input" _
                     & vbCrLf & "The Time-Out Timer shuts off the CAT data input after the continuous transmission of the programmed time."
        ' This list ends with a space before the closing quote, so split pieces need trimming
        ' before any comparison.
        YAESUmenu(29).AvailableValue = "10, 100, 1000, 3000 msec "
        YAESUmenu(29).FactoryPreset = "10 ms"
        YAESUmenu(29).CatCmd = "029"

        YAESUmenu(30).Type = "GENERAL"
        YAESUmenu(30).MenuItem = "CAT RTS port"
        YAESUmenu(30).Description = "Enables or Disables the RTS port of the CAT jack"
        YAESUmenu(30).AvailableValue = "On, OFF"
        YAESUmenu(30).FactoryPreset = "On"
        YAESUmenu(30).CatCmd = "030"

        YAESUmenu(31).Type = "GENERAL"
        YAESUmenu(31).MenuItem = "CAT Indicator"
        YAESUmenu(31).Description = "Enables or Disables the flashing of the Data LED inside the [CS] switch in conjunction with the CAT commands"
        YAESUmenu(31).AvailableValue = "On, OFF"
        YAESUmenu(31).FactoryPreset = "On"
        YAESUmenu(31).CatCmd = "031"

        YAESUmenu(32).Type = "GENERAL"
        YAESUmenu(32).MenuItem = "Memory group"
        YAESUmenu(32).Description = "Enables or Disables Memory Group Operation"
        YAESUmenu(32).AvailableValue = "On, OFF"
        YAESUmenu(32).FactoryPreset = "OFF"
        YAESUmenu(32).CatCmd = "032"

        YAESUmenu(33).Type = "GENERAL"
        YAESUmenu(33).MenuItem = "Quick split tuning offset"
        YAESUmenu(33).Description = "Selects the tuning offset for the Quick Split feature"
        ' −20 to +20 kHz in 1 kHz steps is 41 offsets, counting zero. The preset "+5 KHz" carries
        ' an explicit plus sign. "KHz" and "kHz" both occur, so unit matching should ignore case.
        YAESUmenu(33).AvailableValue = "-20 KHz ~ +20 kHz (1kHz step)"
        YAESUmenu(33).FactoryPreset = "+5 KHz"
        YAESUmenu(33).CatCmd = "033"

        YAESUmenu(34).Type = "GENERAL"
        YAESUmenu(34).MenuItem = "VFO track"
        ' Several descriptions use the typographic apostrophe ’ rather than '. Later rows also use
        ' μ and the en dash –. The source must stay in an encoding that keeps these characters,
        ' and a search for "band's" typed with a plain apostrophe will not match "band’s".
        YAESUmenu(34).Description = "Sets the VFO Tracking feature" _
                     & vbCrLf & "OFF: disables the VFO Tracking feature" _
                     & vbCrLf & "bAND: when you change bands on the Main VFO-A, the Sub band’s VFO-B will automatically change to be the same as that of VFO-A" _
                     & vbCrLf & "FrEq: This function is the almost same as bAND however, furthermore, the Sub band’s VFO-B frequency changes together with the Main Band’s VFO-A frequency when turning the Main Dial Tuning knob"
        YAESUmenu(34).AvailableValue = "OFF, bAND, FrEq"
        YAESUmenu(34).FactoryPreset = "OFF"
        YAESUmenu(34).CatCmd = "034"

        YAESUmenu(35).Type = "GENERAL"
        YAESUmenu(35).MenuItem = "TX time out timer"
        YAESUmenu(35).Description = "Sets the Time-Out Timer countdown time. The Time-Out Timer shuts off the transmitter after continuous transmission of the programmed time"
        YAESUmenu(35).AvailableValue = "OFF, 3, 5, 10, 15, 20, 30 min"
        YAESUmenu(35).FactoryPreset = "OFF"
        YAESUmenu(35).CatCmd = "035"

        YAESUmenu(36).Type = "GENERAL"
        YAESUmenu(36).MenuItem = "Transverter frequency display"
        ' The description explains the mapping by example: only the tens and units of MHz are
        ' shown, so a 430 MHz unit is set to 30. The range 30 ~ 49 MHz covers twenty two-digit
        ' values.
        YAESUmenu(36).Description = "Sets the 10's and 1's of the MHz digits display for operation with a transverter. The default setting would be used with a 144 MHz transverter. If you connect a 430 MHz transverter to the radio, set this menu to 30, the 100 MHz digits are hidden on this radio"
        YAESUmenu(36).AvailableValue = "30 MHz ~ 49 MHz"
        YAESUmenu(36).FactoryPreset = "44 MHz"
        YAESUmenu(36).CatCmd = "036"

        YAESUmenu(37).Type = "GENERAL"
        YAESUmenu(37).MenuItem = "u-TUNE dial"
        ' Five lines joined by vbCrLf: a summary, two lines for StP1 (its text runs over), then
        ' one each for StP2 and OFF. A line therefore does not always start a new option.
        YAESUmenu(37).Description = "Selects the u-TUNE mode." _
                     & vbCrLf & "StP1: Activates the μ-TUNE system using COARSE steps of the [VRF] knob (2 steps/click) on the 7 MHz and lower amateur bands." _
                     & vbCrLf & "On the 10/14 MHz bands, FINE [VRF] knob steps (1 step/click) will be used." _
                     & vbCrLf & "StP2: Activates the μ-TUNE system using FINE steps of the [VRF] knob (1 step/click) on the 14 MHz and lower amateur bands on the Main band (VFO-A)." _
                     & vbCrLf & "OFF: Disables the μ-TUNE system. Activates the VRF feature on the 14 MHz and lower amateur bands on the main band (VFO-A)."
        YAESUmenu(37).AvailableValue = "StP1, StP2, OFF"
        YAESUmenu(37).FactoryPreset = "StP12"
        YAESUmenu(37).CatCmd = "037"

        YAESUmenu(38).Type = "GENERAL"
        YAESUmenu(38).MenuItem = "Sub Band VFO-B NB level"
        ' "nAin (MAIN)" is both an option and the preset. The value is either that word or a
        ' number 0 ~ 100, so a field holding this setting must accept text as well as a number.
        YAESUmenu(38).Description = "Adjusts the Sub band VFO-B receiver's IF Noise Blanker level, when the Noise Blanker is engaged" _
                     & vbCrLf & "When this menu is set to nAin (MAIN), you may adjust the Noise Blanker level using the front panel’s [NB] knob"
        YAESUmenu(38).AvailableValue = "nAin (MAIN), 0 ~ 100"
        YAESUmenu(38).FactoryPreset = "nAin (MAIN)"
        YAESUmenu(38).CatCmd = "038"

        YAESUmenu(39).Type = "GENERAL"
        ' MenuItem ends with a space inside the quotes, so an exact match on this name must
        ' include the space or trim first.
        YAESUmenu(39).MenuItem = "Sub Band VFO-B CW narrow filter "
        YAESUmenu(39).Description = "Defines the Sub band VFO-B receiver's CW narrow filter" _
                     & vbCrLf & "This Menu item tells the microprocessor which (if any) optional filter has been installed"
        ' Three filter widths. The preset 1200 Hz is the widest and is listed first.
        YAESUmenu(39).AvailableValue = "1200, 500, 300 Hz"
        YAESUmenu(39).FactoryPreset = "1200 Hz"
        YAESUmenu(39).CatCmd = "039"

        YAESUmenu(40).Type = "GENERAL"
        YAESUmenu(40).MenuItem = "Mic scan"
        YAESUmenu(40).Description = "Enables or disables scanning access via the microphone's [UP]/[DWN] keys."
        YAESUmenu(40).AvailableValue = "On, OFF"
        YAESUmenu(40).FactoryPreset = "On"
        YAESUmenu(40).CatCmd = "040"

        YAESUmenu(41).Type = "GENERAL"
        YAESUmenu(41).MenuItem = "Scan resume"
        YAESUmenu(41).Description = "Selects the Scan Resume mode" _
                     & vbCrLf & "CAr: the scanner will hold until the signal disappears, then will resume after one second" _
                     & vbCrLf & "5SEc: the scanner will hold for five seconds, then resume whether or not the other station is still transmitting."
        YAESUmenu(41).AvailableValue = "CAr, 5SEc"
        ' Two codes. The preset "5SEc" is the second entry, not the first as in most rows of this
        ' group.
        YAESUmenu(41).FactoryPreset = "5SEc"
        YAESUmenu(41).CatCmd = "041"

        YAESUmenu(42).Type = "GENERAL"
        YAESUmenu(42).MenuItem = "Antivox"
        YAESUmenu(42).Description = "Adjusts the Anti-VOX Trip Gain which is the level of negative feedback of receiver audio to the microphone, to prevent receiver audio from activating the transmitter (via the microphone) during VOX operation"
        YAESUmenu(42).AvailableValue = "0 ~ 100"
        YAESUmenu(42).FactoryPreset = "50"
        YAESUmenu(42).CatCmd = "042"

        YAESUmenu(43).Type = "GENERAL"
        YAESUmenu(43).MenuItem = "Adjusts the reference oscillator"
        YAESUmenu(43).Description = "Connect a 50-Ohm dummy load and frequency counter to the antenna jack; adjust the [SUB VFO-B] knob so that the frequency counter reading is same as the VFO frequency while pressing the PTT switch"
        ' The minus signs here are en dashes (U+2013), not ASCII hyphens, as in several later
        ' ranges. Integer.Parse("–25") throws FormatException, so numeric use of these bounds
        ' requires replacing the dash with "-" first.
        YAESUmenu(43).AvailableValue = "–25 ~ 0 ~ +25"
        YAESUmenu(43).FactoryPreset = "0"
        YAESUmenu(43).CatCmd = "043"

        ' Rows 44–51 form "SUB BAND IF SHIFT": eight rows, one per mode and sideband (LSB, USB,
        ' CW-LSB, CW-USB, RTTY-LSB, RTTY-USB, PACKET-LSB, PACKET-USB), with identical
        ' AvailableValue and FactoryPreset. Each spans −1000 to +1000 Hz in 20 Hz steps, which is
        ' 2000 / 20 + 1 = 101 settings with 0 Hz in the middle.
        YAESUmenu(44).Type = "SUB BAND IF SHIFT"
        YAESUmenu(44).MenuItem = "Sub band VFO-B IF Shift LSB"
        YAESUmenu(44).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the LSB mode"
        YAESUmenu(44).AvailableValue = "–1000 Hz ~ +1000 Hz (20Hz/step)"
        YAESUmenu(44).FactoryPreset = "0 Hz"
        YAESUmenu(44).CatCmd = "044"

        YAESUmenu(45).Type = "SUB BAND IF SHIFT"
        YAESUmenu(45).MenuItem = "Sub band VFO-B IF Shift USB"
        YAESUmenu(45).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the USB mode"
        YAESUmenu(45).AvailableValue = "–1000 Hz ~ +1000 Hz (20Hz/step)"
        YAESUmenu(45).FactoryPreset = "0 Hz"
        YAESUmenu(45).CatCmd = "045"

        YAESUmenu(46).Type = "SUB BAND IF SHIFT"
        YAESUmenu(46).MenuItem = "Sub band VFO-B IF Shift CW-LSB"
        YAESUmenu(46).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the CW (LSB) mode"
        YAESUmenu(46).AvailableValue = "–1000 Hz ~ +1000 Hz (20Hz/step)"
        YAESUmenu(46).FactoryPreset = "0 Hz"
        YAESUmenu(46).CatCmd = "046"

        YAESUmenu(47).Type = "SUB BAND IF SHIFT"
        YAESUmenu(47).MenuItem = "Sub band VFO-B IF Shift CW-USB"
        YAESUmenu(47).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the CW (USB) mode"
        YAESUmenu(47).AvailableValue = "–1000 Hz ~ +1000 Hz (20Hz/step)"
        YAESUmenu(47).FactoryPreset = "0 Hz"
        YAESUmenu(47).CatCmd = "047"

        YAESUmenu(48).Type = "SUB BAND IF SHIFT"
        YAESUmenu(48).MenuItem = "Sub band VFO-B IF Shift RTTY-LSB"
        YAESUmenu(48).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the RTTY mode"
        YAESUmenu(48).AvailableValue = "–1000 Hz ~ +1000 Hz (20Hz/step)"
        YAESUmenu(48).FactoryPreset = "0 Hz"
        YAESUmenu(48).CatCmd = "048"

        YAESUmenu(49).Type = "SUB BAND IF SHIFT"
        YAESUmenu(49).MenuItem = "Sub band VFO-B IF Shift RTTY-USB"
        YAESUmenu(49).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the RTTY Reverse mode"
        YAESUmenu(49).AvailableValue = "–1000 Hz ~ +1000 Hz (20Hz/step)"
        YAESUmenu(49).FactoryPreset = "0 Hz"
        YAESUmenu(49).CatCmd = "049"

        YAESUmenu(50).Type = "SUB BAND IF SHIFT"
        YAESUmenu(50).MenuItem = "Sub band VFO-B IF Shift PACKET-LSB"
        YAESUmenu(50).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the Packet (LSB) mode"
        YAESUmenu(50).AvailableValue = "–1000 Hz ~ +1000 Hz (20Hz/step)"
        YAESUmenu(50).FactoryPreset = "0 Hz"
        YAESUmenu(50).CatCmd = "050"

        YAESUmenu(51).Type = "SUB BAND IF SHIFT"
        YAESUmenu(51).MenuItem = "Sub band VFO-B IF Shift PACKET-USB"
        YAESUmenu(51).Description = "Sets the center frequency of the Sub band VFO-B receiver's IF filter in the Packet (USB) mode"
        YAESUmenu(51).AvailableValue = "–1000 Hz ~ +1000 Hz (20Hz/step)"
        YAESUmenu(51).FactoryPreset = "0 Hz"
        YAESUmenu(51).CatCmd = "051"

        ' Rows 52–53 are "MODE AM". From here the Type values are "MODE" plus a mode name (AM, CW,
        ' DATA, FM, RTTY, SSB), in alphabetical order of the mode names.
        YAESUmenu(52).Type = "MODE AM"
        YAESUmenu(52).MenuItem = "AM Mic gain"
        YAESUmenu(52).Description = "Sets the microphone gain for the AM mode" _
                     & vbCrLf & "When this menu is set to Ur (VR) you may adjust the microphone gain using the front panel’s [MIC] knob."
        ' Another mixed setting: "Ur (VR)" hands mic gain to the front-panel knob; otherwise the
        ' value is a number 0 ~ 100. The AM preset is 30, below the 50 that the FM row 74 uses.
        YAESUmenu(52).AvailableValue = "Ur (VR), 0 ~ 100"
        YAESUmenu(52).FactoryPreset = "30"
        YAESUmenu(52).CatCmd = "052"

        YAESUmenu(53).Type = "MODE AM"
        ' MenuItem is not unique across the table. "Mic select" is also the name of rows 75 and
        ' 84, which differ only in Type, and "Mic gain" names rows 74 and 195. A lookup by
        ' MenuItem alone can land on the wrong row, while each CatCmd written by this method is
        ' distinct.
        YAESUmenu(53).MenuItem = "Mic select"
        YAESUmenu(53).Description = "Selects the microphone to be used on the AM mode" _
                     & vbCrLf & "Frnt: selects the microphone connected to the front panels MIC jack" _
                     & vbCrLf & "dAtA: selects the microphone connected to pin 1 of the PACKET Jack" _
                     & vbCrLf & "PC: not supported, future use"
        ' PC stays in the list even though the description above marks it as not supported.
        YAESUmenu(53).AvailableValue = "Frnt, dAtA ,PC"
        YAESUmenu(53).FactoryPreset = "Frnt"
        YAESUmenu(53).CatCmd = "053"

        ' Rows 54–65 are "MODE CW", twelve rows. Rows 54–55 and 56–57 are front and rear copies of
        ' the same pair, jack type then paddle wiring, with identical AvailableValue and
        ' FactoryPreset.
        YAESUmenu(54).Type = "MODE CW"
        YAESUmenu(54).MenuItem = "Front panel KEY jack type"
        YAESUmenu(54).Description = "Selects the desired keyer operation mode for the device connected to the front panel’s KEY jack" _
                     & vbCrLf & "OFF: disables the front panel’s keyer mode for use with external keyer or computer driven keying interface" _
                     & vbCrLf & "buG: mechanical bug keyer emulation" _
                     & vbCrLf & "ELE: Iambic keyer with Automatic Character Spacing disabled" _
                     & vbCrLf & "ACS: Iambic keyer with Automatic Character Spacing enabled"
        ' Four keyer modes. The preset ELE is the third: the iambic keyer without automatic
        ' character spacing.
        YAESUmenu(54).AvailableValue = "OFF, buG, ELE, ACS"
        YAESUmenu(54).FactoryPreset = "ELE"
        YAESUmenu(54).CatCmd = "054"

        YAESUmenu(55).Type = "MODE CW"
        YAESUmenu(55).MenuItem = "Front panel KEY jack wiring"
        YAESUmenu(55).Description = "Selects the keyer paddle’s wiring configuration for the KEY jack on the front panel" _
                     & vbCrLf & "nor: Tip=Dot Ring=Dash Shaft=Ground" _
                     & vbCrLf & "rEU (REV): Tip=Dash Ring=Dot Shaft=Ground"
        ' "rEU (REV)" swaps dot and dash between tip and ring, while the shaft stays ground in
        ' both wirings.
        YAESUmenu(55).AvailableValue = "nor, rEU (REV)"
        YAESUmenu(55).FactoryPreset = "nor"
        YAESUmenu(55).CatCmd = "055"

        YAESUmenu(56).Type = "MODE CW"
        YAESUmenu(56).MenuItem = "Rear panel KEY jack type"
        YAESUmenu(56).Description = "Selects the desired keyer operation mode for the device connected to the rear panel’s KEY jack" _
                     & vbCrLf & "OFF: disables the front panel’s keyer mode for use with external keyer or computer driven keying interface" _
                     & vbCrLf & "buG: mechanical bug keyer emulation" _
                     & vbCrLf & "ELE: Iambic keyer with Automatic Character Spacing disabled" _
                     & vbCrLf & "ACS: Iambic keyer with Automatic Character Spacing enabled"
        YAESUmenu(56).AvailableValue = "OFF, buG, ELE, ACS"
        YAESUmenu(56).FactoryPreset = "ELE"
        YAESUmenu(56).CatCmd = "056"

        YAESUmenu(57).Type = "MODE CW"
        YAESUmenu(57).MenuItem = "Rear panel KEY jack wiring"
        YAESUmenu(57).Description = "Selects the keyer paddle’s wiring configuration for the KEY jack on the rear panel" _
                     & vbCrLf & "nor: Tip=Dot Ring=Dash Shaft=Ground" _
                     & vbCrLf & "rEU (REV): Tip=Dash Ring=Dot Shaft=Ground"
        YAESUmenu(57).AvailableValue = "nor, rEU (REV)"
        YAESUmenu(57).FactoryPreset = "nor"
        YAESUmenu(57).CatCmd = "057"

        YAESUmenu(58).Type = "MODE CW"
        YAESUmenu(58).MenuItem = "Auto mode"
        YAESUmenu(58).Description = "Enables/disables CW keying while operating on SSB. This feature allows you to move someone from SSB to CW without having to change modes on the front panel" _
                     & vbCrLf & "OFF: disables CW keying while operating on SSB" _
                     & vbCrLf & "50: enables CW keying only while operating SSB on 50 MHz" _
                     & vbCrLf & "On: enables CW keying while operating on SSB on all TX bands"
        ' The middle choice "50" is a band in MHz, not a level: it limits CW keying on SSB to the
        ' 50 MHz band.
        YAESUmenu(58).AvailableValue = "OFF, 50, On"
        YAESUmenu(58).FactoryPreset = "OFF"
        YAESUmenu(58).CatCmd = "058"

        YAESUmenu(59).Type = "MODE CW"
        YAESUmenu(59).MenuItem = "BFO injection side"
        ' The LSb and Auto explanations share one line, so this description has three lines, not
        ' four. Auto picks the side by band, below and above the 7/10 MHz boundary.
        YAESUmenu(59).Description = "Sets the CW carrier oscillator injection side for the CW mode" _
                     & vbCrLf & "USb: injects the CW carrier oscillator on the USB side" _
                     & vbCrLf & "LSb: injects the CW carrier oscillator on the LSB side, Auto: injects the CW carrier oscillator on the LSB side while operating on the 7 MHz band and below and the USB side while operating on the 10 MHz band and up."
        YAESUmenu(59).AvailableValue = "USb, LSb, Auto"
        YAESUmenu(59).FactoryPreset = "USb"
        YAESUmenu(59).CatCmd = "059"

        YAESUmenu(60).Type = "MODE CW"
        YAESUmenu(60).MenuItem = "Break-In mode"
        YAESUmenu(60).Description = "Sets the CW break-in mode" _
                     & vbCrLf & "SEni (SEMI): The transceiver will operate in the semi break-in mode. The delay (receiver recovery) time is set by the front panel’s [DELAY] knob" _
                     & vbCrLf & "FuLL: the transceiver will operate in the full break-in (QSK) mode"
        YAESUmenu(60).AvailableValue = "SEni (SEMI), FuLL"
        YAESUmenu(60).FactoryPreset = "SEni"
        YAESUmenu(60).CatCmd = "060"

        YAESUmenu(61).Type = "MODE CW"
        YAESUmenu(61).MenuItem = "Carrier wavefrom shape"
        YAESUmenu(61).Description = "Selects the CW carrier waveform shape (rise/fall times)"
        ' Four rise and fall times that are not evenly spaced. The preset 4 msec is the third.
        YAESUmenu(61).AvailableValue = "1, 2, 4, 6 msec"
        YAESUmenu(61).FactoryPreset = "4 msec"
        YAESUmenu(61).CatCmd = "061"

        YAESUmenu(62).Type = "MODE CW"
        YAESUmenu(62).MenuItem = "Weight"
        YAESUmenu(62).Description = "Sets the Dot:Dash ratio for the built-in electronic keyer"
        ' The "(1:)" prefix marks the range as the dash side of a dot:dash ratio, so 2.5 ~ 4.5
        ' with preset 3.0 means 1:2.5 to 1:4.5. These decimals use "." and would misparse under a
        ' comma-decimal culture: Double.Parse("3.0") with a German culture gives 30, so parse with
        ' the invariant culture.
        YAESUmenu(62).AvailableValue = "(1:) 2.5 ~ 4.5"
        YAESUmenu(62).FactoryPreset = "3.0"
        YAESUmenu(62).CatCmd = "062"

        YAESUmenu(63).Type = "MODE CW"
        YAESUmenu(63).MenuItem = "Frequency display"
        YAESUmenu(63).Description = "Selects the frequency Display Format for the CW mode" _
                     & vbCrLf & "dir: Direct Frequency displays the receiver carrier frequency, without any offset added. When changing modes between SSB and CW, the frequency display remains constant" _
                     & vbCrLf & "OFSt: Pitch Offset, this frequency display reflects the added BFO offset"
        ' Each code is followed by its long name in brackets, but the preset "OFSt" drops the
        ' bracket, so it matches only the code part of a list entry.
        YAESUmenu(63).AvailableValue = "dir (Direct Frequency), OFSt (Pitch Offset)"
        YAESUmenu(63).FactoryPreset = "OFSt"
        YAESUmenu(63).CatCmd = "063"

        YAESUmenu(64).Type = "MODE CW"
        YAESUmenu(64).MenuItem = "Pc Keying"
        YAESUmenu(64).Description = "Enables/disables CW keying from the DATA IN terminal on the rear panel’s PACKET jack while operating on the CW mode"
        ' Here the bracketed names are "(Enable)" and "(Disable)", and the preset keeps its
        ' bracket. Later rows write "(ENABLE)" and "(DISABLE)" in capitals.
        YAESUmenu(64).AvailableValue = "EnA (Enable), diS (Disable)"
        YAESUmenu(64).FactoryPreset = "diS (Disable)"
        YAESUmenu(64).CatCmd = "064"

        YAESUmenu(65).Type = "MODE CW"
        YAESUmenu(65).MenuItem = "QSK time"
        YAESUmenu(65).Description = "Selects the time delay between when the PTT is keyed and the carrier is transmitted during QSK operation when using the internal keyer"
        ' Four delays 5 ms apart, from 15 to 30 msec. The preset is the shortest.
        YAESUmenu(65).AvailableValue = "15, 20, 25, 30 msec"
        YAESUmenu(65).FactoryPreset = "15 msec"
        YAESUmenu(65).CatCmd = "065"

        ' Rows 66–73 are "MODE DATA", eight rows: input port and level, output band and level, VOX
        ' delay and gain, then two frequency offsets.
        YAESUmenu(66).Type = "MODE DATA"
        YAESUmenu(66).MenuItem = "Afsk mode input port"
        YAESUmenu(66).Description = "Selects the data input path to be used on the PKT mode" _
                     & vbCrLf & "dAtA: uses the data input line connected to pin 1 of the PACKET jack while using the PKT mode" _
                     & vbCrLf & "PC: This parameter is for future expansion"
        YAESUmenu(66).AvailableValue = "dAtA, PC"
        YAESUmenu(66).FactoryPreset = "dAtA"
        YAESUmenu(66).CatCmd = "066"

        YAESUmenu(67).Type = "MODE DATA"
        YAESUmenu(67).MenuItem = "Afsk mode input level"
        YAESUmenu(67).Description = "Sets the data input level from the TNC to the AFSK modulator"
        YAESUmenu(67).AvailableValue = "0 ~ 100"
        YAESUmenu(67).FactoryPreset = "50"
        YAESUmenu(67).CatCmd = "067"

        YAESUmenu(68).Type = "MODE DATA"
        YAESUmenu(68).MenuItem = "Afsk mode output band"
        YAESUmenu(68).Description = "Selects the receiver to be connected to the data output port (pin 4) of the PACKET jack"
        ' "nAin (Main)" names the Main receiver. Row 80 offers the same pair of choices for the
        ' RTTY jack.
        YAESUmenu(68).AvailableValue = "nAin (Main), Sub"
        YAESUmenu(68).FactoryPreset = "nAin (Main)"
        YAESUmenu(68).CatCmd = "068"

        YAESUmenu(69).Type = "MODE DATA"
        YAESUmenu(69).MenuItem = "Afsk mode output level"
        YAESUmenu(69).Description = "Sets the AFSK data output level at the output port (pin 4) of the PACKET jack"
        YAESUmenu(69).AvailableValue = "0 ~ 100"
        YAESUmenu(69).FactoryPreset = "50"
        YAESUmenu(69).CatCmd = "069"

        YAESUmenu(70).Type = "MODE DATA"
        YAESUmenu(70).MenuItem = "Data Vox delay time"
        YAESUmenu(70).Description = "Adjusts the VOX delay (receiver recovery) time on the PKT mode"
        ' No step is given for 30 ~ 3000 msec, so the number of settings cannot be worked out from
        ' this text.
        YAESUmenu(70).AvailableValue = "30 ~ 3000 msec"
        YAESUmenu(70).FactoryPreset = "300 msec"
        YAESUmenu(70).CatCmd = "070"

        YAESUmenu(71).Type = "MODE DATA"
        YAESUmenu(71).MenuItem = "Data Vox gain"
        YAESUmenu(71).Description = "Adjusts the VOX gain on the PKT mode"
        YAESUmenu(71).AvailableValue = "0 ~ 100"
        YAESUmenu(71).FactoryPreset = "50"
        YAESUmenu(71).CatCmd = "071"

        YAESUmenu(72).Type = "MODE DATA"
        YAESUmenu(72).MenuItem = "Packet frequency display offset"
        YAESUmenu(72).Description = "Sets the packet frequency display offset"
        ' −3000 to +3000 Hz in 10 Hz steps is 6000 / 10 + 1 = 601 settings. The carrier point on
        ' the next row uses the same range.
        YAESUmenu(72).AvailableValue = "–3000 Hz ~ +3000 Hz (10 Hz/step)"
        YAESUmenu(72).FactoryPreset = "0 Hz"
        YAESUmenu(72).CatCmd = "072"

        YAESUmenu(73).Type = "MODE DATA"
        YAESUmenu(73).MenuItem = "Packet carrier point frequency"
        YAESUmenu(73).Description = "Sets the carrier point during the SSB packet operation"
        YAESUmenu(73).AvailableValue = "–3000 Hz ~ +3000 Hz (10 Hz/step)"
        ' This preset has a note in brackets after it, so the value itself is only the leading
        ' "1000 Hz".
        YAESUmenu(73).FactoryPreset = "1000 Hz (typ cent freq for PSK31)"
        YAESUmenu(73).CatCmd = "073"

        ' Rows 74–77 are "MODE FM": mic gain, mic select, and the repeater shift for the 28 MHz
        ' and 50 MHz bands.
        YAESUmenu(74).Type = "MODE FM"
        YAESUmenu(74).MenuItem = "Mic gain"
        YAESUmenu(74).Description = "Sets the microphone gain for the FM mode" _
                     & vbCrLf & "Ur (VR): when this menu is set to Ur you may adjust the microphone gain using the front panel’s [MIC] knob."
        YAESUmenu(74).AvailableValue = "Ur (VR), 0 ~ 100"
        YAESUmenu(74).FactoryPreset = "50"
        YAESUmenu(74).CatCmd = "074"

        YAESUmenu(75).Type = "MODE FM"
        YAESUmenu(75).MenuItem = "Mic select"
        YAESUmenu(75).Description = "Selects the microphone to be used on the FM mode" _
                     & vbCrLf & "Frnt: selects the microphone connected to the front panel’s MIC jack while using the FM mode" _
                     & vbCrLf & "dAtA: selects the microphone connected to pin 1 of the PACKET Jack while using the FM mode" _
                     & vbCrLf & "PC: this parameter is for future expansion"
        YAESUmenu(75).AvailableValue = "Frnt (FRONT), dAtA, PC"
        YAESUmenu(75).FactoryPreset = "Frnt"
        YAESUmenu(75).CatCmd = "075"

        YAESUmenu(76).Type = "MODE FM"
        YAESUmenu(76).MenuItem = "28 MHz repeater shift"
        YAESUmenu(76).Description = "Sets the magnitude of the repeater shift on the 28 MHz band"
        ' 0 ~ 1000 kHz at 10 kHz per step is 101 settings; the 50 MHz row allows 0 ~ 4000, which
        ' is 401. The presets write "KHz" where the ranges write "kHz".
        YAESUmenu(76).AvailableValue = "0 ~ 1000 kHz (10 kHz/step)"
        YAESUmenu(76).FactoryPreset = "100 KHz"
        YAESUmenu(76).CatCmd = "076"

        YAESUmenu(77).Type = "MODE FM"
        YAESUmenu(77).MenuItem = "50 MHz repeater shift"
        YAESUmenu(77).Description = "Sets the magnitude of the repeater shift on the 50 MHz band"
        YAESUmenu(77).AvailableValue = "0 ~ 4000 kHz (10 kHz/step)"
        YAESUmenu(77).FactoryPreset = "1000 KHz"
        YAESUmenu(77).CatCmd = "077"

        ' Rows 78–83 are "MODE RTTY". Receive and transmit polarity reuse the "nor, rEU (REV)"
        ' pair from the paddle-wiring rows, with a different meaning here.
        YAESUmenu(78).Type = "MODE RTTY"
        YAESUmenu(78).MenuItem = "Rx polarity (mark/space)"
        YAESUmenu(78).Description = "Selects normal or reverse Mark/Space polarity for RTTY receive operation"
        YAESUmenu(78).AvailableValue = "nor, rEU (REV)"
        YAESUmenu(78).FactoryPreset = "nor"
        YAESUmenu(78).CatCmd = "078"

        YAESUmenu(79).Type = "MODE RTTY"
        YAESUmenu(79).MenuItem = "Tx polarity (mark/space)"
        YAESUmenu(79).Description = "Selects normal or reverse Mark/Space polarity for RTTY transmit operation"
        YAESUmenu(79).AvailableValue = "nor, rEU (REV)"
        YAESUmenu(79).FactoryPreset = "nor"
        YAESUmenu(79).CatCmd = "079"

        YAESUmenu(80).Type = "MODE RTTY"
        YAESUmenu(80).MenuItem = "Rtty data output band"
        YAESUmenu(80).Description = "Selects the receiver to be connected to the data output port (pin 1) of the RTTY jack"
        YAESUmenu(80).AvailableValue = "nAin (Main), Sub"
        YAESUmenu(80).FactoryPreset = "nAin"
        YAESUmenu(80).CatCmd = "080"

        YAESUmenu(81).Type = "MODE RTTY"
        YAESUmenu(81).MenuItem = "Output level"
        YAESUmenu(81).Description = "Sets the FSK RTTY data output level at the output port (pin 1) of the RTTY jack"
        YAESUmenu(81).AvailableValue = "0 ~ 100"
        YAESUmenu(81).FactoryPreset = "50"
        YAESUmenu(81).CatCmd = "081"

        YAESUmenu(82).Type = "MODE RTTY"
        YAESUmenu(82).MenuItem = "Shift frequency"
        YAESUmenu(82).Description = "Selects the frequency shift for FSK RTTY operation"
        ' Four shift widths. The preset 170 Hz is the narrowest and is listed first.
        YAESUmenu(82).AvailableValue = "170, 200, 425, 850 Hz"
        YAESUmenu(82).FactoryPreset = "170 Hz"
        YAESUmenu(82).CatCmd = "082"

        YAESUmenu(83).Type = "MODE RTTY"
        YAESUmenu(83).MenuItem = "Mark frequency"
        YAESUmenu(83).Description = "Selects the Mark tone for RTTY operation"
        ' Two mark tones. The preset is the higher one, 2125 Hz, which is the last entry of the
        ' list.
        YAESUmenu(83).AvailableValue = "1275, 2125 Hz"
        YAESUmenu(83).FactoryPreset = "2125 Hz"
        YAESUmenu(83).CatCmd = "083"

        ' Rows 84–89 are "MODE SSB": mic select, transmit passband, then four receive
        ' carrier-point trims, LSB and USB for each of VFO-A and VFO-B.
        YAESUmenu(84).Type = "MODE SSB"
        YAESUmenu(84).MenuItem = "Mic select"
        YAESUmenu(84).Description = "Selects the microphone to be used on the SSB modes (LSB and USB)" _
                     & vbCrLf & "Frnt: selects the microphone connected to the front panel’s MIC jack while using the SSB modes" _
                     & vbCrLf & "dAtA: selects the microphone connected to pin 1 of the PACKET Jack while using the SSB modes" _
                     & vbCrLf & "PC: this parameter is for future expansion"
        YAESUmenu(84).AvailableValue = "Frnt (FRONT), dAtA, PC"
        YAESUmenu(84).FactoryPreset = "Frnt"
        YAESUmenu(84).CatCmd = "084"

        YAESUmenu(85).Type = "MODE SSB"
        YAESUmenu(85).MenuItem = "TX BPF bandwidth"
        YAESUmenu(85).Description = "Selects the audio passband of the DSP modulator on the SSB mode"
        ' Each entry pairs a display code with its passband in Hz in brackets, e.g. "3-27
        ' (300-2700)". Entries are separated by ", ", but the codes and ranges themselves contain
        ' "-", so splitting on "-" would break them. The preset writes the code as "3.27".
        YAESUmenu(85).AvailableValue = "1-30 (50-3000), 1-29 (100-2900), 2-28 (200-2800), 3-27 (300-2700), 4-26 (400-2600), 3000 (3000WB)"
        YAESUmenu(85).FactoryPreset = "3.27 (300-2700 Hz)"
        YAESUmenu(85).CatCmd = "085"

        YAESUmenu(86).Type = "MODE SSB"
        YAESUmenu(86).MenuItem = "VFO-A LSB carrier point"
        YAESUmenu(86).Description = "Adjusts the receiver carrier point for the Main band's (VFO-A) LSB mode"
        ' −200 to +200 Hz in 10 Hz steps is 41 trims. The four carrier-point rows are identical
        ' apart from VFO and sideband.
        YAESUmenu(86).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        YAESUmenu(86).FactoryPreset = "0 Hz"
        YAESUmenu(86).CatCmd = "086"

        YAESUmenu(87).Type = "MODE SSB"
        YAESUmenu(87).MenuItem = "VFO-A USB carrier point"
        YAESUmenu(87).Description = "Adjusts the receiver carrier point for the Main band's (VFO-A) USB mode"
        YAESUmenu(87).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        YAESUmenu(87).FactoryPreset = "0 Hz"
        YAESUmenu(87).CatCmd = "087"

        YAESUmenu(88).Type = "MODE SSB"
        YAESUmenu(88).MenuItem = "VFO-B LSB carrier point"
        YAESUmenu(88).Description = "Adjusts the receiver carrier point for the Sub band's (VFO-B) LSB mode"
        YAESUmenu(88).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        YAESUmenu(88).FactoryPreset = "0 Hz"
        YAESUmenu(88).CatCmd = "088"

        YAESUmenu(89).Type = "MODE SSB"
        YAESUmenu(89).MenuItem = "VFO-B USB carrier point"
        YAESUmenu(89).Description = "Adjusts the receiver carrier point for the Sub band's (VFO-B) USB mode"
        YAESUmenu(89).AvailableValue = "–200 Hz ~ +200 Hz (10 Hz steps)"
        YAESUmenu(89).FactoryPreset = "0 Hz"
        YAESUmenu(89).CatCmd = "089"

        ' Rows 90–91 are "RX AUDIO". The AGC curve preset "Nor" is capitalised differently from
        ' the list entry "nor", so compare them without case.
        YAESUmenu(90).Type = "RX AUDIO"
        YAESUmenu(90).MenuItem = "AGC gain curve"
        YAESUmenu(90).Description = "Selects the gain curve of the AGC amplifier" _
                     & vbCrLf & "nor: the AGC output level will follow a linear response to the antenna input level, while AGC is activated" _
                     & vbCrLf & "SLP: the AGC output level will increase at 1/10 the rate of the antenna input level, while AGC is activated"
        YAESUmenu(90).AvailableValue = "nor (NORMAL), SLP (SLOPED)"
        YAESUmenu(90).FactoryPreset = "Nor"
        YAESUmenu(90).CatCmd = "090"

        YAESUmenu(91).Type = "RX AUDIO"
        YAESUmenu(91).MenuItem = "Headphone mode"
        ' Description spells the modes out (SEPARATE, COMBINE 1, COMBINE 2), while AvailableValue
        ' uses the short codes SEP, Con1, Con2 in the same order.
        YAESUmenu(91).Description = "Selects one of three audio mixing modes when using headphones during Dual Receive operation." _
                     & vbCrLf & "SEPARATE: audio from the Main receiver is heard only in the left ear, and Sub receiver audio solely in the right ear" _
                     & vbCrLf & "COMBINE 1: audio from both Main and Sub receivers can be heard in both ears, but Sub audio is attenuated in the left ear and Main audio is attenuated in the right ear." _
                     & vbCrLf & "COMBINE 2: audio from both Main and Sub receivers is combined and heard equally in both ears."
        YAESUmenu(91).AvailableValue = "SEP, Con1, Con2"
        YAESUmenu(91).FactoryPreset = "SEP"
        YAESUmenu(91).CatCmd = "091"

        ' Rows 92–106 are "RX DSP". After the contour and notch rows come four triples in the
        ' order CW, PSK, RTTY, SSB. Each triple is passband character, shape factor, then narrow
        ' bandwidth. The first two kinds repeat their AvailableValue text exactly in all four
        ' modes. The bandwidth lists differ: PSK and RTTY share a six-entry list, and CW and SSB
        ' each have twelve entries.
        YAESUmenu(92).Type = "RX DSP"
        YAESUmenu(92).MenuItem = "Contour gain"
        YAESUmenu(92).Description = "Adjusts the parametric equalizer gain of the Contour filter"
        ' No step is given. The range and the preset "–15 dB" both use the en dash as minus.
        YAESUmenu(92).AvailableValue = "–40 ~ +20 dB"
        YAESUmenu(92).FactoryPreset = "–15 dB"
        YAESUmenu(92).CatCmd = "092"

        YAESUmenu(93).Type = "RX DSP"
        YAESUmenu(93).MenuItem = "Contour width"
        YAESUmenu(93).Description = "Adjusts the Q-factor of the Contour filter"
        ' This range uses " - " between its bounds instead of "~". The preset 10 sits near the top
        ' of the 1 to 11 span.
        YAESUmenu(93).AvailableValue = "1 - 11"
        YAESUmenu(93).FactoryPreset = "10"
        YAESUmenu(93).CatCmd = "093"

        YAESUmenu(94).Type = "RX DSP"
        YAESUmenu(94).MenuItem = "IF notch width"
        YAESUmenu(94).Description = "Selects the bandwidth of the DSP NOTCH filter"
        ' Two notch widths. The preset repeats the list entry "uuid (Wide)" including its bracket.
        YAESUmenu(94).AvailableValue = "nArr (Narrow), uuid (Wide)"
        YAESUmenu(94).FactoryPreset = "uuid (Wide)"
        YAESUmenu(94).CatCmd = "094"

        YAESUmenu(95).Type = "RX DSP"
        YAESUmenu(95).MenuItem = "CW filter passband character"
        YAESUmenu(95).Description = "Selects the passband characteristics of the DSP filter for the CW mode" _
                     & vbCrLf & "SOFt: primary importance is attached to the amplitude of the filter factor" _
                     & vbCrLf & "ShAP: primary importance is attached to the phase of the filter factor"
        YAESUmenu(95).AvailableValue = "SOFt (SOFT), ShAP (SHARP)"
        YAESUmenu(95).FactoryPreset = "ShAP"
        YAESUmenu(95).CatCmd = "095"

        YAESUmenu(96).Type = "RX DSP"
        YAESUmenu(96).MenuItem = "CW filter shape factor"
        YAESUmenu(96).Description = "Selects the shape factor of the DSP filter for the CW mode"
        YAESUmenu(96).AvailableValue = "StP (STEEP), nEd (MEDIUM), GEnt (GENTLE)"
        YAESUmenu(96).FactoryPreset = "nEd (MEDIUM)"
        YAESUmenu(96).CatCmd = "096"

        YAESUmenu(97).Type = "RX DSP"
        YAESUmenu(97).MenuItem = "CW narrow filter bandwidth"
        YAESUmenu(97).Description = "Selects the passband of the DSP filter for the CW Narrow mode"
        ' Twelve bandwidths from 25 Hz to 2000 Hz. The preset 500 Hz is the seventh entry.
        YAESUmenu(97).AvailableValue = "25, 50, 100, 200, 300, 400, 500, 800, 1200, 1400, 1700, 2000 Hz"
        YAESUmenu(97).FactoryPreset = "500 Hz"
        YAESUmenu(97).CatCmd = "097"

        YAESUmenu(98).Type = "RX DSP"
        YAESUmenu(98).MenuItem = "PSK filter passband character"
        YAESUmenu(98).Description = "Selects the passband characteristics of the DSP filter for the PKT mode" _
                     & vbCrLf & "SOFt: primary importance is attached to the amplitude of the filter factor" _
                     & vbCrLf & "ShAP: primary importance is attached to the phase of the filter factor"
        YAESUmenu(98).AvailableValue = "SOFt (SOFT), ShAP (SHARP)"
        YAESUmenu(98).FactoryPreset = "ShAP"
        YAESUmenu(98).CatCmd = "098"

        YAESUmenu(99).Type = "RX DSP"
        YAESUmenu(99).MenuItem = "PSK filter shape factor"
        YAESUmenu(99).Description = "Selects the shape factor of the DSP filter for the PKT mode"
        YAESUmenu(99).AvailableValue = "StP (STEEP), nEd (MEDIUM), GEnt (GENTLE)"
        YAESUmenu(99).FactoryPreset = "nEd (MEDIUM)"
        YAESUmenu(99).CatCmd = "099"

        YAESUmenu(100).Type = "RX DSP"
        YAESUmenu(100).MenuItem = "PSK narrow filter bandwidth"
        YAESUmenu(100).Description = "Selects the passband of the DSP filter for the PKT Narrow mode"
        YAESUmenu(100).AvailableValue = "25, 50, 100, 200, 300, 400 Hz"
        YAESUmenu(100).FactoryPreset = "300 Hz"
        ' From row 100 the index already has three digits, so CatCmd needs no padding and equals
        ' the index as written.
        YAESUmenu(100).CatCmd = "100"

        YAESUmenu(101).Type = "RX DSP"
        YAESUmenu(101).MenuItem = "RTTY filter passband character"
        YAESUmenu(101).Description = "Selects the passband characteristics of the DSP filter for the RTTY mode" _
                     & vbCrLf & "SOFt: primary importance is attached to the amplitude of the filter factor" _
                     & vbCrLf & "ShAP: primary importance is attached to the phase of the filter factor"
        YAESUmenu(101).AvailableValue = "SOFt (SOFT), ShAP (SHARP)"
        YAESUmenu(101).FactoryPreset = "ShAP"
        YAESUmenu(101).CatCmd = "101"

        YAESUmenu(102).Type = "RX DSP"
        YAESUmenu(102).MenuItem = "RTTY filter shape factor"
        YAESUmenu(102).Description = "Selects the shape factor of the DSP filter for the RTTY mode"
        YAESUmenu(102).AvailableValue = "StP (STEEP), nEd (MEDIUM), GEnt (GENTLE)"
        YAESUmenu(102).FactoryPreset = "nEd (MEDIUM)"
        YAESUmenu(102).CatCmd = "102"

        YAESUmenu(103).Type = "RX DSP"
        YAESUmenu(103).MenuItem = "RTTY narrow filter bandwidth"
        YAESUmenu(103).Description = "Selects the passband of the DSP filter for the RTTY Narrow mode"
        YAESUmenu(103).AvailableValue = "25, 50, 100, 200, 300, 400 Hz"
        YAESUmenu(103).FactoryPreset = "300 Hz"
        YAESUmenu(103).CatCmd = "103"

        YAESUmenu(104).Type = "RX DSP"
        YAESUmenu(104).MenuItem = "SSB filter passband character"
        YAESUmenu(104).Description = "Selects the passband characteristics of the DSP filter for the SSB modes (LSB and USB)." _
                     & vbCrLf & "SOFt: primary importance is attached to the amplitude of the filter factor" _
                     & vbCrLf & "ShAP: primary importance is attached to the phase of the filter factor"
        YAESUmenu(104).AvailableValue = "SOFt (SOFT), ShAP (SHARP)"
        YAESUmenu(104).FactoryPreset = "ShAP"
        YAESUmenu(104).CatCmd = "104"

        YAESUmenu(105).Type = "RX DSP"
        YAESUmenu(105).MenuItem = "SSB filter shape factor"
        YAESUmenu(105).Description = "Selects the shape factor of the DSP filter for the SSB mode (LSB and USB)"
        YAESUmenu(105).AvailableValue = "StP (STEEP), nEd (MEDIUM), GEnt (GENTLE)"
        YAESUmenu(105).FactoryPreset = "nEd (MEDIUM)"
        YAESUmenu(105).CatCmd = "105"

        YAESUmenu(106).Type = "RX DSP"
        YAESUmenu(106).MenuItem = "SSB narrow filter bandwidth"
        YAESUmenu(106).Description = "Selects the passband of the DSP filter for the Narrow SSB mode"
        ' Twelve passbands from 200 to 2250 Hz, spaced 200 or 250 Hz apart at the low end and 150
        ' Hz apart from 1350 up. The preset 1800 Hz is the ninth entry.
        YAESUmenu(106).AvailableValue = "200, 400, 600, 850, 1100, 1350, 1500, 1650, 1800, 1950, 2100, 2250 Hz"
        YAESUmenu(106).FactoryPreset = "1800 Hz"
        YAESUmenu(106).CatCmd = "106"

        ' Rows 107–117 are "SCOPE", eleven rows, one per band from 1.8 MHz to 50 MHz. MenuItem
        ' names the band in MHz, and Description names it in metres. Each range is "start - end"
        ' in 1 kHz steps, with " - " rather than "~"; 1.800 - 1.999 MHz gives 200 start points.
        YAESUmenu(107).Type = "SCOPE"
        YAESUmenu(107).MenuItem = "Spectrum scope scan start frequency 1.8 MHz"
        YAESUmenu(107).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 160 m amateur band"
        YAESUmenu(107).AvailableValue = "1.800 - 1.999 MHz (1 kHz/step)"
        YAESUmenu(107).FactoryPreset = "1.800 MHz"
        YAESUmenu(107).CatCmd = "107"

        YAESUmenu(108).Type = "SCOPE"
        YAESUmenu(108).MenuItem = "Spectrum scope scan start frequency 3.5 MHz"
        YAESUmenu(108).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 80 m amateur band"
        YAESUmenu(108).AvailableValue = "3.500 - 3.999 MHz (1 kHz/step)"
        YAESUmenu(108).FactoryPreset = "3.500 MHz"
        YAESUmenu(108).CatCmd = "108"

        YAESUmenu(109).Type = "SCOPE"
        YAESUmenu(109).MenuItem = "Spectrum scope scan start frequency 5.0 MHz"
        YAESUmenu(109).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 60 m amateur band"
        YAESUmenu(109).AvailableValue = "5.250 - 5.499 MHz (1 kHz/step)"
        YAESUmenu(109).FactoryPreset = "5.250 MHz"
        YAESUmenu(109).CatCmd = "109"

        YAESUmenu(110).Type = "SCOPE"
        YAESUmenu(110).MenuItem = "Spectrum scope scan start frequency 7.0 MHz"
        YAESUmenu(110).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 40 m amateur band"
        YAESUmenu(110).AvailableValue = "7.000 - 7.299 MHz (1 kHz/step)"
        YAESUmenu(110).FactoryPreset = "7.000 MHz"
        YAESUmenu(110).CatCmd = "110"

        YAESUmenu(111).Type = "SCOPE"
        YAESUmenu(111).MenuItem = "Spectrum scope scan start frequency 10 MHz"
        YAESUmenu(111).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 30 m amateur band"
        ' This row writes "1 kHz steps" where its neighbours write "1 kHz/step", so a pattern
        ' match on the step text has to allow both forms.
        YAESUmenu(111).AvailableValue = "10.100 - 10.149 MHz (1 kHz steps)"
        YAESUmenu(111).FactoryPreset = "10.100 MHz"
        YAESUmenu(111).CatCmd = "111"

        YAESUmenu(112).Type = "SCOPE"
        YAESUmenu(112).MenuItem = "Spectrum scope scan start frequency 14 MHz"
        YAESUmenu(112).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 20 m amateur band"
        YAESUmenu(112).AvailableValue = "14.000 - 14.349 MHz (1 kHz/step)"
        YAESUmenu(112).FactoryPreset = "14.000 MHz"
        YAESUmenu(112).CatCmd = "112"

        YAESUmenu(113).Type = "SCOPE"
        YAESUmenu(113).MenuItem = "Spectrum scope scan start frequency 18 MHz"
        YAESUmenu(113).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 17 m amateur band"
        YAESUmenu(113).AvailableValue = "18.000 - 18.199 MHz (1 kHz/step)"
        ' The preset 18.068 MHz lies inside the range but is not its lower bound. The 24 MHz row
        ' does the same with 24.890. The other nine rows in this group preset the lower bound.
        YAESUmenu(113).FactoryPreset = "18.068 MHz"
        YAESUmenu(113).CatCmd = "113"

        YAESUmenu(114).Type = "SCOPE"
        YAESUmenu(114).MenuItem = "Spectrum scope scan start frequency 21 MHz"
        YAESUmenu(114).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 15 m amateur band"
        YAESUmenu(114).AvailableValue = "21.000 - 21.449 MHz (1 kHz/step)"
        YAESUmenu(114).FactoryPreset = "21.000 MHz"
        YAESUmenu(114).CatCmd = "114"

        YAESUmenu(115).Type = "SCOPE"
        YAESUmenu(115).MenuItem = "Spectrum scope scan start frequency 24 MHz"
        YAESUmenu(115).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 12 m amateur band"
        YAESUmenu(115).AvailableValue = "24.800 - 24.989 MHz (1 kHz/step)"
        YAESUmenu(115).FactoryPreset = "24.890 MHz"
        YAESUmenu(115).CatCmd = "115"

        YAESUmenu(116).Type = "SCOPE"
        YAESUmenu(116).MenuItem = "Spectrum scope scan start frequency 28 MHz"
        YAESUmenu(116).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 10 m amateur band"
        YAESUmenu(116).AvailableValue = "28.000 - 29.699 MHz (1 kHz/step)"
        YAESUmenu(116).FactoryPreset = "28.000 MHz"
        YAESUmenu(116).CatCmd = "116"

        YAESUmenu(117).Type = "SCOPE"
        YAESUmenu(117).MenuItem = "Spectrum scope scan start frequency 50 MHz"
        YAESUmenu(117).Description = "Selects the scan start frequency of the FIX mode Spectrum Scope while monitoring on the 6 m amateur band"
        YAESUmenu(117).AvailableValue = "50.000 - 53.999 MHz (1 kHz/step)"
        YAESUmenu(117).FactoryPreset = "50.000 MHz"
        YAESUmenu(117).CatCmd = "117"

        ' Rows 118–124 are "TUNING": main dial steps for SSB/CW/AM and for FM, the CW fine-tuning
        ' switch, the sub knob's MHz step, microphone key steps for AM and FM, and the band-skip
        ' row.
        YAESUmenu(118).Type = "TUNING"
        YAESUmenu(118).MenuItem = "Main tuning dial knob dialstep"
        YAESUmenu(118).Description = "Setting of the Main Tuning Dial knob’s tuning speed on the SSB, CW, and AM modes."
        YAESUmenu(118).AvailableValue = "1, 5, 10 Hz"
        YAESUmenu(118).FactoryPreset = "10 Hz"
        YAESUmenu(118).CatCmd = "118"

        YAESUmenu(119).Type = "TUNING"
        YAESUmenu(119).MenuItem = "Main tuning dial knob cw fine tuning"
        YAESUmenu(119).Description = "Enabling/disabling of the Fine tuning speed in the CW mode." _
                     & vbCrLf & "EnA: tuning in 1 Hz steps on the CW mode" _
                     & vbCrLf & "diS: tuning according to the steps determined via menu item 116 tun DIALSTEP"
        YAESUmenu(119).AvailableValue = "EnA (ENABLE), diS (DISABLE)"
        YAESUmenu(119).FactoryPreset = "diS (DISABLE)"
        YAESUmenu(119).CatCmd = "119"

        YAESUmenu(120).Type = "TUNING"
        YAESUmenu(120).MenuItem = "Sub VFO-B knob MHz step"
        YAESUmenu(120).Description = "Selects the tuning steps for the [SUB VFO-B] knob when the [MHz] button is pressed."
        YAESUmenu(120).AvailableValue = "1 MHz, 0.1 MHz"
        YAESUmenu(120).FactoryPreset = "1 MHz"
        YAESUmenu(120).CatCmd = "120"

        YAESUmenu(121).Type = "TUNING"
        YAESUmenu(121).MenuItem = "Microphone [UP]/[DOWN] key AM step"
        YAESUmenu(121).Description = "Selects the tuning steps for the microphone’s [UP]/[DWN] keys in the AM mode."
        ' Five AM steps; the preset 5 kHz is the second. The FM row lists its own five, from 5 to
        ' 25 kHz.
        YAESUmenu(121).AvailableValue = "2.5, 5, 9, 10, 12.5 kHz"
        YAESUmenu(121).FactoryPreset = "5 kHz"
        YAESUmenu(121).CatCmd = "121"

        YAESUmenu(122).Type = "TUNING"
        YAESUmenu(122).MenuItem = "Microphone [UP]/[DOWN] key FM step"
        YAESUmenu(122).Description = "Selects the tuning steps for the microphone’s [UP]/[DWN] keys in the FM mode"
        YAESUmenu(122).AvailableValue = "5, 6.25, 10, 12.5, 25 kHz"
        YAESUmenu(122).FactoryPreset = "5 KHz"
        YAESUmenu(122).CatCmd = "122"

        YAESUmenu(123).Type = "TUNING"
        YAESUmenu(123).MenuItem = "Main tuning dial knob dialstep FM mode"
        YAESUmenu(123).Description = "Setting of the Main Tuning Dial knob’s tuning speed in the FM mode."
        YAESUmenu(123).AvailableValue = "10, 100 Hz per step"
        YAESUmenu(123).FactoryPreset = "100 Hz per step"
        YAESUmenu(123).CatCmd = "123"

        YAESUmenu(124).Type = "TUNING"
        YAESUmenu(124).MenuItem = "My Band select"
        YAESUmenu(124).Description = "Programs a band to be skipped while selecting bands using the [SUB VFO-B] knob."
        YAESUmenu(124).AvailableValue = "1.8 ~ 50, GE, AU"
        ' The preset is the single character "-" rather than a value from the list "1.8 ~ 50, GE,
        ' AU". Row 143 uses the same "-" in both value fields.
        YAESUmenu(124).FactoryPreset = "-"
        YAESUmenu(124).CatCmd = "124"

        ' Rows 125–142 are "TX AUDIO": two sets of nine rows, 125–133 for normal transmit and
        ' 134–142 for when the speech processor is active. Each set has low, middle and high
        ' ranges, each a triple of centre frequency, gain and Q. So CatCmd = 125 + 9 × set + 3 ×
        ' range + parameter, all counted from 0. For example, processor set 1, middle range 1,
        ' gain 1 gives 125 + 9 + 3 + 1 = 138, which is the row with CatCmd "138".
        YAESUmenu(125).Type = "TX AUDIO"
        YAESUmenu(125).MenuItem = "Mic equalizer center frequency low range"
        YAESUmenu(125).Description = "Selects the center frequency of the lower range for the parametric microphone equalizer" _
                     & vbCrLf & "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." _
                     & vbCrLf & "100 ~ 700: center frequencies of 100 Hz ~ 700 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 124 and 125"
        ' OFF or 100 ~ 700 Hz in 100 Hz steps: seven frequencies plus OFF. The other
        ' centre-frequency rows separate OFF with "/" instead of ", ", and their spans give 9
        ' (700–1500) and 18 (1500–3200) frequencies.
        YAESUmenu(125).AvailableValue = "OFF, 100 ~ 700 Hz (100 Hz/step)"
        YAESUmenu(125).FactoryPreset = "OFF"
        YAESUmenu(125).CatCmd = "125"

        YAESUmenu(126).Type = "TX AUDIO"
        YAESUmenu(126).MenuItem = "Mic equalizer gain low range"
        YAESUmenu(126).Description = "Adjusts the equalizer gain of the low range of the parametric microphone equalizer."
        ' All six gain rows in this group share the range –20 ~ +10 (en dash) and the preset +5.
        ' No step is given.
        YAESUmenu(126).AvailableValue = "–20 ~ +10"
        YAESUmenu(126).FactoryPreset = "+5"
        YAESUmenu(126).CatCmd = "126"

        YAESUmenu(127).Type = "TX AUDIO"
        YAESUmenu(127).MenuItem = "Mic equalizer bandwidth low range"
        YAESUmenu(127).Description = "Adjusts the Q-factor of the low range of the parametric microphone equalizer."
        ' All six Q-factor rows share 1 ~ 10 with the preset 10, the top of the range.
        YAESUmenu(127).AvailableValue = "1 ~ 10"
        YAESUmenu(127).FactoryPreset = "10"
        YAESUmenu(127).CatCmd = "127"

        YAESUmenu(128).Type = "TX AUDIO"
        YAESUmenu(128).MenuItem = "Mic equalizer center frequency middle range"
        YAESUmenu(128).Description = "Selects the center frequency of the mid range for the parametric microphone equalizer" _
                     & vbCrLf & "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." _
                     & vbCrLf & "700 ~ 1500: center frequencies of 700 Hz ~ 1500 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 127 and 128"
        YAESUmenu(128).AvailableValue = "OFF/700 ~ 1500 Hz (100 Hz/step)"
        YAESUmenu(128).FactoryPreset = "OFF"
        YAESUmenu(128).CatCmd = "128"

        YAESUmenu(129).Type = "TX AUDIO"
        YAESUmenu(129).MenuItem = "Mic equalizer gain middle range"
        YAESUmenu(129).Description = "Adjusts the equalizer gain of the mid range of the parametric microphone equalizer."
        YAESUmenu(129).AvailableValue = "–20 ~ +10"
        YAESUmenu(129).FactoryPreset = "+5"
        YAESUmenu(129).CatCmd = "129"

        YAESUmenu(130).Type = "TX AUDIO"
        YAESUmenu(130).MenuItem = "Mic equalizer bandwidth middle range"
        YAESUmenu(130).Description = "Adjusts the Q-factor of the mid range of the parametric microphone equalizer."
        YAESUmenu(130).AvailableValue = "1 ~ 10"
        YAESUmenu(130).FactoryPreset = "10"
        YAESUmenu(130).CatCmd = "130"

        YAESUmenu(131).Type = "TX AUDIO"
        YAESUmenu(131).MenuItem = "Mic equalizer center frequency higher range"
        YAESUmenu(131).Description = "Selects the center frequency of the high range for the parametric microphone equalizer" _
                     & vbCrLf & "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." _
                     & vbCrLf & "1500 ~ 3200: center frequencies of 1500 Hz ~ 3200 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 130 and 131"
        YAESUmenu(131).AvailableValue = "OFF/1500 ~ 3200 Hz (100 Hz/step)"
        YAESUmenu(131).FactoryPreset = "OFF"
        YAESUmenu(131).CatCmd = "131"

        YAESUmenu(132).Type = "TX AUDIO"
        YAESUmenu(132).MenuItem = "Mic equalizer gain high range"
        YAESUmenu(132).Description = "Adjusts the equalizer gain of the high range of the parametric microphone equalizer."
        YAESUmenu(132).AvailableValue = "–20 ~ +10"
        YAESUmenu(132).FactoryPreset = "+5"
        YAESUmenu(132).CatCmd = "132"

        YAESUmenu(133).Type = "TX AUDIO"
        YAESUmenu(133).MenuItem = "Mic equalizer bandwidth high range"
        YAESUmenu(133).Description = "Adjusts the Q-factor of the high range of the parametric microphone equalizer."
        YAESUmenu(133).AvailableValue = "1 ~ 10"
        YAESUmenu(133).FactoryPreset = "10"
        YAESUmenu(133).CatCmd = "133"

        ' The MenuItem text of rows 134–142 repeats that of rows 125–133 exactly. Within this
        ' group, only Description, which adds "when the speech processor is activated", and CatCmd
        ' tell the two sets apart.
        YAESUmenu(134).Type = "TX AUDIO"
        YAESUmenu(134).MenuItem = "Mic equalizer center frequency low range"
        YAESUmenu(134).Description = "Selects the center frequency of the lower range for the parametric microphone equalizer when the speech processor is activated" _
                     & vbCrLf & "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." _
                     & vbCrLf & "100 ~ 700: center frequencies of 100 Hz ~ 700 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 133 and 134"
        YAESUmenu(134).AvailableValue = "OFF/100 ~ 700 Hz (100 Hz/step)"
        YAESUmenu(134).FactoryPreset = "OFF"
        YAESUmenu(134).CatCmd = "134"

        YAESUmenu(135).Type = "TX AUDIO"
        YAESUmenu(135).MenuItem = "Mic equalizer gain low range"
        YAESUmenu(135).Description = "Adjusts the equalizer gain of the low range of the parametric microphone equalizer when the speech processor is activated."
        YAESUmenu(135).AvailableValue = "–20 ~ +10"
        YAESUmenu(135).FactoryPreset = "+5"
        YAESUmenu(135).CatCmd = "135"

        YAESUmenu(136).Type = "TX AUDIO"
        YAESUmenu(136).MenuItem = "Mic equalizer bandwidth low range"
        YAESUmenu(136).Description = "Adjusts the Q-factor of the low range of the parametric microphone equalizer when the speech processor is activated."
        YAESUmenu(136).AvailableValue = "1 ~ 10"
        YAESUmenu(136).FactoryPreset = "10"
        YAESUmenu(136).CatCmd = "136"

        YAESUmenu(137).Type = "TX AUDIO"
        YAESUmenu(137).MenuItem = "Mic equalizer center frequency middle range"
        YAESUmenu(137).Description = "Selects the center frequency of the mid range for the parametric microphone equalizer when the speech processor is activated" _
                     & vbCrLf & "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." _
                     & vbCrLf & "700 ~ 1500: center frequencies of 700 Hz ~ 1500 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 136 and 137"
        YAESUmenu(137).AvailableValue = "OFF/700 ~ 1500 Hz (100 Hz/step)"
        YAESUmenu(137).FactoryPreset = "OFF"
        YAESUmenu(137).CatCmd = "137"

        YAESUmenu(138).Type = "TX AUDIO"
        YAESUmenu(138).MenuItem = "Mic equalizer gain middle range"
        YAESUmenu(138).Description = "Adjusts the equalizer gain of the mid range of the parametric microphone equalizer when the speech processor is activated."
        YAESUmenu(138).AvailableValue = "–20 ~ +10"
        YAESUmenu(138).FactoryPreset = "+5"
        YAESUmenu(138).CatCmd = "138"

        YAESUmenu(139).Type = "TX AUDIO"
        YAESUmenu(139).MenuItem = "Mic equalizer bandwidth middle range"
        YAESUmenu(139).Description = "Adjusts the Q-factor of the mid range of the parametric microphone equalizer when the speech processor is activated."
        YAESUmenu(139).AvailableValue = "1 ~ 10"
        YAESUmenu(139).FactoryPreset = "10"
        YAESUmenu(139).CatCmd = "139"

        YAESUmenu(140).Type = "TX AUDIO"
        YAESUmenu(140).MenuItem = "Mic equalizer center frequency higher range"
        YAESUmenu(140).Description = "Selects the center frequency of the high range for the parametric microphone equalizer when the speech processor is activated" _
                     & vbCrLf & "OFF: the equalizer gain and Q-factor are set to factory defaults (flat)." _
                     & vbCrLf & "1500 ~ 3200: center frequencies of 1500 Hz ~ 3200 Hz You may adjust the equalizer gain and Qfactor at this selected audio frequency via menu items 139 and 140"
        YAESUmenu(140).AvailableValue = "OFF/1500 ~ 3200 Hz (100 Hz/step)"
        YAESUmenu(140).FactoryPreset = "OFF"
        YAESUmenu(140).CatCmd = "140"

        YAESUmenu(141).Type = "TX AUDIO"
        YAESUmenu(141).MenuItem = "Mic equalizer gain high range"
        YAESUmenu(141).Description = "Adjusts the equalizer gain of the high range of the parametric microphone equalizer when the speech processor is activated."
        YAESUmenu(141).AvailableValue = "–20 ~ +10"
        YAESUmenu(141).FactoryPreset = "+5"
        YAESUmenu(141).CatCmd = "141"

        YAESUmenu(142).Type = "TX AUDIO"
        YAESUmenu(142).MenuItem = "Mic equalizer bandwidth high range"
        YAESUmenu(142).Description = "Adjusts the Q-factor of the high range of the parametric microphone equalizer when the speech processor is activated."
        YAESUmenu(142).AvailableValue = "1 ~ 10"
        YAESUmenu(142).FactoryPreset = "10"
        YAESUmenu(142).CatCmd = "142"

        ' Rows 143–149 are "TX GENERAL", the last group in the numbered block.
        YAESUmenu(143).Type = "TX GENERAL"
        YAESUmenu(143).MenuItem = "BIAS"
        ' Row 143 is still written, so rows after it keep the index-equals-menu-number alignment
        ' even though this setting has no usable values. "-" fills both value fields.
        YAESUmenu(143).Description = "This Menu item does not work. Please do not change this setting !"
        YAESUmenu(143).AvailableValue = "-"
        YAESUmenu(143).FactoryPreset = "-"
        YAESUmenu(143).CatCmd = "143"

        YAESUmenu(144).Type = "TX GENERAL"
        YAESUmenu(144).MenuItem = "Maximum output power limit"
        YAESUmenu(144).Description = "Selects a maximum output power limit"
        ' Only CurrentRtx values equal to one of the two literals in this test select the 200 W
        ' lists. Any other value falls to the Else branch, including an empty string or Nothing,
        ' which VB's = treats as "". The Or evaluates both comparisons, which is harmless here
        ' because neither has side effects.
        If CurrentRtx = "FT 2000D" Or CurrentRtx = "FT 2000D PEP" Then
            ' Both lists have four entries, and the preset is the largest of each. Switching
            ' CurrentRtx changes the top power from 100 W to 200 W while the list stays four
            ' entries long.
            YAESUmenu(144).AvailableValue = "20, 50, 100, 200 W"
            YAESUmenu(144).FactoryPreset = "200 W"
        Else
            YAESUmenu(144).AvailableValue = "10, 20, 50, 100 W"
            YAESUmenu(144).FactoryPreset = "100 W"
        End If
        ' CatCmd is set outside the If, so it is "144" in both branches; only the two value fields
        ' depend on the model.
        YAESUmenu(144).CatCmd = "144"

        YAESUmenu(145).Type = "TX GENERAL"
        YAESUmenu(145).MenuItem = "RF power knob function"
        YAESUmenu(145).Description = "Configures the [RF PWR] knob" _
                     & vbCrLf & "ALL: the [RF PWR] knob is enabled on all modes" _
                     & vbCrLf & "CAr: the [RF PWR] knob is enabled in all modes except SSB. In this configuration, the SSB output power will be set to maximum, regardless of the [RF PWR] knob’s position"
        YAESUmenu(145).AvailableValue = "ALL, CAr"
        YAESUmenu(145).FactoryPreset = "ALL"
        YAESUmenu(145).CatCmd = "145"

        YAESUmenu(146).Type = "TX GENERAL"
        YAESUmenu(146).MenuItem = "TX groung jack"
        YAESUmenu(146).Description = "Enables/Disables the TX GND jack on the rear panel"
        YAESUmenu(146).AvailableValue = "EnA (ENABLE), diS (DISABLE)"
        YAESUmenu(146).FactoryPreset = "diS (DISABLE)"
        YAESUmenu(146).CatCmd = "146"

        YAESUmenu(147).Type = "TX GENERAL"
        YAESUmenu(147).MenuItem = "Tuner driveing power"
        YAESUmenu(147).Description = "Selects a maximum output power limit for driving the input circuit of an external linear RF amplifier while tuning (while using the Remote Control function of the linear RF amplifier)."
        ' Same test and same two lists as row 144, written out again rather than shared. A model
        ' name added to one condition has to be added to the other as well, or rows 144 and 147
        ' will disagree.
        If CurrentRtx = "FT 2000D" Or CurrentRtx = "FT 2000D PEP" Then
            YAESUmenu(147).AvailableValue = "20, 50, 100, 200 W"
            YAESUmenu(147).FactoryPreset = "200 W"
        Else
            YAESUmenu(147).AvailableValue = "10, 20, 50, 100 W"
            YAESUmenu(147).FactoryPreset = "100 W"
        End If
        YAESUmenu(147).CatCmd = "147"

        YAESUmenu(148).Type = "TX GENERAL"
        YAESUmenu(148).MenuItem = "VOX operation"
        YAESUmenu(148).Description = "Selects the audio input source for triggering TX during VOX operation" _
                     & vbCrLf & "nic (MIC): The VOX function will be activated by microphone audio input." _
                     & vbCrLf & "dAtA (DATA): The VOX function will be activated by data audio input."
        YAESUmenu(148).AvailableValue = "mic (MIC), dAtA (DATA)"
        ' The preset "mic" matches the first list entry without its bracket.
        YAESUmenu(148).FactoryPreset = "mic"
        YAESUmenu(148).CatCmd = "148"

        YAESUmenu(149).Type = "TX GENERAL"
        YAESUmenu(149).MenuItem = "Emergency channel"
        ' Three lines: what the setting enables, where the channel appears among the memory
        ' channels, and the restriction on its use.
        YAESUmenu(149).Description = "Enables Tx/Rx operation on the Alaska Emergency Channel, 5167.5 kHz." _
                     & vbCrLf & "When this Menu Item is set to ENABLE, the spot frequency of 5167.5 kHz will be enabled. The Alaska Emergency Channel will be found between the Memory channels(P-1 And 01 (or 1-01)" _
                     & vbCrLf & "The use of this frequency is restricted to stations operating in or near Alaska, and only for emergency purposes (never for routine operations)."
        YAESUmenu(149).AvailableValue = "EnA (ENABLE), diS (DISABLE)"
        YAESUmenu(149).FactoryPreset = "diS (DISABLE)"
        YAESUmenu(149).CatCmd = "149"

        ' The numbered block stops at 149, and this block starts at 160, so slots 150–159 receive
        ' nothing here. Rows 160–230 all have Type "PANEL" and, going by MenuItem, describe
        ' front-panel controls. Their fields carry different kinds of content from the numbered
        ' rows, as the next lines show.
        YAESUmenu(160).Type = "PANEL"
        YAESUmenu(160).MenuItem = "Antenna tuner"
        ' In PANEL rows, Description is not help text but the command layout: the two-letter code,
        ' then one token per character position (P1, P2 and so on). "AC P1 P2 P3" is AC plus three
        ' single characters, matching the five-character preset "AC000".
        YAESUmenu(160).Description = "AC P1 P2 P3"
        ' AvailableValue is the empty string in all PANEL rows, so no range text is kept for rows
        ' 160–230.
        YAESUmenu(160).AvailableValue = ""
        ' FactoryPreset in PANEL rows is a whole command string: the letters followed by all
        ' parameter characters, laid out as Description shows.
        YAESUmenu(160).FactoryPreset = "AC000"
        ' CatCmd is the leading part of FactoryPreset, here only "AC", and the rest of the preset,
        ' "000", is the value. In each PANEL row of this method, CatCmd is a prefix of
        ' FactoryPreset.
        YAESUmenu(160).CatCmd = "AC"

        YAESUmenu(161).Type = "PANEL"
        YAESUmenu(161).MenuItem = "AF gain main"
        YAESUmenu(161).Description = "AG P1 P2 P2 P2"
        YAESUmenu(161).AvailableValue = ""
        YAESUmenu(161).FactoryPreset = "AG0010"
        ' Where the first parameter picks a receiver or sub-function, CatCmd includes it. "AG P1
        ' P2 P2 P2" with preset "AG0010" splits into AG, P1 = "0" and a three-digit P2 = "010".
        ' CatCmd "AG0" covers the code and P1, leaving "010" as the value.
        YAESUmenu(161).CatCmd = "AG0"

        YAESUmenu(162).Type = "PANEL"
        YAESUmenu(162).MenuItem = "AF gain sub"
        YAESUmenu(162).Description = "AG P1 P2 P2 P2"
        YAESUmenu(162).AvailableValue = ""
        YAESUmenu(162).FactoryPreset = "AG1000"
        ' Main/Sub pairs in this block follow one rule: the digit after the two letters is 0 for
        ' the Main row and 1 for the Sub row. This holds for AG, CN, CT, GT, NA, NB, NL, OS, RG
        ' and SQ, and MD0/MD1 split Mode A and Mode B the same way.
        YAESUmenu(162).CatCmd = "AG1"

        YAESUmenu(163).Type = "PANEL"
        YAESUmenu(163).MenuItem = "Antenna number"
        ' "AN P1 P2 P2" is AN, P1 "0", then two characters of P2, "10"; CatCmd "AN0" leaves "10"
        ' as the value.
        YAESUmenu(163).Description = "AN P1 P2 P2"
        YAESUmenu(163).AvailableValue = ""
        YAESUmenu(163).FactoryPreset = "AN010"
        YAESUmenu(163).CatCmd = "AN0"

        YAESUmenu(164).Type = "PANEL"
        YAESUmenu(164).MenuItem = "Auto Notch"
        YAESUmenu(164).Description = "BC P1 P2"
        YAESUmenu(164).AvailableValue = ""
        YAESUmenu(164).FactoryPreset = "BC00"
        YAESUmenu(164).CatCmd = "BC0"

        YAESUmenu(165).Type = "PANEL"
        YAESUmenu(165).MenuItem = "Break in"
        YAESUmenu(165).Description = "BI P1"
        YAESUmenu(165).AvailableValue = ""
        YAESUmenu(165).FactoryPreset = "BI0"
        YAESUmenu(165).CatCmd = "BI"

        YAESUmenu(166).Type = "PANEL"
        YAESUmenu(166).MenuItem = "Manual notch on off"
        YAESUmenu(166).Description = "BP P1 P2 P3 P3 P3"
        YAESUmenu(166).AvailableValue = ""
        YAESUmenu(166).FactoryPreset = "BP00000"
        ' Two rows can share the letters and P1 and differ in P2. "BP00" is the on/off row and
        ' "BP01" the level row, so CatCmd is four characters here, and the value after it is the
        ' three-character P3: "000" here, "200" in row 167. CO00/CO01 split the same way with a
        ' two-character P3, while ML0/ML1 split on P1.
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
        YAESUmenu(170).Description = "CO P1 P2 P3 P3"
        YAESUmenu(170).AvailableValue = ""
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
        YAESUmenu(172).FactoryPreset = "CS0"
        YAESUmenu(172).CatCmd = "CS"

        YAESUmenu(173).Type = "PANEL"
        YAESUmenu(173).MenuItem = "CTCSS enc main"
        YAESUmenu(173).Description = "CT P1 P2"
        YAESUmenu(173).AvailableValue = ""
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
        ' Repeated tokens are consecutive characters of one field. "DA P1 P1 P2 P2" is two digits
        ' each, so "DA0407" reads as P1 = "04" and P2 = "07". These agree with the presets of rows
        ' 9 and 8 (4 and 7). CatCmd is only "DA", so both fields form the value.
        YAESUmenu(175).Description = "DA P1 P1 P2 P2"
        YAESUmenu(175).AvailableValue = ""
        YAESUmenu(175).FactoryPreset = "DA0407"
        YAESUmenu(175).CatCmd = "DA"

        YAESUmenu(176).Type = "PANEL"
        YAESUmenu(176).MenuItem = "Dim switch"
        YAESUmenu(176).Description = "DS P1"
        YAESUmenu(176).AvailableValue = ""
        YAESUmenu(176).FactoryPreset = "DS0"
        YAESUmenu(176).CatCmd = "DS"

        YAESUmenu(177).Type = "PANEL"
        YAESUmenu(177).MenuItem = "Freq VFO A"
        ' Eight P1 tokens mean eight digits: "FA07000000" is FA followed by "07000000", and CatCmd
        ' "FA" leaves all eight as the value. Row 178 repeats this for "FB" with the same default.
        YAESUmenu(177).Description = "FA P1 P1 P1 P1 P1 P1 P1 P1"
        YAESUmenu(177).AvailableValue = ""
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
        YAESUmenu(179).FactoryPreset = "FR0"
        YAESUmenu(179).CatCmd = "FR"

        YAESUmenu(180).Type = "PANEL"
        YAESUmenu(180).MenuItem = "Fast step"
        YAESUmenu(180).Description = "FS P1"
        YAESUmenu(180).AvailableValue = ""
        YAESUmenu(180).FactoryPreset = "FS0"
        YAESUmenu(180).CatCmd = "FS"

        YAESUmenu(181).Type = "PANEL"
        YAESUmenu(181).MenuItem = "AGC function Main"
        YAESUmenu(181).Description = "GT P1 P2"
        YAESUmenu(181).AvailableValue = ""
        ' "GT P1 P2": the preset "GT06" is GT, P1 "0" for Main, P2 "6". The Sub row gives "GT16".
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
        YAESUmenu(183).Description = "IS P1 +- P2 P2 P2 P2"
        YAESUmenu(183).AvailableValue = ""
        ' The "+-" token is a sign character between P1 and the four-digit P2. "IS0+0000" is IS,
        ' P1 "0", sign "+", then P2 "0000". CatCmd "IS0" ends before the sign, so the value part
        ' "+0000" starts with it.
        YAESUmenu(183).FactoryPreset = "IS0+0000"
        YAESUmenu(183).CatCmd = "IS0"

        YAESUmenu(184).Type = "PANEL"
        YAESUmenu(184).MenuItem = "KEYER memory 1"
        ' The keyer memory rows have a variable-length P2, shown as "P2P2P2P2P2P2P2..". Their
        ' presets are the code and register digit followed by "}" alone, e.g. "KM1}". Rows 184–188
        ' differ only in the register digit 1 to 5, which CatCmd includes.
        YAESUmenu(184).Description = "KM P1 P2P2P2P2P2P2P2.."
        YAESUmenu(184).AvailableValue = ""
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
        ' "KP P1 P1" is two digits, so the preset "KP08" carries the value "08" after CatCmd "KP".
        YAESUmenu(189).FactoryPreset = "KP08"
        YAESUmenu(189).CatCmd = "KP"

        YAESUmenu(190).Type = "PANEL"
        YAESUmenu(190).MenuItem = "Keyer on off"
        YAESUmenu(190).Description = "KR P1"
        YAESUmenu(190).AvailableValue = ""
        YAESUmenu(190).FactoryPreset = "KR0"
        YAESUmenu(190).CatCmd = "KR"

        YAESUmenu(191).Type = "PANEL"
        YAESUmenu(191).MenuItem = "Keyer speer"
        YAESUmenu(191).Description = "KS P1 P1 P1"
        YAESUmenu(191).AvailableValue = ""
        ' Three digits after the code: "KS020" is KS plus "020", and CatCmd "KS" keeps all three
        ' as the value.
        YAESUmenu(191).FactoryPreset = "KS020"
        YAESUmenu(191).CatCmd = "KS"

        YAESUmenu(192).Type = "PANEL"
        YAESUmenu(192).MenuItem = "Lock"
        YAESUmenu(192).Description = "LK P1"
        YAESUmenu(192).AvailableValue = ""
        YAESUmenu(192).FactoryPreset = "LK0"
        YAESUmenu(192).CatCmd = "LK"

        YAESUmenu(193).Type = "PANEL"
        YAESUmenu(193).MenuItem = "Mode A"
        YAESUmenu(193).Description = "MD P1 P2"
        YAESUmenu(193).AvailableValue = ""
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
        ' "MG P1 P1 P2" gives three characters after MG, "060" in the preset. CatCmd is only "MG",
        ' so all three belong to the value.
        YAESUmenu(195).FactoryPreset = "MG060"
        YAESUmenu(195).CatCmd = "MG"

        YAESUmenu(196).Type = "PANEL"
        YAESUmenu(196).MenuItem = "Monotor on off"
        YAESUmenu(196).Description = "ML P1 P2 P2 P2"
        YAESUmenu(196).AvailableValue = ""
        YAESUmenu(196).FactoryPreset = "ML0000"
        YAESUmenu(196).CatCmd = "ML0"

        YAESUmenu(197).Type = "PANEL"
        YAESUmenu(197).MenuItem = "Monitor level"
        YAESUmenu(197).Description = "ML P1 P2 P2 P2"
        YAESUmenu(197).AvailableValue = ""
        YAESUmenu(197).FactoryPreset = "ML1000"
        YAESUmenu(197).CatCmd = "ML1"

        YAESUmenu(198).Type = "PANEL"
        YAESUmenu(198).MenuItem = "Meter switch"
        YAESUmenu(198).Description = "MS P1"
        YAESUmenu(198).AvailableValue = ""
        ' "MS P1" with preset "MS2" has a one-digit value that is not 0, unlike most single-digit
        ' PANEL presets.
        YAESUmenu(198).FactoryPreset = "MS2"
        YAESUmenu(198).CatCmd = "MS"

        YAESUmenu(199).Type = "PANEL"
        YAESUmenu(199).MenuItem = "Mox set"
        YAESUmenu(199).Description = "MX P1"
        YAESUmenu(199).AvailableValue = ""
        YAESUmenu(199).FactoryPreset = "MX0"
        YAESUmenu(199).CatCmd = "MX"

        YAESUmenu(200).Type = "PANEL"
        YAESUmenu(200).MenuItem = "Narrow Main"
        YAESUmenu(200).Description = "NA P1 P2"
        YAESUmenu(200).AvailableValue = ""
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
        YAESUmenu(206).FactoryPreset = "NR00"
        YAESUmenu(206).CatCmd = "NR0"

        YAESUmenu(207).Type = "PANEL"
        YAESUmenu(207).MenuItem = "OFFset rpt main"
        YAESUmenu(207).Description = "OS P1 P2"
        YAESUmenu(207).AvailableValue = ""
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
        YAESUmenu(209).FactoryPreset = "PA01"
        YAESUmenu(209).CatCmd = "PA0"

        YAESUmenu(210).Type = "PANEL"
        YAESUmenu(210).MenuItem = "Power control"
        YAESUmenu(210).Description = "PC P1 P1 P1"
        YAESUmenu(210).AvailableValue = ""
        ' "PC P1 P1 P1" is three digits, so "PC127" carries "127" after CatCmd "PC".
        YAESUmenu(210).FactoryPreset = "PC127"
        YAESUmenu(210).CatCmd = "PC"

        YAESUmenu(211).Type = "PANEL"
        YAESUmenu(211).MenuItem = "Speech proc lvl"
        YAESUmenu(211).Description = "PL P1 P1 P1"
        YAESUmenu(211).AvailableValue = ""
        YAESUmenu(211).FactoryPreset = "PL000"
        YAESUmenu(211).CatCmd = "PL"

        YAESUmenu(212).Type = "PANEL"
        YAESUmenu(212).MenuItem = "Speech proc on off"
        YAESUmenu(212).Description = "PR P1"
        YAESUmenu(212).AvailableValue = ""
        YAESUmenu(212).FactoryPreset = "PR0"
        YAESUmenu(212).CatCmd = "PR"

        YAESUmenu(213).Type = "PANEL"
        YAESUmenu(213).MenuItem = "RF attenuator"
        YAESUmenu(213).Description = "RA P1 P2"
        YAESUmenu(213).AvailableValue = ""
        YAESUmenu(213).FactoryPreset = "RA00"
        YAESUmenu(213).CatCmd = "RA0"

        YAESUmenu(214).Type = "PANEL"
        YAESUmenu(214).MenuItem = "Roofing"
        YAESUmenu(214).Description = "RF P1 P2"
        YAESUmenu(214).AvailableValue = ""
        YAESUmenu(214).FactoryPreset = "RF00"
        YAESUmenu(214).CatCmd = "RF0"

        YAESUmenu(215).Type = "PANEL"
        YAESUmenu(215).MenuItem = "RF Gain main"
        YAESUmenu(215).Description = "RG P1 P2 P2 P2"
        YAESUmenu(215).AvailableValue = ""
        ' In "RG0255", P1 "0" picks Main, and the three-digit P2 "255" is the value after CatCmd
        ' "RG0". Row 216 gives "RG1255" for Sub.
        YAESUmenu(215).FactoryPreset = "RG0255"
        YAESUmenu(215).CatCmd = "RG0"

        YAESUmenu(216).Type = "PANEL"
        YAESUmenu(216).MenuItem = "RF Gain sub"
        YAESUmenu(216).Description = "RG P1 P2 P2 P2"
        YAESUmenu(216).AvailableValue = ""
        YAESUmenu(216).FactoryPreset = "RG1255"
        YAESUmenu(216).CatCmd = "RG1"

        YAESUmenu(217).Type = "PANEL"
        YAESUmenu(217).MenuItem = "NOISE reduction lev"
        YAESUmenu(217).Description = "RL P1 P2 P2"
        YAESUmenu(217).AvailableValue = ""
        ' "RL P1 P2 P2" is RL, P1 "0", then P2 "07". CatCmd "RL0" leaves "07" as the value.
        YAESUmenu(217).FactoryPreset = "RL007"
        YAESUmenu(217).CatCmd = "RL0"

        YAESUmenu(218).Type = "PANEL"
        YAESUmenu(218).MenuItem = "Clar on off"
        YAESUmenu(218).Description = "RT P1"
        YAESUmenu(218).AvailableValue = ""
        YAESUmenu(218).FactoryPreset = "RT0"
        YAESUmenu(218).CatCmd = "RT"

        YAESUmenu(219).Type = "PANEL"
        YAESUmenu(219).MenuItem = "CW breakin delay"
        YAESUmenu(219).Description = "SD P1 P1 P1 P1"
        YAESUmenu(219).AvailableValue = ""
        ' "SD P1 P1 P1 P1" is four digits, so "SD0020" carries "0020" after CatCmd "SD".
        YAESUmenu(219).FactoryPreset = "SD0020"
        YAESUmenu(219).CatCmd = "SD"

        YAESUmenu(220).Type = "PANEL"
        YAESUmenu(220).MenuItem = "Knob B function"
        YAESUmenu(220).Description = "SF P1"
        YAESUmenu(220).AvailableValue = ""
        YAESUmenu(220).FactoryPreset = "SF7"
        YAESUmenu(220).CatCmd = "SF"

        YAESUmenu(221).Type = "PANEL"
        YAESUmenu(221).MenuItem = "IF width"
        YAESUmenu(221).Description = "SH P1 P2 P2"
        YAESUmenu(221).AvailableValue = ""
        ' "SH P1 P2 P2" is SH, P1 "0", then P2 "16". CatCmd "SH0" leaves "16" as the value.
        YAESUmenu(221).FactoryPreset = "SH016"
        YAESUmenu(221).CatCmd = "SH0"

        YAESUmenu(222).Type = "PANEL"
        YAESUmenu(222).MenuItem = "Squelch lvl Main"
        YAESUmenu(222).Description = "SQ P1 P2 P2 P2"
        YAESUmenu(222).AvailableValue = ""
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
        YAESUmenu(224).FactoryPreset = "TS0"
        ' Single-parameter switches such as TS, TX, VX and XT have a two-letter CatCmd and a
        ' one-digit value, "0" in each of their presets.
        YAESUmenu(224).CatCmd = "TS"

        YAESUmenu(225).Type = "PANEL"
        YAESUmenu(225).MenuItem = "TX set"
        YAESUmenu(225).Description = "TX P1"
        YAESUmenu(225).AvailableValue = ""
        YAESUmenu(225).FactoryPreset = "TX0"
        YAESUmenu(225).CatCmd = "TX"

        YAESUmenu(226).Type = "PANEL"
        YAESUmenu(226).MenuItem = "VOX delay"
        YAESUmenu(226).Description = "VD P1 P1 P1 P1"
        YAESUmenu(226).AvailableValue = ""
        YAESUmenu(226).FactoryPreset = "VD0000"
        ' "VD P1 P1 P1 P1" is four digits, "0000" in the preset after CatCmd "VD".
        YAESUmenu(226).CatCmd = "VD"

        YAESUmenu(227).Type = "PANEL"
        YAESUmenu(227).MenuItem = "VRF filter"
        YAESUmenu(227).Description = "VF P1 P2 P3 P4"
        YAESUmenu(227).AvailableValue = ""
        ' CatCmd "VF0" and preset "VF000000" leave five characters of value after the prefix.
        YAESUmenu(227).FactoryPreset = "VF000000"
        YAESUmenu(227).CatCmd = "VF0"

        YAESUmenu(228).Type = "PANEL"
        YAESUmenu(228).MenuItem = "VOX gain"
        YAESUmenu(228).Description = "VG P1 P1 P1"
        YAESUmenu(228).AvailableValue = ""
        YAESUmenu(228).FactoryPreset = "VG000"
        YAESUmenu(228).CatCmd = "VG"

        YAESUmenu(229).Type = "PANEL"
        YAESUmenu(229).MenuItem = "VOX status"
        YAESUmenu(229).Description = "VX P1"
        YAESUmenu(229).AvailableValue = ""
        YAESUmenu(229).FactoryPreset = "VX0"
        YAESUmenu(229).CatCmd = "VX"

        YAESUmenu(230).Type = "PANEL"
        YAESUmenu(230).MenuItem = "TX clar"
        YAESUmenu(230).Description = "XT P1"
        YAESUmenu(230).AvailableValue = ""
        YAESUmenu(230).FactoryPreset = "XT0"
        ' Row 230 is the last row written, so the PANEL block holds 71 rows, 160 to 230 inclusive,
        ' after the 149 numbered rows.
        YAESUmenu(230).CatCmd = "XT"

    End Sub


End Class
