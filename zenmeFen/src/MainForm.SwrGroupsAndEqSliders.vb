' Holds the controls MainForm uses for its SWR graph tab, equalizer sliders, VFO text displays,
' analog meters and timers, as one part of the partial MainForm class styled as a KryptonForm.
' Every field is declared WithEvents, so a MainForm method whose Handles clause names the field
' receives that control's events, and assigning a different object to the field moves those
' handlers to it. Each field is Nothing until a control is assigned to it.
Imports zenmeFen.Common
Imports zenmeFen.Common.StringFunctions
Imports System.Threading
Imports ZedGraph
Imports System.Drawing
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region " Variables & Constants "

    ''' <summary>
    ''' Friend access lets any code in this assembly reach these controls, not only MainForm.
    ''' </summary>
    Friend WithEvents FmLabel4 As System.Windows.Forms.Label
    Friend WithEvents FmLabel3 As System.Windows.Forms.Label
    Friend WithEvents FmLabel2 As System.Windows.Forms.Label
    Friend WithEvents FmLabel1 As System.Windows.Forms.Label
    Friend WithEvents ToneListBox As System.Windows.Forms.ListBox
    Friend WithEvents SwrTabPage As System.Windows.Forms.TabPage
    Friend WithEvents SwrBandLabel As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ZedGraph control draws its curves through its GraphPane; the ZedGraph import lets this
    ''' file name those types unqualified.
    ''' </summary>
    Friend WithEvents SwrGraphControl As ZedGraph.ZedGraphControl
    Friend WithEvents DialTabPage As System.Windows.Forms.TabPage
    Friend WithEvents DialFreqMaskedTextBox As System.Windows.Forms.MaskedTextBox
    Friend WithEvents MainVfoDisplay As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can update these
    ''' controls without Invoke.
    ''' </summary>
    Friend WithEvents TimerDial As System.Windows.Forms.Timer
    Friend WithEvents SubVfoDisplay As System.Windows.Forms.RichTextBox
    Friend WithEvents TimerClock As System.Windows.Forms.Timer
    Friend WithEvents LogRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents InitGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ConnectProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents MainVfoDisplay3 As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' VuMeter controls come from VU_MeterLibrary; each meter field here is a separate instance.
    ''' </summary>
    Friend WithEvents AnalogMeter2 As VU_MeterLibrary.VuMeter
    Friend WithEvents MainVfoDisplay2 As System.Windows.Forms.RichTextBox
    Friend WithEvents DialSmeter As VU_MeterLibrary.VuMeter
    Friend WithEvents TxMeter As VU_MeterLibrary.VuMeter
    Friend WithEvents MainVfoDisplay4 As System.Windows.Forms.RichTextBox
    Friend WithEvents TimerTx As System.Windows.Forms.Timer
    Friend WithEvents RxSmeter As VU_MeterLibrary.VuMeter
    ''' <summary>
    ''' MACTrackBar sliders from XComponent, separate from the equalizer sliders below.
    ''' </summary>
    Friend WithEvents TuningTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents TuneTrackBar As XComponent.SliderBar.MACTrackBar
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button3 As System.Windows.Forms.Button
    ''' <summary>
    ''' A KryptonManager sets the palette that Krypton controls on the form draw with.
    ''' </summary>
    Friend WithEvents KryptonManager1 As KryptonManager
    ''' <summary>
    ''' Nine sliders named as low, mid and high sets of frequency, Q and gain.
    ''' </summary>
    Friend WithEvents TrackBarFreqLow As XComponent.SliderBar.MACTrackBar
    Friend WithEvents TrackBarQlow As XComponent.SliderBar.MACTrackBar
    Friend WithEvents TrackBarGainLow As XComponent.SliderBar.MACTrackBar
    Friend WithEvents TrackBarQmid As XComponent.SliderBar.MACTrackBar
    Friend WithEvents TrackBarGainMid As XComponent.SliderBar.MACTrackBar
    Friend WithEvents TrackBarFreqMid As XComponent.SliderBar.MACTrackBar
    Friend WithEvents TrackBarQhigh As XComponent.SliderBar.MACTrackBar
    Friend WithEvents TrackBarGainHigh As XComponent.SliderBar.MACTrackBar
    Friend WithEvents TrackBarFreqHigh As XComponent.SliderBar.MACTrackBar
    Friend WithEvents EQGraphGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' A button spec shown in a Krypton header group's header; WithEvents lets a handler bind to
    ''' its Click.
    ''' </summary>
    Friend WithEvents Help As ButtonSpecHeaderGroup
    ''' <summary>
    ''' Private, unlike the other fields, so only MainForm's own code can reach this group.
    ''' </summary>
    Private WithEvents EqualizerGroup As KryptonHeaderGroup
    Friend WithEvents FT9000Picture As PictureBox
    Friend WithEvents KrypTabSwr As KryptonPanel
    ''' <summary>
    ''' Krypton header groups that frame the SWR tab's graph and option panels.
    ''' </summary>
    Friend WithEvents SwrGraphGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents TraceAGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents TraceBGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SwrAtuGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SwrTxModeGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SwrPowerGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SwrBandsGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SwrGotoGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SwrFreqGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents StartSwrGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents SwrSpeedGroupBox As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KrypTabUtility As KryptonPanel
#End Region

#Region " Form Routines "

#End Region

End Class
