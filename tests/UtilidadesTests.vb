''' <summary>
''' Tests the workstation utilities through the menu and the local database: the two zoom buttons
''' must shrink the menu and change its colours, each kept for later, Update_BD_Local must skip
''' blank arguments, and translation must follow the local language.
''' </summary>
Public Class UtilidadesTests

    Public Sub New()
        PrepararBDLocal()
    End Sub

    <Fact>
    Sub Zoom1_ReduceElMenuYGuardaElTamañoDelPuesto()
        Dim BD = BaseDeNegocio("MIVALIN")
        Dim menu = AbrirMenu(BD)
        Dim ancho = menu.Width, boton = Control(menu, "btClientes").Width
        CType(Control(menu, "fr_Zoom1"), Button).PerformClick()
        Assert.True(menu.Width < ancho)
        Assert.True(Control(menu, "btClientes").Width < boton)
        Dim guardadoAncho, guardadoAlto As Double
        Call New Redimensionar(BD, Disco, Puesto).ObtenerDimensiones(guardadoAncho, guardadoAlto)
        ' The saved row must hold the menu's size after the click, as ObtenerDimensiones reads it
        ' back for workstation C, PUESTO1.
        Assert.Equal({CDbl(menu.Width), CDbl(menu.Height)}, {guardadoAncho, guardadoAlto})
        menu.Close()
    End Sub

    <Fact>
    Sub Zoom2_CambiaLosColoresYElSiguienteMenuLosConserva()
        Dim BD = BaseDeNegocio("MIVALIN")
        Dim menu = AbrirMenu(BD)
        Dim antes = Control(menu, "btClientes").BackColor
        CType(Control(menu, "fr_Zoom2"), Button).PerformClick()
        Dim despues = Control(menu, "btClientes").BackColor
        Assert.NotEqual(antes, despues)
        menu.Close()
        ' Close cleared the shared instance, so this is a new menu, which can only show the
        ' changed colour by reading it from the database.
        menu = AbrirMenu(BD)
        Assert.Equal(despues, Control(menu, "btClientes").BackColor)
        menu.Close()
    End Sub

    <Fact>
    Sub Update_BD_Local_DejaLasColumnasEnBlanco()
        Dim BD As New OleDb.OleDbConnection(Application.StartupPath)
        BD.Open()
        Dim conexion As New ConexionBD(BD)
        ' Only Idioma is non-blank here, so the statement is Update Registrom set Idioma = ?.
        ' False and 0 equal Nothing in Visual Basic and are skipped, which is why ImprimirTicket
        ' still reads 0.
        conexion.Update_BD_Local("", "Inglés", "", False, "", False, "", "", "", 0)
        conexion.Update_BD_Local("", "", "", True, "Impresora1", False, "", "", "", 3)
        Dim fila = conexion.ConsultaBD("Select * from Registrom")
        fila.Read()
        Assert.Equal({"C", "Inglés", "PUESTO1", "1", "Impresora1", "0", "3"},
                     {"Disco", "Idioma", "Procesador", "Maximizada", "Impresora", "ImprimirTicket", "Caja"}.Select(Function(c) CStr(fila(c))))
        BD.Close()
    End Sub

    <Fact>
    Sub Idioma_TraduceLosTextosQueTienenTraduccion()
        PrepararBDLocal("Inglés")
        Dim BD = BaseDeNegocio("MIVALIN")
        Ejecutar(BD, "Insert into Traducciones values ('Inglés', 'Clientes', 'Customers')")
        Dim menu = AbrirMenu(BD, "Inglés")
        Assert.Equal({"Customers", "Productos"}, {Control(menu, "btClientes").Text, Control(menu, "btProductos").Text})
        menu.Close()
        ' The local language is still Inglés; the empty idioma argument alone leaves the text
        ' untranslated.
        menu = AbrirMenu(BD)
        Assert.Equal("Clientes", Control(menu, "btClientes").Text)
        ' Picking a language in the list and answering Yes keeps it for the next start.
        Dim responder As New Timer With {.Interval = 100}
        AddHandler responder.Tick, Sub()
                                       responder.Stop()
                                       Application.OpenForms.Cast(Of Form).Last.DialogResult = DialogResult.Yes
                                   End Sub
        responder.Start()
        CType(Control(menu, "lbIdiomas"), ListBox).SelectedItem = "Francés"
        menu.Close()
        Dim local As New OleDb.OleDbConnection(Application.StartupPath)
        local.Open()
        Assert.Equal("Francés", Ejecutar(local, "Select Idioma from Registrom"))
        local.Close()
    End Sub

End Class
