Partial Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents VoxOnOffSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents VoxOnButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents DimButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents BeepLvlLbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DataCarrierLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents CarrierLbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DataCarrierPointFrequencyTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents DataDisplayOffsetTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents DataOffsetLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents OffsetLbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DataInLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents InpLvlLbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DataLevelInTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents DataLevelOutTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents DataOutLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents OuLvlLbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DataVoxGainTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents DataVoxGainLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents AfskGainLbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DataVoxDelayTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents AfskDelayLbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DataVoxDelayLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents RttyOutLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents RttyLevelOutTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents RttyFskLvlLbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PeakMsTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents KryptonHeaderGroup15 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonHeaderGroup14 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents PeakMsLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ShiftHzTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents FmDevTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents ShiftHzLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents SquelchTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents PowerGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents AfLabel3 As System.Windows.Forms.Label
    Friend WithEvents AfTrackBar3 As XComponent.SliderBar.MACTrackBar
    Friend WithEvents FmButton0 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmButton9 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmButton8 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmButton7 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmButton6 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RptRevButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmPrpButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents FmPrpButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
