' Loads up to sixteen configured program slots from the confisoftware table and copies each one
' into this form's controls and into the matching controls of the altausuario and listusu forms.
' recuperar_confiterminales reopens the shared DBCon connection and runs one query per id from 1
' to 16. For each returned row it copies the name, a decoded path, the process name, the min_max
' value and soft_simpel into that slot's soft, rut, np, tp and ss controls. A non-empty name shows
' the slot on all three forms and enables the slot's timer, while an empty name hides it and
' disables the timer. The connection is closed at the end, or as soon as a query fails.
Imports Microsoft.Win32
Imports MySql.Data.MySqlClient
Imports System.Management

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes slots 1 to 16 in order, and slot n is driven only by the row whose id is n. A slot
    ''' whose id returns no row keeps whatever text, visibility and timer state it had before the
    ''' call, so the result depends on both the table and the form's earlier state. It writes
    ''' controls of Form1, altausuario and listusu directly, and it leaves DBCon closed when it
    ''' finishes or when a query fails.
    ''' </summary>
    Public Sub recuperar_confiterminales()

        ' Closing first means Open always runs on a closed connection. ADO.NET connections throw
        ' if Open is called while already open, and Close on a closed connection does nothing, so
        ' this works whether an earlier caller left DBCon open or not.
        If Not DBCon Is Nothing Then
            DBCon.Close()
        End If

        DBCon.Open()

        ' There is one query per slot id rather than one query for all rows, so the Select Case
        ' below can map the loop counter straight to the slot's controls; ids outside 1 to 16 are
        ' never read.
        For i = 1 To 16

            Dim mySearchCmd As New MySqlCommand
            mySearchCmd.Connection = DBCon
            ' The id text is built from the integer loop counter, so it only ever holds digits;
            ' for i = 3 the command reads SELECT * FROM confisoftware where id = '3';.
            mySearchCmd.CommandText = "SELECT * FROM confisoftware where id = '" & i & "';"
            mySearchCmd.CommandType = CommandType.Text

            Dim dataReader As IDataReader
            ' If the query fails, the method logs Error, closes the connection and returns, so
            ' only the slots before the failing id get refreshed. For a failure at i = 5, slots 1
            ' to 4 hold new values and slots 5 to 16 keep their old ones.
            Try
                dataReader = mySearchCmd.ExecuteReader()
            Catch ex As Exception
                ListBox1.Items.Add("Error")
                DBCon.Close()
                Exit Sub
            End Try

            ' Normally there is one row per id. If several rows share an id, each overwrites the
            ' same controls in turn and the last one read wins. Zero rows skip the body and leave
            ' the slot unchanged.
            While (dataReader.Read())
                ' Slots are hard-wired: each Case writes the numbered soft, rut, np and tp
                ' controls (and ss when soft_simpel can be read) on this form, apN on altausuario
                ' and listusu, and one timer. Adding a slot needs new controls, a new Case and a
                ' higher loop bound together.
                Select Case i
                    Case 1
                        ' The same name goes to three forms so all of them label the slot alike;
                        ' the emptiness test below reads it back from soft1 after this assignment.
                        Me.soft1.Text = dataReader("nombre")
                        altausuario.ap1.Text = dataReader("nombre")
                        listusu.ap1.Text = dataReader("nombre")

                        ' An empty name marks an unused slot: no other column is read then, and
                        ' the slot is hidden on every form with its timer off.
                        If Me.soft1.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            ' The stored path uses = in place of backslash and | in place of
                            ' slash. The two replaces touch different characters and produce
                            ' neither input character, so their order does not matter. For
                            ' example, C:=Prog=app.exe becomes C:\Prog\app.exe, and a|b becomes
                            ' a/b.
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut1.Text = rut
                            ' The outer Try covers nombre_proceso and min_max. If either read
                            ' fails, the rest of the Try is skipped, but the slot is still shown
                            ' and its timer enabled, because those lines come after the Try.
                            Try
                                Me.np1.Text = dataReader("nombre_proceso")
                                Me.tp1.Text = dataReader("min_max")
                                ' soft_simpel has its own Try, so a failure reading it keeps the
                                ' np1 and tp1 values already written.
                                Try
                                    Me.ss1.Text = dataReader("soft_simpel")
                                Catch ex As Exception
                                    ' Only slot 1 logs these failures to ListBox1, with prefix 2
                                    ' for soft_simpel and prefix 1 for the outer block; the other
                                    ' slots drop them without a trace.
                                    ListBox1.Items.Add(" 2 -" & ex.ToString)
                                End Try
                            Catch ex As Exception
                                ListBox1.Items.Add(" 1 -" & ex.ToString)
                            End Try
                            Me.soft1.Visible = True
                            ' Slot 1 drives Timer5; the slot-to-timer numbering is not uniform
                            ' across slots, as the later cases show.
                            Timer5.Enabled = True
                            altausuario.ap1.Visible = True
                            listusu.ap1.Visible = True
                        Else
                            ' Clearing the name in the table hides the slot and stops Timer5 on
                            ' the next refresh. Deleting the row instead leaves the slot as it
                            ' was, since no row means this branch never runs.
                            altausuario.ap1.Visible = False
                            listusu.ap1.Visible = False
                            Me.soft1.Visible = False
                            Timer5.Enabled = False
                        End If

                    Case 2
                        ' Slot 2 follows slot 1's steps, but exceptions from the column reads are
                        ' discarded without logging.
                        Me.soft2.Text = dataReader("nombre")
                        altausuario.ap2.Text = dataReader("nombre")
                        listusu.ap2.Text = dataReader("nombre")

                        ' A name made only of spaces still passes this test, so the slot is shown
                        ' with a blank-looking label; only a truly empty string hides it.
                        If Me.soft2.Text <> "" Then
                            Dim rut As String
                            ' Unlike the columns read below, ruta is read outside the Try blocks.
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut2.Text = rut
                            Try
                                Me.np2.Text = dataReader("nombre_proceso")
                                Me.tp2.Text = dataReader("min_max")
                                Try
                                    Me.ss2.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft2.Visible = True
                            ' Slot 2 is bound to Timer8; from slot 3 onward the timer number is
                            ' the slot number plus six.
                            Timer8.Enabled = True
                            altausuario.ap2.Visible = True
                            listusu.ap2.Visible = True
                        Else
                            altausuario.ap2.Visible = False
                            listusu.ap2.Visible = False
                            Me.soft2.Visible = False
                            Timer8.Enabled = False
                        End If

                    Case 3
                        ' Slots 3 to 16 repeat slot 2's pattern and differ only in control and
                        ' timer numbers, so a change to the column handling has to be made in all
                        ' sixteen cases.
                        Me.soft3.Text = dataReader("nombre")
                        altausuario.ap3.Text = dataReader("nombre")
                        listusu.ap3.Text = dataReader("nombre")

                        If Me.soft3.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut3.Text = rut
                            Try
                                Me.np3.Text = dataReader("nombre_proceso")
                                Me.tp3.Text = dataReader("min_max")
                                Try
                                    Me.ss3.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft3.Visible = True
                            ' Slot 3 plus six gives Timer9.
                            Timer9.Enabled = True
                            altausuario.ap3.Visible = True
                            listusu.ap3.Visible = True
                        Else
                            Me.soft3.Visible = False
                            Timer9.Enabled = False
                            altausuario.ap3.Visible = False
                            listusu.ap3.Visible = False
                        End If

                    Case 4
                        Me.soft4.Text = dataReader("nombre")
                        altausuario.ap4.Text = dataReader("nombre")
                        listusu.ap4.Text = dataReader("nombre")

                        If Me.soft4.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut4.Text = rut
                            Try
                                Me.np4.Text = dataReader("nombre_proceso")
                                Me.tp4.Text = dataReader("min_max")
                                Try
                                    Me.ss4.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft4.Visible = True
                            ' Slot 4 plus six gives Timer10.
                            Timer10.Enabled = True
                            altausuario.ap4.Visible = True
                            listusu.ap4.Visible = True
                        Else
                            Me.soft4.Visible = False
                            Timer10.Enabled = False
                            altausuario.ap4.Visible = False
                            listusu.ap4.Visible = False
                        End If

                    Case 5
                        Me.soft5.Text = dataReader("nombre")
                        altausuario.ap5.Text = dataReader("nombre")
                        listusu.ap5.Text = dataReader("nombre")

                        If Me.soft5.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut5.Text = rut
                            Try
                                Me.np5.Text = dataReader("nombre_proceso")
                                Me.tp5.Text = dataReader("min_max")
                                Try
                                    Me.ss5.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft5.Visible = True
                            ' Slot 5 maps to Timer11.
                            Timer11.Enabled = True
                            altausuario.ap5.Visible = True
                            listusu.ap5.Visible = True
                        Else
                            Me.soft5.Visible = False
                            Timer11.Enabled = False
                            altausuario.ap5.Visible = False
                            listusu.ap5.Visible = False
                        End If

                    Case 6
                        Me.soft6.Text = dataReader("nombre")
                        altausuario.ap6.Text = dataReader("nombre")
                        listusu.ap6.Text = dataReader("nombre")


                        If Me.soft6.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut6.Text = rut
                            Try
                                Me.np6.Text = dataReader("nombre_proceso")
                                Me.tp6.Text = dataReader("min_max")
                                Try
                                    Me.ss6.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft6.Visible = True
                            ' Slot 6 maps to Timer12.
                            Timer12.Enabled = True
                            altausuario.ap6.Visible = True
                            listusu.ap6.Visible = True
                        Else
                            Me.soft6.Visible = False
                            Timer12.Enabled = False
                            altausuario.ap6.Visible = False
                            listusu.ap6.Visible = False
                        End If
                    Case 7
                        Me.soft7.Text = dataReader("nombre")
                        altausuario.ap7.Text = dataReader("nombre")
                        listusu.ap7.Text = dataReader("nombre")


                        If Me.soft7.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut7.Text = rut
                            Try
                                Me.np7.Text = dataReader("nombre_proceso")
                                Me.tp7.Text = dataReader("min_max")
                                Try
                                    Me.ss7.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft7.Visible = True
                            ' Slot 7 maps to Timer13.
                            Timer13.Enabled = True
                            altausuario.ap7.Visible = True
                            listusu.ap7.Visible = True
                        Else
                            Me.soft7.Visible = False
                            Timer13.Enabled = False
                            altausuario.ap7.Visible = False
                            listusu.ap7.Visible = False
                        End If

                    Case 8
                        Me.soft8.Text = dataReader("nombre")
                        altausuario.ap8.Text = dataReader("nombre")
                        listusu.ap8.Text = dataReader("nombre")


                        If Me.soft8.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut8.Text = rut
                            Try
                                Me.np8.Text = dataReader("nombre_proceso")
                                Me.tp8.Text = dataReader("min_max")
                                Try
                                    Me.ss8.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft8.Visible = True
                            ' Slot 8 maps to Timer14.
                            Timer14.Enabled = True
                            altausuario.ap8.Visible = True
                            listusu.ap8.Visible = True
                        Else
                            Me.soft8.Visible = False
                            Timer14.Enabled = False
                            altausuario.ap8.Visible = False
                            listusu.ap8.Visible = False
                        End If

                    Case 9
                        Me.soft9.Text = dataReader("nombre")
                        altausuario.ap9.Text = dataReader("nombre")
                        listusu.ap9.Text = dataReader("nombre")


                        If Me.soft9.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut9.Text = rut
                            Try
                                Me.np9.Text = dataReader("nombre_proceso")
                                Me.tp9.Text = dataReader("min_max")
                                Try
                                    Me.ss9.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft9.Visible = True
                            ' Slot 9 maps to Timer15.
                            Timer15.Enabled = True
                            altausuario.ap9.Visible = True
                            listusu.ap9.Visible = True
                        Else
                            Me.soft9.Visible = False
                            Timer15.Enabled = False
                            altausuario.ap9.Visible = False
                            listusu.ap9.Visible = False
                        End If
                    Case 10
                        Me.soft10.Text = dataReader("nombre")
                        altausuario.ap10.Text = dataReader("nombre")
                        listusu.ap10.Text = dataReader("nombre")


                        If Me.soft10.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut10.Text = rut
                            Try
                                Me.np10.Text = dataReader("nombre_proceso")
                                Me.tp10.Text = dataReader("min_max")
                                Try
                                    Me.ss10.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft10.Visible = True
                            ' Slot 10 maps to Timer16 (10 + 6).
                            Timer16.Enabled = True
                            altausuario.ap10.Visible = True
                            listusu.ap10.Visible = True
                        Else
                            Me.soft10.Visible = False
                            Timer16.Enabled = False
                            altausuario.ap10.Visible = False
                            listusu.ap10.Visible = False
                        End If

                    Case 11
                        Me.soft11.Text = dataReader("nombre")
                        altausuario.ap11.Text = dataReader("nombre")
                        listusu.ap11.Text = dataReader("nombre")


                        If Me.soft11.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut11.Text = rut
                            Try
                                Me.np11.Text = dataReader("nombre_proceso")
                                Me.tp11.Text = dataReader("min_max")
                                Try
                                    Me.ss11.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft11.Visible = True
                            ' Slot 11 maps to Timer17.
                            Timer17.Enabled = True
                            altausuario.ap11.Visible = True
                            listusu.ap11.Visible = True
                        Else
                            Me.soft11.Visible = False
                            Timer17.Enabled = False
                            altausuario.ap11.Visible = False
                            listusu.ap11.Visible = False
                        End If

                    Case 12
                        Me.soft12.Text = dataReader("nombre")
                        altausuario.ap12.Text = dataReader("nombre")
                        listusu.ap12.Text = dataReader("nombre")

                        If Me.soft12.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut12.Text = rut
                            Try
                                Me.np12.Text = dataReader("nombre_proceso")
                                Me.tp12.Text = dataReader("min_max")
                                Try
                                    Me.ss12.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft12.Visible = True
                            ' Slot 12 maps to Timer18.
                            Timer18.Enabled = True
                            altausuario.ap12.Visible = True
                            listusu.ap12.Visible = True
                        Else
                            Me.soft12.Visible = False
                            Timer18.Enabled = False
                            altausuario.ap12.Visible = False
                            listusu.ap12.Visible = False
                        End If

                    Case 13
                        Me.soft13.Text = dataReader("nombre")
                        altausuario.ap13.Text = dataReader("nombre")
                        listusu.ap13.Text = dataReader("nombre")


                        If Me.soft13.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut13.Text = rut
                            Try
                                Me.np13.Text = dataReader("nombre_proceso")
                                Me.tp13.Text = dataReader("min_max")
                                Try
                                    Me.ss13.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft13.Visible = True
                            ' Slot 13 maps to Timer19.
                            Timer19.Enabled = True
                            altausuario.ap13.Visible = True
                            listusu.ap13.Visible = True
                        Else
                            Me.soft13.Visible = False
                            Timer19.Enabled = False
                            altausuario.ap13.Visible = False
                            listusu.ap13.Visible = False
                        End If

                    Case 14
                        Me.soft14.Text = dataReader("nombre")
                        altausuario.ap14.Text = dataReader("nombre")
                        listusu.ap14.Text = dataReader("nombre")


                        If Me.soft14.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut14.Text = rut
                            Try
                                Me.np14.Text = dataReader("nombre_proceso")
                                Me.tp14.Text = dataReader("min_max")
                                Try
                                    Me.ss14.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft14.Visible = True
                            ' Slot 14 maps to Timer20.
                            Timer20.Enabled = True
                            altausuario.ap14.Visible = True
                            listusu.ap14.Visible = True
                        Else
                            Me.soft14.Visible = False
                            Timer20.Enabled = False
                            altausuario.ap14.Visible = False
                            listusu.ap14.Visible = False
                        End If

                    Case 15
                        Me.soft15.Text = dataReader("nombre")
                        altausuario.ap15.Text = dataReader("nombre")
                        listusu.ap15.Text = dataReader("nombre")


                        If Me.soft15.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut15.Text = rut
                            Try
                                Me.np15.Text = dataReader("nombre_proceso")
                                Me.tp15.Text = dataReader("min_max")
                                Try
                                    Me.ss15.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft15.Visible = True
                            ' Slot 15 maps to Timer21.
                            Timer21.Enabled = True
                            altausuario.ap15.Visible = True
                            listusu.ap15.Visible = True
                        Else
                            Me.soft15.Visible = False
                            Timer21.Enabled = False
                            altausuario.ap15.Visible = False
                            listusu.ap15.Visible = False
                        End If

                    Case 16
                        ' This is the last slot. The loop bound of 16 in the For must match this
                        ' final Case, or a higher id would be queried with no Case to receive it.
                        Me.soft16.Text = dataReader("nombre")
                        altausuario.ap16.Text = dataReader("nombre")
                        listusu.ap16.Text = dataReader("nombre")


                        If Me.soft16.Text <> "" Then
                            Dim rut As String
                            rut = dataReader("ruta")
                            rut = Replace(rut, "=", "\")
                            rut = Replace(rut, "|", "/")
                            Me.rut16.Text = rut
                            Try
                                Me.np16.Text = dataReader("nombre_proceso")
                                Me.tp16.Text = dataReader("min_max")
                                Try
                                    Me.ss16.Text = dataReader("soft_simpel")
                                Catch

                                End Try
                            Catch ex As Exception

                            End Try
                            Me.soft16.Visible = True
                            ' Slot 16 maps to Timer22, the end of the run Timer9 to Timer22 used
                            ' by slots 3 to 16.
                            Timer22.Enabled = True
                            altausuario.ap16.Visible = True
                            listusu.ap16.Visible = True
                        Else
                            Me.soft16.Visible = False
                            Timer22.Enabled = False
                            altausuario.ap16.Visible = False
                            listusu.ap16.Visible = False
                        End If

                End Select

            End While

            ' The reader must be closed before the next iteration calls ExecuteReader, because a
            ' MySQL connection allows only one open reader at a time. Leaving it open would make
            ' the next id's query fail and end the method through the Error path.
            dataReader.Close()
            dataReader = Nothing

        Next

        ' The connection is closed once after all sixteen ids, so it stays open only for the
        ' length of the refresh.
        DBCon.Close()
    End Sub

End Class
