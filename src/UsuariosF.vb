Imports MySql.Data.MySqlClient
Partial Public Class UsuariosF
    Inherits System.Windows.Forms.Form

    'Variables que definen el tipo de acción a ejecutar sobre la base de datos
    '10 = Significa que está creando un nuevo registro o usuario
    '0 = Significa que está modificando un registro o usuario
    Private crear1 As Int16
    ''' <summary>
    ''' Fills the role combo before cargarUsers runs. cmdsave_Click, DevPermiso and
    ''' Listarprivilegios compare against these exact strings, so any change in spelling or case
    ''' here has to be made in all of them.
    ''' </summary>
    Private Sub UsuariosF_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Label4.BackColor = MyColorDordaBex
        cmbmasteR.Items.Add("Acceso total")
        cmbmasteR.Items.Add("Administrador")
        cmbmasteR.Items.Add("Auditor")
        cmbmasteR.Items.Add("Usuario")
        cmbmasteR.Items.Add("Usuario Avanzado")
        cmbmasteR.Items.Add("Soporte")
        cargarUsers()
    End Sub
    ''' <summary>
    ''' Rebuilds the user list from the usuarios table. The two zero-width columns keep each row's
    ''' password and permission string so that LVw1_Click can read them back through SubItems(2) and
    ''' SubItems(3).
    ''' </summary>
    Private Sub cargarUsers()
        'Cargar la lista de usuarios del software con sus debidos permisos
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then
            ' If ConectaLe returns False, the method leaves the list exactly as it was.
            Exit Sub
        End If
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select user, password, permisos, logsg, logsr from usuarios order by user asc;"
        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            ' Clear removes the columns as well as the items, so all four columns are added again
            ' below; without this each reload would add a duplicate set.
            LVw1.Clear()
            LVw1.Items.Clear()
            LVw1.GridLines = True
            LVw1.View = View.Details
            LVw1.Columns.Add("Usuarios", 250, HorizontalAlignment.Left)
            LVw1.Columns.Add("Privilegios", 250, HorizontalAlignment.Left)
            LVw1.Columns.Add("Pasword", 0, HorizontalAlignment.Left)
            LVw1.Columns.Add("Permisologia", 0, HorizontalAlignment.Left)
            LVw1.SmallImageList = IM1
            LVw1.LargeImageList = IM1
            Dim xi As Integer
            ' Each row becomes one item, and its sub-items follow in a fixed order: 1 is the role
            ' name, 2 is the password column and 3 is the permission string. Other handlers in
            ' this form read the sub-items by these indexes.
            For xi = 0 To (MyData.Rows.Count - 1)
                LVw1.Items.Add(MyData.Rows(xi).Item("user").ToString, 0)
                ' The numeric logsg code is turned back into the role name that the combo and
                ' FormClosing compare against.
                LVw1.Items(xi).SubItems.Add(DevPermiso(Val(MyData.Rows(xi).Item("logsg").ToString)))
                Dim nx As String
                ' A stored value that starts with "%" has that first character removed, and the
                ' rest goes through DesEncriptarCadena before it is shown. Any other value is used
                ' as stored.
                If Microsoft.VisualBasic.Left(MyData.Rows(xi).Item("password").ToString, 1) = "%" Then
                    Dim mx As New Correo
                    nx = mx.DesEncriptarCadena(MyData.Rows(xi).Item("password").ToString.Substring(1))
                Else
                    nx = MyData.Rows(xi).Item("password").ToString
                End If
                LVw1.Items(xi).SubItems.Add(nx)
                LVw1.Items(xi).SubItems.Add(MyData.Rows(xi).Item("permisos").ToString)
            Next
            ' The connection is closed both on success and in the Catch block, so a failed query
            ' does not leave CoN open.
            CN_Close(CoN)
        Catch ex As Exception
            CN_Close(CoN)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error en la base de datos")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Maps the logsg codes written by cmdsave_Click back to role names, for example 22 gives
    ''' "Usuario Avanzado". Any code outside 20 to 25 also gives "Acceso total".
    ''' </summary>
    Friend Function DevPermiso(ncodem As Integer) As String
        ' This has a side effect: in create mode it copies the typed user name into Label4 before
        ' returning the text.
        If crear1 = 10 Then
            Label4.Text = Text1.Text
        End If
        Dim answ As String = ""
        If ncodem = 25 Then
            answ = "Acceso total"
        ElseIf ncodem = 24 Then
            answ = "Administrador"
        ElseIf ncodem = 23 Then
            answ = "Auditor"
        ElseIf ncodem = 22 Then
            answ = "Usuario Avanzado"
        ElseIf ncodem = 21 Then
            answ = "Usuario"
        ElseIf ncodem = 20 Then
            answ = "Soporte"
        Else
            answ = "Acceso total"
        End If
        Return answ
    End Function

    ''' <summary>
    ''' Closing is refused without a message while a create or modify is in progress, which cmdsave
    ''' being enabled shows. It is also refused when the list is empty or when no row has the
    ''' "Acceso total" role. That role is matched case-insensitively against sub-item 1.
    ''' </summary>
    Private Sub UsuariosF_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If cmdsave.Enabled = True Then
            e.Cancel = True
            Exit Sub
        End If
        If LVw1.Items.Count < 1 Then
            MsgBox("No existen usuarios ni permisos suficientes", MsgBoxStyle.Critical, "Debe existir al menos 2 (usuarios)")
            e.Cancel = True
            Exit Sub
        End If
        Dim xi As Int16
        Dim hayAccesoTotal As Boolean
        For xi = 0 To LVw1.Items.Count - 1
            If LCase(LVw1.Items(xi).SubItems(1).Text) = "acceso total" Then
                hayAccesoTotal = True
                Exit For
            End If
        Next
        If hayAccesoTotal = False Then
            MsgBox("Debe crear alguna clave de acceso total", MsgBoxStyle.Critical, "Error de Permisos")
            e.Cancel = True
            Exit Sub
        End If
        e.Cancel = False
        MyBase.Dispose()
    End Sub

    Private Sub LVw1_BeforeLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs) Handles LVw1.BeforeLabelEdit
        eventArgs.CancelEdit = False
    End Sub

    ''' <summary>
    ''' Loads the clicked user into the edit fields. Label4 keeps the lowercased original name,
    ''' which later becomes the WHERE key in UpdateUser and the mnudelete DELETE. Clicks are ignored
    ''' while an edit is open.
    ''' </summary>
    Private Sub LVw1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LVw1.Click
        If cmdsave.Enabled = True Then Exit Sub
        If LVw1.Items.Count = 0 Then Exit Sub

        Label4.Text = LVw1.FocusedItem.Text.ToLower
        Text1.Text = LVw1.FocusedItem.Text.ToLower

        ' Setting the text from code fires SelectedIndexChanged, but that handler returns early
        ' unless the combo has focus, so the privileges are built here instead.
        cmbmasteR.Text = LVw1.FocusedItem.SubItems(1).Text

        ' The Tag keeps the original role. If the user switches roles and then back,
        ' SelectedIndexChanged can restore the stored bits rather than the defaults.
        cmbmasteR.Tag = cmbmasteR.Text
        lblpermisos.Text = cmbmasteR.Text
        ' Both password boxes get the stored column value. An untouched field therefore passes the
        ' match check in cmdsave_Click, and UpdateUser's IF keeps the stored password unchanged.
        Text2.Text = LVw1.FocusedItem.SubItems(2).Text
        Text3.Text = LVw1.FocusedItem.SubItems(2).Text

        ' The stored string is padded with zeros and cut to 25 characters. A stored "101" becomes
        ' "101" followed by 22 zeros, so CalcPrivilegios always finds a digit at positions 1 to
        ' 25.
        lblpermisos.Tag = Microsoft.VisualBasic.Left(LVw1.FocusedItem.SubItems(3).Text + "0000000000000000000000000", 25)
        Listarprivilegios(cmbmasteR.Text, lblpermisos.Tag)

        mnudmo.Enabled = True
        mnudelete.Enabled = True
        cddmo.Enabled = True
        cddelete.Enabled = True
    End Sub

    ''' <summary>
    ''' Deletes the user whose original name is in Label4, after confirmation. At least two users
    ''' must be listed, so the last one can never be removed.
    ''' </summary>
    Sub mnudelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnudelete.Click
        Dim nco As String
        If cmdsave.Enabled = True Then Exit Sub
        If Text1.Text = "" Then Exit Sub
        If LVw1.Items.Count <= 1 Then
            MsgBox("¡No puede eliminar este usuario!" + vbCrLf + _
                   "Debe haber mas de un Usuario", MsgBoxStyle.Critical, "Eliminar Usuario")
            Exit Sub
        End If
        nco = CStr(MsgBox("¿Seguro que desea eliminar el usuario seleccionado?", _
                          MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar registro"))
        ' MsgBox returns a MsgBoxResult, and both sides are compared as their string form.
        If nco = CStr(MsgBoxResult.No) Then Exit Sub

        ' The name is lowercased and escaped before it goes into the DELETE. This matches how
        ' CreateUser and UpdateUser store names.
        If CrearVarios("DELETE FROM usuarios WHERE user='" + MySqlHelper.EscapeString(Label4.Text.ToLower) + "';", 0) = True Then
            MsgBox("Usuario Eliminado Satisfactoriamente", MsgBoxStyle.Information, "Usuarios")
        End If
        cargarUsers()
        ' After the reload, the first remaining user is shown in the fields, but only when more
        ' than one user remains.
        If LVw1.Items.Count > 1 Then
            Label4.Text = LCase(LVw1.Items(0).Text)
            Text1.Text = LCase(LVw1.Items(0).Text)
            cmbmasteR.Text = LVw1.Items(0).SubItems(1).Text
            Text2.Text = LVw1.Items(0).SubItems(2).Text
        End If
    End Sub

    ''' <summary>
    ''' Enters modify mode. crear1 = 0 sends cmdsave_Click to UpdateUser. The user list is disabled
    ''' so the selection cannot change during the edit, and enabling cmdsave marks an edit as open
    ''' for the other handlers.
    ''' </summary>
    Sub mnudmo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnudmo.Click
        If cmdsave.Enabled = True Then Exit Sub
        crear1 = 0
        Text1.Enabled = True
        Text2.Enabled = True
        Text3.Enabled = True

        cmbmasteR.Enabled = True
        LVpermisos.Enabled = True
        mnunuevo.Enabled = False
        mnudmo.Enabled = False
        mnudelete.Enabled = False
        LVw1.Enabled = False
        cmnuevo.Enabled = False
        cddmo.Enabled = False
        cddelete.Enabled = False
        cmdsave.Enabled = True
        cmdcancel.Enabled = True
        Text1.Focus()
    End Sub

    Private Sub mnuexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuexit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter moves focus along the chain Text1, Text2, Text3, then the role combo, then the
    ''' toolbar.
    ''' </summary>
    Private Sub Text1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        If e.KeyChar = Chr(13) Then
            Text2.Focus()
        End If
    End Sub

    Private Sub Text2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text2.KeyPress
        If e.KeyChar = Chr(13) Then
            Text3.Focus()
        End If
    End Sub

    Private Sub Text3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text3.KeyPress
        If e.KeyChar = Chr(13) Then
            cmbmasteR.Focus()
        End If
    End Sub

    Private Sub cmbmasteR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbmasteR.KeyPress
        If e.KeyChar = Chr(13) Then
            ToolStrip1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enters create mode with empty fields. crear1 = 10 sends cmdsave_Click to CreateUser. The
    ''' empty combo text makes Listarprivilegios add no privilege rows until a role is chosen.
    ''' </summary>
    Private Sub mnunuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnunuevo.Click
        If cmdsave.Enabled = True Then Exit Sub
        Text1.Enabled = True
        Text2.Enabled = True
        Text3.Enabled = True
        cmbmasteR.Enabled = True
        LVpermisos.Enabled = True
        Text1.Text = ""
        Text2.Text = ""
        Text3.Text = ""
        cmbmasteR.Text = ""
        cmbmasteR.Enabled = True
        mnunuevo.Enabled = False
        mnudmo.Enabled = False
        mnudelete.Enabled = False
        cmnuevo.Enabled = False
        cddmo.Enabled = False
        cddelete.Enabled = False
        LVw1.Enabled = False
        cmdsave.Enabled = True
        cmdcancel.Enabled = True
        crear1 = 10
        Listarprivilegios("", "")
        Text1.Focus()
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        mnuexit.PerformClick()
    End Sub

    ''' <summary>
    ''' Returns to browse mode from either create or modify. Nothing is written. The list is
    ''' reloaded, and modify and delete stay disabled until a user is clicked again.
    ''' </summary>
    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click
        Text1.Enabled = False
        Text2.Enabled = False
        Text3.Enabled = False
        cmbmasteR.Enabled = False
        LVpermisos.Enabled = False
        mnunuevo.Enabled = True
        mnudmo.Enabled = False
        mnudelete.Enabled = False
        cmnuevo.Enabled = True
        cddmo.Enabled = False
        cddelete.Enabled = False
        cmdsave.Enabled = False
        cmdcancel.Enabled = False
        LVw1.Enabled = True
        Text1.Text = ""
        Text2.Text = ""
        Text3.Text = ""
        cmbmasteR.Text = ""
        crear1 = 0
        cargarUsers()
    End Sub

    ''' <summary>
    ''' Builds the permission string from the checkbox rows, one character per row in display order:
    ''' "1" for checked and "0" for unchecked. With five rows checked as yes, no, no, yes, no, the
    ''' result is "10010" followed by 20 zeros, always 25 characters long.
    ''' </summary>
    Public Function tablapermisos() As String
        Dim bit As Int16
        Dim i As Integer
        Dim answr As String = ""
        For i = 0 To LVpermisos.Items.Count - 1
            bit = 0
            If LVpermisos.Items(i).Checked = True Then bit = 1
            answr += CStr(bit)
        Next
        Return Microsoft.VisualBasic.Left(answr + "0000000000000000000000000", 25)
    End Function

    ''' <summary>
    ''' Checks the inputs in a fixed order and stops at the first failure: name, password, repeat,
    ''' role, then the match between the two passwords.
    ''' </summary>
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        If Text1.Text = "" Then
            MsgBox("Falta el nombre del Usuario", MsgBoxStyle.Exclamation, "Datos incompletos")
            Text1.Focus()
            Exit Sub
        ElseIf Text2.Text = "" Then
            MsgBox("Falta especificar la contraseña", MsgBoxStyle.Exclamation, "Datos incompletos")
            Text2.Focus()
            Exit Sub
        ElseIf Text3.Text = "" Then
            MsgBox("Falta Repetir la contraseña", MsgBoxStyle.Exclamation, "Datos incompletos")
            Text3.Focus()
            Exit Sub
        ElseIf cmbmasteR.Text = "" Then
            MsgBox("Especifique los niveles de acceso", MsgBoxStyle.Exclamation, "Datos incompletos")
            cmbmasteR.Focus()
            Exit Sub
        ElseIf Text2.Text <> Text3.Text Then
            MsgBox("Las contraseñas no coinciden", MsgBoxStyle.Exclamation, "Datos incompletos")
            Exit Sub
        End If
        'Selector de nivel para el usuario
        Dim logTabla As String = ""
        ' For a new user, Label4 takes the typed name, because Label4 is the key shown for the
        ' current user.
        If crear1 = 10 Then
            Label4.Text = Text1.Text
        End If
        Dim logsg As Integer = 0
        Dim logsrEmpty As Integer = 0

        ' Each role is saved as a logsg code between 20 and 25 that DevPermiso can read back.
        ' "Acceso total", and any text not in the list, stores an empty permission string with
        ' code 25. The other roles store the checkbox bits from tablapermisos.
        If cmbmasteR.Text = "Acceso total" Then
            logTabla = ""
            logsg = 25
        ElseIf cmbmasteR.Text = "Administrador" Then
            logTabla = tablapermisos()
            logsg = 24
        ElseIf cmbmasteR.Text = "Auditor" Then
            logTabla = tablapermisos()
            logsg = 23
        ElseIf cmbmasteR.Text = "Usuario Avanzado" Then
            logTabla = tablapermisos()
            logsg = 22
        ElseIf cmbmasteR.Text = "Usuario" Then
            logTabla = tablapermisos()
            logsg = 21
        ElseIf cmbmasteR.Text = "Soporte" Then
            logTabla = tablapermisos()
            logsg = 20
        Else
            logTabla = ""
            logsg = 25
        End If

        ' If the save fails, the method returns while the form is still in edit mode, so the user
        ' can correct the data and save again.
        If crear1 = 10 Then
            If CreateUser(Text1.Text, Text2.Text, logTabla, logsg, logsrEmpty) = True Then
                MsgBox("¡Usuario Creado Satisfactoriamente!", MsgBoxStyle.Information, "Usuarios")
            Else
                MsgBox("¡No pudo ser creado el Usuario!" + vbCrLf + "Compruebe posibles errores", MsgBoxStyle.Exclamation, "Usuarios")
                Exit Sub
            End If
        Else
            If UpdateUser(Label4.Text, Text1.Text, Text2.Text, logTabla, logsg, logsrEmpty) = True Then
                MsgBox("¡Usuario Modificado Satisfactoriamente!", MsgBoxStyle.Information, "Usuarios")
            Else
                MsgBox("¡No se realizo la modificación del Usuario solicitado!" + vbCrLf + "Compruebe posibles errores", MsgBoxStyle.Exclamation, "Usuarios")
                Exit Sub
            End If
        End If
        ' After a successful save the form goes back to browse mode, the same state that
        ' cmdcancel_Click sets, and the list is reloaded to show the stored values.
        Text1.Enabled = False
        Text2.Enabled = False
        Text3.Enabled = False
        Text3.Text = ""
        cmbmasteR.Enabled = False
        LVpermisos.Enabled = False
        crear1 = 0

        cargarUsers()
        LVw1.Enabled = True
        mnunuevo.Enabled = True
        mnudmo.Enabled = False
        mnudelete.Enabled = False
        cmnuevo.Enabled = True
        cddmo.Enabled = False
        cddelete.Enabled = False
        cmdsave.Enabled = False
        cmdcancel.Enabled = False
    End Sub

    Private Sub cmnuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuevo.Click
        mnunuevo.PerformClick()
    End Sub

    Private Sub cddmo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cddmo.Click
        mnudmo.PerformClick()
    End Sub

    Private Sub cddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cddelete.Click
        mnudelete.PerformClick()
    End Sub

    ''' <summary>
    ''' Only a selection made by the user, while the combo has focus, rebuilds the privileges. Going
    ''' back to the original role stored in Tag restores the saved bits. Any other role starts from
    ''' that role's defaults.
    ''' </summary>
    Private Sub cmbmasteR_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbmasteR.SelectedIndexChanged
        If cmbmasteR.Focused = False Then Exit Sub
        lblpermisos.Text = cmbmasteR.Text
        Dim tuRe As String
        If cmbmasteR.Text = cmbmasteR.Tag Then
            tuRe = lblpermisos.Tag
        Else
            tuRe = ""
        End If
        Listarprivilegios(cmbmasteR.Text, tuRe)
    End Sub

    ''' <summary>
    ''' Rebuilds the checkbox rows for the role in cmbmasteR.Text. The position of a row is its
    ''' index in the permission string, so bit 0 means "Finalizar Periodo de IVA" for Usuario but
    ''' "Ingresar o Editar Configuración" for Administrador. Reordering or inserting rows changes
    ''' what saved strings mean.
    ''' </summary>
    Private Sub Listarprivilegios(ByVal nivel As String, ByVal listprivi As String)
        Dim mg As Int32
        ' Clear removes the column as well, so it is added again below.
        LVpermisos.Clear()
        LVpermisos.Items.Clear()
        LVpermisos.GridLines = True
        LVpermisos.View = View.Details
        LVpermisos.CheckBoxes = True
        LVpermisos.Columns.Add("Privilegios", 200, HorizontalAlignment.Left)
        If cmbmasteR.Text = "Usuario" Then
            ' When no string is supplied, every row starts unchecked. Auditor and Soporte instead
            ' default to "1" followed by zeros, so their single row starts checked.
            If listprivi = "" Then listprivi = "0000000000000000000000000"
            LVpermisos.Items.Add("Finalizar Periodo de IVA")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Iniciar Periodo de IVA")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Finalizar Periodo de ISLR")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Iniciar Periodo de ISLR")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Seleccion de empresas")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
        ElseIf cmbmasteR.Text = "Usuario Avanzado" Then
            If listprivi = "" Then listprivi = "0000000000000000000000000"
            LVpermisos.Items.Add("Finalizar Periodo de IVA")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Iniciar Periodo de IVA")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Finalizar Periodo de ISLR")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Iniciar Periodo de ISLR")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Seleccion de empresas")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Eliminar retención de ISLR")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Eliminar retención de IVA")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Imprimir lista de proveedores")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
        ElseIf cmbmasteR.Text = "Acceso total" Then
            ' This single row is always checked. cmdsave_Click stores no bits for this role, so
            ' the row is never read back.
            LVpermisos.Items.Add("Todos los permisos")
            LVpermisos.Items(mg).Checked = True
        ElseIf cmbmasteR.Text = "Administrador" Then
            If listprivi = "" Then listprivi = "0000000000000000000000000"
            LVpermisos.Items.Add("Ingresar o Editar Configuración")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Ingresar a Usuarios")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Eliminar Contribuyentes")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
            LVpermisos.Items.Add("Eliminar cuentas bancarias")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
        ElseIf cmbmasteR.Text = "Auditor" Then
            If listprivi = "" Then listprivi = "1000000000000000000000000"
            LVpermisos.Items.Add("Ingresar a Todos los Modulos")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
        ElseIf cmbmasteR.Text = "Soporte" Then
            If listprivi = "" Then listprivi = "1000000000000000000000000"
            LVpermisos.Items.Add("Ingresar a Modulos de soporte|")
            LVpermisos.Items(mg).Checked = CalcPrivilegios(listprivi, mg)
            mg += 1
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when the character at zero-based position ubica is "1". For example,
    ''' "10010" padded, with ubica 3, reads the fourth character, "1". Callers in this form pass
    ''' either a 25-character string or an empty one, which Listarprivilegios replaces with zeros.
    ''' </summary>
    Public Function CalcPrivilegios(ByVal listprivi As String, ubica As Integer) As Boolean
        Dim retor As Integer = Mid(listprivi, ubica + 1, 1) 'Retorna el valor en la misma posición
        If retor = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Inserts a new row. The name is lowercased and trimmed, the password is stored as its
    ''' SHA2-256 hash computed by MySQL, and the result of CrearVarios is returned.
    ''' </summary>
    Friend Function CreateUser(ByVal nuserNamelo As String, _
            ByVal epassWord As String, _
            ByVal eTablePermisos As String, _
            ByVal logsg As Integer, _
            ByVal logsrEmpty As Integer) As Boolean

        If CrearVarios("INSERT INTO usuarios(user, password, permisos, logsg, logsr) VALUES('" + MySqlHelper.EscapeString(nuserNamelo.ToLower.Trim) + "',SHA2('" + MySqlHelper.EscapeString(epassWord) + "', 256),'" + MySqlHelper.EscapeString(eTablePermisos.Trim) + "'," + CStr(logsg) + "," + CStr(logsrEmpty) + ")", 0) = True Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Updates the row found by the original name nusermainFirst, so a rename and the other changes
    ''' are written in one statement.
    ''' </summary>
    Friend Function UpdateUser(ByVal nusermainFirst As String, _
            ByVal nuserNamelo As String, _
            ByVal epassWord As String, _
            ByVal eTablePermisos As String, _
            ByVal logsg As Integer, _
            ByVal logsrEmpty As Integer) As Boolean
        'Modificación de datos
        If CrearVarios("UPDATE usuarios SET user ='" + MySqlHelper.EscapeString(nuserNamelo.ToLower.Trim) + "',password=IF(password='" + MySqlHelper.EscapeString(epassWord) + "', password, SHA2('" + MySqlHelper.EscapeString(epassWord) + "', 256)),permisos='" + MySqlHelper.EscapeString(eTablePermisos.Trim) + "',logsg=" + CStr(logsg) + ",logsr=" + CStr(logsrEmpty) + " WHERE user='" + MySqlHelper.EscapeString(nusermainFirst) + "'", 0) = True Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
