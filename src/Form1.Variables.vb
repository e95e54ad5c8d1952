' Holds the state shared by the partial Form1 class (a MySQL connection, fixed file paths and
' working flags and strings) and defines the constructor and the Dispose override.
Imports MySql.Data.MySqlClient
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "-----VARIABLES----"

    'Requerido por el Diseñador de Windows Forms

    Public dbCon_ext As New MySqlConnection
    Dim comando_IAD As String = "--"
    Dim fecha_fin_Asis As Date = "01/01/2000"
    Dim tarjeta_en_uso As String = ""
    ''' <summary>
    ''' A VB array bound is the upper index, so ATR(64) holds 65 bytes, indexes 0 to 64.
    ''' </summary>
    Dim ATR(64) As Byte

    Dim en_ello As Boolean = False

    Private ActiveWindows As New System.Collections.ObjectModel.Collection(Of IntPtr)

    Public FRUTA As String = "c:\infoBELREZA\PMR.DP"
    Public PASS As String = ""
    Public hRUTA As String = "c:\infoBELREZA\hMR.DP"
    Public sRUTA As String = "c:\infoBELREZA\SMR.DP"

    Dim serv As String = ""
    Dim reg As String = ""
    Dim aREG As String = ""
    Dim SREG As String = ""
    Dim MREG As String = ""
    Dim pprue As Integer = 0

    ''' <summary>
    ''' This is read when the form instance is created, so it is the current directory at that
    ''' moment.
    ''' </summary>
    Public AppPath As String = Directory.GetCurrentDirectory

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, and only if the designer
        ' created the components container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
