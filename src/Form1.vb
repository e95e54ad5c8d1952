' Declares the main window of a Windows Forms application that talks to MySQL and holds all of its
' state: the menu, check and status controls, two UI timers, and a notification-area icon, with
' fields for a card reader session and for three database connections. It also declares user32
' window lookups and a kernel32 volume query for use on the same instance. Being Partial, every
' member here belongs to a single Form1 object, so any code in the class can read or change these
' fields at any time. None of these fields is set here, so each one starts at its default value:
' Nothing, 0 or False.
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Necesario para el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events with Handles clauses. Friend
    ''' exposes each control to the whole assembly, not just to this form.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ArchivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsuariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AltaDeUsuarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FicharToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeUsuariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents server As System.Windows.Forms.TextBox
    Friend WithEvents password As System.Windows.Forms.TextBox
    Friend WithEvents DepartamentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' DepartametosToolStripMenuItem and DepartamentosToolStripMenuItem differ by one letter and
    ''' are two separate fields, so editing one never affects the other.
    ''' </summary>
    Friend WithEvents DepartametosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeccionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComprobacionDeHuellasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ok As System.Windows.Forms.Button
    Friend WithEvents textcompro2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents textcompro As System.Windows.Forms.TextBox
    Friend WithEvents RegistrarIncidenciaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FichajesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeFichaesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeFichajesEmparejadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmpleadosTrabajandoActualmenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaseDeDatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrearBaseDeDatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ElimiarBaseDeDatosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncidenciasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TiposDeIncidenciaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeIncidenciasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmpleadosEnIncidenciaAcToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HorariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuevoHorarioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListadoDeHorariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ver As System.Windows.Forms.Label
    Friend WithEvents checkbd As System.Windows.Forms.Label
    Friend WithEvents AcercaDeDCPRetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A NotifyIcon shows an icon in the notification area only while its Visible property is True.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents AcercaDeDCPRetailToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AyudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegistrarDCPRetailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' A Windows.Forms.Timer raises Tick on the UI thread, so a handler can update the status
    ''' labels and pictures without Invoke. A long handler will freeze the window while it runs.
    ''' </summary>
    Friend WithEvents Timer23 As System.Windows.Forms.Timer
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ultima_version_Autorizada As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents comen_asis As System.Windows.Forms.Label
    Friend WithEvents f_hasta_Asis As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents est_Asis As System.Windows.Forms.Label
    Friend WithEvents asis_cuidado As System.Windows.Forms.PictureBox
    Friend WithEvents asis_no As System.Windows.Forms.PictureBox
    Friend WithEvents asis_si As System.Windows.Forms.PictureBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents asis_nose As System.Windows.Forms.PictureBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents la_ID_IAD As System.Windows.Forms.Label
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents iadok As System.Windows.Forms.Label
    Friend WithEvents iad As System.Windows.Forms.Label
    Friend WithEvents aviso_msg_iad As System.Windows.Forms.Label
    ''' <summary>
    ''' Timer24 also ticks on the UI thread, so its handler and Timer23's handler never run at the
    ''' same moment.
    ''' </summary>
    Friend WithEvents Timer24 As System.Windows.Forms.Timer
    Friend WithEvents msgIAD As System.Windows.Forms.Label

    ''' <summary>
    ''' Holds the hive, the key path and the value name DisableTaskmgr as one string. The last
    ''' segment after the final backslash is a value name, not a subkey.
    ''' </summary>
    Public Const RAMA_REGISTRO As String = "HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Policies\System\DisableTaskmgr"
    ''' <summary>
    ''' tsoft1 through tsoft16 are Public, so other forms can read and write them directly. Each one
    ''' is 0 until it is assigned.
    ''' </summary>
    Public tsoft1 As Integer
    Public tsoft2 As Integer
    Public tsoft3 As Integer
    Public tsoft4 As Integer
    Private es_admin As Boolean
    Public tsoft5 As Integer
    Dim constr As String
    Dim mensaje_IAD As String
    Public tsoft6 As Integer
    Public tsoft7 As Integer
    Public tsoft8 As Integer
    Public tsoft9 As Integer
    Public tsoft10 As Integer
    Public tsoft11 As Integer
    Public tsoft12 As Integer
    Public tsoft13 As Integer
    Public tsoft14 As Integer
    Public tsoft15 As Integer
    Public tsoft16 As Integer
    'para NUESTROS SOFTWARES
    Private sWindowText As String
    Private use As Integer
    Private especial As String
    Private id_tarj As Integer
    'Declaring variables for smart card connection and access to reader

    Dim hContext As Integer
    ''' <summary>
    ''' The reader handles are plain 32-bit Integers, 0 until assigned. fCardConnected and
    ''' fLookForCard start False, as every Boolean field does.
    ''' </summary>
    Dim hCard As Integer
    Dim isContext As Boolean
    Dim SelectedReader As String
    Dim rc As Integer
    Dim ATRLen As Integer
    Dim MifKeyNrToReaderStr As String
    Dim MifKeyToReader As String
    Dim fCardConnected As Boolean
    Dim fLookForCard As Boolean
    Dim dato As String
    Public ses_Sesion As Integer


    'PARA maximizar aplicación anterior
    Private Const SW_HIDE As Int32 = 0
    ''' <summary>
    ''' These are ShowWindow commands: 0 hides a window and 9 restores a minimized or maximized
    ''' window to its normal size and position.
    ''' </summary>
    Private Const SW_RESTORE As Int32 = 9
    Private hWnd As Integer
    Public selectedIndex As Integer
    'final de la maximizar ant

    Private Declare Function ShowWindow Lib "user32" (ByVal hwnd As Long, ByVal nCmdShow As Long) As Long

    ''' <summary>
    ''' FindWindow returns IntPtr.Zero when no window matches. Passing Nothing as the class name
    ''' makes it match on the window title alone.
    ''' </summary>
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    ''' <summary>
    ''' A ByVal String in a Declare is marshalled as an ANSI buffer that receives the result. The
    ''' string must be pre-filled to at least cch characters, for example Space(256), before the
    ''' call. The return value is the number of characters copied.
    ''' </summary>
    Private Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Long, ByVal lpString As String, ByVal cch As Long) As Long
    ''' <summary>
    ''' The returned length does not count the terminating null. For a title of length 12, the
    ''' buffer passed to GetWindowText needs cch = 13.
    ''' </summary>
    Private Declare Function GetWindowTextLength Lib "user32" Alias "GetWindowTextLengthA" (ByVal hwnd As Long) As Long
    Private Declare Function GetParent Lib "user32" (ByVal hwnd As Long) As Long
    Private Declare Function GetClassName Lib "user32" Alias "GetClassNameA" (ByVal hwnd As Long, ByVal lpClassName As String, ByVal nMaxCount As Long) As Long
    ''' <summary>
    ''' GetCursorPos fills the structure with the cursor position in screen coordinates.
    ''' WindowFromPoint then gives the handle of the window under that point.
    ''' </summary>
    Private Declare Function GetCursorPos Lib "user32" (ByVal lpPoint As POINTAPI) As Long
    Private Declare Function WindowFromPoint Lib "user32" (ByVal xPoint As Long, ByVal yPoint As Long) As Long
    ''' <summary>
    ''' EnumWindows calls the callback once for each top-level window and stops early when the
    ''' callback returns 0. The value of y is passed unchanged to every call as its second argument.
    ''' </summary>
    Public Declare Function EnumWindows Lib "user32" (ByVal Adress As CallBack, ByVal y As Int32) As Int32

    ''' <summary>
    ''' SW_SHOW is 5, which activates the window and shows it at its current size and position.
    ''' </summary>
    Public Const SW_SHOW As Integer = 5
    ''' <summary>
    ''' This IntPtr form and the Integer form further down are overloads because their parameter
    ''' types differ, so the argument type decides which one is called. The same rule separates the
    ''' two GetParent and GetWindowText declarations.
    ''' </summary>
    Public Declare Function IsWindowVisible Lib "user32.dll" (ByVal hwnd As IntPtr) As Boolean
    ''' <summary>
    ''' Passing GW_OWNER (4) to GetWindow, or reading GWL_HWNDPARENT (-8) with GetWindowLong,
    ''' returns the owner window, which is 0 for an unowned window.
    ''' </summary>
    Public Const GW_OWNER As Integer = 4
    Public Const GWL_HWNDPARENT As Integer = (-8)
    ''' <summary>
    ''' Read with GetWindowLong (GetWindowLongA), -20 gives the extended style. WS_EX_TOOLWINDOW
    ''' keeps a window off the taskbar and out of Alt+Tab, while WS_EX_APPWINDOW forces it onto the
    ''' taskbar even when owned.
    ''' </summary>
    Public Const GWL_EXSTYLE As Integer = (-20)
    ''' <summary>
    ''' Test a flag by masking the extended style. For example, a style of &amp;H40080 And &amp;H80
    ''' gives &amp;H80, which is nonzero, so the tool-window bit is set. The same style And
    ''' &amp;H40000 gives &amp;H40000, so the app-window bit is set too.
    ''' </summary>
    Public Const WS_EX_TOOLWINDOW As Integer = &H80
    Public Const WS_EX_APPWINDOW As Integer = &H40000

    ''' <summary>
    ''' This Shared Integer overload sits beside the Long Declare version. An Integer argument
    ''' selects this one.
    ''' </summary>
    <DllImport("User32", EntryPoint:="ShowWindow")> _
    Private Shared Function ShowWindow(ByVal hwnd As Integer, ByVal nCmdShow As Integer) As Integer
    End Function
    ''' <summary>
    ''' GetForegroundWindow returns the handle of the window that currently has focus, or 0 when no
    ''' window has it.
    ''' </summary>
    Public Declare Function GetForegroundWindow Lib "user32" () As Integer
    Public Declare Function GetParent Lib "user32" (ByVal hwnd As Integer) As Integer
    Public Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, ByVal wCmd As Integer) As Integer
    ''' <summary>
    ''' GetWindowLongA returns the 32-bit value stored at nIndex for the window. Here that is
    ''' GWL_EXSTYLE or GWL_HWNDPARENT.
    ''' </summary>
    Public Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    Public Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String, ByVal cch As Integer) As Integer
    Public Declare Function IsWindowVisible Lib "user32" (ByVal hwnd As Integer) As Integer

    Public elhandle As String

    'fin lo que no comprendo

    Private biFIR As Byte()
    Private n As Integer
    Private CancelCapture As Boolean
    Private szTextEncodeFIR As String
    Private bEspAnsDisOBar As Boolean
    Private m_bOpenPort As Boolean
    Private m_bSetUp As Boolean
    Private tTimeOut As Integer
    Private bdnec As String
    Private tTOutFinMis As Integer
    Public idioma As Integer
    Public inci As Integer  'para saber si está manejando una incidencia
    ''' <summary>
    ''' One As Date clause covers both names in the list, so retraso and anticipo are both Date
    ''' fields, each Date.MinValue until assigned.
    ''' </summary>
    Private retraso, anticipo As Date
    ''' <summary>
    ''' Each connection is Nothing until it is created. MySqlConnection allows only one open data
    ''' reader at a time, so a second query must run on another connection while a reader is still
    ''' open.
    ''' </summary>
    Public DBCon As MySql.Data.MySqlClient.MySqlConnection
    Public DBCon2 As MySql.Data.MySqlClient.MySqlConnection
    Public DBCon3 As MySql.Data.MySqlClient.MySqlConnection
    Dim bd As String
    ''' <summary>
    ''' The As String clause types both versiondcpr and versionbd.
    ''' </summary>
    Dim versiondcpr, versionbd As String
    Dim enproceso2 As Boolean
    Dim usu As String
    Dim tipo As String
    Dim tabla As String
    Dim Estado As String
    Private inciden As String
    Dim tvalor As String
    Public regi As String  'registro con raíz de carácter
    Public regipru As String
    ''' <summary>
    ''' regipru2 is a Date, while regipru above is a String. Moving a value from one to the other
    ''' needs an explicit conversion.
    ''' </summary>
    Dim regipru2 As Date
    Dim modelo_disco As String

    'inicio de lo que no comprendo

    Private Declare Function GetVolumeSerialNumber Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer
End Class
