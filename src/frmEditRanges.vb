' This dialog edits one named frequency range kept in the ranges table. Initialiseren fills the
' step-size and mode lists, then shows the matching row, setting both combos by stored index. Save
' inserts a name-only row when the name is new, then updates every column by name. Save and delete
' both finish through the cancel handler, which sets DialogResult to OK, closes the form and calls
' LeesRanges.
Imports System.Data.OleDb


Public Class frmEditRanges

    Sub Initialiseren(ByVal strRangename As String)
        Dim MyDataTable As New DataTable

        'Stepsizes invullen
        cmbStepsize.Items.Clear()     ' reeds ingevulde lijst wissen
        ' The stored step and mode columns are indices into these lists, so changing the order of
        ' arrKanaalStepsize or arrModes changes what saved rows mean.
        For Each stap As String In arrKanaalStepsize
            cmbStepsize.Items.Add(stap)
        Next

        'Mode invullen
        cmbMode.Items.Clear()     ' reeds ingevulde lijst wissen
        For Each stap As String In arrModes
            cmbMode.Items.Add(stap)
        Next

        Try
            ' Single quotes in the name are doubled so it stays inside the SQL literal. With no
            ' match the loop does nothing and the fields keep earlier values; with several, the
            ' last row wins.
            Dim SQLadapter1 As New System.Data.OleDb.OleDbDataAdapter("SELECT * from ranges where rangename='" & Replace(strRangename, "'", "''") & "'", myConnection)
            SQLadapter1.Fill(MyDataTable)
            For Each Rij As DataRow In MyDataTable.Rows
                txtRangeName.Text = Rij.Item("rangename")
                txtFreqLow.Text = FormatFrequency(Rij.Item("freqlo"))
                txtFreqHigh.Text = FormatFrequency(Rij.Item("freqhi"))
                ' A stored index beyond the list throws, and the Catch reports it as a read
                ' failure.
                cmbStepsize.SelectedIndex = Rij.Item("step")
                cmbMode.SelectedIndex = Rij.Item("mode")
            Next
            SQLadapter1.Dispose()
        Catch ex As Exception
            MsgBox("Settings cannot be read. " & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub butCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butCancel.Click

        ' Cancel also returns OK, and the range list is reloaded either way.
        Me.DialogResult = DialogResult.OK
        Me.Close()

        ' oude ranges opnieuw inlezen
        LeesRanges()

    End Sub

    Private Sub txtFreqLow_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFreqLow.KeyPress
        ' Allow only numbers in box.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Asc(e.KeyChar) <> 46 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If

        ' Condition to allow only 1 decimal in txt box
        If Asc(e.KeyChar) = 46 And txtFreqLow.Text.Contains(".") Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtFreqHigh_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFreqHigh.KeyPress
        ' Allow only numbers in box.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Asc(e.KeyChar) <> 46 AndAlso Not IsNumeric(e.KeyChar) Then
            e.Handled = True
        End If

        ' Condition to allow only 1 decimal in txt box
        If Asc(e.KeyChar) = 46 And txtFreqHigh.Text.Contains(".") Then
            e.Handled = True
        End If
    End Sub

    Private Sub butSaveRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butSaveRange.Click

        Try
            Dim strSQLquery As String
            Dim table As DataTable

            strSQLquery = "SELECT * from ranges where rangename='" & Replace(txtRangeName.Text, "'", "''") & "'"
            table = DatabaseLeesDataTabel(strSQLquery)
            ' The name acts as the key: a missing name gets a bare row first so the UPDATE below
            ' always has a row to change.
            If table.Rows.Count = 0 Then
                ' nog niet in database opgenomen
                strSQLquery = "INSERT INTO ranges (rangename) values ('" & Replace(txtRangeName.Text, "'", "''") & "')"
                DatabaseCommand(strSQLquery)
            End If
            ' Val reads the leading number, so an empty box gives 0; "14.2" is stored as 14200000.
            strSQLquery = "UPDATE ranges SET rangename='" & Replace(txtRangeName.Text, "'", "''") & _
                "', freqlo=" & Val(txtFreqLow.Text) * 1000000 & ", freqhi=" & Val(txtFreqHigh.Text) * 1000000 & _
                ", step=" & Me.cmbStepsize.SelectedIndex & _
                ", mode= " & Me.cmbMode.SelectedIndex & _
                "  where rangename='" & Replace(txtRangeName.Text, "'", "''") & "'"
            DatabaseCommand(strSQLquery)
            ' butCancel_Click calls LeesRanges again, so a save reads the list twice.
            LeesRanges()

            ' Closes the dialog and reloads the range list, the same as Cancel.
            butCancel_Click(sender, e)
        Catch ex As Exception
            MsgBox("Settings cannot be saved. " & Err.Description, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub butDeleteRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butDeleteRange.Click

        If MsgBox("Are you sure to delete this range?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Delete bank") = MsgBoxResult.Ok Then
            ' The row is matched on the name currently in the text box, not the name that was
            ' loaded.
            DatabaseCommand("delete from ranges where rangename = '" & Replace(txtRangeName.Text, "'", "''") & "'")
            butCancel_Click(sender, e)
        End If

    End Sub

    Private Sub butNewRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butNewRange.Click

        ' nieuwe range opzetten
        txtRangeName.Text = ""
        ' Nothing is written here; the new range reaches the table only on save, which overwrites
        ' any existing range of the same name.
        txtFreqLow.Text = "0"
        txtFreqHigh.Text = "0"
        cmbStepsize.SelectedIndex = 0
        cmbMode.SelectedIndex = 0

    End Sub


End Class
