' Manages the database's users from a form: a list view shows each user with a permission level
' and a hidden password column, and text fields let the operator create, modify or delete a user.
' cargarUsers rebuilds the list from the usuarios table after every change. Label4 holds the name
' of the selected or edited user, and the SQL that looks up, updates or deletes a user is keyed on
' it. While cmdsave is enabled the form is in edit mode, which blocks list clicks, the menu
' actions and closing; crear1 tells cmdsave_Click whether the edit began as a new user or a
' modification.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Public Class users
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Edit mode flag read by cmdsave_Click: 10 means the edit began from mnunuevo (new user), 0
    ''' means a modification of the user named in Label4.
    ''' </summary>
    Dim crear1 As Short
    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a single-quoted SQL
    ''' literal, e.g. o'ne\l becomes o''ne\\l; Nothing is returned unchanged.
    ''' </summary>
    Private Function SqlTexto(ByVal valor As String) As String
        If valor Is Nothing Then Return valor
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function
    Private Sub users_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Label4.BackColor = MyColorDordaBex
        ' The four permission levels; FormClosing looks for "acceso total" case-insensitively, so
        ' the first entry is the one that satisfies it.
        cmbmasteR.Items.Add("Acceso total")
        cmbmasteR.Items.Add("Usuario")
        cmbmasteR.Items.Add("Tecnico")
        cmbmasteR.Items.Add("Soporte")
        cargarUsers()
        ' The edit fields are prefilled from the first row only when the list holds more than one
        ' user.
        If LVw1.Items.Count > 1 Then
            Label4.Text = LVw1.Items.Item(0).Text
            Text1.Text = LVw1.Items.Item(0).Text
            Text2.Text = LVw1.Items.Item(0).SubItems(2).Text
            cmbmasteR.Text = LVw1.Items.Item(0).SubItems(1).Text
        End If
    End Sub
    Private Sub cargarUsers()
        ' If the connection cannot be opened the list is left as it was.
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then Exit Sub
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select user, password, permisos, logsg, logsr from usuarios order by user asc;"
        MyAdapter.SelectCommand = MyCommand
        MyAdapter.Fill(MyData)
        LVw1.Items.Clear()
        LVw1.GridLines = True
        Dim A As Integer
        Dim ListaV As ListViewItem
        With LVw1
            .Items.Clear()
            .GridLines = True
            ' Columns are rebuilt on every reload, so repeated calls do not stack extra columns.
            .Columns.Clear()
            .Columns.Add("Usuarios", 250, HorizontalAlignment.Left)
            .Columns.Add("Nivel de seguridad", 200, HorizontalAlignment.Left)
            ' Width 0 hides the password while keeping it in subitem 2, where the click and delete
            ' handlers read it back into Text2.
            .Columns.Add("Password", 0, HorizontalAlignment.Left)
            .SmallImageList = IM1
            .LargeImageList = IM1
            .View = View.Details
            For A = 0 To MyData.Rows.Count - 1
                ListaV = .Items.Add(MyData.Rows(A).Item("user").ToString, 0)
                ' A freshly added item has only one subitem (its own text), so the Insert branch
                ' is the one normally taken; the Count test keeps the index order 1 = permisos, 2
                ' = password.
                If ListaV.SubItems.Count > 1 Then ListaV.SubItems(1).Text = MyData.Rows(A).Item("permisos").ToString Else ListaV.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, MyData.Rows(A).Item("permisos").ToString))
                If ListaV.SubItems.Count > 2 Then ListaV.SubItems(2).Text = MyData.Rows(A).Item("password").ToString Else ListaV.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, MyData.Rows(A).Item("password").ToString))

            Next
        End With
        CN_Close(CoN)
    End Sub
    Private Sub users_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Z As Short
        Dim hayAccesoTotal As Boolean
        ' Closing is refused while an edit is pending; the user must save or cancel first.
        If cmdsave.Enabled = True Then e.Cancel = True : Exit Sub
        If LVw1.Items.Count < 1 Then MsgBox("No existen usuarios ni permisos suficientes", MsgBoxStyle.Critical, "Debe existir al menos 2 (usuarios)") : e.Cancel = True : Exit Sub
        For Z = 0 To LVw1.Items.Count - 1
            ' One user with the "acceso total" level is enough to allow closing.
            If LCase(LVw1.Items.Item(Z).SubItems(1).Text) = "acceso total" Then hayAccesoTotal = True : Exit For
        Next
        If hayAccesoTotal = False Then MsgBox("Debe crear alguna clave de acceso total", MsgBoxStyle.Critical, "Error de Permisos") : e.Cancel = True : Exit Sub Else e.Cancel = False
    End Sub
    Private Sub LVw1_BeforeLabelEdit(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.LabelEditEventArgs) Handles LVw1.BeforeLabelEdit
        ' Label editing is always allowed to proceed.
        eventArgs.CancelEdit = False
    End Sub
    Private Sub LVw1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LVw1.Click
        ' Ignored during edit mode so a click cannot overwrite fields being typed.
        If cmdsave.Enabled = True Then Return
        If (LVw1.Items.Count) = 0 Then Return
        ' Label4 keeps the lowercased name as the key for later UPDATE and DELETE statements.
        Label4.Text = LVw1.FocusedItem.Text.ToLower
        Text1.Text = LVw1.FocusedItem.Text.ToLower
        cmbmasteR.Text = LVw1.FocusedItem.SubItems(1).Text
        Text2.Text = LVw1.FocusedItem.SubItems(2).Text
        ' Modify and delete stay disabled until a user is picked here; cmdsave_Click disables them
        ' again after a save.
        mnudmo.Enabled = True
        mnudelete.Enabled = True
    End Sub
    Public Sub mnudelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnudelete.Click
        If cmdsave.Enabled = True Then Return
        If Text1.Text = "" Then Return
        ' At least one user must remain after the deletion.
        If LVw1.Items.Count <= 1 Then MsgBox("¡No puede eliminar este usuario!" & vbNewLine & "Debe haber mas de un Usuario", MsgBoxStyle.Critical, "Eliminar Usuario") : Exit Sub
        Dim resp As String = MsgBox("¿Seguro que desea eliminar el usuario seleccionado?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Eliminar registro")
        If (resp = MsgBoxResult.No) Then Exit Sub
        ' The list is reloaded and the first user shown whether or not the delete succeeded.
        If CrearVarios("DELETE FROM usuarios WHERE user ='" & SqlTexto(Label4.Text.ToLower) & "';", 0) Then MsgBox("Usuario Eliminado Satisfactoriamente", MsgBoxStyle.Information, "Usuarios")
        cargarUsers()
        If LVw1.Items.Count > 0 Then
            Label4.Text = LCase(LVw1.Items.Item(0).Text)
            Text1.Text = LCase(LVw1.Items.Item(0).Text)
            cmbmasteR.Text = LVw1.Items.Item(0).SubItems(1).Text
            Text2.Text = LVw1.Items.Item(0).SubItems(2).Text
        End If
    End Sub
    Public Sub mnudmo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnudmo.Click
        If cmdsave.Enabled = True Then Return
        ' Modification mode: cmdsave_Click will look up the user in Label4, which still holds the
        ' name picked in the list, so a changed Text1 renames that user.
        crear1 = 0
        Text1.Enabled = True
        Text2.Enabled = True
        Text3.Enabled = True
        cmbmasteR.Enabled = True
        cmdsave.Enabled = True
        Button1.Enabled = True
        Text1.Focus()
    End Sub
    Private Sub mnuexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuexit.Click
        ' If FormClosing cancelled the close the form is still visible and is not disposed.
        Me.Close() : If Not Me.Visible Then Me.Dispose()
    End Sub
    Private Sub Text1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text1.KeyPress
        ' Enter moves focus along the chain Text1, Text2, Text3, cmbmasteR, cmdsave.
        If e.KeyChar = Chr(13) Then Text2.Focus()
    End Sub
    Private Sub Text2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text2.KeyPress
        If e.KeyChar = Chr(13) Then Text3.Focus()
    End Sub
    Private Sub Text3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text3.KeyPress
        If e.KeyChar = Chr(13) Then cmbmasteR.Focus()
    End Sub
    Private Sub cmbmasteR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbmasteR.KeyPress
        If e.KeyChar = Chr(13) Then cmdsave.Focus()
    End Sub
    Private Sub mnunuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnunuevo.Click
        If cmdsave.Enabled = True Then Return
        Text1.Enabled = True
        Text2.Enabled = True
        Text3.Enabled = True
        cmbmasteR.Enabled = True
        Text1.Text = "" : Text2.Text = ""
        Text3.Text = "" : cmbmasteR.Text = ""
        cmbmasteR.Enabled = True
        cmdsave.Enabled = True
        Button1.Enabled = True
        ' New-user mode: cmdsave_Click copies Text1 into Label4 so the existence check uses the
        ' typed name.
        crear1 = 10
        Text1.Focus()
    End Sub
    ''' <summary>
    ''' Cancels edit mode, clearing and locking the fields and reloading the list so any half-typed
    ''' values are discarded.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Text1.Enabled = False
        Text2.Enabled = False
        Text3.Enabled = False
        cmbmasteR.Enabled = False
        cmdsave.Enabled = False
        Button1.Enabled = False
        Text1.Text = "" : Text2.Text = ""
        Text3.Text = "" : cmbmasteR.Text = ""
        crear1 = 0
        cargarUsers()
    End Sub
    Private Sub cmdsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsave.Click
        ' Checks run in order and stop at the first failure, focusing the field to correct; the
        ' two password entries must match exactly.
        If Text1.Text = "" Then MsgBox("Falta el nombre del Usuario", MsgBoxStyle.Exclamation, "Datos incompletos") : Text1.Focus() : Exit Sub
        If Text2.Text = "" Then MsgBox("Falta especificar la contraseña", MsgBoxStyle.Exclamation, "Datos incompletos") : Text2.Focus() : Exit Sub
        If Text3.Text = "" Then MsgBox("Falta Repetir la contraseña", MsgBoxStyle.Exclamation, "Datos incompletos") : Text3.Focus() : Exit Sub
        If cmbmasteR.Text = "" Then MsgBox("Especifique los niveles de acceso", MsgBoxStyle.Exclamation, "Datos incompletos") : cmbmasteR.Focus() : Exit Sub
        If Text2.Text <> Text3.Text Then MsgBox("Las contraseñas no coinciden", MsgBoxStyle.Exclamation, "Datos incompletos") : Exit Sub
        If crear1 = 10 Then Label4.Text = Text1.Text
        Dim filasafectadas As Integer

        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then Exit Sub
        MyData = New DataTable
        MyCommand.Connection = CoN
        ' If the name is found the save becomes an UPDATE, otherwise an INSERT; in new-user mode
        ' typing an existing name therefore modifies that user.
        MyCommand.CommandText = "select user from usuarios WHERE user ='" & SqlTexto(Label4.Text.ToLower) & "';"
        filasafectadas = MyCommand.ExecuteNonQuery
        MyAdapter.SelectCommand = MyCommand
        MyAdapter.Fill(MyData)
        CN_Close(CoN)
        Dim Mails As New Correo
        If MyData.Rows.Count < 1 Then
            ' The password is lowercased and passed through EncriptarCadena before storage, and
            ' new users start with logsg and logsr set to 0.
            If CrearVarios("INSERT INTO usuarios(user, password, permisos, logsg, logsr) VALUES('" & SqlTexto(Text1.Text.ToLower) & "','" & SqlTexto(Mails.EncriptarCadena(Text2.Text.ToLower)) & "','" & SqlTexto(cmbmasteR.Text.ToLower) & "','0','0');", 0) Then
                MsgBox("¡Usuario Creado Satisfactoriamente!", MsgBoxStyle.Information, "Usuarios")
            Else
                MsgBox("¡No pudo ser creado el Usuario!" & vbNewLine & "Compruebe posibles errores", MsgBoxStyle.Exclamation, "Usuarios")
                ' On failure edit mode stays on so the operator can correct and retry.
                Exit Sub
            End If
        Else
            ' The WHERE uses Label4 (the old name) while SET writes Text1, so a modification can
            ' rename the user.
            If CrearVarios("UPDATE usuarios SET user ='" & SqlTexto(Text1.Text.ToLower) & "', password ='" & SqlTexto(Mails.EncriptarCadena(Text2.Text.ToLower)) & "', permisos ='" & SqlTexto(cmbmasteR.Text) & "'WHERE user ='" & SqlTexto(Label4.Text) & "' ;", 0) Then
                MsgBox("¡Usuario Modificado Satisfactoriamente!", MsgBoxStyle.Information, "Usuarios")
            Else
                MsgBox("¡No se realizo la modificación del Usuario solicitado!" & vbNewLine & "Compruebe posibles errores", MsgBoxStyle.Exclamation, "Usuarios")
                Exit Sub
            End If
        End If
        ' After a successful save the form leaves edit mode and modify/delete stay off until
        ' another user is clicked.
        Text1.Enabled = False
        Text2.Enabled = False
        Text3.Enabled = False
        Text3.Text = ""
        cmbmasteR.Enabled = False
        cmdsave.Enabled = False
        Button1.Enabled = False
        crear1 = 0
        cargarUsers()
        mnudmo.Enabled = False
        mnudelete.Enabled = False
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Goes through FormClosing, so the same edit-mode and "acceso total" checks apply.
        Me.Close()
    End Sub
End Class
