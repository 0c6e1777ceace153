Imports ComponentFactory.Krypton.Toolkit

Partial Class MainForm
    Inherits KryptonForm

    Friend WithEvents QuickSplitButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SplitLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents TxWatchButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents VfoBRxButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents VfoARxButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents VfoBTxButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents VfoATxButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents TxVfoSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents ClarIncButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ClarDecButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ClearClarButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RxClarButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents TxClarButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents ClarOffsetLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents AmSwlButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents BandGenButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SixtyNumericUpDown As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents SixtyEnableButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents AnalogMeterEnableButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents GraphicsMeterEnableButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents FreqMeterEnableButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents MeterFrequencyGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents MetersEnableGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents MetersTimebaseSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents TimeBaseGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents TimeBaseSlowButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents TimebaseMidButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents TimeBaseFastButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents ZoomGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ZoomButton3 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents ZoomButton2 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents ZoomButton1 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents ZoomCheckSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents ApparenceGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents HiQualityButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents GridSizeRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents GridRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents FillRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents RxLedMetersGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents AnalogInstrumentGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SuperimposeGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents MainSignalGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents PeakHoldGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents AnalogTypeGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents PeakMsGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents TxLedMetersGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents MainSgraphRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents SubSgraphRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents PwrRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
End Class
