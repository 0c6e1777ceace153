' Switches the main tab control from the function keys, and while the first tab is selected,
' drives the dial pad's buttons from the numeric keypad, Enter and Backspace. One KeyUp handler
' does both jobs. It first applies any function-key tab change and then tests the selected index,
' so the keypad mapping sees the tab as it stands after that change. Keypad presses go through the
' same click handlers the on-screen buttons use.
Imports ComponentFactory.Krypton.Toolkit
Imports System.IO.Ports
Imports System.Math

Partial Public Class MainForm
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Frame Functions"

#Region "KeyUp"

    ''' <summary>
    ''' Acts on key release, not key press. Each test is a separate If rather than ElseIf, but an
    ''' event carries one KeyCode, so at most one tab branch and one keypad branch can match.
    ''' </summary>
    Private Sub MainForm_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyUp

        'F1
        If e.KeyCode = Keys.F1 Then
            ' F1 through F12 select twelve tab pages in order. None of these keys is a numpad,
            ' Enter or Backspace code, so they never also trigger a dial button.
            A_TabControl.SelectedTab = DialTabPage ' Dial
        End If
        'F2
        If e.KeyCode = Keys.F2 Then
            A_TabControl.SelectedTab = TxTabPage ' Tx
        End If
        'F3
        If e.KeyCode = Keys.F3 Then
            A_TabControl.SelectedTab = RxTabPage ' Rx
        End If
        'F4
        If e.KeyCode = Keys.F4 Then
            A_TabControl.SelectedTab = CwTabPage ' Cw
        End If
        'F5
        If e.KeyCode = Keys.F5 Then
            A_TabControl.SelectedTab = MetersTabPage ' Met
        End If
        'F6
        If e.KeyCode = Keys.F6 Then
            A_TabControl.SelectedTab = PanoramicTabPage ' Pan
        End If
        'F7
        If e.KeyCode = Keys.F7 Then
            A_TabControl.SelectedTab = GeneralTabPage ' Gen
        End If
        'F8
        If e.KeyCode = Keys.F8 Then
            A_TabControl.SelectedTab = DigSetTabPage ' DSet
        End If
        'F9
        If e.KeyCode = Keys.F9 Then
            A_TabControl.SelectedTab = FmTabPage ' Fm
        End If
        'F10
        If e.KeyCode = Keys.F10 Then
            A_TabControl.SelectedTab = SwrTabPage ' Swr
        End If
        'F11
        If e.KeyCode = Keys.F11 Then
            A_TabControl.SelectedTab = MenuReadTabPage ' Men
        End If
        'F12
        If e.KeyCode = Keys.F12 Then
            A_TabControl.SelectedTab = UtilityTabPage ' Utl
        End If

        '::::::::::::::::::::::::::::::::::::::::::::
        'Dial Tab

        If A_TabControl.SelectedIndex = 0 Then

            'Numeric Pad

            'Numpad1 = DialButton1
            If e.KeyCode = Keys.NumPad1 Then
                ' The tab is tested by position 0, not by page, so reordering the tabs moves this
                ' mapping to whatever page comes first. The click handlers get Nothing for both
                ' sender and event args, so they must not read either.
                DialButton1_Click(Nothing, Nothing)
            End If

            'Numpad2 = DialButton2
            If e.KeyCode = Keys.NumPad2 Then
                DialButton2_Click(Nothing, Nothing)
            End If

            'Numpad3 = DialButton3
            If e.KeyCode = Keys.NumPad3 Then
                DialButton3_Click(Nothing, Nothing)
            End If

            'Numpad4 = DialButton4
            If e.KeyCode = Keys.NumPad4 Then
                DialButton4_Click(Nothing, Nothing)
            End If

            'Numpad5 = DialButton5
            If e.KeyCode = Keys.NumPad5 Then
                DialButton5_Click(Nothing, Nothing)
            End If

            'Numpad6 = DialButton6
            If e.KeyCode = Keys.NumPad6 Then
                DialButton6_Click(Nothing, Nothing)
            End If

            'Numpad7 = DialButton7
            If e.KeyCode = Keys.NumPad7 Then
                DialButton7_Click(Nothing, Nothing)
            End If

            'Numpad8 = DialButton8
            If e.KeyCode = Keys.NumPad8 Then
                DialButton8_Click(Nothing, Nothing)
            End If

            'Numpad9 = DialButton9
            If e.KeyCode = Keys.NumPad9 Then
                DialButton9_Click(Nothing, Nothing)
            End If

            'Numpad0 = DialButton0
            If e.KeyCode = Keys.NumPad0 Then
                DialButton0_Click(Nothing, Nothing)
            End If

            'Enter = DialButtonEnt
            If e.KeyCode = Keys.Enter Then
                DialButtonEnt_Click(Nothing, Nothing)
            End If

            'Backspace
            If e.KeyCode = Keys.Back Then
                ' Outside the first tab, the keypad, Enter and Backspace do nothing in this
                ' handler.
                DialButtonBkspc_Click(Nothing, Nothing)
            End If

        End If

    End Sub
#End Region

#End Region

End Class
