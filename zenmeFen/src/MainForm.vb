' Part of the main window class, built on the Krypton toolkit form. It releases the form's
' container of components when the form is disposed, and it declares the controls, timers and
' background workers used on the window. These include a tab control with transmit, receive, CW,
' utility, general and digital-settings pages, three ZedGraph charts, and labels that show
' equaliser and contour frequency, gain and Q values.
#Region "Imports"
Option Strict On
Imports System.Globalization.CultureInfo
Imports System.Math
Imports System.Threading
Imports System.IO.Ports
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Drawing.Drawing2D


#End Region 'Imports

#Region "MainForm"

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' The debugger attribute makes the debugger step over this method, so breakpoints inside it
    ''' are not hit while stepping through user code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class still releases the window handle even if disposing
        ' the component container throws.
        Try
            ' When disposing is False, the call comes from the finalizer, and other managed
            ' objects may already be finalised, so the container is touched only on an explicit
            ' Dispose and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

#Region "Create Components"
 
    ''' <summary>
    ''' Because the field is declared WithEvents, handlers that use Handles clauses follow whatever
    ''' object is assigned to it. Assigning a new control detaches the old one's handlers and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents ChangeRtxButton As System.Windows.Forms.Button
    Friend WithEvents FT950Picture As System.Windows.Forms.PictureBox
    Friend WithEvents MicEqTitleLabel As System.Windows.Forms.Label
    Friend WithEvents HandShakePanel As System.Windows.Forms.Panel
    Friend WithEvents RtsDtrPanel As System.Windows.Forms.Panel
    Friend WithEvents ZenmeFenVersionLabel As System.Windows.Forms.Label
    Friend WithEvents FT2000Picture As System.Windows.Forms.PictureBox
    Friend WithEvents FT2000DPicture As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can update the labels
    ''' and progress bars directly, but a slow handler stalls the window.
    ''' </summary>
    Friend WithEvents TimerRx As System.Windows.Forms.Timer
    Friend WithEvents TimerVoiceRepeat As System.Windows.Forms.Timer
    Friend WithEvents TimerMeters As System.Windows.Forms.Timer
    ''' <summary>
    ''' A BackgroundWorker runs DoWork on a thread-pool thread. Controls must be updated only from
    ''' ProgressChanged or RunWorkerCompleted, which are raised back on the thread that started the
    ''' worker.
    ''' </summary>
    Friend WithEvents BKG_bandscan As System.ComponentModel.BackgroundWorker
    Friend WithEvents BKG_swr As System.ComponentModel.BackgroundWorker
    Friend WithEvents BKG_fmscan As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents A_TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TxTabPage As System.Windows.Forms.TabPage
    ''' <summary>
    ''' EqGraph, BwGraph and ContGraph are ZedGraph controls. After their curves change, they need
    ''' AxisChange and Invalidate or Refresh before the new data is drawn.
    ''' </summary>
    Friend WithEvents EqGraph As ZedGraph.ZedGraphControl
    Friend WithEvents LabelQhigh As System.Windows.Forms.Label
    Friend WithEvents LabelQmid As System.Windows.Forms.Label
    Friend WithEvents LabelQlow As System.Windows.Forms.Label
    Friend WithEvents LabelGainHigh As System.Windows.Forms.Label
    Friend WithEvents LabelGainMid As System.Windows.Forms.Label
    Friend WithEvents LabelGainLow As System.Windows.Forms.Label
    Friend WithEvents LabelFreqHigh As System.Windows.Forms.Label
    Friend WithEvents LabelFreqMid As System.Windows.Forms.Label
    Friend WithEvents LabelFreqLow As System.Windows.Forms.Label
    Friend WithEvents DisplayHighQ As System.Windows.Forms.Label
    Friend WithEvents DisplayMidQ As System.Windows.Forms.Label
    Friend WithEvents DisplayLowQ As System.Windows.Forms.Label
    Friend WithEvents DisplayHighGain As System.Windows.Forms.Label
    Friend WithEvents DisplayMidGain As System.Windows.Forms.Label
    Friend WithEvents DisplayLowGain As System.Windows.Forms.Label
    Friend WithEvents DisplayHighFreq As System.Windows.Forms.Label
    Friend WithEvents DisplayMidFreq As System.Windows.Forms.Label
    Friend WithEvents DisplayLowFreq As System.Windows.Forms.Label
    Friend WithEvents RxTabPage As System.Windows.Forms.TabPage
    Friend WithEvents IFshiftValueLabel As System.Windows.Forms.Label
    Friend WithEvents IFshiftLbl As System.Windows.Forms.Label
    Friend WithEvents IFwidthValueLabel As System.Windows.Forms.Label
    Friend WithEvents IFwidthLbl As System.Windows.Forms.Label
    Friend WithEvents BwGraph As ZedGraph.ZedGraphControl
    Friend WithEvents ContGraph As ZedGraph.ZedGraphControl
    Friend WithEvents DisplayContourFreq As System.Windows.Forms.Label
    Friend WithEvents LabelFreqContour As System.Windows.Forms.Label
    Friend WithEvents DisplayContourGain As System.Windows.Forms.Label
    Friend WithEvents LabelGainContour As System.Windows.Forms.Label
    Friend WithEvents DisplayContourQ As System.Windows.Forms.Label
    Friend WithEvents LabelQContour As System.Windows.Forms.Label
    Friend WithEvents VoiceProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents RfLabel As System.Windows.Forms.Label
    Friend WithEvents VrfProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents CwTabPage As System.Windows.Forms.TabPage
    Friend WithEvents UtilityTabPage As System.Windows.Forms.TabPage
    Friend WithEvents GeneralTabPage As System.Windows.Forms.TabPage
    Friend WithEvents DigSetTabPage As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox28 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio buttons that share one parent container are mutually exclusive, so checking one of the
    ''' four RTTY shift buttons clears the others in that container.
    ''' </summary>
    Friend WithEvents RttyShiftRadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RttyShiftRadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RttyShiftRadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RttyShiftRadioButton1 As System.Windows.Forms.RadioButton

#End Region 'Create Components
End Class

#End Region 'MainForm
