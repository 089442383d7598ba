Public Class Options

    ' Each choice is kept in its label as the exact word the computations compare.
    Private Sub Dynchk_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Dynchk.CheckedChanged
        dynlbl.Text = If(Dynchk.Checked, "yes", "no")
    End Sub

    Private Sub Iterationrb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Iterationrb.CheckedChanged
        methodlbl.Text = If(Iterationrb.Checked, "iteration", "differential")
    End Sub

    Private Sub Bendchk_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Bendchk.CheckedChanged
        bendlbl.Text = If(Bendchk.Checked, "yes", "no")
    End Sub

    Private Sub Newtonsrb_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Newtonsrb.CheckedChanged
        Unitlbl.Text = If(Newtonsrb.Checked, "Newtons", "Tonnes")
    End Sub

    ' The computations read the settings from this window's default instance, so closing it only
    ' hides it and the settings stay.
    Private Sub Options_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub

End Class
