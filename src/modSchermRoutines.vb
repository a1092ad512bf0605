''' <summary>
''' Copies the program's shared global radio state onto the main form and its spectrum panel.
''' PutOnDisplay reads the Glob variables and sets the window caption, the labels, the squelch
''' trackbar and the scan button captions. Active indicators turn bold black, and inactive ones turn
''' regular in the green dispColor. PutSpectrum paints one column for the current frequency, placed
''' within the Lo to Hi range. FormatFrequency turns a frequency value into dotted text for
''' PutOnDisplay. Nothing here stores state, so the screen shows the globals only as they stood at
''' the last call.
''' </summary>
Module modSchermRoutines
 
    'Update display
    Public Sub PutOnDisplay()
        Dim dispColor As Color = Color.FromArgb(0, 160, 0)
        With frmMain

            ' While minimized and busy, the caption carries the channel description, so it stays
            ' visible without restoring the window.
            If .WindowState = FormWindowState.Minimized And GlobboolBusy = True Then
                .Text = GlobstrKanaalOmschrijving
            Else
                .Text = "Zalnodor TH-F7 Radio Control Center"
            End If

            ' Channel number and description are only meaningful during a bank or channel scan.
            ' Any other task kind shows "--" instead.
            If GlobTaakSoort = "scanbank" Or GlobTaakSoort = "scankanaal" Then
                .lblChannelNumber.Text = GlobintKanaalNumber
                .lblKanaalOmschrijving.Text = GlobstrKanaalOmschrijving
                .lblKanaalnaam.Text = GlobstrKanaalNaam
            Else
                .lblChannelNumber.Text = "--"
                .lblKanaalOmschrijving.Text = "--"
            End If
            frmMain.lblFrequency.Text = FormatFrequency(GlobintFrequency)

            ' Only a flag value of exactly 1 counts as set. Any other value, including 2, falls to
            ' the inactive styling; the same holds for the tone, CTCSS and DCS flags below.
            If GlobintKanaalPriority = 1 Then
                .lblPriority.Font = New Font(.lblPriority.Font, FontStyle.Bold)
                .lblPriority.ForeColor = Color.Black
            Else
                .lblPriority.Font = New Font(.lblPriority.Font, FontStyle.Regular)
                .lblPriority.ForeColor = dispColor
            End If

            If GlobintCallCounter > 0 Then
                .lblCallcounter.Text = GlobintCallCounter
                .lblCallcounter.Font = New Font(.lblCallcounter.Font, FontStyle.Bold)
                .lblCallCounterText.Font = New Font(.lblCallCounterText.Font, FontStyle.Bold)
                .lblCallcounter.ForeColor = Color.Black
                .lblCallCounterText.ForeColor = Color.Black
            Else
                .lblCallcounter.Text = "--"
                .lblCallcounter.Font = New Font(.lblCallcounter.Font, FontStyle.Regular)
                .lblCallCounterText.Font = New Font(.lblCallCounterText.Font, FontStyle.Regular)
                .lblCallcounter.ForeColor = dispColor
                .lblCallCounterText.ForeColor = dispColor
            End If

            If GlobboolBusy = True Then
                .lblBusy.Font = New Font(.lblBusy.Font, FontStyle.Bold)
                .lblBusy.ForeColor = Color.Black
            Else
                .lblBusy.Font = New Font(.lblBusy.Font, FontStyle.Regular)
                .lblBusy.ForeColor = dispColor
            End If

            ' The attenuator indicator lights if either the general setting or the current
            ' channel's setting is 1.
            If GlobintATT = 1 Or GlobintKanaalATT = 1 Then
                .lblATT.Font = New Font(.lblATT.Font, FontStyle.Bold)
                .lblATT.ForeColor = Color.Black
            Else
                .lblATT.Font = New Font(.lblATT.Font, FontStyle.Regular)
                .lblATT.ForeColor = dispColor
            End If

            ' A positive delay puts the seconds into the text, so 3 shows "3 sec. Delayed"; zero
            ' or a negative value shows the plain word.
            If GlobintDelayed > 0 Then
                .lblDelayed.Font = New Font(.lblDelayed.Font, FontStyle.Bold)
                .lblDelayed.ForeColor = Color.Black
                .lblDelayed.Text = GlobintDelayed.ToString & " sec. Delayed"
            Else
                .lblDelayed.Font = New Font(.lblDelayed.Font, FontStyle.Regular)
                .lblDelayed.ForeColor = dispColor
                .lblDelayed.Text = "Delayed"
            End If

            ' A positive channel squelch overrides the general squelch. TrackBar.Value throws
            ' ArgumentOutOfRangeException if the value lies outside the trackbar's Minimum to
            ' Maximum.
            If GlobintKanaalSquelch > 0 Then
                .trkSquelch.Value = GlobintKanaalSquelch
            Else
                .trkSquelch.Value = GlobintSquelch
            End If

            If GlobintKanaalTone = 1 Then
                .lblTone.Font = New Font(.lblTone.Font, FontStyle.Bold)
                .lblTone.ForeColor = Color.Black
            Else
                .lblTone.Font = New Font(.lblTone.Font, FontStyle.Regular)
                .lblTone.ForeColor = dispColor
            End If

            If GlobintKanaalCTCSS = 1 Then
                .lblCTCSS.Font = New Font(.lblCTCSS.Font, FontStyle.Bold)
                .lblCTCSS.ForeColor = Color.Black
            Else
                .lblCTCSS.Font = New Font(.lblCTCSS.Font, FontStyle.Regular)
                .lblCTCSS.ForeColor = dispColor
            End If

            If GlobintKanaalDCS = 1 Then
                .lblDCS.Font = New Font(.lblDCS.Font, FontStyle.Bold)
                .lblDCS.ForeColor = Color.Black
            Else
                .lblDCS.Font = New Font(.lblDCS.Font, FontStyle.Regular)
                .lblDCS.ForeColor = dispColor
            End If


            ' All six mode labels are reset first so that only the current mode stays highlighted.
            ' A GlobintMode outside 0 to 5 leaves all six unhighlighted.
            .lblModus0.Font = New Font(.lblModus0.Font, FontStyle.Regular)
            .lblModus1.Font = New Font(.lblModus1.Font, FontStyle.Regular)
            .lblModus2.Font = New Font(.lblModus2.Font, FontStyle.Regular)
            .lblModus3.Font = New Font(.lblModus3.Font, FontStyle.Regular)
            .lblModus4.Font = New Font(.lblModus4.Font, FontStyle.Regular)
            .lblModus5.Font = New Font(.lblModus5.Font, FontStyle.Regular)

            .lblModus0.ForeColor = dispColor
            .lblModus1.ForeColor = dispColor
            .lblModus2.ForeColor = dispColor
            .lblModus3.ForeColor = dispColor
            .lblModus4.ForeColor = dispColor
            .lblModus5.ForeColor = dispColor

            Select Case GlobintMode
                Case 0
                    .lblModus0.Font = New Font(.lblModus0.Font, FontStyle.Bold)
                    .lblModus0.ForeColor = Color.Black
                Case 1
                    .lblModus1.Font = New Font(.lblModus1.Font, FontStyle.Bold)
                    .lblModus1.ForeColor = Color.Black
                Case 2
                    .lblModus2.Font = New Font(.lblModus2.Font, FontStyle.Bold)
                    .lblModus2.ForeColor = Color.Black
                Case 3
                    .lblModus3.Font = New Font(.lblModus3.Font, FontStyle.Bold)
                    .lblModus3.ForeColor = Color.Black
                Case 4
                    .lblModus4.Font = New Font(.lblModus4.Font, FontStyle.Bold)
                    .lblModus4.ForeColor = Color.Black
                Case 5
                    .lblModus5.Font = New Font(.lblModus5.Font, FontStyle.Bold)
                    .lblModus5.ForeColor = Color.Black
            End Select

            ' While its own scan runs, each scan button's caption changes to "Stop scan", and the
            ' caption returns to normal for any other task.
            If GlobTaakSoort = "scanbank" Then
                .butScanBank.Text = "Stop scan"
            Else
                .butScanBank.Text = "Scan bank"
            End If

            If GlobTaakSoort = "scanrange" Then
                .butScanRange.Text = "Stop scan"
            Else
                .butScanRange.Text = "Scan range"
            End If


        End With
    End Sub

    'Put spectrum on screen
    Public Sub PutSpectrum()

        Dim intPosY As Integer
        Dim aantal As Double
        Dim teller As Double
        Dim pixPerStep As Double
        Dim pix As Integer
        Dim pixX As Integer
        Dim pixY As Integer
        Dim height As Integer

        ' Counts the range in tuning steps. Hi must exceed Lo: an empty range divides by zero, and
        ' the Integer conversions below then throw.
        aantal = (GlobintFrequencyHi - GlobintFrequencyLo) / FormatStep(GlobintStepSize)
        teller = (GlobintFrequency - GlobintFrequencyLo) / FormatStep(GlobintStepSize)
        ' Worked example: a 600 pixel panel over a 300 step range gives 2 pixels per step, and a
        ' frequency 150 steps above Lo lands at x = 300.
        pixPerStep = frmMain.pnlSpectrum.Width / aantal
        pix = CType(pixPerStep * teller, Integer)
        ' In that example the black column is 1.2, converted to 1 pixel wide, and the green column
        ' is 4 pixels wide. The minimum of 1 keeps the black column visible when the steps get
        ' narrower than a pixel.
        pixX = CType(pixPerStep * 0.6, Integer)
        If pixX < 1 Then pixX = 1
        pixY = CType(pixPerStep * 2, Integer)
        ' Assigning the Double quotient to an Integer rounds it, so a 100 pixel panel gives 20.
        intPosY = frmMain.pnlSpectrum.Height / 5
        ' This sets where the black overlay starts. With a 100 pixel panel it starts at y = 20
        ' when busy and at y = 80 otherwise, and the green column shows above that point.
        If GlobboolBusy = True Then
            height = frmMain.pnlSpectrum.Height - (intPosY * 4)
        Else
            height = frmMain.pnlSpectrum.Height - (intPosY * 1)
        End If

        'Plaats nieuw spectrum
        Using grSpectrum As Graphics = frmMain.pnlSpectrum.CreateGraphics
            grSpectrum.FillRectangle(Brushes.LimeGreen, pix, 0, pixY, frmMain.pnlSpectrum.Height)
            grSpectrum.FillRectangle(Brushes.Black, pix, height, pixX, frmMain.pnlSpectrum.Height)
        End Using

    End Sub

    'Format frequency
    Public Function FormatFrequency(ByVal dblTemp As Double) As String
        Dim intX As Integer
        Dim intY As Integer

        ' Int floors the megahertz part before the conversion. For 145500000 this gives 145.
        intX = CInt(Int(dblTemp / 1000000))
        ' The remainder, 500000, is divided by 10, so five digits are left. CInt rounds any
        ' fraction that remains.
        intY = CInt((dblTemp - (intX * 1000000)) / 10)

        ' Zero padding keeps the decimals at a fixed width, so 145500000 becomes "145.50000" and
        ' 7000000 becomes "7.00000".
        Return intX.ToString & "." & intY.ToString("00000")
    End Function

End Module
