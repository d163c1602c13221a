' The forms share one thread and shared instances, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ayuda

    Public Const Disco = "C", Puesto = "PUESTO1"

    ''' <summary>A new business database named nombre.mdb, from the central schema, open.</summary>
    Function BaseDeNegocio(ByVal nombre As String) As OleDb.OleDbConnection
        Dim carpeta = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString)
        IO.Directory.CreateDirectory(carpeta)
        Return BaseDesdeEsquema("Central.sql", IO.Path.Combine(carpeta, nombre & ".mdb"))
    End Function

    ''' <summary>The local database beside the program, made anew with the given language.</summary>
    Sub PrepararBDLocal(Optional ByVal idioma As String = "")
        Dim BD = BaseDesdeEsquema("Local.sql", IO.Path.Combine(Application.StartupPath, "BDLocal.db"))
        Ejecutar(BD, "Update Registrom set Idioma = ?", idioma)
        BD.Close()
    End Sub

    Private Function BaseDesdeEsquema(ByVal esquema As String, ByVal fichero As String) As OleDb.OleDbConnection
        IO.File.Delete(fichero)
        Dim BD As New OleDb.OleDbConnection(fichero)
        BD.Open()
        Ejecutar(BD, IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BD", esquema)))
        Return BD
    End Function

    Function Ejecutar(ByVal BD As OleDb.OleDbConnection, ByVal sql As String, ByVal ParamArray valores() As Object) As Object
        Dim orden As New OleDb.OleDbCommand(sql, BD)
        For Each valor In valores
            orden.Parameters.AddWithValue("?", valor)
        Next
        Return orden.ExecuteScalar
    End Function

    ''' <summary>Opens and shows the menu on a business, as a host program does.</summary>
    Function AbrirMenu(ByVal BD As OleDb.OleDbConnection, Optional ByVal idioma As String = "") As frm_Principal
        Dim menu = frm_Principal.Instance(BD, Disco, Puesto, New Redimensionar(BD, Disco, Puesto), idioma)
        menu.Show()
        Return menu
    End Function

    Function Control(ByVal formulario As Form, ByVal nombre As String) As Control
        Return formulario.Controls.Find(nombre, True).Single
    End Function

End Module
