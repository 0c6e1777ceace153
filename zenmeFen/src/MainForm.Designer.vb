Partial Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.A_TabControl = New System.Windows.Forms.TabControl()
        Me.DialTabPage = New System.Windows.Forms.TabPage()
        Me.KrypTabDial = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.MainSubVfoGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.MainVfoDisplay = New System.Windows.Forms.RichTextBox()
        Me.DialSmeter = New VU_MeterLibrary.VuMeter()
        Me.SubVfoDisplay = New System.Windows.Forms.RichTextBox()
        Me.FastButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.LockButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DialPTTbutton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ModeGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.LSBbutton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.USBbutton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Cw1Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Cw2Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AmButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FmButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FmnButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RttylButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RttyuButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.PktlButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.PktuButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.PktfButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DialedGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.DialFreqMaskedTextBox = New System.Windows.Forms.MaskedTextBox()
        Me.DialKeyPadGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.DialButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DialButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DialButton9 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DialButtonA = New System.Windows.Forms.Button()
        Me.DialButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DialButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DialButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DialButtonB = New System.Windows.Forms.Button()
        Me.DialButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DialButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DialButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DialButtonBkspc = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DialButton0 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DialButtonClr = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DialButtonEnt = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.HamBandsGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.BandSelButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BandSelButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BandSelButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BandSelButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BandSelButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BandSelButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BandSelButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BandSelButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BandSelButton9 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BandSelButton10 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BandGenButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonHeaderGroup4 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.BandUpButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BandDownButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FreqUpDownGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.PlusButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PlusButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PlusButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PlusButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PlusButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PlusButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PlusButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MinusButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MinusButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MinusButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MinusButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MinusButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MinusButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MinusButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.NumpadPlusMiunsGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.QsyIncDec = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonHeaderGroup10 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Qsy2IncDec = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.RxVfoSelGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.VfoARxButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.VfoBRxButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TxVfoSelGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.VfoATxButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.VfoBTxButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwapVfoGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.VfoAtoVfoBbutton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.VfoBtoVfoAbutton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwapVfoButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.QuickSplitGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.QuickSplitButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TxWatchButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.QuickSplitTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.SplitLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ClarifierGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RxClarButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TxClarButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ClearClarButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ClarDecButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ClarIncButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ClarOffsetLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ClarTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.MemoryGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.MemoryChannel = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.MemoryChannelKnob = New KnobControl.KnobControl()
        Me.MemFreqLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.MemModeLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.MemoryDownButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MemoryUpButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MemoryReadButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MemoryWriteButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MemCopyToAButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MemCopyToBButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.VfoMemoryGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.VMbutton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.VMbutton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MemoryToVfoAButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.VfoAtoMemoryButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.QSbutton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.QRutton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PowerGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.AfTrackBar2 = New XComponent.SliderBar.MACTrackBar()
        Me.AfLabel2 = New System.Windows.Forms.Label()
        Me.KryptonHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.AfTrackBar3 = New XComponent.SliderBar.MACTrackBar()
        Me.AfLabel3 = New System.Windows.Forms.Label()
        Me.KryptonHeaderGroup16 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SpecialTune = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.BKINRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SixtyMeterGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SixtyEnableButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SixtyNumericUpDown = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.SixtyFreqTextBox = New System.Windows.Forms.TextBox()
        Me.SixtyDescriptionTextBox = New System.Windows.Forms.TextBox()
        Me.AmSwlGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.AmSwlButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BclGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.AmSwlComboBox = New System.Windows.Forms.ComboBox()
        Me.AmCbButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CbGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.CbChLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CbChannels = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.CbBanksLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Cb0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Cb1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Cb2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Cb3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CbVfoA = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CbVfoB = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.VfoBtrackgroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.VfoAsliderButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.VfoBsliderButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CoarseLabel = New System.Windows.Forms.Label()
        Me.TuneTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.FineLabel = New System.Windows.Forms.Label()
        Me.TuningTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.TxTabPage = New System.Windows.Forms.TabPage()
        Me.KrypTabTx = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.MainVfoDisplay4 = New System.Windows.Forms.RichTextBox()
        Me.TxMeter = New VU_MeterLibrary.VuMeter()
        Me.EQGraphGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.EqGraph = New ZedGraph.ZedGraphControl()
        Me.EqualizerGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.LabelFreqLow = New System.Windows.Forms.Label()
        Me.TrackBarFreqLow = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayLowFreq = New System.Windows.Forms.Label()
        Me.LabelGainLow = New System.Windows.Forms.Label()
        Me.TrackBarGainLow = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayLowGain = New System.Windows.Forms.Label()
        Me.LabelQlow = New System.Windows.Forms.Label()
        Me.TrackBarQlow = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayLowQ = New System.Windows.Forms.Label()
        Me.LabelFreqMid = New System.Windows.Forms.Label()
        Me.TrackBarFreqMid = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayMidFreq = New System.Windows.Forms.Label()
        Me.LabelGainMid = New System.Windows.Forms.Label()
        Me.TrackBarGainMid = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayMidGain = New System.Windows.Forms.Label()
        Me.LabelQmid = New System.Windows.Forms.Label()
        Me.TrackBarQmid = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayMidQ = New System.Windows.Forms.Label()
        Me.LabelFreqHigh = New System.Windows.Forms.Label()
        Me.TrackBarFreqHigh = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayHighFreq = New System.Windows.Forms.Label()
        Me.LabelGainHigh = New System.Windows.Forms.Label()
        Me.TrackBarGainHigh = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayHighGain = New System.Windows.Forms.Label()
        Me.LabelQhigh = New System.Windows.Forms.Label()
        Me.TrackBarQhigh = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayHighQ = New System.Windows.Forms.Label()
        Me.EQGraphSmallGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.EqGraphSmall = New ZedGraph.ZedGraphControl()
        Me.KryptonHeaderGroup5 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MicEqualizerEngage = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ProcEqualizerEngage = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GraphDispModeGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RealTimeLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RealTimeONRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RealTimeOFFRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonHeaderGroup6 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.UpDown1 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.MemoryNameTextBox = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.LoadButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SaveButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SendEquButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.AutoLoadCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AutoSendCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.MemoriesGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RecallMemListBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckedListBox()
        Me.AutoIncMemCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.SendGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SendProcButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SendAllButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ViewEqSet = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.EqOffGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.EqualizerOffButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ProcEqualizerOffButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TxBandwidthGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.B_4002600 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.B_3002700 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.B_2002800 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.B_1002900 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.B_0503000 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.B_0003000 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.MicSelGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.MikeFrontButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.MikeDataButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.MikeRearButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.PwrTxTabGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.MicGainCursor = New XComponent.SliderBar.MACTrackBar()
        Me.MicLabel = New System.Windows.Forms.Label()
        Me.ProcOnOffButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ProcLevelCursor = New XComponent.SliderBar.MACTrackBar()
        Me.ProcLabel = New System.Windows.Forms.Label()
        Me.RFgroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RfTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.RfLabel = New System.Windows.Forms.Label()
        Me.TxGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.MoxRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.VoxButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.MonitorCheckButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.MonLvlLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.MonLvlValLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.MonitorTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.VoxGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.VoxOnButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.VoxOffButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.VoxLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.VoxGainTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.VoxGainLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DelayLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.VoxDelayTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.VoxDelayLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AntitripLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.VoxAntiTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.VoxAntiLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.VoxSourceGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.VoxOnMic = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.VoxOnData = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.VoicePlaybackGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.DvMem1Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DvMem2Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DvMem3Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DvMem4Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DvMem5Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LMButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LMButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LMButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LMButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LMButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RepeatVoiceKeyerButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AbortRepeatButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.VoiceSelector = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.VoiceDelay = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.DelaySecLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.VoiceProgressBar = New System.Windows.Forms.ProgressBar()
        Me.DvkTxLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DvkTxLvlTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.DvkMonLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DvkMonLvlTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.RxTabPage = New System.Windows.Forms.TabPage()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.FrequencyRxGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.MainVfoDisplay2 = New System.Windows.Forms.RichTextBox()
        Me.RxSmeter = New VU_MeterLibrary.VuMeter()
        Me.RxAudioGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.AfRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AfTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.RxRfGainGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RfGainTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.RfGainLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AttGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Amp1Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Amp2Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.IpoButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AttOffButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Att6Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Att12Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Att18Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AgcGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.OffAgcButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FastAgcButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.MidAgcButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SlowAgcButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AgcCurveRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AgcLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AgcDelayTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.AgcDelayLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AgcLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AgcPeakTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.AgcPeakLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RxNbGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.NbRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.NbWidthRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.NbTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.RxDnrGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.DnrRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DnrTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.RxNotchGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.NotchRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.NotchWidthRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DnfRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.NotchTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.NotchFreqLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RoofGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RoofButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.VrfGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.VrfRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.VrfSubButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.VrfAddButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.VrfProgressBar = New System.Windows.Forms.ProgressBar()
        Me.IFNorNarGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.IfNor = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.IfNar = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.NarFilterGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Nar0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Nar1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Nar2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Nar3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Nar4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Nar5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Nar6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Nar7 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Nar8 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Nar9 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Nar10 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Nar11 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SSBrxDsp = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ShapeLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SoftButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SharpButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SlopeLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.GentleButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.MediumButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SteepButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RxCarrierGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.LsbCarLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.LsbRxCarrierTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.LsbRxCarrierLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.UsbCarLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.UsbRxCarrierTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.UsbRxCarrierLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.IfFilterControlGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.BwGraph = New ZedGraph.ZedGraphControl()
        Me.IFwidthLbl = New System.Windows.Forms.Label()
        Me.BwWidthTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.IFwidthValueLabel = New System.Windows.Forms.Label()
        Me.IFshiftLbl = New System.Windows.Forms.Label()
        Me.BwShiftTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.IFshiftValueLabel = New System.Windows.Forms.Label()
        Me.WidthShiftRestoreButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ContourGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ContGraph = New ZedGraph.ZedGraphControl()
        Me.ContourGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ContourOnOffButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ContourResetButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LabelFreqContour = New System.Windows.Forms.Label()
        Me.TrackBarContourFreq = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayContourFreq = New System.Windows.Forms.Label()
        Me.LabelGainContour = New System.Windows.Forms.Label()
        Me.TrackBarContourGain = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayContourGain = New System.Windows.Forms.Label()
        Me.LabelQContour = New System.Windows.Forms.Label()
        Me.TrackBarContourQ = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayContourQ = New System.Windows.Forms.Label()
        Me.ApfContourGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.APFbutton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RxSetMemGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RxStoreAButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RxStoreBButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RxStoreCButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RxStoreDButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RxLoadAButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RxLoadBButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RxLoadCButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RxLoadDButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonHeaderGroup9 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.IncludeAFrecall = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RfTrackBar2 = New XComponent.SliderBar.MACTrackBar()
        Me.RfLabel2 = New System.Windows.Forms.Label()
        Me.AntennaGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.AntButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AntButton2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AntButton3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AntButton4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AntButtonRx = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AtuCheckButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TuneButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwTabPage = New System.Windows.Forms.TabPage()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KeyerGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KeyerButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BreakInButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BkInTypeButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonHeaderGroup11 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CwSpeedTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.CwSpeedLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonHeaderGroup12 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CwPitchTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.CwPitchLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TimingGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CwBreakinTimeTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.BreakinTimeLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KeyerSettinGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.WeightLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.WeighthTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.WeightLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.QskLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.QskTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.QskLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CarrierLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CarrierWaveShapeTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.CarrierWaveLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CwModeGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Cwn = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Cwr = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CwBfoGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwUsbBfoButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CwLsbBfoButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CwAutoBfoButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CwReadoutGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwFreqDispButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CwPitchDispButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CwMonitorGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.MonitorRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonHeaderGroup8 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwSpotCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CwRxDspGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwShapeLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CwSoftButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CwSharpButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CwSlopeLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CwSteepButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CwMediumButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CwGentleButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FrontJackGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.FrontJack0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FrontJack1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FrontJack2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FrontJack3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FrontNor = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FrontRev = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RearJackGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RearJack0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RearJack1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RearJack2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RearJack3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RearNor = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RearRev = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BeaconGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwBeaconSec = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.ContestGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwNumUpDown = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.CodeHelpGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ProsignButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwCodeButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KeyerMemoriesGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwMessage1 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.CwStoreButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwMessage2 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.CwStoreButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwMessage3 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.CwStoreButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwMessage4 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.CwStoreButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwMessage5 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.CwStoreButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwTextPlayGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwPlayButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwPlayButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwPlayButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwPlayButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwPlayButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KeyerMessagesGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwMsgPlayButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwMsgPlayButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwMsgPlayButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwMsgPlayButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwMsgPlayButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwMsgStoreButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwMsgStoreButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwMsgStoreButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwMsgStoreButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonHeaderGroup7 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwTypeMem1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwTypeMem2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwTypeMem3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwTypeMem4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwTypeMem5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BankGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwRtxBankButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BankAButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BankBButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BankCButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BankDButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BankEButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.StoreAButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.StoreBButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.StoreCButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.StoreDButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.StoreEButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MemoryModeGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.TextMemModeButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.MessageMemModeButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SendCwMemGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwStoreAllButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.EndMemButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonHeaderGroup13 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CwAutoRefreshButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MetersTabPage = New System.Windows.Forms.TabPage()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.MeterFrequencyGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.MainVfoDisplay3 = New System.Windows.Forms.RichTextBox()
        Me.MainSubSignalButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RxTxLbl = New System.Windows.Forms.Label()
        Me.MetersEnableGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.AnalogMeterEnableButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.GraphicsMeterEnableButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FreqMeterEnableButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RxLedMetersGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SunitsProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.SunitsValLabel = New System.Windows.Forms.Label()
        Me.SsubProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.SsubValLabel = New System.Windows.Forms.Label()
        Me.TxLedMetersGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.PwrProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.PwrValLabel = New System.Windows.Forms.Label()
        Me.SwrProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.SwrValLabel = New System.Windows.Forms.Label()
        Me.AlcProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.AlcValLabel = New System.Windows.Forms.Label()
        Me.CompProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.CompValLabel = New System.Windows.Forms.Label()
        Me.IdProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.IdValLabel = New System.Windows.Forms.Label()
        Me.VdProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.VdValLabel = New System.Windows.Forms.Label()
        Me.GroupBox25 = New System.Windows.Forms.GroupBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.SLabel1 = New System.Windows.Forms.Label()
        Me.SLabel3 = New System.Windows.Forms.Label()
        Me.SLabel5 = New System.Windows.Forms.Label()
        Me.SLabel7 = New System.Windows.Forms.Label()
        Me.SLabel9 = New System.Windows.Forms.Label()
        Me.SLabel20 = New System.Windows.Forms.Label()
        Me.SLabel40 = New System.Windows.Forms.Label()
        Me.SLabel60 = New System.Windows.Forms.Label()
        Me.PoGroupBox = New System.Windows.Forms.GroupBox()
        Me.Plabel1 = New System.Windows.Forms.Label()
        Me.Plabel2 = New System.Windows.Forms.Label()
        Me.Plabel3 = New System.Windows.Forms.Label()
        Me.Plabel4 = New System.Windows.Forms.Label()
        Me.Plabel5 = New System.Windows.Forms.Label()
        Me.Plabel6 = New System.Windows.Forms.Label()
        Me.Plabel7 = New System.Windows.Forms.Label()
        Me.Plabel8 = New System.Windows.Forms.Label()
        Me.Plabel9 = New System.Windows.Forms.Label()
        Me.Plabel10 = New System.Windows.Forms.Label()
        Me.Plabel11 = New System.Windows.Forms.Label()
        Me.KryptonHeaderGroup14 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ValueDisplayButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.PercDisplayButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AnalogInstrumentGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.AnalogMeter1 = New AGauge.AGauge()
        Me.AnalogMeter2 = New VU_MeterLibrary.VuMeter()
        Me.AnalogTypeGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.MeterTypeButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.MeterTypeButton2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.PeakHoldGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HoldRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.PeakMsGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.PeakMsTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.PeakMsLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SuperimposeGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.PushGraph1 = New CustomUIControls.Graphing.C2DPushGraph()
        Me.MainSignalGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.MainSgraphRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SubSgraphRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.PwrRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwrRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AlcRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CmpRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.IdRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.VdRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TimeBaseGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.TimeBaseSlowButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TimebaseMidButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TimeBaseFastButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ZoomGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ZoomButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ZoomButton2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ZoomButton3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ApparenceGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HiQualityButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.GridRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.GridSizeRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FillRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.KryptonHeaderGroup15 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PanoramicTabPage = New System.Windows.Forms.TabPage()
        Me.KryptonPanel4 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.BandGraphControl = New ZedGraph.ZedGraphControl()
        Me.PanoramicStartGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.BandScopeStartButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.BandScopeStopButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LoopButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BandRangeGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ScanBand160 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanBand80 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanBand40 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanBand30 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanBand20 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanBand17 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanBand15 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanBand12 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanBand10a = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanBand10b = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanBand10c = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanBand6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanBandCust = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BandSpeedGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.BandSpeed0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BandSpeed1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BandSpeed2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BandSpeed3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BandSpeed4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CustomBandGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.CustomMhzLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CustBandMhz = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.CustomKhzStartLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CustBandKhzStart = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.CustomKhzStopLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CustBandKhzStop = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.ScanApparenceGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.FastScanButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.BlindScanButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RxScanGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ScanA = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanB = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AfollowB = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SelectedFreqGroupBox = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.BandSelLabel = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Band2SelLabel = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.KhzSelLabel = New System.Windows.Forms.Label()
        Me.TrackEnableRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TrackMainRadioButton = New System.Windows.Forms.RadioButton()
        Me.TrackSubRadioButton = New System.Windows.Forms.RadioButton()
        Me.CopyAtoBbutton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CopyBtoAButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PanoramicMemoriesGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.OnFlyStoreButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OnFlyStoreButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OnFlyStoreButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OnFlyStoreButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OnFlyLoadButton0 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OnFlyLoadButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OnFlyLoadButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OnFlyLoadButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OnFlyLoadButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LoadVfoLabel = New System.Windows.Forms.Label()
        Me.GeneralTabPage = New System.Windows.Forms.TabPage()
        Me.KryptonPanel5 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.QuitGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.OffButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ExitButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DimGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.DimButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DimLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DimDispTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.DisplayLvlLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DimLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DimMeterTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.MeterLvlLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BeepLvlGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.BeepLvlLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BeepLevelTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.BeepLvlLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TuningStepGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.DialStep0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DialStep1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DialStep2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TuneIndicatorGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.TuneIndicator0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TuneIndicator1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TuneIndicator2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.MaxOutPwrGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.PowerButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.PowerButton2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.PowerButton3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.PowerButton4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TunerMaxPwrGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.TunerButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TunerButton2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TunerButton3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TunerButton4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AntennaLogicGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.AntLogic0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AntLogic1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TimeOutGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.TimeOutT0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TimeOutT1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TimeOutT2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TimeOutT3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TimeOutT4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TimeOutT5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TimeOutT6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RtxDigSmetrGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RtxSmeterHold0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RtxSmeterHold1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RtxSmeterHold2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RtxSmeterHold3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.HeadPhonesGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HeadphoneButton0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.HeadphoneButton1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.HeadphoneButton2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DMUGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.DmuDisp0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DmuDisp1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DmuDisp2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DmuDisp3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DmuDisp4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DmuDisp5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DmuDisp6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.QmbMarkerButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DmuColorGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.DmuColor0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DmuColor1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DmuColor2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DmuColor3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DmuColor4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RtMeterSwitchGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RtxMeter0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RtxMeter1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RtxMeter2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RtxMeter3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RtxMeter4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RtxMeter5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.DigSetTabPage = New System.Windows.Forms.TabPage()
        Me.KryptonPanel6 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.DigitalConnectorsGroup = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.AfskGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.InpLvlLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DataLevelInTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.DataInLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.OuLvlLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DataLevelOutTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.DataOutLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BfOutGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.AfskBfOutLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RxAOutBf = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RxBOutBf = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AfskGroup = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.DataVoxGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.AfskGainLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DataVoxGainTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.DataVoxGainLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AfskDelayLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DataVoxDelayTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.DataVoxDelayLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AfskRxDspGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.AfskShapeLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AfskDspSoft = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AfskDspSharp = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AfskSlopeLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AfskDspSteep = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AfskDspMedium = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.AfskDspGentle = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.PktOffsetCarrierGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.OffsetLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DataDisplayOffsetTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.DataOffsetLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CarrierLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DataCarrierPointFrequencyTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.DataCarrierLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RttyGroup = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.RttyFskGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.RttyTxNorRadioButton = New System.Windows.Forms.RadioButton()
        Me.RttyTxRevRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.RttyRxNorRadioButton = New System.Windows.Forms.RadioButton()
        Me.RttyRxRevRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.RttyLowTonesRadioButton = New System.Windows.Forms.RadioButton()
        Me.RttyHighTonesRadioButton = New System.Windows.Forms.RadioButton()
        Me.GroupBox28 = New System.Windows.Forms.GroupBox()
        Me.RttyShiftRadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RttyShiftRadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RttyShiftRadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RttyShiftRadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RttyRxDspGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RttyShapeLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RttyDspSoft = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RttyDspSharp = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RttySlopeLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RttyDspSteep = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RttyDspMedium = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RttyDspGentle = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RttyOutGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RttyFskLvlLbl = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RttyLevelOutTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.RttyOutLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RttyBfOutLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RttyRxAOutBf = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RttyRxBOutBf = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FmTabPage = New System.Windows.Forms.TabPage()
        Me.KryptonPanel7 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.FmStatusGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.FmLabel1 = New System.Windows.Forms.Label()
        Me.FmLabel2 = New System.Windows.Forms.Label()
        Me.FmLabel3 = New System.Windows.Forms.Label()
        Me.FmLabel4 = New System.Windows.Forms.Label()
        Me.FmLabel5 = New System.Windows.Forms.Label()
        Me.FmLabel6 = New System.Windows.Forms.Label()
        Me.FmLabel7 = New System.Windows.Forms.Label()
        Me.FmLabel8 = New System.Windows.Forms.Label()
        Me.FmModeGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Fm0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Fm1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FmChGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.FmKnob = New KnobControl.KnobControl()
        Me.SimplexGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.FmButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmButton9 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmCallingGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.FmButton0 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RptGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.FmPrpButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmPrpButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmPrpButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmPrpButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RptRevButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RptGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.FmRptButton11 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmRptButton12 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmRptButton13 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmRptButton14 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmRptButton11a = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmRptButton12a = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmRptButton13a = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FmRptButton14a = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RptDirGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.NorShfCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RevShfCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SimShfCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ShiftGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ShiftHzTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.ShiftHzLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SixShiftGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SixShiftHzTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.SixShiftHzLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CtcssGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ToneListBox = New System.Windows.Forms.ListBox()
        Me.ToneEncDecRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ToneOffRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ToneEncRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SquelchGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SquelchTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.FmDevGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.FmDevTrackBar = New XComponent.SliderBar.MACTrackBar()
        Me.FmScanGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.StartScanFmButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.StopScanFmButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ScanProgressBar = New System.Windows.Forms.ProgressBar()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.FmDelay0 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FmDelay1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FmDelay2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.FmDelay3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ScanRateGroupBox = New System.Windows.Forms.GroupBox()
        Me.FmFastScan = New System.Windows.Forms.RadioButton()
        Me.FmSlowScan = New System.Windows.Forms.RadioButton()
        Me.KryptonHeaderGroup20 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SixR1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SixR2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SixR3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SixR4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SixR5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SixR6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SixGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Fm50Rpt1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt9 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt10 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SixGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Fm50Rpt11 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt12 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt13 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt14 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt15 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt16 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt17 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt18 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt19 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt20 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt21 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt22 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt23 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Fm50Rpt24 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrTabPage = New System.Windows.Forms.TabPage()
        Me.KrypTabSwr = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.SwrGraphGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SwrGraphControl = New ZedGraph.ZedGraphControl()
        Me.StartSwrGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SwrButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.StopSwrButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrFreqGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.SwrBandLabel = New System.Windows.Forms.Label()
        Me.SwrGotoGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.GotoStartButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GotoEndButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrSpeedGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SwrFastButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwrMidButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwrSlowButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwrTxModeGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SwrRtty = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwrFm = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwrCw = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwrPowerGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SwrPwrFull = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwrPwrHalf = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwrPwrMin = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwrAtuGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SwrAtuButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwrTuneButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TraceAGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.TraceASwr = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TraceApo = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TraceAid = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TraceAvd = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TraceBGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.TraceBswr = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TraceBpo = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TraceBid = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TraceBvd = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SwrBandsGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SwrBandButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrBandButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrBandButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrBandButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrBandButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrBandButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrBandButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrBandButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrBandButton9 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrBandButton10 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrBandButton11 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrBandButton12 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrBandButton13 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SwrCustomGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CustSwrMhz = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CustSwrKhzStart = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.CustSwrKhzStop = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.MenuReadTabPage = New System.Windows.Forms.TabPage()
        Me.KryptonPanel8 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DownloadMenuButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.AutoDownload = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.ProgressBarMenuRead = New System.Windows.Forms.ProgressBar()
        Me.PrintGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.PrintButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PrintPreviewButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.chkFitColumns = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkSelectedRows = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkCenterHor = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkCenterVer = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.ExportGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ExportToExcel = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ExportToCsv = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.chkInterpreted = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.UtilityTabPage = New System.Windows.Forms.TabPage()
        Me.KrypTabUtility = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.QuitGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.OffButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ExitButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ConfirmExit = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.ViewLogButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ReleaseNotesButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.AboutButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PdfButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GmtClockGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.AnalogClock1 = New AnalogClock.AnalogClock()
        Me.CurrentDateLabel = New System.Windows.Forms.Label()
        Me.SpeechEngineGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.VoxOptions = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.LanguageButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SayLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RateOfSpeechBar = New XComponent.SliderBar.MACTrackBar()
        Me.SayFreqButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SaySignalButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SayModeButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SayTestButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FrequencyReadoutGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.FontListBox = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.SampleFontLabel = New System.Windows.Forms.Label()
        Me.ApplyFontButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.VfoColorButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CharType1Button = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SkinGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Skin1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Skin2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Skin3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Skin4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Skin5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Skin6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Skin7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Skin8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.IaruGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Itu1Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Itu2Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.Itu3Button = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RtxSettingGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.DownloadButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.UploadButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MenuProgressBar = New System.Windows.Forms.ProgressBar()
        Me.RtxMemoriesGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.MemReadButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MemWriteButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MemProgressBar = New System.Windows.Forms.ProgressBar()
        Me.RtxSnapshotGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SaveSnapButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LoadSnapButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SnapshotProgressBar = New System.Windows.Forms.ProgressBar()
        Me.StackGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.StackSaveButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.StackLoadButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.StackProgressBar = New System.Windows.Forms.ProgressBar()
        Me.CwBackupGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SaveKeyerButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LoadKeyerButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.CwKeyerProgressBar = New System.Windows.Forms.ProgressBar()
        Me.RtxBackupRestoreGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.FullRtxBackup = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FullRtxRestore = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.HelpRtxBackup = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FullBkupProgress = New System.Windows.Forms.ProgressBar()
        Me.RestoreFactoryDefaultGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.LostButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.LostProgressBar = New System.Windows.Forms.ProgressBar()
        Me.EqualizerToDiskGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ExportButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ImportButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RxPresetToDiskGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RxExportButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RxImportButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.EqualizerToHrdGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HrdButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ContourToHrdGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ContourToHrdButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.EqualizerToEmailGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.EmailButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SignalProcessingGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.DspButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.McResetGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ResetMCbutton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ShortcutMemoGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RotatorGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RotLeft = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RotOff = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RotRight = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CCWlabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RotatorAngle = New AGauge.AGauge()
        Me.CWlabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RotSpeedLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Pos0 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Pos1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Pos2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Pos3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.StoreRotMem = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.RotMemName = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.StoreRotPos = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.MemDispTxt = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.MemDispNum = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.RotMem1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RotMem2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RotMem3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RotMem4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GotoDegrees = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.RotGoDegrees = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.RotAbort = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TermTabPage = New System.Windows.Forms.TabPage()
        Me.KrypTabTerm = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.CatTerminaGroupBox = New System.Windows.Forms.GroupBox()
        Me.EnableCatTerminalButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.RxValuesGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RxTextBox = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox()
        Me.TxValuesGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TxTextBox = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.TempPresetGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PresetTextBox = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.SaveButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SaveButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SaveButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SaveButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SendButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SendButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SendButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SendButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FT2KcomTabPage = New System.Windows.Forms.TabPage()
        Me.KryptonPanel10 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.InternetAccess = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CheckInternetLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Ft2kcomContainer = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.MicToFt2kGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.KryptonLabel22 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FormCallsign = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel23 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FormSettingName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel24 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FormRtxSn = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel25 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FormMicrophone = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel26 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FormFirmware = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel27 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.FormEdsp = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.RtxMemCheck = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.McMemCheck = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.FormMemory = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.MemExportLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel29 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.AutoNote = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FormNote = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox()
        Me.WebExportButton = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CdpMicExport = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.TTBFcheck = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.SavingToWebLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonSplitContainer1 = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.WebMicListGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.WebMicSettingGrid = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.WebProgressBar = New ExtendedDotNET.Controls.Progress.ProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OpenFT2Kweb = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ExperimentLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.HotKeysTabPage = New System.Windows.Forms.TabPage()
        Me.KryptTabHotKeys = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.EnableHotKeyAssign = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.SysHotKeysReg = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.SWHKinfo = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.HotKeysGroup = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonGroup3 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M1C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M1A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M1W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK1 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup4 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M2C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M2A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M2W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK2 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup5 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M3C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M3A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M3W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK3 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup6 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M4C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M4A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M4W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK4 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup7 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M5C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M5A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M5W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK5 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup8 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M6C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M6A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M6W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK6 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup9 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M7C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M7A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M7W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK7 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup10 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M8C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M8A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M8W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK8 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup11 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M9C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M9A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M9W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK9 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup12 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M10C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M10A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M10W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK10 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup13 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M11C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M11A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M11W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK11 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup14 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M12C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M12A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M12W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK12 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup15 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M13C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M13A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M13W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK13 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup16 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M14C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M14A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M14W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK14 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup17 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M15C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M15A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M15W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK15 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup18 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M16C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M16A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M16W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK16 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup19 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl17 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M17C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M17A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M17W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK17 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup20 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl18 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M18C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M18A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M18W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK18 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup21 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl19 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M19C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M19A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M19W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK19 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonGroup22 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.HotKeyLbl20 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.M20C = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M20A = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.M20W = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.VK20 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonPanel9 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.MicEqTitleLabel = New System.Windows.Forms.Label()
        Me.ZenmeFenVersionLabel = New System.Windows.Forms.Label()
        Me.PepLabel = New System.Windows.Forms.Label()
        Me.IntroLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.UserGuideButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.AboutButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ExitButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.FT9000Picture = New System.Windows.Forms.PictureBox()
        Me.FT2000DPicture = New System.Windows.Forms.PictureBox()
        Me.FT2000Picture = New System.Windows.Forms.PictureBox()
        Me.FT950Picture = New System.Windows.Forms.PictureBox()
        Me.KryptonBorderEdge1 = New ComponentFactory.Krypton.Toolkit.KryptonBorderEdge()
        Me.PortSetupGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ComPortLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ComPortListBox = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.BaudRateLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BaudRateListBox = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.BaudRateLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.SerialProtocolGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.HandShakePanel = New System.Windows.Forms.Panel()
        Me.HandshakeOnRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.HandshakeOffRadioButton = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.RtsDtrPanel = New System.Windows.Forms.Panel()
        Me.RtsAlwaysOnCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.DtrAlwaysOnCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.RtxSelectionGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.RtxList = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.ChangeRtxButton = New System.Windows.Forms.Button()
        Me.PowerRtxGroup = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.PowerButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.A_Connect = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SafeSettingGroupBox = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.SafeSettingCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.PowerDownCheckBox = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.InitGroupBox = New System.Windows.Forms.GroupBox()
        Me.LogRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.ConnectProgressBar = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.LoadingLabel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TimerRx = New System.Windows.Forms.Timer(Me.components)
        Me.TimerVoiceRepeat = New System.Windows.Forms.Timer(Me.components)
        Me.TimerMeters = New System.Windows.Forms.Timer(Me.components)
        Me.BKG_bandscan = New System.ComponentModel.BackgroundWorker()
        Me.BKG_swr = New System.ComponentModel.BackgroundWorker()
        Me.BKG_fmscan = New System.ComponentModel.BackgroundWorker()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TimerDial = New System.Windows.Forms.Timer(Me.components)
        Me.TimerClock = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTx = New System.Windows.Forms.Timer(Me.components)
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.Help = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ItuCheckSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RealTimeCheckSet1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.EqualizerMode = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.printDialog = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.reportDrawer = New NGridDrawer.Components.ReportDrawerComponent(Me.components)
        Me.gridAnnotatedDrawer = New NGridDrawer.Components.DataGridViewAnnotatedDrawerComponent(Me.components)
        Me.gridDrawer = New NGridDrawer.Components.DataGridViewNativeDrawerComponent(Me.components)
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CwMemModeSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.AntennaSelectionSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.MikeCheckSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.BandWidthSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RtxModeSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.TimerRepeat = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonSpecAny1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.ButtonSpecAny2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.ButtonSpecAny3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.ButtonSpecAny4 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.ButtonSpecVfoB = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecVfoA = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecPlusMinusA = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecPlusMinusB = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecMultDivA = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecMultDivB = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.CustBandKhzStartUp = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustBandKhzStartDown = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.BandScanSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.TxVfoSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.MetersTimebaseSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.ZoomCheckSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.CustBandMhzUp = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustBandMhzDown = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustBandKhzStopUp = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustBandKhzStopDown = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustBandKhzStopGrab = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustBandKhzStartGrab = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustBandMhzGrab = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.ScanStepSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.NarrowFiltersSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.NorNarIfSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.ButtonSpecHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.CwBfoSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.CwReadoutSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.AgcSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.SSBdspShapeSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.SSBdspSlopeSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RxAmpSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RxAttSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.FrontJackSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.FrontNorRevSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RearJackSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RearNorRevSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.CwDspSet1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.CwDspSet2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.CwNorRevSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RclCwBankSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.VoxOnOffSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.FmDelayScanSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.CtcssModeSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.NorRevSimpSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.FmFmnSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RtxMeterSwitchSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.AntennaSelLogicSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.DmuDispSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.DmuColSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.ScanVfoSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.HeadphoneSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.TuningSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.DialStepSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.TimeOutSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RtxSmeterHoldSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.MaxOutPwrSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.TuningMaxPwrSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RotatorDirSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.TimerRot = New System.Windows.Forms.Timer(Me.components)
        Me.RotOnOff = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.TimerCw = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTune = New System.Windows.Forms.Timer(Me.components)
        Me.TuneContext = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuHeading1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuHeading2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuRadioButton4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton6 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.PositionsContext = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuItems2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItems1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.TimerToPosition = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonSpecHeaderGroup4 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.WebDownList = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.LoadWebSettingConfirm = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.SixRptReg = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.AFSKdspSlopeSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.AFSKdspShapeSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.OutBfRx = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RTTYdspSlopeSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RTTYdspShapeSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.RttyRxBfOut = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.VoxSourceSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.CbBankSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.CbVfoSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.CustSwrMhzUp = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustSwrMhzDown = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustSwrMhzGrab = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustSwrKhzStopUp = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustSwrKhzStopDown = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustSwrKhzStopGrab = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustSwrKhzStartUp = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustSwrKhzStartDown = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.CustSwrKhzStartGrab = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.SwrSpeedSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.SwrTxMode = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.SwrPwrSet = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.SwrTraceAset = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.SwrTraceBset = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.Column0 = New ComponentFactory.Krypton.Toolkit.KryptonDataGridViewButtonColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.D21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WebMicSettingGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'A_TabControl
        Me.A_TabControl.Controls.Add(Me.DialTabPage)
        Me.A_TabControl.Controls.Add(Me.TxTabPage)
        Me.A_TabControl.Controls.Add(Me.RxTabPage)
        Me.A_TabControl.Controls.Add(Me.CwTabPage)
        Me.A_TabControl.Controls.Add(Me.MetersTabPage)
        Me.A_TabControl.Controls.Add(Me.PanoramicTabPage)
        Me.A_TabControl.Controls.Add(Me.GeneralTabPage)
        Me.A_TabControl.Controls.Add(Me.DigSetTabPage)
        Me.A_TabControl.Controls.Add(Me.FmTabPage)
        Me.A_TabControl.Controls.Add(Me.SwrTabPage)
        Me.A_TabControl.Controls.Add(Me.MenuReadTabPage)
        Me.A_TabControl.Controls.Add(Me.UtilityTabPage)
        Me.A_TabControl.Controls.Add(Me.TermTabPage)
        Me.A_TabControl.Controls.Add(Me.FT2KcomTabPage)
        Me.A_TabControl.Controls.Add(Me.HotKeysTabPage)
        Me.A_TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.A_TabControl.Name = "A_TabControl"
        Me.A_TabControl.TabIndex = 0
        Me.A_TabControl.Visible = False
        'DialTabPage
        Me.DialTabPage.Controls.Add(Me.KrypTabDial)
        Me.DialTabPage.Name = "DialTabPage"
        Me.DialTabPage.TabIndex = 0
        Me.DialTabPage.Text = "Dial"
        'KrypTabDial
        Me.KrypTabDial.Controls.Add(Me.MainSubVfoGroupBox)
        Me.KrypTabDial.Controls.Add(Me.ModeGroupBox)
        Me.KrypTabDial.Controls.Add(Me.DialedGroupBox)
        Me.KrypTabDial.Controls.Add(Me.DialKeyPadGroupBox)
        Me.KrypTabDial.Controls.Add(Me.HamBandsGroupBox)
        Me.KrypTabDial.Controls.Add(Me.KryptonHeaderGroup4)
        Me.KrypTabDial.Controls.Add(Me.FreqUpDownGroup)
        Me.KrypTabDial.Controls.Add(Me.NumpadPlusMiunsGroup)
        Me.KrypTabDial.Controls.Add(Me.KryptonHeaderGroup10)
        Me.KrypTabDial.Controls.Add(Me.RxVfoSelGroupBox)
        Me.KrypTabDial.Controls.Add(Me.TxVfoSelGroupBox)
        Me.KrypTabDial.Controls.Add(Me.SwapVfoGroupBox)
        Me.KrypTabDial.Controls.Add(Me.QuickSplitGroupBox)
        Me.KrypTabDial.Controls.Add(Me.ClarifierGroupBox)
        Me.KrypTabDial.Controls.Add(Me.MemoryGroupBox)
        Me.KrypTabDial.Controls.Add(Me.VfoMemoryGroupBox)
        Me.KrypTabDial.Controls.Add(Me.PowerGroup)
        Me.KrypTabDial.Controls.Add(Me.KryptonHeaderGroup3)
        Me.KrypTabDial.Controls.Add(Me.KryptonHeaderGroup16)
        Me.KrypTabDial.Controls.Add(Me.SixtyMeterGroupBox)
        Me.KrypTabDial.Controls.Add(Me.AmSwlGroupBox)
        Me.KrypTabDial.Controls.Add(Me.VfoBtrackgroup)
        Me.KrypTabDial.AutoScroll = True
        Me.KrypTabDial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KrypTabDial.Name = "KrypTabDial"
        Me.KrypTabDial.TabIndex = 0
        'MainSubVfoGroupBox
        Me.MainSubVfoGroupBox.Panel.Controls.Add(Me.MainVfoDisplay)
        Me.MainSubVfoGroupBox.Panel.Controls.Add(Me.DialSmeter)
        Me.MainSubVfoGroupBox.Panel.Controls.Add(Me.SubVfoDisplay)
        Me.MainSubVfoGroupBox.Panel.Controls.Add(Me.FastButton)
        Me.MainSubVfoGroupBox.Panel.Controls.Add(Me.LockButton)
        Me.MainSubVfoGroupBox.Panel.Controls.Add(Me.DialPTTbutton)
        Me.MainSubVfoGroupBox.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecVfoA, Me.ButtonSpecVfoB})
        Me.MainSubVfoGroupBox.Location = New System.Drawing.Point(4, 4)
        Me.MainSubVfoGroupBox.Name = "MainSubVfoGroupBox"
        Me.MainSubVfoGroupBox.Size = New System.Drawing.Size(407, 227)
        Me.MainSubVfoGroupBox.TabIndex = 0
        Me.MainSubVfoGroupBox.ValuesPrimary.Heading = "Main / Sub VFO"
        'MainVfoDisplay
        Me.MainVfoDisplay.BackColor = System.Drawing.Color.Black
        Me.MainVfoDisplay.Location = New System.Drawing.Point(4, 4)
        Me.MainVfoDisplay.Name = "MainVfoDisplay"
        Me.MainVfoDisplay.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.MainVfoDisplay.Size = New System.Drawing.Size(262, 60)
        Me.MainVfoDisplay.TabIndex = 0
        'DialSmeter
        Me.DialSmeter.Location = New System.Drawing.Point(270, 4)
        Me.DialSmeter.Name = "DialSmeter"
        Me.DialSmeter.Size = New System.Drawing.Size(129, 110)
        Me.DialSmeter.TabIndex = 1
        'SubVfoDisplay
        Me.SubVfoDisplay.BackColor = System.Drawing.Color.Black
        Me.SubVfoDisplay.Location = New System.Drawing.Point(4, 68)
        Me.SubVfoDisplay.Name = "SubVfoDisplay"
        Me.SubVfoDisplay.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.SubVfoDisplay.Size = New System.Drawing.Size(262, 54)
        Me.SubVfoDisplay.TabIndex = 2
        'FastButton
        Me.FastButton.Location = New System.Drawing.Point(4, 168)
        Me.FastButton.Name = "FastButton"
        Me.FastButton.Size = New System.Drawing.Size(48, 25)
        Me.FastButton.TabIndex = 3
        Me.FastButton.Text = "FAST"
        'LockButton
        Me.LockButton.Location = New System.Drawing.Point(57, 168)
        Me.LockButton.Name = "LockButton"
        Me.LockButton.Size = New System.Drawing.Size(48, 25)
        Me.LockButton.TabIndex = 4
        Me.LockButton.Text = "LOCK"
        'DialPTTbutton
        Me.DialPTTbutton.Location = New System.Drawing.Point(110, 168)
        Me.DialPTTbutton.Name = "DialPTTbutton"
        Me.DialPTTbutton.Size = New System.Drawing.Size(44, 25)
        Me.DialPTTbutton.TabIndex = 5
        Me.DialPTTbutton.Text = "PTT"
        'ModeGroupBox
        Me.ModeGroupBox.Panel.Controls.Add(Me.LSBbutton)
        Me.ModeGroupBox.Panel.Controls.Add(Me.USBbutton)
        Me.ModeGroupBox.Panel.Controls.Add(Me.Cw1Button)
        Me.ModeGroupBox.Panel.Controls.Add(Me.Cw2Button)
        Me.ModeGroupBox.Panel.Controls.Add(Me.AmButton)
        Me.ModeGroupBox.Panel.Controls.Add(Me.FmButton)
        Me.ModeGroupBox.Panel.Controls.Add(Me.FmnButton)
        Me.ModeGroupBox.Panel.Controls.Add(Me.RttylButton)
        Me.ModeGroupBox.Panel.Controls.Add(Me.RttyuButton)
        Me.ModeGroupBox.Panel.Controls.Add(Me.PktlButton)
        Me.ModeGroupBox.Panel.Controls.Add(Me.PktuButton)
        Me.ModeGroupBox.Panel.Controls.Add(Me.PktfButton)
        Me.ModeGroupBox.Location = New System.Drawing.Point(416, 4)
        Me.ModeGroupBox.Name = "ModeGroupBox"
        Me.ModeGroupBox.Size = New System.Drawing.Size(207, 153)
        Me.ModeGroupBox.TabIndex = 1
        Me.ModeGroupBox.ValuesPrimary.Heading = "Mode"
        'LSBbutton
        Me.LSBbutton.Location = New System.Drawing.Point(4, 4)
        Me.LSBbutton.Name = "LSBbutton"
        Me.LSBbutton.Size = New System.Drawing.Size(44, 25)
        Me.LSBbutton.TabIndex = 0
        Me.LSBbutton.Text = "LSB"
        'USBbutton
        Me.USBbutton.Location = New System.Drawing.Point(53, 4)
        Me.USBbutton.Name = "USBbutton"
        Me.USBbutton.Size = New System.Drawing.Size(44, 25)
        Me.USBbutton.TabIndex = 1
        Me.USBbutton.Text = "USB"
        'Cw1Button
        Me.Cw1Button.Location = New System.Drawing.Point(102, 4)
        Me.Cw1Button.Name = "Cw1Button"
        Me.Cw1Button.Size = New System.Drawing.Size(44, 25)
        Me.Cw1Button.TabIndex = 2
        Me.Cw1Button.Text = "CW"
        'Cw2Button
        Me.Cw2Button.Location = New System.Drawing.Point(151, 4)
        Me.Cw2Button.Name = "Cw2Button"
        Me.Cw2Button.Size = New System.Drawing.Size(48, 25)
        Me.Cw2Button.TabIndex = 3
        Me.Cw2Button.Text = "CW-R"
        'AmButton
        Me.AmButton.Location = New System.Drawing.Point(4, 34)
        Me.AmButton.Name = "AmButton"
        Me.AmButton.Size = New System.Drawing.Size(44, 25)
        Me.AmButton.TabIndex = 4
        Me.AmButton.Text = "AM"
        'FmButton
        Me.FmButton.Location = New System.Drawing.Point(53, 34)
        Me.FmButton.Name = "FmButton"
        Me.FmButton.Size = New System.Drawing.Size(44, 25)
        Me.FmButton.TabIndex = 5
        Me.FmButton.Text = "FM"
        'FmnButton
        Me.FmnButton.Location = New System.Drawing.Point(102, 34)
        Me.FmnButton.Name = "FmnButton"
        Me.FmnButton.Size = New System.Drawing.Size(48, 25)
        Me.FmnButton.TabIndex = 6
        Me.FmnButton.Text = "FM-N"
        'RttylButton
        Me.RttylButton.Location = New System.Drawing.Point(4, 64)
        Me.RttylButton.Name = "RttylButton"
        Me.RttylButton.Size = New System.Drawing.Size(62, 25)
        Me.RttylButton.TabIndex = 7
        Me.RttylButton.Text = "RTTY-L"
        'RttyuButton
        Me.RttyuButton.Location = New System.Drawing.Point(71, 64)
        Me.RttyuButton.Name = "RttyuButton"
        Me.RttyuButton.Size = New System.Drawing.Size(62, 25)
        Me.RttyuButton.TabIndex = 8
        Me.RttyuButton.Text = "RTTY-U"
        'PktlButton
        Me.PktlButton.Location = New System.Drawing.Point(4, 94)
        Me.PktlButton.Name = "PktlButton"
        Me.PktlButton.Size = New System.Drawing.Size(55, 25)
        Me.PktlButton.TabIndex = 9
        Me.PktlButton.Text = "PKT-L"
        'PktuButton
        Me.PktuButton.Location = New System.Drawing.Point(64, 94)
        Me.PktuButton.Name = "PktuButton"
        Me.PktuButton.Size = New System.Drawing.Size(55, 25)
        Me.PktuButton.TabIndex = 10
        Me.PktuButton.Text = "PKT-U"
        'PktfButton
        Me.PktfButton.Location = New System.Drawing.Point(124, 94)
        Me.PktfButton.Name = "PktfButton"
        Me.PktfButton.Size = New System.Drawing.Size(62, 25)
        Me.PktfButton.TabIndex = 11
        Me.PktfButton.Text = "PKT-FM"
        'DialedGroupBox
        Me.DialedGroupBox.Panel.Controls.Add(Me.DialFreqMaskedTextBox)
        Me.DialedGroupBox.Location = New System.Drawing.Point(628, 4)
        Me.DialedGroupBox.Name = "DialedGroupBox"
        Me.DialedGroupBox.Size = New System.Drawing.Size(172, 64)
        Me.DialedGroupBox.TabIndex = 2
        Me.DialedGroupBox.ValuesPrimary.Heading = "Direct frequency"
        'DialFreqMaskedTextBox
        Me.DialFreqMaskedTextBox.Location = New System.Drawing.Point(4, 4)
        Me.DialFreqMaskedTextBox.Name = "DialFreqMaskedTextBox"
        Me.DialFreqMaskedTextBox.Size = New System.Drawing.Size(160, 26)
        Me.DialFreqMaskedTextBox.TabIndex = 0
        'DialKeyPadGroupBox
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButton7)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButton8)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButton9)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButtonA)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButton4)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButton5)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButton6)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButtonB)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButton1)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButton2)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButton3)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButtonBkspc)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButton0)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButtonClr)
        Me.DialKeyPadGroupBox.Panel.Controls.Add(Me.DialButtonEnt)
        Me.DialKeyPadGroupBox.Location = New System.Drawing.Point(805, 4)
        Me.DialKeyPadGroupBox.Name = "DialKeyPadGroupBox"
        Me.DialKeyPadGroupBox.Size = New System.Drawing.Size(214, 153)
        Me.DialKeyPadGroupBox.TabIndex = 3
        Me.DialKeyPadGroupBox.ValuesPrimary.Heading = "Keypad"
        'DialButton7
        Me.DialButton7.Location = New System.Drawing.Point(4, 4)
        Me.DialButton7.Name = "DialButton7"
        Me.DialButton7.Size = New System.Drawing.Size(44, 25)
        Me.DialButton7.TabIndex = 0
        Me.DialButton7.Text = "7"
        'DialButton8
        Me.DialButton8.Location = New System.Drawing.Point(53, 4)
        Me.DialButton8.Name = "DialButton8"
        Me.DialButton8.Size = New System.Drawing.Size(44, 25)
        Me.DialButton8.TabIndex = 1
        Me.DialButton8.Text = "8"
        'DialButton9
        Me.DialButton9.Location = New System.Drawing.Point(102, 4)
        Me.DialButton9.Name = "DialButton9"
        Me.DialButton9.Size = New System.Drawing.Size(44, 25)
        Me.DialButton9.TabIndex = 2
        Me.DialButton9.Text = "9"
        'DialButtonA
        Me.DialButtonA.BackColor = System.Drawing.Color.LightBlue
        Me.DialButtonA.Location = New System.Drawing.Point(151, 4)
        Me.DialButtonA.Name = "DialButtonA"
        Me.DialButtonA.Size = New System.Drawing.Size(55, 25)
        Me.DialButtonA.TabIndex = 3
        Me.DialButtonA.Text = "VFO A"
        'DialButton4
        Me.DialButton4.Location = New System.Drawing.Point(4, 34)
        Me.DialButton4.Name = "DialButton4"
        Me.DialButton4.Size = New System.Drawing.Size(44, 25)
        Me.DialButton4.TabIndex = 4
        Me.DialButton4.Text = "4"
        'DialButton5
        Me.DialButton5.Location = New System.Drawing.Point(53, 34)
        Me.DialButton5.Name = "DialButton5"
        Me.DialButton5.Size = New System.Drawing.Size(44, 25)
        Me.DialButton5.TabIndex = 5
        Me.DialButton5.Text = "5"
        'DialButton6
        Me.DialButton6.Location = New System.Drawing.Point(102, 34)
        Me.DialButton6.Name = "DialButton6"
        Me.DialButton6.Size = New System.Drawing.Size(44, 25)
        Me.DialButton6.TabIndex = 6
        Me.DialButton6.Text = "6"
        'DialButtonB
        Me.DialButtonB.Location = New System.Drawing.Point(151, 34)
        Me.DialButtonB.Name = "DialButtonB"
        Me.DialButtonB.Size = New System.Drawing.Size(55, 25)
        Me.DialButtonB.TabIndex = 7
        Me.DialButtonB.Text = "VFO B"
        'DialButton1
        Me.DialButton1.Location = New System.Drawing.Point(4, 64)
        Me.DialButton1.Name = "DialButton1"
        Me.DialButton1.Size = New System.Drawing.Size(44, 25)
        Me.DialButton1.TabIndex = 8
        Me.DialButton1.Text = "1"
        'DialButton2
        Me.DialButton2.Location = New System.Drawing.Point(53, 64)
        Me.DialButton2.Name = "DialButton2"
        Me.DialButton2.Size = New System.Drawing.Size(44, 25)
        Me.DialButton2.TabIndex = 9
        Me.DialButton2.Text = "2"
        'DialButton3
        Me.DialButton3.Location = New System.Drawing.Point(102, 64)
        Me.DialButton3.Name = "DialButton3"
        Me.DialButton3.Size = New System.Drawing.Size(44, 25)
        Me.DialButton3.TabIndex = 10
        Me.DialButton3.Text = "3"
        'DialButtonBkspc
        Me.DialButtonBkspc.Location = New System.Drawing.Point(151, 64)
        Me.DialButtonBkspc.Name = "DialButtonBkspc"
        Me.DialButtonBkspc.Size = New System.Drawing.Size(48, 25)
        Me.DialButtonBkspc.TabIndex = 11
        Me.DialButtonBkspc.Text = "BKSP"
        'DialButton0
        Me.DialButton0.Location = New System.Drawing.Point(4, 94)
        Me.DialButton0.Name = "DialButton0"
        Me.DialButton0.Size = New System.Drawing.Size(44, 25)
        Me.DialButton0.TabIndex = 12
        Me.DialButton0.Text = "0"
        'DialButtonClr
        Me.DialButtonClr.Location = New System.Drawing.Point(53, 94)
        Me.DialButtonClr.Name = "DialButtonClr"
        Me.DialButtonClr.Size = New System.Drawing.Size(44, 25)
        Me.DialButtonClr.TabIndex = 13
        Me.DialButtonClr.Text = "CLR"
        'DialButtonEnt
        Me.DialButtonEnt.Location = New System.Drawing.Point(102, 94)
        Me.DialButtonEnt.Name = "DialButtonEnt"
        Me.DialButtonEnt.Size = New System.Drawing.Size(44, 25)
        Me.DialButtonEnt.TabIndex = 14
        Me.DialButtonEnt.Text = "ENT"
        'HamBandsGroupBox
        Me.HamBandsGroupBox.Panel.Controls.Add(Me.BandSelButton1)
        Me.HamBandsGroupBox.Panel.Controls.Add(Me.BandSelButton2)
        Me.HamBandsGroupBox.Panel.Controls.Add(Me.BandSelButton3)
        Me.HamBandsGroupBox.Panel.Controls.Add(Me.BandSelButton4)
        Me.HamBandsGroupBox.Panel.Controls.Add(Me.BandSelButton5)
        Me.HamBandsGroupBox.Panel.Controls.Add(Me.BandSelButton6)
        Me.HamBandsGroupBox.Panel.Controls.Add(Me.BandSelButton7)
        Me.HamBandsGroupBox.Panel.Controls.Add(Me.BandSelButton8)
        Me.HamBandsGroupBox.Panel.Controls.Add(Me.BandSelButton9)
        Me.HamBandsGroupBox.Panel.Controls.Add(Me.BandSelButton10)
        Me.HamBandsGroupBox.Panel.Controls.Add(Me.BandGenButton)
        Me.HamBandsGroupBox.Location = New System.Drawing.Point(416, 162)
        Me.HamBandsGroupBox.Name = "HamBandsGroupBox"
        Me.HamBandsGroupBox.Size = New System.Drawing.Size(207, 123)
        Me.HamBandsGroupBox.TabIndex = 4
        Me.HamBandsGroupBox.ValuesPrimary.Heading = "Band"
        'BandSelButton1
        Me.BandSelButton1.Location = New System.Drawing.Point(4, 4)
        Me.BandSelButton1.Name = "BandSelButton1"
        Me.BandSelButton1.Size = New System.Drawing.Size(44, 25)
        Me.BandSelButton1.TabIndex = 0
        Me.BandSelButton1.Text = "1.8"
        'BandSelButton2
        Me.BandSelButton2.Location = New System.Drawing.Point(53, 4)
        Me.BandSelButton2.Name = "BandSelButton2"
        Me.BandSelButton2.Size = New System.Drawing.Size(44, 25)
        Me.BandSelButton2.TabIndex = 1
        Me.BandSelButton2.Text = "3.5"
        'BandSelButton3
        Me.BandSelButton3.Location = New System.Drawing.Point(102, 4)
        Me.BandSelButton3.Name = "BandSelButton3"
        Me.BandSelButton3.Size = New System.Drawing.Size(44, 25)
        Me.BandSelButton3.TabIndex = 2
        Me.BandSelButton3.Text = "7"
        'BandSelButton4
        Me.BandSelButton4.Location = New System.Drawing.Point(151, 4)
        Me.BandSelButton4.Name = "BandSelButton4"
        Me.BandSelButton4.Size = New System.Drawing.Size(44, 25)
        Me.BandSelButton4.TabIndex = 3
        Me.BandSelButton4.Text = "10"
        'BandSelButton5
        Me.BandSelButton5.Location = New System.Drawing.Point(4, 34)
        Me.BandSelButton5.Name = "BandSelButton5"
        Me.BandSelButton5.Size = New System.Drawing.Size(44, 25)
        Me.BandSelButton5.TabIndex = 4
        Me.BandSelButton5.Text = "14"
        'BandSelButton6
        Me.BandSelButton6.Location = New System.Drawing.Point(53, 34)
        Me.BandSelButton6.Name = "BandSelButton6"
        Me.BandSelButton6.Size = New System.Drawing.Size(44, 25)
        Me.BandSelButton6.TabIndex = 5
        Me.BandSelButton6.Text = "18"
        'BandSelButton7
        Me.BandSelButton7.Location = New System.Drawing.Point(102, 34)
        Me.BandSelButton7.Name = "BandSelButton7"
        Me.BandSelButton7.Size = New System.Drawing.Size(44, 25)
        Me.BandSelButton7.TabIndex = 6
        Me.BandSelButton7.Text = "21"
        'BandSelButton8
        Me.BandSelButton8.Location = New System.Drawing.Point(151, 34)
        Me.BandSelButton8.Name = "BandSelButton8"
        Me.BandSelButton8.Size = New System.Drawing.Size(48, 25)
        Me.BandSelButton8.TabIndex = 7
        Me.BandSelButton8.Text = "24.5"
        'BandSelButton9
        Me.BandSelButton9.Location = New System.Drawing.Point(4, 64)
        Me.BandSelButton9.Name = "BandSelButton9"
        Me.BandSelButton9.Size = New System.Drawing.Size(44, 25)
        Me.BandSelButton9.TabIndex = 8
        Me.BandSelButton9.Text = "28"
        'BandSelButton10
        Me.BandSelButton10.Location = New System.Drawing.Point(53, 64)
        Me.BandSelButton10.Name = "BandSelButton10"
        Me.BandSelButton10.Size = New System.Drawing.Size(44, 25)
        Me.BandSelButton10.TabIndex = 9
        Me.BandSelButton10.Text = "50"
        'BandGenButton
        Me.BandGenButton.Location = New System.Drawing.Point(102, 64)
        Me.BandGenButton.Name = "BandGenButton"
        Me.BandGenButton.Size = New System.Drawing.Size(44, 25)
        Me.BandGenButton.TabIndex = 10
        Me.BandGenButton.Text = "GEN"
        'KryptonHeaderGroup4
        Me.KryptonHeaderGroup4.Panel.Controls.Add(Me.BandUpButton)
        Me.KryptonHeaderGroup4.Panel.Controls.Add(Me.BandDownButton)
        Me.KryptonHeaderGroup4.Location = New System.Drawing.Point(1024, 4)
        Me.KryptonHeaderGroup4.Name = "KryptonHeaderGroup4"
        Me.KryptonHeaderGroup4.Size = New System.Drawing.Size(114, 93)
        Me.KryptonHeaderGroup4.TabIndex = 5
        Me.KryptonHeaderGroup4.ValuesPrimary.Heading = "Band up/down"
        'BandUpButton
        Me.BandUpButton.Location = New System.Drawing.Point(4, 4)
        Me.BandUpButton.Name = "BandUpButton"
        Me.BandUpButton.Size = New System.Drawing.Size(69, 25)
        Me.BandUpButton.TabIndex = 0
        Me.BandUpButton.Text = "Band UP"
        'BandDownButton
        Me.BandDownButton.Location = New System.Drawing.Point(4, 34)
        Me.BandDownButton.Name = "BandDownButton"
        Me.BandDownButton.Size = New System.Drawing.Size(83, 25)
        Me.BandDownButton.TabIndex = 1
        Me.BandDownButton.Text = "Band DOWN"
        'FreqUpDownGroup
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.PlusButton1)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.PlusButton2)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.PlusButton3)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.PlusButton4)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.PlusButton5)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.PlusButton6)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.PlusButton7)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.MinusButton1)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.MinusButton2)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.MinusButton3)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.MinusButton4)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.MinusButton5)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.MinusButton6)
        Me.FreqUpDownGroup.Panel.Controls.Add(Me.MinusButton7)
        Me.FreqUpDownGroup.Location = New System.Drawing.Point(628, 162)
        Me.FreqUpDownGroup.Name = "FreqUpDownGroup"
        Me.FreqUpDownGroup.Size = New System.Drawing.Size(373, 93)
        Me.FreqUpDownGroup.TabIndex = 6
        Me.FreqUpDownGroup.ValuesPrimary.Heading = "Frequency step"
        'PlusButton1
        Me.PlusButton1.Location = New System.Drawing.Point(4, 4)
        Me.PlusButton1.Name = "PlusButton1"
        Me.PlusButton1.Size = New System.Drawing.Size(48, 25)
        Me.PlusButton1.TabIndex = 0
        Me.PlusButton1.Text = "+10M"
        'PlusButton2
        Me.PlusButton2.Location = New System.Drawing.Point(57, 4)
        Me.PlusButton2.Name = "PlusButton2"
        Me.PlusButton2.Size = New System.Drawing.Size(44, 25)
        Me.PlusButton2.TabIndex = 1
        Me.PlusButton2.Text = "+1M"
        'PlusButton3
        Me.PlusButton3.Location = New System.Drawing.Point(106, 4)
        Me.PlusButton3.Name = "PlusButton3"
        Me.PlusButton3.Size = New System.Drawing.Size(55, 25)
        Me.PlusButton3.TabIndex = 2
        Me.PlusButton3.Text = "+100k"
        'PlusButton4
        Me.PlusButton4.Location = New System.Drawing.Point(166, 4)
        Me.PlusButton4.Name = "PlusButton4"
        Me.PlusButton4.Size = New System.Drawing.Size(48, 25)
        Me.PlusButton4.TabIndex = 3
        Me.PlusButton4.Text = "+10k"
        'PlusButton5
        Me.PlusButton5.Location = New System.Drawing.Point(219, 4)
        Me.PlusButton5.Name = "PlusButton5"
        Me.PlusButton5.Size = New System.Drawing.Size(44, 25)
        Me.PlusButton5.TabIndex = 4
        Me.PlusButton5.Text = "+1k"
        'PlusButton6
        Me.PlusButton6.Location = New System.Drawing.Point(268, 4)
        Me.PlusButton6.Name = "PlusButton6"
        Me.PlusButton6.Size = New System.Drawing.Size(48, 25)
        Me.PlusButton6.TabIndex = 5
        Me.PlusButton6.Text = "+100"
        'PlusButton7
        Me.PlusButton7.Location = New System.Drawing.Point(321, 4)
        Me.PlusButton7.Name = "PlusButton7"
        Me.PlusButton7.Size = New System.Drawing.Size(44, 25)
        Me.PlusButton7.TabIndex = 6
        Me.PlusButton7.Text = "+10"
        'MinusButton1
        Me.MinusButton1.Location = New System.Drawing.Point(4, 34)
        Me.MinusButton1.Name = "MinusButton1"
        Me.MinusButton1.Size = New System.Drawing.Size(48, 25)
        Me.MinusButton1.TabIndex = 7
        Me.MinusButton1.Text = "-10M"
        'MinusButton2
        Me.MinusButton2.Location = New System.Drawing.Point(57, 34)
        Me.MinusButton2.Name = "MinusButton2"
        Me.MinusButton2.Size = New System.Drawing.Size(44, 25)
        Me.MinusButton2.TabIndex = 8
        Me.MinusButton2.Text = "-1M"
        'MinusButton3
        Me.MinusButton3.Location = New System.Drawing.Point(106, 34)
        Me.MinusButton3.Name = "MinusButton3"
        Me.MinusButton3.Size = New System.Drawing.Size(55, 25)
        Me.MinusButton3.TabIndex = 9
        Me.MinusButton3.Text = "-100k"
        'MinusButton4
        Me.MinusButton4.Location = New System.Drawing.Point(166, 34)
        Me.MinusButton4.Name = "MinusButton4"
        Me.MinusButton4.Size = New System.Drawing.Size(48, 25)
        Me.MinusButton4.TabIndex = 10
        Me.MinusButton4.Text = "-10k"
        'MinusButton5
        Me.MinusButton5.Location = New System.Drawing.Point(219, 34)
        Me.MinusButton5.Name = "MinusButton5"
        Me.MinusButton5.Size = New System.Drawing.Size(44, 25)
        Me.MinusButton5.TabIndex = 11
        Me.MinusButton5.Text = "-1k"
        'MinusButton6
        Me.MinusButton6.Location = New System.Drawing.Point(268, 34)
        Me.MinusButton6.Name = "MinusButton6"
        Me.MinusButton6.Size = New System.Drawing.Size(48, 25)
        Me.MinusButton6.TabIndex = 12
        Me.MinusButton6.Text = "-100"
        'MinusButton7
        Me.MinusButton7.Location = New System.Drawing.Point(321, 34)
        Me.MinusButton7.Name = "MinusButton7"
        Me.MinusButton7.Size = New System.Drawing.Size(44, 25)
        Me.MinusButton7.TabIndex = 13
        Me.MinusButton7.Text = "-10"
        'NumpadPlusMiunsGroup
        Me.NumpadPlusMiunsGroup.Panel.Controls.Add(Me.QsyIncDec)
        Me.NumpadPlusMiunsGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecPlusMinusA, Me.ButtonSpecPlusMinusB})
        Me.NumpadPlusMiunsGroup.Location = New System.Drawing.Point(1006, 162)
        Me.NumpadPlusMiunsGroup.Name = "NumpadPlusMiunsGroup"
        Me.NumpadPlusMiunsGroup.Size = New System.Drawing.Size(191, 59)
        Me.NumpadPlusMiunsGroup.TabIndex = 7
        Me.NumpadPlusMiunsGroup.ValuesPrimary.Heading = "Numpad + / - step"
        'QsyIncDec
        Me.QsyIncDec.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny1, Me.ButtonSpecAny2})
        Me.QsyIncDec.Items.AddRange(New Object() {"1 Hz", "10 Hz", "100 Hz", "1 kHz", "10 kHz", "100 kHz", "1 MHz"})
        Me.QsyIncDec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.QsyIncDec.Location = New System.Drawing.Point(4, 4)
        Me.QsyIncDec.Name = "QsyIncDec"
        Me.QsyIncDec.Size = New System.Drawing.Size(130, 21)
        Me.QsyIncDec.TabIndex = 0
        'KryptonHeaderGroup10
        Me.KryptonHeaderGroup10.Panel.Controls.Add(Me.Qsy2IncDec)
        Me.KryptonHeaderGroup10.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecMultDivA, Me.ButtonSpecMultDivB})
        Me.KryptonHeaderGroup10.Location = New System.Drawing.Point(1006, 226)
        Me.KryptonHeaderGroup10.Name = "KryptonHeaderGroup10"
        Me.KryptonHeaderGroup10.Size = New System.Drawing.Size(177, 59)
        Me.KryptonHeaderGroup10.TabIndex = 8
        Me.KryptonHeaderGroup10.ValuesPrimary.Heading = "Numpad * / step"
        'Qsy2IncDec
        Me.Qsy2IncDec.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny3, Me.ButtonSpecAny4})
        Me.Qsy2IncDec.Items.AddRange(New Object() {"1 Hz", "10 Hz", "100 Hz", "1 kHz", "10 kHz", "100 kHz", "1 MHz"})
        Me.Qsy2IncDec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Qsy2IncDec.Location = New System.Drawing.Point(4, 4)
        Me.Qsy2IncDec.Name = "Qsy2IncDec"
        Me.Qsy2IncDec.Size = New System.Drawing.Size(130, 21)
        Me.Qsy2IncDec.TabIndex = 0
        'RxVfoSelGroupBox
        Me.RxVfoSelGroupBox.Panel.Controls.Add(Me.VfoARxButton)
        Me.RxVfoSelGroupBox.Panel.Controls.Add(Me.VfoBRxButton)
        Me.RxVfoSelGroupBox.Location = New System.Drawing.Point(4, 236)
        Me.RxVfoSelGroupBox.Name = "RxVfoSelGroupBox"
        Me.RxVfoSelGroupBox.Size = New System.Drawing.Size(113, 63)
        Me.RxVfoSelGroupBox.TabIndex = 9
        Me.RxVfoSelGroupBox.ValuesPrimary.Heading = "RX VFO"
        'VfoARxButton
        Me.VfoARxButton.Location = New System.Drawing.Point(4, 4)
        Me.VfoARxButton.Name = "VfoARxButton"
        Me.VfoARxButton.Size = New System.Drawing.Size(48, 25)
        Me.VfoARxButton.TabIndex = 0
        Me.VfoARxButton.Text = "RX A"
        'VfoBRxButton
        Me.VfoBRxButton.Location = New System.Drawing.Point(57, 4)
        Me.VfoBRxButton.Name = "VfoBRxButton"
        Me.VfoBRxButton.Size = New System.Drawing.Size(48, 25)
        Me.VfoBRxButton.TabIndex = 1
        Me.VfoBRxButton.Text = "RX B"
        'TxVfoSelGroupBox
        Me.TxVfoSelGroupBox.Panel.Controls.Add(Me.VfoATxButton)
        Me.TxVfoSelGroupBox.Panel.Controls.Add(Me.VfoBTxButton)
        Me.TxVfoSelGroupBox.Location = New System.Drawing.Point(122, 236)
        Me.TxVfoSelGroupBox.Name = "TxVfoSelGroupBox"
        Me.TxVfoSelGroupBox.Size = New System.Drawing.Size(113, 63)
        Me.TxVfoSelGroupBox.TabIndex = 10
        Me.TxVfoSelGroupBox.ValuesPrimary.Heading = "TX VFO"
        'VfoATxButton
        Me.VfoATxButton.Location = New System.Drawing.Point(4, 4)
        Me.VfoATxButton.Name = "VfoATxButton"
        Me.VfoATxButton.Size = New System.Drawing.Size(48, 25)
        Me.VfoATxButton.TabIndex = 0
        Me.VfoATxButton.Text = "TX A"
        'VfoBTxButton
        Me.VfoBTxButton.Location = New System.Drawing.Point(57, 4)
        Me.VfoBTxButton.Name = "VfoBTxButton"
        Me.VfoBTxButton.Size = New System.Drawing.Size(48, 25)
        Me.VfoBTxButton.TabIndex = 1
        Me.VfoBTxButton.Text = "TX B"
        'SwapVfoGroupBox
        Me.SwapVfoGroupBox.Panel.Controls.Add(Me.VfoAtoVfoBbutton)
        Me.SwapVfoGroupBox.Panel.Controls.Add(Me.VfoBtoVfoAbutton)
        Me.SwapVfoGroupBox.Panel.Controls.Add(Me.SwapVfoButton)
        Me.SwapVfoGroupBox.Location = New System.Drawing.Point(240, 236)
        Me.SwapVfoGroupBox.Name = "SwapVfoGroupBox"
        Me.SwapVfoGroupBox.Size = New System.Drawing.Size(127, 93)
        Me.SwapVfoGroupBox.TabIndex = 11
        Me.SwapVfoGroupBox.ValuesPrimary.Heading = "VFO A / B"
        'VfoAtoVfoBbutton
        Me.VfoAtoVfoBbutton.Location = New System.Drawing.Point(4, 4)
        Me.VfoAtoVfoBbutton.Name = "VfoAtoVfoBbutton"
        Me.VfoAtoVfoBbutton.Size = New System.Drawing.Size(55, 25)
        Me.VfoAtoVfoBbutton.TabIndex = 0
        Me.VfoAtoVfoBbutton.Text = "A > B"
        'VfoBtoVfoAbutton
        Me.VfoBtoVfoAbutton.Location = New System.Drawing.Point(64, 4)
        Me.VfoBtoVfoAbutton.Name = "VfoBtoVfoAbutton"
        Me.VfoBtoVfoAbutton.Size = New System.Drawing.Size(55, 25)
        Me.VfoBtoVfoAbutton.TabIndex = 1
        Me.VfoBtoVfoAbutton.Text = "B > A"
        'SwapVfoButton
        Me.SwapVfoButton.Location = New System.Drawing.Point(4, 34)
        Me.SwapVfoButton.Name = "SwapVfoButton"
        Me.SwapVfoButton.Size = New System.Drawing.Size(62, 25)
        Me.SwapVfoButton.TabIndex = 2
        Me.SwapVfoButton.Text = "A <> B"
        'QuickSplitGroupBox
        Me.QuickSplitGroupBox.Panel.Controls.Add(Me.QuickSplitButton)
        Me.QuickSplitGroupBox.Panel.Controls.Add(Me.TxWatchButton)
        Me.QuickSplitGroupBox.Panel.Controls.Add(Me.QuickSplitTrackBar)
        Me.QuickSplitGroupBox.Panel.Controls.Add(Me.SplitLabel)
        Me.QuickSplitGroupBox.Location = New System.Drawing.Point(628, 260)
        Me.QuickSplitGroupBox.Name = "QuickSplitGroupBox"
        Me.QuickSplitGroupBox.Size = New System.Drawing.Size(262, 100)
        Me.QuickSplitGroupBox.TabIndex = 12
        Me.QuickSplitGroupBox.ValuesPrimary.Heading = "Quick split"
        'QuickSplitButton
        Me.QuickSplitButton.Location = New System.Drawing.Point(4, 4)
        Me.QuickSplitButton.Name = "QuickSplitButton"
        Me.QuickSplitButton.Size = New System.Drawing.Size(97, 25)
        Me.QuickSplitButton.TabIndex = 0
        Me.QuickSplitButton.Text = "Quick split"
        'TxWatchButton
        Me.TxWatchButton.Location = New System.Drawing.Point(106, 4)
        Me.TxWatchButton.Name = "TxWatchButton"
        Me.TxWatchButton.Size = New System.Drawing.Size(76, 25)
        Me.TxWatchButton.TabIndex = 1
        Me.TxWatchButton.Text = "TX watch"
        'QuickSplitTrackBar
        Me.QuickSplitTrackBar.Location = New System.Drawing.Point(4, 34)
        Me.QuickSplitTrackBar.Maximum = 20
        Me.QuickSplitTrackBar.Minimum = -20
        Me.QuickSplitTrackBar.Name = "QuickSplitTrackBar"
        Me.QuickSplitTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.QuickSplitTrackBar.TabIndex = 2
        'SplitLabel
        Me.SplitLabel.Location = New System.Drawing.Point(209, 34)
        Me.SplitLabel.Name = "SplitLabel"
        Me.SplitLabel.Size = New System.Drawing.Size(45, 20)
        Me.SplitLabel.TabIndex = 3
        Me.SplitLabel.Text = "0 kHz"
        'ClarifierGroupBox
        Me.ClarifierGroupBox.Panel.Controls.Add(Me.RxClarButton)
        Me.ClarifierGroupBox.Panel.Controls.Add(Me.TxClarButton)
        Me.ClarifierGroupBox.Panel.Controls.Add(Me.ClearClarButton)
        Me.ClarifierGroupBox.Panel.Controls.Add(Me.ClarDecButton)
        Me.ClarifierGroupBox.Panel.Controls.Add(Me.ClarIncButton)
        Me.ClarifierGroupBox.Panel.Controls.Add(Me.ClarOffsetLabel)
        Me.ClarifierGroupBox.Panel.Controls.Add(Me.ClarTrackBar)
        Me.ClarifierGroupBox.Location = New System.Drawing.Point(4, 334)
        Me.ClarifierGroupBox.Name = "ClarifierGroupBox"
        Me.ClarifierGroupBox.Size = New System.Drawing.Size(312, 130)
        Me.ClarifierGroupBox.TabIndex = 13
        Me.ClarifierGroupBox.ValuesPrimary.Heading = "Clarifier"
        'RxClarButton
        Me.RxClarButton.Location = New System.Drawing.Point(4, 4)
        Me.RxClarButton.Name = "RxClarButton"
        Me.RxClarButton.Size = New System.Drawing.Size(69, 25)
        Me.RxClarButton.TabIndex = 0
        Me.RxClarButton.Text = "RX clar"
        'TxClarButton
        Me.TxClarButton.Location = New System.Drawing.Point(78, 4)
        Me.TxClarButton.Name = "TxClarButton"
        Me.TxClarButton.Size = New System.Drawing.Size(69, 25)
        Me.TxClarButton.TabIndex = 1
        Me.TxClarButton.Text = "TX clar"
        'ClearClarButton
        Me.ClearClarButton.Location = New System.Drawing.Point(152, 4)
        Me.ClearClarButton.Name = "ClearClarButton"
        Me.ClearClarButton.Size = New System.Drawing.Size(55, 25)
        Me.ClearClarButton.TabIndex = 2
        Me.ClearClarButton.Text = "Clear"
        'ClarDecButton
        Me.ClarDecButton.Location = New System.Drawing.Point(4, 34)
        Me.ClarDecButton.Name = "ClarDecButton"
        Me.ClarDecButton.Size = New System.Drawing.Size(62, 25)
        Me.ClarDecButton.TabIndex = 3
        Me.ClarDecButton.Text = "Clar -"
        'ClarIncButton
        Me.ClarIncButton.Location = New System.Drawing.Point(71, 34)
        Me.ClarIncButton.Name = "ClarIncButton"
        Me.ClarIncButton.Size = New System.Drawing.Size(62, 25)
        Me.ClarIncButton.TabIndex = 4
        Me.ClarIncButton.Text = "Clar +"
        'ClarOffsetLabel
        Me.ClarOffsetLabel.Location = New System.Drawing.Point(138, 34)
        Me.ClarOffsetLabel.Name = "ClarOffsetLabel"
        Me.ClarOffsetLabel.Size = New System.Drawing.Size(38, 20)
        Me.ClarOffsetLabel.TabIndex = 5
        Me.ClarOffsetLabel.Text = "0 Hz"
        'ClarTrackBar
        Me.ClarTrackBar.Location = New System.Drawing.Point(4, 64)
        Me.ClarTrackBar.Maximum = 9999
        Me.ClarTrackBar.Minimum = -9999
        Me.ClarTrackBar.Name = "ClarTrackBar"
        Me.ClarTrackBar.Size = New System.Drawing.Size(300, 32)
        Me.ClarTrackBar.TabIndex = 6
        'MemoryGroupBox
        Me.MemoryGroupBox.Panel.Controls.Add(Me.MemoryChannel)
        Me.MemoryGroupBox.Panel.Controls.Add(Me.MemoryChannelKnob)
        Me.MemoryGroupBox.Panel.Controls.Add(Me.MemFreqLabel)
        Me.MemoryGroupBox.Panel.Controls.Add(Me.MemModeLabel)
        Me.MemoryGroupBox.Panel.Controls.Add(Me.MemoryDownButton)
        Me.MemoryGroupBox.Panel.Controls.Add(Me.MemoryUpButton)
        Me.MemoryGroupBox.Panel.Controls.Add(Me.MemoryReadButton)
        Me.MemoryGroupBox.Panel.Controls.Add(Me.MemoryWriteButton)
        Me.MemoryGroupBox.Panel.Controls.Add(Me.MemCopyToAButton)
        Me.MemoryGroupBox.Panel.Controls.Add(Me.MemCopyToBButton)
        Me.MemoryGroupBox.Location = New System.Drawing.Point(895, 290)
        Me.MemoryGroupBox.Name = "MemoryGroupBox"
        Me.MemoryGroupBox.Size = New System.Drawing.Size(288, 178)
        Me.MemoryGroupBox.TabIndex = 14
        Me.MemoryGroupBox.ValuesPrimary.Heading = "Memory channel"
        'MemoryChannel
        Me.MemoryChannel.Location = New System.Drawing.Point(4, 4)
        Me.MemoryChannel.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.MemoryChannel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.MemoryChannel.Name = "MemoryChannel"
        Me.MemoryChannel.Size = New System.Drawing.Size(70, 22)
        Me.MemoryChannel.TabIndex = 0
        'MemoryChannelKnob
        Me.MemoryChannelKnob.Location = New System.Drawing.Point(79, 4)
        Me.MemoryChannelKnob.Maximum = 99
        Me.MemoryChannelKnob.Minimum = 1
        Me.MemoryChannelKnob.Name = "MemoryChannelKnob"
        Me.MemoryChannelKnob.Size = New System.Drawing.Size(80, 80)
        Me.MemoryChannelKnob.TabIndex = 1
        'MemFreqLabel
        Me.MemFreqLabel.Location = New System.Drawing.Point(164, 4)
        Me.MemFreqLabel.Name = "MemFreqLabel"
        Me.MemFreqLabel.Size = New System.Drawing.Size(73, 20)
        Me.MemFreqLabel.TabIndex = 2
        Me.MemFreqLabel.Text = "00.000.00"
        'MemModeLabel
        Me.MemModeLabel.Location = New System.Drawing.Point(242, 4)
        Me.MemModeLabel.Name = "MemModeLabel"
        Me.MemModeLabel.Size = New System.Drawing.Size(38, 20)
        Me.MemModeLabel.TabIndex = 3
        Me.MemModeLabel.Text = "Mode"
        'MemoryDownButton
        Me.MemoryDownButton.Location = New System.Drawing.Point(4, 89)
        Me.MemoryDownButton.Name = "MemoryDownButton"
        Me.MemoryDownButton.Size = New System.Drawing.Size(48, 25)
        Me.MemoryDownButton.TabIndex = 4
        Me.MemoryDownButton.Text = "CH -"
        'MemoryUpButton
        Me.MemoryUpButton.Location = New System.Drawing.Point(57, 89)
        Me.MemoryUpButton.Name = "MemoryUpButton"
        Me.MemoryUpButton.Size = New System.Drawing.Size(48, 25)
        Me.MemoryUpButton.TabIndex = 5
        Me.MemoryUpButton.Text = "CH +"
        'MemoryReadButton
        Me.MemoryReadButton.Location = New System.Drawing.Point(110, 89)
        Me.MemoryReadButton.Name = "MemoryReadButton"
        Me.MemoryReadButton.Size = New System.Drawing.Size(48, 25)
        Me.MemoryReadButton.TabIndex = 6
        Me.MemoryReadButton.Text = "Read"
        'MemoryWriteButton
        Me.MemoryWriteButton.Location = New System.Drawing.Point(163, 89)
        Me.MemoryWriteButton.Name = "MemoryWriteButton"
        Me.MemoryWriteButton.Size = New System.Drawing.Size(55, 25)
        Me.MemoryWriteButton.TabIndex = 7
        Me.MemoryWriteButton.Text = "Write"
        'MemCopyToAButton
        Me.MemCopyToAButton.Location = New System.Drawing.Point(4, 119)
        Me.MemCopyToAButton.Name = "MemCopyToAButton"
        Me.MemCopyToAButton.Size = New System.Drawing.Size(55, 25)
        Me.MemCopyToAButton.TabIndex = 8
        Me.MemCopyToAButton.Text = "M > A"
        'MemCopyToBButton
        Me.MemCopyToBButton.Location = New System.Drawing.Point(64, 119)
        Me.MemCopyToBButton.Name = "MemCopyToBButton"
        Me.MemCopyToBButton.Size = New System.Drawing.Size(55, 25)
        Me.MemCopyToBButton.TabIndex = 9
        Me.MemCopyToBButton.Text = "M > B"
        'VfoMemoryGroupBox
        Me.VfoMemoryGroupBox.Panel.Controls.Add(Me.VMbutton1)
        Me.VfoMemoryGroupBox.Panel.Controls.Add(Me.VMbutton2)
        Me.VfoMemoryGroupBox.Panel.Controls.Add(Me.MemoryToVfoAButton)
        Me.VfoMemoryGroupBox.Panel.Controls.Add(Me.VfoAtoMemoryButton)
        Me.VfoMemoryGroupBox.Panel.Controls.Add(Me.QSbutton)
        Me.VfoMemoryGroupBox.Panel.Controls.Add(Me.QRutton)
        Me.VfoMemoryGroupBox.Location = New System.Drawing.Point(372, 290)
        Me.VfoMemoryGroupBox.Name = "VfoMemoryGroupBox"
        Me.VfoMemoryGroupBox.Size = New System.Drawing.Size(190, 123)
        Me.VfoMemoryGroupBox.TabIndex = 15
        Me.VfoMemoryGroupBox.ValuesPrimary.Heading = "VFO / memory"
        'VMbutton1
        Me.VMbutton1.Location = New System.Drawing.Point(4, 4)
        Me.VMbutton1.Name = "VMbutton1"
        Me.VMbutton1.Size = New System.Drawing.Size(44, 25)
        Me.VMbutton1.TabIndex = 0
        Me.VMbutton1.Text = "VFO"
        'VMbutton2
        Me.VMbutton2.Location = New System.Drawing.Point(92, 4)
        Me.VMbutton2.Name = "VMbutton2"
        Me.VMbutton2.Size = New System.Drawing.Size(44, 25)
        Me.VMbutton2.TabIndex = 1
        Me.VMbutton2.Text = "MEM"
        'MemoryToVfoAButton
        Me.MemoryToVfoAButton.Location = New System.Drawing.Point(4, 34)
        Me.MemoryToVfoAButton.Name = "MemoryToVfoAButton"
        Me.MemoryToVfoAButton.Size = New System.Drawing.Size(83, 25)
        Me.MemoryToVfoAButton.TabIndex = 2
        Me.MemoryToVfoAButton.Text = "M > VFO A"
        'VfoAtoMemoryButton
        Me.VfoAtoMemoryButton.Location = New System.Drawing.Point(92, 34)
        Me.VfoAtoMemoryButton.Name = "VfoAtoMemoryButton"
        Me.VfoAtoMemoryButton.Size = New System.Drawing.Size(83, 25)
        Me.VfoAtoMemoryButton.TabIndex = 3
        Me.VfoAtoMemoryButton.Text = "VFO A > M"
        'QSbutton
        Me.QSbutton.Location = New System.Drawing.Point(4, 64)
        Me.QSbutton.Name = "QSbutton"
        Me.QSbutton.Size = New System.Drawing.Size(83, 25)
        Me.QSbutton.TabIndex = 4
        Me.QSbutton.Text = "QMB store"
        'QRutton
        Me.QRutton.Location = New System.Drawing.Point(92, 64)
        Me.QRutton.Name = "QRutton"
        Me.QRutton.Size = New System.Drawing.Size(90, 25)
        Me.QRutton.TabIndex = 5
        Me.QRutton.Text = "QMB recall"
        'PowerGroup
        Me.PowerGroup.Panel.Controls.Add(Me.AfTrackBar2)
        Me.PowerGroup.Panel.Controls.Add(Me.AfLabel2)
        Me.PowerGroup.Location = New System.Drawing.Point(567, 365)
        Me.PowerGroup.Name = "PowerGroup"
        Me.PowerGroup.Size = New System.Drawing.Size(277, 70)
        Me.PowerGroup.TabIndex = 16
        Me.PowerGroup.ValuesPrimary.Heading = "Main AF gain"
        'AfTrackBar2
        Me.AfTrackBar2.Location = New System.Drawing.Point(4, 4)
        Me.AfTrackBar2.Maximum = 255
        Me.AfTrackBar2.Name = "AfTrackBar2"
        Me.AfTrackBar2.Size = New System.Drawing.Size(200, 32)
        Me.AfTrackBar2.TabIndex = 0
        'AfLabel2
        Me.AfLabel2.Location = New System.Drawing.Point(209, 4)
        Me.AfLabel2.Name = "AfLabel2"
        Me.AfLabel2.Size = New System.Drawing.Size(60, 20)
        Me.AfLabel2.TabIndex = 1
        Me.AfLabel2.Text = "0 %"
        'KryptonHeaderGroup3
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.AfTrackBar3)
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.AfLabel3)
        Me.KryptonHeaderGroup3.Location = New System.Drawing.Point(321, 440)
        Me.KryptonHeaderGroup3.Name = "KryptonHeaderGroup3"
        Me.KryptonHeaderGroup3.Size = New System.Drawing.Size(277, 70)
        Me.KryptonHeaderGroup3.TabIndex = 17
        Me.KryptonHeaderGroup3.ValuesPrimary.Heading = "Sub AF gain"
        'AfTrackBar3
        Me.AfTrackBar3.Location = New System.Drawing.Point(4, 4)
        Me.AfTrackBar3.Maximum = 255
        Me.AfTrackBar3.Name = "AfTrackBar3"
        Me.AfTrackBar3.Size = New System.Drawing.Size(200, 32)
        Me.AfTrackBar3.TabIndex = 0
        'AfLabel3
        Me.AfLabel3.Location = New System.Drawing.Point(209, 4)
        Me.AfLabel3.Name = "AfLabel3"
        Me.AfLabel3.Size = New System.Drawing.Size(60, 20)
        Me.AfLabel3.TabIndex = 1
        Me.AfLabel3.Text = "0 %"
        'KryptonHeaderGroup16
        Me.KryptonHeaderGroup16.Panel.Controls.Add(Me.SpecialTune)
        Me.KryptonHeaderGroup16.Panel.Controls.Add(Me.BKINRadioButton)
        Me.KryptonHeaderGroup16.Location = New System.Drawing.Point(603, 440)
        Me.KryptonHeaderGroup16.Name = "KryptonHeaderGroup16"
        Me.KryptonHeaderGroup16.Size = New System.Drawing.Size(162, 63)
        Me.KryptonHeaderGroup16.TabIndex = 18
        Me.KryptonHeaderGroup16.ValuesPrimary.Heading = "Tune / break-in"
        'SpecialTune
        Me.SpecialTune.KryptonContextMenu = Me.TuneContext
        Me.SpecialTune.Location = New System.Drawing.Point(4, 4)
        Me.SpecialTune.Name = "SpecialTune"
        Me.SpecialTune.Size = New System.Drawing.Size(90, 25)
        Me.SpecialTune.TabIndex = 0
        Me.SpecialTune.Text = "Tune"
        'BKINRadioButton
        Me.BKINRadioButton.Location = New System.Drawing.Point(99, 4)
        Me.BKINRadioButton.Name = "BKINRadioButton"
        Me.BKINRadioButton.Size = New System.Drawing.Size(55, 25)
        Me.BKINRadioButton.TabIndex = 1
        Me.BKINRadioButton.Text = "BK-IN"
        'SixtyMeterGroupBox
        Me.SixtyMeterGroupBox.Panel.Controls.Add(Me.SixtyEnableButton)
        Me.SixtyMeterGroupBox.Panel.Controls.Add(Me.SixtyNumericUpDown)
        Me.SixtyMeterGroupBox.Panel.Controls.Add(Me.SixtyFreqTextBox)
        Me.SixtyMeterGroupBox.Panel.Controls.Add(Me.SixtyDescriptionTextBox)
        Me.SixtyMeterGroupBox.Location = New System.Drawing.Point(4, 469)
        Me.SixtyMeterGroupBox.Name = "SixtyMeterGroupBox"
        Me.SixtyMeterGroupBox.Size = New System.Drawing.Size(272, 113)
        Me.SixtyMeterGroupBox.TabIndex = 19
        Me.SixtyMeterGroupBox.ValuesPrimary.Heading = "60 m channels"
        'SixtyEnableButton
        Me.SixtyEnableButton.Location = New System.Drawing.Point(4, 4)
        Me.SixtyEnableButton.Name = "SixtyEnableButton"
        Me.SixtyEnableButton.Size = New System.Drawing.Size(48, 25)
        Me.SixtyEnableButton.TabIndex = 0
        Me.SixtyEnableButton.Text = "60 m"
        'SixtyNumericUpDown
        Me.SixtyNumericUpDown.Location = New System.Drawing.Point(57, 4)
        Me.SixtyNumericUpDown.Maximum = New Decimal(New Integer() {18, 0, 0, 0})
        Me.SixtyNumericUpDown.Name = "SixtyNumericUpDown"
        Me.SixtyNumericUpDown.Size = New System.Drawing.Size(70, 22)
        Me.SixtyNumericUpDown.TabIndex = 1
        'SixtyFreqTextBox
        Me.SixtyFreqTextBox.Location = New System.Drawing.Point(4, 34)
        Me.SixtyFreqTextBox.Name = "SixtyFreqTextBox"
        Me.SixtyFreqTextBox.Size = New System.Drawing.Size(260, 20)
        Me.SixtyFreqTextBox.TabIndex = 2
        'SixtyDescriptionTextBox
        Me.SixtyDescriptionTextBox.Location = New System.Drawing.Point(4, 59)
        Me.SixtyDescriptionTextBox.Name = "SixtyDescriptionTextBox"
        Me.SixtyDescriptionTextBox.Size = New System.Drawing.Size(260, 20)
        Me.SixtyDescriptionTextBox.TabIndex = 3
        'AmSwlGroupBox
        Me.AmSwlGroupBox.Panel.Controls.Add(Me.AmSwlButton)
        Me.AmSwlGroupBox.Panel.Controls.Add(Me.BclGroupBox)
        Me.AmSwlGroupBox.Panel.Controls.Add(Me.AmCbButton)
        Me.AmSwlGroupBox.Panel.Controls.Add(Me.CbGroupBox)
        Me.AmSwlGroupBox.Location = New System.Drawing.Point(770, 473)
        Me.AmSwlGroupBox.Name = "AmSwlGroupBox"
        Me.AmSwlGroupBox.Size = New System.Drawing.Size(313, 222)
        Me.AmSwlGroupBox.TabIndex = 20
        Me.AmSwlGroupBox.ValuesPrimary.Heading = "AM / SWL / CB"
        'AmSwlButton
        Me.AmSwlButton.Location = New System.Drawing.Point(4, 4)
        Me.AmSwlButton.Name = "AmSwlButton"
        Me.AmSwlButton.Size = New System.Drawing.Size(44, 25)
        Me.AmSwlButton.TabIndex = 0
        Me.AmSwlButton.Text = "SWL"
        'BclGroupBox
        Me.BclGroupBox.Panel.Controls.Add(Me.AmSwlComboBox)
        Me.BclGroupBox.Enabled = False
        Me.BclGroupBox.Location = New System.Drawing.Point(53, 4)
        Me.BclGroupBox.Name = "BclGroupBox"
        Me.BclGroupBox.Size = New System.Drawing.Size(168, 59)
        Me.BclGroupBox.TabIndex = 1
        Me.BclGroupBox.Text = "Broadcast bands"
        'AmSwlComboBox
        Me.AmSwlComboBox.Items.AddRange(New Object() {"LW 150 kHz", "MW 530 kHz", "120 m 2300 kHz", "90 m 3300 kHz", "75 m 3900 kHz", "60 m 4750 kHz", "49 m 5730 kHz", "41 m 7200 kHz", "31 m 9400 kHz", "25 m 11600 kHz", "22 m 13570 kHz", "19 m 15030 kHz", "16 m 17480 kHz", "15 m 18900 kHz", "13 m 21450 kHz", "11 m 25670 kHz"})
        Me.AmSwlComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AmSwlComboBox.Location = New System.Drawing.Point(4, 4)
        Me.AmSwlComboBox.Name = "AmSwlComboBox"
        Me.AmSwlComboBox.Size = New System.Drawing.Size(150, 21)
        Me.AmSwlComboBox.TabIndex = 0
        'AmCbButton
        Me.AmCbButton.Location = New System.Drawing.Point(4, 68)
        Me.AmCbButton.Name = "AmCbButton"
        Me.AmCbButton.Size = New System.Drawing.Size(44, 25)
        Me.AmCbButton.TabIndex = 2
        Me.AmCbButton.Text = "CB"
        'CbGroupBox
        Me.CbGroupBox.Panel.Controls.Add(Me.CbChLabel)
        Me.CbGroupBox.Panel.Controls.Add(Me.CbChannels)
        Me.CbGroupBox.Panel.Controls.Add(Me.CbBanksLabel)
        Me.CbGroupBox.Panel.Controls.Add(Me.Cb0)
        Me.CbGroupBox.Panel.Controls.Add(Me.Cb1)
        Me.CbGroupBox.Panel.Controls.Add(Me.Cb2)
        Me.CbGroupBox.Panel.Controls.Add(Me.Cb3)
        Me.CbGroupBox.Panel.Controls.Add(Me.KryptonLabel3)
        Me.CbGroupBox.Panel.Controls.Add(Me.CbVfoA)
        Me.CbGroupBox.Panel.Controls.Add(Me.CbVfoB)
        Me.CbGroupBox.Enabled = False
        Me.CbGroupBox.Location = New System.Drawing.Point(53, 68)
        Me.CbGroupBox.Name = "CbGroupBox"
        Me.CbGroupBox.Size = New System.Drawing.Size(252, 120)
        Me.CbGroupBox.TabIndex = 3
        Me.CbGroupBox.Text = "CB channels"
        'CbChLabel
        Me.CbChLabel.Location = New System.Drawing.Point(4, 4)
        Me.CbChLabel.Name = "CbChLabel"
        Me.CbChLabel.Size = New System.Drawing.Size(59, 20)
        Me.CbChLabel.TabIndex = 0
        Me.CbChLabel.Text = "Channel"
        'CbChannels
        Me.CbChannels.Location = New System.Drawing.Point(68, 4)
        Me.CbChannels.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.CbChannels.Name = "CbChannels"
        Me.CbChannels.Size = New System.Drawing.Size(70, 22)
        Me.CbChannels.TabIndex = 1
        'CbBanksLabel
        Me.CbBanksLabel.Location = New System.Drawing.Point(4, 31)
        Me.CbBanksLabel.Name = "CbBanksLabel"
        Me.CbBanksLabel.Size = New System.Drawing.Size(38, 20)
        Me.CbBanksLabel.TabIndex = 2
        Me.CbBanksLabel.Text = "Bank"
        'Cb0
        Me.Cb0.Location = New System.Drawing.Point(47, 31)
        Me.Cb0.Name = "Cb0"
        Me.Cb0.Size = New System.Drawing.Size(44, 25)
        Me.Cb0.TabIndex = 3
        Me.Cb0.Text = "1"
        'Cb1
        Me.Cb1.Location = New System.Drawing.Point(96, 31)
        Me.Cb1.Name = "Cb1"
        Me.Cb1.Size = New System.Drawing.Size(44, 25)
        Me.Cb1.TabIndex = 4
        Me.Cb1.Text = "2"
        'Cb2
        Me.Cb2.Location = New System.Drawing.Point(145, 31)
        Me.Cb2.Name = "Cb2"
        Me.Cb2.Size = New System.Drawing.Size(44, 25)
        Me.Cb2.TabIndex = 5
        Me.Cb2.Text = "3"
        'Cb3
        Me.Cb3.Location = New System.Drawing.Point(194, 31)
        Me.Cb3.Name = "Cb3"
        Me.Cb3.Size = New System.Drawing.Size(44, 25)
        Me.Cb3.TabIndex = 6
        Me.Cb3.Text = "4"
        'KryptonLabel3
        Me.KryptonLabel3.Location = New System.Drawing.Point(4, 61)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(31, 20)
        Me.KryptonLabel3.TabIndex = 7
        Me.KryptonLabel3.Text = "VFO"
        'CbVfoA
        Me.CbVfoA.Location = New System.Drawing.Point(40, 61)
        Me.CbVfoA.Name = "CbVfoA"
        Me.CbVfoA.Size = New System.Drawing.Size(44, 25)
        Me.CbVfoA.TabIndex = 8
        Me.CbVfoA.Text = "A"
        'CbVfoB
        Me.CbVfoB.Location = New System.Drawing.Point(89, 61)
        Me.CbVfoB.Name = "CbVfoB"
        Me.CbVfoB.Size = New System.Drawing.Size(44, 25)
        Me.CbVfoB.TabIndex = 9
        Me.CbVfoB.Text = "B"
        'VfoBtrackgroup
        Me.VfoBtrackgroup.Panel.Controls.Add(Me.VfoAsliderButton)
        Me.VfoBtrackgroup.Panel.Controls.Add(Me.VfoBsliderButton)
        Me.VfoBtrackgroup.Panel.Controls.Add(Me.CoarseLabel)
        Me.VfoBtrackgroup.Panel.Controls.Add(Me.TuneTrackBar)
        Me.VfoBtrackgroup.Panel.Controls.Add(Me.FineLabel)
        Me.VfoBtrackgroup.Panel.Controls.Add(Me.TuningTrackBar)
        Me.VfoBtrackgroup.Location = New System.Drawing.Point(4, 700)
        Me.VfoBtrackgroup.Name = "VfoBtrackgroup"
        Me.VfoBtrackgroup.Size = New System.Drawing.Size(1077, 137)
        Me.VfoBtrackgroup.TabIndex = 21
        Me.VfoBtrackgroup.ValuesPrimary.Heading = "Tuning sliders"
        'VfoAsliderButton
        Me.VfoAsliderButton.Location = New System.Drawing.Point(4, 4)
        Me.VfoAsliderButton.Name = "VfoAsliderButton"
        Me.VfoAsliderButton.Size = New System.Drawing.Size(125, 25)
        Me.VfoAsliderButton.TabIndex = 0
        Me.VfoAsliderButton.Text = "Slider on VFO A"
        'VfoBsliderButton
        Me.VfoBsliderButton.Location = New System.Drawing.Point(134, 4)
        Me.VfoBsliderButton.Name = "VfoBsliderButton"
        Me.VfoBsliderButton.Size = New System.Drawing.Size(125, 25)
        Me.VfoBsliderButton.TabIndex = 1
        Me.VfoBsliderButton.Text = "Slider on VFO B"
        'CoarseLabel
        Me.CoarseLabel.Location = New System.Drawing.Point(4, 34)
        Me.CoarseLabel.Name = "CoarseLabel"
        Me.CoarseLabel.Size = New System.Drawing.Size(60, 20)
        Me.CoarseLabel.TabIndex = 2
        Me.CoarseLabel.Text = "Coarse"
        'TuneTrackBar
        Me.TuneTrackBar.Location = New System.Drawing.Point(69, 34)
        Me.TuneTrackBar.Name = "TuneTrackBar"
        Me.TuneTrackBar.Size = New System.Drawing.Size(1000, 32)
        Me.TuneTrackBar.TabIndex = 3
        'FineLabel
        Me.FineLabel.Location = New System.Drawing.Point(4, 71)
        Me.FineLabel.Name = "FineLabel"
        Me.FineLabel.Size = New System.Drawing.Size(60, 20)
        Me.FineLabel.TabIndex = 4
        Me.FineLabel.Text = "Fine"
        'TuningTrackBar
        Me.TuningTrackBar.Location = New System.Drawing.Point(69, 71)
        Me.TuningTrackBar.Maximum = 99
        Me.TuningTrackBar.Name = "TuningTrackBar"
        Me.TuningTrackBar.Size = New System.Drawing.Size(1000, 32)
        Me.TuningTrackBar.TabIndex = 5
        'TxTabPage
        Me.TxTabPage.Controls.Add(Me.KrypTabTx)
        Me.TxTabPage.Name = "TxTabPage"
        Me.TxTabPage.TabIndex = 1
        Me.TxTabPage.Text = "TX"
        'KrypTabTx
        Me.KrypTabTx.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KrypTabTx.Controls.Add(Me.EQGraphGroup)
        Me.KrypTabTx.Controls.Add(Me.EqualizerGroup)
        Me.KrypTabTx.Controls.Add(Me.EQGraphSmallGroup)
        Me.KrypTabTx.Controls.Add(Me.KryptonHeaderGroup5)
        Me.KrypTabTx.Controls.Add(Me.GraphDispModeGroup)
        Me.KrypTabTx.Controls.Add(Me.KryptonHeaderGroup6)
        Me.KrypTabTx.Controls.Add(Me.MemoriesGroup)
        Me.KrypTabTx.Controls.Add(Me.SendGroup)
        Me.KrypTabTx.Controls.Add(Me.EqOffGroupBox)
        Me.KrypTabTx.Controls.Add(Me.TxBandwidthGroup)
        Me.KrypTabTx.Controls.Add(Me.MicSelGroupBox)
        Me.KrypTabTx.Controls.Add(Me.PwrTxTabGroup)
        Me.KrypTabTx.Controls.Add(Me.RFgroup)
        Me.KrypTabTx.Controls.Add(Me.TxGroup)
        Me.KrypTabTx.Controls.Add(Me.VoxGroupBox)
        Me.KrypTabTx.Controls.Add(Me.VoxSourceGroup)
        Me.KrypTabTx.Controls.Add(Me.VoicePlaybackGroup)
        Me.KrypTabTx.AutoScroll = True
        Me.KrypTabTx.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KrypTabTx.Name = "KrypTabTx"
        Me.KrypTabTx.TabIndex = 0
        'KryptonHeaderGroup1
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.MainVfoDisplay4)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.TxMeter)
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(4, 4)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(232, 197)
        Me.KryptonHeaderGroup1.TabIndex = 0
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "TX"
        'MainVfoDisplay4
        Me.MainVfoDisplay4.Location = New System.Drawing.Point(4, 4)
        Me.MainVfoDisplay4.Name = "MainVfoDisplay4"
        Me.MainVfoDisplay4.Size = New System.Drawing.Size(220, 44)
        Me.MainVfoDisplay4.TabIndex = 0
        'TxMeter
        Me.TxMeter.Location = New System.Drawing.Point(4, 53)
        Me.TxMeter.Name = "TxMeter"
        Me.TxMeter.Size = New System.Drawing.Size(170, 110)
        Me.TxMeter.TabIndex = 1
        'EQGraphGroup
        Me.EQGraphGroup.Panel.Controls.Add(Me.EqGraph)
        Me.EQGraphGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.Help})
        Me.EQGraphGroup.Location = New System.Drawing.Point(241, 4)
        Me.EQGraphGroup.Name = "EQGraphGroup"
        Me.EQGraphGroup.Size = New System.Drawing.Size(532, 338)
        Me.EQGraphGroup.TabIndex = 1
        Me.EQGraphGroup.ValuesPrimary.Heading = "Mic Equalizer"
        'EqGraph
        Me.EqGraph.Location = New System.Drawing.Point(4, 4)
        Me.EqGraph.Name = "EqGraph"
        Me.EqGraph.Size = New System.Drawing.Size(520, 300)
        Me.EqGraph.TabIndex = 0
        'EqualizerGroup
        Me.EqualizerGroup.Panel.Controls.Add(Me.LabelFreqLow)
        Me.EqualizerGroup.Panel.Controls.Add(Me.TrackBarFreqLow)
        Me.EqualizerGroup.Panel.Controls.Add(Me.DisplayLowFreq)
        Me.EqualizerGroup.Panel.Controls.Add(Me.LabelGainLow)
        Me.EqualizerGroup.Panel.Controls.Add(Me.TrackBarGainLow)
        Me.EqualizerGroup.Panel.Controls.Add(Me.DisplayLowGain)
        Me.EqualizerGroup.Panel.Controls.Add(Me.LabelQlow)
        Me.EqualizerGroup.Panel.Controls.Add(Me.TrackBarQlow)
        Me.EqualizerGroup.Panel.Controls.Add(Me.DisplayLowQ)
        Me.EqualizerGroup.Panel.Controls.Add(Me.LabelFreqMid)
        Me.EqualizerGroup.Panel.Controls.Add(Me.TrackBarFreqMid)
        Me.EqualizerGroup.Panel.Controls.Add(Me.DisplayMidFreq)
        Me.EqualizerGroup.Panel.Controls.Add(Me.LabelGainMid)
        Me.EqualizerGroup.Panel.Controls.Add(Me.TrackBarGainMid)
        Me.EqualizerGroup.Panel.Controls.Add(Me.DisplayMidGain)
        Me.EqualizerGroup.Panel.Controls.Add(Me.LabelQmid)
        Me.EqualizerGroup.Panel.Controls.Add(Me.TrackBarQmid)
        Me.EqualizerGroup.Panel.Controls.Add(Me.DisplayMidQ)
        Me.EqualizerGroup.Panel.Controls.Add(Me.LabelFreqHigh)
        Me.EqualizerGroup.Panel.Controls.Add(Me.TrackBarFreqHigh)
        Me.EqualizerGroup.Panel.Controls.Add(Me.DisplayHighFreq)
        Me.EqualizerGroup.Panel.Controls.Add(Me.LabelGainHigh)
        Me.EqualizerGroup.Panel.Controls.Add(Me.TrackBarGainHigh)
        Me.EqualizerGroup.Panel.Controls.Add(Me.DisplayHighGain)
        Me.EqualizerGroup.Panel.Controls.Add(Me.LabelQhigh)
        Me.EqualizerGroup.Panel.Controls.Add(Me.TrackBarQhigh)
        Me.EqualizerGroup.Panel.Controls.Add(Me.DisplayHighQ)
        Me.EqualizerGroup.Location = New System.Drawing.Point(778, 4)
        Me.EqualizerGroup.Name = "EqualizerGroup"
        Me.EqualizerGroup.Size = New System.Drawing.Size(385, 366)
        Me.EqualizerGroup.TabIndex = 2
        Me.EqualizerGroup.ValuesPrimary.Heading = "Mic Equalizer Control"
        'LabelFreqLow
        Me.LabelFreqLow.Location = New System.Drawing.Point(4, 4)
        Me.LabelFreqLow.Name = "LabelFreqLow"
        Me.LabelFreqLow.Size = New System.Drawing.Size(66, 20)
        Me.LabelFreqLow.TabIndex = 0
        Me.LabelFreqLow.Text = "Low freq"
        'TrackBarFreqLow
        Me.TrackBarFreqLow.Location = New System.Drawing.Point(82, 4)
        Me.TrackBarFreqLow.Maximum = 50
        Me.TrackBarFreqLow.Minimum = -50
        Me.TrackBarFreqLow.Name = "TrackBarFreqLow"
        Me.TrackBarFreqLow.Size = New System.Drawing.Size(230, 32)
        Me.TrackBarFreqLow.TabIndex = 1
        'DisplayLowFreq
        Me.DisplayLowFreq.Location = New System.Drawing.Point(317, 4)
        Me.DisplayLowFreq.Name = "DisplayLowFreq"
        Me.DisplayLowFreq.Size = New System.Drawing.Size(60, 20)
        Me.DisplayLowFreq.TabIndex = 2
        Me.DisplayLowFreq.Text = "0"
        'LabelGainLow
        Me.LabelGainLow.Location = New System.Drawing.Point(4, 41)
        Me.LabelGainLow.Name = "LabelGainLow"
        Me.LabelGainLow.Size = New System.Drawing.Size(66, 20)
        Me.LabelGainLow.TabIndex = 3
        Me.LabelGainLow.Text = "Low gain"
        'TrackBarGainLow
        Me.TrackBarGainLow.Location = New System.Drawing.Point(82, 41)
        Me.TrackBarGainLow.Maximum = 200
        Me.TrackBarGainLow.Minimum = -200
        Me.TrackBarGainLow.Name = "TrackBarGainLow"
        Me.TrackBarGainLow.Size = New System.Drawing.Size(230, 32)
        Me.TrackBarGainLow.TabIndex = 4
        'DisplayLowGain
        Me.DisplayLowGain.Location = New System.Drawing.Point(317, 41)
        Me.DisplayLowGain.Name = "DisplayLowGain"
        Me.DisplayLowGain.Size = New System.Drawing.Size(60, 20)
        Me.DisplayLowGain.TabIndex = 5
        Me.DisplayLowGain.Text = "0"
        'LabelQlow
        Me.LabelQlow.Location = New System.Drawing.Point(4, 78)
        Me.LabelQlow.Name = "LabelQlow"
        Me.LabelQlow.Size = New System.Drawing.Size(60, 20)
        Me.LabelQlow.TabIndex = 6
        Me.LabelQlow.Text = "Low Q"
        'TrackBarQlow
        Me.TrackBarQlow.Location = New System.Drawing.Point(82, 78)
        Me.TrackBarQlow.Maximum = 50
        Me.TrackBarQlow.Name = "TrackBarQlow"
        Me.TrackBarQlow.Size = New System.Drawing.Size(230, 32)
        Me.TrackBarQlow.TabIndex = 7
        Me.TrackBarQlow.Value = 25
        'DisplayLowQ
        Me.DisplayLowQ.Location = New System.Drawing.Point(317, 78)
        Me.DisplayLowQ.Name = "DisplayLowQ"
        Me.DisplayLowQ.Size = New System.Drawing.Size(60, 20)
        Me.DisplayLowQ.TabIndex = 8
        Me.DisplayLowQ.Text = "5"
        'LabelFreqMid
        Me.LabelFreqMid.Location = New System.Drawing.Point(4, 115)
        Me.LabelFreqMid.Name = "LabelFreqMid"
        Me.LabelFreqMid.Size = New System.Drawing.Size(66, 20)
        Me.LabelFreqMid.TabIndex = 9
        Me.LabelFreqMid.Text = "Mid freq"
        'TrackBarFreqMid
        Me.TrackBarFreqMid.Location = New System.Drawing.Point(82, 115)
        Me.TrackBarFreqMid.Maximum = 50
        Me.TrackBarFreqMid.Minimum = -50
        Me.TrackBarFreqMid.Name = "TrackBarFreqMid"
        Me.TrackBarFreqMid.Size = New System.Drawing.Size(230, 32)
        Me.TrackBarFreqMid.TabIndex = 10
        'DisplayMidFreq
        Me.DisplayMidFreq.Location = New System.Drawing.Point(317, 115)
        Me.DisplayMidFreq.Name = "DisplayMidFreq"
        Me.DisplayMidFreq.Size = New System.Drawing.Size(60, 20)
        Me.DisplayMidFreq.TabIndex = 11
        Me.DisplayMidFreq.Text = "0"
        'LabelGainMid
        Me.LabelGainMid.Location = New System.Drawing.Point(4, 152)
        Me.LabelGainMid.Name = "LabelGainMid"
        Me.LabelGainMid.Size = New System.Drawing.Size(66, 20)
        Me.LabelGainMid.TabIndex = 12
        Me.LabelGainMid.Text = "Mid gain"
        'TrackBarGainMid
        Me.TrackBarGainMid.Location = New System.Drawing.Point(82, 152)
        Me.TrackBarGainMid.Maximum = 200
        Me.TrackBarGainMid.Minimum = -200
        Me.TrackBarGainMid.Name = "TrackBarGainMid"
        Me.TrackBarGainMid.Size = New System.Drawing.Size(230, 32)
        Me.TrackBarGainMid.TabIndex = 13
        'DisplayMidGain
        Me.DisplayMidGain.Location = New System.Drawing.Point(317, 152)
        Me.DisplayMidGain.Name = "DisplayMidGain"
        Me.DisplayMidGain.Size = New System.Drawing.Size(60, 20)
        Me.DisplayMidGain.TabIndex = 14
        Me.DisplayMidGain.Text = "0"
        'LabelQmid
        Me.LabelQmid.Location = New System.Drawing.Point(4, 189)
        Me.LabelQmid.Name = "LabelQmid"
        Me.LabelQmid.Size = New System.Drawing.Size(60, 20)
        Me.LabelQmid.TabIndex = 15
        Me.LabelQmid.Text = "Mid Q"
        'TrackBarQmid
        Me.TrackBarQmid.Location = New System.Drawing.Point(82, 189)
        Me.TrackBarQmid.Maximum = 50
        Me.TrackBarQmid.Name = "TrackBarQmid"
        Me.TrackBarQmid.Size = New System.Drawing.Size(230, 32)
        Me.TrackBarQmid.TabIndex = 16
        Me.TrackBarQmid.Value = 25
        'DisplayMidQ
        Me.DisplayMidQ.Location = New System.Drawing.Point(317, 189)
        Me.DisplayMidQ.Name = "DisplayMidQ"
        Me.DisplayMidQ.Size = New System.Drawing.Size(60, 20)
        Me.DisplayMidQ.TabIndex = 17
        Me.DisplayMidQ.Text = "5"
        'LabelFreqHigh
        Me.LabelFreqHigh.Location = New System.Drawing.Point(4, 226)
        Me.LabelFreqHigh.Name = "LabelFreqHigh"
        Me.LabelFreqHigh.Size = New System.Drawing.Size(73, 20)
        Me.LabelFreqHigh.TabIndex = 18
        Me.LabelFreqHigh.Text = "High freq"
        'TrackBarFreqHigh
        Me.TrackBarFreqHigh.Location = New System.Drawing.Point(82, 226)
        Me.TrackBarFreqHigh.Maximum = 50
        Me.TrackBarFreqHigh.Minimum = -50
        Me.TrackBarFreqHigh.Name = "TrackBarFreqHigh"
        Me.TrackBarFreqHigh.Size = New System.Drawing.Size(230, 32)
        Me.TrackBarFreqHigh.TabIndex = 19
        'DisplayHighFreq
        Me.DisplayHighFreq.Location = New System.Drawing.Point(317, 226)
        Me.DisplayHighFreq.Name = "DisplayHighFreq"
        Me.DisplayHighFreq.Size = New System.Drawing.Size(60, 20)
        Me.DisplayHighFreq.TabIndex = 20
        Me.DisplayHighFreq.Text = "0"
        'LabelGainHigh
        Me.LabelGainHigh.Location = New System.Drawing.Point(4, 263)
        Me.LabelGainHigh.Name = "LabelGainHigh"
        Me.LabelGainHigh.Size = New System.Drawing.Size(73, 20)
        Me.LabelGainHigh.TabIndex = 21
        Me.LabelGainHigh.Text = "High gain"
        'TrackBarGainHigh
        Me.TrackBarGainHigh.Location = New System.Drawing.Point(82, 263)
        Me.TrackBarGainHigh.Maximum = 200
        Me.TrackBarGainHigh.Minimum = -200
        Me.TrackBarGainHigh.Name = "TrackBarGainHigh"
        Me.TrackBarGainHigh.Size = New System.Drawing.Size(230, 32)
        Me.TrackBarGainHigh.TabIndex = 22
        'DisplayHighGain
        Me.DisplayHighGain.Location = New System.Drawing.Point(317, 263)
        Me.DisplayHighGain.Name = "DisplayHighGain"
        Me.DisplayHighGain.Size = New System.Drawing.Size(60, 20)
        Me.DisplayHighGain.TabIndex = 23
        Me.DisplayHighGain.Text = "0"
        'LabelQhigh
        Me.LabelQhigh.Location = New System.Drawing.Point(4, 300)
        Me.LabelQhigh.Name = "LabelQhigh"
        Me.LabelQhigh.Size = New System.Drawing.Size(60, 20)
        Me.LabelQhigh.TabIndex = 24
        Me.LabelQhigh.Text = "High Q"
        'TrackBarQhigh
        Me.TrackBarQhigh.Location = New System.Drawing.Point(82, 300)
        Me.TrackBarQhigh.Maximum = 50
        Me.TrackBarQhigh.Name = "TrackBarQhigh"
        Me.TrackBarQhigh.Size = New System.Drawing.Size(230, 32)
        Me.TrackBarQhigh.TabIndex = 25
        Me.TrackBarQhigh.Value = 25
        'DisplayHighQ
        Me.DisplayHighQ.Location = New System.Drawing.Point(317, 300)
        Me.DisplayHighQ.Name = "DisplayHighQ"
        Me.DisplayHighQ.Size = New System.Drawing.Size(60, 20)
        Me.DisplayHighQ.TabIndex = 26
        Me.DisplayHighQ.Text = "5"
        'EQGraphSmallGroup
        Me.EQGraphSmallGroup.Panel.Controls.Add(Me.EqGraphSmall)
        Me.EQGraphSmallGroup.Location = New System.Drawing.Point(4, 347)
        Me.EQGraphSmallGroup.Name = "EQGraphSmallGroup"
        Me.EQGraphSmallGroup.Size = New System.Drawing.Size(292, 208)
        Me.EQGraphSmallGroup.TabIndex = 3
        Me.EQGraphSmallGroup.ValuesPrimary.Heading = "Speech Proc Equ"
        'EqGraphSmall
        Me.EqGraphSmall.IsEnableHZoom = False
        Me.EqGraphSmall.IsEnableVZoom = False
        Me.EqGraphSmall.Location = New System.Drawing.Point(4, 4)
        Me.EqGraphSmall.Name = "EqGraphSmall"
        Me.EqGraphSmall.Size = New System.Drawing.Size(280, 170)
        Me.EqGraphSmall.TabIndex = 0
        'KryptonHeaderGroup5
        Me.KryptonHeaderGroup5.Panel.Controls.Add(Me.Label1)
        Me.KryptonHeaderGroup5.Panel.Controls.Add(Me.MicEqualizerEngage)
        Me.KryptonHeaderGroup5.Panel.Controls.Add(Me.ProcEqualizerEngage)
        Me.KryptonHeaderGroup5.Panel.Controls.Add(Me.Label5)
        Me.KryptonHeaderGroup5.Location = New System.Drawing.Point(301, 347)
        Me.KryptonHeaderGroup5.Name = "KryptonHeaderGroup5"
        Me.KryptonHeaderGroup5.Size = New System.Drawing.Size(176, 113)
        Me.KryptonHeaderGroup5.TabIndex = 4
        Me.KryptonHeaderGroup5.ValuesPrimary.Heading = "Equalizer"
        'Label1
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Edit the"
        'MicEqualizerEngage
        Me.MicEqualizerEngage.Location = New System.Drawing.Point(4, 29)
        Me.MicEqualizerEngage.Name = "MicEqualizerEngage"
        Me.MicEqualizerEngage.Size = New System.Drawing.Size(62, 25)
        Me.MicEqualizerEngage.TabIndex = 1
        Me.MicEqualizerEngage.Text = "Mic EQ"
        'ProcEqualizerEngage
        Me.ProcEqualizerEngage.Location = New System.Drawing.Point(71, 29)
        Me.ProcEqualizerEngage.Name = "ProcEqualizerEngage"
        Me.ProcEqualizerEngage.Size = New System.Drawing.Size(69, 25)
        Me.ProcEqualizerEngage.TabIndex = 2
        Me.ProcEqualizerEngage.Text = "Proc EQ"
        'Label5
        Me.Label5.Location = New System.Drawing.Point(4, 59)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(164, 20)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "equalizer on the graph"
        'GraphDispModeGroup
        Me.GraphDispModeGroup.Panel.Controls.Add(Me.RealTimeLabel)
        Me.GraphDispModeGroup.Panel.Controls.Add(Me.RealTimeONRadioButton)
        Me.GraphDispModeGroup.Panel.Controls.Add(Me.RealTimeOFFRadioButton)
        Me.GraphDispModeGroup.Location = New System.Drawing.Point(482, 347)
        Me.GraphDispModeGroup.Name = "GraphDispModeGroup"
        Me.GraphDispModeGroup.Size = New System.Drawing.Size(148, 88)
        Me.GraphDispModeGroup.TabIndex = 5
        Me.GraphDispModeGroup.ValuesPrimary.Heading = "Real time"
        'RealTimeLabel
        Me.RealTimeLabel.Location = New System.Drawing.Point(4, 4)
        Me.RealTimeLabel.Name = "RealTimeLabel"
        Me.RealTimeLabel.Size = New System.Drawing.Size(136, 20)
        Me.RealTimeLabel.TabIndex = 0
        Me.RealTimeLabel.Text = "Send while editing"
        'RealTimeONRadioButton
        Me.RealTimeONRadioButton.Location = New System.Drawing.Point(4, 29)
        Me.RealTimeONRadioButton.Name = "RealTimeONRadioButton"
        Me.RealTimeONRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.RealTimeONRadioButton.TabIndex = 1
        Me.RealTimeONRadioButton.Text = "ON"
        'RealTimeOFFRadioButton
        Me.RealTimeOFFRadioButton.Location = New System.Drawing.Point(53, 29)
        Me.RealTimeOFFRadioButton.Name = "RealTimeOFFRadioButton"
        Me.RealTimeOFFRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.RealTimeOFFRadioButton.TabIndex = 2
        Me.RealTimeOFFRadioButton.Text = "OFF"
        'KryptonHeaderGroup6
        Me.KryptonHeaderGroup6.Panel.Controls.Add(Me.UpDown1)
        Me.KryptonHeaderGroup6.Panel.Controls.Add(Me.MemoryNameTextBox)
        Me.KryptonHeaderGroup6.Panel.Controls.Add(Me.LoadButton)
        Me.KryptonHeaderGroup6.Panel.Controls.Add(Me.SaveButton)
        Me.KryptonHeaderGroup6.Panel.Controls.Add(Me.SendEquButton)
        Me.KryptonHeaderGroup6.Panel.Controls.Add(Me.AutoLoadCheckBox)
        Me.KryptonHeaderGroup6.Panel.Controls.Add(Me.AutoSendCheckBox)
        Me.KryptonHeaderGroup6.Location = New System.Drawing.Point(635, 375)
        Me.KryptonHeaderGroup6.Name = "KryptonHeaderGroup6"
        Me.KryptonHeaderGroup6.Size = New System.Drawing.Size(277, 120)
        Me.KryptonHeaderGroup6.TabIndex = 6
        Me.KryptonHeaderGroup6.ValuesPrimary.Heading = "Equalizer memories"
        'UpDown1
        Me.UpDown1.Location = New System.Drawing.Point(4, 4)
        Me.UpDown1.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.UpDown1.Name = "UpDown1"
        Me.UpDown1.Size = New System.Drawing.Size(70, 22)
        Me.UpDown1.TabIndex = 0
        'MemoryNameTextBox
        Me.MemoryNameTextBox.Location = New System.Drawing.Point(79, 4)
        Me.MemoryNameTextBox.Name = "MemoryNameTextBox"
        Me.MemoryNameTextBox.Size = New System.Drawing.Size(190, 22)
        Me.MemoryNameTextBox.TabIndex = 1
        'LoadButton
        Me.LoadButton.Location = New System.Drawing.Point(4, 31)
        Me.LoadButton.Name = "LoadButton"
        Me.LoadButton.Size = New System.Drawing.Size(48, 25)
        Me.LoadButton.TabIndex = 2
        Me.LoadButton.Text = "Load"
        'SaveButton
        Me.SaveButton.Location = New System.Drawing.Point(57, 31)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(48, 25)
        Me.SaveButton.TabIndex = 3
        Me.SaveButton.Text = "Save"
        'SendEquButton
        Me.SendEquButton.Location = New System.Drawing.Point(110, 31)
        Me.SendEquButton.Name = "SendEquButton"
        Me.SendEquButton.Size = New System.Drawing.Size(69, 25)
        Me.SendEquButton.TabIndex = 4
        Me.SendEquButton.Text = "Send EQ"
        'AutoLoadCheckBox
        Me.AutoLoadCheckBox.Location = New System.Drawing.Point(4, 61)
        Me.AutoLoadCheckBox.Name = "AutoLoadCheckBox"
        Me.AutoLoadCheckBox.Size = New System.Drawing.Size(83, 25)
        Me.AutoLoadCheckBox.TabIndex = 5
        Me.AutoLoadCheckBox.Text = "Auto load"
        'AutoSendCheckBox
        Me.AutoSendCheckBox.Location = New System.Drawing.Point(92, 61)
        Me.AutoSendCheckBox.Name = "AutoSendCheckBox"
        Me.AutoSendCheckBox.Size = New System.Drawing.Size(83, 25)
        Me.AutoSendCheckBox.TabIndex = 6
        Me.AutoSendCheckBox.Text = "Auto send"
        'MemoriesGroup
        Me.MemoriesGroup.Panel.Controls.Add(Me.RecallMemListBox)
        Me.MemoriesGroup.Panel.Controls.Add(Me.AutoIncMemCheckBox)
        Me.MemoriesGroup.Location = New System.Drawing.Point(917, 375)
        Me.MemoriesGroup.Name = "MemoriesGroup"
        Me.MemoriesGroup.Size = New System.Drawing.Size(182, 160)
        Me.MemoriesGroup.TabIndex = 7
        Me.MemoriesGroup.ValuesPrimary.Heading = "Recall"
        'RecallMemListBox
        Me.RecallMemListBox.Items.AddRange(New Object() {"Mic EQ", "Speech proc EQ", "Mic gain", "Proc level", "Passband"})
        Me.RecallMemListBox.Location = New System.Drawing.Point(4, 4)
        Me.RecallMemListBox.Name = "RecallMemListBox"
        Me.RecallMemListBox.Size = New System.Drawing.Size(170, 95)
        Me.RecallMemListBox.TabIndex = 0
        'AutoIncMemCheckBox
        Me.AutoIncMemCheckBox.Location = New System.Drawing.Point(4, 104)
        Me.AutoIncMemCheckBox.Name = "AutoIncMemCheckBox"
        Me.AutoIncMemCheckBox.Size = New System.Drawing.Size(128, 22)
        Me.AutoIncMemCheckBox.TabIndex = 1
        Me.AutoIncMemCheckBox.Text = "Auto increment"
        'SendGroup
        Me.SendGroup.Panel.Controls.Add(Me.SendProcButton)
        Me.SendGroup.Panel.Controls.Add(Me.SendAllButton)
        Me.SendGroup.Panel.Controls.Add(Me.ViewEqSet)
        Me.SendGroup.Location = New System.Drawing.Point(301, 465)
        Me.SendGroup.Name = "SendGroup"
        Me.SendGroup.Size = New System.Drawing.Size(197, 93)
        Me.SendGroup.TabIndex = 8
        Me.SendGroup.ValuesPrimary.Heading = "Send"
        'SendProcButton
        Me.SendProcButton.Location = New System.Drawing.Point(4, 4)
        Me.SendProcButton.Name = "SendProcButton"
        Me.SendProcButton.Size = New System.Drawing.Size(104, 25)
        Me.SendProcButton.TabIndex = 0
        Me.SendProcButton.Text = "Send proc EQ"
        'SendAllButton
        Me.SendAllButton.Location = New System.Drawing.Point(113, 4)
        Me.SendAllButton.Name = "SendAllButton"
        Me.SendAllButton.Size = New System.Drawing.Size(76, 25)
        Me.SendAllButton.TabIndex = 1
        Me.SendAllButton.Text = "Send all"
        'ViewEqSet
        Me.ViewEqSet.Location = New System.Drawing.Point(4, 34)
        Me.ViewEqSet.Name = "ViewEqSet"
        Me.ViewEqSet.Size = New System.Drawing.Size(97, 25)
        Me.ViewEqSet.TabIndex = 2
        Me.ViewEqSet.Text = "View EQ set"
        'EqOffGroupBox
        Me.EqOffGroupBox.Panel.Controls.Add(Me.EqualizerOffButton)
        Me.EqOffGroupBox.Panel.Controls.Add(Me.ProcEqualizerOffButton)
        Me.EqOffGroupBox.Location = New System.Drawing.Point(503, 440)
        Me.EqOffGroupBox.Name = "EqOffGroupBox"
        Me.EqOffGroupBox.Size = New System.Drawing.Size(109, 93)
        Me.EqOffGroupBox.TabIndex = 9
        Me.EqOffGroupBox.ValuesPrimary.Heading = "EQ reset"
        'EqualizerOffButton
        Me.EqualizerOffButton.Location = New System.Drawing.Point(4, 4)
        Me.EqualizerOffButton.Name = "EqualizerOffButton"
        Me.EqualizerOffButton.Size = New System.Drawing.Size(90, 25)
        Me.EqualizerOffButton.TabIndex = 0
        Me.EqualizerOffButton.Text = "Mic EQ off"
        'ProcEqualizerOffButton
        Me.ProcEqualizerOffButton.Location = New System.Drawing.Point(4, 34)
        Me.ProcEqualizerOffButton.Name = "ProcEqualizerOffButton"
        Me.ProcEqualizerOffButton.Size = New System.Drawing.Size(97, 25)
        Me.ProcEqualizerOffButton.TabIndex = 1
        Me.ProcEqualizerOffButton.Text = "Proc EQ off"
        'TxBandwidthGroup
        Me.TxBandwidthGroup.Panel.Controls.Add(Me.B_4002600)
        Me.TxBandwidthGroup.Panel.Controls.Add(Me.B_3002700)
        Me.TxBandwidthGroup.Panel.Controls.Add(Me.B_2002800)
        Me.TxBandwidthGroup.Panel.Controls.Add(Me.B_1002900)
        Me.TxBandwidthGroup.Panel.Controls.Add(Me.B_0503000)
        Me.TxBandwidthGroup.Panel.Controls.Add(Me.B_0003000)
        Me.TxBandwidthGroup.Location = New System.Drawing.Point(617, 500)
        Me.TxBandwidthGroup.Name = "TxBandwidthGroup"
        Me.TxBandwidthGroup.Size = New System.Drawing.Size(250, 93)
        Me.TxBandwidthGroup.TabIndex = 10
        Me.TxBandwidthGroup.ValuesPrimary.Heading = "TX bandwidth"
        'B_4002600
        Me.B_4002600.Location = New System.Drawing.Point(4, 4)
        Me.B_4002600.Name = "B_4002600"
        Me.B_4002600.Size = New System.Drawing.Size(76, 25)
        Me.B_4002600.TabIndex = 0
        Me.B_4002600.Text = "400-2600"
        'B_3002700
        Me.B_3002700.Location = New System.Drawing.Point(85, 4)
        Me.B_3002700.Name = "B_3002700"
        Me.B_3002700.Size = New System.Drawing.Size(76, 25)
        Me.B_3002700.TabIndex = 1
        Me.B_3002700.Text = "300-2700"
        'B_2002800
        Me.B_2002800.Location = New System.Drawing.Point(166, 4)
        Me.B_2002800.Name = "B_2002800"
        Me.B_2002800.Size = New System.Drawing.Size(76, 25)
        Me.B_2002800.TabIndex = 2
        Me.B_2002800.Text = "200-2800"
        'B_1002900
        Me.B_1002900.Location = New System.Drawing.Point(4, 34)
        Me.B_1002900.Name = "B_1002900"
        Me.B_1002900.Size = New System.Drawing.Size(76, 25)
        Me.B_1002900.TabIndex = 3
        Me.B_1002900.Text = "100-2900"
        'B_0503000
        Me.B_0503000.Location = New System.Drawing.Point(85, 34)
        Me.B_0503000.Name = "B_0503000"
        Me.B_0503000.Size = New System.Drawing.Size(69, 25)
        Me.B_0503000.TabIndex = 4
        Me.B_0503000.Text = "50-3000"
        'B_0003000
        Me.B_0003000.Location = New System.Drawing.Point(166, 34)
        Me.B_0003000.Name = "B_0003000"
        Me.B_0003000.Size = New System.Drawing.Size(48, 25)
        Me.B_0003000.TabIndex = 5
        Me.B_0003000.Text = "3000"
        'MicSelGroupBox
        Me.MicSelGroupBox.Panel.Controls.Add(Me.MikeFrontButton)
        Me.MicSelGroupBox.Panel.Controls.Add(Me.MikeDataButton)
        Me.MicSelGroupBox.Panel.Controls.Add(Me.MikeRearButton)
        Me.MicSelGroupBox.Location = New System.Drawing.Point(872, 540)
        Me.MicSelGroupBox.Name = "MicSelGroupBox"
        Me.MicSelGroupBox.Size = New System.Drawing.Size(173, 63)
        Me.MicSelGroupBox.TabIndex = 11
        Me.MicSelGroupBox.ValuesPrimary.Heading = "Mic input"
        'MikeFrontButton
        Me.MikeFrontButton.Location = New System.Drawing.Point(4, 4)
        Me.MikeFrontButton.Name = "MikeFrontButton"
        Me.MikeFrontButton.Size = New System.Drawing.Size(55, 25)
        Me.MikeFrontButton.TabIndex = 0
        Me.MikeFrontButton.Text = "Front"
        'MikeDataButton
        Me.MikeDataButton.Location = New System.Drawing.Point(64, 4)
        Me.MikeDataButton.Name = "MikeDataButton"
        Me.MikeDataButton.Size = New System.Drawing.Size(48, 25)
        Me.MikeDataButton.TabIndex = 1
        Me.MikeDataButton.Text = "Data"
        'MikeRearButton
        Me.MikeRearButton.Location = New System.Drawing.Point(117, 4)
        Me.MikeRearButton.Name = "MikeRearButton"
        Me.MikeRearButton.Size = New System.Drawing.Size(48, 25)
        Me.MikeRearButton.TabIndex = 2
        Me.MikeRearButton.Text = "Rear"
        'PwrTxTabGroup
        Me.PwrTxTabGroup.Panel.Controls.Add(Me.MicGainCursor)
        Me.PwrTxTabGroup.Panel.Controls.Add(Me.MicLabel)
        Me.PwrTxTabGroup.Panel.Controls.Add(Me.ProcOnOffButton)
        Me.PwrTxTabGroup.Panel.Controls.Add(Me.ProcLevelCursor)
        Me.PwrTxTabGroup.Panel.Controls.Add(Me.ProcLabel)
        Me.PwrTxTabGroup.Location = New System.Drawing.Point(4, 560)
        Me.PwrTxTabGroup.Name = "PwrTxTabGroup"
        Me.PwrTxTabGroup.Size = New System.Drawing.Size(277, 137)
        Me.PwrTxTabGroup.TabIndex = 12
        Me.PwrTxTabGroup.ValuesPrimary.Heading = "Mic gain / processor"
        'MicGainCursor
        Me.MicGainCursor.Location = New System.Drawing.Point(4, 4)
        Me.MicGainCursor.Maximum = 255
        Me.MicGainCursor.Name = "MicGainCursor"
        Me.MicGainCursor.Size = New System.Drawing.Size(200, 32)
        Me.MicGainCursor.TabIndex = 0
        'MicLabel
        Me.MicLabel.Location = New System.Drawing.Point(209, 4)
        Me.MicLabel.Name = "MicLabel"
        Me.MicLabel.Size = New System.Drawing.Size(60, 20)
        Me.MicLabel.TabIndex = 1
        Me.MicLabel.Text = "0 %"
        'ProcOnOffButton
        Me.ProcOnOffButton.Location = New System.Drawing.Point(4, 41)
        Me.ProcOnOffButton.Name = "ProcOnOffButton"
        Me.ProcOnOffButton.Size = New System.Drawing.Size(83, 25)
        Me.ProcOnOffButton.TabIndex = 2
        Me.ProcOnOffButton.Text = "Processor"
        'ProcLevelCursor
        Me.ProcLevelCursor.Location = New System.Drawing.Point(4, 71)
        Me.ProcLevelCursor.Maximum = 255
        Me.ProcLevelCursor.Name = "ProcLevelCursor"
        Me.ProcLevelCursor.Size = New System.Drawing.Size(200, 32)
        Me.ProcLevelCursor.TabIndex = 3
        'ProcLabel
        Me.ProcLabel.Location = New System.Drawing.Point(209, 71)
        Me.ProcLabel.Name = "ProcLabel"
        Me.ProcLabel.Size = New System.Drawing.Size(60, 20)
        Me.ProcLabel.TabIndex = 4
        Me.ProcLabel.Text = "0 %"
        'RFgroup
        Me.RFgroup.Panel.Controls.Add(Me.RfTrackBar)
        Me.RFgroup.Panel.Controls.Add(Me.RfLabel)
        Me.RFgroup.Location = New System.Drawing.Point(286, 563)
        Me.RFgroup.Name = "RFgroup"
        Me.RFgroup.Size = New System.Drawing.Size(277, 70)
        Me.RFgroup.TabIndex = 13
        Me.RFgroup.ValuesPrimary.Heading = "RF power"
        'RfTrackBar
        Me.RfTrackBar.Location = New System.Drawing.Point(4, 4)
        Me.RfTrackBar.Maximum = 200
        Me.RfTrackBar.Minimum = 5
        Me.RfTrackBar.Name = "RfTrackBar"
        Me.RfTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.RfTrackBar.TabIndex = 0
        'RfLabel
        Me.RfLabel.Location = New System.Drawing.Point(209, 4)
        Me.RfLabel.Name = "RfLabel"
        Me.RfLabel.Size = New System.Drawing.Size(60, 20)
        Me.RfLabel.TabIndex = 1
        Me.RfLabel.Text = "0 %"
        'TxGroup
        Me.TxGroup.Panel.Controls.Add(Me.MoxRadioButton)
        Me.TxGroup.Panel.Controls.Add(Me.VoxButton)
        Me.TxGroup.Panel.Controls.Add(Me.MonitorCheckButton)
        Me.TxGroup.Panel.Controls.Add(Me.MonLvlLabel)
        Me.TxGroup.Panel.Controls.Add(Me.MonLvlValLabel)
        Me.TxGroup.Panel.Controls.Add(Me.MonitorTrackBar)
        Me.TxGroup.Location = New System.Drawing.Point(568, 598)
        Me.TxGroup.Name = "TxGroup"
        Me.TxGroup.Size = New System.Drawing.Size(212, 130)
        Me.TxGroup.TabIndex = 14
        Me.TxGroup.ValuesPrimary.Heading = "Transmit"
        'MoxRadioButton
        Me.MoxRadioButton.Location = New System.Drawing.Point(4, 4)
        Me.MoxRadioButton.Name = "MoxRadioButton"
        Me.MoxRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.MoxRadioButton.TabIndex = 0
        Me.MoxRadioButton.Text = "MOX"
        'VoxButton
        Me.VoxButton.Location = New System.Drawing.Point(53, 4)
        Me.VoxButton.Name = "VoxButton"
        Me.VoxButton.Size = New System.Drawing.Size(44, 25)
        Me.VoxButton.TabIndex = 1
        Me.VoxButton.Text = "VOX"
        'MonitorCheckButton
        Me.MonitorCheckButton.Location = New System.Drawing.Point(4, 34)
        Me.MonitorCheckButton.Name = "MonitorCheckButton"
        Me.MonitorCheckButton.Size = New System.Drawing.Size(69, 25)
        Me.MonitorCheckButton.TabIndex = 2
        Me.MonitorCheckButton.Text = "Monitor"
        'MonLvlLabel
        Me.MonLvlLabel.Location = New System.Drawing.Point(78, 34)
        Me.MonLvlLabel.Name = "MonLvlLabel"
        Me.MonLvlLabel.Size = New System.Drawing.Size(45, 20)
        Me.MonLvlLabel.TabIndex = 3
        Me.MonLvlLabel.Text = "Level"
        'MonLvlValLabel
        Me.MonLvlValLabel.Location = New System.Drawing.Point(128, 34)
        Me.MonLvlValLabel.Name = "MonLvlValLabel"
        Me.MonLvlValLabel.Size = New System.Drawing.Size(20, 20)
        Me.MonLvlValLabel.TabIndex = 4
        Me.MonLvlValLabel.Text = "0"
        'MonitorTrackBar
        Me.MonitorTrackBar.Location = New System.Drawing.Point(4, 64)
        Me.MonitorTrackBar.Maximum = 100
        Me.MonitorTrackBar.Name = "MonitorTrackBar"
        Me.MonitorTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.MonitorTrackBar.TabIndex = 5
        'VoxGroupBox
        Me.VoxGroupBox.Panel.Controls.Add(Me.VoxOnButton)
        Me.VoxGroupBox.Panel.Controls.Add(Me.VoxOffButton)
        Me.VoxGroupBox.Panel.Controls.Add(Me.VoxLbl)
        Me.VoxGroupBox.Panel.Controls.Add(Me.VoxGainTrackBar)
        Me.VoxGroupBox.Panel.Controls.Add(Me.VoxGainLabel)
        Me.VoxGroupBox.Panel.Controls.Add(Me.DelayLbl)
        Me.VoxGroupBox.Panel.Controls.Add(Me.VoxDelayTrackBar)
        Me.VoxGroupBox.Panel.Controls.Add(Me.VoxDelayLabel)
        Me.VoxGroupBox.Panel.Controls.Add(Me.AntitripLbl)
        Me.VoxGroupBox.Panel.Controls.Add(Me.VoxAntiTrackBar)
        Me.VoxGroupBox.Panel.Controls.Add(Me.VoxAntiLabel)
        Me.VoxGroupBox.Location = New System.Drawing.Point(785, 608)
        Me.VoxGroupBox.Name = "VoxGroupBox"
        Me.VoxGroupBox.Size = New System.Drawing.Size(333, 174)
        Me.VoxGroupBox.TabIndex = 15
        Me.VoxGroupBox.ValuesPrimary.Heading = "VOX"
        'VoxOnButton
        Me.VoxOnButton.Location = New System.Drawing.Point(4, 4)
        Me.VoxOnButton.Name = "VoxOnButton"
        Me.VoxOnButton.Size = New System.Drawing.Size(62, 25)
        Me.VoxOnButton.TabIndex = 0
        Me.VoxOnButton.Text = "VOX on"
        'VoxOffButton
        Me.VoxOffButton.Location = New System.Drawing.Point(71, 4)
        Me.VoxOffButton.Name = "VoxOffButton"
        Me.VoxOffButton.Size = New System.Drawing.Size(69, 25)
        Me.VoxOffButton.TabIndex = 1
        Me.VoxOffButton.Text = "VOX off"
        'VoxLbl
        Me.VoxLbl.Location = New System.Drawing.Point(4, 34)
        Me.VoxLbl.Name = "VoxLbl"
        Me.VoxLbl.Size = New System.Drawing.Size(38, 20)
        Me.VoxLbl.TabIndex = 2
        Me.VoxLbl.Text = "Gain"
        'VoxGainTrackBar
        Me.VoxGainTrackBar.Location = New System.Drawing.Point(82, 34)
        Me.VoxGainTrackBar.Maximum = 255
        Me.VoxGainTrackBar.Name = "VoxGainTrackBar"
        Me.VoxGainTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.VoxGainTrackBar.TabIndex = 3
        'VoxGainLabel
        Me.VoxGainLabel.Location = New System.Drawing.Point(287, 34)
        Me.VoxGainLabel.Name = "VoxGainLabel"
        Me.VoxGainLabel.Size = New System.Drawing.Size(20, 20)
        Me.VoxGainLabel.TabIndex = 4
        Me.VoxGainLabel.Text = "0"
        'DelayLbl
        Me.DelayLbl.Location = New System.Drawing.Point(4, 71)
        Me.DelayLbl.Name = "DelayLbl"
        Me.DelayLbl.Size = New System.Drawing.Size(45, 20)
        Me.DelayLbl.TabIndex = 5
        Me.DelayLbl.Text = "Delay"
        'VoxDelayTrackBar
        Me.VoxDelayTrackBar.Location = New System.Drawing.Point(82, 71)
        Me.VoxDelayTrackBar.Maximum = 300
        Me.VoxDelayTrackBar.Minimum = 1
        Me.VoxDelayTrackBar.Name = "VoxDelayTrackBar"
        Me.VoxDelayTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.VoxDelayTrackBar.TabIndex = 6
        'VoxDelayLabel
        Me.VoxDelayLabel.Location = New System.Drawing.Point(287, 71)
        Me.VoxDelayLabel.Name = "VoxDelayLabel"
        Me.VoxDelayLabel.Size = New System.Drawing.Size(38, 20)
        Me.VoxDelayLabel.TabIndex = 7
        Me.VoxDelayLabel.Text = "0 ms"
        'AntitripLbl
        Me.AntitripLbl.Location = New System.Drawing.Point(4, 108)
        Me.AntitripLbl.Name = "AntitripLbl"
        Me.AntitripLbl.Size = New System.Drawing.Size(73, 20)
        Me.AntitripLbl.TabIndex = 8
        Me.AntitripLbl.Text = "Anti-trip"
        'VoxAntiTrackBar
        Me.VoxAntiTrackBar.Location = New System.Drawing.Point(82, 108)
        Me.VoxAntiTrackBar.Maximum = 100
        Me.VoxAntiTrackBar.Name = "VoxAntiTrackBar"
        Me.VoxAntiTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.VoxAntiTrackBar.TabIndex = 9
        'VoxAntiLabel
        Me.VoxAntiLabel.Location = New System.Drawing.Point(287, 108)
        Me.VoxAntiLabel.Name = "VoxAntiLabel"
        Me.VoxAntiLabel.Size = New System.Drawing.Size(20, 20)
        Me.VoxAntiLabel.TabIndex = 10
        Me.VoxAntiLabel.Text = "0"
        'VoxSourceGroup
        Me.VoxSourceGroup.Panel.Controls.Add(Me.VoxOnMic)
        Me.VoxSourceGroup.Panel.Controls.Add(Me.VoxOnData)
        Me.VoxSourceGroup.Location = New System.Drawing.Point(286, 638)
        Me.VoxSourceGroup.Name = "VoxSourceGroup"
        Me.VoxSourceGroup.Size = New System.Drawing.Size(109, 63)
        Me.VoxSourceGroup.TabIndex = 16
        Me.VoxSourceGroup.ValuesPrimary.Heading = "VOX source"
        'VoxOnMic
        Me.VoxOnMic.Location = New System.Drawing.Point(4, 4)
        Me.VoxOnMic.Name = "VoxOnMic"
        Me.VoxOnMic.Size = New System.Drawing.Size(44, 25)
        Me.VoxOnMic.TabIndex = 0
        Me.VoxOnMic.Text = "Mic"
        'VoxOnData
        Me.VoxOnData.Location = New System.Drawing.Point(53, 4)
        Me.VoxOnData.Name = "VoxOnData"
        Me.VoxOnData.Size = New System.Drawing.Size(48, 25)
        Me.VoxOnData.TabIndex = 1
        Me.VoxOnData.Text = "Data"
        'VoicePlaybackGroup
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.DvMem1Button)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.DvMem2Button)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.DvMem3Button)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.DvMem4Button)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.DvMem5Button)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.LMButton1)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.LMButton2)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.LMButton3)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.LMButton4)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.LMButton5)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.RepeatVoiceKeyerButton)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.AbortRepeatButton)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.VoiceSelector)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.VoiceDelay)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.DelaySecLabel)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.VoiceProgressBar)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.DvkTxLabel)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.DvkTxLvlTrackBar)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.DvkMonLabel)
        Me.VoicePlaybackGroup.Panel.Controls.Add(Me.DvkMonLvlTrackBar)
        Me.VoicePlaybackGroup.Location = New System.Drawing.Point(4, 706)
        Me.VoicePlaybackGroup.Name = "VoicePlaybackGroup"
        Me.VoicePlaybackGroup.Size = New System.Drawing.Size(318, 247)
        Me.VoicePlaybackGroup.TabIndex = 17
        Me.VoicePlaybackGroup.ValuesPrimary.Heading = "Voice keyer (DVK)"
        'DvMem1Button
        Me.DvMem1Button.Location = New System.Drawing.Point(4, 4)
        Me.DvMem1Button.Name = "DvMem1Button"
        Me.DvMem1Button.Size = New System.Drawing.Size(55, 25)
        Me.DvMem1Button.TabIndex = 0
        Me.DvMem1Button.Text = "DVK 1"
        'DvMem2Button
        Me.DvMem2Button.Location = New System.Drawing.Point(64, 4)
        Me.DvMem2Button.Name = "DvMem2Button"
        Me.DvMem2Button.Size = New System.Drawing.Size(55, 25)
        Me.DvMem2Button.TabIndex = 1
        Me.DvMem2Button.Text = "DVK 2"
        'DvMem3Button
        Me.DvMem3Button.Location = New System.Drawing.Point(124, 4)
        Me.DvMem3Button.Name = "DvMem3Button"
        Me.DvMem3Button.Size = New System.Drawing.Size(55, 25)
        Me.DvMem3Button.TabIndex = 2
        Me.DvMem3Button.Text = "DVK 3"
        'DvMem4Button
        Me.DvMem4Button.Location = New System.Drawing.Point(184, 4)
        Me.DvMem4Button.Name = "DvMem4Button"
        Me.DvMem4Button.Size = New System.Drawing.Size(55, 25)
        Me.DvMem4Button.TabIndex = 3
        Me.DvMem4Button.Text = "DVK 4"
        'DvMem5Button
        Me.DvMem5Button.Location = New System.Drawing.Point(244, 4)
        Me.DvMem5Button.Name = "DvMem5Button"
        Me.DvMem5Button.Size = New System.Drawing.Size(55, 25)
        Me.DvMem5Button.TabIndex = 4
        Me.DvMem5Button.Text = "DVK 5"
        'LMButton1
        Me.LMButton1.Location = New System.Drawing.Point(4, 34)
        Me.LMButton1.Name = "LMButton1"
        Me.LMButton1.Size = New System.Drawing.Size(55, 25)
        Me.LMButton1.TabIndex = 5
        Me.LMButton1.Text = "Rec 1"
        'LMButton2
        Me.LMButton2.Location = New System.Drawing.Point(64, 34)
        Me.LMButton2.Name = "LMButton2"
        Me.LMButton2.Size = New System.Drawing.Size(55, 25)
        Me.LMButton2.TabIndex = 6
        Me.LMButton2.Text = "Rec 2"
        'LMButton3
        Me.LMButton3.Location = New System.Drawing.Point(124, 34)
        Me.LMButton3.Name = "LMButton3"
        Me.LMButton3.Size = New System.Drawing.Size(55, 25)
        Me.LMButton3.TabIndex = 7
        Me.LMButton3.Text = "Rec 3"
        'LMButton4
        Me.LMButton4.Location = New System.Drawing.Point(184, 34)
        Me.LMButton4.Name = "LMButton4"
        Me.LMButton4.Size = New System.Drawing.Size(55, 25)
        Me.LMButton4.TabIndex = 8
        Me.LMButton4.Text = "Rec 4"
        'LMButton5
        Me.LMButton5.Location = New System.Drawing.Point(244, 34)
        Me.LMButton5.Name = "LMButton5"
        Me.LMButton5.Size = New System.Drawing.Size(55, 25)
        Me.LMButton5.TabIndex = 9
        Me.LMButton5.Text = "Rec 5"
        'RepeatVoiceKeyerButton
        Me.RepeatVoiceKeyerButton.Location = New System.Drawing.Point(4, 64)
        Me.RepeatVoiceKeyerButton.Name = "RepeatVoiceKeyerButton"
        Me.RepeatVoiceKeyerButton.Size = New System.Drawing.Size(62, 25)
        Me.RepeatVoiceKeyerButton.TabIndex = 10
        Me.RepeatVoiceKeyerButton.Text = "Repeat"
        'AbortRepeatButton
        Me.AbortRepeatButton.Location = New System.Drawing.Point(71, 64)
        Me.AbortRepeatButton.Name = "AbortRepeatButton"
        Me.AbortRepeatButton.Size = New System.Drawing.Size(104, 25)
        Me.AbortRepeatButton.TabIndex = 11
        Me.AbortRepeatButton.Text = "Abort repeat"
        Me.AbortRepeatButton.Visible = False
        'VoiceSelector
        Me.VoiceSelector.Location = New System.Drawing.Point(4, 94)
        Me.VoiceSelector.Maximum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.VoiceSelector.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.VoiceSelector.Name = "VoiceSelector"
        Me.VoiceSelector.Size = New System.Drawing.Size(70, 22)
        Me.VoiceSelector.TabIndex = 12
        'VoiceDelay
        Me.VoiceDelay.Location = New System.Drawing.Point(79, 94)
        Me.VoiceDelay.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.VoiceDelay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.VoiceDelay.Name = "VoiceDelay"
        Me.VoiceDelay.Size = New System.Drawing.Size(70, 22)
        Me.VoiceDelay.TabIndex = 13
        'DelaySecLabel
        Me.DelaySecLabel.Location = New System.Drawing.Point(154, 94)
        Me.DelaySecLabel.Name = "DelaySecLabel"
        Me.DelaySecLabel.Size = New System.Drawing.Size(59, 20)
        Me.DelaySecLabel.TabIndex = 14
        Me.DelaySecLabel.Text = "Delay s"
        'VoiceProgressBar
        Me.VoiceProgressBar.Location = New System.Drawing.Point(4, 121)
        Me.VoiceProgressBar.Name = "VoiceProgressBar"
        Me.VoiceProgressBar.Size = New System.Drawing.Size(220, 18)
        Me.VoiceProgressBar.TabIndex = 15
        'DvkTxLabel
        Me.DvkTxLabel.Location = New System.Drawing.Point(4, 144)
        Me.DvkTxLabel.Name = "DvkTxLabel"
        Me.DvkTxLabel.Size = New System.Drawing.Size(66, 20)
        Me.DvkTxLabel.TabIndex = 16
        Me.DvkTxLabel.Text = "TX level"
        'DvkTxLvlTrackBar
        Me.DvkTxLvlTrackBar.Location = New System.Drawing.Point(110, 144)
        Me.DvkTxLvlTrackBar.Maximum = 100
        Me.DvkTxLvlTrackBar.Name = "DvkTxLvlTrackBar"
        Me.DvkTxLvlTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.DvkTxLvlTrackBar.TabIndex = 17
        'DvkMonLabel
        Me.DvkMonLabel.Location = New System.Drawing.Point(4, 181)
        Me.DvkMonLabel.Name = "DvkMonLabel"
        Me.DvkMonLabel.Size = New System.Drawing.Size(101, 20)
        Me.DvkMonLabel.TabIndex = 18
        Me.DvkMonLabel.Text = "Monitor level"
        'DvkMonLvlTrackBar
        Me.DvkMonLvlTrackBar.Location = New System.Drawing.Point(110, 181)
        Me.DvkMonLvlTrackBar.Maximum = 100
        Me.DvkMonLvlTrackBar.Name = "DvkMonLvlTrackBar"
        Me.DvkMonLvlTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.DvkMonLvlTrackBar.TabIndex = 19
        'RxTabPage
        Me.RxTabPage.Controls.Add(Me.KryptonPanel1)
        Me.RxTabPage.Name = "RxTabPage"
        Me.RxTabPage.TabIndex = 2
        Me.RxTabPage.Text = "RX"
        'KryptonPanel1
        Me.KryptonPanel1.Controls.Add(Me.FrequencyRxGroup)
        Me.KryptonPanel1.Controls.Add(Me.RxAudioGroup)
        Me.KryptonPanel1.Controls.Add(Me.RxRfGainGroup)
        Me.KryptonPanel1.Controls.Add(Me.AttGroupBox)
        Me.KryptonPanel1.Controls.Add(Me.AgcGroup)
        Me.KryptonPanel1.Controls.Add(Me.RxNbGroup)
        Me.KryptonPanel1.Controls.Add(Me.RxDnrGroup)
        Me.KryptonPanel1.Controls.Add(Me.RxNotchGroup)
        Me.KryptonPanel1.Controls.Add(Me.RoofGroupBox)
        Me.KryptonPanel1.Controls.Add(Me.VrfGroupBox)
        Me.KryptonPanel1.Controls.Add(Me.IFNorNarGroup)
        Me.KryptonPanel1.Controls.Add(Me.NarFilterGroup)
        Me.KryptonPanel1.Controls.Add(Me.SSBrxDsp)
        Me.KryptonPanel1.Controls.Add(Me.RxCarrierGroup)
        Me.KryptonPanel1.Controls.Add(Me.IfFilterControlGroup)
        Me.KryptonPanel1.Controls.Add(Me.ContourGroup)
        Me.KryptonPanel1.Controls.Add(Me.RxSetMemGroup)
        Me.KryptonPanel1.Controls.Add(Me.KryptonHeaderGroup9)
        Me.KryptonPanel1.Controls.Add(Me.KryptonHeaderGroup2)
        Me.KryptonPanel1.Controls.Add(Me.AntennaGroup)
        Me.KryptonPanel1.AutoScroll = True
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.TabIndex = 0
        'FrequencyRxGroup
        Me.FrequencyRxGroup.Panel.Controls.Add(Me.MainVfoDisplay2)
        Me.FrequencyRxGroup.Panel.Controls.Add(Me.RxSmeter)
        Me.FrequencyRxGroup.Location = New System.Drawing.Point(4, 4)
        Me.FrequencyRxGroup.Name = "FrequencyRxGroup"
        Me.FrequencyRxGroup.Size = New System.Drawing.Size(232, 197)
        Me.FrequencyRxGroup.TabIndex = 0
        Me.FrequencyRxGroup.ValuesPrimary.Heading = "RX"
        'MainVfoDisplay2
        Me.MainVfoDisplay2.Location = New System.Drawing.Point(4, 4)
        Me.MainVfoDisplay2.Name = "MainVfoDisplay2"
        Me.MainVfoDisplay2.Size = New System.Drawing.Size(220, 44)
        Me.MainVfoDisplay2.TabIndex = 0
        'RxSmeter
        Me.RxSmeter.Location = New System.Drawing.Point(4, 53)
        Me.RxSmeter.Name = "RxSmeter"
        Me.RxSmeter.Size = New System.Drawing.Size(170, 110)
        Me.RxSmeter.TabIndex = 1
        'RxAudioGroup
        Me.RxAudioGroup.Panel.Controls.Add(Me.AfRadioButton)
        Me.RxAudioGroup.Panel.Controls.Add(Me.AfTrackBar)
        Me.RxAudioGroup.Location = New System.Drawing.Point(241, 4)
        Me.RxAudioGroup.Name = "RxAudioGroup"
        Me.RxAudioGroup.Size = New System.Drawing.Size(212, 100)
        Me.RxAudioGroup.TabIndex = 1
        Me.RxAudioGroup.ValuesPrimary.Heading = "AF gain"
        'AfRadioButton
        Me.AfRadioButton.Location = New System.Drawing.Point(4, 4)
        Me.AfRadioButton.Name = "AfRadioButton"
        Me.AfRadioButton.Size = New System.Drawing.Size(48, 25)
        Me.AfRadioButton.TabIndex = 0
        Me.AfRadioButton.Text = "Mute"
        'AfTrackBar
        Me.AfTrackBar.Location = New System.Drawing.Point(4, 34)
        Me.AfTrackBar.Maximum = 255
        Me.AfTrackBar.Name = "AfTrackBar"
        Me.AfTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.AfTrackBar.TabIndex = 1
        'RxRfGainGroup
        Me.RxRfGainGroup.Panel.Controls.Add(Me.RfGainTrackBar)
        Me.RxRfGainGroup.Panel.Controls.Add(Me.RfGainLabel)
        Me.RxRfGainGroup.Location = New System.Drawing.Point(458, 4)
        Me.RxRfGainGroup.Name = "RxRfGainGroup"
        Me.RxRfGainGroup.Size = New System.Drawing.Size(241, 70)
        Me.RxRfGainGroup.TabIndex = 2
        Me.RxRfGainGroup.ValuesPrimary.Heading = "RF gain"
        'RfGainTrackBar
        Me.RfGainTrackBar.Location = New System.Drawing.Point(4, 4)
        Me.RfGainTrackBar.Maximum = 255
        Me.RfGainTrackBar.Name = "RfGainTrackBar"
        Me.RfGainTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.RfGainTrackBar.TabIndex = 0
        'RfGainLabel
        Me.RfGainLabel.Location = New System.Drawing.Point(209, 4)
        Me.RfGainLabel.Name = "RfGainLabel"
        Me.RfGainLabel.Size = New System.Drawing.Size(24, 20)
        Me.RfGainLabel.TabIndex = 1
        Me.RfGainLabel.Text = "RF"
        'AttGroupBox
        Me.AttGroupBox.Panel.Controls.Add(Me.Amp1Button)
        Me.AttGroupBox.Panel.Controls.Add(Me.Amp2Button)
        Me.AttGroupBox.Panel.Controls.Add(Me.IpoButton)
        Me.AttGroupBox.Panel.Controls.Add(Me.AttOffButton)
        Me.AttGroupBox.Panel.Controls.Add(Me.Att6Button)
        Me.AttGroupBox.Panel.Controls.Add(Me.Att12Button)
        Me.AttGroupBox.Panel.Controls.Add(Me.Att18Button)
        Me.AttGroupBox.Location = New System.Drawing.Point(704, 4)
        Me.AttGroupBox.Name = "AttGroupBox"
        Me.AttGroupBox.Size = New System.Drawing.Size(254, 93)
        Me.AttGroupBox.TabIndex = 3
        Me.AttGroupBox.ValuesPrimary.Heading = "Preamp / attenuator"
        'Amp1Button
        Me.Amp1Button.Location = New System.Drawing.Point(4, 4)
        Me.Amp1Button.Name = "Amp1Button"
        Me.Amp1Button.Size = New System.Drawing.Size(55, 25)
        Me.Amp1Button.TabIndex = 0
        Me.Amp1Button.Text = "AMP 1"
        'Amp2Button
        Me.Amp2Button.Location = New System.Drawing.Point(64, 4)
        Me.Amp2Button.Name = "Amp2Button"
        Me.Amp2Button.Size = New System.Drawing.Size(55, 25)
        Me.Amp2Button.TabIndex = 1
        Me.Amp2Button.Text = "AMP 2"
        'IpoButton
        Me.IpoButton.Location = New System.Drawing.Point(124, 4)
        Me.IpoButton.Name = "IpoButton"
        Me.IpoButton.Size = New System.Drawing.Size(44, 25)
        Me.IpoButton.TabIndex = 2
        Me.IpoButton.Text = "IPO"
        'AttOffButton
        Me.AttOffButton.Location = New System.Drawing.Point(4, 34)
        Me.AttOffButton.Name = "AttOffButton"
        Me.AttOffButton.Size = New System.Drawing.Size(69, 25)
        Me.AttOffButton.TabIndex = 3
        Me.AttOffButton.Text = "ATT off"
        'Att6Button
        Me.Att6Button.Location = New System.Drawing.Point(78, 34)
        Me.Att6Button.Name = "Att6Button"
        Me.Att6Button.Size = New System.Drawing.Size(48, 25)
        Me.Att6Button.TabIndex = 4
        Me.Att6Button.Text = "6 dB"
        'Att12Button
        Me.Att12Button.Location = New System.Drawing.Point(131, 34)
        Me.Att12Button.Name = "Att12Button"
        Me.Att12Button.Size = New System.Drawing.Size(55, 25)
        Me.Att12Button.TabIndex = 5
        Me.Att12Button.Text = "12 dB"
        'Att18Button
        Me.Att18Button.Location = New System.Drawing.Point(191, 34)
        Me.Att18Button.Name = "Att18Button"
        Me.Att18Button.Size = New System.Drawing.Size(55, 25)
        Me.Att18Button.TabIndex = 6
        Me.Att18Button.Text = "18 dB"
        'AgcGroup
        Me.AgcGroup.Panel.Controls.Add(Me.OffAgcButton)
        Me.AgcGroup.Panel.Controls.Add(Me.FastAgcButton)
        Me.AgcGroup.Panel.Controls.Add(Me.MidAgcButton)
        Me.AgcGroup.Panel.Controls.Add(Me.SlowAgcButton)
        Me.AgcGroup.Panel.Controls.Add(Me.AgcCurveRadioButton)
        Me.AgcGroup.Panel.Controls.Add(Me.AgcLabel1)
        Me.AgcGroup.Panel.Controls.Add(Me.AgcDelayTrackBar)
        Me.AgcGroup.Panel.Controls.Add(Me.AgcDelayLabel)
        Me.AgcGroup.Panel.Controls.Add(Me.AgcLabel2)
        Me.AgcGroup.Panel.Controls.Add(Me.AgcPeakTrackBar)
        Me.AgcGroup.Panel.Controls.Add(Me.AgcPeakLabel)
        Me.AgcGroup.Location = New System.Drawing.Point(458, 102)
        Me.AgcGroup.Name = "AgcGroup"
        Me.AgcGroup.Size = New System.Drawing.Size(305, 167)
        Me.AgcGroup.TabIndex = 4
        Me.AgcGroup.ValuesPrimary.Heading = "AGC"
        'OffAgcButton
        Me.OffAgcButton.Location = New System.Drawing.Point(4, 4)
        Me.OffAgcButton.Name = "OffAgcButton"
        Me.OffAgcButton.Size = New System.Drawing.Size(44, 25)
        Me.OffAgcButton.TabIndex = 0
        Me.OffAgcButton.Text = "Off"
        'FastAgcButton
        Me.FastAgcButton.Location = New System.Drawing.Point(53, 4)
        Me.FastAgcButton.Name = "FastAgcButton"
        Me.FastAgcButton.Size = New System.Drawing.Size(48, 25)
        Me.FastAgcButton.TabIndex = 1
        Me.FastAgcButton.Text = "Fast"
        'MidAgcButton
        Me.MidAgcButton.Location = New System.Drawing.Point(106, 4)
        Me.MidAgcButton.Name = "MidAgcButton"
        Me.MidAgcButton.Size = New System.Drawing.Size(44, 25)
        Me.MidAgcButton.TabIndex = 2
        Me.MidAgcButton.Text = "Mid"
        'SlowAgcButton
        Me.SlowAgcButton.Location = New System.Drawing.Point(155, 4)
        Me.SlowAgcButton.Name = "SlowAgcButton"
        Me.SlowAgcButton.Size = New System.Drawing.Size(48, 25)
        Me.SlowAgcButton.TabIndex = 3
        Me.SlowAgcButton.Text = "Slow"
        'AgcCurveRadioButton
        Me.AgcCurveRadioButton.Location = New System.Drawing.Point(4, 34)
        Me.AgcCurveRadioButton.Name = "AgcCurveRadioButton"
        Me.AgcCurveRadioButton.Size = New System.Drawing.Size(48, 25)
        Me.AgcCurveRadioButton.TabIndex = 4
        Me.AgcCurveRadioButton.Text = "NORM"
        'AgcLabel1
        Me.AgcLabel1.Location = New System.Drawing.Point(4, 64)
        Me.AgcLabel1.Name = "AgcLabel1"
        Me.AgcLabel1.Size = New System.Drawing.Size(45, 20)
        Me.AgcLabel1.TabIndex = 5
        Me.AgcLabel1.Text = "Delay"
        'AgcDelayTrackBar
        Me.AgcDelayTrackBar.Location = New System.Drawing.Point(54, 64)
        Me.AgcDelayTrackBar.Maximum = 4000
        Me.AgcDelayTrackBar.Minimum = 20
        Me.AgcDelayTrackBar.Name = "AgcDelayTrackBar"
        Me.AgcDelayTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.AgcDelayTrackBar.TabIndex = 6
        'AgcDelayLabel
        Me.AgcDelayLabel.Location = New System.Drawing.Point(259, 64)
        Me.AgcDelayLabel.Name = "AgcDelayLabel"
        Me.AgcDelayLabel.Size = New System.Drawing.Size(38, 20)
        Me.AgcDelayLabel.TabIndex = 7
        Me.AgcDelayLabel.Text = "0 ms"
        'AgcLabel2
        Me.AgcLabel2.Location = New System.Drawing.Point(4, 101)
        Me.AgcLabel2.Name = "AgcLabel2"
        Me.AgcLabel2.Size = New System.Drawing.Size(38, 20)
        Me.AgcLabel2.TabIndex = 8
        Me.AgcLabel2.Text = "Hold"
        'AgcPeakTrackBar
        Me.AgcPeakTrackBar.Location = New System.Drawing.Point(54, 101)
        Me.AgcPeakTrackBar.Maximum = 2000
        Me.AgcPeakTrackBar.Name = "AgcPeakTrackBar"
        Me.AgcPeakTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.AgcPeakTrackBar.TabIndex = 9
        'AgcPeakLabel
        Me.AgcPeakLabel.Location = New System.Drawing.Point(259, 101)
        Me.AgcPeakLabel.Name = "AgcPeakLabel"
        Me.AgcPeakLabel.Size = New System.Drawing.Size(38, 20)
        Me.AgcPeakLabel.TabIndex = 10
        Me.AgcPeakLabel.Text = "0 ms"
        'RxNbGroup
        Me.RxNbGroup.Panel.Controls.Add(Me.NbRadioButton)
        Me.RxNbGroup.Panel.Controls.Add(Me.NbWidthRadioButton)
        Me.RxNbGroup.Panel.Controls.Add(Me.NbTrackBar)
        Me.RxNbGroup.Location = New System.Drawing.Point(963, 4)
        Me.RxNbGroup.Name = "RxNbGroup"
        Me.RxNbGroup.Size = New System.Drawing.Size(212, 100)
        Me.RxNbGroup.TabIndex = 5
        Me.RxNbGroup.ValuesPrimary.Heading = "Noise blanker"
        'NbRadioButton
        Me.NbRadioButton.Location = New System.Drawing.Point(4, 4)
        Me.NbRadioButton.Name = "NbRadioButton"
        Me.NbRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.NbRadioButton.TabIndex = 0
        Me.NbRadioButton.Text = "NB"
        'NbWidthRadioButton
        Me.NbWidthRadioButton.Location = New System.Drawing.Point(53, 4)
        Me.NbWidthRadioButton.Name = "NbWidthRadioButton"
        Me.NbWidthRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.NbWidthRadioButton.TabIndex = 1
        Me.NbWidthRadioButton.Text = "NAR"
        'NbTrackBar
        Me.NbTrackBar.Location = New System.Drawing.Point(4, 34)
        Me.NbTrackBar.Maximum = 255
        Me.NbTrackBar.Name = "NbTrackBar"
        Me.NbTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.NbTrackBar.TabIndex = 2
        'RxDnrGroup
        Me.RxDnrGroup.Panel.Controls.Add(Me.DnrRadioButton)
        Me.RxDnrGroup.Panel.Controls.Add(Me.DnrTrackBar)
        Me.RxDnrGroup.Location = New System.Drawing.Point(241, 109)
        Me.RxDnrGroup.Name = "RxDnrGroup"
        Me.RxDnrGroup.Size = New System.Drawing.Size(212, 100)
        Me.RxDnrGroup.TabIndex = 6
        Me.RxDnrGroup.ValuesPrimary.Heading = "Noise reduction"
        'DnrRadioButton
        Me.DnrRadioButton.Location = New System.Drawing.Point(4, 4)
        Me.DnrRadioButton.Name = "DnrRadioButton"
        Me.DnrRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.DnrRadioButton.TabIndex = 0
        Me.DnrRadioButton.Text = "DNR"
        'DnrTrackBar
        Me.DnrTrackBar.Enabled = False
        Me.DnrTrackBar.Location = New System.Drawing.Point(4, 34)
        Me.DnrTrackBar.Maximum = 16
        Me.DnrTrackBar.Minimum = 1
        Me.DnrTrackBar.Name = "DnrTrackBar"
        Me.DnrTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.DnrTrackBar.TabIndex = 1
        'RxNotchGroup
        Me.RxNotchGroup.Panel.Controls.Add(Me.NotchRadioButton)
        Me.RxNotchGroup.Panel.Controls.Add(Me.NotchWidthRadioButton)
        Me.RxNotchGroup.Panel.Controls.Add(Me.DnfRadioButton)
        Me.RxNotchGroup.Panel.Controls.Add(Me.NotchTrackBar)
        Me.RxNotchGroup.Panel.Controls.Add(Me.NotchFreqLabel)
        Me.RxNotchGroup.Location = New System.Drawing.Point(768, 109)
        Me.RxNotchGroup.Name = "RxNotchGroup"
        Me.RxNotchGroup.Size = New System.Drawing.Size(255, 100)
        Me.RxNotchGroup.TabIndex = 7
        Me.RxNotchGroup.ValuesPrimary.Heading = "Notch"
        'NotchRadioButton
        Me.NotchRadioButton.Location = New System.Drawing.Point(4, 4)
        Me.NotchRadioButton.Name = "NotchRadioButton"
        Me.NotchRadioButton.Size = New System.Drawing.Size(55, 25)
        Me.NotchRadioButton.TabIndex = 0
        Me.NotchRadioButton.Text = "Notch"
        'NotchWidthRadioButton
        Me.NotchWidthRadioButton.Location = New System.Drawing.Point(64, 4)
        Me.NotchWidthRadioButton.Name = "NotchWidthRadioButton"
        Me.NotchWidthRadioButton.Size = New System.Drawing.Size(48, 25)
        Me.NotchWidthRadioButton.TabIndex = 1
        Me.NotchWidthRadioButton.Text = "WIDE"
        'DnfRadioButton
        Me.DnfRadioButton.Location = New System.Drawing.Point(117, 4)
        Me.DnfRadioButton.Name = "DnfRadioButton"
        Me.DnfRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.DnfRadioButton.TabIndex = 2
        Me.DnfRadioButton.Text = "DNF"
        'NotchTrackBar
        Me.NotchTrackBar.Location = New System.Drawing.Point(4, 34)
        Me.NotchTrackBar.Maximum = 400
        Me.NotchTrackBar.Minimum = 1
        Me.NotchTrackBar.Name = "NotchTrackBar"
        Me.NotchTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.NotchTrackBar.TabIndex = 3
        'NotchFreqLabel
        Me.NotchFreqLabel.Location = New System.Drawing.Point(209, 34)
        Me.NotchFreqLabel.Name = "NotchFreqLabel"
        Me.NotchFreqLabel.Size = New System.Drawing.Size(38, 20)
        Me.NotchFreqLabel.TabIndex = 4
        Me.NotchFreqLabel.Text = "0 Hz"
        'RoofGroupBox
        Me.RoofGroupBox.Panel.Controls.Add(Me.RoofButton)
        Me.RoofGroupBox.Location = New System.Drawing.Point(1028, 109)
        Me.RoofGroupBox.Name = "RoofGroupBox"
        Me.RoofGroupBox.Size = New System.Drawing.Size(128, 63)
        Me.RoofGroupBox.TabIndex = 8
        Me.RoofGroupBox.ValuesPrimary.Heading = "Roofing filter"
        'RoofButton
        Me.RoofButton.Location = New System.Drawing.Point(4, 4)
        Me.RoofButton.Name = "RoofButton"
        Me.RoofButton.Size = New System.Drawing.Size(83, 25)
        Me.RoofButton.TabIndex = 0
        Me.RoofButton.Text = "ROOF AUTO"
        'VrfGroupBox
        Me.VrfGroupBox.Panel.Controls.Add(Me.VrfRadioButton)
        Me.VrfGroupBox.Panel.Controls.Add(Me.VrfSubButton)
        Me.VrfGroupBox.Panel.Controls.Add(Me.VrfAddButton)
        Me.VrfGroupBox.Panel.Controls.Add(Me.VrfProgressBar)
        Me.VrfGroupBox.Location = New System.Drawing.Point(4, 206)
        Me.VrfGroupBox.Name = "VrfGroupBox"
        Me.VrfGroupBox.Size = New System.Drawing.Size(232, 86)
        Me.VrfGroupBox.TabIndex = 9
        Me.VrfGroupBox.ValuesPrimary.Heading = "VRF"
        'VrfRadioButton
        Me.VrfRadioButton.Location = New System.Drawing.Point(4, 4)
        Me.VrfRadioButton.Name = "VrfRadioButton"
        Me.VrfRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.VrfRadioButton.TabIndex = 0
        Me.VrfRadioButton.Text = "VRF"
        'VrfSubButton
        Me.VrfSubButton.Location = New System.Drawing.Point(53, 4)
        Me.VrfSubButton.Name = "VrfSubButton"
        Me.VrfSubButton.Size = New System.Drawing.Size(55, 25)
        Me.VrfSubButton.TabIndex = 1
        Me.VrfSubButton.Text = "VRF -"
        'VrfAddButton
        Me.VrfAddButton.Location = New System.Drawing.Point(113, 4)
        Me.VrfAddButton.Name = "VrfAddButton"
        Me.VrfAddButton.Size = New System.Drawing.Size(55, 25)
        Me.VrfAddButton.TabIndex = 2
        Me.VrfAddButton.Text = "VRF +"
        'VrfProgressBar
        Me.VrfProgressBar.Location = New System.Drawing.Point(4, 34)
        Me.VrfProgressBar.Maximum = 255
        Me.VrfProgressBar.Name = "VrfProgressBar"
        Me.VrfProgressBar.Size = New System.Drawing.Size(220, 18)
        Me.VrfProgressBar.TabIndex = 3
        'IFNorNarGroup
        Me.IFNorNarGroup.Panel.Controls.Add(Me.IfNor)
        Me.IFNorNarGroup.Panel.Controls.Add(Me.IfNar)
        Me.IFNorNarGroup.Location = New System.Drawing.Point(1028, 177)
        Me.IFNorNarGroup.Name = "IFNorNarGroup"
        Me.IFNorNarGroup.Size = New System.Drawing.Size(141, 63)
        Me.IFNorNarGroup.TabIndex = 10
        Me.IFNorNarGroup.ValuesPrimary.Heading = "IF width"
        'IfNor
        Me.IfNor.Location = New System.Drawing.Point(4, 4)
        Me.IfNor.Name = "IfNor"
        Me.IfNor.Size = New System.Drawing.Size(62, 25)
        Me.IfNor.TabIndex = 0
        Me.IfNor.Text = "Normal"
        'IfNar
        Me.IfNar.Location = New System.Drawing.Point(71, 4)
        Me.IfNar.Name = "IfNar"
        Me.IfNar.Size = New System.Drawing.Size(62, 25)
        Me.IfNar.TabIndex = 1
        Me.IfNar.Text = "Narrow"
        'NarFilterGroup
        Me.NarFilterGroup.Panel.Controls.Add(Me.Nar0)
        Me.NarFilterGroup.Panel.Controls.Add(Me.Nar1)
        Me.NarFilterGroup.Panel.Controls.Add(Me.Nar2)
        Me.NarFilterGroup.Panel.Controls.Add(Me.Nar3)
        Me.NarFilterGroup.Panel.Controls.Add(Me.Nar4)
        Me.NarFilterGroup.Panel.Controls.Add(Me.Nar5)
        Me.NarFilterGroup.Panel.Controls.Add(Me.Nar6)
        Me.NarFilterGroup.Panel.Controls.Add(Me.Nar7)
        Me.NarFilterGroup.Panel.Controls.Add(Me.Nar8)
        Me.NarFilterGroup.Panel.Controls.Add(Me.Nar9)
        Me.NarFilterGroup.Panel.Controls.Add(Me.Nar10)
        Me.NarFilterGroup.Panel.Controls.Add(Me.Nar11)
        Me.NarFilterGroup.Location = New System.Drawing.Point(768, 245)
        Me.NarFilterGroup.Name = "NarFilterGroup"
        Me.NarFilterGroup.Size = New System.Drawing.Size(301, 93)
        Me.NarFilterGroup.TabIndex = 11
        Me.NarFilterGroup.ValuesPrimary.Heading = "Narrow filter"
        'Nar0
        Me.Nar0.Location = New System.Drawing.Point(4, 4)
        Me.Nar0.Name = "Nar0"
        Me.Nar0.Size = New System.Drawing.Size(44, 25)
        Me.Nar0.TabIndex = 0
        Me.Nar0.Text = "50"
        'Nar1
        Me.Nar1.Location = New System.Drawing.Point(53, 4)
        Me.Nar1.Name = "Nar1"
        Me.Nar1.Size = New System.Drawing.Size(44, 25)
        Me.Nar1.TabIndex = 1
        Me.Nar1.Text = "100"
        'Nar2
        Me.Nar2.Location = New System.Drawing.Point(102, 4)
        Me.Nar2.Name = "Nar2"
        Me.Nar2.Size = New System.Drawing.Size(44, 25)
        Me.Nar2.TabIndex = 2
        Me.Nar2.Text = "150"
        'Nar3
        Me.Nar3.Location = New System.Drawing.Point(151, 4)
        Me.Nar3.Name = "Nar3"
        Me.Nar3.Size = New System.Drawing.Size(44, 25)
        Me.Nar3.TabIndex = 3
        Me.Nar3.Text = "200"
        'Nar4
        Me.Nar4.Location = New System.Drawing.Point(200, 4)
        Me.Nar4.Name = "Nar4"
        Me.Nar4.Size = New System.Drawing.Size(44, 25)
        Me.Nar4.TabIndex = 4
        Me.Nar4.Text = "250"
        'Nar5
        Me.Nar5.Location = New System.Drawing.Point(249, 4)
        Me.Nar5.Name = "Nar5"
        Me.Nar5.Size = New System.Drawing.Size(44, 25)
        Me.Nar5.TabIndex = 5
        Me.Nar5.Text = "300"
        'Nar6
        Me.Nar6.Location = New System.Drawing.Point(4, 34)
        Me.Nar6.Name = "Nar6"
        Me.Nar6.Size = New System.Drawing.Size(44, 25)
        Me.Nar6.TabIndex = 6
        Me.Nar6.Text = "320"
        'Nar7
        Me.Nar7.Location = New System.Drawing.Point(53, 34)
        Me.Nar7.Name = "Nar7"
        Me.Nar7.Size = New System.Drawing.Size(44, 25)
        Me.Nar7.TabIndex = 7
        Me.Nar7.Text = "350"
        'Nar8
        Me.Nar8.Location = New System.Drawing.Point(102, 34)
        Me.Nar8.Name = "Nar8"
        Me.Nar8.Size = New System.Drawing.Size(44, 25)
        Me.Nar8.TabIndex = 8
        Me.Nar8.Text = "400"
        'Nar9
        Me.Nar9.Location = New System.Drawing.Point(151, 34)
        Me.Nar9.Name = "Nar9"
        Me.Nar9.Size = New System.Drawing.Size(44, 25)
        Me.Nar9.TabIndex = 9
        Me.Nar9.Text = "450"
        'Nar10
        Me.Nar10.Location = New System.Drawing.Point(200, 34)
        Me.Nar10.Name = "Nar10"
        Me.Nar10.Size = New System.Drawing.Size(44, 25)
        Me.Nar10.TabIndex = 10
        Me.Nar10.Text = "500"
        'Nar11
        Me.Nar11.Location = New System.Drawing.Point(249, 34)
        Me.Nar11.Name = "Nar11"
        Me.Nar11.Size = New System.Drawing.Size(44, 25)
        Me.Nar11.TabIndex = 11
        Me.Nar11.Text = "600"
        'SSBrxDsp
        Me.SSBrxDsp.Panel.Controls.Add(Me.ShapeLabel)
        Me.SSBrxDsp.Panel.Controls.Add(Me.SoftButton)
        Me.SSBrxDsp.Panel.Controls.Add(Me.SharpButton)
        Me.SSBrxDsp.Panel.Controls.Add(Me.SlopeLabel)
        Me.SSBrxDsp.Panel.Controls.Add(Me.GentleButton)
        Me.SSBrxDsp.Panel.Controls.Add(Me.MediumButton)
        Me.SSBrxDsp.Panel.Controls.Add(Me.SteepButton)
        Me.SSBrxDsp.Location = New System.Drawing.Point(241, 274)
        Me.SSBrxDsp.Name = "SSBrxDsp"
        Me.SSBrxDsp.Size = New System.Drawing.Size(251, 93)
        Me.SSBrxDsp.TabIndex = 12
        Me.SSBrxDsp.ValuesPrimary.Heading = "SSB RX DSP"
        'ShapeLabel
        Me.ShapeLabel.Location = New System.Drawing.Point(4, 4)
        Me.ShapeLabel.Name = "ShapeLabel"
        Me.ShapeLabel.Size = New System.Drawing.Size(45, 20)
        Me.ShapeLabel.TabIndex = 0
        Me.ShapeLabel.Text = "Shape"
        'SoftButton
        Me.SoftButton.Location = New System.Drawing.Point(54, 4)
        Me.SoftButton.Name = "SoftButton"
        Me.SoftButton.Size = New System.Drawing.Size(48, 25)
        Me.SoftButton.TabIndex = 1
        Me.SoftButton.Text = "Soft"
        'SharpButton
        Me.SharpButton.Location = New System.Drawing.Point(107, 4)
        Me.SharpButton.Name = "SharpButton"
        Me.SharpButton.Size = New System.Drawing.Size(55, 25)
        Me.SharpButton.TabIndex = 2
        Me.SharpButton.Text = "Sharp"
        'SlopeLabel
        Me.SlopeLabel.Location = New System.Drawing.Point(4, 34)
        Me.SlopeLabel.Name = "SlopeLabel"
        Me.SlopeLabel.Size = New System.Drawing.Size(45, 20)
        Me.SlopeLabel.TabIndex = 3
        Me.SlopeLabel.Text = "Slope"
        'GentleButton
        Me.GentleButton.Location = New System.Drawing.Point(54, 34)
        Me.GentleButton.Name = "GentleButton"
        Me.GentleButton.Size = New System.Drawing.Size(62, 25)
        Me.GentleButton.TabIndex = 4
        Me.GentleButton.Text = "Gentle"
        'MediumButton
        Me.MediumButton.Location = New System.Drawing.Point(121, 34)
        Me.MediumButton.Name = "MediumButton"
        Me.MediumButton.Size = New System.Drawing.Size(62, 25)
        Me.MediumButton.TabIndex = 5
        Me.MediumButton.Text = "Medium"
        'SteepButton
        Me.SteepButton.Location = New System.Drawing.Point(188, 34)
        Me.SteepButton.Name = "SteepButton"
        Me.SteepButton.Size = New System.Drawing.Size(55, 25)
        Me.SteepButton.TabIndex = 6
        Me.SteepButton.Text = "Steep"
        'RxCarrierGroup
        Me.RxCarrierGroup.Panel.Controls.Add(Me.LsbCarLabel)
        Me.RxCarrierGroup.Panel.Controls.Add(Me.LsbRxCarrierTrackBar)
        Me.RxCarrierGroup.Panel.Controls.Add(Me.LsbRxCarrierLabel)
        Me.RxCarrierGroup.Panel.Controls.Add(Me.UsbCarLabel)
        Me.RxCarrierGroup.Panel.Controls.Add(Me.UsbRxCarrierTrackBar)
        Me.RxCarrierGroup.Panel.Controls.Add(Me.UsbRxCarrierLabel)
        Me.RxCarrierGroup.Location = New System.Drawing.Point(497, 343)
        Me.RxCarrierGroup.Name = "RxCarrierGroup"
        Me.RxCarrierGroup.Size = New System.Drawing.Size(291, 107)
        Me.RxCarrierGroup.TabIndex = 13
        Me.RxCarrierGroup.ValuesPrimary.Heading = "RX carrier"
        'LsbCarLabel
        Me.LsbCarLabel.Location = New System.Drawing.Point(4, 4)
        Me.LsbCarLabel.Name = "LsbCarLabel"
        Me.LsbCarLabel.Size = New System.Drawing.Size(31, 20)
        Me.LsbCarLabel.TabIndex = 0
        Me.LsbCarLabel.Text = "LSB"
        'LsbRxCarrierTrackBar
        Me.LsbRxCarrierTrackBar.Location = New System.Drawing.Point(40, 4)
        Me.LsbRxCarrierTrackBar.Maximum = 20
        Me.LsbRxCarrierTrackBar.Minimum = -20
        Me.LsbRxCarrierTrackBar.Name = "LsbRxCarrierTrackBar"
        Me.LsbRxCarrierTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.LsbRxCarrierTrackBar.TabIndex = 1
        'LsbRxCarrierLabel
        Me.LsbRxCarrierLabel.Location = New System.Drawing.Point(245, 4)
        Me.LsbRxCarrierLabel.Name = "LsbRxCarrierLabel"
        Me.LsbRxCarrierLabel.Size = New System.Drawing.Size(38, 20)
        Me.LsbRxCarrierLabel.TabIndex = 2
        Me.LsbRxCarrierLabel.Text = "0 Hz"
        'UsbCarLabel
        Me.UsbCarLabel.Location = New System.Drawing.Point(4, 41)
        Me.UsbCarLabel.Name = "UsbCarLabel"
        Me.UsbCarLabel.Size = New System.Drawing.Size(31, 20)
        Me.UsbCarLabel.TabIndex = 3
        Me.UsbCarLabel.Text = "USB"
        'UsbRxCarrierTrackBar
        Me.UsbRxCarrierTrackBar.Location = New System.Drawing.Point(40, 41)
        Me.UsbRxCarrierTrackBar.Maximum = 20
        Me.UsbRxCarrierTrackBar.Minimum = -20
        Me.UsbRxCarrierTrackBar.Name = "UsbRxCarrierTrackBar"
        Me.UsbRxCarrierTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.UsbRxCarrierTrackBar.TabIndex = 4
        'UsbRxCarrierLabel
        Me.UsbRxCarrierLabel.Location = New System.Drawing.Point(245, 41)
        Me.UsbRxCarrierLabel.Name = "UsbRxCarrierLabel"
        Me.UsbRxCarrierLabel.Size = New System.Drawing.Size(38, 20)
        Me.UsbRxCarrierLabel.TabIndex = 5
        Me.UsbRxCarrierLabel.Text = "0 Hz"
        'IfFilterControlGroup
        Me.IfFilterControlGroup.Panel.Controls.Add(Me.BwGraph)
        Me.IfFilterControlGroup.Panel.Controls.Add(Me.IFwidthLbl)
        Me.IfFilterControlGroup.Panel.Controls.Add(Me.BwWidthTrackBar)
        Me.IfFilterControlGroup.Panel.Controls.Add(Me.IFwidthValueLabel)
        Me.IfFilterControlGroup.Panel.Controls.Add(Me.IFshiftLbl)
        Me.IfFilterControlGroup.Panel.Controls.Add(Me.BwShiftTrackBar)
        Me.IfFilterControlGroup.Panel.Controls.Add(Me.IFshiftValueLabel)
        Me.IfFilterControlGroup.Panel.Controls.Add(Me.WidthShiftRestoreButton)
        Me.IfFilterControlGroup.Location = New System.Drawing.Point(793, 343)
        Me.IfFilterControlGroup.Name = "IfFilterControlGroup"
        Me.IfFilterControlGroup.Size = New System.Drawing.Size(342, 292)
        Me.IfFilterControlGroup.TabIndex = 14
        Me.IfFilterControlGroup.ValuesPrimary.Heading = "IF width / shift"
        'BwGraph
        Me.BwGraph.IsEnableHZoom = False
        Me.BwGraph.IsEnableVZoom = False
        Me.BwGraph.Location = New System.Drawing.Point(4, 4)
        Me.BwGraph.Name = "BwGraph"
        Me.BwGraph.Size = New System.Drawing.Size(320, 150)
        Me.BwGraph.TabIndex = 0
        'IFwidthLbl
        Me.IFwidthLbl.Location = New System.Drawing.Point(4, 159)
        Me.IFwidthLbl.Name = "IFwidthLbl"
        Me.IFwidthLbl.Size = New System.Drawing.Size(60, 20)
        Me.IFwidthLbl.TabIndex = 1
        Me.IFwidthLbl.Text = "Width"
        'BwWidthTrackBar
        Me.BwWidthTrackBar.Location = New System.Drawing.Point(69, 159)
        Me.BwWidthTrackBar.Maximum = 1500
        Me.BwWidthTrackBar.Name = "BwWidthTrackBar"
        Me.BwWidthTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.BwWidthTrackBar.TabIndex = 2
        Me.BwWidthTrackBar.Value = 750
        'IFwidthValueLabel
        Me.IFwidthValueLabel.Location = New System.Drawing.Point(274, 159)
        Me.IFwidthValueLabel.Name = "IFwidthValueLabel"
        Me.IFwidthValueLabel.Size = New System.Drawing.Size(60, 20)
        Me.IFwidthValueLabel.TabIndex = 3
        Me.IFwidthValueLabel.Text = "0 Hz"
        'IFshiftLbl
        Me.IFshiftLbl.Location = New System.Drawing.Point(4, 196)
        Me.IFshiftLbl.Name = "IFshiftLbl"
        Me.IFshiftLbl.Size = New System.Drawing.Size(60, 20)
        Me.IFshiftLbl.TabIndex = 4
        Me.IFshiftLbl.Text = "Shift"
        'BwShiftTrackBar
        Me.BwShiftTrackBar.Location = New System.Drawing.Point(69, 196)
        Me.BwShiftTrackBar.Maximum = 1000
        Me.BwShiftTrackBar.Minimum = -1000
        Me.BwShiftTrackBar.Name = "BwShiftTrackBar"
        Me.BwShiftTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.BwShiftTrackBar.TabIndex = 5
        'IFshiftValueLabel
        Me.IFshiftValueLabel.Location = New System.Drawing.Point(274, 196)
        Me.IFshiftValueLabel.Name = "IFshiftValueLabel"
        Me.IFshiftValueLabel.Size = New System.Drawing.Size(60, 20)
        Me.IFshiftValueLabel.TabIndex = 6
        Me.IFshiftValueLabel.Text = "0 Hz"
        'WidthShiftRestoreButton
        Me.WidthShiftRestoreButton.Location = New System.Drawing.Point(4, 233)
        Me.WidthShiftRestoreButton.Name = "WidthShiftRestoreButton"
        Me.WidthShiftRestoreButton.Size = New System.Drawing.Size(153, 25)
        Me.WidthShiftRestoreButton.TabIndex = 7
        Me.WidthShiftRestoreButton.Text = "Reset width / shift"
        'ContourGroup
        Me.ContourGroup.Panel.Controls.Add(Me.ContGraph)
        Me.ContourGroup.Panel.Controls.Add(Me.ContourGroupBox)
        Me.ContourGroup.Panel.Controls.Add(Me.ApfContourGroupBox)
        Me.ContourGroup.Location = New System.Drawing.Point(4, 372)
        Me.ContourGroup.Name = "ContourGroup"
        Me.ContourGroup.Size = New System.Drawing.Size(354, 435)
        Me.ContourGroup.TabIndex = 15
        Me.ContourGroup.ValuesPrimary.Heading = "Contour / APF"
        'ContGraph
        Me.ContGraph.IsEnableHZoom = False
        Me.ContGraph.IsEnableVZoom = False
        Me.ContGraph.Location = New System.Drawing.Point(4, 4)
        Me.ContGraph.Name = "ContGraph"
        Me.ContGraph.Size = New System.Drawing.Size(320, 150)
        Me.ContGraph.TabIndex = 0
        'ContourGroupBox
        Me.ContourGroupBox.Panel.Controls.Add(Me.ContourOnOffButton)
        Me.ContourGroupBox.Panel.Controls.Add(Me.ContourResetButton)
        Me.ContourGroupBox.Panel.Controls.Add(Me.LabelFreqContour)
        Me.ContourGroupBox.Panel.Controls.Add(Me.TrackBarContourFreq)
        Me.ContourGroupBox.Panel.Controls.Add(Me.DisplayContourFreq)
        Me.ContourGroupBox.Panel.Controls.Add(Me.LabelGainContour)
        Me.ContourGroupBox.Panel.Controls.Add(Me.TrackBarContourGain)
        Me.ContourGroupBox.Panel.Controls.Add(Me.DisplayContourGain)
        Me.ContourGroupBox.Panel.Controls.Add(Me.LabelQContour)
        Me.ContourGroupBox.Panel.Controls.Add(Me.TrackBarContourQ)
        Me.ContourGroupBox.Panel.Controls.Add(Me.DisplayContourQ)
        Me.ContourGroupBox.Location = New System.Drawing.Point(4, 159)
        Me.ContourGroupBox.Name = "ContourGroupBox"
        Me.ContourGroupBox.Size = New System.Drawing.Size(342, 174)
        Me.ContourGroupBox.TabIndex = 1
        Me.ContourGroupBox.ValuesPrimary.Heading = "Contour"
        'ContourOnOffButton
        Me.ContourOnOffButton.Location = New System.Drawing.Point(4, 4)
        Me.ContourOnOffButton.Name = "ContourOnOffButton"
        Me.ContourOnOffButton.Size = New System.Drawing.Size(69, 25)
        Me.ContourOnOffButton.TabIndex = 0
        Me.ContourOnOffButton.Text = "Contour"
        'ContourResetButton
        Me.ContourResetButton.Location = New System.Drawing.Point(78, 4)
        Me.ContourResetButton.Name = "ContourResetButton"
        Me.ContourResetButton.Size = New System.Drawing.Size(55, 25)
        Me.ContourResetButton.TabIndex = 1
        Me.ContourResetButton.Text = "Reset"
        'LabelFreqContour
        Me.LabelFreqContour.Location = New System.Drawing.Point(4, 34)
        Me.LabelFreqContour.Name = "LabelFreqContour"
        Me.LabelFreqContour.Size = New System.Drawing.Size(60, 20)
        Me.LabelFreqContour.TabIndex = 2
        Me.LabelFreqContour.Text = "Freq"
        'TrackBarContourFreq
        Me.TrackBarContourFreq.Location = New System.Drawing.Point(69, 34)
        Me.TrackBarContourFreq.Maximum = 40
        Me.TrackBarContourFreq.Name = "TrackBarContourFreq"
        Me.TrackBarContourFreq.Size = New System.Drawing.Size(200, 32)
        Me.TrackBarContourFreq.TabIndex = 3
        'DisplayContourFreq
        Me.DisplayContourFreq.Location = New System.Drawing.Point(274, 34)
        Me.DisplayContourFreq.Name = "DisplayContourFreq"
        Me.DisplayContourFreq.Size = New System.Drawing.Size(60, 20)
        Me.DisplayContourFreq.TabIndex = 4
        Me.DisplayContourFreq.Text = "0"
        'LabelGainContour
        Me.LabelGainContour.Location = New System.Drawing.Point(4, 71)
        Me.LabelGainContour.Name = "LabelGainContour"
        Me.LabelGainContour.Size = New System.Drawing.Size(60, 20)
        Me.LabelGainContour.TabIndex = 5
        Me.LabelGainContour.Text = "Gain"
        'TrackBarContourGain
        Me.TrackBarContourGain.Location = New System.Drawing.Point(69, 71)
        Me.TrackBarContourGain.Maximum = 20
        Me.TrackBarContourGain.Minimum = -40
        Me.TrackBarContourGain.Name = "TrackBarContourGain"
        Me.TrackBarContourGain.Size = New System.Drawing.Size(200, 32)
        Me.TrackBarContourGain.TabIndex = 6
        'DisplayContourGain
        Me.DisplayContourGain.Location = New System.Drawing.Point(274, 71)
        Me.DisplayContourGain.Name = "DisplayContourGain"
        Me.DisplayContourGain.Size = New System.Drawing.Size(60, 20)
        Me.DisplayContourGain.TabIndex = 7
        Me.DisplayContourGain.Text = "0"
        'LabelQContour
        Me.LabelQContour.Location = New System.Drawing.Point(4, 108)
        Me.LabelQContour.Name = "LabelQContour"
        Me.LabelQContour.Size = New System.Drawing.Size(60, 20)
        Me.LabelQContour.TabIndex = 8
        Me.LabelQContour.Text = "Q"
        'TrackBarContourQ
        Me.TrackBarContourQ.Location = New System.Drawing.Point(69, 108)
        Me.TrackBarContourQ.Maximum = 11
        Me.TrackBarContourQ.Minimum = 1
        Me.TrackBarContourQ.Name = "TrackBarContourQ"
        Me.TrackBarContourQ.Size = New System.Drawing.Size(200, 32)
        Me.TrackBarContourQ.TabIndex = 9
        'DisplayContourQ
        Me.DisplayContourQ.Location = New System.Drawing.Point(274, 108)
        Me.DisplayContourQ.Name = "DisplayContourQ"
        Me.DisplayContourQ.Size = New System.Drawing.Size(60, 20)
        Me.DisplayContourQ.TabIndex = 10
        Me.DisplayContourQ.Text = "0"
        'ApfContourGroupBox
        Me.ApfContourGroupBox.Panel.Controls.Add(Me.APFbutton)
        Me.ApfContourGroupBox.Location = New System.Drawing.Point(4, 338)
        Me.ApfContourGroupBox.Name = "ApfContourGroupBox"
        Me.ApfContourGroupBox.Size = New System.Drawing.Size(56, 63)
        Me.ApfContourGroupBox.TabIndex = 2
        Me.ApfContourGroupBox.ValuesPrimary.Heading = "APF"
        'APFbutton
        Me.APFbutton.Location = New System.Drawing.Point(4, 4)
        Me.APFbutton.Name = "APFbutton"
        Me.APFbutton.Size = New System.Drawing.Size(44, 25)
        Me.APFbutton.TabIndex = 0
        Me.APFbutton.Text = "APF"
        'RxSetMemGroup
        Me.RxSetMemGroup.Panel.Controls.Add(Me.RxStoreAButton)
        Me.RxSetMemGroup.Panel.Controls.Add(Me.RxStoreBButton)
        Me.RxSetMemGroup.Panel.Controls.Add(Me.RxStoreCButton)
        Me.RxSetMemGroup.Panel.Controls.Add(Me.RxStoreDButton)
        Me.RxSetMemGroup.Panel.Controls.Add(Me.RxLoadAButton)
        Me.RxSetMemGroup.Panel.Controls.Add(Me.RxLoadBButton)
        Me.RxSetMemGroup.Panel.Controls.Add(Me.RxLoadCButton)
        Me.RxSetMemGroup.Panel.Controls.Add(Me.RxLoadDButton)
        Me.RxSetMemGroup.Location = New System.Drawing.Point(363, 455)
        Me.RxSetMemGroup.Name = "RxSetMemGroup"
        Me.RxSetMemGroup.Size = New System.Drawing.Size(303, 93)
        Me.RxSetMemGroup.TabIndex = 16
        Me.RxSetMemGroup.ValuesPrimary.Heading = "RX presets"
        'RxStoreAButton
        Me.RxStoreAButton.Location = New System.Drawing.Point(4, 4)
        Me.RxStoreAButton.Name = "RxStoreAButton"
        Me.RxStoreAButton.Size = New System.Drawing.Size(69, 25)
        Me.RxStoreAButton.TabIndex = 0
        Me.RxStoreAButton.Text = "Store A"
        'RxStoreBButton
        Me.RxStoreBButton.Location = New System.Drawing.Point(78, 4)
        Me.RxStoreBButton.Name = "RxStoreBButton"
        Me.RxStoreBButton.Size = New System.Drawing.Size(69, 25)
        Me.RxStoreBButton.TabIndex = 1
        Me.RxStoreBButton.Text = "Store B"
        'RxStoreCButton
        Me.RxStoreCButton.Location = New System.Drawing.Point(152, 4)
        Me.RxStoreCButton.Name = "RxStoreCButton"
        Me.RxStoreCButton.Size = New System.Drawing.Size(69, 25)
        Me.RxStoreCButton.TabIndex = 2
        Me.RxStoreCButton.Text = "Store C"
        'RxStoreDButton
        Me.RxStoreDButton.Location = New System.Drawing.Point(226, 4)
        Me.RxStoreDButton.Name = "RxStoreDButton"
        Me.RxStoreDButton.Size = New System.Drawing.Size(69, 25)
        Me.RxStoreDButton.TabIndex = 3
        Me.RxStoreDButton.Text = "Store D"
        'RxLoadAButton
        Me.RxLoadAButton.Location = New System.Drawing.Point(4, 34)
        Me.RxLoadAButton.Name = "RxLoadAButton"
        Me.RxLoadAButton.Size = New System.Drawing.Size(62, 25)
        Me.RxLoadAButton.TabIndex = 4
        Me.RxLoadAButton.Text = "Load A"
        'RxLoadBButton
        Me.RxLoadBButton.Location = New System.Drawing.Point(78, 34)
        Me.RxLoadBButton.Name = "RxLoadBButton"
        Me.RxLoadBButton.Size = New System.Drawing.Size(62, 25)
        Me.RxLoadBButton.TabIndex = 5
        Me.RxLoadBButton.Text = "Load B"
        'RxLoadCButton
        Me.RxLoadCButton.Location = New System.Drawing.Point(152, 34)
        Me.RxLoadCButton.Name = "RxLoadCButton"
        Me.RxLoadCButton.Size = New System.Drawing.Size(62, 25)
        Me.RxLoadCButton.TabIndex = 6
        Me.RxLoadCButton.Text = "Load C"
        'RxLoadDButton
        Me.RxLoadDButton.Location = New System.Drawing.Point(226, 34)
        Me.RxLoadDButton.Name = "RxLoadDButton"
        Me.RxLoadDButton.Size = New System.Drawing.Size(62, 25)
        Me.RxLoadDButton.TabIndex = 7
        Me.RxLoadDButton.Text = "Load D"
        'KryptonHeaderGroup9
        Me.KryptonHeaderGroup9.Panel.Controls.Add(Me.IncludeAFrecall)
        Me.KryptonHeaderGroup9.Location = New System.Drawing.Point(363, 553)
        Me.KryptonHeaderGroup9.Name = "KryptonHeaderGroup9"
        Me.KryptonHeaderGroup9.Size = New System.Drawing.Size(168, 60)
        Me.KryptonHeaderGroup9.TabIndex = 17
        Me.KryptonHeaderGroup9.ValuesPrimary.Heading = "Preset options"
        'IncludeAFrecall
        Me.IncludeAFrecall.Location = New System.Drawing.Point(4, 4)
        Me.IncludeAFrecall.Name = "IncludeAFrecall"
        Me.IncludeAFrecall.Size = New System.Drawing.Size(156, 22)
        Me.IncludeAFrecall.TabIndex = 0
        Me.IncludeAFrecall.Text = "Recall AF gain too"
        'KryptonHeaderGroup2
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.RfTrackBar2)
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.RfLabel2)
        Me.KryptonHeaderGroup2.Location = New System.Drawing.Point(363, 618)
        Me.KryptonHeaderGroup2.Name = "KryptonHeaderGroup2"
        Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(277, 70)
        Me.KryptonHeaderGroup2.TabIndex = 18
        Me.KryptonHeaderGroup2.ValuesPrimary.Heading = "RF power"
        'RfTrackBar2
        Me.RfTrackBar2.Location = New System.Drawing.Point(4, 4)
        Me.RfTrackBar2.Maximum = 200
        Me.RfTrackBar2.Minimum = 5
        Me.RfTrackBar2.Name = "RfTrackBar2"
        Me.RfTrackBar2.Size = New System.Drawing.Size(200, 32)
        Me.RfTrackBar2.TabIndex = 0
        'RfLabel2
        Me.RfLabel2.Location = New System.Drawing.Point(209, 4)
        Me.RfLabel2.Name = "RfLabel2"
        Me.RfLabel2.Size = New System.Drawing.Size(60, 20)
        Me.RfLabel2.TabIndex = 1
        Me.RfLabel2.Text = "0 %"
        'AntennaGroup
        Me.AntennaGroup.Panel.Controls.Add(Me.AntButton1)
        Me.AntennaGroup.Panel.Controls.Add(Me.AntButton2)
        Me.AntennaGroup.Panel.Controls.Add(Me.AntButton3)
        Me.AntennaGroup.Panel.Controls.Add(Me.AntButton4)
        Me.AntennaGroup.Panel.Controls.Add(Me.AntButtonRx)
        Me.AntennaGroup.Panel.Controls.Add(Me.AtuCheckButton)
        Me.AntennaGroup.Panel.Controls.Add(Me.TuneButton)
        Me.AntennaGroup.Location = New System.Drawing.Point(645, 640)
        Me.AntennaGroup.Name = "AntennaGroup"
        Me.AntennaGroup.Size = New System.Drawing.Size(247, 93)
        Me.AntennaGroup.TabIndex = 19
        Me.AntennaGroup.ValuesPrimary.Heading = "Antenna / tuner"
        'AntButton1
        Me.AntButton1.Location = New System.Drawing.Point(4, 4)
        Me.AntButton1.Name = "AntButton1"
        Me.AntButton1.Size = New System.Drawing.Size(55, 25)
        Me.AntButton1.TabIndex = 0
        Me.AntButton1.Text = "ANT 1"
        'AntButton2
        Me.AntButton2.Location = New System.Drawing.Point(64, 4)
        Me.AntButton2.Name = "AntButton2"
        Me.AntButton2.Size = New System.Drawing.Size(55, 25)
        Me.AntButton2.TabIndex = 1
        Me.AntButton2.Text = "ANT 2"
        'AntButton3
        Me.AntButton3.Location = New System.Drawing.Point(124, 4)
        Me.AntButton3.Name = "AntButton3"
        Me.AntButton3.Size = New System.Drawing.Size(55, 25)
        Me.AntButton3.TabIndex = 2
        Me.AntButton3.Text = "ANT 3"
        'AntButton4
        Me.AntButton4.Location = New System.Drawing.Point(184, 4)
        Me.AntButton4.Name = "AntButton4"
        Me.AntButton4.Size = New System.Drawing.Size(55, 25)
        Me.AntButton4.TabIndex = 3
        Me.AntButton4.Text = "ANT 4"
        'AntButtonRx
        Me.AntButtonRx.Location = New System.Drawing.Point(4, 34)
        Me.AntButtonRx.Name = "AntButtonRx"
        Me.AntButtonRx.Size = New System.Drawing.Size(62, 25)
        Me.AntButtonRx.TabIndex = 4
        Me.AntButtonRx.Text = "RX ANT"
        'AtuCheckButton
        Me.AtuCheckButton.Location = New System.Drawing.Point(71, 34)
        Me.AtuCheckButton.Name = "AtuCheckButton"
        Me.AtuCheckButton.Size = New System.Drawing.Size(44, 25)
        Me.AtuCheckButton.TabIndex = 5
        Me.AtuCheckButton.Text = "ATU"
        'TuneButton
        Me.TuneButton.Location = New System.Drawing.Point(120, 34)
        Me.TuneButton.Name = "TuneButton"
        Me.TuneButton.Size = New System.Drawing.Size(76, 25)
        Me.TuneButton.TabIndex = 6
        Me.TuneButton.Text = "Tune ATU"
        'CwTabPage
        Me.CwTabPage.Controls.Add(Me.KryptonPanel2)
        Me.CwTabPage.Name = "CwTabPage"
        Me.CwTabPage.TabIndex = 3
        Me.CwTabPage.Text = "CW"
        'KryptonPanel2
        Me.KryptonPanel2.Controls.Add(Me.KeyerGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.KryptonHeaderGroup11)
        Me.KryptonPanel2.Controls.Add(Me.KryptonHeaderGroup12)
        Me.KryptonPanel2.Controls.Add(Me.TimingGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.KeyerSettinGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.CwModeGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.CwBfoGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.CwReadoutGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.CwMonitorGroup)
        Me.KryptonPanel2.Controls.Add(Me.KryptonHeaderGroup8)
        Me.KryptonPanel2.Controls.Add(Me.CwRxDspGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.FrontJackGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.RearJackGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.BeaconGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.ContestGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.CodeHelpGroup)
        Me.KryptonPanel2.Controls.Add(Me.KeyerMemoriesGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.CwTextPlayGroup)
        Me.KryptonPanel2.Controls.Add(Me.KeyerMessagesGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.KryptonHeaderGroup7)
        Me.KryptonPanel2.Controls.Add(Me.BankGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.MemoryModeGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.SendCwMemGroupBox)
        Me.KryptonPanel2.Controls.Add(Me.KryptonHeaderGroup13)
        Me.KryptonPanel2.AutoScroll = True
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.TabIndex = 0
        'KeyerGroupBox
        Me.KeyerGroupBox.Panel.Controls.Add(Me.KeyerButton)
        Me.KeyerGroupBox.Panel.Controls.Add(Me.BreakInButton)
        Me.KeyerGroupBox.Panel.Controls.Add(Me.BkInTypeButton)
        Me.KeyerGroupBox.Location = New System.Drawing.Point(4, 4)
        Me.KeyerGroupBox.Name = "KeyerGroupBox"
        Me.KeyerGroupBox.Size = New System.Drawing.Size(250, 63)
        Me.KeyerGroupBox.TabIndex = 0
        Me.KeyerGroupBox.ValuesPrimary.Heading = "Keyer"
        'KeyerButton
        Me.KeyerButton.Location = New System.Drawing.Point(4, 4)
        Me.KeyerButton.Name = "KeyerButton"
        Me.KeyerButton.Size = New System.Drawing.Size(55, 25)
        Me.KeyerButton.TabIndex = 0
        Me.KeyerButton.Text = "Keyer"
        'BreakInButton
        Me.BreakInButton.Location = New System.Drawing.Point(64, 4)
        Me.BreakInButton.Name = "BreakInButton"
        Me.BreakInButton.Size = New System.Drawing.Size(76, 25)
        Me.BreakInButton.TabIndex = 1
        Me.BreakInButton.Text = "Break-in"
        'BkInTypeButton
        Me.BkInTypeButton.Location = New System.Drawing.Point(145, 4)
        Me.BkInTypeButton.Name = "BkInTypeButton"
        Me.BkInTypeButton.Size = New System.Drawing.Size(97, 25)
        Me.BkInTypeButton.TabIndex = 2
        Me.BkInTypeButton.Text = "Semi / full"
        'KryptonHeaderGroup11
        Me.KryptonHeaderGroup11.Panel.Controls.Add(Me.CwLabel1)
        Me.KryptonHeaderGroup11.Panel.Controls.Add(Me.CwSpeedTrackBar)
        Me.KryptonHeaderGroup11.Panel.Controls.Add(Me.CwSpeedLabel)
        Me.KryptonHeaderGroup11.Location = New System.Drawing.Point(259, 4)
        Me.KryptonHeaderGroup11.Name = "KryptonHeaderGroup11"
        Me.KryptonHeaderGroup11.Size = New System.Drawing.Size(312, 70)
        Me.KryptonHeaderGroup11.TabIndex = 1
        Me.KryptonHeaderGroup11.ValuesPrimary.Heading = "Keyer speed"
        'CwLabel1
        Me.CwLabel1.Location = New System.Drawing.Point(4, 4)
        Me.CwLabel1.Name = "CwLabel1"
        Me.CwLabel1.Size = New System.Drawing.Size(45, 20)
        Me.CwLabel1.TabIndex = 0
        Me.CwLabel1.Text = "Speed"
        'CwSpeedTrackBar
        Me.CwSpeedTrackBar.Location = New System.Drawing.Point(54, 4)
        Me.CwSpeedTrackBar.Maximum = 60
        Me.CwSpeedTrackBar.Minimum = 4
        Me.CwSpeedTrackBar.Name = "CwSpeedTrackBar"
        Me.CwSpeedTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.CwSpeedTrackBar.TabIndex = 1
        'CwSpeedLabel
        Me.CwSpeedLabel.Location = New System.Drawing.Point(259, 4)
        Me.CwSpeedLabel.Name = "CwSpeedLabel"
        Me.CwSpeedLabel.Size = New System.Drawing.Size(45, 20)
        Me.CwSpeedLabel.TabIndex = 2
        Me.CwSpeedLabel.Text = "0 Wpm"
        'KryptonHeaderGroup12
        Me.KryptonHeaderGroup12.Panel.Controls.Add(Me.CwLabel2)
        Me.KryptonHeaderGroup12.Panel.Controls.Add(Me.CwPitchTrackBar)
        Me.KryptonHeaderGroup12.Panel.Controls.Add(Me.CwPitchLabel)
        Me.KryptonHeaderGroup12.Location = New System.Drawing.Point(576, 4)
        Me.KryptonHeaderGroup12.Name = "KryptonHeaderGroup12"
        Me.KryptonHeaderGroup12.Size = New System.Drawing.Size(305, 70)
        Me.KryptonHeaderGroup12.TabIndex = 2
        Me.KryptonHeaderGroup12.ValuesPrimary.Heading = "Pitch"
        'CwLabel2
        Me.CwLabel2.Location = New System.Drawing.Point(4, 4)
        Me.CwLabel2.Name = "CwLabel2"
        Me.CwLabel2.Size = New System.Drawing.Size(45, 20)
        Me.CwLabel2.TabIndex = 0
        Me.CwLabel2.Text = "Pitch"
        'CwPitchTrackBar
        Me.CwPitchTrackBar.Location = New System.Drawing.Point(54, 4)
        Me.CwPitchTrackBar.Maximum = 15
        Me.CwPitchTrackBar.Name = "CwPitchTrackBar"
        Me.CwPitchTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.CwPitchTrackBar.TabIndex = 1
        'CwPitchLabel
        Me.CwPitchLabel.Location = New System.Drawing.Point(259, 4)
        Me.CwPitchLabel.Name = "CwPitchLabel"
        Me.CwPitchLabel.Size = New System.Drawing.Size(38, 20)
        Me.CwPitchLabel.TabIndex = 2
        Me.CwPitchLabel.Text = "0 Hz"
        'TimingGroupBox
        Me.TimingGroupBox.Panel.Controls.Add(Me.CwLabel3)
        Me.TimingGroupBox.Panel.Controls.Add(Me.CwBreakinTimeTrackBar)
        Me.TimingGroupBox.Panel.Controls.Add(Me.BreakinTimeLabel)
        Me.TimingGroupBox.Location = New System.Drawing.Point(886, 4)
        Me.TimingGroupBox.Name = "TimingGroupBox"
        Me.TimingGroupBox.Size = New System.Drawing.Size(305, 70)
        Me.TimingGroupBox.TabIndex = 3
        Me.TimingGroupBox.ValuesPrimary.Heading = "Break-in delay"
        'CwLabel3
        Me.CwLabel3.Location = New System.Drawing.Point(4, 4)
        Me.CwLabel3.Name = "CwLabel3"
        Me.CwLabel3.Size = New System.Drawing.Size(45, 20)
        Me.CwLabel3.TabIndex = 0
        Me.CwLabel3.Text = "Delay"
        'CwBreakinTimeTrackBar
        Me.CwBreakinTimeTrackBar.Location = New System.Drawing.Point(54, 4)
        Me.CwBreakinTimeTrackBar.Maximum = 3000
        Me.CwBreakinTimeTrackBar.Minimum = 1
        Me.CwBreakinTimeTrackBar.Name = "CwBreakinTimeTrackBar"
        Me.CwBreakinTimeTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.CwBreakinTimeTrackBar.TabIndex = 1
        'BreakinTimeLabel
        Me.BreakinTimeLabel.Location = New System.Drawing.Point(259, 4)
        Me.BreakinTimeLabel.Name = "BreakinTimeLabel"
        Me.BreakinTimeLabel.Size = New System.Drawing.Size(38, 20)
        Me.BreakinTimeLabel.TabIndex = 2
        Me.BreakinTimeLabel.Text = "0 ms"
        'KeyerSettinGroupBox
        Me.KeyerSettinGroupBox.Panel.Controls.Add(Me.WeightLbl)
        Me.KeyerSettinGroupBox.Panel.Controls.Add(Me.WeighthTrackBar)
        Me.KeyerSettinGroupBox.Panel.Controls.Add(Me.WeightLabel)
        Me.KeyerSettinGroupBox.Panel.Controls.Add(Me.QskLbl)
        Me.KeyerSettinGroupBox.Panel.Controls.Add(Me.QskTrackBar)
        Me.KeyerSettinGroupBox.Panel.Controls.Add(Me.QskLabel)
        Me.KeyerSettinGroupBox.Panel.Controls.Add(Me.CarrierLabel)
        Me.KeyerSettinGroupBox.Panel.Controls.Add(Me.CarrierWaveShapeTrackBar)
        Me.KeyerSettinGroupBox.Panel.Controls.Add(Me.CarrierWaveLabel)
        Me.KeyerSettinGroupBox.Location = New System.Drawing.Point(4, 79)
        Me.KeyerSettinGroupBox.Name = "KeyerSettinGroupBox"
        Me.KeyerSettinGroupBox.Size = New System.Drawing.Size(347, 144)
        Me.KeyerSettinGroupBox.TabIndex = 4
        Me.KeyerSettinGroupBox.ValuesPrimary.Heading = "Keyer settings"
        'WeightLbl
        Me.WeightLbl.Location = New System.Drawing.Point(4, 4)
        Me.WeightLbl.Name = "WeightLbl"
        Me.WeightLbl.Size = New System.Drawing.Size(52, 20)
        Me.WeightLbl.TabIndex = 0
        Me.WeightLbl.Text = "Weight"
        'WeighthTrackBar
        Me.WeighthTrackBar.Location = New System.Drawing.Point(89, 4)
        Me.WeighthTrackBar.Maximum = 45
        Me.WeighthTrackBar.Minimum = 25
        Me.WeighthTrackBar.Name = "WeighthTrackBar"
        Me.WeighthTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.WeighthTrackBar.TabIndex = 1
        'WeightLabel
        Me.WeightLabel.Location = New System.Drawing.Point(294, 4)
        Me.WeightLabel.Name = "WeightLabel"
        Me.WeightLabel.Size = New System.Drawing.Size(45, 20)
        Me.WeightLabel.TabIndex = 2
        Me.WeightLabel.Text = "1:3.0"
        'QskLbl
        Me.QskLbl.Location = New System.Drawing.Point(4, 41)
        Me.QskLbl.Name = "QskLbl"
        Me.QskLbl.Size = New System.Drawing.Size(31, 20)
        Me.QskLbl.TabIndex = 3
        Me.QskLbl.Text = "QSK"
        'QskTrackBar
        Me.QskTrackBar.Location = New System.Drawing.Point(89, 41)
        Me.QskTrackBar.Maximum = 3
        Me.QskTrackBar.Name = "QskTrackBar"
        Me.QskTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.QskTrackBar.TabIndex = 4
        'QskLabel
        Me.QskLabel.Location = New System.Drawing.Point(294, 41)
        Me.QskLabel.Name = "QskLabel"
        Me.QskLabel.Size = New System.Drawing.Size(45, 20)
        Me.QskLabel.TabIndex = 5
        Me.QskLabel.Text = "15 ms"
        'CarrierLabel
        Me.CarrierLabel.Location = New System.Drawing.Point(4, 78)
        Me.CarrierLabel.Name = "CarrierLabel"
        Me.CarrierLabel.Size = New System.Drawing.Size(80, 20)
        Me.CarrierLabel.TabIndex = 6
        Me.CarrierLabel.Text = "Wave shape"
        'CarrierWaveShapeTrackBar
        Me.CarrierWaveShapeTrackBar.Location = New System.Drawing.Point(89, 78)
        Me.CarrierWaveShapeTrackBar.Maximum = 3
        Me.CarrierWaveShapeTrackBar.Name = "CarrierWaveShapeTrackBar"
        Me.CarrierWaveShapeTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.CarrierWaveShapeTrackBar.TabIndex = 7
        'CarrierWaveLabel
        Me.CarrierWaveLabel.Location = New System.Drawing.Point(294, 78)
        Me.CarrierWaveLabel.Name = "CarrierWaveLabel"
        Me.CarrierWaveLabel.Size = New System.Drawing.Size(38, 20)
        Me.CarrierWaveLabel.TabIndex = 8
        Me.CarrierWaveLabel.Text = "1 ms"
        'CwModeGroupBox
        Me.CwModeGroupBox.Panel.Controls.Add(Me.Cwn)
        Me.CwModeGroupBox.Panel.Controls.Add(Me.Cwr)
        Me.CwModeGroupBox.Location = New System.Drawing.Point(356, 79)
        Me.CwModeGroupBox.Name = "CwModeGroupBox"
        Me.CwModeGroupBox.Size = New System.Drawing.Size(109, 63)
        Me.CwModeGroupBox.TabIndex = 5
        Me.CwModeGroupBox.ValuesPrimary.Heading = "CW mode"
        'Cwn
        Me.Cwn.Location = New System.Drawing.Point(4, 4)
        Me.Cwn.Name = "Cwn"
        Me.Cwn.Size = New System.Drawing.Size(44, 25)
        Me.Cwn.TabIndex = 0
        Me.Cwn.Text = "CW"
        'Cwr
        Me.Cwr.Location = New System.Drawing.Point(53, 4)
        Me.Cwr.Name = "Cwr"
        Me.Cwr.Size = New System.Drawing.Size(48, 25)
        Me.Cwr.TabIndex = 1
        Me.Cwr.Text = "CW-R"
        'CwBfoGroupBox
        Me.CwBfoGroupBox.Panel.Controls.Add(Me.CwUsbBfoButton)
        Me.CwBfoGroupBox.Panel.Controls.Add(Me.CwLsbBfoButton)
        Me.CwBfoGroupBox.Panel.Controls.Add(Me.CwAutoBfoButton)
        Me.CwBfoGroupBox.Location = New System.Drawing.Point(470, 79)
        Me.CwBfoGroupBox.Name = "CwBfoGroupBox"
        Me.CwBfoGroupBox.Size = New System.Drawing.Size(158, 63)
        Me.CwBfoGroupBox.TabIndex = 6
        Me.CwBfoGroupBox.ValuesPrimary.Heading = "CW BFO"
        'CwUsbBfoButton
        Me.CwUsbBfoButton.Location = New System.Drawing.Point(4, 4)
        Me.CwUsbBfoButton.Name = "CwUsbBfoButton"
        Me.CwUsbBfoButton.Size = New System.Drawing.Size(44, 25)
        Me.CwUsbBfoButton.TabIndex = 0
        Me.CwUsbBfoButton.Text = "USB"
        'CwLsbBfoButton
        Me.CwLsbBfoButton.Location = New System.Drawing.Point(53, 4)
        Me.CwLsbBfoButton.Name = "CwLsbBfoButton"
        Me.CwLsbBfoButton.Size = New System.Drawing.Size(44, 25)
        Me.CwLsbBfoButton.TabIndex = 1
        Me.CwLsbBfoButton.Text = "LSB"
        'CwAutoBfoButton
        Me.CwAutoBfoButton.Location = New System.Drawing.Point(102, 4)
        Me.CwAutoBfoButton.Name = "CwAutoBfoButton"
        Me.CwAutoBfoButton.Size = New System.Drawing.Size(48, 25)
        Me.CwAutoBfoButton.TabIndex = 2
        Me.CwAutoBfoButton.Text = "AUTO"
        'CwReadoutGroupBox
        Me.CwReadoutGroupBox.Panel.Controls.Add(Me.CwFreqDispButton)
        Me.CwReadoutGroupBox.Panel.Controls.Add(Me.CwPitchDispButton)
        Me.CwReadoutGroupBox.Location = New System.Drawing.Point(633, 79)
        Me.CwReadoutGroupBox.Name = "CwReadoutGroupBox"
        Me.CwReadoutGroupBox.Size = New System.Drawing.Size(120, 63)
        Me.CwReadoutGroupBox.TabIndex = 7
        Me.CwReadoutGroupBox.ValuesPrimary.Heading = "Readout"
        'CwFreqDispButton
        Me.CwFreqDispButton.Location = New System.Drawing.Point(4, 4)
        Me.CwFreqDispButton.Name = "CwFreqDispButton"
        Me.CwFreqDispButton.Size = New System.Drawing.Size(48, 25)
        Me.CwFreqDispButton.TabIndex = 0
        Me.CwFreqDispButton.Text = "Freq"
        'CwPitchDispButton
        Me.CwPitchDispButton.Location = New System.Drawing.Point(57, 4)
        Me.CwPitchDispButton.Name = "CwPitchDispButton"
        Me.CwPitchDispButton.Size = New System.Drawing.Size(55, 25)
        Me.CwPitchDispButton.TabIndex = 1
        Me.CwPitchDispButton.Text = "Pitch"
        'CwMonitorGroup
        Me.CwMonitorGroup.Panel.Controls.Add(Me.MonitorRadioButton2)
        Me.CwMonitorGroup.Location = New System.Drawing.Point(758, 79)
        Me.CwMonitorGroup.Name = "CwMonitorGroup"
        Me.CwMonitorGroup.Size = New System.Drawing.Size(81, 63)
        Me.CwMonitorGroup.TabIndex = 8
        Me.CwMonitorGroup.ValuesPrimary.Heading = "Monitor"
        'MonitorRadioButton2
        Me.MonitorRadioButton2.Location = New System.Drawing.Point(4, 4)
        Me.MonitorRadioButton2.Name = "MonitorRadioButton2"
        Me.MonitorRadioButton2.Size = New System.Drawing.Size(69, 25)
        Me.MonitorRadioButton2.TabIndex = 0
        Me.MonitorRadioButton2.Text = "Monitor"
        'KryptonHeaderGroup8
        Me.KryptonHeaderGroup8.Panel.Controls.Add(Me.CwSpotCheckBox)
        Me.KryptonHeaderGroup8.Location = New System.Drawing.Point(844, 79)
        Me.KryptonHeaderGroup8.Name = "KryptonHeaderGroup8"
        Me.KryptonHeaderGroup8.Size = New System.Drawing.Size(60, 63)
        Me.KryptonHeaderGroup8.TabIndex = 9
        Me.KryptonHeaderGroup8.ValuesPrimary.Heading = "Spot"
        'CwSpotCheckBox
        Me.CwSpotCheckBox.Location = New System.Drawing.Point(4, 4)
        Me.CwSpotCheckBox.Name = "CwSpotCheckBox"
        Me.CwSpotCheckBox.Size = New System.Drawing.Size(48, 25)
        Me.CwSpotCheckBox.TabIndex = 0
        Me.CwSpotCheckBox.Text = "Spot"
        'CwRxDspGroupBox
        Me.CwRxDspGroupBox.Panel.Controls.Add(Me.CwShapeLabel)
        Me.CwRxDspGroupBox.Panel.Controls.Add(Me.CwSoftButton)
        Me.CwRxDspGroupBox.Panel.Controls.Add(Me.CwSharpButton)
        Me.CwRxDspGroupBox.Panel.Controls.Add(Me.CwSlopeLabel)
        Me.CwRxDspGroupBox.Panel.Controls.Add(Me.CwSteepButton)
        Me.CwRxDspGroupBox.Panel.Controls.Add(Me.CwMediumButton)
        Me.CwRxDspGroupBox.Panel.Controls.Add(Me.CwGentleButton)
        Me.CwRxDspGroupBox.Location = New System.Drawing.Point(909, 79)
        Me.CwRxDspGroupBox.Name = "CwRxDspGroupBox"
        Me.CwRxDspGroupBox.Size = New System.Drawing.Size(251, 93)
        Me.CwRxDspGroupBox.TabIndex = 10
        Me.CwRxDspGroupBox.ValuesPrimary.Heading = "CW RX DSP"
        'CwShapeLabel
        Me.CwShapeLabel.Location = New System.Drawing.Point(4, 4)
        Me.CwShapeLabel.Name = "CwShapeLabel"
        Me.CwShapeLabel.Size = New System.Drawing.Size(45, 20)
        Me.CwShapeLabel.TabIndex = 0
        Me.CwShapeLabel.Text = "Shape"
        'CwSoftButton
        Me.CwSoftButton.Location = New System.Drawing.Point(54, 4)
        Me.CwSoftButton.Name = "CwSoftButton"
        Me.CwSoftButton.Size = New System.Drawing.Size(48, 25)
        Me.CwSoftButton.TabIndex = 1
        Me.CwSoftButton.Text = "Soft"
        'CwSharpButton
        Me.CwSharpButton.Location = New System.Drawing.Point(107, 4)
        Me.CwSharpButton.Name = "CwSharpButton"
        Me.CwSharpButton.Size = New System.Drawing.Size(55, 25)
        Me.CwSharpButton.TabIndex = 2
        Me.CwSharpButton.Text = "Sharp"
        'CwSlopeLabel
        Me.CwSlopeLabel.Location = New System.Drawing.Point(4, 34)
        Me.CwSlopeLabel.Name = "CwSlopeLabel"
        Me.CwSlopeLabel.Size = New System.Drawing.Size(45, 20)
        Me.CwSlopeLabel.TabIndex = 3
        Me.CwSlopeLabel.Text = "Slope"
        'CwSteepButton
        Me.CwSteepButton.Location = New System.Drawing.Point(54, 34)
        Me.CwSteepButton.Name = "CwSteepButton"
        Me.CwSteepButton.Size = New System.Drawing.Size(55, 25)
        Me.CwSteepButton.TabIndex = 4
        Me.CwSteepButton.Text = "Steep"
        'CwMediumButton
        Me.CwMediumButton.Location = New System.Drawing.Point(114, 34)
        Me.CwMediumButton.Name = "CwMediumButton"
        Me.CwMediumButton.Size = New System.Drawing.Size(62, 25)
        Me.CwMediumButton.TabIndex = 5
        Me.CwMediumButton.Text = "Medium"
        'CwGentleButton
        Me.CwGentleButton.Location = New System.Drawing.Point(181, 34)
        Me.CwGentleButton.Name = "CwGentleButton"
        Me.CwGentleButton.Size = New System.Drawing.Size(62, 25)
        Me.CwGentleButton.TabIndex = 6
        Me.CwGentleButton.Text = "Gentle"
        'FrontJackGroupBox
        Me.FrontJackGroupBox.Panel.Controls.Add(Me.FrontJack0)
        Me.FrontJackGroupBox.Panel.Controls.Add(Me.FrontJack1)
        Me.FrontJackGroupBox.Panel.Controls.Add(Me.FrontJack2)
        Me.FrontJackGroupBox.Panel.Controls.Add(Me.FrontJack3)
        Me.FrontJackGroupBox.Panel.Controls.Add(Me.FrontNor)
        Me.FrontJackGroupBox.Panel.Controls.Add(Me.FrontRev)
        Me.FrontJackGroupBox.Location = New System.Drawing.Point(356, 147)
        Me.FrontJackGroupBox.Name = "FrontJackGroupBox"
        Me.FrontJackGroupBox.Size = New System.Drawing.Size(203, 93)
        Me.FrontJackGroupBox.TabIndex = 11
        Me.FrontJackGroupBox.ValuesPrimary.Heading = "Front key jack"
        'FrontJack0
        Me.FrontJack0.Location = New System.Drawing.Point(4, 4)
        Me.FrontJack0.Name = "FrontJack0"
        Me.FrontJack0.Size = New System.Drawing.Size(44, 25)
        Me.FrontJack0.TabIndex = 0
        Me.FrontJack0.Text = "OFF"
        'FrontJack1
        Me.FrontJack1.Location = New System.Drawing.Point(53, 4)
        Me.FrontJack1.Name = "FrontJack1"
        Me.FrontJack1.Size = New System.Drawing.Size(44, 25)
        Me.FrontJack1.TabIndex = 1
        Me.FrontJack1.Text = "BUG"
        'FrontJack2
        Me.FrontJack2.Location = New System.Drawing.Point(102, 4)
        Me.FrontJack2.Name = "FrontJack2"
        Me.FrontJack2.Size = New System.Drawing.Size(44, 25)
        Me.FrontJack2.TabIndex = 2
        Me.FrontJack2.Text = "ELE"
        'FrontJack3
        Me.FrontJack3.Location = New System.Drawing.Point(151, 4)
        Me.FrontJack3.Name = "FrontJack3"
        Me.FrontJack3.Size = New System.Drawing.Size(44, 25)
        Me.FrontJack3.TabIndex = 3
        Me.FrontJack3.Text = "ACS"
        'FrontNor
        Me.FrontNor.Location = New System.Drawing.Point(4, 34)
        Me.FrontNor.Name = "FrontNor"
        Me.FrontNor.Size = New System.Drawing.Size(44, 25)
        Me.FrontNor.TabIndex = 4
        Me.FrontNor.Text = "Nor"
        'FrontRev
        Me.FrontRev.Location = New System.Drawing.Point(53, 34)
        Me.FrontRev.Name = "FrontRev"
        Me.FrontRev.Size = New System.Drawing.Size(44, 25)
        Me.FrontRev.TabIndex = 5
        Me.FrontRev.Text = "Rev"
        'RearJackGroupBox
        Me.RearJackGroupBox.Panel.Controls.Add(Me.RearJack0)
        Me.RearJackGroupBox.Panel.Controls.Add(Me.RearJack1)
        Me.RearJackGroupBox.Panel.Controls.Add(Me.RearJack2)
        Me.RearJackGroupBox.Panel.Controls.Add(Me.RearJack3)
        Me.RearJackGroupBox.Panel.Controls.Add(Me.RearNor)
        Me.RearJackGroupBox.Panel.Controls.Add(Me.RearRev)
        Me.RearJackGroupBox.Location = New System.Drawing.Point(564, 147)
        Me.RearJackGroupBox.Name = "RearJackGroupBox"
        Me.RearJackGroupBox.Size = New System.Drawing.Size(203, 93)
        Me.RearJackGroupBox.TabIndex = 12
        Me.RearJackGroupBox.ValuesPrimary.Heading = "Rear key jack"
        'RearJack0
        Me.RearJack0.Location = New System.Drawing.Point(4, 4)
        Me.RearJack0.Name = "RearJack0"
        Me.RearJack0.Size = New System.Drawing.Size(44, 25)
        Me.RearJack0.TabIndex = 0
        Me.RearJack0.Text = "OFF"
        'RearJack1
        Me.RearJack1.Location = New System.Drawing.Point(53, 4)
        Me.RearJack1.Name = "RearJack1"
        Me.RearJack1.Size = New System.Drawing.Size(44, 25)
        Me.RearJack1.TabIndex = 1
        Me.RearJack1.Text = "BUG"
        'RearJack2
        Me.RearJack2.Location = New System.Drawing.Point(102, 4)
        Me.RearJack2.Name = "RearJack2"
        Me.RearJack2.Size = New System.Drawing.Size(44, 25)
        Me.RearJack2.TabIndex = 2
        Me.RearJack2.Text = "ELE"
        'RearJack3
        Me.RearJack3.Location = New System.Drawing.Point(151, 4)
        Me.RearJack3.Name = "RearJack3"
        Me.RearJack3.Size = New System.Drawing.Size(44, 25)
        Me.RearJack3.TabIndex = 3
        Me.RearJack3.Text = "ACS"
        'RearNor
        Me.RearNor.Location = New System.Drawing.Point(4, 34)
        Me.RearNor.Name = "RearNor"
        Me.RearNor.Size = New System.Drawing.Size(44, 25)
        Me.RearNor.TabIndex = 4
        Me.RearNor.Text = "Nor"
        'RearRev
        Me.RearRev.Location = New System.Drawing.Point(53, 34)
        Me.RearRev.Name = "RearRev"
        Me.RearRev.Size = New System.Drawing.Size(44, 25)
        Me.RearRev.TabIndex = 5
        Me.RearRev.Text = "Rev"
        'BeaconGroupBox
        Me.BeaconGroupBox.Panel.Controls.Add(Me.CwBeaconSec)
        Me.BeaconGroupBox.Location = New System.Drawing.Point(772, 147)
        Me.BeaconGroupBox.Name = "BeaconGroupBox"
        Me.BeaconGroupBox.Size = New System.Drawing.Size(100, 60)
        Me.BeaconGroupBox.TabIndex = 13
        Me.BeaconGroupBox.ValuesPrimary.Heading = "Beacon (s)"
        'CwBeaconSec
        Me.CwBeaconSec.Location = New System.Drawing.Point(4, 4)
        Me.CwBeaconSec.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.CwBeaconSec.Name = "CwBeaconSec"
        Me.CwBeaconSec.Size = New System.Drawing.Size(70, 22)
        Me.CwBeaconSec.TabIndex = 0
        'ContestGroupBox
        Me.ContestGroupBox.Panel.Controls.Add(Me.CwNumUpDown)
        Me.ContestGroupBox.Location = New System.Drawing.Point(877, 177)
        Me.ContestGroupBox.Name = "ContestGroupBox"
        Me.ContestGroupBox.Size = New System.Drawing.Size(128, 60)
        Me.ContestGroupBox.TabIndex = 14
        Me.ContestGroupBox.ValuesPrimary.Heading = "Contest number"
        'CwNumUpDown
        Me.CwNumUpDown.Location = New System.Drawing.Point(4, 4)
        Me.CwNumUpDown.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.CwNumUpDown.Name = "CwNumUpDown"
        Me.CwNumUpDown.Size = New System.Drawing.Size(70, 22)
        Me.CwNumUpDown.TabIndex = 0
        'CodeHelpGroup
        Me.CodeHelpGroup.Panel.Controls.Add(Me.ProsignButton)
        Me.CodeHelpGroup.Panel.Controls.Add(Me.CwCodeButton)
        Me.CodeHelpGroup.Location = New System.Drawing.Point(1010, 177)
        Me.CodeHelpGroup.Name = "CodeHelpGroup"
        Me.CodeHelpGroup.Size = New System.Drawing.Size(162, 63)
        Me.CodeHelpGroup.TabIndex = 15
        Me.CodeHelpGroup.ValuesPrimary.Heading = "Code help"
        'ProsignButton
        Me.ProsignButton.Location = New System.Drawing.Point(4, 4)
        Me.ProsignButton.Name = "ProsignButton"
        Me.ProsignButton.Size = New System.Drawing.Size(76, 25)
        Me.ProsignButton.TabIndex = 0
        Me.ProsignButton.Text = "Prosigns"
        'CwCodeButton
        Me.CwCodeButton.Location = New System.Drawing.Point(85, 4)
        Me.CwCodeButton.Name = "CwCodeButton"
        Me.CwCodeButton.Size = New System.Drawing.Size(69, 25)
        Me.CwCodeButton.TabIndex = 1
        Me.CwCodeButton.Text = "CW code"
        'KeyerMemoriesGroupBox
        Me.KeyerMemoriesGroupBox.Panel.Controls.Add(Me.CwMessage1)
        Me.KeyerMemoriesGroupBox.Panel.Controls.Add(Me.CwStoreButton1)
        Me.KeyerMemoriesGroupBox.Panel.Controls.Add(Me.CwMessage2)
        Me.KeyerMemoriesGroupBox.Panel.Controls.Add(Me.CwStoreButton2)
        Me.KeyerMemoriesGroupBox.Panel.Controls.Add(Me.CwMessage3)
        Me.KeyerMemoriesGroupBox.Panel.Controls.Add(Me.CwStoreButton3)
        Me.KeyerMemoriesGroupBox.Panel.Controls.Add(Me.CwMessage4)
        Me.KeyerMemoriesGroupBox.Panel.Controls.Add(Me.CwStoreButton4)
        Me.KeyerMemoriesGroupBox.Panel.Controls.Add(Me.CwMessage5)
        Me.KeyerMemoriesGroupBox.Panel.Controls.Add(Me.CwStoreButton5)
        Me.KeyerMemoriesGroupBox.Location = New System.Drawing.Point(4, 245)
        Me.KeyerMemoriesGroupBox.Name = "KeyerMemoriesGroupBox"
        Me.KeyerMemoriesGroupBox.Size = New System.Drawing.Size(466, 183)
        Me.KeyerMemoriesGroupBox.TabIndex = 16
        Me.KeyerMemoriesGroupBox.ValuesPrimary.Heading = "Keyer text memories"
        'CwMessage1
        Me.CwMessage1.Location = New System.Drawing.Point(4, 4)
        Me.CwMessage1.Name = "CwMessage1"
        Me.CwMessage1.Size = New System.Drawing.Size(380, 22)
        Me.CwMessage1.TabIndex = 0
        'CwStoreButton1
        Me.CwStoreButton1.Location = New System.Drawing.Point(389, 4)
        Me.CwStoreButton1.Name = "CwStoreButton1"
        Me.CwStoreButton1.Size = New System.Drawing.Size(69, 25)
        Me.CwStoreButton1.TabIndex = 1
        Me.CwStoreButton1.Text = "Store 1"
        'CwMessage2
        Me.CwMessage2.Location = New System.Drawing.Point(4, 34)
        Me.CwMessage2.Name = "CwMessage2"
        Me.CwMessage2.Size = New System.Drawing.Size(380, 22)
        Me.CwMessage2.TabIndex = 2
        'CwStoreButton2
        Me.CwStoreButton2.Location = New System.Drawing.Point(389, 34)
        Me.CwStoreButton2.Name = "CwStoreButton2"
        Me.CwStoreButton2.Size = New System.Drawing.Size(69, 25)
        Me.CwStoreButton2.TabIndex = 3
        Me.CwStoreButton2.Text = "Store 2"
        'CwMessage3
        Me.CwMessage3.Location = New System.Drawing.Point(4, 64)
        Me.CwMessage3.Name = "CwMessage3"
        Me.CwMessage3.Size = New System.Drawing.Size(380, 22)
        Me.CwMessage3.TabIndex = 4
        'CwStoreButton3
        Me.CwStoreButton3.Location = New System.Drawing.Point(389, 64)
        Me.CwStoreButton3.Name = "CwStoreButton3"
        Me.CwStoreButton3.Size = New System.Drawing.Size(69, 25)
        Me.CwStoreButton3.TabIndex = 5
        Me.CwStoreButton3.Text = "Store 3"
        'CwMessage4
        Me.CwMessage4.Location = New System.Drawing.Point(4, 94)
        Me.CwMessage4.Name = "CwMessage4"
        Me.CwMessage4.Size = New System.Drawing.Size(380, 22)
        Me.CwMessage4.TabIndex = 6
        'CwStoreButton4
        Me.CwStoreButton4.Location = New System.Drawing.Point(389, 94)
        Me.CwStoreButton4.Name = "CwStoreButton4"
        Me.CwStoreButton4.Size = New System.Drawing.Size(69, 25)
        Me.CwStoreButton4.TabIndex = 7
        Me.CwStoreButton4.Text = "Store 4"
        'CwMessage5
        Me.CwMessage5.Location = New System.Drawing.Point(4, 124)
        Me.CwMessage5.Name = "CwMessage5"
        Me.CwMessage5.Size = New System.Drawing.Size(380, 22)
        Me.CwMessage5.TabIndex = 8
        'CwStoreButton5
        Me.CwStoreButton5.Location = New System.Drawing.Point(389, 124)
        Me.CwStoreButton5.Name = "CwStoreButton5"
        Me.CwStoreButton5.Size = New System.Drawing.Size(69, 25)
        Me.CwStoreButton5.TabIndex = 9
        Me.CwStoreButton5.Text = "Store 5"
        'CwTextPlayGroup
        Me.CwTextPlayGroup.Panel.Controls.Add(Me.CwPlayButton1)
        Me.CwTextPlayGroup.Panel.Controls.Add(Me.CwPlayButton2)
        Me.CwTextPlayGroup.Panel.Controls.Add(Me.CwPlayButton3)
        Me.CwTextPlayGroup.Panel.Controls.Add(Me.CwPlayButton4)
        Me.CwTextPlayGroup.Panel.Controls.Add(Me.CwPlayButton5)
        Me.CwTextPlayGroup.Location = New System.Drawing.Point(475, 245)
        Me.CwTextPlayGroup.Name = "CwTextPlayGroup"
        Me.CwTextPlayGroup.Size = New System.Drawing.Size(342, 63)
        Me.CwTextPlayGroup.TabIndex = 17
        Me.CwTextPlayGroup.ValuesPrimary.Heading = "Play text memories"
        'CwPlayButton1
        Me.CwPlayButton1.Location = New System.Drawing.Point(4, 4)
        Me.CwPlayButton1.Name = "CwPlayButton1"
        Me.CwPlayButton1.Size = New System.Drawing.Size(62, 25)
        Me.CwPlayButton1.TabIndex = 0
        Me.CwPlayButton1.Text = "Play 1"
        'CwPlayButton2
        Me.CwPlayButton2.Location = New System.Drawing.Point(71, 4)
        Me.CwPlayButton2.Name = "CwPlayButton2"
        Me.CwPlayButton2.Size = New System.Drawing.Size(62, 25)
        Me.CwPlayButton2.TabIndex = 1
        Me.CwPlayButton2.Text = "Play 2"
        'CwPlayButton3
        Me.CwPlayButton3.Location = New System.Drawing.Point(138, 4)
        Me.CwPlayButton3.Name = "CwPlayButton3"
        Me.CwPlayButton3.Size = New System.Drawing.Size(62, 25)
        Me.CwPlayButton3.TabIndex = 2
        Me.CwPlayButton3.Text = "Play 3"
        'CwPlayButton4
        Me.CwPlayButton4.Location = New System.Drawing.Point(205, 4)
        Me.CwPlayButton4.Name = "CwPlayButton4"
        Me.CwPlayButton4.Size = New System.Drawing.Size(62, 25)
        Me.CwPlayButton4.TabIndex = 3
        Me.CwPlayButton4.Text = "Play 4"
        'CwPlayButton5
        Me.CwPlayButton5.Location = New System.Drawing.Point(272, 4)
        Me.CwPlayButton5.Name = "CwPlayButton5"
        Me.CwPlayButton5.Size = New System.Drawing.Size(62, 25)
        Me.CwPlayButton5.TabIndex = 4
        Me.CwPlayButton5.Text = "Play 5"
        'KeyerMessagesGroupBox
        Me.KeyerMessagesGroupBox.Panel.Controls.Add(Me.CwMsgPlayButton1)
        Me.KeyerMessagesGroupBox.Panel.Controls.Add(Me.CwMsgPlayButton2)
        Me.KeyerMessagesGroupBox.Panel.Controls.Add(Me.CwMsgPlayButton3)
        Me.KeyerMessagesGroupBox.Panel.Controls.Add(Me.CwMsgPlayButton4)
        Me.KeyerMessagesGroupBox.Panel.Controls.Add(Me.CwMsgPlayButton5)
        Me.KeyerMessagesGroupBox.Panel.Controls.Add(Me.CwMsgStoreButton1)
        Me.KeyerMessagesGroupBox.Panel.Controls.Add(Me.CwMsgStoreButton2)
        Me.KeyerMessagesGroupBox.Panel.Controls.Add(Me.CwMsgStoreButton3)
        Me.KeyerMessagesGroupBox.Panel.Controls.Add(Me.CwMsgStoreButton4)
        Me.KeyerMessagesGroupBox.Panel.Controls.Add(Me.EndMemButton)
        Me.KeyerMessagesGroupBox.Location = New System.Drawing.Point(822, 245)
        Me.KeyerMessagesGroupBox.Name = "KeyerMessagesGroupBox"
        Me.KeyerMessagesGroupBox.Size = New System.Drawing.Size(307, 93)
        Me.KeyerMessagesGroupBox.TabIndex = 18
        Me.KeyerMessagesGroupBox.ValuesPrimary.Heading = "Radio message memories"
        'CwMsgPlayButton1
        Me.CwMsgPlayButton1.Location = New System.Drawing.Point(4, 4)
        Me.CwMsgPlayButton1.Name = "CwMsgPlayButton1"
        Me.CwMsgPlayButton1.Size = New System.Drawing.Size(55, 25)
        Me.CwMsgPlayButton1.TabIndex = 0
        Me.CwMsgPlayButton1.Text = "Msg 1"
        'CwMsgPlayButton2
        Me.CwMsgPlayButton2.Location = New System.Drawing.Point(64, 4)
        Me.CwMsgPlayButton2.Name = "CwMsgPlayButton2"
        Me.CwMsgPlayButton2.Size = New System.Drawing.Size(55, 25)
        Me.CwMsgPlayButton2.TabIndex = 1
        Me.CwMsgPlayButton2.Text = "Msg 2"
        'CwMsgPlayButton3
        Me.CwMsgPlayButton3.Location = New System.Drawing.Point(124, 4)
        Me.CwMsgPlayButton3.Name = "CwMsgPlayButton3"
        Me.CwMsgPlayButton3.Size = New System.Drawing.Size(55, 25)
        Me.CwMsgPlayButton3.TabIndex = 2
        Me.CwMsgPlayButton3.Text = "Msg 3"
        'CwMsgPlayButton4
        Me.CwMsgPlayButton4.Location = New System.Drawing.Point(184, 4)
        Me.CwMsgPlayButton4.Name = "CwMsgPlayButton4"
        Me.CwMsgPlayButton4.Size = New System.Drawing.Size(55, 25)
        Me.CwMsgPlayButton4.TabIndex = 3
        Me.CwMsgPlayButton4.Text = "Msg 4"
        'CwMsgPlayButton5
        Me.CwMsgPlayButton5.Location = New System.Drawing.Point(244, 4)
        Me.CwMsgPlayButton5.Name = "CwMsgPlayButton5"
        Me.CwMsgPlayButton5.Size = New System.Drawing.Size(55, 25)
        Me.CwMsgPlayButton5.TabIndex = 4
        Me.CwMsgPlayButton5.Text = "Msg 5"
        'CwMsgStoreButton1
        Me.CwMsgStoreButton1.Location = New System.Drawing.Point(4, 34)
        Me.CwMsgStoreButton1.Name = "CwMsgStoreButton1"
        Me.CwMsgStoreButton1.Size = New System.Drawing.Size(55, 25)
        Me.CwMsgStoreButton1.TabIndex = 5
        Me.CwMsgStoreButton1.Text = "Rec 1"
        'CwMsgStoreButton2
        Me.CwMsgStoreButton2.Location = New System.Drawing.Point(64, 34)
        Me.CwMsgStoreButton2.Name = "CwMsgStoreButton2"
        Me.CwMsgStoreButton2.Size = New System.Drawing.Size(55, 25)
        Me.CwMsgStoreButton2.TabIndex = 6
        Me.CwMsgStoreButton2.Text = "Rec 2"
        'CwMsgStoreButton3
        Me.CwMsgStoreButton3.Location = New System.Drawing.Point(124, 34)
        Me.CwMsgStoreButton3.Name = "CwMsgStoreButton3"
        Me.CwMsgStoreButton3.Size = New System.Drawing.Size(55, 25)
        Me.CwMsgStoreButton3.TabIndex = 7
        Me.CwMsgStoreButton3.Text = "Rec 3"
        'CwMsgStoreButton4
        Me.CwMsgStoreButton4.Location = New System.Drawing.Point(184, 34)
        Me.CwMsgStoreButton4.Name = "CwMsgStoreButton4"
        Me.CwMsgStoreButton4.Size = New System.Drawing.Size(55, 25)
        Me.CwMsgStoreButton4.TabIndex = 8
        Me.CwMsgStoreButton4.Text = "Rec 4"
        'KryptonHeaderGroup7
        Me.KryptonHeaderGroup7.Panel.Controls.Add(Me.CwTypeMem1)
        Me.KryptonHeaderGroup7.Panel.Controls.Add(Me.CwTypeMem2)
        Me.KryptonHeaderGroup7.Panel.Controls.Add(Me.CwTypeMem3)
        Me.KryptonHeaderGroup7.Panel.Controls.Add(Me.CwTypeMem4)
        Me.KryptonHeaderGroup7.Panel.Controls.Add(Me.CwTypeMem5)
        Me.KryptonHeaderGroup7.Location = New System.Drawing.Point(475, 313)
        Me.KryptonHeaderGroup7.Name = "KryptonHeaderGroup7"
        Me.KryptonHeaderGroup7.Size = New System.Drawing.Size(292, 93)
        Me.KryptonHeaderGroup7.TabIndex = 19
        Me.KryptonHeaderGroup7.ValuesPrimary.Heading = "Memory type"
        'CwTypeMem1
        Me.CwTypeMem1.Location = New System.Drawing.Point(4, 4)
        Me.CwTypeMem1.Name = "CwTypeMem1"
        Me.CwTypeMem1.Size = New System.Drawing.Size(90, 25)
        Me.CwTypeMem1.TabIndex = 0
        Me.CwTypeMem1.Text = "Mem1 Type1"
        'CwTypeMem2
        Me.CwTypeMem2.Location = New System.Drawing.Point(99, 4)
        Me.CwTypeMem2.Name = "CwTypeMem2"
        Me.CwTypeMem2.Size = New System.Drawing.Size(90, 25)
        Me.CwTypeMem2.TabIndex = 1
        Me.CwTypeMem2.Text = "Mem2 Type1"
        'CwTypeMem3
        Me.CwTypeMem3.Location = New System.Drawing.Point(194, 4)
        Me.CwTypeMem3.Name = "CwTypeMem3"
        Me.CwTypeMem3.Size = New System.Drawing.Size(90, 25)
        Me.CwTypeMem3.TabIndex = 2
        Me.CwTypeMem3.Text = "Mem3 Type1"
        'CwTypeMem4
        Me.CwTypeMem4.Location = New System.Drawing.Point(4, 34)
        Me.CwTypeMem4.Name = "CwTypeMem4"
        Me.CwTypeMem4.Size = New System.Drawing.Size(90, 25)
        Me.CwTypeMem4.TabIndex = 3
        Me.CwTypeMem4.Text = "Mem4 Type1"
        'CwTypeMem5
        Me.CwTypeMem5.Location = New System.Drawing.Point(99, 34)
        Me.CwTypeMem5.Name = "CwTypeMem5"
        Me.CwTypeMem5.Size = New System.Drawing.Size(90, 25)
        Me.CwTypeMem5.TabIndex = 4
        Me.CwTypeMem5.Text = "Mem5 Type1"
        'BankGroupBox
        Me.BankGroupBox.Panel.Controls.Add(Me.CwRtxBankButton)
        Me.BankGroupBox.Panel.Controls.Add(Me.BankAButton)
        Me.BankGroupBox.Panel.Controls.Add(Me.BankBButton)
        Me.BankGroupBox.Panel.Controls.Add(Me.BankCButton)
        Me.BankGroupBox.Panel.Controls.Add(Me.BankDButton)
        Me.BankGroupBox.Panel.Controls.Add(Me.BankEButton)
        Me.BankGroupBox.Panel.Controls.Add(Me.StoreAButton)
        Me.BankGroupBox.Panel.Controls.Add(Me.StoreBButton)
        Me.BankGroupBox.Panel.Controls.Add(Me.StoreCButton)
        Me.BankGroupBox.Panel.Controls.Add(Me.StoreDButton)
        Me.BankGroupBox.Panel.Controls.Add(Me.StoreEButton)
        Me.BankGroupBox.Location = New System.Drawing.Point(772, 343)
        Me.BankGroupBox.Name = "BankGroupBox"
        Me.BankGroupBox.Size = New System.Drawing.Size(377, 93)
        Me.BankGroupBox.TabIndex = 20
        Me.BankGroupBox.ValuesPrimary.Heading = "Banks"
        'CwRtxBankButton
        Me.CwRtxBankButton.Location = New System.Drawing.Point(4, 4)
        Me.CwRtxBankButton.Name = "CwRtxBankButton"
        Me.CwRtxBankButton.Size = New System.Drawing.Size(55, 25)
        Me.CwRtxBankButton.TabIndex = 0
        Me.CwRtxBankButton.Text = "Radio"
        'BankAButton
        Me.BankAButton.Location = New System.Drawing.Point(64, 4)
        Me.BankAButton.Name = "BankAButton"
        Me.BankAButton.Size = New System.Drawing.Size(44, 25)
        Me.BankAButton.TabIndex = 1
        Me.BankAButton.Text = "A"
        'BankBButton
        Me.BankBButton.Location = New System.Drawing.Point(113, 4)
        Me.BankBButton.Name = "BankBButton"
        Me.BankBButton.Size = New System.Drawing.Size(44, 25)
        Me.BankBButton.TabIndex = 2
        Me.BankBButton.Text = "B"
        'BankCButton
        Me.BankCButton.Location = New System.Drawing.Point(162, 4)
        Me.BankCButton.Name = "BankCButton"
        Me.BankCButton.Size = New System.Drawing.Size(44, 25)
        Me.BankCButton.TabIndex = 3
        Me.BankCButton.Text = "C"
        'BankDButton
        Me.BankDButton.Location = New System.Drawing.Point(211, 4)
        Me.BankDButton.Name = "BankDButton"
        Me.BankDButton.Size = New System.Drawing.Size(44, 25)
        Me.BankDButton.TabIndex = 4
        Me.BankDButton.Text = "D"
        'BankEButton
        Me.BankEButton.Location = New System.Drawing.Point(260, 4)
        Me.BankEButton.Name = "BankEButton"
        Me.BankEButton.Size = New System.Drawing.Size(44, 25)
        Me.BankEButton.TabIndex = 5
        Me.BankEButton.Text = "E"
        'StoreAButton
        Me.StoreAButton.Location = New System.Drawing.Point(4, 34)
        Me.StoreAButton.Name = "StoreAButton"
        Me.StoreAButton.Size = New System.Drawing.Size(69, 25)
        Me.StoreAButton.TabIndex = 6
        Me.StoreAButton.Text = "Store A"
        'StoreBButton
        Me.StoreBButton.Location = New System.Drawing.Point(78, 34)
        Me.StoreBButton.Name = "StoreBButton"
        Me.StoreBButton.Size = New System.Drawing.Size(69, 25)
        Me.StoreBButton.TabIndex = 7
        Me.StoreBButton.Text = "Store B"
        'StoreCButton
        Me.StoreCButton.Location = New System.Drawing.Point(152, 34)
        Me.StoreCButton.Name = "StoreCButton"
        Me.StoreCButton.Size = New System.Drawing.Size(69, 25)
        Me.StoreCButton.TabIndex = 8
        Me.StoreCButton.Text = "Store C"
        'StoreDButton
        Me.StoreDButton.Location = New System.Drawing.Point(226, 34)
        Me.StoreDButton.Name = "StoreDButton"
        Me.StoreDButton.Size = New System.Drawing.Size(69, 25)
        Me.StoreDButton.TabIndex = 9
        Me.StoreDButton.Text = "Store D"
        'StoreEButton
        Me.StoreEButton.Location = New System.Drawing.Point(300, 34)
        Me.StoreEButton.Name = "StoreEButton"
        Me.StoreEButton.Size = New System.Drawing.Size(69, 25)
        Me.StoreEButton.TabIndex = 10
        Me.StoreEButton.Text = "Store E"
        'MemoryModeGroupBox
        Me.MemoryModeGroupBox.Panel.Controls.Add(Me.TextMemModeButton)
        Me.MemoryModeGroupBox.Panel.Controls.Add(Me.MessageMemModeButton)
        Me.MemoryModeGroupBox.Location = New System.Drawing.Point(475, 411)
        Me.MemoryModeGroupBox.Name = "MemoryModeGroupBox"
        Me.MemoryModeGroupBox.Size = New System.Drawing.Size(134, 63)
        Me.MemoryModeGroupBox.TabIndex = 21
        Me.MemoryModeGroupBox.ValuesPrimary.Heading = "Memory mode"
        'TextMemModeButton
        Me.TextMemModeButton.Location = New System.Drawing.Point(4, 4)
        Me.TextMemModeButton.Name = "TextMemModeButton"
        Me.TextMemModeButton.Size = New System.Drawing.Size(48, 25)
        Me.TextMemModeButton.TabIndex = 0
        Me.TextMemModeButton.Text = "Text"
        'MessageMemModeButton
        Me.MessageMemModeButton.Location = New System.Drawing.Point(57, 4)
        Me.MessageMemModeButton.Name = "MessageMemModeButton"
        Me.MessageMemModeButton.Size = New System.Drawing.Size(69, 25)
        Me.MessageMemModeButton.TabIndex = 1
        Me.MessageMemModeButton.Text = "Message"
        'SendCwMemGroupBox
        Me.SendCwMemGroupBox.Panel.Controls.Add(Me.CwStoreAllButton)
        Me.SendCwMemGroupBox.Location = New System.Drawing.Point(614, 411)
        Me.SendCwMemGroupBox.Name = "SendCwMemGroupBox"
        Me.SendCwMemGroupBox.Size = New System.Drawing.Size(144, 63)
        Me.SendCwMemGroupBox.TabIndex = 22
        Me.SendCwMemGroupBox.ValuesPrimary.Heading = "Send memories"
        'CwStoreAllButton
        Me.CwStoreAllButton.Location = New System.Drawing.Point(4, 4)
        Me.CwStoreAllButton.Name = "CwStoreAllButton"
        Me.CwStoreAllButton.Size = New System.Drawing.Size(83, 25)
        Me.CwStoreAllButton.TabIndex = 0
        Me.CwStoreAllButton.Text = "Store all"
        'EndMemButton
        Me.EndMemButton.Enabled = False
        Me.EndMemButton.Location = New System.Drawing.Point(244, 34)
        Me.EndMemButton.Name = "EndMemButton"
        Me.EndMemButton.Size = New System.Drawing.Size(55, 25)
        Me.EndMemButton.TabIndex = 9
        Me.EndMemButton.Text = "End"
        'KryptonHeaderGroup13
        Me.KryptonHeaderGroup13.Panel.Controls.Add(Me.CwAutoRefreshButton)
        Me.KryptonHeaderGroup13.Location = New System.Drawing.Point(4, 433)
        Me.KryptonHeaderGroup13.Name = "KryptonHeaderGroup13"
        Me.KryptonHeaderGroup13.Size = New System.Drawing.Size(81, 63)
        Me.KryptonHeaderGroup13.TabIndex = 23
        Me.KryptonHeaderGroup13.ValuesPrimary.Heading = "Refresh"
        'CwAutoRefreshButton
        Me.CwAutoRefreshButton.Location = New System.Drawing.Point(4, 4)
        Me.CwAutoRefreshButton.Name = "CwAutoRefreshButton"
        Me.CwAutoRefreshButton.Size = New System.Drawing.Size(69, 25)
        Me.CwAutoRefreshButton.TabIndex = 0
        Me.CwAutoRefreshButton.Text = "Refresh"
        'MetersTabPage
        Me.MetersTabPage.Controls.Add(Me.KryptonPanel3)
        Me.MetersTabPage.Name = "MetersTabPage"
        Me.MetersTabPage.TabIndex = 4
        Me.MetersTabPage.Text = "Meters"
        'KryptonPanel3
        Me.KryptonPanel3.Controls.Add(Me.MeterFrequencyGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.MetersEnableGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.RxLedMetersGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.TxLedMetersGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.GroupBox25)
        Me.KryptonPanel3.Controls.Add(Me.KryptonHeaderGroup14)
        Me.KryptonPanel3.Controls.Add(Me.AnalogInstrumentGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.AnalogTypeGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.PeakHoldGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.PeakMsGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.SuperimposeGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.MainSignalGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.TimeBaseGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.ZoomGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.ApparenceGroupBox)
        Me.KryptonPanel3.Controls.Add(Me.KryptonHeaderGroup15)
        Me.KryptonPanel3.AutoScroll = True
        Me.KryptonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel3.Name = "KryptonPanel3"
        Me.KryptonPanel3.TabIndex = 0
        'MeterFrequencyGroupBox
        Me.MeterFrequencyGroupBox.Panel.Controls.Add(Me.MainVfoDisplay3)
        Me.MeterFrequencyGroupBox.Panel.Controls.Add(Me.MainSubSignalButton)
        Me.MeterFrequencyGroupBox.Panel.Controls.Add(Me.RxTxLbl)
        Me.MeterFrequencyGroupBox.Location = New System.Drawing.Point(4, 4)
        Me.MeterFrequencyGroupBox.Name = "MeterFrequencyGroupBox"
        Me.MeterFrequencyGroupBox.Size = New System.Drawing.Size(232, 112)
        Me.MeterFrequencyGroupBox.TabIndex = 0
        Me.MeterFrequencyGroupBox.ValuesPrimary.Heading = "Frequency"
        'MainVfoDisplay3
        Me.MainVfoDisplay3.Location = New System.Drawing.Point(4, 4)
        Me.MainVfoDisplay3.Name = "MainVfoDisplay3"
        Me.MainVfoDisplay3.Size = New System.Drawing.Size(220, 44)
        Me.MainVfoDisplay3.TabIndex = 0
        'MainSubSignalButton
        Me.MainSubSignalButton.Location = New System.Drawing.Point(4, 53)
        Me.MainSubSignalButton.Name = "MainSubSignalButton"
        Me.MainSubSignalButton.Size = New System.Drawing.Size(69, 25)
        Me.MainSubSignalButton.TabIndex = 1
        Me.MainSubSignalButton.Text = "Main RX"
        'RxTxLbl
        Me.RxTxLbl.Location = New System.Drawing.Point(78, 53)
        Me.RxTxLbl.Name = "RxTxLbl"
        Me.RxTxLbl.Size = New System.Drawing.Size(60, 20)
        Me.RxTxLbl.TabIndex = 2
        Me.RxTxLbl.Text = "RX"
        'MetersEnableGroupBox
        Me.MetersEnableGroupBox.Panel.Controls.Add(Me.AnalogMeterEnableButton)
        Me.MetersEnableGroupBox.Panel.Controls.Add(Me.GraphicsMeterEnableButton)
        Me.MetersEnableGroupBox.Panel.Controls.Add(Me.FreqMeterEnableButton)
        Me.MetersEnableGroupBox.Location = New System.Drawing.Point(241, 4)
        Me.MetersEnableGroupBox.Name = "MetersEnableGroupBox"
        Me.MetersEnableGroupBox.Size = New System.Drawing.Size(123, 123)
        Me.MetersEnableGroupBox.TabIndex = 1
        Me.MetersEnableGroupBox.ValuesPrimary.Heading = "Show"
        'AnalogMeterEnableButton
        Me.AnalogMeterEnableButton.Checked = True
        Me.AnalogMeterEnableButton.Location = New System.Drawing.Point(4, 4)
        Me.AnalogMeterEnableButton.Name = "AnalogMeterEnableButton"
        Me.AnalogMeterEnableButton.Size = New System.Drawing.Size(111, 25)
        Me.AnalogMeterEnableButton.TabIndex = 0
        Me.AnalogMeterEnableButton.Text = "Analog meters"
        'GraphicsMeterEnableButton
        Me.GraphicsMeterEnableButton.Checked = True
        Me.GraphicsMeterEnableButton.Location = New System.Drawing.Point(4, 34)
        Me.GraphicsMeterEnableButton.Name = "GraphicsMeterEnableButton"
        Me.GraphicsMeterEnableButton.Size = New System.Drawing.Size(55, 25)
        Me.GraphicsMeterEnableButton.TabIndex = 1
        Me.GraphicsMeterEnableButton.Text = "Graph"
        'FreqMeterEnableButton
        Me.FreqMeterEnableButton.Checked = True
        Me.FreqMeterEnableButton.Location = New System.Drawing.Point(4, 64)
        Me.FreqMeterEnableButton.Name = "FreqMeterEnableButton"
        Me.FreqMeterEnableButton.Size = New System.Drawing.Size(83, 25)
        Me.FreqMeterEnableButton.TabIndex = 2
        Me.FreqMeterEnableButton.Text = "Frequency"
        'RxLedMetersGroupBox
        Me.RxLedMetersGroupBox.Panel.Controls.Add(Me.SunitsProgressBar)
        Me.RxLedMetersGroupBox.Panel.Controls.Add(Me.SunitsValLabel)
        Me.RxLedMetersGroupBox.Panel.Controls.Add(Me.SsubProgressBar)
        Me.RxLedMetersGroupBox.Panel.Controls.Add(Me.SsubValLabel)
        Me.RxLedMetersGroupBox.Location = New System.Drawing.Point(369, 4)
        Me.RxLedMetersGroupBox.Name = "RxLedMetersGroupBox"
        Me.RxLedMetersGroupBox.Size = New System.Drawing.Size(337, 83)
        Me.RxLedMetersGroupBox.TabIndex = 2
        Me.RxLedMetersGroupBox.ValuesPrimary.Heading = "RX meters"
        'SunitsProgressBar
        Me.SunitsProgressBar.Location = New System.Drawing.Point(4, 4)
        Me.SunitsProgressBar.Maximum = 255
        Me.SunitsProgressBar.Name = "SunitsProgressBar"
        Me.SunitsProgressBar.Size = New System.Drawing.Size(260, 20)
        Me.SunitsProgressBar.TabIndex = 0
        'SunitsValLabel
        Me.SunitsValLabel.Location = New System.Drawing.Point(269, 4)
        Me.SunitsValLabel.Name = "SunitsValLabel"
        Me.SunitsValLabel.Size = New System.Drawing.Size(60, 20)
        Me.SunitsValLabel.TabIndex = 1
        Me.SunitsValLabel.Text = "S"
        'SsubProgressBar
        Me.SsubProgressBar.Location = New System.Drawing.Point(4, 29)
        Me.SsubProgressBar.Maximum = 255
        Me.SsubProgressBar.Name = "SsubProgressBar"
        Me.SsubProgressBar.Size = New System.Drawing.Size(260, 20)
        Me.SsubProgressBar.TabIndex = 2
        'SsubValLabel
        Me.SsubValLabel.Location = New System.Drawing.Point(269, 29)
        Me.SsubValLabel.Name = "SsubValLabel"
        Me.SsubValLabel.Size = New System.Drawing.Size(60, 20)
        Me.SsubValLabel.TabIndex = 3
        Me.SsubValLabel.Text = "Sub S"
        'TxLedMetersGroupBox
        Me.TxLedMetersGroupBox.Panel.Controls.Add(Me.PwrProgressBar)
        Me.TxLedMetersGroupBox.Panel.Controls.Add(Me.PwrValLabel)
        Me.TxLedMetersGroupBox.Panel.Controls.Add(Me.SwrProgressBar)
        Me.TxLedMetersGroupBox.Panel.Controls.Add(Me.SwrValLabel)
        Me.TxLedMetersGroupBox.Panel.Controls.Add(Me.AlcProgressBar)
        Me.TxLedMetersGroupBox.Panel.Controls.Add(Me.AlcValLabel)
        Me.TxLedMetersGroupBox.Panel.Controls.Add(Me.CompProgressBar)
        Me.TxLedMetersGroupBox.Panel.Controls.Add(Me.CompValLabel)
        Me.TxLedMetersGroupBox.Panel.Controls.Add(Me.IdProgressBar)
        Me.TxLedMetersGroupBox.Panel.Controls.Add(Me.IdValLabel)
        Me.TxLedMetersGroupBox.Panel.Controls.Add(Me.VdProgressBar)
        Me.TxLedMetersGroupBox.Panel.Controls.Add(Me.VdValLabel)
        Me.TxLedMetersGroupBox.Location = New System.Drawing.Point(711, 4)
        Me.TxLedMetersGroupBox.Name = "TxLedMetersGroupBox"
        Me.TxLedMetersGroupBox.Size = New System.Drawing.Size(337, 183)
        Me.TxLedMetersGroupBox.TabIndex = 3
        Me.TxLedMetersGroupBox.ValuesPrimary.Heading = "TX meters"
        'PwrProgressBar
        Me.PwrProgressBar.Location = New System.Drawing.Point(4, 4)
        Me.PwrProgressBar.Maximum = 255
        Me.PwrProgressBar.Name = "PwrProgressBar"
        Me.PwrProgressBar.Size = New System.Drawing.Size(260, 20)
        Me.PwrProgressBar.TabIndex = 0
        'PwrValLabel
        Me.PwrValLabel.Location = New System.Drawing.Point(269, 4)
        Me.PwrValLabel.Name = "PwrValLabel"
        Me.PwrValLabel.Size = New System.Drawing.Size(60, 20)
        Me.PwrValLabel.TabIndex = 1
        Me.PwrValLabel.Text = "PO"
        'SwrProgressBar
        Me.SwrProgressBar.Location = New System.Drawing.Point(4, 29)
        Me.SwrProgressBar.Maximum = 255
        Me.SwrProgressBar.Name = "SwrProgressBar"
        Me.SwrProgressBar.Size = New System.Drawing.Size(260, 20)
        Me.SwrProgressBar.TabIndex = 2
        'SwrValLabel
        Me.SwrValLabel.Location = New System.Drawing.Point(269, 29)
        Me.SwrValLabel.Name = "SwrValLabel"
        Me.SwrValLabel.Size = New System.Drawing.Size(60, 20)
        Me.SwrValLabel.TabIndex = 3
        Me.SwrValLabel.Text = "SWR"
        'AlcProgressBar
        Me.AlcProgressBar.Location = New System.Drawing.Point(4, 54)
        Me.AlcProgressBar.Maximum = 255
        Me.AlcProgressBar.Name = "AlcProgressBar"
        Me.AlcProgressBar.Size = New System.Drawing.Size(260, 20)
        Me.AlcProgressBar.TabIndex = 4
        'AlcValLabel
        Me.AlcValLabel.Location = New System.Drawing.Point(269, 54)
        Me.AlcValLabel.Name = "AlcValLabel"
        Me.AlcValLabel.Size = New System.Drawing.Size(60, 20)
        Me.AlcValLabel.TabIndex = 5
        Me.AlcValLabel.Text = "ALC"
        'CompProgressBar
        Me.CompProgressBar.Location = New System.Drawing.Point(4, 79)
        Me.CompProgressBar.Maximum = 255
        Me.CompProgressBar.Name = "CompProgressBar"
        Me.CompProgressBar.Size = New System.Drawing.Size(260, 20)
        Me.CompProgressBar.TabIndex = 6
        'CompValLabel
        Me.CompValLabel.Location = New System.Drawing.Point(269, 79)
        Me.CompValLabel.Name = "CompValLabel"
        Me.CompValLabel.Size = New System.Drawing.Size(60, 20)
        Me.CompValLabel.TabIndex = 7
        Me.CompValLabel.Text = "COMP"
        'IdProgressBar
        Me.IdProgressBar.Location = New System.Drawing.Point(4, 104)
        Me.IdProgressBar.Maximum = 255
        Me.IdProgressBar.Name = "IdProgressBar"
        Me.IdProgressBar.Size = New System.Drawing.Size(260, 20)
        Me.IdProgressBar.TabIndex = 8
        'IdValLabel
        Me.IdValLabel.Location = New System.Drawing.Point(269, 104)
        Me.IdValLabel.Name = "IdValLabel"
        Me.IdValLabel.Size = New System.Drawing.Size(60, 20)
        Me.IdValLabel.TabIndex = 9
        Me.IdValLabel.Text = "ID"
        'VdProgressBar
        Me.VdProgressBar.Location = New System.Drawing.Point(4, 129)
        Me.VdProgressBar.Maximum = 255
        Me.VdProgressBar.Name = "VdProgressBar"
        Me.VdProgressBar.Size = New System.Drawing.Size(260, 20)
        Me.VdProgressBar.TabIndex = 10
        'VdValLabel
        Me.VdValLabel.Location = New System.Drawing.Point(269, 129)
        Me.VdValLabel.Name = "VdValLabel"
        Me.VdValLabel.Size = New System.Drawing.Size(60, 20)
        Me.VdValLabel.TabIndex = 11
        Me.VdValLabel.Text = "VD"
        'GroupBox25
        Me.GroupBox25.Controls.Add(Me.GroupBox18)
        Me.GroupBox25.Controls.Add(Me.PoGroupBox)
        Me.GroupBox25.Location = New System.Drawing.Point(4, 132)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(551, 421)
        Me.GroupBox25.TabIndex = 4
        Me.GroupBox25.Text = "Scales"
        'GroupBox18
        Me.GroupBox18.Controls.Add(Me.SLabel1)
        Me.GroupBox18.Controls.Add(Me.SLabel3)
        Me.GroupBox18.Controls.Add(Me.SLabel5)
        Me.GroupBox18.Controls.Add(Me.SLabel7)
        Me.GroupBox18.Controls.Add(Me.SLabel9)
        Me.GroupBox18.Controls.Add(Me.SLabel20)
        Me.GroupBox18.Controls.Add(Me.SLabel40)
        Me.GroupBox18.Controls.Add(Me.SLabel60)
        Me.GroupBox18.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(533, 62)
        Me.GroupBox18.TabIndex = 0
        Me.GroupBox18.Text = "S"
        'SLabel1
        Me.SLabel1.Location = New System.Drawing.Point(6, 18)
        Me.SLabel1.Name = "SLabel1"
        Me.SLabel1.Size = New System.Drawing.Size(60, 20)
        Me.SLabel1.TabIndex = 0
        Me.SLabel1.Text = "S1"
        'SLabel3
        Me.SLabel3.Location = New System.Drawing.Point(71, 18)
        Me.SLabel3.Name = "SLabel3"
        Me.SLabel3.Size = New System.Drawing.Size(60, 20)
        Me.SLabel3.TabIndex = 1
        Me.SLabel3.Text = "S3"
        'SLabel5
        Me.SLabel5.Location = New System.Drawing.Point(136, 18)
        Me.SLabel5.Name = "SLabel5"
        Me.SLabel5.Size = New System.Drawing.Size(60, 20)
        Me.SLabel5.TabIndex = 2
        Me.SLabel5.Text = "S5"
        'SLabel7
        Me.SLabel7.Location = New System.Drawing.Point(201, 18)
        Me.SLabel7.Name = "SLabel7"
        Me.SLabel7.Size = New System.Drawing.Size(60, 20)
        Me.SLabel7.TabIndex = 3
        Me.SLabel7.Text = "S7"
        'SLabel9
        Me.SLabel9.Location = New System.Drawing.Point(266, 18)
        Me.SLabel9.Name = "SLabel9"
        Me.SLabel9.Size = New System.Drawing.Size(60, 20)
        Me.SLabel9.TabIndex = 4
        Me.SLabel9.Text = "S9"
        'SLabel20
        Me.SLabel20.Location = New System.Drawing.Point(331, 18)
        Me.SLabel20.Name = "SLabel20"
        Me.SLabel20.Size = New System.Drawing.Size(60, 20)
        Me.SLabel20.TabIndex = 5
        Me.SLabel20.Text = "+20"
        'SLabel40
        Me.SLabel40.Location = New System.Drawing.Point(396, 18)
        Me.SLabel40.Name = "SLabel40"
        Me.SLabel40.Size = New System.Drawing.Size(60, 20)
        Me.SLabel40.TabIndex = 6
        Me.SLabel40.Text = "+40"
        'SLabel60
        Me.SLabel60.Location = New System.Drawing.Point(461, 18)
        Me.SLabel60.Name = "SLabel60"
        Me.SLabel60.Size = New System.Drawing.Size(60, 20)
        Me.SLabel60.TabIndex = 7
        Me.SLabel60.Text = "+60"
        'PoGroupBox
        Me.PoGroupBox.Controls.Add(Me.Plabel1)
        Me.PoGroupBox.Controls.Add(Me.Plabel2)
        Me.PoGroupBox.Controls.Add(Me.Plabel3)
        Me.PoGroupBox.Controls.Add(Me.Plabel4)
        Me.PoGroupBox.Controls.Add(Me.Plabel5)
        Me.PoGroupBox.Controls.Add(Me.Plabel6)
        Me.PoGroupBox.Controls.Add(Me.Plabel7)
        Me.PoGroupBox.Controls.Add(Me.Plabel8)
        Me.PoGroupBox.Controls.Add(Me.Plabel9)
        Me.PoGroupBox.Controls.Add(Me.Plabel10)
        Me.PoGroupBox.Controls.Add(Me.Plabel11)
        Me.PoGroupBox.Location = New System.Drawing.Point(6, 85)
        Me.PoGroupBox.Name = "PoGroupBox"
        Me.PoGroupBox.Size = New System.Drawing.Size(78, 312)
        Me.PoGroupBox.TabIndex = 1
        Me.PoGroupBox.Text = "PO"
        'Plabel1
        Me.Plabel1.Location = New System.Drawing.Point(6, 18)
        Me.Plabel1.Name = "Plabel1"
        Me.Plabel1.Size = New System.Drawing.Size(60, 20)
        Me.Plabel1.TabIndex = 0
        Me.Plabel1.Text = "W"
        'Plabel2
        Me.Plabel2.Location = New System.Drawing.Point(6, 43)
        Me.Plabel2.Name = "Plabel2"
        Me.Plabel2.Size = New System.Drawing.Size(60, 20)
        Me.Plabel2.TabIndex = 1
        Me.Plabel2.Text = "200-"
        'Plabel3
        Me.Plabel3.Location = New System.Drawing.Point(6, 68)
        Me.Plabel3.Name = "Plabel3"
        Me.Plabel3.Size = New System.Drawing.Size(60, 20)
        Me.Plabel3.TabIndex = 2
        Me.Plabel3.Text = "140-"
        'Plabel4
        Me.Plabel4.Location = New System.Drawing.Point(6, 93)
        Me.Plabel4.Name = "Plabel4"
        Me.Plabel4.Size = New System.Drawing.Size(60, 20)
        Me.Plabel4.TabIndex = 3
        Me.Plabel4.Text = "100-"
        'Plabel5
        Me.Plabel5.Location = New System.Drawing.Point(6, 118)
        Me.Plabel5.Name = "Plabel5"
        Me.Plabel5.Size = New System.Drawing.Size(60, 20)
        Me.Plabel5.TabIndex = 4
        Me.Plabel5.Text = " 80-"
        'Plabel6
        Me.Plabel6.Location = New System.Drawing.Point(6, 143)
        Me.Plabel6.Name = "Plabel6"
        Me.Plabel6.Size = New System.Drawing.Size(60, 20)
        Me.Plabel6.TabIndex = 5
        Me.Plabel6.Text = " 50-"
        'Plabel7
        Me.Plabel7.Location = New System.Drawing.Point(6, 168)
        Me.Plabel7.Name = "Plabel7"
        Me.Plabel7.Size = New System.Drawing.Size(60, 20)
        Me.Plabel7.TabIndex = 6
        Me.Plabel7.Text = " 40-"
        'Plabel8
        Me.Plabel8.Location = New System.Drawing.Point(6, 193)
        Me.Plabel8.Name = "Plabel8"
        Me.Plabel8.Size = New System.Drawing.Size(60, 20)
        Me.Plabel8.TabIndex = 7
        Me.Plabel8.Text = " 20-"
        'Plabel9
        Me.Plabel9.Location = New System.Drawing.Point(6, 218)
        Me.Plabel9.Name = "Plabel9"
        Me.Plabel9.Size = New System.Drawing.Size(60, 20)
        Me.Plabel9.TabIndex = 8
        Me.Plabel9.Text = " 10-"
        'Plabel10
        Me.Plabel10.Location = New System.Drawing.Point(6, 243)
        Me.Plabel10.Name = "Plabel10"
        Me.Plabel10.Size = New System.Drawing.Size(60, 20)
        Me.Plabel10.TabIndex = 9
        Me.Plabel10.Text = " 5-"
        'Plabel11
        Me.Plabel11.Location = New System.Drawing.Point(6, 268)
        Me.Plabel11.Name = "Plabel11"
        Me.Plabel11.Size = New System.Drawing.Size(60, 20)
        Me.Plabel11.TabIndex = 10
        Me.Plabel11.Text = "0"
        'KryptonHeaderGroup14
        Me.KryptonHeaderGroup14.Panel.Controls.Add(Me.ValueDisplayButton)
        Me.KryptonHeaderGroup14.Panel.Controls.Add(Me.PercDisplayButton)
        Me.KryptonHeaderGroup14.Location = New System.Drawing.Point(1053, 4)
        Me.KryptonHeaderGroup14.Name = "KryptonHeaderGroup14"
        Me.KryptonHeaderGroup14.Size = New System.Drawing.Size(141, 63)
        Me.KryptonHeaderGroup14.TabIndex = 5
        Me.KryptonHeaderGroup14.ValuesPrimary.Heading = "Bar caption"
        'ValueDisplayButton
        Me.ValueDisplayButton.Location = New System.Drawing.Point(4, 4)
        Me.ValueDisplayButton.Name = "ValueDisplayButton"
        Me.ValueDisplayButton.Size = New System.Drawing.Size(55, 25)
        Me.ValueDisplayButton.TabIndex = 0
        Me.ValueDisplayButton.Text = "Value"
        'PercDisplayButton
        Me.PercDisplayButton.Location = New System.Drawing.Point(64, 4)
        Me.PercDisplayButton.Name = "PercDisplayButton"
        Me.PercDisplayButton.Size = New System.Drawing.Size(69, 25)
        Me.PercDisplayButton.TabIndex = 1
        Me.PercDisplayButton.Text = "Percent"
        'AnalogInstrumentGroupBox
        Me.AnalogInstrumentGroupBox.Panel.Controls.Add(Me.AnalogMeter1)
        Me.AnalogInstrumentGroupBox.Panel.Controls.Add(Me.AnalogMeter2)
        Me.AnalogInstrumentGroupBox.Location = New System.Drawing.Point(560, 192)
        Me.AnalogInstrumentGroupBox.Name = "AnalogInstrumentGroupBox"
        Me.AnalogInstrumentGroupBox.Size = New System.Drawing.Size(407, 208)
        Me.AnalogInstrumentGroupBox.TabIndex = 6
        Me.AnalogInstrumentGroupBox.ValuesPrimary.Heading = "Analog meters"
        'AnalogMeter1
        Me.AnalogMeter1.Location = New System.Drawing.Point(4, 4)
        Me.AnalogMeter1.Name = "AnalogMeter1"
        Me.AnalogMeter1.Size = New System.Drawing.Size(220, 170)
        Me.AnalogMeter1.TabIndex = 0
        'AnalogMeter2
        Me.AnalogMeter2.Location = New System.Drawing.Point(229, 4)
        Me.AnalogMeter2.Name = "AnalogMeter2"
        Me.AnalogMeter2.Size = New System.Drawing.Size(170, 110)
        Me.AnalogMeter2.TabIndex = 1
        'AnalogTypeGroupBox
        Me.AnalogTypeGroupBox.Panel.Controls.Add(Me.MeterTypeButton1)
        Me.AnalogTypeGroupBox.Panel.Controls.Add(Me.MeterTypeButton2)
        Me.AnalogTypeGroupBox.Location = New System.Drawing.Point(1053, 72)
        Me.AnalogTypeGroupBox.Name = "AnalogTypeGroupBox"
        Me.AnalogTypeGroupBox.Size = New System.Drawing.Size(116, 63)
        Me.AnalogTypeGroupBox.TabIndex = 7
        Me.AnalogTypeGroupBox.ValuesPrimary.Heading = "Analog type"
        'MeterTypeButton1
        Me.MeterTypeButton1.Location = New System.Drawing.Point(4, 4)
        Me.MeterTypeButton1.Name = "MeterTypeButton1"
        Me.MeterTypeButton1.Size = New System.Drawing.Size(55, 25)
        Me.MeterTypeButton1.TabIndex = 0
        Me.MeterTypeButton1.Text = "Gauge"
        'MeterTypeButton2
        Me.MeterTypeButton2.Location = New System.Drawing.Point(64, 4)
        Me.MeterTypeButton2.Name = "MeterTypeButton2"
        Me.MeterTypeButton2.Size = New System.Drawing.Size(44, 25)
        Me.MeterTypeButton2.TabIndex = 1
        Me.MeterTypeButton2.Text = "VU"
        'PeakHoldGroupBox
        Me.PeakHoldGroupBox.Panel.Controls.Add(Me.HoldRadioButton)
        Me.PeakHoldGroupBox.Location = New System.Drawing.Point(1053, 140)
        Me.PeakHoldGroupBox.Name = "PeakHoldGroupBox"
        Me.PeakHoldGroupBox.Size = New System.Drawing.Size(93, 63)
        Me.PeakHoldGroupBox.TabIndex = 8
        Me.PeakHoldGroupBox.ValuesPrimary.Heading = "Peak hold"
        'HoldRadioButton
        Me.HoldRadioButton.Location = New System.Drawing.Point(4, 4)
        Me.HoldRadioButton.Name = "HoldRadioButton"
        Me.HoldRadioButton.Size = New System.Drawing.Size(48, 25)
        Me.HoldRadioButton.TabIndex = 0
        Me.HoldRadioButton.Text = "Hold"
        'PeakMsGroupBox
        Me.PeakMsGroupBox.Panel.Controls.Add(Me.PeakMsTrackBar)
        Me.PeakMsGroupBox.Panel.Controls.Add(Me.PeakMsLabel)
        Me.PeakMsGroupBox.Location = New System.Drawing.Point(560, 405)
        Me.PeakMsGroupBox.Name = "PeakMsGroupBox"
        Me.PeakMsGroupBox.Size = New System.Drawing.Size(237, 70)
        Me.PeakMsGroupBox.TabIndex = 9
        Me.PeakMsGroupBox.ValuesPrimary.Heading = "Peak ms"
        'PeakMsTrackBar
        Me.PeakMsTrackBar.Location = New System.Drawing.Point(4, 4)
        Me.PeakMsTrackBar.Maximum = 3000
        Me.PeakMsTrackBar.Name = "PeakMsTrackBar"
        Me.PeakMsTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.PeakMsTrackBar.TabIndex = 0
        'PeakMsLabel
        Me.PeakMsLabel.Location = New System.Drawing.Point(209, 4)
        Me.PeakMsLabel.Name = "PeakMsLabel"
        Me.PeakMsLabel.Size = New System.Drawing.Size(20, 20)
        Me.PeakMsLabel.TabIndex = 1
        Me.PeakMsLabel.Text = "0"
        'SuperimposeGroupBox
        Me.SuperimposeGroupBox.Panel.Controls.Add(Me.PushGraph1)
        Me.SuperimposeGroupBox.Location = New System.Drawing.Point(560, 480)
        Me.SuperimposeGroupBox.Name = "SuperimposeGroupBox"
        Me.SuperimposeGroupBox.Size = New System.Drawing.Size(452, 208)
        Me.SuperimposeGroupBox.TabIndex = 10
        Me.SuperimposeGroupBox.ValuesPrimary.Heading = "Graph"
        'PushGraph1
        Me.PushGraph1.Location = New System.Drawing.Point(4, 4)
        Me.PushGraph1.Name = "PushGraph1"
        Me.PushGraph1.Size = New System.Drawing.Size(440, 170)
        Me.PushGraph1.TabIndex = 0
        'MainSignalGroupBox
        Me.MainSignalGroupBox.Panel.Controls.Add(Me.MainSgraphRadioButton)
        Me.MainSignalGroupBox.Panel.Controls.Add(Me.SubSgraphRadioButton)
        Me.MainSignalGroupBox.Panel.Controls.Add(Me.PwrRadioButton)
        Me.MainSignalGroupBox.Panel.Controls.Add(Me.SwrRadioButton)
        Me.MainSignalGroupBox.Panel.Controls.Add(Me.AlcRadioButton)
        Me.MainSignalGroupBox.Panel.Controls.Add(Me.CmpRadioButton)
        Me.MainSignalGroupBox.Panel.Controls.Add(Me.IdRadioButton)
        Me.MainSignalGroupBox.Panel.Controls.Add(Me.VdRadioButton)
        Me.MainSignalGroupBox.Location = New System.Drawing.Point(4, 558)
        Me.MainSignalGroupBox.Name = "MainSignalGroupBox"
        Me.MainSignalGroupBox.Size = New System.Drawing.Size(232, 93)
        Me.MainSignalGroupBox.TabIndex = 11
        Me.MainSignalGroupBox.ValuesPrimary.Heading = "Graph traces"
        'MainSgraphRadioButton
        Me.MainSgraphRadioButton.Location = New System.Drawing.Point(4, 4)
        Me.MainSgraphRadioButton.Name = "MainSgraphRadioButton"
        Me.MainSgraphRadioButton.Size = New System.Drawing.Size(62, 25)
        Me.MainSgraphRadioButton.TabIndex = 0
        Me.MainSgraphRadioButton.Text = "Main S"
        'SubSgraphRadioButton
        Me.SubSgraphRadioButton.Location = New System.Drawing.Point(71, 4)
        Me.SubSgraphRadioButton.Name = "SubSgraphRadioButton"
        Me.SubSgraphRadioButton.Size = New System.Drawing.Size(55, 25)
        Me.SubSgraphRadioButton.TabIndex = 1
        Me.SubSgraphRadioButton.Text = "Sub S"
        'PwrRadioButton
        Me.PwrRadioButton.Location = New System.Drawing.Point(131, 4)
        Me.PwrRadioButton.Name = "PwrRadioButton"
        Me.PwrRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.PwrRadioButton.TabIndex = 2
        Me.PwrRadioButton.Text = "PO"
        'SwrRadioButton
        Me.SwrRadioButton.Location = New System.Drawing.Point(180, 4)
        Me.SwrRadioButton.Name = "SwrRadioButton"
        Me.SwrRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.SwrRadioButton.TabIndex = 3
        Me.SwrRadioButton.Text = "SWR"
        'AlcRadioButton
        Me.AlcRadioButton.Location = New System.Drawing.Point(4, 34)
        Me.AlcRadioButton.Name = "AlcRadioButton"
        Me.AlcRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.AlcRadioButton.TabIndex = 4
        Me.AlcRadioButton.Text = "ALC"
        'CmpRadioButton
        Me.CmpRadioButton.Location = New System.Drawing.Point(71, 34)
        Me.CmpRadioButton.Name = "CmpRadioButton"
        Me.CmpRadioButton.Size = New System.Drawing.Size(48, 25)
        Me.CmpRadioButton.TabIndex = 5
        Me.CmpRadioButton.Text = "COMP"
        'IdRadioButton
        Me.IdRadioButton.Location = New System.Drawing.Point(131, 34)
        Me.IdRadioButton.Name = "IdRadioButton"
        Me.IdRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.IdRadioButton.TabIndex = 6
        Me.IdRadioButton.Text = "ID"
        'VdRadioButton
        Me.VdRadioButton.Location = New System.Drawing.Point(180, 34)
        Me.VdRadioButton.Name = "VdRadioButton"
        Me.VdRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.VdRadioButton.TabIndex = 7
        Me.VdRadioButton.Text = "VD"
        'TimeBaseGroupBox
        Me.TimeBaseGroupBox.Panel.Controls.Add(Me.TimeBaseSlowButton)
        Me.TimeBaseGroupBox.Panel.Controls.Add(Me.TimebaseMidButton)
        Me.TimeBaseGroupBox.Panel.Controls.Add(Me.TimeBaseFastButton)
        Me.TimeBaseGroupBox.Location = New System.Drawing.Point(1017, 208)
        Me.TimeBaseGroupBox.Name = "TimeBaseGroupBox"
        Me.TimeBaseGroupBox.Size = New System.Drawing.Size(162, 63)
        Me.TimeBaseGroupBox.TabIndex = 12
        Me.TimeBaseGroupBox.ValuesPrimary.Heading = "Time base"
        'TimeBaseSlowButton
        Me.TimeBaseSlowButton.Location = New System.Drawing.Point(4, 4)
        Me.TimeBaseSlowButton.Name = "TimeBaseSlowButton"
        Me.TimeBaseSlowButton.Size = New System.Drawing.Size(48, 25)
        Me.TimeBaseSlowButton.TabIndex = 0
        Me.TimeBaseSlowButton.Text = "Slow"
        'TimebaseMidButton
        Me.TimebaseMidButton.Location = New System.Drawing.Point(57, 4)
        Me.TimebaseMidButton.Name = "TimebaseMidButton"
        Me.TimebaseMidButton.Size = New System.Drawing.Size(44, 25)
        Me.TimebaseMidButton.TabIndex = 1
        Me.TimebaseMidButton.Text = "Mid"
        'TimeBaseFastButton
        Me.TimeBaseFastButton.Location = New System.Drawing.Point(106, 4)
        Me.TimeBaseFastButton.Name = "TimeBaseFastButton"
        Me.TimeBaseFastButton.Size = New System.Drawing.Size(48, 25)
        Me.TimeBaseFastButton.TabIndex = 2
        Me.TimeBaseFastButton.Text = "Fast"
        'ZoomGroupBox
        Me.ZoomGroupBox.Panel.Controls.Add(Me.ZoomButton1)
        Me.ZoomGroupBox.Panel.Controls.Add(Me.ZoomButton2)
        Me.ZoomGroupBox.Panel.Controls.Add(Me.ZoomButton3)
        Me.ZoomGroupBox.Location = New System.Drawing.Point(1017, 276)
        Me.ZoomGroupBox.Name = "ZoomGroupBox"
        Me.ZoomGroupBox.Size = New System.Drawing.Size(154, 63)
        Me.ZoomGroupBox.TabIndex = 13
        Me.ZoomGroupBox.ValuesPrimary.Heading = "Zoom"
        'ZoomButton1
        Me.ZoomButton1.Location = New System.Drawing.Point(4, 4)
        Me.ZoomButton1.Name = "ZoomButton1"
        Me.ZoomButton1.Size = New System.Drawing.Size(44, 25)
        Me.ZoomButton1.TabIndex = 0
        Me.ZoomButton1.Text = "x1"
        'ZoomButton2
        Me.ZoomButton2.Location = New System.Drawing.Point(53, 4)
        Me.ZoomButton2.Name = "ZoomButton2"
        Me.ZoomButton2.Size = New System.Drawing.Size(44, 25)
        Me.ZoomButton2.TabIndex = 1
        Me.ZoomButton2.Text = "x2"
        'ZoomButton3
        Me.ZoomButton3.Location = New System.Drawing.Point(102, 4)
        Me.ZoomButton3.Name = "ZoomButton3"
        Me.ZoomButton3.Size = New System.Drawing.Size(44, 25)
        Me.ZoomButton3.TabIndex = 2
        Me.ZoomButton3.Text = "x4"
        'ApparenceGroupBox
        Me.ApparenceGroupBox.Panel.Controls.Add(Me.HiQualityButton)
        Me.ApparenceGroupBox.Panel.Controls.Add(Me.GridRadioButton)
        Me.ApparenceGroupBox.Panel.Controls.Add(Me.GridSizeRadioButton)
        Me.ApparenceGroupBox.Panel.Controls.Add(Me.FillRadioButton)
        Me.ApparenceGroupBox.Location = New System.Drawing.Point(1017, 344)
        Me.ApparenceGroupBox.Name = "ApparenceGroupBox"
        Me.ApparenceGroupBox.Size = New System.Drawing.Size(169, 93)
        Me.ApparenceGroupBox.TabIndex = 14
        Me.ApparenceGroupBox.ValuesPrimary.Heading = "Graph look"
        'HiQualityButton
        Me.HiQualityButton.Location = New System.Drawing.Point(4, 4)
        Me.HiQualityButton.Name = "HiQualityButton"
        Me.HiQualityButton.Size = New System.Drawing.Size(104, 25)
        Me.HiQualityButton.TabIndex = 0
        Me.HiQualityButton.Text = "High quality"
        'GridRadioButton
        Me.GridRadioButton.Location = New System.Drawing.Point(113, 4)
        Me.GridRadioButton.Name = "GridRadioButton"
        Me.GridRadioButton.Size = New System.Drawing.Size(48, 25)
        Me.GridRadioButton.TabIndex = 1
        Me.GridRadioButton.Text = "Grid"
        'GridSizeRadioButton
        Me.GridSizeRadioButton.Location = New System.Drawing.Point(4, 34)
        Me.GridSizeRadioButton.Name = "GridSizeRadioButton"
        Me.GridSizeRadioButton.Size = New System.Drawing.Size(83, 25)
        Me.GridSizeRadioButton.TabIndex = 2
        Me.GridSizeRadioButton.Text = "Grid size"
        'FillRadioButton
        Me.FillRadioButton.Location = New System.Drawing.Point(113, 34)
        Me.FillRadioButton.Name = "FillRadioButton"
        Me.FillRadioButton.Size = New System.Drawing.Size(48, 25)
        Me.FillRadioButton.TabIndex = 3
        Me.FillRadioButton.Text = "Fill"
        'KryptonHeaderGroup15
        Me.KryptonHeaderGroup15.Panel.Controls.Add(Me.PictureBox1)
        Me.KryptonHeaderGroup15.Panel.Controls.Add(Me.PictureBox2)
        Me.KryptonHeaderGroup15.Location = New System.Drawing.Point(1017, 442)
        Me.KryptonHeaderGroup15.Name = "KryptonHeaderGroup15"
        Me.KryptonHeaderGroup15.Size = New System.Drawing.Size(145, 86)
        Me.KryptonHeaderGroup15.TabIndex = 15
        Me.KryptonHeaderGroup15.ValuesPrimary.Heading = "Pictures"
        'PictureBox1
        Me.PictureBox1.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 48)
        Me.PictureBox1.TabIndex = 0
        'PictureBox2
        Me.PictureBox2.Location = New System.Drawing.Point(73, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 48)
        Me.PictureBox2.TabIndex = 1
        'PanoramicTabPage
        Me.PanoramicTabPage.Controls.Add(Me.KryptonPanel4)
        Me.PanoramicTabPage.Name = "PanoramicTabPage"
        Me.PanoramicTabPage.TabIndex = 5
        Me.PanoramicTabPage.Text = "Panoramic"
        'KryptonPanel4
        Me.KryptonPanel4.Controls.Add(Me.BandGraphControl)
        Me.KryptonPanel4.Controls.Add(Me.PanoramicStartGroup)
        Me.KryptonPanel4.Controls.Add(Me.BandRangeGroupBox)
        Me.KryptonPanel4.Controls.Add(Me.BandSpeedGroupBox)
        Me.KryptonPanel4.Controls.Add(Me.CustomBandGroupBox)
        Me.KryptonPanel4.Controls.Add(Me.ScanApparenceGroupBox)
        Me.KryptonPanel4.Controls.Add(Me.RxScanGroupBox)
        Me.KryptonPanel4.Controls.Add(Me.SelectedFreqGroupBox)
        Me.KryptonPanel4.Controls.Add(Me.PanoramicMemoriesGroup)
        Me.KryptonPanel4.AutoScroll = True
        Me.KryptonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel4.Name = "KryptonPanel4"
        Me.KryptonPanel4.TabIndex = 0
        'BandGraphControl
        Me.BandGraphControl.IsEnableHZoom = False
        Me.BandGraphControl.IsEnableVZoom = False
        Me.BandGraphControl.Location = New System.Drawing.Point(4, 4)
        Me.BandGraphControl.Name = "BandGraphControl"
        Me.BandGraphControl.Size = New System.Drawing.Size(760, 400)
        Me.BandGraphControl.TabIndex = 0
        'PanoramicStartGroup
        Me.PanoramicStartGroup.Panel.Controls.Add(Me.BandScopeStartButton)
        Me.PanoramicStartGroup.Panel.Controls.Add(Me.BandScopeStopButton)
        Me.PanoramicStartGroup.Panel.Controls.Add(Me.LoopButton)
        Me.PanoramicStartGroup.Location = New System.Drawing.Point(769, 4)
        Me.PanoramicStartGroup.Name = "PanoramicStartGroup"
        Me.PanoramicStartGroup.Size = New System.Drawing.Size(120, 93)
        Me.PanoramicStartGroup.TabIndex = 1
        Me.PanoramicStartGroup.ValuesPrimary.Heading = "Band scope"
        'BandScopeStartButton
        Me.BandScopeStartButton.Location = New System.Drawing.Point(4, 4)
        Me.BandScopeStartButton.Name = "BandScopeStartButton"
        Me.BandScopeStartButton.Size = New System.Drawing.Size(55, 25)
        Me.BandScopeStartButton.TabIndex = 0
        Me.BandScopeStartButton.Text = "Start"
        'BandScopeStopButton
        Me.BandScopeStopButton.Location = New System.Drawing.Point(64, 4)
        Me.BandScopeStopButton.Name = "BandScopeStopButton"
        Me.BandScopeStopButton.Size = New System.Drawing.Size(48, 25)
        Me.BandScopeStopButton.TabIndex = 1
        Me.BandScopeStopButton.Text = "Stop"
        'LoopButton
        Me.LoopButton.Location = New System.Drawing.Point(4, 34)
        Me.LoopButton.Name = "LoopButton"
        Me.LoopButton.Size = New System.Drawing.Size(48, 25)
        Me.LoopButton.TabIndex = 2
        Me.LoopButton.Text = "Loop"
        'BandRangeGroupBox
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBand160)
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBand80)
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBand40)
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBand30)
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBand20)
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBand17)
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBand15)
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBand12)
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBand10a)
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBand10b)
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBand10c)
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBand6)
        Me.BandRangeGroupBox.Panel.Controls.Add(Me.ScanBandCust)
        Me.BandRangeGroupBox.Location = New System.Drawing.Point(894, 4)
        Me.BandRangeGroupBox.Name = "BandRangeGroupBox"
        Me.BandRangeGroupBox.Size = New System.Drawing.Size(252, 123)
        Me.BandRangeGroupBox.TabIndex = 2
        Me.BandRangeGroupBox.ValuesPrimary.Heading = "Band"
        'ScanBand160
        Me.ScanBand160.Location = New System.Drawing.Point(4, 4)
        Me.ScanBand160.Name = "ScanBand160"
        Me.ScanBand160.Size = New System.Drawing.Size(44, 25)
        Me.ScanBand160.TabIndex = 0
        Me.ScanBand160.Text = "160"
        'ScanBand80
        Me.ScanBand80.Location = New System.Drawing.Point(53, 4)
        Me.ScanBand80.Name = "ScanBand80"
        Me.ScanBand80.Size = New System.Drawing.Size(44, 25)
        Me.ScanBand80.TabIndex = 1
        Me.ScanBand80.Text = "80"
        'ScanBand40
        Me.ScanBand40.Location = New System.Drawing.Point(102, 4)
        Me.ScanBand40.Name = "ScanBand40"
        Me.ScanBand40.Size = New System.Drawing.Size(44, 25)
        Me.ScanBand40.TabIndex = 2
        Me.ScanBand40.Text = "40"
        'ScanBand30
        Me.ScanBand30.Location = New System.Drawing.Point(151, 4)
        Me.ScanBand30.Name = "ScanBand30"
        Me.ScanBand30.Size = New System.Drawing.Size(44, 25)
        Me.ScanBand30.TabIndex = 3
        Me.ScanBand30.Text = "30"
        'ScanBand20
        Me.ScanBand20.Location = New System.Drawing.Point(200, 4)
        Me.ScanBand20.Name = "ScanBand20"
        Me.ScanBand20.Size = New System.Drawing.Size(44, 25)
        Me.ScanBand20.TabIndex = 4
        Me.ScanBand20.Text = "20"
        'ScanBand17
        Me.ScanBand17.Location = New System.Drawing.Point(4, 34)
        Me.ScanBand17.Name = "ScanBand17"
        Me.ScanBand17.Size = New System.Drawing.Size(44, 25)
        Me.ScanBand17.TabIndex = 5
        Me.ScanBand17.Text = "17"
        'ScanBand15
        Me.ScanBand15.Location = New System.Drawing.Point(53, 34)
        Me.ScanBand15.Name = "ScanBand15"
        Me.ScanBand15.Size = New System.Drawing.Size(44, 25)
        Me.ScanBand15.TabIndex = 6
        Me.ScanBand15.Text = "15"
        'ScanBand12
        Me.ScanBand12.Location = New System.Drawing.Point(102, 34)
        Me.ScanBand12.Name = "ScanBand12"
        Me.ScanBand12.Size = New System.Drawing.Size(44, 25)
        Me.ScanBand12.TabIndex = 7
        Me.ScanBand12.Text = "12"
        'ScanBand10a
        Me.ScanBand10a.Location = New System.Drawing.Point(151, 34)
        Me.ScanBand10a.Name = "ScanBand10a"
        Me.ScanBand10a.Size = New System.Drawing.Size(44, 25)
        Me.ScanBand10a.TabIndex = 8
        Me.ScanBand10a.Text = "28"
        'ScanBand10b
        Me.ScanBand10b.Location = New System.Drawing.Point(200, 34)
        Me.ScanBand10b.Name = "ScanBand10b"
        Me.ScanBand10b.Size = New System.Drawing.Size(44, 25)
        Me.ScanBand10b.TabIndex = 9
        Me.ScanBand10b.Text = "29"
        'ScanBand10c
        Me.ScanBand10c.Location = New System.Drawing.Point(4, 64)
        Me.ScanBand10c.Name = "ScanBand10c"
        Me.ScanBand10c.Size = New System.Drawing.Size(48, 25)
        Me.ScanBand10c.TabIndex = 10
        Me.ScanBand10c.Text = "29.5"
        'ScanBand6
        Me.ScanBand6.Location = New System.Drawing.Point(57, 64)
        Me.ScanBand6.Name = "ScanBand6"
        Me.ScanBand6.Size = New System.Drawing.Size(44, 25)
        Me.ScanBand6.TabIndex = 11
        Me.ScanBand6.Text = "6"
        'ScanBandCust
        Me.ScanBandCust.Location = New System.Drawing.Point(106, 64)
        Me.ScanBandCust.Name = "ScanBandCust"
        Me.ScanBandCust.Size = New System.Drawing.Size(62, 25)
        Me.ScanBandCust.TabIndex = 12
        Me.ScanBandCust.Text = "Custom"
        'BandSpeedGroupBox
        Me.BandSpeedGroupBox.Panel.Controls.Add(Me.BandSpeed0)
        Me.BandSpeedGroupBox.Panel.Controls.Add(Me.BandSpeed1)
        Me.BandSpeedGroupBox.Panel.Controls.Add(Me.BandSpeed2)
        Me.BandSpeedGroupBox.Panel.Controls.Add(Me.BandSpeed3)
        Me.BandSpeedGroupBox.Panel.Controls.Add(Me.BandSpeed4)
        Me.BandSpeedGroupBox.Location = New System.Drawing.Point(769, 132)
        Me.BandSpeedGroupBox.Name = "BandSpeedGroupBox"
        Me.BandSpeedGroupBox.Size = New System.Drawing.Size(342, 63)
        Me.BandSpeedGroupBox.TabIndex = 3
        Me.BandSpeedGroupBox.ValuesPrimary.Heading = "Scan step"
        'BandSpeed0
        Me.BandSpeed0.Location = New System.Drawing.Point(4, 4)
        Me.BandSpeed0.Name = "BandSpeed0"
        Me.BandSpeed0.Size = New System.Drawing.Size(55, 25)
        Me.BandSpeed0.TabIndex = 0
        Me.BandSpeed0.Text = "50 Hz"
        'BandSpeed1
        Me.BandSpeed1.Location = New System.Drawing.Point(64, 4)
        Me.BandSpeed1.Name = "BandSpeed1"
        Me.BandSpeed1.Size = New System.Drawing.Size(62, 25)
        Me.BandSpeed1.TabIndex = 1
        Me.BandSpeed1.Text = "100 Hz"
        'BandSpeed2
        Me.BandSpeed2.Location = New System.Drawing.Point(131, 4)
        Me.BandSpeed2.Name = "BandSpeed2"
        Me.BandSpeed2.Size = New System.Drawing.Size(62, 25)
        Me.BandSpeed2.TabIndex = 2
        Me.BandSpeed2.Text = "250 Hz"
        'BandSpeed3
        Me.BandSpeed3.Location = New System.Drawing.Point(198, 4)
        Me.BandSpeed3.Name = "BandSpeed3"
        Me.BandSpeed3.Size = New System.Drawing.Size(62, 25)
        Me.BandSpeed3.TabIndex = 3
        Me.BandSpeed3.Text = "500 Hz"
        'BandSpeed4
        Me.BandSpeed4.Location = New System.Drawing.Point(265, 4)
        Me.BandSpeed4.Name = "BandSpeed4"
        Me.BandSpeed4.Size = New System.Drawing.Size(69, 25)
        Me.BandSpeed4.TabIndex = 4
        Me.BandSpeed4.Text = "1 kHz"
        'CustomBandGroupBox
        Me.CustomBandGroupBox.Panel.Controls.Add(Me.CustomMhzLabel)
        Me.CustomBandGroupBox.Panel.Controls.Add(Me.CustBandMhz)
        Me.CustomBandGroupBox.Panel.Controls.Add(Me.CustomKhzStartLabel)
        Me.CustomBandGroupBox.Panel.Controls.Add(Me.CustBandKhzStart)
        Me.CustomBandGroupBox.Panel.Controls.Add(Me.CustomKhzStopLabel)
        Me.CustomBandGroupBox.Panel.Controls.Add(Me.CustBandKhzStop)
        Me.CustomBandGroupBox.Enabled = False
        Me.CustomBandGroupBox.Location = New System.Drawing.Point(769, 200)
        Me.CustomBandGroupBox.Name = "CustomBandGroupBox"
        Me.CustomBandGroupBox.Size = New System.Drawing.Size(260, 120)
        Me.CustomBandGroupBox.TabIndex = 4
        Me.CustomBandGroupBox.ValuesPrimary.Heading = "Custom band"
        'CustomMhzLabel
        Me.CustomMhzLabel.Location = New System.Drawing.Point(4, 4)
        Me.CustomMhzLabel.Name = "CustomMhzLabel"
        Me.CustomMhzLabel.Size = New System.Drawing.Size(31, 20)
        Me.CustomMhzLabel.TabIndex = 0
        Me.CustomMhzLabel.Text = "MHz"
        'CustBandMhz
        Me.CustBandMhz.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.CustBandMhzDown, Me.CustBandMhzUp, Me.CustBandMhzGrab})
        Me.CustBandMhz.Location = New System.Drawing.Point(82, 4)
        Me.CustBandMhz.Name = "CustBandMhz"
        Me.CustBandMhz.Size = New System.Drawing.Size(170, 24)
        Me.CustBandMhz.TabIndex = 1
        'CustomKhzStartLabel
        Me.CustomKhzStartLabel.Location = New System.Drawing.Point(4, 33)
        Me.CustomKhzStartLabel.Name = "CustomKhzStartLabel"
        Me.CustomKhzStartLabel.Size = New System.Drawing.Size(73, 20)
        Me.CustomKhzStartLabel.TabIndex = 2
        Me.CustomKhzStartLabel.Text = "Start kHz"
        'CustBandKhzStart
        Me.CustBandKhzStart.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.CustBandKhzStartDown, Me.CustBandKhzStartUp, Me.CustBandKhzStartGrab})
        Me.CustBandKhzStart.Location = New System.Drawing.Point(82, 33)
        Me.CustBandKhzStart.Name = "CustBandKhzStart"
        Me.CustBandKhzStart.Size = New System.Drawing.Size(170, 24)
        Me.CustBandKhzStart.TabIndex = 3
        'CustomKhzStopLabel
        Me.CustomKhzStopLabel.Location = New System.Drawing.Point(4, 62)
        Me.CustomKhzStopLabel.Name = "CustomKhzStopLabel"
        Me.CustomKhzStopLabel.Size = New System.Drawing.Size(66, 20)
        Me.CustomKhzStopLabel.TabIndex = 4
        Me.CustomKhzStopLabel.Text = "Stop kHz"
        'CustBandKhzStop
        Me.CustBandKhzStop.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.CustBandKhzStopDown, Me.CustBandKhzStopUp, Me.CustBandKhzStopGrab})
        Me.CustBandKhzStop.Location = New System.Drawing.Point(82, 62)
        Me.CustBandKhzStop.Name = "CustBandKhzStop"
        Me.CustBandKhzStop.Size = New System.Drawing.Size(170, 24)
        Me.CustBandKhzStop.TabIndex = 5
        'ScanApparenceGroupBox
        Me.ScanApparenceGroupBox.Panel.Controls.Add(Me.FastScanButton)
        Me.ScanApparenceGroupBox.Panel.Controls.Add(Me.BlindScanButton)
        Me.ScanApparenceGroupBox.Location = New System.Drawing.Point(1034, 200)
        Me.ScanApparenceGroupBox.Name = "ScanApparenceGroupBox"
        Me.ScanApparenceGroupBox.Size = New System.Drawing.Size(120, 63)
        Me.ScanApparenceGroupBox.TabIndex = 5
        Me.ScanApparenceGroupBox.ValuesPrimary.Heading = "Scan look"
        'FastScanButton
        Me.FastScanButton.Location = New System.Drawing.Point(4, 4)
        Me.FastScanButton.Name = "FastScanButton"
        Me.FastScanButton.Size = New System.Drawing.Size(48, 25)
        Me.FastScanButton.TabIndex = 0
        Me.FastScanButton.Text = "Fast"
        'BlindScanButton
        Me.BlindScanButton.Location = New System.Drawing.Point(57, 4)
        Me.BlindScanButton.Name = "BlindScanButton"
        Me.BlindScanButton.Size = New System.Drawing.Size(55, 25)
        Me.BlindScanButton.TabIndex = 1
        Me.BlindScanButton.Text = "Blind"
        'RxScanGroupBox
        Me.RxScanGroupBox.Panel.Controls.Add(Me.ScanA)
        Me.RxScanGroupBox.Panel.Controls.Add(Me.ScanB)
        Me.RxScanGroupBox.Panel.Controls.Add(Me.AfollowB)
        Me.RxScanGroupBox.Location = New System.Drawing.Point(1034, 268)
        Me.RxScanGroupBox.Name = "RxScanGroupBox"
        Me.RxScanGroupBox.Size = New System.Drawing.Size(127, 93)
        Me.RxScanGroupBox.TabIndex = 6
        Me.RxScanGroupBox.ValuesPrimary.Heading = "Scan VFO"
        'ScanA
        Me.ScanA.Location = New System.Drawing.Point(4, 4)
        Me.ScanA.Name = "ScanA"
        Me.ScanA.Size = New System.Drawing.Size(55, 25)
        Me.ScanA.TabIndex = 0
        Me.ScanA.Text = "VFO A"
        'ScanB
        Me.ScanB.Location = New System.Drawing.Point(64, 4)
        Me.ScanB.Name = "ScanB"
        Me.ScanB.Size = New System.Drawing.Size(55, 25)
        Me.ScanB.TabIndex = 1
        Me.ScanB.Text = "VFO B"
        'AfollowB
        Me.AfollowB.Location = New System.Drawing.Point(4, 34)
        Me.AfollowB.Name = "AfollowB"
        Me.AfollowB.Size = New System.Drawing.Size(104, 25)
        Me.AfollowB.TabIndex = 2
        Me.AfollowB.Text = "Iso A/B band"
        'SelectedFreqGroupBox
        Me.SelectedFreqGroupBox.Controls.Add(Me.Label11)
        Me.SelectedFreqGroupBox.Controls.Add(Me.BandSelLabel)
        Me.SelectedFreqGroupBox.Controls.Add(Me.Label12)
        Me.SelectedFreqGroupBox.Controls.Add(Me.Band2SelLabel)
        Me.SelectedFreqGroupBox.Controls.Add(Me.Label13)
        Me.SelectedFreqGroupBox.Controls.Add(Me.KhzSelLabel)
        Me.SelectedFreqGroupBox.Controls.Add(Me.TrackEnableRadioButton)
        Me.SelectedFreqGroupBox.Controls.Add(Me.TrackMainRadioButton)
        Me.SelectedFreqGroupBox.Controls.Add(Me.TrackSubRadioButton)
        Me.SelectedFreqGroupBox.Controls.Add(Me.CopyAtoBbutton)
        Me.SelectedFreqGroupBox.Controls.Add(Me.CopyBtoAButton)
        Me.SelectedFreqGroupBox.Location = New System.Drawing.Point(769, 325)
        Me.SelectedFreqGroupBox.Name = "SelectedFreqGroupBox"
        Me.SelectedFreqGroupBox.Size = New System.Drawing.Size(203, 199)
        Me.SelectedFreqGroupBox.TabIndex = 7
        Me.SelectedFreqGroupBox.Text = "Selected"
        'Label11
        Me.Label11.Location = New System.Drawing.Point(6, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 20)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Band A"
        'BandSelLabel
        Me.BandSelLabel.Location = New System.Drawing.Point(71, 18)
        Me.BandSelLabel.Name = "BandSelLabel"
        Me.BandSelLabel.Size = New System.Drawing.Size(60, 20)
        Me.BandSelLabel.TabIndex = 1
        Me.BandSelLabel.Text = "14 MHz"
        'Label12
        Me.Label12.Location = New System.Drawing.Point(6, 43)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 20)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Band B"
        'Band2SelLabel
        Me.Band2SelLabel.Location = New System.Drawing.Point(71, 43)
        Me.Band2SelLabel.Name = "Band2SelLabel"
        Me.Band2SelLabel.Size = New System.Drawing.Size(60, 20)
        Me.Band2SelLabel.TabIndex = 3
        Me.Band2SelLabel.Text = "14 MHz"
        'Label13
        Me.Label13.Location = New System.Drawing.Point(6, 68)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 20)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "kHz"
        'KhzSelLabel
        Me.KhzSelLabel.Location = New System.Drawing.Point(71, 68)
        Me.KhzSelLabel.Name = "KhzSelLabel"
        Me.KhzSelLabel.Size = New System.Drawing.Size(60, 20)
        Me.KhzSelLabel.TabIndex = 5
        Me.KhzSelLabel.Text = "0"
        'TrackEnableRadioButton
        Me.TrackEnableRadioButton.Location = New System.Drawing.Point(6, 93)
        Me.TrackEnableRadioButton.Name = "TrackEnableRadioButton"
        Me.TrackEnableRadioButton.Size = New System.Drawing.Size(118, 25)
        Me.TrackEnableRadioButton.TabIndex = 6
        Me.TrackEnableRadioButton.Text = "Track by mouse"
        'TrackMainRadioButton
        Me.TrackMainRadioButton.Location = New System.Drawing.Point(6, 123)
        Me.TrackMainRadioButton.Name = "TrackMainRadioButton"
        Me.TrackMainRadioButton.Size = New System.Drawing.Size(58, 22)
        Me.TrackMainRadioButton.TabIndex = 7
        Me.TrackMainRadioButton.Text = "Main"
        'TrackSubRadioButton
        Me.TrackSubRadioButton.Location = New System.Drawing.Point(69, 123)
        Me.TrackSubRadioButton.Name = "TrackSubRadioButton"
        Me.TrackSubRadioButton.Size = New System.Drawing.Size(51, 22)
        Me.TrackSubRadioButton.TabIndex = 8
        Me.TrackSubRadioButton.Text = "Sub"
        'CopyAtoBbutton
        Me.CopyAtoBbutton.Location = New System.Drawing.Point(6, 150)
        Me.CopyAtoBbutton.Name = "CopyAtoBbutton"
        Me.CopyAtoBbutton.Size = New System.Drawing.Size(90, 25)
        Me.CopyAtoBbutton.TabIndex = 9
        Me.CopyAtoBbutton.Text = "Copy A > B"
        'CopyBtoAButton
        Me.CopyBtoAButton.Location = New System.Drawing.Point(101, 150)
        Me.CopyBtoAButton.Name = "CopyBtoAButton"
        Me.CopyBtoAButton.Size = New System.Drawing.Size(90, 25)
        Me.CopyBtoAButton.TabIndex = 10
        Me.CopyBtoAButton.Text = "Copy B > A"
        'PanoramicMemoriesGroup
        Me.PanoramicMemoriesGroup.Panel.Controls.Add(Me.OnFlyStoreButton1)
        Me.PanoramicMemoriesGroup.Panel.Controls.Add(Me.OnFlyStoreButton2)
        Me.PanoramicMemoriesGroup.Panel.Controls.Add(Me.OnFlyStoreButton3)
        Me.PanoramicMemoriesGroup.Panel.Controls.Add(Me.OnFlyStoreButton4)
        Me.PanoramicMemoriesGroup.Panel.Controls.Add(Me.OnFlyLoadButton0)
        Me.PanoramicMemoriesGroup.Panel.Controls.Add(Me.OnFlyLoadButton1)
        Me.PanoramicMemoriesGroup.Panel.Controls.Add(Me.OnFlyLoadButton2)
        Me.PanoramicMemoriesGroup.Panel.Controls.Add(Me.OnFlyLoadButton3)
        Me.PanoramicMemoriesGroup.Panel.Controls.Add(Me.OnFlyLoadButton4)
        Me.PanoramicMemoriesGroup.Panel.Controls.Add(Me.LoadVfoLabel)
        Me.PanoramicMemoriesGroup.Location = New System.Drawing.Point(4, 409)
        Me.PanoramicMemoriesGroup.Name = "PanoramicMemoriesGroup"
        Me.PanoramicMemoriesGroup.Size = New System.Drawing.Size(335, 118)
        Me.PanoramicMemoriesGroup.TabIndex = 8
        Me.PanoramicMemoriesGroup.ValuesPrimary.Heading = "Quick memories"
        'OnFlyStoreButton1
        Me.OnFlyStoreButton1.Location = New System.Drawing.Point(4, 4)
        Me.OnFlyStoreButton1.Name = "OnFlyStoreButton1"
        Me.OnFlyStoreButton1.Size = New System.Drawing.Size(69, 25)
        Me.OnFlyStoreButton1.TabIndex = 0
        Me.OnFlyStoreButton1.Text = "Store 1"
        'OnFlyStoreButton2
        Me.OnFlyStoreButton2.Location = New System.Drawing.Point(78, 4)
        Me.OnFlyStoreButton2.Name = "OnFlyStoreButton2"
        Me.OnFlyStoreButton2.Size = New System.Drawing.Size(69, 25)
        Me.OnFlyStoreButton2.TabIndex = 1
        Me.OnFlyStoreButton2.Text = "Store 2"
        'OnFlyStoreButton3
        Me.OnFlyStoreButton3.Location = New System.Drawing.Point(152, 4)
        Me.OnFlyStoreButton3.Name = "OnFlyStoreButton3"
        Me.OnFlyStoreButton3.Size = New System.Drawing.Size(69, 25)
        Me.OnFlyStoreButton3.TabIndex = 2
        Me.OnFlyStoreButton3.Text = "Store 3"
        'OnFlyStoreButton4
        Me.OnFlyStoreButton4.Location = New System.Drawing.Point(226, 4)
        Me.OnFlyStoreButton4.Name = "OnFlyStoreButton4"
        Me.OnFlyStoreButton4.Size = New System.Drawing.Size(69, 25)
        Me.OnFlyStoreButton4.TabIndex = 3
        Me.OnFlyStoreButton4.Text = "Store 4"
        'OnFlyLoadButton0
        Me.OnFlyLoadButton0.Location = New System.Drawing.Point(4, 34)
        Me.OnFlyLoadButton0.Name = "OnFlyLoadButton0"
        Me.OnFlyLoadButton0.Size = New System.Drawing.Size(55, 25)
        Me.OnFlyLoadButton0.TabIndex = 4
        Me.OnFlyLoadButton0.Text = "Start"
        'OnFlyLoadButton1
        Me.OnFlyLoadButton1.Location = New System.Drawing.Point(64, 34)
        Me.OnFlyLoadButton1.Name = "OnFlyLoadButton1"
        Me.OnFlyLoadButton1.Size = New System.Drawing.Size(62, 25)
        Me.OnFlyLoadButton1.TabIndex = 5
        Me.OnFlyLoadButton1.Text = "Load 1"
        'OnFlyLoadButton2
        Me.OnFlyLoadButton2.Location = New System.Drawing.Point(131, 34)
        Me.OnFlyLoadButton2.Name = "OnFlyLoadButton2"
        Me.OnFlyLoadButton2.Size = New System.Drawing.Size(62, 25)
        Me.OnFlyLoadButton2.TabIndex = 6
        Me.OnFlyLoadButton2.Text = "Load 2"
        'OnFlyLoadButton3
        Me.OnFlyLoadButton3.Location = New System.Drawing.Point(198, 34)
        Me.OnFlyLoadButton3.Name = "OnFlyLoadButton3"
        Me.OnFlyLoadButton3.Size = New System.Drawing.Size(62, 25)
        Me.OnFlyLoadButton3.TabIndex = 7
        Me.OnFlyLoadButton3.Text = "Load 3"
        'OnFlyLoadButton4
        Me.OnFlyLoadButton4.Location = New System.Drawing.Point(265, 34)
        Me.OnFlyLoadButton4.Name = "OnFlyLoadButton4"
        Me.OnFlyLoadButton4.Size = New System.Drawing.Size(62, 25)
        Me.OnFlyLoadButton4.TabIndex = 8
        Me.OnFlyLoadButton4.Text = "Load 4"
        'LoadVfoLabel
        Me.LoadVfoLabel.Location = New System.Drawing.Point(4, 64)
        Me.LoadVfoLabel.Name = "LoadVfoLabel"
        Me.LoadVfoLabel.Size = New System.Drawing.Size(73, 20)
        Me.LoadVfoLabel.TabIndex = 9
        Me.LoadVfoLabel.Text = "00.000.00"
        'GeneralTabPage
        Me.GeneralTabPage.Controls.Add(Me.KryptonPanel5)
        Me.GeneralTabPage.Name = "GeneralTabPage"
        Me.GeneralTabPage.TabIndex = 6
        Me.GeneralTabPage.Text = "General"
        'KryptonPanel5
        Me.KryptonPanel5.Controls.Add(Me.QuitGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.DimGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.BeepLvlGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.TuningStepGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.TuneIndicatorGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.MaxOutPwrGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.TunerMaxPwrGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.AntennaLogicGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.TimeOutGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.RtxDigSmetrGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.HeadPhonesGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.DMUGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.DmuColorGroupBox)
        Me.KryptonPanel5.Controls.Add(Me.RtMeterSwitchGroup)
        Me.KryptonPanel5.AutoScroll = True
        Me.KryptonPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel5.Name = "KryptonPanel5"
        Me.KryptonPanel5.TabIndex = 0
        'QuitGroupBox
        Me.QuitGroupBox.Panel.Controls.Add(Me.OffButton2)
        Me.QuitGroupBox.Panel.Controls.Add(Me.ExitButton)
        Me.QuitGroupBox.Location = New System.Drawing.Point(4, 4)
        Me.QuitGroupBox.Name = "QuitGroupBox"
        Me.QuitGroupBox.Size = New System.Drawing.Size(148, 63)
        Me.QuitGroupBox.TabIndex = 0
        Me.QuitGroupBox.ValuesPrimary.Heading = "Power / exit"
        'OffButton2
        Me.OffButton2.Location = New System.Drawing.Point(4, 4)
        Me.OffButton2.Name = "OffButton2"
        Me.OffButton2.Size = New System.Drawing.Size(83, 25)
        Me.OffButton2.TabIndex = 0
        Me.OffButton2.Text = "Power off"
        'ExitButton
        Me.ExitButton.Location = New System.Drawing.Point(92, 4)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(48, 25)
        Me.ExitButton.TabIndex = 1
        Me.ExitButton.Text = "Exit"
        'DimGroupBox
        Me.DimGroupBox.Panel.Controls.Add(Me.DimButton)
        Me.DimGroupBox.Panel.Controls.Add(Me.DimLabel1)
        Me.DimGroupBox.Panel.Controls.Add(Me.DimDispTrackBar)
        Me.DimGroupBox.Panel.Controls.Add(Me.DisplayLvlLabel)
        Me.DimGroupBox.Panel.Controls.Add(Me.DimLabel2)
        Me.DimGroupBox.Panel.Controls.Add(Me.DimMeterTrackBar)
        Me.DimGroupBox.Panel.Controls.Add(Me.MeterLvlLabel)
        Me.DimGroupBox.Location = New System.Drawing.Point(157, 4)
        Me.DimGroupBox.Name = "DimGroupBox"
        Me.DimGroupBox.Size = New System.Drawing.Size(301, 137)
        Me.DimGroupBox.TabIndex = 1
        Me.DimGroupBox.ValuesPrimary.Heading = "Dimmer"
        'DimButton
        Me.DimButton.Location = New System.Drawing.Point(4, 4)
        Me.DimButton.Name = "DimButton"
        Me.DimButton.Size = New System.Drawing.Size(44, 25)
        Me.DimButton.TabIndex = 0
        Me.DimButton.Text = "DIM"
        'DimLabel1
        Me.DimLabel1.Location = New System.Drawing.Point(4, 34)
        Me.DimLabel1.Name = "DimLabel1"
        Me.DimLabel1.Size = New System.Drawing.Size(59, 20)
        Me.DimLabel1.TabIndex = 1
        Me.DimLabel1.Text = "Display"
        'DimDispTrackBar
        Me.DimDispTrackBar.Location = New System.Drawing.Point(68, 34)
        Me.DimDispTrackBar.Maximum = 7
        Me.DimDispTrackBar.Name = "DimDispTrackBar"
        Me.DimDispTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.DimDispTrackBar.TabIndex = 2
        'DisplayLvlLabel
        Me.DisplayLvlLabel.Location = New System.Drawing.Point(273, 34)
        Me.DisplayLvlLabel.Name = "DisplayLvlLabel"
        Me.DisplayLvlLabel.Size = New System.Drawing.Size(20, 20)
        Me.DisplayLvlLabel.TabIndex = 3
        Me.DisplayLvlLabel.Text = "0"
        'DimLabel2
        Me.DimLabel2.Location = New System.Drawing.Point(4, 71)
        Me.DimLabel2.Name = "DimLabel2"
        Me.DimLabel2.Size = New System.Drawing.Size(45, 20)
        Me.DimLabel2.TabIndex = 4
        Me.DimLabel2.Text = "Meter"
        'DimMeterTrackBar
        Me.DimMeterTrackBar.Location = New System.Drawing.Point(68, 71)
        Me.DimMeterTrackBar.Maximum = 15
        Me.DimMeterTrackBar.Name = "DimMeterTrackBar"
        Me.DimMeterTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.DimMeterTrackBar.TabIndex = 5
        'MeterLvlLabel
        Me.MeterLvlLabel.Location = New System.Drawing.Point(273, 71)
        Me.MeterLvlLabel.Name = "MeterLvlLabel"
        Me.MeterLvlLabel.Size = New System.Drawing.Size(20, 20)
        Me.MeterLvlLabel.TabIndex = 6
        Me.MeterLvlLabel.Text = "0"
        'BeepLvlGroupBox
        Me.BeepLvlGroupBox.Panel.Controls.Add(Me.BeepLvlLbl)
        Me.BeepLvlGroupBox.Panel.Controls.Add(Me.BeepLevelTrackBar)
        Me.BeepLvlGroupBox.Panel.Controls.Add(Me.BeepLvlLabel)
        Me.BeepLvlGroupBox.Location = New System.Drawing.Point(463, 4)
        Me.BeepLvlGroupBox.Name = "BeepLvlGroupBox"
        Me.BeepLvlGroupBox.Size = New System.Drawing.Size(280, 70)
        Me.BeepLvlGroupBox.TabIndex = 2
        Me.BeepLvlGroupBox.ValuesPrimary.Heading = "Beep level"
        'BeepLvlLbl
        Me.BeepLvlLbl.Location = New System.Drawing.Point(4, 4)
        Me.BeepLvlLbl.Name = "BeepLvlLbl"
        Me.BeepLvlLbl.Size = New System.Drawing.Size(38, 20)
        Me.BeepLvlLbl.TabIndex = 0
        Me.BeepLvlLbl.Text = "Beep"
        'BeepLevelTrackBar
        Me.BeepLevelTrackBar.Location = New System.Drawing.Point(47, 4)
        Me.BeepLevelTrackBar.Maximum = 255
        Me.BeepLevelTrackBar.Name = "BeepLevelTrackBar"
        Me.BeepLevelTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.BeepLevelTrackBar.TabIndex = 1
        'BeepLvlLabel
        Me.BeepLvlLabel.Location = New System.Drawing.Point(252, 4)
        Me.BeepLvlLabel.Name = "BeepLvlLabel"
        Me.BeepLvlLabel.Size = New System.Drawing.Size(20, 20)
        Me.BeepLvlLabel.TabIndex = 2
        Me.BeepLvlLabel.Text = "0"
        'TuningStepGroupBox
        Me.TuningStepGroupBox.Panel.Controls.Add(Me.DialStep0)
        Me.TuningStepGroupBox.Panel.Controls.Add(Me.DialStep1)
        Me.TuningStepGroupBox.Panel.Controls.Add(Me.DialStep2)
        Me.TuningStepGroupBox.Location = New System.Drawing.Point(748, 4)
        Me.TuningStepGroupBox.Name = "TuningStepGroupBox"
        Me.TuningStepGroupBox.Size = New System.Drawing.Size(173, 63)
        Me.TuningStepGroupBox.TabIndex = 3
        Me.TuningStepGroupBox.ValuesPrimary.Heading = "Dial step"
        'DialStep0
        Me.DialStep0.Location = New System.Drawing.Point(4, 4)
        Me.DialStep0.Name = "DialStep0"
        Me.DialStep0.Size = New System.Drawing.Size(48, 25)
        Me.DialStep0.TabIndex = 0
        Me.DialStep0.Text = "1 Hz"
        'DialStep1
        Me.DialStep1.Location = New System.Drawing.Point(57, 4)
        Me.DialStep1.Name = "DialStep1"
        Me.DialStep1.Size = New System.Drawing.Size(48, 25)
        Me.DialStep1.TabIndex = 1
        Me.DialStep1.Text = "5 Hz"
        'DialStep2
        Me.DialStep2.Location = New System.Drawing.Point(110, 4)
        Me.DialStep2.Name = "DialStep2"
        Me.DialStep2.Size = New System.Drawing.Size(55, 25)
        Me.DialStep2.TabIndex = 2
        Me.DialStep2.Text = "10 Hz"
        'TuneIndicatorGroupBox
        Me.TuneIndicatorGroupBox.Panel.Controls.Add(Me.TuneIndicator0)
        Me.TuneIndicatorGroupBox.Panel.Controls.Add(Me.TuneIndicator1)
        Me.TuneIndicatorGroupBox.Panel.Controls.Add(Me.TuneIndicator2)
        Me.TuneIndicatorGroupBox.Location = New System.Drawing.Point(926, 4)
        Me.TuneIndicatorGroupBox.Name = "TuneIndicatorGroupBox"
        Me.TuneIndicatorGroupBox.Size = New System.Drawing.Size(243, 63)
        Me.TuneIndicatorGroupBox.TabIndex = 4
        Me.TuneIndicatorGroupBox.ValuesPrimary.Heading = "Tuning indicator"
        'TuneIndicator0
        Me.TuneIndicator0.Location = New System.Drawing.Point(4, 4)
        Me.TuneIndicator0.Name = "TuneIndicator0"
        Me.TuneIndicator0.Size = New System.Drawing.Size(48, 25)
        Me.TuneIndicator0.TabIndex = 0
        Me.TuneIndicator0.Text = "CLAR"
        'TuneIndicator1
        Me.TuneIndicator1.Location = New System.Drawing.Point(57, 4)
        Me.TuneIndicator1.Name = "TuneIndicator1"
        Me.TuneIndicator1.Size = New System.Drawing.Size(69, 25)
        Me.TuneIndicator1.TabIndex = 1
        Me.TuneIndicator1.Text = "CW tune"
        'TuneIndicator2
        Me.TuneIndicator2.Location = New System.Drawing.Point(131, 4)
        Me.TuneIndicator2.Name = "TuneIndicator2"
        Me.TuneIndicator2.Size = New System.Drawing.Size(104, 25)
        Me.TuneIndicator2.TabIndex = 2
        Me.TuneIndicator2.Text = "VRF / u-tune"
        'MaxOutPwrGroupBox
        Me.MaxOutPwrGroupBox.Panel.Controls.Add(Me.PowerButton1)
        Me.MaxOutPwrGroupBox.Panel.Controls.Add(Me.PowerButton2)
        Me.MaxOutPwrGroupBox.Panel.Controls.Add(Me.PowerButton3)
        Me.MaxOutPwrGroupBox.Panel.Controls.Add(Me.PowerButton4)
        Me.MaxOutPwrGroupBox.Location = New System.Drawing.Point(748, 72)
        Me.MaxOutPwrGroupBox.Name = "MaxOutPwrGroupBox"
        Me.MaxOutPwrGroupBox.Size = New System.Drawing.Size(317, 63)
        Me.MaxOutPwrGroupBox.TabIndex = 5
        Me.MaxOutPwrGroupBox.ValuesPrimary.Heading = "Max output power"
        'PowerButton1
        Me.PowerButton1.Location = New System.Drawing.Point(4, 4)
        Me.PowerButton1.Name = "PowerButton1"
        Me.PowerButton1.Size = New System.Drawing.Size(69, 25)
        Me.PowerButton1.TabIndex = 0
        Me.PowerButton1.Text = "20 Watt"
        'PowerButton2
        Me.PowerButton2.Location = New System.Drawing.Point(78, 4)
        Me.PowerButton2.Name = "PowerButton2"
        Me.PowerButton2.Size = New System.Drawing.Size(69, 25)
        Me.PowerButton2.TabIndex = 1
        Me.PowerButton2.Text = "50 Watt"
        'PowerButton3
        Me.PowerButton3.Location = New System.Drawing.Point(152, 4)
        Me.PowerButton3.Name = "PowerButton3"
        Me.PowerButton3.Size = New System.Drawing.Size(76, 25)
        Me.PowerButton3.TabIndex = 2
        Me.PowerButton3.Text = "100 Watt"
        'PowerButton4
        Me.PowerButton4.Location = New System.Drawing.Point(233, 4)
        Me.PowerButton4.Name = "PowerButton4"
        Me.PowerButton4.Size = New System.Drawing.Size(76, 25)
        Me.PowerButton4.TabIndex = 3
        Me.PowerButton4.Text = "200 Watt"
        'TunerMaxPwrGroupBox
        Me.TunerMaxPwrGroupBox.Panel.Controls.Add(Me.TunerButton1)
        Me.TunerMaxPwrGroupBox.Panel.Controls.Add(Me.TunerButton2)
        Me.TunerMaxPwrGroupBox.Panel.Controls.Add(Me.TunerButton3)
        Me.TunerMaxPwrGroupBox.Panel.Controls.Add(Me.TunerButton4)
        Me.TunerMaxPwrGroupBox.Location = New System.Drawing.Point(463, 140)
        Me.TunerMaxPwrGroupBox.Name = "TunerMaxPwrGroupBox"
        Me.TunerMaxPwrGroupBox.Size = New System.Drawing.Size(317, 63)
        Me.TunerMaxPwrGroupBox.TabIndex = 6
        Me.TunerMaxPwrGroupBox.ValuesPrimary.Heading = "Tuner drive power"
        'TunerButton1
        Me.TunerButton1.Location = New System.Drawing.Point(4, 4)
        Me.TunerButton1.Name = "TunerButton1"
        Me.TunerButton1.Size = New System.Drawing.Size(69, 25)
        Me.TunerButton1.TabIndex = 0
        Me.TunerButton1.Text = "20 Watt"
        'TunerButton2
        Me.TunerButton2.Location = New System.Drawing.Point(78, 4)
        Me.TunerButton2.Name = "TunerButton2"
        Me.TunerButton2.Size = New System.Drawing.Size(69, 25)
        Me.TunerButton2.TabIndex = 1
        Me.TunerButton2.Text = "50 Watt"
        'TunerButton3
        Me.TunerButton3.Location = New System.Drawing.Point(152, 4)
        Me.TunerButton3.Name = "TunerButton3"
        Me.TunerButton3.Size = New System.Drawing.Size(76, 25)
        Me.TunerButton3.TabIndex = 2
        Me.TunerButton3.Text = "100 Watt"
        'TunerButton4
        Me.TunerButton4.Location = New System.Drawing.Point(233, 4)
        Me.TunerButton4.Name = "TunerButton4"
        Me.TunerButton4.Size = New System.Drawing.Size(76, 25)
        Me.TunerButton4.TabIndex = 3
        Me.TunerButton4.Text = "200 Watt"
        'AntennaLogicGroupBox
        Me.AntennaLogicGroupBox.Panel.Controls.Add(Me.AntLogic0)
        Me.AntennaLogicGroupBox.Panel.Controls.Add(Me.AntLogic1)
        Me.AntennaLogicGroupBox.Location = New System.Drawing.Point(4, 72)
        Me.AntennaLogicGroupBox.Name = "AntennaLogicGroupBox"
        Me.AntennaLogicGroupBox.Size = New System.Drawing.Size(149, 63)
        Me.AntennaLogicGroupBox.TabIndex = 7
        Me.AntennaLogicGroupBox.ValuesPrimary.Heading = "Antenna selection"
        'AntLogic0
        Me.AntLogic0.Location = New System.Drawing.Point(4, 4)
        Me.AntLogic0.Name = "AntLogic0"
        Me.AntLogic0.Size = New System.Drawing.Size(48, 25)
        Me.AntLogic0.TabIndex = 0
        Me.AntLogic0.Text = "Band"
        'AntLogic1
        Me.AntLogic1.Location = New System.Drawing.Point(57, 4)
        Me.AntLogic1.Name = "AntLogic1"
        Me.AntLogic1.Size = New System.Drawing.Size(55, 25)
        Me.AntLogic1.TabIndex = 1
        Me.AntLogic1.Text = "Stack"
        'TimeOutGroupBox
        Me.TimeOutGroupBox.Panel.Controls.Add(Me.TimeOutT0)
        Me.TimeOutGroupBox.Panel.Controls.Add(Me.TimeOutT1)
        Me.TimeOutGroupBox.Panel.Controls.Add(Me.TimeOutT2)
        Me.TimeOutGroupBox.Panel.Controls.Add(Me.TimeOutT3)
        Me.TimeOutGroupBox.Panel.Controls.Add(Me.TimeOutT4)
        Me.TimeOutGroupBox.Panel.Controls.Add(Me.TimeOutT5)
        Me.TimeOutGroupBox.Panel.Controls.Add(Me.TimeOutT6)
        Me.TimeOutGroupBox.Location = New System.Drawing.Point(785, 140)
        Me.TimeOutGroupBox.Name = "TimeOutGroupBox"
        Me.TimeOutGroupBox.Size = New System.Drawing.Size(268, 93)
        Me.TimeOutGroupBox.TabIndex = 8
        Me.TimeOutGroupBox.ValuesPrimary.Heading = "TX time-out"
        'TimeOutT0
        Me.TimeOutT0.Location = New System.Drawing.Point(4, 4)
        Me.TimeOutT0.Name = "TimeOutT0"
        Me.TimeOutT0.Size = New System.Drawing.Size(55, 25)
        Me.TimeOutT0.TabIndex = 0
        Me.TimeOutT0.Text = "5 min"
        'TimeOutT1
        Me.TimeOutT1.Location = New System.Drawing.Point(64, 4)
        Me.TimeOutT1.Name = "TimeOutT1"
        Me.TimeOutT1.Size = New System.Drawing.Size(62, 25)
        Me.TimeOutT1.TabIndex = 1
        Me.TimeOutT1.Text = "10 min"
        'TimeOutT2
        Me.TimeOutT2.Location = New System.Drawing.Point(131, 4)
        Me.TimeOutT2.Name = "TimeOutT2"
        Me.TimeOutT2.Size = New System.Drawing.Size(62, 25)
        Me.TimeOutT2.TabIndex = 2
        Me.TimeOutT2.Text = "15 min"
        'TimeOutT3
        Me.TimeOutT3.Location = New System.Drawing.Point(198, 4)
        Me.TimeOutT3.Name = "TimeOutT3"
        Me.TimeOutT3.Size = New System.Drawing.Size(62, 25)
        Me.TimeOutT3.TabIndex = 3
        Me.TimeOutT3.Text = "20 min"
        'TimeOutT4
        Me.TimeOutT4.Location = New System.Drawing.Point(4, 34)
        Me.TimeOutT4.Name = "TimeOutT4"
        Me.TimeOutT4.Size = New System.Drawing.Size(62, 25)
        Me.TimeOutT4.TabIndex = 4
        Me.TimeOutT4.Text = "25 min"
        'TimeOutT5
        Me.TimeOutT5.Location = New System.Drawing.Point(71, 34)
        Me.TimeOutT5.Name = "TimeOutT5"
        Me.TimeOutT5.Size = New System.Drawing.Size(62, 25)
        Me.TimeOutT5.TabIndex = 5
        Me.TimeOutT5.Text = "30 min"
        'TimeOutT6
        Me.TimeOutT6.Location = New System.Drawing.Point(138, 34)
        Me.TimeOutT6.Name = "TimeOutT6"
        Me.TimeOutT6.Size = New System.Drawing.Size(44, 25)
        Me.TimeOutT6.TabIndex = 6
        Me.TimeOutT6.Text = "OFF"
        'RtxDigSmetrGroupBox
        Me.RtxDigSmetrGroupBox.Panel.Controls.Add(Me.RtxSmeterHold0)
        Me.RtxDigSmetrGroupBox.Panel.Controls.Add(Me.RtxSmeterHold1)
        Me.RtxDigSmetrGroupBox.Panel.Controls.Add(Me.RtxSmeterHold2)
        Me.RtxDigSmetrGroupBox.Panel.Controls.Add(Me.RtxSmeterHold3)
        Me.RtxDigSmetrGroupBox.Location = New System.Drawing.Point(4, 146)
        Me.RtxDigSmetrGroupBox.Name = "RtxDigSmetrGroupBox"
        Me.RtxDigSmetrGroupBox.Size = New System.Drawing.Size(214, 63)
        Me.RtxDigSmetrGroupBox.TabIndex = 9
        Me.RtxDigSmetrGroupBox.ValuesPrimary.Heading = "S-meter peak hold"
        'RtxSmeterHold0
        Me.RtxSmeterHold0.Location = New System.Drawing.Point(4, 4)
        Me.RtxSmeterHold0.Name = "RtxSmeterHold0"
        Me.RtxSmeterHold0.Size = New System.Drawing.Size(44, 25)
        Me.RtxSmeterHold0.TabIndex = 0
        Me.RtxSmeterHold0.Text = "OFF"
        'RtxSmeterHold1
        Me.RtxSmeterHold1.Location = New System.Drawing.Point(53, 4)
        Me.RtxSmeterHold1.Name = "RtxSmeterHold1"
        Me.RtxSmeterHold1.Size = New System.Drawing.Size(55, 25)
        Me.RtxSmeterHold1.TabIndex = 1
        Me.RtxSmeterHold1.Text = "0.5 s"
        'RtxSmeterHold2
        Me.RtxSmeterHold2.Location = New System.Drawing.Point(113, 4)
        Me.RtxSmeterHold2.Name = "RtxSmeterHold2"
        Me.RtxSmeterHold2.Size = New System.Drawing.Size(44, 25)
        Me.RtxSmeterHold2.TabIndex = 2
        Me.RtxSmeterHold2.Text = "1 s"
        'RtxSmeterHold3
        Me.RtxSmeterHold3.Location = New System.Drawing.Point(162, 4)
        Me.RtxSmeterHold3.Name = "RtxSmeterHold3"
        Me.RtxSmeterHold3.Size = New System.Drawing.Size(44, 25)
        Me.RtxSmeterHold3.TabIndex = 3
        Me.RtxSmeterHold3.Text = "2 s"
        'HeadPhonesGroupBox
        Me.HeadPhonesGroupBox.Panel.Controls.Add(Me.HeadphoneButton0)
        Me.HeadPhonesGroupBox.Panel.Controls.Add(Me.HeadphoneButton1)
        Me.HeadPhonesGroupBox.Panel.Controls.Add(Me.HeadphoneButton2)
        Me.HeadPhonesGroupBox.Location = New System.Drawing.Point(223, 208)
        Me.HeadPhonesGroupBox.Name = "HeadPhonesGroupBox"
        Me.HeadPhonesGroupBox.Size = New System.Drawing.Size(264, 63)
        Me.HeadPhonesGroupBox.TabIndex = 10
        Me.HeadPhonesGroupBox.ValuesPrimary.Heading = "Headphones"
        'HeadphoneButton0
        Me.HeadphoneButton0.Location = New System.Drawing.Point(4, 4)
        Me.HeadphoneButton0.Name = "HeadphoneButton0"
        Me.HeadphoneButton0.Size = New System.Drawing.Size(76, 25)
        Me.HeadphoneButton0.TabIndex = 0
        Me.HeadphoneButton0.Text = "Separate"
        'HeadphoneButton1
        Me.HeadphoneButton1.Location = New System.Drawing.Point(85, 4)
        Me.HeadphoneButton1.Name = "HeadphoneButton1"
        Me.HeadphoneButton1.Size = New System.Drawing.Size(83, 25)
        Me.HeadphoneButton1.TabIndex = 1
        Me.HeadphoneButton1.Text = "Combine 1"
        'HeadphoneButton2
        Me.HeadphoneButton2.Location = New System.Drawing.Point(173, 4)
        Me.HeadphoneButton2.Name = "HeadphoneButton2"
        Me.HeadphoneButton2.Size = New System.Drawing.Size(83, 25)
        Me.HeadphoneButton2.TabIndex = 2
        Me.HeadphoneButton2.Text = "Combine 2"
        'DMUGroupBox
        Me.DMUGroupBox.Panel.Controls.Add(Me.DmuDisp0)
        Me.DMUGroupBox.Panel.Controls.Add(Me.DmuDisp1)
        Me.DMUGroupBox.Panel.Controls.Add(Me.DmuDisp2)
        Me.DMUGroupBox.Panel.Controls.Add(Me.DmuDisp3)
        Me.DMUGroupBox.Panel.Controls.Add(Me.DmuDisp4)
        Me.DMUGroupBox.Panel.Controls.Add(Me.DmuDisp5)
        Me.DMUGroupBox.Panel.Controls.Add(Me.DmuDisp6)
        Me.DMUGroupBox.Panel.Controls.Add(Me.QmbMarkerButton)
        Me.DMUGroupBox.Location = New System.Drawing.Point(492, 208)
        Me.DMUGroupBox.Name = "DMUGroupBox"
        Me.DMUGroupBox.Size = New System.Drawing.Size(247, 123)
        Me.DMUGroupBox.TabIndex = 11
        Me.DMUGroupBox.ValuesPrimary.Heading = "DMU display"
        'DmuDisp0
        Me.DmuDisp0.Location = New System.Drawing.Point(4, 4)
        Me.DmuDisp0.Name = "DmuDisp0"
        Me.DmuDisp0.Size = New System.Drawing.Size(55, 25)
        Me.DmuDisp0.TabIndex = 0
        Me.DmuDisp0.Text = "DMU 0"
        'DmuDisp1
        Me.DmuDisp1.Location = New System.Drawing.Point(64, 4)
        Me.DmuDisp1.Name = "DmuDisp1"
        Me.DmuDisp1.Size = New System.Drawing.Size(55, 25)
        Me.DmuDisp1.TabIndex = 1
        Me.DmuDisp1.Text = "DMU 1"
        'DmuDisp2
        Me.DmuDisp2.Location = New System.Drawing.Point(124, 4)
        Me.DmuDisp2.Name = "DmuDisp2"
        Me.DmuDisp2.Size = New System.Drawing.Size(55, 25)
        Me.DmuDisp2.TabIndex = 2
        Me.DmuDisp2.Text = "DMU 2"
        'DmuDisp3
        Me.DmuDisp3.Location = New System.Drawing.Point(184, 4)
        Me.DmuDisp3.Name = "DmuDisp3"
        Me.DmuDisp3.Size = New System.Drawing.Size(55, 25)
        Me.DmuDisp3.TabIndex = 3
        Me.DmuDisp3.Text = "DMU 3"
        'DmuDisp4
        Me.DmuDisp4.Location = New System.Drawing.Point(4, 34)
        Me.DmuDisp4.Name = "DmuDisp4"
        Me.DmuDisp4.Size = New System.Drawing.Size(55, 25)
        Me.DmuDisp4.TabIndex = 4
        Me.DmuDisp4.Text = "DMU 4"
        'DmuDisp5
        Me.DmuDisp5.Location = New System.Drawing.Point(64, 34)
        Me.DmuDisp5.Name = "DmuDisp5"
        Me.DmuDisp5.Size = New System.Drawing.Size(55, 25)
        Me.DmuDisp5.TabIndex = 5
        Me.DmuDisp5.Text = "DMU 5"
        'DmuDisp6
        Me.DmuDisp6.Location = New System.Drawing.Point(124, 34)
        Me.DmuDisp6.Name = "DmuDisp6"
        Me.DmuDisp6.Size = New System.Drawing.Size(55, 25)
        Me.DmuDisp6.TabIndex = 6
        Me.DmuDisp6.Text = "DMU 6"
        'QmbMarkerButton
        Me.QmbMarkerButton.Location = New System.Drawing.Point(4, 64)
        Me.QmbMarkerButton.Name = "QmbMarkerButton"
        Me.QmbMarkerButton.Size = New System.Drawing.Size(90, 25)
        Me.QmbMarkerButton.TabIndex = 7
        Me.QmbMarkerButton.Text = "QMB marker"
        'DmuColorGroupBox
        Me.DmuColorGroupBox.Panel.Controls.Add(Me.DmuColor0)
        Me.DmuColorGroupBox.Panel.Controls.Add(Me.DmuColor1)
        Me.DmuColorGroupBox.Panel.Controls.Add(Me.DmuColor2)
        Me.DmuColorGroupBox.Panel.Controls.Add(Me.DmuColor3)
        Me.DmuColorGroupBox.Panel.Controls.Add(Me.DmuColor4)
        Me.DmuColorGroupBox.Location = New System.Drawing.Point(744, 238)
        Me.DmuColorGroupBox.Name = "DmuColorGroupBox"
        Me.DmuColorGroupBox.Size = New System.Drawing.Size(313, 93)
        Me.DmuColorGroupBox.TabIndex = 12
        Me.DmuColorGroupBox.ValuesPrimary.Heading = "Display colour"
        'DmuColor0
        Me.DmuColor0.Location = New System.Drawing.Point(4, 4)
        Me.DmuColor0.Name = "DmuColor0"
        Me.DmuColor0.Size = New System.Drawing.Size(83, 25)
        Me.DmuColor0.TabIndex = 0
        Me.DmuColor0.Text = "Cool blue"
        'DmuColor1
        Me.DmuColor1.Location = New System.Drawing.Point(92, 4)
        Me.DmuColor1.Name = "DmuColor1"
        Me.DmuColor1.Size = New System.Drawing.Size(111, 25)
        Me.DmuColor1.TabIndex = 1
        Me.DmuColor1.Text = "Contrast blue"
        'DmuColor2
        Me.DmuColor2.Location = New System.Drawing.Point(208, 4)
        Me.DmuColor2.Name = "DmuColor2"
        Me.DmuColor2.Size = New System.Drawing.Size(97, 25)
        Me.DmuColor2.TabIndex = 2
        Me.DmuColor2.Text = "Flash white"
        'DmuColor3
        Me.DmuColor3.Location = New System.Drawing.Point(4, 34)
        Me.DmuColor3.Name = "DmuColor3"
        Me.DmuColor3.Size = New System.Drawing.Size(118, 25)
        Me.DmuColor3.TabIndex = 3
        Me.DmuColor3.Text = "Contrast umber"
        'DmuColor4
        Me.DmuColor4.Location = New System.Drawing.Point(127, 34)
        Me.DmuColor4.Name = "DmuColor4"
        Me.DmuColor4.Size = New System.Drawing.Size(55, 25)
        Me.DmuColor4.TabIndex = 4
        Me.DmuColor4.Text = "Umber"
        'RtMeterSwitchGroup
        Me.RtMeterSwitchGroup.Panel.Controls.Add(Me.RtxMeter0)
        Me.RtMeterSwitchGroup.Panel.Controls.Add(Me.RtxMeter1)
        Me.RtMeterSwitchGroup.Panel.Controls.Add(Me.RtxMeter2)
        Me.RtMeterSwitchGroup.Panel.Controls.Add(Me.RtxMeter3)
        Me.RtMeterSwitchGroup.Panel.Controls.Add(Me.RtxMeter4)
        Me.RtMeterSwitchGroup.Panel.Controls.Add(Me.RtxMeter5)
        Me.RtMeterSwitchGroup.Location = New System.Drawing.Point(4, 214)
        Me.RtMeterSwitchGroup.Name = "RtMeterSwitchGroup"
        Me.RtMeterSwitchGroup.Size = New System.Drawing.Size(154, 93)
        Me.RtMeterSwitchGroup.TabIndex = 13
        Me.RtMeterSwitchGroup.ValuesPrimary.Heading = "Meter switch"
        'RtxMeter0
        Me.RtxMeter0.Location = New System.Drawing.Point(4, 4)
        Me.RtxMeter0.Name = "RtxMeter0"
        Me.RtxMeter0.Size = New System.Drawing.Size(44, 25)
        Me.RtxMeter0.TabIndex = 0
        Me.RtxMeter0.Text = "CMP"
        'RtxMeter1
        Me.RtxMeter1.Location = New System.Drawing.Point(53, 4)
        Me.RtxMeter1.Name = "RtxMeter1"
        Me.RtxMeter1.Size = New System.Drawing.Size(44, 25)
        Me.RtxMeter1.TabIndex = 1
        Me.RtxMeter1.Text = "ALC"
        'RtxMeter2
        Me.RtxMeter2.Location = New System.Drawing.Point(102, 4)
        Me.RtxMeter2.Name = "RtxMeter2"
        Me.RtxMeter2.Size = New System.Drawing.Size(44, 25)
        Me.RtxMeter2.TabIndex = 2
        Me.RtxMeter2.Text = "PO"
        'RtxMeter3
        Me.RtxMeter3.Location = New System.Drawing.Point(4, 34)
        Me.RtxMeter3.Name = "RtxMeter3"
        Me.RtxMeter3.Size = New System.Drawing.Size(44, 25)
        Me.RtxMeter3.TabIndex = 3
        Me.RtxMeter3.Text = "SWR"
        'RtxMeter4
        Me.RtxMeter4.Location = New System.Drawing.Point(53, 34)
        Me.RtxMeter4.Name = "RtxMeter4"
        Me.RtxMeter4.Size = New System.Drawing.Size(44, 25)
        Me.RtxMeter4.TabIndex = 4
        Me.RtxMeter4.Text = "ID"
        'RtxMeter5
        Me.RtxMeter5.Location = New System.Drawing.Point(102, 34)
        Me.RtxMeter5.Name = "RtxMeter5"
        Me.RtxMeter5.Size = New System.Drawing.Size(44, 25)
        Me.RtxMeter5.TabIndex = 5
        Me.RtxMeter5.Text = "VDD"
        'DigSetTabPage
        Me.DigSetTabPage.Controls.Add(Me.KryptonPanel6)
        Me.DigSetTabPage.Name = "DigSetTabPage"
        Me.DigSetTabPage.TabIndex = 7
        Me.DigSetTabPage.Text = "Digital"
        'KryptonPanel6
        Me.KryptonPanel6.Controls.Add(Me.DigitalConnectorsGroup)
        Me.KryptonPanel6.Controls.Add(Me.AfskGroup)
        Me.KryptonPanel6.Controls.Add(Me.RttyGroup)
        Me.KryptonPanel6.AutoScroll = True
        Me.KryptonPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel6.Name = "KryptonPanel6"
        Me.KryptonPanel6.TabIndex = 0
        'DigitalConnectorsGroup
        Me.DigitalConnectorsGroup.Panel.Controls.Add(Me.AfskGroupBox)
        Me.DigitalConnectorsGroup.Panel.Controls.Add(Me.BfOutGroupBox)
        Me.DigitalConnectorsGroup.Location = New System.Drawing.Point(4, 4)
        Me.DigitalConnectorsGroup.Name = "DigitalConnectorsGroup"
        Me.DigitalConnectorsGroup.Size = New System.Drawing.Size(291, 213)
        Me.DigitalConnectorsGroup.TabIndex = 0
        Me.DigitalConnectorsGroup.Text = "Connectors"
        'AfskGroupBox
        Me.AfskGroupBox.Panel.Controls.Add(Me.InpLvlLbl)
        Me.AfskGroupBox.Panel.Controls.Add(Me.DataLevelInTrackBar)
        Me.AfskGroupBox.Panel.Controls.Add(Me.DataInLabel)
        Me.AfskGroupBox.Panel.Controls.Add(Me.OuLvlLbl)
        Me.AfskGroupBox.Panel.Controls.Add(Me.DataLevelOutTrackBar)
        Me.AfskGroupBox.Panel.Controls.Add(Me.DataOutLabel)
        Me.AfskGroupBox.Location = New System.Drawing.Point(4, 4)
        Me.AfskGroupBox.Name = "AfskGroupBox"
        Me.AfskGroupBox.Size = New System.Drawing.Size(273, 107)
        Me.AfskGroupBox.TabIndex = 0
        Me.AfskGroupBox.ValuesPrimary.Heading = "Data levels"
        'InpLvlLbl
        Me.InpLvlLbl.Location = New System.Drawing.Point(4, 4)
        Me.InpLvlLbl.Name = "InpLvlLbl"
        Me.InpLvlLbl.Size = New System.Drawing.Size(24, 20)
        Me.InpLvlLbl.TabIndex = 0
        Me.InpLvlLbl.Text = "In"
        'DataLevelInTrackBar
        Me.DataLevelInTrackBar.Location = New System.Drawing.Point(40, 4)
        Me.DataLevelInTrackBar.Maximum = 100
        Me.DataLevelInTrackBar.Name = "DataLevelInTrackBar"
        Me.DataLevelInTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.DataLevelInTrackBar.TabIndex = 1
        'DataInLabel
        Me.DataInLabel.Location = New System.Drawing.Point(245, 4)
        Me.DataInLabel.Name = "DataInLabel"
        Me.DataInLabel.Size = New System.Drawing.Size(20, 20)
        Me.DataInLabel.TabIndex = 2
        Me.DataInLabel.Text = "0"
        'OuLvlLbl
        Me.OuLvlLbl.Location = New System.Drawing.Point(4, 41)
        Me.OuLvlLbl.Name = "OuLvlLbl"
        Me.OuLvlLbl.Size = New System.Drawing.Size(31, 20)
        Me.OuLvlLbl.TabIndex = 3
        Me.OuLvlLbl.Text = "Out"
        'DataLevelOutTrackBar
        Me.DataLevelOutTrackBar.Location = New System.Drawing.Point(40, 41)
        Me.DataLevelOutTrackBar.Maximum = 100
        Me.DataLevelOutTrackBar.Name = "DataLevelOutTrackBar"
        Me.DataLevelOutTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.DataLevelOutTrackBar.TabIndex = 4
        'DataOutLabel
        Me.DataOutLabel.Location = New System.Drawing.Point(245, 41)
        Me.DataOutLabel.Name = "DataOutLabel"
        Me.DataOutLabel.Size = New System.Drawing.Size(20, 20)
        Me.DataOutLabel.TabIndex = 5
        Me.DataOutLabel.Text = "0"
        'BfOutGroupBox
        Me.BfOutGroupBox.Panel.Controls.Add(Me.AfskBfOutLabel)
        Me.BfOutGroupBox.Panel.Controls.Add(Me.RxAOutBf)
        Me.BfOutGroupBox.Panel.Controls.Add(Me.RxBOutBf)
        Me.BfOutGroupBox.Location = New System.Drawing.Point(4, 116)
        Me.BfOutGroupBox.Name = "BfOutGroupBox"
        Me.BfOutGroupBox.Size = New System.Drawing.Size(138, 63)
        Me.BfOutGroupBox.TabIndex = 1
        Me.BfOutGroupBox.ValuesPrimary.Heading = "Data out"
        'AfskBfOutLabel
        Me.AfskBfOutLabel.Location = New System.Drawing.Point(4, 4)
        Me.AfskBfOutLabel.Name = "AfskBfOutLabel"
        Me.AfskBfOutLabel.Size = New System.Drawing.Size(24, 20)
        Me.AfskBfOutLabel.TabIndex = 0
        Me.AfskBfOutLabel.Text = "RX"
        'RxAOutBf
        Me.RxAOutBf.Location = New System.Drawing.Point(33, 4)
        Me.RxAOutBf.Name = "RxAOutBf"
        Me.RxAOutBf.Size = New System.Drawing.Size(48, 25)
        Me.RxAOutBf.TabIndex = 1
        Me.RxAOutBf.Text = "Main"
        'RxBOutBf
        Me.RxBOutBf.Location = New System.Drawing.Point(86, 4)
        Me.RxBOutBf.Name = "RxBOutBf"
        Me.RxBOutBf.Size = New System.Drawing.Size(44, 25)
        Me.RxBOutBf.TabIndex = 2
        Me.RxBOutBf.Text = "Sub"
        'AfskGroup
        Me.AfskGroup.Panel.Controls.Add(Me.DataVoxGroupBox)
        Me.AfskGroup.Panel.Controls.Add(Me.AfskRxDspGroupBox)
        Me.AfskGroup.Panel.Controls.Add(Me.PktOffsetCarrierGroupBox)
        Me.AfskGroup.Location = New System.Drawing.Point(300, 4)
        Me.AfskGroup.Name = "AfskGroup"
        Me.AfskGroup.Size = New System.Drawing.Size(337, 355)
        Me.AfskGroup.TabIndex = 1
        Me.AfskGroup.Text = "AFSK / data"
        'DataVoxGroupBox
        Me.DataVoxGroupBox.Panel.Controls.Add(Me.AfskGainLbl)
        Me.DataVoxGroupBox.Panel.Controls.Add(Me.DataVoxGainTrackBar)
        Me.DataVoxGroupBox.Panel.Controls.Add(Me.DataVoxGainLabel)
        Me.DataVoxGroupBox.Panel.Controls.Add(Me.AfskDelayLbl)
        Me.DataVoxGroupBox.Panel.Controls.Add(Me.DataVoxDelayTrackBar)
        Me.DataVoxGroupBox.Panel.Controls.Add(Me.DataVoxDelayLabel)
        Me.DataVoxGroupBox.Location = New System.Drawing.Point(4, 4)
        Me.DataVoxGroupBox.Name = "DataVoxGroupBox"
        Me.DataVoxGroupBox.Size = New System.Drawing.Size(305, 107)
        Me.DataVoxGroupBox.TabIndex = 0
        Me.DataVoxGroupBox.ValuesPrimary.Heading = "Data VOX"
        'AfskGainLbl
        Me.AfskGainLbl.Location = New System.Drawing.Point(4, 4)
        Me.AfskGainLbl.Name = "AfskGainLbl"
        Me.AfskGainLbl.Size = New System.Drawing.Size(38, 20)
        Me.AfskGainLbl.TabIndex = 0
        Me.AfskGainLbl.Text = "Gain"
        'DataVoxGainTrackBar
        Me.DataVoxGainTrackBar.Location = New System.Drawing.Point(54, 4)
        Me.DataVoxGainTrackBar.Maximum = 100
        Me.DataVoxGainTrackBar.Name = "DataVoxGainTrackBar"
        Me.DataVoxGainTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.DataVoxGainTrackBar.TabIndex = 1
        'DataVoxGainLabel
        Me.DataVoxGainLabel.Location = New System.Drawing.Point(259, 4)
        Me.DataVoxGainLabel.Name = "DataVoxGainLabel"
        Me.DataVoxGainLabel.Size = New System.Drawing.Size(20, 20)
        Me.DataVoxGainLabel.TabIndex = 2
        Me.DataVoxGainLabel.Text = "0"
        'AfskDelayLbl
        Me.AfskDelayLbl.Location = New System.Drawing.Point(4, 41)
        Me.AfskDelayLbl.Name = "AfskDelayLbl"
        Me.AfskDelayLbl.Size = New System.Drawing.Size(45, 20)
        Me.AfskDelayLbl.TabIndex = 3
        Me.AfskDelayLbl.Text = "Delay"
        'DataVoxDelayTrackBar
        Me.DataVoxDelayTrackBar.Location = New System.Drawing.Point(54, 41)
        Me.DataVoxDelayTrackBar.Maximum = 300
        Me.DataVoxDelayTrackBar.Minimum = 3
        Me.DataVoxDelayTrackBar.Name = "DataVoxDelayTrackBar"
        Me.DataVoxDelayTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.DataVoxDelayTrackBar.TabIndex = 4
        'DataVoxDelayLabel
        Me.DataVoxDelayLabel.Location = New System.Drawing.Point(259, 41)
        Me.DataVoxDelayLabel.Name = "DataVoxDelayLabel"
        Me.DataVoxDelayLabel.Size = New System.Drawing.Size(38, 20)
        Me.DataVoxDelayLabel.TabIndex = 5
        Me.DataVoxDelayLabel.Text = "0 ms"
        'AfskRxDspGroupBox
        Me.AfskRxDspGroupBox.Panel.Controls.Add(Me.AfskShapeLabel)
        Me.AfskRxDspGroupBox.Panel.Controls.Add(Me.AfskDspSoft)
        Me.AfskRxDspGroupBox.Panel.Controls.Add(Me.AfskDspSharp)
        Me.AfskRxDspGroupBox.Panel.Controls.Add(Me.AfskSlopeLabel)
        Me.AfskRxDspGroupBox.Panel.Controls.Add(Me.AfskDspSteep)
        Me.AfskRxDspGroupBox.Panel.Controls.Add(Me.AfskDspMedium)
        Me.AfskRxDspGroupBox.Panel.Controls.Add(Me.AfskDspGentle)
        Me.AfskRxDspGroupBox.Location = New System.Drawing.Point(4, 116)
        Me.AfskRxDspGroupBox.Name = "AfskRxDspGroupBox"
        Me.AfskRxDspGroupBox.Size = New System.Drawing.Size(251, 93)
        Me.AfskRxDspGroupBox.TabIndex = 1
        Me.AfskRxDspGroupBox.ValuesPrimary.Heading = "Data RX DSP"
        'AfskShapeLabel
        Me.AfskShapeLabel.Location = New System.Drawing.Point(4, 4)
        Me.AfskShapeLabel.Name = "AfskShapeLabel"
        Me.AfskShapeLabel.Size = New System.Drawing.Size(45, 20)
        Me.AfskShapeLabel.TabIndex = 0
        Me.AfskShapeLabel.Text = "Shape"
        'AfskDspSoft
        Me.AfskDspSoft.Location = New System.Drawing.Point(54, 4)
        Me.AfskDspSoft.Name = "AfskDspSoft"
        Me.AfskDspSoft.Size = New System.Drawing.Size(48, 25)
        Me.AfskDspSoft.TabIndex = 1
        Me.AfskDspSoft.Text = "Soft"
        'AfskDspSharp
        Me.AfskDspSharp.Location = New System.Drawing.Point(107, 4)
        Me.AfskDspSharp.Name = "AfskDspSharp"
        Me.AfskDspSharp.Size = New System.Drawing.Size(55, 25)
        Me.AfskDspSharp.TabIndex = 2
        Me.AfskDspSharp.Text = "Sharp"
        'AfskSlopeLabel
        Me.AfskSlopeLabel.Location = New System.Drawing.Point(4, 34)
        Me.AfskSlopeLabel.Name = "AfskSlopeLabel"
        Me.AfskSlopeLabel.Size = New System.Drawing.Size(45, 20)
        Me.AfskSlopeLabel.TabIndex = 3
        Me.AfskSlopeLabel.Text = "Slope"
        'AfskDspSteep
        Me.AfskDspSteep.Location = New System.Drawing.Point(54, 34)
        Me.AfskDspSteep.Name = "AfskDspSteep"
        Me.AfskDspSteep.Size = New System.Drawing.Size(55, 25)
        Me.AfskDspSteep.TabIndex = 4
        Me.AfskDspSteep.Text = "Steep"
        'AfskDspMedium
        Me.AfskDspMedium.Location = New System.Drawing.Point(114, 34)
        Me.AfskDspMedium.Name = "AfskDspMedium"
        Me.AfskDspMedium.Size = New System.Drawing.Size(62, 25)
        Me.AfskDspMedium.TabIndex = 5
        Me.AfskDspMedium.Text = "Medium"
        'AfskDspGentle
        Me.AfskDspGentle.Location = New System.Drawing.Point(181, 34)
        Me.AfskDspGentle.Name = "AfskDspGentle"
        Me.AfskDspGentle.Size = New System.Drawing.Size(62, 25)
        Me.AfskDspGentle.TabIndex = 6
        Me.AfskDspGentle.Text = "Gentle"
        'PktOffsetCarrierGroupBox
        Me.PktOffsetCarrierGroupBox.Panel.Controls.Add(Me.OffsetLbl)
        Me.PktOffsetCarrierGroupBox.Panel.Controls.Add(Me.DataDisplayOffsetTrackBar)
        Me.PktOffsetCarrierGroupBox.Panel.Controls.Add(Me.DataOffsetLabel)
        Me.PktOffsetCarrierGroupBox.Panel.Controls.Add(Me.CarrierLbl)
        Me.PktOffsetCarrierGroupBox.Panel.Controls.Add(Me.DataCarrierPointFrequencyTrackBar)
        Me.PktOffsetCarrierGroupBox.Panel.Controls.Add(Me.DataCarrierLabel)
        Me.PktOffsetCarrierGroupBox.Location = New System.Drawing.Point(4, 214)
        Me.PktOffsetCarrierGroupBox.Name = "PktOffsetCarrierGroupBox"
        Me.PktOffsetCarrierGroupBox.Size = New System.Drawing.Size(319, 107)
        Me.PktOffsetCarrierGroupBox.TabIndex = 2
        Me.PktOffsetCarrierGroupBox.ValuesPrimary.Heading = "Packet"
        'OffsetLbl
        Me.OffsetLbl.Location = New System.Drawing.Point(4, 4)
        Me.OffsetLbl.Name = "OffsetLbl"
        Me.OffsetLbl.Size = New System.Drawing.Size(52, 20)
        Me.OffsetLbl.TabIndex = 0
        Me.OffsetLbl.Text = "Offset"
        'DataDisplayOffsetTrackBar
        Me.DataDisplayOffsetTrackBar.Location = New System.Drawing.Point(68, 4)
        Me.DataDisplayOffsetTrackBar.Maximum = 300
        Me.DataDisplayOffsetTrackBar.Minimum = -300
        Me.DataDisplayOffsetTrackBar.Name = "DataDisplayOffsetTrackBar"
        Me.DataDisplayOffsetTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.DataDisplayOffsetTrackBar.TabIndex = 1
        'DataOffsetLabel
        Me.DataOffsetLabel.Location = New System.Drawing.Point(273, 4)
        Me.DataOffsetLabel.Name = "DataOffsetLabel"
        Me.DataOffsetLabel.Size = New System.Drawing.Size(38, 20)
        Me.DataOffsetLabel.TabIndex = 2
        Me.DataOffsetLabel.Text = "0 Hz"
        'CarrierLbl
        Me.CarrierLbl.Location = New System.Drawing.Point(4, 41)
        Me.CarrierLbl.Name = "CarrierLbl"
        Me.CarrierLbl.Size = New System.Drawing.Size(59, 20)
        Me.CarrierLbl.TabIndex = 3
        Me.CarrierLbl.Text = "Carrier"
        'DataCarrierPointFrequencyTrackBar
        Me.DataCarrierPointFrequencyTrackBar.Location = New System.Drawing.Point(68, 41)
        Me.DataCarrierPointFrequencyTrackBar.Maximum = 300
        Me.DataCarrierPointFrequencyTrackBar.Minimum = -300
        Me.DataCarrierPointFrequencyTrackBar.Name = "DataCarrierPointFrequencyTrackBar"
        Me.DataCarrierPointFrequencyTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.DataCarrierPointFrequencyTrackBar.TabIndex = 4
        'DataCarrierLabel
        Me.DataCarrierLabel.Location = New System.Drawing.Point(273, 41)
        Me.DataCarrierLabel.Name = "DataCarrierLabel"
        Me.DataCarrierLabel.Size = New System.Drawing.Size(38, 20)
        Me.DataCarrierLabel.TabIndex = 5
        Me.DataCarrierLabel.Text = "0 Hz"
        'RttyGroup
        Me.RttyGroup.Panel.Controls.Add(Me.RttyFskGroup)
        Me.RttyGroup.Panel.Controls.Add(Me.RttyRxDspGroupBox)
        Me.RttyGroup.Panel.Controls.Add(Me.RttyOutGroupBox)
        Me.RttyGroup.Location = New System.Drawing.Point(642, 4)
        Me.RttyGroup.Name = "RttyGroup"
        Me.RttyGroup.Size = New System.Drawing.Size(561, 314)
        Me.RttyGroup.TabIndex = 2
        Me.RttyGroup.Text = "RTTY"
        'RttyFskGroup
        Me.RttyFskGroup.Panel.Controls.Add(Me.GroupBox21)
        Me.RttyFskGroup.Panel.Controls.Add(Me.GroupBox22)
        Me.RttyFskGroup.Panel.Controls.Add(Me.GroupBox23)
        Me.RttyFskGroup.Panel.Controls.Add(Me.GroupBox28)
        Me.RttyFskGroup.Location = New System.Drawing.Point(4, 4)
        Me.RttyFskGroup.Name = "RttyFskGroup"
        Me.RttyFskGroup.Size = New System.Drawing.Size(435, 171)
        Me.RttyFskGroup.TabIndex = 0
        Me.RttyFskGroup.ValuesPrimary.Heading = "RTTY FSK"
        'GroupBox21
        Me.GroupBox21.Controls.Add(Me.RttyTxNorRadioButton)
        Me.GroupBox21.Controls.Add(Me.RttyTxRevRadioButton)
        Me.GroupBox21.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(125, 64)
        Me.GroupBox21.TabIndex = 0
        Me.GroupBox21.Text = "TX polarity"
        'RttyTxNorRadioButton
        Me.RttyTxNorRadioButton.Location = New System.Drawing.Point(6, 18)
        Me.RttyTxNorRadioButton.Name = "RttyTxNorRadioButton"
        Me.RttyTxNorRadioButton.Size = New System.Drawing.Size(51, 22)
        Me.RttyTxNorRadioButton.TabIndex = 0
        Me.RttyTxNorRadioButton.Text = "Nor"
        'RttyTxRevRadioButton
        Me.RttyTxRevRadioButton.Location = New System.Drawing.Point(62, 18)
        Me.RttyTxRevRadioButton.Name = "RttyTxRevRadioButton"
        Me.RttyTxRevRadioButton.Size = New System.Drawing.Size(51, 22)
        Me.RttyTxRevRadioButton.TabIndex = 1
        Me.RttyTxRevRadioButton.Text = "Rev"
        'GroupBox22
        Me.GroupBox22.Controls.Add(Me.RttyRxNorRadioButton)
        Me.GroupBox22.Controls.Add(Me.RttyRxRevRadioButton)
        Me.GroupBox22.Location = New System.Drawing.Point(190, 4)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(125, 64)
        Me.GroupBox22.TabIndex = 1
        Me.GroupBox22.Text = "RX polarity"
        'RttyRxNorRadioButton
        Me.RttyRxNorRadioButton.Location = New System.Drawing.Point(6, 18)
        Me.RttyRxNorRadioButton.Name = "RttyRxNorRadioButton"
        Me.RttyRxNorRadioButton.Size = New System.Drawing.Size(51, 22)
        Me.RttyRxNorRadioButton.TabIndex = 0
        Me.RttyRxNorRadioButton.Text = "Nor"
        'RttyRxRevRadioButton
        Me.RttyRxRevRadioButton.Location = New System.Drawing.Point(62, 18)
        Me.RttyRxRevRadioButton.Name = "RttyRxRevRadioButton"
        Me.RttyRxRevRadioButton.Size = New System.Drawing.Size(51, 22)
        Me.RttyRxRevRadioButton.TabIndex = 1
        Me.RttyRxRevRadioButton.Text = "Rev"
        'GroupBox23
        Me.GroupBox23.Controls.Add(Me.RttyLowTonesRadioButton)
        Me.GroupBox23.Controls.Add(Me.RttyHighTonesRadioButton)
        Me.GroupBox23.Location = New System.Drawing.Point(4, 73)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(181, 64)
        Me.GroupBox23.TabIndex = 2
        Me.GroupBox23.Text = "Mark tone"
        'RttyLowTonesRadioButton
        Me.RttyLowTonesRadioButton.Location = New System.Drawing.Point(6, 18)
        Me.RttyLowTonesRadioButton.Name = "RttyLowTonesRadioButton"
        Me.RttyLowTonesRadioButton.Size = New System.Drawing.Size(79, 22)
        Me.RttyLowTonesRadioButton.TabIndex = 0
        Me.RttyLowTonesRadioButton.Text = "1275 Hz"
        'RttyHighTonesRadioButton
        Me.RttyHighTonesRadioButton.Location = New System.Drawing.Point(90, 18)
        Me.RttyHighTonesRadioButton.Name = "RttyHighTonesRadioButton"
        Me.RttyHighTonesRadioButton.Size = New System.Drawing.Size(79, 22)
        Me.RttyHighTonesRadioButton.TabIndex = 1
        Me.RttyHighTonesRadioButton.Text = "2125 Hz"
        'GroupBox28
        Me.GroupBox28.Controls.Add(Me.RttyShiftRadioButton1)
        Me.GroupBox28.Controls.Add(Me.RttyShiftRadioButton2)
        Me.GroupBox28.Controls.Add(Me.RttyShiftRadioButton3)
        Me.GroupBox28.Controls.Add(Me.RttyShiftRadioButton4)
        Me.GroupBox28.Location = New System.Drawing.Point(190, 73)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(237, 64)
        Me.GroupBox28.TabIndex = 3
        Me.GroupBox28.Text = "Shift"
        'RttyShiftRadioButton1
        Me.RttyShiftRadioButton1.Location = New System.Drawing.Point(6, 18)
        Me.RttyShiftRadioButton1.Name = "RttyShiftRadioButton1"
        Me.RttyShiftRadioButton1.Size = New System.Drawing.Size(51, 22)
        Me.RttyShiftRadioButton1.TabIndex = 0
        Me.RttyShiftRadioButton1.Text = "170"
        'RttyShiftRadioButton2
        Me.RttyShiftRadioButton2.Location = New System.Drawing.Point(62, 18)
        Me.RttyShiftRadioButton2.Name = "RttyShiftRadioButton2"
        Me.RttyShiftRadioButton2.Size = New System.Drawing.Size(51, 22)
        Me.RttyShiftRadioButton2.TabIndex = 1
        Me.RttyShiftRadioButton2.Text = "200"
        'RttyShiftRadioButton3
        Me.RttyShiftRadioButton3.Location = New System.Drawing.Point(118, 18)
        Me.RttyShiftRadioButton3.Name = "RttyShiftRadioButton3"
        Me.RttyShiftRadioButton3.Size = New System.Drawing.Size(51, 22)
        Me.RttyShiftRadioButton3.TabIndex = 2
        Me.RttyShiftRadioButton3.Text = "425"
        'RttyShiftRadioButton4
        Me.RttyShiftRadioButton4.Location = New System.Drawing.Point(174, 18)
        Me.RttyShiftRadioButton4.Name = "RttyShiftRadioButton4"
        Me.RttyShiftRadioButton4.Size = New System.Drawing.Size(51, 22)
        Me.RttyShiftRadioButton4.TabIndex = 3
        Me.RttyShiftRadioButton4.Text = "850"
        'RttyRxDspGroupBox
        Me.RttyRxDspGroupBox.Panel.Controls.Add(Me.RttyShapeLabel)
        Me.RttyRxDspGroupBox.Panel.Controls.Add(Me.RttyDspSoft)
        Me.RttyRxDspGroupBox.Panel.Controls.Add(Me.RttyDspSharp)
        Me.RttyRxDspGroupBox.Panel.Controls.Add(Me.RttySlopeLabel)
        Me.RttyRxDspGroupBox.Panel.Controls.Add(Me.RttyDspSteep)
        Me.RttyRxDspGroupBox.Panel.Controls.Add(Me.RttyDspMedium)
        Me.RttyRxDspGroupBox.Panel.Controls.Add(Me.RttyDspGentle)
        Me.RttyRxDspGroupBox.Location = New System.Drawing.Point(4, 180)
        Me.RttyRxDspGroupBox.Name = "RttyRxDspGroupBox"
        Me.RttyRxDspGroupBox.Size = New System.Drawing.Size(251, 93)
        Me.RttyRxDspGroupBox.TabIndex = 1
        Me.RttyRxDspGroupBox.ValuesPrimary.Heading = "RTTY RX DSP"
        'RttyShapeLabel
        Me.RttyShapeLabel.Location = New System.Drawing.Point(4, 4)
        Me.RttyShapeLabel.Name = "RttyShapeLabel"
        Me.RttyShapeLabel.Size = New System.Drawing.Size(45, 20)
        Me.RttyShapeLabel.TabIndex = 0
        Me.RttyShapeLabel.Text = "Shape"
        'RttyDspSoft
        Me.RttyDspSoft.Location = New System.Drawing.Point(54, 4)
        Me.RttyDspSoft.Name = "RttyDspSoft"
        Me.RttyDspSoft.Size = New System.Drawing.Size(48, 25)
        Me.RttyDspSoft.TabIndex = 1
        Me.RttyDspSoft.Text = "Soft"
        'RttyDspSharp
        Me.RttyDspSharp.Location = New System.Drawing.Point(107, 4)
        Me.RttyDspSharp.Name = "RttyDspSharp"
        Me.RttyDspSharp.Size = New System.Drawing.Size(55, 25)
        Me.RttyDspSharp.TabIndex = 2
        Me.RttyDspSharp.Text = "Sharp"
        'RttySlopeLabel
        Me.RttySlopeLabel.Location = New System.Drawing.Point(4, 34)
        Me.RttySlopeLabel.Name = "RttySlopeLabel"
        Me.RttySlopeLabel.Size = New System.Drawing.Size(45, 20)
        Me.RttySlopeLabel.TabIndex = 3
        Me.RttySlopeLabel.Text = "Slope"
        'RttyDspSteep
        Me.RttyDspSteep.Location = New System.Drawing.Point(54, 34)
        Me.RttyDspSteep.Name = "RttyDspSteep"
        Me.RttyDspSteep.Size = New System.Drawing.Size(55, 25)
        Me.RttyDspSteep.TabIndex = 4
        Me.RttyDspSteep.Text = "Steep"
        'RttyDspMedium
        Me.RttyDspMedium.Location = New System.Drawing.Point(114, 34)
        Me.RttyDspMedium.Name = "RttyDspMedium"
        Me.RttyDspMedium.Size = New System.Drawing.Size(62, 25)
        Me.RttyDspMedium.TabIndex = 5
        Me.RttyDspMedium.Text = "Medium"
        'RttyDspGentle
        Me.RttyDspGentle.Location = New System.Drawing.Point(181, 34)
        Me.RttyDspGentle.Name = "RttyDspGentle"
        Me.RttyDspGentle.Size = New System.Drawing.Size(62, 25)
        Me.RttyDspGentle.TabIndex = 6
        Me.RttyDspGentle.Text = "Gentle"
        'RttyOutGroupBox
        Me.RttyOutGroupBox.Panel.Controls.Add(Me.RttyFskLvlLbl)
        Me.RttyOutGroupBox.Panel.Controls.Add(Me.RttyLevelOutTrackBar)
        Me.RttyOutGroupBox.Panel.Controls.Add(Me.RttyOutLabel)
        Me.RttyOutGroupBox.Panel.Controls.Add(Me.RttyBfOutLabel)
        Me.RttyOutGroupBox.Panel.Controls.Add(Me.RttyRxAOutBf)
        Me.RttyOutGroupBox.Panel.Controls.Add(Me.RttyRxBOutBf)
        Me.RttyOutGroupBox.Location = New System.Drawing.Point(260, 180)
        Me.RttyOutGroupBox.Name = "RttyOutGroupBox"
        Me.RttyOutGroupBox.Size = New System.Drawing.Size(287, 100)
        Me.RttyOutGroupBox.TabIndex = 2
        Me.RttyOutGroupBox.ValuesPrimary.Heading = "RTTY out"
        'RttyFskLvlLbl
        Me.RttyFskLvlLbl.Location = New System.Drawing.Point(4, 4)
        Me.RttyFskLvlLbl.Name = "RttyFskLvlLbl"
        Me.RttyFskLvlLbl.Size = New System.Drawing.Size(45, 20)
        Me.RttyFskLvlLbl.TabIndex = 0
        Me.RttyFskLvlLbl.Text = "Level"
        'RttyLevelOutTrackBar
        Me.RttyLevelOutTrackBar.Location = New System.Drawing.Point(54, 4)
        Me.RttyLevelOutTrackBar.Maximum = 100
        Me.RttyLevelOutTrackBar.Name = "RttyLevelOutTrackBar"
        Me.RttyLevelOutTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.RttyLevelOutTrackBar.TabIndex = 1
        'RttyOutLabel
        Me.RttyOutLabel.Location = New System.Drawing.Point(259, 4)
        Me.RttyOutLabel.Name = "RttyOutLabel"
        Me.RttyOutLabel.Size = New System.Drawing.Size(20, 20)
        Me.RttyOutLabel.TabIndex = 2
        Me.RttyOutLabel.Text = "0"
        'RttyBfOutLabel
        Me.RttyBfOutLabel.Location = New System.Drawing.Point(4, 41)
        Me.RttyBfOutLabel.Name = "RttyBfOutLabel"
        Me.RttyBfOutLabel.Size = New System.Drawing.Size(24, 20)
        Me.RttyBfOutLabel.TabIndex = 3
        Me.RttyBfOutLabel.Text = "RX"
        'RttyRxAOutBf
        Me.RttyRxAOutBf.Location = New System.Drawing.Point(33, 41)
        Me.RttyRxAOutBf.Name = "RttyRxAOutBf"
        Me.RttyRxAOutBf.Size = New System.Drawing.Size(48, 25)
        Me.RttyRxAOutBf.TabIndex = 4
        Me.RttyRxAOutBf.Text = "Main"
        'RttyRxBOutBf
        Me.RttyRxBOutBf.Location = New System.Drawing.Point(86, 41)
        Me.RttyRxBOutBf.Name = "RttyRxBOutBf"
        Me.RttyRxBOutBf.Size = New System.Drawing.Size(44, 25)
        Me.RttyRxBOutBf.TabIndex = 5
        Me.RttyRxBOutBf.Text = "Sub"
        'FmTabPage
        Me.FmTabPage.Controls.Add(Me.KryptonPanel7)
        Me.FmTabPage.Name = "FmTabPage"
        Me.FmTabPage.TabIndex = 8
        Me.FmTabPage.Text = "FM"
        'KryptonPanel7
        Me.KryptonPanel7.Controls.Add(Me.FmStatusGroupBox)
        Me.KryptonPanel7.Controls.Add(Me.FmModeGroupBox)
        Me.KryptonPanel7.Controls.Add(Me.FmChGroupBox)
        Me.KryptonPanel7.Controls.Add(Me.SimplexGroupBox)
        Me.KryptonPanel7.Controls.Add(Me.FmCallingGroupBox)
        Me.KryptonPanel7.Controls.Add(Me.RptGroupBox)
        Me.KryptonPanel7.Controls.Add(Me.RptGroupBox2)
        Me.KryptonPanel7.Controls.Add(Me.RptDirGroup)
        Me.KryptonPanel7.Controls.Add(Me.ShiftGroupBox)
        Me.KryptonPanel7.Controls.Add(Me.SixShiftGroupBox)
        Me.KryptonPanel7.Controls.Add(Me.CtcssGroupBox)
        Me.KryptonPanel7.Controls.Add(Me.SquelchGroupBox)
        Me.KryptonPanel7.Controls.Add(Me.FmDevGroupBox)
        Me.KryptonPanel7.Controls.Add(Me.FmScanGroupBox)
        Me.KryptonPanel7.Controls.Add(Me.KryptonHeaderGroup20)
        Me.KryptonPanel7.Controls.Add(Me.SixGroup1)
        Me.KryptonPanel7.Controls.Add(Me.SixGroup2)
        Me.KryptonPanel7.AutoScroll = True
        Me.KryptonPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel7.Name = "KryptonPanel7"
        Me.KryptonPanel7.TabIndex = 0
        'FmStatusGroupBox
        Me.FmStatusGroupBox.Panel.Controls.Add(Me.FmLabel1)
        Me.FmStatusGroupBox.Panel.Controls.Add(Me.FmLabel2)
        Me.FmStatusGroupBox.Panel.Controls.Add(Me.FmLabel3)
        Me.FmStatusGroupBox.Panel.Controls.Add(Me.FmLabel4)
        Me.FmStatusGroupBox.Panel.Controls.Add(Me.FmLabel5)
        Me.FmStatusGroupBox.Panel.Controls.Add(Me.FmLabel6)
        Me.FmStatusGroupBox.Panel.Controls.Add(Me.FmLabel7)
        Me.FmStatusGroupBox.Panel.Controls.Add(Me.FmLabel8)
        Me.FmStatusGroupBox.Location = New System.Drawing.Point(4, 4)
        Me.FmStatusGroupBox.Name = "FmStatusGroupBox"
        Me.FmStatusGroupBox.Size = New System.Drawing.Size(202, 233)
        Me.FmStatusGroupBox.TabIndex = 0
        Me.FmStatusGroupBox.ValuesPrimary.Heading = "Status"
        'FmLabel1
        Me.FmLabel1.Location = New System.Drawing.Point(4, 4)
        Me.FmLabel1.Name = "FmLabel1"
        Me.FmLabel1.Size = New System.Drawing.Size(190, 20)
        Me.FmLabel1.TabIndex = 0
        Me.FmLabel1.Text = "RX :"
        'FmLabel2
        Me.FmLabel2.Location = New System.Drawing.Point(4, 29)
        Me.FmLabel2.Name = "FmLabel2"
        Me.FmLabel2.Size = New System.Drawing.Size(190, 20)
        Me.FmLabel2.TabIndex = 1
        Me.FmLabel2.Text = "TX :"
        'FmLabel3
        Me.FmLabel3.Location = New System.Drawing.Point(4, 54)
        Me.FmLabel3.Name = "FmLabel3"
        Me.FmLabel3.Size = New System.Drawing.Size(190, 20)
        Me.FmLabel3.TabIndex = 2
        Me.FmLabel3.Text = "OFFSET :"
        'FmLabel4
        Me.FmLabel4.Location = New System.Drawing.Point(4, 79)
        Me.FmLabel4.Name = "FmLabel4"
        Me.FmLabel4.Size = New System.Drawing.Size(190, 20)
        Me.FmLabel4.TabIndex = 3
        Me.FmLabel4.Text = "SHIFT :"
        'FmLabel5
        Me.FmLabel5.Location = New System.Drawing.Point(4, 104)
        Me.FmLabel5.Name = "FmLabel5"
        Me.FmLabel5.Size = New System.Drawing.Size(190, 20)
        Me.FmLabel5.TabIndex = 4
        Me.FmLabel5.Text = "TONE :"
        'FmLabel6
        Me.FmLabel6.Location = New System.Drawing.Point(4, 129)
        Me.FmLabel6.Name = "FmLabel6"
        Me.FmLabel6.Size = New System.Drawing.Size(190, 20)
        Me.FmLabel6.TabIndex = 5
        Me.FmLabel6.Text = "CTCSS :"
        'FmLabel7
        Me.FmLabel7.Location = New System.Drawing.Point(4, 154)
        Me.FmLabel7.Name = "FmLabel7"
        Me.FmLabel7.Size = New System.Drawing.Size(190, 20)
        Me.FmLabel7.TabIndex = 6
        Me.FmLabel7.Text = "DEV :"
        'FmLabel8
        Me.FmLabel8.Location = New System.Drawing.Point(4, 179)
        Me.FmLabel8.Name = "FmLabel8"
        Me.FmLabel8.Size = New System.Drawing.Size(190, 20)
        Me.FmLabel8.TabIndex = 7
        Me.FmLabel8.Text = "SQL :"
        'FmModeGroupBox
        Me.FmModeGroupBox.Panel.Controls.Add(Me.Fm0)
        Me.FmModeGroupBox.Panel.Controls.Add(Me.Fm1)
        Me.FmModeGroupBox.Location = New System.Drawing.Point(211, 4)
        Me.FmModeGroupBox.Name = "FmModeGroupBox"
        Me.FmModeGroupBox.Size = New System.Drawing.Size(109, 63)
        Me.FmModeGroupBox.TabIndex = 1
        Me.FmModeGroupBox.ValuesPrimary.Heading = "Mode"
        'Fm0
        Me.Fm0.Location = New System.Drawing.Point(4, 4)
        Me.Fm0.Name = "Fm0"
        Me.Fm0.Size = New System.Drawing.Size(44, 25)
        Me.Fm0.TabIndex = 0
        Me.Fm0.Text = "FM"
        'Fm1
        Me.Fm1.Location = New System.Drawing.Point(53, 4)
        Me.Fm1.Name = "Fm1"
        Me.Fm1.Size = New System.Drawing.Size(48, 25)
        Me.Fm1.TabIndex = 1
        Me.Fm1.Text = "FM-N"
        'FmChGroupBox
        Me.FmChGroupBox.Panel.Controls.Add(Me.FmKnob)
        Me.FmChGroupBox.Location = New System.Drawing.Point(325, 4)
        Me.FmChGroupBox.Name = "FmChGroupBox"
        Me.FmChGroupBox.Size = New System.Drawing.Size(114, 118)
        Me.FmChGroupBox.TabIndex = 2
        Me.FmChGroupBox.ValuesPrimary.Heading = "10 m channel"
        'FmKnob
        Me.FmKnob.Location = New System.Drawing.Point(4, 4)
        Me.FmKnob.Maximum = 19
        Me.FmKnob.Minimum = 1
        Me.FmKnob.Name = "FmKnob"
        Me.FmKnob.Size = New System.Drawing.Size(80, 80)
        Me.FmKnob.TabIndex = 0
        'SimplexGroupBox
        Me.SimplexGroupBox.Panel.Controls.Add(Me.FmButton1)
        Me.SimplexGroupBox.Panel.Controls.Add(Me.FmButton2)
        Me.SimplexGroupBox.Panel.Controls.Add(Me.FmButton3)
        Me.SimplexGroupBox.Panel.Controls.Add(Me.FmButton4)
        Me.SimplexGroupBox.Panel.Controls.Add(Me.FmButton5)
        Me.SimplexGroupBox.Panel.Controls.Add(Me.FmButton6)
        Me.SimplexGroupBox.Panel.Controls.Add(Me.FmButton7)
        Me.SimplexGroupBox.Panel.Controls.Add(Me.FmButton8)
        Me.SimplexGroupBox.Panel.Controls.Add(Me.FmButton9)
        Me.SimplexGroupBox.Location = New System.Drawing.Point(444, 4)
        Me.SimplexGroupBox.Name = "SimplexGroupBox"
        Me.SimplexGroupBox.Size = New System.Drawing.Size(342, 93)
        Me.SimplexGroupBox.TabIndex = 3
        Me.SimplexGroupBox.ValuesPrimary.Heading = "10 m simplex"
        'FmButton1
        Me.FmButton1.Location = New System.Drawing.Point(4, 4)
        Me.FmButton1.Name = "FmButton1"
        Me.FmButton1.Size = New System.Drawing.Size(62, 25)
        Me.FmButton1.TabIndex = 0
        Me.FmButton1.Text = "29.520"
        'FmButton2
        Me.FmButton2.Location = New System.Drawing.Point(71, 4)
        Me.FmButton2.Name = "FmButton2"
        Me.FmButton2.Size = New System.Drawing.Size(62, 25)
        Me.FmButton2.TabIndex = 1
        Me.FmButton2.Text = "29.530"
        'FmButton3
        Me.FmButton3.Location = New System.Drawing.Point(138, 4)
        Me.FmButton3.Name = "FmButton3"
        Me.FmButton3.Size = New System.Drawing.Size(62, 25)
        Me.FmButton3.TabIndex = 2
        Me.FmButton3.Text = "29.540"
        'FmButton4
        Me.FmButton4.Location = New System.Drawing.Point(205, 4)
        Me.FmButton4.Name = "FmButton4"
        Me.FmButton4.Size = New System.Drawing.Size(62, 25)
        Me.FmButton4.TabIndex = 3
        Me.FmButton4.Text = "29.550"
        'FmButton5
        Me.FmButton5.Location = New System.Drawing.Point(272, 4)
        Me.FmButton5.Name = "FmButton5"
        Me.FmButton5.Size = New System.Drawing.Size(62, 25)
        Me.FmButton5.TabIndex = 4
        Me.FmButton5.Text = "29.610"
        'FmButton6
        Me.FmButton6.Location = New System.Drawing.Point(4, 34)
        Me.FmButton6.Name = "FmButton6"
        Me.FmButton6.Size = New System.Drawing.Size(62, 25)
        Me.FmButton6.TabIndex = 5
        Me.FmButton6.Text = "29.620"
        'FmButton7
        Me.FmButton7.Location = New System.Drawing.Point(71, 34)
        Me.FmButton7.Name = "FmButton7"
        Me.FmButton7.Size = New System.Drawing.Size(62, 25)
        Me.FmButton7.TabIndex = 6
        Me.FmButton7.Text = "29.630"
        'FmButton8
        Me.FmButton8.Location = New System.Drawing.Point(138, 34)
        Me.FmButton8.Name = "FmButton8"
        Me.FmButton8.Size = New System.Drawing.Size(62, 25)
        Me.FmButton8.TabIndex = 7
        Me.FmButton8.Text = "29.640"
        'FmButton9
        Me.FmButton9.Location = New System.Drawing.Point(205, 34)
        Me.FmButton9.Name = "FmButton9"
        Me.FmButton9.Size = New System.Drawing.Size(62, 25)
        Me.FmButton9.TabIndex = 8
        Me.FmButton9.Text = "29.650"
        'FmCallingGroupBox
        Me.FmCallingGroupBox.Panel.Controls.Add(Me.FmButton0)
        Me.FmCallingGroupBox.Location = New System.Drawing.Point(791, 4)
        Me.FmCallingGroupBox.Name = "FmCallingGroupBox"
        Me.FmCallingGroupBox.Size = New System.Drawing.Size(79, 63)
        Me.FmCallingGroupBox.TabIndex = 4
        Me.FmCallingGroupBox.ValuesPrimary.Heading = "Calling"
        'FmButton0
        Me.FmButton0.Location = New System.Drawing.Point(4, 4)
        Me.FmButton0.Name = "FmButton0"
        Me.FmButton0.Size = New System.Drawing.Size(62, 25)
        Me.FmButton0.TabIndex = 0
        Me.FmButton0.Text = "29.600"
        'RptGroupBox
        Me.RptGroupBox.Panel.Controls.Add(Me.FmPrpButton1)
        Me.RptGroupBox.Panel.Controls.Add(Me.FmPrpButton2)
        Me.RptGroupBox.Panel.Controls.Add(Me.FmPrpButton3)
        Me.RptGroupBox.Panel.Controls.Add(Me.FmPrpButton4)
        Me.RptGroupBox.Panel.Controls.Add(Me.RptRevButton)
        Me.RptGroupBox.Location = New System.Drawing.Point(875, 4)
        Me.RptGroupBox.Name = "RptGroupBox"
        Me.RptGroupBox.Size = New System.Drawing.Size(275, 93)
        Me.RptGroupBox.TabIndex = 5
        Me.RptGroupBox.ValuesPrimary.Heading = "10 m repeaters (-100 kHz)"
        'FmPrpButton1
        Me.FmPrpButton1.Location = New System.Drawing.Point(4, 4)
        Me.FmPrpButton1.Name = "FmPrpButton1"
        Me.FmPrpButton1.Size = New System.Drawing.Size(62, 25)
        Me.FmPrpButton1.TabIndex = 0
        Me.FmPrpButton1.Text = "29.660"
        'FmPrpButton2
        Me.FmPrpButton2.Location = New System.Drawing.Point(71, 4)
        Me.FmPrpButton2.Name = "FmPrpButton2"
        Me.FmPrpButton2.Size = New System.Drawing.Size(62, 25)
        Me.FmPrpButton2.TabIndex = 1
        Me.FmPrpButton2.Text = "29.670"
        'FmPrpButton3
        Me.FmPrpButton3.Location = New System.Drawing.Point(138, 4)
        Me.FmPrpButton3.Name = "FmPrpButton3"
        Me.FmPrpButton3.Size = New System.Drawing.Size(62, 25)
        Me.FmPrpButton3.TabIndex = 2
        Me.FmPrpButton3.Text = "29.680"
        'FmPrpButton4
        Me.FmPrpButton4.Location = New System.Drawing.Point(205, 4)
        Me.FmPrpButton4.Name = "FmPrpButton4"
        Me.FmPrpButton4.Size = New System.Drawing.Size(62, 25)
        Me.FmPrpButton4.TabIndex = 3
        Me.FmPrpButton4.Text = "29.690"
        'RptRevButton
        Me.RptRevButton.Location = New System.Drawing.Point(4, 34)
        Me.RptRevButton.Name = "RptRevButton"
        Me.RptRevButton.Size = New System.Drawing.Size(69, 25)
        Me.RptRevButton.TabIndex = 4
        Me.RptRevButton.Text = "Reverse"
        'RptGroupBox2
        Me.RptGroupBox2.Panel.Controls.Add(Me.FmRptButton11)
        Me.RptGroupBox2.Panel.Controls.Add(Me.FmRptButton12)
        Me.RptGroupBox2.Panel.Controls.Add(Me.FmRptButton13)
        Me.RptGroupBox2.Panel.Controls.Add(Me.FmRptButton14)
        Me.RptGroupBox2.Panel.Controls.Add(Me.FmRptButton11a)
        Me.RptGroupBox2.Panel.Controls.Add(Me.FmRptButton12a)
        Me.RptGroupBox2.Panel.Controls.Add(Me.FmRptButton13a)
        Me.RptGroupBox2.Panel.Controls.Add(Me.FmRptButton14a)
        Me.RptGroupBox2.Location = New System.Drawing.Point(444, 102)
        Me.RptGroupBox2.Name = "RptGroupBox2"
        Me.RptGroupBox2.Size = New System.Drawing.Size(275, 93)
        Me.RptGroupBox2.TabIndex = 6
        Me.RptGroupBox2.ValuesPrimary.Heading = "10 m repeaters"
        'FmRptButton11
        Me.FmRptButton11.Location = New System.Drawing.Point(4, 4)
        Me.FmRptButton11.Name = "FmRptButton11"
        Me.FmRptButton11.Size = New System.Drawing.Size(62, 25)
        Me.FmRptButton11.TabIndex = 0
        Me.FmRptButton11.Text = "29.620"
        'FmRptButton12
        Me.FmRptButton12.Location = New System.Drawing.Point(71, 4)
        Me.FmRptButton12.Name = "FmRptButton12"
        Me.FmRptButton12.Size = New System.Drawing.Size(62, 25)
        Me.FmRptButton12.TabIndex = 1
        Me.FmRptButton12.Text = "29.640"
        'FmRptButton13
        Me.FmRptButton13.Location = New System.Drawing.Point(138, 4)
        Me.FmRptButton13.Name = "FmRptButton13"
        Me.FmRptButton13.Size = New System.Drawing.Size(62, 25)
        Me.FmRptButton13.TabIndex = 2
        Me.FmRptButton13.Text = "29.660"
        'FmRptButton14
        Me.FmRptButton14.Location = New System.Drawing.Point(205, 4)
        Me.FmRptButton14.Name = "FmRptButton14"
        Me.FmRptButton14.Size = New System.Drawing.Size(62, 25)
        Me.FmRptButton14.TabIndex = 3
        Me.FmRptButton14.Text = "29.680"
        'FmRptButton11a
        Me.FmRptButton11a.Location = New System.Drawing.Point(4, 34)
        Me.FmRptButton11a.Name = "FmRptButton11a"
        Me.FmRptButton11a.Size = New System.Drawing.Size(62, 25)
        Me.FmRptButton11a.TabIndex = 4
        Me.FmRptButton11a.Text = "29.630"
        'FmRptButton12a
        Me.FmRptButton12a.Location = New System.Drawing.Point(71, 34)
        Me.FmRptButton12a.Name = "FmRptButton12a"
        Me.FmRptButton12a.Size = New System.Drawing.Size(62, 25)
        Me.FmRptButton12a.TabIndex = 5
        Me.FmRptButton12a.Text = "29.650"
        'FmRptButton13a
        Me.FmRptButton13a.Location = New System.Drawing.Point(138, 34)
        Me.FmRptButton13a.Name = "FmRptButton13a"
        Me.FmRptButton13a.Size = New System.Drawing.Size(62, 25)
        Me.FmRptButton13a.TabIndex = 6
        Me.FmRptButton13a.Text = "29.670"
        'FmRptButton14a
        Me.FmRptButton14a.Location = New System.Drawing.Point(205, 34)
        Me.FmRptButton14a.Name = "FmRptButton14a"
        Me.FmRptButton14a.Size = New System.Drawing.Size(62, 25)
        Me.FmRptButton14a.TabIndex = 7
        Me.FmRptButton14a.Text = "29.690"
        'RptDirGroup
        Me.RptDirGroup.Panel.Controls.Add(Me.NorShfCheckBox)
        Me.RptDirGroup.Panel.Controls.Add(Me.RevShfCheckBox)
        Me.RptDirGroup.Panel.Controls.Add(Me.SimShfCheckBox)
        Me.RptDirGroup.Location = New System.Drawing.Point(724, 102)
        Me.RptDirGroup.Name = "RptDirGroup"
        Me.RptDirGroup.Size = New System.Drawing.Size(194, 63)
        Me.RptDirGroup.TabIndex = 7
        Me.RptDirGroup.ValuesPrimary.Heading = "Shift"
        'NorShfCheckBox
        Me.NorShfCheckBox.Location = New System.Drawing.Point(4, 4)
        Me.NorShfCheckBox.Name = "NorShfCheckBox"
        Me.NorShfCheckBox.Size = New System.Drawing.Size(55, 25)
        Me.NorShfCheckBox.TabIndex = 0
        Me.NorShfCheckBox.Text = "Minus"
        'RevShfCheckBox
        Me.RevShfCheckBox.Location = New System.Drawing.Point(64, 4)
        Me.RevShfCheckBox.Name = "RevShfCheckBox"
        Me.RevShfCheckBox.Size = New System.Drawing.Size(48, 25)
        Me.RevShfCheckBox.TabIndex = 1
        Me.RevShfCheckBox.Text = "Plus"
        'SimShfCheckBox
        Me.SimShfCheckBox.Location = New System.Drawing.Point(117, 4)
        Me.SimShfCheckBox.Name = "SimShfCheckBox"
        Me.SimShfCheckBox.Size = New System.Drawing.Size(69, 25)
        Me.SimShfCheckBox.TabIndex = 2
        Me.SimShfCheckBox.Text = "Simplex"
        'ShiftGroupBox
        Me.ShiftGroupBox.Panel.Controls.Add(Me.ShiftHzTrackBar)
        Me.ShiftGroupBox.Panel.Controls.Add(Me.ShiftHzLabel)
        Me.ShiftGroupBox.Location = New System.Drawing.Point(923, 102)
        Me.ShiftGroupBox.Name = "ShiftGroupBox"
        Me.ShiftGroupBox.Size = New System.Drawing.Size(276, 70)
        Me.ShiftGroupBox.TabIndex = 8
        Me.ShiftGroupBox.ValuesPrimary.Heading = "28 MHz shift"
        'ShiftHzTrackBar
        Me.ShiftHzTrackBar.Location = New System.Drawing.Point(4, 4)
        Me.ShiftHzTrackBar.Maximum = 100
        Me.ShiftHzTrackBar.Name = "ShiftHzTrackBar"
        Me.ShiftHzTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.ShiftHzTrackBar.TabIndex = 0
        Me.ShiftHzTrackBar.Value = 10
        'ShiftHzLabel
        Me.ShiftHzLabel.Location = New System.Drawing.Point(209, 4)
        Me.ShiftHzLabel.Name = "ShiftHzLabel"
        Me.ShiftHzLabel.Size = New System.Drawing.Size(59, 20)
        Me.ShiftHzLabel.TabIndex = 1
        Me.ShiftHzLabel.Text = "100 kHz"
        'SixShiftGroupBox
        Me.SixShiftGroupBox.Panel.Controls.Add(Me.SixShiftHzTrackBar)
        Me.SixShiftGroupBox.Panel.Controls.Add(Me.SixShiftHzLabel)
        Me.SixShiftGroupBox.Location = New System.Drawing.Point(724, 177)
        Me.SixShiftGroupBox.Name = "SixShiftGroupBox"
        Me.SixShiftGroupBox.Size = New System.Drawing.Size(276, 70)
        Me.SixShiftGroupBox.TabIndex = 9
        Me.SixShiftGroupBox.ValuesPrimary.Heading = "50 MHz shift"
        'SixShiftHzTrackBar
        Me.SixShiftHzTrackBar.Location = New System.Drawing.Point(4, 4)
        Me.SixShiftHzTrackBar.Maximum = 400
        Me.SixShiftHzTrackBar.Name = "SixShiftHzTrackBar"
        Me.SixShiftHzTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.SixShiftHzTrackBar.TabIndex = 0
        Me.SixShiftHzTrackBar.Value = 50
        'SixShiftHzLabel
        Me.SixShiftHzLabel.Location = New System.Drawing.Point(209, 4)
        Me.SixShiftHzLabel.Name = "SixShiftHzLabel"
        Me.SixShiftHzLabel.Size = New System.Drawing.Size(59, 20)
        Me.SixShiftHzLabel.TabIndex = 1
        Me.SixShiftHzLabel.Text = "500 kHz"
        'CtcssGroupBox
        Me.CtcssGroupBox.Panel.Controls.Add(Me.ToneListBox)
        Me.CtcssGroupBox.Panel.Controls.Add(Me.ToneEncDecRadioButton)
        Me.CtcssGroupBox.Panel.Controls.Add(Me.ToneOffRadioButton)
        Me.CtcssGroupBox.Panel.Controls.Add(Me.ToneEncRadioButton)
        Me.CtcssGroupBox.Location = New System.Drawing.Point(211, 200)
        Me.CtcssGroupBox.Name = "CtcssGroupBox"
        Me.CtcssGroupBox.Size = New System.Drawing.Size(274, 188)
        Me.CtcssGroupBox.TabIndex = 10
        Me.CtcssGroupBox.ValuesPrimary.Heading = "CTCSS"
        'ToneListBox
        Me.ToneListBox.Items.AddRange(New Object() {"67.0", "69.3", "71.9", "74.4", "77.0", "79.7", "82.5", "85.4", "88.5", "91.5", "94.8", "97.4", "100.0", "103.5", "107.2", "110.9", "114.8", "118.8", "123.0", "127.3", "131.8", "136.5", "141.3", "146.2", "151.4", "156.7", "159.8", "162.2", "165.5", "167.9", "171.3", "173.8", "177.3", "179.9", "183.5", "186.2", "189.9", "192.8", "196.6", "199.5", "203.5", "206.5", "210.7", "218.1", "225.7", "229.1", "233.6", "241.8", "250.3", "254.1"})
        Me.ToneListBox.Location = New System.Drawing.Point(4, 4)
        Me.ToneListBox.Name = "ToneListBox"
        Me.ToneListBox.Size = New System.Drawing.Size(90, 150)
        Me.ToneListBox.TabIndex = 0
        'ToneEncDecRadioButton
        Me.ToneEncDecRadioButton.Location = New System.Drawing.Point(99, 4)
        Me.ToneEncDecRadioButton.Name = "ToneEncDecRadioButton"
        Me.ToneEncDecRadioButton.Size = New System.Drawing.Size(69, 25)
        Me.ToneEncDecRadioButton.TabIndex = 1
        Me.ToneEncDecRadioButton.Text = "Enc/Dec"
        'ToneOffRadioButton
        Me.ToneOffRadioButton.Location = New System.Drawing.Point(173, 4)
        Me.ToneOffRadioButton.Name = "ToneOffRadioButton"
        Me.ToneOffRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.ToneOffRadioButton.TabIndex = 2
        Me.ToneOffRadioButton.Text = "Off"
        'ToneEncRadioButton
        Me.ToneEncRadioButton.Location = New System.Drawing.Point(222, 4)
        Me.ToneEncRadioButton.Name = "ToneEncRadioButton"
        Me.ToneEncRadioButton.Size = New System.Drawing.Size(44, 25)
        Me.ToneEncRadioButton.TabIndex = 3
        Me.ToneEncRadioButton.Text = "Enc"
        'SquelchGroupBox
        Me.SquelchGroupBox.Panel.Controls.Add(Me.SquelchTrackBar)
        Me.SquelchGroupBox.Location = New System.Drawing.Point(490, 200)
        Me.SquelchGroupBox.Name = "SquelchGroupBox"
        Me.SquelchGroupBox.Size = New System.Drawing.Size(212, 70)
        Me.SquelchGroupBox.TabIndex = 11
        Me.SquelchGroupBox.ValuesPrimary.Heading = "Squelch"
        'SquelchTrackBar
        Me.SquelchTrackBar.Location = New System.Drawing.Point(4, 4)
        Me.SquelchTrackBar.Maximum = 255
        Me.SquelchTrackBar.Name = "SquelchTrackBar"
        Me.SquelchTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.SquelchTrackBar.TabIndex = 0
        'FmDevGroupBox
        Me.FmDevGroupBox.Panel.Controls.Add(Me.FmDevTrackBar)
        Me.FmDevGroupBox.Location = New System.Drawing.Point(707, 252)
        Me.FmDevGroupBox.Name = "FmDevGroupBox"
        Me.FmDevGroupBox.Size = New System.Drawing.Size(212, 70)
        Me.FmDevGroupBox.TabIndex = 12
        Me.FmDevGroupBox.ValuesPrimary.Heading = "Deviation (mic gain)"
        'FmDevTrackBar
        Me.FmDevTrackBar.Location = New System.Drawing.Point(4, 4)
        Me.FmDevTrackBar.Maximum = 100
        Me.FmDevTrackBar.Name = "FmDevTrackBar"
        Me.FmDevTrackBar.Size = New System.Drawing.Size(200, 32)
        Me.FmDevTrackBar.TabIndex = 0
        'FmScanGroupBox
        Me.FmScanGroupBox.Panel.Controls.Add(Me.StartScanFmButton)
        Me.FmScanGroupBox.Panel.Controls.Add(Me.StopScanFmButton)
        Me.FmScanGroupBox.Panel.Controls.Add(Me.ScanProgressBar)
        Me.FmScanGroupBox.Panel.Controls.Add(Me.GroupBox20)
        Me.FmScanGroupBox.Panel.Controls.Add(Me.ScanRateGroupBox)
        Me.FmScanGroupBox.Location = New System.Drawing.Point(490, 327)
        Me.FmScanGroupBox.Name = "FmScanGroupBox"
        Me.FmScanGroupBox.Size = New System.Drawing.Size(377, 158)
        Me.FmScanGroupBox.TabIndex = 13
        Me.FmScanGroupBox.ValuesPrimary.Heading = "FM scan"
        'StartScanFmButton
        Me.StartScanFmButton.Location = New System.Drawing.Point(4, 4)
        Me.StartScanFmButton.Name = "StartScanFmButton"
        Me.StartScanFmButton.Size = New System.Drawing.Size(90, 25)
        Me.StartScanFmButton.TabIndex = 0
        Me.StartScanFmButton.Text = "Start scan"
        'StopScanFmButton
        Me.StopScanFmButton.Location = New System.Drawing.Point(99, 4)
        Me.StopScanFmButton.Name = "StopScanFmButton"
        Me.StopScanFmButton.Size = New System.Drawing.Size(83, 25)
        Me.StopScanFmButton.TabIndex = 1
        Me.StopScanFmButton.Text = "Stop scan"
        'ScanProgressBar
        Me.ScanProgressBar.Location = New System.Drawing.Point(4, 34)
        Me.ScanProgressBar.Name = "ScanProgressBar"
        Me.ScanProgressBar.Size = New System.Drawing.Size(220, 18)
        Me.ScanProgressBar.TabIndex = 2
        'GroupBox20
        Me.GroupBox20.Controls.Add(Me.FmDelay0)
        Me.GroupBox20.Controls.Add(Me.FmDelay1)
        Me.GroupBox20.Controls.Add(Me.FmDelay2)
        Me.GroupBox20.Controls.Add(Me.FmDelay3)
        Me.GroupBox20.Location = New System.Drawing.Point(4, 57)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(221, 67)
        Me.GroupBox20.TabIndex = 3
        Me.GroupBox20.Text = "Delay"
        'FmDelay0
        Me.FmDelay0.Location = New System.Drawing.Point(6, 18)
        Me.FmDelay0.Name = "FmDelay0"
        Me.FmDelay0.Size = New System.Drawing.Size(44, 25)
        Me.FmDelay0.TabIndex = 0
        Me.FmDelay0.Text = "5 s"
        'FmDelay1
        Me.FmDelay1.Location = New System.Drawing.Point(55, 18)
        Me.FmDelay1.Name = "FmDelay1"
        Me.FmDelay1.Size = New System.Drawing.Size(48, 25)
        Me.FmDelay1.TabIndex = 1
        Me.FmDelay1.Text = "15 s"
        'FmDelay2
        Me.FmDelay2.Location = New System.Drawing.Point(108, 18)
        Me.FmDelay2.Name = "FmDelay2"
        Me.FmDelay2.Size = New System.Drawing.Size(48, 25)
        Me.FmDelay2.TabIndex = 2
        Me.FmDelay2.Text = "30 s"
        'FmDelay3
        Me.FmDelay3.Location = New System.Drawing.Point(161, 18)
        Me.FmDelay3.Name = "FmDelay3"
        Me.FmDelay3.Size = New System.Drawing.Size(48, 25)
        Me.FmDelay3.TabIndex = 3
        Me.FmDelay3.Text = "60 s"
        'ScanRateGroupBox
        Me.ScanRateGroupBox.Controls.Add(Me.FmFastScan)
        Me.ScanRateGroupBox.Controls.Add(Me.FmSlowScan)
        Me.ScanRateGroupBox.Location = New System.Drawing.Point(230, 57)
        Me.ScanRateGroupBox.Name = "ScanRateGroupBox"
        Me.ScanRateGroupBox.Size = New System.Drawing.Size(139, 64)
        Me.ScanRateGroupBox.TabIndex = 4
        Me.ScanRateGroupBox.Text = "Rate"
        'FmFastScan
        Me.FmFastScan.Location = New System.Drawing.Point(6, 18)
        Me.FmFastScan.Name = "FmFastScan"
        Me.FmFastScan.Size = New System.Drawing.Size(58, 22)
        Me.FmFastScan.TabIndex = 0
        Me.FmFastScan.Text = "Fast"
        'FmSlowScan
        Me.FmSlowScan.Checked = True
        Me.FmSlowScan.Location = New System.Drawing.Point(69, 18)
        Me.FmSlowScan.Name = "FmSlowScan"
        Me.FmSlowScan.Size = New System.Drawing.Size(58, 22)
        Me.FmSlowScan.TabIndex = 1
        Me.FmSlowScan.Text = "Slow"
        'KryptonHeaderGroup20
        Me.KryptonHeaderGroup20.Panel.Controls.Add(Me.SixR1)
        Me.KryptonHeaderGroup20.Panel.Controls.Add(Me.SixR2)
        Me.KryptonHeaderGroup20.Panel.Controls.Add(Me.SixR3)
        Me.KryptonHeaderGroup20.Panel.Controls.Add(Me.SixR4)
        Me.KryptonHeaderGroup20.Panel.Controls.Add(Me.SixR5)
        Me.KryptonHeaderGroup20.Panel.Controls.Add(Me.SixR6)
        Me.KryptonHeaderGroup20.Location = New System.Drawing.Point(1005, 177)
        Me.KryptonHeaderGroup20.Name = "KryptonHeaderGroup20"
        Me.KryptonHeaderGroup20.Size = New System.Drawing.Size(187, 93)
        Me.KryptonHeaderGroup20.TabIndex = 14
        Me.KryptonHeaderGroup20.ValuesPrimary.Heading = "6 m region"
        'SixR1
        Me.SixR1.Location = New System.Drawing.Point(4, 4)
        Me.SixR1.Name = "SixR1"
        Me.SixR1.Size = New System.Drawing.Size(44, 25)
        Me.SixR1.TabIndex = 0
        Me.SixR1.Text = "ITA"
        'SixR2
        Me.SixR2.Location = New System.Drawing.Point(64, 4)
        Me.SixR2.Name = "SixR2"
        Me.SixR2.Size = New System.Drawing.Size(44, 25)
        Me.SixR2.TabIndex = 1
        Me.SixR2.Text = "UK"
        'SixR3
        Me.SixR3.Location = New System.Drawing.Point(124, 4)
        Me.SixR3.Name = "SixR3"
        Me.SixR3.Size = New System.Drawing.Size(55, 25)
        Me.SixR3.TabIndex = 2
        Me.SixR3.Text = "USA 1"
        'SixR4
        Me.SixR4.Location = New System.Drawing.Point(4, 34)
        Me.SixR4.Name = "SixR4"
        Me.SixR4.Size = New System.Drawing.Size(55, 25)
        Me.SixR4.TabIndex = 3
        Me.SixR4.Text = "USA 2"
        'SixR5
        Me.SixR5.Location = New System.Drawing.Point(64, 34)
        Me.SixR5.Name = "SixR5"
        Me.SixR5.Size = New System.Drawing.Size(55, 25)
        Me.SixR5.TabIndex = 4
        Me.SixR5.Text = "USA 3"
        'SixR6
        Me.SixR6.Location = New System.Drawing.Point(124, 34)
        Me.SixR6.Name = "SixR6"
        Me.SixR6.Size = New System.Drawing.Size(48, 25)
        Me.SixR6.TabIndex = 5
        Me.SixR6.Text = "None"
        'SixGroup1
        Me.SixGroup1.Panel.Controls.Add(Me.Fm50Rpt1)
        Me.SixGroup1.Panel.Controls.Add(Me.Fm50Rpt2)
        Me.SixGroup1.Panel.Controls.Add(Me.Fm50Rpt3)
        Me.SixGroup1.Panel.Controls.Add(Me.Fm50Rpt4)
        Me.SixGroup1.Panel.Controls.Add(Me.Fm50Rpt5)
        Me.SixGroup1.Panel.Controls.Add(Me.Fm50Rpt6)
        Me.SixGroup1.Panel.Controls.Add(Me.Fm50Rpt7)
        Me.SixGroup1.Panel.Controls.Add(Me.Fm50Rpt8)
        Me.SixGroup1.Panel.Controls.Add(Me.Fm50Rpt9)
        Me.SixGroup1.Panel.Controls.Add(Me.Fm50Rpt10)
        Me.SixGroup1.Location = New System.Drawing.Point(872, 327)
        Me.SixGroup1.Name = "SixGroup1"
        Me.SixGroup1.Size = New System.Drawing.Size(314, 93)
        Me.SixGroup1.TabIndex = 15
        Me.SixGroup1.ValuesPrimary.Heading = "6 m Repeaters"
        'Fm50Rpt1
        Me.Fm50Rpt1.Location = New System.Drawing.Point(4, 4)
        Me.Fm50Rpt1.Name = "Fm50Rpt1"
        Me.Fm50Rpt1.Size = New System.Drawing.Size(55, 25)
        Me.Fm50Rpt1.TabIndex = 0
        Me.Fm50Rpt1.Text = "Rpt 1"
        'Fm50Rpt2
        Me.Fm50Rpt2.Location = New System.Drawing.Point(64, 4)
        Me.Fm50Rpt2.Name = "Fm50Rpt2"
        Me.Fm50Rpt2.Size = New System.Drawing.Size(55, 25)
        Me.Fm50Rpt2.TabIndex = 1
        Me.Fm50Rpt2.Text = "Rpt 2"
        'Fm50Rpt3
        Me.Fm50Rpt3.Location = New System.Drawing.Point(124, 4)
        Me.Fm50Rpt3.Name = "Fm50Rpt3"
        Me.Fm50Rpt3.Size = New System.Drawing.Size(55, 25)
        Me.Fm50Rpt3.TabIndex = 2
        Me.Fm50Rpt3.Text = "Rpt 3"
        'Fm50Rpt4
        Me.Fm50Rpt4.Location = New System.Drawing.Point(184, 4)
        Me.Fm50Rpt4.Name = "Fm50Rpt4"
        Me.Fm50Rpt4.Size = New System.Drawing.Size(55, 25)
        Me.Fm50Rpt4.TabIndex = 3
        Me.Fm50Rpt4.Text = "Rpt 4"
        'Fm50Rpt5
        Me.Fm50Rpt5.Location = New System.Drawing.Point(244, 4)
        Me.Fm50Rpt5.Name = "Fm50Rpt5"
        Me.Fm50Rpt5.Size = New System.Drawing.Size(55, 25)
        Me.Fm50Rpt5.TabIndex = 4
        Me.Fm50Rpt5.Text = "Rpt 5"
        'Fm50Rpt6
        Me.Fm50Rpt6.Location = New System.Drawing.Point(4, 34)
        Me.Fm50Rpt6.Name = "Fm50Rpt6"
        Me.Fm50Rpt6.Size = New System.Drawing.Size(55, 25)
        Me.Fm50Rpt6.TabIndex = 5
        Me.Fm50Rpt6.Text = "Rpt 6"
        'Fm50Rpt7
        Me.Fm50Rpt7.Location = New System.Drawing.Point(64, 34)
        Me.Fm50Rpt7.Name = "Fm50Rpt7"
        Me.Fm50Rpt7.Size = New System.Drawing.Size(55, 25)
        Me.Fm50Rpt7.TabIndex = 6
        Me.Fm50Rpt7.Text = "Rpt 7"
        'Fm50Rpt8
        Me.Fm50Rpt8.Location = New System.Drawing.Point(124, 34)
        Me.Fm50Rpt8.Name = "Fm50Rpt8"
        Me.Fm50Rpt8.Size = New System.Drawing.Size(55, 25)
        Me.Fm50Rpt8.TabIndex = 7
        Me.Fm50Rpt8.Text = "Rpt 8"
        'Fm50Rpt9
        Me.Fm50Rpt9.Location = New System.Drawing.Point(184, 34)
        Me.Fm50Rpt9.Name = "Fm50Rpt9"
        Me.Fm50Rpt9.Size = New System.Drawing.Size(55, 25)
        Me.Fm50Rpt9.TabIndex = 8
        Me.Fm50Rpt9.Text = "Rpt 9"
        'Fm50Rpt10
        Me.Fm50Rpt10.Location = New System.Drawing.Point(244, 34)
        Me.Fm50Rpt10.Name = "Fm50Rpt10"
        Me.Fm50Rpt10.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt10.TabIndex = 9
        Me.Fm50Rpt10.Text = "Rpt 10"
        'SixGroup2
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt11)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt12)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt13)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt14)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt15)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt16)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt17)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt18)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt19)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt20)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt21)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt22)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt23)
        Me.SixGroup2.Panel.Controls.Add(Me.Fm50Rpt24)
        Me.SixGroup2.Location = New System.Drawing.Point(4, 393)
        Me.SixGroup2.Name = "SixGroup2"
        Me.SixGroup2.Size = New System.Drawing.Size(342, 123)
        Me.SixGroup2.TabIndex = 16
        Me.SixGroup2.ValuesPrimary.Heading = "6 m Repeaters"
        'Fm50Rpt11
        Me.Fm50Rpt11.Location = New System.Drawing.Point(4, 4)
        Me.Fm50Rpt11.Name = "Fm50Rpt11"
        Me.Fm50Rpt11.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt11.TabIndex = 0
        Me.Fm50Rpt11.Text = "Rpt 11"
        'Fm50Rpt12
        Me.Fm50Rpt12.Location = New System.Drawing.Point(71, 4)
        Me.Fm50Rpt12.Name = "Fm50Rpt12"
        Me.Fm50Rpt12.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt12.TabIndex = 1
        Me.Fm50Rpt12.Text = "Rpt 12"
        'Fm50Rpt13
        Me.Fm50Rpt13.Location = New System.Drawing.Point(138, 4)
        Me.Fm50Rpt13.Name = "Fm50Rpt13"
        Me.Fm50Rpt13.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt13.TabIndex = 2
        Me.Fm50Rpt13.Text = "Rpt 13"
        'Fm50Rpt14
        Me.Fm50Rpt14.Location = New System.Drawing.Point(205, 4)
        Me.Fm50Rpt14.Name = "Fm50Rpt14"
        Me.Fm50Rpt14.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt14.TabIndex = 3
        Me.Fm50Rpt14.Text = "Rpt 14"
        'Fm50Rpt15
        Me.Fm50Rpt15.Location = New System.Drawing.Point(272, 4)
        Me.Fm50Rpt15.Name = "Fm50Rpt15"
        Me.Fm50Rpt15.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt15.TabIndex = 4
        Me.Fm50Rpt15.Text = "Rpt 15"
        'Fm50Rpt16
        Me.Fm50Rpt16.Location = New System.Drawing.Point(4, 34)
        Me.Fm50Rpt16.Name = "Fm50Rpt16"
        Me.Fm50Rpt16.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt16.TabIndex = 5
        Me.Fm50Rpt16.Text = "Rpt 16"
        'Fm50Rpt17
        Me.Fm50Rpt17.Location = New System.Drawing.Point(71, 34)
        Me.Fm50Rpt17.Name = "Fm50Rpt17"
        Me.Fm50Rpt17.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt17.TabIndex = 6
        Me.Fm50Rpt17.Text = "Rpt 17"
        'Fm50Rpt18
        Me.Fm50Rpt18.Location = New System.Drawing.Point(138, 34)
        Me.Fm50Rpt18.Name = "Fm50Rpt18"
        Me.Fm50Rpt18.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt18.TabIndex = 7
        Me.Fm50Rpt18.Text = "Rpt 18"
        'Fm50Rpt19
        Me.Fm50Rpt19.Location = New System.Drawing.Point(205, 34)
        Me.Fm50Rpt19.Name = "Fm50Rpt19"
        Me.Fm50Rpt19.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt19.TabIndex = 8
        Me.Fm50Rpt19.Text = "Rpt 19"
        'Fm50Rpt20
        Me.Fm50Rpt20.Location = New System.Drawing.Point(272, 34)
        Me.Fm50Rpt20.Name = "Fm50Rpt20"
        Me.Fm50Rpt20.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt20.TabIndex = 9
        Me.Fm50Rpt20.Text = "Rpt 20"
        'Fm50Rpt21
        Me.Fm50Rpt21.Location = New System.Drawing.Point(4, 64)
        Me.Fm50Rpt21.Name = "Fm50Rpt21"
        Me.Fm50Rpt21.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt21.TabIndex = 10
        Me.Fm50Rpt21.Text = "Rpt 21"
        'Fm50Rpt22
        Me.Fm50Rpt22.Location = New System.Drawing.Point(71, 64)
        Me.Fm50Rpt22.Name = "Fm50Rpt22"
        Me.Fm50Rpt22.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt22.TabIndex = 11
        Me.Fm50Rpt22.Text = "Rpt 22"
        'Fm50Rpt23
        Me.Fm50Rpt23.Location = New System.Drawing.Point(138, 64)
        Me.Fm50Rpt23.Name = "Fm50Rpt23"
        Me.Fm50Rpt23.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt23.TabIndex = 12
        Me.Fm50Rpt23.Text = "Rpt 23"
        'Fm50Rpt24
        Me.Fm50Rpt24.Location = New System.Drawing.Point(205, 64)
        Me.Fm50Rpt24.Name = "Fm50Rpt24"
        Me.Fm50Rpt24.Size = New System.Drawing.Size(62, 25)
        Me.Fm50Rpt24.TabIndex = 13
        Me.Fm50Rpt24.Text = "Rpt 24"
        'SwrTabPage
        Me.SwrTabPage.Controls.Add(Me.KrypTabSwr)
        Me.SwrTabPage.Name = "SwrTabPage"
        Me.SwrTabPage.TabIndex = 9
        Me.SwrTabPage.Text = "SWR"
        'KrypTabSwr
        Me.KrypTabSwr.Controls.Add(Me.SwrGraphGroup)
        Me.KrypTabSwr.Controls.Add(Me.StartSwrGroupBox)
        Me.KrypTabSwr.Controls.Add(Me.SwrFreqGroupBox)
        Me.KrypTabSwr.Controls.Add(Me.SwrGotoGroupBox)
        Me.KrypTabSwr.Controls.Add(Me.SwrSpeedGroupBox)
        Me.KrypTabSwr.Controls.Add(Me.SwrTxModeGroupBox)
        Me.KrypTabSwr.Controls.Add(Me.SwrPowerGroupBox)
        Me.KrypTabSwr.Controls.Add(Me.SwrAtuGroupBox)
        Me.KrypTabSwr.Controls.Add(Me.TraceAGroupBox)
        Me.KrypTabSwr.Controls.Add(Me.TraceBGroupBox)
        Me.KrypTabSwr.Controls.Add(Me.SwrBandsGroupBox)
        Me.KrypTabSwr.Controls.Add(Me.SwrCustomGroup)
        Me.KrypTabSwr.AutoScroll = True
        Me.KrypTabSwr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KrypTabSwr.Name = "KrypTabSwr"
        Me.KrypTabSwr.TabIndex = 0
        'SwrGraphGroup
        Me.SwrGraphGroup.Panel.Controls.Add(Me.SwrGraphControl)
        Me.SwrGraphGroup.Location = New System.Drawing.Point(4, 4)
        Me.SwrGraphGroup.Name = "SwrGraphGroup"
        Me.SwrGraphGroup.Size = New System.Drawing.Size(772, 438)
        Me.SwrGraphGroup.TabIndex = 0
        Me.SwrGraphGroup.ValuesPrimary.Heading = "SWR sweep"
        'SwrGraphControl
        Me.SwrGraphControl.IsEnableHZoom = False
        Me.SwrGraphControl.IsEnableVZoom = False
        Me.SwrGraphControl.Location = New System.Drawing.Point(4, 4)
        Me.SwrGraphControl.Name = "SwrGraphControl"
        Me.SwrGraphControl.Size = New System.Drawing.Size(760, 400)
        Me.SwrGraphControl.TabIndex = 0
        'StartSwrGroupBox
        Me.StartSwrGroupBox.Panel.Controls.Add(Me.SwrButton)
        Me.StartSwrGroupBox.Panel.Controls.Add(Me.StopSwrButton)
        Me.StartSwrGroupBox.Location = New System.Drawing.Point(781, 4)
        Me.StartSwrGroupBox.Name = "StartSwrGroupBox"
        Me.StartSwrGroupBox.Size = New System.Drawing.Size(120, 63)
        Me.StartSwrGroupBox.TabIndex = 1
        Me.StartSwrGroupBox.ValuesPrimary.Heading = "Sweep"
        'SwrButton
        Me.SwrButton.Location = New System.Drawing.Point(4, 4)
        Me.SwrButton.Name = "SwrButton"
        Me.SwrButton.Size = New System.Drawing.Size(55, 25)
        Me.SwrButton.TabIndex = 0
        Me.SwrButton.Text = "Start"
        'StopSwrButton
        Me.StopSwrButton.Location = New System.Drawing.Point(64, 4)
        Me.StopSwrButton.Name = "StopSwrButton"
        Me.StopSwrButton.Size = New System.Drawing.Size(48, 25)
        Me.StopSwrButton.TabIndex = 1
        Me.StopSwrButton.Text = "Stop"
        'SwrFreqGroupBox
        Me.SwrFreqGroupBox.Panel.Controls.Add(Me.Label14)
        Me.SwrFreqGroupBox.Panel.Controls.Add(Me.SwrBandLabel)
        Me.SwrFreqGroupBox.Location = New System.Drawing.Point(906, 4)
        Me.SwrFreqGroupBox.Name = "SwrFreqGroupBox"
        Me.SwrFreqGroupBox.Size = New System.Drawing.Size(137, 58)
        Me.SwrFreqGroupBox.TabIndex = 2
        Me.SwrFreqGroupBox.ValuesPrimary.Heading = "Band"
        'Label14
        Me.Label14.Location = New System.Drawing.Point(4, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 20)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Band"
        'SwrBandLabel
        Me.SwrBandLabel.Location = New System.Drawing.Point(69, 4)
        Me.SwrBandLabel.Name = "SwrBandLabel"
        Me.SwrBandLabel.Size = New System.Drawing.Size(60, 20)
        Me.SwrBandLabel.TabIndex = 1
        Me.SwrBandLabel.Text = "14 MHz"
        'SwrGotoGroupBox
        Me.SwrGotoGroupBox.Panel.Controls.Add(Me.GotoStartButton)
        Me.SwrGotoGroupBox.Panel.Controls.Add(Me.GotoEndButton)
        Me.SwrGotoGroupBox.Location = New System.Drawing.Point(906, 67)
        Me.SwrGotoGroupBox.Name = "SwrGotoGroupBox"
        Me.SwrGotoGroupBox.Size = New System.Drawing.Size(183, 63)
        Me.SwrGotoGroupBox.TabIndex = 3
        Me.SwrGotoGroupBox.ValuesPrimary.Heading = "Go to"
        'GotoStartButton
        Me.GotoStartButton.Location = New System.Drawing.Point(4, 4)
        Me.GotoStartButton.Name = "GotoStartButton"
        Me.GotoStartButton.Size = New System.Drawing.Size(90, 25)
        Me.GotoStartButton.TabIndex = 0
        Me.GotoStartButton.Text = "Start freq"
        'GotoEndButton
        Me.GotoEndButton.Location = New System.Drawing.Point(99, 4)
        Me.GotoEndButton.Name = "GotoEndButton"
        Me.GotoEndButton.Size = New System.Drawing.Size(76, 25)
        Me.GotoEndButton.TabIndex = 1
        Me.GotoEndButton.Text = "End freq"
        'SwrSpeedGroupBox
        Me.SwrSpeedGroupBox.Panel.Controls.Add(Me.SwrFastButton)
        Me.SwrSpeedGroupBox.Panel.Controls.Add(Me.SwrMidButton)
        Me.SwrSpeedGroupBox.Panel.Controls.Add(Me.SwrSlowButton)
        Me.SwrSpeedGroupBox.Location = New System.Drawing.Point(781, 135)
        Me.SwrSpeedGroupBox.Name = "SwrSpeedGroupBox"
        Me.SwrSpeedGroupBox.Size = New System.Drawing.Size(162, 63)
        Me.SwrSpeedGroupBox.TabIndex = 4
        Me.SwrSpeedGroupBox.ValuesPrimary.Heading = "Speed"
        'SwrFastButton
        Me.SwrFastButton.Location = New System.Drawing.Point(4, 4)
        Me.SwrFastButton.Name = "SwrFastButton"
        Me.SwrFastButton.Size = New System.Drawing.Size(48, 25)
        Me.SwrFastButton.TabIndex = 0
        Me.SwrFastButton.Text = "Fast"
        'SwrMidButton
        Me.SwrMidButton.Location = New System.Drawing.Point(57, 4)
        Me.SwrMidButton.Name = "SwrMidButton"
        Me.SwrMidButton.Size = New System.Drawing.Size(44, 25)
        Me.SwrMidButton.TabIndex = 1
        Me.SwrMidButton.Text = "Mid"
        'SwrSlowButton
        Me.SwrSlowButton.Location = New System.Drawing.Point(106, 4)
        Me.SwrSlowButton.Name = "SwrSlowButton"
        Me.SwrSlowButton.Size = New System.Drawing.Size(48, 25)
        Me.SwrSlowButton.TabIndex = 2
        Me.SwrSlowButton.Text = "Slow"
        'SwrTxModeGroupBox
        Me.SwrTxModeGroupBox.Panel.Controls.Add(Me.SwrRtty)
        Me.SwrTxModeGroupBox.Panel.Controls.Add(Me.SwrFm)
        Me.SwrTxModeGroupBox.Panel.Controls.Add(Me.SwrCw)
        Me.SwrTxModeGroupBox.Location = New System.Drawing.Point(948, 135)
        Me.SwrTxModeGroupBox.Name = "SwrTxModeGroupBox"
        Me.SwrTxModeGroupBox.Size = New System.Drawing.Size(158, 63)
        Me.SwrTxModeGroupBox.TabIndex = 5
        Me.SwrTxModeGroupBox.ValuesPrimary.Heading = "TX mode"
        'SwrRtty
        Me.SwrRtty.Location = New System.Drawing.Point(4, 4)
        Me.SwrRtty.Name = "SwrRtty"
        Me.SwrRtty.Size = New System.Drawing.Size(48, 25)
        Me.SwrRtty.TabIndex = 0
        Me.SwrRtty.Text = "RTTY"
        'SwrFm
        Me.SwrFm.Location = New System.Drawing.Point(57, 4)
        Me.SwrFm.Name = "SwrFm"
        Me.SwrFm.Size = New System.Drawing.Size(44, 25)
        Me.SwrFm.TabIndex = 1
        Me.SwrFm.Text = "FM"
        'SwrCw
        Me.SwrCw.Location = New System.Drawing.Point(106, 4)
        Me.SwrCw.Name = "SwrCw"
        Me.SwrCw.Size = New System.Drawing.Size(44, 25)
        Me.SwrCw.TabIndex = 2
        Me.SwrCw.Text = "CW"
        'SwrPowerGroupBox
        Me.SwrPowerGroupBox.Panel.Controls.Add(Me.SwrPwrFull)
        Me.SwrPowerGroupBox.Panel.Controls.Add(Me.SwrPwrHalf)
        Me.SwrPowerGroupBox.Panel.Controls.Add(Me.SwrPwrMin)
        Me.SwrPowerGroupBox.Location = New System.Drawing.Point(781, 203)
        Me.SwrPowerGroupBox.Name = "SwrPowerGroupBox"
        Me.SwrPowerGroupBox.Size = New System.Drawing.Size(162, 63)
        Me.SwrPowerGroupBox.TabIndex = 6
        Me.SwrPowerGroupBox.ValuesPrimary.Heading = "Power"
        'SwrPwrFull
        Me.SwrPwrFull.Location = New System.Drawing.Point(4, 4)
        Me.SwrPwrFull.Name = "SwrPwrFull"
        Me.SwrPwrFull.Size = New System.Drawing.Size(48, 25)
        Me.SwrPwrFull.TabIndex = 0
        Me.SwrPwrFull.Text = "Full"
        'SwrPwrHalf
        Me.SwrPwrHalf.Location = New System.Drawing.Point(57, 4)
        Me.SwrPwrHalf.Name = "SwrPwrHalf"
        Me.SwrPwrHalf.Size = New System.Drawing.Size(48, 25)
        Me.SwrPwrHalf.TabIndex = 1
        Me.SwrPwrHalf.Text = "Half"
        'SwrPwrMin
        Me.SwrPwrMin.Location = New System.Drawing.Point(110, 4)
        Me.SwrPwrMin.Name = "SwrPwrMin"
        Me.SwrPwrMin.Size = New System.Drawing.Size(44, 25)
        Me.SwrPwrMin.TabIndex = 2
        Me.SwrPwrMin.Text = "Min"
        'SwrAtuGroupBox
        Me.SwrAtuGroupBox.Panel.Controls.Add(Me.SwrAtuButton)
        Me.SwrAtuGroupBox.Panel.Controls.Add(Me.SwrTuneButton)
        Me.SwrAtuGroupBox.Location = New System.Drawing.Point(948, 203)
        Me.SwrAtuGroupBox.Name = "SwrAtuGroupBox"
        Me.SwrAtuGroupBox.Size = New System.Drawing.Size(109, 63)
        Me.SwrAtuGroupBox.TabIndex = 7
        Me.SwrAtuGroupBox.ValuesPrimary.Heading = "ATU"
        'SwrAtuButton
        Me.SwrAtuButton.BackColor = System.Drawing.Color.White
        Me.SwrAtuButton.Location = New System.Drawing.Point(4, 4)
        Me.SwrAtuButton.Name = "SwrAtuButton"
        Me.SwrAtuButton.Size = New System.Drawing.Size(44, 25)
        Me.SwrAtuButton.TabIndex = 0
        Me.SwrAtuButton.Text = "ATU"
        'SwrTuneButton
        Me.SwrTuneButton.Location = New System.Drawing.Point(53, 4)
        Me.SwrTuneButton.Name = "SwrTuneButton"
        Me.SwrTuneButton.Size = New System.Drawing.Size(48, 25)
        Me.SwrTuneButton.TabIndex = 1
        Me.SwrTuneButton.Text = "Tune"
        'TraceAGroupBox
        Me.TraceAGroupBox.Panel.Controls.Add(Me.TraceASwr)
        Me.TraceAGroupBox.Panel.Controls.Add(Me.TraceApo)
        Me.TraceAGroupBox.Panel.Controls.Add(Me.TraceAid)
        Me.TraceAGroupBox.Panel.Controls.Add(Me.TraceAvd)
        Me.TraceAGroupBox.Location = New System.Drawing.Point(781, 271)
        Me.TraceAGroupBox.Name = "TraceAGroupBox"
        Me.TraceAGroupBox.Size = New System.Drawing.Size(203, 63)
        Me.TraceAGroupBox.TabIndex = 8
        Me.TraceAGroupBox.ValuesPrimary.Heading = "Trace A"
        'TraceASwr
        Me.TraceASwr.Location = New System.Drawing.Point(4, 4)
        Me.TraceASwr.Name = "TraceASwr"
        Me.TraceASwr.Size = New System.Drawing.Size(44, 25)
        Me.TraceASwr.TabIndex = 0
        Me.TraceASwr.Text = "SWR"
        'TraceApo
        Me.TraceApo.Location = New System.Drawing.Point(53, 4)
        Me.TraceApo.Name = "TraceApo"
        Me.TraceApo.Size = New System.Drawing.Size(44, 25)
        Me.TraceApo.TabIndex = 1
        Me.TraceApo.Text = "PO"
        'TraceAid
        Me.TraceAid.Location = New System.Drawing.Point(102, 4)
        Me.TraceAid.Name = "TraceAid"
        Me.TraceAid.Size = New System.Drawing.Size(44, 25)
        Me.TraceAid.TabIndex = 2
        Me.TraceAid.Text = "ID"
        'TraceAvd
        Me.TraceAvd.Location = New System.Drawing.Point(151, 4)
        Me.TraceAvd.Name = "TraceAvd"
        Me.TraceAvd.Size = New System.Drawing.Size(44, 25)
        Me.TraceAvd.TabIndex = 3
        Me.TraceAvd.Text = "VD"
        'TraceBGroupBox
        Me.TraceBGroupBox.Panel.Controls.Add(Me.TraceBswr)
        Me.TraceBGroupBox.Panel.Controls.Add(Me.TraceBpo)
        Me.TraceBGroupBox.Panel.Controls.Add(Me.TraceBid)
        Me.TraceBGroupBox.Panel.Controls.Add(Me.TraceBvd)
        Me.TraceBGroupBox.Location = New System.Drawing.Point(989, 271)
        Me.TraceBGroupBox.Name = "TraceBGroupBox"
        Me.TraceBGroupBox.Size = New System.Drawing.Size(203, 63)
        Me.TraceBGroupBox.TabIndex = 9
        Me.TraceBGroupBox.ValuesPrimary.Heading = "Trace B"
        'TraceBswr
        Me.TraceBswr.Location = New System.Drawing.Point(4, 4)
        Me.TraceBswr.Name = "TraceBswr"
        Me.TraceBswr.Size = New System.Drawing.Size(44, 25)
        Me.TraceBswr.TabIndex = 0
        Me.TraceBswr.Text = "SWR"
        'TraceBpo
        Me.TraceBpo.Location = New System.Drawing.Point(53, 4)
        Me.TraceBpo.Name = "TraceBpo"
        Me.TraceBpo.Size = New System.Drawing.Size(44, 25)
        Me.TraceBpo.TabIndex = 1
        Me.TraceBpo.Text = "PO"
        'TraceBid
        Me.TraceBid.Location = New System.Drawing.Point(102, 4)
        Me.TraceBid.Name = "TraceBid"
        Me.TraceBid.Size = New System.Drawing.Size(44, 25)
        Me.TraceBid.TabIndex = 2
        Me.TraceBid.Text = "ID"
        'TraceBvd
        Me.TraceBvd.Location = New System.Drawing.Point(151, 4)
        Me.TraceBvd.Name = "TraceBvd"
        Me.TraceBvd.Size = New System.Drawing.Size(44, 25)
        Me.TraceBvd.TabIndex = 3
        Me.TraceBvd.Text = "VD"
        'SwrBandsGroupBox
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton1)
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton2)
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton3)
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton4)
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton5)
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton6)
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton7)
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton8)
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton9)
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton10)
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton11)
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton12)
        Me.SwrBandsGroupBox.Panel.Controls.Add(Me.SwrBandButton13)
        Me.SwrBandsGroupBox.Location = New System.Drawing.Point(781, 339)
        Me.SwrBandsGroupBox.Name = "SwrBandsGroupBox"
        Me.SwrBandsGroupBox.Size = New System.Drawing.Size(350, 93)
        Me.SwrBandsGroupBox.TabIndex = 10
        Me.SwrBandsGroupBox.ValuesPrimary.Heading = "Bands"
        'SwrBandButton1
        Me.SwrBandButton1.Location = New System.Drawing.Point(4, 4)
        Me.SwrBandButton1.Name = "SwrBandButton1"
        Me.SwrBandButton1.Size = New System.Drawing.Size(44, 25)
        Me.SwrBandButton1.TabIndex = 0
        Me.SwrBandButton1.Text = "1.8"
        'SwrBandButton2
        Me.SwrBandButton2.Location = New System.Drawing.Point(53, 4)
        Me.SwrBandButton2.Name = "SwrBandButton2"
        Me.SwrBandButton2.Size = New System.Drawing.Size(44, 25)
        Me.SwrBandButton2.TabIndex = 1
        Me.SwrBandButton2.Text = "3.5"
        'SwrBandButton3
        Me.SwrBandButton3.Location = New System.Drawing.Point(102, 4)
        Me.SwrBandButton3.Name = "SwrBandButton3"
        Me.SwrBandButton3.Size = New System.Drawing.Size(44, 25)
        Me.SwrBandButton3.TabIndex = 2
        Me.SwrBandButton3.Text = "7"
        'SwrBandButton4
        Me.SwrBandButton4.Location = New System.Drawing.Point(151, 4)
        Me.SwrBandButton4.Name = "SwrBandButton4"
        Me.SwrBandButton4.Size = New System.Drawing.Size(44, 25)
        Me.SwrBandButton4.TabIndex = 3
        Me.SwrBandButton4.Text = "10"
        'SwrBandButton5
        Me.SwrBandButton5.Location = New System.Drawing.Point(200, 4)
        Me.SwrBandButton5.Name = "SwrBandButton5"
        Me.SwrBandButton5.Size = New System.Drawing.Size(44, 25)
        Me.SwrBandButton5.TabIndex = 4
        Me.SwrBandButton5.Text = "14"
        'SwrBandButton6
        Me.SwrBandButton6.Location = New System.Drawing.Point(249, 4)
        Me.SwrBandButton6.Name = "SwrBandButton6"
        Me.SwrBandButton6.Size = New System.Drawing.Size(44, 25)
        Me.SwrBandButton6.TabIndex = 5
        Me.SwrBandButton6.Text = "18"
        'SwrBandButton7
        Me.SwrBandButton7.Location = New System.Drawing.Point(298, 4)
        Me.SwrBandButton7.Name = "SwrBandButton7"
        Me.SwrBandButton7.Size = New System.Drawing.Size(44, 25)
        Me.SwrBandButton7.TabIndex = 6
        Me.SwrBandButton7.Text = "21"
        'SwrBandButton8
        Me.SwrBandButton8.Location = New System.Drawing.Point(4, 34)
        Me.SwrBandButton8.Name = "SwrBandButton8"
        Me.SwrBandButton8.Size = New System.Drawing.Size(44, 25)
        Me.SwrBandButton8.TabIndex = 7
        Me.SwrBandButton8.Text = "24"
        'SwrBandButton9
        Me.SwrBandButton9.Location = New System.Drawing.Point(53, 34)
        Me.SwrBandButton9.Name = "SwrBandButton9"
        Me.SwrBandButton9.Size = New System.Drawing.Size(44, 25)
        Me.SwrBandButton9.TabIndex = 8
        Me.SwrBandButton9.Text = "28"
        'SwrBandButton10
        Me.SwrBandButton10.Location = New System.Drawing.Point(102, 34)
        Me.SwrBandButton10.Name = "SwrBandButton10"
        Me.SwrBandButton10.Size = New System.Drawing.Size(44, 25)
        Me.SwrBandButton10.TabIndex = 9
        Me.SwrBandButton10.Text = "29"
        'SwrBandButton11
        Me.SwrBandButton11.Location = New System.Drawing.Point(151, 34)
        Me.SwrBandButton11.Name = "SwrBandButton11"
        Me.SwrBandButton11.Size = New System.Drawing.Size(48, 25)
        Me.SwrBandButton11.TabIndex = 10
        Me.SwrBandButton11.Text = "29.5"
        'SwrBandButton12
        Me.SwrBandButton12.Location = New System.Drawing.Point(204, 34)
        Me.SwrBandButton12.Name = "SwrBandButton12"
        Me.SwrBandButton12.Size = New System.Drawing.Size(44, 25)
        Me.SwrBandButton12.TabIndex = 11
        Me.SwrBandButton12.Text = "50"
        'SwrBandButton13
        Me.SwrBandButton13.Location = New System.Drawing.Point(253, 34)
        Me.SwrBandButton13.Name = "SwrBandButton13"
        Me.SwrBandButton13.Size = New System.Drawing.Size(62, 25)
        Me.SwrBandButton13.TabIndex = 12
        Me.SwrBandButton13.Text = "Custom"
        'SwrCustomGroup
        Me.SwrCustomGroup.Panel.Controls.Add(Me.KryptonLabel4)
        Me.SwrCustomGroup.Panel.Controls.Add(Me.CustSwrMhz)
        Me.SwrCustomGroup.Panel.Controls.Add(Me.KryptonLabel5)
        Me.SwrCustomGroup.Panel.Controls.Add(Me.CustSwrKhzStart)
        Me.SwrCustomGroup.Panel.Controls.Add(Me.KryptonLabel6)
        Me.SwrCustomGroup.Panel.Controls.Add(Me.CustSwrKhzStop)
        Me.SwrCustomGroup.Enabled = False
        Me.SwrCustomGroup.Location = New System.Drawing.Point(781, 437)
        Me.SwrCustomGroup.Name = "SwrCustomGroup"
        Me.SwrCustomGroup.Size = New System.Drawing.Size(260, 120)
        Me.SwrCustomGroup.TabIndex = 11
        Me.SwrCustomGroup.ValuesPrimary.Heading = "Custom band"
        'KryptonLabel4
        Me.KryptonLabel4.Location = New System.Drawing.Point(4, 4)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(31, 20)
        Me.KryptonLabel4.TabIndex = 0
        Me.KryptonLabel4.Text = "MHz"
        'CustSwrMhz
        Me.CustSwrMhz.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.CustSwrMhzDown, Me.CustSwrMhzUp, Me.CustSwrMhzGrab})
        Me.CustSwrMhz.Location = New System.Drawing.Point(82, 4)
        Me.CustSwrMhz.Name = "CustSwrMhz"
        Me.CustSwrMhz.Size = New System.Drawing.Size(170, 24)
        Me.CustSwrMhz.TabIndex = 1
        'KryptonLabel5
        Me.KryptonLabel5.Location = New System.Drawing.Point(4, 33)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(73, 20)
        Me.KryptonLabel5.TabIndex = 2
        Me.KryptonLabel5.Text = "Start kHz"
        'CustSwrKhzStart
        Me.CustSwrKhzStart.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.CustSwrKhzStartDown, Me.CustSwrKhzStartUp, Me.CustSwrKhzStartGrab})
        Me.CustSwrKhzStart.Location = New System.Drawing.Point(82, 33)
        Me.CustSwrKhzStart.Name = "CustSwrKhzStart"
        Me.CustSwrKhzStart.Size = New System.Drawing.Size(170, 24)
        Me.CustSwrKhzStart.TabIndex = 3
        'KryptonLabel6
        Me.KryptonLabel6.Location = New System.Drawing.Point(4, 62)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(66, 20)
        Me.KryptonLabel6.TabIndex = 4
        Me.KryptonLabel6.Text = "Stop kHz"
        'CustSwrKhzStop
        Me.CustSwrKhzStop.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.CustSwrKhzStopDown, Me.CustSwrKhzStopUp, Me.CustSwrKhzStopGrab})
        Me.CustSwrKhzStop.Location = New System.Drawing.Point(82, 62)
        Me.CustSwrKhzStop.Name = "CustSwrKhzStop"
        Me.CustSwrKhzStop.Size = New System.Drawing.Size(170, 24)
        Me.CustSwrKhzStop.TabIndex = 5
        'MenuReadTabPage
        Me.MenuReadTabPage.Controls.Add(Me.KryptonPanel8)
        Me.MenuReadTabPage.Name = "MenuReadTabPage"
        Me.MenuReadTabPage.TabIndex = 10
        Me.MenuReadTabPage.Text = "Menu"
        'KryptonPanel8
        Me.KryptonPanel8.Controls.Add(Me.Label8)
        Me.KryptonPanel8.Controls.Add(Me.DownloadMenuButton)
        Me.KryptonPanel8.Controls.Add(Me.AutoDownload)
        Me.KryptonPanel8.Controls.Add(Me.ProgressBarMenuRead)
        Me.KryptonPanel8.Controls.Add(Me.PrintGroupBox)
        Me.KryptonPanel8.Controls.Add(Me.ExportGroup)
        Me.KryptonPanel8.Controls.Add(Me.DataGridView)
        Me.KryptonPanel8.AutoScroll = True
        Me.KryptonPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel8.Name = "KryptonPanel8"
        Me.KryptonPanel8.TabIndex = 0
        'Label8
        Me.Label8.Location = New System.Drawing.Point(4, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 20)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Radio menu list"
        'DownloadMenuButton
        Me.DownloadMenuButton.Location = New System.Drawing.Point(124, 4)
        Me.DownloadMenuButton.Name = "DownloadMenuButton"
        Me.DownloadMenuButton.Size = New System.Drawing.Size(111, 25)
        Me.DownloadMenuButton.TabIndex = 1
        Me.DownloadMenuButton.Text = "Download menu"
        'AutoDownload
        Me.AutoDownload.Location = New System.Drawing.Point(240, 4)
        Me.AutoDownload.Name = "AutoDownload"
        Me.AutoDownload.Size = New System.Drawing.Size(121, 22)
        Me.AutoDownload.TabIndex = 2
        Me.AutoDownload.Text = "Auto download"
        'ProgressBarMenuRead
        Me.ProgressBarMenuRead.Location = New System.Drawing.Point(366, 4)
        Me.ProgressBarMenuRead.Name = "ProgressBarMenuRead"
        Me.ProgressBarMenuRead.Size = New System.Drawing.Size(220, 18)
        Me.ProgressBarMenuRead.TabIndex = 3
        Me.ProgressBarMenuRead.Visible = False
        'PrintGroupBox
        Me.PrintGroupBox.Panel.Controls.Add(Me.PrintButton)
        Me.PrintGroupBox.Panel.Controls.Add(Me.PrintPreviewButton)
        Me.PrintGroupBox.Panel.Controls.Add(Me.chkFitColumns)
        Me.PrintGroupBox.Panel.Controls.Add(Me.chkSelectedRows)
        Me.PrintGroupBox.Panel.Controls.Add(Me.chkCenterHor)
        Me.PrintGroupBox.Panel.Controls.Add(Me.chkCenterVer)
        Me.PrintGroupBox.Enabled = False
        Me.PrintGroupBox.Location = New System.Drawing.Point(591, 4)
        Me.PrintGroupBox.Name = "PrintGroupBox"
        Me.PrintGroupBox.Size = New System.Drawing.Size(329, 117)
        Me.PrintGroupBox.TabIndex = 4
        Me.PrintGroupBox.ValuesPrimary.Heading = "Print"
        'PrintButton
        Me.PrintButton.Location = New System.Drawing.Point(4, 4)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(55, 25)
        Me.PrintButton.TabIndex = 0
        Me.PrintButton.Text = "Print"
        'PrintPreviewButton
        Me.PrintPreviewButton.Location = New System.Drawing.Point(64, 4)
        Me.PrintPreviewButton.Name = "PrintPreviewButton"
        Me.PrintPreviewButton.Size = New System.Drawing.Size(69, 25)
        Me.PrintPreviewButton.TabIndex = 1
        Me.PrintPreviewButton.Text = "Preview"
        'chkFitColumns
        Me.chkFitColumns.Location = New System.Drawing.Point(4, 34)
        Me.chkFitColumns.Name = "chkFitColumns"
        Me.chkFitColumns.Size = New System.Drawing.Size(107, 22)
        Me.chkFitColumns.TabIndex = 2
        Me.chkFitColumns.Text = "Fit columns"
        'chkSelectedRows
        Me.chkSelectedRows.Location = New System.Drawing.Point(172, 34)
        Me.chkSelectedRows.Name = "chkSelectedRows"
        Me.chkSelectedRows.Size = New System.Drawing.Size(121, 22)
        Me.chkSelectedRows.TabIndex = 3
        Me.chkSelectedRows.Text = "Selected rows"
        'chkCenterHor
        Me.chkCenterHor.Location = New System.Drawing.Point(4, 61)
        Me.chkCenterHor.Name = "chkCenterHor"
        Me.chkCenterHor.Size = New System.Drawing.Size(163, 22)
        Me.chkCenterHor.TabIndex = 4
        Me.chkCenterHor.Text = "Center horizontally"
        'chkCenterVer
        Me.chkCenterVer.Location = New System.Drawing.Point(172, 61)
        Me.chkCenterVer.Name = "chkCenterVer"
        Me.chkCenterVer.Size = New System.Drawing.Size(149, 22)
        Me.chkCenterVer.TabIndex = 5
        Me.chkCenterVer.Text = "Center vertically"
        'ExportGroup
        Me.ExportGroup.Panel.Controls.Add(Me.ExportToExcel)
        Me.ExportGroup.Panel.Controls.Add(Me.ExportToCsv)
        Me.ExportGroup.Panel.Controls.Add(Me.chkInterpreted)
        Me.ExportGroup.Enabled = False
        Me.ExportGroup.Location = New System.Drawing.Point(925, 4)
        Me.ExportGroup.Name = "ExportGroup"
        Me.ExportGroup.Size = New System.Drawing.Size(168, 90)
        Me.ExportGroup.TabIndex = 5
        Me.ExportGroup.ValuesPrimary.Heading = "Export"
        'ExportToExcel
        Me.ExportToExcel.Location = New System.Drawing.Point(4, 4)
        Me.ExportToExcel.Name = "ExportToExcel"
        Me.ExportToExcel.Size = New System.Drawing.Size(55, 25)
        Me.ExportToExcel.TabIndex = 0
        Me.ExportToExcel.Text = "Excel"
        'ExportToCsv
        Me.ExportToCsv.Location = New System.Drawing.Point(64, 4)
        Me.ExportToCsv.Name = "ExportToCsv"
        Me.ExportToCsv.Size = New System.Drawing.Size(44, 25)
        Me.ExportToCsv.TabIndex = 1
        Me.ExportToCsv.Text = "CSV"
        'chkInterpreted
        Me.chkInterpreted.Location = New System.Drawing.Point(4, 34)
        Me.chkInterpreted.Name = "chkInterpreted"
        Me.chkInterpreted.Size = New System.Drawing.Size(156, 22)
        Me.chkInterpreted.TabIndex = 2
        Me.chkInterpreted.Text = "Interpreted values"
        'DataGridView
        Me.DataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7})
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.Location = New System.Drawing.Point(4, 126)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.Size = New System.Drawing.Size(1140, 470)
        Me.DataGridView.TabIndex = 6
        'UtilityTabPage
        Me.UtilityTabPage.Controls.Add(Me.KrypTabUtility)
        Me.UtilityTabPage.Name = "UtilityTabPage"
        Me.UtilityTabPage.TabIndex = 11
        Me.UtilityTabPage.Text = "Utility"
        'KrypTabUtility
        Me.KrypTabUtility.Controls.Add(Me.QuitGroup)
        Me.KrypTabUtility.Controls.Add(Me.GmtClockGroup)
        Me.KrypTabUtility.Controls.Add(Me.SpeechEngineGroup)
        Me.KrypTabUtility.Controls.Add(Me.FrequencyReadoutGroup)
        Me.KrypTabUtility.Controls.Add(Me.SkinGroup)
        Me.KrypTabUtility.Controls.Add(Me.IaruGroupBox)
        Me.KrypTabUtility.Controls.Add(Me.RtxSettingGroup)
        Me.KrypTabUtility.Controls.Add(Me.RtxMemoriesGroup)
        Me.KrypTabUtility.Controls.Add(Me.RtxSnapshotGroup)
        Me.KrypTabUtility.Controls.Add(Me.StackGroup)
        Me.KrypTabUtility.Controls.Add(Me.CwBackupGroup)
        Me.KrypTabUtility.Controls.Add(Me.RtxBackupRestoreGroup)
        Me.KrypTabUtility.Controls.Add(Me.RestoreFactoryDefaultGroup)
        Me.KrypTabUtility.Controls.Add(Me.EqualizerToDiskGroup)
        Me.KrypTabUtility.Controls.Add(Me.RxPresetToDiskGroup)
        Me.KrypTabUtility.Controls.Add(Me.EqualizerToHrdGroup)
        Me.KrypTabUtility.Controls.Add(Me.ContourToHrdGroup)
        Me.KrypTabUtility.Controls.Add(Me.EqualizerToEmailGroup)
        Me.KrypTabUtility.Controls.Add(Me.SignalProcessingGroup)
        Me.KrypTabUtility.Controls.Add(Me.McResetGroup)
        Me.KrypTabUtility.Controls.Add(Me.ShortcutMemoGroup)
        Me.KrypTabUtility.Controls.Add(Me.RotatorGroup)
        Me.KrypTabUtility.AutoScroll = True
        Me.KrypTabUtility.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KrypTabUtility.Name = "KrypTabUtility"
        Me.KrypTabUtility.TabIndex = 0
        'QuitGroup
        Me.QuitGroup.Panel.Controls.Add(Me.OffButton)
        Me.QuitGroup.Panel.Controls.Add(Me.ExitButton2)
        Me.QuitGroup.Panel.Controls.Add(Me.ConfirmExit)
        Me.QuitGroup.Panel.Controls.Add(Me.ViewLogButton)
        Me.QuitGroup.Panel.Controls.Add(Me.ReleaseNotesButton)
        Me.QuitGroup.Panel.Controls.Add(Me.AboutButton2)
        Me.QuitGroup.Panel.Controls.Add(Me.PdfButton)
        Me.QuitGroup.Location = New System.Drawing.Point(4, 4)
        Me.QuitGroup.Name = "QuitGroup"
        Me.QuitGroup.Size = New System.Drawing.Size(211, 153)
        Me.QuitGroup.TabIndex = 0
        Me.QuitGroup.ValuesPrimary.Heading = "Quit"
        'OffButton
        Me.OffButton.Location = New System.Drawing.Point(4, 4)
        Me.OffButton.Name = "OffButton"
        Me.OffButton.Size = New System.Drawing.Size(146, 25)
        Me.OffButton.TabIndex = 0
        Me.OffButton.Text = "Power off and quit"
        'ExitButton2
        Me.ExitButton2.Location = New System.Drawing.Point(155, 4)
        Me.ExitButton2.Name = "ExitButton2"
        Me.ExitButton2.Size = New System.Drawing.Size(48, 25)
        Me.ExitButton2.TabIndex = 1
        Me.ExitButton2.Text = "Exit"
        'ConfirmExit
        Me.ConfirmExit.Location = New System.Drawing.Point(4, 34)
        Me.ConfirmExit.Name = "ConfirmExit"
        Me.ConfirmExit.Size = New System.Drawing.Size(104, 25)
        Me.ConfirmExit.TabIndex = 2
        Me.ConfirmExit.Text = "Confirm exit"
        'ViewLogButton
        Me.ViewLogButton.Location = New System.Drawing.Point(4, 64)
        Me.ViewLogButton.Name = "ViewLogButton"
        Me.ViewLogButton.Size = New System.Drawing.Size(76, 25)
        Me.ViewLogButton.TabIndex = 3
        Me.ViewLogButton.Text = "View log"
        'ReleaseNotesButton
        Me.ReleaseNotesButton.Location = New System.Drawing.Point(85, 64)
        Me.ReleaseNotesButton.Name = "ReleaseNotesButton"
        Me.ReleaseNotesButton.Size = New System.Drawing.Size(111, 25)
        Me.ReleaseNotesButton.TabIndex = 4
        Me.ReleaseNotesButton.Text = "Release notes"
        'AboutButton2
        Me.AboutButton2.Location = New System.Drawing.Point(4, 94)
        Me.AboutButton2.Name = "AboutButton2"
        Me.AboutButton2.Size = New System.Drawing.Size(55, 25)
        Me.AboutButton2.TabIndex = 5
        Me.AboutButton2.Text = "About"
        'PdfButton
        Me.PdfButton.Location = New System.Drawing.Point(85, 94)
        Me.PdfButton.Name = "PdfButton"
        Me.PdfButton.Size = New System.Drawing.Size(104, 25)
        Me.PdfButton.TabIndex = 6
        Me.PdfButton.Text = "Manual (PDF)"
        'GmtClockGroup
        Me.GmtClockGroup.Panel.Controls.Add(Me.AnalogClock1)
        Me.GmtClockGroup.Panel.Controls.Add(Me.CurrentDateLabel)
        Me.GmtClockGroup.Location = New System.Drawing.Point(220, 4)
        Me.GmtClockGroup.Name = "GmtClockGroup"
        Me.GmtClockGroup.Size = New System.Drawing.Size(192, 243)
        Me.GmtClockGroup.TabIndex = 1
        Me.GmtClockGroup.ValuesPrimary.Heading = "UTC clock"
        'AnalogClock1
        Me.AnalogClock1.Location = New System.Drawing.Point(4, 4)
        Me.AnalogClock1.Name = "AnalogClock1"
        Me.AnalogClock1.Size = New System.Drawing.Size(180, 180)
        Me.AnalogClock1.TabIndex = 0
        'CurrentDateLabel
        Me.CurrentDateLabel.Location = New System.Drawing.Point(4, 189)
        Me.CurrentDateLabel.Name = "CurrentDateLabel"
        Me.CurrentDateLabel.Size = New System.Drawing.Size(140, 20)
        Me.CurrentDateLabel.TabIndex = 1
        Me.CurrentDateLabel.Text = "Date"
        'SpeechEngineGroup
        Me.SpeechEngineGroup.Panel.Controls.Add(Me.VoxOptions)
        Me.SpeechEngineGroup.Panel.Controls.Add(Me.LanguageButton)
        Me.SpeechEngineGroup.Panel.Controls.Add(Me.SayLabel)
        Me.SpeechEngineGroup.Panel.Controls.Add(Me.RateOfSpeechBar)
        Me.SpeechEngineGroup.Panel.Controls.Add(Me.SayFreqButton)
        Me.SpeechEngineGroup.Panel.Controls.Add(Me.SaySignalButton)
        Me.SpeechEngineGroup.Panel.Controls.Add(Me.SayModeButton)
        Me.SpeechEngineGroup.Panel.Controls.Add(Me.SayTestButton)
        Me.SpeechEngineGroup.Location = New System.Drawing.Point(417, 4)
        Me.SpeechEngineGroup.Name = "SpeechEngineGroup"
        Me.SpeechEngineGroup.Size = New System.Drawing.Size(255, 160)
        Me.SpeechEngineGroup.TabIndex = 2
        Me.SpeechEngineGroup.ValuesPrimary.Heading = "Voice"
        'VoxOptions
        Me.VoxOptions.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VoxOptions.Location = New System.Drawing.Point(4, 4)
        Me.VoxOptions.Name = "VoxOptions"
        Me.VoxOptions.Size = New System.Drawing.Size(130, 21)
        Me.VoxOptions.TabIndex = 0
        'LanguageButton
        Me.LanguageButton.Location = New System.Drawing.Point(139, 4)
        Me.LanguageButton.Name = "LanguageButton"
        Me.LanguageButton.Size = New System.Drawing.Size(69, 25)
        Me.LanguageButton.TabIndex = 1
        Me.LanguageButton.Text = "English"
        'SayLabel
        Me.SayLabel.Location = New System.Drawing.Point(4, 34)
        Me.SayLabel.Name = "SayLabel"
        Me.SayLabel.Size = New System.Drawing.Size(38, 20)
        Me.SayLabel.TabIndex = 2
        Me.SayLabel.Text = "Rate"
        'RateOfSpeechBar
        Me.RateOfSpeechBar.Location = New System.Drawing.Point(47, 34)
        Me.RateOfSpeechBar.Maximum = 10
        Me.RateOfSpeechBar.Minimum = -10
        Me.RateOfSpeechBar.Name = "RateOfSpeechBar"
        Me.RateOfSpeechBar.Size = New System.Drawing.Size(200, 32)
        Me.RateOfSpeechBar.TabIndex = 3
        'SayFreqButton
        Me.SayFreqButton.Location = New System.Drawing.Point(4, 71)
        Me.SayFreqButton.Name = "SayFreqButton"
        Me.SayFreqButton.Size = New System.Drawing.Size(111, 25)
        Me.SayFreqButton.TabIndex = 4
        Me.SayFreqButton.Text = "Say frequency"
        'SaySignalButton
        Me.SaySignalButton.Location = New System.Drawing.Point(120, 71)
        Me.SaySignalButton.Name = "SaySignalButton"
        Me.SaySignalButton.Size = New System.Drawing.Size(90, 25)
        Me.SaySignalButton.TabIndex = 5
        Me.SaySignalButton.Text = "Say signal"
        'SayModeButton
        Me.SayModeButton.Location = New System.Drawing.Point(4, 101)
        Me.SayModeButton.Name = "SayModeButton"
        Me.SayModeButton.Size = New System.Drawing.Size(76, 25)
        Me.SayModeButton.TabIndex = 6
        Me.SayModeButton.Text = "Say mode"
        'SayTestButton
        Me.SayTestButton.Location = New System.Drawing.Point(120, 101)
        Me.SayTestButton.Name = "SayTestButton"
        Me.SayTestButton.Size = New System.Drawing.Size(90, 25)
        Me.SayTestButton.TabIndex = 7
        Me.SayTestButton.Text = "Test voice"
        'FrequencyReadoutGroup
        Me.FrequencyReadoutGroup.Panel.Controls.Add(Me.FontListBox)
        Me.FrequencyReadoutGroup.Panel.Controls.Add(Me.SampleFontLabel)
        Me.FrequencyReadoutGroup.Panel.Controls.Add(Me.ApplyFontButton)
        Me.FrequencyReadoutGroup.Panel.Controls.Add(Me.VfoColorButton)
        Me.FrequencyReadoutGroup.Panel.Controls.Add(Me.CharType1Button)
        Me.FrequencyReadoutGroup.Location = New System.Drawing.Point(677, 4)
        Me.FrequencyReadoutGroup.Name = "FrequencyReadoutGroup"
        Me.FrequencyReadoutGroup.Size = New System.Drawing.Size(437, 188)
        Me.FrequencyReadoutGroup.TabIndex = 3
        Me.FrequencyReadoutGroup.ValuesPrimary.Heading = "VFO font"
        'FontListBox
        Me.FontListBox.Location = New System.Drawing.Point(4, 4)
        Me.FontListBox.Name = "FontListBox"
        Me.FontListBox.Size = New System.Drawing.Size(200, 120)
        Me.FontListBox.TabIndex = 0
        'SampleFontLabel
        Me.SampleFontLabel.Location = New System.Drawing.Point(209, 4)
        Me.SampleFontLabel.Name = "SampleFontLabel"
        Me.SampleFontLabel.Size = New System.Drawing.Size(220, 40)
        Me.SampleFontLabel.TabIndex = 1
        Me.SampleFontLabel.Text = "14.200.00"
        'ApplyFontButton
        Me.ApplyFontButton.Enabled = False
        Me.ApplyFontButton.Location = New System.Drawing.Point(4, 129)
        Me.ApplyFontButton.Name = "ApplyFontButton"
        Me.ApplyFontButton.Size = New System.Drawing.Size(90, 25)
        Me.ApplyFontButton.TabIndex = 2
        Me.ApplyFontButton.Text = "Apply font"
        'VfoColorButton
        Me.VfoColorButton.Location = New System.Drawing.Point(99, 129)
        Me.VfoColorButton.Name = "VfoColorButton"
        Me.VfoColorButton.Size = New System.Drawing.Size(62, 25)
        Me.VfoColorButton.TabIndex = 3
        Me.VfoColorButton.Text = "Colour"
        'CharType1Button
        Me.CharType1Button.Location = New System.Drawing.Point(166, 129)
        Me.CharType1Button.Name = "CharType1Button"
        Me.CharType1Button.Size = New System.Drawing.Size(76, 25)
        Me.CharType1Button.TabIndex = 4
        Me.CharType1Button.Text = "OCR font"
        'SkinGroup
        Me.SkinGroup.Panel.Controls.Add(Me.Skin1)
        Me.SkinGroup.Panel.Controls.Add(Me.Skin2)
        Me.SkinGroup.Panel.Controls.Add(Me.Skin3)
        Me.SkinGroup.Panel.Controls.Add(Me.Skin4)
        Me.SkinGroup.Panel.Controls.Add(Me.Skin5)
        Me.SkinGroup.Panel.Controls.Add(Me.Skin6)
        Me.SkinGroup.Panel.Controls.Add(Me.Skin7)
        Me.SkinGroup.Panel.Controls.Add(Me.Skin8)
        Me.SkinGroup.Location = New System.Drawing.Point(417, 197)
        Me.SkinGroup.Name = "SkinGroup"
        Me.SkinGroup.Size = New System.Drawing.Size(275, 93)
        Me.SkinGroup.TabIndex = 4
        Me.SkinGroup.ValuesPrimary.Heading = "Skin"
        'Skin1
        Me.Skin1.Location = New System.Drawing.Point(4, 4)
        Me.Skin1.Name = "Skin1"
        Me.Skin1.Size = New System.Drawing.Size(62, 25)
        Me.Skin1.TabIndex = 0
        Me.Skin1.Text = "Skin 1"
        'Skin2
        Me.Skin2.Location = New System.Drawing.Point(71, 4)
        Me.Skin2.Name = "Skin2"
        Me.Skin2.Size = New System.Drawing.Size(62, 25)
        Me.Skin2.TabIndex = 1
        Me.Skin2.Text = "Skin 2"
        'Skin3
        Me.Skin3.Location = New System.Drawing.Point(138, 4)
        Me.Skin3.Name = "Skin3"
        Me.Skin3.Size = New System.Drawing.Size(62, 25)
        Me.Skin3.TabIndex = 2
        Me.Skin3.Text = "Skin 3"
        'Skin4
        Me.Skin4.Location = New System.Drawing.Point(205, 4)
        Me.Skin4.Name = "Skin4"
        Me.Skin4.Size = New System.Drawing.Size(62, 25)
        Me.Skin4.TabIndex = 3
        Me.Skin4.Text = "Skin 4"
        'Skin5
        Me.Skin5.Location = New System.Drawing.Point(4, 34)
        Me.Skin5.Name = "Skin5"
        Me.Skin5.Size = New System.Drawing.Size(62, 25)
        Me.Skin5.TabIndex = 4
        Me.Skin5.Text = "Skin 5"
        'Skin6
        Me.Skin6.Location = New System.Drawing.Point(71, 34)
        Me.Skin6.Name = "Skin6"
        Me.Skin6.Size = New System.Drawing.Size(62, 25)
        Me.Skin6.TabIndex = 5
        Me.Skin6.Text = "Skin 6"
        'Skin7
        Me.Skin7.Location = New System.Drawing.Point(138, 34)
        Me.Skin7.Name = "Skin7"
        Me.Skin7.Size = New System.Drawing.Size(62, 25)
        Me.Skin7.TabIndex = 6
        Me.Skin7.Text = "Skin 7"
        'Skin8
        Me.Skin8.Location = New System.Drawing.Point(205, 34)
        Me.Skin8.Name = "Skin8"
        Me.Skin8.Size = New System.Drawing.Size(62, 25)
        Me.Skin8.TabIndex = 7
        Me.Skin8.Text = "Skin 8"
        'IaruGroupBox
        Me.IaruGroupBox.Panel.Controls.Add(Me.Itu1Button)
        Me.IaruGroupBox.Panel.Controls.Add(Me.Itu2Button)
        Me.IaruGroupBox.Panel.Controls.Add(Me.Itu3Button)
        Me.IaruGroupBox.Location = New System.Drawing.Point(697, 197)
        Me.IaruGroupBox.Name = "IaruGroupBox"
        Me.IaruGroupBox.Size = New System.Drawing.Size(250, 63)
        Me.IaruGroupBox.TabIndex = 5
        Me.IaruGroupBox.ValuesPrimary.Heading = "ITU region"
        'Itu1Button
        Me.Itu1Button.Location = New System.Drawing.Point(4, 4)
        Me.Itu1Button.Name = "Itu1Button"
        Me.Itu1Button.Size = New System.Drawing.Size(76, 25)
        Me.Itu1Button.TabIndex = 0
        Me.Itu1Button.Text = "Region 1"
        'Itu2Button
        Me.Itu2Button.Location = New System.Drawing.Point(85, 4)
        Me.Itu2Button.Name = "Itu2Button"
        Me.Itu2Button.Size = New System.Drawing.Size(76, 25)
        Me.Itu2Button.TabIndex = 1
        Me.Itu2Button.Text = "Region 2"
        'Itu3Button
        Me.Itu3Button.Location = New System.Drawing.Point(166, 4)
        Me.Itu3Button.Name = "Itu3Button"
        Me.Itu3Button.Size = New System.Drawing.Size(76, 25)
        Me.Itu3Button.TabIndex = 2
        Me.Itu3Button.Text = "Region 3"
        'RtxSettingGroup
        Me.RtxSettingGroup.Panel.Controls.Add(Me.DownloadButton)
        Me.RtxSettingGroup.Panel.Controls.Add(Me.UploadButton)
        Me.RtxSettingGroup.Panel.Controls.Add(Me.MenuProgressBar)
        Me.RtxSettingGroup.Location = New System.Drawing.Point(952, 197)
        Me.RtxSettingGroup.Name = "RtxSettingGroup"
        Me.RtxSettingGroup.Size = New System.Drawing.Size(232, 86)
        Me.RtxSettingGroup.TabIndex = 6
        Me.RtxSettingGroup.ValuesPrimary.Heading = "Menu backup"
        'DownloadButton
        Me.DownloadButton.Location = New System.Drawing.Point(4, 4)
        Me.DownloadButton.Name = "DownloadButton"
        Me.DownloadButton.Size = New System.Drawing.Size(62, 25)
        Me.DownloadButton.TabIndex = 0
        Me.DownloadButton.Text = "Backup"
        'UploadButton
        Me.UploadButton.Location = New System.Drawing.Point(71, 4)
        Me.UploadButton.Name = "UploadButton"
        Me.UploadButton.Size = New System.Drawing.Size(69, 25)
        Me.UploadButton.TabIndex = 1
        Me.UploadButton.Text = "Restore"
        'MenuProgressBar
        Me.MenuProgressBar.Location = New System.Drawing.Point(4, 34)
        Me.MenuProgressBar.Name = "MenuProgressBar"
        Me.MenuProgressBar.Size = New System.Drawing.Size(220, 18)
        Me.MenuProgressBar.TabIndex = 2
        'RtxMemoriesGroup
        Me.RtxMemoriesGroup.Panel.Controls.Add(Me.MemReadButton)
        Me.RtxMemoriesGroup.Panel.Controls.Add(Me.MemWriteButton)
        Me.RtxMemoriesGroup.Panel.Controls.Add(Me.MemProgressBar)
        Me.RtxMemoriesGroup.Location = New System.Drawing.Point(4, 252)
        Me.RtxMemoriesGroup.Name = "RtxMemoriesGroup"
        Me.RtxMemoriesGroup.Size = New System.Drawing.Size(232, 86)
        Me.RtxMemoriesGroup.TabIndex = 7
        Me.RtxMemoriesGroup.ValuesPrimary.Heading = "Memory backup"
        'MemReadButton
        Me.MemReadButton.Location = New System.Drawing.Point(4, 4)
        Me.MemReadButton.Name = "MemReadButton"
        Me.MemReadButton.Size = New System.Drawing.Size(62, 25)
        Me.MemReadButton.TabIndex = 0
        Me.MemReadButton.Text = "Backup"
        'MemWriteButton
        Me.MemWriteButton.Location = New System.Drawing.Point(71, 4)
        Me.MemWriteButton.Name = "MemWriteButton"
        Me.MemWriteButton.Size = New System.Drawing.Size(69, 25)
        Me.MemWriteButton.TabIndex = 1
        Me.MemWriteButton.Text = "Restore"
        'MemProgressBar
        Me.MemProgressBar.Location = New System.Drawing.Point(4, 34)
        Me.MemProgressBar.Maximum = 99
        Me.MemProgressBar.Name = "MemProgressBar"
        Me.MemProgressBar.Size = New System.Drawing.Size(220, 18)
        Me.MemProgressBar.TabIndex = 2
        'RtxSnapshotGroup
        Me.RtxSnapshotGroup.Panel.Controls.Add(Me.SaveSnapButton)
        Me.RtxSnapshotGroup.Panel.Controls.Add(Me.LoadSnapButton)
        Me.RtxSnapshotGroup.Panel.Controls.Add(Me.SnapshotProgressBar)
        Me.RtxSnapshotGroup.Location = New System.Drawing.Point(697, 265)
        Me.RtxSnapshotGroup.Name = "RtxSnapshotGroup"
        Me.RtxSnapshotGroup.Size = New System.Drawing.Size(232, 86)
        Me.RtxSnapshotGroup.TabIndex = 8
        Me.RtxSnapshotGroup.ValuesPrimary.Heading = "Snapshot"
        'SaveSnapButton
        Me.SaveSnapButton.Location = New System.Drawing.Point(4, 4)
        Me.SaveSnapButton.Name = "SaveSnapButton"
        Me.SaveSnapButton.Size = New System.Drawing.Size(48, 25)
        Me.SaveSnapButton.TabIndex = 0
        Me.SaveSnapButton.Text = "Save"
        'LoadSnapButton
        Me.LoadSnapButton.Location = New System.Drawing.Point(57, 4)
        Me.LoadSnapButton.Name = "LoadSnapButton"
        Me.LoadSnapButton.Size = New System.Drawing.Size(48, 25)
        Me.LoadSnapButton.TabIndex = 1
        Me.LoadSnapButton.Text = "Load"
        'SnapshotProgressBar
        Me.SnapshotProgressBar.Location = New System.Drawing.Point(4, 34)
        Me.SnapshotProgressBar.Maximum = 232
        Me.SnapshotProgressBar.Name = "SnapshotProgressBar"
        Me.SnapshotProgressBar.Size = New System.Drawing.Size(220, 18)
        Me.SnapshotProgressBar.TabIndex = 2
        'StackGroup
        Me.StackGroup.Panel.Controls.Add(Me.StackSaveButton)
        Me.StackGroup.Panel.Controls.Add(Me.StackLoadButton)
        Me.StackGroup.Panel.Controls.Add(Me.StackProgressBar)
        Me.StackGroup.Location = New System.Drawing.Point(934, 288)
        Me.StackGroup.Name = "StackGroup"
        Me.StackGroup.Size = New System.Drawing.Size(232, 86)
        Me.StackGroup.TabIndex = 9
        Me.StackGroup.ValuesPrimary.Heading = "Band stack"
        'StackSaveButton
        Me.StackSaveButton.Location = New System.Drawing.Point(4, 4)
        Me.StackSaveButton.Name = "StackSaveButton"
        Me.StackSaveButton.Size = New System.Drawing.Size(48, 25)
        Me.StackSaveButton.TabIndex = 0
        Me.StackSaveButton.Text = "Save"
        'StackLoadButton
        Me.StackLoadButton.Location = New System.Drawing.Point(57, 4)
        Me.StackLoadButton.Name = "StackLoadButton"
        Me.StackLoadButton.Size = New System.Drawing.Size(48, 25)
        Me.StackLoadButton.TabIndex = 1
        Me.StackLoadButton.Text = "Load"
        'StackProgressBar
        Me.StackProgressBar.Location = New System.Drawing.Point(4, 34)
        Me.StackProgressBar.Maximum = 477
        Me.StackProgressBar.Name = "StackProgressBar"
        Me.StackProgressBar.Size = New System.Drawing.Size(220, 18)
        Me.StackProgressBar.TabIndex = 2
        'CwBackupGroup
        Me.CwBackupGroup.Panel.Controls.Add(Me.SaveKeyerButton)
        Me.CwBackupGroup.Panel.Controls.Add(Me.LoadKeyerButton)
        Me.CwBackupGroup.Panel.Controls.Add(Me.CwKeyerProgressBar)
        Me.CwBackupGroup.Location = New System.Drawing.Point(241, 295)
        Me.CwBackupGroup.Name = "CwBackupGroup"
        Me.CwBackupGroup.Size = New System.Drawing.Size(232, 86)
        Me.CwBackupGroup.TabIndex = 10
        Me.CwBackupGroup.ValuesPrimary.Heading = "Keyer text"
        'SaveKeyerButton
        Me.SaveKeyerButton.Location = New System.Drawing.Point(4, 4)
        Me.SaveKeyerButton.Name = "SaveKeyerButton"
        Me.SaveKeyerButton.Size = New System.Drawing.Size(48, 25)
        Me.SaveKeyerButton.TabIndex = 0
        Me.SaveKeyerButton.Text = "Save"
        'LoadKeyerButton
        Me.LoadKeyerButton.Location = New System.Drawing.Point(57, 4)
        Me.LoadKeyerButton.Name = "LoadKeyerButton"
        Me.LoadKeyerButton.Size = New System.Drawing.Size(48, 25)
        Me.LoadKeyerButton.TabIndex = 1
        Me.LoadKeyerButton.Text = "Load"
        'CwKeyerProgressBar
        Me.CwKeyerProgressBar.Location = New System.Drawing.Point(4, 34)
        Me.CwKeyerProgressBar.Maximum = 5
        Me.CwKeyerProgressBar.Name = "CwKeyerProgressBar"
        Me.CwKeyerProgressBar.Size = New System.Drawing.Size(220, 18)
        Me.CwKeyerProgressBar.TabIndex = 2
        'RtxBackupRestoreGroup
        Me.RtxBackupRestoreGroup.Panel.Controls.Add(Me.FullRtxBackup)
        Me.RtxBackupRestoreGroup.Panel.Controls.Add(Me.FullRtxRestore)
        Me.RtxBackupRestoreGroup.Panel.Controls.Add(Me.HelpRtxBackup)
        Me.RtxBackupRestoreGroup.Panel.Controls.Add(Me.FullBkupProgress)
        Me.RtxBackupRestoreGroup.Location = New System.Drawing.Point(4, 343)
        Me.RtxBackupRestoreGroup.Name = "RtxBackupRestoreGroup"
        Me.RtxBackupRestoreGroup.Size = New System.Drawing.Size(232, 86)
        Me.RtxBackupRestoreGroup.TabIndex = 11
        Me.RtxBackupRestoreGroup.ValuesPrimary.Heading = "RTX full backup"
        'FullRtxBackup
        Me.FullRtxBackup.Location = New System.Drawing.Point(4, 4)
        Me.FullRtxBackup.Name = "FullRtxBackup"
        Me.FullRtxBackup.Size = New System.Drawing.Size(62, 25)
        Me.FullRtxBackup.TabIndex = 0
        Me.FullRtxBackup.Text = "Backup"
        'FullRtxRestore
        Me.FullRtxRestore.Location = New System.Drawing.Point(71, 4)
        Me.FullRtxRestore.Name = "FullRtxRestore"
        Me.FullRtxRestore.Size = New System.Drawing.Size(69, 25)
        Me.FullRtxRestore.TabIndex = 1
        Me.FullRtxRestore.Text = "Restore"
        'HelpRtxBackup
        Me.HelpRtxBackup.Location = New System.Drawing.Point(145, 4)
        Me.HelpRtxBackup.Name = "HelpRtxBackup"
        Me.HelpRtxBackup.Size = New System.Drawing.Size(48, 25)
        Me.HelpRtxBackup.TabIndex = 2
        Me.HelpRtxBackup.Text = "Help"
        'FullBkupProgress
        Me.FullBkupProgress.Location = New System.Drawing.Point(4, 34)
        Me.FullBkupProgress.Name = "FullBkupProgress"
        Me.FullBkupProgress.Size = New System.Drawing.Size(220, 18)
        Me.FullBkupProgress.TabIndex = 3
        'RestoreFactoryDefaultGroup
        Me.RestoreFactoryDefaultGroup.Panel.Controls.Add(Me.LostButton)
        Me.RestoreFactoryDefaultGroup.Panel.Controls.Add(Me.LostProgressBar)
        Me.RestoreFactoryDefaultGroup.Location = New System.Drawing.Point(478, 356)
        Me.RestoreFactoryDefaultGroup.Name = "RestoreFactoryDefaultGroup"
        Me.RestoreFactoryDefaultGroup.Size = New System.Drawing.Size(232, 86)
        Me.RestoreFactoryDefaultGroup.TabIndex = 12
        Me.RestoreFactoryDefaultGroup.ValuesPrimary.Heading = "Factory reset"
        'LostButton
        Me.LostButton.Location = New System.Drawing.Point(4, 4)
        Me.LostButton.Name = "LostButton"
        Me.LostButton.Size = New System.Drawing.Size(111, 25)
        Me.LostButton.TabIndex = 0
        Me.LostButton.Text = "Factory reset"
        'LostProgressBar
        Me.LostProgressBar.Location = New System.Drawing.Point(4, 34)
        Me.LostProgressBar.Maximum = 230
        Me.LostProgressBar.Name = "LostProgressBar"
        Me.LostProgressBar.Size = New System.Drawing.Size(220, 18)
        Me.LostProgressBar.TabIndex = 1
        'EqualizerToDiskGroup
        Me.EqualizerToDiskGroup.Panel.Controls.Add(Me.ExportButton)
        Me.EqualizerToDiskGroup.Panel.Controls.Add(Me.ImportButton)
        Me.EqualizerToDiskGroup.Location = New System.Drawing.Point(715, 356)
        Me.EqualizerToDiskGroup.Name = "EqualizerToDiskGroup"
        Me.EqualizerToDiskGroup.Size = New System.Drawing.Size(149, 63)
        Me.EqualizerToDiskGroup.TabIndex = 13
        Me.EqualizerToDiskGroup.ValuesPrimary.Heading = "Equalizer to disk"
        'ExportButton
        Me.ExportButton.Location = New System.Drawing.Point(4, 4)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(62, 25)
        Me.ExportButton.TabIndex = 0
        Me.ExportButton.Text = "Export"
        'ImportButton
        Me.ImportButton.Location = New System.Drawing.Point(71, 4)
        Me.ImportButton.Name = "ImportButton"
        Me.ImportButton.Size = New System.Drawing.Size(62, 25)
        Me.ImportButton.TabIndex = 1
        Me.ImportButton.Text = "Import"
        'RxPresetToDiskGroup
        Me.RxPresetToDiskGroup.Panel.Controls.Add(Me.RxExportButton)
        Me.RxPresetToDiskGroup.Panel.Controls.Add(Me.RxImportButton)
        Me.RxPresetToDiskGroup.Location = New System.Drawing.Point(869, 379)
        Me.RxPresetToDiskGroup.Name = "RxPresetToDiskGroup"
        Me.RxPresetToDiskGroup.Size = New System.Drawing.Size(156, 63)
        Me.RxPresetToDiskGroup.TabIndex = 14
        Me.RxPresetToDiskGroup.ValuesPrimary.Heading = "RX presets to disk"
        'RxExportButton
        Me.RxExportButton.Location = New System.Drawing.Point(4, 4)
        Me.RxExportButton.Name = "RxExportButton"
        Me.RxExportButton.Size = New System.Drawing.Size(62, 25)
        Me.RxExportButton.TabIndex = 0
        Me.RxExportButton.Text = "Export"
        'RxImportButton
        Me.RxImportButton.Location = New System.Drawing.Point(71, 4)
        Me.RxImportButton.Name = "RxImportButton"
        Me.RxImportButton.Size = New System.Drawing.Size(62, 25)
        Me.RxImportButton.TabIndex = 1
        Me.RxImportButton.Text = "Import"
        'EqualizerToHrdGroup
        Me.EqualizerToHrdGroup.Panel.Controls.Add(Me.HrdButton)
        Me.EqualizerToHrdGroup.Location = New System.Drawing.Point(1030, 379)
        Me.EqualizerToHrdGroup.Name = "EqualizerToHrdGroup"
        Me.EqualizerToHrdGroup.Size = New System.Drawing.Size(142, 63)
        Me.EqualizerToHrdGroup.TabIndex = 15
        Me.EqualizerToHrdGroup.ValuesPrimary.Heading = "Equalizer to HRD"
        'HrdButton
        Me.HrdButton.Location = New System.Drawing.Point(4, 4)
        Me.HrdButton.Name = "HrdButton"
        Me.HrdButton.Size = New System.Drawing.Size(90, 25)
        Me.HrdButton.TabIndex = 0
        Me.HrdButton.Text = "HRD export"
        'ContourToHrdGroup
        Me.ContourToHrdGroup.Panel.Controls.Add(Me.ContourToHrdButton)
        Me.ContourToHrdGroup.Location = New System.Drawing.Point(241, 386)
        Me.ContourToHrdGroup.Name = "ContourToHrdGroup"
        Me.ContourToHrdGroup.Size = New System.Drawing.Size(128, 63)
        Me.ContourToHrdGroup.TabIndex = 16
        Me.ContourToHrdGroup.ValuesPrimary.Heading = "Contour to HRD"
        'ContourToHrdButton
        Me.ContourToHrdButton.Location = New System.Drawing.Point(4, 4)
        Me.ContourToHrdButton.Name = "ContourToHrdButton"
        Me.ContourToHrdButton.Size = New System.Drawing.Size(90, 25)
        Me.ContourToHrdButton.TabIndex = 0
        Me.ContourToHrdButton.Text = "HRD export"
        'EqualizerToEmailGroup
        Me.EqualizerToEmailGroup.Panel.Controls.Add(Me.EmailButton)
        Me.EqualizerToEmailGroup.Location = New System.Drawing.Point(4, 434)
        Me.EqualizerToEmailGroup.Name = "EqualizerToEmailGroup"
        Me.EqualizerToEmailGroup.Size = New System.Drawing.Size(163, 63)
        Me.EqualizerToEmailGroup.TabIndex = 17
        Me.EqualizerToEmailGroup.ValuesPrimary.Heading = "Equalizer by e-mail"
        'EmailButton
        Me.EmailButton.Location = New System.Drawing.Point(4, 4)
        Me.EmailButton.Name = "EmailButton"
        Me.EmailButton.Size = New System.Drawing.Size(62, 25)
        Me.EmailButton.TabIndex = 0
        Me.EmailButton.Text = "E-mail"
        'SignalProcessingGroup
        Me.SignalProcessingGroup.Panel.Controls.Add(Me.DspButton)
        Me.SignalProcessingGroup.Location = New System.Drawing.Point(374, 386)
        Me.SignalProcessingGroup.Name = "SignalProcessingGroup"
        Me.SignalProcessingGroup.Size = New System.Drawing.Size(56, 63)
        Me.SignalProcessingGroup.TabIndex = 18
        Me.SignalProcessingGroup.ValuesPrimary.Heading = "DSP"
        'DspButton
        Me.DspButton.Location = New System.Drawing.Point(4, 4)
        Me.DspButton.Name = "DspButton"
        Me.DspButton.Size = New System.Drawing.Size(44, 25)
        Me.DspButton.TabIndex = 0
        Me.DspButton.Text = "DSP"
        'McResetGroup
        Me.McResetGroup.Panel.Controls.Add(Me.ResetMCbutton)
        Me.McResetGroup.Location = New System.Drawing.Point(715, 424)
        Me.McResetGroup.Name = "McResetGroup"
        Me.McResetGroup.Size = New System.Drawing.Size(121, 63)
        Me.McResetGroup.TabIndex = 19
        Me.McResetGroup.ValuesPrimary.Heading = "Reset program"
        'ResetMCbutton
        Me.ResetMCbutton.Location = New System.Drawing.Point(4, 4)
        Me.ResetMCbutton.Name = "ResetMCbutton"
        Me.ResetMCbutton.Size = New System.Drawing.Size(55, 25)
        Me.ResetMCbutton.TabIndex = 0
        Me.ResetMCbutton.Text = "Reset"
        'ShortcutMemoGroup
        Me.ShortcutMemoGroup.Panel.Controls.Add(Me.Label2)
        Me.ShortcutMemoGroup.Location = New System.Drawing.Point(841, 447)
        Me.ShortcutMemoGroup.Name = "ShortcutMemoGroup"
        Me.ShortcutMemoGroup.Size = New System.Drawing.Size(342, 58)
        Me.ShortcutMemoGroup.TabIndex = 20
        Me.ShortcutMemoGroup.ValuesPrimary.Heading = "Shortcuts"
        'Label2
        Me.Label2.Location = New System.Drawing.Point(4, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(330, 20)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "F1-F12 tabs, numpad keys, Home/End, PgUp/PgDn"
        'RotatorGroup
        Me.RotatorGroup.Panel.Controls.Add(Me.RotLeft)
        Me.RotatorGroup.Panel.Controls.Add(Me.RotOff)
        Me.RotatorGroup.Panel.Controls.Add(Me.RotRight)
        Me.RotatorGroup.Panel.Controls.Add(Me.CCWlabel)
        Me.RotatorGroup.Panel.Controls.Add(Me.RotatorAngle)
        Me.RotatorGroup.Panel.Controls.Add(Me.CWlabel)
        Me.RotatorGroup.Panel.Controls.Add(Me.RotSpeedLabel)
        Me.RotatorGroup.Panel.Controls.Add(Me.Pos0)
        Me.RotatorGroup.Panel.Controls.Add(Me.Pos1)
        Me.RotatorGroup.Panel.Controls.Add(Me.Pos2)
        Me.RotatorGroup.Panel.Controls.Add(Me.Pos3)
        Me.RotatorGroup.Panel.Controls.Add(Me.KryptonGroup2)
        Me.RotatorGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.RotOnOff})
        Me.RotatorGroup.Location = New System.Drawing.Point(435, 447)
        Me.RotatorGroup.Name = "RotatorGroup"
        Me.RotatorGroup.Size = New System.Drawing.Size(271, 414)
        Me.RotatorGroup.TabIndex = 21
        Me.RotatorGroup.ValuesPrimary.Heading = "Rotator"
        'RotLeft
        Me.RotLeft.Location = New System.Drawing.Point(4, 4)
        Me.RotLeft.Name = "RotLeft"
        Me.RotLeft.Size = New System.Drawing.Size(48, 25)
        Me.RotLeft.TabIndex = 0
        Me.RotLeft.Text = "Left"
        'RotOff
        Me.RotOff.Location = New System.Drawing.Point(57, 4)
        Me.RotOff.Name = "RotOff"
        Me.RotOff.Size = New System.Drawing.Size(48, 25)
        Me.RotOff.TabIndex = 1
        Me.RotOff.Text = "Stop"
        'RotRight
        Me.RotRight.Location = New System.Drawing.Point(110, 4)
        Me.RotRight.Name = "RotRight"
        Me.RotRight.Size = New System.Drawing.Size(55, 25)
        Me.RotRight.TabIndex = 2
        Me.RotRight.Text = "Right"
        'CCWlabel
        Me.CCWlabel.Location = New System.Drawing.Point(4, 34)
        Me.CCWlabel.Name = "CCWlabel"
        Me.CCWlabel.Size = New System.Drawing.Size(31, 20)
        Me.CCWlabel.TabIndex = 3
        Me.CCWlabel.Text = "CCW"
        'RotatorAngle
        Me.RotatorAngle.Location = New System.Drawing.Point(40, 34)
        Me.RotatorAngle.MaxValue = 360.0!
        Me.RotatorAngle.Name = "RotatorAngle"
        Me.RotatorAngle.Size = New System.Drawing.Size(180, 160)
        Me.RotatorAngle.TabIndex = 4
        'CWlabel
        Me.CWlabel.Location = New System.Drawing.Point(225, 34)
        Me.CWlabel.Name = "CWlabel"
        Me.CWlabel.Size = New System.Drawing.Size(24, 20)
        Me.CWlabel.TabIndex = 5
        Me.CWlabel.Text = "CW"
        'RotSpeedLabel
        Me.RotSpeedLabel.Location = New System.Drawing.Point(4, 199)
        Me.RotSpeedLabel.Name = "RotSpeedLabel"
        Me.RotSpeedLabel.Size = New System.Drawing.Size(45, 20)
        Me.RotSpeedLabel.TabIndex = 6
        Me.RotSpeedLabel.Text = "Speed"
        'Pos0
        Me.Pos0.Location = New System.Drawing.Point(4, 224)
        Me.Pos0.Name = "Pos0"
        Me.Pos0.Size = New System.Drawing.Size(44, 25)
        Me.Pos0.TabIndex = 7
        Me.Pos0.Text = "0"
        'Pos1
        Me.Pos1.Location = New System.Drawing.Point(53, 224)
        Me.Pos1.Name = "Pos1"
        Me.Pos1.Size = New System.Drawing.Size(44, 25)
        Me.Pos1.TabIndex = 8
        Me.Pos1.Text = "90"
        'Pos2
        Me.Pos2.Location = New System.Drawing.Point(102, 224)
        Me.Pos2.Name = "Pos2"
        Me.Pos2.Size = New System.Drawing.Size(44, 25)
        Me.Pos2.TabIndex = 9
        Me.Pos2.Text = "180"
        'Pos3
        Me.Pos3.Location = New System.Drawing.Point(151, 224)
        Me.Pos3.Name = "Pos3"
        Me.Pos3.Size = New System.Drawing.Size(44, 25)
        Me.Pos3.TabIndex = 10
        Me.Pos3.Text = "270"
        'KryptonGroup2
        Me.KryptonGroup2.Panel.Controls.Add(Me.StoreRotMem)
        Me.KryptonGroup2.Panel.Controls.Add(Me.RotMemName)
        Me.KryptonGroup2.Panel.Controls.Add(Me.StoreRotPos)
        Me.KryptonGroup2.Panel.Controls.Add(Me.MemDispTxt)
        Me.KryptonGroup2.Panel.Controls.Add(Me.MemDispNum)
        Me.KryptonGroup2.Panel.Controls.Add(Me.RotMem1)
        Me.KryptonGroup2.Panel.Controls.Add(Me.RotMem2)
        Me.KryptonGroup2.Panel.Controls.Add(Me.RotMem3)
        Me.KryptonGroup2.Panel.Controls.Add(Me.RotMem4)
        Me.KryptonGroup2.Panel.Controls.Add(Me.GotoDegrees)
        Me.KryptonGroup2.Panel.Controls.Add(Me.RotGoDegrees)
        Me.KryptonGroup2.Panel.Controls.Add(Me.RotAbort)
        Me.KryptonGroup2.Location = New System.Drawing.Point(4, 254)
        Me.KryptonGroup2.Name = "KryptonGroup2"
        Me.KryptonGroup2.Size = New System.Drawing.Size(259, 126)
        Me.KryptonGroup2.TabIndex = 11
        'StoreRotMem
        Me.StoreRotMem.Location = New System.Drawing.Point(4, 4)
        Me.StoreRotMem.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.StoreRotMem.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.StoreRotMem.Name = "StoreRotMem"
        Me.StoreRotMem.Size = New System.Drawing.Size(70, 22)
        Me.StoreRotMem.TabIndex = 0
        'RotMemName
        Me.RotMemName.Location = New System.Drawing.Point(79, 4)
        Me.RotMemName.Name = "RotMemName"
        Me.RotMemName.Size = New System.Drawing.Size(110, 22)
        Me.RotMemName.TabIndex = 1
        'StoreRotPos
        Me.StoreRotPos.Location = New System.Drawing.Point(194, 4)
        Me.StoreRotPos.Name = "StoreRotPos"
        Me.StoreRotPos.Size = New System.Drawing.Size(55, 25)
        Me.StoreRotPos.TabIndex = 2
        Me.StoreRotPos.Text = "Store"
        'MemDispTxt
        Me.MemDispTxt.Location = New System.Drawing.Point(4, 34)
        Me.MemDispTxt.Name = "MemDispTxt"
        Me.MemDispTxt.Size = New System.Drawing.Size(65, 22)
        Me.MemDispTxt.TabIndex = 3
        Me.MemDispTxt.Text = "Names"
        'MemDispNum
        Me.MemDispNum.Location = New System.Drawing.Point(74, 34)
        Me.MemDispNum.Name = "MemDispNum"
        Me.MemDispNum.Size = New System.Drawing.Size(79, 22)
        Me.MemDispNum.TabIndex = 4
        Me.MemDispNum.Text = "Degrees"
        'RotMem1
        Me.RotMem1.Location = New System.Drawing.Point(4, 61)
        Me.RotMem1.Name = "RotMem1"
        Me.RotMem1.Size = New System.Drawing.Size(55, 25)
        Me.RotMem1.TabIndex = 5
        Me.RotMem1.Text = "Mem 1"
        'RotMem2
        Me.RotMem2.Location = New System.Drawing.Point(64, 61)
        Me.RotMem2.Name = "RotMem2"
        Me.RotMem2.Size = New System.Drawing.Size(55, 25)
        Me.RotMem2.TabIndex = 6
        Me.RotMem2.Text = "Mem 2"
        'RotMem3
        Me.RotMem3.Location = New System.Drawing.Point(124, 61)
        Me.RotMem3.Name = "RotMem3"
        Me.RotMem3.Size = New System.Drawing.Size(55, 25)
        Me.RotMem3.TabIndex = 7
        Me.RotMem3.Text = "Mem 3"
        'RotMem4
        Me.RotMem4.Location = New System.Drawing.Point(184, 61)
        Me.RotMem4.Name = "RotMem4"
        Me.RotMem4.Size = New System.Drawing.Size(55, 25)
        Me.RotMem4.TabIndex = 8
        Me.RotMem4.Text = "Mem 4"
        'GotoDegrees
        Me.GotoDegrees.Location = New System.Drawing.Point(4, 91)
        Me.GotoDegrees.Name = "GotoDegrees"
        Me.GotoDegrees.Size = New System.Drawing.Size(60, 22)
        Me.GotoDegrees.TabIndex = 9
        'RotGoDegrees
        Me.RotGoDegrees.Location = New System.Drawing.Point(69, 91)
        Me.RotGoDegrees.Name = "RotGoDegrees"
        Me.RotGoDegrees.Size = New System.Drawing.Size(44, 25)
        Me.RotGoDegrees.TabIndex = 10
        Me.RotGoDegrees.Text = "Go"
        'RotAbort
        Me.RotAbort.Location = New System.Drawing.Point(118, 91)
        Me.RotAbort.Name = "RotAbort"
        Me.RotAbort.Size = New System.Drawing.Size(55, 25)
        Me.RotAbort.TabIndex = 11
        Me.RotAbort.Text = "Abort"
        'TermTabPage
        Me.TermTabPage.Controls.Add(Me.KrypTabTerm)
        Me.TermTabPage.Name = "TermTabPage"
        Me.TermTabPage.TabIndex = 12
        Me.TermTabPage.Text = "CAT terminal"
        'KrypTabTerm
        Me.KrypTabTerm.Controls.Add(Me.EnableCatTerminalButton)
        Me.KrypTabTerm.Controls.Add(Me.CatTerminaGroupBox)
        Me.KrypTabTerm.AutoScroll = True
        Me.KrypTabTerm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KrypTabTerm.Name = "KrypTabTerm"
        Me.KrypTabTerm.TabIndex = 0
        'CatTerminaGroupBox
        Me.CatTerminaGroupBox.Controls.Add(Me.RxValuesGroupBox)
        Me.CatTerminaGroupBox.Controls.Add(Me.TxValuesGroupBox)
        Me.CatTerminaGroupBox.Controls.Add(Me.TempPresetGroupBox)
        Me.CatTerminaGroupBox.Location = New System.Drawing.Point(4, 34)
        Me.CatTerminaGroupBox.Name = "CatTerminaGroupBox"
        Me.CatTerminaGroupBox.Size = New System.Drawing.Size(904, 495)
        Me.CatTerminaGroupBox.TabIndex = 1
        Me.CatTerminaGroupBox.Text = "CAT terminal"
        'EnableCatTerminalButton
        Me.EnableCatTerminalButton.Location = New System.Drawing.Point(4, 4)
        Me.EnableCatTerminalButton.Name = "EnableCatTerminalButton"
        Me.EnableCatTerminalButton.Size = New System.Drawing.Size(125, 25)
        Me.EnableCatTerminalButton.TabIndex = 0
        Me.EnableCatTerminalButton.Text = "Enable terminal"
        'RxValuesGroupBox
        Me.RxValuesGroupBox.Panel.Controls.Add(Me.RxTextBox)
        Me.RxValuesGroupBox.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup1})
        Me.RxValuesGroupBox.Location = New System.Drawing.Point(6, 48)
        Me.RxValuesGroupBox.Name = "RxValuesGroupBox"
        Me.RxValuesGroupBox.Size = New System.Drawing.Size(732, 298)
        Me.RxValuesGroupBox.TabIndex = 1
        Me.RxValuesGroupBox.ValuesPrimary.Heading = "Received"
        'RxTextBox
        Me.RxTextBox.Location = New System.Drawing.Point(4, 4)
        Me.RxTextBox.Name = "RxTextBox"
        Me.RxTextBox.Size = New System.Drawing.Size(720, 260)
        Me.RxTextBox.TabIndex = 0
        'TxValuesGroupBox
        Me.TxValuesGroupBox.Panel.Controls.Add(Me.KryptonLabel1)
        Me.TxValuesGroupBox.Panel.Controls.Add(Me.TxTextBox)
        Me.TxValuesGroupBox.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup2})
        Me.TxValuesGroupBox.Location = New System.Drawing.Point(6, 351)
        Me.TxValuesGroupBox.Name = "TxValuesGroupBox"
        Me.TxValuesGroupBox.Size = New System.Drawing.Size(512, 85)
        Me.TxValuesGroupBox.TabIndex = 2
        Me.TxValuesGroupBox.ValuesPrimary.Heading = "Send"
        'KryptonLabel1
        Me.KryptonLabel1.Location = New System.Drawing.Point(4, 4)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(200, 20)
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Text = "Command (Enter sends)"
        'TxTextBox
        Me.TxTextBox.Location = New System.Drawing.Point(4, 29)
        Me.TxTextBox.Name = "TxTextBox"
        Me.TxTextBox.Size = New System.Drawing.Size(500, 22)
        Me.TxTextBox.TabIndex = 1
        'TempPresetGroupBox
        Me.TempPresetGroupBox.Panel.Controls.Add(Me.KryptonLabel2)
        Me.TempPresetGroupBox.Panel.Controls.Add(Me.PresetTextBox)
        Me.TempPresetGroupBox.Panel.Controls.Add(Me.SaveButton1)
        Me.TempPresetGroupBox.Panel.Controls.Add(Me.SaveButton2)
        Me.TempPresetGroupBox.Panel.Controls.Add(Me.SaveButton3)
        Me.TempPresetGroupBox.Panel.Controls.Add(Me.SaveButton4)
        Me.TempPresetGroupBox.Panel.Controls.Add(Me.SendButton1)
        Me.TempPresetGroupBox.Panel.Controls.Add(Me.SendButton2)
        Me.TempPresetGroupBox.Panel.Controls.Add(Me.SendButton3)
        Me.TempPresetGroupBox.Panel.Controls.Add(Me.SendButton4)
        Me.TempPresetGroupBox.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup3})
        Me.TempPresetGroupBox.Location = New System.Drawing.Point(523, 351)
        Me.TempPresetGroupBox.Name = "TempPresetGroupBox"
        Me.TempPresetGroupBox.Size = New System.Drawing.Size(369, 120)
        Me.TempPresetGroupBox.TabIndex = 3
        Me.TempPresetGroupBox.ValuesPrimary.Heading = "Presets"
        'KryptonLabel2
        Me.KryptonLabel2.Location = New System.Drawing.Point(4, 4)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(52, 20)
        Me.KryptonLabel2.TabIndex = 0
        Me.KryptonLabel2.Text = "Preset"
        'PresetTextBox
        Me.PresetTextBox.Location = New System.Drawing.Point(61, 4)
        Me.PresetTextBox.Name = "PresetTextBox"
        Me.PresetTextBox.Size = New System.Drawing.Size(300, 22)
        Me.PresetTextBox.TabIndex = 1
        'SaveButton1
        Me.SaveButton1.Location = New System.Drawing.Point(4, 31)
        Me.SaveButton1.Name = "SaveButton1"
        Me.SaveButton1.Size = New System.Drawing.Size(62, 25)
        Me.SaveButton1.TabIndex = 2
        Me.SaveButton1.Text = "Save 1"
        'SaveButton2
        Me.SaveButton2.Location = New System.Drawing.Point(71, 31)
        Me.SaveButton2.Name = "SaveButton2"
        Me.SaveButton2.Size = New System.Drawing.Size(62, 25)
        Me.SaveButton2.TabIndex = 3
        Me.SaveButton2.Text = "Save 2"
        'SaveButton3
        Me.SaveButton3.Location = New System.Drawing.Point(138, 31)
        Me.SaveButton3.Name = "SaveButton3"
        Me.SaveButton3.Size = New System.Drawing.Size(62, 25)
        Me.SaveButton3.TabIndex = 4
        Me.SaveButton3.Text = "Save 3"
        'SaveButton4
        Me.SaveButton4.Location = New System.Drawing.Point(205, 31)
        Me.SaveButton4.Name = "SaveButton4"
        Me.SaveButton4.Size = New System.Drawing.Size(62, 25)
        Me.SaveButton4.TabIndex = 5
        Me.SaveButton4.Text = "Save 4"
        'SendButton1
        Me.SendButton1.Location = New System.Drawing.Point(4, 61)
        Me.SendButton1.Name = "SendButton1"
        Me.SendButton1.Size = New System.Drawing.Size(62, 25)
        Me.SendButton1.TabIndex = 6
        Me.SendButton1.Text = "Send 1"
        'SendButton2
        Me.SendButton2.Location = New System.Drawing.Point(71, 61)
        Me.SendButton2.Name = "SendButton2"
        Me.SendButton2.Size = New System.Drawing.Size(62, 25)
        Me.SendButton2.TabIndex = 7
        Me.SendButton2.Text = "Send 2"
        'SendButton3
        Me.SendButton3.Location = New System.Drawing.Point(138, 61)
        Me.SendButton3.Name = "SendButton3"
        Me.SendButton3.Size = New System.Drawing.Size(62, 25)
        Me.SendButton3.TabIndex = 8
        Me.SendButton3.Text = "Send 3"
        'SendButton4
        Me.SendButton4.Location = New System.Drawing.Point(205, 61)
        Me.SendButton4.Name = "SendButton4"
        Me.SendButton4.Size = New System.Drawing.Size(62, 25)
        Me.SendButton4.TabIndex = 9
        Me.SendButton4.Text = "Send 4"
        'FT2KcomTabPage
        Me.FT2KcomTabPage.Controls.Add(Me.KryptonPanel10)
        Me.FT2KcomTabPage.Name = "FT2KcomTabPage"
        Me.FT2KcomTabPage.TabIndex = 13
        Me.FT2KcomTabPage.Text = "Web EQ"
        'KryptonPanel10
        Me.KryptonPanel10.Controls.Add(Me.InternetAccess)
        Me.KryptonPanel10.Controls.Add(Me.CheckInternetLabel)
        Me.KryptonPanel10.Controls.Add(Me.Ft2kcomContainer)
        Me.KryptonPanel10.AutoScroll = True
        Me.KryptonPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel10.Name = "KryptonPanel10"
        Me.KryptonPanel10.TabIndex = 0
        'InternetAccess
        Me.InternetAccess.Location = New System.Drawing.Point(4, 4)
        Me.InternetAccess.Name = "InternetAccess"
        Me.InternetAccess.Size = New System.Drawing.Size(125, 25)
        Me.InternetAccess.TabIndex = 0
        Me.InternetAccess.Text = "Internet access"
        'CheckInternetLabel
        Me.CheckInternetLabel.Location = New System.Drawing.Point(134, 4)
        Me.CheckInternetLabel.Name = "CheckInternetLabel"
        Me.CheckInternetLabel.Size = New System.Drawing.Size(157, 20)
        Me.CheckInternetLabel.TabIndex = 1
        Me.CheckInternetLabel.Text = "Checking internet ..."
        Me.CheckInternetLabel.Visible = False
        'Ft2kcomContainer
        Me.Ft2kcomContainer.Panel1.Controls.Add(Me.MicToFt2kGroup)
        Me.Ft2kcomContainer.Panel2.Controls.Add(Me.KryptonSplitContainer1)
        Me.Ft2kcomContainer.Location = New System.Drawing.Point(4, 34)
        Me.Ft2kcomContainer.Name = "Ft2kcomContainer"
        Me.Ft2kcomContainer.Size = New System.Drawing.Size(1150, 640)
        Me.Ft2kcomContainer.SplitterDistance = 470
        Me.Ft2kcomContainer.TabIndex = 2
        'MicToFt2kGroup
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.KryptonLabel22)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.FormCallsign)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.KryptonLabel23)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.FormSettingName)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.KryptonLabel24)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.FormRtxSn)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.KryptonLabel25)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.FormMicrophone)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.KryptonLabel26)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.FormFirmware)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.KryptonLabel27)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.FormEdsp)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.KryptonGroup1)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.KryptonLabel29)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.AutoNote)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.FormNote)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.WebExportButton)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.CdpMicExport)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.TTBFcheck)
        Me.MicToFt2kGroup.Panel.Controls.Add(Me.SavingToWebLabel)
        Me.MicToFt2kGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup4})
        Me.MicToFt2kGroup.Enabled = False
        Me.MicToFt2kGroup.Location = New System.Drawing.Point(4, 4)
        Me.MicToFt2kGroup.Name = "MicToFt2kGroup"
        Me.MicToFt2kGroup.Size = New System.Drawing.Size(392, 430)
        Me.MicToFt2kGroup.TabIndex = 0
        Me.MicToFt2kGroup.ValuesPrimary.Heading = "Share my equalizer"
        'KryptonLabel22
        Me.KryptonLabel22.Location = New System.Drawing.Point(4, 4)
        Me.KryptonLabel22.Name = "KryptonLabel22"
        Me.KryptonLabel22.Size = New System.Drawing.Size(66, 20)
        Me.KryptonLabel22.TabIndex = 0
        Me.KryptonLabel22.Text = "Callsign"
        'FormCallsign
        Me.FormCallsign.Location = New System.Drawing.Point(103, 4)
        Me.FormCallsign.Name = "FormCallsign"
        Me.FormCallsign.Size = New System.Drawing.Size(200, 22)
        Me.FormCallsign.TabIndex = 1
        'KryptonLabel23
        Me.KryptonLabel23.Location = New System.Drawing.Point(4, 31)
        Me.KryptonLabel23.Name = "KryptonLabel23"
        Me.KryptonLabel23.Size = New System.Drawing.Size(94, 20)
        Me.KryptonLabel23.TabIndex = 2
        Me.KryptonLabel23.Text = "Setting name"
        'FormSettingName
        Me.FormSettingName.Location = New System.Drawing.Point(103, 31)
        Me.FormSettingName.Name = "FormSettingName"
        Me.FormSettingName.Size = New System.Drawing.Size(200, 22)
        Me.FormSettingName.TabIndex = 3
        'KryptonLabel24
        Me.KryptonLabel24.Location = New System.Drawing.Point(4, 58)
        Me.KryptonLabel24.Name = "KryptonLabel24"
        Me.KryptonLabel24.Size = New System.Drawing.Size(80, 20)
        Me.KryptonLabel24.TabIndex = 4
        Me.KryptonLabel24.Text = "RTX serial"
        'FormRtxSn
        Me.FormRtxSn.Location = New System.Drawing.Point(103, 58)
        Me.FormRtxSn.Name = "FormRtxSn"
        Me.FormRtxSn.Size = New System.Drawing.Size(200, 22)
        Me.FormRtxSn.TabIndex = 5
        'KryptonLabel25
        Me.KryptonLabel25.Location = New System.Drawing.Point(4, 85)
        Me.KryptonLabel25.Name = "KryptonLabel25"
        Me.KryptonLabel25.Size = New System.Drawing.Size(80, 20)
        Me.KryptonLabel25.TabIndex = 6
        Me.KryptonLabel25.Text = "Microphone"
        'FormMicrophone
        Me.FormMicrophone.Items.AddRange(New Object() {"Hand mic", "Desk mic", "Headset", "Other"})
        Me.FormMicrophone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FormMicrophone.Location = New System.Drawing.Point(89, 85)
        Me.FormMicrophone.Name = "FormMicrophone"
        Me.FormMicrophone.Size = New System.Drawing.Size(130, 21)
        Me.FormMicrophone.TabIndex = 7
        'KryptonLabel26
        Me.KryptonLabel26.Location = New System.Drawing.Point(4, 111)
        Me.KryptonLabel26.Name = "KryptonLabel26"
        Me.KryptonLabel26.Size = New System.Drawing.Size(66, 20)
        Me.KryptonLabel26.TabIndex = 8
        Me.KryptonLabel26.Text = "Firmware"
        'FormFirmware
        Me.FormFirmware.Items.AddRange(New Object() {"Standard", "PEP"})
        Me.FormFirmware.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FormFirmware.Location = New System.Drawing.Point(89, 111)
        Me.FormFirmware.Name = "FormFirmware"
        Me.FormFirmware.Size = New System.Drawing.Size(130, 21)
        Me.FormFirmware.TabIndex = 9
        'KryptonLabel27
        Me.KryptonLabel27.Location = New System.Drawing.Point(4, 137)
        Me.KryptonLabel27.Name = "KryptonLabel27"
        Me.KryptonLabel27.Size = New System.Drawing.Size(38, 20)
        Me.KryptonLabel27.TabIndex = 10
        Me.KryptonLabel27.Text = "EDSP"
        'FormEdsp
        Me.FormEdsp.Items.AddRange(New Object() {"Off", "On"})
        Me.FormEdsp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.FormEdsp.Location = New System.Drawing.Point(89, 137)
        Me.FormEdsp.Name = "FormEdsp"
        Me.FormEdsp.Size = New System.Drawing.Size(130, 21)
        Me.FormEdsp.TabIndex = 11
        'KryptonGroup1
        Me.KryptonGroup1.Panel.Controls.Add(Me.RtxMemCheck)
        Me.KryptonGroup1.Panel.Controls.Add(Me.McMemCheck)
        Me.KryptonGroup1.Panel.Controls.Add(Me.FormMemory)
        Me.KryptonGroup1.Panel.Controls.Add(Me.MemExportLabel)
        Me.KryptonGroup1.Location = New System.Drawing.Point(4, 163)
        Me.KryptonGroup1.Name = "KryptonGroup1"
        Me.KryptonGroup1.Size = New System.Drawing.Size(211, 63)
        Me.KryptonGroup1.TabIndex = 12
        'RtxMemCheck
        Me.RtxMemCheck.Location = New System.Drawing.Point(4, 4)
        Me.RtxMemCheck.Name = "RtxMemCheck"
        Me.RtxMemCheck.Size = New System.Drawing.Size(107, 22)
        Me.RtxMemCheck.TabIndex = 0
        Me.RtxMemCheck.Text = "RTX setting"
        'McMemCheck
        Me.McMemCheck.Location = New System.Drawing.Point(116, 4)
        Me.McMemCheck.Name = "McMemCheck"
        Me.McMemCheck.Size = New System.Drawing.Size(72, 22)
        Me.McMemCheck.TabIndex = 1
        Me.McMemCheck.Text = "Memory"
        'FormMemory
        Me.FormMemory.Location = New System.Drawing.Point(4, 31)
        Me.FormMemory.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.FormMemory.Name = "FormMemory"
        Me.FormMemory.Size = New System.Drawing.Size(70, 22)
        Me.FormMemory.TabIndex = 2
        'MemExportLabel
        Me.MemExportLabel.Location = New System.Drawing.Point(79, 31)
        Me.MemExportLabel.Name = "MemExportLabel"
        Me.MemExportLabel.Size = New System.Drawing.Size(122, 20)
        Me.MemExportLabel.TabIndex = 3
        Me.MemExportLabel.Text = "Memory to export"
        'KryptonLabel29
        Me.KryptonLabel29.Location = New System.Drawing.Point(4, 231)
        Me.KryptonLabel29.Name = "KryptonLabel29"
        Me.KryptonLabel29.Size = New System.Drawing.Size(38, 20)
        Me.KryptonLabel29.TabIndex = 13
        Me.KryptonLabel29.Text = "Note"
        'AutoNote
        Me.AutoNote.Location = New System.Drawing.Point(47, 231)
        Me.AutoNote.Name = "AutoNote"
        Me.AutoNote.Size = New System.Drawing.Size(83, 25)
        Me.AutoNote.TabIndex = 14
        Me.AutoNote.Text = "Auto note"
        'FormNote
        Me.FormNote.Location = New System.Drawing.Point(4, 261)
        Me.FormNote.Name = "FormNote"
        Me.FormNote.Size = New System.Drawing.Size(380, 80)
        Me.FormNote.TabIndex = 15
        'WebExportButton
        Me.WebExportButton.Location = New System.Drawing.Point(4, 346)
        Me.WebExportButton.Name = "WebExportButton"
        Me.WebExportButton.Size = New System.Drawing.Size(62, 25)
        Me.WebExportButton.TabIndex = 16
        Me.WebExportButton.Text = "Upload"
        'CdpMicExport
        Me.CdpMicExport.Location = New System.Drawing.Point(71, 346)
        Me.CdpMicExport.Name = "CdpMicExport"
        Me.CdpMicExport.Size = New System.Drawing.Size(90, 25)
        Me.CdpMicExport.TabIndex = 17
        Me.CdpMicExport.Text = "CSV export"
        'TTBFcheck
        Me.TTBFcheck.Location = New System.Drawing.Point(166, 346)
        Me.TTBFcheck.Name = "TTBFcheck"
        Me.TTBFcheck.Size = New System.Drawing.Size(170, 22)
        Me.TTBFcheck.TabIndex = 18
        Me.TTBFcheck.Text = "Include TX bandwidth"
        'SavingToWebLabel
        Me.SavingToWebLabel.Location = New System.Drawing.Point(4, 376)
        Me.SavingToWebLabel.Name = "SavingToWebLabel"
        Me.SavingToWebLabel.Size = New System.Drawing.Size(157, 20)
        Me.SavingToWebLabel.TabIndex = 19
        Me.SavingToWebLabel.Text = "Saving to the web ..."
        Me.SavingToWebLabel.Visible = False
        'KryptonSplitContainer1
        Me.KryptonSplitContainer1.Panel1.Controls.Add(Me.WebMicListGroup)
        Me.KryptonSplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.KryptonSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonSplitContainer1.Name = "KryptonSplitContainer1"
        Me.KryptonSplitContainer1.SplitterDistance = 420
        Me.KryptonSplitContainer1.TabIndex = 0
        'WebMicListGroup
        Me.WebMicListGroup.Panel.Controls.Add(Me.WebMicSettingGrid)
        Me.WebMicListGroup.Panel.Controls.Add(Me.WebProgressBar)
        Me.WebMicListGroup.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.WebDownList, Me.LoadWebSettingConfirm})
        Me.WebMicListGroup.Enabled = False
        Me.WebMicListGroup.Location = New System.Drawing.Point(4, 4)
        Me.WebMicListGroup.Name = "WebMicListGroup"
        Me.WebMicListGroup.Size = New System.Drawing.Size(412, 491)
        Me.WebMicListGroup.TabIndex = 0
        Me.WebMicListGroup.ValuesPrimary.Heading = "Web mic list"
        'WebMicSettingGrid
        Me.WebMicSettingGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column0, Me.D1, Me.D2, Me.D3, Me.D4, Me.D5, Me.D6, Me.D7, Me.D8, Me.D9, Me.D10, Me.D11, Me.D12, Me.D13, Me.D14, Me.D15, Me.D16, Me.D17, Me.D18, Me.D19, Me.D20, Me.D21, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12, Me.Column13, Me.Column14})
        Me.WebMicSettingGrid.AllowUserToAddRows = False
        Me.WebMicSettingGrid.Location = New System.Drawing.Point(4, 4)
        Me.WebMicSettingGrid.Name = "WebMicSettingGrid"
        Me.WebMicSettingGrid.Size = New System.Drawing.Size(400, 430)
        Me.WebMicSettingGrid.TabIndex = 0
        'WebProgressBar
        Me.WebProgressBar.Location = New System.Drawing.Point(4, 439)
        Me.WebProgressBar.Name = "WebProgressBar"
        Me.WebProgressBar.Size = New System.Drawing.Size(400, 18)
        Me.WebProgressBar.TabIndex = 1
        'Panel1
        Me.Panel1.Controls.Add(Me.OpenFT2Kweb)
        Me.Panel1.Controls.Add(Me.ExperimentLabel)
        Me.Panel1.Controls.Add(Me.WebBrowser1)
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(228, 338)
        Me.Panel1.TabIndex = 0
        'OpenFT2Kweb
        Me.OpenFT2Kweb.Location = New System.Drawing.Point(4, 4)
        Me.OpenFT2Kweb.Name = "OpenFT2Kweb"
        Me.OpenFT2Kweb.Size = New System.Drawing.Size(111, 25)
        Me.OpenFT2Kweb.TabIndex = 0
        Me.OpenFT2Kweb.Text = "Open web page"
        Me.OpenFT2Kweb.Visible = False
        'ExperimentLabel
        Me.ExperimentLabel.Location = New System.Drawing.Point(120, 4)
        Me.ExperimentLabel.Name = "ExperimentLabel"
        Me.ExperimentLabel.Size = New System.Drawing.Size(94, 20)
        Me.ExperimentLabel.TabIndex = 1
        Me.ExperimentLabel.Text = "Experimental"
        Me.ExperimentLabel.Visible = False
        'WebBrowser1
        Me.WebBrowser1.Location = New System.Drawing.Point(4, 34)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(220, 300)
        Me.WebBrowser1.TabIndex = 2
        Me.WebBrowser1.Visible = False
        'HotKeysTabPage
        Me.HotKeysTabPage.Controls.Add(Me.KryptTabHotKeys)
        Me.HotKeysTabPage.Name = "HotKeysTabPage"
        Me.HotKeysTabPage.TabIndex = 14
        Me.HotKeysTabPage.Text = "Hot keys"
        'KryptTabHotKeys
        Me.KryptTabHotKeys.Controls.Add(Me.EnableHotKeyAssign)
        Me.KryptTabHotKeys.Controls.Add(Me.SysHotKeysReg)
        Me.KryptTabHotKeys.Controls.Add(Me.PictureBox3)
        Me.KryptTabHotKeys.Controls.Add(Me.SWHKinfo)
        Me.KryptTabHotKeys.Controls.Add(Me.HotKeysGroup)
        Me.KryptTabHotKeys.AutoScroll = True
        Me.KryptTabHotKeys.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptTabHotKeys.Name = "KryptTabHotKeys"
        Me.KryptTabHotKeys.TabIndex = 0
        'EnableHotKeyAssign
        Me.EnableHotKeyAssign.Location = New System.Drawing.Point(4, 4)
        Me.EnableHotKeyAssign.Name = "EnableHotKeyAssign"
        Me.EnableHotKeyAssign.Size = New System.Drawing.Size(125, 25)
        Me.EnableHotKeyAssign.TabIndex = 0
        Me.EnableHotKeyAssign.Text = "Assign hot keys"
        'SysHotKeysReg
        Me.SysHotKeysReg.Location = New System.Drawing.Point(134, 4)
        Me.SysHotKeysReg.Name = "SysHotKeysReg"
        Me.SysHotKeysReg.Size = New System.Drawing.Size(76, 25)
        Me.SysHotKeysReg.TabIndex = 1
        Me.SysHotKeysReg.Text = "Register"
        'PictureBox3
        Me.PictureBox3.Location = New System.Drawing.Point(215, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(64, 48)
        Me.PictureBox3.TabIndex = 2
        'SWHKinfo
        Me.SWHKinfo.Location = New System.Drawing.Point(4, 57)
        Me.SWHKinfo.Multiline = True
        Me.SWHKinfo.Name = "SWHKinfo"
        Me.SWHKinfo.Size = New System.Drawing.Size(700, 60)
        Me.SWHKinfo.TabIndex = 3
        Me.SWHKinfo.Text = "Tick Assign hot keys, pick Ctrl / Alt / Win and a key for each action, then press Register."
        'HotKeysGroup
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup3)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup4)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup5)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup6)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup7)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup8)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup9)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup10)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup11)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup12)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup13)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup14)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup15)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup16)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup17)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup18)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup19)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup20)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup21)
        Me.HotKeysGroup.Panel.Controls.Add(Me.KryptonGroup22)
        Me.HotKeysGroup.Enabled = False
        Me.HotKeysGroup.Location = New System.Drawing.Point(4, 122)
        Me.HotKeysGroup.Name = "HotKeysGroup"
        Me.HotKeysGroup.Size = New System.Drawing.Size(791, 443)
        Me.HotKeysGroup.TabIndex = 4
        Me.HotKeysGroup.Text = "Hot keys"
        'KryptonGroup3
        Me.KryptonGroup3.Panel.Controls.Add(Me.HotKeyLbl1)
        Me.KryptonGroup3.Panel.Controls.Add(Me.M1C)
        Me.KryptonGroup3.Panel.Controls.Add(Me.M1A)
        Me.KryptonGroup3.Panel.Controls.Add(Me.M1W)
        Me.KryptonGroup3.Panel.Controls.Add(Me.VK1)
        Me.KryptonGroup3.Location = New System.Drawing.Point(4, 4)
        Me.KryptonGroup3.Name = "KryptonGroup3"
        Me.KryptonGroup3.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup3.TabIndex = 0
        'HotKeyLbl1
        Me.HotKeyLbl1.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl1.Name = "HotKeyLbl1"
        Me.HotKeyLbl1.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl1.TabIndex = 0
        Me.HotKeyLbl1.Text = "1 Say frequency"
        'M1C
        Me.M1C.Location = New System.Drawing.Point(139, 4)
        Me.M1C.Name = "M1C"
        Me.M1C.Size = New System.Drawing.Size(58, 22)
        Me.M1C.TabIndex = 1
        Me.M1C.Text = "Ctrl"
        'M1A
        Me.M1A.Location = New System.Drawing.Point(202, 4)
        Me.M1A.Name = "M1A"
        Me.M1A.Size = New System.Drawing.Size(51, 22)
        Me.M1A.TabIndex = 2
        Me.M1A.Text = "Alt"
        'M1W
        Me.M1W.Location = New System.Drawing.Point(258, 4)
        Me.M1W.Name = "M1W"
        Me.M1W.Size = New System.Drawing.Size(51, 22)
        Me.M1W.TabIndex = 3
        Me.M1W.Text = "Win"
        'VK1
        Me.VK1.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK1.Location = New System.Drawing.Point(314, 4)
        Me.VK1.Name = "VK1"
        Me.VK1.Size = New System.Drawing.Size(60, 21)
        Me.VK1.TabIndex = 4
        'KryptonGroup4
        Me.KryptonGroup4.Panel.Controls.Add(Me.HotKeyLbl2)
        Me.KryptonGroup4.Panel.Controls.Add(Me.M2C)
        Me.KryptonGroup4.Panel.Controls.Add(Me.M2A)
        Me.KryptonGroup4.Panel.Controls.Add(Me.M2W)
        Me.KryptonGroup4.Panel.Controls.Add(Me.VK2)
        Me.KryptonGroup4.Location = New System.Drawing.Point(393, 4)
        Me.KryptonGroup4.Name = "KryptonGroup4"
        Me.KryptonGroup4.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup4.TabIndex = 1
        'HotKeyLbl2
        Me.HotKeyLbl2.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl2.Name = "HotKeyLbl2"
        Me.HotKeyLbl2.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl2.TabIndex = 0
        Me.HotKeyLbl2.Text = "2 Say signal"
        'M2C
        Me.M2C.Location = New System.Drawing.Point(139, 4)
        Me.M2C.Name = "M2C"
        Me.M2C.Size = New System.Drawing.Size(58, 22)
        Me.M2C.TabIndex = 1
        Me.M2C.Text = "Ctrl"
        'M2A
        Me.M2A.Location = New System.Drawing.Point(202, 4)
        Me.M2A.Name = "M2A"
        Me.M2A.Size = New System.Drawing.Size(51, 22)
        Me.M2A.TabIndex = 2
        Me.M2A.Text = "Alt"
        'M2W
        Me.M2W.Location = New System.Drawing.Point(258, 4)
        Me.M2W.Name = "M2W"
        Me.M2W.Size = New System.Drawing.Size(51, 22)
        Me.M2W.TabIndex = 3
        Me.M2W.Text = "Win"
        'VK2
        Me.VK2.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK2.Location = New System.Drawing.Point(314, 4)
        Me.VK2.Name = "VK2"
        Me.VK2.Size = New System.Drawing.Size(60, 21)
        Me.VK2.TabIndex = 4
        'KryptonGroup5
        Me.KryptonGroup5.Panel.Controls.Add(Me.HotKeyLbl3)
        Me.KryptonGroup5.Panel.Controls.Add(Me.M3C)
        Me.KryptonGroup5.Panel.Controls.Add(Me.M3A)
        Me.KryptonGroup5.Panel.Controls.Add(Me.M3W)
        Me.KryptonGroup5.Panel.Controls.Add(Me.VK3)
        Me.KryptonGroup5.Location = New System.Drawing.Point(4, 45)
        Me.KryptonGroup5.Name = "KryptonGroup5"
        Me.KryptonGroup5.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup5.TabIndex = 2
        'HotKeyLbl3
        Me.HotKeyLbl3.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl3.Name = "HotKeyLbl3"
        Me.HotKeyLbl3.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl3.TabIndex = 0
        Me.HotKeyLbl3.Text = "3 Say mode"
        'M3C
        Me.M3C.Location = New System.Drawing.Point(139, 4)
        Me.M3C.Name = "M3C"
        Me.M3C.Size = New System.Drawing.Size(58, 22)
        Me.M3C.TabIndex = 1
        Me.M3C.Text = "Ctrl"
        'M3A
        Me.M3A.Location = New System.Drawing.Point(202, 4)
        Me.M3A.Name = "M3A"
        Me.M3A.Size = New System.Drawing.Size(51, 22)
        Me.M3A.TabIndex = 2
        Me.M3A.Text = "Alt"
        'M3W
        Me.M3W.Location = New System.Drawing.Point(258, 4)
        Me.M3W.Name = "M3W"
        Me.M3W.Size = New System.Drawing.Size(51, 22)
        Me.M3W.TabIndex = 3
        Me.M3W.Text = "Win"
        'VK3
        Me.VK3.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK3.Location = New System.Drawing.Point(314, 4)
        Me.VK3.Name = "VK3"
        Me.VK3.Size = New System.Drawing.Size(60, 21)
        Me.VK3.TabIndex = 4
        'KryptonGroup6
        Me.KryptonGroup6.Panel.Controls.Add(Me.HotKeyLbl4)
        Me.KryptonGroup6.Panel.Controls.Add(Me.M4C)
        Me.KryptonGroup6.Panel.Controls.Add(Me.M4A)
        Me.KryptonGroup6.Panel.Controls.Add(Me.M4W)
        Me.KryptonGroup6.Panel.Controls.Add(Me.VK4)
        Me.KryptonGroup6.Location = New System.Drawing.Point(393, 45)
        Me.KryptonGroup6.Name = "KryptonGroup6"
        Me.KryptonGroup6.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup6.TabIndex = 3
        'HotKeyLbl4
        Me.HotKeyLbl4.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl4.Name = "HotKeyLbl4"
        Me.HotKeyLbl4.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl4.TabIndex = 0
        Me.HotKeyLbl4.Text = "4 DVK 1"
        'M4C
        Me.M4C.Location = New System.Drawing.Point(139, 4)
        Me.M4C.Name = "M4C"
        Me.M4C.Size = New System.Drawing.Size(58, 22)
        Me.M4C.TabIndex = 1
        Me.M4C.Text = "Ctrl"
        'M4A
        Me.M4A.Location = New System.Drawing.Point(202, 4)
        Me.M4A.Name = "M4A"
        Me.M4A.Size = New System.Drawing.Size(51, 22)
        Me.M4A.TabIndex = 2
        Me.M4A.Text = "Alt"
        'M4W
        Me.M4W.Location = New System.Drawing.Point(258, 4)
        Me.M4W.Name = "M4W"
        Me.M4W.Size = New System.Drawing.Size(51, 22)
        Me.M4W.TabIndex = 3
        Me.M4W.Text = "Win"
        'VK4
        Me.VK4.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK4.Location = New System.Drawing.Point(314, 4)
        Me.VK4.Name = "VK4"
        Me.VK4.Size = New System.Drawing.Size(60, 21)
        Me.VK4.TabIndex = 4
        'KryptonGroup7
        Me.KryptonGroup7.Panel.Controls.Add(Me.HotKeyLbl5)
        Me.KryptonGroup7.Panel.Controls.Add(Me.M5C)
        Me.KryptonGroup7.Panel.Controls.Add(Me.M5A)
        Me.KryptonGroup7.Panel.Controls.Add(Me.M5W)
        Me.KryptonGroup7.Panel.Controls.Add(Me.VK5)
        Me.KryptonGroup7.Location = New System.Drawing.Point(4, 86)
        Me.KryptonGroup7.Name = "KryptonGroup7"
        Me.KryptonGroup7.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup7.TabIndex = 4
        'HotKeyLbl5
        Me.HotKeyLbl5.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl5.Name = "HotKeyLbl5"
        Me.HotKeyLbl5.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl5.TabIndex = 0
        Me.HotKeyLbl5.Text = "5 DVK 2"
        'M5C
        Me.M5C.Location = New System.Drawing.Point(139, 4)
        Me.M5C.Name = "M5C"
        Me.M5C.Size = New System.Drawing.Size(58, 22)
        Me.M5C.TabIndex = 1
        Me.M5C.Text = "Ctrl"
        'M5A
        Me.M5A.Location = New System.Drawing.Point(202, 4)
        Me.M5A.Name = "M5A"
        Me.M5A.Size = New System.Drawing.Size(51, 22)
        Me.M5A.TabIndex = 2
        Me.M5A.Text = "Alt"
        'M5W
        Me.M5W.Location = New System.Drawing.Point(258, 4)
        Me.M5W.Name = "M5W"
        Me.M5W.Size = New System.Drawing.Size(51, 22)
        Me.M5W.TabIndex = 3
        Me.M5W.Text = "Win"
        'VK5
        Me.VK5.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK5.Location = New System.Drawing.Point(314, 4)
        Me.VK5.Name = "VK5"
        Me.VK5.Size = New System.Drawing.Size(60, 21)
        Me.VK5.TabIndex = 4
        'KryptonGroup8
        Me.KryptonGroup8.Panel.Controls.Add(Me.HotKeyLbl6)
        Me.KryptonGroup8.Panel.Controls.Add(Me.M6C)
        Me.KryptonGroup8.Panel.Controls.Add(Me.M6A)
        Me.KryptonGroup8.Panel.Controls.Add(Me.M6W)
        Me.KryptonGroup8.Panel.Controls.Add(Me.VK6)
        Me.KryptonGroup8.Location = New System.Drawing.Point(393, 86)
        Me.KryptonGroup8.Name = "KryptonGroup8"
        Me.KryptonGroup8.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup8.TabIndex = 5
        'HotKeyLbl6
        Me.HotKeyLbl6.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl6.Name = "HotKeyLbl6"
        Me.HotKeyLbl6.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl6.TabIndex = 0
        Me.HotKeyLbl6.Text = "6 DVK 3"
        'M6C
        Me.M6C.Location = New System.Drawing.Point(139, 4)
        Me.M6C.Name = "M6C"
        Me.M6C.Size = New System.Drawing.Size(58, 22)
        Me.M6C.TabIndex = 1
        Me.M6C.Text = "Ctrl"
        'M6A
        Me.M6A.Location = New System.Drawing.Point(202, 4)
        Me.M6A.Name = "M6A"
        Me.M6A.Size = New System.Drawing.Size(51, 22)
        Me.M6A.TabIndex = 2
        Me.M6A.Text = "Alt"
        'M6W
        Me.M6W.Location = New System.Drawing.Point(258, 4)
        Me.M6W.Name = "M6W"
        Me.M6W.Size = New System.Drawing.Size(51, 22)
        Me.M6W.TabIndex = 3
        Me.M6W.Text = "Win"
        'VK6
        Me.VK6.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK6.Location = New System.Drawing.Point(314, 4)
        Me.VK6.Name = "VK6"
        Me.VK6.Size = New System.Drawing.Size(60, 21)
        Me.VK6.TabIndex = 4
        'KryptonGroup9
        Me.KryptonGroup9.Panel.Controls.Add(Me.HotKeyLbl7)
        Me.KryptonGroup9.Panel.Controls.Add(Me.M7C)
        Me.KryptonGroup9.Panel.Controls.Add(Me.M7A)
        Me.KryptonGroup9.Panel.Controls.Add(Me.M7W)
        Me.KryptonGroup9.Panel.Controls.Add(Me.VK7)
        Me.KryptonGroup9.Location = New System.Drawing.Point(4, 127)
        Me.KryptonGroup9.Name = "KryptonGroup9"
        Me.KryptonGroup9.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup9.TabIndex = 6
        'HotKeyLbl7
        Me.HotKeyLbl7.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl7.Name = "HotKeyLbl7"
        Me.HotKeyLbl7.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl7.TabIndex = 0
        Me.HotKeyLbl7.Text = "7 DVK 4"
        'M7C
        Me.M7C.Location = New System.Drawing.Point(139, 4)
        Me.M7C.Name = "M7C"
        Me.M7C.Size = New System.Drawing.Size(58, 22)
        Me.M7C.TabIndex = 1
        Me.M7C.Text = "Ctrl"
        'M7A
        Me.M7A.Location = New System.Drawing.Point(202, 4)
        Me.M7A.Name = "M7A"
        Me.M7A.Size = New System.Drawing.Size(51, 22)
        Me.M7A.TabIndex = 2
        Me.M7A.Text = "Alt"
        'M7W
        Me.M7W.Location = New System.Drawing.Point(258, 4)
        Me.M7W.Name = "M7W"
        Me.M7W.Size = New System.Drawing.Size(51, 22)
        Me.M7W.TabIndex = 3
        Me.M7W.Text = "Win"
        'VK7
        Me.VK7.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK7.Location = New System.Drawing.Point(314, 4)
        Me.VK7.Name = "VK7"
        Me.VK7.Size = New System.Drawing.Size(60, 21)
        Me.VK7.TabIndex = 4
        'KryptonGroup10
        Me.KryptonGroup10.Panel.Controls.Add(Me.HotKeyLbl8)
        Me.KryptonGroup10.Panel.Controls.Add(Me.M8C)
        Me.KryptonGroup10.Panel.Controls.Add(Me.M8A)
        Me.KryptonGroup10.Panel.Controls.Add(Me.M8W)
        Me.KryptonGroup10.Panel.Controls.Add(Me.VK8)
        Me.KryptonGroup10.Location = New System.Drawing.Point(393, 127)
        Me.KryptonGroup10.Name = "KryptonGroup10"
        Me.KryptonGroup10.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup10.TabIndex = 7
        'HotKeyLbl8
        Me.HotKeyLbl8.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl8.Name = "HotKeyLbl8"
        Me.HotKeyLbl8.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl8.TabIndex = 0
        Me.HotKeyLbl8.Text = "8 DVK 5"
        'M8C
        Me.M8C.Location = New System.Drawing.Point(139, 4)
        Me.M8C.Name = "M8C"
        Me.M8C.Size = New System.Drawing.Size(58, 22)
        Me.M8C.TabIndex = 1
        Me.M8C.Text = "Ctrl"
        'M8A
        Me.M8A.Location = New System.Drawing.Point(202, 4)
        Me.M8A.Name = "M8A"
        Me.M8A.Size = New System.Drawing.Size(51, 22)
        Me.M8A.TabIndex = 2
        Me.M8A.Text = "Alt"
        'M8W
        Me.M8W.Location = New System.Drawing.Point(258, 4)
        Me.M8W.Name = "M8W"
        Me.M8W.Size = New System.Drawing.Size(51, 22)
        Me.M8W.TabIndex = 3
        Me.M8W.Text = "Win"
        'VK8
        Me.VK8.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK8.Location = New System.Drawing.Point(314, 4)
        Me.VK8.Name = "VK8"
        Me.VK8.Size = New System.Drawing.Size(60, 21)
        Me.VK8.TabIndex = 4
        'KryptonGroup11
        Me.KryptonGroup11.Panel.Controls.Add(Me.HotKeyLbl9)
        Me.KryptonGroup11.Panel.Controls.Add(Me.M9C)
        Me.KryptonGroup11.Panel.Controls.Add(Me.M9A)
        Me.KryptonGroup11.Panel.Controls.Add(Me.M9W)
        Me.KryptonGroup11.Panel.Controls.Add(Me.VK9)
        Me.KryptonGroup11.Location = New System.Drawing.Point(4, 168)
        Me.KryptonGroup11.Name = "KryptonGroup11"
        Me.KryptonGroup11.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup11.TabIndex = 8
        'HotKeyLbl9
        Me.HotKeyLbl9.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl9.Name = "HotKeyLbl9"
        Me.HotKeyLbl9.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl9.TabIndex = 0
        Me.HotKeyLbl9.Text = "9 QMB store"
        'M9C
        Me.M9C.Location = New System.Drawing.Point(139, 4)
        Me.M9C.Name = "M9C"
        Me.M9C.Size = New System.Drawing.Size(58, 22)
        Me.M9C.TabIndex = 1
        Me.M9C.Text = "Ctrl"
        'M9A
        Me.M9A.Location = New System.Drawing.Point(202, 4)
        Me.M9A.Name = "M9A"
        Me.M9A.Size = New System.Drawing.Size(51, 22)
        Me.M9A.TabIndex = 2
        Me.M9A.Text = "Alt"
        'M9W
        Me.M9W.Location = New System.Drawing.Point(258, 4)
        Me.M9W.Name = "M9W"
        Me.M9W.Size = New System.Drawing.Size(51, 22)
        Me.M9W.TabIndex = 3
        Me.M9W.Text = "Win"
        'VK9
        Me.VK9.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK9.Location = New System.Drawing.Point(314, 4)
        Me.VK9.Name = "VK9"
        Me.VK9.Size = New System.Drawing.Size(60, 21)
        Me.VK9.TabIndex = 4
        'KryptonGroup12
        Me.KryptonGroup12.Panel.Controls.Add(Me.HotKeyLbl10)
        Me.KryptonGroup12.Panel.Controls.Add(Me.M10C)
        Me.KryptonGroup12.Panel.Controls.Add(Me.M10A)
        Me.KryptonGroup12.Panel.Controls.Add(Me.M10W)
        Me.KryptonGroup12.Panel.Controls.Add(Me.VK10)
        Me.KryptonGroup12.Location = New System.Drawing.Point(393, 168)
        Me.KryptonGroup12.Name = "KryptonGroup12"
        Me.KryptonGroup12.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup12.TabIndex = 9
        'HotKeyLbl10
        Me.HotKeyLbl10.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl10.Name = "HotKeyLbl10"
        Me.HotKeyLbl10.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl10.TabIndex = 0
        Me.HotKeyLbl10.Text = "10 QMB recall"
        'M10C
        Me.M10C.Location = New System.Drawing.Point(139, 4)
        Me.M10C.Name = "M10C"
        Me.M10C.Size = New System.Drawing.Size(58, 22)
        Me.M10C.TabIndex = 1
        Me.M10C.Text = "Ctrl"
        'M10A
        Me.M10A.Location = New System.Drawing.Point(202, 4)
        Me.M10A.Name = "M10A"
        Me.M10A.Size = New System.Drawing.Size(51, 22)
        Me.M10A.TabIndex = 2
        Me.M10A.Text = "Alt"
        'M10W
        Me.M10W.Location = New System.Drawing.Point(258, 4)
        Me.M10W.Name = "M10W"
        Me.M10W.Size = New System.Drawing.Size(51, 22)
        Me.M10W.TabIndex = 3
        Me.M10W.Text = "Win"
        'VK10
        Me.VK10.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK10.Location = New System.Drawing.Point(314, 4)
        Me.VK10.Name = "VK10"
        Me.VK10.Size = New System.Drawing.Size(60, 21)
        Me.VK10.TabIndex = 4
        'KryptonGroup13
        Me.KryptonGroup13.Panel.Controls.Add(Me.HotKeyLbl11)
        Me.KryptonGroup13.Panel.Controls.Add(Me.M11C)
        Me.KryptonGroup13.Panel.Controls.Add(Me.M11A)
        Me.KryptonGroup13.Panel.Controls.Add(Me.M11W)
        Me.KryptonGroup13.Panel.Controls.Add(Me.VK11)
        Me.KryptonGroup13.Location = New System.Drawing.Point(4, 209)
        Me.KryptonGroup13.Name = "KryptonGroup13"
        Me.KryptonGroup13.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup13.TabIndex = 10
        'HotKeyLbl11
        Me.HotKeyLbl11.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl11.Name = "HotKeyLbl11"
        Me.HotKeyLbl11.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl11.TabIndex = 0
        Me.HotKeyLbl11.Text = "11 USB"
        'M11C
        Me.M11C.Location = New System.Drawing.Point(139, 4)
        Me.M11C.Name = "M11C"
        Me.M11C.Size = New System.Drawing.Size(58, 22)
        Me.M11C.TabIndex = 1
        Me.M11C.Text = "Ctrl"
        'M11A
        Me.M11A.Location = New System.Drawing.Point(202, 4)
        Me.M11A.Name = "M11A"
        Me.M11A.Size = New System.Drawing.Size(51, 22)
        Me.M11A.TabIndex = 2
        Me.M11A.Text = "Alt"
        'M11W
        Me.M11W.Location = New System.Drawing.Point(258, 4)
        Me.M11W.Name = "M11W"
        Me.M11W.Size = New System.Drawing.Size(51, 22)
        Me.M11W.TabIndex = 3
        Me.M11W.Text = "Win"
        'VK11
        Me.VK11.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK11.Location = New System.Drawing.Point(314, 4)
        Me.VK11.Name = "VK11"
        Me.VK11.Size = New System.Drawing.Size(60, 21)
        Me.VK11.TabIndex = 4
        'KryptonGroup14
        Me.KryptonGroup14.Panel.Controls.Add(Me.HotKeyLbl12)
        Me.KryptonGroup14.Panel.Controls.Add(Me.M12C)
        Me.KryptonGroup14.Panel.Controls.Add(Me.M12A)
        Me.KryptonGroup14.Panel.Controls.Add(Me.M12W)
        Me.KryptonGroup14.Panel.Controls.Add(Me.VK12)
        Me.KryptonGroup14.Location = New System.Drawing.Point(393, 209)
        Me.KryptonGroup14.Name = "KryptonGroup14"
        Me.KryptonGroup14.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup14.TabIndex = 11
        'HotKeyLbl12
        Me.HotKeyLbl12.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl12.Name = "HotKeyLbl12"
        Me.HotKeyLbl12.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl12.TabIndex = 0
        Me.HotKeyLbl12.Text = "12 LSB"
        'M12C
        Me.M12C.Location = New System.Drawing.Point(139, 4)
        Me.M12C.Name = "M12C"
        Me.M12C.Size = New System.Drawing.Size(58, 22)
        Me.M12C.TabIndex = 1
        Me.M12C.Text = "Ctrl"
        'M12A
        Me.M12A.Location = New System.Drawing.Point(202, 4)
        Me.M12A.Name = "M12A"
        Me.M12A.Size = New System.Drawing.Size(51, 22)
        Me.M12A.TabIndex = 2
        Me.M12A.Text = "Alt"
        'M12W
        Me.M12W.Location = New System.Drawing.Point(258, 4)
        Me.M12W.Name = "M12W"
        Me.M12W.Size = New System.Drawing.Size(51, 22)
        Me.M12W.TabIndex = 3
        Me.M12W.Text = "Win"
        'VK12
        Me.VK12.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK12.Location = New System.Drawing.Point(314, 4)
        Me.VK12.Name = "VK12"
        Me.VK12.Size = New System.Drawing.Size(60, 21)
        Me.VK12.TabIndex = 4
        'KryptonGroup15
        Me.KryptonGroup15.Panel.Controls.Add(Me.HotKeyLbl13)
        Me.KryptonGroup15.Panel.Controls.Add(Me.M13C)
        Me.KryptonGroup15.Panel.Controls.Add(Me.M13A)
        Me.KryptonGroup15.Panel.Controls.Add(Me.M13W)
        Me.KryptonGroup15.Panel.Controls.Add(Me.VK13)
        Me.KryptonGroup15.Location = New System.Drawing.Point(4, 250)
        Me.KryptonGroup15.Name = "KryptonGroup15"
        Me.KryptonGroup15.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup15.TabIndex = 12
        'HotKeyLbl13
        Me.HotKeyLbl13.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl13.Name = "HotKeyLbl13"
        Me.HotKeyLbl13.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl13.TabIndex = 0
        Me.HotKeyLbl13.Text = "13 CW"
        'M13C
        Me.M13C.Location = New System.Drawing.Point(139, 4)
        Me.M13C.Name = "M13C"
        Me.M13C.Size = New System.Drawing.Size(58, 22)
        Me.M13C.TabIndex = 1
        Me.M13C.Text = "Ctrl"
        'M13A
        Me.M13A.Location = New System.Drawing.Point(202, 4)
        Me.M13A.Name = "M13A"
        Me.M13A.Size = New System.Drawing.Size(51, 22)
        Me.M13A.TabIndex = 2
        Me.M13A.Text = "Alt"
        'M13W
        Me.M13W.Location = New System.Drawing.Point(258, 4)
        Me.M13W.Name = "M13W"
        Me.M13W.Size = New System.Drawing.Size(51, 22)
        Me.M13W.TabIndex = 3
        Me.M13W.Text = "Win"
        'VK13
        Me.VK13.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK13.Location = New System.Drawing.Point(314, 4)
        Me.VK13.Name = "VK13"
        Me.VK13.Size = New System.Drawing.Size(60, 21)
        Me.VK13.TabIndex = 4
        'KryptonGroup16
        Me.KryptonGroup16.Panel.Controls.Add(Me.HotKeyLbl14)
        Me.KryptonGroup16.Panel.Controls.Add(Me.M14C)
        Me.KryptonGroup16.Panel.Controls.Add(Me.M14A)
        Me.KryptonGroup16.Panel.Controls.Add(Me.M14W)
        Me.KryptonGroup16.Panel.Controls.Add(Me.VK14)
        Me.KryptonGroup16.Location = New System.Drawing.Point(393, 250)
        Me.KryptonGroup16.Name = "KryptonGroup16"
        Me.KryptonGroup16.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup16.TabIndex = 13
        'HotKeyLbl14
        Me.HotKeyLbl14.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl14.Name = "HotKeyLbl14"
        Me.HotKeyLbl14.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl14.TabIndex = 0
        Me.HotKeyLbl14.Text = "14 (spare)"
        'M14C
        Me.M14C.Location = New System.Drawing.Point(139, 4)
        Me.M14C.Name = "M14C"
        Me.M14C.Size = New System.Drawing.Size(58, 22)
        Me.M14C.TabIndex = 1
        Me.M14C.Text = "Ctrl"
        'M14A
        Me.M14A.Location = New System.Drawing.Point(202, 4)
        Me.M14A.Name = "M14A"
        Me.M14A.Size = New System.Drawing.Size(51, 22)
        Me.M14A.TabIndex = 2
        Me.M14A.Text = "Alt"
        'M14W
        Me.M14W.Location = New System.Drawing.Point(258, 4)
        Me.M14W.Name = "M14W"
        Me.M14W.Size = New System.Drawing.Size(51, 22)
        Me.M14W.TabIndex = 3
        Me.M14W.Text = "Win"
        'VK14
        Me.VK14.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK14.Location = New System.Drawing.Point(314, 4)
        Me.VK14.Name = "VK14"
        Me.VK14.Size = New System.Drawing.Size(60, 21)
        Me.VK14.TabIndex = 4
        'KryptonGroup17
        Me.KryptonGroup17.Panel.Controls.Add(Me.HotKeyLbl15)
        Me.KryptonGroup17.Panel.Controls.Add(Me.M15C)
        Me.KryptonGroup17.Panel.Controls.Add(Me.M15A)
        Me.KryptonGroup17.Panel.Controls.Add(Me.M15W)
        Me.KryptonGroup17.Panel.Controls.Add(Me.VK15)
        Me.KryptonGroup17.Location = New System.Drawing.Point(4, 291)
        Me.KryptonGroup17.Name = "KryptonGroup17"
        Me.KryptonGroup17.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup17.TabIndex = 14
        'HotKeyLbl15
        Me.HotKeyLbl15.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl15.Name = "HotKeyLbl15"
        Me.HotKeyLbl15.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl15.TabIndex = 0
        Me.HotKeyLbl15.Text = "15 (spare)"
        'M15C
        Me.M15C.Location = New System.Drawing.Point(139, 4)
        Me.M15C.Name = "M15C"
        Me.M15C.Size = New System.Drawing.Size(58, 22)
        Me.M15C.TabIndex = 1
        Me.M15C.Text = "Ctrl"
        'M15A
        Me.M15A.Location = New System.Drawing.Point(202, 4)
        Me.M15A.Name = "M15A"
        Me.M15A.Size = New System.Drawing.Size(51, 22)
        Me.M15A.TabIndex = 2
        Me.M15A.Text = "Alt"
        'M15W
        Me.M15W.Location = New System.Drawing.Point(258, 4)
        Me.M15W.Name = "M15W"
        Me.M15W.Size = New System.Drawing.Size(51, 22)
        Me.M15W.TabIndex = 3
        Me.M15W.Text = "Win"
        'VK15
        Me.VK15.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK15.Location = New System.Drawing.Point(314, 4)
        Me.VK15.Name = "VK15"
        Me.VK15.Size = New System.Drawing.Size(60, 21)
        Me.VK15.TabIndex = 4
        'KryptonGroup18
        Me.KryptonGroup18.Panel.Controls.Add(Me.HotKeyLbl16)
        Me.KryptonGroup18.Panel.Controls.Add(Me.M16C)
        Me.KryptonGroup18.Panel.Controls.Add(Me.M16A)
        Me.KryptonGroup18.Panel.Controls.Add(Me.M16W)
        Me.KryptonGroup18.Panel.Controls.Add(Me.VK16)
        Me.KryptonGroup18.Location = New System.Drawing.Point(393, 291)
        Me.KryptonGroup18.Name = "KryptonGroup18"
        Me.KryptonGroup18.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup18.TabIndex = 15
        'HotKeyLbl16
        Me.HotKeyLbl16.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl16.Name = "HotKeyLbl16"
        Me.HotKeyLbl16.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl16.TabIndex = 0
        Me.HotKeyLbl16.Text = "16 (spare)"
        'M16C
        Me.M16C.Location = New System.Drawing.Point(139, 4)
        Me.M16C.Name = "M16C"
        Me.M16C.Size = New System.Drawing.Size(58, 22)
        Me.M16C.TabIndex = 1
        Me.M16C.Text = "Ctrl"
        'M16A
        Me.M16A.Location = New System.Drawing.Point(202, 4)
        Me.M16A.Name = "M16A"
        Me.M16A.Size = New System.Drawing.Size(51, 22)
        Me.M16A.TabIndex = 2
        Me.M16A.Text = "Alt"
        'M16W
        Me.M16W.Location = New System.Drawing.Point(258, 4)
        Me.M16W.Name = "M16W"
        Me.M16W.Size = New System.Drawing.Size(51, 22)
        Me.M16W.TabIndex = 3
        Me.M16W.Text = "Win"
        'VK16
        Me.VK16.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK16.Location = New System.Drawing.Point(314, 4)
        Me.VK16.Name = "VK16"
        Me.VK16.Size = New System.Drawing.Size(60, 21)
        Me.VK16.TabIndex = 4
        'KryptonGroup19
        Me.KryptonGroup19.Panel.Controls.Add(Me.HotKeyLbl17)
        Me.KryptonGroup19.Panel.Controls.Add(Me.M17C)
        Me.KryptonGroup19.Panel.Controls.Add(Me.M17A)
        Me.KryptonGroup19.Panel.Controls.Add(Me.M17W)
        Me.KryptonGroup19.Panel.Controls.Add(Me.VK17)
        Me.KryptonGroup19.Location = New System.Drawing.Point(4, 332)
        Me.KryptonGroup19.Name = "KryptonGroup19"
        Me.KryptonGroup19.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup19.TabIndex = 16
        'HotKeyLbl17
        Me.HotKeyLbl17.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl17.Name = "HotKeyLbl17"
        Me.HotKeyLbl17.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl17.TabIndex = 0
        Me.HotKeyLbl17.Text = "17 (spare)"
        'M17C
        Me.M17C.Location = New System.Drawing.Point(139, 4)
        Me.M17C.Name = "M17C"
        Me.M17C.Size = New System.Drawing.Size(58, 22)
        Me.M17C.TabIndex = 1
        Me.M17C.Text = "Ctrl"
        'M17A
        Me.M17A.Location = New System.Drawing.Point(202, 4)
        Me.M17A.Name = "M17A"
        Me.M17A.Size = New System.Drawing.Size(51, 22)
        Me.M17A.TabIndex = 2
        Me.M17A.Text = "Alt"
        'M17W
        Me.M17W.Location = New System.Drawing.Point(258, 4)
        Me.M17W.Name = "M17W"
        Me.M17W.Size = New System.Drawing.Size(51, 22)
        Me.M17W.TabIndex = 3
        Me.M17W.Text = "Win"
        'VK17
        Me.VK17.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK17.Location = New System.Drawing.Point(314, 4)
        Me.VK17.Name = "VK17"
        Me.VK17.Size = New System.Drawing.Size(60, 21)
        Me.VK17.TabIndex = 4
        'KryptonGroup20
        Me.KryptonGroup20.Panel.Controls.Add(Me.HotKeyLbl18)
        Me.KryptonGroup20.Panel.Controls.Add(Me.M18C)
        Me.KryptonGroup20.Panel.Controls.Add(Me.M18A)
        Me.KryptonGroup20.Panel.Controls.Add(Me.M18W)
        Me.KryptonGroup20.Panel.Controls.Add(Me.VK18)
        Me.KryptonGroup20.Location = New System.Drawing.Point(393, 332)
        Me.KryptonGroup20.Name = "KryptonGroup20"
        Me.KryptonGroup20.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup20.TabIndex = 17
        'HotKeyLbl18
        Me.HotKeyLbl18.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl18.Name = "HotKeyLbl18"
        Me.HotKeyLbl18.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl18.TabIndex = 0
        Me.HotKeyLbl18.Text = "18 Tune"
        'M18C
        Me.M18C.Location = New System.Drawing.Point(139, 4)
        Me.M18C.Name = "M18C"
        Me.M18C.Size = New System.Drawing.Size(58, 22)
        Me.M18C.TabIndex = 1
        Me.M18C.Text = "Ctrl"
        'M18A
        Me.M18A.Location = New System.Drawing.Point(202, 4)
        Me.M18A.Name = "M18A"
        Me.M18A.Size = New System.Drawing.Size(51, 22)
        Me.M18A.TabIndex = 2
        Me.M18A.Text = "Alt"
        'M18W
        Me.M18W.Location = New System.Drawing.Point(258, 4)
        Me.M18W.Name = "M18W"
        Me.M18W.Size = New System.Drawing.Size(51, 22)
        Me.M18W.TabIndex = 3
        Me.M18W.Text = "Win"
        'VK18
        Me.VK18.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK18.Location = New System.Drawing.Point(314, 4)
        Me.VK18.Name = "VK18"
        Me.VK18.Size = New System.Drawing.Size(60, 21)
        Me.VK18.TabIndex = 4
        'KryptonGroup21
        Me.KryptonGroup21.Panel.Controls.Add(Me.HotKeyLbl19)
        Me.KryptonGroup21.Panel.Controls.Add(Me.M19C)
        Me.KryptonGroup21.Panel.Controls.Add(Me.M19A)
        Me.KryptonGroup21.Panel.Controls.Add(Me.M19W)
        Me.KryptonGroup21.Panel.Controls.Add(Me.VK19)
        Me.KryptonGroup21.Location = New System.Drawing.Point(4, 373)
        Me.KryptonGroup21.Name = "KryptonGroup21"
        Me.KryptonGroup21.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup21.TabIndex = 18
        'HotKeyLbl19
        Me.HotKeyLbl19.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl19.Name = "HotKeyLbl19"
        Me.HotKeyLbl19.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl19.TabIndex = 0
        Me.HotKeyLbl19.Text = "19 Power off"
        'M19C
        Me.M19C.Location = New System.Drawing.Point(139, 4)
        Me.M19C.Name = "M19C"
        Me.M19C.Size = New System.Drawing.Size(58, 22)
        Me.M19C.TabIndex = 1
        Me.M19C.Text = "Ctrl"
        'M19A
        Me.M19A.Location = New System.Drawing.Point(202, 4)
        Me.M19A.Name = "M19A"
        Me.M19A.Size = New System.Drawing.Size(51, 22)
        Me.M19A.TabIndex = 2
        Me.M19A.Text = "Alt"
        'M19W
        Me.M19W.Location = New System.Drawing.Point(258, 4)
        Me.M19W.Name = "M19W"
        Me.M19W.Size = New System.Drawing.Size(51, 22)
        Me.M19W.TabIndex = 3
        Me.M19W.Text = "Win"
        'VK19
        Me.VK19.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK19.Location = New System.Drawing.Point(314, 4)
        Me.VK19.Name = "VK19"
        Me.VK19.Size = New System.Drawing.Size(60, 21)
        Me.VK19.TabIndex = 4
        'KryptonGroup22
        Me.KryptonGroup22.Panel.Controls.Add(Me.HotKeyLbl20)
        Me.KryptonGroup22.Panel.Controls.Add(Me.M20C)
        Me.KryptonGroup22.Panel.Controls.Add(Me.M20A)
        Me.KryptonGroup22.Panel.Controls.Add(Me.M20W)
        Me.KryptonGroup22.Panel.Controls.Add(Me.VK20)
        Me.KryptonGroup22.Location = New System.Drawing.Point(393, 373)
        Me.KryptonGroup22.Name = "KryptonGroup22"
        Me.KryptonGroup22.Size = New System.Drawing.Size(384, 36)
        Me.KryptonGroup22.TabIndex = 19
        'HotKeyLbl20
        Me.HotKeyLbl20.Location = New System.Drawing.Point(4, 4)
        Me.HotKeyLbl20.Name = "HotKeyLbl20"
        Me.HotKeyLbl20.Size = New System.Drawing.Size(130, 20)
        Me.HotKeyLbl20.TabIndex = 0
        Me.HotKeyLbl20.Text = "20 MOX on/off"
        'M20C
        Me.M20C.Location = New System.Drawing.Point(139, 4)
        Me.M20C.Name = "M20C"
        Me.M20C.Size = New System.Drawing.Size(58, 22)
        Me.M20C.TabIndex = 1
        Me.M20C.Text = "Ctrl"
        'M20A
        Me.M20A.Location = New System.Drawing.Point(202, 4)
        Me.M20A.Name = "M20A"
        Me.M20A.Size = New System.Drawing.Size(51, 22)
        Me.M20A.TabIndex = 2
        Me.M20A.Text = "Alt"
        'M20W
        Me.M20W.Location = New System.Drawing.Point(258, 4)
        Me.M20W.Name = "M20W"
        Me.M20W.Size = New System.Drawing.Size(51, 22)
        Me.M20W.TabIndex = 3
        Me.M20W.Text = "Win"
        'VK20
        Me.VK20.Items.AddRange(New Object() {"--", "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "PA"})
        Me.VK20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VK20.Location = New System.Drawing.Point(314, 4)
        Me.VK20.Name = "VK20"
        Me.VK20.Size = New System.Drawing.Size(60, 21)
        Me.VK20.TabIndex = 4
        'KryptonPanel9
        Me.KryptonPanel9.Controls.Add(Me.MicEqTitleLabel)
        Me.KryptonPanel9.Controls.Add(Me.ZenmeFenVersionLabel)
        Me.KryptonPanel9.Controls.Add(Me.PepLabel)
        Me.KryptonPanel9.Controls.Add(Me.IntroLabel)
        Me.KryptonPanel9.Controls.Add(Me.UserGuideButton)
        Me.KryptonPanel9.Controls.Add(Me.AboutButton)
        Me.KryptonPanel9.Controls.Add(Me.ExitButton3)
        Me.KryptonPanel9.Controls.Add(Me.FT9000Picture)
        Me.KryptonPanel9.Controls.Add(Me.FT2000DPicture)
        Me.KryptonPanel9.Controls.Add(Me.FT2000Picture)
        Me.KryptonPanel9.Controls.Add(Me.FT950Picture)
        Me.KryptonPanel9.Controls.Add(Me.KryptonBorderEdge1)
        Me.KryptonPanel9.Location = New System.Drawing.Point(4, 4)
        Me.KryptonPanel9.Name = "KryptonPanel9"
        Me.KryptonPanel9.Size = New System.Drawing.Size(638, 175)
        Me.KryptonPanel9.TabIndex = 1
        'MicEqTitleLabel
        Me.MicEqTitleLabel.Location = New System.Drawing.Point(4, 4)
        Me.MicEqTitleLabel.Name = "MicEqTitleLabel"
        Me.MicEqTitleLabel.Size = New System.Drawing.Size(360, 20)
        Me.MicEqTitleLabel.TabIndex = 0
        Me.MicEqTitleLabel.Text = "ZenmeFen - Yaesu FT 950 / 2000 / 9000 control"
        'ZenmeFenVersionLabel
        Me.ZenmeFenVersionLabel.Location = New System.Drawing.Point(369, 4)
        Me.ZenmeFenVersionLabel.Name = "ZenmeFenVersionLabel"
        Me.ZenmeFenVersionLabel.Size = New System.Drawing.Size(200, 20)
        Me.ZenmeFenVersionLabel.TabIndex = 1
        Me.ZenmeFenVersionLabel.Text = "Version"
        'PepLabel
        Me.PepLabel.Location = New System.Drawing.Point(574, 4)
        Me.PepLabel.Name = "PepLabel"
        Me.PepLabel.Size = New System.Drawing.Size(60, 20)
        Me.PepLabel.TabIndex = 2
        Me.PepLabel.Text = "PEP"
        'IntroLabel
        Me.IntroLabel.Location = New System.Drawing.Point(4, 29)
        Me.IntroLabel.Name = "IntroLabel"
        Me.IntroLabel.Size = New System.Drawing.Size(420, 20)
        Me.IntroLabel.TabIndex = 3
        Me.IntroLabel.Text = "Choose port, speed and transceiver, then press Connect."
        'UserGuideButton
        Me.UserGuideButton.Location = New System.Drawing.Point(4, 54)
        Me.UserGuideButton.Name = "UserGuideButton"
        Me.UserGuideButton.Size = New System.Drawing.Size(90, 25)
        Me.UserGuideButton.TabIndex = 4
        Me.UserGuideButton.Text = "User guide"
        'AboutButton
        Me.AboutButton.Location = New System.Drawing.Point(99, 54)
        Me.AboutButton.Name = "AboutButton"
        Me.AboutButton.Size = New System.Drawing.Size(55, 25)
        Me.AboutButton.TabIndex = 5
        Me.AboutButton.Text = "About"
        'ExitButton3
        Me.ExitButton3.Location = New System.Drawing.Point(159, 54)
        Me.ExitButton3.Name = "ExitButton3"
        Me.ExitButton3.Size = New System.Drawing.Size(48, 25)
        Me.ExitButton3.TabIndex = 6
        Me.ExitButton3.Text = "Exit"
        'FT9000Picture
        Me.FT9000Picture.Location = New System.Drawing.Point(4, 84)
        Me.FT9000Picture.Name = "FT9000Picture"
        Me.FT9000Picture.Size = New System.Drawing.Size(140, 80)
        Me.FT9000Picture.TabIndex = 7
        'FT2000DPicture
        Me.FT2000DPicture.Location = New System.Drawing.Point(149, 84)
        Me.FT2000DPicture.Name = "FT2000DPicture"
        Me.FT2000DPicture.Size = New System.Drawing.Size(140, 80)
        Me.FT2000DPicture.TabIndex = 8
        'FT2000Picture
        Me.FT2000Picture.Location = New System.Drawing.Point(294, 84)
        Me.FT2000Picture.Name = "FT2000Picture"
        Me.FT2000Picture.Size = New System.Drawing.Size(140, 80)
        Me.FT2000Picture.TabIndex = 9
        'FT950Picture
        Me.FT950Picture.Location = New System.Drawing.Point(439, 84)
        Me.FT950Picture.Name = "FT950Picture"
        Me.FT950Picture.Size = New System.Drawing.Size(140, 80)
        Me.FT950Picture.TabIndex = 10
        'KryptonBorderEdge1
        Me.KryptonBorderEdge1.Location = New System.Drawing.Point(4, 169)
        Me.KryptonBorderEdge1.Name = "KryptonBorderEdge1"
        Me.KryptonBorderEdge1.Size = New System.Drawing.Size(600, 2)
        Me.KryptonBorderEdge1.TabIndex = 11
        'PortSetupGroup
        Me.PortSetupGroup.Panel.Controls.Add(Me.ComPortLabel)
        Me.PortSetupGroup.Panel.Controls.Add(Me.ComPortListBox)
        Me.PortSetupGroup.Panel.Controls.Add(Me.BaudRateLabel)
        Me.PortSetupGroup.Panel.Controls.Add(Me.BaudRateListBox)
        Me.PortSetupGroup.Panel.Controls.Add(Me.BaudRateLabel2)
        Me.PortSetupGroup.Location = New System.Drawing.Point(647, 4)
        Me.PortSetupGroup.Name = "PortSetupGroup"
        Me.PortSetupGroup.Size = New System.Drawing.Size(260, 238)
        Me.PortSetupGroup.TabIndex = 2
        Me.PortSetupGroup.ValuesPrimary.Heading = "Port setup"
        'ComPortLabel
        Me.ComPortLabel.Location = New System.Drawing.Point(4, 4)
        Me.ComPortLabel.Name = "ComPortLabel"
        Me.ComPortLabel.Size = New System.Drawing.Size(66, 20)
        Me.ComPortLabel.TabIndex = 0
        Me.ComPortLabel.Text = "COM port"
        'ComPortListBox
        Me.ComPortListBox.Location = New System.Drawing.Point(82, 4)
        Me.ComPortListBox.Name = "ComPortListBox"
        Me.ComPortListBox.Size = New System.Drawing.Size(130, 90)
        Me.ComPortListBox.TabIndex = 1
        'BaudRateLabel
        Me.BaudRateLabel.Location = New System.Drawing.Point(4, 99)
        Me.BaudRateLabel.Name = "BaudRateLabel"
        Me.BaudRateLabel.Size = New System.Drawing.Size(73, 20)
        Me.BaudRateLabel.TabIndex = 2
        Me.BaudRateLabel.Text = "Baud rate"
        'BaudRateListBox
        Me.BaudRateListBox.Items.AddRange(New Object() {"4800", "9600", "19200", "38400"})
        Me.BaudRateListBox.Location = New System.Drawing.Point(82, 99)
        Me.BaudRateListBox.Name = "BaudRateListBox"
        Me.BaudRateListBox.Size = New System.Drawing.Size(130, 80)
        Me.BaudRateListBox.TabIndex = 3
        'BaudRateLabel2
        Me.BaudRateLabel2.Location = New System.Drawing.Point(4, 184)
        Me.BaudRateLabel2.Name = "BaudRateLabel2"
        Me.BaudRateLabel2.Size = New System.Drawing.Size(248, 20)
        Me.BaudRateLabel2.TabIndex = 4
        Me.BaudRateLabel2.Text = "Set the same CAT rate on the radio"
        'SerialProtocolGroup
        Me.SerialProtocolGroup.Panel.Controls.Add(Me.HandShakePanel)
        Me.SerialProtocolGroup.Panel.Controls.Add(Me.RtsDtrPanel)
        Me.SerialProtocolGroup.Location = New System.Drawing.Point(912, 4)
        Me.SerialProtocolGroup.Name = "SerialProtocolGroup"
        Me.SerialProtocolGroup.Size = New System.Drawing.Size(288, 103)
        Me.SerialProtocolGroup.TabIndex = 3
        Me.SerialProtocolGroup.ValuesPrimary.Heading = "Serial protocol"
        'HandShakePanel
        Me.HandShakePanel.Controls.Add(Me.HandshakeOnRadioButton)
        Me.HandShakePanel.Controls.Add(Me.HandshakeOffRadioButton)
        Me.HandShakePanel.Location = New System.Drawing.Point(4, 4)
        Me.HandShakePanel.Name = "HandShakePanel"
        Me.HandShakePanel.Size = New System.Drawing.Size(276, 30)
        Me.HandShakePanel.TabIndex = 0
        'HandshakeOnRadioButton
        Me.HandshakeOnRadioButton.Location = New System.Drawing.Point(4, 4)
        Me.HandshakeOnRadioButton.Name = "HandshakeOnRadioButton"
        Me.HandshakeOnRadioButton.Size = New System.Drawing.Size(149, 22)
        Me.HandshakeOnRadioButton.TabIndex = 0
        Me.HandshakeOnRadioButton.Text = "Handshake RTS/CTS"
        'HandshakeOffRadioButton
        Me.HandshakeOffRadioButton.Checked = True
        Me.HandshakeOffRadioButton.Location = New System.Drawing.Point(158, 4)
        Me.HandshakeOffRadioButton.Name = "HandshakeOffRadioButton"
        Me.HandshakeOffRadioButton.Size = New System.Drawing.Size(114, 22)
        Me.HandshakeOffRadioButton.TabIndex = 1
        Me.HandshakeOffRadioButton.Text = "No handshake"
        'RtsDtrPanel
        Me.RtsDtrPanel.Controls.Add(Me.RtsAlwaysOnCheckBox)
        Me.RtsDtrPanel.Controls.Add(Me.DtrAlwaysOnCheckBox)
        Me.RtsDtrPanel.Location = New System.Drawing.Point(4, 39)
        Me.RtsDtrPanel.Name = "RtsDtrPanel"
        Me.RtsDtrPanel.Size = New System.Drawing.Size(255, 30)
        Me.RtsDtrPanel.TabIndex = 1
        'RtsAlwaysOnCheckBox
        Me.RtsAlwaysOnCheckBox.Location = New System.Drawing.Point(4, 4)
        Me.RtsAlwaysOnCheckBox.Name = "RtsAlwaysOnCheckBox"
        Me.RtsAlwaysOnCheckBox.Size = New System.Drawing.Size(121, 22)
        Me.RtsAlwaysOnCheckBox.TabIndex = 0
        Me.RtsAlwaysOnCheckBox.Text = "RTS always on"
        'DtrAlwaysOnCheckBox
        Me.DtrAlwaysOnCheckBox.Location = New System.Drawing.Point(130, 4)
        Me.DtrAlwaysOnCheckBox.Name = "DtrAlwaysOnCheckBox"
        Me.DtrAlwaysOnCheckBox.Size = New System.Drawing.Size(121, 22)
        Me.DtrAlwaysOnCheckBox.TabIndex = 1
        Me.DtrAlwaysOnCheckBox.Text = "DTR always on"
        'RtxSelectionGroup
        Me.RtxSelectionGroup.Panel.Controls.Add(Me.RtxList)
        Me.RtxSelectionGroup.Panel.Controls.Add(Me.ChangeRtxButton)
        Me.RtxSelectionGroup.Location = New System.Drawing.Point(912, 112)
        Me.RtxSelectionGroup.Name = "RtxSelectionGroup"
        Me.RtxSelectionGroup.Size = New System.Drawing.Size(142, 178)
        Me.RtxSelectionGroup.TabIndex = 4
        Me.RtxSelectionGroup.ValuesPrimary.Heading = "Transceiver"
        'RtxList
        Me.RtxList.Items.AddRange(New Object() {"FT 950", "FT 2000", "FT 2000D", "FT 2000 PEP", "FT 2000D PEP", "FT 9000"})
        Me.RtxList.Location = New System.Drawing.Point(4, 4)
        Me.RtxList.Name = "RtxList"
        Me.RtxList.Size = New System.Drawing.Size(130, 110)
        Me.RtxList.TabIndex = 0
        'ChangeRtxButton
        Me.ChangeRtxButton.Location = New System.Drawing.Point(4, 119)
        Me.ChangeRtxButton.Name = "ChangeRtxButton"
        Me.ChangeRtxButton.Size = New System.Drawing.Size(90, 25)
        Me.ChangeRtxButton.TabIndex = 1
        Me.ChangeRtxButton.Text = "Next model"
        'PowerRtxGroup
        Me.PowerRtxGroup.Panel.Controls.Add(Me.PowerButton)
        Me.PowerRtxGroup.Panel.Controls.Add(Me.A_Connect)
        Me.PowerRtxGroup.Location = New System.Drawing.Point(1059, 112)
        Me.PowerRtxGroup.Name = "PowerRtxGroup"
        Me.PowerRtxGroup.Size = New System.Drawing.Size(135, 93)
        Me.PowerRtxGroup.TabIndex = 5
        Me.PowerRtxGroup.ValuesPrimary.Heading = "Power / connect"
        'PowerButton
        Me.PowerButton.Location = New System.Drawing.Point(4, 4)
        Me.PowerButton.Name = "PowerButton"
        Me.PowerButton.Size = New System.Drawing.Size(76, 25)
        Me.PowerButton.TabIndex = 0
        Me.PowerButton.Text = "Power on"
        'A_Connect
        Me.A_Connect.Location = New System.Drawing.Point(4, 34)
        Me.A_Connect.Name = "A_Connect"
        Me.A_Connect.Size = New System.Drawing.Size(69, 25)
        Me.A_Connect.TabIndex = 1
        Me.A_Connect.Text = "CONNECT"
        'SafeSettingGroupBox
        Me.SafeSettingGroupBox.Panel.Controls.Add(Me.SafeSettingCheckBox)
        Me.SafeSettingGroupBox.Panel.Controls.Add(Me.PowerDownCheckBox)
        Me.SafeSettingGroupBox.Enabled = False
        Me.SafeSettingGroupBox.Location = New System.Drawing.Point(4, 184)
        Me.SafeSettingGroupBox.Name = "SafeSettingGroupBox"
        Me.SafeSettingGroupBox.Size = New System.Drawing.Size(238, 87)
        Me.SafeSettingGroupBox.TabIndex = 6
        Me.SafeSettingGroupBox.ValuesPrimary.Heading = "Safe setting"
        'SafeSettingCheckBox
        Me.SafeSettingCheckBox.Location = New System.Drawing.Point(4, 4)
        Me.SafeSettingCheckBox.Name = "SafeSettingCheckBox"
        Me.SafeSettingCheckBox.Size = New System.Drawing.Size(226, 22)
        Me.SafeSettingCheckBox.TabIndex = 0
        Me.SafeSettingCheckBox.Text = "Restore menu setting on exit"
        'PowerDownCheckBox
        Me.PowerDownCheckBox.Location = New System.Drawing.Point(4, 31)
        Me.PowerDownCheckBox.Name = "PowerDownCheckBox"
        Me.PowerDownCheckBox.Size = New System.Drawing.Size(156, 22)
        Me.PowerDownCheckBox.TabIndex = 1
        Me.PowerDownCheckBox.Text = "Power down on exit"
        'InitGroupBox
        Me.InitGroupBox.Controls.Add(Me.LogRichTextBox)
        Me.InitGroupBox.Controls.Add(Me.ConnectProgressBar)
        Me.InitGroupBox.Controls.Add(Me.ProgressBar1)
        Me.InitGroupBox.Controls.Add(Me.Button3)
        Me.InitGroupBox.Location = New System.Drawing.Point(247, 247)
        Me.InitGroupBox.Name = "InitGroupBox"
        Me.InitGroupBox.Size = New System.Drawing.Size(458, 315)
        Me.InitGroupBox.TabIndex = 7
        Me.InitGroupBox.Text = "Connecting"
        Me.InitGroupBox.Visible = False
        'LogRichTextBox
        Me.LogRichTextBox.Location = New System.Drawing.Point(6, 18)
        Me.LogRichTextBox.Name = "LogRichTextBox"
        Me.LogRichTextBox.Size = New System.Drawing.Size(440, 220)
        Me.LogRichTextBox.TabIndex = 0
        'ConnectProgressBar
        Me.ConnectProgressBar.Location = New System.Drawing.Point(6, 243)
        Me.ConnectProgressBar.Maximum = 100
        Me.ConnectProgressBar.Name = "ConnectProgressBar"
        Me.ConnectProgressBar.Size = New System.Drawing.Size(440, 18)
        Me.ConnectProgressBar.TabIndex = 1
        'ProgressBar1
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 266)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(200, 18)
        Me.ProgressBar1.TabIndex = 2
        'Button3
        Me.Button3.Location = New System.Drawing.Point(211, 266)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(69, 25)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Button3"
        Me.Button3.Visible = False
        'LoadingLabel
        Me.LoadingLabel.Location = New System.Drawing.Point(710, 295)
        Me.LoadingLabel.Name = "LoadingLabel"
        Me.LoadingLabel.Size = New System.Drawing.Size(300, 20)
        Me.LoadingLabel.TabIndex = 8
        Me.LoadingLabel.Text = "Loading, please wait ..."
        Me.LoadingLabel.Visible = False
        'TimerRx
        Me.TimerRx.Interval = 300
        'TimerVoiceRepeat
        Me.TimerVoiceRepeat.Interval = 1000
        'TimerMeters
        Me.TimerMeters.Interval = 100
        'BKG_bandscan
        Me.BKG_bandscan.WorkerSupportsCancellation = True
        'BKG_swr
        Me.BKG_swr.WorkerSupportsCancellation = True
        'BKG_fmscan
        Me.BKG_fmscan.WorkerSupportsCancellation = True
        'TimerDial
        Me.TimerDial.Interval = 200
        'TimerClock
        Me.TimerClock.Interval = 1000
        'TimerTx
        Me.TimerTx.Interval = 300
        'Help
        Me.Help.Text = "Help"
        Me.Help.UniqueName = "Help"
        'ItuCheckSet
        Me.ItuCheckSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.Itu1Button, Me.Itu2Button, Me.Itu3Button})
        'RealTimeCheckSet1
        Me.RealTimeCheckSet1.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.RealTimeONRadioButton, Me.RealTimeOFFRadioButton})
        Me.RealTimeCheckSet1.CheckedButton = Me.RealTimeOFFRadioButton
        'EqualizerMode
        Me.EqualizerMode.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.MicEqualizerEngage, Me.ProcEqualizerEngage})
        'printDialog
        Me.printDialog.Document = Me.PrintDocument
        'reportDrawer
        Me.reportDrawer.Component = Me.gridAnnotatedDrawer
        Me.reportDrawer.Document = Me.PrintDocument
        Me.reportDrawer.ManagePrinting = True
        'gridAnnotatedDrawer
        Me.gridAnnotatedDrawer.Component = Me.gridDrawer
        'gridDrawer
        Me.gridDrawer.GridView = Me.DataGridView
        'PrintPreviewDialog
        Me.PrintPreviewDialog.Document = Me.PrintDocument
        'Column8
        Me.Column8.HeaderText = "PE2 BW"
        Me.Column8.Name = "Column8"
        'Column9
        Me.Column9.HeaderText = "PE3 freq"
        Me.Column9.Name = "Column9"
        'Column10
        Me.Column10.HeaderText = "PE3 gain"
        Me.Column10.Name = "Column10"
        'Column11
        Me.Column11.HeaderText = "PE3 BW"
        Me.Column11.Name = "Column11"
        'Column12
        Me.Column12.HeaderText = "BPF"
        Me.Column12.Name = "Column12"
        'Column13
        Me.Column13.HeaderText = "Mic %"
        Me.Column13.Name = "Column13"
        'Column14
        Me.Column14.HeaderText = "Proc %"
        Me.Column14.Name = "Column14"
        'CwMemModeSet
        Me.CwMemModeSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.TextMemModeButton, Me.MessageMemModeButton})
        'AntennaSelectionSet
        Me.AntennaSelectionSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.AntButton1, Me.AntButton2, Me.AntButton3, Me.AntButton4})
        'MikeCheckSet
        Me.MikeCheckSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.MikeFrontButton, Me.MikeDataButton, Me.MikeRearButton})
        'BandWidthSet
        Me.BandWidthSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.B_4002600, Me.B_3002700, Me.B_2002800, Me.B_1002900, Me.B_0503000, Me.B_0003000})
        'RtxModeSet
        Me.RtxModeSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.LSBbutton, Me.USBbutton, Me.Cw1Button, Me.Cw2Button, Me.AmButton, Me.FmButton, Me.RttylButton, Me.RttyuButton, Me.PktuButton, Me.PktlButton, Me.PktfButton, Me.FmnButton})
        'TimerRepeat
        Me.TimerRepeat.Interval = 300
        'ButtonSpecAny1
        Me.ButtonSpecAny1.Text = "-"
        Me.ButtonSpecAny1.UniqueName = "ButtonSpecAny1"
        'ButtonSpecAny2
        Me.ButtonSpecAny2.Text = "+"
        Me.ButtonSpecAny2.UniqueName = "ButtonSpecAny2"
        'ButtonSpecAny3
        Me.ButtonSpecAny3.Text = "-"
        Me.ButtonSpecAny3.UniqueName = "ButtonSpecAny3"
        'ButtonSpecAny4
        Me.ButtonSpecAny4.Text = "+"
        Me.ButtonSpecAny4.UniqueName = "ButtonSpecAny4"
        'ButtonSpecVfoB
        Me.ButtonSpecVfoB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Unchecked
        Me.ButtonSpecVfoB.Text = "B"
        Me.ButtonSpecVfoB.UniqueName = "ButtonSpecVfoB"
        'ButtonSpecVfoA
        Me.ButtonSpecVfoA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked
        Me.ButtonSpecVfoA.Text = "A"
        Me.ButtonSpecVfoA.UniqueName = "ButtonSpecVfoA"
        'ButtonSpecPlusMinusA
        Me.ButtonSpecPlusMinusA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked
        Me.ButtonSpecPlusMinusA.Text = "A"
        Me.ButtonSpecPlusMinusA.UniqueName = "ButtonSpecPlusMinusA"
        'ButtonSpecPlusMinusB
        Me.ButtonSpecPlusMinusB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Unchecked
        Me.ButtonSpecPlusMinusB.Text = "B"
        Me.ButtonSpecPlusMinusB.UniqueName = "ButtonSpecPlusMinusB"
        'ButtonSpecMultDivA
        Me.ButtonSpecMultDivA.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked
        Me.ButtonSpecMultDivA.Text = "A"
        Me.ButtonSpecMultDivA.UniqueName = "ButtonSpecMultDivA"
        'ButtonSpecMultDivB
        Me.ButtonSpecMultDivB.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Unchecked
        Me.ButtonSpecMultDivB.Text = "B"
        Me.ButtonSpecMultDivB.UniqueName = "ButtonSpecMultDivB"
        'CustBandKhzStartUp
        Me.CustBandKhzStartUp.Text = "+"
        Me.CustBandKhzStartUp.UniqueName = "CustBandKhzStartUp"
        'CustBandKhzStartDown
        Me.CustBandKhzStartDown.Text = "-"
        Me.CustBandKhzStartDown.UniqueName = "CustBandKhzStartDown"
        'BandScanSet
        Me.BandScanSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.ScanBand160, Me.ScanBand80, Me.ScanBand40, Me.ScanBand30, Me.ScanBand20, Me.ScanBand17, Me.ScanBand15, Me.ScanBand12, Me.ScanBand10a, Me.ScanBand10b, Me.ScanBand10c, Me.ScanBand6, Me.ScanBandCust})
        'TxVfoSet
        Me.TxVfoSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.VfoATxButton, Me.VfoBTxButton})
        'MetersTimebaseSet
        Me.MetersTimebaseSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.TimeBaseSlowButton, Me.TimebaseMidButton, Me.TimeBaseFastButton})
        'ZoomCheckSet
        Me.ZoomCheckSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.ZoomButton1, Me.ZoomButton2, Me.ZoomButton3})
        'CustBandMhzUp
        Me.CustBandMhzUp.Text = "+"
        Me.CustBandMhzUp.UniqueName = "CustBandMhzUp"
        'CustBandMhzDown
        Me.CustBandMhzDown.Text = "-"
        Me.CustBandMhzDown.UniqueName = "CustBandMhzDown"
        'CustBandKhzStopUp
        Me.CustBandKhzStopUp.Text = "+"
        Me.CustBandKhzStopUp.UniqueName = "CustBandKhzStopUp"
        'CustBandKhzStopDown
        Me.CustBandKhzStopDown.Text = "-"
        Me.CustBandKhzStopDown.UniqueName = "CustBandKhzStopDown"
        'CustBandKhzStopGrab
        Me.CustBandKhzStopGrab.Text = "VFO"
        Me.CustBandKhzStopGrab.UniqueName = "CustBandKhzStopGrab"
        'CustBandKhzStartGrab
        Me.CustBandKhzStartGrab.Text = "VFO"
        Me.CustBandKhzStartGrab.UniqueName = "CustBandKhzStartGrab"
        'CustBandMhzGrab
        Me.CustBandMhzGrab.Text = "VFO"
        Me.CustBandMhzGrab.UniqueName = "CustBandMhzGrab"
        'ScanStepSet
        Me.ScanStepSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.BandSpeed0, Me.BandSpeed1, Me.BandSpeed2, Me.BandSpeed3, Me.BandSpeed4})
        'NarrowFiltersSet
        Me.NarrowFiltersSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.Nar0, Me.Nar1, Me.Nar2, Me.Nar3, Me.Nar4, Me.Nar5, Me.Nar6, Me.Nar7, Me.Nar8, Me.Nar9, Me.Nar10, Me.Nar11})
        'NorNarIfSet
        Me.NorNarIfSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.IfNor, Me.IfNar})
        'ButtonSpecHeaderGroup1
        Me.ButtonSpecHeaderGroup1.Text = "Clear"
        Me.ButtonSpecHeaderGroup1.UniqueName = "ButtonSpecHeaderGroup1"
        'ButtonSpecHeaderGroup2
        Me.ButtonSpecHeaderGroup2.Text = "Clear"
        Me.ButtonSpecHeaderGroup2.UniqueName = "ButtonSpecHeaderGroup2"
        'ButtonSpecHeaderGroup3
        Me.ButtonSpecHeaderGroup3.Text = "Clear"
        Me.ButtonSpecHeaderGroup3.UniqueName = "ButtonSpecHeaderGroup3"
        'CwBfoSet
        Me.CwBfoSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.CwUsbBfoButton, Me.CwLsbBfoButton, Me.CwAutoBfoButton})
        'CwReadoutSet
        Me.CwReadoutSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.CwFreqDispButton, Me.CwPitchDispButton})
        'AgcSet
        Me.AgcSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.OffAgcButton, Me.FastAgcButton, Me.MidAgcButton, Me.SlowAgcButton})
        'SSBdspShapeSet
        Me.SSBdspShapeSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.SoftButton, Me.SharpButton})
        'SSBdspSlopeSet
        Me.SSBdspSlopeSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.GentleButton, Me.MediumButton, Me.SteepButton})
        'RxAmpSet
        Me.RxAmpSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.Amp1Button, Me.Amp2Button, Me.IpoButton})
        'RxAttSet
        Me.RxAttSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.AttOffButton, Me.Att18Button, Me.Att12Button, Me.Att6Button})
        'FrontJackSet
        Me.FrontJackSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.FrontJack0, Me.FrontJack1, Me.FrontJack2, Me.FrontJack3})
        'FrontNorRevSet
        Me.FrontNorRevSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.FrontNor, Me.FrontRev})
        'RearJackSet
        Me.RearJackSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.RearJack0, Me.RearJack1, Me.RearJack2, Me.RearJack3})
        'RearNorRevSet
        Me.RearNorRevSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.RearNor, Me.RearRev})
        'CwDspSet1
        Me.CwDspSet1.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.CwSoftButton, Me.CwSharpButton})
        'CwDspSet2
        Me.CwDspSet2.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.CwSteepButton, Me.CwMediumButton, Me.CwGentleButton})
        'CwNorRevSet
        Me.CwNorRevSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.Cwn, Me.Cwr})
        'RclCwBankSet
        Me.RclCwBankSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.CwRtxBankButton, Me.BankAButton, Me.BankBButton, Me.BankCButton, Me.BankDButton, Me.BankEButton})
        'VoxOnOffSet
        Me.VoxOnOffSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.VoxOffButton, Me.VoxOnButton})
        'FmDelayScanSet
        Me.FmDelayScanSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.FmDelay0, Me.FmDelay1, Me.FmDelay2, Me.FmDelay3})
        'CtcssModeSet
        Me.CtcssModeSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.ToneEncDecRadioButton, Me.ToneOffRadioButton, Me.ToneEncRadioButton})
        'NorRevSimpSet
        Me.NorRevSimpSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.NorShfCheckBox, Me.RevShfCheckBox, Me.SimShfCheckBox})
        'FmFmnSet
        Me.FmFmnSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.Fm0, Me.Fm1})
        'RtxMeterSwitchSet
        Me.RtxMeterSwitchSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.RtxMeter0, Me.RtxMeter1, Me.RtxMeter2, Me.RtxMeter3, Me.RtxMeter4, Me.RtxMeter5})
        'AntennaSelLogicSet
        Me.AntennaSelLogicSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.AntLogic0, Me.AntLogic1})
        'DmuDispSet
        Me.DmuDispSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.DmuDisp0, Me.DmuDisp1, Me.DmuDisp2, Me.DmuDisp3, Me.DmuDisp4, Me.DmuDisp5, Me.DmuDisp6})
        'DmuColSet
        Me.DmuColSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.DmuColor0, Me.DmuColor1, Me.DmuColor2, Me.DmuColor3, Me.DmuColor4})
        'ScanVfoSet
        Me.ScanVfoSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.ScanA, Me.ScanB})
        'HeadphoneSet
        Me.HeadphoneSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.HeadphoneButton0, Me.HeadphoneButton1, Me.HeadphoneButton2})
        'TuningSet
        Me.TuningSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.TuneIndicator0, Me.TuneIndicator1, Me.TuneIndicator2})
        'DialStepSet
        Me.DialStepSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.DialStep0, Me.DialStep1, Me.DialStep2})
        'TimeOutSet
        Me.TimeOutSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.TimeOutT0, Me.TimeOutT1, Me.TimeOutT2, Me.TimeOutT3, Me.TimeOutT4, Me.TimeOutT5, Me.TimeOutT6})
        'RtxSmeterHoldSet
        Me.RtxSmeterHoldSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.RtxSmeterHold0, Me.RtxSmeterHold1, Me.RtxSmeterHold2, Me.RtxSmeterHold3})
        'MaxOutPwrSet
        Me.MaxOutPwrSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.PowerButton1, Me.PowerButton2, Me.PowerButton3, Me.PowerButton4})
        'TuningMaxPwrSet
        Me.TuningMaxPwrSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.TunerButton1, Me.TunerButton2, Me.TunerButton3, Me.TunerButton4})
        'RotatorDirSet
        Me.RotatorDirSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.RotLeft, Me.RotOff, Me.RotRight})
        'TimerRot
        Me.TimerRot.Interval = 1000
        'RotOnOff
        Me.RotOnOff.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Checked
        Me.RotOnOff.Text = "Off"
        Me.RotOnOff.UniqueName = "RotOnOff"
        'TimerCw
        Me.TimerCw.Interval = 1000
        'TimerTune
        Me.TimerTune.Interval = 5000
        'TuneContext
        Me.TuneContext.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading1, Me.KryptonContextMenuRadioButton1, Me.KryptonContextMenuRadioButton2, Me.KryptonContextMenuRadioButton3, Me.KryptonContextMenuHeading2, Me.KryptonContextMenuRadioButton4, Me.KryptonContextMenuRadioButton5, Me.KryptonContextMenuRadioButton6})
        'KryptonContextMenuHeading1
        Me.KryptonContextMenuHeading1.Text = "Tune power"
        'KryptonContextMenuRadioButton1
        Me.KryptonContextMenuRadioButton1.Checked = True
        Me.KryptonContextMenuRadioButton1.Text = "25 %"
        'KryptonContextMenuRadioButton2
        Me.KryptonContextMenuRadioButton2.Text = "50 %"
        'KryptonContextMenuRadioButton3
        Me.KryptonContextMenuRadioButton3.Text = "80 %"
        'KryptonContextMenuHeading2
        Me.KryptonContextMenuHeading2.Text = "Tune time"
        'KryptonContextMenuRadioButton4
        Me.KryptonContextMenuRadioButton4.Checked = True
        Me.KryptonContextMenuRadioButton4.Text = "5 s"
        'KryptonContextMenuRadioButton5
        Me.KryptonContextMenuRadioButton5.Text = "10 s"
        'KryptonContextMenuRadioButton6
        Me.KryptonContextMenuRadioButton6.Text = "15 s"
        'PositionsContext
        Me.PositionsContext.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItems1, Me.KryptonContextMenuItems2})
        'KryptonContextMenuItems2
        Me.KryptonContextMenuItems2.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem5})
        'KryptonContextMenuItem1
        Me.KryptonContextMenuItem1.Text = "Position 1"
        'KryptonContextMenuItem2
        Me.KryptonContextMenuItem2.Text = "Position 2"
        'KryptonContextMenuItem3
        Me.KryptonContextMenuItem3.Text = "Position 3"
        'KryptonContextMenuItem4
        Me.KryptonContextMenuItem4.Text = "Position 4"
        'KryptonContextMenuItem5
        Me.KryptonContextMenuItem5.Text = "Abort"
        'KryptonContextMenuItems1
        Me.KryptonContextMenuItems1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem1, Me.KryptonContextMenuItem2, Me.KryptonContextMenuItem3, Me.KryptonContextMenuItem4})
        'TimerToPosition
        Me.TimerToPosition.Interval = 500
        'ButtonSpecHeaderGroup4
        Me.ButtonSpecHeaderGroup4.Text = "Clear"
        Me.ButtonSpecHeaderGroup4.UniqueName = "ButtonSpecHeaderGroup4"
        'WebDownList
        Me.WebDownList.Text = "Download list"
        Me.WebDownList.UniqueName = "WebDownList"
        'LoadWebSettingConfirm
        Me.LoadWebSettingConfirm.Checked = ComponentFactory.Krypton.Toolkit.ButtonCheckState.Unchecked
        Me.LoadWebSettingConfirm.Text = "No confirm"
        Me.LoadWebSettingConfirm.UniqueName = "LoadWebSettingConfirm"
        'SixRptReg
        Me.SixRptReg.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.SixR1, Me.SixR2, Me.SixR3, Me.SixR4, Me.SixR5, Me.SixR6})
        'AFSKdspSlopeSet
        Me.AFSKdspSlopeSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.AfskDspSteep, Me.AfskDspMedium, Me.AfskDspGentle})
        'AFSKdspShapeSet
        Me.AFSKdspShapeSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.AfskDspSoft, Me.AfskDspSharp})
        'OutBfRx
        Me.OutBfRx.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.RxAOutBf, Me.RxBOutBf})
        'RTTYdspSlopeSet
        Me.RTTYdspSlopeSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.RttyDspSteep, Me.RttyDspMedium, Me.RttyDspGentle})
        'RTTYdspShapeSet
        Me.RTTYdspShapeSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.RttyDspSoft, Me.RttyDspSharp})
        'RttyRxBfOut
        Me.RttyRxBfOut.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.RttyRxAOutBf, Me.RttyRxBOutBf})
        'VoxSourceSet
        Me.VoxSourceSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.VoxOnMic, Me.VoxOnData})
        'CbBankSet
        Me.CbBankSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.Cb0, Me.Cb1, Me.Cb2, Me.Cb3})
        Me.CbBankSet.CheckedButton = Me.Cb0
        'CbVfoSet
        Me.CbVfoSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.CbVfoA, Me.CbVfoB})
        Me.CbVfoSet.CheckedButton = Me.CbVfoA
        'CustSwrMhzUp
        Me.CustSwrMhzUp.Text = "+"
        Me.CustSwrMhzUp.UniqueName = "CustSwrMhzUp"
        'CustSwrMhzDown
        Me.CustSwrMhzDown.Text = "-"
        Me.CustSwrMhzDown.UniqueName = "CustSwrMhzDown"
        'CustSwrMhzGrab
        Me.CustSwrMhzGrab.Text = "VFO"
        Me.CustSwrMhzGrab.UniqueName = "CustSwrMhzGrab"
        'CustSwrKhzStopUp
        Me.CustSwrKhzStopUp.Text = "+"
        Me.CustSwrKhzStopUp.UniqueName = "CustSwrKhzStopUp"
        'CustSwrKhzStopDown
        Me.CustSwrKhzStopDown.Text = "-"
        Me.CustSwrKhzStopDown.UniqueName = "CustSwrKhzStopDown"
        'CustSwrKhzStopGrab
        Me.CustSwrKhzStopGrab.Text = "VFO"
        Me.CustSwrKhzStopGrab.UniqueName = "CustSwrKhzStopGrab"
        'CustSwrKhzStartUp
        Me.CustSwrKhzStartUp.Text = "+"
        Me.CustSwrKhzStartUp.UniqueName = "CustSwrKhzStartUp"
        'CustSwrKhzStartDown
        Me.CustSwrKhzStartDown.Text = "-"
        Me.CustSwrKhzStartDown.UniqueName = "CustSwrKhzStartDown"
        'CustSwrKhzStartGrab
        Me.CustSwrKhzStartGrab.Text = "VFO"
        Me.CustSwrKhzStartGrab.UniqueName = "CustSwrKhzStartGrab"
        'SwrSpeedSet
        Me.SwrSpeedSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.SwrFastButton, Me.SwrMidButton, Me.SwrSlowButton})
        'SwrTxMode
        Me.SwrTxMode.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.SwrRtty, Me.SwrFm, Me.SwrCw})
        'SwrPwrSet
        Me.SwrPwrSet.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.SwrPwrFull, Me.SwrPwrHalf, Me.SwrPwrMin})
        'SwrTraceAset
        Me.SwrTraceAset.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.TraceASwr, Me.TraceApo, Me.TraceAid, Me.TraceAvd})
        'SwrTraceBset
        Me.SwrTraceBset.CheckButtons.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonCheckButton() {Me.TraceBswr, Me.TraceBpo, Me.TraceBid, Me.TraceBvd})
        'Column0
        Me.Column0.HeaderText = "#"
        Me.Column0.Name = "Column0"
        'Column1
        Me.Column1.HeaderText = "#"
        Me.Column1.Name = "Column1"
        'Column2
        Me.Column2.HeaderText = "Type"
        Me.Column2.Name = "Column2"
        'Column3
        Me.Column3.HeaderText = "Item"
        Me.Column3.Name = "Column3"
        'Column4
        Me.Column4.HeaderText = "Description"
        Me.Column4.Name = "Column4"
        'Column5
        Me.Column5.HeaderText = "Available"
        Me.Column5.Name = "Column5"
        'Column6
        Me.Column6.HeaderText = "Value"
        Me.Column6.Name = "Column6"
        'Column7
        Me.Column7.HeaderText = "Factory"
        Me.Column7.Name = "Column7"
        'D1
        Me.D1.HeaderText = "BK"
        Me.D1.Name = "D1"
        'D2
        Me.D2.HeaderText = "Name"
        Me.D2.Name = "D2"
        'D3
        Me.D3.HeaderText = "DTMF"
        Me.D3.Name = "D3"
        'D4
        Me.D4.HeaderText = "My BK"
        Me.D4.Name = "D4"
        'D5
        Me.D5.HeaderText = "My mode"
        Me.D5.Name = "D5"
        'D6
        Me.D6.HeaderText = "My VFO"
        Me.D6.Name = "D6"
        'D7
        Me.D7.HeaderText = "My freq"
        Me.D7.Name = "D7"
        'D8
        Me.D8.HeaderText = "EQ1 freq"
        Me.D8.Name = "D8"
        'D9
        Me.D9.HeaderText = "EQ1 gain"
        Me.D9.Name = "D9"
        'D10
        Me.D10.HeaderText = "EQ1 BW"
        Me.D10.Name = "D10"
        'D11
        Me.D11.HeaderText = "EQ2 freq"
        Me.D11.Name = "D11"
        'D12
        Me.D12.HeaderText = "EQ2 gain"
        Me.D12.Name = "D12"
        'D13
        Me.D13.HeaderText = "EQ2 BW"
        Me.D13.Name = "D13"
        'D14
        Me.D14.HeaderText = "EQ3 freq"
        Me.D14.Name = "D14"
        'D15
        Me.D15.HeaderText = "EQ3 gain"
        Me.D15.Name = "D15"
        'D16
        Me.D16.HeaderText = "EQ3 BW"
        Me.D16.Name = "D16"
        'D17
        Me.D17.HeaderText = "PE1 freq"
        Me.D17.Name = "D17"
        'D18
        Me.D18.HeaderText = "PE1 gain"
        Me.D18.Name = "D18"
        'D19
        Me.D19.HeaderText = "PE1 BW"
        Me.D19.Name = "D19"
        'D20
        Me.D20.HeaderText = "PE2 freq"
        Me.D20.Name = "D20"
        'D21
        Me.D21.HeaderText = "PE2 gain"
        Me.D21.Name = "D21"
        'MainForm
        Me.ClientSize = New System.Drawing.Size(1240, 860)
        Me.Controls.Add(Me.A_TabControl)
        Me.Controls.Add(Me.KryptonPanel9)
        Me.Controls.Add(Me.PortSetupGroup)
        Me.Controls.Add(Me.SerialProtocolGroup)
        Me.Controls.Add(Me.RtxSelectionGroup)
        Me.Controls.Add(Me.PowerRtxGroup)
        Me.Controls.Add(Me.SafeSettingGroupBox)
        Me.Controls.Add(Me.InitGroupBox)
        Me.Controls.Add(Me.LoadingLabel)
        Me.Name = "MainForm"
        Me.Text = "ZenmeFen"
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WebMicSettingGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub


    Friend WithEvents GroupBox23 As System.Windows.Forms.GroupBox
    Friend WithEvents RttyLowTonesRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents RttyHighTonesRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents RttyRxRevRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents RttyRxNorRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox21 As System.Windows.Forms.GroupBox
    Friend WithEvents RttyTxRevRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents RttyTxNorRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents MenuReadTabPage As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents MetersTabPage As System.Windows.Forms.TabPage
    Friend WithEvents VdValLabel As System.Windows.Forms.Label
    Friend WithEvents VdProgressBar As ExtendedDotNET.Controls.Progress.ProgressBar
    Friend WithEvents SsubValLabel As System.Windows.Forms.Label
    Friend WithEvents SsubProgressBar As ExtendedDotNET.Controls.Progress.ProgressBar
    Friend WithEvents IdValLabel As System.Windows.Forms.Label
    Friend WithEvents SunitsValLabel As System.Windows.Forms.Label
    Friend WithEvents SwrValLabel As System.Windows.Forms.Label
    Friend WithEvents CompValLabel As System.Windows.Forms.Label
    Friend WithEvents AlcValLabel As System.Windows.Forms.Label
    Friend WithEvents PwrValLabel As System.Windows.Forms.Label
    Friend WithEvents IdProgressBar As ExtendedDotNET.Controls.Progress.ProgressBar
    Friend WithEvents SwrProgressBar As ExtendedDotNET.Controls.Progress.ProgressBar
    Friend WithEvents SunitsProgressBar As ExtendedDotNET.Controls.Progress.ProgressBar
    Friend WithEvents PwrProgressBar As ExtendedDotNET.Controls.Progress.ProgressBar
    Friend WithEvents AlcProgressBar As ExtendedDotNET.Controls.Progress.ProgressBar
    Friend WithEvents CompProgressBar As ExtendedDotNET.Controls.Progress.ProgressBar
    Friend WithEvents RxTxLbl As System.Windows.Forms.Label
    Friend WithEvents GroupBox25 As System.Windows.Forms.GroupBox
    Friend WithEvents PoGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Plabel11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents SLabel60 As System.Windows.Forms.Label
    Friend WithEvents SLabel40 As System.Windows.Forms.Label
    Friend WithEvents SLabel20 As System.Windows.Forms.Label
    Friend WithEvents SLabel9 As System.Windows.Forms.Label
    Friend WithEvents SLabel1 As System.Windows.Forms.Label
    Friend WithEvents SLabel7 As System.Windows.Forms.Label
    Friend WithEvents SLabel3 As System.Windows.Forms.Label
    Friend WithEvents SLabel5 As System.Windows.Forms.Label
    Friend WithEvents PushGraph1 As CustomUIControls.Graphing.C2DPushGraph
    Friend WithEvents AnalogMeter1 As AGauge.AGauge
    Friend WithEvents PanoramicTabPage As System.Windows.Forms.TabPage
    Friend WithEvents LoadVfoLabel As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BandGraphControl As ZedGraph.ZedGraphControl
    Friend WithEvents Band2SelLabel As System.Windows.Forms.Label
    Friend WithEvents BandSelLabel As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SelectedFreqGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents KhzSelLabel As System.Windows.Forms.Label
    Friend WithEvents TrackSubRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents TrackMainRadioButton As System.Windows.Forms.RadioButton
    Friend WithEvents FmTabPage As System.Windows.Forms.TabPage
    Friend WithEvents FmKnob As KnobControl.KnobControl
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents ScanRateGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents FmFastScan As System.Windows.Forms.RadioButton
    Friend WithEvents FmSlowScan As System.Windows.Forms.RadioButton
    Friend WithEvents ScanProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents FmLabel6 As System.Windows.Forms.Label
    Friend WithEvents FmLabel8 As System.Windows.Forms.Label
    Friend WithEvents FmLabel7 As System.Windows.Forms.Label
    Friend WithEvents FmLabel5 As System.Windows.Forms.Label
End Class
