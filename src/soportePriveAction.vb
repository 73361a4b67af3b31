Public Class soportePriveAction
    Function YouClearPasword() As Boolean
        ' Resets every user whose permisos is not 'soporte': the password becomes the MySQL
        ' SHA2-256 hash of a fixed four-digit value, logsg becomes 25, and permisos becomes 200
        ' '1' characters.
        Return CrearVarios("UPDATE usuarios SET password=SHA2('0000',256),logsg =25, permisos ='" & StrDup(200, "1") & "' where permisos <>'soporte'", 0)
    End Function

    Function UpGradeDataBase(ByVal niveles As Integer) As Boolean
        ' The stored level is MyDBersion minus the requested step, so a step of 1 writes 16 and a
        ' step of 10 writes 7. Only the fijos row with hdecov = 10 changes.
        Dim nuevaVersion As Integer = MyDBersion - niveles
        Return CrearVarios("UPDATE fijos SET hdbmysqlversion =' " & nuevaVersion & "' where hdecov=10", 0)
    End Function

End Class
