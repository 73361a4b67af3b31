''' <summary>
''' Manages one equipment or work record on a form: it finds the record by serial, shows its catalog
''' names, its client and its orders, lets the user create or edit it, prints a barcode label, and
''' opens or creates work orders. All lookups share the connection CoN, the command MyCommand, the
''' adapter MyAdapter and the table MyData, and each query replaces MyData, so a caller must copy
''' what it needs from one result before starting the next query. A search runs FindEquipo, which
''' loads the record and then resolves the type, brand and model names, the client and the order
''' grid in turn. tlsave.Enabled doubles as the edit-in-progress flag: while it is set, closing,
''' opening orders and most menu actions are refused. The text of lblunique switches batch mode,
''' which keeps the client between records and creates an order right after each insert.
''' </summary>
Public Class equipos
    ''' <summary>
    ''' Mode of the pending save: 1 inserts a new record (set when a missing serial is accepted for
    ''' creation), 2 marks an edit and 0 is set on cancel; tlsave_Click treats any value other than
    ''' 1 as an update.
    ''' </summary>
    Private EsNuevo As Int16
    ''' <summary>
    ''' Index of the grid row that Enter or a double-click acts on; cell clicks and key-down keep it
    ''' current, and FindOrdenes resets it to 0 whenever it refills the grid.
    ''' </summary>
    Private slrow As Integer
    Private lotes As Integer

    ''' <summary>
    ''' Handles both content clicks and plain cell clicks, so any click on a cell updates slrow.
    ''' </summary>
    Private Sub db1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles db1.CellContentClick, db1.CellClick
        slrow = db1.CurrentRow().Index
    End Sub

    Private Sub db1_DoubleClick(sender As Object, e As EventArgs) Handles db1.DoubleClick
        AcctuarEn()
    End Sub
    ''' <summary>
    ''' Opens the order form for the selected grid row, and does nothing while an edit is pending or
    ''' the grid is empty. The equipment description is built the same way as in NuevasOrdenesAca:
    ''' the upper-cased type, then brand, model and extra text, joined with ", ".
    ''' </summary>
    Private Sub AcctuarEn()
        If tlsave.Enabled = True Then Exit Sub
        If db1.Rows.Count = 0 Then Exit Sub
        ' Column 0 holds the order number. slrow is updated by cell clicks and key-down.
        If FindLocalOrden(db1.Item(0, slrow).Value, 0) = False Then Return

        ' Puts the order form into the state for an existing order and copies the client and
        ' equipment fields from this form into its labels; ShowDialog blocks until that form
        ' closes.
        ordenes.t2.Enabled = False
        ordenes.TextBox6.ReadOnly = True
        ordenes.Button6.Enabled = True
        ordenes.btnmail.Enabled = True
        ordenes.Button5.Enabled = False
        ordenes.Button8.Enabled = True
        ordenes.btnfin.Enabled = True
        ordenes.lblclienten.Text = txtcl.Text.ToUpper
        ordenes.LBLCLemail.Text = txtemail.Text.ToLower
        ordenes.lblclientcedula.Text = txtrif.Text
        ordenes.lblequipop.Text = txttipo.Text.ToUpper & ", " & txtmarca.Text & ", " & txtmodelo.Text & ", " & txtothers.Text
        ordenes.lbltelefono.Text = txttel.Text
        ordenes.lblserial.Text = txtserial.Text.ToUpper
        ordenes.ShowDialog()
    End Sub
    ''' <summary>
    ''' Records the current row on key-down; Enter itself is handled in KeyPress.
    ''' </summary>
    Private Sub db1_KeyDown(sender As Object, e As KeyEventArgs) Handles db1.KeyDown
        If db1.Rows.Count = 0 Then Exit Sub
        slrow = db1.CurrentRow().Index
    End Sub

    Private Sub db1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles db1.KeyPress
        If db1.Rows.Count = 0 Then Exit Sub
        ' Enter opens the selected order, the same as a double-click.
        If e.KeyChar = ChrW(Keys.Return) Then
            AcctuarEn()
        End If
    End Sub
    ''' <summary>
    ''' Escapes a value for embedding between single quotes in the concatenated SQL below; Nothing
    ''' becomes "" so callers need no check.
    ''' </summary>
    Private Shared Function SqlText(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor)
    End Function
    ''' <summary>
    ''' Resolves a catalog id to its display name, with cu choosing the table: 0 tipos, 1 marcas, 2
    ''' modelos. Returns "" when the connection fails or no row matches, and Nothing when the query
    ''' throws; each path after a successful connect closes it. Example: cu 1 with id "7" runs
    ''' select marca from marcas where marcaid ='7'.
    ''' </summary>
    Private Function NombreCatalogo(ByVal id As String, ByVal cu As Int16) As String
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then Return ""
        ' Replaces the shared MyData, so any earlier result that a caller still needs must already
        ' have been copied out.
        MyData = New DataTable
        MyCommand.Connection = CoN
        If cu = 0 Then
            MyCommand.CommandText = "select tipo from tipos where tipoid ='" & SqlText(id) & "' ;"
        ElseIf cu = 1 Then
            MyCommand.CommandText = "select marca from marcas where marcaid ='" & SqlText(id) & "' ;"
        ElseIf cu = 2 Then
            MyCommand.CommandText = "select modelo from modelos where modeloid ='" & SqlText(id) & "' ;"
        End If
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            ' Only the first matching row is read, and its column name follows cu.
            If MyData.Rows.Count > 0 Then
                Dim reg As String = ""
                If cu = 0 Then
                    reg = MyData.Rows(0).Item("tipo").ToString
                ElseIf cu = 1 Then
                    reg = MyData.Rows(0).Item("marca").ToString
                ElseIf cu = 2 Then
                    reg = MyData.Rows(0).Item("modelo").ToString
                End If
                CN_Close(CoN)
                Return reg
            Else
                CN_Close(CoN)
                Return ""
            End If
        Catch ex As Exception
            CN_Close(CoN)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' trest 0 searches by serial and 1 by equipoid; any other value falls back to serial because
    ''' fld starts as eserial. An empty search does nothing.
    ''' </summary>
    Friend Sub FindEquipo(ByVal bfind As String, Optional ByVal trest As Int16 = 0)
        If bfind = "" Then Exit Sub
        ' Apostrophes are removed from the text itself, so the serial shown and later saved has
        ' none, in addition to the escaping done in SqlText.
        bfind = Replace(bfind, "'", "")
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then Exit Sub
        MyData = New DataTable
        MyCommand.Connection = CoN
        Dim fld As String = "eserial"
        If trest = 0 Then
            fld = "eserial"
        ElseIf trest = 1 Then
            fld = "equipoid"
        End If
        MyCommand.CommandText = "select equipoid, eserial, etipo, etipoid, emarca, emarcaid, emodelo, emodeloid, eotros, eidcliente, efecha, estatus, efechaent, efechawarranty, eulfall, eulfix, euldata FROM equipos where " & fld & " ='" & SqlText(bfind) & "' "
        MyAdapter.SelectCommand = MyCommand

        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                ' No match: the user is asked whether to create a record with this serial.
                If MsgBox("¡El Serial " & bfind.ToUpper & ", Solicitado no existe!" & vbCrLf & "¿Desea crear este Serial?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Nuevo Equipo o Trabajo") = MsgBoxResult.Yes Then
                    ' Marks the pending save as an insert, clears the form, keeps the typed serial
                    ' in upper case and unlocks editing.
                    EsNuevo = 1
                    mi_carga(False)
                    txtserial.Text = bfind.ToUpper
                    BloqControles(False, 1)

                    ' Starts the guided entry: after the type picker closes, Button2 moves focus
                    ' to the brand button, which leads to model and then to the extra text field.
                    Button2.PerformClick()
                    ' In batch mode mi_carga(False) kept txtidcliente, so the previous client's
                    ' name, phone and e-mail are reloaded for the new record.
                    If lblunique.Text = "Equipos Por Lote" And Val(txtidcliente.Text) > 0 Then
                        FindlocalCliente(Val(txtidcliente.Text))
                    End If
                End If
            Else
                ' Clearing first resets the name boxes (txttipo, txtmarca, txtmodelo) that
                ' mi_carga(True) does not fill. Loading must come before the lookups below,
                ' because each of them replaces MyData.
                mi_carga(False)
                mi_carga(True)
                CN_Close(CoN)
                ' Names are resolved from the catalog tables by id rather than read from the
                ' etipo, emarca and emodelo columns; an id that Val reads as 0 leaves the cleared
                ' box empty.
                If Val(txttipoid.Text) > 0 Then txttipo.Text = NombreCatalogo(Val(txttipoid.Text), 0)
                If Val(txtmarcaid.Text) > 0 Then txtmarca.Text = NombreCatalogo(Val(txtmarcaid.Text), 1)
                If Val(txtmodeloid.Text) > 0 Then txtmodelo.Text = NombreCatalogo(Val(txtmodeloid.Text), 2)
                If Val(txtidcliente.Text) > 0 Then FindlocalCliente(Val(txtidcliente.Text))
                ' Uses the id label that mi_carga just filled, so the grid lists the orders of
                ' this record.
                FindOrdenes(lblidequipo.Text)
            End If

        Catch ex As Exception
            CN_Close(CoN)
            ' Any failure of the main query is reported in a message box.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error en la base de datos")
        End Try
    End Sub
    ''' <summary>
    ''' With okfind True, copies the first row of MyData into the form and enables the edit and
    ''' new-order actions. With False, clears the form for a new record with today as its date and
    ''' disables them; in batch mode the client id survives the clear.
    ''' </summary>
    Private Sub mi_carga(ByVal okfind As Boolean)
        If okfind = True Then
            txtserial.Text = MyData.Rows(0).Item("eserial").ToString
            lblidequipo.Text = MyData.Rows(0).Item("equipoid").ToString
            txttipoid.Text = MyData.Rows(0).Item("etipoid").ToString
            txtmarcaid.Text = MyData.Rows(0).Item("emarcaid").ToString
            txtmodeloid.Text = MyData.Rows(0).Item("emodeloid").ToString
            txtothers.Text = MyData.Rows(0).Item("eotros").ToString
            txtfechar.Text = MyData.Rows(0).Item("efecha").ToString
            txtidcliente.Text = MyData.Rows(0).Item("eidcliente").ToString
            lblstatus.Text = MyData.Rows(0).Item("estatus").ToString
            txtfail.Text = MyData.Rows(0).Item("eulfall").ToString
            txtservic.Text = MyData.Rows(0).Item("eulfix").ToString
            lblfechent.Text = MyData.Rows(0).Item("efechaent").ToString
            lblfechawarr.Text = MyData.Rows(0).Item("efechawarranty").ToString

            ' Warranty state is shown only when both the delivery and the warranty dates are
            ' present. The warranty text is converted to Date implicitly: if today is before that
            ' date the label reads "En Garantía" in red; otherwise, including on the date itself,
            ' it reads "Sin Garantia".
            If lblfechent.Text <> "" And lblfechawarr.Text <> "" Then
                Dim Myfecha As Date = lblfechawarr.Text
                If Today.Date < Myfecha Then
                    lblwarranty.Text = "En Garantía"
                    lblwarranty.ForeColor = Color.Red
                Else
                    lblwarranty.Text = "Sin Garantia"
                    lblwarranty.ForeColor = Color.Black
                End If
            Else
                lblwarranty.Text = ""
                lblwarranty.ForeColor = Color.Black
            End If

            mnuedit.Enabled = True
            tlnuworden.Enabled = True
        Else
            txtserial.Text = ""
            lblidequipo.Text = ""
            txttipoid.Text = ""
            txttipo.Text = ""
            txtmarcaid.Text = ""
            txtmarca.Text = ""
            txtmodeloid.Text = ""
            txtmodelo.Text = ""
            txtothers.Text = ""
            txtfechar.Text = Today.Date
            ' Batch mode keeps the client so that consecutive records share it.
            If lblunique.Text <> "Equipos Por Lote" Then
                txtidcliente.Text = ""
            End If
            lblstatus.Text = ""
            txtfail.Text = ""
            txtservic.Text = ""
            lblfechent.Text = ""
            lblfechawarr.Text = ""
            lblwarranty.Text = ""
            lblwarranty.ForeColor = Color.Black

            mnuedit.Enabled = False
            tlnuworden.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Fills the client boxes from Clientes by id. When no row matches, the boxes are cleared, so a
    ''' record that points to a missing client shows blank client data. On failure it only closes
    ''' the connection.
    ''' </summary>
    Private Sub FindlocalCliente(ByVal bfind As String)
        If bfind = "" Then Exit Sub
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then Exit Sub
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select crif, cnombre, ctelefono, ccorreo FROM Clientes where clienteid ='" & SqlText(bfind) & "' "
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                txtrif.Text = ""
                txtcl.Text = ""
                txttel.Text = ""
                txtemail.Text = ""
            Else
                txtrif.Text = MyData.Rows(0).Item("crif").ToString
                txtcl.Text = MyData.Rows(0).Item("cnombre").ToString
                txttel.Text = MyData.Rows(0).Item("ctelefono").ToString
                txtemail.Text = MyData.Rows(0).Item("ccorreo").ToString
            End If
            CN_Close(CoN)
        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub
    ''' <summary>
    ''' falsep True locks the form for browsing and False unlocks it for editing. The value is
    ''' inverted after txtothers, so the picker, save and cancel buttons are enabled exactly when
    ''' txtothers is writable. Because tlsave.Enabled is the edit flag checked across the form, this
    ''' method is what enters and leaves edit mode.
    ''' </summary>
    Private Sub BloqControles(falsep As Boolean, Optional ByVal nuevosC As Integer = 0)
        txtothers.ReadOnly = falsep
        If falsep = True Then falsep = False Else falsep = True
        Button1.Enabled = falsep
        Button2.Enabled = falsep
        Button3.Enabled = falsep
        Button4.Enabled = falsep
        tlsave.Enabled = falsep
        tlcancel.Enabled = falsep
    End Sub
    ''' <summary>
    ''' Refused while the record's status is "ORDEN ABIERTA". Outside batch mode it asks for
    ''' confirmation and passes addTM False; in batch mode it skips the question and passes True. It
    ''' needs a loaded record and client, because lblidequipo and txtidcliente are converted with
    ''' CInt.
    ''' </summary>
    Private Sub NuevasOrdenesAca()

        If lblstatus.Text = "ORDEN ABIERTA" Then
            MsgBox("¡Existe una Orden Abierta Aun!" & vbCrLf & "Para Crear una Orden Nueva debe Finalizar la anterior", MsgBoxStyle.Exclamation, "Orden Abierta")
        Else
            Dim addTM As Boolean = True
            If lblunique.Text <> "Equipos Por Lote" Then
                Dim pr As Int16 = MsgBox("¿Desea Crear una Nueva Orden al Equipo o Servicio " & vbCrLf & txtserial.Text.ToUpper & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Nueva Orden")
                If pr = MsgBoxResult.No Then
                    Exit Sub
                Else
                    addTM = False
                End If
            End If
            NuevaOrden(CInt(lblidequipo.Text), CInt(txtidcliente.Text), txtcl.Text, txttel.Text, txttipo.Text.ToUpper & ", " & txtmarca.Text & ", " & txtmodelo.Text & ", " & txtothers.Text, txtserial.Text, txtrif.Text, txtemail.Text, addTM)

        End If
    End Sub
    ''' <summary>
    ''' Exit is refused while an edit is pending.
    ''' </summary>
    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        If tlsave.Enabled = True Then
            MsgBox("¡No puede salir hasta finalizar la Operación!", MsgBoxStyle.Exclamation, "Cerrar Programa")
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Opens the type picker, titled for equipment when ModoTrabajo is 0 and for work otherwise,
    ''' with names and ids sorted by name. Afterwards focus moves on to the brand button, continuing
    ''' the guided entry.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If ModoTrabajo = 0 Then
            model.Text = "Tipo de Equipo"
        Else
            model.Text = "Tipo de Trabajo"
        End If
        ' Same 0/1/2 codes as NombreCatalogo: 0 tipo, 1 marca, 2 modelo.
        model.Label3.Text = 0
        model.TipoEquipo("select tipo, tipoid  from tipos order by tipo asc;")
        model.txtsearch.Focus()
        model.ShowDialog()
        Button1.Focus()
    End Sub

    ''' <summary>
    ''' Brand picker with code 1; afterwards focus moves on to the model button.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If ModoTrabajo = 0 Then
            model.Text = "Marca de Equipo"
        Else
            model.Text = "Marca de Trabajo"
        End If
        model.Label3.Text = 1
        model.TipoEquipo("select marca, marcaid  from marcas order by marca asc;")
        model.txtsearch.Focus()
        model.ShowDialog()
        Button3.Focus()

    End Sub

    ''' <summary>
    ''' Model picker with code 2; focus then goes to txtothers, where Enter moves on to the client
    ''' button.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If ModoTrabajo = 0 Then
            model.Text = "Modelo de Equipo"
        Else
            model.Text = "Modelo de Trabajo"
        End If
        model.Label3.Text = 2
        model.TipoEquipo("select modelo, modeloid  from modelos order by modelo asc;")
        model.txtsearch.Focus()
        model.ShowDialog()
        txtothers.Focus()
    End Sub

    ''' <summary>
    ''' Applies the same edit guard as the exit menu to every way of closing; once closing is
    ''' allowed, the form is disposed.
    ''' </summary>
    Private Sub equipos_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If tlsave.Enabled = True Then
            MsgBox("¡No puede salir hasta finalizar la Operación!", MsgBoxStyle.Exclamation, "Cerrar Programa")
            e.Cancel = True
        Else
            e.Cancel = False
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' The form starts locked. ModoTrabajo 0 keeps the equipment captions; any other value renames
    ''' the fields for work and services and hides the batch menu, the verification menu and the
    ''' warranty label. The lblunique text set here is the starting state of the batch switch.
    ''' </summary>
    Private Sub equipos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BloqControles(True, 0)
        If ModoTrabajo = 0 Then
            Me.Text = "Equipos"
            lbltit1.Text = "Datos del Equipo"
            Label2.Text = "Serial Equipo"
            Label10.Text = "ID Equipo"
            lblunique.Text = "Equipo"
            Label7.Text = "Falla presentada"
            Label9.Text = "Servicio Realizado"
            Label6.Text = "Marca"
            Label4.Text = "Modelo"
        Else
            Me.Text = "Trabajos"
            lbltit1.Text = "Datos del Trabajo"
            Label2.Text = "Número Servicio"
            Label10.Text = "ID Servicio"
            CrearMultiplesToolStripMenuItem.Visible = False
            VerificarErroresDeOrdenesEnEsteEquipoToolStripMenuItem.Visible = False
            lblunique.Text = "Trabajo"
            Label11.Text = "Para crear un Nuevo Trabajo, Escriba el número asignado y pulse Enter"
            Label7.Text = "Descripción de Trabajo"
            Label9.Text = "Servicios Ofrecidos"
            Label6.Text = "Departamento"
            Label4.Text = "Características"
            lblwarranty.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' In batch mode with a client already set, the button does nothing, so all records in the
    ''' batch share that client; otherwise the client id is cleared before the clients dialog opens.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If lblunique.Text = "Equipos Por Lote" And Val(txtidcliente.Text) > 0 Then
            Exit Sub
        Else
            txtidcliente.Text = ""
            clientes.button1.Visible = True
            clientes.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the extra text field moves focus to the client button, ending the guided entry.
    ''' </summary>
    Private Sub txtothers_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtothers.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            Button4.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Refused during an edit or when no record is loaded. After confirmation it calls Seguro with
    ''' code 9 and a description, and it goes on only if HRespA is True afterwards, setting EsNuevo
    ''' to 2 and unlocking the form.
    ''' </summary>
    Private Sub EditarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditarToolStripMenuItem.Click
        If tlsave.Enabled = True Then
            MsgBox("¡Hay una Edición actual!", MsgBoxStyle.Exclamation, "Proceso No Disponible")
            Exit Sub
        End If
        If txtserial.Text = "" Then
            MsgBox("¡No hay ningun equipo para editar!", MsgBoxStyle.Exclamation, "Ningun equipo")
            Exit Sub
        End If
        Dim pr As Int16 = MsgBox("¿Desea editar este Equipo Serial (" & txtserial.Text & ")?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Editar Equipo")
        If pr = MsgBoxResult.No Then Exit Sub
        Seguro(9, "Editando Datos de Equipo serial (" & txtserial.Text & ")")
        If HRespA = False Then Exit Sub
        EsNuevo = 2
        BloqControles(False, 1)
        Button2.Focus()
    End Sub
    ''' <summary>
    ''' Fills the grid with the orders of an equipment id. The columns are 0 order number, 1 date, 2
    ''' remarks, 3 status, 4 total, 5 technician and 6 paid. The grid is cleared and slrow reset
    ''' before the query, so a failed query leaves an empty grid.
    ''' </summary>
    Public Sub FindOrdenes(ByVal bfind As String)
        If bfind = "" Then Exit Sub
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then Exit Sub
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select otempc, ofecha, ostatus, observa, otecnico, ccheck, ototal FROM ordenes where oequipoid ='" & SqlText(bfind) & "' "
        MyAdapter.SelectCommand = MyCommand
        db1.Rows.Clear()
        slrow = 0
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                LBLORDENES.Text = 0
            Else
                LBLORDENES.Text = 0
                Dim i As Integer
                For i = 0 To MyData.Rows.Count - 1
                    Dim estatus As String
                    ' Val of the status gives 0 for "Abierta" and any other number for "Cerrada",
                    ' and non-numeric text reads as 0. ccheck follows the same rule for "Sin
                    ' Pagar" and "Pagado".
                    If Val(MyData.Rows(i).Item("ostatus").ToString) = 0 Then
                        estatus = "Abierta"
                    Else
                        estatus = "Cerrada"
                    End If
                    Dim pagado As String
                    If Val(MyData.Rows(i).Item("ccheck").ToString) = 0 Then
                        pagado = "Sin Pagar"
                    Else
                        pagado = "Pagado"
                    End If

                    db1.Rows.Add(MyData.Rows(i).Item("otempc").ToString, MyData.Rows(i).Item("ofecha").ToString.ToUpper, MyData.Rows(i).Item("observa").ToString.ToUpper, estatus, MyData.Rows(i).Item("ototal").ToString, MyData.Rows(i).Item("otecnico").ToString, pagado)
                Next
                ' After a For loop completes, i is one past the last index, so it equals the row
                ' count: 3 orders run i through 0, 1 and 2 and leave it at 3.
                LBLORDENES.Text = i
                CN_Close(CoN)
                Grid_Autoscrolling(db1)
            End If

        Catch ex As Exception
            CN_Close(CoN)
        End Try
    End Sub
    ''' <summary>
    ''' Skipped when no record is loaded or during an edit. The page handler is attached only after
    ''' the user presses OK, each time to a new PrintDocument, so one print calls EtiequetS once.
    ''' </summary>
    Private Sub ImprimirEtiqueaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimirEtiqueaToolStripMenuItem.Click
        If txtserial.Text = "" Then Exit Sub
        If tlsave.Enabled = True Then
            Exit Sub
        End If

        Dim pgSettings As New System.Drawing.Printing.PageSettings
        Dim pdbox As New PrintDialog
        pdbox.UseEXDialog = True
        Dim prtDoc = New System.Drawing.Printing.PrintDocument()
        Try
            prtDoc.DefaultPageSettings = pgSettings
            pdbox.Document = prtDoc

            Dim sr As DialogResult = pdbox.ShowDialog()
            If sr = DialogResult.OK Then
                AddHandler prtDoc.PrintPage, AddressOf Me.EtiequetS
                prtDoc.Print()
            End If
        Catch ex As System.Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Draws one label page, with positions measured from the top: NombreEmpresa and RifEmpresa at
    ''' y 0 in 5-point type, the barcode of the upper-cased serial at y 11 scaled to 180 by 50, and
    ''' the serial text at y 49 (11 + 38). Setting HasMorePages to False ends the job after this
    ''' page.
    ''' </summary>
    Private Sub EtiequetS(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        Dim formato As New System.Drawing.StringFormat
        formato.FormatFlags = System.Drawing.StringFormatFlags.DirectionRightToLeft
        Dim y As Integer = 0                         ' Margen superior

        Using fntcab As New Font("ARIAL", 5, FontStyle.Regular)
            ev.Graphics.DrawString(NombreEmpresa.ToString & " - " & RifEmpresa.ToString, fntcab, Brushes.Black, 10, y)
        End Using
        y += 11

        Dim codigoBarras As New Code128_CharacterSetB
        Using imgcodigo As Image = codigoBarras.Generate(txtserial.Text.ToUpper, True)
            ev.Graphics.DrawImage(imgcodigo, 10, y, 180, 50)
        End Using
        y += 38
        Using fntserial As New Font("ARIAL", 10, FontStyle.Bold)
            ev.Graphics.DrawString(txtserial.Text.ToUpper, fntserial, Brushes.Black, 10, y)
        End Using
        formato.Dispose()

        ev.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Allowed only when SiIserial is set and no edit is pending. The value from GenSerial is put
    ''' in the search box, its apostrophes are stripped and it is searched by serial; when no record
    ''' has it, FindEquipo offers to create one.
    ''' </summary>
    Private Sub mnuasignar_Click(sender As Object, e As EventArgs) Handles mnuasignar.Click
        If SiIserial = False Then
            MsgBox("¡Función deshabilitada por configuración!", MsgBoxStyle.Exclamation, "Funciones adicionales")
            Exit Sub
        End If

        If tlsave.Enabled = True Then
            Exit Sub
        End If
        txtsearch.Text = GenSerial()
        txtsearch.Text = Replace(txtsearch.Text, "'", "")
        FindEquipo(Trim(txtsearch.Text), 0)
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Toggles batch mode. The lblunique text is the switch that other methods compare against
    ''' "Equipos Por Lote", and lotes is reset in both directions.
    ''' </summary>
    Private Sub CrearMultiplesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CrearMultiplesToolStripMenuItem.Click
        If CrearMultiplesToolStripMenuItem.CheckState = CheckState.Checked Then
            CrearMultiplesToolStripMenuItem.CheckState = CheckState.Unchecked
            lblunique.Text = "Equipo Unico"
            lotes = 0
        Else
            CrearMultiplesToolStripMenuItem.CheckState = CheckState.Checked
            lblunique.Text = "Equipos Por Lote"
            lotes = 0
        End If
    End Sub

    ''' <summary>
    ''' Reports a mismatch when the record's status says "ORDEN ABIERTA" but no grid row has
    ''' "Abierta" in column 3, either because the grid is empty or because every order is closed.
    ''' With no mismatch it exits silently.
    ''' </summary>
    Private Sub VerificarErroresDeOrdenesEnEsteEquipoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerificarErroresDeOrdenesEnEsteEquipoToolStripMenuItem.Click
        If tlsave.Enabled = True Then
            MsgBox("¡Hay una Edición actual!", MsgBoxStyle.Exclamation, "Proceso No Disponible")
            Exit Sub
        End If
        If txtserial.Text = "" Then
            MsgBox("¡No hay ningun equipo para editar!", MsgBoxStyle.Exclamation, "Ningun equipo")
            Exit Sub
        End If
        Dim errores As Integer
        If db1.RowCount = 0 And lblstatus.Text = "ORDEN ABIERTA" Then
            errores += 1
        End If
        If db1.RowCount > 0 And lblstatus.Text = "ORDEN ABIERTA" Then

            Dim i As Integer
            Dim abiertas As Integer
            For i = 0 To db1.RowCount - 1
                If db1.Item(3, i).Value = "Abierta" Then
                    abiertas += 1
                End If
            Next
            If abiertas = 0 Then
                errores += 1
            End If
        End If
        If errores = 0 Then
            Exit Sub
        End If

        Dim pr As Int16 = MsgBox("¿Desea corregir el error que indica 'Orden Abierta' cuando no es así?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Corregir Estatus del equipo")
        If pr = MsgBoxResult.No Then Exit Sub

        ' On confirmation, sets the status to ORDEN CERRADA through CrearVarios and reloads by
        ' serial so the form and grid show it; the id goes through Val, so an empty label gives 0.
        If CrearVarios("UPDATE equipos SET estatus='ORDEN CERRADA' WHERE equipoid =" & Val(lblidequipo.Text) & ";", 0) = True Then
            MsgBox("Equipo (" & txtserial.Text & ") Corregido Satisfactoriamente", MsgBoxStyle.Information, "Equipo Guardado")
            FindEquipo(txtserial.Text, 0)
        End If

    End Sub

    ''' <summary>
    ''' Opens the search form without blocking, telling it through lblllamada whether it lists
    ''' equipment or work.
    ''' </summary>
    Private Sub tlcuenta_Click(sender As Object, e As EventArgs) Handles tlcuenta.Click
        If tlsave.Enabled = True Then
            Exit Sub
        End If
        If ModoTrabajo = 0 Then
            BuscaEquipos.lblllamada.Text = "Equipos"
        Else
            BuscaEquipos.lblllamada.Text = "Trabajos"
        End If

        BuscaEquipos.Button2.Enabled = True
        BuscaEquipos.TextBox1.Focus()
        BuscaEquipos.Show()
    End Sub

    ''' <summary>
    ''' Requires a serial, type, brand and client; the model is optional. EsNuevo 1 inserts the
    ''' record, and any other value updates it by equipoid.
    ''' </summary>
    Private Sub tlsave_Click(sender As Object, e As EventArgs) Handles tlsave.Click
        If txtserial.Text = Nothing Then Exit Sub
        If txttipo.Text = "" Then
            MsgBox("¡Falta el Tipo de Equipo a crear!", MsgBoxStyle.Exclamation, "Error en campo")
            Button2.Focus()
            Exit Sub
        End If
        If txtmarca.Text = "" Then
            MsgBox("¡Falta la Marca del Equipo a crear!", MsgBoxStyle.Exclamation, "Error en campo")
            Button1.Focus()
            Exit Sub
        End If
        If txtidcliente.Text = "" Then
            MsgBox("¡Faltan los datos del Cliente!", MsgBoxStyle.Exclamation, "Error en campo")
            Button4.Focus()
            Exit Sub
        End If
        If EsNuevo = 1 Then
            ' Ids go through Val, so an empty id is stored as '0'. The status starts as 'SIN
            ' ORDENES' and the delivery, warranty and history fields start empty; apostrophes are
            ' removed from the extra text before escaping.
            If CrearVarios("INSERT INTO equipos(eserial, etipoid, emarcaid, emodeloid, eotros, eidcliente, efecha, estatus, etipo, emarca, emodelo, efechaent, efechawarranty, eulfall, eulfix, euldata) VALUES('" & SqlText(txtserial.Text) & "', '" & Val(txttipoid.Text) & "', '" & Val(txtmarcaid.Text) & "', '" & Val(txtmodeloid.Text) & "', '" & SqlText(Replace(txtothers.Text, "'", "")) & "', '" & SqlText(txtidcliente.Text) & "', '" & SqlText(txtfechar.Text) & "', 'SIN ORDENES','" & SqlText(txttipo.Text) & "', '" & SqlText(txtmarca.Text) & "', '" & SqlText(txtmodelo.Text) & "', '', '', '', '', '');", 0) = True Then
                BloqControles(True)
                ' The reload by serial fills lblidequipo with the new id, which NuevasOrdenesAca
                ' needs for its CInt conversion, so in batch mode creating the order must come
                ' after this reload.
                FindEquipo(txtserial.Text)
                ' AumentarNumbers runs only after a successful insert and only when SiIserial is
                ' set.
                If SiIserial = True Then AumentarNumbers("a"c)
                If lblunique.Text = "Equipos Por Lote" Then NuevasOrdenesAca()
            Else
                Exit Sub
            End If
        Else
            ' A blank date is replaced by today before the update.
            If txtfechar.Text = "" Then txtfechar.Text = Today.Date
            If CrearVarios("UPDATE equipos SET etipoid ='" & SqlText(txttipoid.Text) & "', emarcaid ='" & SqlText(txtmarcaid.Text) & "', emodeloid ='" & Val(txtmodeloid.Text) & "', eotros ='" & SqlText(Replace(txtothers.Text, "'", "")) & "', eidcliente ='" & SqlText(txtidcliente.Text) & "', etipo ='" & SqlText(txttipo.Text) & "', emarca ='" & SqlText(txtmarca.Text) & "', emodelo ='" & SqlText(txtmodelo.Text) & "', efecha ='" & SqlText(txtfechar.Text) & "' WHERE equipoid ='" & SqlText(lblidequipo.Text) & "' ;", 0) = True Then
                MsgBox("Equipo (" & txtserial.Text & ") Modificado Satisfactoriamente", MsgBoxStyle.Information, "Equipo Guardado")
                BloqControles(True)
                FindEquipo(txtserial.Text)
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaves edit mode, clears the form, resets EsNuevo to 0 and returns focus to the search box.
    ''' </summary>
    Private Sub tlcancel_Click(sender As Object, e As EventArgs) Handles tlcancel.Click
        txtsearch.Text = ""
        BloqControles(True)
        mi_carga(False)
        mnuedit.Enabled = True
        If txtserial.Text <> "" Then
            tlnuworden.Enabled = True
        End If
        EsNuevo = 0
        txtsearch.Focus()
    End Sub

    ''' <summary>
    ''' Enter runs a serial search after removing apostrophes and trimming spaces.
    ''' </summary>
    Private Sub txtsearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsearch.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then
            txtsearch.Text = Replace(txtsearch.Text, "'", "")
            FindEquipo(Trim(txtsearch.Text))
        End If
    End Sub
    ''' <summary>
    ''' Creating a new order is refused while an edit is pending.
    ''' </summary>
    Private Sub tlnuworden_Click(sender As Object, e As EventArgs) Handles tlnuworden.Click
        If tlsave.Enabled = True Then
            Exit Sub
        End If
        NuevasOrdenesAca()
    End Sub

    ''' <summary>
    ''' Routes through the exit menu so that its edit guard applies.
    ''' </summary>
    Private Sub tlexit_Click(sender As Object, e As EventArgs) Handles tlexit.Click
        SalirToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Puts the cursor in the search box when the form first appears.
    ''' </summary>
    Private Sub equipos_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtsearch.Focus()
    End Sub
End Class
