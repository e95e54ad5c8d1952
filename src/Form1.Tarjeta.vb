' Drives a smart-card clock-in screen: a button starts a card read into UIDText, leer_tarjeta acts
' on the shared result code rc and the card ID, and GetCardName labels the card from the shared
' ATR bytes. Starting or ending a session changes which menus, group boxes and sub-forms are
' visible. A separate path reads the first disk model through WMI and turns it into the machine
' number and code shown on the registro form. The form can also export a grid to CSV, toggle the
' tray icon and save the chosen language.
Imports System.Runtime.InteropServices
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports System.Text
Imports System.Media
Imports System.math
Imports System.Web.HttpUtility
Imports System.Drawing.Image
Imports System.Drawing.Drawing2D
Imports System.Management
Imports System.Drawing.Printing
Imports System.Exception
Imports System.IO
Imports BELREZA.My.Resources
Imports Microsoft.Win32
Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queries WMI for disk drives, keeps the first drive with a non-empty model, and passes that
    ''' model to PasaANumerosH, which fills the registro form.
    ''' </summary>
    Public Sub VolumeSerialNumber()

        Dim searcher As New ManagementObjectSearcher("SELECT * FROM Win32_DiskDrive")
        Dim collection As ManagementObjectCollection = searcher.Get
        Dim m As Management.ManagementObject
        Dim disco As discoduro
        For Each m In collection
            disco = New discoduro

            disco.Tipo = m("InterfaceType").ToString
            disco.Modelo = m("Model").ToString
            ' modelo_disco is overwritten on every pass. The loop therefore ends on the first
            ' non-empty model, or on the last drive's model if none has one. An empty collection
            ' leaves the field's earlier value in place.
            modelo_disco = disco.Modelo
            If disco.Modelo <> "" Then
                Exit For
            End If
        Next
        ' The returned string is discarded; the call matters only because it writes
        ' registro.nmaquina and registro.Label9.
        PasaANumerosH(modelo_disco)
    End Sub
    ''' <summary>
    ''' Hex-encodes the text and samples eight single digits of that hex string. Each digit lowers a
    ''' 999 base by a fixed multiple, and the results are written as two codes on the registro form.
    ''' </summary>
    Function PasaANumerosH(ByVal texto As String) As String

        'Esta función lo que hace es pasar las letras del volumen de serie a números asociados a su código ascii. 

        Dim cadenahex As String
        Dim l1 As String
        Dim cont As Long
        Dim valor As Long
        cadenahex = ""
        Dim l5 As String
        Dim l11, l22, l33, l44, l55 As Integer
        Dim car_hex As String
        cont = 1
        valor = Len(texto)

        'recorremos el volumen de serie y vamos obteniendo el ascii de cada carácter.
        For cont = 1 To valor
            ' Each character becomes its character code in hex, padded to two digits, so "ST"
            ' gives "5354".
            car_hex = Hex(Asc(Mid(texto, cont, 1)))
            If Len(car_hex) = 1 Then car_hex = "0" + car_hex
            cadenahex = cadenahex + car_hex
        Next


        ' Only the first 30 hex digits (15 source characters) are returned; shorter input is
        ' returned whole.
        l1 = Mid(cadenahex, 1, 30)
        l5 = cadenahex

        l11 = 999
        l22 = 999
        l33 = 999
        l44 = 999
        l55 = 999
        Dim l66 As Integer = 999
        Dim l77 As Integer = 999
        Dim l88 As Integer = 999

        ' Val on a single hex digit gives 0 for the letters A-F and for a position past the
        ' string's end, so those leave 999 unchanged. Example: a first digit "5" gives l11 = 999 -
        ' 5*72 = 639. The digit is at most 9, so every result stays positive: the lowest is 999 -
        ' 9*91 = 180 for l77.
        l11 = l11 - (Val(Mid(l5, 1, 1))) * 72
        l22 = l22 - (Val(Mid(l5, 12, 1))) * 54
        l33 = l33 - (Val(Mid(l5, 3, 1))) * 5
        l44 = l44 - (Val(Mid(l5, 14, 1))) * 85
        l55 = l55 - (Val(Mid(l5, 25, 1))) * 13
        l66 = l66 - (Val(Mid(l5, 6, 1))) * 69
        l77 = l77 - (Val(Mid(l5, 27, 1))) * 91
        l88 = l88 - (Val(Mid(l5, 18, 1))) * 59

        ' The machine number is the eight values joined by hyphens, for example "639-...".
        registro.nmaquina.Text = l11 & "-" & l22 & "-" & l33 & "-" & l44 & "-" & l55 & "-" & l66 & "-" & l77 & "-" & l88

        Dim primer, segunda, tercera, cuarta As String
        ' The sums are stored as strings and converted back to numbers by Hex. Example: l11 = 639
        ' gives primer "652", and Hex gives "28C".
        primer = l11 + 13
        segunda = (l22 + 15 + (l33 + 11)) * 2
        tercera = l44 + 2 + (l66 + 214)
        cuarta = l77 + 2 + (l88) * 7

        registro.Label9.Text = "DSC-" & Hex(primer) & "-" & Hex(segunda) & "-" & Hex(tercera) & "-" & Hex(cuarta)

        PasaANumerosH = l1

    End Function

    Private Sub AcercaDeDCPRetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeDCPRetailToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Hides the form and shows the tray balloon, passing a timeout argument of 30.
    ''' </summary>
    Private Sub MinimizarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Visible = False
        NotifyIcon1.ShowBalloonTip(30)
    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon toggles visibility, showing the balloon only when hiding.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        If Me.Visible = True Then

            NotifyIcon1.ShowBalloonTip(30)
            Me.Visible = False

        Else
            Me.Visible = True

        End If
    End Sub

    Private Sub AyudaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The help file is resolved relative to AppPath; a missing file is reported in a
            ' message box rather than thrown.
            Help.ShowHelp(Me, AppPath & "\Resources\Ayuda DCP Retail.chm")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error al Cargar ayuda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub AcercaDeDCPRetailToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeDCPRetailToolStripMenuItem1.Click

        acercade.ShowDialog()
    End Sub

    Private Sub AyudaToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AyudaToolStripMenuItem.Click
        Try
            Help.ShowHelp(Me, AppPath & "\Resources\Ayuda DCP Retail.chm")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error al Cargar ayuda", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub RegistrarDCPRetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegistrarDCPRetailToolStripMenuItem.Click
        ' Button3 on the registration dialog is disabled before the modal dialog opens.
        registro.Button3.Enabled = False
        registro.ShowDialog()
    End Sub


    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    ''' <summary>
    ''' Writes every grid row to a semicolon-separated CSV under c:\Informes, then opens it with its
    ''' associated program.
    ''' </summary>
    Function Exportar(ByVal datgr As DataGridView)
        Dim filas As Object = datgr.RowCount
        Dim columnas As Object = datgr.ColumnCount

        Dim ruta_final As String
        Dim fecha_informe As String
        fecha_informe = Now.ToString()
        ' Slashes and colons in the current time are replaced with hyphens because Windows paths
        ' cannot contain colons and treat slashes as separators.
        fecha_informe = Replace(fecha_informe, "/", "-")
        fecha_informe = Replace(fecha_informe, ":", "-")

        ruta_final = "c:\Informes\Informe - " & fecha_informe & ".csv"
        'Exportar el datagridview a excel.

        Try
            ' File.OpenWrite does not truncate, so deleting any existing file first keeps old
            ' bytes from trailing the new content.
            File.Delete(ruta_final)
        Catch

        End Try
        Try
            ' MkDir throws when the folder already exists, so the error is ignored.
            MkDir("c:\informes")
        Catch

        End Try
        Dim temp
        Dim fichero As Stream
        fichero = File.OpenWrite(ruta_final)
        Dim escritor As StreamWriter = New StreamWriter(fichero, System.Text.Encoding.UTF8)
        For x As Object = 0 To columnas - 1

            temp = temp & datgr.Columns.Item(x).Name & ";"

        Next


        ' Mid drops the trailing semicolon left by the loop, both for the header here and for each
        ' data row below.
        temp = Mid(temp, 1, temp.ToString.Length - 1)
        escritor.WriteLine(temp)
        temp = Nothing
        For j = 0 To filas - 1
            For k = 0 To columnas - 1
                ' Cells are addressed as (column, row); a Nothing value concatenates as an empty
                ' field.
                temp = temp & datgr.Item(k, j).Value & ";"
            Next
            temp = Mid(temp, 1, temp.ToString.Length - 1)
            escritor.WriteLine(temp)
            temp = Nothing
        Next

        ' The writer is closed, which flushes it, before the file is handed to its associated
        ' program.
        escritor.Close()
        Try
            ' Only idioma 0 (Spanish) and 1 (English) add a confirmation line. A failure to open
            ' the file is logged to ListBox1 as full exception text.
            Process.Start(ruta_final)
            Select Case idioma
                Case 0
                    ListBox1.Items.Add("El informe se guardo en la carpeta 'C:\Informes'")
                Case 1
                    ListBox1.Items.Add("The report was saved in the folder 'C:\Informes'")
            End Select

        Catch ex As Exception
            ListBox1.Items.Add(ex.ToString)
        End Try


    End Function

    Private Sub BindingSource1_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ReportViewer2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub reportDocument1_InitReport(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Disables the button and timers 1 to 4 so that nothing fires while the card read runs.
        ' DoEvents repaints the cleared fields first.
        bloq_teclado_rat.Bloquear(15, 20)
        Button1.Enabled = False
        Timer1.Enabled = False
        Timer2.Enabled = False
        Timer3.Enabled = False
        Timer4.Enabled = False
        textcompro.Text = ""
        usuario_simpel.Text = ""
        password_simpel.Text = ""
        Application.DoEvents()

        accion.Text = "Inicio Sesion"
        UIDText.Text = ""
        ' The read targets UIDText with this form. Afterwards the button and all four timers are
        ' switched back on.
        Lectura_Tarjeta.entdatos(UIDText, Me, 0)

        Button1.Enabled = True

        Timer3.Enabled = True
        Timer1.Enabled = True
        Timer2.Enabled = True
        Timer4.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns how many usuarios rows have this card number, used as a match count.
    ''' </summary>
    Public Function ex_TAR_cli(ByVal TARJETA As String) As Integer

        Dim Command As String 'Saves commands 

        Command = "select * from usuarios where N_TARJETA = @tarjeta;"

        Dim num_ses As Integer

        If DBCon IsNot Nothing Then
            DBCon.Close()
        End If
        DBCon.Open()
        ' The adapter is built from constr and manages its own connection. Fill opens and closes
        ' it, independently of DBCon.
        Dim miAdaptador As New MySqlDataAdapter(Command, constr)
        ' A Nothing card number is sent as an empty string; the value is passed as a parameter,
        ' not spliced into the SQL.
        miAdaptador.SelectCommand.Parameters.AddWithValue("@tarjeta", If(TARJETA, ""))
        Dim MiDataSet As New DataSet

        Try
            miAdaptador.Fill(MiDataSet)
        Catch
            DBCon.Close()
            ' On a query failure the function exits with the Integer default, 0, the same result
            ' as "no match".
            Exit Function
        End Try
        num_ses = MiDataSet.Tables(0).Rows.Count
        miAdaptador = Nothing
        MiDataSet = Nothing
        DBCon.Close()
        ex_TAR_cli = num_ses
    End Function

    ''' <summary>
    ''' Acts on the last connect result: rc = 0 with a known card identifies the user. rc = 0 with
    ''' an empty or "Desconocida" card ends the session, unless especial is "Si". Any other rc
    ''' closes all panels and re-identifies the previously used card.
    ''' </summary>
    Public Sub leer_tarjeta(ByVal caso As String)
        ' en_ello is True for the whole run and reset to False at the end, so other code can tell
        ' a read is in progress.
        en_ello = True
        ATRText.Text = ""
        CardNameText.Text = ""

        If rc = 0 Then
            tarjeta_en_uso = UIDText.Text
            ' The card ID is remembered in tarjeta_en_uso so that the rc <> 0 branch can reuse it
            ' later.
            If tarjeta_en_uso <> "" And tarjeta_en_uso <> "Desconocida" Then
                UserIdentify(tarjeta_en_uso)
                If tipo = "Incidencia" Then
                    listinci.Hide()
                End If
            Else
                ' This block repeats Button2_Click_2's manual logout step for step; changes to one
                ' must be mirrored in the other.
                If especial <> "Si" Then
                    accion.Text = "Fin sesion manual"
                    anotar_fichaje(textcompro.Text, accion.Text)
                    textcompro.Text = "----"
                    textcompro2.Text = "Desconocido"
                    est_Sis.Text = "Sistema Bloqueado: Logeado: Usuario no reconocido"
                    Timer7.Enabled = False
                    Button2.Visible = False
                    es_admin = False
                    Button1.Visible = True
                    Label19.Visible = False
                    GroupBox7.Visible = False
                    seg_rest_Se.Visible = False
                    GroupBox8.Visible = False
                    GroupBox6.Visible = False
                    ConfiguracionToolStripMenuItem.Visible = False
                    HorariosToolStripMenuItem.Visible = False
                    BaseDeDatosToolStripMenuItem.Visible = False
                    FichajesToolStripMenuItem.Visible = False
                    DepartamentosToolStripMenuItem.Visible = False
                    UsuariosToolStripMenuItem.Visible = False
                    cerra_p1()
                    cerra_p2()
                    cerra_p3()
                    cerra_p4()
                    cerra_p5()
                    cerra_p6()
                    cerra_p7()
                    cerra_p8()
                    cerra_p9()
                    cerra_p10()
                    cerra_p11()
                    cerra_p12()
                    cerra_p13()
                    cerra_p14()
                    cerra_p15()
                    cerra_p16()
                    aviso_ses.TopMost = False
                    aviso_ses.Hide()

                End If
            End If
            ' GetCardName itself sets CardNameText, so this assignment only repeats its result.
            CardNameText.Text = GetCardName()

        End If

        If rc <> 0 Then
            GroupBox7.Visible = False

            GroupBox6.Visible = False
            GroupBox8.Visible = False
            OutPutList.Items.Add("Error in SCardConnect")
            fCardConnected = False
            Application.DoEvents()
            cerra_p1()
            cerra_p2()
            cerra_p3()
            cerra_p4()
            cerra_p5()
            cerra_p6()
            cerra_p7()
            cerra_p8()
            cerra_p9()
            cerra_p10()
            cerra_p11()
            cerra_p12()
            cerra_p13()
            cerra_p14()
            cerra_p15()
            cerra_p16()
            ' Re-identifies the remembered card once and then clears it, so a second failed
            ' connect does not repeat the identification.
            If tarjeta_en_uso <> "" Then
                GroupBox6.Visible = True
                UserIdentify(tarjeta_en_uso)
                tarjeta_en_uso = ""
            Else

            End If
        End If

        ' Selecting the last entry scrolls the log to the newest line; with an empty list the
        ' index is -1 and nothing is selected.
        OutPutList.SelectedIndex = OutPutList.Items.Count - 1
        en_ello = False
    End Sub
    ''' <summary>
    ''' Formats the first lenr bytes as uppercase two-digit hex, each followed by a space. Adding 48
    ''' gives the characters '0' to '9', and adding 55 gives 'A' to 'F'.
    ''' </summary>
    Private Function HexDump(ByRef response() As Byte, ByVal lenr As Int32) As String
        Dim i As Short
        Dim hdTemp As String
        Dim tI As Short
        For i = 0 To lenr - 1
            tI = response(i)
            Dim tt
            ' Example: byte 59 gives high nibble Fix(59/16) = 3, shown as '3', and low nibble 59
            ' Mod 16 = 11, shown as 'B', so the output is "3B ".
            tt = Fix(tI / 16)
            If tt > -1 And tt < 10 Then
                hdTemp = hdTemp & New String(Chr(tt + 48), 1)
            ElseIf tt > 9 And tt < 16 Then
                hdTemp = hdTemp & New String(Chr(tt + 55), 1)
            End If

            tI = Fix(tI Mod 16)
            If tI > -1 And tI < 10 Then
                hdTemp = hdTemp & New String(Chr(tI + 48), 1)
            ElseIf tI > 9 And tI < 16 Then
                hdTemp = hdTemp & New String(Chr(tI + 55), 1)
            End If

            hdTemp = hdTemp & " "
        Next
        HexDump = hdTemp
    End Function

    ''' <summary>
    ''' Names the card from the shared ATR buffer and writes the name to CardNameText. Any length or
    ''' marker byte that does not match leaves "UNKNOWN CARD".
    ''' </summary>
    Private Function GetCardName() As String

        CardNameText.Text = "UNKNOWN CARD"
        ' For a 17-byte ATR with ATR(1) = &HF, the card type code is in byte 16. Each matching
        ' code sets its name.
        If ATRLen = 17 Then
            If ATR(1) = &HF Then
                If ATR(16) = &H11 Then
                    CardNameText.Text = "Mifare Standard 1K"
                End If
                If ATR(16) = &H21 Then
                    CardNameText.Text = "Mifare Standard 4K"
                End If
                If ATR(16) = &H31 Then
                    CardNameText.Text = "Mifare Ultra Light"
                End If

                If ATR(16) = &H16 Then
                    CardNameText.Text = "AT88RF020"
                End If
                If ATR(16) = &H26 Then
                    CardNameText.Text = "AT88SC6416CRF"
                End If

                If ATR(16) = &HE5 Then
                    CardNameText.Text = "STm SR176"
                End If
                If ATR(16) = &HF5 Then
                    CardNameText.Text = "STm SRI X4K"
                End If
                If ATR(16) = &H18 Then
                    CardNameText.Text = "I.CODE 1"
                End If
                If ATR(16) = &H83 Then
                    CardNameText.Text = "iClass"
                End If
                If ATR(16) = &HD4 Then
                    CardNameText.Text = "KSW TempSens"
                End If
                If ATR(16) = &H14 Then
                    CardNameText.Text = "SRF55V10P"
                End If
                If ATR(16) = &HB4 Then
                    CardNameText.Text = "I.CODE SLI"
                End If
                If ATR(16) = &H94 Then
                    CardNameText.Text = "Tag It"
                End If
                If ATR(16) = &HA4 Then
                    CardNameText.Text = "X-ident STm LRI 512"
                End If
                'Start old iCLASS Naming
                If ATR(16) = &HC3 Then
                    CardNameText.Text = "iCLASS 2K"
                End If
                If ATR(16) = &H93 Then
                    CardNameText.Text = "iCLASS 2KS"
                End If
                If ATR(16) = &HD3 Then
                    CardNameText.Text = "iCLASS 16K"
                End If
                If ATR(16) = &HA3 Then
                    CardNameText.Text = "iCLASS 16KS"
                End If
                If ATR(16) = &HE3 Then
                    CardNameText.Text = "iCLASS 8x2K"
                End If
                If ATR(16) = &HB3 Then
                    CardNameText.Text = "iCLASS 8x2KS"
                End If
                'EndOld iCLASS
            End If
        End If

        ' For a 20-byte ATR with ATR(13) = 0, the type is the number in byte 14. Codes 1 to 32 map
        ' to names, except 5, 23, 25, 27 and 31's neighbours that are not listed, which keep the
        ' default.
        If ATRLen = 20 Then
            If ATR(13) = 0 Then
                If ATR(14) = 1 Then
                    CardNameText.Text = "Mifare Standard 1K"
                End If
                If ATR(14) = 2 Then
                    CardNameText.Text = "Mifare Standard 4K"
                End If
                If ATR(14) = 3 Then
                    CardNameText.Text = "Mifare Ultra Light"
                End If
                If ATR(14) = 4 Then
                    CardNameText.Text = "SLE55R_XXXX"
                End If
                If ATR(14) = 6 Then
                    CardNameText.Text = "SR176"
                End If
                If ATR(14) = 7 Then
                    CardNameText.Text = "SRI_X4K"
                End If
                If ATR(14) = 8 Then
                    CardNameText.Text = "AT88RF020"
                End If
                If ATR(14) = 9 Then
                    CardNameText.Text = "AT88SC0204CRF"
                End If
                If ATR(14) = 10 Then
                    CardNameText.Text = "AT88SC0808CRF"
                End If
                If ATR(14) = 11 Then
                    CardNameText.Text = "AT88SC1616RF"
                End If
                If ATR(14) = 12 Then
                    CardNameText.Text = "AT88SC3216CRF"
                End If
                If ATR(14) = 13 Then
                    CardNameText.Text = "AT88SC6416CRF"
                End If
                If ATR(14) = 14 Then
                    CardNameText.Text = "SRF55V10P"
                End If
                If ATR(14) = 15 Then
                    CardNameText.Text = "SRF55V02P"
                End If
                If ATR(14) = 16 Then
                    CardNameText.Text = "SRF55V10S"
                End If
                If ATR(14) = 17 Then
                    CardNameText.Text = "SRF55V02S"
                End If
                If ATR(14) = 18 Then
                    CardNameText.Text = "TAG_IT"
                End If
                If ATR(14) = 19 Then
                    CardNameText.Text = "LRI512"
                End If
                If ATR(14) = 20 Then
                    CardNameText.Text = "ICODE.SII"
                End If
                If ATR(14) = 21 Then
                    CardNameText.Text = "TEMPSENS"
                End If
                If ATR(14) = 22 Then
                    CardNameText.Text = "i.CODE1"
                End If
                If ATR(14) = 24 Then
                    CardNameText.Text = "iCLASS2KS"
                End If
                If ATR(14) = 26 Then
                    CardNameText.Text = "iCLASS16KS"
                End If
                If ATR(14) = 28 Then
                    CardNameText.Text = "iCLASS8x2KS"
                End If
                If ATR(14) = 29 Then
                    CardNameText.Text = "iCLASS32KS_16_16"
                End If
                If ATR(14) = 30 Then
                    CardNameText.Text = "iCLASS32KS_16_8x2"
                End If
                If ATR(14) = 31 Then
                    CardNameText.Text = "iCLASS32KS_8x2_16"
                End If
                If ATR(14) = 32 Then
                    CardNameText.Text = "iCLASS32KS_8x2_8x2"
                End If
            End If
        End If
        ' The returned value is whatever the checks above left in the text box.
        GetCardName = CardNameText.Text
    End Function

    ''' <summary>
    ''' Manual logout: logs the "Fin sesion manual" event for the current user, resets the user
    ''' labels and hides admin menus, group boxes and the session timer. It then closes sub-forms 1
    ''' to 16 and hides the session warning.
    ''' </summary>
    Private Sub Button2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        accion.Text = "Fin sesion manual"
        anotar_fichaje(textcompro.Text, accion.Text)
        textcompro.Text = "----"

        textcompro2.Text = "Desconocido"
        est_Sis.Text = "Sistema Bloqueado: Logeado: Usuario no reconocido"
        Timer7.Enabled = False
        Button2.Visible = False
        es_admin = False
        Button1.Visible = True
        Label19.Visible = False
        GroupBox7.Visible = False
        seg_rest_Se.Visible = False
        GroupBox8.Visible = False
        GroupBox6.Visible = False
        ConfiguracionToolStripMenuItem.Visible = False
        HorariosToolStripMenuItem.Visible = False
        BaseDeDatosToolStripMenuItem.Visible = False
        FichajesToolStripMenuItem.Visible = False
        DepartamentosToolStripMenuItem.Visible = False
        UsuariosToolStripMenuItem.Visible = False

        cerra_p1()
        cerra_p2()
        cerra_p3()
        cerra_p4()
        cerra_p5()
        cerra_p6()
        cerra_p7()
        cerra_p8()
        cerra_p9()
        cerra_p10()
        cerra_p11()
        cerra_p12()
        cerra_p13()
        cerra_p14()
        cerra_p15()
        cerra_p16()
        aviso_ses.TopMost = False
        aviso_ses.Hide()

    End Sub

    ''' <summary>
    ''' Behaves the same as double-clicking the tray icon.
    ''' </summary>
    Private Sub RestaurarDCPRetailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestaurarDCPRetailToolStripMenuItem.Click
        If Me.Visible = True Then

            NotifyIcon1.ShowBalloonTip(30)
            Me.Visible = False

        Else
            Me.Visible = True
        End If
    End Sub
    Private Sub MarcarFichajeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarcarFichajeToolStripMenuItem.Click
        textcompro.Text = ""
        Dim uc, us As String
        ' tipo is set before UserIdentify runs. us is never assigned, so UserIdentify receives
        ' Nothing.
        tipo = "Fichaje"
        uc = UserIdentify(us)
    End Sub

    ''' <summary>
    ''' The incident list is filled before the modal dialog opens, so it shows current data.
    ''' </summary>
    Private Sub MarcarIncidenciaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarcarIncidenciaToolStripMenuItem.Click
        llenarincidencias()
        listinci.ShowDialog()
    End Sub

    Private Sub ArchivoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArchivoToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Switches to English: updates the menu checks, sets idioma to 1 and saves it to the language
    ''' file, then applies the texts with idioma1.
    ''' </summary>
    Private Sub InglesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InglesToolStripMenuItem.Click
        EspañolToolStripMenuItem.CheckState = CheckState.Unchecked
        InglesToolStripMenuItem.CheckState = CheckState.Checked
        Try
            idioma = 1
            Dim ruta_masterconfig As String = "c:\infoBELREZA\idiomaDSC.dp"
            ' OpenOrCreate does not truncate; the single digit written overwrites only the file's
            ' first character.
            Dim Fichero As FileStream = File.Open(ruta_masterconfig, FileMode.OpenOrCreate, FileAccess.Write)
            Dim archivo As New StreamWriter(Fichero)
            archivo.Write(idioma)
            archivo.Close()
        Catch

        End Try

        ' Write errors are swallowed, so the language still changes for the current run even if
        ' the file cannot be saved.
        idioma1()

    End Sub

End Class
