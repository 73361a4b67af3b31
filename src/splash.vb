''' <summary>
''' Runs the program's start-up sequence once, from the splash form's Shown event, and ends by
''' opening the main form. The steps are fixed in order: local and MySQL paths plus the start
''' configuration, the single-instance check, the database version and setup tables, local settings,
''' a local backup and an optional remote one, and the licence check. Mustradatos writes each step's
''' caption and then pauses the UI thread. A failed database check ends the process. Backup and
''' licence failures are only shown on screen.
''' </summary>
Public NotInheritable Class splash
    Const dayback1 As String = "Thursday"
    Const dayback2 As String = "Tuesday"
#Region "Form Events"
    '***********************389894*************************
    Private Sub App_Previntance()
        '****************************************************
        If NroInstancias = True Then
            ' When NroInstancias is True, the process count is skipped and any number of copies
            ' may run; only the Windows user name is recorded.
            UsuarioWin = Environment.UserName
            Exit Sub
        End If
        '----------------------------------------------
        Dim numInstances As Integer = Process.GetProcessesByName(
        Application.ProductName).Length
        '----------------------------------------------
        If numInstances > 1 Then
            ' The count includes this process, so a value of 2 or more means another copy is
            ' already running. The End statement below stops execution at once, whereas
            ' Application.Exit alone would let the caller carry on.
            MsgBox("Ya se está ejecutando una instancia de " & SoftName, MsgBoxStyle.Information + MsgBoxStyle.SystemModal, SoftName)
            Application.Exit()
            End
        End If
    End Sub

    '******************************************************
    Private Sub Mustradatos(ByVal etitulo As String, ByVal eexplica As String, ByVal tim1 As Integer)
        '******************************************************
        Me.lbltitle.Text = etitulo
        Me.lblexplica.Text = eexplica
        ' Refresh repaints the labels before Sleep blocks the UI thread; without it the new text
        ' would not appear until the pause ends.
        Me.Refresh()
        ' tim1 is in milliseconds, so each step adds a fixed delay, for example 200 for the
        ' instance and licence steps.
        Threading.Thread.Sleep(tim1)
    End Sub

    '-----------------------------------------------
    Private Sub splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '-----------------------------------------------
        Me.lblVersion.Text = "Versión: " & localVert
        Me.lblCopyright.Text = "© 2025 Sistemas DordaBex. Reservados todos los derechos"
    End Sub


    '*********************************
    Private Sub Ifail()
        '*********************************
        Dim miregis As New ParamOnlyDordaBex
        ' A True result shows the company name and "activated"; any other result switches the
        ' labels to demo mode. Start-up continues in both cases.
        If miregis.YesIniciarParamDataD3All(RifEmpresa.ToString, False) Then
            Me.lblstuck.Text = NombreEmpresa.ToString
            Me.lblfecha.Text = "¡Licencia Activada!"
            Mustradatos("Licencia Validada", "Revisado Satisfactoriamente!....", 20)
        Else
            Me.lblstuck.Text = "Licencia sin Activar"
            Me.lblfecha.Text = "¡DEMO!"
            Mustradatos("Licencia sin Validar", "Modo demostrativo!....", 20)
        End If
    End Sub
    '******************************
    Private Sub SIniciar()
        '-----------------------------------
        '------------------------------------
        RutaLocal.Length = 0
        ' RutaLocal is emptied first so that repeated calls do not append a second path.
        RutaLocal.Append(My.Application.Info.DirectoryPath)
        ' Guarantees a trailing backslash for later concatenation, so C:\App becomes C:\App\ while
        ' C:\ stays unchanged.
        If Microsoft.VisualBasic.Right(RutaLocal.ToString, 1) <> "\" Then RutaLocal.Append("\")
        '----
        Yosoy = My.Computer.Name.ToUpper

        '--------------------------
        RutaMysqlS.Length = 0
        'Aqui preguntar por la Version actualizada del Servidor
        RutaMysqlS.Append(ApropiateMysqlVersions(Replace(My.Computer.FileSystem.SpecialDirectories.ProgramFiles, " (x86)", "") & "\MySQL\"))
        '----------------------------------------------------
        If LeerInicio() = False Then
            ' The splash is hidden while ConfRut runs modally with its button labelled "Salir",
            ' then shown again once the dialog closes.
            Me.Visible = False
            ConfRut.btnexit.Text = "Salir"
            ConfRut.ShowDialog()
            Me.Visible = True
        End If
        '--------------------------
    End Sub


    '-------------------------------------
    Private Sub Splash_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        '-------------------------------------
        ' Mono raises Shown again when the splash is shown after ConfRut; the start-up runs once.
        RemoveHandler Me.Shown, AddressOf Splash_Shown
        Me.Refresh()
        '---------------------------------------
        Mustradatos("Abriendo Configuración de Punto", "Iniciando....>", 100)
        ' Configuration runs before the instance check, so a second copy can still open ConfRut
        ' before it is stopped.
        SIniciar()
        '---------------------------------------
        Mustradatos("Iniciando Verificación de Instancia", "Revisando....>", 200)
        App_Previntance()
        '
        Mustradatos("Probando Base de Datos", "Iniciando....>", 100)
        Mustradatos("Validando Base de Datos", "Conectando e Iniciando....>", 100)
        '
        If VerificarVerDB() = False Then
            ' This caption is visible only for the 100 ms pause before End terminates the process.
            Mustradatos("Cancelando Requerimiento de Servidor", "Reintentando....>", 100)
            End
        End If
        '---------------------------------------
        Mustradatos("Preparando Servidor", "Iniciando....>", 100)
        '------------
        If CargarSetupValues() = False Then
            MsgBox("¡Existe un error en la tabla principal de la base de Datos!", vbExclamation, "Verifique la versión de la base de datos")
            End
        End If
        '----------------------------------------
        Mustradatos("Cargando Configuración Local", "Iniciando Configuración....>", 100)
        CONF_LOCAL_open()
        '***********************************************
        Mustradatos("Creando Punto de Restauración Local", "En proceso!....", 100)

        ' An empty destination requests the local backup; RoutInCloud is passed for the remote
        ' one. A failure is only reported and start-up goes on.
        If MakeAccionBackup("", DBGlobal, RifEmpresa.ToString) Then
            Mustradatos("Punto Restauración Local", "Creado Satisfactoriamente!....", 10)
        Else
            Mustradatos("Punto Restauración Local fallido", "No se pudo realizar!....", 10)
        End If
        '----------------------------------------------------
        '***********************************************
        If RoutInCloud.ToString <> "" Then
            Mustradatos("Creando Punto de Restauración Remoto", "En proceso!....", 100)
            If MakeAccionBackup(RoutInCloud.ToString, DBGlobal, RifEmpresa.ToString) Then
                Mustradatos("Punto Restauración Remoto", "Creado Satisfactoriamente!....", 10)
            Else
                Mustradatos("Punto Restauración Remoto fallido", "No se pudo realizar!....", 10)
            End If
        Else
            ' An empty RoutInCloud skips the remote backup entirely and is reported as a failed
            ' restore point.
            Mustradatos("Punto Restauración Remoto fallido", "No existe ruta remota!....", 10)
        End If
        '-------------------------------------
        Mustradatos("Revisando Licenciamiento", "Chequeando....>", 200)
        ' The licence state changes only the labels; main is shown whether the licence is valid or
        ' in demo mode.
        Ifail()
        '
        Mustradatos("Revisando Conexiones de Red Activa", "Verificando Conexión ....>", 100)
        '
        main.Show()

    End Sub
#End Region

End Class
