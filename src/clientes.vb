' Looks up a customer by id or by identification number, shows it in read-only fields, and lets
' the user edit, create, delete or hand it to the equipos form, while two grids list the
' customer's linked equipment records and lot files found on disk. Every query goes through the
' shared MyCommand, MyAdapter, CoN and MyData objects, and each query replaces MyData, so the
' customer row must be copied into the fields before the equipment listing runs. Whether tlsave is
' enabled acts as the editing flag: most toolbar and grid actions return early while it is on.
' BloqControles switches between view and edit states, and esnuevo tells the save handler whether
' to insert or update.
Imports MySql.Data.MySqlClient

Public Class clientes
    ''' <summary>
    ''' Set to 1 only when the user accepts creating a customer from the not-found prompt in
    ''' FindCliente; tlsave_Click inserts when it is 1 and updates otherwise, and save, cancel and
    ''' edit put it back to 0.
    ''' </summary>
    Private esnuevo As Short

    ''' <summary>
    ''' Mode 0 matches clienteid exactly; mode 1 matches the identification number with dots and
    ''' hyphens ignored on both sides. Only the first returned row is loaded.
    ''' </summary>
    Friend Sub FindCliente(ByVal bfind As String, pordonde As Short)
        If bfind = "" Then Exit Sub

        ' Normalization example: " j-12.345-6 " becomes "J123456", which in mode 1 matches a
        ' stored "J-12.345-6" because the query strips the same characters from crif.
        bfind = Replace(Trim(bfind.ToUpper), ".", "")
        bfind = Replace(bfind, "-", "")

        ' When ConectaLe returns False the search silently does nothing.
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = True Then
            MyData = New DataTable
            MyCommand.Connection = CoN
            If pordonde = 0 Then
                MyCommand.CommandText = "select clienteid, crif, cnombre, cotros, ctelefono, ccorreo," _
                & " cobservaciones, cfechainicio, ccheck FROM Clientes where clienteid ='" & MySqlHelper.EscapeString(bfind) & "' "

            ElseIf pordonde = 1 Then
                MyCommand.CommandText = "select clienteid, crif, cnombre, cotros, ctelefono, ccorreo," _
                & " cobservaciones, cfechainicio, ccheck FROM Clientes where replace(replace(crif,'-',''),'.','') ='" & MySqlHelper.EscapeString(bfind) & "';"
            End If
            MyAdapter.SelectCommand = MyCommand
            Try
                MyAdapter.Fill(MyData)
                ' With no local match, FINDClienteGisin3 is tried; when it returns True the search
                ' is repeated by identification number from the search box text, otherwise the
                ' user is offered to create the customer with the normalized number prefilled.
                If MyData.Rows.Count = 0 Then
                    If FINDClienteGisin3(bfind, True) = False Then
                        Dim mmsg As Short = MsgBox("¡El Cliente con " & IDPAIS.ToString & " (" & bfind.ToUpper & "), No existe!" & vbCrLf & "¿Desea crear este Cliente?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Clientes")
                        CN_Close(CoN)
                        If mmsg = MsgBoxResult.No Then
                            Exit Sub
                        Else
                            ' Creation mode: fields are cleared, the normalized number goes into
                            ' txtrif and the detail fields are unlocked; nothing is written until
                            ' tlsave_Click.
                            esnuevo = 1
                            mi_carga(False)
                            txtrif.Text = bfind.ToUpper
                            BloqControles(False, 1)
                            txtnombre.Focus()
                        End If
                    Else
                        FindCliente(Trim(txtsearch.Text), 1)
                    End If

                Else
                    ' Clearing before loading resets every field before row 0 is copied. The order
                    ' after this matters: lblid is filled here and both listings key on it, and
                    ' listarEquiposCliente replaces MyData, so the customer row must be read
                    ' first. The Boolean result of LotesEquipoCliente is not used here.
                    mi_carga(False)
                    mi_carga(True)
                    CN_Close(CoN)
                    listarEquiposCliente(lblid.Text)
                    LotesEquipoCliente(lblid.Text)
                End If
            Catch ex As Exception
                CN_Close(CoN)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error en la base de datos")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' True gives view mode: the four detail fields and txtrif become read-only and save/cancel are
    ''' disabled. False gives edit mode with save/cancel enabled, but txtrif is left as it was, so
    ''' callers unlock it themselves. button1 and button2 follow falsep directly, so they are
    ''' enabled in view mode and disabled while editing.
    ''' </summary>
    Private Sub BloqControles(falsep As Boolean, Optional nuevosC As Integer = 0)
        txtnombre.ReadOnly = falsep
        txtotros.ReadOnly = falsep
        txtemail.ReadOnly = falsep
        txttel.ReadOnly = falsep
        button1.Enabled = falsep
        button2.Enabled = falsep
        If falsep = True Then
            txtrif.ReadOnly = falsep
            falsep = False
        Else
            falsep = True
        End If
        tlsave.Enabled = falsep
        tlcancel.Enabled = falsep
    End Sub

    Private Sub mi_carga(okfind As Boolean)
        ' True requires MyData to hold at least one row from FindCliente's customer query; False
        ' blanks the fields and disables the actions that need a loaded customer.
        If okfind = True Then
            txtrif.Text = MyData.Rows(0)("crif").ToString
            lblid.Text = MyData.Rows(0)("clienteid").ToString
            txtnombre.Text = MyData.Rows(0)("cnombre").ToString
            txttel.Text = MyData.Rows(0)("ctelefono").ToString
            txtemail.Text = MyData.Rows(0)("ccorreo").ToString
            txtotros.Text = MyData.Rows(0)("cotros").ToString
            button1.Enabled = True
            tledit.Enabled = True
            tlkill.Enabled = True
        Else
            txtrif.Text = ""
            lblid.Text = ""
            txtnombre.Text = ""
            txttel.Text = ""
            txtemail.Text = ""
            txtotros.Text = ""
            button1.Enabled = False
            tledit.Enabled = False
            tlkill.Enabled = False
        End If
    End Sub

    Private Sub clientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblcla.Text = "Buscar por " & IDPAIS.ToString
        Label2.Text = IDPAIS.ToString
        lblsel.Text = ""

        ' ModoTrabajo 0 labels the tabs for equipment, any other value for jobs; only the captions
        ' change.
        If ModoTrabajo = 0 Then
            TabPage1.Text = "Equipos Vinculados"
            TabPage2.Text = "Lotes de equipos Vinculados"
        Else
            TabPage1.Text = "Trabajos Vinculados"
            TabPage2.Text = "Lotes de Trabajos Vinculados"
        End If
        ' Six columns are created here and filled by listarEquiposCliente; the grid handlers read
        ' column 2 (Serial) as the selected item.
        db1.Columns.Clear()
        db1.Rows.Clear()
        db1.Columns.Add(0, "ID")
        db1.Columns.Add(1, "Fecha")
        db1.Columns.Add(2, "Serial")
        db1.Columns.Add(3, "Estado")
        db1.Columns.Add(4, "Fecha Entrega")
        db1.Columns.Add(5, "Garantía hasta")
    End Sub

    ''' <summary>
    ''' Enter moves focus along name, phone, email and other data, then on to the toolbar only while
    ''' a save is pending.
    ''' </summary>
    Private Sub txtnombre_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtnombre.KeyPress
        If e.KeyChar = vbCr Then
            txttel.Focus()
        End If
    End Sub

    Private Sub txttel_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttel.KeyPress
        If e.KeyChar = vbCr Then
            txtemail.Focus()
        End If
    End Sub

    Private Sub txtotros_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtotros.KeyPress
        If e.KeyChar = vbCr Then
            If tlsave.Enabled = True Then
                ToolStrip1.Focus()
            End If
        End If
    End Sub

    Private Sub txtemail_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtemail.KeyPress
        If e.KeyChar = vbCr Then
            txtotros.Focus()
        End If
    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        ' Closing is refused while tlsave is enabled, that is, while an edit or creation is open.
        If tlsave.Enabled = True Then Exit Sub
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub listarEquiposCliente(bfind As String)
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = True Then
            MyData = New DataTable
            MyCommand.Connection = CoN

            ' The select lists fields in a different order from the grid; values are placed in the
            ' grid by field name.
            MyCommand.CommandText = "select equipoid, eserial, efecha, estatus, efechaent, efechawarranty FROM equipos where eidcliente ='" & bfind & "' order by efecha asc;"
            MyAdapter.SelectCommand = MyCommand
            Try
                Dim i As Integer
                Dim j As Int16
                label2e.Text = Nothing
                db1.Rows.Clear()
                MyAdapter.Fill(MyData)
                If MyData.Rows.Count = 0 Then
                    CN_Close(CoN)
                Else
                    For i = 0 To MyData.Rows.Count - 1
                        ' Grid order: id, date, serial, status, delivery date, warranty date, all
                        ' as upper-cased text.
                        db1.Rows.Add(MyData.Rows(i)("equipoid").ToString, MyData.Rows(i)("efecha").ToString().ToUpper, MyData.Rows(i)("eserial").ToString.ToUpper, MyData.Rows(i)("estatus").ToString.ToUpper, MyData.Rows(i)("efechaent").ToString.ToUpper, MyData.Rows(i)("efechawarranty").ToString.ToUpper)
                        ' A row is highlighted (green background, red text) only when both dates
                        ' are present and today is strictly before the warranty date, so a
                        ' warranty ending today is not highlighted. A warranty value CDate cannot
                        ' parse throws into the Catch, keeping the rows added so far and leaving
                        ' the count label empty.
                        If MyData.Rows(i)("efechaent").ToString <> "" And MyData.Rows(i)("efechawarranty").ToString <> "" Then
                            'Validamos si aun esta en Garantia
                            If Today.Date < CDate(MyData.Rows(i)("efechawarranty").ToString) Then 'Si
                                For j = 0 To db1.ColumnCount - 1
                                    db1.Item(j, db1.RowCount - 1).Style.BackColor = Color.Green
                                    db1.Item(j, db1.RowCount - 1).Style.ForeColor = Color.Red
                                Next
                            End If
                        End If

                    Next
                    ' After the For loop i equals the row count: three rows end with i = 3 and the
                    ' label reads "( 3 ) Equipos Vinculados ".
                    label2e.Text = "( " & i & " ) Equipos Vinculados "
                    CN_Close(CoN)
                End If

            Catch ex As Exception
                CN_Close(CoN)
            Finally
                CN_Close(CoN)
            End Try
        End If
    End Sub

    Private Function LotesEquipoCliente(ByVal bfind As String) As Boolean
        ' Columns are rebuilt on every call; hidden column 2 keeps the file name that
        ' serieAcciones receives.
        db33.Columns.Clear()
        db33.Columns.Add(0, "Fecha")
        db33.Columns.Add(1, "Lotes de Equipos")
        db33.Columns.Add(2, "# Lote")
        db33.Columns(2).Visible = False
        Try
            db33.Rows.Clear()
            ' The remembered lot row returns to the first row whenever the list is reloaded.
            slrow1 = 0
            ' Lots are .sss files directly inside the Engines folder; subfolders are not searched.
            For Each archivo As String In My.Computer.FileSystem.GetFiles(RutaMain.ToString & Empfolder & "Engines\", FileIO.SearchOption.SearchTopLevelOnly, New String() {"*.sss"})
                Dim afil As New IO.FileInfo(archivo)
                Dim datosl(3) As String

                ' Split replaces the declared array. Example: "15.1-2-3.sss" gives {"15", "1-2-3",
                ' "sss"}; for customer 15 this adds date "1/2/3", lot "15123" and the full file
                ' name. Val compares numerically, so "015" also matches 15. A name without a dot
                ' makes datosl(1) throw, and the function returns False with the rows added so
                ' far.
                datosl = Split(afil.Name, ".")
                If Val(datosl(0)) = Val(bfind) Then
                    db33.Rows.Add(Replace(datosl(1), "-", "/"), datosl(0) & Replace(datosl(1), "-", ""), afil.Name)
                End If
            Next
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub db1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles db1.CellClick
        If db1.RowCount = 0 Then Exit Sub
        ' Column 2 is the serial; it is copied to lblsel, which the double-click and Enter
        ' handlers use as the lookup key.
        slrow = db1.CurrentRow.Index
        lblsel.Text = db1.Item(2, slrow).Value
    End Sub

    ''' <summary>
    ''' Index of the last selected equipment row, set by CellClick and KeyDown.
    ''' </summary>
    Dim slrow As Integer

    Private Sub db1_DoubleClick(sender As Object, e As EventArgs) Handles db1.DoubleClick
        If lblsel.Text = "" Then Exit Sub
        serieOpcionesBUsqueda(lblsel.Text)
    End Sub

    Private Sub db1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles db1.KeyPress
        If e.KeyChar = vbCr Then
            If lblsel.Text = "" Then Exit Sub
            serieOpcionesBUsqueda(lblsel.Text)
        End If
    End Sub

    Private Sub db1_KeyDown(sender As Object, e As KeyEventArgs) Handles db1.KeyDown
        If db1.Rows.Count = 0 Then Exit Sub
        slrow = db1.CurrentRow.Index
        lblsel.Text = db1.Item(2, slrow).Value
    End Sub

    Private Sub serieOpcionesBUsqueda(abuscar As String)
        ' Blocked while button1 is visible. The lookup uses lblsel rather than the argument; both
        ' callers pass lblsel.Text, so they agree. The equipos form loads the serial and then
        ' opens modally with its own search box disabled.
        If button1.Visible = True Then Exit Sub
        If abuscar = "" Then Exit Sub
        equipos.FindEquipo(lblsel.Text, 0)
        equipos.txtsearch.Enabled = False
        equipos.ShowDialog()
    End Sub

    ''' <summary>
    ''' Index of the selected lot row; serieAcciones reads the lot date from column 0 of this row
    ''' and db33 handlers pass the file name from column 2.
    ''' </summary>
    Dim slrow1 As Integer

    Private Sub db33_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles db33.CellClick
        If db33.RowCount = 0 Then Exit Sub
        slrow1 = db33.CurrentRow.Index
    End Sub

    Private Sub db33_DoubleClick(sender As Object, e As EventArgs) Handles db33.DoubleClick
        If db33.Rows.Count = 0 Then Exit Sub
        ' slrow1 comes from the last click or key press, or is 0 after a reload.
        serieAcciones(db33.Item(2, slrow1).Value)
    End Sub

    Private Sub db33_KeyPress(sender As Object, e As KeyPressEventArgs) Handles db33.KeyPress
        If db33.Rows.Count = 0 Then Exit Sub
        If e.KeyChar = vbCr Then
            serieAcciones(db33.Item(2, slrow1).Value)
        End If
    End Sub

    Private Sub db33_KeyDown(sender As Object, e As KeyEventArgs) Handles db33.KeyDown
        If db33.Rows.Count = 0 Then Exit Sub
        slrow1 = db33.CurrentRow.Index
    End Sub

    Private Sub serieAcciones(abuscar As String)
        ' Refused while editing or while button1 is visible.
        If tlsave.Enabled = True Then Exit Sub
        If button1.Visible = True Then Exit Sub
        If abuscar = "" Then Exit Sub

        ' Ten tab-separated fields are passed: lot date, customer id, name, identification number,
        ' phone, three empty fields and the two literal placeholders, together with the lot file
        ' name and Recibomodel.
        Dim aimpress As New Impresiones
        aimpress.RecibOloTE(abuscar, Recibomodel.ToString, db33.Item(0, slrow1).Value & vbTab & lblid.Text & vbTab & txtnombre.Text & vbTab & txtrif.Text &
                            vbTab & txttel.Text & vbTab & "" & vbTab & "" &
                            vbTab & "" & vbTab & "vacio1" &
                            vbTab & "vacio2", True)

    End Sub

    Private Sub tlcuenta_Click(sender As Object, e As EventArgs) Handles tlcuenta.Click
        If tlsave.Enabled = True Then Exit Sub
        ' Only the option caption is set before listaClientes opens modally.
        listaClientes.chkopcion.Text = "Agregar Resultados a Clientes"
        listaClientes.ShowDialog()
    End Sub

    Private Sub tlsave_Click(sender As Object, e As EventArgs) Handles tlsave.Click
        ' With no new record pending and no customer loaded there is nothing to save. Name and
        ' phone are mandatory; other fields may be empty.
        If esnuevo = 0 And lblid.Text = "" Then Exit Sub
        If txtnombre.Text = "" Then
            MsgBox("¡Falta el Nombre del Cliente!", MsgBoxStyle.Information, "Datos incompletos")
            Exit Sub
        End If
        If txttel.Text = "" Then
            MsgBox("¡Falta el Teléfono del Cliente!", MsgBoxStyle.Information, "Datos incompletos")
            Exit Sub
        End If
        If esnuevo = 1 Then
            ' The insert upper-cases the name and strips apostrophes from the email; observaciones
            ' and cfechainicio are stored empty. The new row is then reloaded by searching the
            ' identification number in the search box, which txtsearch_KeyPress already
            ' normalized.
            If CrearVarios("INSERT INTO clientes(crif, cnombre, cotros, ctelefono, ccorreo, cobservaciones, cfechainicio, ccheck) VALUES('" & MySqlHelper.EscapeString(txtrif.Text) & "', '" & MySqlHelper.EscapeString(txtnombre.Text.ToUpper) & "', '" & MySqlHelper.EscapeString(txtotros.Text) &
                       "', '" & MySqlHelper.EscapeString(txttel.Text) &
                       "', '" & MySqlHelper.EscapeString(txtemail.Text.Replace("'", "")) & "', '" &
                       "', '" &
                       "', " & False & ");", 0) = True Then

                FindCliente(txtsearch.Text, 1)
            Else
                ' On a failed write edit mode stays on, so the input remains for another try.
                Exit Sub
            End If
        Else
            ' The update writes the name as typed, not upper-cased, and keys on the loaded lblid;
            ' the row is then reloaded by id in mode 0.
            If CrearVarios("UPDATE Clientes SET cnombre ='" & MySqlHelper.EscapeString(txtnombre.Text) &
                       "', crif ='" & MySqlHelper.EscapeString(txtrif.Text) &
                       "', cotros ='" & MySqlHelper.EscapeString(txtotros.Text) &
                       "', ctelefono ='" & MySqlHelper.EscapeString(txttel.Text) &
                       "', ccorreo ='" & MySqlHelper.EscapeString(txtemail.Text) &
                       "' WHERE clienteid ='" & MySqlHelper.EscapeString(lblid.Text) & "' ;", 0) = True Then
                MsgBox("Cliente (" & txtnombre.Text & ") Modificado Satisfactoriamente", MsgBoxStyle.Information, "Cliente Guardado")
                FindCliente(lblid.Text, 0)
            Else
                Exit Sub
            End If
        End If
        ' Reached only after a successful write: back to view mode with an empty search box.
        BloqControles(True)
        txtsearch.Enabled = True
        txtsearch.Focus()
        txtsearch.Text = ""
        esnuevo = 0
    End Sub

    Private Sub tlcancel_Click(sender As Object, e As EventArgs) Handles tlcancel.Click
        ' Cancel blanks the form instead of reloading the previous customer.
        mi_carga(False)
        BloqControles(True)
        txtsearch.Enabled = True
        txtsearch.Text = ""
        esnuevo = 0
        txtsearch.Focus()
    End Sub

    Private Sub tlnnew_Click(sender As Object, e As EventArgs) Handles tlnnew.Click
        If tlsave.Enabled = True Then Exit Sub
        txtsearch.Focus()
        ' Only a hint is shown; a customer is actually created through FindCliente's not-found
        ' prompt.
        MsgBox("Para crear un Cliente Nuevo, Escriba el Nro de Identificación o " & IDPAIS.ToString & " y Pulse Enter", MsgBoxStyle.Information, "Crear Cliente")

    End Sub

    Private Sub tledit_Click(sender As Object, e As EventArgs) Handles tledit.Click
        ' mmsg holds the MsgBox result as text. Legaliza runs after
        ' the prompt, so a False result aborts even after Yes.
        Dim mmsg As String = MsgBox("¡Desea Editar los datos del Cliente (" & txtnombre.Text.ToUpper & " - " & txtrif.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Editar Cliente Actual")
        If Legaliza() = False Then Exit Sub
        If mmsg = MsgBoxResult.Yes Then
            ' esnuevo 0 sends tlsave_Click down the UPDATE path; txtrif is unlocked here because
            ' BloqControles(False) leaves it untouched, and new, edit and delete stay disabled
            ' until save or cancel.
            esnuevo = 0
            BloqControles(False, 1)
            txtrif.ReadOnly = False
            tledit.Enabled = False
            tlnnew.Enabled = False
            tlkill.Enabled = False
            txtnombre.Focus()
        End If
    End Sub

    Private Sub tlexit_Click(sender As Object, e As EventArgs) Handles tlexit.Click
        ' Reuses the menu handler so the same while-editing guard applies.
        SalirToolStripMenuItem.PerformClick()
    End Sub

    Private Sub button1_Click(sender As Object, e As EventArgs) Handles button1.Click
        If tlsave.Enabled = True Then Exit Sub
        ' Copies the loaded customer into the equipos form's fields and closes this form; nothing
        ' happens with no customer loaded or an edit open.
        If lblid.Text <> "" Then
            equipos.txtidcliente.Text = lblid.Text
            equipos.txtrif.Text = txtrif.Text
            equipos.txtcl.Text = txtnombre.Text.ToUpper
            equipos.txtemail.Text = txtemail.Text
            equipos.txttel.Text = txttel.Text
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub button2_Click(sender As Object, e As EventArgs) Handles button2.Click
        If button1.Visible = True Then Exit Sub
        ' Val of an empty id is 0, so this also covers no customer loaded.
        If Val(lblid.Text) = 0 Then Exit Sub
        listarEquiposCliente(lblid.Text)
    End Sub

    Private Sub button4_Click(sender As Object, e As EventArgs) Handles button4.Click
        If Val(lblid.Text) = 0 Then Exit Sub
        ' In VB a String compared with Nothing is also equal when empty, so an empty email stops
        ' here too. The subject carries the company name and today's date; the body repeats the
        ' customer data and ends with the company's name, address and phone.
        If txtemail.Text = Nothing Then Exit Sub
        enviarcorreo.txtrecip.Text = txtemail.Text
        enviarcorreo.TextBox1.Text = "Contacto desde " & NombreEmpresa.ToString & ", " & Today.Date
        enviarcorreo.TextBox3.Text = "Saludos." & vbNewLine & "Los datos registrados de Usted son los siguientes:  " & vbNewLine & "Nombre de Cliente:" & txtnombre.Text & vbNewLine &
            IDPAIS.ToString & ": " & txtrif.Text & vbNewLine & "Telefonos: " & txttel.Text & vbNewLine & "Correos: " & txtemail.Text & " " & vbNewLine & vbNewLine &
            "Atentamente: " & vbNewLine &
            NombreEmpresa.ToString & vbNewLine & DirEmpresa.ToString & vbNewLine & TelEmpresa.ToString

        enviarcorreo.ShowDialog()
    End Sub

    Private Sub txtsearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsearch.KeyPress
        If e.KeyChar = vbCr Then
            ' The stripped text is written back to the box because the FINDClienteGisin3 path and
            ' the post-insert reload read txtsearch.Text again; the search always runs in mode 1,
            ' by identification number.
            txtsearch.Text = Replace(txtsearch.Text, "'", "")
            txtsearch.Text = Replace(txtsearch.Text, ".", "")
            txtsearch.Text = Replace(txtsearch.Text, "-", "")
            txtsearch.Text = Trim(txtsearch.Text)
            FindCliente(Trim(txtsearch.Text), 1)
        End If
    End Sub

    Private Sub clientes_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtsearch.Focus()
    End Sub

    Private Sub tlkill_Click(sender As Object, e As EventArgs) Handles tlkill.Click
        If Val(lblid.Text) = 0 Then Exit Sub
        If tlsave.Enabled = True Then Exit Sub
        ' Edit and delete are disabled before the prompt; answering No leaves them disabled until
        ' mi_carga(True) loads a customer again.
        tledit.Enabled = False
        tlkill.Enabled = False
        Dim mmsg As Short = MsgBox("¿Desea Eliminar el Cliente Actual (" & txtnombre.Text & ")?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar Cliente")
        If mmsg = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim cuantosregistros As Integer
        Dim vdig As Integer = CInt(Val(Label3.Text))

        cuantosregistros = VerificarIntegridadClientes(lblid.Text)
        ' Deletion is refused while any equipos row references this customer, or when the links
        ' could not be counted.
        If cuantosregistros < 0 Then
            MsgBox("¡No se pudo verificar si el Cliente está vinculado a Equipos o Trabajos!", MsgBoxStyle.Exclamation, "Error en la base de datos")
            Exit Sub
        End If
        If cuantosregistros > 0 Then
            MsgBox("¡Este Cliente aparece registrado en " & cuantosregistros & " Equipos o Trabajos, No se puede Eliminar mientras aparezca vinculado a los mismos!", MsgBoxStyle.Exclamation, "Vinculo Existente")
            Exit Sub
        End If

        ' The id goes through Val, so the quoted value is numeric; on success the form is cleared,
        ' on failure it is left as is.
        If CrearVarios("delete from clientes where clienteid ='" & Val(lblid.Text) & "';", 0) = True Then
            mi_carga(False)
            txtsearch.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Counts equipos rows linked to the customer. A failed connection or query returns -1.
    ''' </summary>
    Private Function VerificarIntegridadClientes(idcliente As Integer) As Integer
        ' MyData is replaced here, so the loaded customer row is no longer in it after this call.
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then Return -1
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select eidcliente from equipos where eidcliente='" & idcliente & "';"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            ' One row per matching equipos record, so the row count is the link count: two linked
            ' records return 2.
            Dim cuantos = MyData.Rows.Count
            CN_Close(CoN)
            Return cuantos
        Catch ex As Exception
            CN_Close(CoN)
            Return -1
        End Try
    End Function
End Class
