Imports System.IO
Imports System.IO.Ports

''' <summary>Backups on the Utility tab: each file is written from the radio, the radio is changed, and the
''' file is read back into it.</summary>
Public Class BackupTests
    ''' <summary>
    ''' A new temporary folder for each test: SetUp creates it and TearDown deletes it with
    ''' everything in it, so one test's backup files never reach another test.
    ''' </summary>
    Private Folder As String
    ''' <summary>
    ''' The tab that was selected before the test; TearDown shows it again.
    ''' </summary>
    Private Before As TabPage
    ''' <summary>
    ''' VFO A's frequency and main mode, read before the test in the form
    ''' "FA&lt;freq&gt;;MD0&lt;mode&gt;". TearDown splits it on ";" and sends the two parts back.
    ''' </summary>
    Private Vfo As String

    <SetUp>
    Public Sub ShowUtilityTab()
        Folder = Path.Combine(Path.GetTempPath(), "zenmefen-backup-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Before = Rig.Form.A_TabControl.SelectedTab
        ' For example, if the radio reads FA "14250000" and MD0 "2", this gives "FA14250000;MD02",
        ' and Split turns that into the commands "FA14250000" and "MD02".
        Vfo = "FA" & Rig.Radio("FA") & ";MD0" & Rig.Radio("MD0")
        Rig.ShowTab(Rig.Form.UtilityTabPage)
    End Sub

    <TearDown>
    Public Sub ShowTabBefore()
        ' VM is sent only when the radio reports "1" for it. This leaves memory mode before the
        ' saved VFO values are sent back.
        If Rig.Radio("VM") = "1" Then Send("VM")
        ' Send waits for the ID reply, so both commands have been handled before the tab changes
        ' and the folder goes.
        Send(Vfo.Split(";"c))
        Rig.ShowTab(Before)
        Directory.Delete(Folder, True)
    End Sub

    <Test>
    Public Sub MenuAndMemoryBackupsPutTheRadioBack()
        Dim menus = Folder & "/menus.txt", memories = Folder & "/memories.txt"
        ' Before each click, Rig.Answer is given the path that the test then reads back, so that
        ' click's file goes to that path.
        Rig.Answer(menus)
        Rig.Form.DownloadButton.PerformClick()
        Rig.Answer(memories)
        Rig.Form.MemReadButton.PerformClick()
        Assert.That(File.ReadAllLines(menus)(0), Does.StartWith("#ZenmeFen 40 SET : FT 2000 setting of "))
        ' The memory backup has 100 lines, and one of them must be channel 002 exactly as the
        ' radio reports it now.
        Assert.That(File.ReadAllLines(memories), Has.Length.EqualTo(100).And.Member("MR002" & Rig.Radio("MR002")))
        Dim memory = Rig.Radio("MR002")
        ' Changes menu EX005 to 2500 and overwrites memory 002, so the two uploads must put back
        ' both the menu value and the channel.
        Send("EX0052500", "MW00214070000+000000300000")
        ' Rig.Sent(mark) later lists only the traffic that comes after this point.
        Dim mark = Rig.Mark()
        Rig.Answer(menus, DialogResult.Yes)
        Rig.Form.UploadButton.PerformClick()
        Rig.Answer(memories, DialogResult.Yes)
        Rig.Form.MemWriteButton.PerformClick()
        ' With no commands, Send only sends ID and waits for its reply, so every command of the
        ' restores has been handled before the asserts.
        Send()
        Assert.That(Rig.Radio("EX005") = "2000" And Rig.Radio("MR002") = memory)
        ' The upload must send more than 140 lines, and none of them may get "?;" back from the
        ' radio.
        Assert.That(Rig.Sent(mark), Has.Length.GreaterThan(140).And.None.EndsWith("?;"))
    End Sub

    <Test>
    Public Sub SnapshotTakesThePanelBackAfterFactoryReset()
        Dim snapshot = Folder & "/snapshot.txt"
        Rig.Answer(snapshot)
        Rig.Form.SaveSnapButton.PerformClick()
        Dim lines = File.ReadAllLines(snapshot)
        Assert.That(lines(0), Does.StartWith("#ZenmeFen 40 snapshot : FT 2000 at "))
        Assert.That(lines, Has.Length.EqualTo(74).And.Member("FA14250000").And.Member("AG0050"))
        ' Rig.Said.Skip(said) below sees only the messages shown after this point.
        Dim said = Rig.Said.Count
        Rig.Answer(DialogResult.Yes)
        Rig.Form.LostButton.PerformClick()
        Send()
        Assert.That(Rig.Said.Skip(said), Has.Member("DONE : all setting are reloaded !"))
        ' After the reset, FA reads "07000000" and AG0 "010", which join to "07000000010".
        Assert.That(Rig.Radio("FA") & Rig.Radio("AG0"), [Is].EqualTo("07000000010"))
        Rig.Answer(snapshot, DialogResult.Yes)
        Rig.Form.LoadSnapButton.PerformClick()
        Send()
        ' The snapshot restores FA "14250000" and AG0 "050"; the expected string is the two
        ' joined.
        Assert.That(Rig.Radio("FA") & Rig.Radio("AG0"), [Is].EqualTo("14250000050"))
    End Sub

    <Test>
    Public Sub BandStackAndFullBackupPutTheRadioBack()
        Dim stack = Folder & "/stack.txt", full = Folder & "/full.txt"
        Rig.Answer(stack)
        Rig.Form.StackSaveButton.PerformClick()
        Rig.Answer(full)
        Rig.Form.FullRtxBackup.PerformClick()
        Assert.That(File.ReadAllLines(stack)(0), Does.StartWith("#ZenmeFen 40 Band Stack Register : FT 2000 at "))
        Assert.That(File.ReadAllLines(full)(0), Does.StartWith("#ZenmeFen 60 FULL BACKUP : FT 2000 setting of "))
        Dim mark = Rig.Mark()
        Send("AG0200", "MG100")
        Rig.Answer(stack, DialogResult.Yes)
        Rig.Form.StackLoadButton.PerformClick()
        Send()
        ' The stack load puts back AG0 "050" and MG "060" after the test set them to 200 and 100.
        Assert.That(Rig.Radio("AG0") & Rig.Radio("MG"), [Is].EqualTo("050060"))
        Send("EX0052500", "MW00214070000+000000300000", "KM1CQ}", "SQ1200")
        Rig.Answer(full, DialogResult.Yes)
        Rig.Form.FullRtxRestore.PerformClick()
        Send()
        ' The full restore brings back menu EX005, memory 002, an empty keyer memory 1 and SQ1
        ' "100". Each of these was changed just before.
        Assert.That(Rig.Radio("EX005") & Rig.Radio("MR002") & Rig.Radio("KM1") & Rig.Radio("SQ1"), [Is].EqualTo("2000" & "14200000+000000200000" & "" & "100"))
        Assert.That(Rig.Radio("FA"), [Is].EqualTo("14250000"))
        Assert.That(Rig.Sent(mark), Has.None.EndsWith("?;"))
    End Sub

    <Test>
    Public Sub LoadersRefuseAFileOfAnotherKind()
        Dim other = Folder & "/other.txt"
        ' The header names a kind that none of the five loaders reads.
        File.WriteAllLines(other, {"#ZenmeFen 40 RX setting : FT 2000 at today", "EX0052500", "FA07000000"})
        Dim said = Rig.Said.Count, mark = Rig.Mark()
        ' The buttons are in the same order as the messages expected below.
        For Each load In {Rig.Form.UploadButton, Rig.Form.MemWriteButton, Rig.Form.LoadSnapButton, Rig.Form.StackLoadButton, Rig.Form.FullRtxRestore}
            Rig.Answer(other)
            load.PerformClick()
        Next
        Send()
        Assert.That(Rig.Said.Skip(said), [Is].EqualTo({"Wrong source setting file", "Wrong source setting file", "Wrong snapshot source file", "Wrong band stack source file", "Restore completed "}))
        ' Across all five refusals, the only traffic is one VM query with no reply text and the ID
        ' sent by Send.
        Assert.That(Rig.Sent(mark), [Is].EqualTo({"VM;" & vbTab, "ID;" & vbTab & "ID0251;"}))
    End Sub

    ''' <summary>Sends the commands to the radio, then waits until it has handled everything sent so far.</summary>
    Private Shared Sub Send(ParamArray commands() As String)
        Dim port = CType(Rig.Field(Rig.Form, "RS232"), SerialPort)
        ' ID goes last and the radio answers in order, so a reply that starts with ID means every
        ' command before it has been handled.
        For Each c In commands.Concat({"ID"})
            port.WriteLine(c)
        Next
        ' Earlier reply lines are read and dropped.
        Do Until port.ReadLine().StartsWith("ID")
        Loop
    End Sub
End Class
