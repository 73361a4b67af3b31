Imports MySql.Data.MySqlClient
Imports System.IO

Public Class listasimple
    ''' <summary>
    ''' Index of the row last chosen by click or key in db1. proceder reads it to pick the address
    ''' for the mail list, and it stays 0 until a click or key press sets it.
    ''' </summary>
    Dim slrow1 As Integer
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Rebuilds db1 with an ID column and a name column, then fills it from the vendedores table
    ''' ordered by name. titulo becomes the form caption, which proceder later matches, so the
    ''' caller must pass one of the titles proceder knows. Returns False if the connection or the
    ''' query fails.
    ''' </summary>
    Friend Function Lista_Vendedores(ByVal titulo As String) As Boolean

        Me.Text = titulo

        Me.db1.Columns.Clear()
        Me.db1.Rows.Clear()
        Me.db1.Columns.Add(0, "ID")
        Me.db1.Columns.Add(1, "Nombre de Vendedores")
        Me.db1.Columns.Item(0).Width = 100
        ' The name column takes the grid width minus 150, so a 500-wide grid gives 350 beside the
        ' 100-wide ID column.
        Me.db1.Columns.Item(1).Width = Me.db1.Width - 150
        Me.db1.Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        Me.db1.Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft

        ' The connection is opened before the Try, so a failed connect returns False without
        ' calling CN_Close.
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then
            Return False
        End If
        Try
            ' MyData, MyCommand, MyAdapter and CoN are shared with the other loaders. A fresh
            ' DataTable keeps rows from an earlier Fill out of this list.
            MyData = New DataTable

            MyCommand.Connection = CoN
            MyCommand.CommandText = "select vidvende, vnombre from vendedores order by vnombre asc;"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            Me.db1.Rows.Clear()
            For j As Integer = 0 To MyData.Rows.Count - 1
                Me.db1.Rows.Add(MyData.Rows(j)("vidvende").ToString, MyData.Rows(j)("vnombre").ToString)
            Next
            ' CoN is closed on both success and failure, so the shared connection is not left open
            ' for the next loader.
            CN_Close(CoN)
            Return True

        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Follows the same pattern as Lista_Vendedores, with a single user-name column from usuarios
    ''' that spans the grid width minus 50.
    ''' </summary>
    Friend Function ListaUsers(ByVal titulo As String) As Boolean

        Me.Text = titulo

        Me.db1.Columns.Clear()
        Me.db1.Rows.Clear()
        Me.db1.Columns.Add(0, "Nombre de Usuarios")
        Me.db1.Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        Me.db1.Columns.Item(0).Width = Me.db1.Width - 50

        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then
            Return False
        End If
        Try
            MyData = New DataTable

            MyCommand.Connection = CoN
            MyCommand.CommandText = "select user from usuarios order by user asc;"
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            Me.db1.Rows.Clear()
            For j As Integer = 0 To MyData.Rows.Count - 1
                Me.db1.Rows.Add(MyData.Rows(j)("user").ToString)
            Next
            CN_Close(CoN)
            Return True

        Catch ex As Exception
            CN_Close(CoN)
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Lists equipment names from the *.ini files directly in the Data folder under RutaMain and
    ''' Empfolder rather than from the database, so no connection is opened.
    ''' </summary>
    Friend Function ListaEquipos(ByVal titulo As String) As Boolean

        Me.Text = titulo

        Me.db1.Columns.Clear()
        Me.db1.Rows.Clear()
        Me.db1.Columns.Add(0, "Nombre de Equipos")
        Me.db1.Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        Me.db1.Columns.Item(0).Width = Me.db1.Width - 50

        Dim fold As String = RutaMain.ToString & Empfolder & "Data\"

        Try

            Me.db1.Rows.Clear()
            For Each foundFile As String In My.Computer.FileSystem.GetFiles _
                         (fold, FileIO.SearchOption.SearchTopLevelOnly, "*.ini")
                Dim archivo As IO.FileInfo = New IO.FileInfo(foundFile)

                ' The name is upper-cased before the suffix is removed, so "planta_con.ini" shows
                ' as PLANTA. A file not ending in _con.ini keeps its .INI extension.
                Me.db1.Rows.Add(Replace(archivo.Name.ToUpper, "_CON.INI", ""))
            Next

            ' An empty folder yields False even though no error occurred, the same result as a
            ' failed folder read.
            If Me.db1.RowCount > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Fills the grid with addresses from Lsend_Mail.dat, one per line. The form width is fixed
    ''' first, so the column gets 321 minus 50, which is 271.
    ''' </summary>
    Friend Function Abrir_Correos(ByVal titulo As String) As Boolean

        Me.Text = titulo
        Me.Width = 321
        Me.db1.Columns.Clear()
        Me.db1.Rows.Clear()
        Me.db1.Columns.Add(0, "Direcciones de Correo")
        Me.db1.Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomLeft
        Me.db1.Columns.Item(0).Width = Me.db1.Width - 50

        Dim filed As String = RutaMain.ToString & Empfolder & "Clientes\" & "Lsend_Mail.dat"

        Try
            ' File number 1 is also used by Save_Correo and Open_Correo in mantenido, so these
            ' reads must not overlap with those calls.
            FileOpen(1, filed, OpenMode.Input)
            Do Until EOF(1)
                ' Mid from position 2 drops the first character of each line, which is the same
                ' one-character prefix that Save_Correo writes before its data.
                Me.db1.Rows.Add(Mid(LineInput(1), 2))
            Loop
            FileClose(1)
            Return True
        Catch ex As Exception
            FileClose(1)
            Return False
        Finally
            FileClose(1)
        End Try

    End Function

    Private Sub db1_Click(sender As Object, e As EventArgs) Handles db1.Click
        If Me.db1.Rows.Count < 1 Then
            Exit Sub
        End If
        ' Stores the row index for proceder; only the mail list branch uses it.
        slrow1 = Me.db1.CurrentRow.Index
    End Sub
    Private Sub db1_DoubleClick(sender As Object, e As EventArgs) Handles db1.DoubleClick
        If Me.db1.Rows.Count < 1 Then
            Exit Sub
        End If
        proceder()
    End Sub

    Private Sub db1_KeyDown(sender As Object, e As KeyEventArgs) Handles db1.KeyDown
        If Me.db1.Rows.Count < 1 Then
            Exit Sub
        End If
        slrow1 = Me.db1.CurrentRow.Index
    End Sub
    Private Sub db1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles db1.KeyPress
        If Me.db1.Rows.Count < 1 Then
            Exit Sub
        End If
        ' Chr(13) is the Enter key, which gives the keyboard the same action as a double click.
        If e.KeyChar = Chr(13) Then
            proceder()
        End If

    End Sub
    ''' <summary>
    ''' Chooses the action by the form caption set by the loader. The selection captions only close
    ''' and dispose the form, while the mail list caption appends the chosen address and keeps the
    ''' form open for more picks.
    ''' </summary>
    Private Sub proceder()
        If Me.db1.Rows.Count < 1 Then
            Exit Sub
        End If

        If Me.Text = "Selección de Usuarios" Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        If Me.Text = "Selección de Equipos" Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        If Me.Text = "Selección de Vendedores" Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        If Me.Text = "Comisiones a Multiples Vendedores" Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        If Me.Text = "Comisiones a Multiples Vendedores - Presupuestos" Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        If Me.Text = "Lista de Correos" Then
            ' An empty recipient box takes the address as is. A box ending in a comma or semicolon
            ' after Trim gets it appended directly. Otherwise ";" is inserted first, so "first"
            ' becomes "first;second".
            If enviarcorreo.txtrecip.Text = "" Then
                enviarcorreo.txtrecip.Text = Me.db1.Item(0, slrow1).Value
                Exit Sub
            Else
                If Microsoft.VisualBasic.Right(Trim(enviarcorreo.txtrecip.Text), 1) = "," Or Microsoft.VisualBasic.Right(Trim(enviarcorreo.txtrecip.Text), 1) = ";" Then
                    enviarcorreo.txtrecip.Text &= Me.db1.Item(0, slrow1).Value
                Else
                    enviarcorreo.txtrecip.Text &= ";" & Me.db1.Item(0, slrow1).Value
                End If
            End If
            Exit Sub
        End If
    End Sub
End Class
