Imports MySql.Data.MySqlClient


Partial Public Class Form1

    Inherits System.Windows.Forms.Form

End Class
