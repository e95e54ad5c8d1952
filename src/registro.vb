' Registration form: the user either registers with a serial number or starts a trial, and each
' path records its result in small files under a fixed folder and in My.Settings before returning
' to Form1. Button1 checks the fields, compares the entered serial with Label9 and, on a match,
' writes four files: the registered name, the machine name, the serial and a "1" flag. Button3
' writes a trial flag and a start-date file instead. Both paths build a notice message through
' enviar_Email, which saves its result flags in settings.
Imports System.IO
Imports System.Runtime.InteropServices.Marshal
Imports System.Web.Mail
Public Class registro
    Dim obj As SmtpMail
    Dim Attachment As MailAttachment
    ''' <summary>
    ''' Mailmsg is shared by every call to enviar_Email, so each call overwrites the fields set by
    ''' the previous one.
    ''' </summary>
    Dim Mailmsg As New MailMessage
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Restarts the machine at once: -r restarts, -f closes running programs without asking and
        ' -t 00 sets no delay; End then stops this process.
        Shell("shutdown.exe -r -f -t 00 ", AppWinStyle.MinimizedFocus)
        End
    End Sub

    Private Sub registro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Form1 stays hidden while this form is open; both Button1 and Button3 show it again when
        ' they finish.
        Form1.Hide()
        Form1.VolumeSerialNumber()
    End Sub
    ''' <summary>
    ''' tema becomes the subject and tema2 the body after a "DSC - " prefix. If building the message
    ''' throws, enviado_email is set to False and "subject - body" is kept in email_pendiente;
    ''' settings are saved in both cases.
    ''' </summary>
    Sub enviar_Email(ByVal tema As String, ByVal tema2 As String)
        Try

            SmtpMail.SmtpServer = "smtp.mailhost.example"

            Mailmsg.To = "info@mailhost.example"
            ' The sender display name joins the registered name and the entered address.
            Mailmsg.From = "\" + registradoa.Text + " - " + email.Text + "\ < registro@mailhost.example >"
            Mailmsg.BodyFormat = MailFormat.Text
            Mailmsg.Subject = tema
            Mailmsg.Body = "DSC - " + tema2
            Try
            Catch ex As Exception

            End Try
            My.Settings.enviado_email = True

        Catch ex As Exception
            My.Settings.enviado_email = False
            My.Settings.email_pendiente = tema + " - " + tema2

        End Try
        My.Settings.Save()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Label15.Visible = False
        Label16.Visible = False
        Label17.Visible = False
        ' All three error labels are cleared first, so only the current error shows: Label16 for a
        ' missing serial, machine or name, and Label15 for a missing email.
        If nserie.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
            Label16.Visible = True
        ElseIf email.Text = "" Then
            Label15.Visible = True
        Else

            ' Registration only succeeds when the typed serial equals Label9's text exactly;
            ' nothing is trimmed.
            If nserie.Text = Label9.Text Then

                'GUARDAMOS EN FICHERO RDSC1.dp
                Try
                    Dim archivorDSC1 As String = "c:\infoBELREZA\rDSC1.dp"
                    Dim linearDSC1 As String = registradoa.Text
                    Dim FS1 As FileStream = File.Open(archivorDSC1, FileMode.OpenOrCreate, FileAccess.Write)
                    Dim SW1 As New StreamWriter(FS1)
                    SW1.Write(linearDSC1)
                    SW1.Close()

                Catch
                End Try

                'GUARDAMOS EN FICHERO RDSC2.dp
                Try
                    Dim archivorDSC2 As String = "c:\infoBELREZA\rDSC2.dp"
                    Dim linearDSC2 As String = nmaquina.Text
                    Dim FS2 As FileStream = File.Open(archivorDSC2, FileMode.OpenOrCreate, FileAccess.Write)
                    Dim SW2 As New StreamWriter(FS2)
                    SW2.Write(linearDSC2)
                    SW2.Close()

                Catch
                End Try

                'GUARDAMOS EN FICHERO RDSC3.dp
                Try
                    Dim archivorDSC3 As String = "c:\infoBELREZA\rDSC3.dp"
                    Dim linearDSC3 As String = nserie.Text
                    Dim FS3 As FileStream = File.Open(archivorDSC3, FileMode.OpenOrCreate, FileAccess.Write)
                    Dim SW3 As New StreamWriter(FS3)
                    SW3.Write(linearDSC3)
                    SW3.Close()

                Catch
                End Try
                'GUARDAMOS EN FICHERO RDSC4.dp
                Try
                    Dim archivorDSC4 As String = "c:\infoBELREZA\rDSC4.dp"
                    ' The fourth file holds the fixed flag "1" rather than anything the user
                    ' typed.
                    Dim linearDSC4 As String = "1"
                    Dim FS4 As FileStream = File.Open(archivorDSC4, FileMode.OpenOrCreate, FileAccess.Write)
                    Dim SW4 As New StreamWriter(FS4)
                    SW4.Write(linearDSC4)
                    SW4.Close()

                Catch
                End Try

                Form1.Label18.Text = "Programa Registrado, Gracias."
                enviar_Email("Programa Registrado con exito", email.Text + " - " + registradoa.Text + " - " + nmaquina.Text + " - " + nserie.Text)
                Me.Hide()
                Form1.Show()
                Form1.Focus()
            Else
                ' A mismatch builds a notice with the same body as a success, then shows Label17.
                enviar_Email("Intento fallido de Registro", email.Text + " - " + registradoa.Text + " - " + nmaquina.Text + " - " + nserie.Text)
                Label17.Visible = True
            End If
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Label15.Visible = False
        Label16.Visible = False
        Label17.Visible = False

        If email.Text = "" Then
            Label15.Visible = True
        Else

            'guardamos la actualizacion en fichero 
            Dim archivoa As String = "c:\infoBELREZA\PRUDSC_1.dp"
            ' These two writes are not wrapped in Try, so an I/O error here ends the handler
            ' before the settings, the machine file or the message are handled.
            Dim FSa As FileStream = File.Open(archivoa, FileMode.OpenOrCreate, FileAccess.Write)
            Dim SWa As New StreamWriter(FSa)
            SWa.Write("1")
            SWa.Close()

            'guardamos la fecha de inicio del conteo en fichero 
            Dim archivover As String = "c:\infoBELREZA\PRUDSC_2.dp"
            Dim FSaver As FileStream = File.Open(archivover, FileMode.OpenOrCreate, FileAccess.Write)
            Dim SWver As New StreamWriter(FSaver)
            ' The date is written as text in the current culture's format, with its time part at
            ' midnight.
            SWver.Write(Now.Date)
            SWver.Close()

            My.Settings.email = email.Text

            Try
                Dim archivorDSC2 As String = "c:\infoBELREZA\rDSC2.dp"
                Dim linearDSC2 As String = nmaquina.Text
                Dim FS2 As FileStream = File.Open(archivorDSC2, FileMode.OpenOrCreate, FileAccess.Write)
                Dim SW2 As New StreamWriter(FS2)
                SW2.Write(linearDSC2)
                SW2.Close()

            Catch
            End Try

            My.Settings.Save()

            enviar_Email("Version de Prueba", "Version de Prueba " + email.Text)

            Form1.Label18.Text = "Dispone de 30 dias de prueba"
            Me.Hide()
            ' regipru is set to "1" only on this trial path.
            Form1.regipru = "1"
            Form1.Show()
        End If

    End Sub

End Class
