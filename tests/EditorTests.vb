''' <summary>
''' The editors, opened as the main window opens them. Bank 1 holds channel 0 on 145.500 MHz.
''' </summary>
Public Class EditorTests

    ''' <summary>"channel:freq" for each channel of a bank, in channel order.</summary>
    Private Function Slots(ByVal strBank As String) As String
        ' Rows come back sorted by channel number and joined with single spaces, so channels 0 and
        ' 5 give "0:145500000 5:146500000", with frequencies in Hz; a bank with no rows gives the
        ' empty string.
        Return String.Join(" ", DatabaseLeesDataTabel("SELECT channel, freq FROM channels WHERE bankname=? ORDER BY channel", strBank).Rows.Cast(Of DataRow).Select(
                           Function(r) r("channel") & ":" & r("freq")))
    End Function

    ''' <summary>
    ''' Each item becomes its text, so Assert.Equal can compare the list with a plain string array.
    ''' </summary>
    Private Function Items(ByVal cmbLijst As ComboBox) As String()
        Return cmbLijst.Items.Cast(Of Object).Select(Function(o) o.ToString).ToArray
    End Function

    ''' <summary>
    ''' The row is selected before the grid's OnClick is raised, so whatever the click runs finds
    ''' slot intSlot already selected, as after a user's click.
    ''' </summary>
    Private Sub SelectSlot(ByVal editor As frmEditBanken, ByVal intSlot As Integer)
        editor.dgridKanalen.Rows(intSlot).Selected = True
        Raise(editor.dgridKanalen, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Opens the bank editor, runs the test in it and closes it.</summary>
    Private Sub InBankEditor(ByVal test As Action(Of frmEditBanken), ByVal ParamArray dialogs() As Action(Of Form))
        ' Once the test body returns, the editor is closed with its own Close button, as a user
        ' would close it.
        Dim editor As Action(Of Form) = Sub(f)
                                            test(f)
                                            DirectCast(f, frmEditBanken).butClose.PerformClick()
                                        End Sub
        ' The actions are handed over in the order the forms are expected to open: the bank editor
        ' first, then each form in dialogs. Forms that the test body opens from inside the editor,
        ' such as message boxes, are answered by these later actions while the editor's action is
        ' still running.
        WithDialogs(Sub() Window.butEditBank.PerformClick(), {editor}.Concat(dialogs).ToArray)
    End Sub

    <Fact>
    Sub BankEditorShowsTheBankAndSavesAChannelWithTheReceiversStepSize()
        Run(Sub()
                InBankEditor(Sub(editor)
                                 Assert.Equal("Bank 1", editor.cmbBankList.Text)
                                 ' There are 400 rows, one per slot 0 to 399, whether the slot
                                 ' holds a channel or not; slot 3 below is empty yet has a row.
                                 Assert.Equal(400, editor.dgridKanalen.RowCount)
                                 Assert.Equal("145.50000", editor.dgridKanalen.Rows(0).Cells(1).Value)
                                 SelectSlot(editor, 3)
                                 Assert.Equal("", editor.txtChannelName.Text)
                                 ' 128.0125 MHz is 128012500 Hz. That leaves 2500 over a multiple
                                 ' of 5 kHz but is exactly 20482 steps of 6.25 kHz, which gives
                                 ' step code 1 in the check below.
                                 editor.txtFreq.Text = "128.0125"
                                 editor.txtChannelName.Text = "NEW"
                                 editor.butSaveChannel.PerformClick()
                                 Assert.Equal("128.01250", editor.dgridKanalen.Rows(3).Cells(1).Value)
                             End Sub)
                ' 6.25 kHz is the first step that the receiver takes for 128.0125 MHz
                Assert.Equal(1, CInt(Value("SELECT step FROM channels WHERE channel=3 AND freqname='NEW' AND freq=128012500")))
                Assert.Equal(2, Window.cmbChannels.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Sub AFrequencyThatFitsNoStepIsNotSaved()
        Run(Sub()
                InBankEditor(Sub(editor)
                                 SelectSlot(editor, 1)
                                 ' 145.5011 MHz is 145501100 Hz, which is 1100 over a multiple of
                                 ' 1250 Hz. Every step from 5 kHz to 100 kHz in the receiver's
                                 ' list is a multiple of 1250 Hz, so none fits.
                                 editor.txtFreq.Text = "145.5011"
                                 editor.butSaveChannel.PerformClick()
                             End Sub,
                             Sub(box)
                                 Assert.Equal("Frequency does not match stepsize.", MessageText(box))
                                 Answer(box, DialogResult.OK)
                             End Sub)
                ' The refused channel leaves no row, and the bank still holds only channel 0.
                Assert.Equal("0:145500000", Slots("Bank 1"))
            End Sub)
    End Sub

    <Fact>
    Sub AChannelThatCantBeReadIsReported()
        Run(Sub()
                ' Clicking slot 1 reads its settings, and the squelch that the setup row leaves
                ' NULL makes that fail. Only the start of the message is checked.
                InBankEditor(Sub(editor) SelectSlot(editor, 1),
                             Sub(box)
                                 Assert.StartsWith("Settings cannot be read.", MessageText(box))
                                 Answer(box, DialogResult.OK)
                             End Sub)
            End Sub,
            Channel("Bank 1", 1, 146000000, "squelch=NULL"))
    End Sub

    <Fact>
    Sub MovingOntoAUsedSlotSwapsTheChannelsAndOntoAnEmptySlotMovesOne()
        Run(Sub()
                InBankEditor(Sub(editor)
                                 ' Slot 1 moved up lands on slot 0, which is in use, so the two
                                 ' frequencies trade places.
                                 SelectSlot(editor, 1)
                                 editor.butMoveUp.PerformClick()
                                 Assert.Equal("0:146000000 1:145500000", Slots("Bank 1"))
                                 ' Slot 1 now holds 145500000; moving it down onto empty slot 2
                                 ' moves it alone and leaves slot 1 free.
                                 SelectSlot(editor, 1)
                                 editor.butMoveDown.PerformClick()
                                 Assert.Equal("0:146000000 2:145500000", Slots("Bank 1"))
                             End Sub)
            End Sub,
            Channel("Bank 1", 1, 146000000))
    End Sub

    <Fact>
    Sub SortingRenumbersTheChannelsFromZero()
        Run(Sub()
                InBankEditor(Sub(editor)
                                 ' The name sort puts Alpha first, then channel 0, then Zulu, and
                                 ' numbers them 0, 1, 2 although the setup used slots 0, 5 and 9.
                                 editor.butSortName.PerformClick()
                                 Assert.Equal("0:146000000 1:145500000 2:144800000", Slots("Bank 1"))
                                 editor.butSortFrequency.PerformClick()
                                 Assert.Equal("0:144800000 1:145500000 2:146000000", Slots("Bank 1"))
                             End Sub)
            End Sub,
            Channel("Bank 1", 5, 144800000, "freqdescription='Zulu'"),
            Channel("Bank 1", 9, 146000000, "freqdescription='Alpha'"))
    End Sub

    <Fact>
    Sub DeleteRemovesTheChosenChannelOrTheWholeBank()
        Run(Sub()
                InBankEditor(Sub(editor)
                                 ' Each delete brings up one box, and the two actions below answer
                                 ' them OK in turn.
                                 SelectSlot(editor, 1)
                                 editor.butDeleteChannel.PerformClick()
                                 Assert.Equal("0:145500000", Slots("Bank 1"))
                                 editor.butDelBank.PerformClick()
                                 Assert.Equal({"Bank 2"}, Items(editor.cmbBankList))
                             End Sub,
                             Sub(box) Answer(box, DialogResult.OK),
                             Sub(box) Answer(box, DialogResult.OK))
                ' Deleting the bank leaves no row for Bank 1, and the main window's bank list
                ' drops it too.
                Assert.Equal("", Slots("Bank 1"))
                Assert.Equal({"Bank 2"}, Items(Window.cmbBanken))
            End Sub,
            Channel("Bank 1", 1, 146000000),
            Channel("Bank 2", 0, 146100000))
    End Sub

    <Fact>
    Sub NewBankAddsANamedBankThatTheBankListsShow()
        Run(Sub()
                InBankEditor(Sub(editor)
                                 ' Two new-bank dialogs open in turn. The first gets the name
                                 ' Local; the second gets an empty name, for which frmNewBank
                                 ' inserts nothing, so only one bank is added.
                                 editor.butNewBank.PerformClick()
                                 editor.butNewBank.PerformClick()
                                 Assert.Equal({"Bank 1", "Local"}, Items(editor.cmbBankList))
                             End Sub,
                             Sub(f)
                                 Dim dialoog As frmNewBank = f
                                 dialoog.txtBankName.Text = "Local"
                                 dialoog.OK_Button.PerformClick()
                             End Sub,
                             Sub(f)
                                 Dim dialoog As frmNewBank = f
                                 dialoog.txtBankName.Text = ""
                                 dialoog.OK_Button.PerformClick()
                             End Sub)
                Assert.Equal({"Bank 1", "Local"}, Items(Window.cmbBanken))
                ' frmNewBank inserts only channel 0 and the bank name, so the new bank's single
                ' row has frequency 0.
                Assert.Equal("0:0", Slots("Local"))
            End Sub)
    End Sub

    ''' <summary>
    ''' Writes the lines to import.csv in the current directory and imports from it. Nothing writes
    ''' no file, for the case of a file that cannot be opened.
    ''' </summary>
    Private Sub Import(ByVal regels() As String, ByVal strMelding As String)
        Dim strBestand As String = IO.Path.Combine(Environment.CurrentDirectory, "import.csv")
        If regels IsNot Nothing Then IO.File.WriteAllLines(strBestand, regels)
        InBankEditor(Sub(editor) editor.butImport.PerformClick(),
                     Sub(f)
                         Dim dialoog As frmImport = f
                         ' The file goes into the import form, the first bank in its list is the
                         ' target, and OK starts the import. The next two actions answer the Yes
                         ' box and the result message that follow, and after that Cancel closes
                         ' the import form.
                         dialoog.txtImportfile.Text = strBestand
                         dialoog.cmbBankList.SelectedIndex = 0
                         dialoog.OK_Button.PerformClick()
                         dialoog.Cancel_Button.PerformClick()
                     End Sub,
                     Sub(box) Answer(box, DialogResult.Yes),
                     Sub(box)
                         Assert.Equal(strMelding, MessageText(box))
                         Answer(box, DialogResult.OK)
                     End Sub)
    End Sub

    <Fact>
    Sub ImportReplacesTheBanksChannelsWithTheFilesInItsOrder()
        Run(Sub()
                ' Each line reads frequency in MHz;mode;name;description. The lines become
                ' channels 0 and 1 in file order, and the setup's channel 5 is gone.
                Import({"128.0125;am;TOWER;Airport tower", "145.5;FM;CALL;Calling"}, "Import done succesfully!")
                Assert.Equal("0:128012500 1:145500000", Slots("Bank 1"))
                Dim kanaal As DataRow = DatabaseLeesDataTabel("SELECT * FROM channels WHERE channel=0").Rows(0)
                ' The lower-case am is stored as mode 2, and 128012500 Hz gets step code 1, the
                ' 6.25 kHz step it fits.
                Assert.Equal({"TOWER", "Airport tower", "2", "1"}, {kanaal("freqname"), kanaal("freqdescription"), kanaal("mode").ToString, kanaal("step").ToString})
            End Sub,
            Channel("Bank 1", 5, 146500000))
    End Sub

    <Fact>
    Sub AShortLineEndsTheImportAndKeepsTheLinesBeforeIt()
        Run(Sub()
                ' The second line has two fields instead of four, so the import stops there with
                ' the failure message. The first line is kept as channel 0, and channel 5 is
                ' already gone.
                Import({"145.5;FM;CALL;Calling", "146.0;FM"}, "Import did not succeed.")
                Assert.Equal("0:145500000", Slots("Bank 1"))
            End Sub,
            Channel("Bank 1", 5, 146500000))
    End Sub

    <Fact>
    Sub AFileThatCantBeOpenedLeavesTheBankAsItWas()
        Run(Sub()
                ' With no file to open, the failure comes before anything is replaced, so channel
                ' 5 is still there beside channel 0.
                Import(Nothing, "Import did not succeed.")
                Assert.Equal("0:145500000 5:146500000", Slots("Bank 1"))
            End Sub,
            Channel("Bank 1", 5, 146500000))
    End Sub

    <Fact>
    Sub ReadMemoryMakesTheReceiversMemoriesTheBanksChannelsSkippingEmptyOnes()
        Run(Sub()
                For intGeheugen As Integer = 0 To 399
                    SendCommand("MW 0," & intGeheugen.ToString("000"))
                Next
                ' The fields after MW 0,nnn, map in order to freq, step, shiftoffset, reverse,
                ' tone, ctcss, dcs, tonefreq, ctcssfreq, dcscode, shiftoffsetfreq, mode and
                ' lockout, as the asserts below show.
                SendCommand("MW 0,000,00145500000,0,0,0,1,0,1,08,00,026,000000000,0,0")
                SendCommand("MNA 000,CALL")
                SendCommand("MW 0,002,00146012500,1,1,0,0,1,0,00,12,023,000600000,2,1")
                SendCommand("MNA 002,TOWER")
                InBankEditor(Sub(editor) editor.butReadMemory.PerformClick(),
                             Sub(box) Answer(box, DialogResult.Yes))
                Assert.Equal("0:145500000 2:146012500", Slots("Bank 1"))
                Dim kanalen As DataTable = DatabaseLeesDataTabel("SELECT freqname, freqdescription, step, shiftoffset, reverse, tone, ctcss, dcs, tonefreq, ctcssfreq, dcscode, shiftoffsetfreq, mode, lockout FROM channels ORDER BY channel")
                ' The memory name fills both freqname and freqdescription. The DCS field 026 is
                ' stored as 2 here, and 023 as 0 in the next row.
                Assert.Equal({"CALL", "CALL", "0", "0", "0", "1", "0", "1", "8", "0", "2", "0", "0", "0"}, kanalen.Rows(0).ItemArray.Select(Function(o) o.ToString))
                Assert.Equal({"TOWER", "TOWER", "1", "1", "0", "0", "1", "0", "0", "12", "0", "600000", "2", "1"}, kanalen.Rows(1).ItemArray.Select(Function(o) o.ToString))
            End Sub,
            Channel("Bank 1", 5, 146500000))
    End Sub

    <Fact>
    Sub WriteMemoryErasesTheReceiverThenWritesTheChannelsThatHaveAFrequency()
        Run(Sub()
                InBankEditor(Sub(editor) editor.butWriteMemory.PerformClick(),
                             Sub(box) Answer(box, DialogResult.Yes))
                Dim regels() As String = Received()
                ' The pattern MW 0,### matches only the bare erase lines, one for each of the 400
                ' memories.
                Assert.Equal(400, regels.Count(Function(r) r Like "MW 0,###"))
                ' Channel 1 has frequency 0 and is not written. Channel 2's empty name makes its
                ' MNA line carry Repeater from its description. The UPDATE ran before the two
                ' channels were added, so it shows only in channel 0's tone and DCS fields, with
                ' dcscode 2 sent as 026.
                Assert.Equal({"MW 0,000,00145500000,0,0,0,1,0,1,08,00,026,000000000,0,0", "MNA 000,CALL",
                              "MW 0,002,00146000000,0,1,0,0,0,0,00,00,023,000600000,0,0", "MNA 002,Repeater"},
                             regels.Where(Function(r) r Like "MW 0,###,*" OrElse r Like "MNA ###,?*"))
            End Sub,
            "UPDATE channels SET tone=1, tonefreq=8, dcs=1, dcscode=2",
            Channel("Bank 1", 1, 0),
            Channel("Bank 1", 2, 146000000, "freqname='', freqdescription='Repeater north', shiftoffset=1, shiftoffsetfreq=600000"))
    End Sub

    <Fact>
    Sub RangeEditorShowsTheChosenRangeAndSavesItIntoTheRangeList()
        Run(Sub()
                WithDialogs(Sub() Window.butRangeEdit.PerformClick(),
                            Sub(f)
                                Dim editor As frmEditRanges = f
                                ' The editor opens on the first range, 2 m from 144 to 146 MHz,
                                ' with a 12.5 kHz step and FM.
                                Assert.Equal({"2 m", "144.00000", "146.00000", "12.5 kHz", "FM"},
                                             {editor.txtRangeName.Text, editor.txtFreqLow.Text, editor.txtFreqHigh.Text, editor.cmbStepsize.Text, editor.cmbMode.Text})
                                editor.txtFreqHigh.Text = "146.5"
                                editor.butSaveRange.PerformClick()
                            End Sub)
                Assert.Equal("2 m  -  144.00000  -  146.50000", Window.cmbRanges.Items(0))
            End Sub)
    End Sub

    <Fact>
    Sub NewClearsTheRangeEditorAndDeleteTakesTheRangeOutOfTheList()
        Run(Sub()
                WithDialogs(Sub() Window.butRangeEdit.PerformClick(),
                            Sub(f)
                                Dim editor As frmEditRanges = f
                                ' New empties the name and zeroes both edges before the 70 cm
                                ' range is typed in and saved.
                                editor.butNewRange.PerformClick()
                                Assert.Equal({"", "0", "0"}, {editor.txtRangeName.Text, editor.txtFreqLow.Text, editor.txtFreqHigh.Text})
                                editor.txtRangeName.Text = "70 cm"
                                editor.txtFreqLow.Text = "430"
                                editor.txtFreqHigh.Text = "440"
                                editor.butSaveRange.PerformClick()
                            End Sub)
                ' On the second opening, Delete takes out 2 m, the range the editor shows first,
                ' after an OK box.
                WithDialogs(Sub() Window.butRangeEdit.PerformClick(),
                            Sub(f) DirectCast(f, frmEditRanges).butDeleteRange.PerformClick(),
                            Sub(box) Answer(box, DialogResult.OK))
                Assert.Equal({"70 cm  -  430.00000  -  440.00000"}, Items(Window.cmbRanges))
                Assert.Equal(0, CInt(Value("SELECT COUNT(*) FROM ranges WHERE rangename='2 m'")))
            End Sub)
    End Sub

End Class
