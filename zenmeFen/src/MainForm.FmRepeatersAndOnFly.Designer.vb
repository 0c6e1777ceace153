Partial Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents FmPrpButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmPrpButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmRptButton14 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmRptButton13 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmRptButton12 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmRptButton11 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmRptButton14a As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmRptButton13a As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmRptButton12a As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmRptButton11a As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents StopScanFmButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents StartScanFmButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmDelay3 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents FmDelay2 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents FmDelay1 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents FmDelay0 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents FmDelayScanSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents ToneOffRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents ToneEncRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents ToneEncDecRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents CtcssModeSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents RevShfCheckBox As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents NorShfCheckBox As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents SimShfCheckBox As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents NorRevSimpSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents OnFlyLoadButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OnFlyLoadButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OnFlyLoadButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OnFlyLoadButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OnFlyLoadButton0 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OnFlyStoreButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OnFlyStoreButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OnFlyStoreButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents OnFlyStoreButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents CopyBtoAButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents CopyAtoBbutton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LoopButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents TrackEnableRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents RtxSelectionGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents RtxList As ComponentFactory.Krypton.Toolkit.KryptonListBox
    Friend WithEvents PowerButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents A_Connect As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents PortSetupGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SerialProtocolGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents PowerRtxGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SafeSettingGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup

End Class
