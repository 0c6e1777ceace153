Imports System.IO.Ports
Imports System.Threading.Thread
Imports ComponentFactory.Krypton.Toolkit


Imports SpeechLib

Partial Public Class MainForm
    Inherits KryptonForm

    Friend WithEvents M17A As KryptonCheckBox
    Friend WithEvents M17W As KryptonCheckBox
    Friend WithEvents M17C As KryptonCheckBox
    Friend WithEvents VK17 As KryptonComboBox
    Friend WithEvents KryptonGroup18 As KryptonGroup
    Friend WithEvents HotKeyLbl16 As KryptonLabel
    Friend WithEvents M16A As KryptonCheckBox
    Friend WithEvents M16W As KryptonCheckBox
    Friend WithEvents M16C As KryptonCheckBox
    Friend WithEvents VK16 As KryptonComboBox
    Friend WithEvents KryptonGroup17 As KryptonGroup
    Friend WithEvents HotKeyLbl15 As KryptonLabel
    Friend WithEvents M15A As KryptonCheckBox
    Friend WithEvents M15W As KryptonCheckBox
    Friend WithEvents M15C As KryptonCheckBox
    Friend WithEvents VK15 As KryptonComboBox
    Friend WithEvents KryptonGroup16 As KryptonGroup
    Friend WithEvents HotKeyLbl14 As KryptonLabel
    Friend WithEvents M14A As KryptonCheckBox
    Friend WithEvents M14W As KryptonCheckBox
    Friend WithEvents M14C As KryptonCheckBox
    Friend WithEvents VK14 As KryptonComboBox
    Friend WithEvents KryptonGroup15 As KryptonGroup
    Friend WithEvents HotKeyLbl13 As KryptonLabel
    Friend WithEvents M13A As KryptonCheckBox
    Friend WithEvents M13W As KryptonCheckBox
    Friend WithEvents M13C As KryptonCheckBox
    Friend WithEvents VK13 As KryptonComboBox
    Friend WithEvents KryptonGroup14 As KryptonGroup
    Friend WithEvents HotKeyLbl12 As KryptonLabel
    Friend WithEvents M12A As KryptonCheckBox
    Friend WithEvents M12W As KryptonCheckBox
    Friend WithEvents M12C As KryptonCheckBox
    Friend WithEvents VK12 As KryptonComboBox
    Friend WithEvents KryptonGroup13 As KryptonGroup
    Friend WithEvents HotKeyLbl11 As KryptonLabel
    Friend WithEvents M11A As KryptonCheckBox
    Friend WithEvents M11W As KryptonCheckBox
    Friend WithEvents M11C As KryptonCheckBox
    Friend WithEvents VK11 As KryptonComboBox

    Public Sub New()
        InitializeComponent()
    End Sub

    Public WithEvents vox As SpVoice = New SpVoiceClass()
    '--------------------------------------------------------------------
    '自定义的声音速度刻度值等于1,所以定义RateOfSpeech=1.
    Public RateOfSpeech As Integer = 1



    Public Const WM_HOTKEY = &H312
    Public Const WM_NCLBUTTONDOWN As Integer = &HA1
    ''' <summary>
    ''' Each WM_HOTKEY carries in WParam the id it was registered under; ids 1-13 and 18-20 run an
    ''' action here, and any other id falls through to the base handler.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        ' Handlers are invoked with Nothing for sender and e, so they must not read either.
        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 1 Then
            SayFreqButton_Click(Nothing, Nothing)
        End If

        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 2 Then
            SaySignalButton_Click(Nothing, Nothing)
        End If

        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 3 Then
            SayModeButton_Click(Nothing, Nothing)
        End If
        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 4 Then
            DvMem1Button_Click(Nothing, Nothing)
        End If
        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 5 Then
            DvMem2Button_Click(Nothing, Nothing)
        End If
        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 6 Then
            DvMem3Button_Click(Nothing, Nothing)
        End If
        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 7 Then
            DvMem4Button_Click(Nothing, Nothing)
        End If
        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 8 Then
            DvMem5Button_Click(Nothing, Nothing)
        End If
        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = 9 Then
            QSbutton_Click(Nothing, Nothing)
        End If
        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = MYKEYID10 Then
            QRutton_Click(Nothing, Nothing)
        End If

        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = MYKEYID11 Then
            ' Ids 11, 12 and 13 send MD02, MD01 and MD03 in that order; WriteLine appends the
            ' port's NewLine. While the port is closed nothing is sent.
            If RS232.IsOpen Then RS232.WriteLine("MD02")
        End If

        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = MYKEYID12 Then
            If RS232.IsOpen Then RS232.WriteLine("MD01")
        End If

        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = MYKEYID13 Then
            If RS232.IsOpen Then RS232.WriteLine("MD03")
        End If


        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = MYKEYID18 Then
            SpecialTune_Click(Nothing, Nothing)
        End If

        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = MYKEYID19 Then
            OffButton_Click(Nothing, Nothing)
        End If
        If m.Msg = WM_HOTKEY And m.WParam.ToInt32 = MYKEYID20 Then
            ' Flips the on-screen button instead of sending a command, so the hotkey and the
            ' button share one state.
            MoxRadioButton.Checked = Not MoxRadioButton.Checked
        End If

        ' Every message, hotkey or not, still reaches the base WndProc.
        MyBase.WndProc(m)
    End Sub

    ''' <summary>
    ''' Mono's window procedure does not move a window pressed on its caption, as Windows does for the
    ''' panels' WM_NCLBUTTONDOWN (HTCAPTION): here the panel follows the mouse until the button is up.
    ''' </summary>
    Protected Overrides Sub DefWndProc(ByRef m As Message)
        If m.Msg = WM_NCLBUTTONDOWN And m.WParam.ToInt32 = 2 Then
            Dim Panel As Control = Control.FromHandle(m.HWnd)
            Dim Grip As New Size(MousePosition.X - Panel.Left, MousePosition.Y - Panel.Top)
            Do While MouseButtons = MouseButtons.Left
                Panel.Location = MousePosition - Grip
                Application.DoEvents()
                Threading.Thread.Sleep(10)
            Loop
        Else
            MyBase.DefWndProc(m)
        End If
    End Sub


    ''' <summary>
    ''' VB bounds are inclusive: 41 rows by 22 columns, indices 0-40 and 0-21.
    ''' </summary>
    Dim Memory(40, 21) As Integer           '频率表信息: 40条,0-40,Memory(0，x),由于仅为参考不用;频率表数据
    '0-20; 0=mem#, 1=Freq, 2=Mode, 3=repeat shift, 4=tone on/off, 5=CTCSS tone 6=TSQL,
    '7=DTCS, 8=polarity , 9=tone, 10=delay, 11=step-size  12=offset, 13=CWpitch,
    '14-19 future expansion, 20=status, 21=comment

    Dim MemoryName(40) As String            '40个记忆。(40,0)需要设置额外的记忆项目(例如主频率，WX频道，天气没有使用)
    ''' <summary>
    ''' Declared 6 by 6, indices 0-5 on both axes.
    ''' </summary>
    Dim CwMemoryBank(5, 5) As String        '0-4. x=0 is CW Memory name. x=1-5, see note below
    Dim RS232 As New System.IO.Ports.SerialPort() '串口通信定义RS232的类

    ''' <summary>
    ''' Holds five slots, 0-4, while the notes below count from 1.
    ''' </summary>
    Private RxPreset(4) As String           '5条预设内容。0-4 Keep selected memory bank for future recall
    ' 1. = Vfo/Memory mode status
    'FM;VM;TX;
    ' 2. = Radio status
    'VFO; or memory-number
    ' 3. = Operating status:
    ' TX,RX,ARX
    ' 4. - Menu status
    ' on,off
    ' 5 - Comment


    Private Structure FtMenu      ' one setup-menu entry of a rig
        Dim [Type] As String
        Dim MenuItem As String
        Dim Description As String
        Dim AvailableValue As String
        Dim FactoryPreset As String
        Dim CatCmd As String
    End Structure

    Private Structure SixtyChan   ' a 60 m channel; CatFreq is the 8-digit FA frequency
        Dim Frequency As String
        Dim Description As String
        Dim CatFreq As String
    End Structure

    Private Structure FtCur       ' a stored FA frequency and MD mode command
        Dim FtFreq As String
        Dim FtMode As String
    End Structure

    Private YAESUmenu(240) As FtMenu
    ''' <summary>
    ''' Declared with 19 slots, 0-18.
    ''' </summary>
    Private SixtyChannel(18) As SixtyChan
    Private FtOnFly(4) As FtCur ' Advance display
    ''' <summary>
    ''' Declared upper bound 176 gives 177 slots, 0-176.
    ''' </summary>
    Private SettingMenu(176) As String ' factory setting menu, 176 entry

    Dim isDragPoint As Boolean = False


#Region "Memory Channel Bank"

    ' Bank#, Address, Data
    ' 0. Bank 3 - 200 entry 0-9, 10 = area
    ' 1. Bank 4 - 200 entry 0-9, 10 = area
    ' 2. Bank 5 - 200 entry 0-9, 10 = area
    ' 4. Bank 6 - 200 entry 0-9, 10 = area

    Private SixRepeaterList(5, 25) As String  'bank 0- , 0=XVFO mode
    '0-25 entries

    Private SixRepeaterRegion As Byte = 1
#End Region


#Region "Tone and Offset History"
    ''' <summary>
    ''' Second index runs 0-3, one slot beyond the three settings listed.
    ''' </summary>
    Private CbFreq(40, 3) As String 'x=band(0 40), y=settings(0=1xx.xxx, 1=2xx.xxx, 2=3xx.xxx)
#End Region

End Class
