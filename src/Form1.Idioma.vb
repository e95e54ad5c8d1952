Imports MySql.Data.MySqlClient
Imports System.IO


Imports System.Runtime.InteropServices



Imports Microsoft.Win32


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub idioma0()

        ArchivoToolStripMenuItem.Text = "Archivo"
        UsuariosToolStripMenuItem.Text = "Usuarios"
        AltaDeUsuarioToolStripMenuItem.Text = "Nuevo Usuario"
        FicharToolStripMenuItem.Text = "Nuevo Fichaje de Usuario"
        ListadoDeUsuariosToolStripMenuItem.Text = "Lista de Usuarios"
        ComprobacionDeHuellasToolStripMenuItem.Text = "Comprobar huella de Usuarios"
        RegistrarIncidenciaToolStripMenuItem.Text = "Añadir Incidencia"
        DepartamentosToolStripMenuItem.Text = "Departamentos"
        DepartametosToolStripMenuItem.Text = "Departamentos"
        SeccionesToolStripMenuItem.Text = "Secciones"
        FichajesToolStripMenuItem.Text = "Fichajes"
        ListadoDeFichaesToolStripMenuItem.Text = "Listado de Fichajes"
        ListadoDeFichajesEmparejadosToolStripMenuItem.Text = "Listado de Fichajes Emparejados"
        EmpleadosTrabajandoActualmenteToolStripMenuItem.Text = "Empleados Actualmente Trabajando"
        BaseDeDatosToolStripMenuItem.Text = "Base de Datos"
        CrearBaseDeDatosToolStripMenuItem.Text = "Crear Base de Datos"
        ElimiarBaseDeDatosToolStripMenuItem.Text = "Eliminar Base de Datos"
        IncidenciasToolStripMenuItem.Text = "Incidencias"
        TiposDeIncidenciaToolStripMenuItem.Text = "Tipo de Incidencias"
        ListadoDeIncidenciasToolStripMenuItem.Text = "Listado de Incidencia"
        EmpleadosEnIncidenciaAcToolStripMenuItem.Text = "Empleados en Incidencia Actualmente"
        HorariosToolStripMenuItem.Text = "Horarios"
        NuevoHorarioToolStripMenuItem.Text = "Nuevo Horario"
        ListadoDeHorariosToolStripMenuItem.Text = "Lista de Horarios"
        AcercaDeDCPRetailToolStripMenuItem1.Text = "Acerca de DCP Retail"
        AyudaToolStripMenuItem.Text = "Ayuda"
        RegistrarDCPRetailToolStripMenuItem.Text = "Registrar DCP Retail"
        IdiomaToolStripMenuItem.Text = "Idioma"
        EspañolToolStripMenuItem.Text = "Español"
        InglesToolStripMenuItem.Text = "Ingles"

        Button1.Text = "Nuevo Fichaje"
        Button2.Text = "Nueva Incidencia"

        GroupBox1.Text = "Comprobacion de Huellas"
        Label1.Text = "Codigo de Usuario"
        Label2.Text = "Nombre de Usuario"


        With altausuario
            .Label1.Text = "Codigo"
            .Label2.Text = "Nombre"
            .Label3.Text = "Apellido"
            .Label4.Text = "Telefono"
            .Label5.Text = "Fecha Alta"

            .Label7.Text = "Año de nacimiento"
            .Label8.Text = "Cargo"
            .Label9.Text = "Informacion Extra"
            .Label10.Text = "Departamento"
            .Label11.Text = "Seccion"
            .Label12.Text = "Horario"

            .CheckBox1.Text = "Activo"
            .Label13.Text = "No se podra guardar hasta haber tomado la huella del empleado o cancelado su operacion."

            .Button2.Text = "Guardar Usuario"
            .Button3.Text = "Cancelar"
        End With

        With listusu
            .Label1.Text = "Codigo"
            .Label2.Text = "Nombre"
            .Label3.Text = "Apellido"
            .Label4.Text = "Telefono"
            .Label5.Text = "Fecha Alta"

            .Label7.Text = "Año nacimiento"
            .Label8.Text = "Cargo"
            .Label9.Text = "Informacion Extra"
            .Label10.Text = "Departamento"
            .Label11.Text = "Seccion"
            .Label12.Text = "Horario"

            .Activo.Text = "Activo"

            .modi.Text = "Modificar Usuario"
            .guar.Text = "Guardar Usuario"
            .Button1.Text = "Cancelar"
        End With

        With listinci
            .Text = "Registrar Incidencia"
            .Label1.Text = "Incidencia"

            .Button1.Text = "Aceptar"
            .Button2.Text = "Cancelar"
        End With

        With departamentos
            .Text = "Departamentos"
            .Label1.Text = "Codigo de Departamento"
            .Label2.Text = "Descripcion de Departamento"

            .Button1.Text = "Añadir"
            .Label4.Text = "Codigo de Departamento"
            .Label3.Text = "Descripcion de Departamento"
            .guardep.Text = "Modificar Departamento"
        End With

        With secciones
            .Text = "Secciones"
            .Label1.Text = "Departamento"
            .Label2.Text = "Codigo de Seccion"
            .Label3.Text = "Decripcion de Seccion"

            .Button1.Text = "Añadir"
            .Label6.Text = "Departamento"
            .Label5.Text = "Codigo de Seccion"
            .Label4.Text = "Descripcion de Seccion"
            .guarsec.Text = "Modificar Seccion"
        End With

        With listfich
            .Text = "Listado de Fichajes"
            .Label1.Text = "Mostrar Fichajes de"
            .Label2.Text = "Desde el"
            .Label3.Text = "Hasta el"
            .Button1.Text = "Buscar"
            .Button2.Text = "Exportar a Excel"

        End With


        With fichemp
            .Text = "Listado de Fichajes Emparejados"
            .Label1.Text = "Mostrar Fichajes de"
            .Label2.Text = "Desde el"
            .Label3.Text = "Hasta el"
            .Button1.Text = "Buscar"
            .Button2.Text = "Exportar a Excel"
            .thoras.Text = "Total Horas Trabajadas:"
            .tretraso.Text = "Total Horas perdidas del horario:"
            .tanticipo.Text = "Total Horas Añadidas al Horario:"
        End With

        With empleact
            .Label1.Text = "Empleados Trabajando Actualemente"
            .Label2.Text = "Empleados Ausentes Actualmente"
            .Button1.Text = "Actualizar"
            .Button2.Text = "Cerrar"
        End With

        With CrearBD
            .Text = "Crear Base de Datos"
            .Label1.Text = "Servidor"
            .Button1.Text = "Crear BD"

        End With

        With tipoinici
            .Text = "Tipos de Incidencia"
            .Label1.Text = "Tipo Nº"
            .Label2.Text = "Descripcion"
            .Button1.Text = "Guardar"
            .Button2.Text = "Cancelar"

        End With

        With Listadoinci
            .Text = "Listado de Incidencias"
            .Label1.Text = "Mostrar Incidencias de"
            .Label2.Text = "Desde el"
            .Label3.Text = "Hasta el"
            .Button1.Text = "Buscar"
            .Button2.Text = "Exportar a Excel"
            .thoras.Text = "Total Horas en Incidencias"
        End With

        With empleinci
            .Text = "Empleados en Incidencia Actualmente"
            .Label1.Text = "Empleado - Incidencia"
            .Button1.Text = "Actualizar"
            .Button2.Text = "Cerrar"
        End With

        With Nhorario
            .Text = "Nuevo Horario"
            .Label1.Text = "Horario Nº"
            .Label2.Text = "Lunes"
            .Label3.Text = "Martes"
            .Label4.Text = "Miercoles"
            .Label5.Text = "Jueves"
            .Label6.Text = "Viernes"
            .Label7.Text = "Sabado"
            .Label8.Text = "Domingo"
            .Label9.Text = "Primera Entrada"
            .Label10.Text = "Primera Salida"
            .Label12.Text = "Segunda Entrada"
            .Label11.Text = "Segunda Salida"
            .Label13.Text = "Dia Laborable"
            .Button1.Text = "Guardar"
            .Button2.Text = "Cancelar"

        End With

        With listhorarios
            .Text = "Listado de Horarios"
            .Label13.Text = "Horario Nº"
            .Label2.Text = "Lunes"
            .Label3.Text = "Martes"
            .Label4.Text = "Miercoles"
            .Label5.Text = "Jueves"
            .Label6.Text = "Viernes"
            .Label7.Text = "Sabado"
            .Label8.Text = "Domingo"
            .Label9.Text = "Primera Entrada"
            .Label10.Text = "Primera Salida"
            .Label12.Text = "Segunda Entrada"
            .Label11.Text = "Segunda Salida"
            .Label14.Text = "Dia Laborable"
            .GroupBox1.Text = "Seleccione"
            .Label15.Text = "Seleccione Horario"
            .Button5.Text = "Siguiente"
            .GroupBox2.Text = "Informacion del Horario"
            .Button2.Text = "Guardar Cambios"
            .Button4.Text = "Atras"
            .Button3.Text = "Cancelar"
        End With

        With acercade

        End With

        RestaurarDCPRetailToolStripMenuItem.Text = "Restaurar / Ocultar DCP Retail"
        MarcarFichajeToolStripMenuItem.Text = "Añadir Nuevo Fichaje"
        MarcarIncidenciaToolStripMenuItem.Text = "Añadir Nueva Incidencia"

        NotifyIcon1.BalloonTipText = "Haga doble click en el icono para restaurar DCP Retail"
        NotifyIcon1.BalloonTipTitle = "DCP Retail se minimizo"

    End Sub
    Private Sub idioma1()
        ArchivoToolStripMenuItem.Text = "Files"
        UsuariosToolStripMenuItem.Text = "Users"
        AltaDeUsuarioToolStripMenuItem.Text = "New User"
        FicharToolStripMenuItem.Text = "Add User Check in"
        ListadoDeUsuariosToolStripMenuItem.Text = "User List"
        ComprobacionDeHuellasToolStripMenuItem.Text = "Check User Fingerprints"
        RegistrarIncidenciaToolStripMenuItem.Text = "Add User Incidence"
        DepartamentosToolStripMenuItem.Text = "Departments"
        DepartametosToolStripMenuItem.Text = "Departments"
        SeccionesToolStripMenuItem.Text = "Sections"
        FichajesToolStripMenuItem.Text = "Check in List"
        ListadoDeFichaesToolStripMenuItem.Text = "Users Check in List"
        ListadoDeFichajesEmparejadosToolStripMenuItem.Text = "Users Check in Paired List"
        EmpleadosTrabajandoActualmenteToolStripMenuItem.Text = "Users Actually Working"
        BaseDeDatosToolStripMenuItem.Text = "Database"
        CrearBaseDeDatosToolStripMenuItem.Text = "Build the Database"
        ElimiarBaseDeDatosToolStripMenuItem.Text = "Delete the Database"
        IncidenciasToolStripMenuItem.Text = "Incidences"
        TiposDeIncidenciaToolStripMenuItem.Text = "Types of Incidences"
        ListadoDeIncidenciasToolStripMenuItem.Text = "Users Incidences List"
        EmpleadosEnIncidenciaAcToolStripMenuItem.Text = "Users in Incidence Actually"
        HorariosToolStripMenuItem.Text = "Schedule"
        NuevoHorarioToolStripMenuItem.Text = "New Schedule"
        ListadoDeHorariosToolStripMenuItem.Text = "List Scheduling"
        AcercaDeDCPRetailToolStripMenuItem1.Text = "About DCP Retail"
        AyudaToolStripMenuItem.Text = "Help"
        RegistrarDCPRetailToolStripMenuItem.Text = "Register DCP Retail"
        IdiomaToolStripMenuItem.Text = "Languaje"
        EspañolToolStripMenuItem.Text = "Spanish"
        InglesToolStripMenuItem.Text = "English"

        Button1.Text = "Add User Check in"
        Button2.Text = "Add User Incidence"

        GroupBox1.Text = "Check User Fingerprints"

        Label1.Text = "User Code"
        Label2.Text = "User Name"

        With altausuario
            .Label1.Text = "User Code"
            .Label2.Text = "User Name"
            .Label3.Text = "last name"
            .Label4.Text = "Telephone"
            .Label5.Text = "Date From"
            .Label7.Text = "Birth year"
            .Label8.Text = "Position"
            .Label9.Text = "Extra Information"
            .Label10.Text = "Department"
            .Label11.Text = "Section"
            .Label12.Text = "Schedule"

            .CheckBox1.Text = "Active"
            .Label13.Text = "Can not save until you have taken the track of the employee or terminated its operation."

            .Button2.Text = "Save User"
            .Button3.Text = "Cancel"
        End With

        With listusu
            .Label1.Text = "User Code"
            .Label2.Text = "User Name"
            .Label3.Text = "last name"
            .Label4.Text = "Telephone"
            .Label5.Text = "Date From"
            .Label7.Text = "Birth year"
            .Label8.Text = "Position"
            .Label9.Text = "Extra Information"
            .Label10.Text = "Department"
            .Label11.Text = "Section"
            .Label12.Text = "Schedule"
            .Activo.Text = "Active"
            .Button1.Text = "Take Fingerprint"

            .modi.Text = "Modify User"
            .guar.Text = "Save User"
            .Button1.Text = "Cancel"
        End With


        With listinci
            .Text = "Add User Incidence"
            .Label1.Text = "Incidence"
            .Button1.Text = "Ok"
            .Button2.Text = "Cancel"
        End With

        With departamentos
            .Text = "Departments"
            .Label1.Text = "Department Code"
            .Label2.Text = "Department Description"
            .Button1.Text = "Add"

            .Label4.Text = "Department Code"
            .Label3.Text = "Department Description"
            .guardep.Text = "Modify Department"
        End With

        With secciones
            .Text = "Sections"
            .Label1.Text = "Department"
            .Label2.Text = "Section Code"
            .Label3.Text = "Section Description"
            .Button1.Text = "Add"
            .Label6.Text = "Department"
            .Label5.Text = "Section Code"
            .Label4.Text = "Section Description"
            .guarsec.Text = "Modify Section"
        End With

        With listfich
            .Text = "Users Check in List"
            .Label1.Text = "Show Check in of"
            .Label2.Text = "From day"
            .Label3.Text = "To day"
            .Button1.Text = "Search"
            .Button2.Text = "Export to Excel"
        End With

        With fichemp
            .Text = "Users Check in Paired List"
            .Label1.Text = "Show Check in of"
            .Label2.Text = "From day"
            .Label3.Text = "To day"
            .Button1.Text = "Search"
            .Button2.Text = "Export to Excel"
            .thoras.Text = "Total Hours Worked:"
            .tretraso.Text = "Total Hours Lost Time:"
            .tanticipo.Text = "Total Overtime:"

        End With

        With empleact
            .Label1.Text = "Users Working"
            .Label2.Text = "Users Absent"
            .Button1.Text = "Update"
            .Button2.Text = "Close"
        End With

        With CrearBD
            .Text = "Build Database"
            .Label1.Text = "Server"
            .Button1.Text = "Build DB"

        End With

        With tipoinici
            .Text = "Types of Incidence"
            .Label1.Text = "Type  "
            .Label2.Text = "Description"
            .Button1.Text = "Save"
            .Button2.Text = "Cancel"

        End With

        With Listadoinci
            .Text = "Users Incidences List"
            .Label1.Text = "Show Incidences of"
            .Label2.Text = "From day"
            .Label3.Text = "To day"
            .Button1.Text = "Search"
            .Button2.Text = "Export to Excel"
            .thoras.Text = "Total Hours in Incidence"
        End With

        With empleinci
            .Text = "Users in Incidence Actually"
            .Label1.Text = "User - Incidence"
            .Button1.Text = "Update"
            .Button2.Text = "Close"
        End With

        With Nhorario
            .Text = "New Schedule"
            .Label1.Text = "Schedule  "
            .Label2.Text = "Monday"
            .Label3.Text = "Tuesday"
            .Label4.Text = "Wednesday"
            .Label5.Text = "Thursday"
            .Label6.Text = "Friday"
            .Label7.Text = "Sathurday"
            .Label8.Text = "Sunday"
            .Label9.Text = "First Entry"
            .Label10.Text = "First Exit"
            .Label12.Text = "Second Entry"
            .Label11.Text = "Second Exit"
            .Label13.Text = "Business Day"
            .Button1.Text = "Save"
            .Button2.Text = "Cancel"

        End With

        With listhorarios
            .Text = "Schedule List"
            .Label13.Text = "Schedule  "
            .Label2.Text = "Monday"
            .Label3.Text = "Tuesday"
            .Label4.Text = "Wednesday"
            .Label5.Text = "Thursday"
            .Label6.Text = "Friday"
            .Label7.Text = "Sathurday"
            .Label8.Text = "Sunday"
            .Label9.Text = "First Entry"
            .Label10.Text = "First Exit"
            .Label12.Text = "Second Entry"
            .Label11.Text = "Second Exit"
            .Label14.Text = "Business Day"
            .GroupBox1.Text = "Select"
            .Label15.Text = "Select Schedule"
            .Button5.Text = "Next"
            .GroupBox2.Text = "Schedule Info"
            .Button2.Text = "Save Changes"
            .Button4.Text = "Back"
            .Button3.Text = "Cancel"
        End With

        With acercade


        End With
        With inicio
            .Label2.Text = "Registered to"

            .Label4.Text = "Machine Number"

            .Label6.Text = "Serial Number"

            .Label9.Text = "All rights reserved © 2009 by VelneNix Biometry"
        End With


        RestaurarDCPRetailToolStripMenuItem.Text = "Restore / Hide DCP Retail"

        MarcarFichajeToolStripMenuItem.Text = "Add New User Check in"
        MarcarIncidenciaToolStripMenuItem.Text = "Add New User Incidence"

        NotifyIcon1.BalloonTipText = "Double click on the icon to restore DCP Retail"
        NotifyIcon1.BalloonTipTitle = "DCP Retail was minimized"
    End Sub

    Private Sub EspañolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EspañolToolStripMenuItem.Click
        EspañolToolStripMenuItem.CheckState = CheckState.Checked
        InglesToolStripMenuItem.CheckState = CheckState.Unchecked

        Try

            idioma = 0

            Dim Str As FileStream
            Dim StWr As StreamWriter

            Dim name As String = "c:\infoBELREZA\idiomaDSC.dp"

            Str = File.Open(name, FileMode.OpenOrCreate, FileAccess.Write)
            StWr = New StreamWriter(Str)

            StWr.Write(idioma)

            StWr.Close()


        Catch

        End Try

        idioma0()

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub ToolStripProgressBar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripProgressBar1.Click

    End Sub

    Private Sub CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopiaDeSeguridadDeLaBaseDeDatosToolStripMenuItem.Click
        copia.ShowDialog()
    End Sub

    Private Sub ListadoDeFichajesTotalesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListadoDeFichajesTotalesToolStripMenuItem.Click
        fichtotal.ShowDialog()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button3_Click_1()
        Dim datos As String
        CancelCapture = False
        Do Until CancelCapture = True
            If n = 1 Then
                textcompro.Text = ""
                accion.Text = "Inicio Sesion"
                Call UserIdentify(datos)
                n = 0
            Else
                n = n + 1
            End If
        Loop
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        My.Settings.Hamster2 = CheckBox1.CheckState

        configuracion.CheckBox2.CheckState = CheckBox1.CheckState

        My.Settings.Save()

        If CheckBox1.Checked = True Then

        End If

    End Sub

    Private Sub ConfiguracionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguracionToolStripMenuItem1.Click
        configuracion.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If pwa1.Text = pwa2.Text And pwy1.Text = pwu2.Text Then
            My.Settings.cod_usu = (pwu2.Text)
            My.Settings.cod_Admin = (pwa1.Text)
            My.Settings.Save()

            pass_Ad.Text = pwa2.Text

            pass_usu.Text = pwu2.Text


            GroupBox3.Visible = False
            ListBox1.Items.Add("Memorizado")
        Else
            ListBox1.Items.Add("Los passwords no coinciden")
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        BaseDeDatosToolStripMenuItem.Enabled = False
        ListadoDeUsuariosToolStripMenuItem.Enabled = False
        ConfiguracionToolStripMenuItem.Enabled = False

        MenuStrip1.Enabled = False
        GroupBox2.Visible = True
        GroupBox4.Visible = False
        GroupBox6.Visible = False
        est_Sis.Text = "Sistema Bloqueado"

    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If Rb1.Checked = True Then
            If pass_usu_Ad.Text = pass_Ad.Text Then
                MenuStrip1.Enabled = True
                ConfiguracionToolStripMenuItem.Enabled = True
                BaseDeDatosToolStripMenuItem.Enabled = True
                ListadoDeUsuariosToolStripMenuItem.Enabled = True
                est_Sis.Text = "Sistema de Administrador"
                pass_usu_Ad.Text = ""
                id.Text = "Administrador"
                GroupBox2.Visible = False
                GroupBox4.Visible = True
                GroupBox6.Visible = True
            Else
                ListBox1.Items.Add("Codigo de Adminstrador erroneo")
            End If
        Else
            If pass_usu_Ad.Text = pass_usu.Text Then
                MenuStrip1.Enabled = True
                BaseDeDatosToolStripMenuItem.Enabled = False
                ListadoDeUsuariosToolStripMenuItem.Enabled = False
                est_Sis.Text = "Sistema de Usuario"
                id.Text = "Usuario"
                GroupBox2.Visible = False
                GroupBox4.Visible = True
                pass_usu_Ad.Text = ""
            Else
                ListBox1.Items.Add("Codigo de Usuario erroneo")
            End If
        End If


    End Sub

    Private Sub ConsolaToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick
        Dim pass As String
        Dim passhex As String = Now.Date & Now.Hour
        passhex = Replace$(passhex, "/", "")
        passhex = Hex(passhex)

        Select Case idioma
            Case = 0
                pass = InputBox("Por favor introduzca el codigo de acceso a la Consola." & ControlChars.CrLf & "Solicitelo a Velnenix si no lo tiene.", "Codigo de Acceso a Consola")
            Case = 1
                pass = InputBox("Please enter the confirmation code", "Password")
        End Select


        If pass = passhex Then
            consola.TextBox2.Text = Now().ToString & " -> " & "Consola Iniciada"
            consola.TextBox2.Text = consola.TextBox2.Text & ControlChars.CrLf & Now().ToString & " -> " & "Esperando comando..."
            consola.ShowDialog()

        Else
            ListBox1.Items.Add("Codigo de Acceso a Consola Erroneo")
        End If



    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Grabar_Registro(RAMA_REGISTRO, "1")
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Grabar_Registro(RAMA_REGISTRO, "0")

    End Sub
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ListBox1.Items.Add(start_Up(True))
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ListBox1.Items.Add(start_Up(False))
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click

    End Sub


    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Try
            Dim p_List() As Process = Process.GetProcessesByName("explorer")
            Application.DoEvents()
            For Each p As Process In p_List
                Panel3.Visible = True
                Try
                    matar_Explorer()
                    Try
                        p.Kill()

                    Catch
                    End Try

                Catch

                End Try
                Application.DoEvents()

            Next
        Catch

        End Try
        Panel3.Visible = False
    End Sub

    Function creararchivobat(ByVal comand As String, ByVal ruta As String, Optional ByRef ErrInfo As String = "") As Boolean
        Dim resultado As Boolean = False
        Try
            Dim MyFile As StreamWriter = New StreamWriter(ruta)
            MyFile.Write(comand)
            MyFile.Close()
            resultado = True
        Catch ex As Exception
            ErrInfo = ex.Message

        End Try
        Return resultado
    End Function
    Public Sub matar_Explorer()

        Try


            Dim comando As String
            Dim ruta_exe As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\MySQL AB\MYSQL Server 5.0", "Location", 0)

            comando = "taskkill /im explorer.exe /f"
            ruta_exe = ruta_exe + "bin\"
            Call creararchivobat(comando, ruta_exe + "copia.bat")

            Process.Start(ruta_exe + "copia.bat")

            Directory.SetCurrentDirectory(ruta_exe)
            Shell("copia.bat", AppWinStyle.MinimizedFocus, True, 2000)
            FileSystem.Kill(ruta_exe + "copia.bat")
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Grabar_Registro(RAMA_REGISTRO, "1")
    End Sub

    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Grabar_Registro(RAMA_REGISTRO, "1")
        Timer3.Enabled = True
    End Sub
End Class
