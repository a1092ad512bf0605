''' <summary>
''' Shows the logging table in a grid, sorted by timestamp, and lets the user empty it. Loading
''' fills the grid once through the shared myConnection. Clearing needs a confirmation, then deletes
''' every logging row and closes the form through the close handler.
''' </summary>
Public Class frmLogfile

    Private Sub butClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClose.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub frmLogfile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oTable As DataTable = New DataTable
        Dim oRow As DataRow
        Cursor = Cursors.WaitCursor
        ' Any error while reading stops filling with a message, leaving the grid empty or partial.
        Try
            Dim oAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("SELECT * from logging order by timestamp", myConnection)
            oAdapter.Fill(oTable)
            ' The grid is emptied only after Fill succeeds, so it shows just this read's rows.
            dgridLogfile.Rows.Clear()
            For Each oRow In oTable.Rows()
                dgridLogfile.Rows.Add(oRow("timestamp"), FormatFrequency(oRow("frequency")), oRow("group"), oRow("description"))
            Next
            oAdapter.Dispose()
        Catch ex As Exception
            MsgBox("The logfile cannot be read. " & Err.Description, MsgBoxStyle.Critical)
        End Try
        Cursor = Cursors.Default
    End Sub

    Private Sub butClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butClear.Click
        If MsgBox("Are you sure to clear the logfile?", vbOKCancel + MsgBoxStyle.Question, "Delete bank") = vbOK Then
            DatabaseCommand("delete from logging")
            ' Closing here returns Cancel even after the log was cleared.
            butClose_Click(sender, e)
        End If
    End Sub
End Class
