Public Class Idiomas

    ''' <summary>
    ''' Gives the form and every control in it the translation of its Text from the central
    ''' Traducciones table, for the language saved in the local Registrom. A text with no
    ''' translation stays as it is.
    ''' </summary>
    Public Sub TraducirFormulario(ByVal BD As OleDb.OleDbConnection, ByVal formulario As Form)
        Dim BDLocal As New OleDb.OleDbConnection(Application.StartupPath)
        BDLocal.Open()
        Dim idioma = Consulta(BDLocal, "Select Idioma from Registrom").ExecuteScalar
        BDLocal.Close()
        For Each control In Controles(formulario)
            Dim traduccion = Consulta(BD, "Select Traduccion from Traducciones where Idioma = ? and Texto = ?", idioma, control.Text).ExecuteScalar
            If traduccion IsNot Nothing Then control.Text = traduccion
        Next
    End Sub

End Class
