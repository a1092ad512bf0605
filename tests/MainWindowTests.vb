''' <summary>
''' What the main window does. Bank 1 holds channel 0 on 145.500 MHz, which is on the air.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Narrow runs from 145.000 to 145.025 MHz with step code 3, which is 12.5 kHz in the
    ''' receiver's step list. So it holds three frequencies: 145000000, 145012500 and 145025000 Hz.
    ''' </summary>
    Private Const Narrow As String = "INSERT INTO ranges (rangename, freqlo, freqhi, step, mode) VALUES ('Narrow', 145000000, 145025000, 3, 0)"

    ''' <summary>
    ''' Raises the window's OnKeyDown with the key, the way a key press reaches the form.
    ''' </summary>
    Private Sub PressKey(ByVal toets As Keys)
        Raise(Window, "OnKeyDown", New KeyEventArgs(toets))
    End Sub

    <Fact>
    Sub BankScanStopsOnABusyChannelCountsTheCallOnceAndShowsIt()
        Run(Sub()
                Window.chkUseDelay.Checked = True
                Tick(2)     ' channel 1, then channel 0
                Tick(3)     ' busy: counted and logged, then held
                ' The scan holds on channel 0, the one on the air.
                Assert.Equal(OnAir, GlobintFrequency)
                Assert.Equal(1, CInt(Value("SELECT callcounter FROM channels WHERE bankname='Bank 1' AND channel=0")))
                With Window
                    Assert.Equal(1, .lstLog.Items.Count)
                    Assert.Equal({"0", "CALL", "Calling channel", "145.50000", "1"},
                                 {.lblChannelNumber.Text, .lblKanaalnaam.Text, .lblKanaalOmschrijving.Text, .lblFrequency.Text, .lblCallcounter.Text})
                    ' Busy and Tone are bold because the signal is there and the setup gave
                    ' channel 0 tone=1; CTCSS stays plain.
                    Assert.True(.lblBusy.Font.Bold)
                    Assert.True(.lblTone.Font.Bold)
                    Assert.False(.lblCTCSS.Font.Bold)
                    .butScanBank.PerformClick()     ' Stop scan
                End With
                ' After Stop scan, two more passes leave the frequency where it was.
                Tick(2)
                Assert.Equal("scankanaal", GlobTaakSoort)
                Assert.Equal(OnAir, GlobintFrequency)
            End Sub,
            Channel("Bank 1", 1, 146000000),
            "UPDATE channels SET tone=1 WHERE channel=0")
    End Sub

    <Fact>
    Sub WithoutDelayTheHitIsCountedAndLoggedOnTheBusyChannel()
        Run(Sub()
                Tick(3)     ' channel 1, channel 0, then its signal while the scan moves on
                ' Only channel 0 is counted; channel 1 at 146 MHz never shows busy.
                Assert.Equal({1, 0}, {CInt(Value("SELECT callcounter FROM channels WHERE channel=0")), CInt(Value("SELECT callcounter FROM channels WHERE channel=1"))})
                Assert.EndsWith("145.50000  0  Calling channel", Window.lstLog.Items(0).ToString)
            End Sub,
            Channel("Bank 1", 1, 146000000))
    End Sub

    <Fact>
    Sub HigherAttenuatorAndSquelchAreSentBeforeTuningLowerOnesAfter()
        Run(Sub()
                ' Empties what came before, so each assert below sees the lines of one pass only.
                Received()
                Tick()      ' channel 1: attenuator and squelch rise
                ' Going up to channel 1, ATT 1 and SQ 1,05 come before the fq command. Going back
                ' to channel 0, its lower squelch 3 and ATT 0 follow it. Each pass begins with the
                ' busy query and ends with MD.
                Assert.Equal({"BY 1", "ATT 1", "SQ 1,05", "fq 00146000000,0", "MD 2"}, Received())
                Tick()      ' channel 0: both fall back
                Assert.Equal({"BY 1", "fq 00145500000,0", "SQ 1,03", "ATT 0", "MD 0"}, Received())
            End Sub,
            Channel("Bank 1", 1, 146000000, "att=1, squelch=5, mode=2"))
    End Sub

    <Fact>
    Sub CarrierDelayHoldsWhileTheSignalLastsAndForThePeriodAfterIt()
        Run(Sub()
                Window.chkUseDelay.Checked = True
                Window.cmbDelay.SelectedIndex = 0       ' 1 sec, type Carrier
                Tick(3)
                ' 1.2 s is past the 1-second period, yet the hold goes on because the receiver
                ' still reports the signal.
                Threading.Thread.Sleep(1200)
                Tick()
                Assert.Equal(OnAir, GlobintFrequency)
                SendCommand("fq 00146100000,0")         ' tuned away on the receiver: the signal ends
                Tick()
                ' The signal has ended, but the period starts only now, so the scan still holds on
                ' 145.5 MHz.
                Assert.Equal(OnAir, GlobintFrequency)
                Threading.Thread.Sleep(1200)
                Tick()
                ' A further 1.2 s after the end of the signal, the scan moves on to channel 1.
                Assert.Equal(146000000, GlobintFrequency)
            End Sub,
            Channel("Bank 1", 1, 146000000))
    End Sub

    <Fact>
    Sub TimerDelayHoldsForThePeriodAloneWhileTheSignalLasts()
        Run(Sub()
                With Window
                    .chkUseDelay.Checked = True
                    .cmbDelay.SelectedIndex = 0
                    .cmbDelayType.SelectedIndex = 1
                End With
                Tick(4)
                Assert.Equal(OnAir, GlobintFrequency)
                Threading.Thread.Sleep(1200)
                ' With the Timer type, 1.2 s ends the hold even though the signal is still on the
                ' air.
                Tick()
                Assert.Equal(146000000, GlobintFrequency)
            End Sub,
            Channel("Bank 1", 1, 146000000))
    End Sub

    <Fact>
    Sub PriorityChannelsAreVisitedEachIntervalThenTheScanGoesOnWhereItWas()
        Run(Sub()
                Window.chkUsePriorityScan.Checked = True    ' every 2 secs
                ' Restarts the interval clock, so the first pass is still a normal scan step.
                GloBdPrioStartTime = Now
                Tick()
                Assert.Equal(146100000, GlobintFrequency)
                ' 2.1 s passes the 2-second interval, so the next pass visits priority channel 2
                ' at 146.2 MHz.
                Threading.Thread.Sleep(2100)
                Tick()
                Assert.Equal(146200000, GlobintFrequency)
                ' After the visit the scan returns to channel 1, where it was, and then steps on
                ' to channel 2 in its own order.
                Tick()
                Assert.Equal(146100000, GlobintFrequency)
                Tick()
                Assert.Equal(146200000, GlobintFrequency)
                Assert.Equal(0, GloBdintPrioStaatAan)
            End Sub,
            "UPDATE channels SET freq=146000000",
            Channel("Bank 1", 1, 146100000),
            Channel("Bank 1", 2, 146200000, "priority=1"))
    End Sub

    <Fact>
    Sub StopScanDuringAPriorityVisitStaysOnThatChannel()
        Run(Sub()
                Window.chkUsePriorityScan.Checked = True
                ' Three seconds back is past the 2-second interval, so the very first pass is a
                ' priority visit.
                GloBdPrioStartTime = Now.AddSeconds(-3)
                Tick()      ' the priority visit: channel 1's copy after the bank's rows
                Window.butScanBank.PerformClick()       ' Stop scan
                Tick(2)
                ' The stop leaves the visited channel 1 selected and held on the air, not the
                ' channel the scan was at.
                Assert.Equal(1, Window.cmbChannels.SelectedIndex)
                Assert.Equal("scankanaal", GlobTaakSoort)
                Assert.Equal(OnAir, GlobintFrequency)
            End Sub,
            "UPDATE channels SET freq=146000000",
            Channel("Bank 1", 1, OnAir, "priority=1"),
            Channel("Bank 1", 2, 146200000))
    End Sub

    <Fact>
    Sub ChoosingABankReloadsItsChannelsAndTheScan()
        Run(Sub()
                Window.cmbBanken.SelectedIndex = 1
                Assert.Equal({"0  -  146.00000  -  Channel 0", "1  -  146.10000  -  Channel 1"},
                             Window.cmbChannels.Items.Cast(Of Object).Select(Function(o) o.ToString))
                Assert.Equal("scanbank", GlobTaakSoort)
                Tick()
                ' The bank name changes only with the next pass, not when the bank is chosen.
                Assert.Equal("Bank 2", GlobstrBankNaam)
            End Sub,
            Channel("Bank 2", 0, 146000000),
            Channel("Bank 2", 1, 146100000))
    End Sub

    <Fact>
    Sub OneChannelIsHeldAndTheChannelKeysWrapAtBothEnds()
        Run(Sub()
                Tick()
                Window.butScanBank.PerformClick()       ' Stop scan
                ' Index 2 is the last channel, 146.2 MHz, and two passes tune it.
                Window.cmbChannels.SelectedIndex = 2
                Tick(2)
                Assert.Equal(146200000, GlobintFrequency)
                ' Up from the last channel wraps to channel 0. F1 then wraps down to channel 2,
                ' and F2 goes up to channel 0 again.
                Window.butChannelUp.PerformClick()
                Tick()
                Assert.Equal(OnAir, GlobintFrequency)
                PressKey(Keys.F1)
                Tick()
                Assert.Equal(146200000, GlobintFrequency)
                PressKey(Keys.F2)
                Tick()
                Assert.Equal(OnAir, GlobintFrequency)
            End Sub,
            Channel("Bank 1", 1, 146100000),
            Channel("Bank 1", 2, 146200000))
    End Sub

    <Fact>
    Sub RangeScanStepsThroughTheRangeAndWrapsAtBothEnds()
        Run(Sub()
                ' Index 1 is Narrow, after the first range.
                Window.cmbRanges.SelectedIndex = 1
                Tick(3)
                ' Three passes tune 145012500, then the high edge 145025000, then wrap to the low
                ' edge 145000000.
                Assert.Equal({"fq 00145012500,3", "fq 00145025000,3", "fq 00145000000,3"},
                             Received().Where(Function(r) r.StartsWith("fq")))
                ' The spectrum panel marks the low edge
                Using beeld As New Bitmap(Window.pnlSpectrum.Width, Window.pnlSpectrum.Height)
                    Using g As Graphics = Graphics.FromImage(beeld)
                        ' CopyFromScreen reads what is drawn on the screen, so the window must be
                        ' visible and uncovered. The pixel one in from the left and two up from
                        ' the bottom is checked.
                        g.CopyFromScreen(Window.pnlSpectrum.PointToScreen(Point.Empty), Point.Empty, beeld.Size)
                    End Using
                    Assert.Equal(Color.Black.ToArgb, beeld.GetPixel(1, beeld.Height - 2).ToArgb)
                End Using
                ' Down from the low edge wraps to the high edge.
                Window.butRangeDown.PerformClick()
                Tick()
                Assert.Equal(145025000, GlobintFrequency)
            End Sub,
            Narrow)
    End Sub

    <Fact>
    Sub RangeScanSkipsIgnoredFrequencies()
        Run(Sub()
                Window.chkUseIgnore.Checked = True
                Window.cmbRanges.SelectedIndex = 1
                Tick(2)
                ' 145012500 is in ignorefreqs, so two passes send a single tune, to 145025000.
                Assert.Equal({"fq 00145025000,3"}, Received().Where(Function(r) r.StartsWith("fq")))
            End Sub,
            Narrow,
            "INSERT INTO ignorefreqs (freq) VALUES (145012500)")
    End Sub

    <Fact>
    Sub KeypadTunesTheTypedFrequencyAndStepsMoveByTheStepSize()
        Run(Sub()
                With Window
                    ' The eight digits 14550000 make 145500000 Hz, since each key counts in 10 Hz
                    ' units.
                    For Each knop As Button In {.butNum1, .butNum4, .butNum5, .butNum5, .butNum0, .butNum0, .butNum0, .butNum0}
                        knop.PerformClick()
                    Next
                    Assert.Equal("145.50000", .lblFrequency.Text)
                    ' Keys change the frequency at once; the receiver is tuned only on the next
                    ' pass.
                    Tick()
                    Assert.Equal("fq 00145500000,0", Received().Last)
                    ' The step is 12.5 kHz, so the button and F12 take 145500000 up twice, to
                    ' 145525000.
                    .butFreqStepUp.PerformClick()       ' 12.5 kHz
                    PressKey(Keys.F12)
                    Assert.Equal(145525000, GlobintFrequency)
                    ' F10 raises the step to 15 kHz. F11 and the down button then take 145525000
                    ' down by 30000 to 145495000, and F9 lowers the step back.
                    PressKey(Keys.F10)                  ' 15.0 kHz
                    PressKey(Keys.F11)
                    .butFreqStepDown.PerformClick()
                    Assert.Equal(145495000, GlobintFrequency)
                    PressKey(Keys.F9)
                    Assert.Equal("12.5 kHz", .cmbStepSize.Text)
                    Tick()
                    ' The tune carries code 0, the 5 kHz step, which 145495000 fits.
                    Assert.Equal("fq 00145495000,0", Received().Last)
                End With
            End Sub)
    End Sub

    <Fact>
    Sub KeypadBackDropsTheLastDigitClearAndOverflowStartOver()
        Run(Sub()
                With Window
                    For Each knop As Button In {.butNum1, .butNum4, .butNum5, .ButNumBack}
                        knop.PerformClick()
                    Next
                    ' Typed 145 stands for 1450 Hz; Back drops the 5, leaving 14, which is 140 Hz.
                    Assert.Equal(140, GlobintFrequency)
                    .butNumClear.PerformClick()
                    .butNum7.PerformClick()
                    ' After Clear, a lone 7 is 70 Hz.
                    Assert.Equal(70, GlobintFrequency)
                    .butNumClear.PerformClick()
                    For Each knop As Button In {.butNum1, .butNum3, .butNum0, .butNum0, .butNum0, .butNum0, .butNum0, .butNum0, .butNum1}
                        knop.PerformClick()
                    Next
                    ' After nine digits the frequency is back at 0.
                    Assert.Equal(0, GlobintFrequency)
                End With
            End Sub)
    End Sub

    <Fact>
    Sub ModeAttenuatorSquelchAndLampReachTheReceiver()
        Run(Sub()
                ' The setup moves channel 0 to 146 MHz, off the air, so no signal adds lamp lines
                ' of its own.
                Tick()
                Received()
                With Window
                    .butMode.PerformClick()
                    .butATT.PerformClick()
                    .trkSquelch.Value = 5
                    ' Setting Value raises no Scroll event, so OnScroll is raised by hand, as a
                    ' drag would raise it.
                    Raise(.trkSquelch, "OnScroll", EventArgs.Empty)
                    Tick()
                    ' Mode, attenuator and squelch reach the receiver only with the next pass.
                    Assert.Equal({"BY 1", "ATT 1", "SQ 1,05", "MD 1"}, Received())
                    Assert.True(.lblModus1.Font.Bold)
                    Assert.True(.lblATT.Font.Bold)
                    .butLamp.PerformClick()
                    .butLamp.PerformClick()
                    ' The lamp commands go out at once, in lower case, without a pass.
                    Assert.Equal({"lmp 1", "lmp 0"}, Received())
                End With
            End Sub,
            "UPDATE channels SET freq=146000000")
    End Sub

    <Fact>
    Sub BacklightOnSignalsFollowsTheSignal()
        Run(Sub()
                Tick(3)     ' channel 1, channel 0, then its signal
                ' The signal on channel 0 turns the lamp on, and the pass to silent channel 1
                ' turns it off.
                Assert.Contains("lmp 1", Received())
                Tick()      ' no signal on channel 1
                Assert.Contains("lmp 0", Received())
            End Sub,
            Channel("Bank 1", 1, 146000000))
    End Sub

    <Fact>
    Sub TheCurrentFrequencyIsIgnoredOnceAndTheIgnoreEditorDeletesIt()
        Run(Sub()
                Tick()
                Window.butAddToIgnore.PerformClick()
                Window.butAddToIgnore.PerformClick()
                ' The second add of the same frequency gives no second row.
                Assert.Equal(1, CInt(Value("SELECT COUNT(*) FROM ignorefreqs WHERE freq=145500000")))
                ' Rows.Find looks up the primary key, so the in-memory ignore table also holds
                ' 145500000.
                Assert.NotNull(GlobdtIgnoreFrequencies.Rows.Find(OnAir))
                WithDialogs(Sub() Window.butEditIgnore.PerformClick(),
                            Sub(f)
                                Dim editor As frmEditIgnore = f
                                Assert.Equal("145.50000", editor.dgridFrequencys.Rows(0).Cells(1).Value)
                                editor.dgridFrequencys.Rows(0).Selected = True
                                editor.butDelFreq.PerformClick()
                                Assert.Equal(0, editor.dgridFrequencys.RowCount)
                                editor.butClose.PerformClick()
                            End Sub)
                ' Deleting in the editor empties the grid, the ignorefreqs table and the in-memory
                ' table.
                Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM ignorefreqs")))
                Assert.Equal(0, GlobdtIgnoreFrequencies.Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Sub HitsGoIntoTheLogfileWhichTheViewerListsAndClears()
        Run(Sub()
                Window.chkLogfile.Checked = True
                Window.chkUseDelay.Checked = True
                Tick(2)
                ' The hit reaches the logging table with channel 0's description; group is an SQL
                ' keyword, hence the brackets.
                Assert.Equal("Calling channel", Value("SELECT description FROM logging WHERE frequency=145500000 AND [group]='0'"))
                WithDialogs(Sub() Window.butViewlogfile.PerformClick(),
                            Sub(f)
                                Dim viewer As frmLogfile = f
                                Assert.Equal(1, viewer.dgridLogfile.RowCount)
                                Assert.Equal("145.50000", viewer.dgridLogfile.Rows(0).Cells(1).Value)
                                viewer.butClear.PerformClick()
                            End Sub,
                            Sub(box) Answer(box, DialogResult.OK))
                ' Clear, confirmed with OK, empties the logging table.
                Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM logging")))
            End Sub)
    End Sub

    <Fact>
    Sub TheOnScreenLogKeepsThirteenLines()
        Run(Sub()
                Tick(16)    ' without delay every pass on the busy channel is a hit
                ' More than 13 hits land, yet the list keeps 13.
                Assert.Equal(13, Window.lstLog.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Sub ClosingTheWindowSavesTheSettingsThatTheNextStartRestores()
        ' The driver row is deleted first, so the settings read by the next start come only from
        ' what closing this window saves.
        Run(Sub()
                With Window
                    .chkUseDelay.Checked = True
                    .cmbDelay.SelectedIndex = 9
                    .cmbDelayType.SelectedIndex = 1
                    .chkUsePriorityScan.Checked = True
                    .cmbPriorityInterval.SelectedIndex = 3
                    .cmbStepSize.SelectedIndex = 10
                    .trkSquelch.Value = 1
                    .butATT.PerformClick()
                    .chkLogfile.Checked = True
                    .chkLightOnSignal.Checked = False
                    .chkUseIgnore.Checked = True
                    .trkScanSpeed.Value = 10
                    .cmbBanken.SelectedIndex = 1
                End With
            End Sub,
            "DELETE FROM driver",
            Channel("Bank 2", 0, 146000000))
        ' Start opens the program again, and each value set above comes back, the attenuator as
        ' GlobintATT 1.
        Start(Sub()
                  With Window
                      Assert.Equal({True, True, True, False, True}, {.chkUseDelay.Checked, .chkUsePriorityScan.Checked, .chkLogfile.Checked, .chkLightOnSignal.Checked, .chkUseIgnore.Checked})
                      Assert.Equal({9, 1, 3, 10, 1, 10, 1}, {.cmbDelay.SelectedIndex, .cmbDelayType.SelectedIndex, .cmbPriorityInterval.SelectedIndex, .cmbStepSize.SelectedIndex, .trkSquelch.Value, .trkScanSpeed.Value, .cmbBanken.SelectedIndex})
                      Assert.Equal(1, GlobintATT)
                  End With
              End Sub)
    End Sub

    <Fact>
    Sub InfoOpensTheAboutBox()
        Run(Sub()
                WithDialogs(Sub() Window.InfoToolStripMenuItem1.PerformClick(),
                            Sub(f)
                                Dim about As AboutBox = f
                                ' The product name comes from the assembly's information.
                                Assert.Equal("DalraVio", about.lblProductName.Text)
                                about.OKButton.PerformClick()
                            End Sub)
            End Sub)
    End Sub

    <Fact>
    Sub FileCloseEndsTheProgramAndSavesTheSettings()
        ' Held outside Run so that the closed form can be checked after Run returns.
        Dim form As frmMain = Nothing
        Run(Sub()
                form = Window
                form.chkUseDelay.Checked = True
                ' Clicked in the opened menu while Timer1 runs a pass, as a user's click comes. A
                ' close inside the pass is refused here: under Mono it leaves the program running.
                Dim blnInPass As Boolean = True
                AddHandler form.FormClosing, Sub(s, e) e.Cancel = blnInPass
                form.FileToolStripMenuItem.ShowDropDown()
                ' BeginInvoke posts the click to the message loop, so it does not run inside this
                ' call.
                form.BeginInvoke(New MethodInvoker(AddressOf form.CloseToolStripMenuItem.PerformClick))
                Tick()
                ' With closing allowed again and Timer1 running, the window is left to close on
                ' its own.
                blnInPass = False
                form.Timer1.Start()
                ClosesItself = True
            End Sub)
        ' The window ended, and closing saved the delay setting to the driver table.
        Assert.True(form.IsDisposed)
        Assert.Equal(1, CInt(Value("SELECT UseDelay FROM driver")))
    End Sub

End Class
