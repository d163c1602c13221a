' Main maintenance menu form. It gets a central OLE DB connection, either passed in by a caller or
' picked through a file dialog, and derives an upper-case business name from that database. That
' name decides which menu buttons are shown and where they sit. Each button opens another module's
' window through that module's shared Instance property, passing on the same connection, disk and
' processor strings, resizer and language. The connection and name must exist before
' lanzarPrincipal builds and colours the controls, and translation runs only afterwards.
Imports Utilidades

Public Class frm_Principal

    ''' <summary>
    ''' Wrapper around the local database opened in lanzarPrincipal; after construction it is used
    ''' only to store the chosen language.
    ''' </summary>
    Dim conexion As ConexionBD

    ''' <summary>
    ''' Central connection passed on to every child window; it is either received by the constructor
    ''' or opened by Cargar_Reg.
    ''' </summary>
    Dim BDCentral As OleDb.OleDbConnection
    Dim proceso As String
    Dim DiscoEquipo As String
    Dim reduccion As Redimensionar
    Private com As Colorear
    Private V_Iniciales As VariablesIniciales = New VariablesIniciales
    Dim Ancho, alto As Double
    Dim idiomaTrad As String
    Dim Trad As Idiomas

    ''' <summary>
    ''' Upper-case name from obtenerNombreBD. Every layout and product-window choice is keyed on it,
    ''' so it must be set before the form loads.
    ''' </summary>
    Dim HuecoEntidad As String = ""
    Dim UrlDll As String

    ''' <summary>
    ''' Single live instance returned by Instance. FormClosing sets it back to Nothing, so the next
    ''' request builds a fresh form.
    ''' </summary>
    Private Shared frmPrincipal As frm_Principal


#Region "Declaraciones Dll"
#End Region

    ''' <summary>
    ''' Used by Instance. HuecoEntidad is set before the controls are built, and translation runs
    ''' only after lanzarPrincipal has created them.
    ''' </summary>
    Public Sub New(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idiomaTrad As String)
        BDCentral = conexion
        Me.DiscoEquipo = disco
        Me.proceso = proc
        Me.reduccion = tamaño
        Me.idiomaTrad = idiomaTrad

        Me.UrlDll = Me.DiscoEquipo & Me.proceso

        HuecoEntidad = obtenerNombreBD()

        lanzarPrincipal()

        traducirFormulario()

    End Sub


    ''' <summary>
    ''' Stand-alone start. Disk and processor come from the local Registrom table, then Cargar_Reg
    ''' opens the central database, which obtenerNombreBD and the new Redimensionar both need.
    ''' idiomaTrad is never assigned here, so it stays Nothing; in VB Nothing compares equal to an
    ''' empty string, so traducirFormulario skips translation.
    ''' </summary>
    Public Sub New()

        ObtenerDisco_Procesador(DiscoEquipo, proceso)

        Me.UrlDll = DiscoEquipo & proceso
        Cargar_Reg()
        HuecoEntidad = obtenerNombreBD()
        reduccion = New Redimensionar(BDCentral, DiscoEquipo, proceso)
        lanzarPrincipal()

        traducirFormulario()
    End Sub


    ''' <summary>
    ''' Clearing the shared reference makes Instance create a new form after this one closes,
    ''' instead of activating the closed one.
    ''' </summary>
    Private Sub frmPrincipal_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        frmPrincipal = Nothing
    End Sub

#Region "PROPIEDADES GRANDES"

    ''' <summary>
    ''' Runs after the constructor has fixed HuecoEntidad. These substring tests also match any
    ''' longer name that contains these words.
    ''' </summary>
    Private Sub frm_Principal_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        redimensionar_Controles()

        ' RALVONEX hides Frame4, the zoom, colour and language panel.
        If HuecoEntidad.Contains("RALVONEX") Then
            Me.Frame4.Visible = False
        End If
        If HuecoEntidad.Contains("ZALLAZO") Then
            btTalleres.Text = "Talleres/Servicios Compl."
        End If

    End Sub

    ''' <summary>
    ''' Only the listed names change anything; for any other name the buttons keep their designer
    ''' visibility and positions. Example: for LIBRERIAS, btTallas is relabelled Secciones and
    ''' situarBotonesPanaderia then swaps in the library buttons. Because UCase is applied here as
    ''' well as in obtenerNombreBD, the Case labels must stay upper-case.
    ''' </summary>
    Private Sub redimensionar_Controles()


        Select Case UCase(HuecoEntidad)
            Case "MIVALIN" 'Animales
                btPackServicios.Visible = True
                btPackSpa.Visible = True
                btMarcas.Visible = True
                btTallas.Visible = True
                btTalleres.Visible = True
                btColores.Visible = True
                btArreglos.Visible = True
                btnTemporadas.Visible = True
                bt_razas.Visible = True

            Case "ELSAFEN"  'vestidos
                btPackServicios.Visible = True
                btPackSpa.Visible = True
                btMarcas.Visible = True
                btTallas.Visible = True
                btTalleres.Visible = True
                btColores.Visible = True
                btArreglos.Visible = True
                btnTemporadas.Visible = True
                bt_razas.Visible = True

                ' Only in this case is bt_razas moved, onto the position btPackServicios holds.
                bt_razas.Location = btPackServicios.Location

            Case "WELMEVO"  'vestidos 
                btPackSpa.Visible = True
                btMarcas.Visible = True
                btTallas.Visible = True
                btTalleres.Visible = True
                btColores.Visible = True
                btArreglos.Visible = True
                btnTemporadas.Visible = True
                bt_razas.Visible = True

            Case "GARVAREN"
                btMarcas.Visible = True
                btTallas.Visible = True
                btTalleres.Visible = True
                btColores.Visible = True
                btArreglos.Visible = True
                btnTemporadas.Visible = True

            Case "CYTETEC"
                btPackSpa.Visible = True
                btMarcas.Visible = True
                btTallas.Visible = True
                btTalleres.Visible = True
                btColores.Visible = True
                btArreglos.Visible = True
                btnTemporadas.Visible = True
                bt_razas.Visible = True

            Case "PELVENO", "CYVIBEX", "RALVONEX", "ELNELIO"
                btServicios.Visible = True
                btPackServicios.Visible = True
                btPackSpa.Visible = True
                btMarcas.Visible = True
                btTallas.Visible = True
                btTalleres.Visible = True
                btColores.Visible = True
                btArreglos.Visible = True
                btnTemporadas.Visible = True
                bt_razas.Visible = True
                ' The layout routines run after visibility is set and change positions only, never
                ' visibility, except for the LIBRERIAS branch of situarBotonesPanaderia.
                situarBotonesUniformes()

            Case "BRIREVEX", "ZENVIRA", "ZALLAZO"
                btServicios.Visible = True
                btPackServicios.Visible = True
                btPackSpa.Visible = True
                btnTemporadas.Visible = True
                bt_razas.Visible = True
                situarBotonesPanaderia()

            Case "LIBRERIAS" 'libreria
                btServicios.Visible = True
                btPackServicios.Visible = True
                btPackSpa.Visible = True
                btnTemporadas.Visible = True
                bt_razas.Visible = True

                btTallas.Text = "Secciones"

                situarBotonesPanaderia()

        End Select


    End Sub

    Private Sub bt_ayuda_Click(sender As Object, e As EventArgs)
        Process.Start(System.Windows.Forms.Application.StartupPath + "\..\..\..\MANUAL_USUARIO\PrincipalMantenimiento.chm")

    End Sub
    ''' <summary>
    ''' Handles the flag image click and opens the regional settings window with the same shared
    ''' parameters.
    ''' </summary>
    Private Sub btConfiguracion_Regional_Click(sender As Object, e As EventArgs) Handles Bandera.Click
        Dim principal As ConfRegional.frm_Principal = ConfRegional.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()


    End Sub

    Private Sub cmd_Salir_Click(sender As Object, e As EventArgs) Handles cmd_Salir.Click

        Me.Close()

    End Sub


#End Region

#Region "PRODUCTOS PRIVIMEX"

    ''' <summary>
    ''' Every module button follows this pattern: Instance returns that module's existing window or
    ''' creates it, and Show displays it.
    ''' </summary>
    Private Sub btClientes_Click(sender As Object, e As EventArgs) Handles btClientes.Click
        Dim principal As Clientes.frm_Principal = Clientes.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()

    End Sub

    Private Sub btProductos_Click(sender As Object, e As EventArgs) Handles btProductos.Click

        ' These substring tests are checked before the exact CYVIBEX match. Any other name opens
        ' the generic products window.
        If (HuecoEntidad.Contains("ZENVIRA")) Or
            (HuecoEntidad.Contains("BRIREVEX")) Or
            (HuecoEntidad.Contains("ZALLAZO")) Or
            (HuecoEntidad.Contains("LIBRERIAS")) Then
            Dim principal As Productos.frm_PrincipalTextil = Productos.frm_PrincipalTextil.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
            principal.Show()
        ElseIf HuecoEntidad = "CYVIBEX" Then
            Dim principal As Productos.frm_PrincipalPanaderia = Productos.frm_PrincipalPanaderia.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
            principal.Show()
        Else
            Dim principal As Productos.frm_Principal = Productos.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
            principal.Show()
        End If

    End Sub

    Private Sub btServicios_Click(sender As Object, e As EventArgs) Handles btServicios.Click
        Dim principal As Servicios.frm_Principal = Servicios.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()

    End Sub

    Private Sub btEmpleados_Click(sender As Object, e As EventArgs) Handles btEmpleados.Click
        Dim principal As Empleados.frm_Principal = Empleados.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

    Private Sub btProveedores_Click(sender As Object, e As EventArgs) Handles btProveedores.Click
        Dim principal As Proveedores.frm_Principal = Proveedores.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()

    End Sub

    Private Sub btPackServicios_Click(sender As Object, e As EventArgs) Handles btPackServicios.Click
        Dim principal As PackServicios.frm_Principal = PackServicios.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

    Private Sub btPackSpa_Click(sender As Object, e As EventArgs) Handles btPackSpa.Click
        Dim principal As PackSPA.frm_Principal = PackSPA.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

    Private Sub btMarcas_Click(sender As Object, e As EventArgs) Handles btMarcas.Click
        Dim principal As Marcas.frm_Principal = Marcas.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

    Private Sub btTalleres_Click(sender As Object, e As EventArgs) Handles btTalleres.Click
        Dim principal As Talleres.frm_Principal = Talleres.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

    ''' <summary>
    ''' Repositions buttons for BRIREVEX, ZENVIRA, ZALLAZO and LIBRERIAS. Every pair follows the
    ''' same rule: btArreglos copies btTallas before btTallas moves, and btTalleres copies
    ''' btFormasPago before btFormasPago moves. Likewise btnTemporadas copies btColores before
    ''' btColores copies btMarcas.
    ''' </summary>
    Private Sub situarBotonesPanaderia()

        'ARREGLOS EN EL LUGAR DE TALLAS
        btArreglos.Location = btTallas.Location
        'TALLERES EN EL LUGAR DE FORMAS PAGO
        btTalleres.Location = btFormasPago.Location
        'SECCIONES EN EL SITIO DE ARREGLOS
        btFormasPago.Location = btSecciones.Location
        ' Each line reads a position before a later line overwrites it, so changing the order
        ' sends buttons to different slots.
        btSecciones.Location = btProveedores.Location
        btProveedores.Location = btServicios.Location
        ' btServicios, visible in these layouts too, takes btnTemporadas's slot before it moves.
        btServicios.Location = btnTemporadas.Location

        btnTemporadas.Location = btColores.Location
        btColores.Location = btMarcas.Location
        ' Example: btTallas' original spot was already given to btArreglos above, and btTallas now
        ' moves to btPackSpa's position; btPackSpa and btPackServicios themselves are not moved.
        btTallas.Location = btPackSpa.Location
        btMarcas.Location = btPackServicios.Location


        'LIBRERIA SOLO
        If HuecoEntidad.Contains("LIBRERIAS") Then

            'autores en lugar de talleres
            btAutores.Location = btTalleres.Location

            ' btTalleres now sits in the original btFormasPago slot, so btAutores ends up there
            ' and btTalleres is hidden.
            btTalleres.Visible = False
            btAutores.Visible = True

            'generos en lugar de arreglos
            btGeneros.Location = btArreglos.Location

            ' Likewise btGeneros takes the original btTallas slot, which btArreglos held after the
            ' chain above.
            btArreglos.Visible = False
            btGeneros.Visible = True


            btEditoriales.Visible = True
            ' Only Left is copied, so btEditoriales and btLenguas keep their designer Top.
            ' btColores now has btMarcas' old column and btnTemporadas has btColores' old column.
            btEditoriales.Left = btColores.Left

            btLenguas.Visible = True
            btLenguas.Left = btnTemporadas.Left


        End If

    End Sub

    ''' <summary>
    ''' Same ordered chain as situarBotonesPanaderia, limited to Formas Pago, Secciones and
    ''' Proveedores, and btServicios takes the slot btFormasPago leaves. It is used for PELVENO,
    ''' CYVIBEX, RALVONEX and ELNELIO.
    ''' </summary>
    Private Sub situarBotonesUniformes()

        ' Saved first because the next line overwrites btFormasPago's position, which btServicios
        ' receives at the end of the rotation.
        Dim sitioFormasPago As Point = btFormasPago.Location
        'SECCIONES EN EL SITIO DE ARREGLOS
        btFormasPago.Location = btSecciones.Location
        btSecciones.Location = btProveedores.Location
        btProveedores.Location = btServicios.Location
        btServicios.Location = sitioFormasPago

    End Sub

#End Region

#Region "PRODUCTOS PRIVIMEX"

    Private Sub btTallas_Click(sender As Object, e As EventArgs) Handles btTallas.Click
        Dim principal As Tallas.frm_Principal = Tallas.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

    Private Sub btColores_Click(sender As Object, e As EventArgs) Handles btColores.Click
        Dim principal As Colores.frm_Principal = Colores.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

    Private Sub btArreglos_Click(sender As Object, e As EventArgs) Handles btArreglos.Click
        Dim principal As Arreglos.frm_Principal = Arreglos.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

    Private Sub btSecciones_Click(sender As Object, e As EventArgs) Handles btSecciones.Click
        Dim principal As Secciones.frm_Principal = Secciones.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

    Private Sub btFormasPago_Click(sender As Object, e As EventArgs) Handles btFormasPago.Click
        Dim principal As FormasPago.frm_Principal = FormasPago.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

#End Region


#Region "COMUNES"

    Private Sub fr_menu_Paint(sender As Object, e As PaintEventArgs) Handles frHijo.Paint, fr_menu.Paint

    End Sub

    Private Sub Label2_Paint(sender As Object, e As PaintEventArgs) Handles Label2.Paint
        ' sender is typed Object, so setting BackColor relies on late binding.
        sender.BackColor = Color.Transparent

    End Sub

#End Region


#Region "Llamada Ayudas"


    ''' <summary>
    ''' Restarts the external program. Any running process with the same file name is killed and
    ''' waited for, with failures ignored. After a one-second pause a new process starts with no
    ''' arguments. Nothing happens when the file is absent.
    ''' </summary>
    Private Sub cmdAsistenteIA_Click(sender As Object, e As EventArgs) Handles cmdAsistenteIA.Click

        Dim ProcesoIA = System.Windows.Forms.Application.StartupPath + "\..\..\..\Proyectos_VB\EstadisticasDLL\EstadisticasDLL.exe"

        If System.IO.File.Exists(ProcesoIA) Then

            Dim nombreProcesoIA As String = IO.Path.GetFileNameWithoutExtension(ProcesoIA)

            Dim procesosIACerrar() As Process = System.Diagnostics.Process.GetProcessesByName(nombreProcesoIA)
            For Each proce As Process In procesosIACerrar
                Try
                    proce.Kill()
                    proce.WaitForExit()
                Catch ex As Exception
                End Try
            Next

            System.Threading.Thread.Sleep(1000)

            Dim argumentos = ""

            ' This local proceso hides the field of the same name within this method.
            Dim proceso As Process = New Process
            proceso.StartInfo.FileName = ProcesoIA
            proceso.StartInfo.Arguments = argumentos
            proceso.Start()

        End If

    End Sub
    Private Sub ImagenTitulo_Click(sender As Object, e As EventArgs) Handles ImagenTitulo.Click

        ' Shows the executing assembly's name when the title image is clicked.
        lblDll.Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name

        lblDll.Visible = True
    End Sub

#End Region

    ''' <summary>
    ''' Creates the form on the first request. Otherwise it brings the existing form to the front
    ''' and returns it unchanged, ignoring the new arguments.
    ''' </summary>
    Public Shared ReadOnly Property Instance(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idiomaTrad As String) As frm_Principal
        Get
            If frmPrincipal Is Nothing Then
                frmPrincipal = New frm_Principal(conexion, disco, proc, tamaño, idiomaTrad)
            Else
                frmPrincipal.Activate()
            End If
            Return frmPrincipal
        End Get
    End Property

    ''' <summary>
    ''' Called from both constructors. InitializeComponent must run first because the colouring and
    ''' resizing act on its controls. Colorear gets a key built from the assembly name and the
    ''' type's full name. After CambiarTamaño, Ancho and alto are overwritten with the form's
    ''' resulting Width and Height.
    ''' </summary>
    Sub lanzarPrincipal()
        InitializeComponent()

        Dim BDLocal As New OleDb.OleDbConnection("" & Application.StartupPath & "")
        BDLocal.Open()
        conexion = New ConexionBD(BDLocal)

        com = New Colorear(BDCentral, DiscoEquipo, proceso, System.Reflection.Assembly.GetExecutingAssembly.GetName.Name & "" & Me.GetType.ToString)

        com.ColorearFormulario(Me)

        reduccion.ObtenerDimensiones(Ancho, alto)
        reduccion.CambiarTamaño(Me, Width, Height, Ancho, alto, True)
        Ancho = Width
        alto = Height
    End Sub


    ''' <summary>
    ''' Asks the user for the central database file; FilterIndex 2 preselects the all-files filter.
    ''' Cancelling ends the whole application through End. A connection error is only reported in a
    ''' message box, and the constructor then continues.
    ''' </summary>
    Private Sub Cargar_Reg()

        Dim MiOpenFile As New OpenFileDialog()

        With MiOpenFile
            .Title = "Seleccionar Ficher BD"
            .InitialDirectory = System.Windows.Forms.Application.StartupPath
            .Filter = "Ficheros Acces (*.mdb;*.*accdb)|*.mdb;*.accdb|Todos los ficheros (*.*)|*.*"

            .FilterIndex = 2
            .RestoreDirectory = True
        End With

        If MiOpenFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                Dim ficheroBD As String = MiOpenFile.FileName
                If ficheroBD.Length > 0 Then
                    Dim connectionString As String = "" & ficheroBD
                    BDCentral = New OleDb.OleDbConnection(connectionString)

                    BDCentral.Open()


                End If

            Catch ex As Exception
                MessageBox.Show("Error al Conectar a la BD " & ex.Message)
            End Try

        Else
            End
        End If

    End Sub
    ''' <summary>
    ''' Takes the business name from the database file: the text before the first dot of the
    ''' DataSource file name, so "MIVALIN.mdb" gives "MIVALIN". When the connection string
    ''' mentions "accdb" or "provider" in any case, Database is used instead. The result is
    ''' upper-cased, and every comparison in this form relies on that.
    ''' </summary>
    Public Function obtenerNombreBD() As String 'Estes es para sacar el Hueco de la Empresa

        ' Split on a name without a dot returns the whole name, so a file called datos gives DATOS
        ' after UCase.
        Dim resultado As String = Split(IO.Path.GetFileName(BDCentral.DataSource), ".")(0)

        If (LCase(BDCentral.ConnectionString).Contains("accdb")) Or (LCase(BDCentral.ConnectionString).Contains("provider")) Then resultado = BDCentral.Database

        Return UCase(resultado)

    End Function

#Region "Zoom e idiomas"

    Private Sub fr_Zoom1_Click(sender As Object, e As EventArgs) Handles fr_Zoom1.Click
        ' Hands the zoom reduction of this form to the shared Redimensionar.
        reduccion.ReducirResolucion(Me)
    End Sub

    Private Sub fr_Zoom1_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom1.MouseMove
        ' The hover handlers of the four zoom images and the flag only show and hide their info
        ' labels.
        LblInfo_Zoom1.Visible = True
    End Sub

    Private Sub fr_Zoom1_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom1.MouseLeave
        LblInfo_Zoom1.Visible = False
    End Sub

    Private Sub fr_Zoom2_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom2.MouseMove
        LblInfo_Zoom2.Visible = True
    End Sub

    Private Sub fr_Zoom2_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom2.MouseLeave
        LblInfo_Zoom2.Visible = False
    End Sub

    Private Sub fr_Zoom3_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom3.MouseMove
        LblInfo_Zoom3.Visible = True
    End Sub

    Private Sub fr_Zoom3_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom3.MouseLeave
        LblInfo_Zoom3.Visible = False
    End Sub

    Private Sub fr_Zoom4_MouseMove(sender As Object, e As MouseEventArgs) Handles fr_Zoom4.MouseMove
        LblInfo_Zoom4.Visible = True
    End Sub

    Private Sub fr_Zoom4_MouseLeave(sender As Object, e As EventArgs) Handles fr_Zoom4.MouseLeave
        LblInfo_Zoom4.Visible = False
    End Sub

    Private Sub fr_Zoom4_Click(sender As Object, e As EventArgs) Handles fr_Zoom4.Click

    End Sub

    Private Sub Bandera_MouseMove(sender As Object, e As MouseEventArgs) Handles Bandera.MouseMove
        lblInfo_bandera.Visible = True
    End Sub

    Private Sub Bandera_MouseLeave(sender As Object, e As EventArgs) Handles Bandera.MouseLeave
        lblInfo_bandera.Visible = False
    End Sub

    Private Sub fr_Zoom2_Click(sender As Object, e As EventArgs) Handles fr_Zoom2.Click
        ' Advances the colour index inside Colorear, then repaints this form with it.
        com.AumentarIndicecol()
        com.ColorearFormulario(Me)
    End Sub

    Private Sub fr_Zoom3_Click(sender As Object, e As EventArgs) Handles fr_Zoom3.Click
        ' Opens the language list by growing Frame4 down to the list's bottom edge; the timer
        ' collapses it again on its first tick.
        tmrIdiomas.Enabled = True
        Frame4.Height = lbIdiomas.Top + lbIdiomas.Height
    End Sub

    Private Sub lbIdiomas_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbIdiomas.SelectedIndexChanged
        ' The confirmation text is the selected item. Only a Yes stores it through Update_BD_Local
        ' on the local database, and the list collapses whatever the answer.
        Dim mensaje As String = "" & lbIdiomas.SelectedItem & "" & "" & ""
        Dim respuesta As MsgBoxResult = MsgBox(mensaje, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "")
        If respuesta = MsgBoxResult.Yes Then
            Dim valor As String = "" & lbIdiomas.SelectedItem & ""
            conexion.Update_BD_Local("", valor, "", False, "", False, "", "", "", 0)
        End If
        Frame4.Height = lbIdiomas.Top - 1
    End Sub

    Private Sub traducirFormulario()
        If idiomaTrad <> "" Then
            Trad = New Idiomas
            Trad.TraducirFormulario(BDCentral, Me)
        End If
    End Sub

    Private Sub tmrIdiomas_Tick(sender As Object, e As EventArgs) Handles tmrIdiomas.Tick
        ' The timer disables itself, so the collapse runs once per opening; a height of
        ' lbIdiomas.Top - 1 cuts Frame4 just above the list.
        tmrIdiomas.Enabled = False
        Frame4.Height = lbIdiomas.Top - 1
    End Sub

#End Region

    ''' <summary>
    ''' Both outputs are reset to empty first, so they stay empty when Registrom has no row, and
    ''' only the first row is read. Finally closes the local connection even when the query throws.
    ''' </summary>
    Public Sub ObtenerDisco_Procesador(ByRef disco As String, ByRef procesador As String)
        disco = ""
        procesador = ""
        Dim cadenaBD As String = "" & Application.StartupPath & ""
        Dim BDLocal As New OleDb.OleDbConnection(cadenaBD)
        BDLocal.Open()
        Dim conexion As New ConexionBD(BDLocal)
        Dim RegLocal As OleDb.OleDbDataReader

        Try
            RegLocal = conexion.ConsultaBD("Select Disco,  Procesador from Registrom")

            If RegLocal.Read Then
                disco = RegLocal.Item("Disco")
                procesador = RegLocal.Item("Procesador")

            End If

        Finally
            BDLocal.Close()
        End Try

    End Sub

#Region "PRODUCTOS NUMEVO"
    Private Sub btnTemporadas_Click(sender As Object, e As EventArgs) Handles btnTemporadas.Click
        Dim principal As Temporadas.frm_Principal = Temporadas.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()

    End Sub
#End Region

#Region "PRODUCTOS VARIOS"
    ''' <summary>
    ''' The four library windows are reachable only after situarBotonesPanaderia has made these
    ''' buttons visible for LIBRERIAS.
    ''' </summary>
    Private Sub btGeneros_Click(sender As Object, e As EventArgs) Handles btGeneros.Click
        Dim principal As Genero.frmPrincipal = Genero.frmPrincipal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

    Private Sub btAutores_Click(sender As Object, e As EventArgs) Handles btAutores.Click
        Dim principal As Autor.frmPrincipal = Autor.frmPrincipal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

    Private Sub btEditoriales_Click(sender As Object, e As EventArgs) Handles btEditoriales.Click
        Dim principal As Editorial.frmPrincipal = Editorial.frmPrincipal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

    Private Sub btLenguas_Click(sender As Object, e As EventArgs) Handles btLenguas.Click
        Dim principal As Lengua.frmPrincipal = Lengua.frmPrincipal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub
#End Region

#Region "Razas animales"

    ''' <summary>
    ''' bt_razas is made visible for every name listed in redimensionar_Controles except GARVAREN.
    ''' </summary>
    Private Sub bt_razas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_razas.Click
        Dim principal As Razas.frm_Principal = Razas.frm_Principal.Instance(BDCentral, DiscoEquipo, proceso, reduccion, idiomaTrad)
        principal.Show()
    End Sub

#End Region


#Region "InteligenciaArtificial"

#End Region

End Class
