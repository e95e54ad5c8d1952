' Code in this part of Form1 lists visible top-level window captions into ComboBox1, writes DWORD
' registry values, reads a value from configuracion into the shared tvalor, and keeps the
' confisoftware table and its grid up to date. Its largest routine rebuilds temporal_total with
' one row per user holding the time worked between the two dates typed on fichtotal, then binds
' that table to fichtotal's grid. Every database routine follows the same pattern: close DBCon if
' it exists, open it, run commands, then close it again, so no routine can rely on a connection
' left open by another. Closing the form forces an immediate restart of the machine.
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient
Imports System.Web
Imports System.Web.HttpUtility

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Always returns True. For a callback with the EnumWindows shape, that lets enumeration go on
    ''' through every window, whether or not a caption was added. Windows are skipped if they are
    ''' this form or are hidden.
    ''' </summary>
    Public Shared Function fEnumWindowsCallBack(ByVal hwnd As Integer, ByVal lParam As Integer) As Boolean

        Dim lExStyle, lRetValLen, lParent As Integer
        Dim bRet As Boolean
        'Si el identificador de la ventana enumerada no es el de
        'esta ventana, existe, es visible y no tiene padre, entonces...
        If (hwnd <> Form1.Handle) AndAlso (IsWindowVisible(hwnd)) Then
            ' A parent handle of 0 marks a top-level window. Child windows never reach the combo
            ' box.
            lParent = GetParent(hwnd)
            If lParent = 0 Then
                ' GetWindow with GW_OWNER returns 0 when the window has no owner, so bRet is
                ' True for unowned windows.
                bRet = GetWindow(hwnd, GW_OWNER) = 0
                ' The extended style is read so tool windows can be excluded, and so owned windows
                ' are kept only when they set WS_EX_APPWINDOW.
                lExStyle = GetWindowLong(hwnd, GWL_EXSTYLE)
                'If not a toolwindow and WS_EX_APPWINDOW is set or
                'not a toolwindow and it's owner is the desktop,
                If (((lExStyle And WS_EX_TOOLWINDOW) = 0) And bRet) Or _
                ((lExStyle And WS_EX_APPWINDOW) And (Not bRet)) Then
                    ' The buffer is padded to 256 characters because GetWindowText copies into the
                    ' string it is given, up to the length passed.
                    Form1.sWindowText = Space(256)
                    'Agarra el texto del caption de cada proceso
                    lRetValLen = GetWindowText(hwnd, Form1.sWindowText, Len(Form1.sWindowText))
                    ' The return value is the number of characters copied. A window with an empty
                    ' caption returns 0 and is not listed.
                    If lRetValLen Then
                        ' Trim strips the space padding left over from Space(256), so the combo
                        ' box shows only the caption.
                        Form1.sWindowText = Trim(Form1.sWindowText)
                        'Se anade al combobox
                        Form1.ComboBox1.Items.Add(Form1.sWindowText)
                    End If
                End If
            End If
            Form1.Label14.Text = Trim(Form1.Label14.Text)
            Select Case Form1.sWindowText
                Case Form1.Label14.Text
                Case Else
            End Select
        End If
        fEnumWindowsCallBack = True
    End Function

    ''' <summary>
    ''' Writes Value as a REG_DWORD under the full key path in Rama, through a late-bound
    ''' WScript.Shell object. On any error, the description goes to ListBox1 and Resume Next carries
    ''' on with the statement after the one that failed.
    ''' </summary>
    Public Sub Grabar_Registro(ByVal Rama As String, ByVal Value As Integer)
        On Error GoTo Fin
        ''creates shell object
        With CreateObject("wscript.shell")
            .RegWrite(Rama, Value, "REG_DWORD")
        End With
        Exit Sub
Fin:
        ListBox1.Items.Add(Err.Description)
        Resume Next
    End Sub

    ''' <summary>
    ''' The result goes back through tvalor, not a return value. The id is an Integer joined into
    ''' the SQL, so the query text holds only digits.
    ''' </summary>
    Public Sub recuperar_configuracion(ByVal zt As Integer)
        Dim MyDataReader As IDataReader

        ' DBCon must already be created. The check only decides whether Close runs, and Open is
        ' called either way.
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()

        Dim cmd As New MySqlCommand
        cmd.Connection = DBCon
        cmd.CommandText = "SELECT valor FROM configuracion where id = " & zt
        cmd.CommandType = CommandType.Text
        Try
            MyDataReader = cmd.ExecuteReader()
        Catch
            ListBox1.Items.Add("Error " & Err.Description)
            DBCon.Close()
            Exit Sub
        End Try


        ' Only the last row read is kept in tvalor. The shared field passes the result back to the
        ' caller; it starts empty, so an id with no row gives 0 below.
        tvalor = ""
        While MyDataReader.Read
            tvalor = MyDataReader("valor")
        End While
        MyDataReader.Close()
        MyDataReader = Nothing
        DBCon.Close()
        If tvalor = "" Then tvalor = 0
    End Sub

    ''' <summary>
    ''' Each call starts from an empty temporal_total. The drop and recreate remove the previous
    ''' listing's rows before the loop inserts one row per user.
    ''' </summary>
    Public Sub creartablatempfichajestotales()
        Dim MyDataReader, MyDataReader2 As IDataReader
        Dim sqlText As String
        Dim cmd, cmd5 As MySqlCommand
        Dim idemp, nomemp, respuesta, respuesta1, hora, dia, fecha_fichaje As String
        Dim fecha, fecha2, fecha3, fecha4, fecha5 As Date
        Dim nombretabla1 As String
        Dim deleteth As Integer = 0
        Dim fechahoy As String = Format(Now.Date, "yyyy/MM/dd")

        'borra tablas 
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        nombretabla1 = "temporal_total"

        ' The drop error is swallowed so the first run, when temporal_total does not exist yet,
        ' still goes on to create it.
        Try
            Dim cmd2 As New MySqlCommand
            cmd2.CommandText = "drop table " & nombretabla1
            cmd2.CommandType = CommandType.Text
            cmd2.Connection = DBCon
            cmd2.ExecuteNonQuery()

        Catch ex As Exception

        End Try
        DBCon.Close()
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        ' The table is created with only the id key. The five varchar columns are added one ALTER
        ' at a time, and the INSERT further down depends on their names.
        sqlText = "CREATE TABLE `BELREZA`.`" & nombretabla1 & "` (" & _
"  `id` int(11) NULL AUTO_INCREMENT," & _
"  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

        'anade la tabla   


        cmd5 = New MySqlCommand
        cmd5.CommandText = sqlText
        cmd5.CommandType = CommandType.Text
        cmd5.Connection = DBCon
        cmd5.ExecuteNonQuery()
        'anade nombre 1
        sqlText = "ALTER TABLE `BELREZA`.`" & nombretabla1 & "` ADD COLUMN `codusuario` varchar(40) NULL DEFAULT NULL;"
        cmd5 = New MySqlCommand
        cmd5.CommandText = sqlText
        cmd5.CommandType = CommandType.Text
        cmd5.Connection = DBCon
        cmd5.ExecuteNonQuery()
        'anade nombre 2
        sqlText = "ALTER TABLE `BELREZA`.`" & nombretabla1 & "` ADD COLUMN `usuario` varchar(40) NULL DEFAULT NULL;"
        cmd5 = New MySqlCommand
        cmd5.CommandText = sqlText
        cmd5.CommandType = CommandType.Text
        cmd5.Connection = DBCon
        cmd5.ExecuteNonQuery()
        'anade 3
        sqlText = "ALTER TABLE `BELREZA`.`" & nombretabla1 & "` ADD COLUMN `fecha_inicio` varchar(40) NULL DEFAULT NULL;"
        cmd5 = New MySqlCommand
        cmd5.CommandText = sqlText
        cmd5.CommandType = CommandType.Text
        cmd5.Connection = DBCon
        cmd5.ExecuteNonQuery()
        'anade 4
        sqlText = "ALTER TABLE `BELREZA`.`" & nombretabla1 & "` ADD COLUMN `fecha_fin` varchar(40) NULL DEFAULT NULL;"
        cmd5 = New MySqlCommand
        cmd5.CommandText = sqlText
        cmd5.CommandType = CommandType.Text
        cmd5.Connection = DBCon
        cmd5.ExecuteNonQuery()
        'anade 5
        sqlText = "ALTER TABLE `BELREZA`.`" & nombretabla1 & "` ADD COLUMN `Horas_Trabajadas` varchar(40) NULL DEFAULT NULL;"
        cmd5 = New MySqlCommand
        cmd5.CommandText = sqlText
        cmd5.CommandType = CommandType.Text
        cmd5.Connection = DBCon
        cmd5.ExecuteNonQuery()
        DBCon.Close()

        ' Users are read on DBCon3 so this reader stays open while DBCon is opened and closed for
        ' each user's queries. A MySQL connection allows only one open reader at a time.
        If Not DBCon3 Is Nothing Then
            DBCon3.Close()
        End If
        DBCon3.Open()

        Dim cmd4 As New MySqlCommand
        cmd4.Connection = DBCon3
        cmd4.CommandText = "SELECT * FROM usuarios"
        cmd4.CommandType = CommandType.Text
        Try
            MyDataReader = cmd4.ExecuteReader()
        Catch
            ListBox1.Items.Add("Error")
            Exit Sub
        End Try


        While MyDataReader.Read
            ' Times are reset for each user, so one user's unmatched entry or running total never
            ' carries over to the next.
            fecha = "00:00:00"
            fecha2 = "00:00:00"
            fecha3 = "00:00:00"
            fecha5 = "00:00:00"
            deleteth += 1
            idemp = MyDataReader("id")
            nomemp = MyDataReader("nombre")


            If Not DBCon Is Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()
            Dim cmd2 As New MySqlCommand
            cmd2.Connection = DBCon
            ' Both date bounds are the raw text of fichtotal's two fields, passed as parameters.
            ' BETWEEN includes both ends.
            cmd2.CommandText = "SELECT * FROM fichajes where (codusuario = @codusuario) and (fecha between @desde And @hasta)"
            cmd2.Parameters.AddWithValue("@codusuario", idemp)
            cmd2.Parameters.AddWithValue("@desde", fichtotal.fechalistadosemp1.Text)
            cmd2.Parameters.AddWithValue("@hasta", fichtotal.fechalistadosemp2.Text)
            cmd2.CommandType = CommandType.Text
            Try
                MyDataReader2 = cmd2.ExecuteReader()
            Catch
                ListBox1.Items.Add("Error")
                MyDataReader.Close()
                DBCon3.Close()
                Exit Sub
            End Try
            While MyDataReader2.Read
                ' Any ES value other than "Entrada" is treated as an exit. It closes the interval
                ' that began at the last entry, or at 00:00:00 if no entry came first.
                respuesta = MyDataReader2("ES")
                If respuesta = "Entrada" Then
                    fecha = MyDataReader2("hora")

                Else
                    fecha2 = MyDataReader2("hora")
                    Try

                    Catch
                        ListBox1.Items.Add(fecha2)
                    End Try
                    ' If sTiempo throws for this order, the reversed difference is taken away from
                    ' 24 hours. For example, if sTiempo(fecha2, fecha) gives 16:00:00, then 00:00
                    ' plus 24h is day 2 00:00, and subtracting 16h leaves 08:00:00.
                    Try
                        fecha3 = sTiempo(fecha, fecha2)
                    Catch
                        fecha3 = "00:00:00"
                        fecha4 = sTiempo(fecha2, fecha)
                        fecha3 = fecha3.AddHours(24)
                        fecha3 = fecha3.AddHours(-fecha4.Hour)
                        fecha3 = fecha3.AddMinutes(-fecha4.Minute)
                        fecha3 = fecha3.AddSeconds(-fecha4.Second)
                    End Try

                    ' Only the hour, minute and second of each interval are added. Whole days in
                    ' fecha5 build up as the total passes 24 hours.
                    fecha5 = fecha5.AddHours(fecha3.Hour)
                    fecha5 = fecha5.AddMinutes(fecha3.Minute)
                    fecha5 = fecha5.AddSeconds(fecha3.Second)
                    ' Both times are cleared after each exit, so the next pair starts fresh.
                    fecha = "00:00:00"
                    fecha2 = "00:00:00"

                End If
            End While

            MyDataReader2.Close()
            MyDataReader2 = Nothing
            hora = "0"
            dia = "0"
            Dim minu As String = "0"
            Dim segu As String = "0"
            ' Whole days since day 1 of year 1 are turned back into hours. A total of 30h15m is
            ' held as day 2, 06:15:00, so this gives 24 + 6 = 30 and the result "30:15:00".
            If Not fecha5.Date = Date.MinValue Then
                dia = 24 * DateDiff(DateInterval.Day, Date.MinValue, fecha5)
            End If
            dia = Int(dia) + fecha5.Hour
            ' Hours, minutes and seconds are zero-padded to two digits. Hours can run past two
            ' digits when the total is 100 hours or more.
            If Len(dia) = 1 Then
                dia = "0" & dia
            End If
            minu = fecha5.Minute
            If Len(minu) = 1 Then
                minu = "0" & minu
            End If
            segu = fecha5.Second
            If Len(segu) = 1 Then
                segu = "0" & segu
            End If
            hora = dia & ":" & minu & ":" & segu
            DBCon.Close()

            'registrar todos los fichajes
            If Not DBCon Is Nothing Then
                DBCon.Close()
            End If
            DBCon.Open()
            Dim cmd3 As New MySqlCommand
            ' The table name is the fixed local value, while every other field is a parameter. The
            ' stored period is the same date text used to filter fichajes.
            cmd3.CommandText = "INSERT INTO " & nombretabla1 & " (codusuario,usuario,fecha_inicio,fecha_fin, horas_trabajadas) values(@codusuario,@usuario,@fecha_inicio,@fecha_fin, @horas_trabajadas)"
            cmd3.Parameters.AddWithValue("@codusuario", idemp)
            cmd3.Parameters.AddWithValue("@usuario", nomemp)
            cmd3.Parameters.AddWithValue("@fecha_inicio", fichtotal.fechalistadosemp1.Text)
            cmd3.Parameters.AddWithValue("@fecha_fin", fichtotal.fechalistadosemp2.Text)
            cmd3.Parameters.AddWithValue("@horas_trabajadas", hora)
            cmd3.CommandType = CommandType.Text
            cmd3.Connection = DBCon
            cmd3.ExecuteNonQuery()
            DBCon.Close()

        End While

        MyDataReader = Nothing
        DBCon3.Close()
        ' The grid is refreshed only when the loop ends normally. The early exits on query errors
        ' leave the previous grid contents in place.
        showgridtotal()
    End Sub
    ''' <summary>
    ''' Loads all of temporal_total into a new DataSet and binds its first table's default view to
    ''' fichtotal.DataGrid4. A failure is only logged to ListBox1.
    ''' </summary>
    Private Sub showgridtotal()
        Dim cmd As New MySqlCommand
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        cmd.Connection = DBCon
        cmd.CommandText = "SELECT * FROM temporal_total"
        cmd.CommandType = CommandType.Text
        cmd.Connection = DBCon

        Dim dataAdapter As New MySqlDataAdapter(cmd)
        Dim dataSet As New DataSet()
        Try
            dataAdapter.Fill(dataSet)
            fichtotal.DataGrid4.DataSource = dataSet.Tables(0).DefaultView
        Catch
            ListBox1.Items.Add("Error")
        End Try
        DBCon.Close()
    End Sub

    ''' <summary>
    ''' Every close of this form, for whatever reason, runs shutdown with -r (restart), -f (force
    ''' applications to close) and -t 00 (no delay).
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Shell("shutdown.exe -r -f -t 00 ", AppWinStyle.MinimizedFocus)
    End Sub
    Public Sub nuevoterminal()
        Dim rutacomplet As String
        ' The path is stored with "|" in place of "/" and "=" in place of "\", so anything reading
        ' ruta sees these substituted characters.
        rutacomplet = Replace(confisoftware.TextBox1.Text, "/", "|")
        rutacomplet = Replace(rutacomplet, "\", "=")
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim cmd2 As New MySqlCommand
        cmd2.CommandText = "INSERT INTO confisoftware (ruta,nombre,nombre_proceso,min_max,soft_simpel) values(@ruta,@nombre,@nombre_proceso,@min_max,@soft_simpel)"
        cmd2.Parameters.AddWithValue("@ruta", rutacomplet)
        cmd2.Parameters.AddWithValue("@nombre", confisoftware.descdepartamento.Text)
        cmd2.Parameters.AddWithValue("@nombre_proceso", confisoftware.TextBox3.Text)
        cmd2.Parameters.AddWithValue("@min_max", confisoftware.TextBox5.Text)
        ' CheckState is stored as the text of its numeric value: "0" for Unchecked, "1" for
        ' Checked, "2" for Indeterminate.
        cmd2.Parameters.AddWithValue("@soft_simpel", CStr(CInt(confisoftware.CheckBox1.CheckState)))
        cmd2.CommandType = CommandType.Text
        cmd2.Connection = DBCon
        cmd2.ExecuteNonQuery()

        DBCon.Close()
        ' The grid is reloaded before ultiterm runs, so ultiterm sees the form with the new row
        ' already shown.
        showgridterm()
        ultiterm()
    End Sub
    Private Sub showgridterm()
        Dim cmd As New MySqlCommand

        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        cmd.Connection = DBCon
        cmd.CommandText = "SELECT * FROM confisoftware"
        cmd.CommandType = CommandType.Text
        cmd.Connection = DBCon

        Dim dataAdapter As New MySqlDataAdapter(cmd)
        Dim dataSet As New DataSet()

        dataAdapter.Fill(dataSet)
        confisoftware.DataGrid2.DataSource = dataSet.Tables(0).DefaultView
        DBCon.Close()
    End Sub
    ''' <summary>
    ''' Updates the confisoftware row whose ID is the text in coddepartamenton, using the same path
    ''' substitution and CheckState encoding as nuevoterminal. Then it reloads the grid and disables
    ''' guardep. If no row has that ID, nothing changes, but the grid is still reloaded and the
    ''' button still disabled.
    ''' </summary>
    Public Sub guardarterminal()
        Dim rutacomplet As String
        rutacomplet = Replace(confisoftware.TextBox2.Text, "/", "|")
        rutacomplet = Replace(rutacomplet, "\", "=")
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        Dim cmd2 As New MySqlCommand
        cmd2.CommandText = "update confisoftware set soft_simpel =@soft_simpel,ruta = @ruta,nombre= @nombre, nombre_proceso = @nombre_proceso, min_max =@min_max Where ID = @id"
        cmd2.Parameters.AddWithValue("@soft_simpel", CStr(CInt(confisoftware.CheckBox2.CheckState)))
        cmd2.Parameters.AddWithValue("@ruta", rutacomplet)
        cmd2.Parameters.AddWithValue("@nombre", confisoftware.descdepartamenton.Text)
        cmd2.Parameters.AddWithValue("@nombre_proceso", confisoftware.TextBox4.Text)
        cmd2.Parameters.AddWithValue("@min_max", confisoftware.TextBox6.Text)
        cmd2.Parameters.AddWithValue("@id", confisoftware.coddepartamenton.Text)
        cmd2.CommandType = CommandType.Text
        cmd2.Connection = DBCon
        cmd2.ExecuteNonQuery()
        DBCon.Close()
        showgridterm()
        confisoftware.guardep.Enabled = False
    End Sub
End Class
