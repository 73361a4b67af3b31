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
