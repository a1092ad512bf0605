Public Class frmImport

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If MsgBox("The channels in bank " & cmbBankList.Text & " will be erased an filled with the imported channels." & vbCrLf & "Would you like to continue?", vbInformation + vbYesNo, "Read memomory") = vbYes Then
            Cursor = Cursors.WaitCursor
            DoImportFile()
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub butSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSelect.Click
        OpenFileDialog1.Filter = "csv (*.csv)|*.csv|txt (*.txt)|*.txt|All (*.*)|*.*"
        OpenFileDialog1.FileName = "*.csv"
        OpenFileDialog1.Title = "Please Select a File"
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        Try
            OpenFileDialog1.OpenFile().Close()
            txtImportfile.Text = OpenFileDialog1.FileName
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub


    ''' <summary>
    ''' Each line reads frequency;mode;name;description, with frequency in MHz. A line with fewer
    ''' than four fields throws and ends the import there; rows already inserted stay. A file that
    ''' can't be opened leaves the bank as it was.
    ''' </summary>
    Private Sub DoImportFile()
        Dim GefilterdeString() As String
        Dim sRecord As String
        Dim wStream As System.IO.StreamReader = Nothing
        Try
            wStream = New System.IO.StreamReader(txtImportfile.Text)
            ' Doubling single quotes keeps the bank name inside the SQL literal. The bank is
            ' emptied once the file is open, so the import replaces its channels.
            DatabaseCommand("delete from channels where bankname='" & Replace(cmbBankList.Text, "'", "''") & "'")
            Dim Counter As Integer
            Dim cFreq As String
            Dim cName As String
            Dim cDescription As String
            Dim cMode As Integer
            Dim sStepSize As Integer
            Dim sSQL As String
            ' Channel numbers start at 0 and follow the line order of the file.
            Counter = 0
            While Not wStream.EndOfStream
                sRecord = wStream.ReadLine
                GefilterdeString = sRecord.Split(";"c)
                cFreq = GefilterdeString(0)
                cName = GefilterdeString(2)
                cDescription = GefilterdeString(3)
                ' Mode text matches regardless of case; an unknown mode is stored as 0.
                Select Case GefilterdeString(1).ToUpper
                    Case "WFM"
                        cMode = 1
                    Case "AM"
                        cMode = 2
                    Case "LSB"
                        cMode = 3
                    Case "USB"
                        cMode = 4
                    Case "CW"
                        cMode = 5
                    Case Else
                        cMode = 0
                End Select
                sStepSize = BepaalStepSize(cFreq)
                ' Padding before Substring keeps short names and descriptions from throwing; they
                ' are cut to 8 and 50 characters. Val always reads a period as the decimal point,
                ' so "145.5" becomes 145500000 Hz, rounded to the nearest Hz; text without a leading
                ' number gives 0.
                sSQL = "INSERT INTO channels (channel, bankname, freqname, freqdescription, freq , mode, step) values (" & Counter & ",'" & _
                       Replace(cmbBankList.Text, "'", "''") & "','" & Replace(Trim(cName.PadRight(8).Substring(0, 8)), "'", "''") & "','" & Replace(Trim(cDescription.PadRight(50).Substring(0, 50)), "'", "''") & "'," & Math.Round(Val(cFreq) * 1000000) & "," & cMode & "," & sStepSize & ")"
                DatabaseCommand(sSQL)
                Counter += 1
            End While
            MsgBox("Import done succesfully!", MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox("Import did not succeed.", MsgBoxStyle.Critical)
        Finally
            If wStream IsNot Nothing Then wStream.Close()
        End Try
    End Sub

    Private Sub frmImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbBankList.Items.Clear()
        LeesBanken(cmbBankList)
    End Sub
End Class
