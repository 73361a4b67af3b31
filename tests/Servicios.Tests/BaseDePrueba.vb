Imports MySql.Data.MySqlClient

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program's settings at a fresh test database made from src/schema.sql (the server
''' and user that scripts/prepare-db.sh sets up) and at a scratch folder for its files.
''' </summary>
Friend Module BaseDePrueba
    Friend Const BaseNombre As String = "servicios_prueba"

    Friend Sub Preparar(Optional ByVal conCompania As String = "TALLER DE PRUEBA")
        Ser_localHost = "localhost"
        UserDordabexRoot = If(Environment.GetEnvironmentVariable("DB_USER"), "servicios")
        PassDordabexRoot = If(Environment.GetEnvironmentVariable("DB_PASS"), "servicios")
        DBGlobal = BaseNombre
        Dim carpeta As String = Path.Combine(Path.GetTempPath(), "servicios_prueba") & Path.DirectorySeparatorChar
        Directory.CreateDirectory(carpeta)
        RutaMain.Length = 0 : RutaMain.Append(carpeta)
        RutaLocal.Length = 0 : RutaLocal.Append(carpeta)
        Dim schema As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql"))
        Using con As New MySqlConnection(CadenaConexion(Ser_localHost, UserDordabexRoot, PassDordabexRoot, ""))
            con.Open()
            Using cmd As New MySqlCommand("DROP DATABASE IF EXISTS " & BaseNombre & "; CREATE DATABASE " & BaseNombre & " CHARACTER SET utf8mb4; USE " & BaseNombre & ";" & schema, con)
                cmd.ExecuteNonQuery()
            End Using
            Using cmd As New MySqlCommand("UPDATE fijos SET hempresaf=@n", con)
                cmd.Parameters.AddWithValue("@n", conCompania)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Runs an action while a timer takes each modal dialog it opens once: a dialog that the given
    ''' step takes (True) is left to it, any other is closed unanswered.
    ''' </summary>
    Friend Sub ConDialogos(ByVal accion As Action, Optional ByVal paso As Func(Of Form, Boolean) = Nothing)
        Dim vistos As New HashSet(Of Form)
        Using cierre As New Timer With {.Interval = 300, .Enabled = True}
            AddHandler cierre.Tick, Sub()
                                        For Each v As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso vistos.Add(f)).ToList()
                                            If paso Is Nothing OrElse Not paso(v) Then v.Close()
                                        Next
                                    End Sub
            accion()
        End Using
    End Sub

    ''' <summary>Runs an action as ConDialogos does and gives the titles of the dialogs it closed.</summary>
    Friend Function TitulosDeDialogos(ByVal accion As Action) As List(Of String)
        Dim titulos As New List(Of String)
        ConDialogos(accion, Function(v)
                                titulos.Add(v.Text)
                                Return False
                            End Function)
        Return titulos
    End Function

    ''' <summary>
    ''' Runs an action under a 30-day demo that starts today, begun as the activation screen begins
    ''' it for a RIF of its own; the demo file is removed afterwards.
    ''' </summary>
    Friend Sub ConDemo(ByVal accion As Action)
        Dim demos As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "USOIsbn")
        Dim antes As String() = If(Directory.Exists(demos), Directory.GetFiles(demos), New String() {})
        Try
            Assert.True(New ParamOnlyDordaBex().MakeDeCositasNew("J" & Now.Ticks))
            accion()
        Finally
            LdemoX = 0
            For Each demo As String In Directory.GetFiles(demos).Except(antes)
                File.Delete(demo)
            Next
        End Try
    End Sub

    ''' <summary>Runs one query on the test database and gives its first value.</summary>
    Friend Function Valor(ByVal sql As String) As Object
        Using con As New MySqlConnection(CadenaConexion(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal))
            con.Open()
            Using cmd As New MySqlCommand(sql, con)
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Module
