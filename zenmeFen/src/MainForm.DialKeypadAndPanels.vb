#Region "Imports"
Imports System
Imports System.IO.Ports
Imports ComponentFactory.Krypton.Toolkit
#End Region

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Controls"
    ''' <summary>
    ''' Fields are declared WithEvents so handlers bound with Handles clauses follow the field:
    ''' assigning another control moves those handlers to it, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents AntennaSelectionSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    ''' <summary>
    ''' AntButtonRx, AtuCheckButton and the Mike buttons are KryptonCheckButtons, so each keeps a
    ''' Checked state between clicks, while TuneButton is a plain KryptonButton that only raises
    ''' Click and holds no state.
    ''' </summary>
    Friend WithEvents AntButtonRx As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents AtuCheckButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents TuneButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' MonLvlValLabel is a Krypton label and follows the Krypton palette, while ProcLabel,
    ''' MicLabel, FineLabel, CoarseLabel and PepLabel are standard Windows Forms labels styled by
    ''' their own properties.
    ''' </summary>
    Friend WithEvents MonLvlValLabel As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' Which of these three buttons hold a single checked state depends on membership in
    ''' MikeCheckSet's collection, not on these field declarations.
    ''' </summary>
    Friend WithEvents MikeRearButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents MikeDataButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents MikeFrontButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    ''' <summary>
    ''' A KryptonCheckSet keeps at most one of its member check buttons checked, so antenna and
    ''' microphone choices are exclusive only for buttons added to the set's collection; any other
    ''' check button toggles on its own.
    ''' </summary>
    Friend WithEvents MikeCheckSet As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents ProcLabel As System.Windows.Forms.Label
    Friend WithEvents MicLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' KrypTabTx and KrypTabDial are KryptonPanels used as containers, so hiding or disabling one
    ''' also hides or disables every control placed inside it.
    ''' </summary>
    Friend WithEvents KrypTabTx As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KrypTabDial As ComponentFactory.Krypton.Toolkit.KryptonPanel
    ''' <summary>
    ''' Each KryptonHeaderGroup has a header above a content Panel, and its child controls belong in
    ''' that Panel's Controls collection, not directly in the group's.
    ''' </summary>
    Friend WithEvents RxVfoSelGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents TxVfoSelGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ModeGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents QuickSplitGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ClarifierGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents AmSwlGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' AmSwlComboBox is a standard ComboBox whose SelectedIndex is -1 while nothing is selected, so
    ''' a selection handler must allow for that before indexing any list with it.
    ''' </summary>
    Friend WithEvents AmSwlComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SixtyMeterGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' SixtyDescriptionTextBox and SixtyFreqTextBox hold plain strings, so any code that treats the
    ''' frequency text as a number must parse it and handle text that does not parse.
    ''' </summary>
    Friend WithEvents SixtyDescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SixtyFreqTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MemoryGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' MemoryChannelKnob is a KnobControl from outside the Krypton toolkit, so Krypton theme
    ''' changes do not restyle it.
    ''' </summary>
    Friend WithEvents MemoryChannelKnob As KnobControl.KnobControl
    Friend WithEvents VfoMemoryGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SwapVfoGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents HamBandsGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents FineLabel As System.Windows.Forms.Label
    Friend WithEvents CoarseLabel As System.Windows.Forms.Label
    Friend WithEvents DialKeyPadGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' Each keypad key has its own field, so each key must be wired to a handler one by one, either
    ''' through a Handles clause or by calling AddHandler.
    ''' </summary>
    Friend WithEvents DialButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' DialButtonB and DialButtonA are plain Windows Forms buttons, so Krypton palette and theme
    ''' changes do not restyle them like the other keypad keys.
    ''' </summary>
    Friend WithEvents DialButtonB As System.Windows.Forms.Button
    Friend WithEvents DialButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DialButtonEnt As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DialButton3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DialButtonA As System.Windows.Forms.Button
    Friend WithEvents DialButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DialButtonClr As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DialButton5 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DialButtonBkspc As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DialButton6 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DialButton0 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DialButton7 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DialButton9 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DialButton8 As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' Setting ProgressBar.Value outside the Minimum to Maximum range throws
    ''' ArgumentOutOfRangeException, so progress values from a read must be clamped or the range
    ''' must be set first.
    ''' </summary>
    Friend WithEvents ProgressBarMenuRead As System.Windows.Forms.ProgressBar
    Friend WithEvents PepLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaring the numbered panels in a given order, here with 5 before 4, has no effect on
    ''' layout, because display order comes from how they are added to their parent's Controls
    ''' collection.
    ''' </summary>
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel5 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel4 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel6 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonPanel7 As ComponentFactory.Krypton.Toolkit.KryptonPanel

#End Region

End Class
