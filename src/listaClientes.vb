Public Class listaClientes
    ' Whoever opens the list sets chkopcion.Text; Load does not change it.
    Private Sub listaClientes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BuscarClientes("")
    End Sub

    ''' <summary>
    ''' Lists the customers whose name, RIF (without dashes) or phone contain bfind; empty lists
    ''' them all.
    ''' </summary>
    Friend Sub BuscarClientes(ByVal bfind As String)
        If Not ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) Then Exit Sub
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "select clienteid, crif, cnombre, ctelefono, ccorreo FROM clientes where cnombre like @bfind or replace(crif,'-','') like replace(@bfind,'-','') or ctelefono like @bfind order by cnombre asc;"
        MyCommand.Parameters.Clear()
        MyCommand.Parameters.AddWithValue("@bfind", "%" & Trim(bfind) & "%")
        MyAdapter.SelectCommand = MyCommand
        Try
            db1.Rows.Clear()
            MyAdapter.Fill(MyData)
            For Each fila As DataRow In MyData.Rows
                db1.Rows.Add(fila("clienteid").ToString, fila("crif").ToString.ToUpper, fila("cnombre").ToString.ToUpper, fila("ctelefono").ToString, fila("ccorreo").ToString)
            Next
        Catch ex As Exception
        Finally
            CN_Close(CoN)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        BuscarClientes(TextBox1.Text)
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = Chr(13) Then BuscarClientes(TextBox1.Text)
    End Sub

    Private Sub db1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles db1.CellDoubleClick
        If e.RowIndex < 0 Or chkopcion.Checked = False Then Exit Sub
        ' FindCliente loads the customer into the Clientes window by its clienteid.
        clientes.FindCliente(db1.Item(0, e.RowIndex).Value, 0)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
