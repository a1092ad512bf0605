''' <summary>
''' Runs a timer-driven scan loop for a receiver driven by text commands over a serial port. Each
''' tick, Verwerktaak pauses the timer, reads the busy signal and handles the hold, the priority
''' bank pass and lamp switching. It then moves the position with Scanbank, ScanRange or ScanKanaal
''' and tunes the receiver with AansturenScanner. All of these share global state: the position, the
''' current frequency, the channel settings copied in by LeesKanaalGegevens, and the GlobLastSend
''' values, so only changed settings are sent again. The busy signal read on a tick belongs to the
''' frequency tuned on the tick before, so it must be read before the position moves.
''' </summary>
Module modRunner
    ''' <summary>
    ''' The timer is stopped first so ticks cannot overlap while SendCommand pumps messages and
    ''' waits up to two seconds per command. It is restarted on both exits, the ignore skip and the
    ''' normal end, including after any swallowed exception.
    ''' </summary>
    Sub Verwerktaak()

        ' Pause is set when a hold was already running as this tick began. It keeps a continuing
        ' signal from being logged again, and under delay type 1 it lets the scan move on once
        ' that hold expires.
        Dim Pause As Boolean = False

        frmMain.Timer1.Stop()
        Try

            Threading.Thread.Sleep(frmMain.trkScanSpeed.Value)

            ReadBusySignal()
            If GlobboolBusy Then
                Pause = Pause
            End If
            ' The seconds left are recomputed as the delay setting minus the time since the hold
            ' started. For example, a delay of 5 with 3 seconds elapsed leaves 2, and the advance
            ' test waits until this reaches zero or less.
            If GlobintDelayed > 0 Then
                Pause = True
                GlobintDelayed = (Val(frmMain.cmbDelay.Text) - Now.Subtract(GlobDelayedStarttime).TotalSeconds)
            End If

            ' The priority channels are the last GloBdintPrioAantalKanalen rows of the bank table.
            ' With 20 rows and 4 priority rows, the position is set to 15, and Scanbank's
            ' increment makes it 16, the first priority row. Clearing the hold and busy flag and
            ' forcing the scan makes this tick advance even during a hold.
            If GlobTaakSoort = "scanbank" And frmMain.chkUsePriorityScan.Checked = True And GloBdintPrioStaatAan = 0 Then
                If Date.Now.Subtract(GloBdPrioStartTime).TotalSeconds > Val(frmMain.cmbPriorityInterval.Text) Then
                    GloBdintPrioOudeZoekpositie = GlobintBankScanKanaalPositie
                    GlobintBankScanKanaalPositie = GlobdtScanBankKanalen.rows.count - GloBdintPrioAantalKanalen - 1
                    GloBdintPrioStaatAan = 1
                    GlobintDelayed = 0
                    GlobForceScan = True
                    GlobboolBusy = False
                End If
            End If

            ' The busy state is acted on before the scan advances, for the frequency it was read
            ' on. After an ignore skip that frequency was never tuned and the receiver still sits on
            ' the previous one, so there is no hit.
            If GlobboolBusy = True And GlobintFrequency = GlobLastSendFrequency Then
                ' The character at index 3 of the mode reply is compared with the wanted mode, and
                ' the mode is only sent again on a mismatch.
                If SendCommand("MD").Substring(3, 1) <> GlobintMode.ToString Then
                    SendCommand("MD " & GlobintMode.ToString)
                End If

                ' GlobStatusLamp tracks what was last sent, so the lamp command only goes out on a
                ' change. GlobStatuslampForced set to 1 keeps the lamp on when the signal drops.
                If frmMain.chkLightOnSignal.Checked = True And GlobStatusLamp = 0 Then
                    SendCommand("lmp 1")
                    GlobStatusLamp = 1
                End If
                If Not Pause Then
                    WriteCallCounter()
                    WriteLog()
                End If

                ' Each busy tick normally restarts the hold from now. Under delay type 1, a hold
                ' that is already running keeps its original start, so it expires even while the
                ' signal continues.
                If frmMain.chkUseDelay.Checked = True Then
                    If Pause = True And frmMain.cmbDelayType.SelectedIndex = 1 Then

                        Pause = Pause
                    Else
                        GlobDelayedStarttime = Now()
                        GlobintDelayed = Val(frmMain.cmbDelay.Text)

                    End If


                End If

            Else
                If frmMain.chkLightOnSignal.Checked = True And GlobStatusLamp = 1 And GlobStatuslampForced = 0 Then
                    SendCommand("lmp 0")
                    GlobStatusLamp = 0
                End If
            End If

            ' The scan advances when the hold has expired with no signal, when priority forces it,
            ' or when delay is off. Delay type 1 also advances once a running hold expires, even
            ' while busy.
            If (GlobintDelayed <= 0 And Not GlobboolBusy) Or GlobForceScan Or frmMain.chkUseDelay.Checked = False Or (Pause And GlobintDelayed <= 0 And frmMain.cmbDelayType.SelectedIndex = 1) Then
                ' Only these three task kinds move the position. For any other kind, the frequency
                ' set elsewhere is kept, and AansturenScanner still tunes it below.
                Select Case GlobTaakSoort
                    Case "scanbank" : Scanbank()
                    Case "scanrange" : ScanRange()
                    Case "scankanaal" : ScanKanaal()
                End Select

                GlobForceScan = False
            End If
            Dim tb_row As DataRow
            If frmMain.chkUseIgnore.Checked = True Then
                If GlobTaakSoort = "scanrange" Then
                    ' Find needs a primary key on frequency. An ignored frequency is not tuned, so
                    ' it gets no busy handling or logging, and the next tick steps past it.
                    tb_row = GlobdtIgnoreFrequencies.Rows.Find(GlobintFrequency)

                    If tb_row IsNot Nothing Then
                        frmMain.Timer1.Start()

                        Exit Sub
                    End If

                End If

            End If
            ' Tuning comes after the step, so the next tick's busy read applies to the new
            ' frequency.
            AansturenScanner()
            PutOnDisplay()
        Catch Ex As Exception

        End Try

        frmMain.Timer1.Start()

    End Sub

    ''' <summary>
    ''' Outside a priority pass, the normal rows are 0 to Count minus the priority count minus 1,
    ''' and both ends wrap. With 20 rows and 4 priority rows, 16 wraps to 0 and -1 wraps to 15.
    ''' During a pass the position only climbs.
    ''' </summary>
    Sub Scanbank()

        Try
            If GlobintBankScanDown = 1 And GloBdintPrioStaatAan = 0 Then
                GlobintBankScanKanaalPositie -= 1

            Else
                GlobintBankScanKanaalPositie += 1
            End If
            If GloBdintPrioStaatAan = 0 Then
                If GlobintBankScanKanaalPositie >= (GlobdtScanBankKanalen.Rows.Count - GloBdintPrioAantalKanalen) Then
                    GlobintBankScanKanaalPositie = 0
                ElseIf GlobintBankScanKanaalPositie < 0 Then
                    GlobintBankScanKanaalPositie = GlobdtScanBankKanalen.Rows.Count - GloBdintPrioAantalKanalen - 1
                End If
            Else    'prio 
                If GlobintBankScanKanaalPositie >= GlobdtScanBankKanalen.Rows.Count Then
                    ' Past the last priority row, the saved position is restored without a step.
                    ' The channel that was interrupted is therefore loaded again, and the priority
                    ' interval starts counting anew.
                    GlobintBankScanKanaalPositie = GloBdintPrioOudeZoekpositie
                    GloBdPrioStartTime = Date.Now
                    GloBdintPrioStaatAan = 0

                End If
            End If

            LeesKanaalGegevens()
        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The combo box index is used directly as a row number, so its items must be in the same order
    ''' as the bank table. With nothing selected, the previous position stays.
    ''' </summary>
    Sub ScanKanaal()
        Try
            If frmMain.cmbChannels.SelectedIndex <> -1 Then
                GlobintBankScanKanaalPositie = frmMain.cmbChannels.SelectedIndex
            End If
            LeesKanaalGegevens()
        Catch Ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Copies the current row into the globals that AansturenScanner and the logging read. If a
    ''' column is missing or fails to convert, the exception is swallowed. Globals assigned before
    ''' that column keep their new values, and the rest keep the previous channel's values.
    ''' </summary>
    Sub LeesKanaalGegevens()
        Try
            GlobintFrequency = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("freq")
            GlobintMode = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("mode")
            GlobintCallCounter = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("callcounter")
            GlobstrBankNaam = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("bankname")
            GlobintKanaalNumber = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("channel")
            GlobstrKanaalNaam = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("freqname").ToString
            GlobstrKanaalOmschrijving = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("freqdescription").ToString
            GlobintKanaalLockout = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("lockout")
            GlobintKanaalATT = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("att")
            GlobintKanaalPriority = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("priority")
            GlobintKanaalSquelch = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("squelch")
            GlobintKanaalStepsize = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("step")
            GlobintKanaalTone = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("tone")
            GlobintKanaalCTCSS = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("ctcss")
            GlobintKanaalDCS = GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie)("dcs")
        Catch Ex As Exception

        End Try
    End Sub


    Sub ScanRange()
        Try
            ' The marker is drawn for the frequency whose busy state this pass read, before the step.
            PutSpectrum()
            If GlobintScanRangeDown = 1 Then
                ' The step table entry is in kHz and the frequency in Hz, so an entry of 25 moves
                ' the frequency by 25000.
                GlobintFrequency -= Val(arrKanaalStepsize(GlobintStepSize)) * 1000
            Else
                GlobintFrequency += Val(arrKanaalStepsize(GlobintStepSize)) * 1000
            End If
            ' Passing the upper bound jumps to the lower bound and the reverse. With Hi at
            ' 146000000 and a step of 25000, 145990000 becomes 146015000, which is above Hi, so it
            ' becomes Lo.
            If GlobintFrequency > GlobintFrequencyHi Then
                GlobintFrequency = GlobintFrequencyLo
            End If
            If GlobintFrequency < GlobintFrequencyLo Then
                GlobintFrequency = GlobintFrequencyHi
            End If
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each setting is only queued when it differs from the last value sent. If the attenuation or
    ''' squelch goes up, the order is attenuation, squelch, then frequency. Otherwise the frequency
    ''' goes first and the order is reversed. The mode is sent after all of them.
    ''' </summary>
    Sub AansturenScanner()
        Try

            Dim strCMD1 As String = ""
            Dim strCMD2 As String = ""
            Dim strCMD3 As String = ""
            Dim doUp As Boolean = False

            'Sequencing is important, especially on lower powered transceivers. 
            '(This is what HT programmer does, thus OEM software)
            '1- Switch off LCD
            '2- ATT (Tri-state)
            '3- Squelch
            '4- Change Frequency
            If GlobLastSendATT <> (GlobintKanaalATT Or GlobintATT) Then
                If GlobLastSendATT < (GlobintKanaalATT Or GlobintATT) Then
                    doUp = True
                End If
                strCMD1 = "ATT " & (GlobintKanaalATT Or GlobintATT).ToString
                GlobLastSendATT = GlobintKanaalATT Or GlobintATT
            End If

            ' A channel squelch of 0 falls back to the global squelch. The value is padded to two
            ' digits, so 5 is sent as "SQ 1,05".
            If GlobintKanaalSquelch > 0 Then
                If GlobLastSendSquelch <> GlobintKanaalSquelch Then
                    If GlobLastSendSquelch < GlobintKanaalSquelch Then
                        doUp = True
                    End If
                    strCMD2 = "SQ 1," & (GlobintKanaalSquelch.ToString.PadLeft(2, "0"))
                    GlobLastSendSquelch = GlobintKanaalSquelch
                End If
            Else
                If GlobLastSendSquelch <> GlobintSquelch Then
                    If GlobLastSendSquelch < GlobintSquelch Then
                        doUp = True
                    End If
                    strCMD2 = "SQ 1," & (GlobintSquelch.ToString.PadLeft(2, "0"))
                    GlobLastSendSquelch = GlobintSquelch
                End If
            End If

            If GlobLastSendFrequency <> GlobintFrequency Then
                Dim stepsize As Integer

                Select Case GlobTaakSoort
                    Case "scanbank" : stepsize = GlobintKanaalStepsize
                    Case "scanrange" : stepsize = GlobintStepSize
                    Case "keyboard" : stepsize = BepaalStepSize(GlobintFrequency / 1000000)
                    Case Else : stepsize = 0
                End Select
                ' The frequency is padded to 11 digits, so 145500000 becomes "00145500000". In
                ' keyboard mode the step is derived from the frequency in MHz.
                strCMD3 = "fq " & GlobintFrequency.ToString.PadLeft(11, "0") & "," & stepsize.ToString
                GlobLastSendFrequency = GlobintFrequency
            End If
            If doUp Then
                If strCMD1 <> "" Then
                    SendCommand(strCMD1)
                End If
                If strCMD2 <> "" Then
                    SendCommand(strCMD2)
                End If
                If strCMD3 <> "" Then
                    SendCommand(strCMD3)
                End If
            Else

                If strCMD3 <> "" Then
                    SendCommand(strCMD3)
                End If

                If strCMD2 <> "" Then
                    SendCommand(strCMD2)
                End If
                If strCMD1 <> "" Then
                    SendCommand(strCMD1)
                End If

            End If

            If GlobLastSendMode <> GlobintMode Then
                If GlobintMode > 2 Then
                    GlobintMode = GlobintMode
                End If
                SendCommand("MD " & GlobintMode.ToString)
                GlobLastSendMode = GlobintMode
            End If
        Catch Ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Writes the command, then polls Received while pumping messages until the last character is a
    ''' carriage return (13) or two seconds pass. "TIMEOUT" is returned only when nothing arrived at
    ''' all; a partial reply without a carriage return is returned as it is.
    ''' </summary>
    Public Function SendCommand(ByVal strCommand) As String
        SendCommand = ""
        Dim tnow As Long
        tnow = Date.Now.Ticks
        Dim timeOut As Integer = 2     ' Seconds
        Dim sec As Long = 0
        Dim antw As Integer = 0
        objSerialPort.WriteData(strCommand)
        'Should be HIGHLY unnecessary... but... well... it's fun with buffers...
        While sec < timeOut And antw <> 13
            sec = TimeSpan.FromTicks(Date.Now.Ticks - tnow).TotalSeconds
            Application.DoEvents()
            SendCommand = objSerialPort.Received
            If SendCommand <> "" Then
                antw = Asc(SendCommand.Substring(SendCommand.Length - 1, 1))
            End If
        End While
        If sec >= timeOut And SendCommand = "" Then
            SendCommand = "TIMEOUT"
        End If
        ' A reply ending in "N" plus a carriage return in bank or channel mode puts the channel
        ' number and its frequency in MHz in the status bar.
        If Right(SendCommand, 2) = "N" & Chr(13) Then
            If (GlobTaakSoort = "scanbank" Or GlobTaakSoort = "scankanaal") Then
                frmMain.ToolStripStatusLabel1.Text = "Setting error on channel: " & GlobintKanaalNumber & " with frequency: " & (GlobintFrequency / 1000000).ToString
            End If
        End If
    End Function

    ''' <summary>
    ''' Busy is read from the character at index 5 of the reply. For "BY 1,1" plus a carriage
    ''' return, the length is 7 and index 5 is "1", so the receiver is busy. A "TIMEOUT" reply gives
    ''' "U" there, which means not busy. Replies of 6 characters or fewer leave GlobboolBusy as it
    ''' was.
    ''' </summary>
    Sub ReadBusySignal()
        'Accoording the Zalnodor manual (http://www.zalnodor.com/i/products/info/amateur/pdf/th_f7_protocol.pdf)
        'Busy signal must be: Writing: 'BY 1' Reply 'BY 1,"value"
        Dim strReply As String
        strReply = SendCommand("BY 1")
        If strReply.Length > 6 Then
            If strReply.Substring(5, 1) = "1" Then
                GlobboolBusy = True
                Exit Sub
            Else
                GlobboolBusy = False
            End If
        End If
    End Sub


End Module
