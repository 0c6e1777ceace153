Option Strict Off
Option Explicit On
Imports System.IO
Imports System.IO.Ports
Imports System.Diagnostics.Process
Imports System.Media
Imports System.Threading
Imports Microsoft.Office.Interop

#Region " ### Le but de cette application est de commander un RTX Yaesu via byte de contrôle, ou bien Hayes ou bien CAT ### "
Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


    Private Sub LostButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LostButton.Click
        ' Everything below is skipped on No. Only the progress reset at the end runs.
        If MsgBox("Are you 100% sure of what are you doing here ??? Your Rtx will be reloaded with menu setting and control panel setup similar to a factory reset. Do you want to proceed ? ", MsgBoxStyle.YesNo, "PRESET RTX to FACTORY DEFAULT") = MsgBoxResult.Yes Then
            ' The model is matched on the exact CurrentRtx string. Any other value falls through
            ' and sends nothing.
            Select Case CurrentRtx
                Case "FT 2000", "FT 2000D"
                    ' No reply is read after any of these EX lines. So the closing "DONE" message
                    ' means only that every line was written to the port, not that the radio
                    ' accepted them.
                    RS232.WriteLine("EX0010300") '10 key midi;warning
                    RS232.WriteLine("EX0020000") '11 iambic b ;warning
                    RS232.WriteLine("EX0030700") '12 iambic squeeze ;warning
                    RS232.WriteLine("EX0040000") '13 iambic tracking
                    RS232.WriteLine("EX0052000") '14 bandswitch
                    RS232.WriteLine("EX0060000") '15 key pitch
                    RS232.WriteLine("EX0070") '16 keyer output
                    RS232.WriteLine("EX00807") '17 keyer type ;vk type = k2  ***********
                    RS232.WriteLine("EX00904") '18 keyer bug
                    RS232.WriteLine("EX0101") '19 key jack midi;danger
                    LostProgressBar.Value = 10
                    RS232.WriteLine("EX0110") '20 key jack swap;danger
                    RS232.WriteLine("EX0120") '21 straight/bug key
                    RS232.WriteLine("EX01300") '22 semi/ full break in
                    RS232.WriteLine("EX0141") '23 break in on
                    RS232.WriteLine("EX015050") '24 break in delay
                    RS232.WriteLine("EX016050") '25 Qsk key delay
                    RS232.WriteLine("EX017000") '26 cw weight
                    RS232.WriteLine("EX0180") '27 cw learning
                    RS232.WriteLine("EX0190000") '28 cw wave shape
                    RS232.WriteLine("EX0201") '29 cw monitor
                    LostProgressBar.Value = 20
                    RS232.WriteLine("EX0211") '30 cw trunk
                    RS232.WriteLine("EX0221") '31 cw cor
                    RS232.WriteLine("EX0231") '30 cw trunk
                    RS232.WriteLine("EX0241") '30 cw break in
                    RS232.WriteLine("EX0250") '32 cw marker tone
                    RS232.WriteLine("EX026050") '33 cw marker delay
                    RS232.WriteLine("EX0300") '34 sw trunk monitor
                    RS232.WriteLine("EX031+05") '35 sw tune level
                    RS232.WriteLine("EX0320") '36 sw cal
                    RS232.WriteLine("EX0330") '37 mic sensitivity
                    LostProgressBar.Value = 30
                    RS232.WriteLine("EX03444") '38 mic output
                    RS232.WriteLine("EX0351") '39 mic jack type
                    RS232.WriteLine("EX0361000") '40 dtmf level
                    RS232.WriteLine("EX0370") '41 dtmf delay
                    RS232.WriteLine("EX0381") '42 vox select
                    RS232.WriteLine("EX0391") '43 vox gain
                    RS232.WriteLine("EX040050") '44 anti vox
                    RS232.WriteLine("EX041+00") '45 vox delay time
                    RS232.WriteLine("EX042+0000") '46 [voice tag guide]
                    RS232.WriteLine("EX043+0000") '- -
                    LostProgressBar.Value = 40
                    RS232.WriteLine("EX044+0000") '- -
                    RS232.WriteLine("EX045+0000") '- -
                    RS232.WriteLine("EX046+0000") '50 - -
                    RS232.WriteLine("EX047+0000") '51 - -
                    RS232.WriteLine("EX048+0000") '52 - -
                    RS232.WriteLine("EX049+0000") '-
                    RS232.WriteLine("EX0500030") '53 sql max level ;warning
                    RS232.WriteLine("EX0510") '54 sql initial
                    RS232.WriteLine("EX0522") '55 sql off delay time
                    RS232.WriteLine("EX0530") '56 am sql
                    LostProgressBar.Value = 50
                    RS232.WriteLine("EX0542") '57 fm sql mute time
                    RS232.WriteLine("EX0550") '58 fm sql type
                    RS232.WriteLine("EX0560") '59 agc fast delay
                    RS232.WriteLine("EX0570") '60 agc mid delay
                    RS232.WriteLine("EX0580") '61 agc slow delay
                    RS232.WriteLine("EX0592") '62 AGC mode
                    RS232.WriteLine("EX06030") '63 meter lght ;warning
                    RS232.WriteLine("EX0611") '64 time out timer
                    RS232.WriteLine("EX0620") '65 pkt rate
                    RS232.WriteLine("EX0630") '66 roger beep
                    LostProgressBar.Value = 60
                    RS232.WriteLine("EX0640") '67 initial attenuator
                    RS232.WriteLine("EX065050") '68 am filter low
                    RS232.WriteLine("EX0660") '69 am filter sw
                    RS232.WriteLine("EX067050") '70 am filter high
                    RS232.WriteLine("EX0680300") '71 ssb filter low
                    RS232.WriteLine("EX069050") '72 ssb filter high
                    RS232.WriteLine("EX070+0000") '73 FM BPF low cut
                    RS232.WriteLine("EX071+1000") '74 fm bpf hi cut
                    RS232.WriteLine("EX0720050") '75 initial cw pitch
                    RS232.WriteLine("EX0730") '76 initial cw spd
                    LostProgressBar.Value = 70
                    RS232.WriteLine("EX0740100") '77 cw brk delay
                    RS232.WriteLine("EX0751000") '78 marker tone level; warn
                    RS232.WriteLine("EX0760") '79 mic auto gain ctrl
                    RS232.WriteLine("EX0770") '80 paddle dot polarity
                    RS232.WriteLine("EX0780") '81 paddle dash polarity
                    RS232.WriteLine("EX079050") '82 VFO data dial rate
                    RS232.WriteLine("EX0800") '83 CW normal key polarity
                    RS232.WriteLine("EX0811") '84 mic gain setting
                    RS232.WriteLine("EX0820") '85 voice TOT timer
                    RS232.WriteLine("EX0833") '86 Meter instant range dB
                    LostProgressBar.Value = 80
                    RS232.WriteLine("EX084+000") '87 Internal SWR bridge TX
                    RS232.WriteLine("EX085+000") '88 External SWR bridge
                    RS232.WriteLine("EX086+000") '89 Power meter
                    RS232.WriteLine("EX087+000") '90 ALC level meter;warn
                    RS232.WriteLine("EX0880") '91 ATAS reset time
                    RS232.WriteLine("EX0890") '92 VOX pol
                    RS232.WriteLine("EX090-15") '93 ATAS initial gain
                    RS232.WriteLine("EX09110") '94 cw auto mode pitch
                    RS232.WriteLine("EX0921") '95 transverter enable
                    RS232.WriteLine("EX0931") '96 band reject filter sw
                    LostProgressBar.Value = 90
                    RS232.WriteLine("EX0941") '97 screen saver
                    RS232.WriteLine("EX09506") '98 screen saver time
                    RS232.WriteLine("EX0961") '99 fsk port select
                    RS232.WriteLine("EX0971") '100 fsk reverse sw
                    RS232.WriteLine("EX09804") '101 RX Ant Gain
                    RS232.WriteLine("EX0991") '102 PTT tx delay
                    RS232.WriteLine("EX1001") '103 FM mic gain
                    RS232.WriteLine("EX10104") '104
                    RS232.WriteLine("EX1021") '105
                    RS232.WriteLine("EX1031") '106
                    LostProgressBar.Value = 100
                    RS232.WriteLine("EX10408")
                    RS232.WriteLine("EX10501800") '108 vfo a f
                    RS232.WriteLine("EX10603500") '109 vfo a 3
                    RS232.WriteLine("EX10705250") '110 vfo a 5
                    RS232.WriteLine("EX10807000") '111 vfo a 7
                    RS232.WriteLine("EX10910100") '112 vfo a 10
                    RS232.WriteLine("EX11014000") '113 vfo a 14
                    RS232.WriteLine("EX11118068") '114 vfo a 18
                    RS232.WriteLine("EX11221000") '115 vfo a 21
                    RS232.WriteLine("EX11324890") '116 vfo a 24
                    LostProgressBar.Value = 110
                    RS232.WriteLine("EX11428000") '117 vfo a 28
                    RS232.WriteLine("EX11550000") '118 vfo a 50
                    RS232.WriteLine("EX1162")
                    RS232.WriteLine("EX1170") '120 tx init freq
                    RS232.WriteLine("EX1180") '121 tx inhibit band edge
                    RS232.WriteLine("EX1191") '122 warning tx edge
                    RS232.WriteLine("EX1200") '123 ssb use usb above 7500 ;warn
                    RS232.WriteLine("EX1211") '124 ssb use lsb below 7500  ;warn
                    RS232.WriteLine("EX1221111111111110") '126 band trap
                    RS232.WriteLine("EX12300") '128 SSB 1.8
                    LostProgressBar.Value = 120
                    RS232.WriteLine("EX124+05") '129 ssb-d 1.8
                    RS232.WriteLine("EX12510") '130 CW 1.8
                    RS232.WriteLine("EX12600") '131 AM 1.8
                    RS232.WriteLine("EX127+05") '132 FM 1.8
                    RS232.WriteLine("EX12810") '133 SSB 3.5
                    RS232.WriteLine("EX12900") '134 ssb-d 3.5
                    RS232.WriteLine("EX130+05") '135 CW 3.5
                    RS232.WriteLine("EX13110") '136 AM ;SIC
                    RS232.WriteLine("EX13200") '137 FM 3.5 ;SIC
                    RS232.WriteLine("EX133-05") '138 SSB 5
                    LostProgressBar.Value = 130
                    RS232.WriteLine("EX13402") '139 ssb-d 5
                    RS232.WriteLine("EX13500") '140 CW 5
                    RS232.WriteLine("EX136+00") '141 AM 5
                    RS232.WriteLine("EX13701") '142 FM 5
                    RS232.WriteLine("EX13807") '143 SSB 7
                    RS232.WriteLine("EX139+03") '144 ssb7d
                    RS232.WriteLine("EX14001") '145 CW 7
                    RS232.WriteLine("EX1411000") '146 AM;SIC
                    RS232.WriteLine("EX1423") '147 FM 7 ;SIC
                    RS232.WriteLine("EX1430") '148 SSB 10
                    LostProgressBar.Value = 140
                    RS232.WriteLine("EX1440") '149 ssb 10
                    RS232.WriteLine("EX1452") '150 CW 10
                    RS232.WriteLine("EX1460") '151 am 10
                    RS232.WriteLine("EX1470") '152 fm 10

                    ' This loop drives the progress bar by menu index. The bar's range must cover
                    ' 160 to 230, or setting Value throws ArgumentOutOfRangeException partway
                    ' through the reset. That would leave the radio half reloaded.
                    For mystep = 160 To 230
                        LostProgressBar.Value = mystep
                        RS232.WriteLine(YaesuMenu(mystep).FactoryPreset)
                    Next

                    ' This is shown only for the two FT 2000 branches. The FT 9000 and FT 950
                    ' branches show their own notice instead.
                    MsgBox("DONE : all setting are reloaded !")
                Case "FT 2000 PEP", "FT 2000D PEP"
                    ' This branch is not a copy of the one above. From about the squelch block on,
                    ' the same value strings sit two menu numbers higher. For example, the squelch
                    ' value is EX0500030 above and EX0520030 here. Some early values also differ.
                    ' Edit each branch against its own menu numbering.
                    RS232.WriteLine("EX0010300") '10 key midi;warning
                    RS232.WriteLine("EX0020000") '11 iambic b ;warning
                    RS232.WriteLine("EX0030700") '12 iambic squeeze ;warning
                    RS232.WriteLine("EX0040000") '13 iambic tracking
                    RS232.WriteLine("EX0052000") '14 bandswitch
                    RS232.WriteLine("EX0060000") '15 key pitch
                    RS232.WriteLine("EX0070") '16 keyer output
                    RS232.WriteLine("EX00807") '17 keyer type ;vk type = k2  ***********
                    RS232.WriteLine("EX00904") '18 keyer bug
                    RS232.WriteLine("EX0101") '19 key jack midi;danger
                    LostProgressBar.Value = 10
                    RS232.WriteLine("EX0110") '20 key jack swap;danger
                    RS232.WriteLine("EX0120") '21 straight/bug key
                    RS232.WriteLine("EX01300") '22 semi/ full break in
                    RS232.WriteLine("EX0141") '23 break in on
                    RS232.WriteLine("EX0151111111") '24 break in delay
                    RS232.WriteLine("EX016050") '25 Qsk key delay
                    RS232.WriteLine("EX017050") '26 cw weight
                    RS232.WriteLine("EX018000") '27 cw learning
                    RS232.WriteLine("EX0190") '28 cw wave shape
                    RS232.WriteLine("EX0200000") '29 cw monitor
                    RS232.WriteLine("EX0211") '30 cw trunk
                    LostProgressBar.Value = 20
                    RS232.WriteLine("EX0221") '31 cw cor monitor
                    RS232.WriteLine("EX0231") '30 cw trunk
                    RS232.WriteLine("EX0241") '30 cw break in
                    RS232.WriteLine("EX0251") '32 cw marker tone
                    RS232.WriteLine("EX0260") '33 cw marker delay
                    RS232.WriteLine("EX027050") 'will be repeated ? "34 sw trunk monitor
                    RS232.WriteLine("EX0311") '35 sw tune level
                    RS232.WriteLine("EX0320") '36 sw cal
                    RS232.WriteLine("EX033+05") 'will be repeated  '37 mic sensitivity
                    RS232.WriteLine("EX0340") '38 mic output
                    RS232.WriteLine("EX0350") '39 mic jack type
                    LostProgressBar.Value = 30
                    RS232.WriteLine("EX03644") '40 dtmf level
                    RS232.WriteLine("EX0371") '41 dtmf delay
                    RS232.WriteLine("EX0381000") '42 vox select
                    RS232.WriteLine("EX0390") '43 vox gain
                    RS232.WriteLine("EX0401") '44 anti vox
                    RS232.WriteLine("EX0411") '45 vox delay time
                    RS232.WriteLine("EX042050") '46 [voice tag guide]
                    RS232.WriteLine("EX043+00") '- -
                    RS232.WriteLine("EX044+0000") '- -
                    RS232.WriteLine("EX045+0000") '- -
                    LostProgressBar.Value = 40
                    RS232.WriteLine("EX046+0000") '50 - -
                    RS232.WriteLine("EX047+0000") '51 - -
                    RS232.WriteLine("EX048+0000") '52 - -
                    RS232.WriteLine("EX049+0000") '53 sql max level ;warning
                    RS232.WriteLine("EX050+0000")
                    RS232.WriteLine("EX051+0000")
                    RS232.WriteLine("EX0520030")
                    RS232.WriteLine("EX0530") '54 sql initial
                    RS232.WriteLine("EX0542") '55 sql off delay time
                    RS232.WriteLine("EX0550") '56 am sql
                    LostProgressBar.Value = 50
                    RS232.WriteLine("EX0562") '57 fm sql mute time
                    RS232.WriteLine("EX0570") '58 fm sql type
                    RS232.WriteLine("EX0580") '59 agc fast delay
                    RS232.WriteLine("EX0590") '60 agc mid delay
                    RS232.WriteLine("EX0600") '61 agc slow delay
                    RS232.WriteLine("EX0612") '62 AGC mode
                    RS232.WriteLine("EX06230") '63 meter lght ;warning
                    RS232.WriteLine("EX0631") '64 time out timer
                    RS232.WriteLine("EX0640") '65 pkt rate
                    RS232.WriteLine("EX0650") '66 roger beep
                    LostProgressBar.Value = 60
                    RS232.WriteLine("EX0660") '67 initial attenuator
                    RS232.WriteLine("EX067050") '68 am filter low
                    RS232.WriteLine("EX0680") '69 am filter sw
                    RS232.WriteLine("EX069050") '70 am filter high
                    RS232.WriteLine("EX0700300") '71 ssb filter low
                    RS232.WriteLine("EX071050") '72 ssb filter high
                    RS232.WriteLine("EX072+0000") '73 FM BPF low cut
                    RS232.WriteLine("EX073+1000") '74 fm bpf hi cut
                    RS232.WriteLine("EX0740050") '75 initial cw pitch
                    RS232.WriteLine("EX0750") '76 initial cw spd
                    LostProgressBar.Value = 70
                    RS232.WriteLine("EX0760100") '77 cw brk delay
                    RS232.WriteLine("EX0771000") '78 marker tone level; warn
                    RS232.WriteLine("EX0780") '79 mic auto gain ctrl
                    RS232.WriteLine("EX0790") '80 paddle dot polarity
                    RS232.WriteLine("EX0800") '81 paddle dash polarity
                    RS232.WriteLine("EX081050") '82 VFO data dial rate
                    RS232.WriteLine("EX0820") '83 CW normal key polarity
                    RS232.WriteLine("EX0831") '84 mic gain setting
                    RS232.WriteLine("EX0840") '85 voice TOT timer
                    RS232.WriteLine("EX0853") '86 Meter instant range dB
                    LostProgressBar.Value = 80
                    RS232.WriteLine("EX086+000") '87 Internal SWR bridge TX
                    RS232.WriteLine("EX087+000") '88 External SWR bridge
                    RS232.WriteLine("EX088+000") '89 Power meter
                    RS232.WriteLine("EX089+000") '90 ALC level meter;warn
                    RS232.WriteLine("EX0900") '91 ATAS reset time
                    RS232.WriteLine("EX0910") '92 VOX pol
                    RS232.WriteLine("EX092-15") '93 ATAS initial gain
                    RS232.WriteLine("EX09310") '94 cw auto mode pitch
                    RS232.WriteLine("EX0941") '95 transverter enable
                    RS232.WriteLine("EX0951") '96 band reject filter sw
                    LostProgressBar.Value = 90
                    RS232.WriteLine("EX0961") '97 screen saver
                    RS232.WriteLine("EX09706") '98 screen saver time
                    RS232.WriteLine("EX0981") '99 fsk port select
                    RS232.WriteLine("EX0991") '100 fsk reverse sw
                    RS232.WriteLine("EX10004") '101 RX Ant Gain
                    RS232.WriteLine("EX1011") '102 PTT tx delay
                    RS232.WriteLine("EX1021") '103 FM mic gain
                    RS232.WriteLine("EX10304") '104
                    RS232.WriteLine("EX1041") '105
                    RS232.WriteLine("EX1051") '106
                    LostProgressBar.Value = 100
                    RS232.WriteLine("EX10608")
                    RS232.WriteLine("EX10701800") '108 vfo a f
                    RS232.WriteLine("EX10803500") '109 vfo a 3
                    RS232.WriteLine("EX10905250") '110 vfo a 5
                    RS232.WriteLine("EX11007000") '111 vfo a 7
                    RS232.WriteLine("EX11110100") '112 vfo a 10
                    RS232.WriteLine("EX11214000") '113 vfo a 14
                    RS232.WriteLine("EX11318068") '114 vfo a 18
                    RS232.WriteLine("EX11421000") '115 vfo a 21
                    RS232.WriteLine("EX11524890") '116 vfo a 24
                    LostProgressBar.Value = 110
                    RS232.WriteLine("EX11628000") '117 vfo a 28
                    RS232.WriteLine("EX11750000") '118 vfo a 50
                    RS232.WriteLine("EX1182")
                    RS232.WriteLine("EX1190") '120 tx init freq
                    RS232.WriteLine("EX1200") '121 tx inhibit band edge
                    RS232.WriteLine("EX1211") '122 warning tx edge
                    RS232.WriteLine("EX1220") '123 ssb use usb above 7500 ;warn
                    RS232.WriteLine("EX1231") '124 ssb use lsb below 7500  ;warn
                    RS232.WriteLine("EX1241111111111110") '126 band trap
                    RS232.WriteLine("EX12500") '127 SSB 1.8
                    LostProgressBar.Value = 120
                    RS232.WriteLine("EX126+05") '128 ssb-d 1.8
                    RS232.WriteLine("EX12710") '129 CW 1.8
                    RS232.WriteLine("EX12800") '130 AM 1.8
                    RS232.WriteLine("EX129+05") '131 FM 1.8
                    RS232.WriteLine("EX13010") '132 SSB 3.5
                    RS232.WriteLine("EX13100") '133 ssb-d 3.5
                    RS232.WriteLine("EX132+05") '134 CW 3.5
                    RS232.WriteLine("EX13310") '135 AM ;SIC
                    RS232.WriteLine("EX13400") '136 FM 3.5 ;SIC
                    RS232.WriteLine("EX135-05") '137 SSB 5
                    LostProgressBar.Value = 130
                    RS232.WriteLine("EX13602") '138 ssb-d 5
                    RS232.WriteLine("EX13700") '139 CW 5
                    RS232.WriteLine("EX138+00") '140 AM 5
                    RS232.WriteLine("EX13901") '141 FM 5
                    RS232.WriteLine("EX14007") '142 SSB 7
                    RS232.WriteLine("EX141+03") '143 ssb7d
                    RS232.WriteLine("EX14201") '144 CW 7
                    RS232.WriteLine("EX1431000") '145 AM;SIC
                    RS232.WriteLine("EX1443") '146 FM 7 ;SIC
                    RS232.WriteLine("EX1450") '147 SSB 10
                    LostProgressBar.Value = 140
                    RS232.WriteLine("EX1460") '148 ssb 10
                    RS232.WriteLine("EX1472") '149 CW 10
                    RS232.WriteLine("EX1480") '150 am 10
                    RS232.WriteLine("EX1490") '151 fm 10

                    For mystep = 160 To 230
                        LostProgressBar.Value = mystep
                        RS232.WriteLine(YaesuMenu(mystep).FactoryPreset)
                    Next

                    MsgBox("DONE : all setting are reloaded !")

                Case "FT 9000"
                    'these setting are different and implemented later.
                    MsgBox("Not Yet Implemented")
                Case "FT 950"
                    'these setting are different and implemented later.
                    MsgBox("Not Yet Implemented")
            End Select
        End If
        ' This runs on both Yes and No, and for the unimplemented models too. It sets the bar back
        ' to 1, so the bar's Minimum must be 1 or lower.
        LostProgressBar.Value = 1
    End Sub



    Private Sub SaveSnapButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveSnapButton.Click
        ' Index 0 holds the header line. Indexes 1 to 71 hold the replies for menus 160 to 230.
        ' Indexes 72 and 73 stay Nothing and are written as empty lines, so every snapshot has 74
        ' lines.
        Dim strSetting(73) As String
        Dim filename As String

        ' Nothing used as an Integer index converts to 0, so this is slot 0.
        strSetting(Nothing) = "#ZenmeFen 40 snapshot : " & CurrentRtx & " at " & Now

        Select Case CurrentRtx
            Case "FT 2000", "FT 2000D"

                ' MyStep - 159 maps menu 160 to slot 1 and menu 230 to slot 71.
                For MyStep = 160 To 230 'not exactly 160 for 2000, those key are different
                    SnapshotProgressBar.Value = MyStep

                    RS232.WriteLine(YaesuMenu(MyStep).CatCmd)
                    ' Each command is paired with exactly one reply line. ReadLine blocks until a
                    ' newline arrives or the port's read timeout expires. One missing reply shifts
                    ' every later slot or ends the loop with a TimeoutException.
                    strSetting(MyStep - 159) = RS232.ReadLine

                Next
            Case "FT 2000 PEP", "FT 2000D PEP"

                For MyStep = 160 To 230 'not exactly 160 for 2000,, some key are different
                    SnapshotProgressBar.Value = MyStep

                    RS232.WriteLine(YaesuMenu(MyStep).CatCmd)
                    strSetting(MyStep - 159) = RS232.ReadLine

                Next
            Case "FT 9000"

                'these setting are different and implemented later.

            Case "FT 950"
                'these setting are different and implemented later.
        End Select

        '###### SAVE ALL SETTINGS #####
        Dim SAVE_MY_HIS As New SaveFileDialog()

        'suggest a starting file name
        filename = "ZenmeFen_Snapshot"

        'restrict the type of file that can be selected
        SAVE_MY_HIS.Filter = "Snapshot file (*.txt)|*.txt|all files (*.*)|*.*"
        SAVE_MY_HIS.FilterIndex = 1

        'suggest a file extention
        SAVE_MY_HIS.AddExtension = True
        SAVE_MY_HIS.DefaultExt = "txt"

        'suggest a starting file name
        SAVE_MY_HIS.FileName = filename

        'suggest a title
        SAVE_MY_HIS.Title = "Save RTX snapshot"

        'restore the current directory before the dialog box was displayed
        SAVE_MY_HIS.RestoreDirectory = True

        ' The radio has already been queried at this point. Cancelling the dialog discards all 71
        ' readings.
        If SAVE_MY_HIS.ShowDialog = Windows.Forms.DialogResult.OK Then
            filename = SAVE_MY_HIS.FileName

            ' StreamWriter with only a path overwrites any existing file and writes UTF-8.
            Dim sw As New StreamWriter(filename)

            sw.Write(strSetting(Nothing))
            sw.Write(ControlChars.CrLf)

            ' The progress value here runs from 160 to 232, so the bar's Maximum must be at least
            ' 232, not 230.
            For MyStep = 1 To 73
                sw.Write(strSetting(MyStep))
                sw.Write(ControlChars.CrLf)
                SnapshotProgressBar.Value = MyStep + 159
            Next

            sw.Close()
        End If
        ' The bar is left at 160, the start of the snapshot range, whether or not a file was
        ' saved.
        SnapshotProgressBar.Value = 160
    End Sub


    Private Sub LoadSnapButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoadSnapButton.Click
        Dim fileReader As String
        Dim my_msg As New OpenFileDialog()
        Dim strSnapshot(73) As String

        my_msg.Filter = "Snapshot files (*.txt)|*.txt|All files (*.*)|*.*"
        my_msg.FilterIndex = 1
        my_msg.RestoreDirectory = True
        my_msg.Title = "Open RTX snapshot file"

        If my_msg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fileReader = my_msg.FileName
            ' The reader is opened before the header is checked. It is closed only after all 73
            ' lines are read.
            Dim sr As New StreamReader(fileReader)
            Dim myrtx As String
            strSnapshot(Nothing) = sr.ReadLine
            ' The header line is compared by its leading characters only. The model name and time
            ' after it are shown to the user but never checked against CurrentRtx.
            myrtx = Mid(strSnapshot(Nothing), 1, 24)
            If myrtx = "#ZenmeFen 40 snapshot : " Then

                For MyStep = 1 To 73
                    SnapshotProgressBar.Value = MyStep + 159
                    ' ReadLine returns Nothing past the end of the file. A short file leaves the
                    ' remaining slots Nothing rather than failing.
                    strSnapshot(MyStep) = sr.ReadLine()
                Next
                sr.Close()

                If MsgBox("Send " & Mid(strSnapshot(Nothing), 12, Len(strSnapshot(Nothing)) - 11) & " to RTX ?", MsgBoxStyle.YesNo, "UPLOAD to RTX") = MsgBoxResult.Yes Then

                    For MyStep = 1 To 73
                        SnapshotProgressBar.Value = MyStep + 159
                        ' Lines are sent exactly as stored, including the two trailing empty ones.
                        ' A Nothing slot makes WriteLine send just the newline.
                        RS232.WriteLine(strSnapshot(MyStep))
                        ' This gives a 5 ms gap per line. Across 73 lines the UI thread is blocked
                        ' for at least about 365 ms plus the write time.
                        Thread.Sleep(5)
                    Next

                End If
            Else
                MsgBox("Wrong snapshot source file")
            End If
            SnapshotProgressBar.Value = 160

        End If

    End Sub

    Private Sub LMButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LMButton1.Click
        If CheckVoiceMode() = True Then
            ' Nothing is sent when CheckVoiceMode returns False. The same rule holds for all five
            ' memory buttons.
            RS232.WriteLine("LM01")
        End If
    End Sub

    Private Sub LMButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LMButton2.Click
        If CheckVoiceMode() = True Then
            RS232.WriteLine("LM02")
        End If
    End Sub

    Private Sub LMButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LMButton3.Click
        If CheckVoiceMode() = True Then
            RS232.WriteLine("LM03")
        End If
    End Sub

    Private Sub LMButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LMButton4.Click
        If CheckVoiceMode() = True Then
            RS232.WriteLine("LM04")
        End If
    End Sub

    Private Sub LMButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LMButton5.Click
        If CheckVoiceMode() = True Then
            RS232.WriteLine("LM05")
        End If
    End Sub

    Private Sub TimerClock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerClock.Tick
        ' The analog clock shows UTC, but the date label uses the local date. The two can disagree
        ' for part of the day.
        AnalogClock1.Time = DateTime.UtcNow
        CurrentDateLabel.Text = Date.Today
    End Sub

#Region " ########## TX TIMER #######"

    Private Sub DvkTxLvlTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles DvkTxLvlTrackBar.Scroll
        Dim strDvkTxLvl As String

        ' The value is padded to three digits, so 7 becomes "007". Values of 1000 or more give
        ' four digits, so the track bar's range must stay within 0 to 999.
        strDvkTxLvl = DvkTxLvlTrackBar.Value.ToString.PadLeft(3, "0"c)
        ' This is sent on every Scroll event, so dragging the bar sends one command per
        ' intermediate value.
        RS232.WriteLine(CatDvTxLvl & strDvkTxLvl) 'current tx lvl adjust
    End Sub

    Private Sub DvkMonLvlTrackBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles DvkMonLvlTrackBar.Scroll
        Dim strDvkMonLvl As String

        strDvkMonLvl = DvkMonLvlTrackBar.Value.ToString.PadLeft(3, "0"c)
        ' This follows the same three-digit rule as the transmit level above.
        RS232.WriteLine(CatDvPlyLvl & strDvkMonLvl) 'monitor lvl adjust
    End Sub

    Private Sub ViewLogButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewLogButton.Click
        ' The path is built by plain concatenation, so LogPath must already end with a path
        ' separator.
        If File.Exists(LogPath & "MC_log.txt") Then
            Dim proc1 As New Process()
            ' Mono shell-executes only executable files, so the desktop's opener is given the log.
            proc1.StartInfo.FileName = "xdg-open"
            proc1.StartInfo.Arguments = """" & Path.GetFullPath(LogPath & "MC_log.txt") & """"
            proc1.StartInfo.UseShellExecute = True
            proc1.Start()
        Else
            MsgBox("Log file not found")
        End If
    End Sub
    Private Sub DspButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DspButton.Click
    End Sub

    ''' <summary>
    ''' The timer is stopped for the duration of the serial exchanges and restarted at the end. This
    ''' means the interval counts from the end of each tick. An exception before the last line
    ''' leaves the timer stopped.
    ''' </summary>
    Private Sub TimerTx_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerTx.Tick
        TimerTx.Enabled = False

        Dim strVal As String

        If CurrentRtx <> "FT 9000" Then

            RS232.WriteLine("RM5")
            strVal = RS232.ReadLine
            ' The level is taken from characters 4 to 6 of the reply. For example, "RM5123;" gives
            ' "123", which becomes 123. Val reads up to the first non-digit, so an empty or short
            ' reply gives 0.
            TxMeter.Level = CInt(Val(Mid(strVal, 4, 3)))

        Else

            RS232.WriteLine("RM08")
            strVal = RS232.ReadLine
            ' This branch uses a four-character command, so the three level digits start one
            ' position later than in the other branch.
            TxMeter.Level = CInt(Val(Mid(strVal, 5, 3)))

        End If

        RS232.WriteLine("FA")
        strVal = RS232.ReadLine
        ' The frequency is split by fixed positions. For example, "FA14200000;" gives "14" + "." +
        ' "200" + "." + "00", which is "14.200.00". A reply with a different digit count is shown
        ' misgrouped.
        MainVfoDisplay4.Text = (Mid(strVal, 3, 2) & "." & Mid(strVal, 5, 3) & "." & Mid(strVal, 8, 2))
        MainVfoDisplay4.SelectionAlignment = HorizontalAlignment.Center

        '##### MODULATION LEVEL SETTINGS ENFORCEMENT ####
        '#### check that current VK level setting have not been changed ####

        If CounterUpdateControls > 5 Then
            ' These reads share the port with the meter and frequency exchange above. They must
            ' stay inside this tick, so their replies cannot interleave with it.
            ReadCurrentRtxMicProc() 'get mic proc rtx value
            ReadCurrentRtxRfPower() 'get rf power rtx value
            ReadCurrentRtxMonitor() 'get vk monitor rtx value
            ReadCurrentRtxVox() 'get vox rtx value
            CounterUpdateControls = 0
        Else
            CounterUpdateControls = CounterUpdateControls + 1
        End If
        TimerTx.Enabled = True
    End Sub

#End Region
#Region " ### ########## various ########## ### "

    Private Sub BaudRateListBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BaudRateListBox.SelectedIndexChanged
        ' The group is enabled by list position, not by the rate text. Reordering or inserting
        ' items in the baud list changes which rate unlocks it.
        If BaudRateListBox.SelectedIndex = 3 Then
            SafeSettingGroupBox.Enabled = True
        Else
            SafeSettingGroupBox.Enabled = False
        End If


    End Sub

    Private Sub SafeSettingCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SafeSettingCheckBox.CheckedChanged
        If SafeSettingCheckBox.Checked = True Then
            'option "LOCK" 
            My.Settings.SafeSettingPreset = True
        Else
            'option "UNLOCK" 
            My.Settings.SafeSettingPreset = False
        End If

    End Sub

    Private Sub PowerDownCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PowerDownCheckBox.CheckedChanged
        If PowerDownCheckBox.Checked = True Then
            My.Settings.PowerDownPreset = True
        Else
            My.Settings.PowerDownPreset = False
        End If

    End Sub
#End Region

#Region " ########## RX SETUP IMPORT/ EXPORT ########## "
    Private Sub RxExportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RxExportButton.Click
        Dim filename As String

        Dim SAVE_MY_RX As New SaveFileDialog()

        'suggest a starting file name
        filename = "RX_Setting"

        'restrict the type of file that can be selected
        SAVE_MY_RX.Filter = "Rx setting file (*.txt)|*.txt|all files (*.*)|*.*"
        SAVE_MY_RX.FilterIndex = 1

        'suggest a file extention
        SAVE_MY_RX.AddExtension = True
        SAVE_MY_RX.DefaultExt = "txt"

        'suggest a starting file name
        SAVE_MY_RX.FileName = filename

        'suggest a title
        SAVE_MY_RX.Title = "Save RX setting presets"

        'restore the current directory before the dialog box was displayed
        SAVE_MY_RX.RestoreDirectory = True

        If SAVE_MY_RX.ShowDialog = Windows.Forms.DialogResult.OK Then
            filename = SAVE_MY_RX.FileName

            Dim sw As New StreamWriter(filename)

            ' The header carries "Now" in the current culture's format. Import checks only the
            ' fixed prefix, so the date format does not matter for reading back.
            sw.Write("#ZenmeFen 40 RX setting : " & CurrentRtx & " at " & Now)
            sw.Write(ControlChars.CrLf)
            sw.Write(My.Settings.RxSetup1)
            sw.Write(ControlChars.CrLf)
            sw.Write(My.Settings.RxSetup2)
            sw.Write(ControlChars.CrLf)
            sw.Write(My.Settings.RxSetup3)
            sw.Write(ControlChars.CrLf)
            ' The last preset is written without a trailing CrLf. ReadLine still returns it as the
            ' fourth line.
            sw.Write(My.Settings.RxSetup4)
            sw.Close()
            My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)

        End If
    End Sub

    Private Sub RxImportButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RxImportButton.Click
        Dim filename As String

        Dim my_msg As New OpenFileDialog()

        my_msg.Filter = "RX setting files (*.txt)|*.txt|All files (*.*)|*.*"
        my_msg.FilterIndex = 1
        my_msg.RestoreDirectory = True
        my_msg.Title = "Open RX setting file"

        If my_msg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            filename = my_msg.FileName
            Dim sr As New StreamReader(filename)
            Dim myrtx As String
            myrtx = Mid(sr.ReadLine(), 1, 26)
            If myrtx = "#ZenmeFen 40 RX setting : " Then

                ' The lines are taken in file order, so presets 1 to 4 must stay in the order
                ' written by export. A file with fewer lines leaves the missing presets Nothing.
                For MyStep = 1 To 4
                    RxPreset(MyStep) = sr.ReadLine
                Next
                sr.Close()
                My.Computer.Audio.PlaySystemSound(SystemSounds.Beep)
            Else
                MsgBox("Wrong RX setting source file")
            End If
        End If
    End Sub

    Private Sub OffButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OffButton2.Click
        ' The target handler receives Nothing for sender and e, so it must not use either.
        OffButton_Click(Nothing, Nothing)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        ' This passes Nothing for sender and e, with the same rule as above.
        ExitButton2_Click(Nothing, Nothing)
    End Sub
#End Region

#Region " ########## FONT SELECT & SAVE ###### "

    Private Sub CharType1Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CharType1Button.Click
        ' A family name that is not installed does not throw here. The Font constructor
        ' substitutes a default family, so the preset can be stored even if it renders
        ' differently.
        Dim my_Font As New Font("OCR A Extended", 16, FontStyle.Regular)
        SampleFontLabel.Font = my_Font
        SetVfoFont("OCR A Extended")
        My.Settings.VfoFontPreset = "OCR A Extended"
        SampleFontLabel.ForeColor = Color.Lavender
        SubVfoDisplay.ForeColor = SampleFontLabel.ForeColor
        MainVfoDisplay.ForeColor = SampleFontLabel.ForeColor
        MainVfoDisplay2.ForeColor = SampleFontLabel.ForeColor
        MainVfoDisplay3.ForeColor = SampleFontLabel.ForeColor
        MainVfoDisplay4.ForeColor = SampleFontLabel.ForeColor
        My.Settings.VfoColorPreset = SampleFontLabel.ForeColor

        ' The font and colour are already applied and saved above, so there is nothing left for
        ' the Apply button to do.
        ApplyFontButton.Enabled = False
    End Sub


    Private Sub FontListBox_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontListBox.SelectedValueChanged
        Dim myfontname As String
        myfontname = FontListBox.SelectedItem
        Try
            ' The sample text is restored first, so a label left at "unavail" by an earlier
            ' failure shows a frequency again.
            SampleFontLabel.Text = "14.200.00"
            Dim my_Font As New Font(myfontname, 16, FontStyle.Regular)
            ' The Font object is only previewed here. Applying it to the displays is left to the
            ' Apply button.
            SampleFontLabel.Font = my_Font
            ApplyFontButton.Enabled = True
        Catch
            SampleFontLabel.Text = "unavail"
        End Try
    End Sub

#End Region

End Class
#End Region
