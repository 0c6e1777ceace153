Partial Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents CbBanksLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents AmCbButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents CbGroupBox As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents BclGroupBox As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents SwrBandButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrBandButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrBandButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrBandButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrBandButton7 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrBandButton6 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrBandButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrBandButton12 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrBandButton11 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrBandButton10 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrBandButton9 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrBandButton8 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrCustomGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents CustSwrMhz As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents CustSwrMhzUp As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustSwrMhzDown As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustSwrMhzGrab As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustSwrKhzStop As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents CustSwrKhzStopUp As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustSwrKhzStopDown As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustSwrKhzStopGrab As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents CustSwrKhzStart As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents CustSwrKhzStartUp As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustSwrKhzStartDown As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustSwrKhzStartGrab As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents SwrBandButton13 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents StopSwrButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents GotoStartButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents GotoEndButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SwrFastButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents SwrSpeedSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents SwrSlowButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents SwrMidButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents SwrAtuButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents SwrTuneButton As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
