' Holds the program's shared state as module fields and the helpers that fill and use them.
' LeerInicio parses the settings file and passes one company block to AsiggDats, which sets the
' server, database name and folders that every later helper builds on. ReinicioEmpresa checks the
' database version, loads the FIJOS row, checks folder rights and toggles the main window. Readers
' share CoN, MyCommand, MyAdapter and MyData: each opens CoN, fills a fresh MyData and closes it,
' so their calls cannot overlap. CrearVarios, ActualizarBasedeDatos and HerramientaMysql use their
' own connections or processes. Seguro and Seguridad gate actions by the role in Quien_Es and
' answer through HRespA.
Imports System.Text
Imports MySql.Data.MySqlClient
Module Modmain
    ''' <summary>
    ''' Set by AsiggDats from the TYPE setting: 2 means remote and any other value local.
    ''' ReinicioEmpresa only uses it to announce the remote server.
    ''' </summary>
    Friend ServidorRemoto As Boolean
    ''' <summary>
    ''' MakeFoldersVersion compares this with numbers. VB converts the text "2" to a number, so only
    ''' the branch for 2 runs there, creating Engines and Serv.
    ''' </summary>
    Friend Const MyOwnCode As String = "2"
    '///////////////////////////////////////////////////////////////////// VERSIONADOR
    Friend Const SoftName As String = "Sistemas DordaBex - Servicios"
    Friend Const Publicity As String = " Soluciones Profesionales en Software Administrativo Comercial y Especializado.  Visitenos en www.sistemasweb.example"
    Friend Const Nmayor As String = "1"
    Friend Const Nminor As String = "0"
    ''' <summary>
    ''' localVert repeats Nmayor, Nminor and Nmrev joined by dots. It also names the test file that
    ''' Working_StNetworks writes, "1.0.17.txt".
    ''' </summary>
    Friend Const Nmrev As String = "17"
    Friend Const Nmdate As String = "21AB25"
    Friend Const localVert As String = "1.0.17"
    ''' <summary>
    ''' VerificarVerDB compares this with hdbmysqlversion in FIJOS as numbers. A higher stored value
    ''' ends the program; a lower one runs ActualizarBasedeDatos, which then writes this value back.
    ''' A fresh database whose schema row starts below it is updated right after creation.
    ''' </summary>
    Friend Const MyDBersion As String = "17"
    '//////////////////////////////////////////////////////////////////////// VERSIONADORS
    Friend Const nUnlookey As String = "<UNLOCK_KEY>"
    Friend Const Tidentifica As String = "Empresa"
    ''' <summary>
    ''' Start of the company folder name. AsiggDats appends the PATH5 setting and a backslash, so
    ''' "1" gives "Ifold1\".
    ''' </summary>
    Friend Const TnFold As String = "Ifold"
    ''' <summary>
    ''' Default for DBGlobal until AsiggDats replaces it with DBASE followed by PATH4.
    ''' </summary>
    Friend Const TnDaBas As String = "d3services_"
    Friend Const TnExplico As String = "\Sistemas DordaBex\DordaBex Servicios\"
    ''' <summary>
    ''' Relative to RutaLocal; LeerInicio reads the company blocks from this file.
    ''' </summary>
    Friend Const Tnfileinfo As String = "Center\efLoad.ini"
    ''' <summary>
    ''' Last part of every backup file name that MakeAccionBackup writes.
    ''' </summary>
    Friend Const dataBback As String = "4.sql"
    ''' <summary>
    ''' Copy counts that CONF_LOCAL_open reads from the third and fourth lines of the station file;
    ''' a missing line gives 0.
    ''' </summary>
    Friend ncopias1, ncopias2 As Integer
    Friend UserOnline As String
    ''' <summary>
    ''' CargarSetupValues fills these from FIJOS: ModoTrabajo from hinv1, Nserial1 to Nserial3 from
    ''' hsecuencia1 to hsecuencia3, and YesIUse from hyesido. With YesIUse equal to 1, NuevaOrden
    ''' shows a placeholder instead of composing an order number.
    ''' </summary>
    Friend ModoTrabajo, Nserial1, Nserial2, Nserial3, YesIUse As Integer
    ''' <summary>
    ''' Shared texts are StringBuilders. Writers empty them with Length = 0 and then append, so the
    ''' same object keeps being read everywhere. AsiggDats makes RutaMain end with a backslash.
    ''' </summary>
    Friend RutaMain As New StringBuilder
    Friend RoutInCloud As New StringBuilder
    Friend RutaLocal As New StringBuilder
    ''' <summary>
    ''' Default before AsiggDats runs. Every Engines, Data and Ventas path is RutaMain &amp;
    ''' Empfolder &amp; the subfolder.
    ''' </summary>
    Friend Empfolder As String = TnFold & "\"
    Friend DBGlobal As String = TnDaBas
    Friend RutaBackup As New StringBuilder, RutaMysqlS As New StringBuilder
    ''' <summary>
    ''' Quien_Es holds the lower-case role name set by IngresoSafeKeyPass. Seguridad compares it
    ''' with exact texts such as "usuario", "tecnico" or "soporte", so a role not named in a code's
    ''' denied list is allowed for that code.
    ''' </summary>
    Friend Quien_Es, UsuarioDiario As String
    ''' <summary>
    ''' HRespA is the answer Seguridad leaves for the caller. NroInstancias is True when TASK is
    ''' above 0, and ReinicioEmpresa then stores the Windows user name in UsuarioWin.
    ''' </summary>
    Friend HRespA, NroInstancias As Boolean
    ''' <summary>
    ''' Station name used in the names of the station settings file and the error file, and in each
    ''' log line.
    ''' </summary>
    Friend Yosoy As String
    Friend SopDeclneNot As Boolean = False
    Friend UsuarioWin As String
    ''' <summary>
    ''' The receipt lines joined by tabs, built by LineaRecibo.
    ''' </summary>
    Friend ln1 As New StringBuilder
    ''' <summary>
    ''' CargarSetupValues fills these company texts from the FIJOS row; fantasia comes from the
    ''' settings file instead.
    ''' </summary>
    Friend Recibomodel, InformeModel, NombreEmpresa, RifEmpresa, DirEmpresa, TelEmpresa, Mone, fantasia, NPremisE As New StringBuilder
    ''' <summary>
    ''' PrepararFormatosdePaises fills these country texts. IDPAIS and MoneSimb are first set from
    ''' FIJOS, then cleared and replaced by the country data in the same CargarSetupValues run.
    ''' </summary>
    Friend IDPAIS, IVAPAIS, NombrePais, MoneSimb, ClienteSTR, LoteOrden As New StringBuilder
    ''' <summary>
    ''' Replaced by hcountry from FIJOS and passed to Dev_Data_Integrated_Countries.
    ''' </summary>
    Friend CodigoCountryMain As Integer = 862
    Friend MyColorDordaBex As Drawing.Color = Drawing.Color.DarkGray
    Friend MyCodeCountry As Short
    ''' <summary>
    ''' When True, ReinicioEmpresa hides the main buttons as its last step, after the permission
    ''' check may already have shown them.
    ''' </summary>
    Friend LoclAllSystesms As Boolean = False
    ''' <summary>
    ''' These server and user defaults are replaced by AsiggDats when the settings file supplies
    ''' them. The default password is the ClaveBase setting of the program's App.config.
    ''' </summary>
    Friend Ser_localHost As String = "localhost"
    ''' <summary>
    ''' User and password are replaced together, and only when UDBMN and PSDBM are both non-empty in
    ''' the chosen block.
    ''' </summary>
    Friend UserDordabexRoot As String = "serv3_dordabex"
    Friend PassDordabexRoot As String = Configuration.ConfigurationManager.AppSettings("ClaveBase")
    ''' <summary>
    ''' Set from hserial and hinv2 in FIJOS, each True for any non-zero value. WhitoutSafe lets the
    ''' "acceso total" role skip the password dialog in Seguro.
    ''' </summary>
    Friend SiIserial, WhitoutSafe As Boolean
    ''' <summary>
    ''' Legaliza reads these. With Ltrue True the function may run. Otherwise LdemoX 1 or 2 shows a
    ''' notice and lets it run, and any other value opens RperoMain and refuses.
    ''' </summary>
    Friend Ltrue As Boolean
    Friend LdemoX As Byte
    ''' <summary>
    ''' CoN serves every reader here on DBGlobal. CoNsus is used only by FINDClienteGisin3, for the
    ''' second database.
    ''' </summary>
    Friend CoN, CoNsus As MySqlConnection
    ''' <summary>
    ''' Readers assign a new DataTable before each fill, so a caller that kept the old reference
    ''' still sees the previous rows.
    ''' </summary>
    Friend MyData As New DataTable
    Friend MyCommand As New MySqlCommand
    Friend MyCommandsUS As New MySqlCommand
    Friend MyAdapter As New MySqlDataAdapter
    ''' <summary>
    ''' Opens CoN on the main database; an open CoN is closed first. False, with the error logged, when
    ''' the server does not answer (callers return quietly; splash ends the program).
    ''' </summary>
    Friend Function ConectaLe(ByVal servidor As String, ByVal usuario As String, ByVal clave As String, ByVal basedatos As String) As Boolean
        ' The old connection is closed before the field is replaced, so a second call never leaves
        ' the previous one open.
        CN_Close(CoN)
        Try
            CoN = New MySqlConnection(CadenaConexion(servidor, usuario, clave, basedatos))
            CoN.Open()
            Return True
        Catch ex As Exception
            ' The database name is logged as the process, so the error file shows which database
            ' failed.
            Errores_locales("ConectaLe", ex.Message, basedatos)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Opens CoNsus on the second database; a missing database is the usual case, so it fails quietly.
    ''' </summary>
    Friend Function ConectaLe3(ByVal servidor As String, ByVal usuario As String, ByVal clave As String, ByVal basedatos As String) As Boolean
        ' Same pattern as ConectaLe but for CoNsus, and errors are neither logged nor shown.
        CN_Close(CoNsus)
        Try
            CoNsus = New MySqlConnection(CadenaConexion(servidor, usuario, clave, basedatos))
            CoNsus.Open()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Every connection built here waits up to 240 seconds to open and uses utf8.
    ''' IngresoSafeKeyPass builds its own string, without the character set.
    ''' </summary>
    Friend Function CadenaConexion(ByVal servidor As String, ByVal usuario As String, ByVal clave As String, ByVal basedatos As String) As String
        Dim stringConnec As New MySqlConnectionStringBuilder With
{.Server = servidor,
.Database = basedatos, .UserID = usuario, .Password = clave,
.ConnectionTimeout = 240, .CharacterSet = "utf8"}
        Return stringConnec.ToString
    End Function
    Friend Sub CN_Close(ByVal conexion As MySqlConnection)
        Try
            ' A Nothing or already-closed connection is skipped and a failing Close is ignored.
            ' Callers may therefore close CoN more than once, as their Finally blocks do.
            If conexion IsNot Nothing AndAlso conexion.State <> ConnectionState.Closed Then conexion.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Runs one statement on the main database (or on basedatos; "" is the server alone, to create or
    ''' drop a database) over its own connection, so CoN and MyCommand keep their state. With
    ''' callar = 0 an error is shown; with 1 it is only logged.
    ''' </summary>
    Friend Function CrearVarios(ByVal sql As String, ByVal callar As Integer, Optional ByVal basedatos As String = Nothing) As Boolean
        Try
            ' A Nothing basedatos falls back to DBGlobal, read at call time. The Using blocks
            ' dispose the connection and the command even when the statement throws.
            Using con As New MySqlConnection(CadenaConexion(Ser_localHost, UserDordabexRoot, PassDordabexRoot, If(basedatos, DBGlobal)))
                con.Open()
                Using cmd As New MySqlCommand(sql, con)
                    ' CrearDBase sends several statements separated by semicolons in this one
                    ' call, and they run in order on this connection.
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Return True
        Catch ex As Exception
            ' The whole statement is logged, so the error file shows the SQL that failed.
            Errores_locales("CrearVarios", ex.Message, sql)
            If callar = 0 Then MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error en la base de datos")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Returns False only when the file is absent or can't be read. It returns True once the file
    ''' was read, even when no block has enough fields to call AsiggDats; the defaults then stay in
    ''' place.
    ''' </summary>
    Friend Function LeerInicio() As Boolean
        Dim rutapath As String = RutaLocal.ToString & Tnfileinfo
        If My.Computer.FileSystem.FileExists(rutapath) Then
            Dim sbb As New StringBuilder
            Dim buffer As String
            Dim menT As Correo
            Try
                ' Most helpers here share file number 1, so none of them may run while another
                ' holds it open. CONF_LOCAL_open asks FreeFile instead.
                FileOpen(1, rutapath, OpenMode.Input)
                Do While Not EOF(1)
                    ' Lines starting with "//" and blank lines are dropped. Each other line loses
                    ' its first character and gains "/~/", so "*NAME=Taller" becomes
                    ' "NAME=Taller/~/". The "[/EMP]" line is kept whole to close its block.
                    buffer = Trim(LineInput(1))
                    If Left(buffer, 2) = "//" Then
                    ElseIf buffer = "" Then
                    Else
                        If buffer = "[/EMP]" Then
                            sbb.Append(buffer)
                        Else
                            sbb.Append(Mid(buffer, 2) & "/~/")
                        End If
                    End If
                Loop
                Call FileClose(1)
            Catch ex As Exception
                Call FileClose(1)
                Return False
            End Try
            '/////////////////VALIDANDO OTRA INFORMACION
            Dim pull, cmp() As String
            Dim i As Integer, k As Integer = 0
            pull = Trim(sbb.ToString)
            ' Splitting on the marker leaves the text after the last "[/EMP]" as a final part,
            ' which the loop skips by stopping at UBound - 1. Two closed blocks split into three
            ' parts, and the loop visits 0 and 1.
            cmp = Split(pull, "[/EMP]")
            For i = 0 To UBound(cmp) - 1
                If Trim(cmp(i)) <> "" Then
                    Dim myconexionData() As String
                    myconexionData = Split(cmp(i), "/~/")
                    ' Only blocks with at least 15 fields are checked, and the last one whose
                    ' field 9 reads "PREF=1" is chosen. With none, k stays 0 and the first block
                    ' is used.
                    If UBound(myconexionData) > 13 Then
                        Dim mypref As Double
                        mypref = Val(Replace(myconexionData(9), "PREF=", ""))
                        If mypref = 1 Then
                            k = i
                        End If
                    End If
                End If
            Next
            menT = New Correo
            Dim rvalor As String = "/~//~/"
            ' Field 0 is never used. The others follow the line order NAME, TYPE, SERVER, DBASE,
            ' PASSDB, PATH1, PATH2, PATH3, PREF, PATH4, PATH5, PATH6, TASK, UDBMN, PSDBM, PDFRE.
            ' The two extra empty fields appended here let shorter blocks reach index 16: a
            ' 15-line block ending at UDBMN splits into 18 parts, so PSDBM and PDFRE read as "".
            Dim caracs() As String = Split(cmp(k) & rvalor, "/~/")
            If UBound(caracs) > 13 Then
                ' Replace only strips the key prefixes, so each value is taken from its position,
                ' not its key. PASSDB, UDBMN and PSDBM pass through Correo.DesEncriptarCadena;
                ' TASK and TYPE pass through Val.
                Call AsiggDats(Replace(caracs(1), "NAME=", ""),
                Replace(caracs(3), "SERVER=", ""),
                Replace(caracs(4), "DBASE=", ""),
                Replace(caracs(10), "PATH4=", ""),
                menT.DesEncriptarCadena(Replace(caracs(5), "PASSDB=", "")),
                Replace(caracs(6), "PATH1=", ""),
                Replace(caracs(11), "PATH5=", ""),
                Replace(caracs(7), "PATH2=", ""),
                Replace(caracs(8), "PATH3=", ""),
                Replace(caracs(12), "PATH6=", ""),
                Val(Replace(caracs(13), "TASK=", "")),
                Val(Replace(caracs(2), "TYPE=", "")),
                menT.DesEncriptarCadena(Replace(caracs(14), "UDBMN=", "")),
                menT.DesEncriptarCadena(Replace(caracs(15), "PSDBM=", "")),
                Replace(caracs(16), "PDFRE=", ""))
            End If
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Copies one settings block into the shared fields. The name, server, database, folder and
    ''' paths are rebuilt on each call. The database user and password change only when both are
    ''' given.
    ''' </summary>
    Private Sub AsiggDats(ByVal Nfantasi1 As String, ByVal Nserver1 As String, ByVal Ndb1 As String, ByVal Nnumdb1 As String, ByVal Npass1 As String, ByVal NrMain As String, ByVal NrmainFolerNUm As String, ByVal Nrbackup1 As String, ByVal Nrmsyql1 As String, ByVal Nrcloudd1 As String, ByVal Nmtask1 As Short, ByVal Nwhereser1 As Short, ByVal Nusermain As String, ByVal NpassMain As String, ByVal Nfreenow As String)
        fantasia.Length = 0
        fantasia.Append(Nfantasi1)
        Ser_localHost = Nserver1
        ' DBASE "d3services_" with PATH4 "1" gives DBGlobal "d3services_1".
        DBGlobal = Ndb1 & Nnumdb1
        RutaMain.Length = 0
        RutaMain.Append(NrMain)
        RutaBackup.Length = 0
        RutaBackup.Append(Nrbackup1)
        RutaMysqlS.Length = 0
        RutaMysqlS.Append(Nrmsyql1)
        RoutInCloud.Length = 0
        RoutInCloud.Append(Nrcloudd1)
        Empfolder = TnFold & NrmainFolerNUm & "\"
        NroInstancias = False
        ' Any TASK above 0 turns on per-Windows-user instances. 0, or a non-number that Val reads
        ' as 0, turns them off.
        If Nmtask1 > 0 Then
            NroInstancias = True
        End If
        If Nwhereser1 = 2 Then
            ServidorRemoto = True
        Else
            ServidorRemoto = False
        End If
        ' Trailing backslashes are added because every later path is built by plain concatenation,
        ' such as RutaMain & Empfolder & "Engines\". For example, "D:\Datos" becomes "D:\Datos\".
        If Right(RutaMain.ToString, 1) <> "\" Then
            RutaMain.Append("\")
        End If
        If Right(RutaBackup.ToString, 1) <> "\" Then
            RutaBackup.Append("\")
        End If
        If Right(RutaMysqlS.ToString, 1) <> "\" Then
            RutaMysqlS.Append("\")
        End If
        ' An empty cloud path stays empty rather than becoming a lone backslash.
        If RoutInCloud.ToString <> "" And Right(RoutInCloud.ToString, 1) <> "\" Then
            RoutInCloud.Append("\")
        End If
        If Nusermain <> "" And NpassMain <> "" Then
            UserDordabexRoot = Nusermain
            PassDordabexRoot = NpassMain
        End If
    End Sub
    ''' <summary>
    ''' The checks run in order and stop at the first failure: the main folder must exist, the
    ''' machine check and a test write to RutaLocal must pass, then a test write to RutaMain must
    ''' pass. Only the middle failure ends the program; the others return False with a message.
    ''' </summary>
    Friend Function VerificarPermisosdeRutasyRed() As Boolean
        If My.Computer.FileSystem.DirectoryExists(RutaMain.ToString) = False Then
            MsgBox("¡La Ruta principal del programa es incorrecta o No Existe!" & vbNewLine & RutaMain.ToString, MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "Ruta del programa Incorrecta")
            Return False
        End If
        '///////////////////////// Verificando privilegios de escritura en la carpeta base
        If Working_Local() = False Then
            MsgBox("¡No hay Privilegios administrativos en este Equipo!" & vbNewLine & "¡Debe ejecutar este programa como Administrador!", MsgBoxStyle.OkOnly)
            End
            Return False
        Else
            ' Working_StNetworks creates and deletes a file in the shared folder, proving write
            ' and delete rights, not just existence.
            If Working_StNetworks(RutaMain.ToString) = False Then
                MsgBox("¡No tiene permisos de Lectura y Escritura en la Ruta Principal Especificada!" & vbNewLine & "¡Verifique los permisos de Archivos Compartidos en el Servidor¡", MsgBoxStyle.Exclamation, "Permiso denegado de Escritura")
                Return False
            End If
            Return True
        End If
    End Function
    ''' <summary>
    ''' Compares the stored schema version in the first FIJOS row with MyDBersion. Stored "16"
    ''' against MyDBersion "17" closes CoN and calls ActualizarBasedeDatos("16"). Stored "17"
    ''' returns True, and stored "18" ends the program. Returns False when CoN cannot open or the
    ''' query fails.
    ''' </summary>
    Public Function VerificarVerDB() As Boolean
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then
            Return False
        End If
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "Select hdbmysqlversion FROM FIJOS;"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                MsgBox("No se encuentra la Base de Datos", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "No existe Base de datos")
                Return False
            End If
            If Val(Trim(MyData.Rows(0).Item("hdbmysqlversion").ToString)) > Val(MyDBersion) Then
                CN_Close(CoN)
                MsgBox("¡Debe tener una Versión Superior del Programa a " & Nmayor & "." & Nminor & "." & Nmrev & "!", MsgBoxStyle.Exclamation, "Incompatibilidad de Base de Datos")
                End
                Return False
            ElseIf Val(Trim(MyData.Rows(0).Item("hdbmysqlversion").ToString)) < Val(MyDBersion) Then
                CN_Close(CoN)
                ' CoN is closed first because ActualizarBasedeDatos works over its own
                ' connections. The update's result becomes this function's result.
                If ActualizarBasedeDatos(Trim(MyData.Rows(0).Item("hdbmysqlversion").ToString)) Then
                    Return True
                Else
                    Return False
                End If
            End If
            CN_Close(CoN)
            Return True
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        Finally
            ' Runs after every Return above; the extra close does nothing on a closed connection.
            CN_Close(CoN)
        End Try
    End Function
    ''' <summary>
    ''' Loads the first FIJOS row into the company, country and counter fields and the main window's
    ''' title, then fills the dependent formats. Returns False when the connection, the query or a
    ''' column read fails; fields already copied keep their new values.
    ''' </summary>
    Public Function CargarSetupValues() As Boolean
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then
            Return False
        End If
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.CommandText = "Select * FROM FIJOS;"
        Try
            MyAdapter.SelectCommand = MyCommand
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                MsgBox("No se encuentra la Base de Datos", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal, "No existe Base de datos")
                Return False
            End If
            NombreEmpresa.Length = 0 : NombreEmpresa.Append(MyData.Rows(0).Item("hempresaf").ToString.ToUpper)
            RifEmpresa.Length = 0
            ' A RIF stored with a leading "%" is kept encrypted: the marker is removed and the
            ' rest is decrypted with Correo. Any other value is used as it is.
            If Left(MyData.Rows(0).Item("hregistro").ToString, 1) = "%" Then
                Dim D3XDA8 As New Correo
                RifEmpresa.Append(D3XDA8.DesEncriptarCadena(MyData.Rows(0).Item("hregistro").ToString.Remove(0, 1)))
            Else
                RifEmpresa.Append(MyData.Rows(0).Item("hregistro").ToString)
            End If
            DirEmpresa.Length = 0 : DirEmpresa.Append(MyData.Rows(0).Item("hdireccion").ToString)
            TelEmpresa.Length = 0 : TelEmpresa.Append(MyData.Rows(0).Item("htelefono").ToString)
            ' The company label shows at most 50 characters followed by "... ".
            main.Text = "Ver. " & localVert
            main.lblempresa.Text = Left(NombreEmpresa.ToString, 50) & "... "
            IDPAIS.Length = 0 : IDPAIS.Append(MyData.Rows(0).Item("hidpais").ToString)
            ' Val reads an empty or non-numeric value as 0.
            CodigoCountryMain = Val(MyData.Rows(0).Item("hcountry").ToString)
            MoneSimb.Length = 0 : MoneSimb.Append(MyData.Rows(0).Item("hmonsim").ToString)
            Mone.Length = 0 : Mone.Append(MyData.Rows(0).Item("hfmone1").ToString)
            ModoTrabajo = Val(MyData.Rows(0).Item("hinv1").ToString)
            SiIserial = If(Val(MyData.Rows(0).Item("hserial").ToString) = 0, False, True)
            WhitoutSafe = If(Val(MyData.Rows(0).Item("hinv2").ToString) = 0, False, True)
            YesIUse = Val(MyData.Rows(0).Item("hyesido").ToString)
            Nserial1 = Val(MyData.Rows(0).Item("hsecuencia1").ToString)
            Nserial2 = Val(MyData.Rows(0).Item("hsecuencia2").ToString)
            Nserial3 = Val(MyData.Rows(0).Item("hsecuencia3").ToString)
            ' The connection is closed before the follow-up steps, which read files and country
            ' data rather than the database.
            CN_Close(CoN)
            '///////////////////ALIMENTAR FORMATOS CON VARIABLES DEPENDEINTES
            PrepararFormatosdePaises()
            LineaRecibo()
            CONF_LOCAL_open()
            Return True
        Catch ex As Exception
            CN_Close(CoN)
            Return False
        Finally
            CN_Close(CoN)
        End Try
    End Function
    ''' <summary>
    ''' Fills ln1 from the receipt-lines file, first writing default lines when the file does not
    ''' exist. Any read error leaves ln1 as it was.
    ''' </summary>
    Private Sub LineaRecibo()
        Dim rutapath As String = RutaMain.ToString & Empfolder & "Engines\" & "_ilines.mdb"
        ' Nine slots: a file of more than nine lines throws on the tenth, and the Catch leaves ln1
        ' unchanged. Only the first eight lines are joined.
        Dim ln() = New String(8) {}
        If My.Computer.FileSystem.FileExists(rutapath) = False Then
            CONdicioneS("ESPECIFIQUE LAS CONIDICIONES DE RECEPCION (LINEA 1)", "ESPECIFIQUE LAS CONIDICIONES DE RECEPCION (LINEA 2)", "ESPECIFIQUE LAS CONIDICIONES DE RECEPCION (LINEA 3)", "HTTP://www.sistemasweb.example", "", "", "")
        End If
        Dim i As Integer
        Try
            Dim DDS As New mantenido
            FileOpen(1, rutapath, OpenMode.Input)
            Do While Not EOF(1)
                ' Each line is decrypted with mantenido and then loses its first character, the
                ' "Ü" that CONdicioneS puts in front before encrypting.
                ln(i) = Mid(DDS.DesEncriptarCadena(LineInput(1)), 2)
                i += 1
            Loop
            ln1.Length = 0
            ' CONdicioneS writes seven lines, so ln(7) is Nothing and joins as an empty text. The
            ' result has eight tab-separated parts, the last one empty.
            ln1.Append(ln(0) & vbTab & ln(1) & vbTab & ln(2) & vbTab & ln(3) & vbTab & ln(4) & vbTab & ln(5) & vbTab & ln(6) & vbTab & ln(7))
        Catch ex As Exception
            FileClose(1)
            Exit Sub
        Finally
            FileClose(1)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the station's print settings from Yosoy &amp; "_con.ini": the receipt model, the
    ''' report model and two copy counts, each line without its first character. An absent or
    ''' unreadable file leaves all four fields as they were, since they are cleared only after the
    ''' reading loop.
    ''' </summary>
    Friend Sub CONF_LOCAL_open()
        Dim rutapath As String = RutaMain.ToString & Empfolder & "Engines\" & Yosoy & "_con.ini"
        Dim ln() = New String(30) {}
        ' FreeFile gives an unused number, so this read does not depend on file number 1 being
        ' free.
        Dim NumLine As Short = FreeFile()
        Dim i As Integer
        Try
            FileOpen(NumLine, rutapath, OpenMode.Input)
            Do While Not EOF(NumLine)
                ln(i) = Mid(LineInput(NumLine), 2)
                i += 1
            Loop
            Recibomodel.Length = 0
            ' An empty or missing first line falls back to "Tipo I Media Carta", and an empty or
            ' missing second line to "Informe II Carta".
            If ln(0) <> "" Then
                Recibomodel.Append(ln(0))
            Else
                Recibomodel.Append("Tipo I Media Carta")
            End If
            InformeModel.Length = 0
            If ln(1) <> "" Then
                InformeModel.Append(ln(1))
            Else
                InformeModel.Append("Informe II Carta")
            End If
            ncopias1 = Val(ln(2))
            ncopias2 = Val(ln(3))
            i = 0
            Call FileClose(NumLine)
        Catch ex As Exception
            Call FileClose(NumLine)
        End Try
    End Sub
    Friend Function Seguro(ByVal CodEA As Short, ByVal edescribe As String) As Boolean
        ' With WhitoutSafe on, the "acceso total" role skips the password dialog. Every other case
        ' passes the code in pasword.Tag and the text in lblpasw.Tag. HRespA is cleared first, so a
        ' cancelled dialog leaves it False.
        HRespA = False
        If WhitoutSafe = True And Quien_Es = "acceso total" Then
            Seguridad(CodEA, edescribe)
        Else
            pasword.Tag = CodEA
            pasword.lblpasw.Tag = edescribe
            ' The action runs once the dialog has closed, so a check made inside the window it opens
            ' gets a new dialog of its own.
            If pasword.ShowDialog() = DialogResult.OK Then
                pasword.Dispose()
                Seguridad(CodEA, edescribe)
            End If
        End If
    End Function
    ''' <summary>
    ''' Runs the action for CodEA, or grants it through HRespA, after checking Quien_Es against the
    ''' roles that code denies. Codes 1 to 3, 5 and 14 open their own dialogs, 13 drops DBGlobal,
    ''' and the others only set HRespA for the caller. A denial, or a No to the deletion question of
    ''' code 13, exits before the log line. Every other path is logged, including an unknown code,
    ''' which logs an empty action name.
    ''' </summary>
    Friend Function Seguridad(ByVal CodEA As Short, ByVal edescribe As String) As Boolean
        Dim LOGss As String = ""
        ' Cleared first, so every denial and every code that opens a dialog leaves HRespA False.
        HRespA = False
        If CodEA = 1 Then
            LOGss = "Configuración"
            If (Quien_Es = "usuario" Or Quien_Es = "tecnico") Then
                MsgBox("Acceso denegado a Usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                setup.ShowDialog()
            End If
        ElseIf CodEA = 2 Then
            LOGss = "Configurar Usuarios"
            If (Quien_Es = "usuario" Or Quien_Es = "tecnico") Then
                MsgBox("Acceso denegado a Usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                UsuariosF.ShowDialog()
            End If
        ElseIf CodEA = 3 Then
            LOGss = "Datos del servidor"
            If (Quien_Es = "usuario" Or Quien_Es = "tecnico") Then
                MsgBox("Acceso denegado a Usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                ConfRut.ShowDialog()
            End If
        ElseIf CodEA = 4 Then
            LOGss = "Realizar Servicio"
            If (Quien_Es = "usuario" Or Quien_Es = "soporte") Then
                MsgBox("Acceso denegado a Usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                HRespA = True
            End If
        ElseIf CodEA = 5 Then
            LOGss = "Tecnicos"
            If (Quien_Es = "usuario" Or Quien_Es = "soporte") Then
                MsgBox("Acceso denegado a Usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                Tecnicos.lbltotal1.Text = UsuarioDiario
                Tecnicos.ShowDialog()
            End If
        ElseIf CodEA = 6 Then
            LOGss = "Editar Orden"
            If (Quien_Es = "usuario" Or Quien_Es = "tecnico" Or Quien_Es = "soporte") Then
                MsgBox("Acceso denegado a Usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                HRespA = True
            End If
        ElseIf CodEA = 7 Then
            LOGss = "Entregar equipo"
            ' Code 7 has no role check, so every role is granted.
            HRespA = True
        ElseIf CodEA = 8 Then
            LOGss = "Restaurar copia de seguridad"
            If Quien_Es = "usuario" Or Quien_Es = "tecnico" Then
                MsgBox("Acceso denegado a Usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                HRespA = True
            End If
        ElseIf CodEA = 9 Then
            LOGss = "Editar Equipo"
            If (Quien_Es = "usuario" Or Quien_Es = "tecnico") Then
                MsgBox("Acceso denegado a Usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                HRespA = True
            End If
        ElseIf CodEA = 10 Then
            LOGss = "Pagar Orden"
            If (Quien_Es = "usuario" Or Quien_Es = "tecnico" Or Quien_Es = "soporte") Then
                MsgBox("Acceso denegado a Usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                HRespA = True
            End If
        ElseIf CodEA = 11 Then
            LOGss = "Soporte de Producto"
            If (Quien_Es = "usuario" Or Quien_Es = "tecnico") Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                HRespA = True
            End If
        ElseIf CodEA = 12 Then
            LOGss = "Eliminar activación Actual"
            ' Unlike the other codes, 12 also denies "acceso total". Roles outside this list, such
            ' as "soporte" or "administrador", are granted.
            If (Quien_Es = "tecnico" Or Quien_Es = "usuario" Or Quien_Es = "acceso total") Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                HRespA = True
            End If
        ElseIf CodEA = 13 Then
            LOGss = "Eliminar Base de Datos"
            ' Codes 13 and 14 deny every role named here, so only roles outside this list, such as
            ' "soporte" or "acceso total", reach them.
            If (Quien_Es = "usuario avanzado" Or Quien_Es = "tecnico" Or Quien_Es = "usuario" Or Quien_Es = "auditor" Or Quien_Es = "administrador") Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                ' Answering No exits before logging, so a declined deletion leaves no log line.
                Dim respuesta As Short = MsgBox("¡Quedará un registro almacenado de esta operación!" & vbNewLine & "¿Desea continuar con la eliminación?", vbInformation + vbYesNo, "Eliminar Base de Datos")
                If respuesta = MsgBoxResult.No Then
                    Exit Function
                Else
                    avanced.Timer1.Enabled = True
                    ' CrearVarios runs with callar 0, so a failed drop shows the server's message
                    ' and no success message.
                    If Dkill_dBase(DBGlobal) Then
                        MsgBox("Base de Datos Eliminada Satisfactoriamente", vbSystemModal + vbInformation, "MySql DB")
                    End If
                End If
            End If
        ElseIf CodEA = 14 Then
            If (Quien_Es = "usuario avanzado" Or Quien_Es = "tecnico" Or Quien_Es = "usuario" Or Quien_Es = "auditor" Or Quien_Es = "administrador") Then
                MsgBox("Acceso denegado a este usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                LOGss = "Funciones avanzadas de Base de Datos"
                ' The log line below is written whether the answer is Yes or No.
                Dim respuesta As Short = MsgBox("¿Esta seguro que desea ingresar a esta función?", vbYesNo + vbQuestion, "Avanzado de Base de Datos")
                If respuesta = MsgBoxResult.Yes Then
                    avanced.ShowDialog()
                End If
            End If
        ElseIf CodEA = 15 Then
            LOGss = "Exportar Listados de Consulta"
            If (Quien_Es = "usuario" Or Quien_Es = "soporte") Then
                MsgBox("Acceso denegado a Usuario", vbInformation, "Usuario no Autorizado")
                Exit Function
            Else
                HRespA = True
            End If
        End If
        ' One log file per month: with a "dd/MM/yyyy" short date, Mid from the fourth character
        ' keeps "MM/yyyy", and removing "/" gives "eLogMMyyyy.log". Each line holds the date, the
        ' time, UserOnline, UsuarioDiario, Yosoy, and the action with its description in
        ' parentheses, separated by tabs.
        Call RepoRtarXCosa(RutaMain.ToString & Empfolder & "Engines\" & "eLog" & Replace(Mid(Trim(Today.Date), 4), "/", "") & ".log", Trim(Today.Date) & vbTab & TimeOfDay & vbTab & UserOnline & vbTab & UsuarioDiario & vbTab & Yosoy & vbTab & LOGss & "(" & edescribe & ")" & vbTab & vbTab)
    End Function
    Public Sub RepoRtarXCosa(ByVal ArchivoName As String, ByVal XCosaTosave As String)
        ' In VB an empty string equals Nothing, so both skip the write.
        If ArchivoName = Nothing Then Exit Sub
        Try
            ' Append mode creates the file when absent. Errors are swallowed, so a log line can be
            ' lost without notice.
            FileOpen(1, ArchivoName, OpenMode.Append)
            PrintLine(1, XCosaTosave)
            FileClose(1)
        Catch ex As Exception
            FileClose(1)
        End Try
    End Sub
    '//////////////////////// CREAR NUEVA ORDEN
    Friend Sub NuevaOrden(ByVal iDEquipo As Integer, ByVal iDCliente As Integer, ByVal clientee As String, ByVal clientetele As String, ByVal equipop As String, ByVal elserial As String, ByVal rifcliente As String, ByVal emailcliente As String, ByVal ilote As Boolean)
        If YesIUse = 1 Then
            ordenes.lblorden.Text = "Usar Numero Secuencial"
        Else
            ' The order number is the client id, then today's short date without "/", then the
            ' first seven characters of the time without ":". With client 25 and the time text
            ' "15:05:09", Left keeps "15:05:0", so the last part is "15050" and seconds count only
            ' by tens.
            ordenes.lblorden.Text = iDCliente & Replace(Trim(Today.Date), "/", "") & Replace(Left(TimeOfDay, 7), ":", "")
        End If
        ordenes.lblfecha.Text = Trim(Today.Date)
        ordenes.lbledquipo.Text = iDEquipo
        ordenes.lblidcliente.Text = iDCliente
        ordenes.lblclienten.Text = clientee.ToUpper
        ordenes.lblclientcedula.Text = rifcliente.ToUpper
        ordenes.lblequipop.Text = equipop
        ordenes.LBLCLemail.Text = emailcliente.ToLower
        ordenes.lbltelefono.Text = clientetele
        ordenes.lblserial.Text = elserial.ToUpper
        ordenes.Label16.Text = "NUEVA"
        ' For a batch, LoteOrden is the client id, a dot, and today's date with "-" instead of
        ' "/". For a single order it is emptied, so a previous batch id does not carry over.
        If ilote = True Then
            ordenes.Text = "Ordenes Por Lote"
            LoteOrden.Length = 0
            LoteOrden.Append(iDCliente & "." & Replace(Trim(Today.Date), "/", "-"))
        Else
            ordenes.Text = "Orden"
            LoteOrden.Length = 0
        End If
        ordenes.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sets the captions of the 25 check boxes on ordenes from the template file. Unlike
    ''' LineaRecibo, this removes the first character from each raw line before decryption. A file
    ''' longer than 31 lines throws, and the Catch leaves every caption as it was.
    ''' </summary>
    Public Sub Orden_iload()
        Dim rutapath As String = RutaMain.ToString & Empfolder & "Engines\" & "_1osplant.mdb"
        Dim ln() = New String(30) {}
        Dim i As Integer
        Try
            FileOpen(1, rutapath, OpenMode.Input)
            Do While Not EOF(1)
                ln(i) = Mid(LineInput(1), 2)
                i += 1
            Loop
            Dim mttos As New mantenido
            ordenes.CheckBox1.Text = mttos.DesEncriptarCadena(ln(0))
            ordenes.CheckBox2.Text = mttos.DesEncriptarCadena(ln(1))
            ordenes.CheckBox3.Text = mttos.DesEncriptarCadena(ln(2))
            ordenes.CheckBox4.Text = mttos.DesEncriptarCadena(ln(3))
            ordenes.CheckBox5.Text = mttos.DesEncriptarCadena(ln(4))
            ordenes.CheckBox6.Text = mttos.DesEncriptarCadena(ln(5))
            ordenes.CheckBox7.Text = mttos.DesEncriptarCadena(ln(6))
            ordenes.CheckBox8.Text = mttos.DesEncriptarCadena(ln(7))
            ordenes.CheckBox9.Text = mttos.DesEncriptarCadena(ln(8))
            ordenes.CheckBox10.Text = mttos.DesEncriptarCadena(ln(9))
            ordenes.CheckBox11.Text = mttos.DesEncriptarCadena(ln(10))
            ordenes.CheckBox12.Text = mttos.DesEncriptarCadena(ln(11))
            ordenes.CheckBox13.Text = mttos.DesEncriptarCadena(ln(12))
            ordenes.CheckBox14.Text = mttos.DesEncriptarCadena(ln(13))
            ordenes.CheckBox15.Text = mttos.DesEncriptarCadena(ln(14))
            ordenes.CheckBox16.Text = mttos.DesEncriptarCadena(ln(15))
            ordenes.CheckBox17.Text = mttos.DesEncriptarCadena(ln(16))
            ordenes.CheckBox18.Text = mttos.DesEncriptarCadena(ln(17))
            ordenes.CheckBox19.Text = mttos.DesEncriptarCadena(ln(18))
            ordenes.CheckBox20.Text = mttos.DesEncriptarCadena(ln(19))
            ordenes.CheckBox21.Text = mttos.DesEncriptarCadena(ln(20))
            ordenes.CheckBox22.Text = mttos.DesEncriptarCadena(ln(21))
            ordenes.CheckBox23.Text = mttos.DesEncriptarCadena(ln(22))
            ordenes.CheckBox24.Text = mttos.DesEncriptarCadena(ln(23))
            ordenes.CheckBox25.Text = mttos.DesEncriptarCadena(ln(24))
        Catch ex As Exception
            FileClose(1)
            Exit Sub
        Finally
            FileClose(1)
        End Try
    End Sub
    Friend Function CheckMail(ByVal OB As Object) As Boolean
        Dim tboxName As TextBox
        tboxName = OB
        If tboxName.Text.Length < 7 Then
            MsgBox("¡El correo Electrónico es Obligatorio!", MsgBoxStyle.Exclamation, "Datos Incompletos")
            tboxName.Focus()
            Return False
        End If
        If InStr(tboxName.Text, "@") = 0 Then
            MsgBox("¡El correo Electrónico escrito esta Incorrecto!", MsgBoxStyle.Exclamation, "Datos Incompletos")
            tboxName.Focus()
            Return False
        End If
        ' Several addresses are expected to be separated by ";", so a comma is refused.
        If InStr(tboxName.Text, ",") > 0 Then
            MsgBox("¡El caracter "","" No esta permitido, para separar utilice "";""!", MsgBoxStyle.Exclamation, "Caracter No Valido")
            tboxName.Focus()
            Return False
        End If
        ' The address is stored in lower case only after all checks pass.
        tboxName.Text = tboxName.Text.ToLower
        Return True
    End Function
    ''' <summary>
    ''' Loads the first matching order into the ordenes form; etipo 0 searches otempc and 1 searches
    ''' oequipoid. Returns False on empty input, a failed connection, no row or any error. The value
    ''' goes in as a parameter, not into the SQL text.
    ''' </summary>
    Friend Function FindLocalOrden(ByVal bfind As String, ByVal etipo As Short) As Boolean
        If bfind = "" Then Return False
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then Return False
        MyData = New DataTable
        MyCommand.Connection = CoN
        MyCommand.Parameters.Clear()
        MyCommand.Parameters.AddWithValue("@bfind", bfind)
        If etipo = 0 Then
            MyCommand.CommandText = "select otempc, oequipoid, oclienteid, ofecha, ofalla, ostatus, orealizado, ofechar, observa, otecnicoid, otecnico, o1, o2, o3, o4, o5, o6, o7, o8, o9, o10, o11, o12, o13, o14, o15, o16, o17, o18, o19, o20, o21, o22, o23, o24, o25, ot1, ot2, ot3, ot4, ot5, ccheck, ototal, fechac, ogarantia FROM ordenes where otempc = @bfind "
        ElseIf etipo = 1 Then
            MyCommand.CommandText = "select otempc, oequipoid, oclienteid, ofecha, ofalla, ostatus, orealizado, ofechar, observa, otecnicoid, otecnico, o1, o2, o3, o4, o5, o6, o7, o8, o9, o10, o11, o12, o13, o14, o15, o16, o17, o18, o19, o20, o21, o22, o23, o24, o25, ot1, ot2, ot3, ot4, ot5, ccheck, ototal, fechac, ogarantia FROM ordenes where oequipoid = @bfind "
        End If
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                Return False
            End If
            ordenes.lblorden.Text = MyData.Rows(0).Item("otempc").ToString.ToUpper
            ordenes.lblfecha.Text = MyData.Rows(0).Item("ofecha").ToString.ToUpper
            ordenes.lbledquipo.Text = MyData.Rows(0).Item("oequipoid").ToString.ToUpper
            ordenes.lblidcliente.Text = MyData.Rows(0).Item("oclienteid").ToString.ToUpper
            ordenes.TextBox6.Text = MyData.Rows(0).Item("ofalla").ToString.ToUpper
            ordenes.textbox7.Text = MyData.Rows(0).Item("orealizado").ToString.ToUpper
            ordenes.aqui_OpenaArchivoRTF(bfind)

            ordenes.Label7.Text = MyData.Rows(0).Item("ofechar").ToString.ToUpper
            ordenes.Label12.Text = MyData.Rows(0).Item("otecnico").ToString.ToUpper
            ordenes.Label16.Text = MyData.Rows(0).Item("observa").ToString.ToUpper
            ordenes.lblgarantia.Text = MyData.Rows(0).Item("ogarantia").ToString.ToUpper
            ' Val of "0", "1" or "2" maps to Unchecked, Checked or Indeterminate.
            ordenes.CheckBox1.CheckState = Val(MyData.Rows(0).Item("o1").ToString)
            ordenes.CheckBox2.CheckState = Val(MyData.Rows(0).Item("o2").ToString)
            ordenes.CheckBox3.CheckState = Val(MyData.Rows(0).Item("o3").ToString)
            ordenes.CheckBox4.CheckState = Val(MyData.Rows(0).Item("o4").ToString)
            ordenes.CheckBox5.CheckState = Val(MyData.Rows(0).Item("o5").ToString)
            ordenes.CheckBox6.CheckState = Val(MyData.Rows(0).Item("o6").ToString)
            ordenes.CheckBox7.CheckState = Val(MyData.Rows(0).Item("o7").ToString)
            ordenes.CheckBox8.CheckState = Val(MyData.Rows(0).Item("o8").ToString)
            ordenes.CheckBox9.CheckState = Val(MyData.Rows(0).Item("o9").ToString)
            ordenes.CheckBox10.CheckState = Val(MyData.Rows(0).Item("o10").ToString)
            ordenes.CheckBox11.CheckState = Val(MyData.Rows(0).Item("o11").ToString)
            ordenes.CheckBox12.CheckState = Val(MyData.Rows(0).Item("o12").ToString)
            ordenes.CheckBox13.CheckState = Val(MyData.Rows(0).Item("o13").ToString)
            ordenes.CheckBox14.CheckState = Val(MyData.Rows(0).Item("o14").ToString)
            ordenes.CheckBox15.CheckState = Val(MyData.Rows(0).Item("o15").ToString)
            ordenes.CheckBox16.CheckState = Val(MyData.Rows(0).Item("o16").ToString)
            ordenes.CheckBox17.CheckState = Val(MyData.Rows(0).Item("o17").ToString)
            ordenes.CheckBox18.CheckState = Val(MyData.Rows(0).Item("o18").ToString)
            ordenes.CheckBox19.CheckState = Val(MyData.Rows(0).Item("o19").ToString)
            ordenes.CheckBox20.CheckState = Val(MyData.Rows(0).Item("o20").ToString)
            ordenes.CheckBox21.CheckState = Val(MyData.Rows(0).Item("o21").ToString)
            ordenes.CheckBox22.CheckState = Val(MyData.Rows(0).Item("o22").ToString)
            ordenes.CheckBox23.CheckState = Val(MyData.Rows(0).Item("o23").ToString)
            ordenes.CheckBox24.CheckState = Val(MyData.Rows(0).Item("o24").ToString)
            ordenes.CheckBox25.CheckState = Val(MyData.Rows(0).Item("o25").ToString)
            ordenes.TextBox1.Text = MyData.Rows(0).Item("ot1").ToString.ToUpper
            ordenes.TextBox2.Text = MyData.Rows(0).Item("ot2").ToString.ToUpper
            ordenes.TextBox3.Text = MyData.Rows(0).Item("ot3").ToString.ToUpper
            ordenes.TextBox4.Text = MyData.Rows(0).Item("ot4").ToString.ToUpper
            ordenes.TextBox5.Text = MyData.Rows(0).Item("ot5").ToString.ToUpper
            ordenes.lbltotal.Text = MyData.Rows(0).Item("ototal").ToString
            ordenes.lblfechacierre.Text = MyData.Rows(0).Item("fechac").ToString
            ordenes.chkclosed.CheckState = Val(MyData.Rows(0).Item("ostatus").ToString)
            ordenes.chkpagado.CheckState = Val(MyData.Rows(0).Item("ccheck").ToString)
            ' The rows are already in MyData, so closing here does not affect the reads below.
            CN_Close(CoN)
            ' ostatus 0 reads "Abierta" and anything else "Cerrada"; ccheck 0 reads "Sin Pagar"
            ' and anything else "Pagado".
            If Val(MyData.Rows(0).Item("ostatus").ToString) = 0 Then
                ordenes.lblestatus.Text = "Abierta"
            Else
                ordenes.lblestatus.Text = "Cerrada"
            End If
            If Val(MyData.Rows(0).Item("ccheck").ToString) = 0 Then
                ordenes.lblpago.Text = "Sin Pagar"
            Else
                ordenes.lblpago.Text = "Pagado"
            End If
            Return True
        Catch ex As Exception
            Call CN_Close(CoN)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Fits the image inside ancho by alto keeping its proportions, centres it on white and writes
    ''' a JPEG. For 800 by 600 into 200 by 200, the wider branch gives a height of 200*600/800 = 150
    ''' and a top offset of 100 - 75 = 25. A square image takes the Else branch and fills the
    ''' height.
    ''' </summary>
    Friend Function CambiarImagePr(ByVal IMGNAME As String, ByVal ancho As Integer, ByVal alto As Integer, ByVal UBICACIONsAVED As String) As Boolean
        ' vbNullString compares equal to both Nothing and "" here.
        If IMGNAME = vbNullString Or UBICACIONsAVED = vbNullString Then
            Return False
        End If
        Dim OriginalBMP As Bitmap
        Dim imagenOrigen As Image
        imagenOrigen = System.Drawing.Image.FromFile(IMGNAME) 'Cargar la imagen
        'Variables para el tamaño de la imagen de destino 
        'Crear imagen (bitmap) desde la imagen
        OriginalBMP = New Bitmap(imagenOrigen)
        ' The source is copied into a Bitmap and disposed at once, because Image.FromFile keeps
        ' its file locked until disposal. The output can then overwrite the same path.
        imagenOrigen.Dispose()
        'Crear nuevo bitmap con el tamaño especificado
        Dim Thumbnail As New Bitmap(ancho, alto)
        'Dibujar la imagen original en el thumbnail
        Dim g As Graphics = Graphics.FromImage(Thumbnail)
        Try
            'Variables
            Dim new_Width As Integer
            Dim new_Height As Integer
            Dim new_X As Integer
            Dim new_Y As Integer
            'Buscamos si el ancho o el alto es mas grande
            If OriginalBMP.Width > OriginalBMP.Height Then
                'Si el ancho es mas grande, entonces lo que hacemos
                'es dejar el ancho final y el alto será proporcional
                new_Height = (ancho * OriginalBMP.Height) / OriginalBMP.Width
                new_Width = ancho
                new_Y = (alto / 2) - (new_Height / 2)
                new_X = 0
            Else
                'Si el alto es mas grande, entonces lo que hacemos
                'es dejar el alto final y el ancho será proporcional
                new_Width = (alto * OriginalBMP.Width) / OriginalBMP.Height
                new_Height = alto
                new_X = (ancho / 2) - (new_Width / 2)
                new_Y = 0
            End If
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
            g.Clear(Color.White)
            ' The source rectangle is the whole image, scaled into the target rectangle computed
            ' above.
            g.DrawImage(OriginalBMP, New Rectangle(new_X, new_Y, new_Width, new_Height), New Rectangle(0, 0, OriginalBMP.Width, OriginalBMP.Height), GraphicsUnit.Pixel)
            ' The output is always JPEG, whatever extension UBICACIONsAVED has.
            ' Written through a managed stream: Mono's drawing library does not map "\" in paths.
            Using archivo As New IO.FileStream(UBICACIONsAVED, IO.FileMode.Create)
                Thumbnail.Save(archivo, Imaging.ImageFormat.Jpeg)
            End Using
            OriginalBMP.Dispose()
            g.Dispose()
            Thumbnail.Dispose()
            Return True
        Catch ex As Exception
            OriginalBMP.Dispose()
            g.Dispose()
            Thumbnail.Dispose()
            MsgBox(ex.Message)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Writes one error report under RutaMain &amp; "Errores\", named after the station and the day
    ''' without zero padding, so day 5 of month 3 gives "5-3-" before the year. Output mode replaces
    ''' the file, so only the last error of that day on that station remains. If the folder is
    ''' absent, the write fails silently.
    ''' </summary>
    Friend Sub Errores_locales(ByVal numeroe As String, ByVal errormsg As String, ByVal otrosE As String)
        Dim avisop As String = RutaMain.ToString & "Errores\" & "Error " & Yosoy & "." & Today.Day & "-" & Today.Month & "-" & Today.Year & ".txt"
        Try
            FileSystem.FileOpen(1, avisop, OpenMode.Output)
            PrintLine(1, "Informe de error " & Today.Date & ", Ocurrido a las: " & TimeOfDay)
            PrintLine(1, "Error N: " & numeroe & ",  Tipo de Error: " & errormsg)
            PrintLine(1, "En el proceso:" & otrosE)
            PrintLine(1, "Equipo: " & Yosoy & ",  Usuario: " & UserOnline)
            PrintLine(1, "Ruta genereal: " & RutaMain.ToString)
            PrintLine(1, "Ruta Local: " & RutaLocal.ToString)
            Call FileClose(1)
        Catch ex As Exception
            Call FileClose(1)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Deletes this marker file in Engines when present; any error is ignored.
    ''' </summary>
    Friend Sub MaHello()
        Try
            If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Engines\" & "isoS0118.tmp") Then
                My.Computer.FileSystem.DeleteFile(RutaMain.ToString & Empfolder & "Engines\" & "isoS0118.tmp")
            End If
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub
    Public Function GenSerial() As String
        If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then Return ""
        MyData = New DataTable
        MyCommand.Connection = CoN
        ' Only the first FIJOS row is read; an empty table gives "".
        MyCommand.CommandText = "select hprefijo, hsecuencia FROM FIJOS;"
        MyAdapter.SelectCommand = MyCommand
        Try
            MyAdapter.Fill(MyData)
            If MyData.Rows.Count = 0 Then
                CN_Close(CoN)
                Return ""
            End If
            Dim idFijo As Integer = Val(MyData.Rows(0).Item("hsecuencia").ToString)
            CN_Close(CoN)
            ' This only previews the next number, stored sequence plus 1 (prefix "OS" with 41
            ' gives "OS42"). AumentarNumbers("a") is what stores it. A failed connection returns
            ' an empty text.
            Return MyData.Rows(0).Item("hprefijo").ToString & idFijo + 1
        Catch ex As Exception
            Call CN_Close(CoN)
            Return ""
        Finally
            Call CN_Close(CoN)
        End Try
    End Function
    ''' <summary>
    ''' "a" to "d" select hsecuencia, hsecuencia1, hsecuencia2 and hsecuencia3. The update and the
    ''' read back run as one batch on one connection, and LAST_INSERT_ID(expr) returns the value
    ''' this connection stored, so two stations never get the same number. Every failure yields 0.
    ''' </summary>
    Public Function AumentarNumbers(iSec As Char) As Integer
        Dim smycode, myfids1 As String
        smycode = Nothing : myfids1 = Nothing
        If iSec = "a" Then
            smycode = "hsecuencia = LAST_INSERT_ID(hsecuencia + 1)"
            myfids1 = "hsecuencia"
        ElseIf iSec = "b" Then
            smycode = "hsecuencia1 = LAST_INSERT_ID(hsecuencia1 + 1)"
            myfids1 = "hsecuencia1"
        ElseIf iSec = "c" Then
            smycode = "hsecuencia2 = LAST_INSERT_ID(hsecuencia2 + 1)"
            myfids1 = "hsecuencia2"
        ElseIf iSec = "d" Then
            smycode = "hsecuencia3 = LAST_INSERT_ID(hsecuencia3 + 1)"
            myfids1 = "hsecuencia3"
        End If
        If smycode <> Nothing Then
            '//////////////////// AQUI SELECCIONO DE NUEVO EL VALOR
            If ConectaLe(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal) = False Then Return 0
            MyData = New DataTable
            MyCommand.Connection = CoN
            ' For "b" with a stored 41, the batch is "UPDATE fijos SET hsecuencia1 =
            ' LAST_INSERT_ID(hsecuencia1 + 1) ; select LAST_INSERT_ID() as hsecuencia1 ;", which
            ' returns 42. The UPDATE has no WHERE, so every fijos row is advanced.
            MyCommand.CommandText = "UPDATE fijos SET " & smycode & " ; select LAST_INSERT_ID() as " & myfids1 & " ;"
            MyAdapter.SelectCommand = MyCommand
            Dim Numerador As Integer
            Try
                ' The UPDATE yields no result set. The adapter fills MyData from the SELECT, whose
                ' column is named after the counter.
                MyAdapter.Fill(MyData)
                Numerador = Val(MyData.Rows(0).Item(myfids1).ToString)
                CN_Close(CoN)
                Return Numerador
            Catch ex As Exception
                Numerador = 0
                Call CN_Close(CoN)
                ' Unlike the other readers, this one shows a failure to the user as well as
                ' returning 0.
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error en la base de datos")
                Return Numerador
            End Try
        End If
    End Function
    ''' <summary>
    ''' The machine check of CovOlcTxc22.VworkinitENK must pass first; then a test file is written
    ''' to RutaLocal and removed.
    ''' </summary>
    Friend Function Working_Local() As Boolean
        Dim xTest As New CovOlcTxc22.VworkinitENK
        If xTest.CheckRutaWrite <> False Then
            'chequear carpeta en la red
            If Working_StNetworks(RutaLocal.ToString) = False Then
                Return False
            End If
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Proves write and delete rights by writing a file named mdruta &amp; localVert &amp; ".txt",
    ''' such as "D:\Datos\1.0.17.txt", and then deleting it, so mdruta must end with a separator. A
    ''' failure to write or delete returns False.
    ''' </summary>
    Friend Function Working_StNetworks(ByVal mdruta As String) As Boolean
        Try
            Dim RutadeER As String = mdruta & localVert & ".txt"
            FileSystem.FileOpen(1, RutadeER, OpenMode.Output)
            PrintLine(1, NombreEmpresa.ToString & " " & Today.Date & "  " & mdruta & " " & localVert)
            FileClose(1)
            If My.Computer.FileSystem.FileExists(RutadeER) Then
                Try
                    My.Computer.FileSystem.DeleteFile(RutadeER)
                    Return True
                Catch ex As Exception
                    Return False
                End Try
            End If
        Catch ex As Exception
            FileClose(1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Moves the current cell to the first cell of the last row, so the grid scrolls to the end.
    ''' Setting CurrentCell selects that cell, so the selection is cleared again afterwards. An
    ''' empty grid is left alone, and an object that is not a DataGridView is ignored.
    ''' </summary>
    Friend Sub Grid_Autoscrolling(ByVal dataPull As Object)
        Try
            Dim spb As DataGridView = dataPull
            If spb.RowCount = 0 Then Exit Sub
            spb.ClearSelection()
            spb.CurrentCell = spb.Rows(spb.Rows.Count - 1).Cells(0)
            spb.ClearSelection()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Appends afech1 and descri1, tab-separated, to a per-month file in Engines: Mid(afech1, 4, 7)
    ''' of a "dd/MM/yyyy" date is "MM/yyyy", giving "MMyyyy.pte". For AHist_tecnico to load the
    ''' line, descri1 needs six tab-separated fields, with the technician as the fifth.
    ''' </summary>
    Friend Sub Hist_PagoTecnico(ByVal afech1 As String, ByVal descri1 As String)
        Try
            ' Opened in shared mode, so other processes may open the file while this one writes.
            FileOpen(1, RutaMain.ToString & Empfolder & "Engines\" & Replace(Mid(afech1, 4, 7), "/", "") & ".pte", OpenMode.Append, OpenAccess.ReadWrite, OpenShare.Shared)
            PrintLine(1, afech1 & vbTab & descri1)
        Catch ex As Exception
            FileClose(1)
            Exit Sub
        Finally
            FileClose(1)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the month file, named as in Hist_PagoTecnico, into Pagados.db1 with seven columns per
    ''' line. The grid is cleared only after the file opens, so a missing month leaves the previous
    ''' rows shown.
    ''' </summary>
    Friend Sub AHist_tecnico(ByVal afech1 As String, ByVal tecnico As String)
        '/////////////////// ACUMULADAS POR TECNICOS EN LA TABLA ORDENES
        Try
            FileOpen(1, RutaMain.ToString & Empfolder & "Engines\" & Replace(Mid(afech1, 4, 7), "/", "") & ".pte", OpenMode.Input, OpenAccess.Read)
            Pagados.db1.Rows.Clear()
            Do While Not EOF(1)
                Dim caracs() As String
                caracs = Split(LineInput(1), vbTab)
                ' An empty tecnico loads every line; otherwise only lines whose sixth field matches. A
                ' line with fewer than seven fields stops the read, keeping rows already added.
                If tecnico = "" Then
                    Pagados.db1.Rows.Add(caracs(0), caracs(1), caracs(2), caracs(3), caracs(4), caracs(5), caracs(6))
                Else
                    If caracs(5) = tecnico Then
                        Pagados.db1.Rows.Add(caracs(0), caracs(1), caracs(2), caracs(3), caracs(4), caracs(5), caracs(6))
                    End If
                End If
            Loop
            FileClose(1)
        Catch ex As Exception
            FileClose(1)
        Finally
            FileClose(1)
        End Try

    End Sub
    ''' <summary>
    ''' Writes the grid as tab-separated text: company name, RIF, two empty lines, the title, two
    ''' more, the header row, one line per grid row, then FinalLine. Each row ends with a tab, and
    ''' Output mode replaces nfile. Returns False on any error, with the file closed.
    ''' </summary>
    Friend Function ExportarReporteS(ByVal grilla As Object, ByVal titulos As String, ByVal nfile As String, ByVal FinalLine As String) As Boolean
        '/////////////////////////////////////////////////Grilla 
        Dim yosubgrilla1 As DataGridView = grilla
        Try
            Dim rowsData As New StringBuilder
            Dim lncnt, colcnt As Integer
            FileOpen(1, nfile, OpenMode.Output)
            PrintLine(1, NombreEmpresa.ToString)
            PrintLine(1, RifEmpresa.ToString)
            PrintLine(1, vbNewLine)
            PrintLine(1, titulos)
            PrintLine(1, vbNewLine)
            rowsData.Length = 0
            For colcnt = 0 To yosubgrilla1.Columns.Count - 1
                rowsData.Append(yosubgrilla1.Columns(colcnt).HeaderText & vbTab)
            Next
            PrintLine(1, rowsData.ToString)
            colcnt = 0
            For lncnt = 0 To yosubgrilla1.Rows.Count - 1
                rowsData.Length = 0
                For colcnt = 0 To yosubgrilla1.Columns.Count - 1
                    rowsData.Append(yosubgrilla1.Item(colcnt, lncnt).Value & vbTab)
                Next
                PrintLine(1, rowsData.ToString)
            Next
            PrintLine(1, FinalLine)
            Call FileClose(1)
            Return True
        Catch ex As Exception
            Call FileClose(1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Copies a client found in the second database into the local clientes table. bfind is
    ''' trimmed, upper-cased and stripped of dots and dashes, so "v-12.345.678" becomes "V12345678".
    ''' It is compared with crif after the same characters are removed in SQL, or with cid when
    ''' searching by id. No row, or an error, gives False.
    ''' </summary>
    Friend Function FINDClienteGisin3(ByVal bfind As String, ByVal porRif As Boolean) As Boolean
        If bfind = "" Then Return False
        bfind = Replace(Trim(bfind.ToUpper), ".", "")
        bfind = Replace(bfind, "-", "")
        ' The login for the second database comes from the UsuarioClientes and ClaveClientes
        ' settings, not from the settings file.
        If ConectaLe3(Ser_localHost, Configuration.ConfigurationManager.AppSettings("UsuarioClientes"), Configuration.ConfigurationManager.AppSettings("ClaveClientes"), "DORDABEX_DBASE") = False Then
            Return False
        End If
        MyData = New DataTable
        MyCommandsUS.Connection = CoNsus
        MyCommandsUS.Parameters.Clear()
        MyCommandsUS.Parameters.AddWithValue("@bfind", bfind)
        If porRif = True Then
            MyCommandsUS.CommandText = "select cid, crif, cnombre, cdireccion, ctelefono, ccorreo  from clientes where replace(replace(crif,'-',''),'.','') = @bfind;"
        Else
            MyCommandsUS.CommandText = "select cid, crif, cnombre, ctelefono, ccorreo from clientes where cid = @bfind;"
        End If
        MyAdapter.SelectCommand = MyCommandsUS
        Try
            MyAdapter.Fill(MyData)
            ' A Return inside the Try still runs the Finally, so CoNsus is closed after the insert
            ' too.
            If MyData.Rows.Count > 0 Then
                ' Values are escaped with MySqlHelper.EscapeString because the statement is built
                ' as text. cotros, cobservaciones and cfechainicio get empty texts, and False
                ' joins as the word False, which MySQL reads as 0. With callar 1 a failure is only
                ' logged, and the insert's result is returned.
                Return CrearVarios("INSERT INTO clientes(crif, cnombre, cotros, ctelefono, ccorreo, cobservaciones, cfechainicio, ccheck) VALUES('" & MySqlHelper.EscapeString(Replace(Trim(MyData.Rows(0).Item("crif").ToString.ToUpper), " ", "")) & "', '" & MySqlHelper.EscapeString(MyData.Rows(0).Item("cnombre").ToString.ToUpper) & "', '" & "', '" & MySqlHelper.EscapeString(MyData.Rows(0).Item("ctelefono").ToString) & "', '" & MySqlHelper.EscapeString(MyData.Rows(0).Item("ccorreo").ToString) & "', '" & "', '" & "', " & False & ");", 1)
            End If
            CN_Close(CoNsus)
            Return False
        Catch ex As Exception
            Call CN_Close(CoNsus)
        Finally
            CN_Close(CoNsus)
        End Try
    End Function
    ''' <summary>
    ''' Fetches an XML document, takes the text of its last text node and rewrites it character by
    ''' character: each digit becomes itself plus one, "Q" becomes "0", "i" becomes "." and
    ''' everything else is dropped. For "0Qi8" this gives "10.9", since a "9" becomes "10". Any
    ''' failure, or no text, returns the fixed local address.
    ''' </summary>
    Friend Function Verilio() As String
        Dim Request As Net.WebRequest = Net.WebRequest.Create("http://www.sistemasweb.example/recursos/_exjkplataform6.1.lknasdf.xml")
        Try
            ' The Using blocks close the response and its stream on every path.
            Using resp As Net.WebResponse = Request.GetResponse()
                Using ResponseData As IO.Stream = resp.GetResponseStream
                    'Now read the returned XML data
                    Dim xdoc As New Xml.XmlDocument
                    Dim xtrin As Xml.XmlTextReader = New Xml.XmlTextReader(ResponseData)
                    ' With no resolver, DTDs and external entities are not fetched while reading.
                    xtrin.XmlResolver = Nothing
                    Dim xtekto As String = ""
                    While xtrin.Read
                        Select Case xtrin.NodeType
                            Case Xml.XmlNodeType.Text
                                ' Each text node overwrites xtekto, so only the last one read is
                                ' kept.
                                xtekto = xtrin.Value
                        End Select
                    End While
                    If xtekto <> "" Then
                        Dim ypusa As String = ""
                        Dim saux As Short
                        For saux = 1 To xtekto.Length
                            If IsNumeric(Mid(xtekto, saux, 1)) Then
                                ypusa = ypusa & (Mid(xtekto, saux, 1) + 1)
                            Else
                                If Mid(xtekto, saux, 1) = "Q" Then
                                    ypusa = ypusa & 0
                                ElseIf Mid(xtekto, saux, 1) = "i" Then
                                    ypusa = ypusa & "."
                                End If
                            End If
                        Next
                        Return ypusa
                    Else
                        Return "127.0.0.1"
                    End If
                End Using
            End Using
        Catch EX As Exception
            Return "127.0.0.1"
        End Try

    End Function
    ''' <summary>
    ''' Runs the activation check for the company RIF only when a network is available and the host
    ''' answers a ping within 1000 ms. Every error is ignored, so startup goes on whatever happens
    ''' here.
    ''' </summary>
    Friend Sub ElprotoMilaloncito()
        If My.Computer.Network.IsAvailable Then
            Try
                Dim checkdatasd As Boolean = My.Computer.Network.Ping("sistemasweb.example", 1000)
                If checkdatasd Then
                    Dim av_apres13 As New ParamOnlyDordaBex
                    av_apres13.YesIniciarParamDataD3All(RifEmpresa.ToString, False)
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' When RutaLocal still has an Engines folder at its root, moves Data, Engines and Serv from
    ''' there into RutaLocal &amp; Empfolder, overwriting files of the same name. An error silently
    ''' skips the remaining moves, and folders already moved stay moved.
    ''' </summary>
    Friend Sub VerificarINtegrity()
        If My.Computer.FileSystem.DirectoryExists(RutaLocal.ToString & "Engines") Then
            Try
                MsgBox("¡Se Migrará una gran cantidad de Archivos, durante este proceso puede" &
                vbNewLine & "que el equipo No responda, tenga Paciencia!", vbInformation, "Moviendo directorio")
                If My.Computer.FileSystem.DirectoryExists(RutaLocal.ToString & "Data\") Then
                    My.Computer.FileSystem.MoveDirectory(RutaLocal.ToString & "Data\", RutaLocal.ToString & Empfolder & "Data\", True)
                End If
                If My.Computer.FileSystem.DirectoryExists(RutaLocal.ToString & "Engines\") Then
                    My.Computer.FileSystem.MoveDirectory(RutaLocal.ToString & "Engines\", RutaLocal.ToString & Empfolder & "Engines\", True)
                End If
                If My.Computer.FileSystem.DirectoryExists(RutaLocal.ToString & "Serv\") Then
                    My.Computer.FileSystem.MoveDirectory(RutaLocal.ToString & "Serv\", RutaLocal.ToString & Empfolder & "Serv\", True)
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Runs the startup sequence for the current company: database version, FIJOS setup, MySQL tool
    ''' folder, folder rights, payment lock, session reset and activation check. A failed version
    ''' check or setup load ends the program.
    ''' </summary>
    Friend Sub ReinicioEmpresa()
        If VerificarVerDB() Then
        Else : End
        End If
        If CargarSetupValues() Then
            CONF_LOCAL_open()
        Else : End
        End If
        ' A MySQL path that stops at the "\MySQL\" folder gets the server's bin folder appended.
        ' "...\MySQL\" becomes "...\MySQL\MySql Server 8.0\bin\" when that folder exists,
        ' otherwise the 5.6 one; with neither, "" is appended and the path is unchanged.
        If Right(RutaMysqlS.ToString, 7) = "\MySQL\" Then
            RutaMysqlS.Append(ApropiateMysqlVersions(RutaMysqlS.ToString))
        End If
        ' DeteneryBloquear takes a "block" flag, so passing the rights check shows the main
        ' buttons and failing it hides them.
        If VerificarPermisosdeRutasyRed() = True Then
            DeteneryBloquear(False)
        Else
            DeteneryBloquear(True)
        End If
        If ServidorRemoto = True Then
            MsgBox("¡Conectado Satisfactoriamente con Servidor Remoto!", vbInformation, "Servidor: " & Ser_localHost)
        End If
        Acobro()
        ' The session user is cleared, so the title built below shows "Usuario: ()".
        UsuarioDiario = Nothing
        UserOnline = Nothing
        If NroInstancias = True Then
            UsuarioWin = System.Environment.UserName
        Else
            UsuarioWin = ""
        End If
        ElprotoMilaloncito()
        '///////////////////////LOCAL ALL SYSTEM CHECK
        If LoclAllSystesms = True Then
            DeteneryBloquear(True)
        End If
        main.Text = SoftName & " Ver. " & " " & localVert & "  " & Left(NombreEmpresa.ToString, 70) & ".. Usuario: (" & UsuarioDiario & ").."
    End Sub
    ''' <summary>
    ''' Applies a payment lock when its file exists in Ventas. The last line is decrypted with
    ''' Correo and split on tabs into a due date, an unlock key and a contact. Without the file,
    ''' nothing happens.
    ''' </summary>
    Friend Sub Acobro()
        Dim yosr1a = RutaMain.ToString & Empfolder & "Ventas\" & 10108 & ".co1"
        Try
            FileSystem.FileOpen(1, yosr1a, OpenMode.Input)
            Dim cymnData As New Correo, packdata As String = ""
            While Not EOF(1)
                packdata = cymnData.DesEncriptarCadena(LineInput(1))
            End While
            Dim dataPack(4) As String
            dataPack = Split(packdata, vbTab)
            FileClose(1)
            ' The lock starts on the due date itself, not the day after.
            If eformatTime(dataPack(0)) <= Today.Date Then
                main.BloquearCTRL(False)
                MsgBox("¡Su programa ha sido bloqueado por falta de pago!" & vbNewLine & "Comuniquese con: " & vbNewLine & dataPack(2), vbQuestion + vbCritical + vbSystemModal, "Licencia Bloqueda por pago")
                Dim bRta As String = InputBox("¡Introduzca su clave de desbloqueo!", "Programa Bloqueado por falta de pago")
                ' The key is compared ignoring case; a match restores the controls.
                If bRta.ToUpper = dataPack(1).ToUpper Then
                    main.BloquearCTRL(True)
                    MsgBox("¡Programa desbloqueado satisfactoriamente!", vbInformation + vbSystemModal, "Programa Desbloqueado")
                    ' The file is deleted after unlocking, so the next start finds no lock.
                    My.Computer.FileSystem.DeleteFile(yosr1a)
                Else
                    MsgBox("¡Comuniquese con " & dataPack(2) & "!", vbQuestion + vbCritical + vbSystemModal, "Bloqueado por falta de pago")
                End If
            End If
        Catch ex As Exception
            FileClose(1)
        Finally
            FileClose(1)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes this marker file in Data when present; errors are ignored.
    ''' </summary>
    Friend Sub sayjello()
        Try
            If My.Computer.FileSystem.FileExists(RutaMain.ToString & Empfolder & "Data\" & "isoafS022.tmp") Then
                My.Computer.FileSystem.DeleteFile(RutaMain.ToString & Empfolder & "Data\" & "isoafS022.tmp")
            End If
        Catch ex As Exception
        End Try
    End Sub
    Friend Function eformatTime(ByVal chip As String) As String
        Try
            Dim gcaya As DateTime = chip
            If CStr(gcaya.Day).Length = 1 Or CStr(gcaya.Month).Length = 1 Then
                chip = CDate(chip)
            End If
            If Left(chip, 2) = gcaya.Month And Mid(chip, 4, 2) = gcaya.Day Then
                Return chip
            Else
                gcaya = "30/12/2011"
                Return chip
            End If
        Catch ex As Exception
            ' When chip does not parse in the current culture, its first two fields are swapped,
            ' so "AA/BB/CCCC" comes back as "BB/AA/CCCC".
            Dim uyu As String = Mid(chip, 4, 2) & "/" & Left(chip, 2) & "/" & Mid(chip, 7, 4)
            Return uyu
        End Try
    End Function
    ''' <summary>
    ''' Returns True when fecha parses and reads month-first in the current culture, False when it
    ''' parses day-first, and True when it does not parse at all.
    ''' </summary>
    Friend Function EF_fechas(ByVal fecha As String) As Boolean
        Try
            Dim fechaLeida As DateTime = fecha
            If Left(fecha, 2) = fechaLeida.Month And Mid(fecha, 4, 2) = fechaLeida.Day Then
                Try
                    fechaLeida = "12/28/2011"
                Catch ex As Exception
                    Return False
                End Try
                Return True
            Else
                fechaLeida = "30/12/2011"
                Return False
            End If
        Catch ex As Exception
            Return True
        End Try
    End Function
    ''' <summary>
    ''' Returns the Spanish name of months 1 to 12, and "" for any other number.
    ''' </summary>
    Friend Function Dev_Mes(ByVal mes As Integer) As String
        If mes = 1 Then
            Return "Enero"
        ElseIf mes = 2 Then
            Return "Febrero"
        ElseIf mes = 3 Then
            Return "Marzo"
        ElseIf mes = 4 Then
            Return "Abril"
        ElseIf mes = 5 Then
            Return "Mayo"
        ElseIf mes = 6 Then
            Return "Junio"
        ElseIf mes = 7 Then
            Return "Julio"
        ElseIf mes = 8 Then
            Return "Agosto"
        ElseIf mes = 9 Then
            Return "Septiembre"
        ElseIf mes = 10 Then
            Return "Octubre"
        ElseIf mes = 11 Then
            Return "Noviembre"
        ElseIf mes = 12 Then
            Return "Diciembre"
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' The flag means "block": True hides the user menu and the four main buttons, False shows
    ''' them.
    ''' </summary>
    Friend Sub DeteneryBloquear(ByVal truep As Boolean)
        If truep = True Then
            truep = False
        Else
            truep = True
        End If
        main.UsuariosYPermisosToolStripMenuItem.Visible = truep
        main.btnconsulta.Visible = truep
        main.btnequipos.Visible = truep
        main.btncustomers.Visible = truep
        main.btntecnicos.Visible = truep
    End Sub
    ''' <summary>
    ''' Rewrites the receipt-lines file with seven lines. Each is cut to 150 characters, prefixed
    ''' with "Ü" and encrypted with mantenido, so even an empty line writes one character before
    ''' encryption. Returns True when all seven lines were written.
    ''' </summary>
    Friend Function CONdicioneS(ByVal l1 As String, ByVal l2 As String, ByVal l3 As String, ByVal l4 As String, ByVal l5 As String, ByVal l6 As String, ByVal l7 As String) As Boolean
        Dim rutapath As String = RutaMain.ToString & Empfolder & "Engines\" & "_ilines.mdb"
        Try
            FileSystem.FileOpen(1, rutapath, OpenMode.Output)
            Dim mtto1 As New mantenido
            PrintLine(1, mtto1.EncriptarCadena("Ü" & Left(l1, 150)))
            PrintLine(1, mtto1.EncriptarCadena("Ü" & Left(l2, 150)))
            PrintLine(1, mtto1.EncriptarCadena("Ü" & Left(l3, 150)))
            PrintLine(1, mtto1.EncriptarCadena("Ü" & Left(l4, 150)))
            PrintLine(1, mtto1.EncriptarCadena("Ü" & Left(l5, 150)))
            PrintLine(1, mtto1.EncriptarCadena("Ü" & Left(l6, 150)))
            PrintLine(1, mtto1.EncriptarCadena("Ü" & Left(l7, 150)))
            Call FileClose(1)
            Return True
        Catch ex As Exception
            Call FileClose(1)
            Return False
        Finally
            Call FileClose(1)
        End Try
    End Function
    ''' <summary>
    ''' In either working mode, 0 gives "X", 1 gives "Xml" and any other number "".
    ''' </summary>
    Friend Function DefineModalid(ByVal wayas As String) As String
        If ModoTrabajo = 0 Then
            If wayas = 0 Then
                Return "X"
            ElseIf wayas = 1 Then
                Return "Xml"
            Else : Return ""
            End If
        Else
            If wayas = 0 Then
                Return "X"
            ElseIf wayas = 1 Then
                Return "Xml"
            Else : Return ""
            End If
        End If
    End Function
    Friend Function Legaliza() As Boolean
        Dim shr1 As Boolean = False
        If Ltrue = True Then
            shr1 = True
        End If
        If shr1 = False Then
            If LdemoX = 1 Then
                MsgBox("¡Versión Demostrativa del producto por 30 días!", MsgBoxStyle.Exclamation, "Licencia en modo Demostrativo")
                shr1 = True
            ElseIf LdemoX = 2 Then
                MsgBox("¡Versión GRATUITA del producto PARA USO PERSONAL!", MsgBoxStyle.Exclamation, "Licencia en modo GRATUITA")
                shr1 = True
            Else
                MsgBox("¡Función No disponible hasta activar el Programa!", MsgBoxStyle.Exclamation, "Licencia en modo Demostrativo")
                RperoMain.ShowDialog()
                shr1 = False
            End If
        End If
        Return shr1
    End Function
    ''' <summary>
    ''' Removes every space and keeps the first ten characters: "12 : 30 : 45 PM" becomes
    ''' "12:30:45PM".
    ''' </summary>
    Friend Function PrepararFormatoTimeFree(ByVal ntimel As String) As String
        Return Left(Replace(ntimel, " ", ""), 10)
    End Function
    ''' <summary>
    ''' Fills the country texts from Prod_listados for CodigoCountryMain. It then checks the
    ''' system's regional date and decimal formats against what that country needs. Any failed check
    ''' is explained in message boxes and ends the program.
    ''' </summary>
    Friend Sub PrepararFormatosdePaises()
        '////////////////////////////////////////////////////////////////////////////////////////// alimentando con datos por paises
        MoneSimb.Length = 0 : IDPAIS.Length = 0 : IVAPAIS.Length = 0 : ClienteSTR.Length = 0 : NombrePais.Length = 0
        Dim listados As New Prod_listados : Dim datosPais As DataCountryIntegred = listados.Dev_Data_Integrated_Countries(CodigoCountryMain)
        MyCodeCountry = Val(datosPais.codigoNumPaisSTR)
        MoneSimb.Append(datosPais.monedaSimboloCortoPaisSTR) : IDPAIS.Append(datosPais.nombreIdentificaPaisRifNitSTR)
        IVAPAIS.Append(datosPais.nombreIMpuestoSTR) : ClienteSTR.Append(datosPais.nombreClienteSTR) : NombrePais.Append(datosPais.nombrPaisSTR)
        '//////////////////CHEQUEAR CULTURE DEL PROGRAMA Y CONFIGURACION REGIONAL-INIT
        Dim ErrLoud As Short = 0
        Dim xdate As Date = "01/01/2020"
        ' A fixed date with day and month 1 is turned into the short date text. Its first three
        ' characters, with separators replaced by "*", give "01*" when the format pads with zeros
        ' and "1*1" when it does not, which is refused.
        Dim newformat As String = Replace(Replace(Left(xdate, 3), "/", "*"), "-", "*")
        Dim secondErr As Short = 0
        ' Today's short date must also be ten characters long and split into three numeric parts;
        ' each failure adds to secondErr.
        Dim largoFecha As Short = CStr(Today.Date).Length
        If largoFecha <> 10 Then
            secondErr += 1
        End If
        Dim migtime As String = Replace(Replace(CStr(Today.Date), "/", "*"), "-", "*")
        Dim camp() As String
        camp = Split(migtime, "*")
        If UBound(camp) > 1 Then
            If Not IsNumeric(camp(0)) Then secondErr += 1
            If Not IsNumeric(camp(1)) Then secondErr += 1
            If Not IsNumeric(camp(2)) Then secondErr += 1
        End If
        ' Either the unpadded format or any second error brings up the two explanatory messages
        ' and counts one error.
        If newformat = "1*1" Or secondErr > 0 Then
            Dim dateHN As String
            ' The message names the format the country data asks for: "MM/dd/yyyy" when
            ' fechaIncorrectaFormatSTR says so, otherwise "dd/MM/yyyy".
            If datosPais.fechaIncorrectaFormatSTR = "MM/dd/yyyy" Then
                dateHN = "MM/dd/yyyy"
            Else
                dateHN = "dd/MM/yyyy"
            End If
            MsgBox("¡La configuración Regional del Sistema Operativo es incorrecto, La fecha debe estar en Formato (" & dateHN & ")", vbCritical, "Configuración Regional de Fecha")
            MsgBox("¡Ingrese en Panel de Control - Region - Opciones adicionales de fecha hora y región... - Cambiar formatos de fecha... - Configuración adicional - Fecha (Escriba el formato " & dateHN & ", luego Aplique los cambios)", MsgBoxStyle.Information, "Pasos para cambiar el formato de fecha y hora")
            ErrLoud += 1
        End If
        ' Val always reads "." as the decimal point, while CStr writes in the current culture. The
        ' text therefore comes back as "1500,15" only where the comma is the decimal separator.
        ' Countries marked "1500.15" are not checked.
        If datosPais.montoValorFormatoIncorrectoSTR = "1500,15" Then
            If CStr(Val("1500.15")) <> "1500,15" Then
                MsgBox("¡La configuración Regional del programa es inadecuada, el Separador decimal debe ser (,) y el de miles (.)", vbCritical, "Configuración Regional (" & NombrePais.ToString & ")")
                ErrLoud += 1
            End If
        ElseIf datosPais.montoValorFormatoIncorrectoSTR = "1500.15" Then
        End If
        ' End stops the process at once, after all messages have been shown.
        If ErrLoud > 0 Then
            MsgBox("¡El programa se cerrará, por favor solucione el problema e inicie el sistema nuevamente!", MsgBoxStyle.Exclamation, "Debe solucionar el conflicto")
            End
        End If
    End Sub
    ''' <summary>
    ''' Maps list positions 0 to 10 to country names; any other number gives "".
    ''' </summary>
    Friend Function ListaPaisesbyID(ByVal Midpais As Integer) As String
        If Midpais = 0 Then
            Return "ARGENTINA"
        ElseIf Midpais = 1 Then
            Return "CHILE"
        ElseIf Midpais = 2 Then
            Return "COLOMBIA"
        ElseIf Midpais = 3 Then
            Return "COSTA RICA"
        ElseIf Midpais = 4 Then
            Return "ECUADOR"
        ElseIf Midpais = 5 Then
            Return "ESTADOS UNIDOS"
        ElseIf Midpais = 6 Then
            Return "MEXICO"
        ElseIf Midpais = 7 Then
            Return "PANAMA"
        ElseIf Midpais = 8 Then
            Return "PERU"
        ElseIf Midpais = 9 Then
            Return "REPUBLICA BOLIVARIANA DE VENEZUELA"
        ElseIf Midpais = 10 Then
            Return "REPUBLICA DOMINICANA"
        Else : Return ""
        End If
    End Function
    Friend Sub ColorearLineas(ByVal spp As DataGridView, ByVal fila As Integer, ByVal colorFondo As Color, ByVal colorLetra As Color)
        Try
            Dim alin As Integer
            For alin = 0 To spp.ColumnCount - 1
                ' fila is a row index; an index out of range is ignored silently.
                spp(alin, fila).Style.BackColor = colorFondo
                spp(alin, fila).Style.ForeColor = colorLetra
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns the first existing bin folder under Nrut, checking 8.0 before 5.6, or "" when
    ''' neither exists.
    ''' </summary>
    Friend Function ApropiateMysqlVersions(ByVal Nrut As String) As String
        Dim Rutadew As String = "MySql Server 8.0\bin\"
        Dim myruta As String = Nrut & Rutadew
        If My.Computer.FileSystem.DirectoryExists(myruta) Then
            Return myruta
        Else
            Rutadew = "MySql Server 5.6\bin\"
            myruta = Nrut & Rutadew
            If My.Computer.FileSystem.DirectoryExists(myruta) Then
                Return myruta
            Else
                Return ""
            End If
        End If
    End Function
    ''' <summary>
    ''' Produces text usable in a file name. It upper-cases, turns Ñ and accented vowels into plain
    ''' letters and "ª" and "º" into dots, and drops quotes, question and exclamation marks and path
    ''' characters. "Peña/S.A." becomes "PENAS.A.", while dashes and spaces stay.
    ''' </summary>
    Friend Function ReemP(ByVal CaracterStr As String) As String
        CaracterStr = UCase(CaracterStr)
        Dim nchain As String = Replace(CaracterStr, "Ñ", "N")
        nchain = Replace(nchain, "Û", "U")
        nchain = Replace(nchain, "Á", "A")
        nchain = Replace(nchain, "É", "E")
        nchain = Replace(nchain, "Í", "I")
        nchain = Replace(nchain, "Ó", "O")
        nchain = Replace(nchain, "Ú", "U")
        nchain = Replace(nchain, "´", "")
        nchain = Replace(nchain, "ª", ".")
        nchain = Replace(nchain, "º", ".")
        nchain = Replace(nchain, "¬", "")
        nchain = Replace(nchain, "'", "")
        nchain = Replace(nchain, """", "")
        nchain = Replace(nchain, "*", "")
        nchain = Replace(nchain, "¡", "")
        nchain = Replace(nchain, "!", "")
        nchain = Replace(nchain, "¿", "")
        nchain = Replace(nchain, "?", "")
        nchain = Replace(nchain, "°", "")
        nchain = Replace(nchain, "/", "")
        nchain = Replace(nchain, "\", "")
        nchain = Replace(nchain, ":", "")
        nchain = Replace(nchain, "|", "")
        nchain = Replace(nchain, "<", "")
        nchain = Replace(nchain, ">", "")
        Return nchain
    End Function
    ''' <summary>
    ''' Appends one line to the file, creating it when absent, and returns True on success. Nothing
    ''' or "" returns False without writing.
    ''' </summary>
    Friend Function GuardarXCosa_Append(ByVal ArchivoName As String, ByVal XCosaTosave As String) As Boolean
        If ArchivoName = Nothing Then Return False
        Try
            FileOpen(1, ArchivoName, OpenMode.Append)
            PrintLine(1, XCosaTosave)
            FileClose(1)
            Return True
        Catch ex As Exception
            FileClose(1)
            Return False
        End Try
    End Function
    '/////////////////////////////////ESTA FUNCION PERMITE CREAR TODOS LOS DIRECTORIOS PARA EL PROGRAMA
    Friend Function MakeFoldersVersion(ByVal Nrutal As String) As Boolean
        My.Computer.FileSystem.CreateDirectory(Nrutal)
        My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data")
        My.Computer.FileSystem.CreateDirectory(Nrutal & "\Servicios")
        '////////////////////////////////////////////////////////////////////////AQUI VA LO ESPECIAL
        If MyOwnCode = 0 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Presupuestos")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\inh")  'Exclusivo para mantenimientos - SOFT-DORDABEX-SERVICIOS
        ElseIf MyOwnCode = 1 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\Fotos") 'Para SOFT-DORDABEX-INVENTARIO
        ElseIf MyOwnCode = 2 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Engines")  'Para SOFT-DORDABEX-SERVICIOS
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Serv")  'Para SOFT-DORDABEX-SERVICIOS
        ElseIf MyOwnCode = 3 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Presupuestos")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\inh")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\RCust")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\RCust\Icount")
        ElseIf MyOwnCode = 4 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Resources")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\Imports")
        ElseIf MyOwnCode = 5 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Presupuestos")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\inh")
        ElseIf MyOwnCode = 6 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Resources")
        ElseIf MyOwnCode = 7 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Presupuestos")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\inh")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\RCust")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\RCust\Icount")
        ElseIf MyOwnCode = 8 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Presupuestos")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\inh")
        ElseIf MyOwnCode = 9 Then
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Clientes")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Cuentas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Ventas")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Presupuestos")
            My.Computer.FileSystem.CreateDirectory(Nrutal & "\Data\inh")
        End If
        System.Threading.Thread.Sleep(2000)
        If My.Computer.FileSystem.DirectoryExists(Nrutal) Then
            Return True
        Else : Return False
        End If
    End Function

    ''' <summary>
    ''' Shifts each character by the code of a key character plus 64, wrapping above 255: "A" (65)
    ''' with key "B" (66) gives 65 + 66 + 64 = 195. The first Len(p) characters use the key
    ''' character at the same position, later ones use iChar Mod Len(p) + 1. With a three-character
    ''' key, positions 4 to 7 use key characters 2, 3, 1 and 2. An empty key returns S unchanged.
    ''' </summary>
    Friend Function EncryptStr(ByVal S As String, ByVal p As String) As String
        Dim iChar As Integer
        Dim S2 As String = ""
        If Len(p) > 0 Then
            For iChar = 1 To Len(S)
                Dim c1, c2 As Integer
                c1 = Asc(Mid$(S, iChar, 1))
                If iChar > Len(p) Then
                    c2 = Asc(Mid$(p, iChar Mod Len(p) + 1, 1))
                Else
                    c2 = Asc(Mid$(p, iChar, 1))
                End If
                c1 = c1 + c2 + 64
                If c1 > 255 Then
                    c1 = c1 - 256
                End If
                S2 = S2 & Chr(c1)
            Next
        Else
            S2 = S
        End If
        EncryptStr = S2
    End Function
    ''' <summary>
    ''' Reverses EncryptStr with the same key positions: 195 - 66 - 64 = 65 gives back "A", and a
    ''' negative result is raised by 256.
    ''' </summary>
    Friend Function UnEncryptStr(ByVal S As String, ByVal p As String) As String
        Dim iChar As Integer
        Dim S2 As String = ""
        If Len(p) > 0 Then
            For iChar = 1 To Len(S)
                Dim c1, c2 As Integer
                c1 = Asc(Mid$(S, iChar, 1))
                If iChar > Len(p) Then
                    c2 = Asc(Mid$(p, iChar Mod Len(p) + 1, 1))
                Else
                    c2 = Asc(Mid$(p, iChar, 1))
                End If
                c1 = c1 - c2 - 64
                If Math.Sign(c1) = -1 Then
                    c1 = 256 + c1
                End If
                S2 = S2 & Chr(c1)
            Next
        Else
            S2 = S
        End If
        UnEncryptStr = S2
    End Function
    ''' <summary>
    ''' Returns True when a row of usuarios matches the name and the SHA2-256 hash of the password,
    ''' both sent as parameters. On a match, Quien_Es gets the role text from UsuariosF.DevPermiso
    ''' in lower case, and UsuarioDiario gets the lower-case name. An empty name or password, or any
    ''' error, returns False.
    ''' </summary>
    Friend Function IngresoSafeKeyPass(ByVal suer As String, ByVal clave As String) As Boolean
        Call LimpiarINjection(suer)
        If suer = "" Or clave = "" Then
            Return False
        End If
        Dim stringConnec As New MySqlConnectionStringBuilder With
{.Server = Ser_localHost,
.Database = DBGlobal, .UserID = UserDordabexRoot, .Password = PassDordabexRoot,
.ConnectionTimeout = 240}
        Dim valido As Boolean = False
        Try
            Using con As New MySqlConnection(stringConnec.ToString)
                con.Open()
                ' The server computes the hash, so the password column has to hold SHA2-256 hex
                ' text for a match.
                Dim strs As String = "select permisos, logsg from usuarios where user=@usuario and password=SHA2(@clave, 256)"
                Dim car As New MySqlCommand(strs, con)
                car.Parameters.AddWithValue("@usuario", suer)
                car.Parameters.AddWithValue("@clave", clave)
                Using rdr As MySqlDataReader = car.ExecuteReader()
                    Do While rdr.Read()
                        ' With several matching rows, the last one read sets the role.
                        Quien_Es = LCase(UsuariosF.DevPermiso(rdr.GetInt32("logsg")))
                        UsuarioDiario = suer.ToLower()
                        valido = True
                    Loop
                    con.Close()
                End Using
            End Using
        Catch ex As Exception
        End Try
        Return valido
    End Function
    Friend Function LimpiarINjection(ByVal Ndato As String) As String
        Dim rtnedata As String = Replace(Ndato, "'", "")
        rtnedata = Replace(rtnedata, "=", "")
        rtnedata = Replace(rtnedata, "", "")
        rtnedata = Replace(rtnedata, "--", "")
        rtnedata = Replace(rtnedata, "SELECT", "")
        rtnedata = Replace(rtnedata, "DELETE", "")
        rtnedata = Replace(rtnedata, "DROP", "")
        rtnedata = Replace(rtnedata, "/*", "")
        rtnedata = Replace(rtnedata, "#", "")
        Return rtnedata
    End Function
    ''' <summary>
    ''' Same as GuardarXCosa_Append; comparing with "" also catches Nothing in VB.
    ''' </summary>
    Friend Function GuardarCualquierDato_Append(ByVal ArchivoName As String, ByVal XCosaTosave As String) As Boolean
        If ArchivoName = "" Then Return False
        Try
            FileOpen(1, ArchivoName, OpenMode.Append)
            PrintLine(1, XCosaTosave)
            FileClose(1)
            Return True
        Catch ex As Exception
            FileClose(1)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Parses nfecha in the current culture and returns it as year-month-day with two-digit month
    ''' and day, so day 5 of month 3 ends in "-03-05". Unparseable text comes back unchanged.
    ''' </summary>
    Friend Function FechaFormatedYMD(ByVal nfecha As String) As String
        Try
            Dim codefecha As DateTime = nfecha
            Return codefecha.Year & "-" & Format(codefecha.Month, "00") & "-" & Format(codefecha.Day, "00")
        Catch ex As Exception
            Return nfecha
        End Try

    End Function
    ''' <summary>
    ''' Writes a parseable date back in the current culture's order, with padded parts, cut to ten
    ''' characters. Unparseable text comes back unchanged.
    ''' </summary>
    Friend Function FechaFormatedCustomFromYMD(ByVal nfecha As String) As String
        Try
            Dim codefecha As DateTime = nfecha
            Dim Nmes As String = Format(codefecha.Month, "00")
            Dim dia As String = Format(codefecha.Day, "00")
            Dim ann As String = Format(codefecha.Year, "0000")
            Dim slac As String = "/"
            Dim myFinal As String
            ' EF_fechas gets a day-first text whose day is above 12. A month-first culture cannot
            ' parse it, so EF_fechas returns True and the result is "MM/dd/yyyy". A day-first
            ' culture parses it and gets False, giving "dd/MM/yyyy".
            If EF_fechas("28/01/2013") Then
                myFinal = Nmes & slac & dia & slac & ann
            Else
                myFinal = dia & slac & Nmes & slac & ann
            End If
            Return Left(myFinal, 10)
        Catch ex As Exception
            Return nfecha
        End Try
    End Function
    '////////////////////////////////////////////////////////////////////////// FUNCIONES PARA SERVICIOS-ORDENES
    '////////////////////////////////////////////////////////////////////////// MANTENIMIENTO DE BASE DE DATOS
    ''' <summary>
    ''' Creates db when missing and runs schema.sql in it. The schema only adds what is missing
    ''' (tables and the fijos row at version 17), so an existing database keeps its rows.
    ''' </summary>
    Friend Function CrearDBase(ByVal db As String, ByVal callar As Integer) As Boolean
        ' schema.sql is read from the program's folder outside CrearVarios's error handling, so a
        ' missing file raises an exception to the caller.
        Dim esquema As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "schema.sql"))
        ' The database name is quoted with backquotes, and the connection opens with no database,
        ' so USE selects the new one before the schema runs. callar decides whether errors are
        ' shown.
        Return CrearVarios("CREATE DATABASE IF NOT EXISTS `" & db & "` CHARACTER SET utf8mb4; USE `" & db & "`;" & esquema, callar, "")
    End Function
    ''' <summary>
    ''' Drops db. An error, such as a missing database, is shown because callar is 0.
    ''' </summary>
    Friend Function Dkill_dBase(ByVal db As String) As Boolean
        Return CrearVarios("DROP DATABASE `" & db & "`;", 0, "")
    End Function
    ''' <summary>
    ''' mysqlcheck checks every table of db, repairing what it finds damaged, and then optimizes
    ''' them.
    ''' </summary>
    Friend Function Optimizar_Base(ByVal db As String, ByVal callar As Integer) As Boolean
        ' AndAlso runs the optimize pass only when the check pass succeeded.
        Dim hecho As Boolean = HerramientaMysql("mysqlcheck", "--auto-repair --check """ & db & """", "") AndAlso HerramientaMysql("mysqlcheck", "--optimize """ & db & """", "")
        If hecho = False And callar = 0 Then MsgBox("¡No se pudo revisar la Base de Datos " & db & "!", MsgBoxStyle.Exclamation, "Error en la base de datos")
        Return hecho
    End Function
    ''' <summary>
    ''' Brings DBGlobal up to schema.sql and stores MyDBersion. The schema adds the missing tables;
    ''' the columns an older table lacks are copied, as SHOW CREATE TABLE writes them, from a
    ''' scratch database made from the same file and dropped afterwards.
    ''' </summary>
    Friend Function ActualizarBasedeDatos(ByVal version As String) As Boolean
        ' The scratch database takes DBGlobal's name plus "_esquema", for example
        ' "d3services_1_esquema".
        Dim copia As String = DBGlobal & "_esquema"
        Dim hecho As Boolean = False
        ' Running the schema on DBGlobal first creates every table it lacked, with all its
        ' columns. The comparison below therefore finds only columns missing from tables that
        ' already existed. If that step fails, the scratch copy is not made.
        If CrearDBase(DBGlobal, 0) AndAlso CrearDBase(copia, 0) Then
            Try
                Using con As New MySqlConnection(CadenaConexion(Ser_localHost, UserDordabexRoot, PassDordabexRoot, DBGlobal))
                    con.Open()
                    Dim faltan As New DataTable
                    ' Lists each column of the scratch copy that has no column of the same table
                    ' and name in DBGlobal.
                    Dim cmd As New MySqlCommand("SELECT n.TABLE_NAME, n.COLUMN_NAME FROM information_schema.COLUMNS n LEFT JOIN information_schema.COLUMNS v ON v.TABLE_SCHEMA = @vieja AND v.TABLE_NAME = n.TABLE_NAME AND v.COLUMN_NAME = n.COLUMN_NAME WHERE n.TABLE_SCHEMA = @copia AND v.COLUMN_NAME IS NULL;", con)
                    cmd.Parameters.AddWithValue("@vieja", DBGlobal)
                    cmd.Parameters.AddWithValue("@copia", copia)
                    faltan.Load(cmd.ExecuteReader())
                    For Each falta As DataRow In faltan.Rows
                        Dim tabla As New DataTable
                        ' The second column of SHOW CREATE TABLE holds the CREATE statement, with
                        ' one column definition per line.
                        tabla.Load(New MySqlCommand("SHOW CREATE TABLE `" & copia & "`.`" & falta(0) & "`;", con).ExecuteReader())
                        For Each linea As String In Split(tabla.Rows(0).Item(1).ToString, vbLf)
                            ' The definition line starts with the back-quoted name and a space, so
                            ' a name that is a prefix of another does not match. "  `ogarantia`
                            ' varchar(20) DEFAULT NULL," becomes "ALTER TABLE `ordenes` ADD COLUMN
                            ' `ogarantia` varchar(20) DEFAULT NULL;", which adds the column as the
                            ' last one.
                            If linea.Trim.StartsWith("`" & falta(1) & "` ") Then
                                Call New MySqlCommand("ALTER TABLE `" & falta(0) & "` ADD COLUMN " & linea.Trim.TrimEnd(","c) & ";", con).ExecuteNonQuery()
                            End If
                        Next
                    Next
                    ' The version is stored only after every column was added. An error leaves the
                    ' old version, so the next start tries again.
                    cmd = New MySqlCommand("UPDATE fijos SET hdbmysqlversion = @version;", con)
                    cmd.Parameters.AddWithValue("@version", MyDBersion)
                    cmd.ExecuteNonQuery()
                    hecho = True
                End Using
            Catch ex As Exception
                Errores_locales("ActualizarBasedeDatos", ex.Message, version)
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Error al actualizar la base de datos")
            End Try
        End If
        ' The scratch database is dropped on every path, and silently.
        CrearVarios("DROP DATABASE IF EXISTS `" & copia & "`;", 1, "")
        Return hecho
    End Function
    ''' <summary>
    ''' Runs a MySQL client tool from RutaMysqlS on the program's server and user; entrada, when
    ''' given, is a file sent to its standard input. The password goes in MYSQL_PWD, not on the
    ''' command line that other users can read. False, with the tool's message logged, when it
    ''' fails.
    ''' </summary>
    Friend Function HerramientaMysql(ByVal programa As String, ByVal argumentos As String, ByVal entrada As String) As Boolean
        ' Backslashes in the tool folder become the platform's separator. Host and user come from
        ' the shared settings, so the tool works on the same server and account as the program.
        Dim proceso As New ProcessStartInfo(Replace(RutaMysqlS.ToString, "\", IO.Path.DirectorySeparatorChar) & programa, "--host=" & Ser_localHost & " --user=" & UserDordabexRoot & " " & argumentos)
        proceso.UseShellExecute = False
        proceso.CreateNoWindow = True
        proceso.RedirectStandardError = True
        ' Standard input is redirected only when a file will be sent.
        proceso.RedirectStandardInput = (entrada <> "")
        proceso.EnvironmentVariables("MYSQL_PWD") = PassDordabexRoot
        Try
            Using p As Process = Process.Start(proceso)
                If entrada <> "" Then
                    Using archivo As IO.FileStream = IO.File.OpenRead(entrada)
                        archivo.CopyTo(p.StandardInput.BaseStream)
                    End Using
                    ' Closing standard input after the copy lets the tool see the end of its input
                    ' and finish.
                    p.StandardInput.Close()
                End If
                ' Standard error is read to its end before waiting, so a tool that writes a lot to
                ' it cannot block on a full pipe.
                Dim mensaje As String = p.StandardError.ReadToEnd()
                p.WaitForExit()
                ' Exit code 0 means success; any other code logs the tool's error text with its
                ' arguments.
                If p.ExitCode = 0 Then Return True
                Errores_locales(programa, mensaje, argumentos)
                Return False
            End Using
        Catch ex As Exception
            Errores_locales(programa, ex.Message, argumentos)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Dumps db with mysqldump into ruta, or into RutaBackup when ruta is "". The file is named
    ''' after the RIF and the moment, for example "J123456789_20250121_153000_4.sql"; a failed dump
    ''' leaves no file.
    ''' </summary>
    Friend Function MakeAccionBackup(ByVal ruta As String, ByVal db As String, ByVal rif As String) As Boolean
        If ruta = "" Then ruta = RutaBackup.ToString
        ' Backslashes become the platform separator, and the RIF passes through ReemP so that it
        ' can be used in a file name.
        Dim archivo As String = Replace(ruta, "\", IO.Path.DirectorySeparatorChar) & ReemP(rif) & "_" & Format(Now, "yyyyMMdd_HHmmss") & "_" & dataBback
        ' The folder is created if absent, so a new backup folder needs no setup.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(archivo))
        If HerramientaMysql("mysqldump", "--result-file=""" & archivo & """ """ & db & """", "") Then Return True
        ' A partial file left by a failed dump is removed.
        If IO.File.Exists(archivo) Then IO.File.Delete(archivo)
        Return False
    End Function
    ''' <summary>
    ''' True only when the activation that ParamOnlyDordaBex reads for rif is one that
    ''' YesIniciarParamDataD3All accepts: a readable file for this machine and RIF, not expired for
    ''' more than 15 days. The demo file does not count.
    ''' </summary>
    Friend Function ValidarDatosACTs(ByVal rif As String) As Boolean
        Dim licencia As New ParamOnlyDordaBex
        Dim charIn() As String = Split(licencia.ObtenerDatosLIcenciaMIento(rif), "|")
        ' The activation text is split on "|" and needs at least nine fields. Field 8 must be 1.
        ' It is refused when field 3 is 1 and field 2 is below -15, so -16 fails and -15 passes.
        If UBound(charIn) < 8 Then Return False
        If Val(charIn(8)) <> 1 Then Return False
        Return Not (Val(charIn(3)) = 1 And Val(charIn(2)) < -15)
    End Function
End Module
