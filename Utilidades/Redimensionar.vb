''' <summary>Form sizes, saved for each workstation (disk and processor) in the central database.</summary>
Public Class Redimensionar

    Private ReadOnly BD As OleDb.OleDbConnection
    Private ReadOnly Disco, Procesador As String

    Public Sub New(ByVal BD As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String)
        Me.BD = BD
        Me.Disco = disco
        Me.Procesador = proc
    End Sub

    ''' <summary>The size saved for this workstation, else the screen's working area.</summary>
    Public Sub ObtenerDimensiones(ByRef ancho As Double, ByRef alto As Double)
        ancho = Screen.PrimaryScreen.WorkingArea.Width
        alto = Screen.PrimaryScreen.WorkingArea.Height
        Dim lector = Consulta(BD, "Select Ancho, Alto from Dimensiones where Disco = ? and Procesador = ?", Disco, Procesador).ExecuteReader
        If lector.Read Then
            ancho = lector("Ancho")
            alto = lector("Alto")
        End If
        lector.Close()
    End Sub

    ''' <summary>Scales the form and its controls from ancho by alto to nuevoAncho by nuevoAlto; with fuentes, their fonts too.</summary>
    Public Sub CambiarTamaño(ByVal formulario As Form, ByVal ancho As Double, ByVal alto As Double, ByVal nuevoAncho As Double, ByVal nuevoAlto As Double, ByVal fuentes As Boolean)
        Dim factor As New SizeF(nuevoAncho / ancho, nuevoAlto / alto)
        formulario.Scale(factor)
        If fuentes Then
            ' Nested controls inherit their container's font.
            For Each control As Control In formulario.Controls
                control.Font = New Font(control.Font.FontFamily, control.Font.Size * Math.Min(factor.Width, factor.Height), control.Font.Style)
            Next
        End If
    End Sub

    ''' <summary>Makes the form one step smaller and saves its new size for this workstation.</summary>
    Public Sub ReducirResolucion(ByVal formulario As Form)
        formulario.WindowState = FormWindowState.Normal
        CambiarTamaño(formulario, formulario.Width, formulario.Height, formulario.Width * 0.9, formulario.Height * 0.9, True)
        Consulta(BD, "Delete from Dimensiones where Disco = ? and Procesador = ?", Disco, Procesador).ExecuteNonQuery()
        Consulta(BD, "Insert into Dimensiones values (?, ?, ?, ?)", Disco, Procesador, formulario.Width, formulario.Height).ExecuteNonQuery()
    End Sub

End Class
