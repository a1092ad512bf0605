''' <summary>
''' Lists the frequencies stored in the ignorefreqs table and lets the user delete them; the grid is
''' reloaded on load and after each delete, and closing sets OK before calling
''' LeesIgnoreFrequencies.
''' </summary>
Public Class frmEditIgnore

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
        LeesIgnoreFrequencies()
    End Sub

    Private Sub butDelFreq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDelFreq.Click
        If dgridFrequencys.RowCount > 0 Then
            ' Column 0 holds the raw freq value and column 1 its formatted text, so the delete
            ' matches the stored value.
            DatabaseCommand("delete from ignorefreqs where freq=?", dgridFrequencys.Rows(dgridFrequencys.SelectedRows(0).Index).Cells(0).Value)
            VulIgnoreScherm()
        End If
    End Sub

    Private Sub frmEditIgnore_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        VulIgnoreScherm()
    End Sub

    Private Sub VulIgnoreScherm()
        Dim dtapIgnore As OleDb.OleDbDataAdapter
        Dim dttblIgnore As New DataTable
        Dim drowIgnore As DataRow

        Cursor = Cursors.WaitCursor

        Try
            dtapIgnore = New OleDb.OleDbDataAdapter("SELECT * from ignorefreqs order by freq", myConnection)

            dtapIgnore.Fill(dttblIgnore)

            ' The grid is cleared only after Fill succeeds, so a failed read leaves the previous
            ' rows showing.
            dgridFrequencys.Rows.Clear()
            For Each drowIgnore In dttblIgnore.Rows
                dgridFrequencys.Rows.Add(drowIgnore("freq"), FormatFrequency(drowIgnore("freq")))
            Next

            dtapIgnore.Dispose()
        Catch ex As Exception
            MsgBox("The ignore table cannot be read. " & Err.Description, MsgBoxStyle.Critical)
        End Try

        ' Also reached after the error message, because the exception is caught above.
        Cursor = Cursors.Default
    End Sub

End Class
