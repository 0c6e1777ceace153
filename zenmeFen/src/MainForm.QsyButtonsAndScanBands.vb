' Declares the controls of MainForm's QSY step, VFO slider and band scan areas: plus buttons and
' step combo boxes with a repeat timer, VFO trackbar and header button specs, and one check button
' per band with a custom-band start field and band scope start and stop buttons. As a partial
' class, these fields belong to the same MainForm instance as its other parts. Friend access makes
' them reachable from anywhere in the assembly.
Option Strict On
Option Explicit On
Option Infer Off

#Region "Imports"

Imports System
Imports System.Drawing
Imports System.Threading
Imports System.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit
Imports System.ComponentModel          ' BackgroundWorker'

Imports Microsoft.Office.Interop         ' by Early Binding
Imports Microsoft.Office.Interop.Excel  ' by Early Binding
Imports System.Reflection               ' by Late Binding

#End Region

Partial Public Class MainForm
    Inherits KryptonForm

#Region "Controls"
#Region "QSY Inc/Dec"

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance to a
    ''' field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents PlusButton7 As KryptonButton
    Friend WithEvents PlusButton6 As KryptonButton
    Friend WithEvents PlusButton5 As KryptonButton
    Friend WithEvents PlusButton4 As KryptonButton
    Friend WithEvents PlusButton3 As KryptonButton
    Friend WithEvents PlusButton2 As KryptonButton
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so a handler can update these controls
    ''' directly without Invoke.
    ''' </summary>
    Friend WithEvents TimerRepeat As System.Windows.Forms.Timer
    Friend WithEvents QsyIncDec As KryptonComboBox

    Friend WithEvents ButtonSpecAny1 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents ButtonSpecAny2 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents NumpadPlusMiunsGroup As KryptonHeaderGroup
    Friend WithEvents KryptonHeaderGroup10 As KryptonHeaderGroup
    Friend WithEvents Qsy2IncDec As KryptonComboBox
    Friend WithEvents ButtonSpecAny3 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents ButtonSpecAny4 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
#End Region

#End Region

#Region "Vfo Drag Trackbar Import/Export"

    ''' <summary>
    ''' This slider type comes from the XComponent.SliderBar library rather than the Krypton
    ''' toolkit, so it is not styled by the Krypton palette.
    ''' </summary>
    Friend WithEvents AfTrackBar2 As XComponent.SliderBar.MACTrackBar
    Friend WithEvents AfLabel2 As System.Windows.Forms.Label
    Friend WithEvents ButtonSpecVfoB As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecVfoA As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecPlusMinusA As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecPlusMinusB As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecMultDivA As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ButtonSpecMultDivB As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup

    Friend WithEvents VfoBtrackgroup As KryptonHeaderGroup
    Friend WithEvents VfoBsliderButton As KryptonCheckButton
    Friend WithEvents VfoAsliderButton As KryptonCheckButton

#End Region

    ''' <summary>
    ''' A masked text box only accepts characters that fit its mask, so any text read from it
    ''' follows that format.
    ''' </summary>
    Friend WithEvents CustBandKhzStart As KryptonMaskedTextBox
    Friend WithEvents CustBandKhzStartUp As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents CustBandKhzStartDown As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents BandRangeGroupBox As KryptonHeaderGroup
    Friend WithEvents ScanBandCust As KryptonCheckButton
    Friend WithEvents ScanBand6 As KryptonCheckButton
    Friend WithEvents ScanBand10c As KryptonCheckButton
    Friend WithEvents ScanBand10b As KryptonCheckButton
    Friend WithEvents ScanBand10a As KryptonCheckButton
    Friend WithEvents ScanBand12 As KryptonCheckButton
    Friend WithEvents ScanBand15 As KryptonCheckButton
    Friend WithEvents ScanBand17 As KryptonCheckButton
    Friend WithEvents ScanBand20 As KryptonCheckButton
    Friend WithEvents ScanBand30 As KryptonCheckButton
    Friend WithEvents ScanBand40 As KryptonCheckButton
    Friend WithEvents ScanBand80 As KryptonCheckButton
    Friend WithEvents ScanBand160 As KryptonCheckButton
    ''' <summary>
    ''' A KryptonCheckSet keeps at most one of its registered check buttons checked at a time, so
    ''' checking one band button clears the others in the set.
    ''' </summary>
    Friend WithEvents BandScanSet As KryptonCheckSet
    Friend WithEvents BandScopeStartButton As KryptonButton
    Friend WithEvents BandScopeStopButton As KryptonButton
    Friend WithEvents PanoramicStartGroup As KryptonHeaderGroup
End Class
