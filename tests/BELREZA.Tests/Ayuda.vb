<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: one UI thread with its own message loop, where BELREZA's default forms live;
''' actions that answer the dialogs the program opens; the database; and, as Sub Main, the first start
''' run in a child process (its CrearBD ends the process with End).
''' </summary>
Public Module Ayuda
    Public Const Clave As String = "belreza"
    Private hilo As Threading.Thread
    Private puente As Control
    Private WithEvents reloj As Timer
    Private pendientes As New List(Of KeyValuePair(Of Func(Of Boolean), Action))
    Public Errores As New List(Of Exception)

    ''' <summary>The program's default forms (My.Forms of BELREZA).</summary>
    Friend ReadOnly Property F As BELREZA.My.MyProject.MyForms
        Get
            Return BELREZA.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Runs the action on the UI thread and waits; an error thrown there, or left unhandled
    ''' by a form's handler while it ran, is thrown here.</summary>
    Public Sub UI(ByVal accion As Action)
        If hilo Is Nothing Then
            Dim listo As New Threading.ManualResetEvent(False)
            hilo = New Threading.Thread(Sub()
                                            AddHandler Application.ThreadException, Sub(s, e) Errores.Add(e.Exception)
                                            puente = New Control
                                            Dim h = puente.Handle
                                            reloj = New Timer With {.Interval = 100, .Enabled = True}
                                            listo.Set()
                                            Application.Run()
                                        End Sub)
            hilo.SetApartmentState(Threading.ApartmentState.STA)
            hilo.IsBackground = True
            hilo.Start()
            listo.WaitOne()
        End If
        Errores.Clear()
        Dim fallo As Exception = Nothing
        puente.Invoke(Sub()
                          Try
                              accion()
                              Application.DoEvents()
                          Catch ex As Exception
                              fallo = ex
                          End Try
                      End Sub)
        If fallo Is Nothing AndAlso Errores.Count > 0 Then fallo = Errores(0)
        If fallo IsNot Nothing Then Throw New Exception(fallo.ToString, fallo)
    End Sub

    ''' <summary>Once the condition holds (checked every 100 ms on the UI thread, also inside a modal
    ''' dialog's loop), runs the action once.</summary>
    Public Sub Cuando(ByVal condicion As Func(Of Boolean), ByVal accion As Action)
        SyncLock pendientes
            pendientes.Add(New KeyValuePair(Of Func(Of Boolean), Action)(condicion, accion))
        End SyncLock
    End Sub

    Private Sub reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles reloj.Tick
        Dim listos As KeyValuePair(Of Func(Of Boolean), Action)()
        SyncLock pendientes
            listos = pendientes.Where(Function(p) p.Key.Invoke()).ToArray
            listos.ToList.ForEach(Sub(p) pendientes.Remove(p))
        End SyncLock
        ' Each action runs from a timer of its own, so that one which opens a modal dialog does not
        ' stop this one from answering that dialog.
        For Each p In listos
            Dim una As New Timer With {.Interval = 1}
            AddHandler una.Tick, Sub()
                                     una.Stop()
                                     p.Value.Invoke()
                                 End Sub
            una.Start()
        Next
    End Sub

    ''' <summary>Opens the dialog with the menu item, runs the steps once it shows, then closes it
    ''' (both named on the UI thread, where the program's forms live).</summary>
    Public Sub EnDialogo(ByVal menu As Func(Of ToolStripMenuItem), ByVal forma As Func(Of Form), ByVal pasos As Action)
        UI(Sub()
               Dim dialogo = forma()
               Cuando(Function() dialogo.Visible,
                      Sub()
                          Try
                              pasos()
                          Finally
                              dialogo.Close()
                          End Try
                      End Sub)
               menu().PerformClick()
           End Sub)
    End Sub

    ''' <summary>Waits up to the given seconds until the condition holds on the UI thread.</summary>
    Public Function Esperar(ByVal condicion As Func(Of Boolean), Optional ByVal segundos As Integer = 10) As Boolean
        Dim hecho = False
        For i = 1 To segundos * 5
            UI(Sub() hecho = condicion())
            If hecho Then Return True
            Threading.Thread.Sleep(200)
        Next
        Return False
    End Function

    ''' <summary>The open dialog whose class name holds this text (MsgBox, InputBox), or Nothing.</summary>
    Public Function Dialogo(ByVal tipo As String) As Form
        For Each f As Form In Application.OpenForms
            If f.GetType.Name.Contains(tipo) AndAlso f.Visible Then Return f
        Next
        Return Nothing
    End Function

    ''' <summary>Answers the next MsgBox with its first button (OK / Si) and keeps its text, which
    ''' Mono's MessageBoxForm paints (field msgbox_text) instead of holding in a control.</summary>
    Public Sub AceptarMensaje(Optional ByVal texto As List(Of String) = Nothing)
        Cuando(Function() Dialogo("MessageBox") IsNot Nothing,
               Sub()
                   Dim d = Dialogo("MessageBox")
                   If texto IsNot Nothing Then texto.Add(d.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d))
                   Todos(d).OfType(Of Button).First.PerformClick()
               End Sub)
    End Sub

    ''' <summary>Types the answer into the next InputBox (under Mono a plain Form with a TextBox and
    ''' an AcceptButton) and accepts it.</summary>
    Public Sub ResponderInputBox(ByVal respuesta As String)
        Dim caja As Func(Of Form) = Function() Application.OpenForms.Cast(Of Form).FirstOrDefault(
                                        Function(f) f.GetType Is GetType(Form) AndAlso f.Visible AndAlso f.AcceptButton IsNot Nothing)
        Cuando(Function() caja() IsNot Nothing,
               Sub()
                   Todos(caja()).OfType(Of TextBox).First.Text = respuesta
                   caja().AcceptButton.PerformClick()
               End Sub)
    End Sub

    ''' <summary>A click on the grid's row whose column holds the text, as the user makes it.</summary>
    Public Sub ClicFila(ByVal grid As DataGridView, ByVal columna As String, ByVal texto As String)
        Dim fila = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(columna).Value) = texto).Index
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(grid, {New DataGridViewCellEventArgs(1, fila)})
    End Sub

    ''' <summary>The command lines the Windows programs' stand-ins left in stubs.log.</summary>
    Public Function Traza() As String
        Return If(File.Exists("stubs.log"), File.ReadAllText("stubs.log"), "")
    End Function

    ''' <summary>The last line of Form1's event list (on the UI thread).</summary>
    Public Function Ultimo() As String
        With F.Form1.ListBox1.Items
            Return .Item(.Count - 1)
        End With
    End Function

    Public Function Todos(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(h) {h}.Concat(Todos(h)))
    End Function

    ''' <summary>First value of the query on the BELREZA database, with @p0, @p1 ... as parameters.</summary>
    Public Function Valor(ByVal sql As String, ParamArray ByVal p() As Object) As Object
        Using con As New MySqlConnection("server=localhost;uid=root;password=" & Clave & ";database=BELREZA")
            con.Open()
            Dim cmd As New MySqlCommand(sql, con)
            For i = 0 To p.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, p(i))
            Next
            Return cmd.ExecuteScalar
        End Using
    End Function

    ''' <summary>Runs this test program as a child in the working folder (or another); returns its output.</summary>
    Public Function Hijo(ByVal modo As String, Optional ByVal carpeta As String = Nothing) As String
        Dim inicio As New ProcessStartInfo("mono", """" & GetType(Ayuda).Assembly.Location & """ " & modo) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .WorkingDirectory = If(carpeta, Directory.GetCurrentDirectory)}
        Using p = Process.Start(inicio)
            Dim salida = p.StandardOutput.ReadToEndAsync
            p.StandardError.ReadToEndAsync()
            If Not p.WaitForExit(180000) Then p.Kill()
            Return salida.Result
        End Using
    End Function

    ''' <summary>The child: "primer-arranque" starts the program on a clean folder and answers the
    ''' registration window with the trial and Crear BD with this machine's server; "memorizar" only
    ''' saves a new server and password through Crear BD; "estado" starts it and prints Label18 and
    ''' whether Button1 and CheckBox1 are on; "pulsar X" starts it, clicks Form1's button or menu item X (or
    ''' toggles the check box X and closes the window, or only closes it for "Close"), answers its question with Si or
''' its confirmation code, and prints the last event when it ends.</summary>
    Public Sub Main(ByVal args() As String)
        reloj = New Timer With {.Interval = 100, .Enabled = True}
        Dim f1 = F.Form1
        If args(0) = "primer-arranque" Then
            Cuando(Function() F.registro.Visible,
                   Sub()
                       F.registro.email.Text = "ana@example.com"
                       F.registro.Button3.PerformClick()
                   End Sub)
            Cuando(Function() F.CrearBD.Visible,
                   Sub()
                       F.CrearBD.serv.Text = "localhost"
                       F.CrearBD.pass.Text = Clave
                       AceptarMensaje()
                       F.CrearBD.Button1.PerformClick()
                   End Sub)
        ElseIf args(0) = "memorizar" Then
            Cuando(Function() f1.Visible AndAlso f1.checkbd.Text.EndsWith("Ok"),
                   Sub()
                       Cuando(Function() F.CrearBD.Visible,
                              Sub()
                                  F.CrearBD.CheckBox1.Checked = True
                                  F.CrearBD.serv.Text = "127.0.0.1"
                                  F.CrearBD.pass.Text = Clave
                                  AceptarMensaje()
                                  F.CrearBD.Button1.PerformClick()
                              End Sub)
                       f1.CrearBaseDeDatosToolStripMenuItem.PerformClick()
                   End Sub)
        ElseIf args(0) = "pulsar" Then
            Cuando(Function() f1.Visible AndAlso f1.Enabled,
                   Sub()
                       AceptarMensaje()
                       ResponderInputBox(F.inicio.nserie.Text)
                       AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Console.WriteLine(f1.ListBox1.Items(f1.ListBox1.Items.Count - 1))
                       f1.GroupBox6.Visible = True ' the kiosk and database panels, as an administrator's session shows them
                       f1.GroupBox8.Visible = True
                       Dim elegido = If(args(1) = "Close", Nothing, f1.GetType.GetProperty(args(1), Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f1))
                       If TypeOf elegido Is CheckBox Then elegido.Checked = Not elegido.Checked
                       If elegido Is Nothing OrElse TypeOf elegido Is CheckBox Then f1.Close() Else elegido.PerformClick()
                   End Sub)
        Else
            Cuando(Function() f1.Visible AndAlso f1.checkbd.Text.EndsWith("Ok"),
                   Sub()
                       Console.WriteLine(f1.Label18.Text & "|" & f1.Button1.Enabled & "|" & f1.CheckBox1.Checked)
                       Environment.Exit(0)
                   End Sub)
        End If
        Application.Run(f1)
    End Sub
End Module
