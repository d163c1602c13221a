''' <summary>
''' Checks the menu that AbrirMenu opens on a fresh business database: Instance returns the same
''' form until it is closed, and each business name gives its own visible buttons, captions and
''' places, measured against the TIENDA layout. xUnit makes a new instance per test, so the
''' constructor rebuilds the local database, with an empty language, before each test.
''' </summary>
Public Class MenuTests

    Public Sub New()
        PrepararBDLocal()
    End Sub

    <Fact>
    Sub Instance_DevuelveElMismoMenuHastaQueSeCierra()
        Dim BD = BaseDeNegocio("MIVALIN")
        Dim menu = AbrirMenu(BD)
        Assert.Same(menu, AbrirMenu(BD))
        Assert.True(Control(menu, "bt_razas").Visible)
        menu.Close()
        ' Close raised FormClosing, which cleared the shared instance, so this call builds a new
        ' form.
        Dim nuevo = AbrirMenu(BD)
        Assert.NotSame(menu, nuevo)
        nuevo.Close()
    End Sub

    ''' <summary>Each business's buttons: visible ones and their places, against the designer's places of an unknown business.</summary>
    Private Function Disposicion(ByVal negocio As String) As Dictionary(Of String, Control)
        Dim menu = AbrirMenu(BaseDeNegocio(negocio))
        ' Frame4 is searched anywhere in the menu and must not also be a direct child of fr_menu,
        ' or ToDictionary throws on the repeated name. Each value is a detached Control holding
        ' only Location, Visible and Text, so the snapshot does not depend on the closed menu.
        Dim botones = menu.Controls.Find("fr_menu", True).Single.Controls.Cast(Of Control).Concat({Control(menu, "Frame4")}).
            ToDictionary(Function(c) c.Name, Function(c) New Control With {.Location = c.Location, .Visible = c.Visible, .Text = c.Text})
        menu.Close()
        Return botones
    End Function

    <Fact>
    Sub Disposiciones_SegunElNegocio()
        Dim base = Disposicion("TIENDA")
        ' Ordinal comparison puts upper case first, 'F' (70) and 'L' (76) before 'b' (98), which
        ' is why Frame4 and Label2 lead the list.
        Assert.Equal({"Frame4", "Label2", "btClientes", "btEmpleados", "btFormasPago", "btProductos", "btProveedores", "btSecciones"},
                     base.Where(Function(b) b.Value.Visible).Select(Function(b) b.Key).OrderBy(Function(n) n, StringComparer.Ordinal))

        Dim elsafen = Disposicion("ELSAFEN")
        Assert.True(elsafen("bt_razas").Visible)
        Assert.False(elsafen("btServicios").Visible)
        Assert.Equal(base("btPackServicios").Location, elsafen("bt_razas").Location)

        Dim ralvonex = Disposicion("RALVONEX")
        Assert.False(ralvonex("Frame4").Visible)
        Assert.True(ralvonex("btServicios").Visible)
        ' RALVONEX moves four buttons round a cycle: btFormasPago to btSecciones's place,
        ' btSecciones to btProveedores's, btProveedores to btServicios's and btServicios to
        ' btFormasPago's.
        Assert.Equal(base("btSecciones").Location, ralvonex("btFormasPago").Location)
        Assert.Equal(base("btProveedores").Location, ralvonex("btSecciones").Location)
        Assert.Equal(base("btServicios").Location, ralvonex("btProveedores").Location)
        Assert.Equal(base("btFormasPago").Location, ralvonex("btServicios").Location)

        Dim zallazo = Disposicion("ZALLAZO")
        Assert.Equal("Talleres/Servicios Compl.", zallazo("btTalleres").Text)
        Assert.False(zallazo("btTalleres").Visible)
        Assert.True(zallazo("btnTemporadas").Visible)
        Assert.Equal(base("btColores").Location, zallazo("btnTemporadas").Location)
        Assert.Equal(base("btnTemporadas").Location, zallazo("btServicios").Location)
        Assert.Equal(base("btPackServicios").Location, zallazo("btMarcas").Location)
        Assert.Equal(base("btPackSpa").Location, zallazo("btTallas").Location)

        Dim librerias = Disposicion("LIBRERIAS")
        Assert.Equal("Secciones", librerias("btTallas").Text)
        Assert.False(librerias("btTalleres").Visible)
        Assert.False(librerias("btArreglos").Visible)
        Assert.Equal(base("btFormasPago").Location, librerias("btAutores").Location)
        Assert.Equal(base("btTallas").Location, librerias("btGeneros").Location)
        Assert.Equal(New Point(base("btMarcas").Left, base("btEditoriales").Top), librerias("btEditoriales").Location)
        Assert.Equal(base("btColores").Left, librerias("btLenguas").Left)
        Assert.True({"btAutores", "btGeneros", "btEditoriales", "btLenguas"}.All(Function(b) librerias(b).Visible))
    End Sub

End Class
