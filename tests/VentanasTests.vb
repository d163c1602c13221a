''' <summary>
''' Opens module windows from the menu and checks what they show and save. Pulsar clicks a menu
''' control and picks out the one open window of the expected type. Each test closes every window it
''' opens, so the next Instance call builds a fresh window bound to the next database.
''' </summary>
Public Class VentanasTests

    Public Sub New()
        PrepararBDLocal()
    End Sub

    ''' <summary>Clicks the control and returns the window of that type it opened.</summary>
    Private Function Pulsar(ByVal menu As Form, ByVal nombre As String, ByVal tipo As Type) As Form
        Dim boton = Control(menu, nombre)
        If TypeOf boton Is Button Then
            CType(boton, Button).PerformClick()
        Else
            ' A control that is not a Button has no public PerformClick, so the protected OnClick
            ' is called through reflection to raise Click.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(boton, {EventArgs.Empty})
        End If
        ' Single throws when no window of that type, or more than one, is open, so a button that
        ' opens the wrong class fails here.
        Return Application.OpenForms.Cast(Of Form).Single(Function(f) f.GetType Is tipo)
    End Function

    <Fact>
    Sub CadaBoton_AbreSuVentanaConLasFilasDeSuTabla()
        ' ELNELIO must open all 17 general windows and LIBRERIAS the four book ones. Each type's
        ' namespace is also its table name.
        Dim botones = New Dictionary(Of String, Type()) From {
            {"ELNELIO", {GetType(ConfRegional.frm_Principal), GetType(Clientes.frm_Principal), GetType(Productos.frm_Principal),
                GetType(Servicios.frm_Principal), GetType(Empleados.frm_Principal), GetType(Proveedores.frm_Principal),
                GetType(PackServicios.frm_Principal), GetType(PackSPA.frm_Principal), GetType(Marcas.frm_Principal),
                GetType(Talleres.frm_Principal), GetType(Tallas.frm_Principal), GetType(Colores.frm_Principal),
                GetType(Arreglos.frm_Principal), GetType(Secciones.frm_Principal), GetType(FormasPago.frm_Principal),
                GetType(Temporadas.frm_Principal), GetType(Razas.frm_Principal)}},
            {"LIBRERIAS", {GetType(Genero.frmPrincipal), GetType(Autor.frmPrincipal), GetType(Editorial.frmPrincipal), GetType(Lengua.frmPrincipal)}}}
        Dim nombres = New Dictionary(Of String, String) From {
            {"ConfRegional", "Bandera"}, {"Clientes", "btClientes"}, {"Productos", "btProductos"}, {"Servicios", "btServicios"},
            {"Empleados", "btEmpleados"}, {"Proveedores", "btProveedores"}, {"PackServicios", "btPackServicios"}, {"PackSPA", "btPackSpa"},
            {"Marcas", "btMarcas"}, {"Talleres", "btTalleres"}, {"Tallas", "btTallas"}, {"Colores", "btColores"}, {"Arreglos", "btArreglos"},
            {"Secciones", "btSecciones"}, {"FormasPago", "btFormasPago"}, {"Temporadas", "btnTemporadas"}, {"Razas", "bt_razas"},
            {"Genero", "btGeneros"}, {"Autor", "btAutores"}, {"Editorial", "btEditoriales"}, {"Lengua", "btLenguas"}}
        For Each negocio In botones
            Dim BD = BaseDeNegocio(negocio.Key)
            Dim menu = AbrirMenu(BD)
            For Each tipo In negocio.Value
                ' The row goes in before the click because Cargar fills Tabla only once, when the
                ' window is first built.
                Ejecutar(BD, "Insert into " & tipo.Namespace & " (Nombre) values (?)", "Fila de " & tipo.Namespace)
                Dim ventana = Pulsar(menu, nombres(tipo.Namespace), tipo)
                Dim grid = ventana.Controls.OfType(Of DataGridView).Single
                Assert.Equal("Fila de " & tipo.Namespace, grid.Rows(0).Cells("Nombre").Value)
                ' Closing clears the shared instance. Left open, this window would come back for
                ' the next business, still bound to the previous database.
                ventana.Close()
            Next
            menu.Close()
        Next
    End Sub

    <Fact>
    Sub Productos_AbreLaVentanaDelNegocio()
        For Each negocio In {("ZENVIRA", GetType(Productos.frm_PrincipalTextil)), ("CYVIBEX", GetType(Productos.frm_PrincipalPanaderia)), ("MIVALIN", GetType(Productos.frm_Principal))}
            Dim menu = AbrirMenu(BaseDeNegocio(negocio.Item1))
            Pulsar(menu, "btProductos", negocio.Item2).Close()
            menu.Close()
        Next
    End Sub

    <Fact>
    Sub Guardar_EscribeLaFilaEditada()
        Dim BD = BaseDeNegocio("MIVALIN")
        Ejecutar(BD, "Insert into Clientes (Nombre) values ('Ana')")
        Dim menu = AbrirMenu(BD)
        Dim ventana = CType(Pulsar(menu, "btClientes", GetType(Clientes.frm_Principal)), Clientes.frm_Principal)
        ventana.Tabla.Rows(0)("Nombre") = "Ana María"
        ' Guardar runs adaptador.Update, which writes the changed row through the update command
        ' that the command builder from Cargar derives from the Select.
        ventana.btGuardar.PerformClick()
        Assert.Equal("Ana María", Ejecutar(BD, "Select Nombre from Clientes"))
        ventana.Close()
        menu.Close()
    End Sub

End Class
