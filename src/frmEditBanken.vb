' Edits the channel banks held in the OleDb "channels" table and transfers a whole bank to or from
' a receiver's 400 memory slots. Each row is keyed by bankname plus a channel number from 0 to
' 399. The grid always shows all 400 slots, so a grid row index equals its channel number. The
' field intKanaalnummer carries the selected slot between the grid, the detail editor (Vulscherm),
' save, delete, move and sort. Receiver traffic goes through SendCommand, and both memory
' transfers wrap their commands in "LMP 1" / "LMP 0".
Imports System.Data.OleDb


Public Class frmEditBanken

    ''' <summary>
    ''' Currently selected channel, used as a grid row index and in every per-channel query, so it
    ''' must stay between 0 and 399; it starts at slot 0.
    ''' </summary>
    Private intKanaalnummer As Integer = 0

    Private Sub frmEditBank_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Initialiseren must run before any SelectedIndex is set below, because Vulscherm assigns
        ' combo indices that only exist once the lists are filled. Setting
        ' cmbBankList.SelectedIndex fires its SelectedIndexChanged handler, which already fills
        ' the grid and loads the selected slot; Vulscherm then loads it once more.
        Me.Cursor = Cursors.WaitCursor

        Initialiseren()
        LeesBanken(cmbBankList)
        cmbBankList.SelectedIndex = frmMain.cmbBanken.SelectedIndex
        Call Vulscherm()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. "Bob's"
    ''' becomes "Bob''s"; every query in this form passes user and receiver text through here.
    ''' </summary>
    Private Function SqlTekst(ByVal strWaarde As String) As String
        Return Replace(strWaarde, "'", "''")
    End Function

    Private Sub cmbBankList_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbBankList.SelectedIndexChanged
        ' The combo is passed as sender to the grid handler, which ignores sender and simply
        ' reloads the editor from the grid's selected row.
        Call VulKanalenGrid()
        dgridKanalen_Click(sender, e)
    End Sub

    Private Sub butClose_Click(sender As Object, e As EventArgs) Handles butClose.Click
        ' The main window's bank combo is refreshed after closing, so a bank added or deleted here
        ' shows up there as well.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
        LeesBanken(frmMain.cmbBanken)
    End Sub

    Private Sub butDelBank_Click(sender As Object, e As EventArgs) Handles butDelBank.Click

        Dim selectie As Integer

        selectie = MsgBox("Are you sure to delete this bank with all the channels in it?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Delete bank")
        If selectie = MsgBoxResult.Ok Then
            ' A bank has no row of its own here: deleting every channel row with this bankname
            ' removes the bank's contents, and the combo is then re-read.
            DatabaseCommand("delete from channels where bankname='" & SqlTekst(cmbBankList.Text) & "'")
            LeesBanken(cmbBankList)
        End If
    End Sub

    Private Sub VulKanalenGrid()
        Dim DataRow As System.Data.DataRow
        Dim DataTable As New DataTable
        Dim myCommand As OleDbDataAdapter

        Me.Cursor = Cursors.WaitCursor

        Try
            myCommand = New OleDbDataAdapter("SELECT * from channels where bankname='" & _
            SqlTekst(cmbBankList.SelectedItem.ToString) &
             "' order by channel", myConnection)
            myCommand.Fill(DataTable)

            ' Seeds exactly 400 rows holding only their slot number, so empty slots remain visible
            ' and a channel number can index a row directly.
            dgridKanalen.Rows.Clear()

            dgridKanalen.Rows.Add(400)
            For x As Integer = 0 To 399
                dgridKanalen.Rows(x).SetValues(x)
            Next

            For Each DataRow In DataTable.Rows
                ' The stored channel value picks the target row, so it must lie between 0 and 399.
                ' The last column packs the three flags, e.g. lockout=1, att=0, priority=1 gives
                ' "L P ".
                dgridKanalen.Rows(DataRow("channel")).SetValues(DataRow("channel"), FormatFrequency(DataRow("freq")), _
                                                                FormatMode(DataRow("mode")), _
                                                                DataRow("freqname"), DataRow("freqdescription"), _
                      IIf(DataRow("lockout") = 1, "L ", "") & _
                      IIf(DataRow("att") = 1, "A ", "") & _
                      IIf(DataRow("priority") = 1, "P ", ""))
            Next

            myCommand.Dispose()

            ' Scrolls only when the selected slot lies below the visible rows. It then places the
            ' slot as the ninth visible row, e.g. channel 50 with rows 0–19 visible makes row 42
            ' the first one shown.
            If intKanaalnummer >= dgridKanalen.FirstDisplayedScrollingRowIndex + dgridKanalen.DisplayedRowCount(False) Then
                If intKanaalnummer > 8 Then
                    dgridKanalen.FirstDisplayedScrollingRowIndex = intKanaalnummer - 8
                Else
                    dgridKanalen.FirstDisplayedScrollingRowIndex = intKanaalnummer
                End If
            End If

            dgridKanalen.Rows(intKanaalnummer).Selected = True
        Catch ex As Exception
            MsgBox("Settings cannot be read. " & Err.Description, MsgBoxStyle.Critical)
        End Try
        Me.Cursor = Cursors.Default


    End Sub

    Private Sub butNewBank_Click(sender As Object, e As EventArgs) Handles butNewBank.Click
        ' The bank list is re-read after the dialog closes so that a newly created bank appears.
        frmNewBank.ShowDialog()
        LeesBanken(cmbBankList)
    End Sub

    Sub Initialiseren()

        Dim intArraywaarde As Object
        Dim strToneFrequency As Object
        Dim strCTCSSFrequency As Object
        Dim strDCSCode As Object
        Dim strSquelchvalue As Object
        Dim strMode As Object

        ' Combo item positions are what the database stores: every setting is saved as the
        ' selected index, not as its text.
        cmbStepsize.Items.Clear()
        For Each intArraywaarde In arrKanaalStepsize
            cmbStepsize.Items.Add(intArraywaarde)
        Next

        cmbShiftOffset.Items.Clear()
        cmbShiftOffset.Items.Add("None/Split")
        cmbShiftOffset.Items.Add("Positive")
        cmbShiftOffset.Items.Add("Negative")

        cmbTone.Items.Clear()
        cmbTone.Items.Add("Tone off")
        cmbTone.Items.Add("Tone on")

        cmbToneFrequency.Items.Clear()
        For Each strToneFrequency In arrToneFrequency
            cmbToneFrequency.Items.Add(strToneFrequency)
        Next

        cmbCTCSS.Items.Clear()
        ' The CTCSS lists are copied from the tone lists, so cmbTone and cmbToneFrequency must be
        ' filled before these two loops run.
        For Each intArraywaarde In cmbTone.Items
            cmbCTCSS.Items.Add(intArraywaarde)
        Next

        cmbCTCSSfrequency.Items.Clear()
        For Each strCTCSSFrequency In cmbToneFrequency.Items
            cmbCTCSSfrequency.Items.Add(strCTCSSFrequency)
        Next

        cmbDCS.Items.Clear()
        cmbDCS.Items.Add("DCS off")
        cmbDCS.Items.Add("DCS on")

        cmbDCSCode.Items.Clear()
        For Each strDCSCode In arrDCScode
            cmbDCSCode.Items.Add(strDCSCode)
        Next

        cmbReverse.Items.Clear()
        cmbReverse.Items.Add("Reverse off")
        cmbReverse.Items.Add("Reverse on")

        cmbSquelch.Items.Clear()
        For Each strSquelchvalue In arrSquelchValues
            cmbSquelch.Items.Add(strSquelchvalue)
        Next

        cmbMode.Items.Clear()
        For Each strMode In arrModes
            cmbMode.Items.Add(strMode)
        Next

        lblStatus.Text = ""
    End Sub

    Public Sub Vulscherm()

        Dim DataRow As System.Data.DataRow
        Dim DataTable As New DataTable
        Dim myCommand As OleDbDataAdapter

        Try
            ' Loads the single row for the current bank and slot into the editor; each numeric
            ' column becomes a combo SelectedIndex directly.
            myCommand = New OleDbDataAdapter("SELECT * from channels where bankname='" & _
            SqlTekst(cmbBankList.Text) & "' and channel=" & intKanaalnummer, myConnection)
            myCommand.Fill(DataTable)

            For Each DataRow In DataTable.Rows
                txtChannelName.Text = DataRow("freqname").ToString
                txtChannelDescription.Text = DataRow("freqdescription").ToString
                txtFreq.Text = FormatFrequency(DataRow("freq"))
                cmbStepsize.SelectedIndex = DataRow("step")
                cmbShiftOffset.SelectedIndex = DataRow("shiftoffset")
                txtShiftMHZ.Text = FormatFrequency(DataRow("shiftoffsetfreq"))
                cmbTone.SelectedIndex = DataRow("tone")
                cmbToneFrequency.SelectedIndex = DataRow("tonefreq")
                cmbCTCSS.SelectedIndex = DataRow("ctcss")
                cmbCTCSSfrequency.SelectedIndex = DataRow("ctcssfreq")
                cmbDCS.SelectedIndex = DataRow("dcs")
                cmbDCSCode.SelectedIndex = DataRow("dcscode")
                cmbReverse.SelectedIndex = DataRow("reverse")
                chkLockout.Checked = IIf(DataRow("lockout") = 0, False, True)
                chkATT.Checked = IIf(DataRow("att") = 0, False, True)
                chkPriority.Checked = IIf(DataRow("priority") = 0, False, True)
                cmbSquelch.SelectedIndex = DataRow("squelch")
                cmbMode.SelectedIndex = DataRow("mode")

            Next

            ' An empty slot has no row, so every field falls back to its first item or zero, ready
            ' to be saved as a new channel.
            If DataTable.Rows.Count = 0 Then
                'New empty channel
                txtChannelName.Text = ""
                txtChannelDescription.Text = ""
                txtFreq.Text = 0
                cmbStepsize.SelectedIndex = 0
                cmbShiftOffset.SelectedIndex = 0
                txtShiftMHZ.Text = 0
                cmbTone.SelectedIndex = 0
                cmbToneFrequency.SelectedIndex = 0
                cmbCTCSS.SelectedIndex = 0
                cmbCTCSSfrequency.SelectedIndex = 0
                cmbDCS.SelectedIndex = 0
                cmbDCSCode.SelectedIndex = 0
                cmbReverse.SelectedIndex = 0
                chkLockout.Checked = False
                chkATT.Checked = False
                chkPriority.Checked = False
                cmbSquelch.SelectedIndex = 0
                cmbMode.SelectedIndex = 0
            End If

            myCommand.Dispose()
        Catch ex As Exception
            MsgBox("Settings cannot be read. " & Err.Description, MsgBoxStyle.Critical)
        End Try

    End Sub

    Private Sub cmbShiftOffset_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShiftOffset.SelectedIndexChanged
        ' Index 0 is "None/Split", which needs no offset frequency, so the MHz field is hidden;
        ' the tone, CTCSS and DCS handlers below follow the same rule for their "off" entries.
        If cmbShiftOffset.SelectedIndex > 0 Then
            lblOffsetFreq.Visible = True
            txtShiftMHZ.Visible = True
        Else
            lblOffsetFreq.Visible = False
            txtShiftMHZ.Visible = False
        End If
    End Sub

    Private Sub cmbTone_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTone.SelectedIndexChanged
        If cmbTone.SelectedIndex > 0 Then
            lblToneFreq.Visible = True
            cmbToneFrequency.Visible = True
        Else
            lblToneFreq.Visible = False
            cmbToneFrequency.Visible = False
        End If
    End Sub

    Private Sub cmbCTCSS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCTCSS.SelectedIndexChanged
        If cmbCTCSS.SelectedIndex > 0 Then
            lblCTCSSfreq.Visible = True
            cmbCTCSSfrequency.Visible = True
        Else
            lblCTCSSfreq.Visible = False
            cmbCTCSSfrequency.Visible = False
        End If
    End Sub

    Private Sub cmbDCS_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDCS.SelectedIndexChanged
        If cmbDCS.SelectedIndex > 0 Then
            lblDCScode.Visible = True
            cmbDCSCode.Visible = True
        Else
            lblDCScode.Visible = False
            cmbDCSCode.Visible = False
        End If
    End Sub

    Private Sub frequenties_KeyPress(sender As Object, _
                        ByVal e As KeyPressEventArgs) _
Handles txtFreq.KeyPress, txtShiftMHZ.KeyPress

        ' Lets through only Enter (13), Backspace (8), the period (46) and digits, so the text
        ' stays a decimal MHz value.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Asc(e.KeyChar) <> 46 AndAlso _
                Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If
        ' Rejects a second period, so a value such as "145.5.2" cannot be typed.
        If Asc(e.KeyChar) = 46 And sender.Text.Contains(".") = True Then
            e.Handled = True
        End If

    End Sub

    Private Sub butSaveChannel_Click(sender As Object, e As EventArgs) Handles butSaveChannel.Click
        Dim DataTable As DataTable
        Dim strSQL As String

        Try
            ' The step index is derived from the typed frequency, overwriting whatever the user
            ' chose. The receiver then checks it: "145.5" becomes 145500000 Hz and is sent as "fq
            ' 00145500000,<step>".
            cmbStepsize.SelectedIndex = BepaalStepSize(txtFreq.Text)
            If CheckStepsize(Val(txtFreq.Text) * 1000000, cmbStepsize.SelectedIndex) = False Then
                MsgBox("Frequency does not match stepsize.", MsgBoxStyle.Critical)
                Exit Sub
            End If


            strSQL = "SELECT * from channels where channel=" & intKanaalnummer & " and bankname='" & SqlTekst(cmbBankList.Text) & "'"
            DataTable = DatabaseLeesDataTabel(strSQL)
            ' The UPDATE below only touches existing rows, so a key-only row is inserted first
            ' when the slot is empty.
            If DataTable.Rows.Count = 0 Then
                'New empty channel
                strSQL = "INSERT INTO channels (channel, bankname) values (" & intKanaalnummer & ",'" & SqlTekst(cmbBankList.Text) & "')"
                DatabaseCommand(strSQL)
            End If

            ' Frequencies are stored in Hz, e.g. "145.5" MHz becomes 145500000; flags become 1 or
            ' 0, and every combo is stored as its index.
            strSQL = "UPDATE channels SET " &
                "channel=" & intKanaalnummer & ", " &
                "freqname='" & SqlTekst(txtChannelName.Text) & "', " &
                "freqdescription='" & SqlTekst(txtChannelDescription.Text) & "', " &
                "freq=" & Val(txtFreq.Text) * 1000000 & ", " &
                "step=" & cmbStepsize.SelectedIndex & ", " &
                "shiftoffset=" & cmbShiftOffset.SelectedIndex & ", " &
                "shiftoffsetfreq=" & Val(txtShiftMHZ.Text) * 1000000 & ", " &
                "tone=" & cmbTone.SelectedIndex & ", " &
                "tonefreq= " & cmbToneFrequency.SelectedIndex & ", " &
                "ctcss= " & cmbCTCSS.SelectedIndex & ", " &
                "ctcssfreq= " & cmbCTCSSfrequency.SelectedIndex & ", " &
                "dcs= " & cmbDCS.SelectedIndex & ", " &
                "dcscode= " & cmbDCSCode.SelectedIndex & ", " &
                "reverse= " & cmbReverse.SelectedIndex & ", " &
                "lockout=" & IIf(chkLockout.Checked = True, 1, 0) & ", " &
                "priority=" & IIf(chkPriority.Checked = True, 1, 0) & ", " &
                "att=" & IIf(chkATT.Checked = True, 1, 0) & ", " &
                "squelch= " & cmbSquelch.SelectedIndex & ", " &
                "mode= " & cmbMode.SelectedIndex & " " &
                " where channel = " & intKanaalnummer &
                " and bankname='" & SqlTekst(cmbBankList.Text) & "'"

            DatabaseCommand(strSQL)
            ' Redrawing the grid also reselects the saved slot through intKanaalnummer.
            VulKanalenGrid()

        Catch ex As Exception
            MsgBox("Settings cannot be saved. " & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub butDeleteChannel_Click(sender As Object, e As EventArgs) Handles butDeleteChannel.Click
        Dim selectie As Integer

        selectie = MsgBox("Are you sure to delete this channel?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Delete bank")
        If selectie = MsgBoxResult.Ok Then
            DatabaseCommand("delete from channels where channel = " & _
                            intKanaalnummer & " and bankname='" & SqlTekst(cmbBankList.Text) & "'")
            VulKanalenGrid()
        End If

    End Sub

    Private Sub txtFreq_TextChanged(sender As Object, e As EventArgs) _
                                        Handles txtFreq.TextChanged, txtShiftMHZ.TextChanged

        ' Caps both frequency fields at 1300 MHz; Val ignores any trailing text, so "1400.5" is
        ' replaced with 1300.
        If Val(sender.Text) > 1300 Then
            sender.Text = 1300
        End If

    End Sub

    Private Sub dgridKanalen_Click(sender As Object, e As EventArgs) Handles dgridKanalen.Click, dgridKanalen.KeyUp

        ' Cell 0 holds the slot number seeded by VulKanalenGrid. This handler also fires on KeyUp,
        ' so arrow-key navigation reloads the editor too.
        intKanaalnummer = dgridKanalen.Rows(dgridKanalen.SelectedRows(0).Index).Cells(0).Value
        Call Vulscherm()
    End Sub

  
    ''' <summary>
    ''' The buttons are told apart by their Tag, "up" or "down"; moving up from slot 0 or down from
    ''' slot 399 does nothing.
    ''' </summary>
    Private Sub butMoveChannels(sender As Object, e As EventArgs) Handles butMoveUp.Click, butMoveDown.Click

        Dim intChannelFrom As Integer = 0
        Dim intChannelTo As Integer = 0

        If intKanaalnummer = 0 And sender.tag = "up" Then
            Exit Sub
        End If

        If intKanaalnummer = 399 And sender.tag = "down" Then
            Exit Sub
        End If

        If sender.tag = "up" Then
            intChannelFrom = intKanaalnummer
            intChannelTo = intKanaalnummer - 1
        Else
            intChannelFrom = intKanaalnummer
            intChannelTo = intKanaalnummer + 1
        End If

        ' Swaps two slots through the spare channel number 1000, e.g. moving 5 up: 5→1000, 4→5,
        ' then 1000→4. If either slot is empty its UPDATE matches no rows, so the move still
        ' works.
        DatabaseCommand("UPDATE channels SET channel=1000 " &
                        "where channel = " & intChannelFrom & " and bankname='" & SqlTekst(cmbBankList.Text) & "'")

        DatabaseCommand("UPDATE channels SET channel=" & intChannelFrom &
                            " where channel = " & intChannelTo &
                            " and bankname='" & SqlTekst(cmbBankList.Text) & "'")

        DatabaseCommand("UPDATE channels SET channel=" & intChannelTo &
                       " where channel = 1000 and bankname='" & SqlTekst(cmbBankList.Text) & "'")


        ' The selection follows the moved channel, so VulKanalenGrid highlights its new slot.
        intKanaalnummer = intChannelTo
        Call VulKanalenGrid()


    End Sub

  
    Private Sub butReadMemory_Click(sender As Object, e As EventArgs) Handles butReadMemory.Click
        Dim selectie As Integer

        selectie = MsgBox("The memory of the receiver will be stored in the current bank." & vbCrLf & "Would you like to continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Read memomory")
        If selectie = MsgBoxResult.Yes Then
            ' After a transfer the selection is reset to slot 0 and the editor is reloaded for it.
            ReadMemory()
            VulKanalenGrid()
            intKanaalnummer = 0
            Call Vulscherm()
        End If

    End Sub

    Private Sub butWriteMemory_Click(sender As Object, e As EventArgs) Handles butWriteMemory.Click
        Dim selectie As Integer

        selectie = MsgBox("Would you like to store this bank into the receiver memory?" & vbCrLf & "The current receivers memory will be lost!", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Write memomory")
        If selectie = MsgBoxResult.Yes Then
            WriteMemory()
            VulKanalenGrid()
            intKanaalnummer = 0
            Call Vulscherm()
        End If
    End Sub


    Private Function CheckStepsize(ByVal intFrequency As Integer, _
                                   ByVal intStep As Integer) As Boolean
        Dim strResult As String

        ' Any reply starting with "N" counts as the receiver rejecting the frequency/step pair;
        ' every other reply is accepted.
        CheckStepsize = True
        strResult = SendCommand("fq " & intFrequency.ToString.PadLeft(11, "0") & _
                    "," & intStep.ToString)
        If strResult.Substring(0, 1) = "N" Then
            CheckStepsize = False
        End If
    End Function

    Sub ReadMemory()
        Dim strResult As String
        Dim strBericht As String
        Dim strKanaalsplit() As String
        Dim strAntwoord As String = ""
        Dim strSQL As String

        Me.Cursor = Cursors.WaitCursor
        Try
            SendCommand("LMP 1")
            ' The bank's rows are deleted before reading, so slots empty in the receiver end up
            ' empty here as well.
            strSQL = "DELETE FROM channels WHERE bankname='" & SqlTekst(cmbBankList.Text) & "'"
            DatabaseCommand(strSQL)

            For intGeheugen = 0 To 399
                ' A name reply of exactly "N" marks an unused slot, which is skipped; otherwise
                ' field 1 of the reply is the name. Carriage returns are stripped before the
                ' comparison.
                strResult = SendCommand("MNA " & intGeheugen.ToString.PadLeft(3, "0"))
                strResult = Replace(strResult, Chr(13), "")
                strKanaalsplit = strResult.Split(",")

                If strResult = "N" Then
                    strAntwoord = ""
                Else
                    strAntwoord = strKanaalsplit(1)
                End If

                ' Progress runs from 0 to 100 over slots 0–399, e.g. slot 200 gives Int(100 / 399
                ' * 200) = 50.
                lblStatus.Text = "Reading channels " & (Int(100 / 399 * (intGeheugen))).ToString & " %"
                lblStatus.Refresh()

                strBericht = SendCommand("MR 0," & intGeheugen.ToString.PadLeft(3, "0"))
                strBericht = Replace(strBericht, Chr(13), "")
                If strResult <> "N" Then

                    strKanaalsplit = strBericht.Split(",")
                    ' The row is inserted with its key first, then filled by the UPDATE, just as
                    ' in butSaveChannel_Click.
                    strSQL = "INSERT INTO channels (channel, bankname) values (" & intGeheugen & ",'" & SqlTekst(cmbBankList.Text) & "')"
                    DatabaseCommand(strSQL)

                    ' MR reply fields by position: 2 freq, 3 step, 4 shift, 5 reverse, 6 tone, 7
                    ' ctcss, 8 dcs, 9 tone freq, 10 CTCSS freq, 11 DCS code (stored as its position
                    ' in arrDCScode), 12 offset freq, 13 mode, 14 lockout. Priority, att and
                    ' squelch are not set here and stay as the insert left them.
                    strSQL = "UPDATE channels SET channel=" & intGeheugen & ", " &
                    "freqname='" & SqlTekst(strAntwoord) & "', " &
                    "freqdescription='" & SqlTekst(strAntwoord) & "', " &
                    "freq=" & strKanaalsplit(2) & ", " &
                    "step=" & strKanaalsplit(3) & ", " &
                    "shiftoffset=" & strKanaalsplit(4) & ", " &
                    "shiftoffsetfreq=" & Val(strKanaalsplit(12)) & ", " &
                    "tone=" & strKanaalsplit(6) & ", " &
                    "tonefreq= " & strKanaalsplit(9) & ", " &
                    "ctcss= " & strKanaalsplit(7) & ", " &
                    "ctcssfreq= " & strKanaalsplit(10) & ", " &
                    "dcs= " & strKanaalsplit(8) & ", " &
                    "dcscode= " & arrDCScode.IndexOf(strKanaalsplit(11)) & ", " &
                     "reverse= " & strKanaalsplit(5) & ", " &
                     "lockout=" & strKanaalsplit(14) & ", " &
                    "mode= " & strKanaalsplit(13) & " " &
                    " where channel = " & intGeheugen & " and bankname='" & SqlTekst(cmbBankList.Text) & "'"
                    DatabaseCommand(strSQL)
                End If
            Next

        Catch ex As Exception
            MsgBox("Settings cannot be read. " & Err.Description, MsgBoxStyle.Critical)
        Finally
            ' "LMP 0" is sent in Finally, so it follows "LMP 1" even when reading fails partway
            ' through.
            SendCommand("LMP 0")
        End Try
        Me.Cursor = Cursors.Default

    End Sub

    Sub WriteMemory()
        Dim DataRow As System.Data.DataRow
        Dim DataTable As New DataTable
        Dim myCommand As OleDbDataAdapter
        ' Counts written channels for progress.
        Dim intAantalGeschreven As Integer
        Dim strSQL As String
        Dim strNAME As String


        Me.Cursor = Cursors.WaitCursor
        Try
            ' Every one of the 400 slots is cleared first with an empty name and a bare "MW", so
            ' slots with no row in this bank end up empty on the receiver.
            SendCommand("LMP 1")

            'Delete memory
            For intGeheugen = 0 To 399
                SendCommand("MNA " & intGeheugen.ToString.PadLeft(3, "0") & ",")
                SendCommand("MW 0," & intGeheugen.ToString.PadLeft(3, "0"))
                ' The same scale as in ReadMemory.
                lblStatus.Text = "Erasing memory " & (Int(100 / 399 * (intGeheugen))).ToString & " %"
                lblStatus.Refresh()

            Next

            ' Only rows with a frequency are sent, in channel order; rows saved with frequency 0
            ' are left out.
            strSQL = "SELECT * from channels where freq>0 and bankname='" & SqlTekst(cmbBankList.Text) & "' order by channel asc"
            myCommand = New OleDbDataAdapter(strSQL, myConnection)
            myCommand.Fill(DataTable)
            intAantalGeschreven = 0

            For Each DataRow In DataTable.Rows
                'Fill frequency parameters
                strSQL = "MW 0," & DataRow("channel").ToString.PadLeft(3, "0") & ","
                ' Fixed-width fields: frequency is 11 digits, tone and CTCSS indices 2, offset 9.
                ' The DCS index is turned back into its code through arrDCScode, which reverses
                ' the IndexOf lookup used in ReadMemory.
                strSQL = strSQL & DataRow("freq").ToString.PadLeft(11, "0") & ","
                strSQL = strSQL & DataRow("step").ToString & ","
                strSQL = strSQL & DataRow("shiftoffset").ToString & ","
                strSQL = strSQL & DataRow("reverse").ToString & ","
                strSQL = strSQL & DataRow("tone").ToString & ","
                strSQL = strSQL & DataRow("ctcss").ToString & ","
                strSQL = strSQL & DataRow("dcs").ToString & ","
                strSQL = strSQL & DataRow("tonefreq").ToString.PadLeft(2, "0") & ","
                strSQL = strSQL & DataRow("ctcssfreq").ToString.PadLeft(2, "0") & ","
                strSQL = strSQL & arrDCScode(DataRow("dcscode")).ToString & ","
                strSQL = strSQL & DataRow("shiftoffsetfreq").ToString.PadLeft(9, "0") & ","
                strSQL = strSQL & DataRow("mode").ToString & ","
                strSQL = strSQL & DataRow("lockout").ToString

                SendCommand(strSQL)

                'Fill name 
                strNAME = DataRow("freqname").ToString
                ' An empty name falls back to the first 8 characters of the description.
                If strNAME = "" Then
                    strNAME = Mid(DataRow("freqdescription").ToString, 1, 8)
                End If
                SendCommand("MNA " & DataRow("channel").ToString.PadLeft(3, "0") &
                            "," & strNAME)

                'next channel
                intAantalGeschreven += 1

                ' The percentage is based on the rows actually written, e.g. 10 of 40 rows gives
                ' Int(100 / 40 * 10) = 25.
                lblStatus.Text = "Writing memory " & (Int(100 / DataTable.Rows.Count * intAantalGeschreven)).ToString & " %"
                lblStatus.Refresh()

            Next

        Catch ex As Exception
            MsgBox("Settings cannot be written. " & Err.Description, MsgBoxStyle.Critical)
        Finally
            SendCommand("LMP 0")
        End Try
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub butImport_Click(sender As Object, e As EventArgs) Handles butImport.Click
        frmImport.ShowDialog()
    End Sub

    Private Sub butSortFrequency_Click(sender As Object, e As EventArgs) Handles butSortName.Click, butSortFrequency.Click
        Dim DataTable As New DataTable
        Dim intNieuwNummer As Integer
        Dim strSQL As String
        Dim myCommand As OleDbDataAdapter

        Me.Cursor = Cursors.WaitCursor
        Try
            ' The two sort buttons share this handler and are told apart by control name:
            ' butSortName orders by description, the other by frequency.
            If sender.name = "butSortName" Then
                strSQL = "SELECT * from channels where bankname='" & SqlTekst(cmbBankList.Text) & "' order by freqdescription"
            Else
                strSQL = "SELECT * from channels where bankname='" & SqlTekst(cmbBankList.Text) & "' order by freq"
            End If
            myCommand = New OleDbDataAdapter(strSQL, myConnection)
            myCommand.Fill(DataTable)
            intNieuwNummer = 0

            For Each Rij In DataTable.Rows
                ' Rows are renumbered 0, 1, 2… in the sorted order, each addressed by its id, so
                ' gaps between channels are closed.
                strSQL = "UPDATE channels SET channel=" & intNieuwNummer & " where bankname='" & SqlTekst(cmbBankList.Text) & "' and id=" & Rij.Item("id")
                DatabaseCommand(strSQL)
                intNieuwNummer += 1
            Next
            VulKanalenGrid()

        Catch ex As Exception
        End Try
        Me.Cursor = Cursors.Default
    End Sub
End Class
