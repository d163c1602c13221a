''' <summary>
''' A module's maintenance window: its table (named after the window's namespace) in an editable
''' grid, written back with Guardar. As with the menu, Instance builds one window of each kind,
''' later only activates and returns it, and closing it clears it.
''' </summary>
Public Class Mantenimiento(Of T As {Mantenimiento(Of T), New})
    Inherits Form

    Private Shared abierto As T
    Private adaptador As OleDb.OleDbDataAdapter
    Public ReadOnly Tabla As New DataTable
    Public WithEvents btGuardar As New Button With {.Text = "Guardar", .Dock = DockStyle.Bottom}

    Public Shared ReadOnly Property Instance(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idiomaTrad As String) As T
        Get
            If abierto Is Nothing Then
                abierto = New T
                abierto.Cargar(conexion, disco, proc, tamaño, idiomaTrad)
            Else
                abierto.Activate()
            End If
            Return abierto
        End Get
    End Property

    Private Sub Cargar(ByVal conexion As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal tamaño As Redimensionar, ByVal idiomaTrad As String)
        Text = GetType(T).Namespace
        ClientSize = New Size(1000, 700)
        Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .DataSource = Tabla})
        Controls.Add(btGuardar)
        adaptador = New OleDb.OleDbDataAdapter("Select * from " & Text, conexion)
        Dim constructor As New OleDb.OleDbCommandBuilder(adaptador)
        adaptador.Fill(Tabla)

        Dim com As New Colorear(conexion, disco, proc, GetType(T).Assembly.GetName.Name & GetType(T).ToString)
        com.ColorearFormulario(Me)
        Dim ancho, alto As Double
        tamaño.ObtenerDimensiones(ancho, alto)
        tamaño.CambiarTamaño(Me, Width, Height, ancho, alto, True)
        If idiomaTrad <> "" Then
            Dim Trad As New Idiomas
            Trad.TraducirFormulario(conexion, Me)
        End If
    End Sub

    Private Sub btGuardar_Click(sender As Object, e As EventArgs) Handles btGuardar.Click
        adaptador.Update(Tabla)
    End Sub

    Private Sub Mantenimiento_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        abierto = Nothing
    End Sub

End Class
