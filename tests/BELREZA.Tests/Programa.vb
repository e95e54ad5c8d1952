''' <summary>
''' The program as a user finds it: a clean working folder and no database; the first start (in a
''' child) opens the registration window, starts the trial and creates the database with Crear BD;
''' the second start (here, on the UI thread) shows the main window on that database.
''' </summary>
Public Class Programa
    Public Shared Salida As String

    Public Sub New()
        Directory.SetCurrentDirectory(Environment.GetEnvironmentVariable("BELREZA_WORK"))
        For Each fichero In Directory.GetFiles("c:/infoBELREZA")
            ' The fingerprint reader's file (scripts/env.sh) belongs to the reader, not to the program.
            If (File.GetAttributes(fichero) And FileAttributes.ReparsePoint) = 0 AndAlso Not fichero.EndsWith("DSChubc.fdb") Then File.Delete(fichero)
        Next
        Using con As New MySqlConnection("server=localhost;uid=root;password=" & Clave)
            con.Open()
            Call New MySqlCommand("DROP DATABASE IF EXISTS BELREZA", con).ExecuteNonQuery()
        End Using
        BELREZA.My.MySettings.Default.Reset()
        Salida = Hijo("primer-arranque")
        UI(Sub() F.Form1.Show())
    End Sub
End Class

<CollectionDefinition("BELREZA")>
Public Class ColeccionBELREZA
    Implements ICollectionFixture(Of Programa)
End Class
