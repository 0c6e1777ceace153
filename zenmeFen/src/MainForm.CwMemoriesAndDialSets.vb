' Handles the form's controls for exporting the settings grid and for driving the transceiver.
' Nearly every handler turns a button, selector or toggle state into a short text command written
' as one line to the RS232 serial port. The export handlers first copy DataGridView into a DataSet
' table, then write that table through Excel interop or as a semicolon-separated text file. The CW
' memory handlers share TimerCw: it is stopped while memories are written and restarted
' afterwards, and a message store click leaves it stopped until EndMemButton is clicked. Other
' handlers keep shared fields such as CwMemoryBank and MyPassBand in step with what was sent, and
' enable or hide dependent group boxes.
Option Strict On
Imports System.IO
Imports System.IO.Ports
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Math
Imports C2DPushGraph
Imports System.Threading
Imports System.Data
Imports App_Settings
Imports System.Data.OleDb
Imports System.Reflection.Assembly
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "MessageExportImport"
    '----------------------------------------------------------------------------------------
    'Set Variables
    '----------------------------------------------------------------------------------------
    Private Sub ExportToExcel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportToExcel.Click
        'check
        If DataGridView.Columns.Count = 0 Or DataGridView.Rows.Count = 0 Then Exit Sub
        '
        Dim i, j As Integer
        'get new table
        Dim ds As New DataSet
        ' The grid is staged in a DataSet table before anything is written to Excel, with one
        ' table column per grid column, named by its header text.
        ds.Tables.Add()
        'start column header
        For i = 0 To DataGridView.ColumnCount - 1
            ' Header texts become column names, so two grid columns with the same non-empty header
            ' text make Columns.Add throw a DuplicateNameException before Excel is started.
            ds.Tables(0).Columns.Add(DataGridView.Columns(i).HeaderText)
        Next    'next field
        'fill table
        Dim dr As DataRow
        ' Each grid row is copied cell by cell by position, so column j of the table receives cell
        ' j of that row.
        For i = 0 To DataGridView.RowCount - 1
            dr = ds.Tables(0).NewRow
            For j = 0 To DataGridView.Columns.Count - 1
                dr(j) = DataGridView.Rows(i).Cells(j).Value
            Next    'next field
            ds.Tables(0).Rows.Add(dr)
        Next    'next row

        'Storing header
        'Exporting to Excel
        Dim xlapp As Excel.ApplicationClass
        Dim xlWorkBook As Excel.Workbook
        Dim xlWorkSheet As Excel.Worksheet

        ' A new, hidden Excel instance is started with one new workbook; it becomes visible only
        ' after a successful save and is quit on cancel.
        xlapp = New Excel.ApplicationClass
        xlWorkBook = xlapp.Workbooks.Add()
        xlWorkSheet = CType(xlWorkBook.ActiveSheet, Excel.Worksheet)
        'fill table
        Dim dt As DataTable = ds.Tables(0)
        Dim dc As DataColumn
        Dim drr As DataRow
        Dim colIndex As Integer = 0
        Dim rowIndex As Integer = 0

        ' Excel cells are 1-based, so the headers fill row 1 starting at column 1.
        For Each dc In dt.Columns
            colIndex = colIndex + 1
            xlapp.Cells(1, colIndex) = dc.ColumnName
        Next

        For Each drr In dt.Rows
            rowIndex = rowIndex + 1
            colIndex = 0
            For Each dc In dt.Columns
                colIndex = colIndex + 1
                ' Data rows sit one row below the header row: the first table row (rowIndex 1)
                ' lands in sheet row 2 and the third in row 4.
                xlapp.Cells(rowIndex + 1, colIndex) = drr(dc.ColumnName)
            Next
        Next

        ' AutoFit runs after all cells are filled, so each column is sized to its widest header or
        ' value.
        xlWorkSheet.Columns.AutoFit()


        'displaying file
        'Exporting to Excel
        Dim savefile As System.Windows.Forms.SaveFileDialog = New SaveFileDialog
        savefile.Filter = "Excel file (*.xls)|*.xls|all files (*.*)|*.*"

        ' FilterIndex 1 selects the .xls filter, and DefaultExt with AddExtension appends .xls
        ' when the user types a name without an extension.
        savefile.FilterIndex = 1
        savefile.AddExtension = True
        savefile.DefaultExt = "xls"
        ' The suggested file name is built from CurrentRtx, e.g. a value "ABC" gives "ABC Menu
        ' Setting", which is saved as "ABC Menu Setting.xls".
        Dim strTitle As String = CurrentRtx & " Menu Setting"
        savefile.FileName = strTitle
        savefile.Title = "Save Menu Settings"
        savefile.RestoreDirectory = True
        If savefile.ShowDialog = DialogResult.OK Then
            ' Any existing file at the chosen path is deleted first so that SaveAs writes a fresh
            ' workbook there instead of meeting the old file.
            If System.IO.File.Exists(savefile.FileName) Then
                System.IO.File.Delete(savefile.FileName)
            End If
            xlWorkBook.SaveAs(savefile.FileName)
            ' The saved file is opened again in the same Excel instance, and the instance is made
            ' visible, leaving the user to close Excel.
            xlapp.Workbooks.Open(savefile.FileName)
            xlapp.Visible = True
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        Else
            ' Nothing is shown when the save is cancelled, so the hidden Excel is closed.
            xlapp.Quit()
        End If

    End Sub

    ''' <summary>
    ''' Exports the grid as a text file with one line per row and ';' between fields, using the same
    ''' grid-to-table copy as the Excel export.
    ''' </summary>
    Private Sub ExportToCsv_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportToCsv.Click
        'check
        If DataGridView.Columns.Count = 0 Or DataGridView.Rows.Count = 0 Then Exit Sub
        '
        Dim i, j As Integer
        'get new table
        Dim ds As New DataSet
        ' This is the same staging step as the Excel export, so duplicate header texts throw here
        ' as well.
        ds.Tables.Add()
        'start column header
        For i = 0 To DataGridView.ColumnCount - 1
            ds.Tables(0).Columns.Add(DataGridView.Columns(i).HeaderText)
        Next    'next field
        'fill table
        Dim dr As DataRow
        For i = 0 To DataGridView.RowCount - 1
            dr = ds.Tables(0).NewRow
            For j = 0 To DataGridView.Columns.Count - 1
                dr(j) = DataGridView.Rows(i).Cells(j).Value
            Next    'next field
            ds.Tables(0).Rows.Add(dr)
        Next    'next row

        'displaying file
        Dim savefile As System.Windows.Forms.SaveFileDialog
        savefile = New SaveFileDialog

        Dim strTitle As String
        Dim strFileName As String

        strTitle = CurrentRtx & " Menu Setting"
        savefile.Filter = "CSV file (*.csv)|*.csv|all files (*.*)|*.*"
        savefile.FilterIndex = 1
        savefile.AddExtension = True
        savefile.DefaultExt = "csv"
        savefile.FileName = strTitle
        savefile.Title = "Save Menu Settings"
        savefile.RestoreDirectory = True
        ' Cancelling the dialog writes nothing, and the staged table is discarded with the method.
        If savefile.ShowDialog() = System.Windows.Forms.DialogResult.OK Then


            strFileName = savefile.FileName

            ' The StreamWriter is created on the chosen path and replaces the content of any
            ' existing file there.
            Dim sw As StreamWriter = New StreamWriter(strFileName)

            Dim dc As DataColumn
            Dim drr As DataRow
            Dim colIndex As Integer
            Dim strCols As String

            For Each dc In ds.Tables(0).Columns
                ' colIndex is 0 only for the first field, so ';' is written before every field but
                ' the first: headers A, B and C give "A;B;C".
                If colIndex = 0 Then
                    colIndex = 1
                Else
                    sw.Write(";")
                End If
                sw.Write(dc.ColumnName.ToString)
            Next dc

            sw.Write(vbCrLf) 'finished with the headers, write a newline to file

            For Each drr In ds.Tables(0).Rows
                ' colIndex is reset for every row so that each line again starts without a leading
                ' separator.
                colIndex = 0
                For Each dc In ds.Tables(0).Columns
                    If colIndex = 0 Then
                        colIndex = 1
                    Else
                        sw.Write(";")
                    End If
                    strCols = drr(dc.ColumnName).ToString
                    ' Line breaks inside a cell value become " - " so each table row stays on a
                    ' single line of the file; "X" + CrLf + "Y" is written as "X - Y".
                    strCols = strCols.Replace(vbCrLf, " - ")
                    sw.Write(strCols)
                Next dc
                'finished with the columns in this rows.  write a newline to the file
                sw.Write(vbCrLf)
            Next drr
            ' Closing the writer flushes the buffered text to disk before the beep confirms the
            ' save.
            sw.Close()
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
        End If
    End Sub
#End Region

#Region "CW Memory storage"
    Private Sub CwMemModeSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CwMemModeSet.CheckedButtonChanged
        ' Index 0 turns on the memory, bank and send group boxes and turns off the keyer messages
        ' group and KeyerButton; index 1 does the reverse. Any other index changes only the
        ' recolouring below.
        Select Case CwMemModeSet.CheckedIndex
            Case 0
                KeyerMemoriesGroupBox.Enabled = True
                BankGroupBox.Enabled = True
                SendCwMemGroupBox.Enabled = True
                KeyerMessagesGroupBox.Enabled = False
                KeyerButton.Checked = False
            Case 1
                KeyerMemoriesGroupBox.Enabled = False
                BankGroupBox.Enabled = False
                SendCwMemGroupBox.Enabled = False
                KeyerMessagesGroupBox.Enabled = True
                KeyerButton.Checked = True
        End Select
        ' Border colours depend on the memory mode, so they are recomputed after every mode
        ' change.
        CwTypeAvailableMem()
    End Sub

    ''' <summary>
    ''' Stores all five text memories in the current bank. Each memory goes through the same steps:
    ''' its type command with "0", KM plus its number and text, a black border of width 1 on its
    ''' store button, and a copy into CwMemoryBank(CwBankInUse, n).
    ''' </summary>
    Private Sub CwStoreAllButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwStoreAllButton.Click
        'save cw memories
        TimerCw.Enabled = False
        ' TimerCw was stopped first, so its ticks do not run between these serial writes; it is
        ' enabled again only after the fifth memory.
        RS232.WriteLine(CatCwMem1Type & "0")
        'check for empty message
        If Len(CwMessage1.Text) = 0 Then
            ' An empty message is replaced by "}" and the box shows it, so KM1 never goes out
            ' without text and the bank stores "}" rather than an empty string.
            CwMessage1.Text = "}"
        End If
        RS232.WriteLine("KM1" & CwMessage1.Text)
        CwStoreButton1.StateCommon.Border.Color1 = Color.Black
        CwStoreButton1.StateCommon.Border.Width = 1
        ' The bank slot is indexed by the bank currently in use and the memory number, 1 to 5.
        CwMemoryBank(CwBankInUse, 1) = CwMessage1.Text

        RS232.WriteLine(CatCwMem2Type & "0")
        If Len(CwMessage2.Text) = 0 Then
            CwMessage2.Text = "}"
        End If
        RS232.WriteLine("KM2" & CwMessage2.Text)
        CwStoreButton2.StateCommon.Border.Color1 = Color.Black
        CwStoreButton2.StateCommon.Border.Width = 1
        CwMemoryBank(CwBankInUse, 2) = CwMessage2.Text

        RS232.WriteLine(CatCwMem3Type & "0")
        If Len(CwMessage3.Text) = 0 Then
            CwMessage3.Text = "}"
        End If
        RS232.WriteLine("KM3" & CwMessage3.Text)
        CwStoreButton3.StateCommon.Border.Color1 = Color.Black
        CwStoreButton3.StateCommon.Border.Width = 1
        CwMemoryBank(CwBankInUse, 3) = CwMessage3.Text

        RS232.WriteLine(CatCwMem4Type & "0")
        If Len(CwMessage4.Text) = 0 Then
            CwMessage4.Text = "}"
        End If
        RS232.WriteLine("KM4" & CwMessage4.Text)
        CwStoreButton4.StateCommon.Border.Color1 = Color.Black
        CwStoreButton4.StateCommon.Border.Width = 1
        CwMemoryBank(CwBankInUse, 4) = CwMessage4.Text

        RS232.WriteLine(CatCwMem5Type & "0")
        If Len(CwMessage5.Text) = 0 Then
            CwMessage5.Text = "}"
        End If
        RS232.WriteLine("KM5" & CwMessage5.Text)
        CwStoreButton5.StateCommon.Border.Color1 = Color.Black
        CwStoreButton5.StateCommon.Border.Width = 1
        CwMemoryBank(CwBankInUse, 5) = CwMessage5.Text

        ' Clearing the recall bank selection leaves no bank button checked after a store.
        RclCwBankSet.CheckedIndex = -1
        TimerCw.Enabled = True  'cw
    End Sub


    ''' <summary>
    ''' Recolours the five type buttons. With TextMemModeButton checked, a button labelled "MemN
    ''' Type1" gets a red border and a Type2 button a black one; otherwise the colours swap, so
    ''' "Mem3 Type2" turns red. Both the OverrideDefault and StateCommon border colours are set to
    ''' the same value.
    ''' </summary>
    Public Sub CwTypeAvailableMem()
        Dim n, p As Color
        If TextMemModeButton.Checked Then
            n = Color.Red
            p = Color.Black
        Else
            n = Color.Black
            p = Color.Red
        End If

        ' The match is on the exact label text, so any other text, including an altered label, is
        ' coloured as Type2.
        If CwTypeMem1.Text = "Mem1 Type1" Then
            CwTypeMem1.OverrideDefault.Border.Color1 = n
            CwTypeMem1.StateCommon.Border.Color1 = n
        Else
            CwTypeMem1.OverrideDefault.Border.Color1 = p
            CwTypeMem1.StateCommon.Border.Color1 = p
        End If
        If CwTypeMem2.Text = "Mem2 Type1" Then
            CwTypeMem2.OverrideDefault.Border.Color1 = n
            CwTypeMem2.StateCommon.Border.Color1 = n
        Else
            CwTypeMem2.OverrideDefault.Border.Color1 = p
            CwTypeMem2.StateCommon.Border.Color1 = p
        End If

        If CwTypeMem3.Text = "Mem3 Type1" Then
            CwTypeMem3.OverrideDefault.Border.Color1 = n
            CwTypeMem3.StateCommon.Border.Color1 = n
        Else
            CwTypeMem3.OverrideDefault.Border.Color1 = p
            CwTypeMem3.StateCommon.Border.Color1 = p
        End If

        If CwTypeMem4.Text = "Mem4 Type1" Then
            CwTypeMem4.OverrideDefault.Border.Color1 = n
            CwTypeMem4.StateCommon.Border.Color1 = n
        Else
            CwTypeMem4.OverrideDefault.Border.Color1 = p
            CwTypeMem4.StateCommon.Border.Color1 = p
        End If

        If CwTypeMem5.Text = "Mem5 Type1" Then
            CwTypeMem5.OverrideDefault.Border.Color1 = n
            CwTypeMem5.StateCommon.Border.Color1 = n
        Else
            CwTypeMem5.OverrideDefault.Border.Color1 = p
            CwTypeMem5.StateCommon.Border.Color1 = p
        End If
    End Sub
    '
    Public Sub SwitchOffCwMsgStoreButtons()
        ' The four message store buttons are disabled together, so only one store sequence runs
        ' until EndMemButton_Click re-enables them.
        CwMsgStoreButton1.Enabled = False
        CwMsgStoreButton2.Enabled = False
        CwMsgStoreButton3.Enabled = False
        CwMsgStoreButton4.Enabled = False
    End Sub
    '
    Public Sub SwitchOnCwMsgStoreButtons()
        CwMsgStoreButton1.Enabled = True
        CwMsgStoreButton2.Enabled = True
        CwMsgStoreButton3.Enabled = True
        CwMsgStoreButton4.Enabled = True
    End Sub
    '
    Private Sub CwMsgStoreButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwMsgStoreButton1.Click
        TimerCw.Enabled = False
        ' Starts recording message 1: the memory type is set with "1", and FK5 is sent before FK1
        ' so that a measure in progress ends before the new one starts. TimerCw stays off until
        ' EndMemButton_Click. Buttons 2 to 4 repeat this with FK2 to FK4.
        RS232.WriteLine(CatCwMem1Type & "1")
        RS232.WriteLine("FK5")   'end measure
        RS232.WriteLine("FK1")   'start measure
        SwitchOffCwMsgStoreButtons()
        ' EndMemButton is the only way out of this state: it re-enables the store buttons, sends
        ' FK5 and restarts TimerCw.
        EndMemButton.Enabled = True
    End Sub

    Private Sub CwMsgStoreButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwMsgStoreButton2.Click
        TimerCw.Enabled = False
        RS232.WriteLine(CatCwMem2Type & "1")
        RS232.WriteLine("FK5")   'end measure
        RS232.WriteLine("FK2")   'start measure
        SwitchOffCwMsgStoreButtons()
        EndMemButton.Enabled = True
    End Sub

    Private Sub CwMsgStoreButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwMsgStoreButton3.Click
        TimerCw.Enabled = False
        RS232.WriteLine(CatCwMem3Type & "1")
        RS232.WriteLine("FK5")   'end measure
        RS232.WriteLine("FK3")   'start measure
        SwitchOffCwMsgStoreButtons()
        EndMemButton.Enabled = True
    End Sub

    Private Sub CwMsgStoreButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CwMsgStoreButton4.Click
        TimerCw.Enabled = False
        RS232.WriteLine(CatCwMem4Type & "1")
        RS232.WriteLine("FK5")   'end measure
        RS232.WriteLine("FK4")   'start measure
        SwitchOffCwMsgStoreButtons()
        EndMemButton.Enabled = True
    End Sub

    Private Sub CwMsgPlayButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwMsgPlayButton1.Click
        ' Message play buttons 1 to 5 send KY1 to KY5.
        RS232.WriteLine("KY1")
    End Sub

    Private Sub CwMsgPlayButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwMsgPlayButton2.Click
        RS232.WriteLine("KY2")
    End Sub

    Private Sub CwMsgPlayButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwMsgPlayButton3.Click
        RS232.WriteLine("KY3")
    End Sub

    Private Sub CwMsgPlayButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwMsgPlayButton4.Click
        RS232.WriteLine("KY4")
    End Sub

    Private Sub CwMsgPlayButton5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwMsgPlayButton5.Click
        RS232.WriteLine("KY5")
    End Sub

    Private Sub EndMemButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EndMemButton.Click
        ' Undoes a message store click: the end button is disabled, the four store buttons return,
        ' FK5 closes the measure, and TimerCw is restarted last.
        EndMemButton.Enabled = False
        SwitchOnCwMsgStoreButtons()
        RS232.WriteLine("FK5")   'end measure
        TimerCw.Enabled = True  'cw
    End Sub
    Private Sub CwPlayButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwPlayButton1.Click
        ' Memory play buttons 1 to 5 send KY6, KY7, KY8, KY9 and KYA.
        RS232.WriteLine("KY6")
    End Sub

    Private Sub CwPlayButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwPlayButton2.Click
        RS232.WriteLine("KY7")
    End Sub

    Private Sub CwPlayButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwPlayButton3.Click
        RS232.WriteLine("KY8")
    End Sub

    Private Sub CwPlayButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwPlayButton4.Click
        RS232.WriteLine("KY9")
    End Sub

    Private Sub CwPlayButton5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwPlayButton5.Click
        RS232.WriteLine("KYA")
    End Sub

    Private Sub CwTypeMem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwTypeMem1.Click
        ' Each click flips the label between Type1 and Type2 and sends the matching "1" or "0"
        ' after the memory's type command, so the label text is what CwTypeAvailableMem later
        ' reads as the type.
        If CwTypeMem1.Text = "Mem1 Type1" Then
            CwTypeMem1.Text = "Mem1 Type2"
            RS232.WriteLine(CatCwMem1Type & "1")   'cw type char. set as type 2 char key memory
        Else
            CwTypeMem1.Text = "Mem1 Type1"
            RS232.WriteLine(CatCwMem1Type & "0")  'cw type char. set as type 1 char key memory
        End If
        ' Recolouring after the label change keeps the border in step with the new type.
        CwTypeAvailableMem()
    End Sub

    Private Sub CwTypeMem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwTypeMem2.Click
        If CwTypeMem2.Text = "Mem2 Type1" Then
            CwTypeMem2.Text = "Mem2 Type2"
            RS232.WriteLine(CatCwMem2Type & "1")   'cw type char. set as type 2 char key memory
        Else
            CwTypeMem2.Text = "Mem2 Type1"
            RS232.WriteLine(CatCwMem2Type & "0")  'cw type char. set as type 1 char key memory
        End If
        CwTypeAvailableMem()
    End Sub

    Private Sub CwTypeMem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwTypeMem3.Click
        If CwTypeMem3.Text = "Mem3 Type1" Then
            CwTypeMem3.Text = "Mem3 Type2"
            RS232.WriteLine(CatCwMem3Type & "1")   'cw type char. set as type 2 char key memory
        Else
            CwTypeMem3.Text = "Mem3 Type1"
            RS232.WriteLine(CatCwMem3Type & "0")  'cw type char. set as type 1 char key memory
        End If
        CwTypeAvailableMem()
    End Sub

    Private Sub CwTypeMem4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwTypeMem4.Click
        If CwTypeMem4.Text = "Mem4 Type1" Then
            CwTypeMem4.Text = "Mem4 Type2"
            RS232.WriteLine(CatCwMem4Type & "1")   'cw type char. set as type 2 char key memory
        Else
            CwTypeMem4.Text = "Mem4 Type1"
            RS232.WriteLine(CatCwMem4Type & "0")  'cw type char. set as type 1 char key memory
        End If
        CwTypeAvailableMem()
    End Sub

    Private Sub CwTypeMem5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CwTypeMem5.Click
        If CwTypeMem5.Text = "Mem5 Type1" Then
            CwTypeMem5.Text = "Mem5 Type2"
            RS232.WriteLine(CatCwMem5Type & "1")   'cw type char. set as type 2 char key memory
        Else
            CwTypeMem5.Text = "Mem5 Type1"
            RS232.WriteLine(CatCwMem5Type & "0")  'cw type char. set as type 1 char key memory
        End If
        CwTypeAvailableMem()
    End Sub
#End Region

#Region "Repeat Voice keyer"
    Private Sub BKINRadioButton_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BKINRadioButton.CheckedChanged
        ' The checked state of BKINRadioButton is copied to BreakInButton both when it is set and
        ' when it is cleared.
        Select Case BKINRadioButton.Checked
            Case False
                BreakInButton.Checked = False
            Case True
                BreakInButton.Checked = True
        End Select
    End Sub
    Private Sub RepeatVoiceKeyerButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RepeatVoiceKeyerButton.Click
        Select Case RepeatVoiceKeyerButton.Checked
            ' Turning repeat off unlocks the delay and the selector, clears the progress bar and
            ' re-enables the five voice memory buttons; AbortRepeatButton is not hidden here.
            Case False
                VoiceDelay.Enabled = True
                VoiceSelector.Enabled = True
                VoiceProgressBar.Value = 0
                'dvrmem
                DvMem1Button.Enabled = True
                DvMem2Button.Enabled = True
                DvMem3Button.Enabled = True
                DvMem4Button.Enabled = True
                DvMem5Button.Enabled = True
            Case True   'clicked
                ' Starting repeat locks the five voice memory buttons and sends PB0 followed by
                ' the selector value (a value of 3 gives "PB03"). It then locks the delay and the
                ' selector so neither can change while repeating.
                AbortRepeatButton.Visible = True
                'dvrmem
                DvMem1Button.Enabled = False
                DvMem2Button.Enabled = False
                DvMem3Button.Enabled = False
                DvMem4Button.Enabled = False
                DvMem5Button.Enabled = False
                'send rtx
                RS232.WriteLine("PB0" & CStr(VoiceSelector.Value))
                VoiceDelay.Enabled = False
                VoiceSelector.Enabled = False
                ' The progress bar's range becomes 0 to the delay value; CType rounds a fractional
                ' delay to the nearest whole number.
                VoiceProgressBar.Maximum = CType(VoiceDelay.Value, Integer)
                ' The UI thread is paused for 500 ms after PB0 is sent and before the repeat timer
                ' starts, so the form does not respond for that half second.
                System.Threading.Thread.Sleep(500)
                TimerVoiceRepeat.Interval = 1000
                TimerVoiceRepeat.Enabled = True
        End Select
    End Sub
#End Region

#Region "Band Width"
    Private Sub BandWidthSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BandWidthSet.CheckedButtonChanged
        ' Selector positions map to passband codes in reverse for 0 to 4 and directly for 5.
        ' Position 1 (150 Hz) sends CatPassBnd & "3" and sets MyPassBand to 3, while position 4
        ' (50 Hz) sends "0". MyPassBand is updated before PlotMyGraph in every case, and any other
        ' index sends nothing.
        Select Case BandWidthSet.CheckedIndex
            Case 4    '50 Hz
                RS232.WriteLine(CatPassBnd & "0")  'send rtx
                MyPassBand = 0
                PlotMyGraph()
            Case 3    '80 HZ
                RS232.WriteLine(CatPassBnd & "1")  'send rtx
                MyPassBand = 1
                PlotMyGraph()
            Case 2    '100 Hz
                RS232.WriteLine(CatPassBnd & "2")  'send rtx
                MyPassBand = 2
                PlotMyGraph()
            Case 1    '150 Hz
                RS232.WriteLine(CatPassBnd & "3")  'send rtx
                MyPassBand = 3
                PlotMyGraph()
            Case 0    '200 Hz
                RS232.WriteLine(CatPassBnd & "4")  'send rtx
                MyPassBand = 4
                PlotMyGraph()
            Case 5    '500 Hz
                RS232.WriteLine(CatPassBnd & "5")  'send rtx
                MyPassBand = 5
                PlotMyGraph()
        End Select
    End Sub

#End Region

#Region "Fast Slow VFO"
    Private Sub FastButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles FastButton.CheckedChanged
        ' The button text follows the state, showing SLOW with FS0 and FAST with FS1.
        Select Case FastButton.Checked
            Case False  'slow
                RS232.WriteLine("FS0")
                FastButton.Text = "SLOW"
            Case True   'fast
                RS232.WriteLine("FS1")
                FastButton.Text = "FAST"
        End Select
    End Sub
#End Region

#Region "Lock"
    Private Sub LockButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles LockButton.CheckedChanged
        ' LK1 is sent when the button becomes checked and LK0 when it is cleared.
        Select Case LockButton.Checked
            Case False  'not lock
                RS232.WriteLine("LK0")
            Case True   'lock
                RS232.WriteLine("LK1")
        End Select
    End Sub
#End Region

#Region "Transceiver Mode"
    Private Sub RtxModeSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RtxModeSet.CheckedButtonChanged
        ' Each case sends only if its own button has focus, so a CheckedIndex change made from
        ' code while focus is elsewhere sends no mode command. LSB sends MD01, USB MD02, AM MD05
        ' and FM MD04.
        Select Case RtxModeSet.CheckedIndex
            Case 0
                If LSBbutton.Focused Then
                    RS232.WriteLine("MD01")
                End If
            Case 1
                If USBbutton.Focused Then
                    RS232.WriteLine("MD02")
                End If
            Case 2
                If Cw1Button.Focused Then
                    ' For the first CW button, CwBfoSet position 0 sends MD03 and position 1 sends
                    ' MD07; the second CW button pairs them the opposite way.
                    Select Case CwBfoSet.CheckedIndex
                        Case 0        'cw
                            RS232.WriteLine("MD03")
                        Case 1    'cwr
                            RS232.WriteLine("MD07")
                    End Select
                End If
            Case 3
                If Cw2Button.Focused Then
                    RS232.WriteLine("MD07")
                    Select Case CwBfoSet.CheckedIndex
                        Case 0        'cw
                            RS232.WriteLine("MD07")
                        Case 1    'cwr
                            RS232.WriteLine("MD03")
                    End Select
                End If
            Case 4
                If AmButton.Focused Then
                    RS232.WriteLine("MD05")
                End If
            Case 5
                If FmButton.Focused Then
                    RS232.WriteLine("MD04")
                End If
            Case 6
                ' Each RTTY and packet button sends its own fixed mode code, and nothing else
                ' changes here.
                If RttylButton.Focused Then
                    RS232.WriteLine("MD06")    'rtty-lsb
                End If
            Case 7
                If RttyuButton.Focused Then
                    RS232.WriteLine("MD09")    'rtty-usb
                End If
            Case 8
                If PktuButton.Focused Then
                    RS232.WriteLine("MD0C")    'pkt
                End If
            Case 9
                If PktlButton.Focused Then
                    RS232.WriteLine("MD08")    'pkt
                End If
            Case 10
                If PktfButton.Focused Then
                    RS232.WriteLine("MD0A")    'pkt
                End If
            Case 11
                If FmnButton.Focused Then
                    RS232.WriteLine("MD0B")    'pkt
                End If
        End Select
    End Sub
#End Region

#Region "RX/TX VFO & CLAR"
    Private Sub TxVfoSet_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxVfoSet.CheckedButtonChanged
        ' Position 0 selects VFO A for transmit with FT2, and position 1 selects VFO B with FT3.
        Select Case TxVfoSet.CheckedIndex
            Case 0
                RS232.WriteLine("FT2")    'set tx into vfo A
            Case 1
                RS232.WriteLine("FT3")    'set tx into vfo B
        End Select
    End Sub
    Private Sub VfoARxButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles VfoARxButton.CheckedChanged
        ' The two receive buttons map to four codes: A only gives FR0, A and B give FR2, neither
        ' gives FR1, and B only gives FR3. VfoBRxButton_CheckedChanged applies the same table, so
        ' whichever button changes, the command reflects both states.
        If VfoARxButton.Checked Then
            If VfoBRxButton.Checked = False Then
                RS232.WriteLine("FR0")    'tx and rx vfoa only
            Else
                RS232.WriteLine("FR2")    'rx only a and b
            End If
        Else
            If VfoBRxButton.Checked = False Then
                RS232.WriteLine("FR1")
            Else
                RS232.WriteLine("FR3")
            End If
        End If
    End Sub

    Private Sub VfoBRxButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles VfoBRxButton.CheckedChanged
        ' This is the same table as for VfoARxButton, read from the B side: checking B while A is
        ' cleared sends FR3.
        If VfoBRxButton.Checked Then
            If VfoARxButton.Checked = False Then
                RS232.WriteLine("FR3")
            Else
                RS232.WriteLine("FR2")    'rx only a and b
            End If
        Else
            If VfoARxButton.Checked = False Then
                RS232.WriteLine("FR1")
            Else
                RS232.WriteLine("FR0")    'tx and rx vfoa only
            End If
        End If
    End Sub

    Private Sub TxClarButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxClarButton.CheckedChanged
        ' XT1 and XT0 follow the TX clarifier toggle, as RT1 and RT0 follow the RX one below.
        Select Case TxClarButton.Checked
            Case False
                RS232.WriteLine("XT0")
            Case True
                RS232.WriteLine("XT1")
        End Select
    End Sub

    Private Sub RxClarButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RxClarButton.CheckedChanged
        Select Case RxClarButton.Checked
            Case False
                RS232.WriteLine("RT0")
            Case True
                RS232.WriteLine("RT1")
        End Select
    End Sub
#End Region

#Region "a US 60m Operation"
    Private Sub SixtyEnableButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SixtyEnableButton.CheckedChanged
        ' Turning off disables the channel fields and calls RestoreVFOA. Turning on enables them
        ' and calls BackupVFOA before any command is sent, then sends MD02 (the code the USB mode
        ' button sends) and FA followed by the selected channel's CatFreq.
        If Not SixtyEnableButton.Checked Then
            SixtyFreqTextBox.Enabled = False
            SixtyDescriptionTextBox.Enabled = False
            RestoreVFOA()
        Else
            SixtyFreqTextBox.Enabled = True
            SixtyDescriptionTextBox.Enabled = True
            BackupVFOA()
            RS232.WriteLine("MD02")
            ' SixtyChannel is indexed directly by the up-down value, so the up-down range must
            ' stay within the array's bounds.
            RS232.WriteLine("FA" & SixtyChannel(CInt(SixtyNumericUpDown.Value)).CatFreq)
        End If
    End Sub

    Private Sub SixtyNumericUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SixtyNumericUpDown.ValueChanged
        ' The frequency and description boxes are refreshed on every change, but commands go out
        ' only while 60 m operation is enabled.
        SixtyFreqTextBox.Text = SixtyChannel(CInt(SixtyNumericUpDown.Value)).Frequency
        SixtyDescriptionTextBox.Text = SixtyChannel(CInt(SixtyNumericUpDown.Value)).Description
        If SixtyEnableButton.Checked Then
            RS232.WriteLine("MD02")
            RS232.WriteLine("FA" & SixtyChannel(CInt(SixtyNumericUpDown.Value)).CatFreq)
        End If
    End Sub

#End Region

#Region "Analog Meter Ctrl"
    Private Sub AnalogMeterEnableButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AnalogMeterEnableButton.CheckedChanged
        ' Enabling shows the instrument, type and peak hold groups. PeakMsGroupBox is shown only
        ' when MeterTypeButton2 and HoldRadioButton are both checked; otherwise it keeps its
        ' current visibility.
        If AnalogMeterEnableButton.Checked Then
            AnalogInstrumentGroupBox.Visible = True
            AnalogTypeGroupBox.Visible = True
            PeakHoldGroupBox.Visible = True
            If MeterTypeButton2.Checked = True And HoldRadioButton.Checked = True Then PeakMsGroupBox.Visible = True
        Else
            ' Disabling hides all four groups and zeroes both meters, AnalogMeter1 through Value
            ' and AnalogMeter2 through Level.
            AnalogInstrumentGroupBox.Visible = False
            AnalogTypeGroupBox.Visible = False
            PeakHoldGroupBox.Visible = False
            PeakMsGroupBox.Visible = False
            AnalogMeter1.Value = 0
            AnalogMeter2.Level = 0
        End If
    End Sub


    Private Sub GraphicsMeterEnableButton_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GraphicsMeterEnableButton.CheckedChanged
        ' The three group boxes are enabled and disabled together with the graphics meter toggle.
        If GraphicsMeterEnableButton.Checked Then
            ApparenceGroupBox.Enabled = True
            ZoomGroupBox.Enabled = True
            TimeBaseGroupBox.Enabled = True
        Else
            ApparenceGroupBox.Enabled = False
            ZoomGroupBox.Enabled = False
            TimeBaseGroupBox.Enabled = False
        End If
    End Sub
#End Region

End Class
