' Declares the controls of the main form's receive tab as part of its partial class: sliders from
' the XComponent MACTrackBar library, plus Krypton header groups, labels, buttons and check
' buttons. Every field is Friend WithEvents, so any method of MainForm can bind to its events with
' a Handles clause, and assigning a new control to a field moves those bindings to it. Option
' Strict Off lets calls on these fields be late-bound and resolved at run time.
#Region "Options and Imports"
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop
Imports ComponentFactory.Krypton.Toolkit
Imports System.IO.Ports

#End Region                     'Options and Imports

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


    ''' <summary>
    ''' Twelve sliders here, plus BwWidthTrackBar further down, share the MACTrackBar type; each
    ''' field stays Nothing until a control is assigned to it.
    ''' </summary>
    Friend WithEvents LsbRxCarrierTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents UsbRxCarrierTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents AgcDelayTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents AgcPeakTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents DnrTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents NotchTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents NbTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents AfTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents TrackBarContourFreq As XComponent.SliderBar.MACTrackBar
    Friend WithEvents TrackBarContourGain As XComponent.SliderBar.MACTrackBar
    Friend WithEvents TrackBarContourQ As XComponent.SliderBar.MACTrackBar
    Friend WithEvents BwShiftTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents RxNotchGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents RxAudioGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents NotchFreqLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents RxDnrGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ResetMCbutton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents McResetGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents RfGainLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents BwWidthTrackBar As XComponent.SliderBar.MACTrackBar
    ''' <summary>
    ''' Although these are named as radio buttons, they are KryptonCheckButton controls, which
    ''' toggle their own Checked state; any one-at-a-time behaviour has to come from code, not from
    ''' the control type.
    ''' </summary>
    Friend WithEvents NotchWidthRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents NotchRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents DnfRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents AfRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents DnrRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents NbRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents NbWidthRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    ''' <summary>
    ''' Store and load buttons come as four lettered pairs, A to D; the order they are declared in
    ''' does not follow the letters and has no effect on behaviour.
    ''' </summary>
    Friend WithEvents RxStoreAButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RxStoreDButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RxStoreCButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RxStoreBButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RxLoadAButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RxLoadDButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RxLoadCButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RxLoadBButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RoofButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' VrfRadioButton is a check button, while VrfAddButton and VrfSubButton are plain push buttons
    ''' that raise Click but keep no checked state.
    ''' </summary>
    Friend WithEvents VrfRadioButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents VrfAddButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents VrfSubButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' ContourOnOffButton is the only contour control with a checked state; ContourResetButton and
    ''' WidthShiftRestoreButton are plain buttons.
    ''' </summary>
    Friend WithEvents ContourResetButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ContourOnOffButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents WidthShiftRestoreButton As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
