Imports System.IO

''' <summary>Menu list: download into the grid, value texts, print and preview, Excel and CSV export.</summary>
Public Class MenuListTests
    ''' <summary>
    ''' Shows the menu-read tab first (ShowTab pumps 200 ms), then clicks download, so callers can
    ''' read the grid straight after.
    ''' </summary>
    Private Shared Sub Download()
        Rig.ShowTab(Rig.Form.MenuReadTabPage)
        Rig.Form.DownloadMenuButton.PerformClick()
    End Sub

    ''' <summary>Runs act while a timer answers each dialog it finds open with answer; returns when act does.</summary>
    Private Shared Sub WithDialogs(answer As Action(Of Form), act As Action)
        ' A Windows Forms timer ticks on the message loop, so it keeps firing while act waits
        ' inside a modal dialog's own loop; each tick answers only the first visible form other
        ' than the main one.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f IsNot Rig.Form AndAlso f.Visible Then answer(f) : Return
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            ' Disposing stops the timer, so dialogs opened later are not given this answer.
            t.Dispose()
        End Try
    End Sub

    <Test>
    Public Sub DownloadedMenusExportToExcelAndCsv()
        ' A fresh random folder under temp holds both exports and is removed recursively at the
        ' end.
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim xls = Path.Combine(dir, "menu.xls"), csv = Path.Combine(dir, "menu.csv")
        Download()
        ' 148 grid rows: the CSV check below expects 149 lines, the header plus one line per row;
        ' grid row 1 is menu 1, so its value cell (index 5) equals what the radio holds under
        ' EX001.
        Assert.That(Rig.Form.DataGridView.RowCount, [Is].EqualTo(148))
        Assert.That(Rig.Form.DataGridView.Rows(1).Cells(5).Value, [Is].EqualTo(Rig.Radio("EX001")))
        Assert.That(Rig.Form.ExportGroup.Enabled And Rig.Form.PrintGroupBox.Enabled)
        ' Queued before the click, so Rig's answerer types this path into the save dialog the
        ' click opens.
        Rig.Answer(xls)
        Rig.Form.ExportToExcel.PerformClick()
        ' Row 1 is the header, row n + 2 the grid's row n; column 6 the value.
        Dim rows = File.ReadAllText(xls).Split({vbCrLf}, StringSplitOptions.None)
        Assert.That(rows(0), [Is].EqualTo("#" & vbTab & "Type" & vbTab & "Item" & vbTab & "Description" & vbTab & "Available" & vbTab & "Value" & vbTab & "Factory"))
        ' Example: grid row 2 is menu 2 (AGC fast hold), its value from EX002 and factory 0 ms;
        ' description and availability are compared with the grid's own cells.
        Assert.That(rows(3).Split(vbTab(0)), [Is].EqualTo({"2", "AGC", "Fast hold", CStr(Rig.Form.DataGridView.Rows(2).Cells(3).Value), CStr(Rig.Form.DataGridView.Rows(2).Cells(4).Value), Rig.Radio("EX002"), "0 ms"}))
        Assert.That(rows, Has.Some.StartsWith("147" & vbTab))
        Rig.Answer(csv)
        Rig.Form.ExportToCsv.PerformClick()
        Dim lines = File.ReadAllLines(csv)
        Assert.That(lines(0), [Is].EqualTo("#;Type;Item;Description;Available;Value;Factory"))
        ' lines(2) is grid row 1: menu 1, semicolon-separated, with the EX001 value and factory
        ' 300 ms.
        Assert.That(lines(2), Does.StartWith("1;AGC;Fast delay;").And.EndWith(";" & Rig.Radio("EX001") & ";300 ms"))
        ' A line break inside a cell is written as " - ", so each grid row stays one line.
        Assert.That(lines.Length, [Is].EqualTo(149))
        Directory.Delete(dir, True)
    End Sub

    <Test>
    Public Sub PepAndFt9000ValuesReadAsTexts()
        ' Menu 1 (AGC fast delay) with its unit; the tuning offset indicator (menu 10, on the FT 9000 16) as its name.
        For Each m In {({"FT 2000 PEP", "0300 ms", "10", "C-tn (cw tuning)"}), ({"FT 9000", "0300 msec", "16", "CW Tune"})}
            ' Each tuple holds the model, menu 1's expected text, the row of the tuning-offset
            ' menu and its expected text; the model also labels a failure.
            WithRadio(m(0), Sub(f)
                                f.A_TabControl.SelectedTab = f.MenuReadTabPage
                                f.chkInterpreted.Checked = True
                                f.DownloadMenuButton.PerformClick()
                                Assert.That({f.DataGridView.Rows(1).Cells(5).Value, f.DataGridView.Rows(CInt(m(2))).Cells(5).Value}, [Is].EqualTo({m(1), m(3)}), m(0))
                            End Sub)
        Next
    End Sub

    ''' <summary>Runs act on a second program window, connected like the first to a stand-in radio of another model.</summary>
    Friend Shared Sub WithRadio(model As String, act As Action(Of zenmeFen.MainForm))
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        ' radio.sh prints RADIO_PORT=<port> when started; the regex keeps the non-space text after
        ' it.
        Dim port = Text.RegularExpressions.Regex.Match(RadioSh(dir, "start """ & model & """"), "RADIO_PORT=(\S+)").Groups(1).Value
        Dim f As New zenmeFen.MainForm()
        Try
            f.Show()
            Rig.Pump(200)
            f.ComPortListBox.SelectedItem = port
            ' The model is picked by its text in the list; a missing model gives index -1.
            f.RtxList.SelectedIndex = f.RtxList.Items.IndexOf(model)
            f.A_Connect.PerformClick()
            Rig.Pump(200)
            act(f)
        Finally
            f.TimerDial.Enabled = False
            f.Dispose()
            CType(Rig.Field(f, "RS232"), IO.Ports.SerialPort).Close()
            zenmeFen.My.MySettings.Default.Rtx_preset = "FT 2000"
            zenmeFen.My.MySettings.Default.Save()
            RadioSh(dir, "stop")
        End Try
    End Sub

    Friend Shared Function RadioSh(dir As String, args As String) As String
        ' The child does not inherit the test run's RADIO_PORT, and RADIO_DIR points it at dir.
        Dim start As New ProcessStartInfo("bash", "stubs/radio/radio.sh " & args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        start.EnvironmentVariables.Remove("RADIO_PORT")
        start.EnvironmentVariables("RADIO_DIR") = dir
        Using p = Process.Start(start)
            ' All output is read before WaitForExit, so a full pipe cannot stall the child.
            Dim out = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return out
        End Using
    End Function

    <Test>
    Public Sub PreviewThenPrintSendsThePagesToThePrinter()
        ' New files in this PDF folder show that the printer produced output; the count before is
        ' the baseline.
        Dim pdfs = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim before = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs).Length, 0)
        Dim pages = 0, till = Date.Now.AddSeconds(30)
        ' Counts PrintPage calls; preview and print both raise it.
        Dim count As Printing.PrintPageEventHandler = Sub(o, e) pages += 1
        Download()
        AddHandler Rig.Form.PrintDocument.PrintPage, count
        Try
            ' The preview closes once it has drawn its pages (or after 30 s).
            WithDialogs(Sub(f) If pages > 0 OrElse Date.Now > till Then f.Close(), Sub() Rig.Form.PrintPreviewButton.PerformClick())
            Dim previewed = pages
            Assert.That(previewed, [Is].GreaterThan(1))
            pages = 0
            ' The print dialog: its OK button.
            WithDialogs(Sub(f) CType(Rig.Field(Rig.Field(f, "owner"), "accept_button"), Button).PerformClick(), Sub() Rig.Form.PrintButton.PerformClick())
            ' Printing must produce as many pages as the preview did.
            Assert.That(pages, [Is].EqualTo(previewed))
        Finally
            ' Removed so later tests printing on the shared form are not counted.
            RemoveHandler Rig.Form.PrintDocument.PrintPage, count
        End Try
        till = Date.Now.AddSeconds(20)
        ' Pumps up to 20 s until a new file appears in the PDF folder.
        Do Until (Directory.Exists(pdfs) AndAlso Directory.GetFiles(pdfs).Length > before) Or Date.Now > till
            Rig.Pump(200)
        Loop
        Assert.That(Directory.GetFiles(pdfs).Length, [Is].GreaterThan(before), "no PDF from the printer")
    End Sub
End Class
