Public Class frmNewBank

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Een bank bestaat alleen als bankname van zijn kanalen, dus de nieuwe bank krijgt kanaal 0
        If txtBankName.Text <> "" Then
            DatabaseCommand("INSERT INTO channels (channel, bankname) values (0, ?)", txtBankName.Text)
        End If
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

End Class
