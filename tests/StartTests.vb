''' <summary>
''' Each test starts the program through Run on a new database, so start-up runs as from Sub Main
''' and every check happens inside its message loop.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartFillsTheListsRestoresTheSettingsAndSetsUpTheReceiver()
        Run(Sub()
                With Window
                    Assert.Equal({"Bank 1"}, .cmbBanken.Items.Cast(Of Object).Select(Function(o) o.ToString))
                    Assert.Equal("0  -  145.50000  -  Calling channel", .cmbChannels.Items(0))
                    Assert.Equal("2 m  -  144.00000  -  146.00000", .cmbRanges.Items(0))
                    Assert.True(.chkUseDelay.Checked)
                    ' UseScanDelay=4 in the setup SQL is the value restored here as "5 sec".
                    Assert.Equal("5 sec", .cmbDelay.Text)
                    Assert.Equal("20.0 kHz", .cmbStepSize.Text)
                    ' Since the count is exactly 1, the one ignored frequency is the row inserted
                    ' by the setup SQL.
                    Assert.Equal(1, GlobdtIgnoreFrequencies.Rows.Count)
                    Assert.Equal("ID TH-F7", .MenuStrip1.Items(1).Text.Trim)
                End With
                ' Start empties the log before start-up, so this is every command start-up sent,
                ' in order.
                Assert.Equal({"id", "BC 1", "VMC 1,0", "SQ 1,04", "lmp"}, Received())
                ' TimerStarted was read in the Load handler before Start stopped Timer1.
                Assert.True(TimerStarted)
                Assert.Equal("scanbank", GlobTaakSoort)
            End Sub,
            "UPDATE driver SET UseDelay=1, UseScanDelay=4, UseStepsize=9, UseSquelch=4",
            "INSERT INTO ignorefreqs (freq) VALUES (145012500)")
    End Sub

    <Fact>
    Sub DatabaseErrorsGiveAnEmptyTableAndAreNotRaised()
        Run(Sub()
                Dim dtTabel As DataTable = DatabaseLeesDataTabel("SELECT * FROM nosuchtable")
                Assert.Equal(0, dtTabel.Rows.Count)
                Assert.Equal(0, DatabaseLeesDataTabel("SELECT * FROM channels WHERE bankname=?", "No bank").Rows.Count)
                ' An error here would escape into Run and fail the test.
                DatabaseCommand("UPDATE nosuchtable SET x=1")
            End Sub)
    End Sub

    <Fact>
    Sub WithoutAnOpenPortCommandsTimeOut()
        Run(Sub()
                objSerialPort.Initialise("/dev/ttyNONE")
                Try
                    Assert.Equal("TIMEOUT", SendCommand("id"))
                Finally
                    objSerialPort.Initialise("/dev/ttyUSB0")
                End Try
            End Sub)
    End Sub

End Class
