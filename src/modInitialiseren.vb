Module modInitialiseren
    Sub Main()
        ' Deze subroutine zorgt voor de correcte start van het programma
        ' Het wordt gestart vanaf project properties/startup object

        'Start de initialisatie
        Initialiseren()

        ' Het frmMain wordt nu getoond, daarmee is het programma geinitialiseerd
        Application.Run(frmMain)
    End Sub

    Private Sub Initialiseren()
        ' Alle initialisatie zorgt uit deze routine

        ' Geef de wachtstand aan
        frmMain.Cursor = Cursors.WaitCursor
        ' The steps below must run in this order. The database must be open before the lists are
        ' filled, and the lists must be filled before saved indices are selected. The receiver
        ' must be found before the scanner commands are sent, and the scanner setup uses the
        ' squelch value loaded from the saved settings.
        frmMain.ToolStripStatusLabel1.Text = "Initialise..."

        ' Open de verbinding naar de database
        myConnection = New OleDb.OleDbConnection(GlobstrConnstring)
        myConnection.Open()

        ' Vul de verschillende comboboxen met data uit de database
        VulComboBoxenMetTabellen()

        ' Vul de verschillende arrays
        VulAlleArraysMetWaarden()

        ' Vul de comboboxen met de bijbehorende array waarden
        VulAlleComboboxen()

        ' Vul de diverse waarden met defaultwaarden
        VulDefaultUseWaarden()

        ' Lees de ignoreerlijst waarden in
        LeesIgnoreFrequencies()

        ' Vindt de received en zet de menustrip item1 naar de juiste waarde
        ZoekOntvanger()

        ' Initialiseer de scanner
        InitialiserenScanner()

        ' Neem als standaard de banken 
        GlobTaakSoort = "scanbank"

        ' Start de timer voor de prioriteitscan
        frmMain.Timer1.Interval = 25
        ' The 25 ms timer starts only after the receiver has been searched for and set up.
        frmMain.Timer1.Start()

        ' Blank de statusbar
        frmMain.ToolStripStatusLabel1.Text = ""

        ' Verander de muisaanduiding naar de default cursor
        frmMain.Cursor = Cursors.Default

    End Sub

    Sub VulAlleComboboxen()
        ' Vul alle listviews in die niet vanuit een tabel kunnen worden opgehaald met de juiste waarden

        Dim strTekst As String = ""

        ' Vul de combobox prioriteitscan tijdsinterval in op het mainform
        frmMain.cmbPriorityInterval.Items.Clear()
        frmMain.cmbPriorityInterval.Items.Add("2 secs")
        frmMain.cmbPriorityInterval.Items.Add("5 secs")
        frmMain.cmbPriorityInterval.Items.Add("10 secs")
        frmMain.cmbPriorityInterval.Items.Add("30 secs")

        ' Vul de combobox soort delay in
        frmMain.cmbDelayType.Items.Clear()
        frmMain.cmbDelayType.Items.Add("Carrier")
        frmMain.cmbDelayType.Items.Add("Timer")

        ' Vul de combobox delay in
        frmMain.cmbDelay.Items.Clear()
        For i As Integer = 1 To 60
            frmMain.cmbDelay.Items.Add(i.ToString & " sec")
        Next
        ' Index 2 is "3 sec", because entry i-1 holds i seconds.
        frmMain.cmbDelay.SelectedIndex = 2

        ' Vul de combobox stapgrootte in met de waarden vanuit de array
        frmMain.cmbStepSize.Items.Clear()
        For Each strTekst In arrStepsize
            frmMain.cmbStepSize.Items.Add(strTekst)
        Next
        ' Index 7 is the eighth step size, so arrStepsize needs at least eight entries.
        frmMain.cmbStepSize.SelectedIndex = 7

    End Sub

    Sub VulComboBoxenMetTabellen()
        LeesBanken(frmMain.cmbBanken)
        ' This expects LeesBanken to leave a bank selected. With no selection, ToString is called
        ' on Nothing and throws.
        LeesKanalen(frmMain.cmbChannels, frmMain.cmbBanken.SelectedItem.ToString)
        LeesRanges()
    End Sub

    Sub VulDefaultUseWaarden()
        ' Deze subroutine vult de diverse controlerende waarden met een default waarde

        ' De waarden worden uit de databasetabel driver gelezen
        ' Deze tabel bevat de default waarden, welke zijn ingevuld 
        ' tijdens de laatste aanpassing

        Dim rowID As Integer
        Dim dtTable As DataTable
        Dim strSQL As String

        Try
            With frmMain
                strSQL = "SELECT * from driver"
                dtTable = DatabaseLeesDataTabel(strSQL)

                If dtTable.Rows.Count > 0 Then
                    ' Only the first row is read, even if the table holds more.
                    rowID = 0      ' Maar 1 row !
                    ' Each value here is a list index or a 1/0 flag and must fit the lists filled
                    ' in VulAlleComboboxen. If one throws, the empty Catch skips every later
                    ' field, which then keeps its earlier default.
                    .chkUseDelay.Checked = IIf(dtTable.Rows(rowID).Item("UseDelay") = 1, True, False)
                    .cmbDelay.SelectedIndex = dtTable.Rows(rowID).Item("useScanDelay")
                    .cmbDelayType.SelectedIndex = dtTable.Rows(rowID).Item("useScanDelayType")
                    .cmbPriorityInterval.SelectedIndex = dtTable.Rows(rowID).Item("UsePriorityInterval")
                    .cmbStepSize.SelectedIndex = dtTable.Rows(rowID).Item("UseStepsize")
                    .chkUsePriorityScan.Checked = IIf(dtTable.Rows(rowID).Item("UsePriority") = 1, True, False)
                    .trkSquelch.Value = dtTable.Rows(rowID).Item("UseSquelch")
                    GlobintSquelch = dtTable.Rows(rowID).Item("UseSquelch")
                    GlobintATT = dtTable.Rows(rowID).Item("UseAtt")
                    .chkLogfile.Checked = IIf(dtTable.Rows(rowID).Item("UseLogfile") = 1, True, False)
                    .chkLightOnSignal.Checked = IIf(dtTable.Rows(rowID).Item("UseLightOnSignal") = 1, True, False)
                    .chkUseIgnore.Checked = IIf(dtTable.Rows(rowID).Item("UseIgnore") = 1, True, False)
                    .trkScanSpeed.Value = dtTable.Rows(rowID).Item("UseScanSpeed")
                    .cmbBanken.SelectedIndex = dtTable.Rows(rowID).Item("UseScanBank")
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub

    Sub SaveDesktopSettings()
        ' Deze subroutine geeft de mogelijkheid de diverse settings op te slaan zodra deze
        ' Worden aangepast
        'Zo gaat de eerste keer kan dit automatisch worden teruggehaald.

        Dim strSQL As String
        Dim dtTable As DataTable

        With frmMain
            Try
                strSQL = "SELECT * from driver"
                dtTable = DatabaseLeesDataTabel(strSQL)
                ' When the driver table is empty, a row is inserted and the routine calls itself
                ' so the UPDATE branch writes the values.
                If dtTable.Rows.Count = 0 Then
                    ' Goedmaken tabel, kan 0 rows hebben
                    strSQL = "INSERT INTO driver (UseDelay) values (?)"
                    DatabaseCommand(strSQL, 0)
                    ' Aanroepen terug zodat de volgende keer de aanpassing wordt gedaan
                    SaveDesktopSettings()
                Else
                    ' Every setting is stored as a number: check boxes as 1 or 0, combo boxes as
                    ' their SelectedIndex. This UPDATE has no WHERE clause, so it writes every
                    ' row, while loading reads only the first.
                    strSQL = "UPDATE driver SET UseDelay=" & IIf(.chkUseDelay.Checked, 1, 0) & "," _
                    & "UseScanDelayType=" & .cmbDelayType.SelectedIndex & "," _
                    & "UseScanDelay=" & .cmbDelay.SelectedIndex & "," _
                    & "UsePriority=" & IIf(.chkUsePriorityScan.Checked, 1, 0) & "," _
                    & "UsePriorityInterval=" & .cmbPriorityInterval.SelectedIndex & "," _
                    & "UseStepsize=" & .cmbStepSize.SelectedIndex & "," _
                    & "UseSquelch=" & .trkSquelch.Value & "," _
                    & "UseAtt=" & GlobintATT & "," _
                    & "UseLogfile=" & IIf(.chkLogfile.Checked, 1, 0) & "," _
                    & "UseLightOnSignal=" & IIf(.chkLightOnSignal.Checked, 1, 0) & "," _
                    & "UseScanSpeed=" & .trkScanSpeed.Value & "," _
                    & "UseScanBank=" & .cmbBanken.SelectedIndex & "," _
                    & "UseIgnore=" & IIf(.chkUseIgnore.Checked, 1, 0)
                    DatabaseCommand(strSQL)
                End If
            Catch ex As Exception
            End Try
        End With
    End Sub

    Sub ZoekOntvanger()
        ' Zoekt de ontvanger op de verschillende comm poorten tot 
        ' de ontvanger gevonden is
        Dim arrPortNames As ArrayList
        Dim strPort As String = ""
        Dim strReply As String = ""
        Dim gevonden As Boolean = False

        arrPortNames = objSerialPort.GetPortNames()
        Try
            For Each strPort In arrPortNames
                objSerialPort.Initialise(strPort)
                Try
                    strReply = SendCommand("id")
                    ' The first port whose id reply contains TH-F6 or TH-F7 is used. A port that
                    ' throws is skipped and the next one is tried.
                    If strReply.Contains("TH-F6") Or strReply.Contains("TH-F7") Then
                        gevonden = True
                        frmMain.MenuStrip1.Items(1).Text = objSerialPort.Received
                        Exit For
                    End If
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        End Try
        ' The menu text changes only when no port matched. A match has already shown the
        ' receiver's reply.
        If Not gevonden Then
            frmMain.MenuStrip1.Items(1).Text = "No receiver connected"
        End If
    End Sub

    Sub InitialiserenScanner()
        ' Sets the initial state when starting via the block
        SendCommand("BC 1")
        SendCommand("VMC 1,0")
        ' Squelch is padded to two digits, so a level of 5 is sent as "SQ 1,05".
        SendCommand("SQ 1," & GlobintSquelch.ToString.PadLeft(2, "0"c))

        ' Lees de lampstatus tegen de toestand van de radio in
        If SendCommand("lmp").Contains("LMP 0") Then
            GlobStatusLamp = 0
        End If

    End Sub

End Module
