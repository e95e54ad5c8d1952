Imports MySql.Data.MySqlClient
Imports System.IO

''' <summary>
''' Builds the BELREZA MySQL database on the server typed in serv, connecting as root with the
''' password in pass. It then saves the password, the server and the rut text into files whose paths
''' Form1 provides, and stops the application. Button1_Click runs everything as one fixed sequence
''' on one connection: create the database, create each table with only an auto-increment id, add
''' its columns one ALTER at a time, seed rows into CONFIGURACION, Tipos_Incidencia and Horarios,
''' and write the three files. With CheckBox1 checked the handler jumps straight to the file step
''' and sends no SQL. The form shares state with Form1 through its ListBox1 log, text boxes, PASS
''' field, Timer3 and path fields.
''' </summary>
Public Class CrearBD
    ''' <summary>
    ''' Holds the connection string that Button1_Click builds from serv and pass; it is assigned
    ''' only on the path where CheckBox1 is unchecked.
    ''' </summary>
    Dim constr As String
    ''' <summary>
    ''' Counters for the two seeding loops; because they are class fields, their final values (51
    ''' for x, 10 for y) stay on the form after a run.
    ''' </summary>
    Private x, y As Integer
    ''' <summary>
    ''' Every statement is sent on the single connection dconex, which is opened once, each in its
    ''' own MySqlCommand with CommandType.Text. The order cannot change: every table needs the
    ''' database first, and every ALTER needs its table.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As String
        ' A checked CheckBox1 skips the connection and all SQL, so only the three files and the
        ' matching Form1 fields are rewritten; PB stays hidden on that path.
        If CheckBox1.Checked = True Then
            GoTo SOLOPASS
        End If
        ' PB gets the range 0 to 100, and its Value is raised at fixed points in the sequence (10,
        ' 20, 30, 35, 40, 45, 55, 70, 80, 90, 100), not once per statement.
        PB.Visible = True
        PB.Maximum = 100
        PB.Minimum = 0
        Dim va As Boolean = True
        ' The builder turns the serv and pass text into a valid connection string with the user
        ' fixed as root. No database is named because the first statement creates it, so every
        ' later statement qualifies its tables with BELREZA.
        Dim csb As New MySqlConnectionStringBuilder()
        csb.Server = serv.Text
        csb.UserID = "root"
        csb.Password = pass.Text
        constr = csb.ConnectionString
        Dim dconex As New MySqlConnection(constr)
        ' A failed Open is logged to Form1.ListBox1 with the full exception text, and the handler
        ' carries on. The CREATE DATABASE below then throws on the unopened connection, and its
        ' Catch ends the run.
        Try
            dconex.Open()
        Catch ex As MySqlException
            Form1.ListBox1.Items.Add(ex.ToString)
            va = False
        End Try

        PB.Value = 10
        ' CREATE DATABASE is the only SQL statement inside a Catch. If it fails, for example
        ' because BELREZA already exists on that server, the handler logs a generic message,
        ' closes the connection and exits before any table or file is touched, leaving PB visible
        ' at 10.
        f = "CREATE DATABASE `BELREZA`;"
        Dim tcom As New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        Try
            tcom.ExecuteNonQuery()
        Catch
            Form1.ListBox1.Items.Add("Error de Conexion.")
            dconex.Close()
            Exit Sub
        End Try

        ' Each table starts with only an id primary key, so its column order follows the order of
        ' the ALTER statements. An exception from any statement from here on is not caught: it
        ' leaves the handler with the database and every table and column created so far still in
        ' place, and dconex still open.
        f = "CREATE TABLE `BELREZA`.`USUARIOS` (" & _
          "  `id` int(11) NULL AUTO_INCREMENT," & _
          "  PRIMARY KEY (`id`)" & _
          ") ENGINE=InnoDB;"

        ' Each step replaces tcom with a new command bound to the same open connection, so no
        ' command depends on the one before it.
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        ' USUARIOS columns accept NULL and default to NULL unless a statement says otherwise.
        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `NOMBRE` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `APELLIDOS` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `TELEFONO` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `FECHAALTA` DATE;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `EMAIL` varchar(90);"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        ' Anacimiento, Cargo and infoextra are nullable varchar(30) columns with no explicit
        ' default.
        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Anacimiento` varchar(30);"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Cargo` varchar(30);"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `infoextra` varchar(30);"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        ' Ap1 to Ap16 and min_max are added as NOT NULL with no default. The ALTER succeeds
        ' because the table is still empty, but later inserts into USUARIOS must supply these
        ' columns unless the server's SQL mode fills in an implicit default.
        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap1` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap2` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap3` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        PB.Value = 20
        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap4` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap5` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap6` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap7` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap8` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap9` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap10` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap11` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap12` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap13` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap14` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap15` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Ap16` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `min_max` varchar(8) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Activo` varchar(30);"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        ' usuario and password are nullable varchar(40) text columns, and Administrador is
        ' varchar(30); nothing here constrains their content.
        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `usuario` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()
        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `password` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()
        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `Administrador` varchar(30) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `N_tarjeta` varchar(30) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `DF` varchar(30) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()
        ' HORARIO, DEPARTAMENTO and seccion are integers that default to 0, so a USUARIOS row
        ' inserted without them gets 0 rather than NULL.
        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `HORARIO` int(11) NOT NULL DEFAULT 0;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()
        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `DEPARTAMENTO` int(11) NOT NULL DEFAULT 0;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()
        f = "ALTER TABLE `BELREZA`.`USUARIOS` ADD COLUMN `seccion` int(11) NOT NULL DEFAULT 0;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        PB.Value = 30
        ' CONFIsoftware gets five nullable text columns: ruta, nombre and min_max take up to 140
        ' characters, nombre_proceso 40 and soft_simpel 5.
        f = "CREATE TABLE `BELREZA`.`CONFIsoftware` (" & _
          "  `id` int(11) NULL AUTO_INCREMENT," & _
          "  PRIMARY KEY (`id`)" & _
          ") ENGINE=InnoDB;"

        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        f = "ALTER TABLE `BELREZA`.`CONFIsoftware` ADD COLUMN `ruta` varchar(140) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`CONFIsoftware` ADD COLUMN `nombre` varchar(140) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`CONFIsoftware` ADD COLUMN `nombre_proceso` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`CONFIsoftware` ADD COLUMN `min_max` varchar(140) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`CONFIsoftware` ADD COLUMN `soft_simpel` varchar(5) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        ' DEPARTAMENTOS and secciones stay empty after setup; only CONFIGURACION, Tipos_Incidencia
        ' and Horarios receive rows in this handler.
        f = "CREATE TABLE `BELREZA`.`DEPARTAMENTOS` (" & _
          "  `id` int(11) NULL AUTO_INCREMENT," & _
          "  PRIMARY KEY (`id`)" & _
          ") ENGINE=InnoDB;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        f = "ALTER TABLE `BELREZA`.`DEPARTAMENTOS` ADD COLUMN `descripcion` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        PB.Value = 35

        f = "CREATE TABLE `BELREZA`.`secciones` (" & _
          "  `id` int(11) NULL AUTO_INCREMENT," & _
          "  PRIMARY KEY (`id`)" & _
          ") ENGINE=InnoDB;"

        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        ' secciones stores ndepartamento as varchar(40) text, whereas USUARIOS.DEPARTAMENTO and
        ' USUARIOS.seccion are int columns.
        f = "ALTER TABLE `BELREZA`.`secciones` ADD COLUMN `ndepartamento` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        f = "ALTER TABLE `BELREZA`.`secciones` ADD COLUMN `seccion` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        PB.Value = 40
        f = "CREATE TABLE `BELREZA`.`CONFIGURACION` (" & _
          "  `id` int(11) NULL AUTO_INCREMENT," & _
          "  PRIMARY KEY (`id`)" & _
          ") ENGINE=InnoDB;"

        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        ' CONFIGURACION has a single nullable VALOR column of up to 40 characters next to its id.
        f = "ALTER TABLE `BELREZA`.`CONFIGURACION` ADD COLUMN `VALOR` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()
        ' x runs from 0 through 50 inclusive, so 51 rows with an empty VALOR are inserted. On a
        ' newly created table with the server's default auto-increment settings they get ids 1 to
        ' 51, and the update below relies on this.
        x = 0
        Do While (x <= 50)
            f = "INSERT INTO BELREZA.CONFIGURACION(VALOR) values( '' )"
            tcom = New MySqlCommand
            tcom.CommandText = f
            tcom.CommandType = CommandType.Text
            tcom.Connection = dconex
            tcom.ExecuteNonQuery()
            x = x + 1
        Loop
        'META VERSION DE SISTEMA
        f = "update BELREZA.configuracion set valor ='1.18' where id = '4'"
        ' The update matches id against the string '4', which MySQL converts for comparison with
        ' the integer column. It changes a row only if the seeding above produced id 4; otherwise
        ' it changes nothing and raises no error.
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        '********Tipos_Incidencia
        f = "CREATE TABLE `BELREZA`.`Tipos_Incidencia` (" & _
          "  `id` int(11) NULL AUTO_INCREMENT," & _
          "  PRIMARY KEY (`id`)" & _
          ") ENGINE=InnoDB;"

        ' Tipos_Incidencia follows the same pattern: an id-only table and then a nullable
        ' descripcion column of 40 characters.
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Tipos_Incidencia` ADD COLUMN `descripcion` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()
        'Creamos 9 Tipos de incidencias Predeterminadas
        y = 1
        ' The loop stops once y reaches 10. Every row gets the same descripcion 'Incidencia', so
        ' the seeded rows differ only by id.
        Do While (y <= 9)
            f = "INSERT INTO BELREZA.Tipos_Incidencia(descripcion) values( 'Incidencia' )"
            tcom = New MySqlCommand
            tcom.CommandText = f
            tcom.CommandType = CommandType.Text
            tcom.Connection = dconex
            tcom.ExecuteNonQuery()
            y = y + 1
        Loop

        '*******FICHAJES
        PB.Value = 45
        ' In fichajes, Fecha is a DATE column, while Hora, Accion and ES are text columns; Accion
        ' allows 140 characters and the others 40.
        f = "CREATE TABLE `BELREZA`.`fichajes` (" & _
         "  `id` int(11) NULL AUTO_INCREMENT," & _
         "  PRIMARY KEY (`id`)" & _
         ") ENGINE=InnoDB;"

        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        ' fichajes holds both Codusuario and Usuario as varchar(40) text, the same pair that
        ' incidencias gets later as codusuario and Usuario.
        f = "ALTER TABLE `BELREZA`.`fichajes` ADD COLUMN `Codusuario` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        f = "ALTER TABLE `BELREZA`.`fichajes` ADD COLUMN `Usuario` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`fichajes` ADD COLUMN `Fecha` date;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`fichajes` ADD COLUMN `Hora` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`fichajes` ADD COLUMN `Accion` varchar(140) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()
        f = "ALTER TABLE `BELREZA`.`fichajes` ADD COLUMN `ES` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        ' Horarios gets 42 nullable varchar(10) columns, six for each prefix letter L, M, X, J, V,
        ' S and D. For each letter they are, in order, HE1, HS1, HE2, HS2, the letter followed by
        ' L, and the letter followed by RM.
        f = "CREATE TABLE `BELREZA`.`Horarios` (" & _
          "  `id` int(11) NULL AUTO_INCREMENT," & _
          "  PRIMARY KEY (`id`)" & _
          ") ENGINE=InnoDB;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()
        '-*******L
        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `LHE1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `LHS1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `LHE2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `LHS2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()
        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `LL` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()
        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `LRM` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        '*****M
        PB.Value = 55
        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `MHE1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `MHS1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `MHE2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `MHS2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `ML` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `MRM` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        '*****X
        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `XHE1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `XHS1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `XHE2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `XHS2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `XL` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `XRM` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        '*************J
        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `JHE1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `JHS1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `JHE2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `JHS2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `JL` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        ' PB moves to 70 in the middle of the J group, which shows that the progress points mark
        ' positions in the statement sequence, not table boundaries.
        PB.Value = 70
        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `JRM` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `VHE1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `VHS1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `VHE2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `VHS2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `VL` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `VRM` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `SHE1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `SHS1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `SHE2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `SHS2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()
        PB.Value = 80
        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `SL` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `SRM` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `DHE1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `DHS1` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `DHE2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `DHS2` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `DL` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`Horarios` ADD COLUMN `DRM` varchar(10) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        ' The single seeded Horarios row names all 42 columns, so it does not depend on column
        ' order. Every letter gets '09:00', '13:00', '15:00' and '19:00' for HE1, HS1, HE2 and
        ' HS2, and '00:10' for RM. The column ending in L is '1' for L, M, X, J and V and '0' for
        ' S and D.
        f = "INSERT INTO BELREZA.Horarios(LHE1,LHS1,LHE2,LHS2,LL,LRM,MHE1,MHS1,MHE2,MHS2,ML,MRM,XHE1,XHS1,XHE2,XHS2,XL,XRM,JHE1,JHS1,JHE2,JHS2,JL,JRM,VHE1,VHS1,VHE2,VHS2,VL,VRM,SHE1,SHS1,SHE2,SHS2,SL,SRM,DHE1,DHS1,DHE2,DHS2,DL,DRM) values( '09:00','13:00','15:00','19:00','1','00:10','09:00','13:00','15:00','19:00','1','00:10','09:00','13:00','15:00','19:00','1','00:10','09:00','13:00','15:00','19:00','1','00:10','09:00','13:00','15:00','19:00','1','00:10','09:00','13:00','15:00','19:00','0','00:10','09:00','13:00','15:00','19:00','0','00:10')"

        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        '********Incidencias

        PB.Value = 90
        ' In incidencias, Hora_Inicio is NOT NULL with no default, while Hora_Final and the other
        ' text columns are nullable. Under a strict SQL mode an insert must therefore supply
        ' Hora_Inicio but may leave Hora_Final out.
        f = "CREATE TABLE `BELREZA`.`incidencias` (" & _
            "  `id` int(11) NULL AUTO_INCREMENT," & _
            "  PRIMARY KEY (`id`)" & _
            ") ENGINE=InnoDB;"

        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        f = "ALTER TABLE `BELREZA`.`incidencias` ADD COLUMN `codusuario` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`incidencias` ADD COLUMN `Usuario` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        f = "ALTER TABLE `BELREZA`.`incidencias` ADD COLUMN `Fecha` date;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        f = "ALTER TABLE `BELREZA`.`incidencias` ADD COLUMN `Hora_Inicio` varchar(40) Not NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`incidencias` ADD COLUMN `Hora_Final` varchar(40) Null default NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()


        f = "ALTER TABLE `BELREZA`.`incidencias` ADD COLUMN `Incidencia` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        f = "ALTER TABLE `BELREZA`.`incidencias` ADD COLUMN `nombre_incidencia` varchar(40) NULL DEFAULT NULL;"
        tcom = New MySqlCommand
        tcom.CommandText = f
        tcom.CommandType = CommandType.Text
        tcom.Connection = dconex
        tcom.ExecuteNonQuery()

        ' The connection is closed only here and in the CREATE DATABASE Catch; the file step that
        ' follows uses no database access.
        PB.Value = 100
        PB.Visible = False
        dconex.Close()
        'Despues os VA A SALIR CODIGO PARA PASS Y SERVIDOR EN ARCHIVO
SOLOPASS:

        ' Kill removes the old password file at Form1.FRUTA, and the exception it raises when the
        ' file is missing is ignored. The delete matters because File.Open with OpenOrCreate does
        ' not truncate, so without it a shorter new value would leave trailing characters of the
        ' old one.
        Try
            Kill(Form1.FRUTA)
        Catch ex As Exception

        End Try

        Try
            Dim contenido As String
            contenido = pass.Text
            ' The file gets only the pass text, with no newline. Form1.password.Text and
            ' Form1.PASS are updated only if opening and writing succeed, because any exception
            ' skips the rest of the Try without a message.
            Dim fs = File.Open(Form1.FRUTA, FileMode.OpenOrCreate, FileAccess.Write)
            Dim SW As New StreamWriter(fs)
            SW.Write(contenido)
            Form1.password.Text = pass.Text
            Form1.PASS = pass.Text
            SW.Close()
        Catch ex As Exception

        End Try

        'servidor
        Try
            ' The server value follows the same delete-then-write sequence on Form1.sRUTA, so the
            ' same truncation reasoning applies.
            Kill(Form1.sRUTA)
        Catch ex As Exception

        End Try

        Try
            Dim contenido As String
            contenido = serv.Text
            ' Only Form1.server.Text is updated here; unlike the password, no other Form1 field
            ' receives the server value.
            Dim fs = File.Open(Form1.sRUTA, FileMode.OpenOrCreate, FileAccess.Write)
            Dim SW As New StreamWriter(fs)
            SW.Write(contenido)
            Form1.server.Text = serv.Text
            SW.Close()
        Catch ex As Exception

        End Try
        '*************3* ruta lugar donde guardar las plantillas de huellas
        Try
            ' The third file, at Form1.hRUTA, gets the same delete-then-write treatment.
            Kill(Form1.hRUTA)
        Catch ex As Exception

        End Try

        Try
            Dim contenido As String
            contenido = rut.Text
            ' The rut text goes to Form1.hRUTA and to Form1.ruta_huellas.Text. The three files are
            ' written in the order password, server, route, and a failure in one does not stop the
            ' next because each Try has its own empty Catch.
            Dim fs = File.Open(Form1.hRUTA, FileMode.OpenOrCreate, FileAccess.Write)
            Dim SW As New StreamWriter(fs)
            SW.Write(contenido)
            Form1.ruta_huellas.Text = rut.Text
            SW.Close()
        Catch ex As Exception

        End Try
        ' Both completion messages appear even if a file write failed, since those failures were
        ' discarded above; on the CheckBox1 path they also appear although no SQL ran.
        Form1.ListBox1.Items.Add("Proceso Finalizado, es preciso reiniciar el programa")
        MsgBox("Proceso finalizado correctamente, es preciso reiniciar ela aplicacion.")
        ' Form1.Timer3 is switched off and explorer.exe is started through Shell before the
        ' application stops.
        Form1.Timer3.Enabled = False
        Shell("explorer.exe")

        ' Form1.Grabar_Registro is called with Form1.RAMA_REGISTRO and 0 as the last call. The End
        ' statement after it stops the whole process at once, without running form closing events.
        Form1.Grabar_Registro(Form1.RAMA_REGISTRO, 0)
        End
        Me.Close()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    Private Sub CrearBD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


End Class
