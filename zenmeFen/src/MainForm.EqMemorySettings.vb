' Converts numbered memory slots to and from text in application settings. Each slot holds 22
' integers in Memory(slot, 0..21) and a label in MemoryName(slot). The save methods join them into
' one comma-separated string, "v0,v1,...,v21,label", store it in the matching MemNN setting and
' call My.Settings.Save. The restore methods split such a string back into the two arrays and
' write nothing to the settings. A slot has to be saved in this 23-field form before it can be
' restored.
Imports System.IO.Ports

Imports System.Data.OleDb
Imports ADODB
Imports Microsoft.Office.Interop.Excel

Imports C2DPushGraph



Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Loads one slot from its setting into Memory and MemoryName. MemNum is untyped, so Select
    ''' Case compares its value with each case number; a number that matches no case leaves
    ''' TempString empty.
    ''' </summary>
    Sub RestoreMemFromSetting(ByVal MemNum)

        Dim TempString As String = ""
        ' The fixed size is not kept, because the Split result below replaces the whole array.
        Dim TempStr(22) As String
        Dim idx As Byte
        Select Case MemNum
            Case 1
                TempString = My.Settings.Mem01
            Case 2
                TempString = My.Settings.Mem02
            Case 3
                TempString = My.Settings.Mem03
            Case 4
                TempString = My.Settings.Mem04
            Case 5
                TempString = My.Settings.Mem05
            Case 6
                TempString = My.Settings.Mem06
            Case 7
                TempString = My.Settings.Mem07
            Case 8
                TempString = My.Settings.Mem08
            Case 9
                TempString = My.Settings.Mem09
            Case 10
                TempString = My.Settings.Mem10
            Case 11
                TempString = My.Settings.Mem11
            Case 12
                TempString = My.Settings.Mem12
            Case 13
                TempString = My.Settings.Mem13
            Case 14
                TempString = My.Settings.Mem14
            Case 15
                TempString = My.Settings.Mem15
            Case 16
                TempString = My.Settings.Mem16
            Case 17
                TempString = My.Settings.Mem17
            Case 18
                TempString = My.Settings.Mem18
            Case 19
                TempString = My.Settings.Mem19
            Case 20
                TempString = My.Settings.Mem20
        End Select

        ' The split is done on every comma. A string saved as "3,0,...,0,Bass" splits into 23
        ' parts: indexes 0 to 21 hold the numbers and index 22 holds "Bass".
        TempStr = TempString.Split(",")
        ' Each text field goes through CInt. A field that is empty or not numeric makes the
        ' conversion throw, and any values already copied stay in Memory.
        For idx = 0 To 21
            Memory(MemNum, idx) = CInt(TempStr(idx))
        Next
        
        ' Only the 23rd field becomes the name. If a saved label itself contains a comma, only the
        ' text before that comma comes back here.
        MemoryName(MemNum) = TempStr(22)
    End Sub

    ''' <summary>
    ''' Builds the text form of one slot, stores it in the matching setting and saves the settings.
    ''' Its layout must stay in step with the restore methods, which read the numbers by position.
    ''' </summary>
    Sub SaveMemToSetting(ByVal CurrentMemNum)
        Dim TempString As String = ""
        Dim idx As Byte

        ' Each value is followed by a comma, so the 22 values produce 22 commas. For values 1 to
        ' 22 the text is "1,2,...,22," before the name is added.
        For idx = 0 To 21
            TempString = TempString & Memory(CurrentMemNum, idx) & ","
        Next

        ' No comma follows the name, so it becomes field 22 when the text is split again.
        TempString = TempString + MemoryName(CurrentMemNum)

        Select Case CurrentMemNum
            Case 1
                My.Settings.Mem01 = TempString
            Case 2
                My.Settings.Mem02 = TempString
            Case 3
                My.Settings.Mem03 = TempString
            Case 4
                My.Settings.Mem04 = TempString
            Case 5
                My.Settings.Mem05 = TempString
            Case 6
                My.Settings.Mem06 = TempString
            Case 7
                My.Settings.Mem07 = TempString
            Case 8
                My.Settings.Mem08 = TempString
            Case 9
                My.Settings.Mem09 = TempString
            Case 10
                My.Settings.Mem10 = TempString
            Case 11
                My.Settings.Mem11 = TempString
            Case 12
                My.Settings.Mem12 = TempString
            Case 13
                My.Settings.Mem13 = TempString
            Case 14
                My.Settings.Mem14 = TempString
            Case 15
                My.Settings.Mem15 = TempString
            Case 16
                My.Settings.Mem16 = TempString
            Case 17
                My.Settings.Mem17 = TempString
            Case 18
                My.Settings.Mem18 = TempString
            Case 19
                My.Settings.Mem19 = TempString
            Case 20
                My.Settings.Mem20 = TempString
            Case 21
                My.Settings.Mem21 = TempString
            Case 22
                My.Settings.Mem22 = TempString
            Case 23
                My.Settings.Mem23 = TempString
            Case 24
                My.Settings.Mem24 = TempString
            Case 25
                My.Settings.Mem25 = TempString
            Case 26
                My.Settings.Mem26 = TempString
            Case 27
                My.Settings.Mem27 = TempString
            Case 28
                My.Settings.Mem28 = TempString
            Case 29
                My.Settings.Mem29 = TempString
            Case 30
                My.Settings.Mem30 = TempString
            Case 31
                My.Settings.Mem31 = TempString
            Case 32
                My.Settings.Mem32 = TempString
            Case 33
                My.Settings.Mem33 = TempString
            Case 34
                My.Settings.Mem34 = TempString
            Case 35
                My.Settings.Mem35 = TempString
            Case 36
                My.Settings.Mem36 = TempString
            Case 37
                My.Settings.Mem37 = TempString
            Case 38
                My.Settings.Mem38 = TempString
            Case 39
                My.Settings.Mem39 = TempString
            Case 40
                My.Settings.Mem40 = TempString
        End Select

        ' Persists every setting changed since the last save, not only the slot just written.
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Loads all 40 slots from their settings in one pass. Unlike the single-slot version, it
    ''' checks each stored string for emptiness first.
    ''' </summary>
    Sub RestoreAllMemoryFromSetting()

        ' Index 0 is never filled, so TempString(n) lines up with setting MemNN and with slot n in
        ' Memory.
        Dim TempString(40) As String
        Dim TempStr(22) As String
        Dim idx As Byte
        Dim MemNum As Byte

        TempString(1) = My.Settings.Mem01
        TempString(2) = My.Settings.Mem02
        TempString(3) = My.Settings.Mem03
        TempString(4) = My.Settings.Mem04
        TempString(5) = My.Settings.Mem05
        TempString(6) = My.Settings.Mem06
        TempString(7) = My.Settings.Mem07
        TempString(8) = My.Settings.Mem08
        TempString(9) = My.Settings.Mem09
        TempString(10) = My.Settings.Mem10
        TempString(11) = My.Settings.Mem11
        TempString(12) = My.Settings.Mem12
        TempString(13) = My.Settings.Mem13
        TempString(14) = My.Settings.Mem14
        TempString(15) = My.Settings.Mem15
        TempString(16) = My.Settings.Mem16
        TempString(17) = My.Settings.Mem17
        TempString(18) = My.Settings.Mem18
        TempString(19) = My.Settings.Mem19
        TempString(20) = My.Settings.Mem20

        TempString(21) = My.Settings.Mem21
        TempString(22) = My.Settings.Mem22
        TempString(23) = My.Settings.Mem23
        TempString(24) = My.Settings.Mem24
        TempString(25) = My.Settings.Mem25
        TempString(26) = My.Settings.Mem26
        TempString(27) = My.Settings.Mem27
        TempString(28) = My.Settings.Mem28
        TempString(29) = My.Settings.Mem29
        TempString(30) = My.Settings.Mem30
        TempString(31) = My.Settings.Mem31
        TempString(32) = My.Settings.Mem32
        TempString(33) = My.Settings.Mem33
        TempString(34) = My.Settings.Mem34
        TempString(35) = My.Settings.Mem35
        TempString(36) = My.Settings.Mem36
        TempString(37) = My.Settings.Mem37
        TempString(38) = My.Settings.Mem38
        TempString(39) = My.Settings.Mem39
        TempString(40) = My.Settings.Mem40

        For MemNum = 1 To 40

            ' An empty setting means the slot was never stored. It is skipped instead of split,
            ' which avoids CInt failing on missing fields.
            If TempString(MemNum) <> "" Then
                TempStr = TempString(MemNum).Split(",")
                For idx = 0 To 21
                    Memory(MemNum, idx) = CInt(TempStr(idx))
                Next
                MemoryName(MemNum) = TempStr(22)
            Else
                ' Only the first value of an empty slot is reset. Its other 21 values and its name
                ' keep whatever they held before this call.
                Memory(MemNum, 0) = 0
            End If

        Next

    End Sub

    ''' <summary>
    ''' Writes all 40 slots to their settings and saves once at the end. Every slot gets a full
    ''' 23-field string, even one that was never filled, so after this runs the empty-string branch
    ''' of the bulk restore finds no empty settings.
    ''' </summary>
    Sub SaveAllMemoryToSetting()

        Dim TempString(40) As String
        Dim idx As Byte
        Dim MemNum As Byte

        For MemNum = 1 To 40
            For idx = 0 To 21
                ' Each element starts as Nothing, and & treats Nothing as an empty string, so the
                ' first value needs no special case. A slot of all zeros named "X" becomes
                ' "0,0,...,0,X".
                TempString(MemNum) = TempString(MemNum) & Memory(MemNum, idx) & ","
            Next
            ' If MemoryName(MemNum) is Nothing, the result ends with the 22nd comma. A later split
            ' then gives an empty 23rd field, and the name is restored as an empty string.
            TempString(MemNum) = TempString(MemNum) + MemoryName(MemNum)
        Next

        My.Settings.Mem01 = TempString(1)
        My.Settings.Mem02 = TempString(2)
        My.Settings.Mem03 = TempString(3)
        My.Settings.Mem04 = TempString(4)
        My.Settings.Mem05 = TempString(5)
        My.Settings.Mem06 = TempString(6)
        My.Settings.Mem07 = TempString(7)
        My.Settings.Mem08 = TempString(8)
        My.Settings.Mem09 = TempString(9)
        My.Settings.Mem10 = TempString(10)
        My.Settings.Mem11 = TempString(11)
        My.Settings.Mem12 = TempString(12)
        My.Settings.Mem13 = TempString(13)
        My.Settings.Mem14 = TempString(14)
        My.Settings.Mem15 = TempString(15)
        My.Settings.Mem16 = TempString(16)
        My.Settings.Mem17 = TempString(17)
        My.Settings.Mem18 = TempString(18)
        My.Settings.Mem19 = TempString(19)
        My.Settings.Mem20 = TempString(20)
        My.Settings.Mem21 = TempString(21)
        My.Settings.Mem22 = TempString(22)
        My.Settings.Mem23 = TempString(23)
        My.Settings.Mem24 = TempString(24)
        My.Settings.Mem25 = TempString(25)
        My.Settings.Mem26 = TempString(26)
        My.Settings.Mem27 = TempString(27)
        My.Settings.Mem28 = TempString(28)
        My.Settings.Mem29 = TempString(29)
        My.Settings.Mem30 = TempString(30)
        My.Settings.Mem31 = TempString(31)
        My.Settings.Mem32 = TempString(32)
        My.Settings.Mem33 = TempString(33)
        My.Settings.Mem34 = TempString(34)
        My.Settings.Mem35 = TempString(35)
        My.Settings.Mem36 = TempString(36)
        My.Settings.Mem37 = TempString(37)
        My.Settings.Mem38 = TempString(38)
        My.Settings.Mem39 = TempString(39)
        My.Settings.Mem40 = TempString(40)
        ' One Save after all 40 assignments persists the whole set together.
        My.Settings.Save()

    End Sub

End Class
