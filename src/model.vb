' Manages one of three lookup lists, equipment types (tipos), brands (marcas) or models (modelos),
' chosen by the code 0, 1 or 2 held in Label3. The user can search, add, rename and delete entries
' in the matching MySQL table and send the chosen entry back to the equipos form. TipoEquipo is
' the single loader: every search, save and delete ends by handing it a SELECT that it runs and
' shows in LVw1. The toolbar switches between a browse state (list and search enabled) and an edit
' state (tlsave and tlcancel enabled). aCtionTo, set by tlnnew or tledit, tells salvar whether to
' INSERT or UPDATE.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Public Class model
    ''' <summary>
    ''' 0 means the next save inserts a new row and 1 means it updates the row whose id is in txtid;
    ''' it goes back to 0 after a successful save or a cancel.
    ''' </summary>
    Private aCtionTo As Integer
    ''' <summary>
    ''' Runs sel_cmd and rebuilds LVw1 as description plus ID, showing the row count in lblinform.
    ''' The query must return the column pair that matches Label3 (tipo/tipoid, marca/marcaid or
    ''' modelo/modeloid), because rows are read by those names. If the connection cannot be opened
    ''' nothing changes; if Fill throws, the error is swallowed and the list keeps its previous
    ''' contents.
    ''' </summary>
    Public Sub TipoEquipo(ByVal sel_cmd As String)
        If Not ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) Then Exit Sub
        ' MyData is replaced rather than cleared, so rows from the previous query never mix into
        ' this one.
        MyData = New DataTable()
        MyCommand.Connection = CoN
        MyCommand.CommandText = sel_cmd
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            With LVw1
                ' ListView.Clear removes the columns as well as the items, so the two columns are
                ' added again on every load.
                .Clear()
                .GridLines = True
                .Columns.Add("Descripción", 200, HorizontalAlignment.Left)
                .Columns.Add("ID", 50, HorizontalAlignment.Left)
                lblinform.Text = "Registros (" & MyData.Rows.Count & ")"

                For i As Integer = 0 To MyData.Rows.Count - 1
                    ' Label3.Text selects which column pair is read; any other value leaves the
                    ' headers and count with no rows.
                    If Label3.Text = 0 Then
                        With .Items.Add(MyData.Rows(i).Item("tipo").ToString(), 0)
                            ' An item created from text alone holds one subitem, so the Insert
                            ' branch is what normally runs; either way the id ends up in subitem
                            ' 1, which LVw1_SelectedIndexChanged reads back.
                            If .SubItems.Count > 1 Then
                                .SubItems(1).Text = MyData.Rows(i).Item("tipoid").ToString
                            Else
                                .SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, MyData.Rows(i).Item("tipoid").ToString))
                            End If
                        End With
                    ElseIf Label3.Text = 1 Then
                        With .Items.Add(MyData.Rows(i).Item("marca").ToString(), 0)
                            If .SubItems.Count > 1 Then
                                .SubItems(1).Text = MyData.Rows(i).Item("marcaid").ToString
                            Else
                                .SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, MyData.Rows(i).Item("marcaid").ToString))
                            End If
                        End With
                    ElseIf Label3.Text = 2 Then
                        With .Items.Add(MyData.Rows(i).Item("modelo").ToString(), 0)
                            If .SubItems.Count > 1 Then
                                .SubItems(1).Text = MyData.Rows(i).Item("modeloid").ToString
                            Else
                                .SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, MyData.Rows(i).Item("modeloid").ToString))
                            End If
                        End With
                    End If
                Next i
            End With
            CN_Close(CoN)
        Catch ex As Exception
            ' The shared connection is closed on failure too, so the next caller's ConectaLe
            ' starts from a closed state.
            CN_Close(CoN)
        End Try
    End Sub

    ''' <summary>
    ''' lista uses the same 0/1/2 codes as Label3. Descriptions are stored in upper case.
    ''' </summary>
    Private Function salvar(ByVal lista As Int16) As Boolean
        ' The list code picks the table and aCtionTo picks insert or update; descriptions are
        ' upper-cased and escaped before being placed in the statement.
        Dim sqlcmd As String = ""
        If lista = 0 Then
            If aCtionTo = 0 Then
                sqlcmd = "INSERT INTO tipos (tipo) VALUES('" & MySqlHelper.EscapeString(txdes.Text.ToUpper) & "');"
            Else
                ' The update is keyed on txtid, which holds the id of the row selected in LVw1
                ' when tledit started edit mode.
                sqlcmd = "UPDATE tipos SET tipo ='" & MySqlHelper.EscapeString(txdes.Text.ToUpper) & "' where tipoid ='" & MySqlHelper.EscapeString(txtid.Text) & "';"
            End If
        ElseIf lista = 1 Then
            If aCtionTo = 0 Then
                sqlcmd = "INSERT INTO marcas (marca) VALUES('" & MySqlHelper.EscapeString(txdes.Text.ToUpper) & "');"
            Else
                sqlcmd = "UPDATE marcas SET marca ='" & MySqlHelper.EscapeString(txdes.Text.ToUpper) & "' where marcaid ='" & MySqlHelper.EscapeString(txtid.Text) & "';"
            End If
        ElseIf lista = 2 Then
            If aCtionTo = 0 Then
                sqlcmd = "INSERT INTO modelos (modelo) VALUES('" & MySqlHelper.EscapeString(txdes.Text.ToUpper) & "');"
            Else
                sqlcmd = "UPDATE modelos SET modelo ='" & MySqlHelper.EscapeString(txdes.Text.ToUpper) & "' where modeloid ='" & MySqlHelper.EscapeString(txtid.Text) & "';"
            End If
        End If
        ' On success the list is reloaded with only the rows whose description equals txdes.Text
        ' as typed, not upper-cased, so the user sees the entry just saved together with its id.
        If CrearVarios(sqlcmd, 0) Then
            If lista = 0 Then
                Call TipoEquipo("select tipo, tipoid  from tipos where tipo ='" & MySqlHelper.EscapeString(txdes.Text) & "' order by tipo asc;")
            ElseIf lista = 1 Then
                Call TipoEquipo("select marca, marcaid  from marcas where marca ='" & MySqlHelper.EscapeString(txdes.Text) & "' order by marca asc;")
            ElseIf lista = 2 Then
                Call TipoEquipo("select modelo, modeloid  from modelos where modelo ='" & MySqlHelper.EscapeString(txdes.Text) & "' order by modelo asc;")
            End If
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Copies the description (upper-cased) and id into the equipos fields that match Label3, then
    ''' closes this form; if either box is empty nothing happens and the form stays open.
    ''' </summary>
    Private Sub loAgrega()
        If txdes.Text <> "" And txtid.Text <> "" Then
            If Label3.Text = 0 Then
                equipos.txttipo.Text = txdes.Text.ToUpper
                equipos.txttipoid.Text = txtid.Text
            ElseIf Label3.Text = 1 Then
                equipos.txtmarca.Text = txdes.Text.ToUpper
                equipos.txtmarcaid.Text = txtid.Text
            ElseIf Label3.Text = 2 Then
                equipos.txtmodelo.Text = txdes.Text.ToUpper
                equipos.txtmodeloid.Text = txtid.Text
            End If

            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub tlagree_Click(sender As Object, e As EventArgs) Handles tlagree.Click
        If txdes.Text = "" Then Exit Sub
        Call loAgrega()
    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub tlexit_Click(sender As Object, e As EventArgs) Handles tlexit.Click
        ' The toolbar exit reuses the menu item's handler, so both close and dispose the form the
        ' same way.
        Call SalirToolStripMenuItem.PerformClick()
    End Sub

    Private Sub txtsearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtsearch.KeyPress
        If Not txtsearch.Focused Then
            Exit Sub
        End If

        ' Enter in the search box moves focus to the results so a match can be picked with the
        ' keyboard; the list is skipped while it is disabled in edit state.
        If e.KeyChar = Chr(13) Then
            If LVw1.Enabled Then
                LVw1.Focus()
            End If
        End If
    End Sub

    Private Sub LVw1_DoubleClick(sender As Object, e As EventArgs) Handles LVw1.DoubleClick
        ' Double-click, like Enter below, confirms the selected row through loAgrega.
        Call loAgrega()
    End Sub

    Private Sub LVw1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles LVw1.KeyPress
        If e.KeyChar = Chr(13) Then
            Call loAgrega()
        End If
    End Sub

    ''' <summary>
    ''' Loads the focused row's description and id into the boxes that salvar, tledit, tlkill and
    ''' loAgrega all read.
    ''' </summary>
    Private Sub LVw1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LVw1.SelectedIndexChanged
        If LVw1.Items.Count = 0 Then
            Exit Sub
        End If

        txdes.Text = LVw1.FocusedItem.Text.ToUpper
        txtid.Text = LVw1.FocusedItem.SubItems(1).Text
        ' While tlsave is enabled the form is in edit state, so selecting does not turn edit,
        ' delete or accept back on.
        If Not tlsave.Enabled Then '(False) se isable mientras se edita
            tledit.Enabled = True
            tlkill.Enabled = True
            tlagree.Enabled = True
        End If
    End Sub

    Private Sub tlsave_Click(sender As Object, e As EventArgs) Handles tlsave.Click
        If txdes.Text = "" Then Exit Sub
        ' The list code is parsed from Label3. On success the form returns to browse state, and
        ' putting the saved text into txtsearch fires its TextChanged, which runs a prefix search
        ' on it.
        If salvar(CShort(Val(Label3.Text))) Then
            aCtionTo = 0
            LVw1.Enabled = True
            txdes.ReadOnly = True
            txtsearch.Enabled = True
            txtsearch.Text = txdes.Text
            txdes.Text = ""
            txtsearch.Focus()
            txtid.Text = ""
            tlnnew.Enabled = True '(False) se isable mientras se edita
            tlsave.Enabled = False '(False) nose puede guardar si no hay edicion
            tlcancel.Enabled = False '(False) nose puede cancelar si no hay edicion
            tledit.Enabled = False
            tlkill.Enabled = False
            tlagree.Enabled = False
        Else
            ' On failure the form stays in edit state, so the user can correct the text and save
            ' again.
            MsgBox("Imposible Almacenar", MsgBoxStyle.Exclamation, "Error al guardar")
        End If
    End Sub

    Private Sub tlnnew_Click(sender As Object, e As EventArgs) Handles tlnnew.Click
        ' Ignored while already editing. Enters insert mode with an empty, editable description
        ' and the list and search disabled.
        If tlsave.Enabled = True Then Exit Sub
        aCtionTo = 0
        tlnnew.Enabled = False
        tlsave.Enabled = True
        tlcancel.Enabled = True
        tledit.Enabled = False
        tlkill.Enabled = False
        tlagree.Enabled = False
        LVw1.Enabled = False
        ' If the search box held text, clearing it fires TextChanged and reloads the full list
        ' before the box is disabled.
        txtsearch.Text = ""
        txtsearch.Enabled = False
        txdes.ReadOnly = False
        txdes.Text = ""
        txdes.Focus()
    End Sub

    Private Sub tledit_Click(sender As Object, e As EventArgs) Handles tledit.Click
        ' Enters update mode for the row already loaded into txdes and txtid, keeping the
        ' description so it can be edited in place. The guard blocks only when the description is
        ' empty and the id is zero or non-numeric.
        If tlsave.Enabled = True Then Exit Sub
        If txdes.Text = "" And Val(txtid.Text) = 0 Then
            MsgBox("¡No hay nada seleccionado!", MsgBoxStyle.Exclamation, "Selección en blanco")
            Exit Sub
        End If
        aCtionTo = 1
        tlnnew.Enabled = False
        tlsave.Enabled = True
        tlcancel.Enabled = True
        tledit.Enabled = False
        tlkill.Enabled = False
        tlagree.Enabled = False
        LVw1.Enabled = False
        txtsearch.Text = ""
        txtsearch.Enabled = False
        txdes.ReadOnly = False
        txdes.Focus()
    End Sub

    Private Sub txtsearch_TextChanged(sender As Object, e As EventArgs) Handles txtsearch.TextChanged
        ' Each change runs a prefix search; for example, typing LA lists rows whose description
        ' starts with LA. Single quotes are stripped from the typed text before it goes into the
        ' LIKE pattern.
        Select Case Val(Label3.Text)
            Case 0 'CONSULTA PARA EL TIPO DE EQUIPO
                ' With an empty box the full list loads, and then the prefix query runs as well
                ' with an empty prefix, so the list shown is the result of that second query.
                If txtsearch.Text = "" Then Call TipoEquipo("select tipo, tipoid  from tipos order by tipo asc;")
                Call TipoEquipo("select tipo, tipoid  from tipos where tipo LIKE'" & Replace(txtsearch.Text, "'", "") & "%' order by tipo asc;")
            Case 1 'CONSULTA LA MARCA DEL EQUIPO
                If txtsearch.Text = "" Then Call TipoEquipo("select MARCA, marcaid  from marcas order by marca asc;")
                Call TipoEquipo("select marca, marcaid  from marcas where marca LIKE'" & Replace(txtsearch.Text, "'", "") & "%' order by marca asc;")
            Case 2 'CONSULTA EL MODELO DEL EQUIPO
                If txtsearch.Text = "" Then Call TipoEquipo("select modelo, modeloid  from modelos order by modelo asc;")
                Call TipoEquipo("select modelo, modeloid  from modelos where modelo LIKE'" & Replace(txtsearch.Text, "'", "") & "%' order by modelo asc;")
        End Select

    End Sub

    Private Sub txdes_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txdes.KeyPress
        ' Enter while editing moves focus to ToolStrip1 rather than leaving it in the description
        ' box.
        If e.KeyChar = Chr(13) And tlsave.Enabled = True Then
            Call ToolStrip1.Focus()
        End If
    End Sub

    Private Sub tlkill_Click(sender As Object, e As EventArgs) Handles tlkill.Click
        ' Deletes only after a Yes/No confirmation, and only if VerificarIntegridadDepart finds no
        ' equipos rows using the id.
        If txdes.Text = "" Then
            MsgBox("¡No hay nada seleccionado!", MsgBoxStyle.Exclamation, "Selección en blanco")
            Exit Sub
        End If
        Dim respuesta As Short = MsgBox("¿Desea Eliminar " & Me.Text & " (" & txdes.Text & ")?", vbQuestion + vbYesNo, "Eliminar " & Me.Text)
        If respuesta = MsgBoxResult.No Then Exit Sub

        Dim sqlcmd As String = ""
        ' Label3 codes 0, 1 and 2 map to check codes 1, 2 and 3 in VerificarIntegridadDepart.
        Dim tipoSel As Integer = CInt(Val(Label3.Text))
        If tipoSel = 0 Then
            Dim vinculados As Integer = VerificarIntegridadDepart(Val(txtid.Text), 1)
            If vinculados > 0 Then
                MsgBox("¡Existen " & vinculados & " Tipos Encontrados, No se puede Eliminar mientras aparezca vinculado a Equipo o Trabajo!", MsgBoxStyle.Exclamation, "Vinculo Existente")
                Return
            End If
            ' Val gives 0 for an empty or non-numeric id, so in that case both the link check and
            ' the delete use id 0.
            sqlcmd = "delete from tipos where tipoid ='" & Val(txtid.Text) & "';"
        ElseIf tipoSel = 1 Then
            Dim vinculados As Integer = VerificarIntegridadDepart(Val(txtid.Text), 2)
            If vinculados > 0 Then
                MsgBox("¡Existen " & vinculados & " Marcas Encontradas, No se puede Eliminar mientras aparezca vinculada a Equipo o Trabajo!", MsgBoxStyle.Exclamation, "Vinculo Existente")
                Return
            End If
            sqlcmd = "delete from marcas where marcaid ='" & Val(txtid.Text) & "';"
        ElseIf tipoSel = 2 Then
            Dim vinculados As Integer = VerificarIntegridadDepart(Val(txtid.Text), 3)
            If vinculados > 0 Then
                MsgBox("¡Existen " & vinculados & " Marcas Encontradas, No se puede Eliminar mientras aparezca vinculada a Equipo o Trabajo!", MsgBoxStyle.Exclamation, "Vinculo Existente")
                Return
            End If
            sqlcmd = "delete from modelos where modeloid ='" & Val(txtid.Text) & "';"
        End If
        ' After a successful delete the full list is reloaded and the selection is reset, with
        ' txtid set to 0 rather than empty; a failed delete shows no message.
        If CrearVarios(sqlcmd, 0) Then
            If tipoSel = 0 Then
                Call TipoEquipo("select tipo, tipoid from tipos order by tipo asc;")
            ElseIf tipoSel = 1 Then
                Call TipoEquipo("select marca, marcaid from marcas order by marca asc;")
            ElseIf tipoSel = 2 Then
                Call TipoEquipo("select modelo, modeloid from modelos order by modelo asc;")
            End If
            MsgBox("Eliminado Satisfactoriamente", MsgBoxStyle.Information, "Registro Eliminado")
            txdes.Text = ""
            txtid.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Counts equipos rows that reference id: cu 1 checks etipoid, cu 2 emarcaid, and any other
    ''' value emodeloid. It returns 0 when the connection cannot be opened or the query throws, and
    ''' tlkill treats that the same as no links.
    ''' </summary>
    Private Function VerificarIntegridadDepart(ByVal id As Int32, ByVal cu As Int16) As Int32
        If Not ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) Then Return 0
        MyData = New DataTable()
        MyCommand.Connection = CoN
        If cu = 1 Then
            MyCommand.CommandText = "select etipoid from equipos where etipoid ='" & id & "';"
        ElseIf cu = 2 Then
            MyCommand.CommandText = "select emarcaid from equipos where emarcaid ='" & id & "';"
        Else
            MyCommand.CommandText = "select emodeloid from equipos where emodeloid ='" & id & "';"
        End If
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            Dim cuantos As Int32 = MyData.Rows.Count
            ' The count is read before closing because MyData is shared and is replaced by the
            ' next query.
            CN_Close(CoN)
            Return cuantos
        Catch ex As Exception
            CN_Close(CoN)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Leaves edit state without saving, with the same reset as a successful save. The current
    ''' description moves into txtsearch, so the list is searched again by it.
    ''' </summary>
    Private Sub tlcancel_Click(sender As Object, e As EventArgs) Handles tlcancel.Click
        aCtionTo = 0
        LVw1.Enabled = True
        txdes.ReadOnly = True
        txtsearch.Enabled = True
        txtsearch.Text = txdes.Text
        txdes.Text = ""
        txtsearch.Focus()
        txtid.Text = ""
        tlnnew.Enabled = True
        tlsave.Enabled = False
        tlcancel.Enabled = False
        tledit.Enabled = False
        tlkill.Enabled = False
        tlagree.Enabled = False
    End Sub


End Class
