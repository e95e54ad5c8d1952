Public Class configuracion

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        My.Settings.identificaciones = IIf(CheckBox1.Checked, "1", "0")
        My.Settings.Save()
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Form1.CheckBox1.CheckState = CheckBox2.CheckState
    End Sub
End Class
