' Fills the web mic-profile grid from an HTML table fetched from the web when the list button is
' clicked. The handler first shows a wait message and locks the grid. It then passes the page text
' from CaptureWebPage to ConvertHTMLTablesToDataSet and copies each source row into one grid row,
' cell by cell. Text fields are copied as they are. Each equalizer, processor and slider value is
' checked against a fixed set of allowed values and replaced by a default when it falls outside
' that set. After the copy, whether it finished or failed inside the Try, the grid is unlocked and
' the load button is shown again.
Imports System.IO.Ports
Imports System.Data
Imports System.Net.HttpWebRequest
Imports System.Net.HttpWebResponse
Imports C2DPushGraph
Imports System.Runtime.CompilerServices
Imports System.Math
Imports System.Text.UTF8Encoding
Imports System.Drawing.Imaging
Imports GMap.NET
Imports GMap.NET.WindowsForms
Imports GMap.NET.WindowsForms.Markers
Imports GMap.NET.MapProviders
Imports GMap.NET.Internals
Imports System.Web
Imports System.Net.Mail
Imports zenmeFen.Aprs_Packet
Imports System.ComponentModel
Imports Microsoft.Office.Interop
Imports System.Text.RegularExpressions.Regex
Imports System.Data.SqlServerCE
Imports System.Windows
Imports ComponentFactory.Krypton
Imports ComponentFactory.Krypton.Toolkit
Partial Public Class MainForm
    Inherits KryptonForm

    ''' <summary>
    ''' Runs on the UI thread from start to end, so the download blocks the form. The Refresh calls
    ''' are what make the wait message and the disabled grid paint before that block begins.
    ''' </summary>
    Private Sub WebDownList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles WebDownList.Click
        Dim HTMLPAGE As String = ""
        WebMicListGroup.ValuesPrimary.Description = "Wait... downloading list from the web (may require some time)"
        ' The load button stays hidden until the copy below has finished or has failed inside the
        ' Try.
        LoadWebSettingConfirm.Visible = False
        WebMicSettingGrid.Enabled = False
        WebMicListGroup.Refresh()
        Dim strEventLink As String = "http://mic-profiles.example/viewtable.php"
        ' The page is fetched before anything is parsed; nothing below runs until this call
        ' returns the page text.
        HTMLPAGE = CaptureWebPage(strEventLink)
        ' Only the first table on the page is read. Its columns are addressed by position, so the
        ' page must keep this column order.
        ' A failed download, a page without a table or a row with fewer columns ends the list here,
        ' and the lines after the Try bring the grid, the load button and the heading back.
        Try
            Dim WebDataTable As DataSet = ConvertHTMLTablesToDataSet(HTMLPAGE)
            Dim I As Integer
            For I = 0 To WebDataTable.Tables(0).Rows.Count - 1
                WebMicSettingGrid.Rows.Add()
                ' Cell 0 is a 1-based running number: source row 0 shows as 1, and source row 4
                ' shows as 5.
                WebMicSettingGrid.Rows(I).Cells(0).Value = I + 1
                ' Cells 1 to 3 take source items 1, 3 and 2 in that order, so items 2 and 3 change
                ' places. Item 0 is never read.
                WebMicSettingGrid.Rows(I).Cells(1).Value = WebDataTable.Tables(0).Rows(I).Item(1)       'ProfileBK
                WebMicSettingGrid.Rows(I).Cells(2).Value = WebDataTable.Tables(0).Rows(I).Item(3)       'ProfileText
                WebMicSettingGrid.Rows(I).Cells(3).Value = WebDataTable.Tables(0).Rows(I).Item(2)       'PROFILE.dtmfstring
                ' Cells 4 to 7 come from source items 25 to 28. A row with fewer columns throws here
                ' and ends the list.
                WebMicSettingGrid.Rows(I).Cells(4).Value = WebDataTable.Tables(0).Rows(I).Item(25)      'My BK
                WebMicSettingGrid.Rows(I).Cells(5).Value = WebDataTable.Tables(0).Rows(I).Item(26)      'My Mode
                WebMicSettingGrid.Rows(I).Cells(6).Value = WebDataTable.Tables(0).Rows(I).Item(27)      'My VFO
                WebMicSettingGrid.Rows(I).Cells(7).Value = WebDataTable.Tables(0).Rows(I).Item(28)      'My Freq
                ' When the item holds text, Select Case matches only the exact literals. For
                ' example, "100" is kept, while "150" or " 100" falls to Case Else and becomes
                ' "0". The EQ1 frequency allows 100 to 700 in steps of 100.
                Select Case WebDataTable.Tables(0).Rows(I).Item(5)
                    Case "100", "200", "300", "400", "500", "600", "700"
                        WebMicSettingGrid.Rows(I).Cells(8).Value = WebDataTable.Tables(0).Rows(I).Item(5) 'EQ1 FREQ
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(8).Value = "0" 'EQ1 FREQ
                End Select
                ' Each gain cell accepts whole steps from -20 up to 10. Anything else, such as
                ' "11" or "-25", is stored as "0".
                Select Case WebDataTable.Tables(0).Rows(I).Item(6)
                    Case "-20", "-19", "-18", "-17", "-16", "-15", "-14", "-13", "-12", "-11", "-10", "-9", "-8", "-7", "-6", "-5", "-4", "-3", "-2", "-1", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                        WebMicSettingGrid.Rows(I).Cells(9).Value = WebDataTable.Tables(0).Rows(I).Item(6) 'EQ1 GAIN
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(9).Value = "0" 'EQ1 GAIN
                End Select
                ' Cells 10, 13, 16, 19, 22 and 25 accept 1 to 10 and fall back to "5", not to "0"
                ' like the frequency and gain cells.
                Select Case WebDataTable.Tables(0).Rows(I).Item(7)
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                        WebMicSettingGrid.Rows(I).Cells(10).Value = WebDataTable.Tables(0).Rows(I).Item(7) 'EQ2
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(10).Value = "5" 'EQ2
                End Select
                ' The EQ2 frequency allows 700 to 1500 in steps of 100, so it shares only 700 with
                ' the EQ1 set.
                Select Case WebDataTable.Tables(0).Rows(I).Item(8)
                    Case "700", "800", "900", "1000", "1100", "1200", "1300", "1400", "1500"
                        WebMicSettingGrid.Rows(I).Cells(11).Value = WebDataTable.Tables(0).Rows(I).Item(8) 'EQ2 FREQ
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(11).Value = "0" 'EQ2 FREQ
                End Select
                Select Case WebDataTable.Tables(0).Rows(I).Item(9)
                    Case "-20", "-19", "-18", "-17", "-16", "-15", "-14", "-13", "-12", "-11", "-10", "-9", "-8", "-7", "-6", "-5", "-4", "-3", "-2", "-1", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                        WebMicSettingGrid.Rows(I).Cells(12).Value = WebDataTable.Tables(0).Rows(I).Item(9) 'EQ2 GAIN
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(12).Value = "0" 'EQ2 GAIN
                End Select
                Select Case WebDataTable.Tables(0).Rows(I).Item(10)
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                        WebMicSettingGrid.Rows(I).Cells(13).Value = WebDataTable.Tables(0).Rows(I).Item(10) 'EQ3
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(13).Value = "5" 'EQ3
                End Select
                ' The EQ3 frequency allows 1500 to 3200 in steps of 100. The VSP frequency further
                ' down uses the same set.
                Select Case WebDataTable.Tables(0).Rows(I).Item(11)
                    Case "1500", "1600", "1700", "1800", "1900", "2000", "2100", "2200", "2300", "2400", "2500", "2600", "2700", "2800", "2900", "3000", "3100", "3200"
                        WebMicSettingGrid.Rows(I).Cells(14).Value = WebDataTable.Tables(0).Rows(I).Item(11) 'EQ3 FREQ
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(14).Value = "0" 'EQ3 FREQ
                End Select
                Select Case WebDataTable.Tables(0).Rows(I).Item(12)
                    Case "-20", "-19", "-18", "-17", "-16", "-15", "-14", "-13", "-12", "-11", "-10", "-9", "-8", "-7", "-6", "-5", "-4", "-3", "-2", "-1", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                        WebMicSettingGrid.Rows(I).Cells(15).Value = WebDataTable.Tables(0).Rows(I).Item(12) 'EQ3 GAIN
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(15).Value = "0" 'EQ3 GAIN
                End Select
                Select Case WebDataTable.Tables(0).Rows(I).Item(13)
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                        WebMicSettingGrid.Rows(I).Cells(16).Value = WebDataTable.Tables(0).Rows(I).Item(13) 'EQ4
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(16).Value = "5" 'EQ4
                End Select
                ' Cell 17 is checked against the same 100 to 700 set as the EQ1 frequency in cell
                ' 8.
                Select Case WebDataTable.Tables(0).Rows(I).Item(14)
                    Case "100", "200", "300", "400", "500", "600", "700"
                        WebMicSettingGrid.Rows(I).Cells(17).Value = WebDataTable.Tables(0).Rows(I).Item(14) 'EQ4
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(17).Value = "0" 'EQ4
                End Select
                Select Case WebDataTable.Tables(0).Rows(I).Item(15)
                    Case "-20", "-19", "-18", "-17", "-16", "-15", "-14", "-13", "-12", "-11", "-10", "-9", "-8", "-7", "-6", "-5", "-4", "-3", "-2", "-1", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                        WebMicSettingGrid.Rows(I).Cells(18).Value = WebDataTable.Tables(0).Rows(I).Item(15) 'EQ4 GAIN
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(18).Value = "0" 'EQ4 GAIN
                End Select
                Select Case WebDataTable.Tables(0).Rows(I).Item(16)
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                        WebMicSettingGrid.Rows(I).Cells(19).Value = WebDataTable.Tables(0).Rows(I).Item(16) 'EQ5
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(19).Value = "5" 'EQ5
                End Select
                Select Case WebDataTable.Tables(0).Rows(I).Item(17)
                    Case "700", "800", "900", "1000", "1100", "1200", "1300", "1400", "1500"
                        WebMicSettingGrid.Rows(I).Cells(20).Value = WebDataTable.Tables(0).Rows(I).Item(17) 'EQ5 FREQ
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(20).Value = "0" 'EQ5 FREQ
                End Select
                Select Case WebDataTable.Tables(0).Rows(I).Item(18)
                    Case "-20", "-19", "-18", "-17", "-16", "-15", "-14", "-13", "-12", "-11", "-10", "-9", "-8", "-7", "-6", "-5", "-4", "-3", "-2", "-1", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                        WebMicSettingGrid.Rows(I).Cells(21).Value = WebDataTable.Tables(0).Rows(I).Item(18) 'EQ5 GAIN
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(21).Value = "0" 'EQ5 GAIN
                End Select
                ' The speech processor, VSP and VCL cells reuse the level, frequency and gain sets
                ' of the equalizer bands above, with the same fallbacks.
                Select Case WebDataTable.Tables(0).Rows(I).Item(19)
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                        WebMicSettingGrid.Rows(I).Cells(22).Value = WebDataTable.Tables(0).Rows(I).Item(19) 'Speech Proc
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(22).Value = "5"
                End Select
                Select Case WebDataTable.Tables(0).Rows(I).Item(20)
                    Case "1500", "1600", "1700", "1800", "1900", "2000", "2100", "2200", "2300", "2400", "2500", "2600", "2700", "2800", "2900", "3000", "3100", "3200"
                        WebMicSettingGrid.Rows(I).Cells(23).Value = WebDataTable.Tables(0).Rows(I).Item(20) 'VSP Freq
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(23).Value = "0"
                End Select
                Select Case WebDataTable.Tables(0).Rows(I).Item(21)
                    Case "-20", "-19", "-18", "-17", "-16", "-15", "-14", "-13", "-12", "-11", "-10", "-9", "-8", "-7", "-6", "-5", "-4", "-3", "-2", "-1", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                        WebMicSettingGrid.Rows(I).Cells(24).Value = WebDataTable.Tables(0).Rows(I).Item(21) 'VSP Gain
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(24).Value = "0"
                End Select
                Select Case WebDataTable.Tables(0).Rows(I).Item(22)
                    Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "10"
                        WebMicSettingGrid.Rows(I).Cells(25).Value = WebDataTable.Tables(0).Rows(I).Item(22) 'VCL
                    Case Else
                        WebMicSettingGrid.Rows(I).Cells(25).Value = "5"
                End Select
                ' Cell 26 takes item 4 as it is, with no range check.
                WebMicSettingGrid.Rows(I).Cells(26).Value = WebDataTable.Tables(0).Rows(I).Item(4)
                ' Val reads the leading number of the text, and the slider value is kept only when
                ' that number lies from 1 to 100. For example, "100" is kept, while "101" or "0"
                ' gives 0, and text with no leading number reads as 0 and also gives 0. Unlike the
                ' cells above, the fallback here is the number 0, not the text "0".
                If Val(WebDataTable.Tables(0).Rows(I).Item(23)) > 0 And Val(WebDataTable.Tables(0).Rows(I).Item(23)) < 101 Then
                    WebMicSettingGrid.Rows(I).Cells(27).Value = WebDataTable.Tables(0).Rows(I).Item(23)    'TX Slider
                Else
                    WebMicSettingGrid.Rows(I).Cells(27).Value = 0    'TX Slider
                End If
                ' The RX slider applies the same 1 to 100 test to item 24, with the number 0 as
                ' its fallback.
                If Val(WebDataTable.Tables(0).Rows(I).Item(24)) > 0 And Val(WebDataTable.Tables(0).Rows(I).Item(24)) < 101 Then
                    WebMicSettingGrid.Rows(I).Cells(28).Value = WebDataTable.Tables(0).Rows(I).Item(24)
                Else
                    WebMicSettingGrid.Rows(I).Cells(28).Value = 0    'RX Slider
                End If
            Next
        Catch ex As Exception
            ' Rows copied before the failing one stay in the grid with their values. The message
            ' shows only the exception text.
            MsgBox("Error reading the mic list: " & ex.Message)
        End Try

        '27   TX Slider
        '28    RX Slider

        WebMicSettingGrid.Refresh()
        ' These steps run after both a full copy and a caught failure, so an error inside the Try
        ' does not leave the form in its waiting state.
        LoadWebSettingConfirm.Visible = True
        WebMicListGroup.ValuesPrimary.Description = ""
        WebMicListGroup.Refresh()
        WebMicSettingGrid.Enabled = True
        WebMicSettingGrid.Refresh()
        ' Adding a row and then removing the last one leaves the row count as it was. The pair
        ' only puts the grid through one more add and remove after it has been enabled.
        WebMicSettingGrid.Rows.Add()
        WebMicSettingGrid.Rows.RemoveAt(WebMicSettingGrid.Rows.Count - 1)
    End Sub

End Class
