Imports ComponentFactory.Krypton.Toolkit
Imports System.ComponentModel
Imports System.Math
Imports System.IO.Ports
Imports Microsoft.Office.Interop.Excel

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' WithEvents lets any handler with a Handles clause on these fields attach through the field
    ''' itself, so assigning a new control to a field moves those handlers to the new instance and
    ''' detaches them from the old one.
    ''' </summary>
    Friend WithEvents SignalProcessingGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' DspButton is declared right after SignalProcessingGroup, and it is the only button that
    ''' follows that group. Friend access means any code in the same assembly can reach it, not just
    ''' this form.
    ''' </summary>
    Friend WithEvents DspButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' GmtClockGroup is followed by the only two fields here that are neither Krypton nor progress
    ''' bars: a Label and a clock control.
    ''' </summary>
    Friend WithEvents GmtClockGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents CurrentDateLabel As System.Windows.Forms.Label
    ''' <summary>
    ''' AnalogClock1 takes its type from the AnalogClock namespace, so it comes from neither the
    ''' Krypton toolkit nor System.Windows.Forms.
    ''' </summary>
    Friend WithEvents AnalogClock1 As AnalogClock.AnalogClock
    Friend WithEvents QuitGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' OffButton, ViewLogButton, ExitButton2, ReleaseNotesButton, AboutButton2 and PdfButton all
    ''' follow QuitGroup. They are six separate fields, so each can carry its own Handles clauses.
    ''' </summary>
    Friend WithEvents OffButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ViewLogButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ExitButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ReleaseNotesButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents AboutButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents PdfButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' ShortcutMemoGroup has no button fields after it, unlike the other header groups here.
    ''' </summary>
    Friend WithEvents ShortcutMemoGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents EqualizerToEmailGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents EmailButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ContourToHrdGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ContourToHrdButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents EqualizerToHrdGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents HrdButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RxPresetToDiskGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' RxImportButton and RxExportButton are an import/export pair after RxPresetToDiskGroup.
    ''' ImportButton and ExportButton repeat that pattern under EqualizerToDiskGroup.
    ''' </summary>
    Friend WithEvents RxImportButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RxExportButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents EqualizerToDiskGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ImportButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ExportButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents RtxSettingGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' UploadButton and DownloadButton are followed by MenuProgressBar, the first of the three
    ''' progress bars.
    ''' </summary>
    Friend WithEvents UploadButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents DownloadButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' This bar and the other two progress bars are plain Windows Forms controls, unlike the
    ''' surrounding Krypton controls.
    ''' </summary>
    Friend WithEvents MenuProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents RtxMemoriesGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' MemWriteButton and MemReadButton pair with MemProgressBar, the bar declared right after
    ''' them.
    ''' </summary>
    Friend WithEvents MemWriteButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents MemReadButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents MemProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents RtxSnapshotGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' LoadSnapButton and SaveSnapButton pair with SnapshotProgressBar in the same way.
    ''' </summary>
    Friend WithEvents LoadSnapButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SaveSnapButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SnapshotProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents SkinGroup As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' Skin8, Skin1 and Skin7 are separate fields declared out of numeric order. Their declaration
    ''' order decides nothing here, and each button binds its own WithEvents handlers.
    ''' </summary>
    Friend WithEvents Skin8 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Skin1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Skin7 As ComponentFactory.Krypton.Toolkit.KryptonButton

#End Region

End Class
