''' <summary>
''' Turns button, list, key and timer events into changes to shared global state: the task kind
''' GlobTaakSoort, the frequency, the force-scan flag and the scan directions. Timer1 hands each
''' tick to Verwerktaak, so most handlers only set state and leave the radio work to that pass;
''' butLamp_Click is the exception and sends commands itself. Dialogs that edit banks, ranges or
''' ignored frequencies stop Timer1 first and call Verwerktaak once they close. For the bank's own
''' rows, the row index of GlobdtScanBankKanalen matches the index in cmbChannels.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Task changes made by the handlers below take effect on the next tick, not at once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Verwerktaak()
    End Sub

    Private Sub butScanBank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butScanBank.Click
        ' The caption shows the state. While it reads "Scan bank", a click starts a bank scan.
        ' Otherwise a click halts on the channel at the current scan position.
        If butScanBank.Text = "Scan bank" Then
            GlobTaakSoort = "scanbank"
        Else
            ' During a priority visit the position is a priority channel's copy after the bank's
            ' own rows, past the last line of cmbChannels: the channel's own row is chosen
            ' instead, and the visit ends.
            If GlobintBankScanKanaalPositie >= cmbChannels.Items.Count Then
                ' Example: cmbChannels has 10 rows and the position is 12. Rows 0 to 9 are
                ' searched for the same channel value, and the position moves to the match.
                For intRij As Integer = 0 To cmbChannels.Items.Count - 1
                    If GlobdtScanBankKanalen.Rows(intRij)("channel") = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("channel") Then
                        GlobintBankScanKanaalPositie = intRij
                        Exit For
                    End If
                Next
                GloBdintPrioStaatAan = 0
            End If
            ' A new index raises cmbChannels_SelectedIndexChanged, which also sets scankanaal. The
            ' next line sets it anyway, because an unchanged index raises no event.
            cmbChannels.SelectedIndex = GlobintBankScanKanaalPositie
            GlobTaakSoort = "scankanaal"
        End If

        ' Set on both paths, as the other channel and direction handlers do.
        GlobForceScan = True
    End Sub

    Private Sub cmbBanken_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBanken.SelectedIndexChanged
        'Bank is aangepast
        Dim strHuidigeTaak As String
        ' Refilling cmbChannels can raise its SelectedIndexChanged and switch the task to
        ' scankanaal. Saving and restoring the task keeps a running bank or range scan going.
        strHuidigeTaak = GlobTaakSoort
        LeesKanalen(cmbChannels, cmbBanken.SelectedItem.ToString)
        GlobTaakSoort = strHuidigeTaak
        ToolStripStatusLabel1.Text = ""
    End Sub

    Private Sub butFreqStepUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreqStepUp.Click
        ' FormatStep turns the step list's index into the amount added. The task becomes keyboard,
        ' the same task the keypad uses.
        GlobintFrequency = GlobintFrequency + FormatStep(cmbStepSize.SelectedIndex)
        GlobTaakSoort = "keyboard"
    End Sub

    Private Sub butFreqStepDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butFreqStepDown.Click
        GlobintFrequency = GlobintFrequency - FormatStep(cmbStepSize.SelectedIndex)
        ' A step larger than the frequency gives 0 rather than a negative value. Stepping up has
        ' no limit here.
        If GlobintFrequency < 0 Then GlobintFrequency = 0
        GlobTaakSoort = "keyboard"
    End Sub

    Private Sub butNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNum1.Click, butNum0.Click, butNum9.Click, butNum8.Click, butNum7.Click, butNum6.Click, butNum5.Click, butNum4.Click, butNum3.Click, butNum2.Click, ButNumBack.Click, butNumClear.Click
        Dim strHuidigegetal As String
        strHuidigegetal = ""
        ' The first digit after any other task, or a Clear, starts a fresh entry from 0. Later
        ' digits in keyboard mode append to it.
        If Not (GlobTaakSoort = "keyboard") Or sender.name = "butNumClear" Then
            GlobintTempFrequency = 0
        End If
        If sender.name = "ButNumBack" Then
            ' Backspace drops the last digit: 1234 / 10 = 123.4, and Int gives 123. Back and Clear
            ' set no digit, so the append below adds "" and keeps the number.
            GlobintTempFrequency = Int(GlobintTempFrequency / 10)
        End If
        GlobTaakSoort = "keyboard"
        Select Case sender.name
            Case "butNum0"
                strHuidigegetal = "0"
            Case "butNum1"
                strHuidigegetal = "1"
            Case "butNum2"
                strHuidigegetal = "2"
            Case "butNum3"
                strHuidigegetal = "3"
            Case "butNum4"
                strHuidigegetal = "4"
            Case "butNum5"
                strHuidigegetal = "5"
            Case "butNum6"
                strHuidigegetal = "6"
            Case "butNum7"
                strHuidigegetal = "7"
            Case "butNum8"
                strHuidigegetal = "8"
            Case "butNum9"
                strHuidigegetal = "9"
        End Select
        ' Digits are appended as text: 145 and then 8 gives "1458", which is 1458.
        GlobintTempFrequency = CInt(GlobintTempFrequency.ToString + strHuidigegetal)
        ' The largest value kept, 130000000, plus one more digit is at most 1300000009. That still
        ' fits CInt before it is reset here.
        If GlobintTempFrequency > 130000000 Then GlobintTempFrequency = 0

        ' The keypad number counts in tens of GlobintFrequency: typing 14550 gives 145500.
        GlobintFrequency = (GlobintTempFrequency) * 10
        PutOnDisplay()
    End Sub

    Private Sub butScanRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butScanRange.Click
        ' "Stop scan" marks a running range scan, and a click on it returns to hand tuning.
        If butScanRange.Text = "Stop scan" Then
            GlobTaakSoort = "hand"
        Else
            ' The selected range is read before GlobintFrequencyLo is used below as the starting
            ' frequency. Squelch, attenuation and the last send mode are zeroed for the scan.
            LeesGeselecteerdRange()
            GlobTaakSoort = "scanrange"
            GlobstrKanaalOmschrijving = cmbRanges.SelectedItem.ToString
            GlobLastSendMode = 0
            GlobintKanaalSquelch = 0
            GlobintKanaalATT = 0
            GlobintFrequency = GlobintFrequencyLo
        End If
    End Sub

    Private Sub butATT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butATT.Click
        ' Toggles between 0 and 1; any other value becomes 1.
        If GlobintATT = 1 Then GlobintATT = 0 Else GlobintATT = 1
    End Sub

    Private Sub butMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butMode.Click
        ' Changing the mode drops a bank scan to hand. The mode wraps from 5 to 0.
        If GlobTaakSoort = "scanbank" Then GlobTaakSoort = "hand"
        GlobintMode += 1
        If GlobintMode > 5 Then GlobintMode = 0
    End Sub

    Private Sub butEditBank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butEditBank.Click
        ' No tick runs while the dialog is open. Verwerktaak is then called directly.
        Timer1.Stop()
        frmEditBanken.ShowDialog()
        ToolStripStatusLabel1.Text = ""
        Verwerktaak()
    End Sub

    Private Sub butViewlogfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butViewlogfile.Click
        frmLogfile.ShowDialog()
    End Sub

    Private Sub butRangeEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRangeEdit.Click
        Timer1.Stop()
        Dim strFreqWaarden() As String
        ' The line is split on "-", and the trimmed first part is passed to Initialiseren. A line
        ' with no hyphen passes its whole text.
        Dim strGeselecteerdeRegel As String = cmbRanges.SelectedItem.ToString

        strFreqWaarden = strGeselecteerdeRegel.Split("-")
        frmEditRanges.Initialiseren(Trim(strFreqWaarden(0)))
        frmEditRanges.ShowDialog()
        Verwerktaak()
    End Sub

    Private Sub cmbRanges_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbRanges.SelectedIndexChanged
        ' Picking a range runs the scan-range button's logic, so the result depends on that
        ' button's caption.
        butScanRange_Click(sender, e)
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' The window closes on Timer1's next tick, after its pass: the menu is done with this click
        ' by then, and no pass is running. Under Mono, closing it from inside the click leaves the
        ' menu on a disposed window and the program running; so does closing it inside a pass
        ' (SendCommand pumps events), whose rest then makes a new, hidden frmMain. Application.Exit
        ' raises no FormClosed, which saves the settings.
        AddHandler Timer1.Tick, Sub() Close()
    End Sub

    Private Sub InfoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem1.Click
        AboutBox.ShowDialog()
    End Sub

    Private Sub cmbPriorityInterval_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPriorityInterval.SelectedIndexChanged
        Dim strHuidigeTaak As String
        strHuidigeTaak = GlobTaakSoort
        ' Reloads the current bank's channels and keeps the task as it was, as for a bank change.
        LeesKanalen(cmbChannels, cmbBanken.SelectedItem.ToString)
        GlobTaakSoort = strHuidigeTaak
    End Sub

    Private Sub trkSquelch_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkSquelch.Scroll
        GlobintSquelch = trkSquelch.Value
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Desktop settings are saved only here, when the window has closed.
        SaveDesktopSettings()
    End Sub

    Private Sub butEditIgnore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butEditIgnore.Click
        Timer1.Stop()
        frmEditIgnore.ShowDialog()
        Verwerktaak()
    End Sub

    Private Sub butAddToIgnore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butAddToIgnore.Click
        ' The frequency goes into the SQL as a number. The ignore list is reread straight after
        ' the insert.
        DatabaseCommand("INSERT INTO ignorefreqs (freq) values (" & GlobintFrequency & ")")
        LeesIgnoreFrequencies()
    End Sub

    Private Sub butLamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butLamp.Click
        ' Sends lmp 1 or lmp 0 to the radio at once, and GlobStatuslampForced remembers which was
        ' sent. Any nonzero value counts as on.
        If GlobStatuslampForced = 0 Then
            SendCommand("lmp 1")
            GlobStatuslampForced = 1
        Else
            SendCommand("lmp 0")
            GlobStatuslampForced = 0
        End If

    End Sub

    Private Sub butRangeUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRangeUp.Click
        ' Both range buttons force a range scan; GlobintScanRangeDown is 0 for up and 1 for down.
        GlobTaakSoort = "scanrange"
        GlobForceScan = True
        GlobintScanRangeDown = 0
    End Sub

    Private Sub butRangeDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butRangeDown.Click
        GlobTaakSoort = "scanrange"
        GlobForceScan = True
        GlobintScanRangeDown = 1
    End Sub

    Private Sub butChannelUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butChannelUp.Click
        'Taakstatus is scankanaal en radio luisters naar kanaal X
        If GlobTaakSoort = "scankanaal" Then
            ' Wraps at the end: with 8 channels, index 7 goes to 0. Outside scankanaal, only the
            ' force flag and direction change.
            If cmbChannels.SelectedIndex < cmbChannels.Items.Count - 1 Then
                cmbChannels.SelectedIndex += 1
            Else
                cmbChannels.SelectedIndex = 0
            End If
        End If
        GlobForceScan = True
        GlobintBankScanDown = 0
    End Sub

    Private Sub butChannelDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butChannelDown.Click
        'Taakstatus is scankanaal en radio luisters naar kanaal X
        If GlobTaakSoort = "scankanaal" Then
            If cmbChannels.SelectedIndex > 0 Then
                cmbChannels.SelectedIndex -= 1
            Else
                ' Wraps at the start: index 0 goes to the last channel.
                cmbChannels.SelectedIndex = cmbChannels.Items.Count - 1
            End If
        End If
        GlobForceScan = True
        GlobintBankScanDown = 1
    End Sub

    Private Sub cmbChannels_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbChannels.SelectedIndexChanged
        ' Any index change, by the user or by code, switches to single-channel listening. That is
        ' why the list refills above save and restore the task.
        GlobForceScan = True
        GlobTaakSoort = "scankanaal"
        'Wijzigingen aan de afstemming doorvoeren
    End Sub
    Private Sub frmMain_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Keys call the button handlers with Nothing, and those handlers read neither sender nor
        ' e.
        Try


            If e.KeyCode = Keys.F1 Then
                butChannelDown_Click(Nothing, Nothing)
            End If

            If e.KeyCode = Keys.F2 Then
                butChannelUp_Click(Nothing, Nothing)
            End If

            If e.KeyCode = Keys.F11 Then
                butFreqStepDown_Click(Nothing, Nothing)
            End If
            If e.KeyCode = Keys.F12 Then
                butFreqStepUp_Click(Nothing, Nothing)
            End If


            If e.KeyCode = Keys.F9 Then
                ' F9 stops at the first step size.
                If cmbStepSize.SelectedIndex > 0 Then
                    cmbStepSize.SelectedIndex -= 1
                End If
            End If

            If e.KeyCode = Keys.F10 Then
                ' F10 has no upper check. An index past the list throws, the empty Catch ignores
                ' it, and the step stays the same.
                cmbStepSize.SelectedIndex += 1
            End If
        Catch ex As Exception

        End Try


    End Sub
End Class
