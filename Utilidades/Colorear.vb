''' <summary>Colour themes; the theme's index is saved for each workstation and form key in the central database.</summary>
Public Class Colorear

    ' Each theme: background, buttons, button text.
    Private Shared ReadOnly Temas()() As Color = {
        New Color() {Color.FromArgb(64, 64, 64), Color.Gainsboro, Color.Black},
        New Color() {Color.SteelBlue, Color.AliceBlue, Color.MidnightBlue},
        New Color() {Color.DarkOliveGreen, Color.Honeydew, Color.DarkGreen},
        New Color() {Color.Maroon, Color.MistyRose, Color.DarkRed}}

    Private ReadOnly BD As OleDb.OleDbConnection
    Private ReadOnly Disco, Procesador, Formulario As String
    Private Indice As Integer

    Public Sub New(ByVal BD As OleDb.OleDbConnection, ByVal disco As String, ByVal proc As String, ByVal formulario As String)
        Me.BD = BD
        Me.Disco = disco
        Me.Procesador = proc
        Me.Formulario = formulario
        Dim guardado = Consulta(BD, "Select Indice from ColoresFormulario where Disco = ? and Procesador = ? and Formulario = ?", disco, proc, formulario).ExecuteScalar
        If guardado IsNot Nothing Then Indice = guardado
    End Sub

    ''' <summary>Paints the form and every control in it with the current theme.</summary>
    Public Sub ColorearFormulario(ByVal formulario As Form)
        Dim tema = Temas(Indice)
        For Each control In Controles(formulario)
            If TypeOf control Is Label Then
                control.ForeColor = tema(1)
            ElseIf TypeOf control Is ScrollableControl Then
                control.BackColor = tema(0)
            Else
                control.BackColor = tema(1)
                control.ForeColor = tema(2)
            End If
        Next
    End Sub

    ''' <summary>Moves to the next theme, wrapping round, and saves it.</summary>
    Public Sub AumentarIndicecol()
        Indice = (Indice + 1) Mod Temas.Length
        Consulta(BD, "Delete from ColoresFormulario where Disco = ? and Procesador = ? and Formulario = ?", Disco, Procesador, Formulario).ExecuteNonQuery()
        Consulta(BD, "Insert into ColoresFormulario values (?, ?, ?, ?)", Disco, Procesador, Formulario, Indice).ExecuteNonQuery()
    End Sub

End Class
