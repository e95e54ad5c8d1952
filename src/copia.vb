Public Class copia

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MsgBox("Introduzca Nombre de Archivo por favor")
            Exit Sub
        End If
        ' mysqldump writes to its standard output, which is copied into the file through the
        ' program's own file calls.
        Dim p As New Process
        p.StartInfo.FileName = "mysqldump"
        p.StartInfo.Arguments = "--protocol=tcp --host=" & Form1.server.Text & " -u root --password=" & Form1.password.Text & " BELREZA"
        p.StartInfo.UseShellExecute = False
        p.StartInfo.RedirectStandardOutput = True
        p.Start()
        Dim f As IO.FileStream = IO.File.Create(TextBox1.Text)
        p.StandardOutput.BaseStream.CopyTo(f)
        f.Close()
        p.WaitForExit()
        MsgBox("Copia de seguridad guardada en " & TextBox1.Text)
    End Sub
End Class
