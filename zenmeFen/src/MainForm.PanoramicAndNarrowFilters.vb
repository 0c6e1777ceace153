' Declares the form's controls for entering a custom band in MHz and kHz, picking a band speed,
' scan and panoramic memory groups, twelve narrow filter buttons, an IF width choice, and CW
' speed, pitch, break-in, weight and wave shape sliders. All are WithEvents fields of the partial
' MainForm, so any Handles clause in the class binds to them by name. Assigning a new instance to
' one of these fields moves those handlers to the new control. Friend scope lets other code in the
' assembly reach the controls directly.
Option Explicit On

Imports System.IO.Ports
Imports zenmeFen.CAT_DT3000
Imports C2DPushGraphComp.C2LEDLib
Imports XComponent.TrackBar
Imports XComponent.SliderBar
Imports System.Math
Imports XComponent.LedLib


Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Header group and captions for the custom band entry, which is split into a MHz part and kHz
    ''' start and stop parts.
    ''' </summary>
    Friend WithEvents CustomBandGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents CustomKhzStopLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents CustomKhzStartLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents CustomMhzLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents BandSpeedGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents CustBandMhz As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    ''' <summary>
    ''' ButtonSpecAny items are buttons drawn inside a Krypton control. Declaring each one
    ''' WithEvents lets each Up, Down or Grab spec raise its own Click handler instead of sharing
    ''' one.
    ''' </summary>
    Friend WithEvents CustBandMhzUp As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustBandMhzDown As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustBandKhzStop As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents CustBandKhzStopUp As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustBandKhzStopDown As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    ''' <summary>
    ''' Grab specs are declared for the stop, start and MHz parts alike, while Up and Down specs
    ''' exist only for the MHz and kHz stop parts.
    ''' </summary>
    Friend WithEvents CustBandKhzStopGrab As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustBandKhzStartGrab As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustBandMhzGrab As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    ''' <summary>
    ''' Five band speed check buttons numbered 0 to 4. The order of these declarations has no effect
    ''' on layout or behaviour.
    ''' </summary>
    Friend WithEvents BandSpeed4 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents BandSpeed3 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents BandSpeed2 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents BandSpeed1 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents BandSpeed0 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    ''' <summary>
    ''' A KryptonCheckSet lets only one of its member check buttons be checked at a time and exposes
    ''' the checked one. Code can therefore read one selection instead of polling each button.
    ''' </summary>
    Friend WithEvents ScanStepSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents ScanApparenceGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents PanoramicMemoriesGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents RxScanGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents BlindScanButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents FastScanButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents NarFilterGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' Narrow filter buttons Nar0 to Nar11 are declared out of numeric order. This changes nothing,
    ''' since each is a separate named field.
    ''' </summary>
    Friend WithEvents Nar9 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents Nar10 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents Nar11 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents Nar0 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents Nar1 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents Nar2 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents Nar3 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents Nar4 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents Nar5 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents Nar6 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents Nar7 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents Nar8 As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents NarrowFiltersSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents IfNor As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents IfNar As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents NorNarIfSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents KryptonHeaderGroup11 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonHeaderGroup12 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents DialPTTbutton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Sliders for CW speed, pitch, break-in time, keying weight and carrier wave shape. Each is
    ''' its own field, so each can have its own value change handler.
    ''' </summary>
    Friend WithEvents CwSpeedTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents CwPitchTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents CwBreakinTimeTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents WeighthTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents CarrierWaveShapeTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents WeightLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents WeightLbl As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents BreakinTimeLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents CwLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents CwPitchLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents CwLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel

End Class
