Public Class soportePriveAction
    Function YouClearPasword() As Boolean
        Return CrearVarios("UPDATE usuarios SET password=SHA2('0000',256),logsg =25, permisos ='" & StrDup(200, "1") & "' where permisos <>'soporte'", 0)
    End Function

    Function UpGradeDataBase(ByVal nxbite As Integer) As Boolean
        ' The text "17" converts to a number here; nxbite = 2 stores 15.
        Dim orak As Integer = "17" - nxbite
        Return CrearVarios("UPDATE fijos SET hdbmysqlversion =' " & orak & "' where hdecov=10", 0)
    End Function

End Class
