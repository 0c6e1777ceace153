' Uploads the transmit equalizer settings as a URL-encoded form post to a web server. The values
' come either from a live read of the radio or from a stored memory slot. Both paths draw on the
' shared Memory array: row 0 serves as scratch space for the live read, and otherwise the row
' chosen in FormMemory is used. Both paths also query the shared RS232 port for the transmit
' bandpass setting. While the blocking upload runs, the group heading, a status label and the
' group's enabled state are changed, then put back afterwards. Two separate helpers fetch a page's
' raw text and parse its HTML tables into a DataSet, and a click handler on the settings grid
' loads a chosen setting and sends it.
Option Explicit On
Imports System ' standard .NET namespace
Imports System.IO 'File access methods
Imports System.IO.Ports 'Serial Port access methods
Imports System.Net 'Namespace holding the interfaces and classes for TCP and UDP
Imports System.Net.Dns 'Domain Naming System 
Imports System.Text 'Namespace holding the definitions of character encodings at the bit level
Imports System.Text.RegularExpressions
Imports System.Windows.Forms 'Namespace holding the forms components
Imports System.Drawing 'Namespace holding the icon extraction class 
Imports System.Diagnostics.Process 'Namespace holding the Process.Start method to launch other Programs
Imports Microsoft 'DotNet namespace
Imports Microsoft.Win32 'This namespace contains two classes for registry handling: Registry and RegistryKey.
Imports Microsoft.VisualBasic 'VisualBasic library holding basic utilities
Imports XComponent.SliderBar
Imports XComponent.Common
Imports ZedGraph
Imports VU_MeterLibrary
Imports ZedGraph.ZedGraphControl 'Namespace holding the definitions for a ZedGraph
Imports C2DPushGraph
Imports NGridDrawer
Imports C2SpectralDrawer
Imports ComponentFactory.Krypton.Toolkit
Imports System.Text.RegularExpressions.Regex 'Regular Expressions class
Imports System.Data.OleDb 'Namespace holding the OLEDatabase components   
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D 'Namespace holding part of the Drawing components
Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'FT-1000MPMKVfield Specific Constants

    'Array holding the various radio memory parameters

    Private Sub WebExportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebExportButton.Click
        Dim CallsignData As String = FormCallsign.Text
        Dim MicFR1 As String
        Dim MicLV1 As String
        Dim MicBW1 As String
        Dim MicFR2 As String
        Dim MicLV2 As String
        Dim MicBW2 As String
        Dim MicFR3 As String
        Dim MicLV3 As String
        Dim MicBW3 As String
        Dim MicPFR1 As String
        Dim MicPLV1 As String
        Dim MicPBW1 As String
        Dim MicPFR2 As String
        Dim MicPLV2 As String
        Dim MicPBW2 As String
        Dim MicPFR3 As String
        Dim MicPLV3 As String
        Dim MicPBW3 As String
        Dim SettingName As String = FormSettingName.Text
        Dim Notes As String
        Dim RtxSn As String
        Dim Microphone As String = FormMicrophone.Text
        Dim eDsp As String
        Dim BPF As String = ""
        Dim Firmware As String
        Dim MicGain As String
        Dim ProcLevel As String
        ' The heading is saved so that each exit path, whether a serial failure or a finished
        ' upload, can restore it.
        Dim Temp As String = MicToFt2kGroup.ValuesSecondary.Heading

        MicToFt2kGroup.ValuesSecondary.Heading = "Please wait ... exporting "

        ' The same checkbox later selects the data source, so the heading tells the user which
        ' source is being exported.
        If RtxMemCheck.Checked = True Then
            MicToFt2kGroup.ValuesSecondary.Heading = "Please wait while we export your TRX mic equalizer settings to the micshare.example web server"
        Else
            MicToFt2kGroup.ValuesSecondary.Heading = "Please wait while we export your TRX memory equalizer settings to the micshare.example web server" & FormMemory.Value & " via internet to the micshare.example server"
        End If

        Dim ConnectionHandler As System.Net.WebClient
        Dim Current As String
        Dim CurrentBpf As String
        Dim MydataBuffer As Byte()
        Dim MyreturnData As Byte()

        ' Checked means the radio's current equalizer is read live into scratch row 0 of Memory.
        ' Unchecked means the values already stored in the selected memory row are exported.
        If RtxMemCheck.Checked = True Then
            ' The CAT constants are set for the selected model before the read. For a model not
            ' listed, no constants are set and the read uses whatever values they already hold.
            Select Case CurrentRtx
                Case "FT 9000"
                    SetCatConstantEquFt9000()
                Case "FT 2000D"
                    SetCatConstantEquFt2000()
                Case "FT 2000D PEP"
                    SetCatConstantEquFt2000PEP()
                Case "FT 2000"
                    SetCatConstantEquFt2000()
                Case "FT 2000 PEP"
                    SetCatConstantEquFt2000PEP()
                Case "FT 950"
                    SetCatConstantEquFt950()
            End Select

            ' Both the mic EQ read and the processor EQ read below are copied out of the same
            ' display fields. The first set must therefore be stored in Memory before the second
            ' read replaces what those fields show.
            ReadCurrentRtxEq()

            ' Memory row layout: columns 1-3 hold low, mid and high frequency, 4-6 hold their
            ' gains and 7-9 hold their Q values.
            Memory(0, 1) = DisplayLowFreq.Text
            Memory(0, 2) = DisplayMidFreq.Text
            Memory(0, 3) = DisplayHighFreq.Text

            Memory(0, 4) = DisplayLowGain.Text
            Memory(0, 5) = DisplayMidGain.Text
            Memory(0, 6) = DisplayHighGain.Text

            Memory(0, 7) = DisplayLowQ.Text
            Memory(0, 8) = DisplayMidQ.Text
            Memory(0, 9) = DisplayHighQ.Text

            ' The processor EQ needs its own constant set, so the model switch is repeated with
            ' the processor variants before the second read.
            Select Case CurrentRtx
                Case "FT 9000"
                    SetCatConstantProcFt9000()
                Case "FT 2000D"
                    SetCatConstantProcFt2000()
                Case "FT 2000D PEP"
                    SetCatConstantProcFt2000PEP()
                Case "FT 2000"
                    SetCatConstantProcFt2000()
                Case "FT 2000 PEP"
                    SetCatConstantProcFt2000PEP()
                Case "FT 950"
                    SetCatConstantProcFt950()
            End Select

            ReadCurrentRtxProcEq()

            ' Processor EQ values go to columns 13-21, in the same frequency, gain and Q order as
            ' columns 1-9.
            Memory(0, 13) = DisplayLowFreq.Text
            Memory(0, 14) = DisplayMidFreq.Text
            Memory(0, 15) = DisplayHighFreq.Text

            Memory(0, 16) = DisplayLowGain.Text
            Memory(0, 17) = DisplayMidGain.Text
            Memory(0, 18) = DisplayHighGain.Text

            Memory(0, 19) = DisplayLowQ.Text
            Memory(0, 20) = DisplayMidQ.Text
            Memory(0, 21) = DisplayHighQ.Text

            Try
                ' The bandpass query is one request and one reply line. The reply is only looked
                ' at by its sixth character below.
                RS232.WriteLine(CatPassBnd)

                Current = RS232.ReadLine
            Catch ex As System.Exception
                MsgBox(ex.Message)
                MicToFt2kGroup.ValuesSecondary.Heading = Temp
                Exit Sub
            End Try

            ' The sixth character selects the bandpass text: for example, a reply whose sixth
            ' character is "3" gives "300-2700". A character outside 0-5 leaves BPF as the empty
            ' string, and the field is then posted with no value.
            Select Case Mid(Current, 6, 1)
                Case "0"
                    BPF = "050-3000"
                Case "1"
                    BPF = "100-2900"
                Case "2"
                    BPF = "200-2800"
                Case "3"
                    BPF = "300-2700"
                Case "4"
                    BPF = "400-2600"
                Case "5"
                    ' Setting 5 is reported in two ways, chosen by the user's checkbox rather than
                    ' by anything in the radio's reply.
                    If TTBFcheck.Checked = True Then
                        BPF = "TTBF"
                    Else
                        BPF = "3000"
                    End If
            End Select

            ' A zero frequency is sent as the text OFF. The matching level and width are still
            ' sent as stored.
            If Memory(0, 1) = 0 Then
                MicFR1 = "OFF"
            Else
                MicFR1 = Memory(0, 1)
            End If
            MicLV1 = Memory(0, 4)
            MicBW1 = Memory(0, 7)

            If Memory(0, 2) = 0 Then
                MicFR2 = "OFF"
            Else
                MicFR2 = Memory(0, 2)
            End If
            MicLV2 = Memory(0, 5)
            MicBW2 = Memory(0, 8)

            If Memory(0, 3) = 0 Then
                MicFR3 = "OFF"
            Else
                MicFR3 = Memory(0, 3)
            End If
            MicLV3 = Memory(0, 6)
            MicBW3 = Memory(0, 9)

            If Memory(0, 13) = 0 Then
                MicPFR1 = "OFF"
            Else
                MicPFR1 = Memory(0, 13)
            End If
            MicPLV1 = Memory(0, 16)
            MicPBW1 = Memory(0, 19)

            If Memory(0, 14) = 0 Then
                MicPFR2 = "OFF"
            Else
                MicPFR2 = Memory(0, 14)
            End If
            MicPLV2 = Memory(0, 17)
            MicPBW2 = Memory(0, 20)

            If Memory(0, 15) = 0 Then
                MicPFR3 = "OFF"
            Else
                MicPFR3 = Memory(0, 15)
            End If
            MicPLV3 = Memory(0, 18)
            MicPBW3 = Memory(0, 21)

            RtxSn = FormRtxSn.Text
            eDsp = FormEdsp.Text
            Firmware = FormFirmware.Text
            Notes = FormNote.Text

            ' The slider positions become whole percentages of their maximum: a value of 128 with
            ' a maximum of 255 gives 50.19, which Int truncates to 50.
            MicGain = Int((MicGainCursor.Value / MicGainCursor.Maximum) * 100)
            ProcLevel = Int((ProcLevelCursor.Value / ProcLevelCursor.Maximum) * 100)

        Else
            ' Even when exporting a memory slot, the bandpass setting is read live from the radio,
            ' because no Memory column is used for it here.
            Try
                RS232.WriteLine(CatPassBnd)

                CurrentBpf = RS232.ReadLine
            Catch ex As System.Exception
                MsgBox(ex.Message)
                MicToFt2kGroup.ValuesSecondary.Heading = Temp
                Exit Sub
            End Try

            Select Case Mid(CurrentBpf, 6, 1)
                Case "0"
                    BPF = "050-3000"
                Case "1"
                    BPF = "100-2900"
                Case "2"
                    BPF = "200-2800"
                Case "3"
                    BPF = "300-2700"
                Case "4"
                    BPF = "400-2600"
                Case "5"
                    If TTBFcheck.Checked = True Then
                        BPF = "TTBF"
                    Else
                        BPF = "3000"
                    End If
            End Select

            ' FormMemory.Value is used directly as the Memory row index, so the same column layout
            ' as row 0 applies.
            If Memory(FormMemory.Value, 1) = 0 Then
                MicFR1 = "OFF"
            Else
                MicFR1 = Memory(FormMemory.Value, 1)
            End If
            MicLV1 = Memory(FormMemory.Value, 4)
            MicBW1 = Memory(FormMemory.Value, 7)

            If Memory(FormMemory.Value, 2) = 0 Then
                MicFR2 = "OFF"
            Else
                MicFR2 = Memory(FormMemory.Value, 2)
            End If

            MicLV2 = Memory(FormMemory.Value, 5)
            MicBW2 = Memory(FormMemory.Value, 8)

            If Memory(FormMemory.Value, 3) = 0 Then
                MicFR3 = "OFF"
            Else
                MicFR3 = Memory(FormMemory.Value, 3)
            End If

            MicLV3 = Memory(FormMemory.Value, 6)
            MicBW3 = Memory(FormMemory.Value, 9)

            If Memory(FormMemory.Value, 13) = 0 Then
                MicPFR1 = "OFF"
            Else
                MicPFR1 = Memory(FormMemory.Value, 13)
            End If
            MicPLV1 = Memory(FormMemory.Value, 16)
            MicPBW1 = Memory(FormMemory.Value, 19)

            If Memory(FormMemory.Value, 14) = 0 Then
                MicPFR2 = "OFF"
            Else
                MicPFR2 = Memory(FormMemory.Value, 14)
            End If
            MicPLV2 = Memory(FormMemory.Value, 17)
            MicPBW2 = Memory(FormMemory.Value, 20)

            If Memory(FormMemory.Value, 15) = 0 Then
                MicPFR3 = "OFF"
            Else
                MicPFR3 = Memory(FormMemory.Value, 15)
            End If
            MicPLV3 = Memory(FormMemory.Value, 18)
            MicPBW3 = Memory(FormMemory.Value, 21)

            RtxSn = FormRtxSn.Text
            eDsp = FormEdsp.Text
            Firmware = FormFirmware.Text
            Notes = FormNote.Text

            ' Stored gain and processor level come from columns 10 and 11 as they are, without the
            ' percentage scaling used in the live branch.
            MicGain = Memory(FormMemory.Value, 10)
            ProcLevel = Memory(FormMemory.Value, 11)
        End If



        ' The label is repainted explicitly because the upload below blocks the UI thread, which
        ' would otherwise hold back the paint until it finished. Disabling the group stops a
        ' second export from being started meanwhile.
        SavingToWebLabel.Visible = True
        SavingToWebLabel.Refresh()
        MicToFt2kGroup.Enabled = False

        ConnectionHandler = New System.Net.WebClient
        Try
            ConnectionHandler.Headers.Add("Content-Type", "application/x-www-form-urlencoded")
            ' The typed fields are percent-encoded, so the ASCII conversion keeps them intact.
            Dim enc As System.Text.Encoding = System.Text.Encoding.ASCII
            'ENCODE TO ASCII

            MydataBuffer = enc.GetBytes("Callsign=" & Uri.EscapeDataString(CallsignData) & "&Setting_Name=" & Uri.EscapeDataString(SettingName) & "&Microphone=" & Uri.EscapeDataString(Microphone) & "&Menu_085_TXBPF=" & BPF & "&Menu_125_EQ1FR=" & MicFR1 & "&Menu_126_EQ1LV=" & MicLV1 & "&Menu_127_EQ1BW=" & MicBW1 & "&Menu_128_EQ2FR=" & MicFR2 & "&Menu_129_EQ2LV=" & MicLV2 & "&Menu_130_EQ2BW=" & MicBW2 & "&Menu_131_EQ3FR=" & MicFR3 & "&Menu_132_EQ3LV=" & MicLV3 & "&Menu_133_EQ3BW=" & MicBW3 & _
                    "&Menu_134_PE1FR=" & MicPFR1 & "&Menu_135_PE1LV=" & MicPLV1 & "&Menu_136_PE1BW=" & MicPBW1 & "&Menu_137_PE2FR=" & MicPFR2 & "&Menu_138_PE2LV=" & MicPLV2 & "&Menu_139_PE2BW=" & MicPBW2 & "&Menu_140_PE3FR=" & MicPFR3 & "&Menu_141_PE3LV=" & MicPLV3 & "&Menu_142_PE3BW=" & MicPBW3 & _
                    "&MicGain=" & MicGain & "&ProcGain=" & ProcLevel & "&Serial=" & Uri.EscapeDataString(RtxSn) & "&EDSP=" & Uri.EscapeDataString(eDsp) & "&Firmware=" & Uri.EscapeDataString(Firmware) & "&Notes=" & Uri.EscapeDataString(Notes) & "&Submit=Submit")

            ' UploadData blocks until the server answers and returns the response body as raw
            ' bytes. A network failure or an error status throws and lands in the Catch below.
            MyreturnData = ConnectionHandler.UploadData("http://www.micshare.example/insertmic.php", "POST", MydataBuffer)
            ' The beep sounds on any reply that arrives, whether or not it reports success.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            ' The reply is decoded as ASCII only to search for a fixed English phrase, so any
            ' non-ASCII bytes do not affect the test.
            Dim Result As String = System.Text.Encoding.ASCII.GetString(MyreturnData)

            ' This is an exact, case-sensitive search for this spelling. The phrase counts
            ' anywhere in the reply, including at its start.
            If Result.IndexOf("Your submission was succesful.") >= 0 Then
                MsgBox("You have exported your Microphone EQ settings succesfully into the micshare.example web server.")
            Else
                MsgBox("There was an error accessing the micshare.example website. Unfortunately your submission failed, please try again.")
            End If
        Catch ex As System.Exception
            ' After an exception the code still falls through to the cleanup, so the UI is
            ' restored on failure too.
            MsgBox(ex.Message)
        End Try
        ' The client is disposed first, and then the heading, label and enabled state saved or
        ' changed earlier are put back.
        ConnectionHandler.Dispose()

        MicToFt2kGroup.ValuesSecondary.Heading = Temp
        SavingToWebLabel.Visible = False
        MicToFt2kGroup.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns the whole body of the page, decoded as ASCII, or an empty string after showing a
    ''' message box if anything fails. Setting DefaultWebProxy to Nothing just below makes this
    ''' request, and any later request in the process that relies on the default proxy, connect
    ''' directly.
    ''' </summary>
    Public Function CaptureWebPage(ByVal Page As String)
        'Makes a call to a web service grabbing the entire html content of the page
        WebRequest.DefaultWebProxy = Nothing
        Dim MyString As String = ""
        Try
            Dim request As System.Net.WebClient = New System.Net.WebClient()
            ' A malformed address makes the Uri constructor throw. The general Catch handles it,
            ' so the result is still the empty string.
            Dim uri As New Uri(Page)

            ' Make a request to the web site.
            Dim mydata As Byte() = request.DownloadData(uri)

            ' ASCII decoding turns each byte above 127 into "?", so only plain-ASCII page content
            ' survives intact.
            MyString = System.Text.Encoding.ASCII.GetString(mydata)
        Catch ex As Net.HttpListenerException
            MsgBox("Error accessing site " & ex.Message)
        Catch ex As System.Exception
            MsgBox("Error accessing site " & ex.Message)
        End Try
        CaptureWebPage = MyString
    End Function

    ''' <summary>
    ''' Builds one DataTable per HTML table, using regular expressions rather than a parser. Every
    ''' cell keeps its raw inner HTML, so any markup inside a cell stays in the value except for the
    ''' font tags removed at the end.
    ''' </summary>
    Private Function ConvertHTMLTablesToDataSet(ByVal HTML As String) As DataSet
        ' Declarations
        Dim DS As New DataSet
        Dim DT As DataTable
        Dim DR As DataRow
        Dim TABLE As String
        Dim HEADER As String
        Dim ROW As String
        Dim COL As String
        Dim HeaderCheck As Boolean
        Dim ii As Integer
        Dim jj As Integer

        ' Set the RegEx string to get the contents
        ' of a Table
        TABLE = "<table[^>]*>(.*?)</table>"
        ' Set the RegEx string to get the contents
        ' of a Header Row
        HEADER = "<th[^>]*>(.*?)</th>"

        ' Set the RegEx string to get the contents
        ' of each Row
        ROW = "<tr[^>]*>(.*?)</tr>"

        ' Set the RegEx string to get the contents
        ' of each Column
        COL = "<td[^>]*>(.*?)</td>"

        HeaderCheck = False
        ii = 0 'Col/Row Counter
        jj = 0

        ' Singleline lets "." cross line breaks, and the lazy quantifier stops each match at the
        ' first closing table tag. A table nested inside another therefore cuts the outer match
        ' short.
        Dim MyObjMatchCollection As MatchCollection = Regex.Matches(HTML, TABLE, RegexOptions.Singleline Or RegexOptions.IgnoreCase Or RegexOptions.Multiline)
        For Each MyObjMatch As Match In MyObjMatchCollection
            jj = 0
            HeaderCheck = False
            DT = New DataTable

            ' Test for <th> Tag
            If MyObjMatch.Value.Contains("<th") = True Then
                HeaderCheck = True
                Dim MyObjHeadMatchCollection As MatchCollection = Regex.Matches(MyObjMatch.Value, HEADER, RegexOptions.Singleline Or RegexOptions.IgnoreCase Or RegexOptions.Multiline)
                For Each MyObjHeadMatch As Match In MyObjHeadMatchCollection
                    ' Add Columns to Datatable
                    DT.Columns.Add(MyObjHeadMatch.Groups.Item(1).ToString)
                Next
            Else
                ' Without headers, the column count is the number of td cells in the table's first
                ' row. For example, three cells give "Column 1", "Column 2" and "Column 3".
                For i As Integer = 1 To Regex.Matches(Regex.Matches(Regex.Matches(MyObjMatch.Value, TABLE, RegexOptions.Singleline Or RegexOptions.IgnoreCase Or RegexOptions.Multiline).Item(0).ToString, ROW, RegexOptions.Singleline Or RegexOptions.IgnoreCase Or RegexOptions.Multiline).Item(0).ToString, COL, RegexOptions.Singleline Or RegexOptions.IgnoreCase Or RegexOptions.Multiline).Count
                    ' No Header Columns Found - Generating Numbered Column Names
                    DT.Columns.Add("Column " & i)
                Next
            End If

            Dim MyObjMatchCollectionRows As MatchCollection = Regex.Matches(MyObjMatch.Value, ROW, RegexOptions.Singleline Or RegexOptions.IgnoreCase Or RegexOptions.Multiline)
            For Each MyObjMatchRows As Match In MyObjMatchCollectionRows
                ' When header cells were found, the first tr (jj = 0) is taken to be the header
                ' row and skipped. jj still counts it, so every later row is read.
                If jj = 0 And HeaderCheck = True Then
                Else
                    DR = DT.NewRow
                    ii = 0
                    Dim MyObjMatchCollectionCol As MatchCollection = Regex.Matches(MyObjMatchRows.Value, COL, RegexOptions.Singleline Or RegexOptions.IgnoreCase Or RegexOptions.Multiline)
                    For Each MyObjMatchCol As Match In MyObjMatchCollectionCol
                        ' Cells fill the row from index 0 in the order they appear. A row with
                        ' fewer cells than columns leaves the remaining columns empty.
                        DR(ii) = MyObjMatchCol.Groups.Item(1).ToString
                        ii = ii + 1
                    Next
                    DT.Rows.Add(DR)
                End If
                jj = jj + 1
            Next
            DS.Tables.Add(DT)
        Next

        ' Font tags are stripped from the first table only. When a table is present, it needs at
        ' least 29 columns, numbered 0 to 28.
        If DS.Tables.Count > 0 Then
            ' Each cell gets two literal replacements, so "<font face=arial size=1/>7</font>"
            ' becomes "7". A font tag written any other way stays in the value.
            For ii = 0 To DS.Tables(0).Rows.Count - 1
                For jj = 0 To 28
                    DS.Tables(0).Rows(ii)(jj) = Replace(DS.Tables(0).Rows(ii)(jj), "<font face=arial size=1/>", "")
                    DS.Tables(0).Rows(ii)(jj) = Replace(DS.Tables(0).Rows(ii)(jj), "</font>", "")
                Next
            Next
        End If
        Return DS

    End Function

    Private Sub WebMicSettingGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles WebMicSettingGrid.CellContentClick
        ' Only clicks in the first grid column on a real data row act. A RowIndex of -1 is the
        ' column header.
        If WebMicSettingGrid.Columns(e.ColumnIndex).Equals(WebMicSettingGrid.Columns.Item(0)) And e.RowIndex <> -1 Then
            ' When the confirmation option is unchecked, the user is asked first. When it is
            ' checked, the setting is loaded and sent immediately.
            If LoadWebSettingConfirm.Checked = ButtonCheckState.Unchecked Then
                If MsgBox("Are you sure ?", MsgBoxStyle.YesNo, "Sending setting") = MsgBoxResult.Yes Then
                    LoadWebAndSend()
                End If
            Else
                LoadWebAndSend()
            End If
        End If
    End Sub


End Class
