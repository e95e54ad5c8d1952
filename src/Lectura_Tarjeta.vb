''' <summary>
''' Identifies a client either by a typed or swiped card number or by user name and password, then
''' hands the result to Form1. A caller opens it through entdatos, passing the text box that
''' receives the number and its own form. Both buttons run identificaciones, which picks the path
''' from modo, and leaving either tab switches modo to the other. On success the form calls
''' Form1.leer_tarjeta and fades out by setting Opacity to 0, and on failure it stays open for
''' another try.
''' </summary>
Public Class Lectura_Tarjeta
    Public tex As TextBox
    Public forma As Form
    Dim rc As Long
    Dim tip As Integer
    Dim si As Boolean
    Dim enproceso As Boolean = False
    Dim modo As String = "tarjeta"
    Public modo_numeros As Boolean
    Private Sub Lectura_Tarjeta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Must run before any button press, because guardar writes to tex and forma. Opacity is reset
    ''' to 1 here because a successful identification only fades the form out.
    ''' </summary>
    Sub entdatos(ByVal text1 As TextBox, ByVal formi As Form, ByVal tipo As Integer)
        TextBox1.Text = ""
        tex = text1
        forma = formi
        enproceso = True
        TabPage1.Select()
        Me.Show()
        Me.Opacity = 1.0
        Me.ShowInTaskbar = True
        si = True
        tip = tipo
        TextBox1.Focus()
        Me.Show()

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        identificaciones()
    End Sub
    Sub guardar()

        ' tex gets the number before the check, so the caller's box holds it even when the card is
        ' rejected.
        tex.Text = TextBox1.Text
        If Form1.ex_TAR_cli(TextBox1.Text) > 0 Then
            Form1.leer_tarjeta("fichaje")

        Else
            aviso2.Visible = True
            Me.Hide()
            ' On a rejected card the form reopens through entdatos, which clears TextBox1 and
            ' focuses it again.
            entdatos(tex, forma, 2)
            Exit Sub
        End If

        enproceso = False
        Me.Opacity = 0
        forma.ShowInTaskbar = True
        Me.ShowInTaskbar = False
        aviso2.Visible = False
        TextBox1.Text = ""
        pass.Text = ""
        usu.Text = ""

    End Sub

    ''' <summary>
    ''' Follows the same flow as guardar, but a rejection rewrites Label1 instead of showing aviso2.
    ''' </summary>
    Sub guardar2()
        tex.Text = TextBox1.Text
        If Form1.ex_TAR_cli(TextBox1.Text) > 0 Then
            Form1.leer_tarjeta("fichaje")

        Else
            Label1.Text = "IDENTIFICACION DE CLIENTE - Pase la Tarjeta o teclee su numero - Identificacion Incorrecta"
            Me.Hide()
            entdatos(tex, forma, 2)
            Exit Sub

        End If

        enproceso = False
        Me.Opacity = 0
        forma.ShowInTaskbar = True
        Me.ShowInTaskbar = False
        aviso2.Visible = False
        aviso.Visible = False
        TextBox1.Text = ""
        pass.Text = ""
        usu.Text = ""
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub


    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    ''' <summary>
    ''' modo follows the tab the user moved to, and TabPage2_Leave switches it back.
    ''' </summary>
    Private Sub TabPage1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Leave
        modo = "password"
        usu.Focus()
    End Sub

    Private Sub TabPage1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.LostFocus

    End Sub

    Private Sub TabPage1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Validated

    End Sub

    Private Sub TabPage2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Leave
        modo = "tarjeta"
        TextBox1.Focus()
    End Sub
    Sub identificaciones()
        Me.aviso.Visible = False
        Select Case modo
            Case "tarjeta"

                If TextBox1.Text = "" Then
                    TextBox1.Focus()
                    Exit Sub
                End If
                guardar()
            Case "password"
                ' The lookup result becomes the card number, so an empty string means the
                ' credentials were rejected.
                TextBox1.Text = Form1.buscar_usuario_password(usu.Text, pass.Text)
                If TextBox1.Text = "" Then
                    usu.Text = ""
                    pass.Text = ""
                    usu.Focus()
                    aviso.Visible = True
                    Exit Sub
                End If
                guardar()

        End Select
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        identificaciones()
    End Sub
End Class
