''' <summary>
''' Holds the program's shared state as public module fields, along with helpers that read and
''' update it. The scan and logging helpers work on the current channel and frequency fields, the
''' bank table GlobdtScanBankKanalen and the log controls on frmMain. They reach the database
''' through DatabaseCommand and DatabaseLeesDataTabel. BepaalStepSize instead talks to the receiver
''' through SendCommand, sending one command per candidate value. The ArrayLists start empty and are
''' filled only by VulAlleArraysMetWaarden; until it runs, FormatStep falls back to 20 kHz for every
''' index.
''' </summary>
Module modPublicVarsFuncs

    ''' <summary>
    ''' Shared connection used by DatabaseCommand and the Lees* readers. DatabaseCommand needs it
    ''' open, because ExecuteNonQuery on a closed connection throws and the error is swallowed,
    ''' whereas data adapters open and close a closed connection themselves.
    ''' </summary>
    Public myConnection As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Jet provider with a relative file name, so the database file is resolved against the
    ''' process's current directory. DatabaseLeesDataTabel opens its own connection from this string
    ''' on every call.
    ''' </summary>
    Public GlobstrConnstring As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=banddata.mdb"
    ''' <summary>
    ''' Filled by LeesKanalen with the bank's channels in channel order, followed by second copies
    ''' of its priority=1 channels; GlobintBankScanKanaalPositie indexes into it.
    ''' </summary>
    Public GlobdtScanBankKanalen As New DataTable
    Public GlobdtIgnoreFrequencies As New DataTable
    Public GlobDelayedStarttime As DateTime
    Public objSerialPort As New clsSerial

    ''' <summary>
    ''' Current task kind. WriteLog recognizes "scanbank", "scankanaal", "hand" and "scanrange"; any
    ''' other value leaves the log description as "--" unless a channel with the frequency is found.
    ''' </summary>
    Public GlobTaakSoort As String = "None"
    ''' <summary>
    ''' Row index into GlobdtScanBankKanalen. WriteCallCounter writes the new counter into this row,
    ''' so it must point at the row for GlobintKanaalNumber.
    ''' </summary>
    Public GlobintBankScanKanaalPositie As Integer = 0
    Public GlobboolBusy As Boolean = False
    Public GlobLastSendFrequency As Integer = 0
    Public GlobLastSendMode As Integer = 0
    Public GlobLastSendATT As Integer = 0
    Public GlobLastSendSquelch As Integer = 0
    Public GlobintATT As Integer = 0
    Public GlobintSquelch As Integer = 0
    Public GlobintDelayed As Integer = 0
    Public GlobintMode As Integer = 0
    Public GlobintFrequency As Integer = 0
    Public GlobForceScan As Boolean = True
    Public GlobStatusLamp As Integer = 0
    Public GlobStatuslampForced As Integer = 0
    ''' <summary>
    ''' Number of priority rows LeesKanalen appended, so the last this-many rows of
    ''' GlobdtScanBankKanalen are the priority copies.
    ''' </summary>
    Public GloBdintPrioAantalKanalen As Integer = 0
    Public GloBdintPrioOudeZoekpositie As Integer = 0
    Public GloBdintPrioStaatAan As Integer = 0
    Public GloBdPrioStartTime As Date = Now

    ' kanalen uit banddata.mdb
    Public GlobintKanaalNumber As Integer = 0
    Public GlobstrKanaalNaam As String = ""
    Public GlobstrKanaalOmschrijving As String = ""
    Public GlobintKanaalLockout As Integer = 0
    Public GlobintKanaalATT As Integer = 0
    Public GlobintKanaalPriority As Integer = 0
    Public GlobintKanaalStepsize As Integer = 0
    Public GlobintKanaalShiftOffset As Integer = 0
    Public GlobintKanaalShiftMHZ As Integer = 0
    Public GlobintKanaalTone As Integer = 0
    Public GlobintKanaalToneFrequency As Integer = 0
    Public GlobintKanaalCTCSS As Integer = 0
    Public GlobintKanaalCTCSSfrequency As Integer = 0
    Public GlobintKanaalDCS As Integer = 0
    Public GlobintKanaalDCSCode As Integer = 0
    Public GlobintKanaalReverse As Integer = 0
    Public GlobintKanaalSquelch As Integer = 0
    Public GlobstrBankNaam As String = ""
    Public GlobintCallCounter As Integer = 0
    Public GlobintTempFrequency As Integer = 0
    Public GlobintFrequencyLo As Integer = 0
    Public GlobintFrequencyHi As Integer = 0
    Public GlobintScanRangeDown As Integer = 0
    Public GlobintBankScanDown As Integer = 0
    Public GlobintStepSize As Integer = 0
    Public GlobintStep As Integer = 0
    Public GlobboolIgnoreBusy As Boolean = False

    ' arrays
    Public arrStepsize As New ArrayList
    ''' <summary>
    ''' Order matches FormatMode, so position n here gives the same text as FormatMode(n).
    ''' </summary>
    Public arrModes As New ArrayList
    Public arrSquelchValues As New ArrayList
    Public arrKanaalStepsize As New ArrayList
    Public arrToneFrequency As New ArrayList
    Public arrDCScode As New ArrayList

    ''' <summary>
    ''' Finds the first step index from 0 to 9 that the receiver accepts for a frequency given as
    ''' MHz text. Each try sends "fq &lt;11-digit frequency&gt;,&lt;index&gt;", and a reply not
    ''' starting with "N" counts as accepted. If every reply starts with "N", 0 is returned, the
    ''' same as when index 0 is accepted.
    ''' </summary>
    Public Function BepaalStepSize(ByVal strFrequency As String) As Integer
        Dim x As Integer
        Dim intStepSize As Integer = 0
        Dim strFeedback As String
        Dim strSendFrequency As String
        ' Converts MHz text to an 11-digit Hz string, e.g. "145.5" -> 145500000 -> "00145500000",
        ' rounded to the nearest Hz: 128.0125 * 1000000 is 128012499.99999999 in floating point.
        ' Val reads only the leading number, so text that does not start with a number gives 0.
        strSendFrequency = Math.Round(Val(strFrequency) * 1000000).ToString.PadLeft(11, "0")
        strFeedback = "N"
        For x = 0 To 9
            strFeedback = SendCommand("fq " & strSendFrequency & "," & x.ToString)
            ' Example: replies starting with "N" for indexes 0 and 1 and with another letter for 2
            ' return 2, and indexes 3 to 9 are never sent.
            If strFeedback.Substring(0, 1) <> "N" Then
                intStepSize = x
                Exit For
            End If
        Next x
        Return intStepSize
    End Function

    ''' <summary>
    ''' Adds one to the current channel's callcounter in the database, reads the stored value back
    ''' and copies it into the in-memory bank table. An exception at any step silently skips the
    ''' remaining steps, so GlobintCallCounter can stay at its old value.
    ''' </summary>
    Public Sub WriteCallCounter()
        Try
            ' The bank name goes in as the positional ? parameter; the channel number is an
            ' Integer, so concatenating it adds only digits.
            DatabaseCommand("update channels set callcounter=callcounter+1 where bankname=? and channel=" & GlobintKanaalNumber, GlobstrBankNaam)
            ' nog dataview bijwerken
            Dim dtCallcounter As DataTable = DatabaseLeesDataTabel("SELECT callcounter from channels where bankname=? and channel=" & GlobintKanaalNumber, GlobstrBankNaam)
            ' Reading the value back picks up the count as stored; a null counter arrives as 0
            ' because DatabaseLeesDataTabel replaces nulls in row 0.
            GlobintCallCounter = dtCallcounter.Rows(0).Item("callcounter")
            GlobdtScanBankKanalen.Rows(GlobintBankScanKanaalPositie).Item("callcounter") = GlobintCallCounter
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Puts a line for GlobintFrequency at the top of the on-screen log and, when the log-file box
    ''' is ticked, inserts a row into the logging table. The channel number is filled in only for
    ''' "scanbank" and otherwise stays "--". Errors are swallowed.
    ''' </summary>
    Public Sub WriteLog()
        Dim strChannelDescription As String = "--"
        Dim strChannelNumber As String = "--"
        Dim strSQL As String
        Dim dtChannels As DataTable
        Try
            If GlobTaakSoort = "scanbank" Then
                strChannelDescription = GlobstrKanaalOmschrijving
                strChannelNumber = GlobintKanaalNumber.ToString
            ElseIf GlobTaakSoort = "scankanaal" Or GlobTaakSoort = "hand" Then
                strChannelDescription = "Manual"
            ElseIf GlobTaakSoort = "scanrange" Then
                strChannelDescription = "Range scanning"
            End If

            ' This matches channels in every bank, so the description of the first returned row
            ' with this frequency replaces the task-based text.
            strSQL = "SELECT * from channels where freq=" & GlobintFrequency
            dtChannels = DatabaseLeesDataTabel(strSQL)
            If dtChannels.Rows.Count > 0 Then
                strChannelDescription = dtChannels.Rows(0).Item("freqdescription")
            End If
            ' Line layout: the time, the frequency right-aligned in 11 characters, the channel
            ' number, then at most 40 characters of description.
            frmMain.lstLog.Items.Insert(0, Now.ToLongTimeString & _
                                    FormatFrequency(GlobintFrequency).PadLeft(11, " ") & "  " & _
                                    strChannelNumber & "  " & _
                                    Left(strChannelDescription, 40))
            ' New lines go in at index 0, so removing the last item keeps the 13 most recent
            ' entries.
            If frmMain.lstLog.Items.Count > 13 Then
                frmMain.lstLog.Items.RemoveAt(frmMain.lstLog.Items.Count - 1)
            End If
            If frmMain.chkLogfile.Checked Then
                ' The timestamp is inserted as text in the current culture's format. The two ?
                ' markers take the channel number and the description in that order, since OleDb
                ' binds parameters by position.
                strSQL = "INSERT INTO logging " & _
                                " ([timestamp], frequency, [group], description) " & _
                                "values('" & Now.ToString & "', " & GlobintFrequency & ", ?, ?)"
                DatabaseCommand(strSQL, strChannelNumber, strChannelDescription)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Maps mode codes 0 to 5 to names; any other code gives an empty string.
    ''' </summary>
    Public Function FormatMode(ByVal intModus As Integer) As String
        Dim strModus As String = ""
        Select Case intModus
            Case 0 : strModus = "FM"
            Case 1 : strModus = "WFM"
            Case 2 : strModus = "AM"
            Case 3 : strModus = "LSB"
            Case 4 : strModus = "USB"
            Case 5 : strModus = "CW"
        End Select
        Return strModus
    End Function


    ''' <summary>
    ''' Returns the arrStepsize entry for an index, multiplied by 1000. Val reads the entry's
    ''' leading number, so index 7 ("12.5 kHz") gives 12500 and index 0 (".1 kHz") gives 100. An
    ''' index at or past the end of the list, including any index while the list is empty, gives 20
    ''' * 1000 = 20000.
    ''' </summary>
    Public Function FormatStep(ByVal intStepnr As Integer) As Double
        Dim dblStep As Double = 20.0
        If intStepnr < arrStepsize.Count Then
            dblStep = Val(arrStepsize(intStepnr))
        End If
        Return dblStep * 1000
    End Function

    ''' <summary>
    ''' Every call appends, so it must run only once; a second call would duplicate every entry in
    ''' every list.
    ''' </summary>
    Public Sub VulAlleArraysMetWaarden()
        ' Fifteen entries at indexes 0 to 14, read by FormatStep; their order fixes what each
        ' index means.
        arrStepsize.Add(".1 kHz")
        arrStepsize.Add(".5 kHz")
        arrStepsize.Add("1.0 kHz")
        arrStepsize.Add("5.0 kHz")
        arrStepsize.Add("6.25 kHz")
        arrStepsize.Add("8.33 kHz")
        arrStepsize.Add("10.0 kHz")
        arrStepsize.Add("12.5 kHz")
        arrStepsize.Add("15.0 kHz")
        arrStepsize.Add("20.0 kHz")
        arrStepsize.Add("25.0 kHz")
        arrStepsize.Add("30.0 kHz")
        arrStepsize.Add("50.0 kHz")
        arrStepsize.Add("100.0 kHz")
        arrStepsize.Add("500.0 kHz")

        ' Ten entries starting at 5.0 kHz, so an index into this list does not match the same
        ' index into arrStepsize.
        arrKanaalStepsize.Add("5.0 kHz")
        arrKanaalStepsize.Add("6.25 kHz")
        arrKanaalStepsize.Add("10.0 kHz")
        arrKanaalStepsize.Add("12.5 kHz")
        arrKanaalStepsize.Add("15.0 kHz")
        arrKanaalStepsize.Add("20.0 kHz")
        arrKanaalStepsize.Add("25.0 kHz")
        arrKanaalStepsize.Add("30.0 kHz")
        arrKanaalStepsize.Add("50.0 kHz")
        arrKanaalStepsize.Add("100.0 kHz")

        ' Forty-two entries, stored as text in ascending order.
        arrToneFrequency.Add("67.0")
        arrToneFrequency.Add("69.3")
        arrToneFrequency.Add("71.9")
        arrToneFrequency.Add("74.4")
        arrToneFrequency.Add("77.0")
        arrToneFrequency.Add("79.7")
        arrToneFrequency.Add("82.5")
        arrToneFrequency.Add("85.4")
        arrToneFrequency.Add("88.5")
        arrToneFrequency.Add("91.5")
        arrToneFrequency.Add("94.8")
        arrToneFrequency.Add("97.4")
        arrToneFrequency.Add("100.0")
        arrToneFrequency.Add("103.5")
        arrToneFrequency.Add("107.2")
        arrToneFrequency.Add("110.9")
        arrToneFrequency.Add("114.8")
        arrToneFrequency.Add("118.8")
        arrToneFrequency.Add("123.0")
        arrToneFrequency.Add("127.3")
        arrToneFrequency.Add("131.8")
        arrToneFrequency.Add("136.5")
        arrToneFrequency.Add("141.3")
        arrToneFrequency.Add("146.2")
        arrToneFrequency.Add("151.4")
        arrToneFrequency.Add("156.7")
        arrToneFrequency.Add("162.2")
        arrToneFrequency.Add("167.9")
        arrToneFrequency.Add("173.8")
        arrToneFrequency.Add("179.9")
        arrToneFrequency.Add("186.2")
        arrToneFrequency.Add("192.8")
        arrToneFrequency.Add("203.5")
        arrToneFrequency.Add("206.5")
        arrToneFrequency.Add("210.7")
        arrToneFrequency.Add("218.1")
        arrToneFrequency.Add("225.7")
        arrToneFrequency.Add("229.1")
        arrToneFrequency.Add("233.6")
        arrToneFrequency.Add("241.8")
        arrToneFrequency.Add("250.3")
        arrToneFrequency.Add("254.1")

        ' One hundred four entries, kept as three-digit text so the leading zeros survive.
        arrDCScode.Add("023")
        arrDCScode.Add("025")
        arrDCScode.Add("026")
        arrDCScode.Add("031")
        arrDCScode.Add("032")
        arrDCScode.Add("036")
        arrDCScode.Add("043")
        arrDCScode.Add("047")
        arrDCScode.Add("051")
        arrDCScode.Add("053")
        arrDCScode.Add("054")
        arrDCScode.Add("065")
        arrDCScode.Add("071")
        arrDCScode.Add("072")
        arrDCScode.Add("073")
        arrDCScode.Add("074")
        arrDCScode.Add("114")
        arrDCScode.Add("115")
        arrDCScode.Add("116")
        arrDCScode.Add("122")
        arrDCScode.Add("125")
        arrDCScode.Add("131")
        arrDCScode.Add("132")
        arrDCScode.Add("134")
        arrDCScode.Add("143")
        arrDCScode.Add("145")
        arrDCScode.Add("152")
        arrDCScode.Add("155")
        arrDCScode.Add("156")
        arrDCScode.Add("162")
        arrDCScode.Add("165")
        arrDCScode.Add("172")
        arrDCScode.Add("174")
        arrDCScode.Add("205")
        arrDCScode.Add("212")
        arrDCScode.Add("223")
        arrDCScode.Add("225")
        arrDCScode.Add("226")
        arrDCScode.Add("243")
        arrDCScode.Add("244")
        arrDCScode.Add("245")
        arrDCScode.Add("246")
        arrDCScode.Add("251")
        arrDCScode.Add("252")
        arrDCScode.Add("255")
        arrDCScode.Add("261")
        arrDCScode.Add("263")
        arrDCScode.Add("265")
        arrDCScode.Add("266")
        arrDCScode.Add("271")
        arrDCScode.Add("274")
        arrDCScode.Add("306")
        arrDCScode.Add("311")
        arrDCScode.Add("315")
        arrDCScode.Add("325")
        arrDCScode.Add("331")
        arrDCScode.Add("332")
        arrDCScode.Add("343")
        arrDCScode.Add("346")
        arrDCScode.Add("351")
        arrDCScode.Add("356")
        arrDCScode.Add("364")
        arrDCScode.Add("365")
        arrDCScode.Add("371")
        arrDCScode.Add("411")
        arrDCScode.Add("412")
        arrDCScode.Add("413")
        arrDCScode.Add("423")
        arrDCScode.Add("431")
        arrDCScode.Add("432")
        arrDCScode.Add("445")
        arrDCScode.Add("446")
        arrDCScode.Add("452")
        arrDCScode.Add("454")
        arrDCScode.Add("455")
        arrDCScode.Add("462")
        arrDCScode.Add("464")
        arrDCScode.Add("465")
        arrDCScode.Add("466")
        arrDCScode.Add("503")
        arrDCScode.Add("506")
        arrDCScode.Add("516")
        arrDCScode.Add("523")
        arrDCScode.Add("526")
        arrDCScode.Add("532")
        arrDCScode.Add("546")
        arrDCScode.Add("565")
        arrDCScode.Add("606")
        arrDCScode.Add("612")
        arrDCScode.Add("624")
        arrDCScode.Add("627")
        arrDCScode.Add("631")
        arrDCScode.Add("632")
        arrDCScode.Add("654")
        arrDCScode.Add("662")
        arrDCScode.Add("664")
        arrDCScode.Add("703")
        arrDCScode.Add("712")
        arrDCScode.Add("723")
        arrDCScode.Add("731")
        arrDCScode.Add("732")
        arrDCScode.Add("734")
        arrDCScode.Add("743")
        arrDCScode.Add("754")

        arrModes.Add("FM")
        arrModes.Add("WFM")
        arrModes.Add("AM")
        arrModes.Add("LSB")
        arrModes.Add("USB")
        arrModes.Add("CW")

        ' Index 0 holds the text "master"; indexes 1 to 5 hold their own number as text.
        arrSquelchValues.Add("master")
        arrSquelchValues.Add("1")
        arrSquelchValues.Add("2")
        arrSquelchValues.Add("3")
        arrSquelchValues.Add("4")
        arrSquelchValues.Add("5")

    End Sub

End Module
